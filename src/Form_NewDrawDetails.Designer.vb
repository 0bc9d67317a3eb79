<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_NewDrawDetails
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
        Me.SecondLabel = New System.Windows.Forms.Label()
        Me.FirstLabel = New System.Windows.Forms.Label()
        Me.TotalBondsLabel = New System.Windows.Forms.Label()
        Me.ThirdLabel = New System.Windows.Forms.Label()
        Me.BackButton = New System.Windows.Forms.Button()
        Me.DetailsGrid = New System.Windows.Forms.DataGridView()
        Me.ThirdColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FirstColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SecondColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FourthColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.DetailsGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SecondLabel
        '
        Me.SecondLabel.AutoSize = True
        Me.SecondLabel.Location = New System.Drawing.Point(16, 21)
        Me.SecondLabel.Name = "SecondLabel"
        Me.SecondLabel.Size = New System.Drawing.Size(100, 18)
        Me.SecondLabel.TabIndex = 53
        Me.SecondLabel.Text = "MY ID No.: 1"
        '
        'FirstLabel
        '
        Me.FirstLabel.AutoSize = True
        Me.FirstLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 13.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.FirstLabel.Location = New System.Drawing.Point(366, 21)
        Me.FirstLabel.Name = "FirstLabel"
        Me.FirstLabel.Size = New System.Drawing.Size(140, 18)
        Me.FirstLabel.TabIndex = 66
        Me.FirstLabel.Text = "Jackpot: $1500.00"
        Me.FirstLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TotalBondsLabel
        '
        Me.TotalBondsLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 13.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.TotalBondsLabel.Location = New System.Drawing.Point(30, 52)
        Me.TotalBondsLabel.Name = "TotalBondsLabel"
        Me.TotalBondsLabel.Size = New System.Drawing.Size(76, 18)
        Me.TotalBondsLabel.TabIndex = 67
        Me.TotalBondsLabel.Text = "# of Bonds: "
        Me.TotalBondsLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ThirdLabel
        '
        Me.ThirdLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 13.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.ThirdLabel.Location = New System.Drawing.Point(46, 82)
        Me.ThirdLabel.Name = "ThirdLabel"
        Me.ThirdLabel.Size = New System.Drawing.Size(60, 18)
        Me.ThirdLabel.TabIndex = 68
        Me.ThirdLabel.Text = "Dated Dd"
        Me.ThirdLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BackButton
        '
        Me.BackButton.Location = New System.Drawing.Point(695, 63)
        Me.BackButton.Name = "BackButton"
        Me.BackButton.Size = New System.Drawing.Size(117, 45)
        Me.BackButton.TabIndex = 69
        Me.BackButton.Text = "Back"
        Me.BackButton.UseVisualStyleBackColor = True
        '
        'DetailsGrid
        '
        Me.DetailsGrid.AllowUserToAddRows = False
        Me.DetailsGrid.AllowUserToDeleteRows = False
        Me.DetailsGrid.AllowUserToResizeColumns = False
        Me.DetailsGrid.AllowUserToResizeRows = False
        Me.DetailsGrid.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableAlwaysIncludeHeaderText
        Me.DetailsGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DetailsGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ThirdColumn, Me.FirstColumn, Me.SecondColumn, Me.FourthColumn})
        Me.DetailsGrid.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.DetailsGrid.Location = New System.Drawing.Point(16, 118)
        Me.DetailsGrid.MultiSelect = False
        Me.DetailsGrid.Name = "DetailsGrid"
        Me.DetailsGrid.ReadOnly = True
        Me.DetailsGrid.RowHeadersVisible = False
        Me.DetailsGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DetailsGrid.Size = New System.Drawing.Size(796, 454)
        Me.DetailsGrid.TabIndex = 70
        '
        'ThirdColumn
        '
        Me.ThirdColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ThirdColumn.HeaderText = "(*) Bond ID."
        Me.ThirdColumn.MinimumWidth = 90
        Me.ThirdColumn.Name = "ThirdColumn"
        Me.ThirdColumn.ReadOnly = True
        '
        'FirstColumn
        '
        Me.FirstColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.FirstColumn.HeaderText = "(*) No to match"
        Me.FirstColumn.MinimumWidth = 120
        Me.FirstColumn.Name = "FirstColumn"
        Me.FirstColumn.ReadOnly = True
        '
        'SecondColumn
        '
        Me.SecondColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.SecondColumn.HeaderText = "Is Winner (*)"
        Me.SecondColumn.MinimumWidth = 102
        Me.SecondColumn.Name = "SecondColumn"
        Me.SecondColumn.ReadOnly = True
        '
        'FourthColumn
        '
        Me.FourthColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.FourthColumn.HeaderText = "SAVING Account. (*) to matched"
        Me.FourthColumn.MinimumWidth = 185
        Me.FourthColumn.Name = "FourthColumn"
        Me.FourthColumn.ReadOnly = True
        '
        'Form_NewDrawDetails
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(824, 584)
        Me.ControlBox = False
        Me.Controls.Add(Me.DetailsGrid)
        Me.Controls.Add(Me.TotalBondsLabel)
        Me.Controls.Add(Me.ThirdLabel)
        Me.Controls.Add(Me.BackButton)
        Me.Controls.Add(Me.SecondLabel)
        Me.Controls.Add(Me.FirstLabel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form_NewDrawDetails"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        CType(Me.DetailsGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents SecondLabel As System.Windows.Forms.Label
    Friend WithEvents FirstLabel As System.Windows.Forms.Label
    Friend WithEvents TotalBondsLabel As System.Windows.Forms.Label
    Friend WithEvents ThirdLabel As System.Windows.Forms.Label
    Friend WithEvents BackButton As System.Windows.Forms.Button
    Friend WithEvents DetailsGrid As System.Windows.Forms.DataGridView
    Friend WithEvents ThirdColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FirstColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SecondColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FourthColumn As System.Windows.Forms.DataGridViewTextBoxColumn

End Class
