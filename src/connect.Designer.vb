<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class connect
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.RadioButtonCOMmanual = New System.Windows.Forms.RadioButton()
        Me.TextBoxCOMpoort = New System.Windows.Forms.TextBox()
        Me.RadioButtonCOMsearch = New System.Windows.Forms.RadioButton()
        Me.LabelStatus = New System.Windows.Forms.Label()
        Me.ButtonConnect = New System.Windows.Forms.Button()
        Me.ButtonDemo = New System.Windows.Forms.Button()
        Me.ButtonClose = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.LabelStatus)
        Me.GroupBox1.Controls.Add(Me.RadioButtonCOMsearch)
        Me.GroupBox1.Controls.Add(Me.TextBoxCOMpoort)
        Me.GroupBox1.Controls.Add(Me.RadioButtonCOMmanual)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(285, 110)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Converter connection (USB)"
        '
        'RadioButtonCOMmanual
        '
        Me.RadioButtonCOMmanual.AutoSize = True
        Me.RadioButtonCOMmanual.Checked = True
        Me.RadioButtonCOMmanual.Location = New System.Drawing.Point(18, 24)
        Me.RadioButtonCOMmanual.Name = "RadioButtonCOMmanual"
        Me.RadioButtonCOMmanual.Size = New System.Drawing.Size(76, 17)
        Me.RadioButtonCOMmanual.TabIndex = 1
        Me.RadioButtonCOMmanual.TabStop = True
        Me.RadioButtonCOMmanual.Text = "COM port:"
        Me.RadioButtonCOMmanual.UseVisualStyleBackColor = True
        '
        'TextBoxCOMpoort
        '
        Me.TextBoxCOMpoort.Location = New System.Drawing.Point(110, 22)
        Me.TextBoxCOMpoort.Name = "TextBoxCOMpoort"
        Me.TextBoxCOMpoort.Size = New System.Drawing.Size(40, 20)
        Me.TextBoxCOMpoort.TabIndex = 2
        '
        'RadioButtonCOMsearch
        '
        Me.RadioButtonCOMsearch.AutoSize = True
        Me.RadioButtonCOMsearch.Location = New System.Drawing.Point(18, 50)
        Me.RadioButtonCOMsearch.Name = "RadioButtonCOMsearch"
        Me.RadioButtonCOMsearch.Size = New System.Drawing.Size(150, 17)
        Me.RadioButtonCOMsearch.TabIndex = 3
        Me.RadioButtonCOMsearch.Text = "Search the COM ports"
        Me.RadioButtonCOMsearch.UseVisualStyleBackColor = True
        '
        'LabelStatus
        '
        Me.LabelStatus.AutoSize = True
        Me.LabelStatus.Location = New System.Drawing.Point(15, 82)
        Me.LabelStatus.Name = "LabelStatus"
        Me.LabelStatus.Size = New System.Drawing.Size(10, 13)
        Me.LabelStatus.TabIndex = 4
        '
        'ButtonConnect
        '
        Me.ButtonConnect.Location = New System.Drawing.Point(12, 131)
        Me.ButtonConnect.Name = "ButtonConnect"
        Me.ButtonConnect.Size = New System.Drawing.Size(90, 25)
        Me.ButtonConnect.TabIndex = 5
        Me.ButtonConnect.Text = "C&onnect"
        Me.ButtonConnect.UseVisualStyleBackColor = True
        '
        'ButtonDemo
        '
        Me.ButtonDemo.Location = New System.Drawing.Point(110, 131)
        Me.ButtonDemo.Name = "ButtonDemo"
        Me.ButtonDemo.Size = New System.Drawing.Size(90, 25)
        Me.ButtonDemo.TabIndex = 6
        Me.ButtonDemo.Text = "&Demo mode"
        Me.ButtonDemo.UseVisualStyleBackColor = True
        '
        'ButtonClose
        '
        Me.ButtonClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ButtonClose.Location = New System.Drawing.Point(231, 131)
        Me.ButtonClose.Name = "ButtonClose"
        Me.ButtonClose.Size = New System.Drawing.Size(66, 25)
        Me.ButtonClose.TabIndex = 7
        Me.ButtonClose.Text = "&Close"
        Me.ButtonClose.UseVisualStyleBackColor = True
        '
        'connect
        '
        Me.AcceptButton = Me.ButtonConnect
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.ButtonClose
        Me.ClientSize = New System.Drawing.Size(309, 166)
        Me.Controls.Add(Me.ButtonClose)
        Me.Controls.Add(Me.ButtonDemo)
        Me.Controls.Add(Me.ButtonConnect)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "connect"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Connect"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents RadioButtonCOMmanual As RadioButton
    Friend WithEvents TextBoxCOMpoort As TextBox
    Friend WithEvents RadioButtonCOMsearch As RadioButton
    Friend WithEvents LabelStatus As Label
    Friend WithEvents ButtonConnect As Button
    Friend WithEvents ButtonDemo As Button
    Friend WithEvents ButtonClose As Button
End Class
