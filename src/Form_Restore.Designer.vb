<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_Restore
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing Then
                If (components IsNot Nothing) Then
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
        Me.HeaderLabel = New System.Windows.Forms.Label()
        Me.LockerNameLabel = New System.Windows.Forms.Label()
        Me.TitleLabel = New System.Windows.Forms.Label()
        Me.StatusLabel = New System.Windows.Forms.Label()
        Me.PreviewBox = New System.Windows.Forms.PictureBox()
        Me.DrawLabel = New System.Windows.Forms.Label()
        Me.ScheduleLabel = New System.Windows.Forms.Label()
        Me.LockerComboBox = New System.Windows.Forms.ComboBox()
        Me.DrawComboBox = New System.Windows.Forms.ComboBox()
        Me.SelectionLabel = New System.Windows.Forms.Label()
        Me.ScheduleComboBox = New System.Windows.Forms.ComboBox()
        Me.RestoreLabel = New System.Windows.Forms.Label()
        Me.CancelButton = New System.Windows.Forms.Button()
        Me.RestoreButton = New System.Windows.Forms.Button()
        Me.RestoreWorker = New System.ComponentModel.BackgroundWorker
        Me.FooterLabel = New System.Windows.Forms.Label()
        Me.ModeLabel = New System.Windows.Forms.Label()
        Me.CountLabel = New System.Windows.Forms.Label()
        Me.LockersLabel = New System.Windows.Forms.Label()
        Me.DrawsLabel = New System.Windows.Forms.Label()
        Me.ScheduleValueLabel = New System.Windows.Forms.Label()
        Me.OpenFileDialog = New System.Windows.Forms.OpenFileDialog()
        CType(Me.PreviewBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'HeaderLabel
        '
        Me.HeaderLabel.AutoSize = True
        Me.HeaderLabel.Location = New System.Drawing.Point(57, 3)
        Me.HeaderLabel.Name = "Label2"
        Me.HeaderLabel.Size = New System.Drawing.Size(321, 45)
        Me.HeaderLabel.TabIndex = 0
        Me.HeaderLabel.Text = "Restore from backup"
        '
        'LockerNameLabel
        '
        Me.LockerNameLabel.AutoSize = True
        Me.LockerNameLabel.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LockerNameLabel.Location = New System.Drawing.Point(63, 52)
        Me.LockerNameLabel.Name = "LBL_LockerName"
        Me.LockerNameLabel.Size = New System.Drawing.Size(327, 45)
        Me.LockerNameLabel.TabIndex = 5
        Me.LockerNameLabel.Text = "Locker"
        Me.LockerNameLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TitleLabel
        '
        Me.TitleLabel.Location = New System.Drawing.Point(106, 114)
        Me.TitleLabel.Name = "Label1"
        Me.TitleLabel.Size = New System.Drawing.Size(302, 188)
        Me.TitleLabel.TabIndex = 6
        Me.TitleLabel.Text = "Select the backup file, then choose the locker, draw and schedule to restore."
        '
        'StatusLabel
        '
        Me.StatusLabel.Location = New System.Drawing.Point(217, 464)
        Me.StatusLabel.Name = "TSL"
        Me.StatusLabel.Size = New System.Drawing.Size(239, 17)
        Me.StatusLabel.TabIndex = 27
        Me.StatusLabel.Text = "Ready"
        Me.StatusLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.StatusLabel.Visible = False
        '
        'PreviewBox
        '
        Me.PreviewBox.BackColor = System.Drawing.Color.Transparent
        Me.PreviewBox.Location = New System.Drawing.Point(3, 465)
        Me.PreviewBox.Name = "PB"
        Me.PreviewBox.Size = New System.Drawing.Size(208, 17)
        Me.PreviewBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PreviewBox.TabIndex = 26
        Me.PreviewBox.TabStop = False
        Me.PreviewBox.Visible = False
        '
        'DrawLabel
        '
        Me.DrawLabel.AutoSize = True
        Me.DrawLabel.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DrawLabel.Location = New System.Drawing.Point(12, 309)
        Me.DrawLabel.Name = "Label3"
        Me.DrawLabel.Size = New System.Drawing.Size(115, 25)
        Me.DrawLabel.TabIndex = 34
        Me.DrawLabel.Text = "Locker to restore :"
        Me.DrawLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ScheduleLabel
        '
        Me.ScheduleLabel.AutoSize = True
        Me.ScheduleLabel.Location = New System.Drawing.Point(12, 341)
        Me.ScheduleLabel.Name = "Label4"
        Me.ScheduleLabel.Size = New System.Drawing.Size(115, 25)
        Me.ScheduleLabel.TabIndex = 35
        Me.ScheduleLabel.Text = "Draw to restore :"
        '
        'LockerComboBox
        '
        Me.LockerComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.LockerComboBox.FormattingEnabled = True
        Me.LockerComboBox.Items.AddRange(New Object() {"Locker 1", "Locker 2", "Locker 3"})
        Me.LockerComboBox.Location = New System.Drawing.Point(135, 309)
        Me.LockerComboBox.Name = "CB_Locker"
        Me.LockerComboBox.Size = New System.Drawing.Size(174, 25)
        Me.LockerComboBox.TabIndex = 36
        '
        'DrawComboBox
        '
        Me.DrawComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.DrawComboBox.FormattingEnabled = True
        Me.DrawComboBox.Items.AddRange(New Object() {"Draw 1", "Draw 2"})
        Me.DrawComboBox.Location = New System.Drawing.Point(135, 341)
        Me.DrawComboBox.Name = "CB_Draw"
        Me.DrawComboBox.Size = New System.Drawing.Size(174, 25)
        Me.DrawComboBox.TabIndex = 37
        '
        'SelectionLabel
        '
        Me.SelectionLabel.AutoSize = True
        Me.SelectionLabel.Location = New System.Drawing.Point(37, 383)
        Me.SelectionLabel.Name = "Label5"
        Me.SelectionLabel.Size = New System.Drawing.Size(90, 25)
        Me.SelectionLabel.TabIndex = 38
        Me.SelectionLabel.Text = "Schedule :"
        '
        'ScheduleComboBox
        '
        Me.ScheduleComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ScheduleComboBox.FormattingEnabled = True
        Me.ScheduleComboBox.Items.AddRange(New Object() {"only data from last back up", "up to 3 (three) days ago"})
        Me.ScheduleComboBox.Location = New System.Drawing.Point(135, 383)
        Me.ScheduleComboBox.Name = "CB_Schedule"
        Me.ScheduleComboBox.Size = New System.Drawing.Size(174, 25)
        Me.ScheduleComboBox.TabIndex = 39
        '
        'RestoreLabel
        '
        Me.RestoreLabel.AutoSize = True
        Me.RestoreLabel.Location = New System.Drawing.Point(140, 411)
        Me.RestoreLabel.Name = "Label6"
        Me.RestoreLabel.Size = New System.Drawing.Size(205, 50)
        Me.RestoreLabel.TabIndex = 40
        Me.RestoreLabel.Text = "Note: if the entire folder is given in the schedule, it will process the earlier " & _
            "data regardless of Schedule"
        '
        'CancelButton
        '
        Me.CancelButton.Location = New System.Drawing.Point(229, 433)
        Me.CancelButton.Name = "BTN_Cancel"
        Me.CancelButton.Size = New System.Drawing.Size(100, 28)
        Me.CancelButton.TabIndex = 41
        Me.CancelButton.Text = "Cancel"
        Me.CancelButton.UseVisualStyleBackColor = True
        '
        'RestoreButton
        '
        Me.RestoreButton.Location = New System.Drawing.Point(123, 433)
        Me.RestoreButton.Name = "BTN_Restore"
        Me.RestoreButton.Size = New System.Drawing.Size(100, 28)
        Me.RestoreButton.TabIndex = 42
        Me.RestoreButton.Text = "Restore now"
        Me.RestoreButton.UseVisualStyleBackColor = True
        '
        'RestoreWorker
        '
        Me.RestoreWorker.WorkerReportsProgress = True
        Me.RestoreWorker.WorkerSupportsCancellation = True
        '
        'FooterLabel
        '
        Me.FooterLabel.Location = New System.Drawing.Point(12, 312)
        Me.FooterLabel.Name = "Label7"
        Me.FooterLabel.Size = New System.Drawing.Size(19, 25)
        Me.FooterLabel.TabIndex = 43
        Me.FooterLabel.Text = ":"
        Me.FooterLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ModeLabel
        '
        Me.ModeLabel.Location = New System.Drawing.Point(12, 344)
        Me.ModeLabel.Name = "Label8"
        Me.ModeLabel.Size = New System.Drawing.Size(19, 25)
        Me.ModeLabel.TabIndex = 44
        Me.ModeLabel.Text = ":"
        Me.ModeLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CountLabel
        '
        Me.CountLabel.Location = New System.Drawing.Point(20, 386)
        Me.CountLabel.Name = "Label9"
        Me.CountLabel.Size = New System.Drawing.Size(19, 25)
        Me.CountLabel.TabIndex = 45
        Me.CountLabel.Text = ":"
        Me.CountLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LockersLabel
        '
        Me.LockersLabel.AutoSize = True
        Me.LockersLabel.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LockersLabel.ForeColor = System.Drawing.Color.Red
        Me.LockersLabel.Location = New System.Drawing.Point(313, 309)
        Me.LockersLabel.Name = "LBL_Lockers"
        Me.LockersLabel.Size = New System.Drawing.Size(130, 25)
        Me.LockersLabel.TabIndex = 46
        Me.LockersLabel.Text = "(not selected)"
        '
        'DrawsLabel
        '
        Me.DrawsLabel.AutoSize = True
        Me.DrawsLabel.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DrawsLabel.ForeColor = System.Drawing.Color.Red
        Me.DrawsLabel.Location = New System.Drawing.Point(313, 341)
        Me.DrawsLabel.Name = "LBL_Draws"
        Me.DrawsLabel.Size = New System.Drawing.Size(130, 25)
        Me.DrawsLabel.TabIndex = 47
        Me.DrawsLabel.Text = "(not selected)"
        '
        'ScheduleValueLabel
        '
        Me.ScheduleValueLabel.AutoSize = True
        Me.ScheduleValueLabel.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ScheduleValueLabel.ForeColor = System.Drawing.Color.Red
        Me.ScheduleValueLabel.Location = New System.Drawing.Point(313, 383)
        Me.ScheduleValueLabel.Name = "LBL_Schedule"
        Me.ScheduleValueLabel.Size = New System.Drawing.Size(130, 25)
        Me.ScheduleValueLabel.TabIndex = 48
        Me.ScheduleValueLabel.Text = "(not selected)"
        '
        'OpenFileDialog
        '
        Me.OpenFileDialog.FileName = "OpenFileDialog1"
        Me.OpenFileDialog.Filter = "Zip files (*.zip)|*.zip"
        Me.OpenFileDialog.Title = "Select backup file"
        '
        'Form_Restore
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(455, 486)
        Me.ControlBox = False
        Me.Controls.Add(Me.StatusLabel)
        Me.Controls.Add(Me.PreviewBox)
        Me.Controls.Add(Me.ScheduleValueLabel)
        Me.Controls.Add(Me.DrawsLabel)
        Me.Controls.Add(Me.LockersLabel)
        Me.Controls.Add(Me.CountLabel)
        Me.Controls.Add(Me.ModeLabel)
        Me.Controls.Add(Me.FooterLabel)
        Me.Controls.Add(Me.CancelButton)
        Me.Controls.Add(Me.RestoreButton)
        Me.Controls.Add(Me.ScheduleComboBox)
        Me.Controls.Add(Me.RestoreLabel)
        Me.Controls.Add(Me.DrawComboBox)
        Me.Controls.Add(Me.SelectionLabel)
        Me.Controls.Add(Me.LockerComboBox)
        Me.Controls.Add(Me.ScheduleLabel)
        Me.Controls.Add(Me.DrawLabel)
        Me.Controls.Add(Me.TitleLabel)
        Me.Controls.Add(Me.HeaderLabel)
        Me.Controls.Add(Me.LockerNameLabel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form_Restore"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        CType(Me.PreviewBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents HeaderLabel As System.Windows.Forms.Label
    Friend WithEvents LockerNameLabel As System.Windows.Forms.Label
    Friend WithEvents TitleLabel As System.Windows.Forms.Label
    Friend WithEvents StatusLabel As System.Windows.Forms.Label
    Friend WithEvents PreviewBox As System.Windows.Forms.PictureBox
    Friend WithEvents DrawLabel As System.Windows.Forms.Label
    Friend WithEvents ScheduleLabel As System.Windows.Forms.Label
    Friend WithEvents LockerComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents DrawComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents SelectionLabel As System.Windows.Forms.Label
    Friend WithEvents ScheduleComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents RestoreLabel As System.Windows.Forms.Label
    Friend Shadows WithEvents CancelButton As System.Windows.Forms.Button
    Friend WithEvents RestoreButton As System.Windows.Forms.Button
    Friend WithEvents RestoreWorker As System.ComponentModel.BackgroundWorker
    Friend WithEvents FooterLabel As System.Windows.Forms.Label
    Friend WithEvents ModeLabel As System.Windows.Forms.Label
    Friend WithEvents CountLabel As System.Windows.Forms.Label
    Friend WithEvents LockersLabel As System.Windows.Forms.Label
    Friend WithEvents DrawsLabel As System.Windows.Forms.Label
    Friend WithEvents ScheduleValueLabel As System.Windows.Forms.Label
    Friend WithEvents OpenFileDialog As System.Windows.Forms.OpenFileDialog
End Class
