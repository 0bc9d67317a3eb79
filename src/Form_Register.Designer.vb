<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_Register
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing Then
                If components IsNot Nothing Then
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
        Me.Label2 = New System.Windows.Forms.Label()
        Me.LockerNameLabel = New System.Windows.Forms.Label()
        Me.Key1Box = New System.Windows.Forms.TextBox()
        Me.Key2Box = New System.Windows.Forms.TextBox()
        Me.Key3Box = New System.Windows.Forms.TextBox()
        Me.Key4Box = New System.Windows.Forms.TextBox()
        Me.Key5Box = New System.Windows.Forms.TextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.StatusLabel = New System.Windows.Forms.Label()
        Me.PictureBox = New System.Windows.Forms.PictureBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.EmailBox = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.MobileBox = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.NameBox = New System.Windows.Forms.TextBox()
        Me.Key6Box = New System.Windows.Forms.TextBox()
        Me.RegisterButton = New System.Windows.Forms.Button()
        Me.CancelButton = New System.Windows.Forms.Button()
        Me.BackgroundWorker = New System.ComponentModel.BackgroundWorker()
        Me.GroupBox1.SuspendLayout()
        CType(Me.PictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(33, 68)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(105, 13)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Activation Serial key:"
        '
        'LockerNameLabel
        '
        Me.LockerNameLabel.AutoSize = True
        Me.LockerNameLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LockerNameLabel.Location = New System.Drawing.Point(20, 37)
        Me.LockerNameLabel.Name = "LBL_LockerName"
        Me.LockerNameLabel.Size = New System.Drawing.Size(118, 13)
        Me.LockerNameLabel.TabIndex = 0
        Me.LockerNameLabel.Text = "Nama Pemilik Kamus : "
        Me.LockerNameLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Key1Box
        '
        Me.Key1Box.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Key1Box.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Key1Box.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Key1Box.Location = New System.Drawing.Point(144, 65)
        Me.Key1Box.MaxLength = 5
        Me.Key1Box.Name = "TB_Key1"
        Me.Key1Box.Size = New System.Drawing.Size(54, 17)
        Me.Key1Box.TabIndex = 3
        Me.Key1Box.Text = ""
        Me.Key1Box.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Key2Box
        '
        Me.Key2Box.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Key2Box.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Key2Box.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Key2Box.Location = New System.Drawing.Point(204, 65)
        Me.Key2Box.MaxLength = 5
        Me.Key2Box.Name = "TB_Key2"
        Me.Key2Box.Size = New System.Drawing.Size(54, 17)
        Me.Key2Box.TabIndex = 3
        Me.Key2Box.Text = ""
        Me.Key2Box.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Key3Box
        '
        Me.Key3Box.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Key3Box.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Key3Box.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Key3Box.Location = New System.Drawing.Point(264, 65)
        Me.Key3Box.MaxLength = 5
        Me.Key3Box.Name = "TB_Key3"
        Me.Key3Box.Size = New System.Drawing.Size(54, 17)
        Me.Key3Box.TabIndex = 3
        Me.Key3Box.Text = ""
        Me.Key3Box.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Key4Box
        '
        Me.Key4Box.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Key4Box.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Key4Box.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Key4Box.Location = New System.Drawing.Point(144, 88)
        Me.Key4Box.MaxLength = 5
        Me.Key4Box.Name = "TB_Key4"
        Me.Key4Box.Size = New System.Drawing.Size(54, 17)
        Me.Key4Box.TabIndex = 3
        Me.Key4Box.Text = ""
        Me.Key4Box.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Key5Box
        '
        Me.Key5Box.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Key5Box.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Key5Box.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Key5Box.Location = New System.Drawing.Point(204, 88)
        Me.Key5Box.MaxLength = 5
        Me.Key5Box.Name = "TB_Key5"
        Me.Key5Box.Size = New System.Drawing.Size(54, 17)
        Me.Key5Box.TabIndex = 3
        Me.Key5Box.Text = ""
        Me.Key5Box.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.StatusLabel)
        Me.GroupBox1.Controls.Add(Me.PictureBox)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.EmailBox)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.MobileBox)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.NameBox)
        Me.GroupBox1.Controls.Add(Me.Key3Box)
        Me.GroupBox1.Controls.Add(Me.Key5Box)
        Me.GroupBox1.Controls.Add(Me.Key1Box)
        Me.GroupBox1.Controls.Add(Me.Key4Box)
        Me.GroupBox1.Controls.Add(Me.Key2Box)
        Me.GroupBox1.Controls.Add(Me.Key6Box)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(397, 175)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Pilih Jenis Aplikasi:"
        '
        'StatusLabel
        '
        Me.StatusLabel.Location = New System.Drawing.Point(31, 207)
        Me.StatusLabel.Name = "TSL"
        Me.StatusLabel.Size = New System.Drawing.Size(32, 13)
        Me.StatusLabel.TabIndex = 9
        Me.StatusLabel.Text = "TSL  "
        Me.StatusLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.StatusLabel.Visible = False
        '
        'PictureBox
        '
        Me.PictureBox.Image = My.Resources.Loading
        Me.PictureBox.Location = New System.Drawing.Point(6, 53)
        Me.PictureBox.Name = "PB"
        Me.PictureBox.Size = New System.Drawing.Size(12, 13)
        Me.PictureBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox.TabIndex = 11
        Me.PictureBox.TabStop = False
        Me.PictureBox.Visible = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(94, 115)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(43, 13)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "Address"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(39, 46)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(99, 13)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Email (Untuk KUPON):"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EmailBox
        '
        Me.EmailBox.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.EmailBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EmailBox.Location = New System.Drawing.Point(144, 111)
        Me.EmailBox.MaxLength = 50
        Me.EmailBox.Name = "TB_Email"
        Me.EmailBox.Size = New System.Drawing.Size(193, 17)
        Me.EmailBox.TabIndex = 3
        Me.EmailBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(98, 92)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(38, 13)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "Phone"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MobileBox
        '
        Me.MobileBox.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.MobileBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MobileBox.Location = New System.Drawing.Point(144, 88)
        Me.MobileBox.MaxLength = 30
        Me.MobileBox.Name = "TB_Mobile"
        Me.MobileBox.Size = New System.Drawing.Size(193, 17)
        Me.MobileBox.TabIndex = 5
        Me.MobileBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(87, 19)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(51, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "License:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'NameBox
        '
        Me.NameBox.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.NameBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NameBox.Location = New System.Drawing.Point(144, 36)
        Me.NameBox.MaxLength = 40
        Me.NameBox.Name = "TB_Name"
        Me.NameBox.Size = New System.Drawing.Size(193, 17)
        Me.NameBox.TabIndex = 8
        Me.NameBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Key6Box
        '
        Me.Key6Box.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Key6Box.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Key6Box.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Key6Box.Location = New System.Drawing.Point(334, 221)
        Me.Key6Box.MaxLength = 5
        Me.Key6Box.Name = "TB_Key6"
        Me.Key6Box.Size = New System.Drawing.Size(75, 17)
        Me.Key6Box.TabIndex = 3
        Me.Key6Box.Text = ""
        Me.Key6Box.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'RegisterButton
        '
        Me.RegisterButton.Location = New System.Drawing.Point(36, 137)
        Me.RegisterButton.Name = "BTN_Register"
        Me.RegisterButton.Size = New System.Drawing.Size(87, 25)
        Me.RegisterButton.TabIndex = 15
        Me.RegisterButton.Text = "Aktifkan "
        Me.RegisterButton.UseVisualStyleBackColor = True
        '
        'CancelButton
        '
        Me.CancelButton.Location = New System.Drawing.Point(268, 137)
        Me.CancelButton.Name = "BTN_Cancel"
        Me.CancelButton.Size = New System.Drawing.Size(87, 25)
        Me.CancelButton.TabIndex = 14
        Me.CancelButton.Text = "Batal "
        Me.CancelButton.UseVisualStyleBackColor = True
        '
        'BackgroundWorker
        '
        '
        'Form_Register
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(418, 190)
        Me.ControlBox = False
        Me.Controls.Add(Me.CancelButton)
        Me.Controls.Add(Me.RegisterButton)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.LockerNameLabel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form_Register"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.PictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents LockerNameLabel As System.Windows.Forms.Label
    Friend WithEvents Key1Box As System.Windows.Forms.TextBox
    Friend WithEvents Key2Box As System.Windows.Forms.TextBox
    Friend WithEvents Key3Box As System.Windows.Forms.TextBox
    Friend WithEvents Key4Box As System.Windows.Forms.TextBox
    Friend WithEvents Key5Box As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents RegisterButton As System.Windows.Forms.Button
    Friend WithEvents CancelButton As System.Windows.Forms.Button
    Friend WithEvents PictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents NameBox As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents MobileBox As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents EmailBox As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents StatusLabel As System.Windows.Forms.Label
    Friend WithEvents BackgroundWorker As System.ComponentModel.BackgroundWorker
    Friend WithEvents Key6Box As System.Windows.Forms.TextBox
End Class
