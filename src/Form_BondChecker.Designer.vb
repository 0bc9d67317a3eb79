<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_BondChecker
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
        Me.TotalBondMatchedLabel = New System.Windows.Forms.Label()
        Me.HeadingLabel = New System.Windows.Forms.Label()
        Me.Worker = New System.ComponentModel.BackgroundWorker()
        Me.FirstLabel = New System.Windows.Forms.Label()
        Me.BackButton = New System.Windows.Forms.Button()
        Me.SecondLabel = New System.Windows.Forms.Label()
        Me.ResultsGrid = New System.Windows.Forms.DataGridView()
        Me.FirstColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SecondColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FourthColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FifthColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SixthColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ThirdColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EighthColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SeventhColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LockersProgressBar = New System.Windows.Forms.ProgressBar()
        Me.CategoriesProgressBar = New System.Windows.Forms.ProgressBar()
        Me.NumbersProgressBar = New System.Windows.Forms.ProgressBar()
        Me.LockerLabel = New System.Windows.Forms.Label()
        Me.NumberLabel = New System.Windows.Forms.Label()
        Me.CategoryLabel = New System.Windows.Forms.Label()
        Me.GenerateReportButton = New System.Windows.Forms.Button()
        Me.TotalPrizeWinLabel = New System.Windows.Forms.Label()
        Me.FourthLabel = New System.Windows.Forms.Label()
        Me.DrawLabel = New System.Windows.Forms.Label()
        Me.DrawProgressBar = New System.Windows.Forms.ProgressBar()
        Me.ReportWorker = New System.ComponentModel.BackgroundWorker()
        Me.WaitPictureBox = New System.Windows.Forms.PictureBox()
        Me.SaveReportDialog = New System.Windows.Forms.SaveFileDialog()
        CType(Me.ResultsGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WaitPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TotalBondMatchedLabel
        '
        Me.TotalBondMatchedLabel.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.TotalBondMatchedLabel.ForeColor = System.Drawing.Color.Green
        Me.TotalBondMatchedLabel.Location = New System.Drawing.Point(12, 341)
        Me.TotalBondMatchedLabel.Name = "LBL_TotalBondMatched"
        Me.TotalBondMatchedLabel.Size = New System.Drawing.Size(756, 32)
        Me.TotalBondMatchedLabel.TabIndex = 32
        Me.TotalBondMatchedLabel.Text = ""
        Me.TotalBondMatchedLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'HeadingLabel
        '
        Me.HeadingLabel.AutoSize = True
        Me.HeadingLabel.Font = New System.Drawing.Font("Arial", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.HeadingLabel.Location = New System.Drawing.Point(12, 11)
        Me.HeadingLabel.Name = "LBL_Heading"
        Me.HeadingLabel.Size = New System.Drawing.Size(756, 38)
        Me.HeadingLabel.TabIndex = 31
        Me.HeadingLabel.Text = ""
        Me.HeadingLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Worker
        '
        Me.Worker.WorkerReportsProgress = True
        Me.Worker.WorkerSupportsCancellation = True
        '
        'FirstLabel
        '
        Me.FirstLabel.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.FirstLabel.Location = New System.Drawing.Point(12, 310)
        Me.FirstLabel.Name = "Label1"
        Me.FirstLabel.Size = New System.Drawing.Size(252, 29)
        Me.FirstLabel.TabIndex = 17
        Me.FirstLabel.Text = "Lockers Distribution:"
        Me.FirstLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BackButton
        '
        Me.BackButton.Location = New System.Drawing.Point(12, 694)
        Me.BackButton.Name = "BTN_Back"
        Me.BackButton.Size = New System.Drawing.Size(114, 32)
        Me.BackButton.TabIndex = 34
        Me.BackButton.Text = "Back"
        Me.BackButton.UseVisualStyleBackColor = True
        '
        'SecondLabel
        '
        Me.SecondLabel.AutoSize = True
        Me.SecondLabel.Location = New System.Drawing.Point(12, 144)
        Me.SecondLabel.Name = "Label2"
        Me.SecondLabel.Size = New System.Drawing.Size(126, 15)
        Me.SecondLabel.TabIndex = 14
        Me.SecondLabel.Text = "Bond Matching:"
        '
        'ResultsGrid
        '
        Me.ResultsGrid.AllowUserToAddRows = False
        Me.ResultsGrid.AllowUserToDeleteRows = False
        Me.ResultsGrid.AllowUserToOrderColumns = True
        Me.ResultsGrid.AllowUserToResizeRows = False
        Me.ResultsGrid.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableAlwaysIncludeHeaderText
        Me.ResultsGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.ResultsGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.FirstColumn, Me.SecondColumn, Me.FourthColumn, Me.FifthColumn, Me.SixthColumn, Me.ThirdColumn, Me.EighthColumn, Me.SeventhColumn})
        Me.ResultsGrid.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.ResultsGrid.Location = New System.Drawing.Point(12, 386)
        Me.ResultsGrid.MultiSelect = False
        Me.ResultsGrid.Name = "DGV"
        Me.ResultsGrid.ReadOnly = True
        Me.ResultsGrid.RowHeadersVisible = False
        Me.ResultsGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.ResultsGrid.Size = New System.Drawing.Size(756, 299)
        Me.ResultsGrid.TabIndex = 27
        '
        'FirstColumn
        '
        Me.FirstColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.FirstColumn.HeaderText = "Locker"
        Me.FirstColumn.MinimumWidth = 65
        Me.FirstColumn.Name = "Column1"
        Me.FirstColumn.ReadOnly = True
        '
        'SecondColumn
        '
        Me.SecondColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.SecondColumn.HeaderText = "Date Checked"
        Me.SecondColumn.MinimumWidth = 101
        Me.SecondColumn.Name = "Column2"
        Me.SecondColumn.ReadOnly = True
        Me.SecondColumn.Width = 101
        '
        'FourthColumn
        '
        Me.FourthColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.FourthColumn.HeaderText = "Draw"
        Me.FourthColumn.Name = "Column4"
        Me.FourthColumn.ReadOnly = True
        Me.FourthColumn.Width = 83
        '
        'FifthColumn
        '
        Me.FifthColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.FifthColumn.HeaderText = "Category"
        Me.FifthColumn.MinimumWidth = 83
        Me.FifthColumn.Name = "Column5"
        Me.FifthColumn.ReadOnly = True
        Me.FifthColumn.Width = 83
        '
        'SixthColumn
        '
        Me.SixthColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.SixthColumn.HeaderText = "Number"
        Me.SixthColumn.MinimumWidth = 83
        Me.SixthColumn.Name = "Column6"
        Me.SixthColumn.ReadOnly = True
        Me.SixthColumn.Width = 83
        '
        'ThirdColumn
        '
        Me.ThirdColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.ThirdColumn.HeaderText = "Bond Number"
        Me.ThirdColumn.MinimumWidth = 110
        Me.ThirdColumn.Name = "Column3"
        Me.ThirdColumn.ReadOnly = True
        Me.ThirdColumn.Width = 110
        '
        'EighthColumn
        '
        Me.EighthColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.EighthColumn.HeaderText = "Matched Bond Number"
        Me.EighthColumn.Name = "Column8"
        Me.EighthColumn.ReadOnly = True
        Me.EighthColumn.Width = 75
        '
        'SeventhColumn
        '
        Me.SeventhColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.SeventhColumn.HeaderText = "Prize"
        Me.SeventhColumn.MinimumWidth = 75
        Me.SeventhColumn.Name = "Column7"
        Me.SeventhColumn.ReadOnly = True
        '
        'LockersProgressBar
        '
        Me.LockersProgressBar.Location = New System.Drawing.Point(341, 314)
        Me.LockersProgressBar.Name = "PBar_Lockers"
        Me.LockersProgressBar.Size = New System.Drawing.Size(427, 23)
        Me.LockersProgressBar.TabIndex = 18
        '
        'CategoriesProgressBar
        '
        Me.CategoriesProgressBar.Location = New System.Drawing.Point(341, 345)
        Me.CategoriesProgressBar.Name = "PBar_Categories"
        Me.CategoriesProgressBar.Size = New System.Drawing.Size(427, 23)
        Me.CategoriesProgressBar.TabIndex = 19
        '
        'NumbersProgressBar
        '
        Me.NumbersProgressBar.Location = New System.Drawing.Point(341, 376)
        Me.NumbersProgressBar.Name = "PBar_Numbers"
        Me.NumbersProgressBar.Size = New System.Drawing.Size(427, 23)
        Me.NumbersProgressBar.TabIndex = 20
        '
        'LockerLabel
        '
        Me.LockerLabel.AutoSize = True
        Me.LockerLabel.Location = New System.Drawing.Point(12, 314)
        Me.LockerLabel.Name = "LBL_Locker"
        Me.LockerLabel.Size = New System.Drawing.Size(114, 15)
        Me.LockerLabel.TabIndex = 21
        Me.LockerLabel.Text = "Locker:"
        '
        'NumberLabel
        '
        Me.NumberLabel.AutoSize = True
        Me.NumberLabel.Location = New System.Drawing.Point(12, 374)
        Me.NumberLabel.Name = "LBL_Number"
        Me.NumberLabel.Size = New System.Drawing.Size(114, 15)
        Me.NumberLabel.TabIndex = 23
        Me.NumberLabel.Text = "Number:"
        '
        'CategoryLabel
        '
        Me.CategoryLabel.AutoSize = True
        Me.CategoryLabel.Location = New System.Drawing.Point(12, 345)
        Me.CategoryLabel.Name = "LBL_Category"
        Me.CategoryLabel.Size = New System.Drawing.Size(114, 15)
        Me.CategoryLabel.TabIndex = 22
        Me.CategoryLabel.Text = "Category:"
        '
        'GenerateReportButton
        '
        Me.GenerateReportButton.Enabled = False
        Me.GenerateReportButton.Location = New System.Drawing.Point(171, 694)
        Me.GenerateReportButton.Name = "BTN_GenerateReport"
        Me.GenerateReportButton.Size = New System.Drawing.Size(198, 32)
        Me.GenerateReportButton.TabIndex = 35
        Me.GenerateReportButton.Text = "Generate Report"
        Me.GenerateReportButton.UseVisualStyleBackColor = True
        '
        'TotalPrizeWinLabel
        '
        Me.TotalPrizeWinLabel.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.TotalPrizeWinLabel.ForeColor = System.Drawing.Color.Green
        Me.TotalPrizeWinLabel.Location = New System.Drawing.Point(12, 65)
        Me.TotalPrizeWinLabel.Name = "LBL_TotalPrizeWin"
        Me.TotalPrizeWinLabel.Size = New System.Drawing.Size(756, 32)
        Me.TotalPrizeWinLabel.TabIndex = 1
        Me.TotalPrizeWinLabel.Text = ""
        Me.TotalPrizeWinLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'FourthLabel
        '
        Me.FourthLabel.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.FourthLabel.Location = New System.Drawing.Point(12, 50)
        Me.FourthLabel.Name = "Label4"
        Me.FourthLabel.Size = New System.Drawing.Size(126, 15)
        Me.FourthLabel.TabIndex = 2
        Me.FourthLabel.Text = "Total Prize Won:"
        Me.FourthLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DrawLabel
        '
        Me.DrawLabel.AutoSize = True
        Me.DrawLabel.Location = New System.Drawing.Point(12, 256)
        Me.DrawLabel.Name = "LBL_Draw"
        Me.DrawLabel.Size = New System.Drawing.Size(114, 15)
        Me.DrawLabel.TabIndex = 24
        Me.DrawLabel.Text = "Draw:"
        '
        'DrawProgressBar
        '
        Me.DrawProgressBar.Location = New System.Drawing.Point(341, 252)
        Me.DrawProgressBar.Name = "PBar_draw"
        Me.DrawProgressBar.Size = New System.Drawing.Size(427, 23)
        Me.DrawProgressBar.TabIndex = 26
        '
        'ReportWorker
        '
        '
        'WaitPictureBox
        '
        Me.WaitPictureBox.BackColor = System.Drawing.Color.Transparent
        Me.WaitPictureBox.Location = New System.Drawing.Point(681, 694)
        Me.WaitPictureBox.Name = "PB_Wait"
        Me.WaitPictureBox.Size = New System.Drawing.Size(87, 32)
        Me.WaitPictureBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.WaitPictureBox.TabIndex = 36
        Me.WaitPictureBox.TabStop = False
        Me.WaitPictureBox.Visible = False
        '
        'SaveReportDialog
        '
        Me.SaveReportDialog.DefaultExt = ""
        Me.SaveReportDialog.FileName = ""
        Me.SaveReportDialog.Filter = ""
        '
        'Form_BondChecker
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(780, 738)
        Me.ControlBox = False
        Me.Controls.Add(Me.WaitPictureBox)
        Me.Controls.Add(Me.DrawLabel)
        Me.Controls.Add(Me.DrawProgressBar)
        Me.Controls.Add(Me.TotalPrizeWinLabel)
        Me.Controls.Add(Me.FourthLabel)
        Me.Controls.Add(Me.GenerateReportButton)
        Me.Controls.Add(Me.CategoryLabel)
        Me.Controls.Add(Me.NumberLabel)
        Me.Controls.Add(Me.LockerLabel)
        Me.Controls.Add(Me.NumbersProgressBar)
        Me.Controls.Add(Me.CategoriesProgressBar)
        Me.Controls.Add(Me.LockersProgressBar)
        Me.Controls.Add(Me.TotalBondMatchedLabel)
        Me.Controls.Add(Me.HeadingLabel)
        Me.Controls.Add(Me.FirstLabel)
        Me.Controls.Add(Me.BackButton)
        Me.Controls.Add(Me.SecondLabel)
        Me.Controls.Add(Me.ResultsGrid)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form_BondChecker"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = ""
        CType(Me.ResultsGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WaitPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TotalBondMatchedLabel As System.Windows.Forms.Label
    Friend WithEvents HeadingLabel As System.Windows.Forms.Label
    Friend WithEvents Worker As System.ComponentModel.BackgroundWorker
    Friend WithEvents FirstLabel As System.Windows.Forms.Label
    Friend WithEvents BackButton As System.Windows.Forms.Button
    Friend WithEvents SecondLabel As System.Windows.Forms.Label
    Friend WithEvents ResultsGrid As System.Windows.Forms.DataGridView
    Friend WithEvents LockersProgressBar As System.Windows.Forms.ProgressBar
    Friend WithEvents CategoriesProgressBar As System.Windows.Forms.ProgressBar
    Friend WithEvents NumbersProgressBar As System.Windows.Forms.ProgressBar
    Friend WithEvents LockerLabel As System.Windows.Forms.Label
    Friend WithEvents NumberLabel As System.Windows.Forms.Label
    Friend WithEvents CategoryLabel As System.Windows.Forms.Label
    Friend WithEvents GenerateReportButton As System.Windows.Forms.Button
    Friend WithEvents TotalPrizeWinLabel As System.Windows.Forms.Label
    Friend WithEvents FourthLabel As System.Windows.Forms.Label
    Friend WithEvents DrawLabel As System.Windows.Forms.Label
    Friend WithEvents DrawProgressBar As System.Windows.Forms.ProgressBar
    Friend WithEvents FirstColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SecondColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FourthColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FifthColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SixthColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ThirdColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EighthColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SeventhColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ReportWorker As System.ComponentModel.BackgroundWorker
    Friend WithEvents WaitPictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents SaveReportDialog As System.Windows.Forms.SaveFileDialog

End Class
