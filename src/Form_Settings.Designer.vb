<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_Settings
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing Then
                If Not (components Is Nothing) Then
                    components.Dispose()
                End If
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.BtnSave = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.CbStartup = New System.Windows.Forms.CheckBox()
        Me.CbMinimizeToTray = New System.Windows.Forms.CheckBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.CbAutoDrawUpdate = New System.Windows.Forms.CheckBox()
        Me.CbDrawNotifications = New System.Windows.Forms.CheckBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.CbEnableSound = New System.Windows.Forms.CheckBox()
        Me.CbEnableNotifications = New System.Windows.Forms.CheckBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.CbNotificationStyle = New System.Windows.Forms.ComboBox()
        Me.LblPreview = New System.Windows.Forms.LinkLabel()
        Me.CbAutoHide = New System.Windows.Forms.CheckBox()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'BtnSave
        '
        Me.BtnSave.Location = New System.Drawing.Point(17, 254)
        Me.BtnSave.Name = "BTN_Save"
        Me.BtnSave.Size = New System.Drawing.Size(171, 46)
        Me.BtnSave.TabIndex = 0
        Me.BtnSave.Text = "Save"
        Me.BtnSave.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.CbStartup)
        Me.GroupBox1.Controls.Add(Me.CbMinimizeToTray)
        Me.GroupBox1.Location = New System.Drawing.Point(11, 7)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(190, 64)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "General"
        '
        'CbStartup
        '
        Me.CbStartup.AutoSize = True
        Me.CbStartup.Checked = True
        Me.CbStartup.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CbStartup.Location = New System.Drawing.Point(6, 15)
        Me.CbStartup.Name = "CB_Startup"
        Me.CbStartup.Size = New System.Drawing.Size(127, 17)
        Me.CbStartup.TabIndex = 1
        Me.CbStartup.Text = "Load On Windows Start"
        Me.CbStartup.UseVisualStyleBackColor = True
        '
        'CbMinimizeToTray
        '
        Me.CbMinimizeToTray.AutoSize = True
        Me.CbMinimizeToTray.Location = New System.Drawing.Point(6, 38)
        Me.CbMinimizeToTray.Name = "CB_MinimizeToTray"
        Me.CbMinimizeToTray.Size = New System.Drawing.Size(177, 17)
        Me.CbMinimizeToTray.TabIndex = 0
        Me.CbMinimizeToTray.Text = "Minimize To Tray Instead Of Taskbar"
        Me.CbMinimizeToTray.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.CbAutoDrawUpdate)
        Me.GroupBox2.Controls.Add(Me.CbDrawNotifications)
        Me.GroupBox2.Location = New System.Drawing.Point(11, 159)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(190, 62)
        Me.GroupBox2.TabIndex = 2
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Drawing"
        '
        'CbAutoDrawUpdate
        '
        Me.CbAutoDrawUpdate.AutoSize = True
        Me.CbAutoDrawUpdate.Checked = True
        Me.CbAutoDrawUpdate.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CbAutoDrawUpdate.Location = New System.Drawing.Point(6, 37)
        Me.CbAutoDrawUpdate.Name = "CB_AutoDrawUpdate"
        Me.CbAutoDrawUpdate.Size = New System.Drawing.Size(143, 17)
        Me.CbAutoDrawUpdate.TabIndex = 1
        Me.CbAutoDrawUpdate.Text = "Automatically Get Updates"
        Me.CbAutoDrawUpdate.UseVisualStyleBackColor = True
        '
        'CbDrawNotifications
        '
        Me.CbDrawNotifications.AutoSize = True
        Me.CbDrawNotifications.Checked = True
        Me.CbDrawNotifications.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CbDrawNotifications.Location = New System.Drawing.Point(6, 14)
        Me.CbDrawNotifications.Name = "CB_DrawNotifications"
        Me.CbDrawNotifications.Size = New System.Drawing.Size(154, 17)
        Me.CbDrawNotifications.TabIndex = 0
        Me.CbDrawNotifications.Text = "Show New Draw Notifications"
        Me.CbDrawNotifications.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.CbAutoHide)
        Me.GroupBox3.Controls.Add(Me.CbEnableSound)
        Me.GroupBox3.Controls.Add(Me.CbEnableNotifications)
        Me.GroupBox3.Controls.Add(Me.Label1)
        Me.GroupBox3.Controls.Add(Me.CbNotificationStyle)
        Me.GroupBox3.Controls.Add(Me.LblPreview)
        Me.GroupBox3.Location = New System.Drawing.Point(11, 77)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(190, 77)
        Me.GroupBox3.TabIndex = 3
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Notifications"
        '
        'CbEnableSound
        '
        Me.CbEnableSound.AutoSize = True
        Me.CbEnableSound.Checked = True
        Me.CbEnableSound.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CbEnableSound.Location = New System.Drawing.Point(6, 16)
        Me.CbEnableSound.Name = "CB_EnableSound"
        Me.CbEnableSound.Size = New System.Drawing.Size(114, 17)
        Me.CbEnableSound.TabIndex = 12
        Me.CbEnableSound.Text = "Enable Sound FX"
        Me.CbEnableSound.UseVisualStyleBackColor = True
        '
        'CbEnableNotifications
        '
        Me.CbEnableNotifications.AutoSize = True
        Me.CbEnableNotifications.Checked = True
        Me.CbEnableNotifications.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CbEnableNotifications.Location = New System.Drawing.Point(6, 39)
        Me.CbEnableNotifications.Name = "CB_EnableNotifications"
        Me.CbEnableNotifications.Size = New System.Drawing.Size(128, 17)
        Me.CbEnableNotifications.TabIndex = 11
        Me.CbEnableNotifications.Text = "Enable Notifications"
        Me.CbEnableNotifications.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(5, 60)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(64, 13)
        Me.Label1.TabIndex = 10
        Me.Label1.Text = "Show Style:"
        '
        'CbNotificationStyle
        '
        Me.CbNotificationStyle.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CbNotificationStyle.FormattingEnabled = True
        Me.CbNotificationStyle.Items.AddRange(New Object() {"Fade In", "Slide Up"})
        Me.CbNotificationStyle.Location = New System.Drawing.Point(72, 56)
        Me.CbNotificationStyle.Name = "CB_NotificationStyle"
        Me.CbNotificationStyle.Size = New System.Drawing.Size(77, 21)
        Me.CbNotificationStyle.TabIndex = 7
        '
        'LblPreview
        '
        Me.LblPreview.AutoSize = True
        Me.LblPreview.Location = New System.Drawing.Point(156, 59)
        Me.LblPreview.Name = "LBL_Preview"
        Me.LblPreview.Size = New System.Drawing.Size(42, 13)
        Me.LblPreview.TabIndex = 9
        Me.LblPreview.TabStop = True
        Me.LblPreview.Text = "Preview"
        '
        'CbAutoHide
        '
        Me.CbAutoHide.AutoSize = True
        Me.CbAutoHide.Checked = True
        Me.CbAutoHide.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CbAutoHide.Location = New System.Drawing.Point(101, 16)
        Me.CbAutoHide.Name = "CB_AutoHide"
        Me.CbAutoHide.Size = New System.Drawing.Size(86, 17)
        Me.CbAutoHide.TabIndex = 13
        Me.CbAutoHide.Text = "Auto-Hide 10s"
        Me.CbAutoHide.UseVisualStyleBackColor = True
        '
        'Form_Settings
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(209, 311)
        Me.ControlBox = False
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.BtnSave)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form_Settings"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Settings"
        Me.TopMost = True
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BtnSave As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents CbStartup As System.Windows.Forms.CheckBox
    Friend WithEvents CbMinimizeToTray As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents CbAutoDrawUpdate As System.Windows.Forms.CheckBox
    Friend WithEvents CbDrawNotifications As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents CbEnableSound As System.Windows.Forms.CheckBox
    Friend WithEvents CbEnableNotifications As System.Windows.Forms.CheckBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents CbNotificationStyle As System.Windows.Forms.ComboBox
    Friend WithEvents LblPreview As System.Windows.Forms.LinkLabel
    Friend WithEvents CbAutoHide As System.Windows.Forms.CheckBox
End Class
