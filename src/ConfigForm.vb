<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class ConfigForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Byte fields hold only 0 to 255 and cannot be negative. Converting a wider or negative value
    ''' with CByte throws OverflowException instead of wrapping, so a larger quantity has to be
    ''' split across the three bytes that follow.
    ''' </summary>
    Public MaxStroomSetInTS As Byte
    Public stroomfactor_byte1 As Byte
    Public stroomfactor_byte2 As Byte
    Public stroomfactor_byte3 As Byte


    ''' <summary>
    ''' A single As clause applies to every name in the list, so all five of these are Byte, not
    ''' only the last.
    ''' </summary>
    Public ISMONcorr1, ISMONcorr2, ISMONcorr3, ISMONcorr4, ISMONcorr5 As Byte


    Public LabelWarningFlashNum As Integer

    Public NumModelVar As Byte

    ''' <summary>
    ''' This string is Nothing until first assigned, not an empty string, so checks on it must
    ''' handle Nothing.
    ''' </summary>
    Public LastFileName As String
    Public SaveConfText As String
    ''' <summary>
    ''' These four Byte fields, like the other Byte fields here, cannot represent a negative value;
    ''' an offset below zero needs a different encoding before it is stored.
    ''' </summary>
    Public NulcorrectieIN1 As Byte
    Public NulcorrectieIN2 As Byte
    Public NulcorrectieUIT1 As Byte
    Public NulcorrectieUIT2 As Byte


    ''' <summary>
    ''' As with the list above, all four names are Double and start at 0.0.
    ''' </summary>
    Public VinCorrectie, VoutCorrectie, IinCorrectie, IoutCorrectie As Double 'dit zijn slecs indicaties bij het opbouwen van het scherm


    Public ComCount As Integer
    Public SoftwareversieNummer As Integer
    Public softwareversie As String

    ''' <summary>
    ''' The array is Nothing until assigned, so indexing it earlier throws NullReferenceException.
    ''' An index past its length throws IndexOutOfRangeException.
    ''' </summary>
    Public HelpText As String()

    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' Each control below is declared WithEvents so handlers can bind with Handles clauses.
    ''' Renaming or removing a field breaks every Handles clause that names it.
    ''' </summary>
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

End Class
