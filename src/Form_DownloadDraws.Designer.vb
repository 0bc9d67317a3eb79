<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_DownloadDraws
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.StatusLabel = New System.Windows.Forms.Label()
        Me.DrawWorker = New System.ComponentModel.BackgroundWorker()
        Me.DownloadProgress = New System.Windows.Forms.ProgressBar()
        Me.CountLabel = New System.Windows.Forms.Label()
        Me.LockerNameLabel = New System.Windows.Forms.Label()
        Me.PreviewBox = New System.Windows.Forms.PictureBox()
        Me.NewDrawCountLabel = New System.Windows.Forms.Label()
        Me.FooterLabel = New System.Windows.Forms.Label()
        CType(Me.PreviewBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'StatusLabel
        '
        Me.StatusLabel.Font = New System.Drawing.Font("Open Sans", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StatusLabel.Location = New System.Drawing.Point(151, 18)
        Me.StatusLabel.Name = "TSL"
        Me.StatusLabel.Size = New System.Drawing.Size(315, 35)
        Me.StatusLabel.TabIndex = 3
        Me.StatusLabel.Text = "Updating Your Draws ..."
        Me.StatusLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DrawWorker
        '
        Me.DrawWorker.WorkerReportsProgress = True
        Me.DrawWorker.WorkerSupportsCancellation = True
        '
        'DownloadProgress
        '
        Me.DownloadProgress.Location = New System.Drawing.Point(31, 177)
        Me.DownloadProgress.Maximum = 8
        Me.DownloadProgress.Name = "PBar"
        Me.DownloadProgress.Size = New System.Drawing.Size(512, 25)
        Me.DownloadProgress.Step = 1
        Me.DownloadProgress.TabIndex = 19
        '
        'CountLabel
        '
        Me.CountLabel.AutoSize = True
        Me.CountLabel.Location = New System.Drawing.Point(30, 159)
        Me.CountLabel.Name = "Label2"
        Me.CountLabel.Size = New System.Drawing.Size(513, 18)
        Me.CountLabel.TabIndex = 21
        Me.CountLabel.Text = "- please be patient, large files can take a while to download through slow networ" & _
    "ks -"
        '
        'LockerNameLabel
        '
        Me.LockerNameLabel.AutoSize = True
        Me.LockerNameLabel.Font = New System.Drawing.Font("Open Sans", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LockerNameLabel.Location = New System.Drawing.Point(30, 212)
        Me.LockerNameLabel.Name = "LBL_LockerName"
        Me.LockerNameLabel.Size = New System.Drawing.Size(246, 22)
        Me.LockerNameLabel.TabIndex = 23
        Me.LockerNameLabel.Text = "Checking for update on:"
        Me.LockerNameLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PreviewBox
        '
        Me.PreviewBox.Image = Global.Ixtazo.My.Resources.Resources.gif_loader
        Me.PreviewBox.Location = New System.Drawing.Point(268, 69)
        Me.PreviewBox.Name = "PictureBox1"
        Me.PreviewBox.Size = New System.Drawing.Size(74, 75)
        Me.PreviewBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PreviewBox.TabIndex = 0
        Me.PreviewBox.TabStop = False
        '
        'NewDrawCountLabel
        '
        Me.NewDrawCountLabel.Font = New System.Drawing.Font("Open Sans", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NewDrawCountLabel.ForeColor = System.Drawing.Color.Green
        Me.NewDrawCountLabel.Location = New System.Drawing.Point(30, 234)
        Me.NewDrawCountLabel.Name = "LBL_NewDrawCount"
        Me.NewDrawCountLabel.Size = New System.Drawing.Size(0, 18)
        Me.NewDrawCountLabel.TabIndex = 24
        Me.NewDrawCountLabel.Text = ""
        Me.NewDrawCountLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FooterLabel
        '
        Me.FooterLabel.Font = New System.Drawing.Font("Open Sans", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FooterLabel.Location = New System.Drawing.Point(28, 346)
        Me.FooterLabel.Name = "LBL_Footer"
        Me.FooterLabel.Size = New System.Drawing.Size(0, 13)
        Me.FooterLabel.TabIndex = 26
        Me.FooterLabel.Text = ""
        Me.FooterLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Form_DownloadDraws
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(573, 371)
        Me.ControlBox = False
        Me.Controls.Add(Me.FooterLabel)
        Me.Controls.Add(Me.NewDrawCountLabel)
        Me.Controls.Add(Me.CountLabel)
        Me.Controls.Add(Me.LockerNameLabel)
        Me.Controls.Add(Me.DownloadProgress)
        Me.Controls.Add(Me.StatusLabel)
        Me.Controls.Add(Me.PreviewBox)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form_DownloadDraws"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        CType(Me.PreviewBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents StatusLabel As System.Windows.Forms.Label
    Friend WithEvents PreviewBox As System.Windows.Forms.PictureBox
    Friend WithEvents DrawWorker As System.ComponentModel.BackgroundWorker
    Friend WithEvents DownloadProgress As System.Windows.Forms.ProgressBar
    Friend WithEvents CountLabel As System.Windows.Forms.Label
    Friend WithEvents LockerNameLabel As System.Windows.Forms.Label
    Friend WithEvents NewDrawCountLabel As System.Windows.Forms.Label
    Friend WithEvents FooterLabel As System.Windows.Forms.Label
End Class
