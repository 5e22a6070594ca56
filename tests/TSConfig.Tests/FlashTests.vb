''' <summary>
''' Tests firmware programming through the flash form against a Converter linked on COM7, reaching
''' the form from three places: the options dialog, the firmware version in the status strip, and
''' the connect step for a converter already in its boot loader. Each test queues its steps with
''' [When], starts the main window, and pumps until the window is closed. Afterwards it checks the
''' image the Converter kept, its boot loader flag, FlashPerformed, and the collected messages.
''' </summary>
Public Class FlashTests
    ''' <summary>
    ''' Random is seeded with the size, so each size always gives the same bytes, written to the
    ''' same temporary path.
    ''' </summary>
    Private Shared Function FirmwareFile(Size As Integer) As String
        Dim Bytes(Size - 1) As Byte
        Call New Random(Size).NextBytes(Bytes)
        Dim Name As String = IO.Path.Combine(IO.Path.GetTempPath(), "tsconfig-test-firmware.bin")
        IO.File.WriteAllBytes(Name, Bytes)
        Return Name
    End Function

    ''' <summary>Chooses the file in the flash dialog and programs it.</summary>
    Private Shared Sub ProgramWhenShown(FileName As String)
        [When](Function() Shown(Of flash)() IsNot Nothing, Sub() Shown(Of flash)().ButtonSelect.PerformClick())
        [When](Function() Dialog("Select firmware file") IsNot Nothing, Sub() Answer(Dialog("Select firmware file"), FileName))
        ' ?. yields Nothing while no flash form is shown, and that counts as not yet true.
        [When](Function() Shown(Of flash)()?.ButtonProgram.Enabled, Sub() Shown(Of flash)().ButtonProgram.PerformClick())
    End Sub

    <Fact>
    Public Sub FirmwareUpdateFromOptions_ProgramsTheWholeFile_ThenReadsTheSettingsAgain()
        OnUi(Sub()
                 Dim Conv As Converter = Link()
                 Dim FileName As String = FirmwareFile(1000)
                 ConnectOnCom7()
                 [When](Function() main.ButtonReset.Enabled, Sub()
                                                                 ' 60 is typed over the value read at connect, so
                                                                 ' seeing 75 again at the end shows that the settings
                                                                 ' were read back after programming.
                                                                 main.TextBoxMaxTemp.Text = "60"
                                                                 main.OptionsToolStripButton.PerformClick()
                                                             End Sub)
                 [When](Function() Shown(Of options)() IsNot Nothing, Sub() Shown(Of options)().ButtonFirmwareUpdate.PerformClick())
                 ProgramWhenShown(FileName)
                 [When](Function() FlashPerformed And main.TextBoxMaxTemp.Text = "75", Sub() main.Close())
                 Dim Window As ConfigForm = StartMain()
                 Pump(Function() Window.IsDisposed)
                 Assert.Equal(IO.File.ReadAllBytes(FileName), Conv.Image)
                 Assert.False(Conv.BootLoader)
             End Sub)
    End Sub

    <Fact>
    Public Sub FromTheFirmwareVersion_ARefusedBlockLeavesFlashPerformedFalse()
        OnUi(Sub()
                 Dim Conv As Converter = Link()
                 Dim Help As String = ""
                 ConnectOnCom7()
                 [When](Function() main.ButtonReset.Enabled, Sub()
                                                                 Hover(main.ToolStripStatusSoftwareversie)
                                                                 Help = main.TextBoxHelp.Text
                                                                 main.ToolStripStatusSoftwareversie.PerformClick()
                                                             End Sub)
                 ' 40000 bytes make 40000 / 64 = 625 blocks. The boot loader takes at most 32768
                 ' bytes, which is 512 full blocks, so it refuses block 513.
                 ProgramWhenShown(FirmwareFile(40000))
                 [When](Function() Messages.Count > 0, Sub()
                                                           Shown(Of flash)().Close()
                                                           main.Close()
                                                       End Sub)
                 Dim Window As ConfigForm = StartMain()
                 Pump(Function() Window.IsDisposed)
                 ' Hovering the firmware version must show help text 90.
                 Assert.Equal(Window.HelpText(90), Help)
                 Assert.False(FlashPerformed)
                 ' The end message is never sent after a refusal, so no image is kept.
                 Assert.Empty(Conv.Image)
                 Assert.Equal({"Block 513 of 625 was refused by the converter: the firmware is not programmed."}, Messages)
             End Sub)
    End Sub

    <Fact>
    Public Sub AConverterInItsBootLoaderIsProgrammedFromTheConnectStep()
        OnUi(Sub()
                 ' Started in its boot loader, the Converter identifies with firmware "boot", and
                 ' the connect step then asks for a firmware file with no further clicks.
                 Dim Conv As Converter = Link(New Converter With {.BootLoader = True})
                 Dim FileName As String = FirmwareFile(200)
                 Dim Again As Boolean = False
                 ConnectOnCom7()
                 [When](Function() Dialog("Select firmware file") IsNot Nothing, Sub() Answer(Dialog("Select firmware file"), FileName))
                 ' A connect dialog showing up again after programming is recorded and then
                 ' closed, which ends the test.
                 [When](Function() Shown(Of connect)() IsNot Nothing, Sub()
                                                                          Again = True
                                                                          Shown(Of connect)().ButtonClose.PerformClick()
                                                                      End Sub)
                 Dim Window As ConfigForm = StartMain()
                 Pump(Function() Window.IsDisposed)
                 Assert.True(Again)
                 Assert.Equal(IO.File.ReadAllBytes(FileName), Conv.Image)
                 Assert.False(Conv.BootLoader)
             End Sub)
    End Sub
End Class
