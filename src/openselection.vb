Public Class openselection
    ''' <summary>
    ''' Sets OpenSelect for OpenSelectProcess: 1 the 12 V defaults, 2 the 24 V defaults, 3 dual
    ''' mode, 4 a settings file; closed without a choice it stays 0.
    ''' </summary>
    Private Sub openselection_Load(sender As Object, e As EventArgs) Handles Me.Load
        OpenSelect = 0
    End Sub

    Private Sub ButtonLoad_Click(sender As Object, e As EventArgs) Handles ButtonLoad.Click
        If RadioButton12V.Checked Then OpenSelect = 1
        If RadioButton24V.Checked Then OpenSelect = 2
        If RadioButtonDualMode.Checked Then OpenSelect = 3
        If RadioButtonFile.Checked Then OpenSelect = 4
        Me.Close()
    End Sub

    Private Sub ButtonClose_Click(sender As Object, e As EventArgs) Handles ButtonClose.Click
        Me.Close()
    End Sub
End Class
