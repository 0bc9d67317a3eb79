<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_DrawsDetails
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
        Me.ThirdLabel = New System.Windows.Forms.Label()
        Me.TotalDrawsLabel = New System.Windows.Forms.Label()
        Me.FirstLabel = New System.Windows.Forms.Label()
        Me.BackButton = New System.Windows.Forms.Button()
        Me.SecondLabel = New System.Windows.Forms.Label()
        Me.DrawsGrid = New System.Windows.Forms.DataGridView()
        Me.LockerNameLabel = New System.Windows.Forms.Label()
        Me.FirstColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ThirdColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.DrawsGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ThirdLabel
        '
        Me.ThirdLabel.Location = New System.Drawing.Point(613, 10)
        Me.ThirdLabel.Name = "Label3"
        Me.ThirdLabel.Size = New System.Drawing.Size(105, 16)
        Me.ThirdLabel.TabIndex = 134
        Me.ThirdLabel.Text = "Date"
        Me.ThirdLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TotalDrawsLabel
        '
        Me.TotalDrawsLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TotalDrawsLabel.ForeColor = System.Drawing.Color.Red
        Me.TotalDrawsLabel.Location = New System.Drawing.Point(720, 37)
        Me.TotalDrawsLabel.Name = "LBL_TotalDraws"
        Me.TotalDrawsLabel.Size = New System.Drawing.Size(58, 16)
        Me.TotalDrawsLabel.TabIndex = 133
        Me.TotalDrawsLabel.Text = "#"
        Me.TotalDrawsLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'FirstLabel
        '
        Me.FirstLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FirstLabel.Location = New System.Drawing.Point(613, 37)
        Me.FirstLabel.Name = "Label1"
        Me.FirstLabel.Size = New System.Drawing.Size(105, 16)
        Me.FirstLabel.TabIndex = 132
        Me.FirstLabel.Text = "#Drawings"
        Me.FirstLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'BackButton
        '
        Me.BackButton.Location = New System.Drawing.Point(721, 491)
        Me.BackButton.Name = "BTN_Back"
        Me.BackButton.Size = New System.Drawing.Size(56, 22)
        Me.BackButton.TabIndex = 131
        Me.BackButton.Text = "Back"
        Me.BackButton.UseVisualStyleBackColor = True
        '
        'SecondLabel
        '
        Me.SecondLabel.AutoSize = True
        Me.SecondLabel.Location = New System.Drawing.Point(613, 23)
        Me.SecondLabel.Name = "Label2"
        Me.SecondLabel.Size = New System.Drawing.Size(105, 16)
        Me.SecondLabel.TabIndex = 129
        Me.SecondLabel.Text = "Locker"
        '
        'DrawsGrid
        '
        Me.DrawsGrid.AllowUserToAddRows = False
        Me.DrawsGrid.AllowUserToDeleteRows = False
        Me.DrawsGrid.AllowUserToResizeColumns = False
        Me.DrawsGrid.AllowUserToResizeRows = False
        Me.DrawsGrid.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.Disable
        Me.DrawsGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DrawsGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.FirstColumn, Me.ThirdColumn})
        Me.DrawsGrid.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.DrawsGrid.Location = New System.Drawing.Point(8, 10)
        Me.DrawsGrid.MultiSelect = False
        Me.DrawsGrid.Name = "DGV"
        Me.DrawsGrid.ReadOnly = True
        Me.DrawsGrid.RowHeadersVisible = False
        Me.DrawsGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DrawsGrid.Size = New System.Drawing.Size(592, 503)
        Me.DrawsGrid.TabIndex = 130
        '
        'FirstColumn
        '
        Me.FirstColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.FirstColumn.HeaderText = "Draw"
        Me.FirstColumn.MinimumWidth = 6
        Me.FirstColumn.Name = "Column1"
        Me.FirstColumn.ReadOnly = True
        '
        'ThirdColumn
        '
        Me.ThirdColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.ThirdColumn.HeaderText = "User"
        Me.ThirdColumn.MinimumWidth = 6
        Me.ThirdColumn.Name = "Column3"
        Me.ThirdColumn.ReadOnly = True
        '
        'LockerNameLabel
        '
        Me.LockerNameLabel.AutoSize = True
        Me.LockerNameLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LockerNameLabel.Location = New System.Drawing.Point(720, 23)
        Me.LockerNameLabel.Name = "LBL_LockerName"
        Me.LockerNameLabel.Size = New System.Drawing.Size(58, 16)
        Me.LockerNameLabel.TabIndex = 128
        Me.LockerNameLabel.Text = "Name"
        Me.LockerNameLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Form_DrawsDetails
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(783, 522)
        Me.ControlBox = False
        Me.Controls.Add(Me.ThirdLabel)
        Me.Controls.Add(Me.TotalDrawsLabel)
        Me.Controls.Add(Me.FirstLabel)
        Me.Controls.Add(Me.BackButton)
        Me.Controls.Add(Me.SecondLabel)
        Me.Controls.Add(Me.DrawsGrid)
        Me.Controls.Add(Me.LockerNameLabel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form_DrawsDetails"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        CType(Me.DrawsGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ThirdLabel As System.Windows.Forms.Label
    Friend WithEvents TotalDrawsLabel As System.Windows.Forms.Label
    Friend WithEvents FirstLabel As System.Windows.Forms.Label
    Friend WithEvents BackButton As System.Windows.Forms.Button
    Friend WithEvents SecondLabel As System.Windows.Forms.Label
    Friend WithEvents DrawsGrid As System.Windows.Forms.DataGridView
    Friend WithEvents LockerNameLabel As System.Windows.Forms.Label
    Friend WithEvents FirstColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ThirdColumn As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
