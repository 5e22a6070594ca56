' Main configuration window for the converter. On load it sizes the shared receive and send
' buffers, makes sure Settings and Software folders exist beside the executable, then reads the
' stored paths, COM port, baud rate and options from Visual Basic's per-user program settings. It
' finishes by starting TimerAppStart, so further startup work runs after a short delay. The many
' public flags and fields hold state that other code reads and sets, and every Request flag starts
' False. Closing can be vetoed through BlockClose; otherwise the shutdown flags are raised before
' the serial port is closed.
Imports TSConfig.Module1
Imports System.IO
Imports System.IO.Ports
Partial Public Class ConfigForm
    Inherits System.Windows.Forms.Form

    Public MaxStroomSetInTS As Byte
    Public stroomfactor_byte1 As Byte
    Public stroomfactor_byte2 As Byte
    Public stroomfactor_byte3 As Byte


    ''' <summary>
    ''' Five byte-sized values, each limited to 0..255, declared on one line and all sharing the
    ''' Byte type.
    ''' </summary>
    Public ISMONcorr1, ISMONcorr2, ISMONcorr3, ISMONcorr4, ISMONcorr5 As Byte


    Public LabelWarningFlashNum As Integer

    Public NumModelVar As Byte

    ''' <summary>
    ''' Set to "Converter settings" in the Load handler, before any file has been chosen.
    ''' </summary>
    Public LastFileName As String
    Public SaveConfText As String
    Public NulcorrectieIN1 As Byte
    Public NulcorrectieIN2 As Byte
    Public NulcorrectieUIT1 As Byte
    Public NulcorrectieUIT2 As Byte


    ''' <summary>
    ''' Double fields start at 0.0 until something assigns them.
    ''' </summary>
    Public VinCorrectie, VoutCorrectie, IinCorrectie, IoutCorrectie As Double 'dit zijn slecs indicaties bij het opbouwen van het scherm


    Public ComCount As Integer
    Public SoftwareversieNummer As Integer
    Public softwareversie As String

    ''' <summary>
    ''' Sized and filled only by LoadHelp. Until LoadHelp has run, the array is Nothing, so indexing
    ''' it throws a NullReferenceException.
    ''' </summary>
    Public HelpText As String()

    ''' <summary>
    ''' Starts as an empty string rather than Nothing, so string comparisons on it work before any
    ''' connection is made.
    ''' </summary>
    Public ConnectMode As String = ""
    Public StroomFout As Boolean = False
    ''' <summary>
    ''' Declared without As, so these two fields are typed Object and hold a boxed False. The
    ''' Boolean fields around them are typed.
    ''' </summary>
    Public LabelWarningActive = False
    Public LabelWarningActiveFlash = False
    Public OnOffInputVoltageEnabled As Boolean = False
    Public VProtectEnabled As Boolean = False
    Public TProtectEnabled As Boolean = False
    Public ExitDemoMode As Boolean = False
    Public DemoMode As Boolean = False
    Public ExitLoop As Boolean = False
    ''' <summary>
    ''' Counter that starts at zero. Nothing in this file increments or resets it.
    ''' </summary>
    Public Commfalsecounter As Integer = 0
    Public TimerStatusFlag As Boolean = False
    ''' <summary>
    ''' Each Request field is a public one-shot flag that starts False, so no request is pending
    ''' when the form is created. Other code sets and clears them.
    ''' </summary>
    Public RequestSendSettings As Boolean = False
    Public RequestVoutSet As Boolean = False
    Public RequestIMaxSet As Boolean = False
    Public RequestTMaxSet As Boolean = False
    Public RequestTrilSet As Boolean = False
    Public RequestOnderspanningSet As Boolean = False
    Public RequestHystSet As Boolean = False
    Public RequestLedSet As Boolean = False
    Public RequestPowerSave As Boolean = False
    Public RequestPin1 As Boolean = False
    Public RequestPin2 As Boolean = False
    Public RequestRefresh As Boolean = False
    Public RequestDefault12V As Boolean = False
    Public RequestDefault24V As Boolean = False
    Public RequestDefaultDualMode As Boolean = False
    Public RequestCurrentmode As Boolean = False
    Public RequestVoltagemode As Boolean = False
    Public RequestDualmodeMaster As Boolean = False
    Public RequestDualmodeSlave As Boolean = False
    Public RequestVictronBMS As Boolean = False
    Public RequestCurrentSource As Boolean = False
    Public RequestFirmwareUpdate As Boolean = False
    Public RequestOpenSelection As Boolean = False
    Public RequestSaveConfiguration As Boolean = False
    Public RequestMaxOutCurrentSet As Boolean = False
    Public RequestOptions As Boolean = False
    Public TestCheckBoxPin1Status As Boolean = False
    ''' <summary>
    ''' Starts False, so control change events are not suppressed at startup unless some code sets
    ''' it.
    ''' </summary>
    Public IgnoreChange As Boolean = False
    Public VibrationDetected As Boolean = False
    Public ConverterReset As Boolean = False
    Public MouseIoutActive As Boolean = False
    ''' <summary>
    ''' The port object is created together with the form but is not opened here. WithEvents lets
    ''' handlers attach with Handles SerPort.&lt;event&gt;. Port name and baud rate must be assigned
    ''' before it is opened. FormClosing is where it gets closed.
    ''' </summary>
    Public WithEvents SerPort As New SerialPort
    ''' <summary>
    ''' InitializeComponent must run before anything touches the designer controls. The Load handler
    ''' uses TextBoxHelp, GroupBoxHelp, PanelMode and TimerAppStart, which exist only after this
    ''' call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub
    ''' <summary>
    ''' Runs before the window closes. BlockClose is checked first: when it is True the close is
    ''' cancelled and none of the shutdown flags below are set, so the application keeps running
    ''' normally.
    ''' </summary>
    Private Sub ConfigForm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        If BlockClose = True Then
            e.Cancel = True
            Exit Sub
        End If
        ' Both flags are raised before the port is closed. Code polling them can then stop its
        ' work rather than meet a port that has just closed underneath it.
        ApplicationIsClosing = True
        ExitLoop = True
        ' Any exception from Close is swallowed by the empty Catch, so a port error can never
        ' block shutdown. IsOpen is checked first so that a port that was never opened is left
        ' alone.
        Try
            If SerPort.IsOpen = True Then SerPort.Close()
        Catch
        Finally
            ' Runs whether or not Close succeeded, and processes pending window messages once
            ' before the form goes away.
            Application.DoEvents()
        End Try
    End Sub
    ''' <summary>
    ''' Runs once when the form first loads. Buffers and paths are set up first, then the stored
    ''' settings are read, and the rest of startup is handed to TimerAppStart.
    ''' </summary>
    Private Sub ConfigForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' ReDim with an upper bound gives bound + 1 elements. Recbuf gets indices 0..8192 (8193
        ' bytes) and SendBuf gets 0..1024 (1025 bytes). Any earlier contents are discarded.
        ReDim Recbuf(8192)
        ReDim SendBuf(1024)
        Try
            ' Both folders are placed under the executable's directory. For example, with the
            ' program in C:\Tools the paths become C:\Tools\Settings and C:\Tools\Software.
            PathSettingsFiles = My.Application.Info.DirectoryPath & "\Settings"
            PathSoftwareFiles = My.Application.Info.DirectoryPath & "\Software"
            ' Missing folders are created. If that fails, for instance because the directory is
            ' not writable, the empty Catch ignores the error and startup continues with the
            ' folders absent.
            If Directory.Exists(PathSettingsFiles) = False Then
                MkDir(PathSettingsFiles)
            End If
            If Directory.Exists(PathSoftwareFiles) = False Then
                MkDir(PathSoftwareFiles)
            End If
        Catch
            Application.DoEvents()
        End Try

        ' The paths are then replaced by any values stored under section "Path". When nothing is
        ' stored, the default is the same directory just created. A stored path is used as it is,
        ' without checking that it exists.
        PathSettingsFiles = GetSetting(Application.ProductName, "Path", "Settings", My.Application.Info.DirectoryPath & "\Settings")
        ' The _Last values fall back to the same default folders, so before any path has been
        ' saved, the current path and the last-used path are identical.
        PathSettingsFiles_Last = GetSetting(Application.ProductName, "Path", "Settings_Last", My.Application.Info.DirectoryPath & "\Settings")

        PathSoftwareFiles = GetSetting(Application.ProductName, "Path", "Software", My.Application.Info.DirectoryPath & "\Software")
        PathSoftwareFiles_Last = GetSetting(Application.ProductName, "Path", "Software_Last", My.Application.Info.DirectoryPath & "\Software")
        LastFileName = "Converter settings"

        ' Reads the port key with default 1 when nothing is stored. GetSetting returns a string,
        ' which is converted on assignment to whatever type ComPoort has.
        ComPoort = GetSetting(Application.ProductName, "ComPoort", "ComPoortKey", 1)
        ' Val reads the leading number of the stored text. "19200" gives 19200, and text without a
        ' leading number such as "abc" gives 0. When the key is missing, the default "9600" gives
        ' 9600.
        BaudRateValueDefault = Val(GetSetting(Application.ProductName, "ComPoort", "BaudRate", "9600"))

        ' The working baud rate starts equal to the stored default, so code can change
        ' BaudRateValue later and still fall back to BaudRateValueDefault.
        BaudRateValue = BaudRateValueDefault

        Text = "TSConfig: " & Application.ProductVersion
        TaalIndex = GetSetting(Application.ProductName, "Taal", "Index", 1)
        TaalIndex = 1 'override: language to english

        ' Help starts visible, and the CheckBoxHelp box on options is ticked so that it matches
        ' the visible help panel.
        TextBoxHelp.Visible = True
        GroupBoxHelp.Text = "Help"
        TextBoxHelp.Text = "Click anywhere to show help on topics..."
        options.CheckBoxHelp.Checked = True

        ' Only a stored value that reads as exactly 1 shows PanelMode. A missing key gives "0",
        ' and other numbers or non-numeric text give values other than 1, so all of these hide the
        ' panel.
        Dim option2Advanced As Integer = Val(GetSetting(Application.ProductName, "options", "advanced", "0"))
        If option2Advanced = 1 Then
            PanelMode.Visible = True
        Else
            PanelMode.Visible = False
        End If

        TextBoxHelp.Text = "Click anywhere to show help on topics..."
        ' Focus goes to the help group box rather than to an input control, so no setting box
        ' starts in edit mode.
        GroupBoxHelp.Focus()

        ' Interval is 500 ms. Setting Enabled and calling Start both start the timer, so its first
        ' Tick comes about half a second after Load returns, once the form can be shown.
        TimerAppStart.Interval = 500
        TimerAppStart.Enabled = True
        TimerAppStart.Start()
    End Sub
    ''' <summary>
    ''' Builds the help table. Each index matches the number that the texts themselves use: 1..9 are
    ''' the monitor readings (for example "see monitor 6" refers to HelpText(6)), 20..31 are
    ''' settings, 40..44 converter modes, 50..58 on/off control, 60..61 pin 1, 70..75 pin 2, 80 the
    ''' CAN sensor, 90..94 buttons and 99 the Vout check.
    ''' </summary>
    Private Sub LoadHelp()
        ' ReDim without Preserve clears the table on every call and gives it 101 slots, 0..100.
        ' Indices that are never assigned, such as 0, 2, 10..19 and 32..39, stay Nothing, so any
        ' lookup of an unlisted number returns Nothing rather than text.
        ReDim HelpText(100)
        ' The texts refer to each other by number: this one points to setting 24, the undervoltage
        ' threshold stored at HelpText(24). If an index is renumbered, every text that mentions it
        ' must be updated to match.
        HelpText(1) = "Input voltage" & vbCrLf & vbCrLf &
            "Converter input voltage." & vbCrLf &
            "To convert, the input voltage must be higher than the undervoltage threshold (setting 24)." & vbCrLf &
            "When the input voltage drops below the undervoltage threshold, the LED (at the input) is yellow to indicate that converting is blocked."
        HelpText(3) = "Output voltage" & vbCrLf & vbCrLf &
            "Converter output voltage." & vbCrLf &
            "When the converter is off, this is the voltage of the battery connected to the output." & vbCrLf &
            "When the converter is on, this is the generated output voltage." & vbCrLf
        HelpText(4) = "Output current" & vbCrLf & vbCrLf &
            "Converter output current." & vbCrLf &
            "When the converter is on, this is the generated output current." & vbCrLf &
            "The output current reading has an 10% accuracy."
        ' Points to setting 23, the maximum temperature, whose own text is at HelpText(23).
        HelpText(5) = "Temperature" & vbCrLf & vbCrLf &
            "Converter temperature(s)." & vbCrLf &
           "When the temperature comes close to the maximum temperature (setting 23), the output current will be reduced." & vbCrLf &
           "When the temperature goes higher than the maximum temperature, the converter is switched off."
        ' Monitor 6 entry. It refers to setting 53, the switch-on delay at HelpText(53), which
        ' names this monitor in return.
        HelpText(6) = "Switch on delay" & vbCrLf & vbCrLf &
            "Converter switch on delay." & vbCrLf &
            "Time before the converter will switch on." & vbCrLf &
            "(when the countdown reaches 0)" & vbCrLf &
            "The timer is reloaded from setting 53 on a new vibration start."
        ' Monitor 7 describes the pin 2 input. It ties in with setting 29 at HelpText(29) and the
        ' pin 2 text at HelpText(70).
        HelpText(7) = "Victon bms status" & vbCrLf & vbCrLf &
            "Status on input pin 2 (green wire)." & vbCrLf &
            "When low, the converter is blocked to switch on."
        ' Monitor 8 counts down from setting 54. HelpText(54) refers back to monitor 8.
        HelpText(8) = "Switch off delay" & vbCrLf & vbCrLf &
            "Converter switch off delay." & vbCrLf &
            "Time before the converter will switch off." & vbCrLf &
            "(when the countdown reaches 0)" & vbCrLf &
            "The timer reloaded from setting 54 when the converter is switched on."
        ' Monitor 9 shows the blocking time from setting 55. HelpText(55) refers back to monitor
        ' 9.
        HelpText(9) = "Blocking delay" & vbCrLf & vbCrLf &
            "Blocking time before the converter can switch on again." & vbCrLf &
            "The timer is loaded from setting 55 when the converter is switched off after a low input voltage situation (see setting 24)."
        'controls (name + number)
        HelpText(20) = "Output voltage" & vbCrLf & vbCrLf &
            "Output voltage to be generated by the converter." & vbCrLf &
            "In boost mode when the input voltage is lower than this setting." & vbCrLf &
            "In buck mode when the input voltage is higher than this setting." & vbCrLf & vbCrLf &
            "This voltage will be not reached when the output current is limited (limit: when the current demand is higher than setting 22)."
        ' Setting 21 applies only to older firmware, as the text itself states.
        HelpText(21) = "Maximum input current" & vbCrLf & vbCrLf &
            "Only on older firmware versions: when the input current gets higher than this setting, the output current is corrected to prevent high currents drawn from the input battery."
        ' Longest settings text. It covers the limit itself, its interaction with settings 20 and
        ' 23, and the temperature-optimised ramp-up.
        HelpText(22) = "Maximum output current" & vbCrLf & vbCrLf &
            "When switched on, this is the maximum current generated by the converter to the output load." & vbCrLf &
            "The actual current is reduced when the internal temperature comes close to the value of setting 23." & vbCrLf & vbCrLf &
            "When the current is limited to the maximum, the output voltage may be lower than the value of setting 20." & vbCrLf & vbCrLf &
            "'Temperature control optimized' is automatically on (after send settings) if supported by the programmed firmware." & vbCrLf & vbCrLf &
            "With this option, the output current does not go the the maximum setting immediately." & vbCrLf &
            "Instead, it starts at roughly 60% of the setting and slowly increases to the maximum." & vbCrLf &
            "The internal temperature rise is therefor slower, resulting in a better temperature control."
        HelpText(23) = "Maximum temperature" & vbCrLf & vbCrLf &
            "Maximum allowable internal temperature." & vbCrLf &
            "The output current is reduced when the internal temperature comes close to this value." & vbCrLf & vbCrLf &
            "When the temperature goes higher than this setting, the converter is switched off to cool down (during the time of setting 55)."
        ' Setting 24 is the entry that the monitor 1 text and HelpText(25) build on.
        HelpText(24) = "Undervoltage threshold" & vbCrLf & vbCrLf &
            "Minimum allowable input voltage." & vbCrLf &
            "The converter is switched off (and will not be switched on) when the input voltage is lower than this setting." & vbCrLf & vbCrLf &
            "This setting is important: do not set too low in order to prevent the main battery from being drained." & vbCrLf & vbCrLf &
            "Also, when the gap between this setting and the output voltage (setting 20) is too high, the maximum output current will be reduced accordingly."
        HelpText(25) = "Undervoltage hysteresis" & vbCrLf & vbCrLf &
            "Hysteresis for the undervoltage threshold." & vbCrLf &
            "The converter is not switched on before the input voltage is higher than the undervoltage threshold + this setting." & vbCrLf & vbCrLf &
            "A hysteresis prevents the converter from being constantly switched on and off when the input voltage is not stable."
        HelpText(26) = "Powersave delay" & vbCrLf & vbCrLf &
            "Delay (in hours) before both leds and output pins are switched off to save energy." & vbCrLf &
            "The delay will not start before the converter is switched off." & vbCrLf & vbCrLf &
            "Powersave is disabled when this setting is set to 0."
        ' Setting 27 covers two behaviours, the indicator levels in normal mode and the switch-off
        ' level in Dual Slave mode. The Dual Slave part is paired with setting 28 at HelpText(28).
        HelpText(27) = "Battery indicator (on the output)" & vbCrLf & vbCrLf &
            "In normal converter mode: Sets the voltage levels for the output LED indicator." & vbCrLf &
            "The upper setting sets the level where the LED switches from green to yellow and back." & vbCrLf &
            "The lower setting sets the level where the LED switches from yellow to red and back." & vbCrLf & vbCrLf &
            "In Dual Slave mode: the converter switches off when the output voltage goes higher than the upper setting, after the output current goes lower than setting 28." & vbCrLf & vbCrLf &
            "Indicator flash (battery save)" & vbCrLf &
            "To reduce power consumption, the indicator (left LED on the converter) is flashed (50 millisec, every 2 seconds) instead of always on."
        HelpText(28) = "Current threshold" & vbCrLf & vbCrLf &
            "In Dual Slave mode: the converter switches off when the output voltage goes higher than upper setting 27, after the output current goes lower than this setting."
        ' Setting 29 turns pin 2 into a BMS input. HelpText(70) states that pin 2 cannot then be
        ' an output.
        HelpText(29) = "Victron bms lithium protection" & vbCrLf & vbCrLf &
            "This option is to be used with pin 2 (green wire) as an input, connected to the output of the BMS." & vbCrLf &
            "When pin 2 goes low (BMS output off = battery failure) the converter is forced to switch off." & vbCrLf &
            "In this situation the converter cannot be switched on to start charging."
        HelpText(30) = "Inductor noise reduction algorithm" & vbCrLf & vbCrLf &
            "In special situations an internal inductor can produce audible noise when the converter supplies significant current." & vbCrLf &
            "This can happen when Vout is slightly lower than Vin: the converter mode constantly changes from buck-boost to buck and back." & vbCrLf &
            "With 'inductor noise reduction algorithm' on and Vout less than 500 mV under Vin (during a minimum of 5 seconds), the controller reduces the output current for 10 minutes." & vbCrLf &
            "(the current reduction is approx. 50%)"
        HelpText(31) = "Battery charge protection" & vbCrLf & vbCrLf &
            "A battery in deep discharge condition should not be charged with high currents." & vbCrLf &
            "Just before the converter is switched on, the output voltage is checked." & vbCrLf &
            "When the voltage of the battery is lower than the programmed threshold, current limitation is set to the given value." & vbCrLf &
            "This limitation remains active untill the converter is switched off."
        ' Indices 40..44 each describe one converter mode: normal, Dual Master, Dual Slave,
        ' current source and voltage follower.
        HelpText(40) = "Converter in normal mode" & vbCrLf & vbCrLf &
            "Standard DC/DC converter mode with normal functionality for all settings."
        HelpText(41) = "Converter in Dual mode Master" & vbCrLf & vbCrLf &
            "Standard DC/DC converter mode with normal functionality for all settings with a few execptions:" & vbCrLf &
            "Setting 54 (switch off delay) is in seconds instead of minutes." & vbCrLf &
            "A Master converter forces a second converter (Slave) off with pin 1 (purple wire) when switched on." & vbCrLf &
            "With a Master and Slave combination the second battery is charged during driving and used for energy storage, to recharge the start battery when not driving."
        HelpText(42) = "Converter in Dual mode Slave" & vbCrLf & vbCrLf &
            "DC/DC converter mode to be used in a Master/Slave combination." & vbCrLf &
            "A Slave converter will switch on when the input pin 1 goes low. A connected Master converter forces this input pin high when the Slave is not allowed to switch on." & vbCrLf &
            "With a Master and Slave combination a second battery (the input for a Slave) is charged during driving and used for energy storage, to recharge the start battery when not driving."
        HelpText(43) = "Converter in current source mode" & vbCrLf & vbCrLf &
            "In this mode, input pin 1 is an analog voltage input." & vbCrLf &
            "The output current is proportional to the voltage on pin 1." & vbCrLf &
            "Note that the pin 1 input range is 0-2Vdc, where 0 Volt = converter off and 2 Volt = maximum output current (setting 22)."
        ' The worked example in this text: with setting 20 at 15 V and 0..10 V on pin 1, the
        ' output ranges from 15 V to 25 V.
        HelpText(44) = "Converter in voltage follower mode" & vbCrLf & vbCrLf &
            "In this mode, input pin 1 is an analog voltage input." & vbCrLf &
            "The output voltage is proportional to the voltage on pin 1." & vbCrLf &
            "Note that the pin 1 input range is 0-2Vdc, where 0 Volt = converter off and 2 Volt = maximum output voltage." & vbCrLf &
            "Use voltage divider resistors (24k in series and 6k8 to gnd) for 0-10V input signal." & vbCrLf &
            "The output voltage will be Vout (setting 20) + input voltage." & vbCrLf &
            "Example: setting 20 Vout=15V with 0-10V on pin 1, the output voltage will be 15-25V." & vbCrLf &
            "(the converter switches off at Vpin1 < 0.1V)"
        ' Setting 50 selects between vibration sensor and pin 1 control. It refers to settings
        ' 51..54, 57 and 58, which follow at those indices.
        HelpText(50) = "Converter on/off control" & vbCrLf & vbCrLf &
            "Select to start converting by vibration sensor (and voltage) or through pin 1." & vbCrLf &
            "Pin 1 (purple wire): When the pin 1 voltage > 2Vdc, the converter switches on without delay." & vbCrLf &
            "Attention! when using pin 1 as an input, connect a 1k-10k resistor in series!" & vbCrLf &
            "Vibration sensor: When the sensor has picked up sufficient vibrations long enough (settings 51, 52, 53), the converter switches on." & vbCrLf &
            "When the sensor does not pick up sufficient vibrations anymore, the switch off delay (54) starts to count down. When zero, the converter switches off." & vbCrLf &
            "Additionally, you can choose to use the input voltage to switch the converter on and off." & vbCrLf &
            "Settings 57 and 58 define the voltage thresholds, and settings 53 and 54 the timing for switching on and off." & vbCrLf &
            "When switched on by input voltage, the converter does not switch off once the sensor starts to pick up vibrations."
        ' Settings 51, 52 and 53 together define what counts as a valid vibration, and each refers
        ' to the others.
        HelpText(51) = "Sensor sensitivity" & vbCrLf & vbCrLf &
            "Vibration sensor amplitude level." & vbCrLf &
            "Set to 1 for the most sensitive setting." & vbCrLf &
            "A valid vibration: when the stream of measured vibrations is uninterrupted, with a maximum interval time of 600 milliseconds, during the switch on delay (53)." & vbCrLf &
            "See also setting 52 and 53 for information about the music filter."
        HelpText(52) = "Sensor sensitivity music filter reduction" & vbCrLf & vbCrLf &
            "Vibrations can be caused by a running engine, but also by music coming from the loudspeakers." & vbCrLf &
            "Music vibrations are less constant than engine vibrations." & vbCrLf &
            "With this setting, the interval time between measured vibrations can be adjusted from 0.6 seconds to 5 seconds." & vbCrLf &
            "Set to 0 (0.6 s) for the best music filter." & vbCrLf &
            "Set to 1 (2 s) or higher, when the sensor does not pick up the engine's vibrations well enough to build up a valid vibration command for switching the converter on."
        HelpText(53) = "Switch on delay" & vbCrLf & vbCrLf &
            "Delay before the converter is switched on." & vbCrLf &
            "After the first valid vibration command the count down will start (see monitor 6)." & vbCrLf &
            "During count down all vibrations have to be valid (see setting 51 and 52) otherwise the counting restarts." & vbCrLf &
            "On zero, the converter is switched on."
        HelpText(54) = "Switch off delay" & vbCrLf & vbCrLf &
            "Delay before the converter switches off." & vbCrLf &
            "When the converter is on and the sensor still picks up valid vibrations, the switch off delay is constantly restarted (see monitor 8)." & vbCrLf &
            "Count down will only start when there are no more valid vibrations." & vbCrLf &
            "On zero, the converter is switched off."
        HelpText(55) = "Blocking time after error" & vbCrLf & vbCrLf &
            "Time during which the converter is blocked to start converting." & vbCrLf &
            "When the converter is on and the input voltage drops below the undervoltage threshold, converting is stopped and blocked to restart again." & vbCrLf &
            "During the blocking period (see monitor 9), the blue LED at the input flashes slowly to indicate that the converter cannot receive a command to switch on."
        ' Setting 56 depends on the pin 2 switch-off delay (74) and on TSConfig having been closed
        ' for more than 5 seconds before sleep is entered.
        HelpText(56) = "Powerdown" & vbCrLf & vbCrLf &
            "Powerdown (current consumption reduction) when the converter is off." & vbCrLf &
            "When the converter is off and output 2 (when used) is switched off after the delay (74), and TSConfig is closed more than 5 sec, the sleep mode is entered." & vbCrLf &
            "In sleep mode all outputs and LEDs are switched off, and USB communication is not possible anymore." & vbCrLf &
            "To exit sleep mode, the converter has to be switched on again (purple wire 'high')" & vbCrLf &
            "In sleep mode the current consumption is reduced to 1.3 to 1.7 mA (@12V)."
        ' Settings 57 and 58 form a threshold pair. Switch-off happens below 57 minus 58.
        HelpText(57) = "Converter on/off input voltage" & vbCrLf & vbCrLf &
            "Input voltage threshold to switch the converter on." & vbCrLf &
            "When the input voltage is higher than this threshold during the switch on delay (setting 53), the converter is switched on." & vbCrLf &
            "When the input voltage is lower than this threshold (minus the hysteresis in setting 58), the converter switches off after the switch off delay." & vbCrLf &
            "If the sensor picks up sufficient vibrations during the switch off delay, the delay is restarted."
        HelpText(58) = "Converter on/off input voltage hysteresis" & vbCrLf & vbCrLf &
            "Hysteresis on the threshold in setting 57." & vbCrLf &
            "When the input voltage is higher than setting 57, the converter is switched on." & vbCrLf &
            "When the input voltage is lower than setting 57 minus this hysteresis, the converter switches off after the switch off delay." & vbCrLf &
            "If the sensor picks up sufficient vibrations during the switch off delay, the delay is restarted."
        ' Setting 60 makes pin 1 an input or an output depending on setting 50. The pin 1 delay at
        ' index 61 applies only when pin 1 is an output.
        HelpText(60) = "Connector Pin 1" & vbCrLf & vbCrLf &
            "Programmable input/output pin (purple wire)." & vbCrLf &
            "This pin can be an input or output (when selected), depending on the converter mode setting." & vbCrLf &
            "When setting 50 is 'on/off with pin 1', the pin is an input and cannot be used as an output." & vbCrLf &
            "Attention! when using pin 1 as an input, connect a 1k-10k resistor in series!" & vbCrLf &
            "When setting 50 is 'on/off with sensor', pin 1 can be used as an output that goes high when the converter is on." & vbCrLf &
            "In this situation, the input of the converter is used as the source for this pin (1.5 A maximum)." & vbCrLf &
            "After the converter has switched off, pin 1 switches off after a delay (see setting 61)."
        HelpText(61) = "Pin 1 switch off delay" & vbCrLf & vbCrLf &
            "See also setting 60." & vbCrLf &
            "When pin 1 has been selected to become an output (setting 60), it will go high when the converter is switched on." & vbCrLf &
            "After the converter has switched off, pin 1 remains high and switches off after the delay set here." & vbCrLf &
            "Set to 0 if pin 1 must be switched off at the same moment the converter switches off."
        ' Setting 70 ties pin 2 to settings 29 and 71..74. Switching on happens above 71 + 72, and
        ' switching off below 71.
        HelpText(70) = "Connector Pin 2" & vbCrLf & vbCrLf &
            "Programmable input/output pin (green wire)." & vbCrLf &
            "This pin can be an input or output (when selected), depending on the converter mode setting. Attention! when using pin 2 as an input, connect a 1k-10k resistor in series!" & vbCrLf &
            "When setting 29 is checked, the pin is an input and cannot be used as an output." & vbCrLf &
            "In other modes, pin 2 can be used as an relay driver output for battery protection installations." & vbCrLf &
            "The input of the converter is used as the source for this pin (1.5 A maximum)." & vbCrLf &
            "When the output voltage is higher than setting 71 + 72, pin 2 will be switched on after the switch on delay (setting 73)." & vbCrLf &
            "When the output voltage is lower than setting 71, pin 2 will be switched off after the switch off delay (setting 74)."
        ' Setting 71 also describes the Dual Slave behaviour, where the input voltage is measured
        ' and the switching direction is reversed.
        HelpText(71) = "Threshold voltage" & vbCrLf & vbCrLf &
            "Threshold voltage for activating pin 2." & vbCrLf &
            "When the output voltage is higher than this setting (+ hysteresis on 72), pin 2 goes high after the switch on delay." & vbCrLf &
            "When the output voltage is lower than this setting, pin 2 will be switched off after the switch off delay." & vbCrLf & vbCrLf &
            "In Dual mode Slave: the input voltage is measured instead of the output voltage. Pin 2 is used as an alarm output." & vbCrLf &
            "When the input voltage is lower than this setting, pin 2 will be switched on after the switch on delay." & vbCrLf &
            "When the input voltage is higher than this setting (+ hysteresis on 72), pin 2 goes low after the switch off delay."
        HelpText(72) = "Threshold hysteresis" & vbCrLf & vbCrLf &
            "Hysteresis for the threshold voltage of setting 71." & vbCrLf &
            "See setting 71." & vbCrLf & vbCrLf &
            "A hysteresis prevents pin 2 from being constantly switched on and off when the output voltage is not stable."
        HelpText(73) = "Switch on delay" & vbCrLf & vbCrLf &
            "Switch on delay for output pin 2 (green wire)." & vbCrLf &
            "See setting 70." & vbCrLf &
            "When the output voltage is higher than setting 71 + 72, pin 2 will be switched on after this switch on delay."
        HelpText(74) = "Switch off delay" & vbCrLf & vbCrLf &
            "Switch off delay for output pin 2 (green wire)." & vbCrLf &
            "See setting 70." & vbCrLf &
            "When the output voltage is lower than setting 71, pin 2 will be switched off after this switch off delay."
        ' Index 75 is titled "Connector Pin 2" like index 70, but it describes the invert-output
        ' option for that pin.
        HelpText(75) = "Connector Pin 2" & vbCrLf & vbCrLf &
            "Invert output." & vbCrLf &
            "When Pin 2 is selected to be an output, it becomes active according to setting 71 and 72." & vbCrLf &
            "Active means: output = high level (= input voltage level)." & vbCrLf &
            "When inverted, the output goes high if the output voltage < setting 71 (after the switch on delay)." & vbCrLf &
            "When inverted, the output goes low when the output voltage > setting 71 + 72 (after the switch off delay)." & vbCrLf &
            "Important note: in powersave mode all leds and outputs are switched off."
        ' The CAN sensor text at index 80 is the only entry in the 80s.
        HelpText(80) = "CAN temperature sensor" & vbCrLf & vbCrLf &
            "External temperature sensor in CAN bus module." & vbCrLf & vbCrLf &
            "Check to enable communication with the external temperature sensor." & vbCrLf &
            "The module (placed on the battery) sends its temperature to the converter." & vbCrLf &
            "The output current is limited to the programmed setting, when the temperature is lower than the upper threshold." & vbCrLf &
            "The converter is switched off when the temperature drops under the lower threshold." & vbCrLf & vbCrLf &
            "The CAN sensor communicates with the converter once every 4 seconds." & vbCrLf &
            "Writing a new temperature threshold is acknowledged by the sensor (after max. 4 seconds) with 3x blinking of the green led."
        ' Indices 90..94 hold the texts for the firmware, type, reset, refresh and send buttons.
        HelpText(90) = "Firmware version of this converter" & vbCrLf & vbCrLf &
            "Click for updating the firmware." & vbCrLf &
            "Always use the highest available version."
        HelpText(91) = "Converter type" & vbCrLf & vbCrLf &
            "Identification name of the connected converter."
        HelpText(92) = "Reset" & vbCrLf & vbCrLf &
            "Click to restart (software reset) the converter."
        HelpText(93) = "Refresh settings" & vbCrLf & vbCrLf &
            "Click to reload all the actual settings from the converter into the setting boxes."
        HelpText(94) = "Send all settings to converter" & vbCrLf & vbCrLf &
            "Click to program all the settings into the converter. After programming the converter will be restarted."
        ' Index 99 is the highest slot filled, inside the 0..100 bound. It holds the manual
        ' procedure for checking the output voltage against setting 20.
        HelpText(99) = "Vout voltage on the +OUT connection" & vbCrLf & vbCrLf &
            vbCrLf &
            "This converter is calibrated to a 100 mV precision at 14.4 Volt." & vbCrLf &
            "At voltages around 28V, the accuracy is not defined." & vbCrLf &
            "To avoid voltages on the +OUT connection that are not close enough to setting 20, the generated voltage should be checked." & vbCrLf & vbCrLf &
            "Procedure for checking:" & vbCrLf &
            "1 Do NOT connect the battery or load on +OUT" & vbCrLf &
            "2 Switch the converter on" & vbCrLf &
            "3 Measure the voltage on +OUT" & vbCrLf &
            "5 Voltage not correct? Adjust setting 20 and go back to 2" & vbCrLf &
            "6 Voltage correct? Ready."
        '99=Vout precision
    End Sub
End Class
