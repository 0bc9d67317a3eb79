<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_QuickCheck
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
        Me.BtnCheck = New System.Windows.Forms.Button()
        Me.RbCustomDraws = New System.Windows.Forms.RadioButton()
        Me.RbCheckInAllDraws = New System.Windows.Forms.RadioButton()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TbUserBondNumbers = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.CbCategory = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.LblEnterSerial = New System.Windows.Forms.LinkLabel()
        Me.SuspendLayout()
        '
        'BtnCheck
        '
        Me.BtnCheck.Location = New System.Drawing.Point(572, 79)
        Me.BtnCheck.Name = "BTN_Check"
        Me.BtnCheck.Size = New System.Drawing.Size(150, 65)
        Me.BtnCheck.TabIndex = 20
        Me.BtnCheck.Text = "Get Numbers"
        Me.BtnCheck.UseVisualStyleBackColor = True
        '
        'RbCustomDraws
        '
        Me.RbCustomDraws.AutoSize = True
        Me.RbCustomDraws.Enabled = False
        Me.RbCustomDraws.Location = New System.Drawing.Point(368, 110)
        Me.RbCustomDraws.Name = "RB_CustomDraws"
        Me.RbCustomDraws.Size = New System.Drawing.Size(88, 17)
        Me.RbCustomDraws.TabIndex = 16
        Me.RbCustomDraws.Text = "CustomDraws"
        Me.RbCustomDraws.UseVisualStyleBackColor = True
        '
        'RbCheckInAllDraws
        '
        Me.RbCheckInAllDraws.AutoSize = True
        Me.RbCheckInAllDraws.Checked = True
        Me.RbCheckInAllDraws.Location = New System.Drawing.Point(368, 79)
        Me.RbCheckInAllDraws.Name = "RB_CheckInAllDraws"
        Me.RbCheckInAllDraws.Size = New System.Drawing.Size(105, 17)
        Me.RbCheckInAllDraws.TabIndex = 15
        Me.RbCheckInAllDraws.TabStop = True
        Me.RbCheckInAllDraws.Text = "CheckInAllDraws"
        Me.RbCheckInAllDraws.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(48, 80)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(71, 13)
        Me.Label5.TabIndex = 11
        Me.Label5.Text = "Bond Number"
        '
        'TbUserBondNumbers
        '
        Me.TbUserBondNumbers.Location = New System.Drawing.Point(125, 79)
        Me.TbUserBondNumbers.Multiline = True
        Me.TbUserBondNumbers.Name = "TB_UserBondNumbers"
        Me.TbUserBondNumbers.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TbUserBondNumbers.Size = New System.Drawing.Size(222, 20)
        Me.TbUserBondNumbers.TabIndex = 14
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(96, 21)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(23, 13)
        Me.Label4.TabIndex = 9
        Me.Label4.Text = "For"
        '
        'CbCategory
        '
        Me.CbCategory.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CbCategory.FormattingEnabled = True
        Me.CbCategory.Items.AddRange(New Object() {"Fireball", "Double Action", "Win For Life", "Bonanza Wheel", "Fortune Wheel", "Win 4", "Pick 10", ""})
        Me.CbCategory.Location = New System.Drawing.Point(125, 18)
        Me.CbCategory.Name = "CB_Category"
        Me.CbCategory.Size = New System.Drawing.Size(222, 21)
        Me.CbCategory.TabIndex = 13
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(565, 110)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(0, 13)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = ""
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(565, 95)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(0, 13)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = ""
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(365, 20)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(0, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = ""
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblEnterSerial
        '
        Me.LblEnterSerial.Location = New System.Drawing.Point(632, 23)
        Me.LblEnterSerial.Name = "LBL_EnterSerial"
        Me.LblEnterSerial.Size = New System.Drawing.Size(76, 13)
        Me.LblEnterSerial.TabIndex = 34
        Me.LblEnterSerial.TabStop = True
        Me.LblEnterSerial.Text = "Enter Serial #"
        Me.LblEnterSerial.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Form_QuickCheck
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(748, 163)
        Me.ControlBox = False
        Me.Controls.Add(Me.LblEnterSerial)
        Me.Controls.Add(Me.BtnCheck)
        Me.Controls.Add(Me.RbCustomDraws)
        Me.Controls.Add(Me.RbCheckInAllDraws)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.TbUserBondNumbers)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.CbCategory)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "Form_QuickCheck"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BtnCheck As System.Windows.Forms.Button
    Friend WithEvents RbCustomDraws As System.Windows.Forms.RadioButton
    Friend WithEvents RbCheckInAllDraws As System.Windows.Forms.RadioButton
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TbUserBondNumbers As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents CbCategory As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents LblEnterSerial As System.Windows.Forms.LinkLabel
End Class
