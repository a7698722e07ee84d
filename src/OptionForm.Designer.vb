<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class OptionForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.OKButton = New System.Windows.Forms.Button
        Me.CancleButton = New System.Windows.Forms.Button
        Me.Normal = New System.Windows.Forms.TabPage
        Me.InfoBox = New System.Windows.Forms.CheckBox
        Me.Sound = New System.Windows.Forms.CheckBox
        Me.Scan = New System.Windows.Forms.Button
        Me.AutoBackPath = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Autoback = New System.Windows.Forms.CheckBox
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.Scan2 = New System.Windows.Forms.Button
        Me.CSFFilePath = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Scan1 = New System.Windows.Forms.Button
        Me.RulesFilePath = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.CleanBackup = New System.Windows.Forms.Button
        Me.OpenBackFolder = New System.Windows.Forms.Button
        Me.Normal.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.SuspendLayout()
        '
        'OKButton
        '
        Me.OKButton.Location = New System.Drawing.Point(0, 153)
        Me.OKButton.Name = "OKButton"
        Me.OKButton.Size = New System.Drawing.Size(95, 22)
        Me.OKButton.TabIndex = 5
        Me.OKButton.Text = My.Resources.Resources.Form_Option_OKButton
        Me.OKButton.UseVisualStyleBackColor = True
        '
        'CancleButton
        '
        Me.CancleButton.Location = New System.Drawing.Point(101, 153)
        Me.CancleButton.Name = "CancleButton"
        Me.CancleButton.Size = New System.Drawing.Size(95, 22)
        Me.CancleButton.TabIndex = 6
        Me.CancleButton.Text = My.Resources.Resources.Form_Option_CancelButton
        Me.CancleButton.UseVisualStyleBackColor = True
        '
        'Normal
        '
        Me.Normal.Controls.Add(Me.InfoBox)
        Me.Normal.Controls.Add(Me.Sound)
        Me.Normal.Location = New System.Drawing.Point(4, 22)
        Me.Normal.Name = "Normal"
        Me.Normal.Padding = New System.Windows.Forms.Padding(3)
        Me.Normal.Size = New System.Drawing.Size(268, 121)
        Me.Normal.TabIndex = 1
        Me.Normal.Text = My.Resources.Resources.Form_Option_NormalLabel
        Me.Normal.UseVisualStyleBackColor = True
        '
        'InfoBox
        '
        Me.InfoBox.AutoSize = True
        Me.InfoBox.Location = New System.Drawing.Point(8, 31)
        Me.InfoBox.Name = "InfoBox"
        Me.InfoBox.Size = New System.Drawing.Size(132, 16)
        Me.InfoBox.TabIndex = 4
        Me.InfoBox.Text = My.Resources.Resources.Form_Option_Normal_UseMsgBox
        Me.InfoBox.UseVisualStyleBackColor = True
        '
        'Sound
        '
        Me.Sound.AutoSize = True
        Me.Sound.Location = New System.Drawing.Point(8, 10)
        Me.Sound.Name = "Sound"
        Me.Sound.Size = New System.Drawing.Size(72, 16)
        Me.Sound.TabIndex = 3
        Me.Sound.Text = My.Resources.Resources.Form_Option_Normal_OpenSound
        Me.Sound.UseVisualStyleBackColor = True
        '
        'Scan
        '
        Me.Scan.Location = New System.Drawing.Point(192, 45)
        Me.Scan.Name = "Scan"
        Me.Scan.Size = New System.Drawing.Size(71, 21)
        Me.Scan.TabIndex = 2
        Me.Scan.Text = My.Resources.Resources.Form_Option_Scan
        Me.Scan.UseVisualStyleBackColor = True
        '
        'AutoBackPath
        '
        Me.AutoBackPath.Location = New System.Drawing.Point(10, 46)
        Me.AutoBackPath.Name = "AutoBackPath"
        Me.AutoBackPath.Size = New System.Drawing.Size(176, 21)
        Me.AutoBackPath.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(8, 27)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(59, 12)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "备份路径:"
        '
        'Autoback
        '
        Me.Autoback.AutoSize = True
        Me.Autoback.Location = New System.Drawing.Point(8, 6)
        Me.Autoback.Name = "Autoback"
        Me.Autoback.Size = New System.Drawing.Size(144, 16)
        Me.Autoback.TabIndex = 0
        Me.Autoback.Text = My.Resources.Resources.Form_Option_AutoBackup_OpenLabel
        Me.Autoback.UseVisualStyleBackColor = True
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.Normal)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Multiline = True
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(276, 147)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.OpenBackFolder)
        Me.TabPage1.Controls.Add(Me.CleanBackup)
        Me.TabPage1.Controls.Add(Me.Scan)
        Me.TabPage1.Controls.Add(Me.AutoBackPath)
        Me.TabPage1.Controls.Add(Me.Autoback)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(268, 121)
        Me.TabPage1.TabIndex = 2
        Me.TabPage1.Text = My.Resources.Resources.Form_Option_AutoBackupLabel
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Scan2)
        Me.TabPage2.Controls.Add(Me.CSFFilePath)
        Me.TabPage2.Controls.Add(Me.Label3)
        Me.TabPage2.Controls.Add(Me.Scan1)
        Me.TabPage2.Controls.Add(Me.RulesFilePath)
        Me.TabPage2.Controls.Add(Me.Label2)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(268, 121)
        Me.TabPage2.TabIndex = 3
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'Scan2
        '
        Me.Scan2.Location = New System.Drawing.Point(198, 63)
        Me.Scan2.Name = "Scan2"
        Me.Scan2.Size = New System.Drawing.Size(65, 21)
        Me.Scan2.TabIndex = 6
        Me.Scan2.Text = My.Resources.Resources.Form_Option_Scan
        Me.Scan2.UseVisualStyleBackColor = True
        '
        'CSFFilePath
        '
        Me.CSFFilePath.Location = New System.Drawing.Point(10, 63)
        Me.CSFFilePath.Name = "CSFFilePath"
        Me.CSFFilePath.Size = New System.Drawing.Size(182, 21)
        Me.CSFFilePath.TabIndex = 5
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(8, 48)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(143, 12)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "语言文件(Ra2*.CSF)位置:"
        '
        'Scan1
        '
        Me.Scan1.Location = New System.Drawing.Point(198, 24)
        Me.Scan1.Name = "Scan1"
        Me.Scan1.Size = New System.Drawing.Size(65, 21)
        Me.Scan1.TabIndex = 3
        Me.Scan1.Text = My.Resources.Resources.Form_Option_Scan
        Me.Scan1.UseVisualStyleBackColor = True
        '
        'RulesFilePath
        '
        Me.RulesFilePath.Location = New System.Drawing.Point(10, 24)
        Me.RulesFilePath.Name = "RulesFilePath"
        Me.RulesFilePath.Size = New System.Drawing.Size(182, 21)
        Me.RulesFilePath.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(8, 9)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(137, 12)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Rules(md).ini文件位置:"
        '
        'CleanBackup
        '
        Me.CleanBackup.Location = New System.Drawing.Point(92, 77)
        Me.CleanBackup.Name = "CleanBackup"
        Me.CleanBackup.Size = New System.Drawing.Size(71, 21)
        Me.CleanBackup.TabIndex = 3
        Me.CleanBackup.Text = "清除备份"
        Me.CleanBackup.UseVisualStyleBackColor = True
        '
        'OpenBackFolder
        '
        Me.OpenBackFolder.Location = New System.Drawing.Point(10, 77)
        Me.OpenBackFolder.Name = "OpenBackFolder"
        Me.OpenBackFolder.Size = New System.Drawing.Size(71, 21)
        Me.OpenBackFolder.TabIndex = 4
        Me.OpenBackFolder.Text = "查看文件"
        Me.OpenBackFolder.UseVisualStyleBackColor = True
        '
        'OptionForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(276, 179)
        Me.Controls.Add(Me.CancleButton)
        Me.Controls.Add(Me.OKButton)
        Me.Controls.Add(Me.TabControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "OptionForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "选项"
        Me.Normal.ResumeLayout(False)
        Me.Normal.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents OKButton As System.Windows.Forms.Button
    Friend WithEvents CancleButton As System.Windows.Forms.Button
    Friend WithEvents Normal As System.Windows.Forms.TabPage
    Friend WithEvents Autoback As System.Windows.Forms.CheckBox
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents AutoBackPath As System.Windows.Forms.TextBox
    Friend WithEvents Sound As System.Windows.Forms.CheckBox
    Friend WithEvents InfoBox As System.Windows.Forms.CheckBox
    Friend WithEvents Scan As System.Windows.Forms.Button
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents Scan1 As System.Windows.Forms.Button
    Friend WithEvents RulesFilePath As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Scan2 As System.Windows.Forms.Button
    Friend WithEvents CSFFilePath As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents OpenBackFolder As System.Windows.Forms.Button
    Friend WithEvents CleanBackup As System.Windows.Forms.Button
End Class
