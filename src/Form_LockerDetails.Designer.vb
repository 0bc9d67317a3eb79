<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_LockerDetails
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
        Me.HeaderLabel = New System.Windows.Forms.Label()
        Me.LockerNameLabel = New System.Windows.Forms.Label()
        Me.BondsGrid = New System.Windows.Forms.DataGridView()
        Me.FirstColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SecondColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ThirdColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BackButton = New System.Windows.Forms.Button()
        Me.SubtitleLabel = New System.Windows.Forms.Label()
        Me.TotalBondsLabel = New System.Windows.Forms.Label()
        Me.TotalCostLabel = New System.Windows.Forms.Label()
        Me.FooterLabel = New System.Windows.Forms.Label()
        Me.LogoPictureBox = New System.Windows.Forms.PictureBox()
        CType(Me.BondsGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LogoPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'HeaderLabel
        '
        Me.HeaderLabel.AutoSize = True
        Me.HeaderLabel.Location = New System.Drawing.Point(86, 18)
        Me.HeaderLabel.Name = "Label2"
        Me.HeaderLabel.Size = New System.Drawing.Size(130, 25)
        Me.HeaderLabel.TabIndex = 0
        Me.HeaderLabel.Text = "Locker Name"
        '
        'LockerNameLabel
        '
        Me.LockerNameLabel.AutoSize = True
        Me.LockerNameLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LockerNameLabel.Location = New System.Drawing.Point(85, 43)
        Me.LockerNameLabel.Name = "LBL_LockerName"
        Me.LockerNameLabel.Size = New System.Drawing.Size(78, 13)
        Me.LockerNameLabel.TabIndex = 0
        Me.LockerNameLabel.Text = "LBL_LockerName"
        Me.LockerNameLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BondsGrid
        '
        Me.BondsGrid.AllowUserToAddRows = False
        Me.BondsGrid.AllowUserToDeleteRows = False
        Me.BondsGrid.AllowUserToResizeColumns = False
        Me.BondsGrid.AllowUserToResizeRows = False
        Me.BondsGrid.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        Me.BondsGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.BondsGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.FirstColumn, Me.SecondColumn, Me.ThirdColumn})
        Me.BondsGrid.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.BondsGrid.Location = New System.Drawing.Point(1, 75)
        Me.BondsGrid.MultiSelect = False
        Me.BondsGrid.Name = "DGV"
        Me.BondsGrid.ReadOnly = True
        Me.BondsGrid.RowHeadersVisible = False
        Me.BondsGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.BondsGrid.Size = New System.Drawing.Size(335, 123)
        Me.BondsGrid.TabIndex = 0
        '
        'FirstColumn
        '
        Me.FirstColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.FirstColumn.HeaderText = "Bond ID"
        Me.FirstColumn.MinimumWidth = 50
        Me.FirstColumn.Name = "Column1"
        Me.FirstColumn.ReadOnly = True
        '
        'SecondColumn
        '
        Me.SecondColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.SecondColumn.HeaderText = "Cost"
        Me.SecondColumn.MinimumWidth = 50
        Me.SecondColumn.Name = "Column2"
        Me.SecondColumn.ReadOnly = True
        '
        'ThirdColumn
        '
        Me.ThirdColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.ThirdColumn.HeaderText = "Type"
        Me.ThirdColumn.MinimumWidth = 50
        Me.ThirdColumn.Name = "Column3"
        Me.ThirdColumn.ReadOnly = True
        '
        'BackButton
        '
        Me.BackButton.Location = New System.Drawing.Point(140, 212)
        Me.BackButton.Name = "BTN_Back"
        Me.BackButton.Size = New System.Drawing.Size(56, 23)
        Me.BackButton.TabIndex = 1
        Me.BackButton.Text = "Back"
        Me.BackButton.UseVisualStyleBackColor = True
        '
        'SubtitleLabel
        '
        Me.SubtitleLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SubtitleLabel.Location = New System.Drawing.Point(10, 26)
        Me.SubtitleLabel.Name = "Label1"
        Me.SubtitleLabel.Size = New System.Drawing.Size(69, 13)
        Me.SubtitleLabel.TabIndex = 0
        Me.SubtitleLabel.Text = "Total Bonds:"
        Me.SubtitleLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TotalBondsLabel
        '
        Me.TotalBondsLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TotalBondsLabel.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.TotalBondsLabel.Location = New System.Drawing.Point(84, 26)
        Me.TotalBondsLabel.Name = "LBL_TotalBonds"
        Me.TotalBondsLabel.Size = New System.Drawing.Size(83, 13)
        Me.TotalBondsLabel.TabIndex = 0
        Me.TotalBondsLabel.Text = "LBL_TotalBonds"
        Me.TotalBondsLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TotalCostLabel
        '
        Me.TotalCostLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TotalCostLabel.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.TotalCostLabel.Location = New System.Drawing.Point(83, 39)
        Me.TotalCostLabel.Name = "LBL_TotalCost"
        Me.TotalCostLabel.Size = New System.Drawing.Size(75, 13)
        Me.TotalCostLabel.TabIndex = 0
        Me.TotalCostLabel.Text = "LBL_TotalCost"
        Me.TotalCostLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'FooterLabel
        '
        Me.FooterLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FooterLabel.Location = New System.Drawing.Point(12, 39)
        Me.FooterLabel.Name = "Label5"
        Me.FooterLabel.Size = New System.Drawing.Size(67, 13)
        Me.FooterLabel.TabIndex = 0
        Me.FooterLabel.Text = "Total Costs:"
        Me.FooterLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LogoPictureBox
        '
        Me.LogoPictureBox.Image = My.Resources.Logo
        Me.LogoPictureBox.Location = New System.Drawing.Point(0, 0)
        Me.LogoPictureBox.Name = "PictureBox1"
        Me.LogoPictureBox.Size = New System.Drawing.Size(335, 67)
        Me.LogoPictureBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.LogoPictureBox.TabIndex = 4
        Me.LogoPictureBox.TabStop = False
        '
        'Form_LockerDetails
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(334, 239)
        Me.ControlBox = False
        Me.Controls.Add(Me.LogoPictureBox)
        Me.Controls.Add(Me.TotalCostLabel)
        Me.Controls.Add(Me.FooterLabel)
        Me.Controls.Add(Me.TotalBondsLabel)
        Me.Controls.Add(Me.SubtitleLabel)
        Me.Controls.Add(Me.BackButton)
        Me.Controls.Add(Me.BondsGrid)
        Me.Controls.Add(Me.HeaderLabel)
        Me.Controls.Add(Me.LockerNameLabel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form_LockerDetails"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        CType(Me.BondsGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LogoPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents HeaderLabel As System.Windows.Forms.Label
    Friend WithEvents LockerNameLabel As System.Windows.Forms.Label
    Friend WithEvents BondsGrid As System.Windows.Forms.DataGridView
    Friend WithEvents BackButton As System.Windows.Forms.Button
    Friend WithEvents SubtitleLabel As System.Windows.Forms.Label
    Friend WithEvents TotalBondsLabel As System.Windows.Forms.Label
    Friend WithEvents TotalCostLabel As System.Windows.Forms.Label
    Friend WithEvents FooterLabel As System.Windows.Forms.Label
    Friend WithEvents FirstColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SecondColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ThirdColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LogoPictureBox As System.Windows.Forms.PictureBox
End Class
