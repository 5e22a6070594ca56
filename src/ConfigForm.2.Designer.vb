Partial Class ConfigForm
    Inherits System.Windows.Forms.Form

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
End Class
