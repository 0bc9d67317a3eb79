<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_LockerCheck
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
        Me.HeaderLabel = New Global.System.Windows.Forms.Label()
        Me.TitleLabel = New Global.System.Windows.Forms.Label()
        Me.LockersGrid = New Global.System.Windows.Forms.DataGridView()
        Me.LockerCheckColumn = New Global.System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.LockerNameColumn = New Global.System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LockerLabel = New Global.System.Windows.Forms.Label()
        Me.CategoryLabel = New Global.System.Windows.Forms.Label()
        Me.CategoriesGrid = New Global.System.Windows.Forms.DataGridView()
        Me.CategoryCheckColumn = New Global.System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.CategoryNameColumn = New Global.System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CheckButton = New Global.System.Windows.Forms.Button()
        Me.SelectAllLockersLink = New Global.System.Windows.Forms.LinkLabel()
        Me.SelectAllCategoriesLink = New Global.System.Windows.Forms.LinkLabel()
        CType(Me.LockersGrid, Global.System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CategoriesGrid, Global.System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'HeaderLabel
        '
        Me.HeaderLabel.AutoSize = True
        Me.HeaderLabel.Location = New Global.System.Drawing.Point(8, 8)
        Me.HeaderLabel.Name = "HeaderLabel"
        Me.HeaderLabel.Size = New Global.System.Drawing.Size(649, 26)
        Me.HeaderLabel.TabIndex = 10
        Me.HeaderLabel.Text = "Generate Locker Summary"
        '
        'TitleLabel
        '
        Me.TitleLabel.AutoSize = True
        Me.TitleLabel.Font = New Global.System.Drawing.Font("Microsoft Sans Serif", 9.75!, Global.System.Drawing.FontStyle.Bold, Global.System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TitleLabel.Location = New Global.System.Drawing.Point(348, 39)
        Me.TitleLabel.Name = "TitleLabel"
        Me.TitleLabel.Size = New Global.System.Drawing.Size(110, 18)
        Me.TitleLabel.TabIndex = 9
        Me.TitleLabel.Text = "Select Category"
        Me.TitleLabel.TextAlign = Global.System.Drawing.ContentAlignment.MiddleCenter
        '
        'LockersGrid
        '
        Me.LockersGrid.AllowUserToAddRows = False
        Me.LockersGrid.AllowUserToDeleteRows = False
        Me.LockersGrid.AllowUserToResizeColumns = False
        Me.LockersGrid.AllowUserToResizeRows = False
        Me.LockersGrid.BackgroundColor = Global.System.Drawing.SystemColors.Control
        Me.LockersGrid.ColumnHeadersHeightSizeMode = Global.System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.LockersGrid.Columns.AddRange(New Global.System.Windows.Forms.DataGridViewColumn() {Me.LockerCheckColumn, Me.LockerNameColumn})
        Me.LockersGrid.EditMode = Global.System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.LockersGrid.Location = New Global.System.Drawing.Point(8, 62)
        Me.LockersGrid.MultiSelect = False
        Me.LockersGrid.Name = "LockersGrid"
        Me.LockersGrid.RowHeadersVisible = False
        Me.LockersGrid.RowHeadersWidthSizeMode = Global.System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.LockersGrid.SelectionMode = Global.System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.LockersGrid.Size = New Global.System.Drawing.Size(287, 262)
        Me.LockersGrid.TabIndex = 8
        '
        'LockerCheckColumn
        '
        Me.LockerCheckColumn.AutoSizeMode = Global.System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.LockerCheckColumn.HeaderText = ""
        Me.LockerCheckColumn.MinimumWidth = 20
        Me.LockerCheckColumn.Name = "LockerCheckColumn"
        Me.LockerCheckColumn.Resizable = Global.System.Windows.Forms.DataGridViewTriState.[False]
        Me.LockerCheckColumn.SortMode = Global.System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'LockerNameColumn
        '
        Me.LockerNameColumn.AutoSizeMode = Global.System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.LockerNameColumn.HeaderText = "Locker ID"
        Me.LockerNameColumn.MinimumWidth = 100
        Me.LockerNameColumn.Name = "LockerNameColumn"
        '
        'LockerLabel
        '
        Me.LockerLabel.AutoSize = True
        Me.LockerLabel.Location = New Global.System.Drawing.Point(8, 39)
        Me.LockerLabel.Name = "LockerLabel"
        Me.LockerLabel.Size = New Global.System.Drawing.Size(102, 18)
        Me.LockerLabel.TabIndex = 7
        Me.LockerLabel.Text = "Select Lockers"
        '
        'CategoryLabel
        '
        Me.CategoryLabel.AutoSize = True
        Me.CategoryLabel.Location = New Global.System.Drawing.Point(304, 39)
        Me.CategoryLabel.Name = "CategoryLabel"
        Me.CategoryLabel.Size = New Global.System.Drawing.Size(38, 18)
        Me.CategoryLabel.TabIndex = 11
        Me.CategoryLabel.Text = "For"
        '
        'CategoriesGrid
        '
        Me.CategoriesGrid.AllowUserToAddRows = False
        Me.CategoriesGrid.AllowUserToDeleteRows = False
        Me.CategoriesGrid.AllowUserToResizeColumns = False
        Me.CategoriesGrid.AllowUserToResizeRows = False
        Me.CategoriesGrid.BackgroundColor = Global.System.Drawing.SystemColors.Control
        Me.CategoriesGrid.ColumnHeadersHeightSizeMode = Global.System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.CategoriesGrid.Columns.AddRange(New Global.System.Windows.Forms.DataGridViewColumn() {Me.CategoryCheckColumn, Me.CategoryNameColumn})
        Me.CategoriesGrid.EditMode = Global.System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.CategoriesGrid.Location = New Global.System.Drawing.Point(351, 62)
        Me.CategoriesGrid.MultiSelect = False
        Me.CategoriesGrid.Name = "CategoriesGrid"
        Me.CategoriesGrid.RowHeadersVisible = False
        Me.CategoriesGrid.RowHeadersWidthSizeMode = Global.System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.CategoriesGrid.SelectionMode = Global.System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.CategoriesGrid.Size = New Global.System.Drawing.Size(287, 262)
        Me.CategoriesGrid.TabIndex = 12
        '
        'CategoryCheckColumn
        '
        Me.CategoryCheckColumn.AutoSizeMode = Global.System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.CategoryCheckColumn.HeaderText = ""
        Me.CategoryCheckColumn.MinimumWidth = 20
        Me.CategoryCheckColumn.Name = "CategoryCheckColumn"
        Me.CategoryCheckColumn.Resizable = Global.System.Windows.Forms.DataGridViewTriState.[False]
        Me.CategoryCheckColumn.SortMode = Global.System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'CategoryNameColumn
        '
        Me.CategoryNameColumn.AutoSizeMode = Global.System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.CategoryNameColumn.HeaderText = "Category"
        Me.CategoryNameColumn.MinimumWidth = 100
        Me.CategoryNameColumn.Name = "CategoryNameColumn"
        '
        'CheckButton
        '
        Me.CheckButton.Location = New Global.System.Drawing.Point(293, 330)
        Me.CheckButton.Name = "CheckButton"
        Me.CheckButton.Size = New Global.System.Drawing.Size(48, 23)
        Me.CheckButton.TabIndex = 14
        Me.CheckButton.Text = "Go"
        Me.CheckButton.UseVisualStyleBackColor = True
        '
        'SelectAllLockersLink
        '
        Me.SelectAllLockersLink.Location = New Global.System.Drawing.Point(215, 39)
        Me.SelectAllLockersLink.Name = "SelectAllLockersLink"
        Me.SelectAllLockersLink.Size = New Global.System.Drawing.Size(80, 18)
        Me.SelectAllLockersLink.TabIndex = 15
        Me.SelectAllLockersLink.TabStop = True
        Me.SelectAllLockersLink.Text = "Select All"
        Me.SelectAllLockersLink.TextAlign = Global.System.Drawing.ContentAlignment.MiddleCenter
        '
        'SelectAllCategoriesLink
        '
        Me.SelectAllCategoriesLink.Location = New Global.System.Drawing.Point(554, 39)
        Me.SelectAllCategoriesLink.Name = "SelectAllCategoriesLink"
        Me.SelectAllCategoriesLink.Size = New Global.System.Drawing.Size(84, 18)
        Me.SelectAllCategoriesLink.TabIndex = 16
        Me.SelectAllCategoriesLink.TabStop = True
        Me.SelectAllCategoriesLink.Text = "Select All"
        Me.SelectAllCategoriesLink.TextAlign = Global.System.Drawing.ContentAlignment.MiddleCenter
        '
        'Form_LockerCheck
        '
        Me.AutoScaleDimensions = New Global.System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = Global.System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New Global.System.Drawing.Size(664, 361)
        Me.ControlBox = False
        Me.Controls.Add(Me.SelectAllCategoriesLink)
        Me.Controls.Add(Me.SelectAllLockersLink)
        Me.Controls.Add(Me.CheckButton)
        Me.Controls.Add(Me.CategoryLabel)
        Me.Controls.Add(Me.CategoriesGrid)
        Me.Controls.Add(Me.LockerLabel)
        Me.Controls.Add(Me.LockersGrid)
        Me.Controls.Add(Me.HeaderLabel)
        Me.Controls.Add(Me.TitleLabel)
        Me.FormBorderStyle = Global.System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form_LockerCheck"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = Global.System.Windows.Forms.FormStartPosition.CenterParent
        CType(Me.LockersGrid, Global.System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CategoriesGrid, Global.System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents HeaderLabel As System.Windows.Forms.Label
    Friend WithEvents TitleLabel As System.Windows.Forms.Label
    Friend WithEvents LockersGrid As System.Windows.Forms.DataGridView
    Friend WithEvents LockerLabel As System.Windows.Forms.Label
    Friend WithEvents LockerCheckColumn As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents LockerNameColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CategoryLabel As System.Windows.Forms.Label
    Friend WithEvents CategoriesGrid As System.Windows.Forms.DataGridView
    Friend WithEvents CategoryCheckColumn As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents CategoryNameColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CheckButton As System.Windows.Forms.Button
    Friend WithEvents SelectAllLockersLink As System.Windows.Forms.LinkLabel
    Friend WithEvents SelectAllCategoriesLink As System.Windows.Forms.LinkLabel
End Class
