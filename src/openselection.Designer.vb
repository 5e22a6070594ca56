<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class openselection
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
        Me.RadioButton12V = New System.Windows.Forms.RadioButton()
        Me.RadioButton24V = New System.Windows.Forms.RadioButton()
        Me.RadioButtonDualMode = New System.Windows.Forms.RadioButton()
        Me.RadioButtonFile = New System.Windows.Forms.RadioButton()
        Me.ButtonLoad = New System.Windows.Forms.Button()
        Me.ButtonClose = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.RadioButtonFile)
        Me.GroupBox1.Controls.Add(Me.RadioButtonDualMode)
        Me.GroupBox1.Controls.Add(Me.RadioButton24V)
        Me.GroupBox1.Controls.Add(Me.RadioButton12V)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(285, 110)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Load settings"
        '
        'RadioButton12V
        '
        Me.RadioButton12V.Location = New System.Drawing.Point(18, 20)
        Me.RadioButton12V.Name = "RadioButton12V"
        Me.RadioButton12V.Size = New System.Drawing.Size(200, 17)
        Me.RadioButton12V.AutoSize = True
        Me.RadioButton12V.TabIndex = 1
        Me.RadioButton12V.Text = "Default settings: 12 V system"
        Me.RadioButton12V.UseVisualStyleBackColor = True
        Me.RadioButton12V.Checked = True
        '
        'RadioButton24V
        '
        Me.RadioButton24V.Location = New System.Drawing.Point(18, 42)
        Me.RadioButton24V.Name = "RadioButton24V"
        Me.RadioButton24V.Size = New System.Drawing.Size(200, 17)
        Me.RadioButton24V.AutoSize = True
        Me.RadioButton24V.TabIndex = 2
        Me.RadioButton24V.Text = "Default settings: 24 V system"
        Me.RadioButton24V.UseVisualStyleBackColor = True
        '
        'RadioButtonDualMode
        '
        Me.RadioButtonDualMode.Location = New System.Drawing.Point(18, 64)
        Me.RadioButtonDualMode.Name = "RadioButtonDualMode"
        Me.RadioButtonDualMode.Size = New System.Drawing.Size(200, 17)
        Me.RadioButtonDualMode.AutoSize = True
        Me.RadioButtonDualMode.TabIndex = 3
        Me.RadioButtonDualMode.Text = "Default settings: dual mode"
        Me.RadioButtonDualMode.UseVisualStyleBackColor = True
        '
        'RadioButtonFile
        '
        Me.RadioButtonFile.Location = New System.Drawing.Point(18, 86)
        Me.RadioButtonFile.Name = "RadioButtonFile"
        Me.RadioButtonFile.Size = New System.Drawing.Size(200, 17)
        Me.RadioButtonFile.AutoSize = True
        Me.RadioButtonFile.TabIndex = 4
        Me.RadioButtonFile.Text = "Settings from a file..."
        Me.RadioButtonFile.UseVisualStyleBackColor = True
        '
        'ButtonLoad
        '
        Me.ButtonLoad.Location = New System.Drawing.Point(159, 131)
        Me.ButtonLoad.Name = "ButtonLoad"
        Me.ButtonLoad.Size = New System.Drawing.Size(66, 25)
        Me.ButtonLoad.TabIndex = 5
        Me.ButtonLoad.UseVisualStyleBackColor = True
        Me.ButtonLoad.Text = "&Load"
        '
        'ButtonClose
        '
        Me.ButtonClose.Location = New System.Drawing.Point(231, 131)
        Me.ButtonClose.Name = "ButtonClose"
        Me.ButtonClose.Size = New System.Drawing.Size(66, 25)
        Me.ButtonClose.TabIndex = 6
        Me.ButtonClose.UseVisualStyleBackColor = True
        Me.ButtonClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ButtonClose.Text = "&Close"
        '
        'openselection
        '
        Me.AcceptButton = Me.ButtonLoad
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.ButtonClose
        Me.ClientSize = New System.Drawing.Size(309, 166)
        Me.Controls.Add(Me.ButtonClose)
        Me.Controls.Add(Me.ButtonLoad)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "openselection"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Load settings"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents RadioButton12V As RadioButton
    Friend WithEvents RadioButton24V As RadioButton
    Friend WithEvents RadioButtonDualMode As RadioButton
    Friend WithEvents RadioButtonFile As RadioButton
    Friend WithEvents ButtonLoad As Button
    Friend WithEvents ButtonClose As Button
End Class
