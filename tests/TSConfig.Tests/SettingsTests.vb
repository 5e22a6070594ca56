''' <summary>
''' Checks reading, sending and monitoring of settings against a Converter object whose registers
''' are keyed by one-character names. Some tests call LoadConfig directly after Link and ConnectNow.
''' Others start the main window with StartMain and queue [When] condition/action pairs that act as
''' the form moves on. They then pump until the window is disposed and assert on values captured
''' along the way. Setting BootLoader or Mute on the converter leaves requests unanswered, so
''' timeouts and the messages gathered in Messages can be checked.
''' </summary>
Public Class SettingsTests
    ''' <summary>
    ''' Val reads the leading number of the text, so read-back voltages can be compared as a range
    ''' instead of as exact strings.
    ''' </summary>
    Private Shared Function Volts(Box As TextBox) As Double
        Return Val(Box.Text)
    End Function

    <Fact>
    Public Sub LoadConfigFillsTheBoxesFromTheConverter()
        OnUi(Sub()
                 Dim Conv As New Converter
                 Conv.SetRegister("1", 33) : Conv.SetRegister("3", 4) : Conv.SetRegister("I", 30)
                 ' Both are sums of single bits: '*' = 2+8+64+128 = 202 and ',' = 2+16+32 = 50.
                 ' The checkbox and radio states asserted below come from these bits.
                 Conv.SetRegister("*", 2 + 8 + 64 + 128) : Conv.SetRegister(",", 2 + 16 + 32)
                 ' 'h' holds 251, the byte pattern of -5, and TextBoxTProtectTemp2 is expected to
                 ' show -5, so this register is read as a signed byte; 'g' = 20 shows as 20.
                 Conv.SetRegister("g", 20) : Conv.SetRegister("h", 256 - 5)
                 ' 2736 is split into high byte 10 and low byte 176 (10×256+176 = 2736).
                 Conv.SetRegister("m", 2736 \ 256) : Conv.SetRegister("n", 2736 Mod 256)
                 Link(Conv)
                 ConnectNow()
                 main.LoadConfig()
                 Assert.Equal({"33", "4", "30", "13.8", "12.52", "13.3", "0.19", "20", "-5"},
                              {main.TextBoxMaxStroom.Text, main.TextBoxTrilSens.Text, main.TextBoxPin2Uitschakelvertraging.Text, main.TextBoxVoutSet.Text,
                               main.TextBoxOnderspanning.Text, main.TextBoxOnOffInputVoltage.Text, main.TextBoxOnOffInputHys.Text,
                               main.TextBoxTProtectTemp1.Text, main.TextBoxTProtectTemp2.Text})
                 Assert.Equal({True, False, True, True, True, True, True, True, False},
                              {main.RadioButtonAANUITInput.Checked, main.RadioButtonAANUITTril.Checked, main.CheckBoxPin2.Checked, main.CheckBoxOnOffInputVoltage.Checked,
                               main.CheckBoxIndicatorFlash.Checked, main.RadioButtonConverterDualModeSlave.Checked, main.CheckBoxTProtect.Checked,
                               main.CheckBoxNoise.Checked, main.CheckBoxTempControl.Checked})
                 ' A fresh load leaves nothing unsent, so sending is expected to be off and reset
                 ' to be available.
                 Assert.False(main.ButtonSendSettings.Enabled)
                 Assert.True(main.ButtonReset.Enabled)
             End Sub)
    End Sub

    <Fact>
    Public Sub ARefreshUndoesAnUnsentCurrentSourceLock_AReadCurrentSourceLocksPin1()
        OnUi(Sub()
                 Dim Conv As Converter = Link()
                 ConnectNow()
                 ' Current source is checked only on the form and not sent. The next LoadConfig
                 ' must undo it from the register, bringing back pin 1, the options it locks and
                 ' the output label.
                 main.CheckBoxCurrentSource.Checked = True
                 main.LoadConfig()
                 Assert.Equal({False, True, True, True, True},
                              {main.CheckBoxCurrentSource.Checked, main.CheckBoxPin1.Enabled, main.RadioButtonAANUITTril.Enabled,
                               main.RadioButtonConverterDualModeMaster.Enabled, main.CheckBoxOnOffInputVoltage.Enabled})
                 Assert.Equal("Pin 1 = output 1 (purple wire)", main.CheckBoxPin1.Text)

                 ' Value 8 in ',' is expected to read as current source on. This disables pin 1,
                 ' RadioButtonAANUITTril, dual mode master and CheckBoxOnOffInputVoltage, and
                 ' relabels pin 1 as an analog input.
                 Conv.SetRegister(",", 8)
                 main.LoadConfig()
                 Assert.Equal({True, False, False, False, False},
                              {main.CheckBoxCurrentSource.Checked, main.CheckBoxPin1.Enabled, main.RadioButtonAANUITTril.Enabled,
                               main.RadioButtonConverterDualModeMaster.Enabled, main.CheckBoxOnOffInputVoltage.Enabled})
                 Assert.Equal("Pin 1 = analog input (purple wire)", main.CheckBoxPin1.Text)
             End Sub)
    End Sub

    <Fact>
    Public Sub DecodingAndOptionsFollowTypeAndFirmware_AFailedReadChangesNothing()
        OnUi(Sub()
                 Dim Conv As Converter = Link(New Converter With {.ConverterType = "TS500", .Firmware = "v1.08"})
                 ' 413 is split into high byte 1 and low byte 157; for a TS500 on v1.08 the pair
                 ' is expected to show as 12.99 in TextBoxVoutSet.
                 Conv.SetRegister("?", 413 \ 256) : Conv.SetRegister("@", 413 Mod 256)
                 ConnectNow()
                 ' The typed 15 must survive the load, because the on/off input voltage option is
                 ' expected to be unavailable for this type and firmware.
                 main.TextBoxOnOffInputVoltage.Text = "15"
                 main.LoadConfig()
                 Assert.Equal("12.99", main.TextBoxVoutSet.Text)
                 Assert.Equal("15", main.TextBoxOnOffInputVoltage.Text)
                 Assert.Equal({False, False, False, False, True, True, False},
                              {main.OnOffInputVoltageEnabled, main.VProtectEnabled, main.TProtectEnabled, main.ButtonMaxOutCurrentSet.Visible,
                               main.LabelIin.Visible, main.TextBoxMaxInStroom.Enabled, main.LabelTemperatuur2.Visible})

                 ' With BootLoader set, the read is expected to time out and change nothing, so
                 ' the 20 typed just before stays and one timeout message appears.
                 Conv.BootLoader = True
                 main.TextBoxVoutSet.Text = "20"
                 main.LoadConfig()
                 Assert.Equal("20", main.TextBoxVoutSet.Text)
                 Assert.Equal({"No answer from the converter (timeout)."}, Messages)

                 Conv.BootLoader = False
                 ' TS1600 on ts2.10, after reconnecting, is expected to enable the three
                 ' protection options and show the max output current button, while hiding the
                 ' input current controls and LabelTemperatuur2.
                 Conv.ConverterType = "TS1600" : Conv.Firmware = "ts2.10"
                 ConnectNow()
                 main.LoadConfig()
                 Assert.Equal({True, True, True, True, False, False, True},
                              {main.OnOffInputVoltageEnabled, main.VProtectEnabled, main.TProtectEnabled, main.ButtonMaxOutCurrentSet.Visible,
                               main.LabelIin.Visible, main.TextBoxMaxInStroom.Enabled, main.LabelTemperatuur2.Visible})

                 ' TS100 on the same firmware is expected to bring the input current controls and
                 ' LabelTemperatuur2 back.
                 Conv.ConverterType = "TS100"
                 ConnectNow()
                 main.LoadConfig()
                 Assert.Equal("14.4", main.TextBoxVoutSet.Text)
                 Assert.Equal({True, True, True}, {main.LabelIin.Visible, main.TextBoxMaxInStroom.Enabled, main.LabelTemperatuur2.Visible})
             End Sub)
    End Sub

    <Fact>
    Public Sub MonitorShowsTheLiveValues_ThreeFailedReadsEndIt()
        OnUi(Sub()
                 Dim Conv As Converter = Link()
                 Conv.SetRegister("4", 1)
                 Dim Current As String = "", CanTemperature As String = ""
                 ConnectOnCom7()
                 ' Values are captured when the output voltage first reads 14.40, with register 4
                 ' at 1. BootLoader is set in the same step so the following monitor reads fail,
                 ' and a lost-communication message then a stopped-monitoring message are
                 ' expected.
                 [When](Function() main.LabelSpanningUIT.Text = "14.40", Sub()
                                                                             Current = main.LabelIuit.Text
                                                                             CanTemperature = main.LabelTemperatuur4.Text
                                                                             Conv.BootLoader = True
                                                                         End Sub)
                 Dim Window As ConfigForm = StartMain()
                 Pump(Function() Window.IsDisposed)
                 Assert.Equal("16", Current)
                 Assert.Equal("-4", CanTemperature)
                 Assert.StartsWith("Communication lost.", Messages(0))
                 Assert.StartsWith("Monitoring is stopped.", Messages(1))
             End Sub)
    End Sub

    <Theory>
    <InlineData("TS1600", "ts2.10")>
    <InlineData("TS500", "v1.08")>
    Public Sub SendAllSettings_ReadsBackWhatWasTyped_PutsByteBoxesInRange_RefusesToCloseMeanwhile(Type As String, Firmware As String)
        OnUi(Sub()
                 ' Runs once for each converter type and firmware pair.
                 Dim Conv As Converter = Link(New Converter With {.ConverterType = Type, .Firmware = Firmware})
                 Dim Refused As Boolean = False, Window As ConfigForm = Nothing
                 ConnectOnCom7()
                 ' An enabled reset button marks the form as ready. 300 and -5 go into byte-sized
                 ' boxes to check that sending clamps them to 255 and 0.
                 [When](Function() main.ButtonReset.Enabled, Sub()
                                                                 main.TextBoxVoutSet.Text = "13.8"
                                                                 main.TextBoxMaxStroom.Text = "25"
                                                                 main.TextBoxOnderspanning.Text = "11.9"
                                                                 main.CheckBoxPin2.Checked = True
                                                                 main.TextBoxTrilSens.Text = "300"
                                                                 main.TextBoxTrilBlokkeertijd.Text = "-5"
                                                                 main.ButtonSendSettings.PerformClick()
                                                             End Sub)
                 ' While register '/' reads 0 the send is under way, and a close attempt then is
                 ' expected to be refused, leaving the window undisposed.
                 [When](Function() Conv.Register("/") = 0, Sub()
                                                               main.Close()
                                                               Refused = Not Window.IsDisposed
                                                           End Sub)
                 ' When '/' reaches 128 and BlockClose is clear, setting ExitLoop is expected to
                 ' end the run with the single stopped-and-closing message.
                 [When](Function() Conv.Register("/") = 128 And Not BlockClose, Sub() main.ExitLoop = True)
                 Window = StartMain()
                 Pump(Function() Window.IsDisposed)
                 Assert.True(Refused)
                 ' Voltages come back through the converter, so a value within 0.03 of what was
                 ' typed is accepted.
                 Assert.InRange(Volts(Window.TextBoxVoutSet), 13.77, 13.83)
                 Assert.InRange(Volts(Window.TextBoxOnderspanning), 11.87, 11.93)
                 Assert.Equal("25", Window.TextBoxMaxStroom.Text)
                 Assert.True(Window.CheckBoxPin2.Checked)
                 Assert.False(Window.ButtonSendSettings.Enabled)
                 Assert.Equal(25, Conv.Register("1"))
                 ' Registers 3 and 6 are expected to hold the clamped 255 and 0, matching the
                 ' boxes.
                 Assert.Equal({255, 0}, {Conv.Register("3"), Conv.Register("6")})
                 Assert.Equal({"255", "0"}, {Window.TextBoxTrilSens.Text, Window.TextBoxTrilBlokkeertijd.Text})
                 Assert.Equal({"Monitoring is stopped." & vbCr & vbLf & "The application will be closed."}, Messages)
             End Sub)
    End Sub

    <Fact>
    Public Sub SendGivesUpAfterThreeTriesWhoseLastWriteIsNotAnswered()
        OnUi(Sub()
                 ' Mute on '/' leaves that register's writes without an answer.
                 Link(New Converter With {.Mute = "/"})
                 ConnectOnCom7()
                 [When](Function() main.ButtonReset.Enabled, Sub()
                                                                 main.TextBoxMaxTemp.Text = "70"
                                                                 main.ButtonSendSettings.PerformClick()
                                                             End Sub)
                 ' Closing waits for the seventh message. Six timeouts are expected before the
                 ' final failure text, and BlockClose must be clear afterwards.
                 [When](Function() Messages.Count = 7, Sub() main.Close())
                 Dim Window As ConfigForm = StartMain()
                 Pump(Function() Window.IsDisposed)
                 Assert.Equal(6, Messages.Where(Function(m) m = "No answer from the converter (timeout).").Count())
                 Assert.StartsWith("Settings could not be programmed correctly", Messages(6))
                 Assert.False(BlockClose)
             End Sub)
    End Sub

    <Fact>
    Public Sub ResetRestartsTheConverterAndReloads()
        OnUi(Sub()
                 Link()
                 Dim MaxTemp As String = ""
                 ConnectOnCom7()
                 ' 60 is typed before reset; the test waits for the reload to put 75 back in the
                 ' box, and no message may appear.
                 [When](Function() main.ButtonReset.Enabled, Sub()
                                                                 main.TextBoxMaxTemp.Text = "60"
                                                                 main.ButtonReset.PerformClick()
                                                             End Sub)
                 [When](Function() main.TextBoxMaxTemp.Text = "75", Sub()
                                                                        MaxTemp = main.TextBoxMaxTemp.Text
                                                                        main.Close()
                                                                    End Sub)
                 Dim Window As ConfigForm = StartMain()
                 Pump(Function() Window.IsDisposed)
                 Assert.Equal("75", MaxTemp)
                 Assert.Empty(Messages)
             End Sub)
    End Sub

    <Fact>
    Public Sub SetChangesTheMaximumOutputCurrentAtOnce()
        OnUi(Sub()
                 Dim Conv As Converter = Link()
                 ConnectOnCom7()
                 ' Each step waits until register 1 holds the sent value and
                 ' RequestMaxOutCurrentSet is clear before acting again.
                 [When](Function() main.ButtonMaxOutCurrentSet.Visible, Sub()
                                                                            main.TextBoxMaxStroom.Text = "30"
                                                                            main.ButtonMaxOutCurrentSet.PerformClick()
                                                                        End Sub)
                 Dim ShownAt30 As String = ""
                 [When](Function() Conv.Register("1") = 30 And Not main.RequestMaxOutCurrentSet, Sub()
                                                                                                    ShownAt30 = main.TextBoxMaxStroom.Text
                                                                                                    ' 300 is over a byte, so register 1 and the box are
                                                                                                    ' expected to end at 255.
                                                                                                    main.TextBoxMaxStroom.Text = "300"
                                                                                                    main.ButtonMaxOutCurrentSet.PerformClick()
                                                                                                End Sub)
                 [When](Function() Conv.Register("1") = 255 And Not main.RequestMaxOutCurrentSet, Sub() main.Close())
                 Dim Window As ConfigForm = StartMain()
                 Pump(Function() Window.IsDisposed)
                 Assert.Equal("30", ShownAt30)
                 Assert.Equal("255", Window.TextBoxMaxStroom.Text)
                 Assert.Empty(Messages)
             End Sub)
    End Sub
End Class
