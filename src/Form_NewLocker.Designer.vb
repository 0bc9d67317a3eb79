<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_NewLocker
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form_NewLocker))
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.TB_LockerName = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.BTN_Create = New System.Windows.Forms.Button
        Me.BTN_40000 = New System.Windows.Forms.Button
        Me.BTN_25000 = New System.Windows.Forms.Button
        Me.BTN_15000 = New System.Windows.Forms.Button
        Me.BTN_7500 = New System.Windows.Forms.Button
        Me.BTN_1500 = New System.Windows.Forms.Button
        Me.BTN_750 = New System.Windows.Forms.Button
        Me.BTN_200 = New System.Windows.Forms.Button
        Me.BTN_100 = New System.Windows.Forms.Button
        Me.BTN_Cancel = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 12)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(490, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "1. At what unit of work will your project be billed? Query prices are cheaper as " & _
            "they are divided."
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 84)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(420, 26)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "To determine unit of work--in Access add all your DLins (you have to open each AC" & _
            "CDB at least once this way), click ""Analyze Work"", then ""Work Table"" then add th" & _
            "e ""Total Units of Work"" column"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 124)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(330, 13)
        Me.Label3.TabIndex = 12
        Me.Label3.Text = "How many units of work will your project contain?  (Whole Number)"
        '
        'TB_LockerName
        '
        Me.TB_LockerName.Location = New System.Drawing.Point(12, 143)
        Me.TB_LockerName.MaxLength = 50
        Me.TB_LockerName.Name = "TB_LockerName"
        Me.TB_LockerName.Size = New System.Drawing.Size(214, 20)
        Me.TB_LockerName.TabIndex = 14
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(12, 176)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(242, 52)
        Me.Label12.TabIndex = 27
        Me.Label12.Text = "All tracking within a IxtaZo project is done by ""Set Folder"" folders. Create Fol" & _
            "ders here before continuing. We recomend at the outset that you organize folders" & _
            " as your Form Letter Conditions are organized."
        '
        'BTN_Create
        '
        Me.BTN_Create.Location = New System.Drawing.Point(393, 179)
        Me.BTN_Create.Name = "BTN_Create"
        Me.BTN_Create.Size = New System.Drawing.Size(111, 49)
        Me.BTN_Create.TabIndex = 28
        Me.BTN_Create.Text = "Create New Project"
        Me.BTN_Create.UseVisualStyleBackColor = True
        '
        'BTN_40000
        '
        Me.BTN_40000.BackgroundImage = CType(resources.GetObject("BTN_40000.BackgroundImage"), System.Drawing.Image)
        Me.BTN_40000.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.BTN_40000.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.BTN_40000.FlatAppearance.BorderSize = 0
        Me.BTN_40000.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_40000.Location = New System.Drawing.Point(558, 35)
        Me.BTN_40000.Name = "BTN_40000"
        Me.BTN_40000.Size = New System.Drawing.Size(72, 43)
        Me.BTN_40000.TabIndex = 35
        Me.BTN_40000.Tag = ""
        Me.BTN_40000.Text = "40000"
        Me.BTN_40000.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.BTN_40000.TextImageRelation = System.Windows.Forms.TextImageRelation.TextAboveImage
        Me.BTN_40000.UseVisualStyleBackColor = True
        '
        'BTN_25000
        '
        Me.BTN_25000.BackgroundImage = CType(resources.GetObject("BTN_25000.BackgroundImage"), System.Drawing.Image)
        Me.BTN_25000.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.BTN_25000.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.BTN_25000.FlatAppearance.BorderSize = 0
        Me.BTN_25000.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_25000.Location = New System.Drawing.Point(480, 35)
        Me.BTN_25000.Name = "BTN_25000"
        Me.BTN_25000.Size = New System.Drawing.Size(72, 43)
        Me.BTN_25000.TabIndex = 36
        Me.BTN_25000.Tag = ""
        Me.BTN_25000.Text = "25000"
        Me.BTN_25000.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.BTN_25000.TextImageRelation = System.Windows.Forms.TextImageRelation.TextAboveImage
        Me.BTN_25000.UseVisualStyleBackColor = True
        '
        'BTN_15000
        '
        Me.BTN_15000.BackgroundImage = CType(resources.GetObject("BTN_15000.BackgroundImage"), System.Drawing.Image)
        Me.BTN_15000.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.BTN_15000.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.BTN_15000.FlatAppearance.BorderSize = 0
        Me.BTN_15000.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_15000.Location = New System.Drawing.Point(402, 35)
        Me.BTN_15000.Name = "BTN_15000"
        Me.BTN_15000.Size = New System.Drawing.Size(72, 43)
        Me.BTN_15000.TabIndex = 32
        Me.BTN_15000.Tag = ""
        Me.BTN_15000.Text = "15000"
        Me.BTN_15000.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.BTN_15000.TextImageRelation = System.Windows.Forms.TextImageRelation.TextAboveImage
        Me.BTN_15000.UseVisualStyleBackColor = True
        '
        'BTN_7500
        '
        Me.BTN_7500.BackgroundImage = CType(resources.GetObject("BTN_7500.BackgroundImage"), System.Drawing.Image)
        Me.BTN_7500.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.BTN_7500.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.BTN_7500.FlatAppearance.BorderSize = 0
        Me.BTN_7500.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_7500.Location = New System.Drawing.Point(324, 35)
        Me.BTN_7500.Name = "BTN_7500"
        Me.BTN_7500.Size = New System.Drawing.Size(72, 43)
        Me.BTN_7500.TabIndex = 34
        Me.BTN_7500.Tag = ""
        Me.BTN_7500.Text = "7500"
        Me.BTN_7500.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.BTN_7500.TextImageRelation = System.Windows.Forms.TextImageRelation.TextAboveImage
        Me.BTN_7500.UseVisualStyleBackColor = True
        '
        'BTN_1500
        '
        Me.BTN_1500.BackgroundImage = CType(resources.GetObject("BTN_1500.BackgroundImage"), System.Drawing.Image)
        Me.BTN_1500.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.BTN_1500.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.BTN_1500.FlatAppearance.BorderSize = 0
        Me.BTN_1500.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_1500.Location = New System.Drawing.Point(246, 35)
        Me.BTN_1500.Name = "BTN_1500"
        Me.BTN_1500.Size = New System.Drawing.Size(72, 43)
        Me.BTN_1500.TabIndex = 31
        Me.BTN_1500.Tag = ""
        Me.BTN_1500.Text = "1500"
        Me.BTN_1500.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.BTN_1500.TextImageRelation = System.Windows.Forms.TextImageRelation.TextAboveImage
        Me.BTN_1500.UseVisualStyleBackColor = True
        '
        'BTN_750
        '
        Me.BTN_750.BackgroundImage = CType(resources.GetObject("BTN_750.BackgroundImage"), System.Drawing.Image)
        Me.BTN_750.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.BTN_750.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.BTN_750.FlatAppearance.BorderSize = 0
        Me.BTN_750.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_750.Location = New System.Drawing.Point(168, 35)
        Me.BTN_750.Name = "BTN_750"
        Me.BTN_750.Size = New System.Drawing.Size(72, 43)
        Me.BTN_750.TabIndex = 33
        Me.BTN_750.Tag = ""
        Me.BTN_750.Text = "750"
        Me.BTN_750.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.BTN_750.TextImageRelation = System.Windows.Forms.TextImageRelation.TextAboveImage
        Me.BTN_750.UseVisualStyleBackColor = True
        '
        'BTN_200
        '
        Me.BTN_200.BackgroundImage = CType(resources.GetObject("BTN_200.BackgroundImage"), System.Drawing.Image)
        Me.BTN_200.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.BTN_200.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.BTN_200.FlatAppearance.BorderSize = 0
        Me.BTN_200.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_200.Location = New System.Drawing.Point(90, 35)
        Me.BTN_200.Name = "BTN_200"
        Me.BTN_200.Size = New System.Drawing.Size(72, 43)
        Me.BTN_200.TabIndex = 30
        Me.BTN_200.Tag = ""
        Me.BTN_200.Text = "200"
        Me.BTN_200.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.BTN_200.TextImageRelation = System.Windows.Forms.TextImageRelation.TextAboveImage
        Me.BTN_200.UseVisualStyleBackColor = True
        '
        'BTN_100
        '
        Me.BTN_100.BackgroundImage = CType(resources.GetObject("BTN_100.BackgroundImage"), System.Drawing.Image)
        Me.BTN_100.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.BTN_100.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.BTN_100.FlatAppearance.BorderSize = 0
        Me.BTN_100.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_100.Location = New System.Drawing.Point(12, 35)
        Me.BTN_100.Name = "BTN_100"
        Me.BTN_100.Size = New System.Drawing.Size(72, 43)
        Me.BTN_100.TabIndex = 29
        Me.BTN_100.Tag = ""
        Me.BTN_100.Text = "100"
        Me.BTN_100.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.BTN_100.TextImageRelation = System.Windows.Forms.TextImageRelation.TextAboveImage
        Me.BTN_100.UseVisualStyleBackColor = True
        '
        'BTN_Cancel
        '
        Me.BTN_Cancel.Location = New System.Drawing.Point(519, 180)
        Me.BTN_Cancel.Name = "BTN_Cancel"
        Me.BTN_Cancel.Size = New System.Drawing.Size(105, 47)
        Me.BTN_Cancel.TabIndex = 37
        Me.BTN_Cancel.Text = "Cancel"
        Me.BTN_Cancel.UseVisualStyleBackColor = True
        '
        'Form_NewLocker
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(642, 240)
        Me.Controls.Add(Me.BTN_Cancel)
        Me.Controls.Add(Me.BTN_40000)
        Me.Controls.Add(Me.BTN_25000)
        Me.Controls.Add(Me.BTN_15000)
        Me.Controls.Add(Me.BTN_7500)
        Me.Controls.Add(Me.BTN_1500)
        Me.Controls.Add(Me.BTN_750)
        Me.Controls.Add(Me.BTN_200)
        Me.Controls.Add(Me.BTN_100)
        Me.Controls.Add(Me.BTN_Create)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.TB_LockerName)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form_NewLocker"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.TopMost = True
        Me.ResumeLayout()

    End Sub
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TB_LockerName As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents BTN_Create As System.Windows.Forms.Button
    Friend WithEvents BTN_100 As System.Windows.Forms.Button
    Friend WithEvents BTN_200 As System.Windows.Forms.Button
    Friend WithEvents BTN_750 As System.Windows.Forms.Button
    Friend WithEvents BTN_1500 As System.Windows.Forms.Button
    Friend WithEvents BTN_40000 As System.Windows.Forms.Button
    Friend WithEvents BTN_25000 As System.Windows.Forms.Button
    Friend WithEvents BTN_15000 As System.Windows.Forms.Button
    Friend WithEvents BTN_7500 As System.Windows.Forms.Button
    Friend WithEvents BTN_Cancel As System.Windows.Forms.Button
End Class
