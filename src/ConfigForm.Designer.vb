<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class ConfigForm
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer
    Friend WithEvents StatusStrip1 As StatusStrip
    Friend WithEvents ToolStripStatusConnect As ToolStripStatusLabel
    Friend WithEvents ToolStripStatusConverterType As ToolStripStatusLabel
    Friend WithEvents ToolStripStatusSoftwareversie As ToolStripStatusLabel
    Friend WithEvents LabelTx As Label
    Friend WithEvents TimerTx As Timer
    Friend WithEvents TimerRx As Timer
    Friend WithEvents TimerAppStart As Timer
    Friend WithEvents TimDelay As Timer
    Friend WithEvents TimerStatus As Timer
    ''' <summary>
    ''' This is a second, independent SerialPort instance; its port name, baud rate and open state
    ''' are not shared with SerPort. A COM port can be opened by one instance at a time, so opening
    ''' both on the same port fails.
    ''' </summary>
    Friend WithEvents SerialPort1 As IO.Ports.SerialPort
    Friend WithEvents ToolTip1 As ToolTip
    Friend WithEvents GroupBoxMonitor As GroupBox
    Friend WithEvents TimRecTimeout As Timer
    Friend WithEvents LabelPin2BlockActive As Label
    Friend WithEvents LabelIndex4 As Label
    Friend WithEvents LabelIndex2 As Label
    Friend WithEvents LabelIndex9 As Label
    Friend WithEvents LabelIndex8 As Label
    Friend WithEvents LabelIndex6 As Label
    Friend WithEvents LabelIndex5 As Label
    Friend WithEvents LabelIndex3 As Label
    Friend WithEvents LabelIndex1 As Label
    Friend WithEvents Label30 As Label
    Friend WithEvents Label29 As Label
    Friend WithEvents Label28 As Label
    Friend WithEvents LabelIndex6Text As Label
    Friend WithEvents LabelIndex8Text As Label
    Friend WithEvents LabelUitschakelvertraging As Label
    Friend WithEvents LabelInschakelvertraging As Label
    Friend WithEvents LabelIndex9Text As Label
    Friend WithEvents LabelBlokkeer As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents LabelIndex5Text1 As Label
    Friend WithEvents LabelTemperatuur As Label
    Friend WithEvents LabelIUitEenheid As Label
    Friend WithEvents LabelIuit As Label
    Friend WithEvents LabelIndex4Text As Label
    Friend WithEvents LabelIndex2Text As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents LabelIin As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents LabelIndex3Text As Label
    Friend WithEvents LabelSpanningUIT As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents LabelIndex1Text As Label
    Friend WithEvents LabelSpanningIN As Label
    Friend WithEvents LabelRx As Label
    Friend WithEvents TextBoxVoutSet As TextBox
    Friend WithEvents LabelIndex20Text As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents TextBoxMaxTemp As TextBox
    Friend WithEvents Label13 As Label
    Friend WithEvents LabelIndex23Text As Label
    Friend WithEvents TextBoxMaxStroom As TextBox
    Friend WithEvents Label15 As Label
    Friend WithEvents LabelIndex22Text As Label
    Friend WithEvents TextBoxOnderspanning As TextBox
    Friend WithEvents Label17 As Label
    Friend WithEvents LabelIndex24Text As Label
    Friend WithEvents TextBoxHyst As TextBox
    Friend WithEvents Label19 As Label
    Friend WithEvents LabelIndex25Text As Label
    Friend WithEvents TextBoxLEDGroen As TextBox
    Friend WithEvents TextBoxLEDGeel As TextBox
    Friend WithEvents Label22 As Label
    Friend WithEvents Label23 As Label
    Friend WithEvents LabelGeel As Label
    Friend WithEvents LabelGroen As Label
    Friend WithEvents LabelRood As Label
    Friend WithEvents TextBoxMaxInStroom As TextBox
    Friend WithEvents Label21 As Label
    Friend WithEvents LabelIndex21Text As Label
    Friend WithEvents TextBoxPowerSaveTime As TextBox
    Friend WithEvents LabelIndex26Text As Label
    Friend WithEvents Label38 As Label
    Friend WithEvents LabelIndex20 As Label
    Friend WithEvents LabelIndex21 As Label
    Friend WithEvents LabelIndex22 As Label
    Friend WithEvents LabelIndex23 As Label
    Friend WithEvents LabelIndex24 As Label
    Friend WithEvents LabelIndex25 As Label
    Friend WithEvents LabelIndex27 As Label
    Friend WithEvents LabelIndex29 As Label
    Friend WithEvents LabelIndex26 As Label
    Friend WithEvents CheckBoxVictronBMS As CheckBox
    Friend WithEvents LabelCurrentthrEenheid As Label
    Friend WithEvents LabelIndex28Text As Label
    Friend WithEvents TextBoxCurrentthr As TextBox
    Friend WithEvents RadioButtonAANUITInput As RadioButton
    Friend WithEvents RadioButtonAANUITTril As RadioButton
    Friend WithEvents TextBoxTrilSens As TextBox
    Friend WithEvents LabelIndex51Text As Label
    Friend WithEvents TextBoxTrilInschakelvertraging As TextBox
    Friend WithEvents LabelIndex53Text As Label
    Friend WithEvents LabelTemperatuur3 As Label
    Friend WithEvents LabelTemperatuur2 As Label
    Friend WithEvents LabelIndex5Text3 As Label
    Friend WithEvents LabelIndex5Text2 As Label
    Friend WithEvents LabelIndex80 As Label
    Friend WithEvents CheckBoxTProtect As CheckBox
    Friend WithEvents Label83 As Label
    Friend WithEvents Label82 As Label
    Friend WithEvents Label81 As Label
    Friend WithEvents LabelIndex28 As Label
    Friend WithEvents ButtonSendSettings As Button
    Friend WithEvents PanelMode As Panel
    Friend WithEvents RadioButtonConverterDualModeSlave As RadioButton
    Friend WithEvents RadioButtonConverterDualModeMaster As RadioButton
    Friend WithEvents RadioButtonConverterNormalMode As RadioButton
    Friend WithEvents CheckBoxCurrentSource As CheckBox
    Friend WithEvents ButtonReset As Button
    Friend WithEvents ButtonRefresh As Button
    Friend WithEvents GroupBoxHelp As GroupBox
    Friend WithEvents TextBoxHelp As TextBox
    Friend WithEvents ToolStrip1 As ToolStrip
    Friend WithEvents OpenToolStripButton As ToolStripButton
    Friend WithEvents SaveToolStripButton As ToolStripButton
    Friend WithEvents OptionsToolStripButton As ToolStripButton
    Friend WithEvents OpenFileDialog1 As OpenFileDialog
    Friend WithEvents LabelIndex7 As Label
    Friend WithEvents LabelIndex7Text As Label
    Friend WithEvents TimerImax As Timer
    Friend WithEvents LabelIndex43 As Label
    Friend WithEvents LabelIndex42 As Label
    Friend WithEvents LabelIndex41 As Label
    Friend WithEvents LabelIndex40 As Label
    Friend WithEvents SaveFileDialog1 As SaveFileDialog
    Friend WithEvents LabelIndex75 As Label
    Friend WithEvents CheckBoxPin2Invert As CheckBox
    Friend WithEvents ButtonMaxOutCurrentSet As Button
    Friend WithEvents ButtonExitDemoMode As Button
    Friend WithEvents LabelIndex56 As Label
    Friend WithEvents CheckBoxPIN1Powerdown As CheckBox
    Friend WithEvents CheckBoxNoise As CheckBox
    Friend WithEvents LabelIndex30 As Label
    Friend WithEvents CheckBoxOnOffInputVoltage As CheckBox
    Friend WithEvents LabelIndex58 As Label
    Friend WithEvents LabelOnOffInputeenheid2 As Label
    Friend WithEvents LabelIndex58Text As Label
    Friend WithEvents LabelIndex54Text As Label
    Friend WithEvents TextBoxTrilUitschakelvertraging As TextBox
    Friend WithEvents LabelTrileenheid1 As Label
    Friend WithEvents LabelTrileenheid2 As Label
    Friend WithEvents LabelTrileenheid3 As Label
    Friend WithEvents TextBoxTrilBlokkeertijd As TextBox
    Friend WithEvents LabelIndex55Text As Label
    Friend WithEvents LabelTrileenheid4 As Label
    Friend WithEvents LabelIndex50 As Label
    Friend WithEvents LabelIndex51 As Label
    Friend WithEvents LabelIndex52 As Label
    Friend WithEvents LabelIndex53 As Label
    Friend WithEvents LabelIndex54 As Label
    Friend WithEvents CheckBoxPin1 As CheckBox
    Friend WithEvents TextBoxPin1Uitschakelvertraging As TextBox
    Friend WithEvents LabelIndex61Text As Label
    Friend WithEvents Label39 As Label
    Friend WithEvents LabelIndex55 As Label
    Friend WithEvents LabelIndex60 As Label
    Friend WithEvents CheckBoxPin2 As CheckBox
    Friend WithEvents TextBoxPin2Inschakeldrempel As TextBox
    Friend WithEvents TextBoxPin2Hys As TextBox
    Friend WithEvents TextBoxPin2Inschakelvertraging As TextBox
    Friend WithEvents TextBoxPin2Uitschakelvertraging As TextBox
    Friend WithEvents LabelIndex71Text As Label
    Friend WithEvents LabelIndex72Text As Label
    Friend WithEvents LabelIndex73Text As Label
    Friend WithEvents LabelIndex74Text As Label
    Friend WithEvents LabelSetting18Eenheid As Label
    Friend WithEvents Label47 As Label
    Friend WithEvents Label48 As Label
    Friend WithEvents Label49 As Label
    Friend WithEvents LabelIndex61 As Label
    Friend WithEvents LabelIndex70 As Label
    Friend WithEvents LabelIndex71 As Label
    Friend WithEvents LabelIndex72 As Label
    Friend WithEvents LabelIndex73 As Label
    Friend WithEvents LabelIndex27Text1 As Label
    Friend WithEvents LabelIndex27Text2 As Label
    Friend WithEvents LabelIndex27Text3 As Label
    Friend WithEvents TextBoxSensorFilterReduction As TextBox
    Friend WithEvents LabelSensorFilterReductionEenheid As Label
    Friend WithEvents LabelIndex52Text As Label
    Friend WithEvents LabelIndex74 As Label
    Friend WithEvents GroupBoxSettings As GroupBox
    Friend WithEvents LabelCelcius2 As Label
    Friend WithEvents LabelCelcius1 As Label
    Friend WithEvents TextBoxOnOffInputHys As System.Windows.Forms.TextBox
    Friend WithEvents LabelIndex57 As System.Windows.Forms.Label
    Friend WithEvents LabelOnOffInputeenheid1 As System.Windows.Forms.Label
    Friend WithEvents LabelIndex57Text As System.Windows.Forms.Label
    Friend WithEvents TextBoxOnOffInputVoltage As System.Windows.Forms.TextBox
    Friend WithEvents LabelWarningVout As System.Windows.Forms.Label
    Friend WithEvents TimerWarning As System.Windows.Forms.Timer
    Friend WithEvents LabelIuitHover As System.Windows.Forms.Label
    Friend WithEvents PanelTProtect As System.Windows.Forms.Panel
    Friend WithEvents LabelIndex80Text1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TextBoxTProtectCurrent As System.Windows.Forms.TextBox
    Friend WithEvents LabelIndex80Text4 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents TextBoxTProtectTemp2 As System.Windows.Forms.TextBox
    Friend WithEvents LabelIndex80Text2 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TextBoxTProtectTemp1 As System.Windows.Forms.TextBox
    Friend WithEvents LabelIndex31 As System.Windows.Forms.Label
    Friend WithEvents LabelIndex5Text4 As System.Windows.Forms.Label
    Friend WithEvents LabelCelcius4 As System.Windows.Forms.Label
    Friend WithEvents LabelTemperatuur4 As System.Windows.Forms.Label
    Friend WithEvents PanelVProtect As System.Windows.Forms.Panel
    Friend WithEvents CheckBoxVProtect As System.Windows.Forms.CheckBox
    Friend WithEvents LabelIndex31Text2 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents TextBoxVProtectCurrent As System.Windows.Forms.TextBox
    Friend WithEvents LabelIndex31Text1 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents TextBoxVProtectVoltage As System.Windows.Forms.TextBox
    Friend WithEvents LabelCurrentReduction As System.Windows.Forms.Label
    Friend WithEvents CheckBoxTempControl As System.Windows.Forms.CheckBox
    Friend WithEvents ToolStripStatusSerienummer As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents LabelTempTS1600max As System.Windows.Forms.Label
    Friend WithEvents LabelTempTS1600eenheid As System.Windows.Forms.Label
    Friend WithEvents CheckBoxIndicatorFlash As System.Windows.Forms.CheckBox
    Friend WithEvents LabelIndex44 As System.Windows.Forms.Label
    Friend WithEvents CheckBoxVoltageFollower As System.Windows.Forms.CheckBox
    Friend WithEvents ToolStripStatusLabelCOMpoort As System.Windows.Forms.ToolStripStatusLabel

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ConfigForm))
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabelCOMpoort = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusConnect = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusConverterType = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusSoftwareversie = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusSerienummer = New System.Windows.Forms.ToolStripStatusLabel()
        Me.LabelTx = New System.Windows.Forms.Label()
        Me.TimerTx = New System.Windows.Forms.Timer(Me.components)
        Me.TimerRx = New System.Windows.Forms.Timer(Me.components)
        Me.TimerAppStart = New System.Windows.Forms.Timer(Me.components)
        Me.TimDelay = New System.Windows.Forms.Timer(Me.components)
        Me.TimerStatus = New System.Windows.Forms.Timer(Me.components)
        Me.SerialPort1 = New System.IO.Ports.SerialPort(Me.components)
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.LabelSpanningIN = New System.Windows.Forms.Label()
        Me.GroupBoxMonitor = New System.Windows.Forms.GroupBox()
        Me.LabelIndex5Text4 = New System.Windows.Forms.Label()
        Me.LabelCelcius4 = New System.Windows.Forms.Label()
        Me.LabelTemperatuur4 = New System.Windows.Forms.Label()
        Me.LabelIuitHover = New System.Windows.Forms.Label()
        Me.LabelIndex7 = New System.Windows.Forms.Label()
        Me.LabelIndex7Text = New System.Windows.Forms.Label()
        Me.LabelIndex5Text3 = New System.Windows.Forms.Label()
        Me.LabelIndex5Text2 = New System.Windows.Forms.Label()
        Me.LabelCelcius2 = New System.Windows.Forms.Label()
        Me.LabelCelcius1 = New System.Windows.Forms.Label()
        Me.LabelTemperatuur3 = New System.Windows.Forms.Label()
        Me.LabelTemperatuur2 = New System.Windows.Forms.Label()
        Me.LabelPin2BlockActive = New System.Windows.Forms.Label()
        Me.LabelIndex4 = New System.Windows.Forms.Label()
        Me.LabelIndex2 = New System.Windows.Forms.Label()
        Me.LabelIndex9 = New System.Windows.Forms.Label()
        Me.LabelIndex8 = New System.Windows.Forms.Label()
        Me.LabelIndex6 = New System.Windows.Forms.Label()
        Me.LabelIndex5 = New System.Windows.Forms.Label()
        Me.LabelIndex3 = New System.Windows.Forms.Label()
        Me.LabelIndex1 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.LabelIndex6Text = New System.Windows.Forms.Label()
        Me.LabelIndex8Text = New System.Windows.Forms.Label()
        Me.LabelUitschakelvertraging = New System.Windows.Forms.Label()
        Me.LabelInschakelvertraging = New System.Windows.Forms.Label()
        Me.LabelIndex9Text = New System.Windows.Forms.Label()
        Me.LabelBlokkeer = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.LabelIndex5Text1 = New System.Windows.Forms.Label()
        Me.LabelTemperatuur = New System.Windows.Forms.Label()
        Me.LabelIUitEenheid = New System.Windows.Forms.Label()
        Me.LabelIuit = New System.Windows.Forms.Label()
        Me.LabelIndex4Text = New System.Windows.Forms.Label()
        Me.LabelIndex2Text = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.LabelIin = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.LabelIndex3Text = New System.Windows.Forms.Label()
        Me.LabelSpanningUIT = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.LabelIndex1Text = New System.Windows.Forms.Label()
        Me.TimRecTimeout = New System.Windows.Forms.Timer(Me.components)
        Me.LabelRx = New System.Windows.Forms.Label()
        Me.TextBoxVoutSet = New System.Windows.Forms.TextBox()
        Me.LabelIndex20Text = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.TextBoxMaxTemp = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.LabelIndex23Text = New System.Windows.Forms.Label()
        Me.TextBoxMaxStroom = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.LabelIndex22Text = New System.Windows.Forms.Label()
        Me.TextBoxOnderspanning = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.LabelIndex24Text = New System.Windows.Forms.Label()
        Me.TextBoxHyst = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.LabelIndex25Text = New System.Windows.Forms.Label()
        Me.TextBoxLEDGroen = New System.Windows.Forms.TextBox()
        Me.TextBoxLEDGeel = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.LabelGeel = New System.Windows.Forms.Label()
        Me.LabelGroen = New System.Windows.Forms.Label()
        Me.LabelRood = New System.Windows.Forms.Label()
        Me.TextBoxMaxInStroom = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.LabelIndex21Text = New System.Windows.Forms.Label()
        Me.TextBoxPowerSaveTime = New System.Windows.Forms.TextBox()
        Me.LabelIndex26Text = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.LabelIndex20 = New System.Windows.Forms.Label()
        Me.LabelIndex21 = New System.Windows.Forms.Label()
        Me.LabelIndex22 = New System.Windows.Forms.Label()
        Me.LabelIndex23 = New System.Windows.Forms.Label()
        Me.LabelIndex24 = New System.Windows.Forms.Label()
        Me.LabelIndex25 = New System.Windows.Forms.Label()
        Me.LabelIndex27 = New System.Windows.Forms.Label()
        Me.LabelIndex29 = New System.Windows.Forms.Label()
        Me.LabelIndex26 = New System.Windows.Forms.Label()
        Me.CheckBoxVictronBMS = New System.Windows.Forms.CheckBox()
        Me.LabelCurrentthrEenheid = New System.Windows.Forms.Label()
        Me.LabelIndex28Text = New System.Windows.Forms.Label()
        Me.TextBoxCurrentthr = New System.Windows.Forms.TextBox()
        Me.RadioButtonAANUITInput = New System.Windows.Forms.RadioButton()
        Me.RadioButtonAANUITTril = New System.Windows.Forms.RadioButton()
        Me.TextBoxTrilSens = New System.Windows.Forms.TextBox()
        Me.LabelIndex51Text = New System.Windows.Forms.Label()
        Me.TextBoxTrilInschakelvertraging = New System.Windows.Forms.TextBox()
        Me.LabelIndex53Text = New System.Windows.Forms.Label()
        Me.LabelIndex54Text = New System.Windows.Forms.Label()
        Me.TextBoxTrilUitschakelvertraging = New System.Windows.Forms.TextBox()
        Me.LabelTrileenheid1 = New System.Windows.Forms.Label()
        Me.LabelTrileenheid2 = New System.Windows.Forms.Label()
        Me.LabelTrileenheid3 = New System.Windows.Forms.Label()
        Me.TextBoxTrilBlokkeertijd = New System.Windows.Forms.TextBox()
        Me.LabelIndex55Text = New System.Windows.Forms.Label()
        Me.LabelTrileenheid4 = New System.Windows.Forms.Label()
        Me.LabelIndex50 = New System.Windows.Forms.Label()
        Me.LabelIndex51 = New System.Windows.Forms.Label()
        Me.LabelIndex52 = New System.Windows.Forms.Label()
        Me.LabelIndex53 = New System.Windows.Forms.Label()
        Me.LabelIndex54 = New System.Windows.Forms.Label()
        Me.CheckBoxPin1 = New System.Windows.Forms.CheckBox()
        Me.TextBoxPin1Uitschakelvertraging = New System.Windows.Forms.TextBox()
        Me.LabelIndex61Text = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.LabelIndex55 = New System.Windows.Forms.Label()
        Me.LabelIndex60 = New System.Windows.Forms.Label()
        Me.CheckBoxPin2 = New System.Windows.Forms.CheckBox()
        Me.TextBoxPin2Inschakeldrempel = New System.Windows.Forms.TextBox()
        Me.TextBoxPin2Hys = New System.Windows.Forms.TextBox()
        Me.TextBoxPin2Inschakelvertraging = New System.Windows.Forms.TextBox()
        Me.TextBoxPin2Uitschakelvertraging = New System.Windows.Forms.TextBox()
        Me.LabelIndex71Text = New System.Windows.Forms.Label()
        Me.LabelIndex72Text = New System.Windows.Forms.Label()
        Me.LabelIndex73Text = New System.Windows.Forms.Label()
        Me.LabelIndex74Text = New System.Windows.Forms.Label()
        Me.LabelSetting18Eenheid = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.LabelIndex61 = New System.Windows.Forms.Label()
        Me.LabelIndex70 = New System.Windows.Forms.Label()
        Me.LabelIndex71 = New System.Windows.Forms.Label()
        Me.LabelIndex72 = New System.Windows.Forms.Label()
        Me.LabelIndex73 = New System.Windows.Forms.Label()
        Me.LabelIndex27Text1 = New System.Windows.Forms.Label()
        Me.LabelIndex27Text2 = New System.Windows.Forms.Label()
        Me.LabelIndex27Text3 = New System.Windows.Forms.Label()
        Me.TextBoxSensorFilterReduction = New System.Windows.Forms.TextBox()
        Me.LabelSensorFilterReductionEenheid = New System.Windows.Forms.Label()
        Me.LabelIndex52Text = New System.Windows.Forms.Label()
        Me.LabelIndex74 = New System.Windows.Forms.Label()
        Me.GroupBoxSettings = New System.Windows.Forms.GroupBox()
        Me.CheckBoxIndicatorFlash = New System.Windows.Forms.CheckBox()
        Me.LabelTempTS1600max = New System.Windows.Forms.Label()
        Me.LabelTempTS1600eenheid = New System.Windows.Forms.Label()
        Me.CheckBoxTempControl = New System.Windows.Forms.CheckBox()
        Me.LabelCurrentReduction = New System.Windows.Forms.Label()
        Me.CheckBoxVProtect = New System.Windows.Forms.CheckBox()
        Me.PanelVProtect = New System.Windows.Forms.Panel()
        Me.LabelIndex31Text2 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.TextBoxVProtectCurrent = New System.Windows.Forms.TextBox()
        Me.LabelIndex31Text1 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.TextBoxVProtectVoltage = New System.Windows.Forms.TextBox()
        Me.LabelIndex31 = New System.Windows.Forms.Label()
        Me.PanelTProtect = New System.Windows.Forms.Panel()
        Me.LabelIndex80Text4 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.TextBoxTProtectTemp2 = New System.Windows.Forms.TextBox()
        Me.LabelIndex80Text2 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TextBoxTProtectTemp1 = New System.Windows.Forms.TextBox()
        Me.LabelIndex80Text1 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TextBoxTProtectCurrent = New System.Windows.Forms.TextBox()
        Me.LabelWarningVout = New System.Windows.Forms.Label()
        Me.LabelIndex58 = New System.Windows.Forms.Label()
        Me.LabelOnOffInputeenheid2 = New System.Windows.Forms.Label()
        Me.LabelIndex58Text = New System.Windows.Forms.Label()
        Me.TextBoxOnOffInputHys = New System.Windows.Forms.TextBox()
        Me.LabelIndex57 = New System.Windows.Forms.Label()
        Me.LabelOnOffInputeenheid1 = New System.Windows.Forms.Label()
        Me.LabelIndex57Text = New System.Windows.Forms.Label()
        Me.TextBoxOnOffInputVoltage = New System.Windows.Forms.TextBox()
        Me.CheckBoxOnOffInputVoltage = New System.Windows.Forms.CheckBox()
        Me.CheckBoxNoise = New System.Windows.Forms.CheckBox()
        Me.LabelIndex30 = New System.Windows.Forms.Label()
        Me.LabelIndex56 = New System.Windows.Forms.Label()
        Me.CheckBoxPIN1Powerdown = New System.Windows.Forms.CheckBox()
        Me.ButtonExitDemoMode = New System.Windows.Forms.Button()
        Me.ButtonMaxOutCurrentSet = New System.Windows.Forms.Button()
        Me.LabelIndex75 = New System.Windows.Forms.Label()
        Me.CheckBoxPin2Invert = New System.Windows.Forms.CheckBox()
        Me.ButtonRefresh = New System.Windows.Forms.Button()
        Me.ButtonReset = New System.Windows.Forms.Button()
        Me.PanelMode = New System.Windows.Forms.Panel()
        Me.LabelIndex44 = New System.Windows.Forms.Label()
        Me.CheckBoxVoltageFollower = New System.Windows.Forms.CheckBox()
        Me.LabelIndex43 = New System.Windows.Forms.Label()
        Me.LabelIndex42 = New System.Windows.Forms.Label()
        Me.LabelIndex41 = New System.Windows.Forms.Label()
        Me.LabelIndex40 = New System.Windows.Forms.Label()
        Me.CheckBoxCurrentSource = New System.Windows.Forms.CheckBox()
        Me.RadioButtonConverterDualModeSlave = New System.Windows.Forms.RadioButton()
        Me.RadioButtonConverterDualModeMaster = New System.Windows.Forms.RadioButton()
        Me.RadioButtonConverterNormalMode = New System.Windows.Forms.RadioButton()
        Me.ButtonSendSettings = New System.Windows.Forms.Button()
        Me.LabelIndex80 = New System.Windows.Forms.Label()
        Me.CheckBoxTProtect = New System.Windows.Forms.CheckBox()
        Me.Label83 = New System.Windows.Forms.Label()
        Me.Label82 = New System.Windows.Forms.Label()
        Me.Label81 = New System.Windows.Forms.Label()
        Me.LabelIndex28 = New System.Windows.Forms.Label()
        Me.GroupBoxHelp = New System.Windows.Forms.GroupBox()
        Me.TextBoxHelp = New System.Windows.Forms.TextBox()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.OpenToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.SaveToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.OptionsToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.TimerImax = New System.Windows.Forms.Timer(Me.components)
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.TimerWarning = New System.Windows.Forms.Timer(Me.components)
        Me.StatusStrip1.SuspendLayout()
        Me.GroupBoxMonitor.SuspendLayout()
        Me.GroupBoxSettings.SuspendLayout()
        Me.PanelVProtect.SuspendLayout()
        Me.PanelTProtect.SuspendLayout()
        Me.PanelMode.SuspendLayout()
        Me.GroupBoxHelp.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabelCOMpoort, Me.ToolStripStatusConnect, Me.ToolStripStatusConverterType, Me.ToolStripStatusSoftwareversie, Me.ToolStripStatusSerienummer})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 626)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(1135, 22)
        Me.StatusStrip1.SizingGrip = False
        Me.StatusStrip1.TabIndex = 2
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabelCOMpoort
        '
        Me.ToolStripStatusLabelCOMpoort.Name = "ToolStripStatusLabelCOMpoort"
        Me.ToolStripStatusLabelCOMpoort.Size = New System.Drawing.Size(12, 17)
        Me.ToolStripStatusLabelCOMpoort.Text = "-"
        Me.ToolStripStatusLabelCOMpoort.Visible = False
        '
        'ToolStripStatusConnect
        '
        Me.ToolStripStatusConnect.Image = CType(resources.GetObject("ToolStripStatusConnect.Image"), System.Drawing.Image)
        Me.ToolStripStatusConnect.Name = "ToolStripStatusConnect"
        Me.ToolStripStatusConnect.Size = New System.Drawing.Size(16, 17)
        Me.ToolStripStatusConnect.ToolTipText = "Communication port number"
        Me.ToolStripStatusConnect.Visible = False
        '
        'ToolStripStatusConverterType
        '
        Me.ToolStripStatusConverterType.Name = "ToolStripStatusConverterType"
        Me.ToolStripStatusConverterType.Size = New System.Drawing.Size(12, 17)
        Me.ToolStripStatusConverterType.Text = "-"
        Me.ToolStripStatusConverterType.ToolTipText = "Connected converter type"
        '
        'ToolStripStatusSoftwareversie
        '
        Me.ToolStripStatusSoftwareversie.Name = "ToolStripStatusSoftwareversie"
        Me.ToolStripStatusSoftwareversie.Size = New System.Drawing.Size(12, 17)
        Me.ToolStripStatusSoftwareversie.Text = "-"
        Me.ToolStripStatusSoftwareversie.ToolTipText = "Firmware version of the converter"
        '
        'ToolStripStatusSerienummer
        '
        Me.ToolStripStatusSerienummer.Name = "ToolStripStatusSerienummer"
        Me.ToolStripStatusSerienummer.Size = New System.Drawing.Size(12, 17)
        Me.ToolStripStatusSerienummer.Text = "-"
        '
        'LabelTx
        '
        Me.LabelTx.Location = New System.Drawing.Point(16, 617)
        Me.LabelTx.Name = "LabelTx"
        Me.LabelTx.Size = New System.Drawing.Size(4, 4)
        Me.LabelTx.TabIndex = 136
        '
        'ToolTip1
        '
        Me.ToolTip1.AutomaticDelay = 200
        Me.ToolTip1.AutoPopDelay = 5000
        Me.ToolTip1.InitialDelay = 200
        Me.ToolTip1.ReshowDelay = 40
        '
        'LabelSpanningIN
        '
        Me.LabelSpanningIN.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelSpanningIN.Location = New System.Drawing.Point(207, 21)
        Me.LabelSpanningIN.Name = "LabelSpanningIN"
        Me.LabelSpanningIN.Size = New System.Drawing.Size(56, 16)
        Me.LabelSpanningIN.TabIndex = 88
        Me.LabelSpanningIN.Text = "-"
        Me.LabelSpanningIN.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'GroupBoxMonitor
        '
        Me.GroupBoxMonitor.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBoxMonitor.Controls.Add(Me.LabelIndex5Text4)
        Me.GroupBoxMonitor.Controls.Add(Me.LabelCelcius4)
        Me.GroupBoxMonitor.Controls.Add(Me.LabelTemperatuur4)
        Me.GroupBoxMonitor.Controls.Add(Me.LabelIuitHover)
        Me.GroupBoxMonitor.Controls.Add(Me.LabelIndex7)
        Me.GroupBoxMonitor.Controls.Add(Me.LabelIndex7Text)
        Me.GroupBoxMonitor.Controls.Add(Me.LabelIndex5Text3)
        Me.GroupBoxMonitor.Controls.Add(Me.LabelIndex5Text2)
        Me.GroupBoxMonitor.Controls.Add(Me.LabelCelcius2)
        Me.GroupBoxMonitor.Controls.Add(Me.LabelCelcius1)
        Me.GroupBoxMonitor.Controls.Add(Me.LabelTemperatuur3)
        Me.GroupBoxMonitor.Controls.Add(Me.LabelTemperatuur2)
        Me.GroupBoxMonitor.Controls.Add(Me.LabelPin2BlockActive)
        Me.GroupBoxMonitor.Controls.Add(Me.LabelIndex4)
        Me.GroupBoxMonitor.Controls.Add(Me.LabelIndex2)
        Me.GroupBoxMonitor.Controls.Add(Me.LabelIndex9)
        Me.GroupBoxMonitor.Controls.Add(Me.LabelIndex8)
        Me.GroupBoxMonitor.Controls.Add(Me.LabelIndex6)
        Me.GroupBoxMonitor.Controls.Add(Me.LabelIndex5)
        Me.GroupBoxMonitor.Controls.Add(Me.LabelIndex3)
        Me.GroupBoxMonitor.Controls.Add(Me.LabelIndex1)
        Me.GroupBoxMonitor.Controls.Add(Me.Label30)
        Me.GroupBoxMonitor.Controls.Add(Me.Label29)
        Me.GroupBoxMonitor.Controls.Add(Me.Label28)
        Me.GroupBoxMonitor.Controls.Add(Me.LabelIndex6Text)
        Me.GroupBoxMonitor.Controls.Add(Me.LabelIndex8Text)
        Me.GroupBoxMonitor.Controls.Add(Me.LabelUitschakelvertraging)
        Me.GroupBoxMonitor.Controls.Add(Me.LabelInschakelvertraging)
        Me.GroupBoxMonitor.Controls.Add(Me.LabelIndex9Text)
        Me.GroupBoxMonitor.Controls.Add(Me.LabelBlokkeer)
        Me.GroupBoxMonitor.Controls.Add(Me.Label11)
        Me.GroupBoxMonitor.Controls.Add(Me.LabelIndex5Text1)
        Me.GroupBoxMonitor.Controls.Add(Me.LabelTemperatuur)
        Me.GroupBoxMonitor.Controls.Add(Me.LabelIUitEenheid)
        Me.GroupBoxMonitor.Controls.Add(Me.LabelIuit)
        Me.GroupBoxMonitor.Controls.Add(Me.LabelIndex4Text)
        Me.GroupBoxMonitor.Controls.Add(Me.LabelIndex2Text)
        Me.GroupBoxMonitor.Controls.Add(Me.Label6)
        Me.GroupBoxMonitor.Controls.Add(Me.LabelIin)
        Me.GroupBoxMonitor.Controls.Add(Me.Label4)
        Me.GroupBoxMonitor.Controls.Add(Me.LabelIndex3Text)
        Me.GroupBoxMonitor.Controls.Add(Me.LabelSpanningUIT)
        Me.GroupBoxMonitor.Controls.Add(Me.Label2)
        Me.GroupBoxMonitor.Controls.Add(Me.LabelIndex1Text)
        Me.GroupBoxMonitor.Controls.Add(Me.LabelSpanningIN)
        Me.GroupBoxMonitor.Enabled = False
        Me.GroupBoxMonitor.Location = New System.Drawing.Point(11, 36)
        Me.GroupBoxMonitor.Name = "GroupBoxMonitor"
        Me.GroupBoxMonitor.Size = New System.Drawing.Size(319, 278)
        Me.GroupBoxMonitor.TabIndex = 138
        Me.GroupBoxMonitor.TabStop = False
        Me.GroupBoxMonitor.Text = "Monitor"
        '
        'LabelIndex5Text4
        '
        Me.LabelIndex5Text4.AutoSize = True
        Me.LabelIndex5Text4.Location = New System.Drawing.Point(35, 130)
        Me.LabelIndex5Text4.Name = "LabelIndex5Text4"
        Me.LabelIndex5Text4.Size = New System.Drawing.Size(125, 13)
        Me.LabelIndex5Text4.TabIndex = 136
        Me.LabelIndex5Text4.Text = "CAN temperature sensor:"
        Me.LabelIndex5Text4.Visible = False
        '
        'LabelCelcius4
        '
        Me.LabelCelcius4.AutoSize = True
        Me.LabelCelcius4.Location = New System.Drawing.Point(265, 130)
        Me.LabelCelcius4.Name = "LabelCelcius4"
        Me.LabelCelcius4.Size = New System.Drawing.Size(18, 13)
        Me.LabelCelcius4.TabIndex = 135
        Me.LabelCelcius4.Text = "°C"
        Me.LabelCelcius4.Visible = False
        '
        'LabelTemperatuur4
        '
        Me.LabelTemperatuur4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelTemperatuur4.Location = New System.Drawing.Point(207, 128)
        Me.LabelTemperatuur4.Name = "LabelTemperatuur4"
        Me.LabelTemperatuur4.Size = New System.Drawing.Size(56, 16)
        Me.LabelTemperatuur4.TabIndex = 134
        Me.LabelTemperatuur4.Text = "-"
        Me.LabelTemperatuur4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.LabelTemperatuur4.Visible = False
        '
        'LabelIuitHover
        '
        Me.LabelIuitHover.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelIuitHover.Location = New System.Drawing.Point(115, 87)
        Me.LabelIuitHover.Name = "LabelIuitHover"
        Me.LabelIuitHover.Size = New System.Drawing.Size(90, 16)
        Me.LabelIuitHover.TabIndex = 133
        Me.LabelIuitHover.Text = "-"
        Me.LabelIuitHover.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.LabelIuitHover.Visible = False
        '
        'LabelIndex7
        '
        Me.LabelIndex7.AutoSize = True
        Me.LabelIndex7.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelIndex7.ForeColor = System.Drawing.Color.DodgerBlue
        Me.LabelIndex7.Location = New System.Drawing.Point(5, 213)
        Me.LabelIndex7.Name = "LabelIndex7"
        Me.LabelIndex7.Size = New System.Drawing.Size(11, 12)
        Me.LabelIndex7.TabIndex = 132
        Me.LabelIndex7.Text = "7"
        Me.LabelIndex7.Visible = False
        '
        'LabelIndex7Text
        '
        Me.LabelIndex7Text.AutoSize = True
        Me.LabelIndex7Text.Location = New System.Drawing.Point(35, 213)
        Me.LabelIndex7Text.Name = "LabelIndex7Text"
        Me.LabelIndex7Text.Size = New System.Drawing.Size(93, 13)
        Me.LabelIndex7Text.TabIndex = 131
        Me.LabelIndex7Text.Text = "Victon bms status:"
        Me.LabelIndex7Text.Visible = False
        '
        'LabelIndex5Text3
        '
        Me.LabelIndex5Text3.AutoSize = True
        Me.LabelIndex5Text3.Location = New System.Drawing.Point(35, 168)
        Me.LabelIndex5Text3.Name = "LabelIndex5Text3"
        Me.LabelIndex5Text3.Size = New System.Drawing.Size(106, 13)
        Me.LabelIndex5Text3.TabIndex = 130
        Me.LabelIndex5Text3.Text = "Temperature 3 (pcb):"
        Me.LabelIndex5Text3.Visible = False
        '
        'LabelIndex5Text2
        '
        Me.LabelIndex5Text2.AutoSize = True
        Me.LabelIndex5Text2.Location = New System.Drawing.Point(35, 149)
        Me.LabelIndex5Text2.Name = "LabelIndex5Text2"
        Me.LabelIndex5Text2.Size = New System.Drawing.Size(106, 13)
        Me.LabelIndex5Text2.TabIndex = 129
        Me.LabelIndex5Text2.Text = "Temperature 2 (pcb):"
        Me.LabelIndex5Text2.Visible = False
        '
        'LabelCelcius2
        '
        Me.LabelCelcius2.AutoSize = True
        Me.LabelCelcius2.Location = New System.Drawing.Point(265, 168)
        Me.LabelCelcius2.Name = "LabelCelcius2"
        Me.LabelCelcius2.Size = New System.Drawing.Size(18, 13)
        Me.LabelCelcius2.TabIndex = 128
        Me.LabelCelcius2.Text = "°C"
        Me.LabelCelcius2.Visible = False
        '
        'LabelCelcius1
        '
        Me.LabelCelcius1.AutoSize = True
        Me.LabelCelcius1.Location = New System.Drawing.Point(265, 149)
        Me.LabelCelcius1.Name = "LabelCelcius1"
        Me.LabelCelcius1.Size = New System.Drawing.Size(18, 13)
        Me.LabelCelcius1.TabIndex = 127
        Me.LabelCelcius1.Text = "°C"
        Me.LabelCelcius1.Visible = False
        '
        'LabelTemperatuur3
        '
        Me.LabelTemperatuur3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelTemperatuur3.Location = New System.Drawing.Point(207, 166)
        Me.LabelTemperatuur3.Name = "LabelTemperatuur3"
        Me.LabelTemperatuur3.Size = New System.Drawing.Size(56, 16)
        Me.LabelTemperatuur3.TabIndex = 126
        Me.LabelTemperatuur3.Text = "-"
        Me.LabelTemperatuur3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.LabelTemperatuur3.Visible = False
        '
        'LabelTemperatuur2
        '
        Me.LabelTemperatuur2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelTemperatuur2.Location = New System.Drawing.Point(207, 147)
        Me.LabelTemperatuur2.Name = "LabelTemperatuur2"
        Me.LabelTemperatuur2.Size = New System.Drawing.Size(56, 16)
        Me.LabelTemperatuur2.TabIndex = 125
        Me.LabelTemperatuur2.Text = "-"
        Me.LabelTemperatuur2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.LabelTemperatuur2.Visible = False
        '
        'LabelPin2BlockActive
        '
        Me.LabelPin2BlockActive.AutoSize = True
        Me.LabelPin2BlockActive.ForeColor = System.Drawing.Color.Red
        Me.LabelPin2BlockActive.Location = New System.Drawing.Point(205, 213)
        Me.LabelPin2BlockActive.Name = "LabelPin2BlockActive"
        Me.LabelPin2BlockActive.Size = New System.Drawing.Size(104, 13)
        Me.LabelPin2BlockActive.TabIndex = 124
        Me.LabelPin2BlockActive.Text = "Converter is blocked"
        Me.LabelPin2BlockActive.Visible = False
        '
        'LabelIndex4
        '
        Me.LabelIndex4.AutoSize = True
        Me.LabelIndex4.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelIndex4.ForeColor = System.Drawing.Color.DodgerBlue
        Me.LabelIndex4.Location = New System.Drawing.Point(5, 89)
        Me.LabelIndex4.Name = "LabelIndex4"
        Me.LabelIndex4.Size = New System.Drawing.Size(11, 12)
        Me.LabelIndex4.TabIndex = 119
        Me.LabelIndex4.Text = "4"
        '
        'LabelIndex2
        '
        Me.LabelIndex2.AutoSize = True
        Me.LabelIndex2.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelIndex2.ForeColor = System.Drawing.Color.DodgerBlue
        Me.LabelIndex2.Location = New System.Drawing.Point(5, 45)
        Me.LabelIndex2.Name = "LabelIndex2"
        Me.LabelIndex2.Size = New System.Drawing.Size(11, 12)
        Me.LabelIndex2.TabIndex = 118
        Me.LabelIndex2.Text = "2"
        Me.LabelIndex2.Visible = False
        '
        'LabelIndex9
        '
        Me.LabelIndex9.AutoSize = True
        Me.LabelIndex9.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelIndex9.ForeColor = System.Drawing.Color.DodgerBlue
        Me.LabelIndex9.Location = New System.Drawing.Point(5, 258)
        Me.LabelIndex9.Name = "LabelIndex9"
        Me.LabelIndex9.Size = New System.Drawing.Size(11, 12)
        Me.LabelIndex9.TabIndex = 117
        Me.LabelIndex9.Text = "9"
        '
        'LabelIndex8
        '
        Me.LabelIndex8.AutoSize = True
        Me.LabelIndex8.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelIndex8.ForeColor = System.Drawing.Color.DodgerBlue
        Me.LabelIndex8.Location = New System.Drawing.Point(5, 238)
        Me.LabelIndex8.Name = "LabelIndex8"
        Me.LabelIndex8.Size = New System.Drawing.Size(11, 12)
        Me.LabelIndex8.TabIndex = 116
        Me.LabelIndex8.Text = "8"
        '
        'LabelIndex6
        '
        Me.LabelIndex6.AutoSize = True
        Me.LabelIndex6.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelIndex6.ForeColor = System.Drawing.Color.DodgerBlue
        Me.LabelIndex6.Location = New System.Drawing.Point(5, 191)
        Me.LabelIndex6.Name = "LabelIndex6"
        Me.LabelIndex6.Size = New System.Drawing.Size(11, 12)
        Me.LabelIndex6.TabIndex = 115
        Me.LabelIndex6.Text = "6"
        '
        'LabelIndex5
        '
        Me.LabelIndex5.AutoSize = True
        Me.LabelIndex5.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelIndex5.ForeColor = System.Drawing.Color.DodgerBlue
        Me.LabelIndex5.Location = New System.Drawing.Point(5, 111)
        Me.LabelIndex5.Name = "LabelIndex5"
        Me.LabelIndex5.Size = New System.Drawing.Size(11, 12)
        Me.LabelIndex5.TabIndex = 114
        Me.LabelIndex5.Text = "5"
        '
        'LabelIndex3
        '
        Me.LabelIndex3.AutoSize = True
        Me.LabelIndex3.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelIndex3.ForeColor = System.Drawing.Color.DodgerBlue
        Me.LabelIndex3.Location = New System.Drawing.Point(5, 67)
        Me.LabelIndex3.Name = "LabelIndex3"
        Me.LabelIndex3.Size = New System.Drawing.Size(11, 12)
        Me.LabelIndex3.TabIndex = 113
        Me.LabelIndex3.Text = "3"
        '
        'LabelIndex1
        '
        Me.LabelIndex1.AutoSize = True
        Me.LabelIndex1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelIndex1.ForeColor = System.Drawing.Color.DodgerBlue
        Me.LabelIndex1.Location = New System.Drawing.Point(5, 23)
        Me.LabelIndex1.Name = "LabelIndex1"
        Me.LabelIndex1.Size = New System.Drawing.Size(11, 12)
        Me.LabelIndex1.TabIndex = 112
        Me.LabelIndex1.Text = "1"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(265, 258)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(23, 13)
        Me.Label30.TabIndex = 111
        Me.Label30.Text = "min"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(265, 238)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(23, 13)
        Me.Label29.TabIndex = 110
        Me.Label29.Text = "min"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(265, 191)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(24, 13)
        Me.Label28.TabIndex = 109
        Me.Label28.Text = "sec"
        '
        'LabelIndex6Text
        '
        Me.LabelIndex6Text.AutoSize = True
        Me.LabelIndex6Text.Location = New System.Drawing.Point(35, 191)
        Me.LabelIndex6Text.Name = "LabelIndex6Text"
        Me.LabelIndex6Text.Size = New System.Drawing.Size(85, 13)
        Me.LabelIndex6Text.TabIndex = 108
        Me.LabelIndex6Text.Text = "Switch on delay:"
        '
        'LabelIndex8Text
        '
        Me.LabelIndex8Text.AutoSize = True
        Me.LabelIndex8Text.Location = New System.Drawing.Point(35, 238)
        Me.LabelIndex8Text.Name = "LabelIndex8Text"
        Me.LabelIndex8Text.Size = New System.Drawing.Size(85, 13)
        Me.LabelIndex8Text.TabIndex = 107
        Me.LabelIndex8Text.Text = "Switch off delay:"
        '
        'LabelUitschakelvertraging
        '
        Me.LabelUitschakelvertraging.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelUitschakelvertraging.Location = New System.Drawing.Point(207, 236)
        Me.LabelUitschakelvertraging.Name = "LabelUitschakelvertraging"
        Me.LabelUitschakelvertraging.Size = New System.Drawing.Size(56, 16)
        Me.LabelUitschakelvertraging.TabIndex = 106
        Me.LabelUitschakelvertraging.Text = "-"
        Me.LabelUitschakelvertraging.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LabelInschakelvertraging
        '
        Me.LabelInschakelvertraging.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelInschakelvertraging.Location = New System.Drawing.Point(207, 189)
        Me.LabelInschakelvertraging.Name = "LabelInschakelvertraging"
        Me.LabelInschakelvertraging.Size = New System.Drawing.Size(56, 16)
        Me.LabelInschakelvertraging.TabIndex = 105
        Me.LabelInschakelvertraging.Text = "-"
        Me.LabelInschakelvertraging.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LabelIndex9Text
        '
        Me.LabelIndex9Text.AutoSize = True
        Me.LabelIndex9Text.Location = New System.Drawing.Point(35, 258)
        Me.LabelIndex9Text.Name = "LabelIndex9Text"
        Me.LabelIndex9Text.Size = New System.Drawing.Size(79, 13)
        Me.LabelIndex9Text.TabIndex = 104
        Me.LabelIndex9Text.Text = "Blocking delay:"
        '
        'LabelBlokkeer
        '
        Me.LabelBlokkeer.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelBlokkeer.Location = New System.Drawing.Point(207, 256)
        Me.LabelBlokkeer.Name = "LabelBlokkeer"
        Me.LabelBlokkeer.Size = New System.Drawing.Size(56, 16)
        Me.LabelBlokkeer.TabIndex = 103
        Me.LabelBlokkeer.Text = "-"
        Me.LabelBlokkeer.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(265, 111)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(18, 13)
        Me.Label11.TabIndex = 102
        Me.Label11.Text = "°C"
        '
        'LabelIndex5Text1
        '
        Me.LabelIndex5Text1.AutoSize = True
        Me.LabelIndex5Text1.Location = New System.Drawing.Point(35, 111)
        Me.LabelIndex5Text1.Name = "LabelIndex5Text1"
        Me.LabelIndex5Text1.Size = New System.Drawing.Size(70, 13)
        Me.LabelIndex5Text1.TabIndex = 101
        Me.LabelIndex5Text1.Text = "Temperature:"
        '
        'LabelTemperatuur
        '
        Me.LabelTemperatuur.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelTemperatuur.Location = New System.Drawing.Point(207, 109)
        Me.LabelTemperatuur.Name = "LabelTemperatuur"
        Me.LabelTemperatuur.Size = New System.Drawing.Size(56, 16)
        Me.LabelTemperatuur.TabIndex = 100
        Me.LabelTemperatuur.Text = "-"
        Me.LabelTemperatuur.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LabelIUitEenheid
        '
        Me.LabelIUitEenheid.AutoSize = True
        Me.LabelIUitEenheid.Location = New System.Drawing.Point(265, 89)
        Me.LabelIUitEenheid.Name = "LabelIUitEenheid"
        Me.LabelIUitEenheid.Size = New System.Drawing.Size(14, 13)
        Me.LabelIUitEenheid.TabIndex = 99
        Me.LabelIUitEenheid.Text = "A"
        '
        'LabelIuit
        '
        Me.LabelIuit.BackColor = System.Drawing.SystemColors.Control
        Me.LabelIuit.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelIuit.Location = New System.Drawing.Point(207, 87)
        Me.LabelIuit.Name = "LabelIuit"
        Me.LabelIuit.Size = New System.Drawing.Size(56, 16)
        Me.LabelIuit.TabIndex = 98
        Me.LabelIuit.Text = "-"
        Me.LabelIuit.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LabelIndex4Text
        '
        Me.LabelIndex4Text.AutoSize = True
        Me.LabelIndex4Text.Location = New System.Drawing.Point(35, 89)
        Me.LabelIndex4Text.Name = "LabelIndex4Text"
        Me.LabelIndex4Text.Size = New System.Drawing.Size(78, 13)
        Me.LabelIndex4Text.TabIndex = 97
        Me.LabelIndex4Text.Text = "Output current:"
        '
        'LabelIndex2Text
        '
        Me.LabelIndex2Text.AutoSize = True
        Me.LabelIndex2Text.Location = New System.Drawing.Point(35, 45)
        Me.LabelIndex2Text.Name = "LabelIndex2Text"
        Me.LabelIndex2Text.Size = New System.Drawing.Size(70, 13)
        Me.LabelIndex2Text.TabIndex = 96
        Me.LabelIndex2Text.Text = "Input current:"
        Me.LabelIndex2Text.Visible = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(265, 45)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(14, 13)
        Me.Label6.TabIndex = 95
        Me.Label6.Text = "A"
        Me.Label6.Visible = False
        '
        'LabelIin
        '
        Me.LabelIin.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelIin.Location = New System.Drawing.Point(207, 43)
        Me.LabelIin.Name = "LabelIin"
        Me.LabelIin.Size = New System.Drawing.Size(56, 16)
        Me.LabelIin.TabIndex = 94
        Me.LabelIin.Text = "-"
        Me.LabelIin.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.LabelIin.Visible = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(265, 67)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(14, 13)
        Me.Label4.TabIndex = 93
        Me.Label4.Text = "V"
        '
        'LabelIndex3Text
        '
        Me.LabelIndex3Text.AutoSize = True
        Me.LabelIndex3Text.Location = New System.Drawing.Point(35, 67)
        Me.LabelIndex3Text.Name = "LabelIndex3Text"
        Me.LabelIndex3Text.Size = New System.Drawing.Size(80, 13)
        Me.LabelIndex3Text.TabIndex = 92
        Me.LabelIndex3Text.Text = "Output voltage:"
        '
        'LabelSpanningUIT
        '
        Me.LabelSpanningUIT.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelSpanningUIT.Location = New System.Drawing.Point(207, 65)
        Me.LabelSpanningUIT.Name = "LabelSpanningUIT"
        Me.LabelSpanningUIT.Size = New System.Drawing.Size(56, 16)
        Me.LabelSpanningUIT.TabIndex = 91
        Me.LabelSpanningUIT.Text = "-"
        Me.LabelSpanningUIT.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(265, 23)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(14, 13)
        Me.Label2.TabIndex = 90
        Me.Label2.Text = "V"
        '
        'LabelIndex1Text
        '
        Me.LabelIndex1Text.AutoSize = True
        Me.LabelIndex1Text.Location = New System.Drawing.Point(35, 23)
        Me.LabelIndex1Text.Name = "LabelIndex1Text"
        Me.LabelIndex1Text.Size = New System.Drawing.Size(72, 13)
        Me.LabelIndex1Text.TabIndex = 89
        Me.LabelIndex1Text.Text = "Input voltage:"
        '
        'LabelRx
        '
        Me.LabelRx.Location = New System.Drawing.Point(23, 617)
        Me.LabelRx.Name = "LabelRx"
        Me.LabelRx.Size = New System.Drawing.Size(4, 4)
        Me.LabelRx.TabIndex = 137
        '
        'TextBoxVoutSet
        '
        Me.TextBoxVoutSet.Location = New System.Drawing.Point(233, 36)
        Me.TextBoxVoutSet.MaxLength = 4
        Me.TextBoxVoutSet.Name = "TextBoxVoutSet"
        Me.TextBoxVoutSet.Size = New System.Drawing.Size(51, 20)
        Me.TextBoxVoutSet.TabIndex = 79
        Me.TextBoxVoutSet.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LabelIndex20Text
        '
        Me.LabelIndex20Text.AutoSize = True
        Me.LabelIndex20Text.Location = New System.Drawing.Point(32, 40)
        Me.LabelIndex20Text.Name = "LabelIndex20Text"
        Me.LabelIndex20Text.Size = New System.Drawing.Size(80, 13)
        Me.LabelIndex20Text.TabIndex = 84
        Me.LabelIndex20Text.Text = "Output voltage:"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(286, 40)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(38, 13)
        Me.Label12.TabIndex = 87
        Me.Label12.Text = "V (out)"
        '
        'TextBoxMaxTemp
        '
        Me.TextBoxMaxTemp.Location = New System.Drawing.Point(233, 143)
        Me.TextBoxMaxTemp.MaxLength = 4
        Me.TextBoxMaxTemp.Name = "TextBoxMaxTemp"
        Me.TextBoxMaxTemp.Size = New System.Drawing.Size(51, 20)
        Me.TextBoxMaxTemp.TabIndex = 81
        Me.TextBoxMaxTemp.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(286, 147)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(45, 13)
        Me.Label13.TabIndex = 88
        Me.Label13.Text = "°C (pcb)"
        '
        'LabelIndex23Text
        '
        Me.LabelIndex23Text.AutoSize = True
        Me.LabelIndex23Text.Location = New System.Drawing.Point(32, 147)
        Me.LabelIndex23Text.Name = "LabelIndex23Text"
        Me.LabelIndex23Text.Size = New System.Drawing.Size(113, 13)
        Me.LabelIndex23Text.TabIndex = 89
        Me.LabelIndex23Text.Text = "Maximum temperature:"
        '
        'TextBoxMaxStroom
        '
        Me.TextBoxMaxStroom.Location = New System.Drawing.Point(233, 84)
        Me.TextBoxMaxStroom.MaxLength = 4
        Me.TextBoxMaxStroom.Name = "TextBoxMaxStroom"
        Me.TextBoxMaxStroom.Size = New System.Drawing.Size(51, 20)
        Me.TextBoxMaxStroom.TabIndex = 80
        Me.TextBoxMaxStroom.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(286, 88)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(38, 13)
        Me.Label15.TabIndex = 90
        Me.Label15.Text = "A (out)"
        '
        'LabelIndex22Text
        '
        Me.LabelIndex22Text.AutoSize = True
        Me.LabelIndex22Text.Location = New System.Drawing.Point(32, 88)
        Me.LabelIndex22Text.Name = "LabelIndex22Text"
        Me.LabelIndex22Text.Size = New System.Drawing.Size(123, 13)
        Me.LabelIndex22Text.TabIndex = 91
        Me.LabelIndex22Text.Text = "Maximum output current:"
        '
        'TextBoxOnderspanning
        '
        Me.TextBoxOnderspanning.Location = New System.Drawing.Point(233, 173)
        Me.TextBoxOnderspanning.MaxLength = 4
        Me.TextBoxOnderspanning.Name = "TextBoxOnderspanning"
        Me.TextBoxOnderspanning.Size = New System.Drawing.Size(51, 20)
        Me.TextBoxOnderspanning.TabIndex = 82
        Me.TextBoxOnderspanning.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(286, 177)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(31, 13)
        Me.Label17.TabIndex = 92
        Me.Label17.Text = "V (in)"
        '
        'LabelIndex24Text
        '
        Me.LabelIndex24Text.AutoSize = True
        Me.LabelIndex24Text.Location = New System.Drawing.Point(32, 177)
        Me.LabelIndex24Text.Name = "LabelIndex24Text"
        Me.LabelIndex24Text.Size = New System.Drawing.Size(120, 13)
        Me.LabelIndex24Text.TabIndex = 93
        Me.LabelIndex24Text.Text = "Undervoltage threshold:"
        '
        'TextBoxHyst
        '
        Me.TextBoxHyst.Location = New System.Drawing.Point(233, 197)
        Me.TextBoxHyst.MaxLength = 4
        Me.TextBoxHyst.Name = "TextBoxHyst"
        Me.TextBoxHyst.Size = New System.Drawing.Size(51, 20)
        Me.TextBoxHyst.TabIndex = 83
        Me.TextBoxHyst.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(286, 201)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(14, 13)
        Me.Label19.TabIndex = 94
        Me.Label19.Text = "V"
        '
        'LabelIndex25Text
        '
        Me.LabelIndex25Text.AutoSize = True
        Me.LabelIndex25Text.Location = New System.Drawing.Point(32, 201)
        Me.LabelIndex25Text.Name = "LabelIndex25Text"
        Me.LabelIndex25Text.Size = New System.Drawing.Size(123, 13)
        Me.LabelIndex25Text.TabIndex = 95
        Me.LabelIndex25Text.Text = "Undervoltage hysteresis:"
        '
        'TextBoxLEDGroen
        '
        Me.TextBoxLEDGroen.Location = New System.Drawing.Point(233, 249)
        Me.TextBoxLEDGroen.MaxLength = 4
        Me.TextBoxLEDGroen.Name = "TextBoxLEDGroen"
        Me.TextBoxLEDGroen.Size = New System.Drawing.Size(51, 20)
        Me.TextBoxLEDGroen.TabIndex = 85
        Me.TextBoxLEDGroen.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxLEDGeel
        '
        Me.TextBoxLEDGeel.Location = New System.Drawing.Point(233, 270)
        Me.TextBoxLEDGeel.MaxLength = 4
        Me.TextBoxLEDGeel.Name = "TextBoxLEDGeel"
        Me.TextBoxLEDGeel.Size = New System.Drawing.Size(51, 20)
        Me.TextBoxLEDGeel.TabIndex = 86
        Me.TextBoxLEDGeel.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(286, 253)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(38, 13)
        Me.Label22.TabIndex = 96
        Me.Label22.Text = "V (out)"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(286, 274)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(38, 13)
        Me.Label23.TabIndex = 97
        Me.Label23.Text = "V (out)"
        '
        'LabelGeel
        '
        Me.LabelGeel.BackColor = System.Drawing.SystemColors.Control
        Me.LabelGeel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelGeel.Enabled = False
        Me.LabelGeel.Location = New System.Drawing.Point(152, 265)
        Me.LabelGeel.Name = "LabelGeel"
        Me.LabelGeel.Size = New System.Drawing.Size(10, 10)
        Me.LabelGeel.TabIndex = 98
        Me.LabelGeel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelGroen
        '
        Me.LabelGroen.BackColor = System.Drawing.SystemColors.Control
        Me.LabelGroen.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelGroen.Enabled = False
        Me.LabelGroen.Location = New System.Drawing.Point(152, 250)
        Me.LabelGroen.Name = "LabelGroen"
        Me.LabelGroen.Size = New System.Drawing.Size(10, 10)
        Me.LabelGroen.TabIndex = 99
        Me.LabelGroen.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelRood
        '
        Me.LabelRood.BackColor = System.Drawing.SystemColors.Control
        Me.LabelRood.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelRood.Enabled = False
        Me.LabelRood.ForeColor = System.Drawing.Color.Black
        Me.LabelRood.Location = New System.Drawing.Point(152, 280)
        Me.LabelRood.Name = "LabelRood"
        Me.LabelRood.Size = New System.Drawing.Size(10, 10)
        Me.LabelRood.TabIndex = 100
        Me.LabelRood.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBoxMaxInStroom
        '
        Me.TextBoxMaxInStroom.Location = New System.Drawing.Point(233, 60)
        Me.TextBoxMaxInStroom.MaxLength = 4
        Me.TextBoxMaxInStroom.Name = "TextBoxMaxInStroom"
        Me.TextBoxMaxInStroom.Size = New System.Drawing.Size(51, 20)
        Me.TextBoxMaxInStroom.TabIndex = 103
        Me.TextBoxMaxInStroom.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(286, 64)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(31, 13)
        Me.Label21.TabIndex = 104
        Me.Label21.Text = "A (in)"
        '
        'LabelIndex21Text
        '
        Me.LabelIndex21Text.AutoSize = True
        Me.LabelIndex21Text.Location = New System.Drawing.Point(32, 64)
        Me.LabelIndex21Text.Name = "LabelIndex21Text"
        Me.LabelIndex21Text.Size = New System.Drawing.Size(116, 13)
        Me.LabelIndex21Text.TabIndex = 105
        Me.LabelIndex21Text.Text = "Maximum input current:"
        '
        'TextBoxPowerSaveTime
        '
        Me.TextBoxPowerSaveTime.Location = New System.Drawing.Point(233, 221)
        Me.TextBoxPowerSaveTime.MaxLength = 4
        Me.TextBoxPowerSaveTime.Name = "TextBoxPowerSaveTime"
        Me.TextBoxPowerSaveTime.Size = New System.Drawing.Size(51, 20)
        Me.TextBoxPowerSaveTime.TabIndex = 106
        Me.TextBoxPowerSaveTime.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LabelIndex26Text
        '
        Me.LabelIndex26Text.AutoSize = True
        Me.LabelIndex26Text.Location = New System.Drawing.Point(32, 225)
        Me.LabelIndex26Text.Name = "LabelIndex26Text"
        Me.LabelIndex26Text.Size = New System.Drawing.Size(116, 13)
        Me.LabelIndex26Text.TabIndex = 107
        Me.LabelIndex26Text.Text = "Powersave mode after:"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(286, 225)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(28, 13)
        Me.Label38.TabIndex = 108
        Me.Label38.Text = "hour"
        '
        'LabelIndex20
        '
        Me.LabelIndex20.AutoSize = True
        Me.LabelIndex20.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelIndex20.ForeColor = System.Drawing.Color.DodgerBlue
        Me.LabelIndex20.Location = New System.Drawing.Point(6, 39)
        Me.LabelIndex20.Name = "LabelIndex20"
        Me.LabelIndex20.Size = New System.Drawing.Size(17, 12)
        Me.LabelIndex20.TabIndex = 109
        Me.LabelIndex20.Text = "20"
        '
        'LabelIndex21
        '
        Me.LabelIndex21.AutoSize = True
        Me.LabelIndex21.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelIndex21.ForeColor = System.Drawing.Color.DodgerBlue
        Me.LabelIndex21.Location = New System.Drawing.Point(6, 64)
        Me.LabelIndex21.Name = "LabelIndex21"
        Me.LabelIndex21.Size = New System.Drawing.Size(17, 12)
        Me.LabelIndex21.TabIndex = 110
        Me.LabelIndex21.Text = "21"
        '
        'LabelIndex22
        '
        Me.LabelIndex22.AutoSize = True
        Me.LabelIndex22.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelIndex22.ForeColor = System.Drawing.Color.DodgerBlue
        Me.LabelIndex22.Location = New System.Drawing.Point(6, 88)
        Me.LabelIndex22.Name = "LabelIndex22"
        Me.LabelIndex22.Size = New System.Drawing.Size(17, 12)
        Me.LabelIndex22.TabIndex = 111
        Me.LabelIndex22.Text = "22"
        '
        'LabelIndex23
        '
        Me.LabelIndex23.AutoSize = True
        Me.LabelIndex23.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelIndex23.ForeColor = System.Drawing.Color.DodgerBlue
        Me.LabelIndex23.Location = New System.Drawing.Point(6, 147)
        Me.LabelIndex23.Name = "LabelIndex23"
        Me.LabelIndex23.Size = New System.Drawing.Size(17, 12)
        Me.LabelIndex23.TabIndex = 112
        Me.LabelIndex23.Text = "23"
        '
        'LabelIndex24
        '
        Me.LabelIndex24.AutoSize = True
        Me.LabelIndex24.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelIndex24.ForeColor = System.Drawing.Color.DodgerBlue
        Me.LabelIndex24.Location = New System.Drawing.Point(6, 177)
        Me.LabelIndex24.Name = "LabelIndex24"
        Me.LabelIndex24.Size = New System.Drawing.Size(17, 12)
        Me.LabelIndex24.TabIndex = 113
        Me.LabelIndex24.Text = "24"
        '
        'LabelIndex25
        '
        Me.LabelIndex25.AutoSize = True
        Me.LabelIndex25.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelIndex25.ForeColor = System.Drawing.Color.DodgerBlue
        Me.LabelIndex25.Location = New System.Drawing.Point(6, 201)
        Me.LabelIndex25.Name = "LabelIndex25"
        Me.LabelIndex25.Size = New System.Drawing.Size(17, 12)
        Me.LabelIndex25.TabIndex = 114
        Me.LabelIndex25.Text = "25"
        '
        'LabelIndex27
        '
        Me.LabelIndex27.AutoSize = True
        Me.LabelIndex27.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelIndex27.ForeColor = System.Drawing.Color.DodgerBlue
        Me.LabelIndex27.Location = New System.Drawing.Point(6, 248)
        Me.LabelIndex27.Name = "LabelIndex27"
        Me.LabelIndex27.Size = New System.Drawing.Size(17, 12)
        Me.LabelIndex27.TabIndex = 115
        Me.LabelIndex27.Text = "27"
        '
        'LabelIndex29
        '
        Me.LabelIndex29.AutoSize = True
        Me.LabelIndex29.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelIndex29.ForeColor = System.Drawing.Color.DodgerBlue
        Me.LabelIndex29.Location = New System.Drawing.Point(6, 342)
        Me.LabelIndex29.Name = "LabelIndex29"
        Me.LabelIndex29.Size = New System.Drawing.Size(17, 12)
        Me.LabelIndex29.TabIndex = 116
        Me.LabelIndex29.Text = "29"
        '
        'LabelIndex26
        '
        Me.LabelIndex26.AutoSize = True
        Me.LabelIndex26.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelIndex26.ForeColor = System.Drawing.Color.DodgerBlue
        Me.LabelIndex26.Location = New System.Drawing.Point(6, 225)
        Me.LabelIndex26.Name = "LabelIndex26"
        Me.LabelIndex26.Size = New System.Drawing.Size(17, 12)
        Me.LabelIndex26.TabIndex = 117
        Me.LabelIndex26.Text = "26"
        '
        'CheckBoxVictronBMS
        '
        Me.CheckBoxVictronBMS.AutoSize = True
        Me.CheckBoxVictronBMS.Location = New System.Drawing.Point(35, 340)
        Me.CheckBoxVictronBMS.Name = "CheckBoxVictronBMS"
        Me.CheckBoxVictronBMS.Size = New System.Drawing.Size(163, 17)
        Me.CheckBoxVictronBMS.TabIndex = 123
        Me.CheckBoxVictronBMS.Text = "Victron bms lithium protection"
        Me.CheckBoxVictronBMS.UseVisualStyleBackColor = True
        '
        'LabelCurrentthrEenheid
        '
        Me.LabelCurrentthrEenheid.AutoSize = True
        Me.LabelCurrentthrEenheid.Location = New System.Drawing.Point(287, 319)
        Me.LabelCurrentthrEenheid.Name = "LabelCurrentthrEenheid"
        Me.LabelCurrentthrEenheid.Size = New System.Drawing.Size(38, 13)
        Me.LabelCurrentthrEenheid.TabIndex = 125
        Me.LabelCurrentthrEenheid.Text = "A (out)"
        Me.LabelCurrentthrEenheid.Visible = False
        '
        'LabelIndex28Text
        '
        Me.LabelIndex28Text.AutoSize = True
        Me.LabelIndex28Text.Location = New System.Drawing.Point(32, 319)
        Me.LabelIndex28Text.Name = "LabelIndex28Text"
        Me.LabelIndex28Text.Size = New System.Drawing.Size(90, 13)
        Me.LabelIndex28Text.TabIndex = 126
        Me.LabelIndex28Text.Text = "Current threshold:"
        Me.LabelIndex28Text.Visible = False
        '
        'TextBoxCurrentthr
        '
        Me.TextBoxCurrentthr.Location = New System.Drawing.Point(233, 315)
        Me.TextBoxCurrentthr.MaxLength = 4
        Me.TextBoxCurrentthr.Name = "TextBoxCurrentthr"
        Me.TextBoxCurrentthr.Size = New System.Drawing.Size(51, 20)
        Me.TextBoxCurrentthr.TabIndex = 127
        Me.TextBoxCurrentthr.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBoxCurrentthr.Visible = False
        '
        'RadioButtonAANUITInput
        '
        Me.RadioButtonAANUITInput.AutoSize = True
        Me.RadioButtonAANUITInput.Location = New System.Drawing.Point(394, 33)
        Me.RadioButtonAANUITInput.Name = "RadioButtonAANUITInput"
        Me.RadioButtonAANUITInput.Size = New System.Drawing.Size(211, 17)
        Me.RadioButtonAANUITInput.TabIndex = 128
        Me.RadioButtonAANUITInput.TabStop = True
        Me.RadioButtonAANUITInput.Text = "Converter on/off with pin 1 (purple wire)"
        Me.RadioButtonAANUITInput.UseVisualStyleBackColor = True
        '
        'RadioButtonAANUITTril
        '
        Me.RadioButtonAANUITTril.AutoSize = True
        Me.RadioButtonAANUITTril.Location = New System.Drawing.Point(394, 49)
        Me.RadioButtonAANUITTril.Name = "RadioButtonAANUITTril"
        Me.RadioButtonAANUITTril.Size = New System.Drawing.Size(202, 17)
        Me.RadioButtonAANUITTril.TabIndex = 129
        Me.RadioButtonAANUITTril.TabStop = True
        Me.RadioButtonAANUITTril.Text = "Converter on/off with vibration sensor"
        Me.RadioButtonAANUITTril.UseVisualStyleBackColor = True
        '
        'TextBoxTrilSens
        '
        Me.TextBoxTrilSens.Location = New System.Drawing.Point(679, 84)
        Me.TextBoxTrilSens.MaxLength = 4
        Me.TextBoxTrilSens.Name = "TextBoxTrilSens"
        Me.TextBoxTrilSens.Size = New System.Drawing.Size(51, 20)
        Me.TextBoxTrilSens.TabIndex = 130
        Me.TextBoxTrilSens.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LabelIndex51Text
        '
        Me.LabelIndex51Text.AutoSize = True
        Me.LabelIndex51Text.Location = New System.Drawing.Point(412, 88)
        Me.LabelIndex51Text.Name = "LabelIndex51Text"
        Me.LabelIndex51Text.Size = New System.Drawing.Size(91, 13)
        Me.LabelIndex51Text.TabIndex = 134
        Me.LabelIndex51Text.Text = "Sensor sensitivity:"
        '
        'TextBoxTrilInschakelvertraging
        '
        Me.TextBoxTrilInschakelvertraging.Location = New System.Drawing.Point(679, 132)
        Me.TextBoxTrilInschakelvertraging.MaxLength = 4
        Me.TextBoxTrilInschakelvertraging.Name = "TextBoxTrilInschakelvertraging"
        Me.TextBoxTrilInschakelvertraging.Size = New System.Drawing.Size(51, 20)
        Me.TextBoxTrilInschakelvertraging.TabIndex = 131
        Me.TextBoxTrilInschakelvertraging.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LabelIndex53Text
        '
        Me.LabelIndex53Text.AutoSize = True
        Me.LabelIndex53Text.Location = New System.Drawing.Point(412, 136)
        Me.LabelIndex53Text.Name = "LabelIndex53Text"
        Me.LabelIndex53Text.Size = New System.Drawing.Size(85, 13)
        Me.LabelIndex53Text.TabIndex = 135
        Me.LabelIndex53Text.Text = "Switch on delay:"
        '
        'LabelIndex54Text
        '
        Me.LabelIndex54Text.AutoSize = True
        Me.LabelIndex54Text.Location = New System.Drawing.Point(412, 160)
        Me.LabelIndex54Text.Name = "LabelIndex54Text"
        Me.LabelIndex54Text.Size = New System.Drawing.Size(85, 13)
        Me.LabelIndex54Text.TabIndex = 136
        Me.LabelIndex54Text.Text = "Switch off delay:"
        '
        'TextBoxTrilUitschakelvertraging
        '
        Me.TextBoxTrilUitschakelvertraging.Location = New System.Drawing.Point(679, 156)
        Me.TextBoxTrilUitschakelvertraging.MaxLength = 4
        Me.TextBoxTrilUitschakelvertraging.Name = "TextBoxTrilUitschakelvertraging"
        Me.TextBoxTrilUitschakelvertraging.Size = New System.Drawing.Size(51, 20)
        Me.TextBoxTrilUitschakelvertraging.TabIndex = 132
        Me.TextBoxTrilUitschakelvertraging.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LabelTrileenheid1
        '
        Me.LabelTrileenheid1.AutoSize = True
        Me.LabelTrileenheid1.Location = New System.Drawing.Point(732, 88)
        Me.LabelTrileenheid1.Name = "LabelTrileenheid1"
        Me.LabelTrileenheid1.Size = New System.Drawing.Size(31, 13)
        Me.LabelTrileenheid1.TabIndex = 137
        Me.LabelTrileenheid1.Text = "(1..5)"
        '
        'LabelTrileenheid2
        '
        Me.LabelTrileenheid2.AutoSize = True
        Me.LabelTrileenheid2.Location = New System.Drawing.Point(732, 136)
        Me.LabelTrileenheid2.Name = "LabelTrileenheid2"
        Me.LabelTrileenheid2.Size = New System.Drawing.Size(24, 13)
        Me.LabelTrileenheid2.TabIndex = 138
        Me.LabelTrileenheid2.Text = "sec"
        '
        'LabelTrileenheid3
        '
        Me.LabelTrileenheid3.AutoSize = True
        Me.LabelTrileenheid3.Location = New System.Drawing.Point(732, 160)
        Me.LabelTrileenheid3.Name = "LabelTrileenheid3"
        Me.LabelTrileenheid3.Size = New System.Drawing.Size(23, 13)
        Me.LabelTrileenheid3.TabIndex = 139
        Me.LabelTrileenheid3.Text = "min"
        '
        'TextBoxTrilBlokkeertijd
        '
        Me.TextBoxTrilBlokkeertijd.Location = New System.Drawing.Point(679, 180)
        Me.TextBoxTrilBlokkeertijd.MaxLength = 4
        Me.TextBoxTrilBlokkeertijd.Name = "TextBoxTrilBlokkeertijd"
        Me.TextBoxTrilBlokkeertijd.Size = New System.Drawing.Size(51, 20)
        Me.TextBoxTrilBlokkeertijd.TabIndex = 133
        Me.TextBoxTrilBlokkeertijd.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LabelIndex55Text
        '
        Me.LabelIndex55Text.AutoSize = True
        Me.LabelIndex55Text.Location = New System.Drawing.Point(412, 184)
        Me.LabelIndex55Text.Name = "LabelIndex55Text"
        Me.LabelIndex55Text.Size = New System.Drawing.Size(121, 13)
        Me.LabelIndex55Text.TabIndex = 140
        Me.LabelIndex55Text.Text = "Blocking time after error:"
        '
        'LabelTrileenheid4
        '
        Me.LabelTrileenheid4.AutoSize = True
        Me.LabelTrileenheid4.Location = New System.Drawing.Point(732, 184)
        Me.LabelTrileenheid4.Name = "LabelTrileenheid4"
        Me.LabelTrileenheid4.Size = New System.Drawing.Size(23, 13)
        Me.LabelTrileenheid4.TabIndex = 141
        Me.LabelTrileenheid4.Text = "min"
        '
        'LabelIndex50
        '
        Me.LabelIndex50.AutoSize = True
        Me.LabelIndex50.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelIndex50.ForeColor = System.Drawing.Color.DodgerBlue
        Me.LabelIndex50.Location = New System.Drawing.Point(365, 43)
        Me.LabelIndex50.Name = "LabelIndex50"
        Me.LabelIndex50.Size = New System.Drawing.Size(17, 12)
        Me.LabelIndex50.TabIndex = 142
        Me.LabelIndex50.Text = "50"
        '
        'LabelIndex51
        '
        Me.LabelIndex51.AutoSize = True
        Me.LabelIndex51.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelIndex51.ForeColor = System.Drawing.Color.DodgerBlue
        Me.LabelIndex51.Location = New System.Drawing.Point(365, 88)
        Me.LabelIndex51.Name = "LabelIndex51"
        Me.LabelIndex51.Size = New System.Drawing.Size(17, 12)
        Me.LabelIndex51.TabIndex = 143
        Me.LabelIndex51.Text = "51"
        '
        'LabelIndex52
        '
        Me.LabelIndex52.AutoSize = True
        Me.LabelIndex52.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelIndex52.ForeColor = System.Drawing.Color.DodgerBlue
        Me.LabelIndex52.Location = New System.Drawing.Point(365, 112)
        Me.LabelIndex52.Name = "LabelIndex52"
        Me.LabelIndex52.Size = New System.Drawing.Size(17, 12)
        Me.LabelIndex52.TabIndex = 144
        Me.LabelIndex52.Text = "52"
        '
        'LabelIndex53
        '
        Me.LabelIndex53.AutoSize = True
        Me.LabelIndex53.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelIndex53.ForeColor = System.Drawing.Color.DodgerBlue
        Me.LabelIndex53.Location = New System.Drawing.Point(365, 136)
        Me.LabelIndex53.Name = "LabelIndex53"
        Me.LabelIndex53.Size = New System.Drawing.Size(17, 12)
        Me.LabelIndex53.TabIndex = 145
        Me.LabelIndex53.Text = "53"
        '
        'LabelIndex54
        '
        Me.LabelIndex54.AutoSize = True
        Me.LabelIndex54.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelIndex54.ForeColor = System.Drawing.Color.DodgerBlue
        Me.LabelIndex54.Location = New System.Drawing.Point(365, 160)
        Me.LabelIndex54.Name = "LabelIndex54"
        Me.LabelIndex54.Size = New System.Drawing.Size(17, 12)
        Me.LabelIndex54.TabIndex = 146
        Me.LabelIndex54.Text = "54"
        '
        'CheckBoxPin1
        '
        Me.CheckBoxPin1.AutoSize = True
        Me.CheckBoxPin1.Location = New System.Drawing.Point(394, 262)
        Me.CheckBoxPin1.Name = "CheckBoxPin1"
        Me.CheckBoxPin1.Size = New System.Drawing.Size(161, 17)
        Me.CheckBoxPin1.TabIndex = 147
        Me.CheckBoxPin1.Text = "Pin 1 = output 1 (purple wire)"
        Me.CheckBoxPin1.UseVisualStyleBackColor = True
        '
        'TextBoxPin1Uitschakelvertraging
        '
        Me.TextBoxPin1Uitschakelvertraging.Location = New System.Drawing.Point(679, 290)
        Me.TextBoxPin1Uitschakelvertraging.MaxLength = 4
        Me.TextBoxPin1Uitschakelvertraging.Name = "TextBoxPin1Uitschakelvertraging"
        Me.TextBoxPin1Uitschakelvertraging.Size = New System.Drawing.Size(51, 20)
        Me.TextBoxPin1Uitschakelvertraging.TabIndex = 148
        Me.TextBoxPin1Uitschakelvertraging.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LabelIndex61Text
        '
        Me.LabelIndex61Text.AutoSize = True
        Me.LabelIndex61Text.Location = New System.Drawing.Point(412, 294)
        Me.LabelIndex61Text.Name = "LabelIndex61Text"
        Me.LabelIndex61Text.Size = New System.Drawing.Size(85, 13)
        Me.LabelIndex61Text.TabIndex = 149
        Me.LabelIndex61Text.Text = "Switch off delay:"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(732, 294)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(28, 13)
        Me.Label39.TabIndex = 150
        Me.Label39.Text = "hour"
        '
        'LabelIndex55
        '
        Me.LabelIndex55.AutoSize = True
        Me.LabelIndex55.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelIndex55.ForeColor = System.Drawing.Color.DodgerBlue
        Me.LabelIndex55.Location = New System.Drawing.Point(365, 184)
        Me.LabelIndex55.Name = "LabelIndex55"
        Me.LabelIndex55.Size = New System.Drawing.Size(17, 12)
        Me.LabelIndex55.TabIndex = 153
        Me.LabelIndex55.Text = "55"
        '
        'LabelIndex60
        '
        Me.LabelIndex60.AutoSize = True
        Me.LabelIndex60.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelIndex60.ForeColor = System.Drawing.Color.DodgerBlue
        Me.LabelIndex60.Location = New System.Drawing.Point(365, 264)
        Me.LabelIndex60.Name = "LabelIndex60"
        Me.LabelIndex60.Size = New System.Drawing.Size(17, 12)
        Me.LabelIndex60.TabIndex = 154
        Me.LabelIndex60.Text = "60"
        '
        'CheckBoxPin2
        '
        Me.CheckBoxPin2.AutoSize = True
        Me.CheckBoxPin2.Location = New System.Drawing.Point(394, 326)
        Me.CheckBoxPin2.Name = "CheckBoxPin2"
        Me.CheckBoxPin2.Size = New System.Drawing.Size(159, 17)
        Me.CheckBoxPin2.TabIndex = 155
        Me.CheckBoxPin2.Text = "Pin 2 = output 2 (green wire)"
        Me.CheckBoxPin2.UseVisualStyleBackColor = True
        '
        'TextBoxPin2Inschakeldrempel
        '
        Me.TextBoxPin2Inschakeldrempel.Location = New System.Drawing.Point(679, 348)
        Me.TextBoxPin2Inschakeldrempel.MaxLength = 4
        Me.TextBoxPin2Inschakeldrempel.Name = "TextBoxPin2Inschakeldrempel"
        Me.TextBoxPin2Inschakeldrempel.Size = New System.Drawing.Size(51, 20)
        Me.TextBoxPin2Inschakeldrempel.TabIndex = 156
        Me.TextBoxPin2Inschakeldrempel.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxPin2Hys
        '
        Me.TextBoxPin2Hys.Location = New System.Drawing.Point(679, 372)
        Me.TextBoxPin2Hys.MaxLength = 4
        Me.TextBoxPin2Hys.Name = "TextBoxPin2Hys"
        Me.TextBoxPin2Hys.Size = New System.Drawing.Size(51, 20)
        Me.TextBoxPin2Hys.TabIndex = 157
        Me.TextBoxPin2Hys.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxPin2Inschakelvertraging
        '
        Me.TextBoxPin2Inschakelvertraging.Location = New System.Drawing.Point(679, 396)
        Me.TextBoxPin2Inschakelvertraging.MaxLength = 4
        Me.TextBoxPin2Inschakelvertraging.Name = "TextBoxPin2Inschakelvertraging"
        Me.TextBoxPin2Inschakelvertraging.Size = New System.Drawing.Size(51, 20)
        Me.TextBoxPin2Inschakelvertraging.TabIndex = 158
        Me.TextBoxPin2Inschakelvertraging.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxPin2Uitschakelvertraging
        '
        Me.TextBoxPin2Uitschakelvertraging.Location = New System.Drawing.Point(679, 420)
        Me.TextBoxPin2Uitschakelvertraging.MaxLength = 4
        Me.TextBoxPin2Uitschakelvertraging.Name = "TextBoxPin2Uitschakelvertraging"
        Me.TextBoxPin2Uitschakelvertraging.Size = New System.Drawing.Size(51, 20)
        Me.TextBoxPin2Uitschakelvertraging.TabIndex = 159
        Me.TextBoxPin2Uitschakelvertraging.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LabelIndex71Text
        '
        Me.LabelIndex71Text.AutoSize = True
        Me.LabelIndex71Text.Location = New System.Drawing.Point(412, 352)
        Me.LabelIndex71Text.Name = "LabelIndex71Text"
        Me.LabelIndex71Text.Size = New System.Drawing.Size(95, 13)
        Me.LabelIndex71Text.TabIndex = 160
        Me.LabelIndex71Text.Text = "Threshold voltage:"
        '
        'LabelIndex72Text
        '
        Me.LabelIndex72Text.AutoSize = True
        Me.LabelIndex72Text.Location = New System.Drawing.Point(412, 376)
        Me.LabelIndex72Text.Name = "LabelIndex72Text"
        Me.LabelIndex72Text.Size = New System.Drawing.Size(106, 13)
        Me.LabelIndex72Text.TabIndex = 161
        Me.LabelIndex72Text.Text = "Threshold hysteresis:"
        '
        'LabelIndex73Text
        '
        Me.LabelIndex73Text.AutoSize = True
        Me.LabelIndex73Text.Location = New System.Drawing.Point(412, 400)
        Me.LabelIndex73Text.Name = "LabelIndex73Text"
        Me.LabelIndex73Text.Size = New System.Drawing.Size(85, 13)
        Me.LabelIndex73Text.TabIndex = 162
        Me.LabelIndex73Text.Text = "Switch on delay:"
        '
        'LabelIndex74Text
        '
        Me.LabelIndex74Text.AutoSize = True
        Me.LabelIndex74Text.Location = New System.Drawing.Point(412, 424)
        Me.LabelIndex74Text.Name = "LabelIndex74Text"
        Me.LabelIndex74Text.Size = New System.Drawing.Size(85, 13)
        Me.LabelIndex74Text.TabIndex = 163
        Me.LabelIndex74Text.Text = "Switch off delay:"
        '
        'LabelSetting18Eenheid
        '
        Me.LabelSetting18Eenheid.AutoSize = True
        Me.LabelSetting18Eenheid.Location = New System.Drawing.Point(732, 352)
        Me.LabelSetting18Eenheid.Name = "LabelSetting18Eenheid"
        Me.LabelSetting18Eenheid.Size = New System.Drawing.Size(38, 13)
        Me.LabelSetting18Eenheid.TabIndex = 164
        Me.LabelSetting18Eenheid.Text = "V (out)"
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(732, 376)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(14, 13)
        Me.Label47.TabIndex = 165
        Me.Label47.Text = "V"
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(732, 400)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(24, 13)
        Me.Label48.TabIndex = 166
        Me.Label48.Text = "sec"
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(732, 424)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(24, 13)
        Me.Label49.TabIndex = 167
        Me.Label49.Text = "sec"
        '
        'LabelIndex61
        '
        Me.LabelIndex61.AutoSize = True
        Me.LabelIndex61.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelIndex61.ForeColor = System.Drawing.Color.DodgerBlue
        Me.LabelIndex61.Location = New System.Drawing.Point(365, 294)
        Me.LabelIndex61.Name = "LabelIndex61"
        Me.LabelIndex61.Size = New System.Drawing.Size(17, 12)
        Me.LabelIndex61.TabIndex = 170
        Me.LabelIndex61.Text = "61"
        '
        'LabelIndex70
        '
        Me.LabelIndex70.AutoSize = True
        Me.LabelIndex70.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelIndex70.ForeColor = System.Drawing.Color.DodgerBlue
        Me.LabelIndex70.Location = New System.Drawing.Point(365, 328)
        Me.LabelIndex70.Name = "LabelIndex70"
        Me.LabelIndex70.Size = New System.Drawing.Size(17, 12)
        Me.LabelIndex70.TabIndex = 171
        Me.LabelIndex70.Text = "70"
        '
        'LabelIndex71
        '
        Me.LabelIndex71.AutoSize = True
        Me.LabelIndex71.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelIndex71.ForeColor = System.Drawing.Color.DodgerBlue
        Me.LabelIndex71.Location = New System.Drawing.Point(365, 352)
        Me.LabelIndex71.Name = "LabelIndex71"
        Me.LabelIndex71.Size = New System.Drawing.Size(17, 12)
        Me.LabelIndex71.TabIndex = 172
        Me.LabelIndex71.Text = "71"
        '
        'LabelIndex72
        '
        Me.LabelIndex72.AutoSize = True
        Me.LabelIndex72.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelIndex72.ForeColor = System.Drawing.Color.DodgerBlue
        Me.LabelIndex72.Location = New System.Drawing.Point(365, 376)
        Me.LabelIndex72.Name = "LabelIndex72"
        Me.LabelIndex72.Size = New System.Drawing.Size(17, 12)
        Me.LabelIndex72.TabIndex = 173
        Me.LabelIndex72.Text = "72"
        '
        'LabelIndex73
        '
        Me.LabelIndex73.AutoSize = True
        Me.LabelIndex73.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelIndex73.ForeColor = System.Drawing.Color.DodgerBlue
        Me.LabelIndex73.Location = New System.Drawing.Point(365, 400)
        Me.LabelIndex73.Name = "LabelIndex73"
        Me.LabelIndex73.Size = New System.Drawing.Size(17, 12)
        Me.LabelIndex73.TabIndex = 174
        Me.LabelIndex73.Text = "73"
        '
        'LabelIndex27Text1
        '
        Me.LabelIndex27Text1.AutoSize = True
        Me.LabelIndex27Text1.Location = New System.Drawing.Point(32, 248)
        Me.LabelIndex27Text1.Name = "LabelIndex27Text1"
        Me.LabelIndex27Text1.Size = New System.Drawing.Size(101, 13)
        Me.LabelIndex27Text1.TabIndex = 175
        Me.LabelIndex27Text1.Text = "Battery ok indicator:"
        '
        'LabelIndex27Text2
        '
        Me.LabelIndex27Text2.AutoSize = True
        Me.LabelIndex27Text2.Location = New System.Drawing.Point(32, 263)
        Me.LabelIndex27Text2.Name = "LabelIndex27Text2"
        Me.LabelIndex27Text2.Size = New System.Drawing.Size(105, 13)
        Me.LabelIndex27Text2.TabIndex = 176
        Me.LabelIndex27Text2.Text = "Battery low indicator:"
        '
        'LabelIndex27Text3
        '
        Me.LabelIndex27Text3.AutoSize = True
        Me.LabelIndex27Text3.Location = New System.Drawing.Point(32, 278)
        Me.LabelIndex27Text3.Name = "LabelIndex27Text3"
        Me.LabelIndex27Text3.Size = New System.Drawing.Size(117, 13)
        Me.LabelIndex27Text3.TabIndex = 177
        Me.LabelIndex27Text3.Text = "Battery empty indicator:"
        '
        'TextBoxSensorFilterReduction
        '
        Me.TextBoxSensorFilterReduction.Location = New System.Drawing.Point(679, 108)
        Me.TextBoxSensorFilterReduction.MaxLength = 4
        Me.TextBoxSensorFilterReduction.Name = "TextBoxSensorFilterReduction"
        Me.TextBoxSensorFilterReduction.Size = New System.Drawing.Size(51, 20)
        Me.TextBoxSensorFilterReduction.TabIndex = 178
        Me.TextBoxSensorFilterReduction.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LabelSensorFilterReductionEenheid
        '
        Me.LabelSensorFilterReductionEenheid.AutoSize = True
        Me.LabelSensorFilterReductionEenheid.Location = New System.Drawing.Point(732, 112)
        Me.LabelSensorFilterReductionEenheid.Name = "LabelSensorFilterReductionEenheid"
        Me.LabelSensorFilterReductionEenheid.Size = New System.Drawing.Size(31, 13)
        Me.LabelSensorFilterReductionEenheid.TabIndex = 179
        Me.LabelSensorFilterReductionEenheid.Text = "(0..2)"
        '
        'LabelIndex52Text
        '
        Me.LabelIndex52Text.AutoSize = True
        Me.LabelIndex52Text.Location = New System.Drawing.Point(412, 112)
        Me.LabelIndex52Text.Name = "LabelIndex52Text"
        Me.LabelIndex52Text.Size = New System.Drawing.Size(190, 13)
        Me.LabelIndex52Text.TabIndex = 180
        Me.LabelIndex52Text.Text = "Sensor sensitivity music filter reduction:"
        '
        'LabelIndex74
        '
        Me.LabelIndex74.AutoSize = True
        Me.LabelIndex74.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelIndex74.ForeColor = System.Drawing.Color.DodgerBlue
        Me.LabelIndex74.Location = New System.Drawing.Point(365, 424)
        Me.LabelIndex74.Name = "LabelIndex74"
        Me.LabelIndex74.Size = New System.Drawing.Size(17, 12)
        Me.LabelIndex74.TabIndex = 181
        Me.LabelIndex74.Text = "74"
        '
        'GroupBoxSettings
        '
        Me.GroupBoxSettings.Controls.Add(Me.CheckBoxIndicatorFlash)
        Me.GroupBoxSettings.Controls.Add(Me.LabelTempTS1600max)
        Me.GroupBoxSettings.Controls.Add(Me.LabelTempTS1600eenheid)
        Me.GroupBoxSettings.Controls.Add(Me.CheckBoxTempControl)
        Me.GroupBoxSettings.Controls.Add(Me.LabelCurrentReduction)
        Me.GroupBoxSettings.Controls.Add(Me.CheckBoxVProtect)
        Me.GroupBoxSettings.Controls.Add(Me.PanelVProtect)
        Me.GroupBoxSettings.Controls.Add(Me.LabelIndex31)
        Me.GroupBoxSettings.Controls.Add(Me.PanelTProtect)
        Me.GroupBoxSettings.Controls.Add(Me.LabelWarningVout)
        Me.GroupBoxSettings.Controls.Add(Me.LabelIndex58)
        Me.GroupBoxSettings.Controls.Add(Me.LabelOnOffInputeenheid2)
        Me.GroupBoxSettings.Controls.Add(Me.LabelIndex58Text)
        Me.GroupBoxSettings.Controls.Add(Me.TextBoxOnOffInputHys)
        Me.GroupBoxSettings.Controls.Add(Me.LabelIndex57)
        Me.GroupBoxSettings.Controls.Add(Me.LabelOnOffInputeenheid1)
        Me.GroupBoxSettings.Controls.Add(Me.LabelIndex57Text)
        Me.GroupBoxSettings.Controls.Add(Me.TextBoxOnOffInputVoltage)
        Me.GroupBoxSettings.Controls.Add(Me.CheckBoxOnOffInputVoltage)
        Me.GroupBoxSettings.Controls.Add(Me.CheckBoxNoise)
        Me.GroupBoxSettings.Controls.Add(Me.LabelIndex30)
        Me.GroupBoxSettings.Controls.Add(Me.LabelIndex56)
        Me.GroupBoxSettings.Controls.Add(Me.CheckBoxPIN1Powerdown)
        Me.GroupBoxSettings.Controls.Add(Me.ButtonExitDemoMode)
        Me.GroupBoxSettings.Controls.Add(Me.ButtonMaxOutCurrentSet)
        Me.GroupBoxSettings.Controls.Add(Me.LabelIndex75)
        Me.GroupBoxSettings.Controls.Add(Me.CheckBoxPin2Invert)
        Me.GroupBoxSettings.Controls.Add(Me.ButtonRefresh)
        Me.GroupBoxSettings.Controls.Add(Me.ButtonReset)
        Me.GroupBoxSettings.Controls.Add(Me.PanelMode)
        Me.GroupBoxSettings.Controls.Add(Me.ButtonSendSettings)
        Me.GroupBoxSettings.Controls.Add(Me.LabelIndex80)
        Me.GroupBoxSettings.Controls.Add(Me.CheckBoxTProtect)
        Me.GroupBoxSettings.Controls.Add(Me.Label83)
        Me.GroupBoxSettings.Controls.Add(Me.Label82)
        Me.GroupBoxSettings.Controls.Add(Me.Label81)
        Me.GroupBoxSettings.Controls.Add(Me.LabelIndex28)
        Me.GroupBoxSettings.Controls.Add(Me.LabelIndex74)
        Me.GroupBoxSettings.Controls.Add(Me.LabelIndex52Text)
        Me.GroupBoxSettings.Controls.Add(Me.LabelSensorFilterReductionEenheid)
        Me.GroupBoxSettings.Controls.Add(Me.TextBoxSensorFilterReduction)
        Me.GroupBoxSettings.Controls.Add(Me.LabelIndex27Text3)
        Me.GroupBoxSettings.Controls.Add(Me.LabelIndex27Text2)
        Me.GroupBoxSettings.Controls.Add(Me.LabelIndex27Text1)
        Me.GroupBoxSettings.Controls.Add(Me.LabelIndex73)
        Me.GroupBoxSettings.Controls.Add(Me.LabelIndex72)
        Me.GroupBoxSettings.Controls.Add(Me.LabelIndex71)
        Me.GroupBoxSettings.Controls.Add(Me.LabelIndex70)
        Me.GroupBoxSettings.Controls.Add(Me.LabelIndex61)
        Me.GroupBoxSettings.Controls.Add(Me.Label49)
        Me.GroupBoxSettings.Controls.Add(Me.Label48)
        Me.GroupBoxSettings.Controls.Add(Me.Label47)
        Me.GroupBoxSettings.Controls.Add(Me.LabelSetting18Eenheid)
        Me.GroupBoxSettings.Controls.Add(Me.LabelIndex74Text)
        Me.GroupBoxSettings.Controls.Add(Me.LabelIndex73Text)
        Me.GroupBoxSettings.Controls.Add(Me.LabelIndex72Text)
        Me.GroupBoxSettings.Controls.Add(Me.LabelIndex71Text)
        Me.GroupBoxSettings.Controls.Add(Me.TextBoxPin2Uitschakelvertraging)
        Me.GroupBoxSettings.Controls.Add(Me.TextBoxPin2Inschakelvertraging)
        Me.GroupBoxSettings.Controls.Add(Me.TextBoxPin2Hys)
        Me.GroupBoxSettings.Controls.Add(Me.TextBoxPin2Inschakeldrempel)
        Me.GroupBoxSettings.Controls.Add(Me.CheckBoxPin2)
        Me.GroupBoxSettings.Controls.Add(Me.LabelIndex60)
        Me.GroupBoxSettings.Controls.Add(Me.LabelIndex55)
        Me.GroupBoxSettings.Controls.Add(Me.Label39)
        Me.GroupBoxSettings.Controls.Add(Me.LabelIndex61Text)
        Me.GroupBoxSettings.Controls.Add(Me.TextBoxPin1Uitschakelvertraging)
        Me.GroupBoxSettings.Controls.Add(Me.CheckBoxPin1)
        Me.GroupBoxSettings.Controls.Add(Me.LabelIndex54)
        Me.GroupBoxSettings.Controls.Add(Me.LabelIndex53)
        Me.GroupBoxSettings.Controls.Add(Me.LabelIndex52)
        Me.GroupBoxSettings.Controls.Add(Me.LabelIndex51)
        Me.GroupBoxSettings.Controls.Add(Me.LabelIndex50)
        Me.GroupBoxSettings.Controls.Add(Me.LabelTrileenheid4)
        Me.GroupBoxSettings.Controls.Add(Me.LabelIndex55Text)
        Me.GroupBoxSettings.Controls.Add(Me.TextBoxTrilBlokkeertijd)
        Me.GroupBoxSettings.Controls.Add(Me.LabelTrileenheid3)
        Me.GroupBoxSettings.Controls.Add(Me.LabelTrileenheid2)
        Me.GroupBoxSettings.Controls.Add(Me.LabelTrileenheid1)
        Me.GroupBoxSettings.Controls.Add(Me.TextBoxTrilUitschakelvertraging)
        Me.GroupBoxSettings.Controls.Add(Me.LabelIndex54Text)
        Me.GroupBoxSettings.Controls.Add(Me.LabelIndex53Text)
        Me.GroupBoxSettings.Controls.Add(Me.TextBoxTrilInschakelvertraging)
        Me.GroupBoxSettings.Controls.Add(Me.LabelIndex51Text)
        Me.GroupBoxSettings.Controls.Add(Me.TextBoxTrilSens)
        Me.GroupBoxSettings.Controls.Add(Me.RadioButtonAANUITTril)
        Me.GroupBoxSettings.Controls.Add(Me.RadioButtonAANUITInput)
        Me.GroupBoxSettings.Controls.Add(Me.TextBoxCurrentthr)
        Me.GroupBoxSettings.Controls.Add(Me.LabelIndex28Text)
        Me.GroupBoxSettings.Controls.Add(Me.LabelCurrentthrEenheid)
        Me.GroupBoxSettings.Controls.Add(Me.CheckBoxVictronBMS)
        Me.GroupBoxSettings.Controls.Add(Me.LabelIndex26)
        Me.GroupBoxSettings.Controls.Add(Me.LabelIndex29)
        Me.GroupBoxSettings.Controls.Add(Me.LabelIndex27)
        Me.GroupBoxSettings.Controls.Add(Me.LabelIndex25)
        Me.GroupBoxSettings.Controls.Add(Me.LabelIndex24)
        Me.GroupBoxSettings.Controls.Add(Me.LabelIndex23)
        Me.GroupBoxSettings.Controls.Add(Me.LabelIndex22)
        Me.GroupBoxSettings.Controls.Add(Me.LabelIndex21)
        Me.GroupBoxSettings.Controls.Add(Me.LabelIndex20)
        Me.GroupBoxSettings.Controls.Add(Me.Label38)
        Me.GroupBoxSettings.Controls.Add(Me.LabelIndex26Text)
        Me.GroupBoxSettings.Controls.Add(Me.TextBoxPowerSaveTime)
        Me.GroupBoxSettings.Controls.Add(Me.LabelIndex21Text)
        Me.GroupBoxSettings.Controls.Add(Me.Label21)
        Me.GroupBoxSettings.Controls.Add(Me.TextBoxMaxInStroom)
        Me.GroupBoxSettings.Controls.Add(Me.LabelRood)
        Me.GroupBoxSettings.Controls.Add(Me.LabelGroen)
        Me.GroupBoxSettings.Controls.Add(Me.LabelGeel)
        Me.GroupBoxSettings.Controls.Add(Me.Label23)
        Me.GroupBoxSettings.Controls.Add(Me.Label22)
        Me.GroupBoxSettings.Controls.Add(Me.TextBoxLEDGeel)
        Me.GroupBoxSettings.Controls.Add(Me.TextBoxLEDGroen)
        Me.GroupBoxSettings.Controls.Add(Me.LabelIndex25Text)
        Me.GroupBoxSettings.Controls.Add(Me.Label19)
        Me.GroupBoxSettings.Controls.Add(Me.TextBoxHyst)
        Me.GroupBoxSettings.Controls.Add(Me.LabelIndex24Text)
        Me.GroupBoxSettings.Controls.Add(Me.Label17)
        Me.GroupBoxSettings.Controls.Add(Me.TextBoxOnderspanning)
        Me.GroupBoxSettings.Controls.Add(Me.LabelIndex22Text)
        Me.GroupBoxSettings.Controls.Add(Me.Label15)
        Me.GroupBoxSettings.Controls.Add(Me.TextBoxMaxStroom)
        Me.GroupBoxSettings.Controls.Add(Me.LabelIndex23Text)
        Me.GroupBoxSettings.Controls.Add(Me.Label13)
        Me.GroupBoxSettings.Controls.Add(Me.TextBoxMaxTemp)
        Me.GroupBoxSettings.Controls.Add(Me.Label12)
        Me.GroupBoxSettings.Controls.Add(Me.LabelIndex20Text)
        Me.GroupBoxSettings.Controls.Add(Me.TextBoxVoutSet)
        Me.GroupBoxSettings.Enabled = False
        Me.GroupBoxSettings.Location = New System.Drawing.Point(335, 36)
        Me.GroupBoxSettings.Name = "GroupBoxSettings"
        Me.GroupBoxSettings.Size = New System.Drawing.Size(792, 576)
        Me.GroupBoxSettings.TabIndex = 139
        Me.GroupBoxSettings.TabStop = False
        Me.GroupBoxSettings.Text = "Settings"
        '
        'CheckBoxIndicatorFlash
        '
        Me.CheckBoxIndicatorFlash.AutoSize = True
        Me.CheckBoxIndicatorFlash.Enabled = False
        Me.CheckBoxIndicatorFlash.Location = New System.Drawing.Point(35, 294)
        Me.CheckBoxIndicatorFlash.Name = "CheckBoxIndicatorFlash"
        Me.CheckBoxIndicatorFlash.Size = New System.Drawing.Size(159, 17)
        Me.CheckBoxIndicatorFlash.TabIndex = 229
        Me.CheckBoxIndicatorFlash.Text = "Indicator flash (battery save)"
        Me.CheckBoxIndicatorFlash.UseVisualStyleBackColor = True
        '
        'LabelTempTS1600max
        '
        Me.LabelTempTS1600max.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelTempTS1600max.Location = New System.Drawing.Point(233, 125)
        Me.LabelTempTS1600max.Name = "LabelTempTS1600max"
        Me.LabelTempTS1600max.Size = New System.Drawing.Size(51, 16)
        Me.LabelTempTS1600max.TabIndex = 228
        Me.LabelTempTS1600max.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.LabelTempTS1600max.Visible = False
        '
        'LabelTempTS1600eenheid
        '
        Me.LabelTempTS1600eenheid.AutoSize = True
        Me.LabelTempTS1600eenheid.Location = New System.Drawing.Point(286, 127)
        Me.LabelTempTS1600eenheid.Name = "LabelTempTS1600eenheid"
        Me.LabelTempTS1600eenheid.Size = New System.Drawing.Size(63, 13)
        Me.LabelTempTS1600eenheid.TabIndex = 227
        Me.LabelTempTS1600eenheid.Text = "°C (mosfets)"
        Me.LabelTempTS1600eenheid.Visible = False
        '
        'CheckBoxTempControl
        '
        Me.CheckBoxTempControl.AutoSize = True
        Me.CheckBoxTempControl.Enabled = False
        Me.CheckBoxTempControl.Location = New System.Drawing.Point(35, 106)
        Me.CheckBoxTempControl.Name = "CheckBoxTempControl"
        Me.CheckBoxTempControl.Size = New System.Drawing.Size(168, 17)
        Me.CheckBoxTempControl.TabIndex = 225
        Me.CheckBoxTempControl.Text = "Temperature control optimized"
        Me.CheckBoxTempControl.UseVisualStyleBackColor = True
        '
        'LabelCurrentReduction
        '
        Me.LabelCurrentReduction.AutoSize = True
        Me.LabelCurrentReduction.BackColor = System.Drawing.Color.Transparent
        Me.LabelCurrentReduction.ForeColor = System.Drawing.Color.Green
        Me.LabelCurrentReduction.Location = New System.Drawing.Point(233, 107)
        Me.LabelCurrentReduction.Name = "LabelCurrentReduction"
        Me.LabelCurrentReduction.Size = New System.Drawing.Size(10, 13)
        Me.LabelCurrentReduction.TabIndex = 223
        Me.LabelCurrentReduction.Text = "-"
        Me.LabelCurrentReduction.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabelCurrentReduction.Visible = False
        '
        'CheckBoxVProtect
        '
        Me.CheckBoxVProtect.AutoSize = True
        Me.CheckBoxVProtect.Enabled = False
        Me.CheckBoxVProtect.Location = New System.Drawing.Point(35, 376)
        Me.CheckBoxVProtect.Name = "CheckBoxVProtect"
        Me.CheckBoxVProtect.Size = New System.Drawing.Size(183, 17)
        Me.CheckBoxVProtect.TabIndex = 222
        Me.CheckBoxVProtect.Text = "Battery voltage charge protection"
        Me.CheckBoxVProtect.UseVisualStyleBackColor = True
        '
        'PanelVProtect
        '
        Me.PanelVProtect.Controls.Add(Me.LabelIndex31Text2)
        Me.PanelVProtect.Controls.Add(Me.Label25)
        Me.PanelVProtect.Controls.Add(Me.TextBoxVProtectCurrent)
        Me.PanelVProtect.Controls.Add(Me.LabelIndex31Text1)
        Me.PanelVProtect.Controls.Add(Me.Label20)
        Me.PanelVProtect.Controls.Add(Me.TextBoxVProtectVoltage)
        Me.PanelVProtect.Enabled = False
        Me.PanelVProtect.Location = New System.Drawing.Point(42, 393)
        Me.PanelVProtect.Name = "PanelVProtect"
        Me.PanelVProtect.Size = New System.Drawing.Size(283, 48)
        Me.PanelVProtect.TabIndex = 221
        '
        'LabelIndex31Text2
        '
        Me.LabelIndex31Text2.AutoSize = True
        Me.LabelIndex31Text2.Location = New System.Drawing.Point(65, 30)
        Me.LabelIndex31Text2.Name = "LabelIndex31Text2"
        Me.LabelIndex31Text2.Size = New System.Drawing.Size(119, 13)
        Me.LabelIndex31Text2.TabIndex = 226
        Me.LabelIndex31Text2.Text = "The current is limited to:"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(241, 30)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(14, 13)
        Me.Label25.TabIndex = 225
        Me.Label25.Text = "A"
        '
        'TextBoxVProtectCurrent
        '
        Me.TextBoxVProtectCurrent.Location = New System.Drawing.Point(188, 26)
        Me.TextBoxVProtectCurrent.MaxLength = 4
        Me.TextBoxVProtectCurrent.Name = "TextBoxVProtectCurrent"
        Me.TextBoxVProtectCurrent.Size = New System.Drawing.Size(51, 20)
        Me.TextBoxVProtectCurrent.TabIndex = 224
        Me.TextBoxVProtectCurrent.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LabelIndex31Text1
        '
        Me.LabelIndex31Text1.AutoSize = True
        Me.LabelIndex31Text1.Location = New System.Drawing.Point(17, 8)
        Me.LabelIndex31Text1.Name = "LabelIndex31Text1"
        Me.LabelIndex31Text1.Size = New System.Drawing.Size(167, 13)
        Me.LabelIndex31Text1.TabIndex = 223
        Me.LabelIndex31Text1.Text = "Current limitation at voltage under:"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(241, 8)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(38, 13)
        Me.Label20.TabIndex = 222
        Me.Label20.Text = "V (out)"
        '
        'TextBoxVProtectVoltage
        '
        Me.TextBoxVProtectVoltage.Location = New System.Drawing.Point(188, 4)
        Me.TextBoxVProtectVoltage.MaxLength = 4
        Me.TextBoxVProtectVoltage.Name = "TextBoxVProtectVoltage"
        Me.TextBoxVProtectVoltage.Size = New System.Drawing.Size(51, 20)
        Me.TextBoxVProtectVoltage.TabIndex = 221
        Me.TextBoxVProtectVoltage.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LabelIndex31
        '
        Me.LabelIndex31.AutoSize = True
        Me.LabelIndex31.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelIndex31.ForeColor = System.Drawing.Color.DodgerBlue
        Me.LabelIndex31.Location = New System.Drawing.Point(6, 378)
        Me.LabelIndex31.Name = "LabelIndex31"
        Me.LabelIndex31.Size = New System.Drawing.Size(17, 12)
        Me.LabelIndex31.TabIndex = 217
        Me.LabelIndex31.Text = "31"
        '
        'PanelTProtect
        '
        Me.PanelTProtect.Controls.Add(Me.LabelIndex80Text4)
        Me.PanelTProtect.Controls.Add(Me.Label10)
        Me.PanelTProtect.Controls.Add(Me.TextBoxTProtectTemp2)
        Me.PanelTProtect.Controls.Add(Me.LabelIndex80Text2)
        Me.PanelTProtect.Controls.Add(Me.Label7)
        Me.PanelTProtect.Controls.Add(Me.TextBoxTProtectTemp1)
        Me.PanelTProtect.Controls.Add(Me.LabelIndex80Text1)
        Me.PanelTProtect.Controls.Add(Me.Label3)
        Me.PanelTProtect.Controls.Add(Me.TextBoxTProtectCurrent)
        Me.PanelTProtect.Enabled = False
        Me.PanelTProtect.Location = New System.Drawing.Point(398, 470)
        Me.PanelTProtect.Name = "PanelTProtect"
        Me.PanelTProtect.Size = New System.Drawing.Size(372, 55)
        Me.PanelTProtect.TabIndex = 213
        '
        'LabelIndex80Text4
        '
        Me.LabelIndex80Text4.AutoSize = True
        Me.LabelIndex80Text4.Location = New System.Drawing.Point(103, 34)
        Me.LabelIndex80Text4.Name = "LabelIndex80Text4"
        Me.LabelIndex80Text4.Size = New System.Drawing.Size(177, 13)
        Me.LabelIndex80Text4.TabIndex = 194
        Me.LabelIndex80Text4.Text = "Converter is switched off when T <="
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(334, 35)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(18, 13)
        Me.Label10.TabIndex = 193
        Me.Label10.Text = "°C"
        '
        'TextBoxTProtectTemp2
        '
        Me.TextBoxTProtectTemp2.Location = New System.Drawing.Point(282, 31)
        Me.TextBoxTProtectTemp2.MaxLength = 4
        Me.TextBoxTProtectTemp2.Name = "TextBoxTProtectTemp2"
        Me.TextBoxTProtectTemp2.Size = New System.Drawing.Size(51, 20)
        Me.TextBoxTProtectTemp2.TabIndex = 192
        Me.TextBoxTProtectTemp2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LabelIndex80Text2
        '
        Me.LabelIndex80Text2.AutoSize = True
        Me.LabelIndex80Text2.Location = New System.Drawing.Point(222, 10)
        Me.LabelIndex80Text2.Name = "LabelIndex80Text2"
        Me.LabelIndex80Text2.Size = New System.Drawing.Size(58, 13)
        Me.LabelIndex80Text2.TabIndex = 163
        Me.LabelIndex80Text2.Text = "when T <="
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(334, 10)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(18, 13)
        Me.Label7.TabIndex = 110
        Me.Label7.Text = "°C"
        '
        'TextBoxTProtectTemp1
        '
        Me.TextBoxTProtectTemp1.Location = New System.Drawing.Point(282, 6)
        Me.TextBoxTProtectTemp1.MaxLength = 4
        Me.TextBoxTProtectTemp1.Name = "TextBoxTProtectTemp1"
        Me.TextBoxTProtectTemp1.Size = New System.Drawing.Size(51, 20)
        Me.TextBoxTProtectTemp1.TabIndex = 109
        Me.TextBoxTProtectTemp1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LabelIndex80Text1
        '
        Me.LabelIndex80Text1.AutoSize = True
        Me.LabelIndex80Text1.Location = New System.Drawing.Point(31, 10)
        Me.LabelIndex80Text1.Name = "LabelIndex80Text1"
        Me.LabelIndex80Text1.Size = New System.Drawing.Size(123, 13)
        Me.LabelIndex80Text1.TabIndex = 108
        Me.LabelIndex80Text1.Text = "Maximum output current:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(209, 10)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(14, 13)
        Me.Label3.TabIndex = 107
        Me.Label3.Text = "A"
        '
        'TextBoxTProtectCurrent
        '
        Me.TextBoxTProtectCurrent.Location = New System.Drawing.Point(156, 6)
        Me.TextBoxTProtectCurrent.MaxLength = 4
        Me.TextBoxTProtectCurrent.Name = "TextBoxTProtectCurrent"
        Me.TextBoxTProtectCurrent.Size = New System.Drawing.Size(51, 20)
        Me.TextBoxTProtectCurrent.TabIndex = 106
        Me.TextBoxTProtectCurrent.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LabelWarningVout
        '
        Me.LabelWarningVout.AutoSize = True
        Me.LabelWarningVout.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelWarningVout.ForeColor = System.Drawing.Color.Red
        Me.LabelWarningVout.Location = New System.Drawing.Point(32, 16)
        Me.LabelWarningVout.Name = "LabelWarningVout"
        Me.LabelWarningVout.Size = New System.Drawing.Size(593, 13)
        Me.LabelWarningVout.TabIndex = 212
        Me.LabelWarningVout.Text = "Before connecting battery/load on +OUT, check (and adjust if needed) the Vout voltage on +OUT when the converter is on."
        Me.LabelWarningVout.Visible = False
        '
        'LabelIndex58
        '
        Me.LabelIndex58.AutoSize = True
        Me.LabelIndex58.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelIndex58.ForeColor = System.Drawing.Color.DodgerBlue
        Me.LabelIndex58.Location = New System.Drawing.Point(365, 232)
        Me.LabelIndex58.Name = "LabelIndex58"
        Me.LabelIndex58.Size = New System.Drawing.Size(17, 12)
        Me.LabelIndex58.TabIndex = 211
        Me.LabelIndex58.Text = "58"
        '
        'LabelOnOffInputeenheid2
        '
        Me.LabelOnOffInputeenheid2.AutoSize = True
        Me.LabelOnOffInputeenheid2.Location = New System.Drawing.Point(732, 232)
        Me.LabelOnOffInputeenheid2.Name = "LabelOnOffInputeenheid2"
        Me.LabelOnOffInputeenheid2.Size = New System.Drawing.Size(14, 13)
        Me.LabelOnOffInputeenheid2.TabIndex = 210
        Me.LabelOnOffInputeenheid2.Text = "V"
        '
        'LabelIndex58Text
        '
        Me.LabelIndex58Text.AutoSize = True
        Me.LabelIndex58Text.Location = New System.Drawing.Point(412, 232)
        Me.LabelIndex58Text.Name = "LabelIndex58Text"
        Me.LabelIndex58Text.Size = New System.Drawing.Size(201, 13)
        Me.LabelIndex58Text.TabIndex = 209
        Me.LabelIndex58Text.Text = "Converter on/off input voltage hysteresis:"
        '
        'TextBoxOnOffInputHys
        '
        Me.TextBoxOnOffInputHys.Location = New System.Drawing.Point(679, 228)
        Me.TextBoxOnOffInputHys.MaxLength = 4
        Me.TextBoxOnOffInputHys.Name = "TextBoxOnOffInputHys"
        Me.TextBoxOnOffInputHys.Size = New System.Drawing.Size(51, 20)
        Me.TextBoxOnOffInputHys.TabIndex = 208
        Me.TextBoxOnOffInputHys.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LabelIndex57
        '
        Me.LabelIndex57.AutoSize = True
        Me.LabelIndex57.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelIndex57.ForeColor = System.Drawing.Color.DodgerBlue
        Me.LabelIndex57.Location = New System.Drawing.Point(365, 208)
        Me.LabelIndex57.Name = "LabelIndex57"
        Me.LabelIndex57.Size = New System.Drawing.Size(17, 12)
        Me.LabelIndex57.TabIndex = 207
        Me.LabelIndex57.Text = "57"
        '
        'LabelOnOffInputeenheid1
        '
        Me.LabelOnOffInputeenheid1.AutoSize = True
        Me.LabelOnOffInputeenheid1.Location = New System.Drawing.Point(732, 208)
        Me.LabelOnOffInputeenheid1.Name = "LabelOnOffInputeenheid1"
        Me.LabelOnOffInputeenheid1.Size = New System.Drawing.Size(31, 13)
        Me.LabelOnOffInputeenheid1.TabIndex = 206
        Me.LabelOnOffInputeenheid1.Text = "V (in)"
        '
        'LabelIndex57Text
        '
        Me.LabelIndex57Text.AutoSize = True
        Me.LabelIndex57Text.Location = New System.Drawing.Point(412, 208)
        Me.LabelIndex57Text.Name = "LabelIndex57Text"
        Me.LabelIndex57Text.Size = New System.Drawing.Size(152, 13)
        Me.LabelIndex57Text.TabIndex = 205
        Me.LabelIndex57Text.Text = "Converter on/off input voltage:"
        '
        'TextBoxOnOffInputVoltage
        '
        Me.TextBoxOnOffInputVoltage.Location = New System.Drawing.Point(679, 204)
        Me.TextBoxOnOffInputVoltage.MaxLength = 4
        Me.TextBoxOnOffInputVoltage.Name = "TextBoxOnOffInputVoltage"
        Me.TextBoxOnOffInputVoltage.Size = New System.Drawing.Size(51, 20)
        Me.TextBoxOnOffInputVoltage.TabIndex = 204
        Me.TextBoxOnOffInputVoltage.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'CheckBoxOnOffInputVoltage
        '
        Me.CheckBoxOnOffInputVoltage.AutoSize = True
        Me.CheckBoxOnOffInputVoltage.Enabled = False
        Me.CheckBoxOnOffInputVoltage.Location = New System.Drawing.Point(415, 65)
        Me.CheckBoxOnOffInputVoltage.Name = "CheckBoxOnOffInputVoltage"
        Me.CheckBoxOnOffInputVoltage.Size = New System.Drawing.Size(182, 17)
        Me.CheckBoxOnOffInputVoltage.TabIndex = 203
        Me.CheckBoxOnOffInputVoltage.Text = "Converter on/off by input voltage"
        Me.CheckBoxOnOffInputVoltage.UseVisualStyleBackColor = True
        '
        'CheckBoxNoise
        '
        Me.CheckBoxNoise.AutoSize = True
        Me.CheckBoxNoise.Enabled = False
        Me.CheckBoxNoise.Location = New System.Drawing.Point(35, 358)
        Me.CheckBoxNoise.Name = "CheckBoxNoise"
        Me.CheckBoxNoise.Size = New System.Drawing.Size(185, 17)
        Me.CheckBoxNoise.TabIndex = 202
        Me.CheckBoxNoise.Text = "Inductor noise reduction algorithm"
        Me.CheckBoxNoise.UseVisualStyleBackColor = True
        '
        'LabelIndex30
        '
        Me.LabelIndex30.AutoSize = True
        Me.LabelIndex30.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelIndex30.ForeColor = System.Drawing.Color.DodgerBlue
        Me.LabelIndex30.Location = New System.Drawing.Point(6, 360)
        Me.LabelIndex30.Name = "LabelIndex30"
        Me.LabelIndex30.Size = New System.Drawing.Size(17, 12)
        Me.LabelIndex30.TabIndex = 201
        Me.LabelIndex30.Text = "30"
        '
        'LabelIndex56
        '
        Me.LabelIndex56.AutoSize = True
        Me.LabelIndex56.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelIndex56.ForeColor = System.Drawing.Color.DodgerBlue
        Me.LabelIndex56.Location = New System.Drawing.Point(652, 35)
        Me.LabelIndex56.Name = "LabelIndex56"
        Me.LabelIndex56.Size = New System.Drawing.Size(17, 12)
        Me.LabelIndex56.TabIndex = 200
        Me.LabelIndex56.Text = "56"
        '
        'CheckBoxPIN1Powerdown
        '
        Me.CheckBoxPIN1Powerdown.AutoSize = True
        Me.CheckBoxPIN1Powerdown.Enabled = False
        Me.CheckBoxPIN1Powerdown.Location = New System.Drawing.Point(680, 33)
        Me.CheckBoxPIN1Powerdown.Name = "CheckBoxPIN1Powerdown"
        Me.CheckBoxPIN1Powerdown.Size = New System.Drawing.Size(82, 17)
        Me.CheckBoxPIN1Powerdown.TabIndex = 199
        Me.CheckBoxPIN1Powerdown.Text = "Powerdown"
        Me.CheckBoxPIN1Powerdown.UseVisualStyleBackColor = True
        '
        'ButtonExitDemoMode
        '
        Me.ButtonExitDemoMode.Location = New System.Drawing.Point(11, 544)
        Me.ButtonExitDemoMode.Name = "ButtonExitDemoMode"
        Me.ButtonExitDemoMode.Size = New System.Drawing.Size(222, 25)
        Me.ButtonExitDemoMode.TabIndex = 198
        Me.ButtonExitDemoMode.Text = "Exit demo mode"
        Me.ButtonExitDemoMode.UseVisualStyleBackColor = True
        Me.ButtonExitDemoMode.Visible = False
        '
        'ButtonMaxOutCurrentSet
        '
        Me.ButtonMaxOutCurrentSet.Location = New System.Drawing.Point(321, 82)
        Me.ButtonMaxOutCurrentSet.Name = "ButtonMaxOutCurrentSet"
        Me.ButtonMaxOutCurrentSet.Size = New System.Drawing.Size(40, 25)
        Me.ButtonMaxOutCurrentSet.TabIndex = 197
        Me.ButtonMaxOutCurrentSet.Text = "Set"
        Me.ButtonMaxOutCurrentSet.UseVisualStyleBackColor = True
        Me.ButtonMaxOutCurrentSet.Visible = False
        '
        'LabelIndex75
        '
        Me.LabelIndex75.AutoSize = True
        Me.LabelIndex75.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelIndex75.ForeColor = System.Drawing.Color.DodgerBlue
        Me.LabelIndex75.Location = New System.Drawing.Point(652, 328)
        Me.LabelIndex75.Name = "LabelIndex75"
        Me.LabelIndex75.Size = New System.Drawing.Size(17, 12)
        Me.LabelIndex75.TabIndex = 196
        Me.LabelIndex75.Text = "75"
        '
        'CheckBoxPin2Invert
        '
        Me.CheckBoxPin2Invert.AutoSize = True
        Me.CheckBoxPin2Invert.Enabled = False
        Me.CheckBoxPin2Invert.Location = New System.Drawing.Point(680, 326)
        Me.CheckBoxPin2Invert.Name = "CheckBoxPin2Invert"
        Me.CheckBoxPin2Invert.Size = New System.Drawing.Size(86, 17)
        Me.CheckBoxPin2Invert.TabIndex = 195
        Me.CheckBoxPin2Invert.Text = "Invert output"
        Me.CheckBoxPin2Invert.UseVisualStyleBackColor = True
        '
        'ButtonRefresh
        '
        Me.ButtonRefresh.Enabled = False
        Me.ButtonRefresh.Location = New System.Drawing.Point(124, 544)
        Me.ButtonRefresh.Name = "ButtonRefresh"
        Me.ButtonRefresh.Size = New System.Drawing.Size(109, 25)
        Me.ButtonRefresh.TabIndex = 194
        Me.ButtonRefresh.Text = "Refresh settings"
        Me.ButtonRefresh.UseVisualStyleBackColor = True
        '
        'ButtonReset
        '
        Me.ButtonReset.Enabled = False
        Me.ButtonReset.Location = New System.Drawing.Point(11, 544)
        Me.ButtonReset.Name = "ButtonReset"
        Me.ButtonReset.Size = New System.Drawing.Size(109, 25)
        Me.ButtonReset.TabIndex = 193
        Me.ButtonReset.Text = "Converter Reset"
        Me.ButtonReset.UseVisualStyleBackColor = True
        '
        'PanelMode
        '
        Me.PanelMode.Controls.Add(Me.LabelIndex44)
        Me.PanelMode.Controls.Add(Me.CheckBoxVoltageFollower)
        Me.PanelMode.Controls.Add(Me.LabelIndex43)
        Me.PanelMode.Controls.Add(Me.LabelIndex42)
        Me.PanelMode.Controls.Add(Me.LabelIndex41)
        Me.PanelMode.Controls.Add(Me.LabelIndex40)
        Me.PanelMode.Controls.Add(Me.CheckBoxCurrentSource)
        Me.PanelMode.Controls.Add(Me.RadioButtonConverterDualModeSlave)
        Me.PanelMode.Controls.Add(Me.RadioButtonConverterDualModeMaster)
        Me.PanelMode.Controls.Add(Me.RadioButtonConverterNormalMode)
        Me.PanelMode.Location = New System.Drawing.Point(3, 445)
        Me.PanelMode.Name = "PanelMode"
        Me.PanelMode.Size = New System.Drawing.Size(268, 96)
        Me.PanelMode.TabIndex = 191
        Me.PanelMode.Visible = False
        '
        'LabelIndex44
        '
        Me.LabelIndex44.AutoSize = True
        Me.LabelIndex44.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelIndex44.ForeColor = System.Drawing.Color.DodgerBlue
        Me.LabelIndex44.Location = New System.Drawing.Point(3, 76)
        Me.LabelIndex44.Name = "LabelIndex44"
        Me.LabelIndex44.Size = New System.Drawing.Size(17, 12)
        Me.LabelIndex44.TabIndex = 131
        Me.LabelIndex44.Text = "44"
        '
        'CheckBoxVoltageFollower
        '
        Me.CheckBoxVoltageFollower.AutoSize = True
        Me.CheckBoxVoltageFollower.Enabled = False
        Me.CheckBoxVoltageFollower.Location = New System.Drawing.Point(32, 74)
        Me.CheckBoxVoltageFollower.Name = "CheckBoxVoltageFollower"
        Me.CheckBoxVoltageFollower.Size = New System.Drawing.Size(101, 17)
        Me.CheckBoxVoltageFollower.TabIndex = 130
        Me.CheckBoxVoltageFollower.Text = "Voltage follower"
        Me.CheckBoxVoltageFollower.UseVisualStyleBackColor = True
        '
        'LabelIndex43
        '
        Me.LabelIndex43.AutoSize = True
        Me.LabelIndex43.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelIndex43.ForeColor = System.Drawing.Color.DodgerBlue
        Me.LabelIndex43.Location = New System.Drawing.Point(3, 59)
        Me.LabelIndex43.Name = "LabelIndex43"
        Me.LabelIndex43.Size = New System.Drawing.Size(17, 12)
        Me.LabelIndex43.TabIndex = 129
        Me.LabelIndex43.Text = "43"
        '
        'LabelIndex42
        '
        Me.LabelIndex42.AutoSize = True
        Me.LabelIndex42.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelIndex42.ForeColor = System.Drawing.Color.DodgerBlue
        Me.LabelIndex42.Location = New System.Drawing.Point(3, 38)
        Me.LabelIndex42.Name = "LabelIndex42"
        Me.LabelIndex42.Size = New System.Drawing.Size(17, 12)
        Me.LabelIndex42.TabIndex = 128
        Me.LabelIndex42.Text = "42"
        '
        'LabelIndex41
        '
        Me.LabelIndex41.AutoSize = True
        Me.LabelIndex41.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelIndex41.ForeColor = System.Drawing.Color.DodgerBlue
        Me.LabelIndex41.Location = New System.Drawing.Point(3, 21)
        Me.LabelIndex41.Name = "LabelIndex41"
        Me.LabelIndex41.Size = New System.Drawing.Size(17, 12)
        Me.LabelIndex41.TabIndex = 127
        Me.LabelIndex41.Text = "41"
        '
        'LabelIndex40
        '
        Me.LabelIndex40.AutoSize = True
        Me.LabelIndex40.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelIndex40.ForeColor = System.Drawing.Color.DodgerBlue
        Me.LabelIndex40.Location = New System.Drawing.Point(3, 4)
        Me.LabelIndex40.Name = "LabelIndex40"
        Me.LabelIndex40.Size = New System.Drawing.Size(17, 12)
        Me.LabelIndex40.TabIndex = 126
        Me.LabelIndex40.Text = "40"
        '
        'CheckBoxCurrentSource
        '
        Me.CheckBoxCurrentSource.AutoSize = True
        Me.CheckBoxCurrentSource.Enabled = False
        Me.CheckBoxCurrentSource.Location = New System.Drawing.Point(32, 57)
        Me.CheckBoxCurrentSource.Name = "CheckBoxCurrentSource"
        Me.CheckBoxCurrentSource.Size = New System.Drawing.Size(95, 17)
        Me.CheckBoxCurrentSource.TabIndex = 125
        Me.CheckBoxCurrentSource.Text = "Current source"
        Me.CheckBoxCurrentSource.UseVisualStyleBackColor = True
        '
        'RadioButtonConverterDualModeSlave
        '
        Me.RadioButtonConverterDualModeSlave.AutoSize = True
        Me.RadioButtonConverterDualModeSlave.Location = New System.Drawing.Point(32, 36)
        Me.RadioButtonConverterDualModeSlave.Name = "RadioButtonConverterDualModeSlave"
        Me.RadioButtonConverterDualModeSlave.Size = New System.Drawing.Size(165, 17)
        Me.RadioButtonConverterDualModeSlave.TabIndex = 2
        Me.RadioButtonConverterDualModeSlave.TabStop = True
        Me.RadioButtonConverterDualModeSlave.Text = "Dual mode: converter is slave"
        Me.RadioButtonConverterDualModeSlave.UseVisualStyleBackColor = True
        '
        'RadioButtonConverterDualModeMaster
        '
        Me.RadioButtonConverterDualModeMaster.AutoSize = True
        Me.RadioButtonConverterDualModeMaster.Location = New System.Drawing.Point(32, 19)
        Me.RadioButtonConverterDualModeMaster.Name = "RadioButtonConverterDualModeMaster"
        Me.RadioButtonConverterDualModeMaster.Size = New System.Drawing.Size(171, 17)
        Me.RadioButtonConverterDualModeMaster.TabIndex = 1
        Me.RadioButtonConverterDualModeMaster.TabStop = True
        Me.RadioButtonConverterDualModeMaster.Text = "Dual mode: converter is master"
        Me.RadioButtonConverterDualModeMaster.UseVisualStyleBackColor = True
        '
        'RadioButtonConverterNormalMode
        '
        Me.RadioButtonConverterNormalMode.AutoSize = True
        Me.RadioButtonConverterNormalMode.Location = New System.Drawing.Point(32, 2)
        Me.RadioButtonConverterNormalMode.Name = "RadioButtonConverterNormalMode"
        Me.RadioButtonConverterNormalMode.Size = New System.Drawing.Size(145, 17)
        Me.RadioButtonConverterNormalMode.TabIndex = 0
        Me.RadioButtonConverterNormalMode.TabStop = True
        Me.RadioButtonConverterNormalMode.Text = "Converter in normal mode"
        Me.RadioButtonConverterNormalMode.UseVisualStyleBackColor = True
        '
        'ButtonSendSettings
        '
        Me.ButtonSendSettings.Enabled = False
        Me.ButtonSendSettings.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonSendSettings.ForeColor = System.Drawing.Color.FromArgb(64, 64, 64)
        Me.ButtonSendSettings.Location = New System.Drawing.Point(251, 544)
        Me.ButtonSendSettings.Name = "ButtonSendSettings"
        Me.ButtonSendSettings.Size = New System.Drawing.Size(512, 25)
        Me.ButtonSendSettings.TabIndex = 190
        Me.ButtonSendSettings.Text = "Send all settings to converter"
        Me.ButtonSendSettings.UseVisualStyleBackColor = True
        '
        'LabelIndex80
        '
        Me.LabelIndex80.AutoSize = True
        Me.LabelIndex80.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelIndex80.ForeColor = System.Drawing.Color.DodgerBlue
        Me.LabelIndex80.Location = New System.Drawing.Point(365, 457)
        Me.LabelIndex80.Name = "LabelIndex80"
        Me.LabelIndex80.Size = New System.Drawing.Size(17, 12)
        Me.LabelIndex80.TabIndex = 189
        Me.LabelIndex80.Text = "80"
        '
        'CheckBoxTProtect
        '
        Me.CheckBoxTProtect.AutoSize = True
        Me.CheckBoxTProtect.Enabled = False
        Me.CheckBoxTProtect.Location = New System.Drawing.Point(394, 455)
        Me.CheckBoxTProtect.Name = "CheckBoxTProtect"
        Me.CheckBoxTProtect.Size = New System.Drawing.Size(201, 17)
        Me.CheckBoxTProtect.TabIndex = 186
        Me.CheckBoxTProtect.Text = "CAN bus external temperature sensor"
        Me.CheckBoxTProtect.UseVisualStyleBackColor = True
        '
        'Label83
        '
        Me.Label83.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label83.Location = New System.Drawing.Point(367, 448)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(395, 2)
        Me.Label83.TabIndex = 185
        Me.Label83.Text = "-"
        Me.Label83.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label82
        '
        Me.Label82.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label82.Location = New System.Drawing.Point(367, 316)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(395, 2)
        Me.Label82.TabIndex = 184
        Me.Label82.Text = "-"
        Me.Label82.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label81
        '
        Me.Label81.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label81.Location = New System.Drawing.Point(367, 255)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(395, 2)
        Me.Label81.TabIndex = 183
        Me.Label81.Text = "-"
        Me.Label81.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LabelIndex28
        '
        Me.LabelIndex28.AutoSize = True
        Me.LabelIndex28.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelIndex28.ForeColor = System.Drawing.Color.DodgerBlue
        Me.LabelIndex28.Location = New System.Drawing.Point(6, 319)
        Me.LabelIndex28.Name = "LabelIndex28"
        Me.LabelIndex28.Size = New System.Drawing.Size(17, 12)
        Me.LabelIndex28.TabIndex = 182
        Me.LabelIndex28.Text = "28"
        Me.LabelIndex28.Visible = False
        '
        'GroupBoxHelp
        '
        Me.GroupBoxHelp.Controls.Add(Me.TextBoxHelp)
        Me.GroupBoxHelp.Enabled = False
        Me.GroupBoxHelp.Location = New System.Drawing.Point(11, 320)
        Me.GroupBoxHelp.Name = "GroupBoxHelp"
        Me.GroupBoxHelp.Size = New System.Drawing.Size(316, 292)
        Me.GroupBoxHelp.TabIndex = 140
        Me.GroupBoxHelp.TabStop = False
        Me.GroupBoxHelp.Text = "Help"
        '
        'TextBoxHelp
        '
        Me.TextBoxHelp.BackColor = System.Drawing.SystemColors.Control
        Me.TextBoxHelp.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxHelp.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TextBoxHelp.Location = New System.Drawing.Point(9, 20)
        Me.TextBoxHelp.Multiline = True
        Me.TextBoxHelp.Name = "TextBoxHelp"
        Me.TextBoxHelp.ReadOnly = True
        Me.TextBoxHelp.Size = New System.Drawing.Size(298, 265)
        Me.TextBoxHelp.TabIndex = 0
        Me.TextBoxHelp.Text = "Click anywhere to show help on topics..."
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OpenToolStripButton, Me.SaveToolStripButton, Me.OptionsToolStripButton})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(1135, 25)
        Me.ToolStrip1.TabIndex = 141
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'OpenToolStripButton
        '
        Me.OpenToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.OpenToolStripButton.Enabled = False
        Me.OpenToolStripButton.Image = CType(resources.GetObject("OpenToolStripButton.Image"), System.Drawing.Image)
        Me.OpenToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.OpenToolStripButton.Name = "OpenToolStripButton"
        Me.OpenToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.OpenToolStripButton.Text = "&Load settings"
        Me.OpenToolStripButton.ToolTipText = "Load settings (default or from file)"
        '
        'SaveToolStripButton
        '
        Me.SaveToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.SaveToolStripButton.Enabled = False
        Me.SaveToolStripButton.Image = CType(resources.GetObject("SaveToolStripButton.Image"), System.Drawing.Image)
        Me.SaveToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.SaveToolStripButton.Name = "SaveToolStripButton"
        Me.SaveToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.SaveToolStripButton.Text = "Save settings to file..."
        '
        'OptionsToolStripButton
        '
        Me.OptionsToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.OptionsToolStripButton.Enabled = False
        Me.OptionsToolStripButton.Image = CType(resources.GetObject("OptionsToolStripButton.Image"), System.Drawing.Image)
        Me.OptionsToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.OptionsToolStripButton.Name = "OptionsToolStripButton"
        Me.OptionsToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.OptionsToolStripButton.Text = "Options"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'ConfigForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1135, 648)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.GroupBoxHelp)
        Me.Controls.Add(Me.GroupBoxSettings)
        Me.Controls.Add(Me.GroupBoxMonitor)
        Me.Controls.Add(Me.LabelRx)
        Me.Controls.Add(Me.LabelTx)
        Me.Controls.Add(Me.StatusStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "ConfigForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Form1"
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.GroupBoxMonitor.ResumeLayout(False)
        Me.GroupBoxMonitor.PerformLayout()
        Me.GroupBoxSettings.ResumeLayout(False)
        Me.GroupBoxSettings.PerformLayout()
        Me.PanelVProtect.ResumeLayout(False)
        Me.PanelVProtect.PerformLayout()
        Me.PanelTProtect.ResumeLayout(False)
        Me.PanelTProtect.PerformLayout()
        Me.PanelMode.ResumeLayout(False)
        Me.PanelMode.PerformLayout()
        Me.GroupBoxHelp.ResumeLayout(False)
        Me.GroupBoxHelp.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
