Partial Public Class ConfigForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads the converter's register bank (stubs/converter documents the read) into the setting
    ''' boxes, each decoded with the inverse of the Send block's formula, and readies the window
    ''' as monitor does for demo mode, with the options that the type and firmware take. A read
    ''' that fails leaves the boxes as they were.
    ''' </summary>
    Public Sub LoadConfig()
        ' The first argument, 96, matches the 96 bytes copied into Bank below. When CommS returns
        ' False the method leaves before IgnoreChange, the flags or any box is touched, so the
        ' window keeps its previous contents and enabled state.
        If CommS(96, 0, 1000, "þR") = False Then Exit Sub
        Dim Bank(95) As Byte
        Array.Copy(Recbuf, Bank, 96)
        ' Registers are addressed by one character. Reg subtracts 32 from the character code, so
        ' Reg(",") reads Bank(12), Reg("*") reads Bank(10) and Reg("n") reads Bank(78). A name
        ' must have a code from 32 to 127 to stay inside the 96 bytes.
        Dim Reg = Function(Name As String) CInt(Bank(AscW(Name) - 32))
        ' Two registers form one 16-bit code, high byte first: Word("E", "F") with E = 1 and F =
        ' 151 gives 407.
        Dim Word = Function(High As String, Low As String) Reg(High) * 256 + Reg(Low)
        ' Divides a code by 31.8, which is 65.1264 / 2.048, and so undoes monitor's OutCode =
        ' 65.1264 * V / 2.048. Code 407 gives 12.7987..., shown as "12.8" because the # place
        ' drops the trailing zero.
        Dim Volts = Function(Code As Double) Format(Code * 2.048 / 65.1264, "0.0#")
        ' Reads a register as a signed byte, so 246 gives -10. This reverses monitor adding 256 to
        ' a negative temperature before sending it.
        Dim Signed = Function(Name As String) If(Reg(Name) > 127, Reg(Name) - 256, Reg(Name))
        ' These are the three types for which monitor sends 0 as input current and whose
        ' input-current row is hidden. Family adds TS100; for all four types the output voltage is
        ' kept in registers "m" and "n" rather than "?" and "@".
        Dim NoInputCurrent As Boolean = ConverterType = "TS1600" Or ConverterType = "TS800C2" Or ConverterType = "TS4002"
        Dim Family As Boolean = NoInputCurrent Or ConverterType = "TS100"
        ' Only firmware whose string starts with "ts" gets the extra options. The three Enabled
        ' flags set from it decide whether monitor's Send writes the on/off-input,
        ' voltage-protection and temperature-protection registers.
        Dim TS As Boolean = Mid(softwareversie, 1, 2) = "ts"
        ' Stays True through every box and flag write below and is cleared only as the last step,
        ' after FollowSettings has set the dependent rows.
        IgnoreChange = True
        OnOffInputVoltageEnabled = TS
        VProtectEnabled = TS
        TProtectEnabled = TS

        CheckBoxCurrentSource.Checked = (Reg(",") And 8) <> 0
        CheckBoxVoltageFollower.Checked = (Reg("+") And 2) <> 0
        ' In register "*", bits 0 and 1 choose Tril (1) or Input (2), and 0 or 3 checks neither
        ' radio; bits 2 to 7 are single flags. Example: 77 = 64 + 8 + 4 + 1 checks Tril, Pin 1,
        ' Pin 2 and the on/off input. Monitor packs the byte the same way.
        RadioButtonAANUITTril.Checked = (Reg("*") And 3) = 1
        RadioButtonAANUITInput.Checked = (Reg("*") And 3) = 2
        CheckBoxPin1.Checked = (Reg("*") And 4) <> 0
        CheckBoxPin2.Checked = (Reg("*") And 8) <> 0
        CheckBoxPin2Invert.Checked = (Reg("*") And 16) <> 0
        CheckBoxPIN1Powerdown.Checked = (Reg("*") And 32) <> 0
        CheckBoxOnOffInputVoltage.Checked = (Reg("*") And 64) <> 0
        CheckBoxIndicatorFlash.Checked = (Reg("*") And 128) <> 0
        ' In register ",", normal mode is bits 0 and 1 both clear, bit 0 is master and bit 1 is
        ' slave. Bits 2 to 7 are single flags, and bit 3 was already read above for the current
        ' source.
        RadioButtonConverterNormalMode.Checked = (Reg(",") And 3) = 0
        RadioButtonConverterDualModeMaster.Checked = (Reg(",") And 1) <> 0
        RadioButtonConverterDualModeSlave.Checked = (Reg(",") And 2) <> 0
        CheckBoxVictronBMS.Checked = (Reg(",") And 4) <> 0
        CheckBoxTProtect.Checked = (Reg(",") And 16) <> 0
        CheckBoxNoise.Checked = (Reg(",") And 32) <> 0
        CheckBoxVProtect.Checked = (Reg(",") And 64) <> 0
        CheckBoxTempControl.Checked = (Reg(",") And 128) <> 0

        TextBoxTrilSens.Text = Reg("3")
        TextBoxSensorFilterReduction.Text = Reg("J")
        TextBoxTrilInschakelvertraging.Text = Reg("4")
        TextBoxTrilUitschakelvertraging.Text = Reg("5")
        TextBoxTrilBlokkeertijd.Text = Reg("6")
        TextBoxPin1Uitschakelvertraging.Text = Reg("D")
        TextBoxPowerSaveTime.Text = Reg("C")
        TextBoxMaxStroom.Text = Reg("1")
        TextBoxMaxInStroom.Text = Reg("A")
        TextBoxMaxTemp.Text = Reg("2")
        TextBoxCurrentthr.Text = Reg(">")
        TextBoxPin2Inschakeldrempel.Text = Volts(Word("E", "F"))
        TextBoxPin2Hys.Text = Volts(Reg("G"))
        TextBoxPin2Inschakelvertraging.Text = Reg("H")
        TextBoxPin2Uitschakelvertraging.Text = Reg("I")
        ' Monitor encodes these types in 6.25 mV steps from two anchors: code 2640 for 14.4 V and
        ' code 336 for 28.8 V. Both lie on V = 30.9 - code / 160, so one formula decodes either
        ' range. Example: 2736 gives 14.4 - 96 * 0.00625 = 13.8, and 336 gives 28.8.
        If Family Then
            TextBoxVoutSet.Text = Format(14.4 - (Word("m", "n") - 2640) * 6.25 / 1000, "0.0#")
        Else
            ' 2.048 / 1024 / 0.0636 is again 1 / 31.8, the inverse of monitor's encoding for
            ' registers "?" and "@". Code 458 gives 14.40..., shown as "14.4".
            TextBoxVoutSet.Text = Format(Word("?", "@") * 2.048 / 1024 / 0.0636, "0.0#")
        End If
        TextBoxOnderspanning.Text = Volts(Word("7", "8"))
        TextBoxHyst.Text = Volts(Reg("9"))
        TextBoxLEDGroen.Text = Volts(Word(":", ";"))
        TextBoxLEDGeel.Text = Volts(Word("<", "="))
        ' Without ts firmware these two boxes are not filled and keep whatever text they had.
        If OnOffInputVoltageEnabled Then
            TextBoxOnOffInputVoltage.Text = Volts(Word("`", "a"))
            TextBoxOnOffInputHys.Text = Volts(Reg("b"))
        End If
        TextBoxTProtectCurrent.Text = Reg("f")
        TextBoxTProtectTemp1.Text = Signed("g")
        TextBoxTProtectTemp2.Text = Signed("h")
        TextBoxVProtectVoltage.Text = Volts(Word("c", "d"))
        TextBoxVProtectCurrent.Text = Reg("e")

        ' Options by firmware and type, and the rows that follow a setting.
        For Each Box As Control In {CheckBoxIndicatorFlash, CheckBoxTempControl, CheckBoxVProtect, CheckBoxTProtect, CheckBoxOnOffInputVoltage,
                                    CheckBoxNoise, CheckBoxPIN1Powerdown, CheckBoxPin2Invert, CheckBoxCurrentSource, CheckBoxVoltageFollower}
            ' On other firmware the listed option boxes still show the register bits but cannot be
            ' changed.
            Box.Enabled = TS
        Next
        ButtonMaxOutCurrentSet.Visible = TS
        TextBoxMaxInStroom.Enabled = Not NoInputCurrent
        For Each Row As Control In {LabelIndex2, LabelIndex2Text, LabelIin, Label6}
            Row.Visible = Not NoInputCurrent
        Next
        For Each Row As Control In {LabelIndex5Text2, LabelTemperatuur2, LabelCelcius1, LabelIndex5Text3, LabelTemperatuur3, LabelCelcius2}
            Row.Visible = Family
        Next
        ' Runs after every box is filled, so the dependent rows and locks follow the values just
        ' read.
        FollowSettings()

        GroupBoxSettings.Enabled = True
        GroupBoxMonitor.Enabled = True
        GroupBoxHelp.Enabled = True
        ButtonReset.Enabled = True
        ' Send and Refresh start disabled after a read. OpenSelectProcess enables both when
        ' settings are loaded outside demo mode.
        ButtonSendSettings.Enabled = False
        ButtonRefresh.Enabled = False
        OpenToolStripButton.Enabled = True
        SaveToolStripButton.Enabled = True
        OptionsToolStripButton.Enabled = True
        LabelGroen.BackColor = System.Drawing.Color.Lime
        LabelGeel.BackColor = System.Drawing.Color.Yellow
        LabelRood.BackColor = System.Drawing.Color.Red
        IgnoreChange = False
    End Sub

    ''' <summary>
    ''' The rows and locks that the rule handlers (ConfigForm.Handlers.vb) set, for the settings that
    ''' LoadConfig or OpenSelectProcess filled in while IgnoreChange kept the handlers out.
    ''' </summary>
    Private Sub FollowSettings()
        For Each Row As Control In {LabelIndex5Text4, LabelTemperatuur4, LabelCelcius4}
            Row.Visible = CheckBoxTProtect.Checked
        Next
        For Each Row As Control In {LabelIndex7, LabelIndex7Text, LabelPin2BlockActive}
            Row.Visible = CheckBoxVictronBMS.Checked
        Next
        CheckBoxPin2.Enabled = Not CheckBoxVictronBMS.Checked
        ' In a single-line If, everything after Else belongs to the Else branch, including the
        ' part after the colon. So the block label is cleared only when BMS is off; with BMS on,
        ' Get_Data fills it.
        If CheckBoxVictronBMS.Checked Then CheckBoxPin2.Text = "Pin 2 = input 2 (green wire)" Else CheckBoxPin2.Text = "Pin 2 = output 2 (green wire)" : LabelPin2BlockActive.Text = ""
        TextBoxOnOffInputVoltage.Enabled = CheckBoxOnOffInputVoltage.Checked
        TextBoxOnOffInputHys.Enabled = CheckBoxOnOffInputVoltage.Checked
        ' Current source and voltage follower make pin 1 an analog input.
        Dim AnalogPin1 As Boolean = CheckBoxCurrentSource.Checked Or CheckBoxVoltageFollower.Checked
        ' Pin 1 as an analog input locks the on/off mode radios, the Pin 1 output box and both
        ' dual-mode radios, while normal mode stays selectable.
        For Each Box As Control In {RadioButtonAANUITInput, RadioButtonAANUITTril, CheckBoxPin1, RadioButtonConverterDualModeMaster, RadioButtonConverterDualModeSlave}
            Box.Enabled = Not AnalogPin1
        Next
        ' Both statements before Else run only for an analog pin 1. When pin 1 is digital, the
        ' on/off input check box keeps whatever enabled state it already had.
        If AnalogPin1 Then CheckBoxOnOffInputVoltage.Enabled = False : CheckBoxPin1.Text = "Pin 1 = analog input (purple wire)" Else CheckBoxPin1.Text = "Pin 1 = output 1 (purple wire)"
    End Sub

    ''' <summary>
    ''' The default settings, as lines of a settings file: a 12 V system; the 24 V system and
    ''' dual mode change some of them.
    ''' </summary>
    Private ReadOnly Default12V As String() = {"TextBoxVoutSet=14.4", "TextBoxMaxInStroom=30", "TextBoxMaxStroom=20", "TextBoxMaxTemp=75",
        "TextBoxOnderspanning=12.5", "TextBoxHyst=0.5", "TextBoxPowerSaveTime=12", "TextBoxLEDGroen=12.8", "TextBoxLEDGeel=12.2",
        "TextBoxCurrentthr=2", "TextBoxTrilSens=3", "TextBoxSensorFilterReduction=1", "TextBoxTrilInschakelvertraging=5",
        "TextBoxTrilUitschakelvertraging=10", "TextBoxTrilBlokkeertijd=5", "TextBoxPin1Uitschakelvertraging=1",
        "TextBoxPin2Inschakeldrempel=12.8", "TextBoxPin2Hys=0.5", "TextBoxPin2Inschakelvertraging=10", "TextBoxPin2Uitschakelvertraging=10",
        "TextBoxOnOffInputVoltage=13.3", "TextBoxOnOffInputHys=0.2", "TextBoxVProtectVoltage=10.5", "TextBoxVProtectCurrent=10",
        "TextBoxTProtectCurrent=10", "TextBoxTProtectTemp1=5", "TextBoxTProtectTemp2=-10", "CheckBoxIndicatorFlash=0", "CheckBoxVictronBMS=0",
        "CheckBoxVProtect=0", "CheckBoxTempControl=1", "CheckBoxTProtect=0", "RadioButtonConverterNormalMode=1", "CheckBoxCurrentSource=0",
        "RadioButtonAANUITTril=1", "CheckBoxOnOffInputVoltage=0", "CheckBoxPin1=1", "CheckBoxPin2=0", "CheckBoxPin2Invert=0",
        "CheckBoxPIN1Powerdown=0", "CheckBoxNoise=0"}
    ''' <summary>
    ''' These lines are appended after Default12V and applied in list order, so each one overwrites
    ''' the 12 V value of the same box. Boxes not listed keep their 12 V value.
    ''' </summary>
    Private ReadOnly Default24V As String() = {"TextBoxVoutSet=28.8", "TextBoxOnderspanning=25", "TextBoxLEDGroen=25.6", "TextBoxLEDGeel=24.4",
        "TextBoxPin2Inschakeldrempel=25.6", "TextBoxOnOffInputVoltage=26.6", "TextBoxOnOffInputHys=0.4", "TextBoxVProtectVoltage=21"}
    Private ReadOnly DefaultDualMode As String() = {"RadioButtonConverterDualModeMaster=1", "RadioButtonConverterNormalMode=0"}

    ''' <summary>
    ''' Fills the setting boxes with the choice made in openselection (OpenSelect): 1 the 12 V
    ''' defaults, 2 the 24 V defaults, 3 dual mode, 4 a settings file that Save wrote; 0 nothing.
    ''' Outside demo mode the loaded settings are then ready to be sent.
    ''' </summary>
    Public Sub OpenSelectProcess()
        Dim Lines As New List(Of String)
        ' Choices 1 to 3 all start from the 12 V list. Choice 0, or any value outside 1 to 4,
        ' leaves Lines empty: nothing is loaded, FollowSettings still runs and Send stays off.
        If OpenSelect >= 1 And OpenSelect <= 3 Then Lines.AddRange(Default12V)
        If OpenSelect = 2 Then Lines.AddRange(Default24V)
        If OpenSelect = 3 Then Lines.AddRange(DefaultDualMode)
        If OpenSelect = 4 Then
            ' Falls back to PathSettingsFiles when the remembered folder is gone; the fallback
            ' itself is not stored.
            If IO.Directory.Exists(PathSettingsFiles_Last) Then
                OpenFileDialog1.InitialDirectory = PathSettingsFiles_Last
            Else
                MsgBox("The Folder that was previously used, does Not exist anymore. The Default folder will be used.")
                OpenFileDialog1.InitialDirectory = PathSettingsFiles
            End If
            OpenFileDialog1.Filter = "Settings files (*.txt)|*.txt"
            OpenFileDialog1.Title = "Load settings file"
            OpenFileDialog1.FileName = ""
            If OpenFileDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub
            Lines.AddRange(IO.File.ReadAllLines(OpenFileDialog1.FileName))
            ' Save writes this header and then a blank line. Neither is applied by the loop below,
            ' because neither contains "=".
            If Lines.Count = 0 OrElse Lines(0) <> "Converter settings" Then
                MsgBox("This file does not hold converter settings.", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
            ' The folder is remembered, both in memory and through SaveSetting, only for a file
            ' that passed the header check.
            PathSettingsFiles_Last = PathfromPath(OpenFileDialog1.FileName)
            SaveSetting(Application.ProductName, "Path", "Settings_Last", PathSettingsFiles_Last)
            LastFileName = NamefromPath(OpenFileDialog1.FileName, False)
        End If
        IgnoreChange = True
        For Each Line As String In Lines
            If InStr(Line, "=") = 0 Then Continue For
            ' The text before the first "=" is a control name. Controls.Find with True also
            ' searches inside group boxes, and a name with no match is skipped. Example:
            ' "TextBoxTProtectTemp2=-10" finds that box and gives the value "-10".
            Dim Found As Control() = Controls.Find(Split(Line, "=")(0), True)
            If Found.Length = 0 Then Continue For
            Dim Value As String = Mid(Line, InStr(Line, "=") + 1)
            If TypeOf Found(0) Is TextBox Then Found(0).Text = Value
            ' Only "1" checks a box or radio button; "0", an empty value or anything else unchecks
            ' it. Text values are set as written, and monitor's Send clamps them when it sends.
            If TypeOf Found(0) Is CheckBox Then CType(Found(0), CheckBox).Checked = (Value = "1")
            If TypeOf Found(0) Is RadioButton Then CType(Found(0), RadioButton).Checked = (Value = "1")
        Next
        FollowSettings()
        IgnoreChange = False
        ' Nothing is enabled for sending in demo mode or when no line was loaded.
        If DemoMode = False And Lines.Count > 0 Then
            ButtonSendSettings.Enabled = True
            ButtonRefresh.Enabled = True
        End If
    End Sub
End Class
