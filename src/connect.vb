Public Class connect
    ''' <summary>
    ''' Closing the dialog in any other way than Connect or Demo mode ends the program (monitor).
    ''' </summary>
    Private Sub connect_Load(sender As Object, e As EventArgs) Handles Me.Load
        Connected = False
        main.DemoMode = False
        main.ConnectMode = ""
        TextBoxCOMpoort.Text = ComPoort
        LabelStatus.Text = ""
    End Sub

    Private Sub ButtonConnect_Click(sender As Object, e As EventArgs) Handles ButtonConnect.Click
        Dim Found As Boolean = False
        If RadioButtonCOMmanual.Checked Then
            If Val(TextBoxCOMpoort.Text) < 1 Then
                MsgBox("Enter the number of the COM port.", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
            Found = Identify(Val(TextBoxCOMpoort.Text))
        Else
            For Poort As Integer = 1 To 32
                Found = Identify(Poort)
                If Found Then Exit For
            Next
        End If
        LabelStatus.Text = ""
        If Found = False Then
            MsgBox("No converter found. Check the USB connection and the COM port.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        TextBoxCOMpoort.Text = ComPoort
        SaveSetting(Application.ProductName, "ComPoort", "ComPoortKey", ComPoort)
        Me.Close()
    End Sub

    ''' <summary>
    ''' Asks the converter on COM(Poort) who it is (see stubs/converter for the reply) and shows it
    ''' in the status strip. A converter in its boot loader is handed to the flash dialog: monitor
    ''' runs it as in demo mode, without reading settings.
    ''' </summary>
    Private Function Identify(Poort As Integer) As Boolean
        If main.SerPort.IsOpen Then main.SerPort.Close()
        ComPoort = Poort
        LabelStatus.Text = "Searching on COM" & Poort & "..."
        SkipTimeoutMessage = True
        Dim Answered As Boolean = main.CommS(24, 0, 500, "þI")
        SkipTimeoutMessage = False
        If Answered = False Then Return False
        Dim Type As String = Trim(System.Text.Encoding.ASCII.GetString(Recbuf, 0, 8))
        Dim Version As String = Trim(System.Text.Encoding.ASCII.GetString(Recbuf, 8, 8))
        If Type.StartsWith("TS") Then ConverterType = Type Else ConverterType = ""
        main.softwareversie = Version
        main.SoftwareversieNummer = Val(New String(Version.Where(AddressOf Char.IsDigit).ToArray()))
        main.ToolStripStatusConverterType.Text = Type
        main.ToolStripStatusSoftwareversie.Text = "Firmware " & Version
        main.ToolStripStatusSerienummer.Text = "S/N " & Trim(System.Text.Encoding.ASCII.GetString(Recbuf, 16, 8))
        main.ToolStripStatusLabelCOMpoort.Text = "COM" & Poort
        main.ToolStripStatusConnect.Visible = True
        If Version = "boot" Then
            main.ConnectMode = "boot"
            main.DemoMode = True
        Else
            Connected = True
        End If
        Return True
    End Function

    Private Sub ButtonDemo_Click(sender As Object, e As EventArgs) Handles ButtonDemo.Click
        If main.SerPort.IsOpen Then main.SerPort.Close()
        main.DemoMode = True
        Me.Close()
    End Sub

    Private Sub ButtonClose_Click(sender As Object, e As EventArgs) Handles ButtonClose.Click
        Me.Close()
    End Sub
End Class
