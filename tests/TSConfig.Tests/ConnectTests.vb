''' <summary>
''' Tests the connect dialog against a Converter served on the far end of the COM7 pty pair, with
''' each test running on the harness UI thread. Dialog loads the main window without its monitor
''' loop, then shows a connect dialog with a port number typed in. The tests check the fields set on
''' main, the dialog's state, and the message box texts that the harness collects in Messages.
''' </summary>
Public Class ConnectTests
    Private Shared Function Dialog(Optional Port As String = "7") As connect
        LoadMain()
        Dim Box As New connect
        Box.Show()
        Box.TextBoxCOMpoort.Text = Port
        Return Box
    End Function

    <Fact>
    Public Sub FindsTheConverterOnTheChosenPortAndBySearch()
        OnUi(Sub()
                 Link()
                 Dim Box As connect = Dialog()
                 Box.ButtonConnect.PerformClick()
                 Assert.True(Connected)
                 Assert.True(Box.IsDisposed)
                 Assert.Equal("TS1600", ConverterType)
                 Assert.Equal("ts2.10", main.softwareversie)
                 Assert.Equal(210, main.SoftwareversieNummer)
                 Assert.Equal("", main.ConnectMode)
                 Assert.Equal("COM7 TS1600 Firmware ts2.10 S/N 16001234", String.Join(" ", main.ToolStripStatusLabelCOMpoort.Text,
                     main.ToolStripStatusConverterType.Text, main.ToolStripStatusSoftwareversie.Text, main.ToolStripStatusSerienummer.Text))

                 ' The port is closed so the search can open COM7 again.
                 main.SerPort.Close()
                 Box = Dialog("1")
                 Box.RadioButtonCOMsearch.Checked = True
                 Box.ButtonConnect.PerformClick()
                 Assert.True(Connected)
                 ' A search started from port 1 ends on 7, the only linked port.
                 Assert.Equal(7, ComPoort)
                 Assert.Empty(Messages)
             End Sub)
    End Sub

    <Fact>
    Public Sub NoConverterOrNoPortNumberKeepsTheDialog_AnUnknownTypeLeavesConverterTypeEmpty()
        OnUi(Sub()
                 Link(New Converter With {.ConverterType = "DCDC"})
                 Dim Box As connect = Dialog("8")
                 ' Port 8 has no pty behind it, and an empty port box gives the second message.
                 Box.ButtonConnect.PerformClick()
                 Box.TextBoxCOMpoort.Text = ""
                 Box.ButtonConnect.PerformClick()
                 Assert.False(Connected)
                 Assert.True(Box.Visible)
                 Assert.Equal({"No converter found. Check the USB connection and the COM port.", "Enter the number of the COM port."}, Messages)

                 Box.TextBoxCOMpoort.Text = "7"
                 Box.ButtonConnect.PerformClick()
                 Assert.True(Connected)
                 ' An identify reply with type "DCDC" still connects, but leaves ConverterType
                 ' empty.
                 Assert.Equal("", ConverterType)
             End Sub)
    End Sub

    <Fact>
    Public Sub ReplyThatDoesNotComeInTimeFails()
        OnUi(Sub()
                 Link(New Converter With {.BootLoader = True})
                 LoadMain()
                 ' A converter in its boot loader ignores R, so the 96 bytes never arrive within
                 ' 300 ms.
                 Assert.False(main.CommS(96, 0, 300, "þR"))
                 Assert.Equal({"No answer from the converter (timeout)."}, Messages)
                 SkipTimeoutMessage = True
                 Assert.False(main.CommS(96, 0, 300, "þR"))
                 Assert.Single(Messages)
                 Assert.True(main.CommS(24, 0, 300, "þI"))
                 ' Bytes 8 to 11 of the 24-byte identify reply are the start of the firmware
                 ' field.
                 Assert.Equal("boot", Text.Encoding.ASCII.GetString(Recbuf, 8, 4))
             End Sub)
    End Sub
End Class
