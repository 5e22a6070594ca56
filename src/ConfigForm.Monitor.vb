Partial Public Class ConfigForm
    Inherits Form

    ''' <summary>
    ''' Runs the whole session on the UI thread. It opens the connect dialog, sets up demo or
    ''' connected mode, then spins in a loop that calls Application.DoEvents and services one
    ''' request flag after another: options, firmware, refresh, max current, send, reset, save, open
    ''' and status poll. Requests therefore run in the fixed order of the loop body, never at the
    ''' same time. The loop ends on ExitDemoMode, a lost connection, too many failed polls or
    ''' ExitLoop, and outside demo mode the form then closes.
    ''' </summary>
    Private Sub monitor()

        '---------------------------------------------------------------
        Application.DoEvents()
        GroupBoxHelp.Focus()
        LabelWarningActive = False
        LabelWarningActiveFlash = False
        TextBoxOnOffInputVoltage.Enabled = False   'is also enabled, but to be save...
        TextBoxOnOffInputHys.Enabled = False   'is also enabled, but to be save...
        ' Cleared at session start and set again only by LoadConfig, from the firmware string. The
        ' on/off-input block of the Send sequence therefore runs only after a successful read from
        ' ts firmware.
        OnOffInputVoltageEnabled = False
        ' Everything the user could act on is locked while the connect dialog is open. The demo
        ' branch or LoadConfig unlocks it again.
        OpenToolStripButton.Enabled = False
        SaveToolStripButton.Enabled = False
        OptionsToolStripButton.Enabled = False
        GroupBoxSettings.Enabled = False
        GroupBoxMonitor.Enabled = False
        GroupBoxHelp.Enabled = False
        ButtonRefresh.Enabled = False
        ButtonSendSettings.Enabled = False
        ButtonReset.Enabled = False
        ' The three indicator labels lose their colours while the window is inactive; Send, Reset
        ' and Save use the same greying while they work.
        LabelGroen.BackColor = BackColor
        LabelGeel.BackColor = BackColor
        LabelRood.BackColor = BackColor

        '---------------------------------------------------------------
        ' Open communication selection
        connect.ShowDialog()
        '---------------------------------------------------------------

        If Connected = False Then
            ' Connected and DemoMode are read only after the modal connect dialog has closed. With
            ' DemoMode set, the window is filled with the 12 V defaults and left usable without
            ' any converter; otherwise the application closes.
            If DemoMode Then    'No link via serial port is active, but there is a demo mode requested
                ' Cleared so that a stale True does not end the loop on its first pass.
                ExitDemoMode = False
                GroupBoxSettings.Enabled = True
                GroupBoxMonitor.Enabled = True
                GroupBoxHelp.Enabled = True
                CheckBoxTempControl.Enabled = True
                CheckBoxVProtect.Enabled = True
                CheckBoxTProtect.Enabled = True
                ButtonExitDemoMode.Visible = True
                OpenToolStripButton.Enabled = True
                SaveToolStripButton.Enabled = True
                OptionsToolStripButton.Enabled = True
                LabelGroen.BackColor = System.Drawing.Color.Lime
                LabelGeel.BackColor = System.Drawing.Color.Yellow
                LabelRood.BackColor = System.Drawing.Color.Red
                RadioButtonConverterNormalMode.Checked = True
                ' Options was enabled a few lines up and is disabled again here, so in demo mode
                ' it ends up locked, as do the two status labels below.
                OptionsToolStripButton.Enabled = False
                ToolStripStatusSoftwareversie.Enabled = False
                ToolStripStatusConverterType.Enabled = False
                ' Choice 1 loads the 12 V defaults. Because DemoMode is True, OpenSelectProcess
                ' leaves Send and Refresh disabled.
                OpenSelect = 1
                OpenSelectProcess()
                ' After the defaults, pin 2 is switched on, the pin 1 and pin 2 rows are unlocked
                ' directly, and the on/off input boxes get the 12 V default texts. These writes
                ' happen with IgnoreChange already False again after OpenSelectProcess.
                CheckBoxPin2.Checked = True
                CheckBoxPin2Invert.Enabled = True
                TextBoxPin2Inschakeldrempel.Enabled = True
                TextBoxPin2Hys.Enabled = True
                TextBoxPin2Inschakelvertraging.Enabled = True
                TextBoxPin2Uitschakelvertraging.Enabled = True
                CheckBoxPin1.Checked = True
                TextBoxPin1Uitschakelvertraging.Enabled = True
                TextBoxOnOffInputVoltage.Text = "13.3"
                TextBoxOnOffInputHys.Text = "0.2"
                IgnoreChange = False
            Else
                Close()     'No link via serial port is active and there is no demo mode requested, so the application must be closed...
                Exit Sub
            End If
        Else
            ' With a link, the exit-demo button is hidden and DemoMode is forced False. The
            ' polling branch and the closing block after the loop then both apply.
            ButtonExitDemoMode.Visible = False
            OptionsToolStripButton.Enabled = True
            ToolStripStatusSoftwareversie.Enabled = True
            ToolStripStatusConverterType.Enabled = True
            ToolStripStatusLabelCOMpoort.Visible = True
            DemoMode = False
            ' Close is followed by Exit Sub, so no register read, help load or loop runs for an
            ' empty converter type.
            If ConverterType = "" Then  'type is DCDC Modular, program must stop...
                Close()
                Exit Sub
            End If
        End If

        ' Registers are read only with a link; in demo mode the boxes keep the defaults loaded
        ' above. LoadHelp runs in both modes.
        If DemoMode = False Then
            LoadConfig()
        End If
        LoadHelp()
        '---------------------------------------------------------------------------------
        ' Start timer(s) and monitoring
        '---------------------------------------------------------------------------------
        TimerStatus.Interval = 100
        ' The first status poll comes due after 100 ms. After each poll the loop restarts the
        ' timer at 200 ms.
        TimerStatus.Enabled = True
        TimerStatus.Start()
        '---------------------------------------------------------------------------------
        Do

            ' Each pass yields to the message queue. Without this the form would not repaint or
            ' react to input while the loop spins.
            Application.DoEvents()

            ' In boot connect mode the flash window is shown without blocking and boot flashing is
            ' started. ExitDemoMode is then raised, so the very next check leaves the loop.
            If ConnectMode = "boot" Then
                Application.DoEvents()
                flash.Show()
                flash.StartBootmodeFlash()
                ExitDemoMode = True
            End If

            ' Leaving through this flag arms TimerAppStart for 500 ms and exits the loop. In demo
            ' mode the closing block after the loop is skipped, so the form stays open.
            If ExitDemoMode Then
                ExitDemoMode = False
                TimerAppStart.Interval = 500
                TimerAppStart.Enabled = True
                TimerAppStart.Start()
                Exit Do
            End If

            ' The options dialog is modal; the loop continues once it closes, and focus goes back
            ' to the help group.
            If RequestOptions Then
                RequestOptions = False
                options.ShowDialog()
                GroupBoxHelp.Focus()
            End If

            ' The status timer is stopped and any pending poll flag cleared, so no Get_Data poll
            ' comes due while the flash dialog is open. FlashPerformed is reset before the dialog
            ' and read after it. Only a completed flash closes the port and rereads the registers.
            ' Polling then resumes at 100 ms whether or not a flash happened.
            If RequestFirmwareUpdate Then
                RequestFirmwareUpdate = False
                TimerStatus.Enabled = False
                TimerStatus.Stop()
                TimerStatusFlag = False
                FlashPerformed = False
                flash.ShowDialog()
                flash.Close()
                GroupBoxHelp.Focus()
                If FlashPerformed Then
                    If SerPort.IsOpen() Then SerPort.Close()
                    LoadConfig()
                End If
                TimerStatus.Interval = 100
                TimerStatus.Enabled = True
                TimerStatus.Start()
            End If

            ' A refresh is just a register reread; if the read fails, the boxes stay as they were.
            If RequestRefresh Then
                RequestRefresh = False
                GroupBoxHelp.Focus()
                LoadConfig()
            End If

            Dim command As Byte
            ' Writes only the maximum output current: the byte from BoxByte follows the
            ' two-character command. A second CommS with an empty string follows, and the first
            ' byte of Recbuf is compared with what was sent. A match puts that byte back in the
            ' box; a mismatch raises ExitLoop, which ends monitoring at the bottom of this pass. A
            ' failed call leaves both the box and ExitLoop unchanged.
            If RequestMaxOutCurrentSet Then
                GroupBoxHelp.Focus()
                Application.DoEvents()
                command = BoxByte(TextBoxMaxStroom)
                Dim testv As Boolean
                testv = CommS(3, 1, 300, "þÖ" + ChrW(command))
                If testv = True Then
                    testv = CommS(5, 1, 1000, "")
                    If testv = True Then
                        If Recbuf(0) = command Then
                            TextBoxMaxStroom.Text = Format(Recbuf(0), "")
                        Else
                            ExitLoop = True
                        End If
                    End If
                End If
                RequestMaxOutCurrentSet = False
            End If

            ' Writes every setting box to its register, one byte per frame and in a fixed order,
            ' then rereads the whole bank. BlockClose stays True for the whole sequence and is
            ' lowered on success or after the third failed try.
            If RequestSendSettings Then
                RequestSendSettings = False
                Dim testv As Boolean
                Dim Adres1 As Byte
                Dim Adres2 As Byte
                Dim Delay As Byte
                Dim I As Integer = 0
                Dim Threshold As Byte
                Dim Temp As Double
                Dim EQSet As Double
                Dim VinSet As Double
                Dim OutAdreshigh As Byte
                Dim OutAdreslow As Byte
                Dim OutCode As Integer
                Dim OutValueString As String
                Dim pos As Byte
                BlockClose = True
                GroupBoxHelp.Focus()
                Me.Cursor = Cursors.AppStarting

                ' Firmware starting with "ts" puts 1 and 2 into the two address places of each
                ' frame and waits with Delay 5 after each write. Other firmware uses 0 and 1 with
                ' Delay 60.
                If Mid(softwareversie, 1, 2) = "ts" Then
                    Adres1 = 1   'header-data-dest-source
                    Adres2 = 2
                    Delay = 5
                Else
                    Adres1 = 0   'header-data-dest-source
                    Adres2 = 1
                    Delay = 60
                End If

                ' The UI stays locked for the whole sequence. On success LoadConfig unlocks it
                ' again once its read succeeds.
                OpenToolStripButton.Enabled = False
                SaveToolStripButton.Enabled = False
                OptionsToolStripButton.Enabled = False
                GroupBoxSettings.Enabled = False
                GroupBoxMonitor.Enabled = False
                GroupBoxHelp.Enabled = False
                ButtonRefresh.Enabled = False
                ButtonSendSettings.Enabled = False
                ButtonReset.Enabled = False
                LabelGroen.BackColor = BackColor
                LabelGeel.BackColor = BackColor
                LabelRood.BackColor = BackColor
                '---------------------------------------------------------------------------------
                ' Requested settings are sent to the converter
                '---------------------------------------------------------------------------------
                ExitLoop = False
                Dim TriesLeft As Byte = 3
                Do
                Wacht(100)
                I = I + 1
                ' Every write frame is "þ", the Adres2 character, character 31, the register
                ' character and the value byte. The register characters are the ones LoadConfig's
                ' Reg reads. Each try starts by writing 0 to register "/" and ends by writing 128
                ' to it, and the same two-character call follows both writes.
                testv = CommS(5, Adres1, 100, "þ" + ChrW(Adres2) + ChrW(31) + "/" & Chr(0))
                If testv = True Then
                    Wacht(Delay)
                    I = I + 1
                    testv = CommS(2, 0, 1000, "þ%")
                    Wacht(200)
                End If
                '---------------------------------------------------------------------------------

                command = 0
                ' Rebuilds register "*" as LoadConfig decodes it. Tril gives 1 and Input gives 2;
                ' Input wins if both are checked, because it assigns rather than adds. The flags
                ' then add 4 to 128. Example: Tril, Pin 1, Pin 2 and the on/off input give 1 + 4 +
                ' 8 + 64 = 77.
                If RadioButtonAANUITTril.Checked = True Then command = 1
                If RadioButtonAANUITInput.Checked = True Then command = 2
                If CheckBoxPin1.Checked = True Then command = command + 4
                If CheckBoxPin2.Checked = True Then command = command + 8
                If CheckBoxPin2Invert.Checked = True Then command = command + 16
                If CheckBoxPIN1Powerdown.Checked = True Then command = command + 32
                If CheckBoxOnOffInputVoltage.Checked = True Then command = command + 64
                If CheckBoxIndicatorFlash.Checked = True Then command = command + 128
                '--------------
                I = I + 1
                testv = CommS(5, Adres1, 100, "þ" + ChrW(Adres2) + ChrW(31) + "*" + ChrW(command))
                ' From here on, each write runs only if the previous one succeeded. The Else
                ' branches at the end of the chain set ExitLoop for whichever write failed.
                If testv = True Then
                    Wacht(Delay)

                    '--------------
                    command = BoxByte(TextBoxTrilSens)
                    ' A sensitivity of 0 is raised to 1, so the register never receives 0.
                    If command = 0 Then command = 1
                    I = I + 1
                    testv = CommS(5, Adres1, 100, "þ" + ChrW(Adres2) + ChrW(31) + "3" + ChrW(command))
                    If testv = True Then
                        Wacht(Delay)

                        '--------------
                        command = BoxByte(TextBoxSensorFilterReduction)
                        I = I + 1
                        testv = CommS(5, Adres1, 100, "þ" + ChrW(Adres2) + ChrW(31) + "J" + ChrW(command))
                        If testv = True Then
                            Wacht(Delay)

                            '--------------
                            command = BoxByte(TextBoxTrilInschakelvertraging)
                            I = I + 1
                            testv = CommS(5, Adres1, 100, "þ" + ChrW(Adres2) + ChrW(31) + "4" + ChrW(command))
                            If testv = True Then
                                Wacht(Delay)

                                '--------------
                                command = BoxByte(TextBoxTrilUitschakelvertraging)
                                I = I + 1
                                testv = CommS(5, Adres1, 100, "þ" + ChrW(Adres2) + ChrW(31) + "5" + ChrW(command))
                                If testv = True Then
                                    Wacht(Delay)

                                    '--------------
                                    command = BoxByte(TextBoxTrilBlokkeertijd)
                                    I = I + 1
                                    testv = CommS(5, Adres1, 100, "þ" + ChrW(Adres2) + ChrW(31) + "6" + ChrW(command))
                                    If testv = True Then
                                        Wacht(Delay)

                                        '--------------
                                        command = BoxByte(TextBoxPin1Uitschakelvertraging)
                                        I = I + 1
                                        testv = CommS(5, Adres1, 100, "þ" + ChrW(Adres2) + ChrW(31) + "D" + ChrW(command))
                                        If testv = True Then
                                            Wacht(Delay)

                                            '--------------
                                            command = BoxByte(TextBoxPowerSaveTime)
                                            I = I + 1
                                            testv = CommS(5, Adres1, 100, "þ" + ChrW(Adres2) + ChrW(31) + "C" + ChrW(command))
                                            If testv = True Then
                                                Wacht(Delay)

                                                '--------------
                                                command = BoxByte(TextBoxMaxStroom)
                                                ' For the three types without input current, the
                                                ' output current sent is at least 8.
                                                If ConverterType = "TS1600" Or ConverterType = "TS800C2" Or ConverterType = "TS4002" Then
                                                    If command < 8 Then command = 8
                                                End If

                                                I = I + 1
                                                testv = CommS(5, Adres1, 100, "þ" + ChrW(Adres2) + ChrW(31) + "1" + ChrW(command))
                                                If testv = True Then
                                                    Wacht(Delay)

                                                    '--------------
                                                    If ConverterType = "TS1600" Or ConverterType = "TS800C2" Or ConverterType = "TS4002" Then
                                                        command = 0
                                                    Else
                                                        command = BoxByte(TextBoxMaxInStroom)
                                                    End If

                                                    I = I + 1
                                                    testv = CommS(5, Adres1, 100, "þ" + ChrW(Adres2) + ChrW(31) + "A" + ChrW(command))
                                                    If testv = True Then
                                                        Wacht(Delay)

                                                        '--------------
                                                        command = BoxByte(TextBoxMaxTemp)
                                                        I = I + 1
                                                        testv = CommS(5, Adres1, 100, "þ" + ChrW(Adres2) + ChrW(31) + "2" + ChrW(command))
                                                        If testv = True Then
                                                            Wacht(Delay)

                                                            '--------------
                                                            command = BoxByte(TextBoxCurrentthr)
                                                            I = I + 1
                                                            testv = CommS(5, Adres1, 100, "þ" + ChrW(Adres2) + ChrW(31) + ">" + ChrW(command))
                                                            If testv = True Then
                                                                Wacht(Delay)

                                                                '--------------
                                                                command = 0
                                                                ' Packs register "," as LoadConfig decodes it:
                                                                ' master 1, slave 2, and normal mode neither; BMS 4,
                                                                ' current source 8, T-protection 16, noise 32,
                                                                ' V-protection 64, temperature control 128. Example:
                                                                ' master, T-protection and temperature control give
                                                                ' 1 + 16 + 128 = 145.
                                                                If RadioButtonConverterDualModeMaster.Checked = True Then command = command + 1
                                                                If RadioButtonConverterDualModeSlave.Checked = True Then command = command + 2
                                                                If CheckBoxVictronBMS.Checked = True Then command = command + 4
                                                                If CheckBoxCurrentSource.Checked = True Then command = command + 8
                                                                If CheckBoxTProtect.Checked = True Then command = command + 16
                                                                If CheckBoxNoise.Checked = True Then command = command + 32
                                                                If CheckBoxVProtect.Checked = True Then command = command + 64
                                                                If CheckBoxTempControl.Checked = True Then command = command + 128

                                                                I = I + 1
                                                                testv = CommS(5, Adres1, 100, "þ" + ChrW(Adres2) + ChrW(31) + "," + ChrW(command))
                                                                If testv = True Then
                                                                    Wacht(Delay)

                                                                    '--------------
                                                                    command = 0
                                                                    ' Register "+" carries only the voltage follower, as
                                                                    ' bit 1 (value 2); all other bits are written as 0.
                                                                    If CheckBoxVoltageFollower.Checked = True Then command = command + 2
                                                                    I = I + 1
                                                                    testv = CommS(5, Adres1, 100, "þ" + ChrW(Adres2) + ChrW(31) + "+" + ChrW(command))
                                                                    If testv = True Then
                                                                        Wacht(Delay)
                                                                    Else
                                                                        ExitLoop = True
                                                                    End If
                                                                Else
                                                                    ExitLoop = True
                                                                End If
                                                            Else
                                                                ExitLoop = True
                                                            End If
                                                        Else
                                                            ExitLoop = True
                                                        End If
                                                    Else
                                                        ExitLoop = True
                                                    End If
                                                Else
                                                    ExitLoop = True
                                                End If
                                            Else
                                                ExitLoop = True
                                            End If
                                        Else
                                            ExitLoop = True
                                        End If
                                    Else
                                        ExitLoop = True
                                    End If
                                Else
                                    ExitLoop = True
                                End If
                            Else
                                ExitLoop = True
                            End If
                        Else
                            ExitLoop = True
                        End If
                    Else
                        ExitLoop = True
                    End If
                Else
                    ExitLoop = True
                End If
                '---------------------------------------------------------------------------------
                If ExitLoop = False Then
                    OutValueString = TextBoxPin2Inschakeldrempel.Text
                    ' A decimal comma is turned into a period because Val reads only the period as
                    ' a decimal separator; "12,8" would otherwise give 12.
                    pos = InStr(1, OutValueString, ",")
                    If pos > 0 Then
                        OutValueString = OutValueString.Replace(",", ".")
                    End If
                    VinSet = Val(OutValueString)

                    ' Out-of-range values are clamped to 0 to 30 V, and the clamped value is
                    ' written back so the box shows what is sent.
                    If VinSet < 0 Then
                        TextBoxPin2Inschakeldrempel.Text = "0"
                        VinSet = 0
                    End If
                    If VinSet > 30 Then
                        TextBoxPin2Inschakeldrempel.Text = "30"
                        VinSet = 30
                    End If

                    ' The correction is in parts per thousand of the value: with VoutCorrectie 10,
                    ' 12.8 V becomes 12.672 V. OutCode is that voltage times 31.8 (65.1264 /
                    ' 2.048), rounded when the Double is stored in the Integer. So 12.672 gives
                    ' 402.97, stored as 403 and sent as high byte 1 and low byte 147; with no
                    ' correction, 12.8 gives 407, sent as 1 and 151.
                    VinSet = VinSet - (VoutCorrectie / 1000) * VinSet
                    OutCode = 65.1264 * VinSet / 2.048
                    OutAdreshigh = OutCode \ 256
                    OutAdreslow = OutCode - OutAdreshigh * 256
                    ' Lowered before these writes; Get_Data raises it only around its own read.
                    SkipTimeoutMessage = False
                    I = I + 1
                    testv = CommS(5, Adres1, 100, "þ" + ChrW(Adres2) + ChrW(31) + "E" + ChrW(OutAdreshigh))
                    If testv = True Then
                        Wacht(Delay)
                        I = I + 1
                        testv = CommS(5, Adres1, 100, "þ" + ChrW(Adres2) + ChrW(31) + "F" + ChrW(OutAdreslow))
                        If testv = True Then
                            Wacht(Delay)

                            OutValueString = TextBoxPin2Hys.Text
                            pos = InStr(1, OutValueString, ",")
                            If pos > 0 Then
                                OutValueString = OutValueString.Replace(",", ".")
                            End If
                            VinSet = Val(OutValueString)

                            ' The hysteresis fits in one register byte. The range 0.1 to 1.5 V
                            ' gives codes 3 to 48 (times 31.8, rounded) with no correction
                            ' applied, so 0.5 V is sent as 16.
                            If VinSet < 0.1 Then
                                TextBoxPin2Hys.Text = "0.1"
                                VinSet = 0.1
                            End If
                            If VinSet > 1.5 Then
                                TextBoxPin2Hys.Text = "1.5"
                                VinSet = 1.5
                            End If
                            OutCode = 65.1264 * VinSet / 2.048
                            OutAdreslow = OutCode
                            '--------------
                            I = I + 1
                            testv = CommS(5, Adres1, 100, "þ" + ChrW(Adres2) + ChrW(31) + "G" + ChrW(OutAdreslow))
                            If testv = True Then
                                Wacht(Delay)

                                '--------------
                                command = BoxByte(TextBoxPin2Inschakelvertraging)
                                I = I + 1
                                testv = CommS(5, Adres1, 100, "þ" + ChrW(Adres2) + ChrW(31) + "H" + ChrW(command))
                                If testv = True Then
                                    Wacht(Delay)

                                    '--------------
                                    command = BoxByte(TextBoxPin2Uitschakelvertraging)
                                    I = I + 1
                                    testv = CommS(5, Adres1, 100, "þ" + ChrW(Adres2) + ChrW(31) + "I" + ChrW(command))
                                    If testv = True Then
                                        Wacht(Delay)
                                    Else
                                        ExitLoop = True
                                    End If
                                Else
                                    ExitLoop = True
                                End If
                            Else
                                ExitLoop = True
                            End If
                        Else
                            ExitLoop = True
                        End If
                    Else
                        ExitLoop = True
                    End If
                End If
                '---------------------------------------------------------------------------------
                If ExitLoop = False Then
                    OutValueString = TextBoxVoutSet.Text
                    pos = InStr(1, OutValueString, ",")
                    If pos > 0 Then
                        OutValueString = OutValueString.Replace(",", ".")
                    End If

                    '--------------
                    If CheckBoxVoltageFollower.Checked = True Then
                        ' With the voltage follower on, only OutValueString is changed, not the
                        ' box. A value of 9 becomes "10", 22 becomes "19", and 10 to 19 pass
                        ' unchanged; the type branch below parses the adjusted text.
                        EQSet = Val(OutValueString)
                        If EQSet < 10 Then OutValueString = "10"
                        If EQSet > 19 Then
                            EQSet = 19
                            OutValueString = "19"
                        End If
                    End If

                    ' For these four types the output voltage is sent in 6.25 mV steps that count
                    ' down as the voltage rises. Up to 20 V the anchor is code 2640 for 14.4 V;
                    ' above 20 V it is code 336 for 28.8 V. Example: 13.8 V gives (14.4 - 13.8) *
                    ' 1000 / 6.25 = 96 steps, code 2736, sent as high byte 10 and low byte 176;
                    ' 28.8 V gives 336, sent as 1 and 80.
                    If ConverterType = "TS1600" Or ConverterType = "TS800C2" Or ConverterType = "TS4002" Or ConverterType = "TS100" Then
                        EQSet = Val(OutValueString)
                        If EQSet < 5 Then
                            TextBoxVoutSet.Text = "5"
                            EQSet = 5
                        End If
                        If EQSet > 30 Then
                            TextBoxVoutSet.Text = "30"
                            EQSet = 30
                        End If
                        If EQSet > 20 Then
                            If EQSet > 28.8 Then
                                Temp = (EQSet - 28.8) * 1000
                                OutCode = 336 - CInt(Temp / 6.25)
                            Else
                                Temp = (28.8 - EQSet) * 1000
                                OutCode = CInt(Temp / 6.25) + 336
                            End If
                        Else
                            If EQSet > 14.4 Then
                                Temp = (EQSet - 14.4) * 1000
                                OutCode = 2640 - CInt(Temp / 6.25)
                            Else
                                Temp = (14.4 - EQSet) * 1000
                                OutCode = CInt(Temp / 6.25) + 2640
                            End If
                        End If
                        OutAdreshigh = OutCode \ 256
                        OutAdreslow = OutCode - OutAdreshigh * 256
                        '--------------
                        I = I + 1
                        ' These two writes use the fixed values 1 and 2 in place of Adres1 and
                        ' Adres2, whatever the firmware, and the VoutCorrectie is not applied on
                        ' this path.
                        testv = CommS(5, 1, 100, "þ" + ChrW(2) + ChrW(31) + "m" + ChrW(OutAdreshigh))
                        If testv = True Then
                            Wacht(Delay)

                            '--------------
                            I = I + 1
                            testv = CommS(5, 1, 100, "þ" + ChrW(2) + ChrW(31) + "n" + ChrW(OutAdreslow))
                            If testv = True Then
                                Wacht(Delay)
                            Else
                                ExitLoop = True
                            End If
                        Else
                            ExitLoop = True
                        End If


                    Else
                        EQSet = Val(OutValueString)
                        ' Other types are clamped to 10 to 30 V. Register "0" gets round(((120 /
                        ' (V - 1.2) - 3.9) / 10) * 256): 14.4 V gives 132.89, sent as 133; 30 V
                        ' gives 7 and 10 V gives 249, so the 0 to 255 limits bound the byte.
                        If EQSet < 10 Then
                            TextBoxVoutSet.Text = "10"
                            EQSet = 10
                        End If
                        If EQSet > 30 Then
                            TextBoxVoutSet.Text = "30"
                            EQSet = 30
                        End If
                        Temp = ((120 / (EQSet - 1.2) - 3.9) / 10) * 256
                        Temp = Math.Round(Temp)
                        If Temp > 255 Then Temp = 255
                        If Temp < 0 Then Temp = 0
                        command = Temp
                        I = I + 1
                        testv = CommS(5, Adres1, 100, "þ" + ChrW(Adres2) + ChrW(31) + "0" + ChrW(command))
                        If testv = True Then
                            Wacht(Delay)

                            ' The word for registers "?" and "@" uses the corrected voltage, while
                            ' register "0" above used the uncorrected one. 0.0636 / 2.048 * 1024
                            ' is again 31.8, so 14.4 V with no correction gives 457.92, stored as
                            ' 458 and sent as high byte 1 and low byte 202.
                            EQSet = EQSet - (VoutCorrectie / 1000) * EQSet
                            OutCode = EQSet * 0.0636 / 2.048 * 1024
                            OutAdreshigh = OutCode \ 256
                            OutAdreslow = OutCode - OutAdreshigh * 256

                            '--------------
                            I = I + 1
                            testv = CommS(5, Adres1, 100, "þ" + ChrW(Adres2) + ChrW(31) + "?" + ChrW(OutAdreshigh))
                            If testv = True Then
                                Wacht(Delay)

                                '--------------
                                I = I + 1
                                testv = CommS(5, Adres1, 100, "þ" + ChrW(Adres2) + ChrW(31) + "@" + ChrW(OutAdreslow))
                                If testv = True Then
                                    Wacht(Delay)
                                Else
                                    ExitLoop = True
                                End If
                            Else
                                ExitLoop = True
                            End If
                        Else
                            ExitLoop = True
                        End If
                    End If
                End If
                '---------------------------------------------------------------------------------
                If ExitLoop = False Then
                    OutValueString = TextBoxOnderspanning.Text
                    pos = InStr(1, OutValueString, ",")
                    If pos > 0 Then
                        OutValueString = OutValueString.Replace(",", ".")
                    End If
                    ' The undervoltage limit uses VinCorrectie rather than VoutCorrectie and is
                    ' clamped to 10 to 30 V. Example: 25 V with no correction gives 795, sent as
                    ' high byte 3 and low byte 27.
                    VinSet = Val(OutValueString)


                    If VinSet < 10 Then
                        TextBoxOnderspanning.Text = "10"
                        VinSet = 10
                    End If
                    If VinSet > 30 Then
                        TextBoxOnderspanning.Text = "30"
                        VinSet = 30
                    End If
                    VinSet = VinSet - (VinCorrectie / 1000) * VinSet
                    OutCode = 65.1264 * VinSet / 2.048
                    OutAdreshigh = OutCode \ 256
                    OutAdreslow = OutCode - OutAdreshigh * 256
                    '--------------
                    I = I + 1
                    testv = CommS(5, Adres1, 100, "þ" + ChrW(Adres2) + ChrW(31) + "7" + ChrW(OutAdreshigh))
                    If testv = True Then
                        Wacht(Delay)
                        '--------------
                        I = I + 1
                        testv = CommS(5, Adres1, 100, "þ" + ChrW(Adres2) + ChrW(31) + "8" + ChrW(OutAdreslow))
                        If testv = True Then
                            Wacht(Delay)
                        Else
                            ExitLoop = True
                        End If
                    Else
                        ExitLoop = True
                    End If
                End If
                '---------------------------------------------------------------------------------
                If ExitLoop = False Then
                    OutValueString = TextBoxHyst.Text
                    pos = InStr(1, OutValueString, ",")
                    If pos > 0 Then
                        OutValueString = OutValueString.Replace(",", ".")
                    End If
                    ' The hysteresis is encoded like the pin 2 hysteresis: one byte, 0.1 to 1.5 V,
                    ' no correction.
                    VinSet = Val(OutValueString)

                    If VinSet < 0.1 Then
                        TextBoxHyst.Text = "0.1"
                        VinSet = 0.1
                    End If
                    If VinSet > 1.5 Then
                        TextBoxHyst.Text = "1.5"
                        VinSet = 1.5
                    End If
                    OutCode = 65.1264 * VinSet / 2.048
                    OutAdreslow = OutCode

                    '--------------
                    I = I + 1
                    testv = CommS(5, Adres1, 100, "þ" + ChrW(Adres2) + ChrW(31) + "9" + ChrW(OutAdreslow))
                    If testv = True Then
                        Wacht(Delay)
                    Else
                        ExitLoop = True
                    End If
                End If
                '---------------------------------------------------------------------------------
                If ExitLoop = False Then
                    OutValueString = TextBoxLEDGroen.Text
                    pos = InStr(1, OutValueString, ",")
                    If pos > 0 Then
                        OutValueString = OutValueString.Replace(",", ".")
                    End If
                    ' Green and yellow LED thresholds are both corrected with VoutCorrectie, but
                    ' clamped differently: green to 10 to 30 V, yellow to 9 to 29 V. Yellow is
                    ' written only after both green writes succeed.
                    VinSet = Val(OutValueString)
                    If VinSet < 10 Then
                        TextBoxLEDGroen.Text = "10"
                        VinSet = 10
                    End If
                    If VinSet > 30 Then
                        TextBoxLEDGroen.Text = "30"
                        VinSet = 30
                    End If
                    VinSet = VinSet - (VoutCorrectie / 1000) * VinSet
                    OutCode = 65.1264 * VinSet / 2.048
                    OutAdreshigh = OutCode \ 256
                    OutAdreslow = OutCode - OutAdreshigh * 256

                    '--------------
                    I = I + 1
                    testv = CommS(5, Adres1, 100, "þ" + ChrW(Adres2) + ChrW(31) + ":" + ChrW(OutAdreshigh))
                    If testv = True Then
                        Wacht(Delay)
                        '--------------
                        I = I + 1
                        testv = CommS(5, Adres1, 100, "þ" + ChrW(Adres2) + ChrW(31) + ";" + ChrW(OutAdreslow))
                        If testv = True Then
                            Wacht(Delay)

                            OutValueString = TextBoxLEDGeel.Text
                            pos = InStr(1, OutValueString, ",")
                            If pos > 0 Then
                                OutValueString = OutValueString.Replace(",", ".")
                            End If
                            VinSet = Val(OutValueString)
                            If VinSet < 9 Then
                                TextBoxLEDGeel.Text = "9"
                                VinSet = 9
                            End If
                            If VinSet > 29 Then
                                TextBoxLEDGeel.Text = "29"
                                VinSet = 29
                            End If
                            VinSet = VinSet - (VoutCorrectie / 1000) * VinSet
                            OutCode = 65.1264 * VinSet / 2.048
                            OutAdreshigh = OutCode \ 256
                            OutAdreslow = OutCode - OutAdreshigh * 256

                            '--------------
                            I = I + 1
                            testv = CommS(5, Adres1, 100, "þ" + ChrW(Adres2) + ChrW(31) + "<" + ChrW(OutAdreshigh))
                            If testv = True Then
                                Wacht(Delay)
                                '--------------
                                I = I + 1
                                testv = CommS(5, Adres1, 100, "þ" + ChrW(Adres2) + ChrW(31) + "=" + ChrW(OutAdreslow))
                                If testv = True Then
                                    Wacht(Delay)
                                Else
                                    ExitLoop = True
                                End If
                            Else
                                ExitLoop = True
                            End If
                        Else
                            ExitLoop = True
                        End If
                    Else
                        ExitLoop = True
                    End If
                End If
                '---------------------------------------------------------------------------------
                If OnOffInputVoltageEnabled Then
                    '---------------------------------------------------------------------------------
                    If ExitLoop = False Then
                        OutValueString = TextBoxOnOffInputVoltage.Text
                        pos = InStr(1, OutValueString, ",")
                        If pos > 0 Then
                            OutValueString = OutValueString.Replace(",", ".")
                        End If

                        VinSet = Val(OutValueString)

                        If VinSet < 10 Then
                            TextBoxOnOffInputVoltage.Text = "10"
                            VinSet = 10
                        End If
                        If VinSet > 30 Then
                            TextBoxOnOffInputVoltage.Text = "30"
                            VinSet = 30
                        End If
                        VinSet = VinSet - (VinCorrectie / 1000) * VinSet
                        OutCode = 65.1264 * VinSet / 2.048
                        OutAdreshigh = OutCode \ 256
                        OutAdreslow = OutCode - OutAdreshigh * 256
                        '--------------
                        I = I + 1
                        testv = CommS(5, Adres1, 100, "þ" + ChrW(Adres2) + ChrW(31) + "`" + ChrW(OutAdreshigh))
                        If testv = True Then
                            Wacht(Delay)
                            '--------------
                            I = I + 1
                            testv = CommS(5, Adres1, 100, "þ" + ChrW(Adres2) + ChrW(31) + "a" + ChrW(OutAdreslow))
                            If testv = True Then
                                Wacht(Delay)
                            Else
                                ExitLoop = True
                            End If
                        Else
                            ExitLoop = True
                        End If
                    End If
                    '---------------------------------------------------------------------------------
                    If ExitLoop = False Then
                        OutValueString = TextBoxOnOffInputHys.Text
                        pos = InStr(1, OutValueString, ",")
                        If pos > 0 Then
                            OutValueString = OutValueString.Replace(",", ".")
                        End If
                        VinSet = Val(OutValueString)

                        If VinSet < 0.1 Then
                            TextBoxOnOffInputHys.Text = "0.1"
                            VinSet = 0.1
                        End If
                        If VinSet > 2 Then
                            TextBoxOnOffInputHys.Text = "2"
                            VinSet = 2
                        End If
                        OutCode = 65.1264 * VinSet / 2.048
                        OutAdreslow = OutCode

                        '--------------
                        I = I + 1
                        testv = CommS(5, Adres1, 100, "þ" + ChrW(Adres2) + ChrW(31) + "b" + ChrW(OutAdreslow))
                        If testv = True Then
                            Wacht(Delay)
                        Else
                            ExitLoop = True
                        End If
                    End If
                End If
                '---------------------------------------------------------------------------------
                If TProtectEnabled = True Then
                    If ExitLoop = False Then
                        ' The minimum of 8 applies to TS1600 and TS800C2 only, not TS4002. The 0
                        ' to 100 clamp follows, every clamp is written back to the box, and the
                        ' box value is rounded into the byte.
                        If ConverterType = "TS1600" Or ConverterType = "TS800C2" Then
                            If Val(TextBoxTProtectCurrent.Text) < 8 Then TextBoxTProtectCurrent.Text = "8"
                        End If
                        If Val(TextBoxTProtectCurrent.Text) < 0 Then TextBoxTProtectCurrent.Text = "0"
                        If Val(TextBoxTProtectCurrent.Text) > 100 Then TextBoxTProtectCurrent.Text = "100"
                        command = Val(TextBoxTProtectCurrent.Text)
                        I = I + 1
                        testv = CommS(5, Adres1, 100, "þ" + ChrW(Adres2) + ChrW(31) + "f" + ChrW(command))
                        If testv = True Then
                            Wacht(Delay)
                            ' Temperatures are clamped to -100 to 100 and sent as a two's
                            ' complement byte: -10 plus 256 gives 246, which LoadConfig's Signed
                            ' turns back into -10.
                            If Val(TextBoxTProtectTemp1.Text) > 100 Then TextBoxTProtectTemp1.Text = "100"
                            If Val(TextBoxTProtectTemp1.Text) < -100 Then TextBoxTProtectTemp1.Text = "-100"
                            If Val(TextBoxTProtectTemp1.Text) < 0 Then
                                Threshold = Val(TextBoxTProtectTemp1.Text) + 256
                            Else
                                Threshold = Val(TextBoxTProtectTemp1.Text)
                            End If

                            I = I + 1
                            testv = CommS(5, Adres1, 100, "þ" + ChrW(Adres2) + ChrW(31) + "g" + ChrW(Threshold))
                            If testv = True Then
                                Wacht(Delay)
                                If Val(TextBoxTProtectTemp2.Text) > 100 Then TextBoxTProtectTemp2.Text = "100"
                                If Val(TextBoxTProtectTemp2.Text) < -100 Then TextBoxTProtectTemp2.Text = "-100"
                                If Val(TextBoxTProtectTemp2.Text) < 0 Then
                                    Threshold = Val(TextBoxTProtectTemp2.Text) + 256
                                Else
                                    Threshold = Val(TextBoxTProtectTemp2.Text)
                                End If

                                I = I + 1
                                testv = CommS(5, Adres1, 100, "þ" + ChrW(Adres2) + ChrW(31) + "h" + ChrW(Threshold))
                                If testv = True Then
                                    Wacht(Delay)
                                Else
                                    ExitLoop = True
                                End If
                            Else
                                ExitLoop = True
                            End If
                        Else
                            ExitLoop = True
                        End If
                    End If
                End If
                '---------------------------------------------------------------------------------
                If VProtectEnabled = True Then
                    If ExitLoop = False Then
                        OutValueString = TextBoxVProtectVoltage.Text
                        pos = InStr(1, OutValueString, ",")
                        If pos > 0 Then
                            OutValueString = OutValueString.Replace(",", ".")
                        End If
                        VinSet = Val(OutValueString)

                        ' The protection voltage is clamped to 0 to 30 V with VoutCorrectie. The
                        ' protection current is raised to at least 8 for all four types, TS100
                        ' included, and then clamped to 0 to 100.
                        If VinSet < 0 Then
                            TextBoxVProtectVoltage.Text = "0"
                            VinSet = 0
                        End If
                        If VinSet > 30 Then
                            TextBoxVProtectVoltage.Text = "30"
                            VinSet = 30
                        End If
                        VinSet = VinSet - (VoutCorrectie / 1000) * VinSet
                        OutCode = 65.1264 * VinSet / 2.048
                        OutAdreshigh = OutCode \ 256
                        OutAdreslow = OutCode - OutAdreshigh * 256
                        '--------------
                        I = I + 1
                        testv = CommS(5, Adres1, 100, "þ" + ChrW(Adres2) + ChrW(31) + "c" + ChrW(OutAdreshigh))
                        If testv = True Then
                            Wacht(Delay)
                            '--------------
                            I = I + 1
                            testv = CommS(5, Adres1, 100, "þ" + ChrW(Adres2) + ChrW(31) + "d" + ChrW(OutAdreslow))
                            If testv = True Then
                                Wacht(Delay)
                                If ConverterType = "TS1600" Or ConverterType = "TS800C2" Or ConverterType = "TS4002" Or ConverterType = "TS100" Then
                                    If Val(TextBoxVProtectCurrent.Text) < 8 Then TextBoxVProtectCurrent.Text = "8"
                                End If
                                If Val(TextBoxVProtectCurrent.Text) < 0 Then TextBoxVProtectCurrent.Text = "0"
                                If Val(TextBoxVProtectCurrent.Text) > 100 Then TextBoxVProtectCurrent.Text = "100"
                                command = Val(TextBoxVProtectCurrent.Text)
                                I = I + 1
                                testv = CommS(5, Adres1, 100, "þ" + ChrW(Adres2) + ChrW(31) + "e" + ChrW(command))
                                If testv = True Then
                                    Wacht(Delay)
                                Else
                                    ExitLoop = True
                                End If
                            Else
                                ExitLoop = True
                            End If
                        Else
                            ExitLoop = True
                        End If
                    End If
                End If
                '---------------------------------------------------------------------------------
                If ExitLoop = False Then
                    '---------------------------------------------------------------------------------
                    I = I + 1
                    ' The same call with the same 1700 wait also precedes LoadConfig in the reset
                    ' handler. Its failure does not fail the try; whether the try succeeds depends
                    ' on the write of 128 to register "/" that follows.
                    testv = CommS(2, 0, 300, "þ9")
                    If testv = True Then
                        Wacht(1700)
                        ' Rereads the bank, so the boxes show what the converter now holds,
                        ' including values the clamps above changed. LoadConfig also unlocks the
                        ' UI when its read succeeds.
                        LoadConfig()
                    End If
                    I = I + 1
                    testv = CommS(5, Adres1, 100, "þ" + ChrW(Adres2) + ChrW(31) + "/" & ChrW(128))
                    If testv = True Then
                        Wacht(Delay)
                        I = I + 1
                        testv = CommS(2, 0, 1000, "þ%")
                        If testv = True Then
                            Wacht(100)
                        End If

                        ' A successful write to register "/" ends the retry loop whatever the
                        ' two-character call returns.
                        BlockClose = False
                        Me.Cursor = Cursors.Default
                        Exit Do
                    End If
                End If
                TriesLeft = TriesLeft - 1
                ' With tries left, the port is closed and ExitLoop cleared before the next try
                ' starts from the first frame. After the third failure the message reports I. If a
                ' write failed in that try, ExitLoop is still True, and the check at the bottom of
                ' this pass ends monitoring.
                If TriesLeft = 0 Then
                    BlockClose = False
                    Me.Cursor = Cursors.Default
                    MsgBox("Settings could not be programmed correctly (error index " & Format(I, "") & ")." + vbCr + "Reset the converter and try again.", MsgBoxStyle.Exclamation)
                    Exit Do
                Else
                    If SerPort.IsOpen() Then SerPort.Close()
                    ExitLoop = False
                End If
                Loop
            End If
            '---------------------------------------------------------------------------------------------------------
            '                            End of converter settings Send-Save
            '---------------------------------------------------------------------------------------------------------
            If ConverterReset Then
                ConverterReset = False
                GroupBoxHelp.Focus()
                BlockClose = True
                Me.Cursor = Cursors.AppStarting
                ButtonReset.Enabled = False

                Wacht(100)
                Dim testv As Boolean
                ' The UI is locked and the bank reread only when the call succeeds; BlockClose is
                ' lowered either way.
                testv = CommS(2, 0, 300, "þ9")
                If testv = True Then
                    GroupBoxSettings.Enabled = False
                    GroupBoxMonitor.Enabled = False
                    GroupBoxHelp.Enabled = False
                    OpenToolStripButton.Enabled = False
                    SaveToolStripButton.Enabled = False
                    OptionsToolStripButton.Enabled = False
                    LabelGroen.BackColor = BackColor
                    LabelGeel.BackColor = BackColor
                    LabelRood.BackColor = BackColor
                    Wacht(1700)
                    LoadConfig()

                    ButtonReset.Enabled = True
                    Me.Cursor = Cursors.Default
                End If
                BlockClose = False
            End If
            '---------------------------------------------------------------------------------------------------------
            If RequestSaveConfiguration Then
                RequestSaveConfiguration = False
                Me.Cursor = Cursors.AppStarting
                ' Builds "name=value" lines using the control names exactly as OpenSelectProcess
                ' looks them up. Check boxes and radio buttons become 1 or 0; text boxes are saved
                ' as typed, without clamping.
                SaveConfText = ""
                SaveConfText = SaveConfText + "TextBoxVoutSet=" + TextBoxVoutSet.Text + vbCrLf
                SaveConfText = SaveConfText + "TextBoxMaxInStroom=" + TextBoxMaxInStroom.Text + vbCrLf
                SaveConfText = SaveConfText + "TextBoxMaxStroom=" + TextBoxMaxStroom.Text + vbCrLf
                SaveConfText = SaveConfText + "TextBoxMaxTemp=" + TextBoxMaxTemp.Text + vbCrLf
                SaveConfText = SaveConfText + "TextBoxOnderspanning=" + TextBoxOnderspanning.Text + vbCrLf
                SaveConfText = SaveConfText + "TextBoxHyst=" + TextBoxHyst.Text + vbCrLf
                SaveConfText = SaveConfText + "TextBoxPowerSaveTime=" + TextBoxPowerSaveTime.Text + vbCrLf
                SaveConfText = SaveConfText + "TextBoxLEDGroen=" + TextBoxLEDGroen.Text + vbCrLf
                SaveConfText = SaveConfText + "TextBoxLEDGeel=" + TextBoxLEDGeel.Text + vbCrLf
                SaveConfText = SaveConfText + "TextBoxCurrentthr=" + TextBoxCurrentthr.Text + vbCrLf
                SaveConfText = SaveConfText + "TextBoxTrilSens=" + TextBoxTrilSens.Text + vbCrLf
                SaveConfText = SaveConfText + "TextBoxSensorFilterReduction=" + TextBoxSensorFilterReduction.Text + vbCrLf
                SaveConfText = SaveConfText + "TextBoxTrilInschakelvertraging=" + TextBoxTrilInschakelvertraging.Text + vbCrLf
                SaveConfText = SaveConfText + "TextBoxTrilUitschakelvertraging=" + TextBoxTrilUitschakelvertraging.Text + vbCrLf
                SaveConfText = SaveConfText + "TextBoxTrilBlokkeertijd=" + TextBoxTrilBlokkeertijd.Text + vbCrLf

                SaveConfText = SaveConfText + "TextBoxPin1Uitschakelvertraging=" + TextBoxPin1Uitschakelvertraging.Text + vbCrLf

                SaveConfText = SaveConfText + "TextBoxPin2Inschakeldrempel=" + TextBoxPin2Inschakeldrempel.Text + vbCrLf
                SaveConfText = SaveConfText + "TextBoxPin2Hys=" + TextBoxPin2Hys.Text + vbCrLf
                SaveConfText = SaveConfText + "TextBoxPin2Inschakelvertraging=" + TextBoxPin2Inschakelvertraging.Text + vbCrLf
                SaveConfText = SaveConfText + "TextBoxPin2Uitschakelvertraging=" + TextBoxPin2Uitschakelvertraging.Text + vbCrLf

                SaveConfText = SaveConfText + "TextBoxOnOffInputVoltage=" + TextBoxOnOffInputVoltage.Text + vbCrLf
                SaveConfText = SaveConfText + "TextBoxOnOffInputHys=" + TextBoxOnOffInputHys.Text + vbCrLf

                SaveConfText = SaveConfText + "TextBoxVProtectVoltage=" + TextBoxVProtectVoltage.Text + vbCrLf
                SaveConfText = SaveConfText + "TextBoxVProtectCurrent=" + TextBoxVProtectCurrent.Text + vbCrLf
                SaveConfText = SaveConfText + "TextBoxTProtectCurrent=" + TextBoxTProtectCurrent.Text + vbCrLf
                SaveConfText = SaveConfText + "TextBoxTProtectTemp1=" + TextBoxTProtectTemp1.Text + vbCrLf
                SaveConfText = SaveConfText + "TextBoxTProtectTemp2=" + TextBoxTProtectTemp2.Text + vbCrLf

                If CheckBoxIndicatorFlash.Checked = True Then
                    SaveConfText = SaveConfText + "CheckBoxIndicatorFlash=1" + vbCrLf
                Else
                    SaveConfText = SaveConfText + "CheckBoxIndicatorFlash=0" + vbCrLf
                End If
                If CheckBoxVictronBMS.Checked = True Then
                    SaveConfText = SaveConfText + "CheckBoxVictronBMS=1" + vbCrLf
                Else
                    SaveConfText = SaveConfText + "CheckBoxVictronBMS=0" + vbCrLf
                End If
                If CheckBoxVProtect.Checked = True Then
                    SaveConfText = SaveConfText + "CheckBoxVProtect=1" + vbCrLf
                Else
                    SaveConfText = SaveConfText + "CheckBoxVProtect=0" + vbCrLf
                End If
                If CheckBoxTempControl.Checked = True Then
                    SaveConfText = SaveConfText + "CheckBoxTempControl=1" + vbCrLf
                Else
                    SaveConfText = SaveConfText + "CheckBoxTempControl=0" + vbCrLf
                End If
                If CheckBoxTProtect.Checked = True Then
                    SaveConfText = SaveConfText + "CheckBoxTProtect=1" + vbCrLf
                Else
                    SaveConfText = SaveConfText + "CheckBoxTProtect=0" + vbCrLf
                End If
                If RadioButtonConverterNormalMode.Checked = True Then
                    SaveConfText = SaveConfText + "RadioButtonConverterNormalMode=1" + vbCrLf
                Else
                    SaveConfText = SaveConfText + "RadioButtonConverterNormalMode=0" + vbCrLf
                End If
                If RadioButtonConverterDualModeMaster.Checked = True Then
                    SaveConfText = SaveConfText + "RadioButtonConverterDualModeMaster=1" + vbCrLf
                Else
                    SaveConfText = SaveConfText + "RadioButtonConverterDualModeMaster=0" + vbCrLf
                End If
                If RadioButtonConverterDualModeSlave.Checked = True Then
                    SaveConfText = SaveConfText + "RadioButtonConverterDualModeSlave=1" + vbCrLf
                Else
                    SaveConfText = SaveConfText + "RadioButtonConverterDualModeSlave=0" + vbCrLf
                End If
                If CheckBoxCurrentSource.Checked = True Then
                    SaveConfText = SaveConfText + "CheckBoxCurrentSource=1" + vbCrLf
                Else
                    SaveConfText = SaveConfText + "CheckBoxCurrentSource=0" + vbCrLf
                End If
                If RadioButtonAANUITInput.Checked = True Then
                    SaveConfText = SaveConfText + "RadioButtonAANUITInput=1" + vbCrLf
                Else
                    SaveConfText = SaveConfText + "RadioButtonAANUITInput=0" + vbCrLf
                End If
                If RadioButtonAANUITTril.Checked = True Then
                    SaveConfText = SaveConfText + "RadioButtonAANUITTril=1" + vbCrLf
                Else
                    SaveConfText = SaveConfText + "RadioButtonAANUITTril=0" + vbCrLf
                End If
                If CheckBoxOnOffInputVoltage.Checked = True Then
                    SaveConfText = SaveConfText + "CheckBoxOnOffInputVoltage=1" + vbCrLf
                Else
                    SaveConfText = SaveConfText + "CheckBoxOnOffInputVoltage=0" + vbCrLf
                End If
                If CheckBoxPin1.Checked = True Then
                    SaveConfText = SaveConfText + "CheckBoxPin1=1" + vbCrLf
                Else
                    SaveConfText = SaveConfText + "CheckBoxPin1=0" + vbCrLf
                End If
                If CheckBoxPin2.Checked = True Then
                    SaveConfText = SaveConfText + "CheckBoxPin2=1" + vbCrLf
                Else
                    SaveConfText = SaveConfText + "CheckBoxPin2=0" + vbCrLf
                End If
                If CheckBoxPin2Invert.Checked = True Then
                    SaveConfText = SaveConfText + "CheckBoxPin2Invert=1" + vbCrLf
                Else
                    SaveConfText = SaveConfText + "CheckBoxPin2Invert=0" + vbCrLf
                End If
                If CheckBoxPIN1Powerdown.Checked = True Then
                    SaveConfText = SaveConfText + "CheckBoxPIN1Powerdown=1" + vbCrLf
                Else
                    SaveConfText = SaveConfText + "CheckBoxPIN1Powerdown=0" + vbCrLf
                End If

                ' CheckBoxTProtect is written a second time here. Loading applies both lines with
                ' the same value.
                If CheckBoxTProtect.Checked = True Then
                    SaveConfText = SaveConfText + "CheckBoxTProtect=1" + vbCrLf
                Else
                    SaveConfText = SaveConfText + "CheckBoxTProtect=0" + vbCrLf
                End If
                If CheckBoxNoise.Checked = True Then
                    SaveConfText = SaveConfText + "CheckBoxNoise=1" + vbCrLf
                Else
                    SaveConfText = SaveConfText + "CheckBoxNoise=0" + vbCrLf
                End If
                '-------------------------------------------------------------------------------------
                '                   Proceed with selection of file to write
                '-------------------------------------------------------------------------------------

                If IO.Directory.Exists(PathSettingsFiles_Last) Then
                    SaveFileDialog1.InitialDirectory = PathSettingsFiles_Last
                Else
                    MsgBox("The Folder that was previously used, does Not exist anymore. The Default folder will be used.")
                    SaveFileDialog1.InitialDirectory = PathSettingsFiles
                End If

                SaveFileDialog1.Filter = "Settings files (*.txt)|*.txt"
                SaveFileDialog1.Title = "Save settings file As..."
                ' The dialog suggests the name of the file last opened or saved.
                SaveFileDialog1.FileName = LastFileName
                If SaveFileDialog1.ShowDialog() = DialogResult.OK Then
                    OpenToolStripButton.Enabled = False
                    SaveToolStripButton.Enabled = False
                    OptionsToolStripButton.Enabled = False
                    GroupBoxSettings.Enabled = False
                    GroupBoxMonitor.Enabled = False
                    GroupBoxHelp.Enabled = False
                    ButtonRefresh.Enabled = False
                    ButtonSendSettings.Enabled = False
                    ButtonReset.Enabled = False
                    LabelGroen.BackColor = BackColor
                    LabelGeel.BackColor = BackColor
                    LabelRood.BackColor = BackColor
                    ' The folder and file name are remembered only after the dialog returns OK;
                    ' SaveSetting keeps the folder under the product name for later sessions.
                    PathSettingsFiles_Last = PathfromPath(SaveFileDialog1.FileName)
                    SaveSetting(Application.ProductName, "Path", "Settings_Last", PathSettingsFiles_Last)
                    LastFileName = NamefromPath(SaveFileDialog1.FileName, False)

                    Try
                        ' The header line and a blank line come first. OpenSelectProcess rejects a
                        ' file whose first line is not this header and skips the blank line
                        ' because it has no "=". Passing False overwrites an existing file rather
                        ' than appending.
                        My.Computer.FileSystem.WriteAllText(SaveFileDialog1.FileName, "Converter settings" + vbCrLf + vbCrLf + SaveConfText, False)
                        Wacht(200)
                    Catch ex As Exception
                        ' A failed write only shows the exception message; the settings in the
                        ' boxes are not affected.
                        MsgBox("File could Not be saved (you probably need To disable write protection On the folder). " & ex.Message)
                    End Try
                End If
                ' The UI is unlocked whether the dialog was confirmed or cancelled. Refresh is
                ' enabled, but Send keeps its previous state.
                GroupBoxSettings.Enabled = True
                GroupBoxMonitor.Enabled = True
                GroupBoxHelp.Enabled = True
                ButtonReset.Enabled = True
                ButtonRefresh.Enabled = True
                OpenToolStripButton.Enabled = True
                SaveToolStripButton.Enabled = True
                OptionsToolStripButton.Enabled = True
                LabelGroen.BackColor = System.Drawing.Color.Lime
                LabelGeel.BackColor = System.Drawing.Color.Yellow
                LabelRood.BackColor = System.Drawing.Color.Red
                Me.Cursor = Cursors.Default
            End If
            '---------------------------------------------------------------------------------------------------------
            If RequestOpenSelection Then
                RequestOpenSelection = False
                ' OpenSelect is reset to 0 before the dialog. If it is still 0 afterwards,
                ' OpenSelectProcess loads nothing and only refreshes the dependent rows.
                OpenSelect = 0
                openselection.ShowDialog()
                GroupBoxMonitor.Focus()
                OpenSelectProcess()
            End If

            If DemoMode = False Then
                ' Polls only with a link: one Get_Data per raised flag, then a short wait. A False
                ' Connected, which Get_Data sets when the port is closed, ends the loop at once.
                If TimerStatusFlag Then
                    TimerStatusFlag = False
                    Get_Data()
                    Wacht(30)
                    If Connected = False Then       'connection is lost
                        Exit Do
                    End If
                    ' Stopping here hides both groups, closes the port, preselects manual COM
                    ' selection in the connect form and stops the status timer. The closing block
                    ' after the loop then closes the form unless it is already closing.
                    If Commfalsecounter > 2 Then
                        MsgBox("Communication lost." + vbCr + "Monitoring is stopped." + vbCr + "The converter could be in powerdown mode." + vbCr + "If not, check the connections, reset the converter and try again.", MsgBoxStyle.Exclamation)
                        Connected = False
                        ToolStripStatusConnect.Visible = False
                        GroupBoxSettings.Visible = False
                        GroupBoxMonitor.Visible = False
                        If SerPort.IsOpen() Then SerPort.Close()
                        connect.RadioButtonCOMmanual.Checked = True
                        TimerStatus.Enabled = False
                        TimerStatus.Stop()
                        TimerStatusFlag = False
                        Exit Do
                    End If
                    TimerStatusFlag = False
                    ' The timer is restarted at 200 ms only while ExitLoop is clear; otherwise the
                    ' check below stops it.
                    If ExitLoop = False Then
                        TimerStatus.Interval = 200
                        TimerStatus.Enabled = True
                        TimerStatus.Start()
                    End If
                End If
            End If

            ' ExitLoop is raised by a max-current readback mismatch or by a write that failed on
            ' the last Send try.
            If ExitLoop Then
                TimerStatus.Enabled = False
                TimerStatus.Stop()
                TimerStatusFlag = False
                Exit Do
            End If
        Loop

        ' Only a session with a link ends by closing the form, with BlockClose lowered first.
        ' Nothing more is done when ApplicationIsClosing is set. Otherwise the message is shown
        ' for TaalIndex 0 or 1, with the same text in both, and the form closes; any other
        ' TaalIndex closes without a message.
        If DemoMode = False Then
            Application.DoEvents()
            BlockClose = False
            If ApplicationIsClosing Then
            Else
                If TaalIndex = 0 Then       'Dutch
                    MsgBox("Monitoring is stopped." + vbCrLf + "The application will be closed.", MsgBoxStyle.Critical)
                ElseIf TaalIndex = 1 Then   'English
                    MsgBox("Monitoring is stopped." + vbCrLf + "The application will be closed.", MsgBoxStyle.Critical)
                End If
                Close()
            End If
        End If
    End Sub

    ''' <summary>
    ''' A setting box's value as the one byte that carries it to the converter. A value below 0 or
    ''' above 255 is put back in the box as 0 or 255, so the box shows what is sent.
    ''' </summary>
    Private Function BoxByte(Box As TextBox) As Byte
        ' Val reads the leading number and ignores the rest, so "abc" gives 0 and "12 A" gives 12.
        ' The two clamps write back to the box: "300" becomes "255" and "-5" becomes "0". The
        ' return converts the Double to a Byte by rounding, so "12.7" is sent as 13 while the box
        ' keeps "12.7".
        If Val(Box.Text) < 0 Then Box.Text = "0"
        If Val(Box.Text) > 255 Then Box.Text = "255"
        Return Val(Box.Text)
    End Function

    ''' <summary>
    ''' One read of the live values (stubs/converter documents the reply) into the Monitor group.
    ''' Three failed reads in a row make monitor stop with "Communication lost".
    ''' </summary>
    Public Sub Get_Data()
        ' Raised only for this read and lowered straight after, so every other CommS call runs
        ' with it False.
        SkipTimeoutMessage = True
        Dim Answered As Boolean = CommS(14, 0, 500, "þM")
        SkipTimeoutMessage = False
        If Answered = False Then
            Commfalsecounter += 1
            ' If the port is closed, Connected goes False and monitor leaves its loop right after
            ' this call. An open port that gave no answer only adds to the failure count.
            If SerPort.IsOpen = False Then Connected = False
            Exit Sub
        End If
        ' A successful read resets the count, so only consecutive failures add up.
        Commfalsecounter = 0
        Dim Signed = Function(i As Integer) If(Recbuf(i) > 127, Recbuf(i) - 256, Recbuf(i))
        ' Bytes 0 and 1 (input) and 2 and 3 (output) are high-then-low voltage codes, divided by
        ' 31.8 like LoadConfig's Volts. Bytes 1 and 151 give 407, shown as "12.80".
        LabelSpanningIN.Text = Format((Recbuf(0) * 256 + Recbuf(1)) * 2.048 / 65.1264, "0.00")
        LabelSpanningUIT.Text = Format((Recbuf(2) * 256 + Recbuf(3)) * 2.048 / 65.1264, "0.00")
        LabelIin.Text = Recbuf(4)
        LabelIuit.Text = Recbuf(5)
        ' Bytes 6 to 9 are signed temperatures: 246 shows as -10.
        LabelTemperatuur.Text = Signed(6)
        LabelTemperatuur2.Text = Signed(7)
        LabelTemperatuur3.Text = Signed(8)
        LabelTemperatuur4.Text = Signed(9)
        LabelInschakelvertraging.Text = Recbuf(10)
        LabelUitschakelvertraging.Text = Recbuf(11)
        LabelBlokkeer.Text = Recbuf(12)
        ' Only a byte 13 of exactly 1 shows the blocked text; any other value shows "-".
        ' FollowSettings clears this label when BMS is off.
        If Recbuf(13) = 1 Then LabelPin2BlockActive.Text = "Converter is blocked" Else LabelPin2BlockActive.Text = "-"
    End Sub

End Class
