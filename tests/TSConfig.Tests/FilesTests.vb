''' <summary>
''' Tests saving and loading settings files and the default sets that OpenSelectProcess applies.
''' Most tests load the main window without its monitor loop and set OpenSelect directly, as the
''' openselection dialog would. The first test instead starts the full window and drives it through
''' steps queued with [When], which the harness timer runs in order while the program's own loops
''' pump messages. One temporary file is rewritten by each test that uses it.
''' </summary>
Public Class FilesTests
    Private Shared ReadOnly SettingsFile As String = IO.Path.Combine(IO.Path.GetTempPath(), "tsconfig-test-settings.txt")

    <Fact>
    Public Sub SavedFileLoadsBackTheSameBoxes()
        OnUi(Sub()
                 ' Deleting the file first makes the step that waits for it see only this test's
                 ' save.
                 IO.File.Delete(SettingsFile)
                 Dim Vout As String = "", Noise As Boolean, Temp2 As String = ""
                 ' The monitor loop of StartMain shows the connect dialog, and Demo is chosen
                 ' there instead of a port.
                 [When](Function() Shown(Of connect)() IsNot Nothing, Sub() Shown(Of connect)().ButtonDemo.PerformClick())
                 [When](Function() main.ButtonExitDemoMode.Visible, Sub()
                                                                        main.TextBoxVoutSet.Text = "13.9"
                                                                        main.CheckBoxNoise.Checked = True
                                                                        main.TextBoxTProtectTemp2.Text = "-20"
                                                                        main.SaveToolStripButton.PerformClick()
                                                                    End Sub)
                 ' Dialog returns the file dialog only after it has been shown for a second.
                 [When](Function() Dialog("Save settings file As...") IsNot Nothing, Sub() Answer(Dialog("Save settings file As..."), SettingsFile))
                 ' Waits for both the written file and an enabled settings group before the boxes
                 ' are changed, so the load must restore them.
                 [When](Function() IO.File.Exists(SettingsFile) And main.GroupBoxSettings.Enabled, Sub()
                                                                                                       main.TextBoxVoutSet.Text = "12"
                                                                                                       main.CheckBoxNoise.Checked = False
                                                                                                       main.TextBoxTProtectTemp2.Text = "0"
                                                                                                       main.OpenToolStripButton.PerformClick()
                                                                                                   End Sub)
                 [When](Function() Shown(Of openselection)() IsNot Nothing, Sub()
                                                                                Shown(Of openselection)().RadioButtonFile.Checked = True
                                                                                Shown(Of openselection)().ButtonLoad.PerformClick()
                                                                            End Sub)
                 [When](Function() Dialog("Load settings file") IsNot Nothing, Sub() Answer(Dialog("Load settings file"), SettingsFile))
                 ' Seeing 13.9 again marks the load as finished, and the other two boxes are read
                 ' at that moment.
                 [When](Function() main.TextBoxVoutSet.Text = "13.9", Sub()
                                                                          Noise = main.CheckBoxNoise.Checked
                                                                          Temp2 = main.TextBoxTProtectTemp2.Text
                                                                          main.Close()
                                                                      End Sub)
                 ' Steps only start once the window runs its loops, so every [When] is queued
                 ' before this line.
                 Dim Window As ConfigForm = StartMain()
                 Pump(Function() Window.IsDisposed)
                 ' A saved file starts with the header line that loading checks for.
                 Assert.Equal("Converter settings", IO.File.ReadAllLines(SettingsFile)(0))
                 Assert.True(Noise)
                 Assert.Equal("-20", Temp2)
                 Assert.Empty(Messages)
             End Sub)
    End Sub

    <Fact>
    Public Sub EachDefaultSetFillsTheBoxes_OutsideDemoModeItEnablesSend()
        OnUi(Sub()
                 LoadMain()
                 ' Enabling the group stands in for a connected, non-demo state, which lets the
                 ' send button be checked.
                 main.GroupBoxSettings.Enabled = True
                 OpenSelect = 1
                 main.OpenSelectProcess()
                 Assert.Equal({"14.4", "12.5"}, {main.TextBoxVoutSet.Text, main.TextBoxOnderspanning.Text})
                 Assert.True(main.RadioButtonConverterNormalMode.Checked)
                 Assert.True(main.ButtonSendSettings.Enabled)
                 OpenSelect = 2
                 main.OpenSelectProcess()
                 ' The 24 V set doubles the 12 V output voltage and fills the LED box as well.
                 Assert.Equal({"28.8", "25", "25.6"}, {main.TextBoxVoutSet.Text, main.TextBoxOnderspanning.Text, main.TextBoxLEDGroen.Text})
                 OpenSelect = 3
                 main.OpenSelectProcess()
                 Assert.Equal("14.4", main.TextBoxVoutSet.Text)
                 Assert.True(main.RadioButtonConverterDualModeMaster.Checked)
                 main.TextBoxVoutSet.Text = "15"
                 ' 0 is what the openselection dialog leaves when it is closed without a choice,
                 ' and the boxes keep their values.
                 OpenSelect = 0
                 main.OpenSelectProcess()
                 Assert.Equal("15", main.TextBoxVoutSet.Text)
             End Sub)
    End Sub

    <Fact>
    Public Sub AFileThatIsNotASettingsFileChangesNothing()
        OnUi(Sub()
                 ' The wrong header alone rejects the file, even though a known box name follows.
                 IO.File.WriteAllText(SettingsFile, "Other settings" & vbCrLf & vbCrLf & "TextBoxVoutSet=20" & vbCrLf)
                 LoadMain()
                 main.TextBoxVoutSet.Text = "14"
                 [When](Function() Dialog("Load settings file") IsNot Nothing, Sub() Answer(Dialog("Load settings file"), SettingsFile))
                 OpenSelect = 4
                 main.OpenSelectProcess()
                 Assert.Equal("14", main.TextBoxVoutSet.Text)
                 Assert.Equal({"This file does not hold converter settings."}, Messages)
             End Sub)
    End Sub

    <Fact>
    Public Sub ASettingsFileThatTurnsBmsOffFreesPin2AndHidesTheBmsRow()
        OnUi(Sub()
                 IO.File.WriteAllText(SettingsFile, "Converter settings" & vbCrLf & vbCrLf & "CheckBoxVictronBMS=0" & vbCrLf)
                 LoadMain()
                 main.GroupBoxSettings.Enabled = True
                 main.CheckBoxVictronBMS.Checked = True
                 main.LabelPin2BlockActive.Text = "Converter is blocked"
                 [When](Function() Dialog("Load settings file") IsNot Nothing, Sub() Answer(Dialog("Load settings file"), SettingsFile))
                 OpenSelect = 4
                 main.OpenSelectProcess()
                 ' Turning the BMS off frees pin 2 for use as an output and hides the BMS row.
                 Assert.Equal({False, True, False}, {main.CheckBoxVictronBMS.Checked, main.CheckBoxPin2.Enabled, main.LabelIndex7.Visible})
                 Assert.Equal({"Pin 2 = output 2 (green wire)", ""}, {main.CheckBoxPin2.Text, main.LabelPin2BlockActive.Text})
             End Sub)
    End Sub
End Class
