<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_Backup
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form_Backup))
        Me.Label2 = New System.Windows.Forms.Label
        Me.LBL_LockerName = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.CB_Lockers = New System.Windows.Forms.CheckBox
        Me.CB_Draws = New System.Windows.Forms.CheckBox
        Me.CB_Schedule = New System.Windows.Forms.CheckBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.BTN_Backup = New System.Windows.Forms.Button
        Me.BTN_Cancel = New System.Windows.Forms.Button
        Me.TSL = New System.Windows.Forms.Label
        Me.SFD = New System.Windows.Forms.SaveFileDialog
        Me.BW = New System.ComponentModel.BackgroundWorker
        Me.PB = New System.Windows.Forms.PictureBox
        Me.LBL_Schedule = New System.Windows.Forms.Label
        Me.LBL_Draws = New System.Windows.Forms.Label
        Me.LBL_Lockers = New System.Windows.Forms.Label
        CType(Me.PB, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(150, 108)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(16, 13)
        Me.Label2.TabIndex = 17
        Me.Label2.Text = "..."
        '
        'LBL_LockerName
        '
        Me.LBL_LockerName.AutoSize = True
        Me.LBL_LockerName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBL_LockerName.Location = New System.Drawing.Point(150, 33)
        Me.LBL_LockerName.Name = "LBL_LockerName"
        Me.LBL_LockerName.Size = New System.Drawing.Size(16, 13)
        Me.LBL_LockerName.TabIndex = 3
        Me.LBL_LockerName.Text = "..."
        Me.LBL_LockerName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(14, 108)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(78, 13)
        Me.Label1.TabIndex = 16
        Me.Label1.Text = resources.GetString("Label1.Text")
        '
        'CB_Lockers
        '
        Me.CB_Lockers.AutoSize = True
        Me.CB_Lockers.Checked = True
        Me.CB_Lockers.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CB_Lockers.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_Lockers.Location = New System.Drawing.Point(226, 33)
        Me.CB_Lockers.Name = "CB_Lockers"
        Me.CB_Lockers.Size = New System.Drawing.Size(15, 14)
        Me.CB_Lockers.TabIndex = 5
        Me.CB_Lockers.Text = "Lockers"
        Me.CB_Lockers.UseVisualStyleBackColor = True
        '
        'CB_Draws
        '
        Me.CB_Draws.AutoSize = True
        Me.CB_Draws.Checked = True
        Me.CB_Draws.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CB_Draws.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_Draws.Location = New System.Drawing.Point(226, 58)
        Me.CB_Draws.Name = "CB_Draws"
        Me.CB_Draws.Size = New System.Drawing.Size(15, 14)
        Me.CB_Draws.TabIndex = 6
        Me.CB_Draws.Text = "Draws"
        Me.CB_Draws.UseVisualStyleBackColor = True
        '
        'CB_Schedule
        '
        Me.CB_Schedule.AutoSize = True
        Me.CB_Schedule.Checked = True
        Me.CB_Schedule.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CB_Schedule.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_Schedule.Location = New System.Drawing.Point(226, 83)
        Me.CB_Schedule.Name = "CB_Schedule"
        Me.CB_Schedule.Size = New System.Drawing.Size(15, 14)
        Me.CB_Schedule.TabIndex = 7
        Me.CB_Schedule.Text = "Appointments"
        Me.CB_Schedule.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(226, 108)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(15, 13)
        Me.Label3.TabIndex = 18
        Me.Label3.Text = "x"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_Backup
        '
        Me.BTN_Backup.Location = New System.Drawing.Point(17, 181)
        Me.BTN_Backup.Name = "BTN_Backup"
        Me.BTN_Backup.Size = New System.Drawing.Size(120, 23)
        Me.BTN_Backup.TabIndex = 12
        Me.BTN_Backup.Text = "Backup"
        Me.BTN_Backup.UseVisualStyleBackColor = True
        '
        'BTN_Cancel
        '
        Me.BTN_Cancel.Location = New System.Drawing.Point(156, 181)
        Me.BTN_Cancel.Name = "BTN_Cancel"
        Me.BTN_Cancel.Size = New System.Drawing.Size(120, 23)
        Me.BTN_Cancel.TabIndex = 13
        Me.BTN_Cancel.Text = "Cancel"
        Me.BTN_Cancel.UseVisualStyleBackColor = True
        '
        'TSL
        '
        Me.TSL.Location = New System.Drawing.Point(14, 163)
        Me.TSL.Name = "TSL"
        Me.TSL.Size = New System.Drawing.Size(83, 13)
        Me.TSL.TabIndex = 14
        Me.TSL.Text = "Backup Status : "
        Me.TSL.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.TSL.Visible = False
        '
        'SFD
        '
        Me.SFD.DefaultExt = "zip"
        Me.SFD.FileName = "Backup"
        Me.SFD.Filter = "Zip File|*.zip"
        Me.SFD.Title = "Save Backup"
        '
        'BW
        '
        Me.BW.WorkerReportsProgress = True
        Me.BW.WorkerSupportsCancellation = True
        '
        'PB
        '
        Me.PB.BackgroundImage = Global.Ixtazo.My.Resources.Resources.logo_small_transp_white_bg
        Me.PB.Location = New System.Drawing.Point(251, 13)
        Me.PB.Name = "PB"
        Me.PB.Size = New System.Drawing.Size(25, 25)
        Me.PB.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PB.TabIndex = 15
        Me.PB.TabStop = False
        Me.PB.Visible = False
        '
        'LBL_Schedule
        '
        Me.LBL_Schedule.AutoSize = True
        Me.LBL_Schedule.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBL_Schedule.ForeColor = System.Drawing.Color.Red
        Me.LBL_Schedule.Location = New System.Drawing.Point(14, 83)
        Me.LBL_Schedule.Name = "LBL_Schedule"
        Me.LBL_Schedule.Size = New System.Drawing.Size(76, 13)
        Me.LBL_Schedule.TabIndex = 8
        Me.LBL_Schedule.Text = "-"
        '
        'LBL_Draws
        '
        Me.LBL_Draws.AutoSize = True
        Me.LBL_Draws.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBL_Draws.ForeColor = System.Drawing.Color.Red
        Me.LBL_Draws.Location = New System.Drawing.Point(14, 58)
        Me.LBL_Draws.Name = "LBL_Draws"
        Me.LBL_Draws.Size = New System.Drawing.Size(44, 13)
        Me.LBL_Draws.TabIndex = 4
        Me.LBL_Draws.Text = "-"
        '
        'LBL_Lockers
        '
        Me.LBL_Lockers.AutoSize = True
        Me.LBL_Lockers.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBL_Lockers.ForeColor = System.Drawing.Color.Red
        Me.LBL_Lockers.Location = New System.Drawing.Point(14, 33)
        Me.LBL_Lockers.Name = "LBL_Lockers"
        Me.LBL_Lockers.Size = New System.Drawing.Size(55, 13)
        Me.LBL_Lockers.TabIndex = 2
        Me.LBL_Lockers.Text = "-"
        '
        'Form_Backup
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(292, 216)
        Me.ControlBox = False
        Me.Controls.Add(Me.TSL)
        Me.Controls.Add(Me.PB)
        Me.Controls.Add(Me.LBL_Schedule)
        Me.Controls.Add(Me.LBL_Draws)
        Me.Controls.Add(Me.LBL_Lockers)
        Me.Controls.Add(Me.BTN_Cancel)
        Me.Controls.Add(Me.BTN_Backup)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.CB_Schedule)
        Me.Controls.Add(Me.CB_Draws)
        Me.Controls.Add(Me.CB_Lockers)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.LBL_LockerName)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form_Backup"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = ""
        CType(Me.PB, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents LBL_LockerName As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents CB_Lockers As System.Windows.Forms.CheckBox
    Friend WithEvents CB_Draws As System.Windows.Forms.CheckBox
    Friend WithEvents CB_Schedule As System.Windows.Forms.CheckBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents BTN_Backup As System.Windows.Forms.Button
    Friend WithEvents BTN_Cancel As System.Windows.Forms.Button
    Friend WithEvents TSL As System.Windows.Forms.Label
    Friend WithEvents PB As System.Windows.Forms.PictureBox
    Friend WithEvents SFD As System.Windows.Forms.SaveFileDialog
    Friend WithEvents BW As System.ComponentModel.BackgroundWorker
    Friend WithEvents LBL_Schedule As System.Windows.Forms.Label
    Friend WithEvents LBL_Draws As System.Windows.Forms.Label
    Friend WithEvents LBL_Lockers As System.Windows.Forms.Label
End Class
