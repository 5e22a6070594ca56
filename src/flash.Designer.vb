<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class flash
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
        Me.LabelFile = New System.Windows.Forms.Label()
        Me.ButtonSelect = New System.Windows.Forms.Button()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.LabelStatus = New System.Windows.Forms.Label()
        Me.ButtonProgram = New System.Windows.Forms.Button()
        Me.ButtonClose = New System.Windows.Forms.Button()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.LabelStatus)
        Me.GroupBox1.Controls.Add(Me.ProgressBar1)
        Me.GroupBox1.Controls.Add(Me.ButtonSelect)
        Me.GroupBox1.Controls.Add(Me.LabelFile)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(285, 110)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Firmware file"
        '
        'LabelFile
        '
        Me.LabelFile.Location = New System.Drawing.Point(15, 20)
        Me.LabelFile.Name = "LabelFile"
        Me.LabelFile.Size = New System.Drawing.Size(260, 13)
        Me.LabelFile.TabIndex = 1
        Me.LabelFile.Text = "-"
        '
        'ButtonSelect
        '
        Me.ButtonSelect.Location = New System.Drawing.Point(18, 40)
        Me.ButtonSelect.Name = "ButtonSelect"
        Me.ButtonSelect.Size = New System.Drawing.Size(110, 25)
        Me.ButtonSelect.TabIndex = 2
        Me.ButtonSelect.UseVisualStyleBackColor = True
        Me.ButtonSelect.Text = "&Select file..."
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(18, 74)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(250, 13)
        Me.ProgressBar1.TabIndex = 3
        '
        'LabelStatus
        '
        Me.LabelStatus.Location = New System.Drawing.Point(15, 92)
        Me.LabelStatus.Name = "LabelStatus"
        Me.LabelStatus.Size = New System.Drawing.Size(260, 13)
        Me.LabelStatus.TabIndex = 4
        '
        'ButtonProgram
        '
        Me.ButtonProgram.Location = New System.Drawing.Point(159, 131)
        Me.ButtonProgram.Name = "ButtonProgram"
        Me.ButtonProgram.Size = New System.Drawing.Size(66, 25)
        Me.ButtonProgram.TabIndex = 5
        Me.ButtonProgram.UseVisualStyleBackColor = True
        Me.ButtonProgram.Enabled = False
        Me.ButtonProgram.Text = "&Program"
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
        'flash
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.ButtonClose
        Me.ClientSize = New System.Drawing.Size(309, 166)
        Me.Controls.Add(Me.ButtonClose)
        Me.Controls.Add(Me.ButtonProgram)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "flash"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Firmware update"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents LabelFile As Label
    Friend WithEvents ButtonSelect As Button
    Friend WithEvents ProgressBar1 As ProgressBar
    Friend WithEvents LabelStatus As Label
    Friend WithEvents ButtonProgram As Button
    Friend WithEvents ButtonClose As Button
    Friend WithEvents OpenFileDialog1 As OpenFileDialog
End Class
