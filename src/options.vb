''' <summary>
''' Lets the user toggle two display preferences of the main form, the advanced mode panel and the
''' help text, and stores each choice with SaveSetting under the "options" section. On load it reads
''' the stored values, applies them to main's controls and sets both checkboxes while ignorechange
''' is raised, so the CheckedChanged handlers neither repeat the work nor re-save. Later toggles
''' update main at once and write "1" or "0". The firmware button only raises a flag on main.
''' </summary>
Public Class options
    Dim ignorechange As Boolean = False

    Private Sub ButtonClose_Click(sender As Object, e As EventArgs) Handles ButtonClose.Click
        Me.Close()
    End Sub

    Private Sub CheckBoxShowAdvanced_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxShowAdvanced.CheckedChanged
        If ignorechange Then Exit Sub
        If CheckBoxShowAdvanced.Checked Then
            main.PanelMode.Visible = True
            SaveSetting(Application.ProductName, "options", "advanced", "1")
        Else
            main.PanelMode.Visible = False
            SaveSetting(Application.ProductName, "options", "advanced", "0")
        End If
    End Sub

    Private Sub options_Load(sender As Object, e As EventArgs) Handles Me.Load
        Dim j As Integer

        ' Assigning Checked below fires the CheckedChanged handlers, so this guard must be set
        ' first to keep them from saving during load.
        ignorechange = True

        'Setting the screen position
        Me.Location = New Point(main.Location.X + 30, main.Location.Y + 50)

        'Checking advanced mode
        j = Val(GetSetting(Application.ProductName, "options", "advanced", _
                           "0"))
        ' A visible panel wins over a stored "0": the box is checked but nothing is saved. A
        ' missing or non-numeric value gives Val 0, so it counts as off.
        If j = 1 Or main.PanelMode.Visible = True Then
            CheckBoxShowAdvanced.Checked = True
            main.PanelMode.Visible = True
        Else
            CheckBoxShowAdvanced.Checked = False
            main.PanelMode.Visible = False
        End If

        'Checking help
        j = Val(GetSetting(Application.ProductName, "options", "help", _
                     "1"))
        ' The default "1" turns help on when no value was ever saved.
        If j = 1 Then
            CheckBoxHelp.Checked = True
            main.TextBoxHelp.Visible = True
            main.GroupBoxHelp.Text = "Help"
            main.TextBoxHelp.Text = "Click anywhere to show help on topics..."
        Else
            CheckBoxHelp.Checked = False
            main.TextBoxHelp.Visible = False
            main.GroupBoxHelp.Text = "Help (disabled in options)"
        End If

        ignorechange = False

        LabelFirmwareversion.Text = main.softwareversie

        GroupBox1.Focus()
    End Sub

    Private Sub CheckBoxHelp_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxHelp.CheckedChanged
        If ignorechange Then Exit Sub
        If CheckBoxHelp.Checked Then
            main.TextBoxHelp.Visible = True
            main.GroupBoxHelp.Text = "Help"
            main.TextBoxHelp.Text = "Click anywhere to show help on topics..."
            SaveSetting(Application.ProductName, "options", "help", "1")
        Else
            main.TextBoxHelp.Visible = False
            main.GroupBoxHelp.Text = "Help (disabled in options)"
            SaveSetting(Application.ProductName, "options", "help", "0")
        End If
    End Sub

    Private Sub ButtonFirmwareUpdate_Click(sender As Object, e As EventArgs) Handles ButtonFirmwareUpdate.Click
        ' Only sets main's flag; this form starts no update itself.
        main.RequestFirmwareUpdate = True
    End Sub
End Class
