<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_Notification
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
        Me.MessageTextBox = New System.Windows.Forms.RichTextBox
        Me.IconPictureBox = New System.Windows.Forms.PictureBox
        Me.Worker = New System.ComponentModel.BackgroundWorker
        Me.TitleLabel = New System.Windows.Forms.Label
        Me.SubtitleLabel = New System.Windows.Forms.Label
        Me.LockerNameLabel = New System.Windows.Forms.Label
        CType(Me.IconPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MessageTextBox
        '
        Me.MessageTextBox.BackColor = System.Drawing.SystemColors.Control
        Me.MessageTextBox.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.MessageTextBox.Location = New System.Drawing.Point(5, 5)
        Me.MessageTextBox.Name = "TB"
        Me.MessageTextBox.ReadOnly = True
        Me.MessageTextBox.Size = New System.Drawing.Size(375, 85)
        Me.MessageTextBox.TabIndex = 3
        Me.MessageTextBox.Text = ""
        '
        'IconPictureBox
        '
        Me.IconPictureBox.BackColor = System.Drawing.Color.Transparent
        Me.IconPictureBox.Location = New System.Drawing.Point(5, 50)
        Me.IconPictureBox.Name = "PB"
        Me.IconPictureBox.Size = New System.Drawing.Size(39, 37)
        Me.IconPictureBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.IconPictureBox.TabIndex = 11
        Me.IconPictureBox.TabStop = False
        '
        'TitleLabel
        '
        Me.TitleLabel.Location = New System.Drawing.Point(190, 100)
        Me.TitleLabel.Name = "TSL"
        Me.TitleLabel.Size = New System.Drawing.Size(100, 15)
        Me.TitleLabel.TabIndex = 13
        Me.TitleLabel.Text = ""
        Me.TitleLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'SubtitleLabel
        '
        Me.SubtitleLabel.AutoSize = True
        Me.SubtitleLabel.Location = New System.Drawing.Point(120, 140)
        Me.SubtitleLabel.Name = "Label2"
        Me.SubtitleLabel.Size = New System.Drawing.Size(55, 15)
        Me.SubtitleLabel.TabIndex = 16
        Me.SubtitleLabel.Text = "Locker"
        '
        'LockerNameLabel
        '
        Me.LockerNameLabel.AutoSize = True
        Me.LockerNameLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LockerNameLabel.Location = New System.Drawing.Point(160, 140)
        Me.LockerNameLabel.Name = "LBL_LockerName"
        Me.LockerNameLabel.Size = New System.Drawing.Size(100, 15)
        Me.LockerNameLabel.TabIndex = 15
        Me.LockerNameLabel.Text = ""
        Me.LockerNameLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Form_Notification
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(386, 104)
        Me.ControlBox = False
        Me.Controls.Add(Me.SubtitleLabel)
        Me.Controls.Add(Me.LockerNameLabel)
        Me.Controls.Add(Me.TitleLabel)
        Me.Controls.Add(Me.IconPictureBox)
        Me.Controls.Add(Me.MessageTextBox)
        Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form_Notification"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        CType(Me.IconPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MessageTextBox As System.Windows.Forms.RichTextBox
    Friend WithEvents IconPictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents Worker As System.ComponentModel.BackgroundWorker
    Friend WithEvents TitleLabel As System.Windows.Forms.Label
    Friend WithEvents SubtitleLabel As System.Windows.Forms.Label
    Friend WithEvents LockerNameLabel As System.Windows.Forms.Label
End Class
