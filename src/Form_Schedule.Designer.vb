<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_Schedule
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
        Me.Header2Label = New System.Windows.Forms.Label()
        Me.HeaderLabel = New System.Windows.Forms.Label()
        Me.ScheduleGrid = New System.Windows.Forms.DataGridView()
        Me.Worker = New System.ComponentModel.BackgroundWorker()
        Me.StatusLabel = New System.Windows.Forms.Label()
        Me.LogoPictureBox = New System.Windows.Forms.PictureBox()
        Me.FirstTextColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SecondTextColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FourthTextColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ThirdTextColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.ScheduleGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LogoPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Header2Label
        '
        Me.Header2Label.AutoSize = True
        Me.Header2Label.Location = New System.Drawing.Point(13, 61)
        Me.Header2Label.Name = "LBL_Header2"
        Me.Header2Label.Size = New System.Drawing.Size(235, 13)
        Me.Header2Label.TabIndex = 24
        Me.Header2Label.Text = "Add SIP, SDN, OFAC, && Europe Union Sanctions"
        '
        'HeaderLabel
        '
        Me.HeaderLabel.AutoSize = True
        Me.HeaderLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 13.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HeaderLabel.Location = New System.Drawing.Point(13, 9)
        Me.HeaderLabel.Name = "LBL_Header"
        Me.HeaderLabel.Size = New System.Drawing.Size(240, 21)
        Me.HeaderLabel.TabIndex = 23
        Me.HeaderLabel.Text = "Schedule File Download"
        Me.HeaderLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ScheduleGrid
        '
        Me.ScheduleGrid.AllowUserToAddRows = False
        Me.ScheduleGrid.AllowUserToDeleteRows = False
        Me.ScheduleGrid.AllowUserToResizeColumns = False
        Me.ScheduleGrid.AllowUserToResizeRows = False
        Me.ScheduleGrid.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.Disable
        Me.ScheduleGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.ScheduleGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.FirstTextColumn, Me.SecondTextColumn, Me.FourthTextColumn, Me.ThirdTextColumn})
        Me.ScheduleGrid.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.ScheduleGrid.Location = New System.Drawing.Point(13, 80)
        Me.ScheduleGrid.MultiSelect = False
        Me.ScheduleGrid.Name = "DGV"
        Me.ScheduleGrid.ReadOnly = True
        Me.ScheduleGrid.RowHeadersVisible = False
        Me.ScheduleGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.ScheduleGrid.Size = New System.Drawing.Size(334, 291)
        Me.ScheduleGrid.TabIndex = 1
        '
        'Worker
        '
        Me.Worker.WorkerReportsProgress = True
        '
        'StatusLabel
        '
        Me.StatusLabel.Location = New System.Drawing.Point(166, 32)
        Me.StatusLabel.Name = "TSL"
        Me.StatusLabel.Size = New System.Drawing.Size(181, 19)
        Me.StatusLabel.TabIndex = 26
        Me.StatusLabel.Text = "Refresh Schedule File"
        Me.StatusLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LogoPictureBox
        '
        Me.LogoPictureBox.Image = Global.Ixtazo.My.Resources.Resources.Refresh
        Me.LogoPictureBox.Location = New System.Drawing.Point(166, 0)
        Me.LogoPictureBox.Name = "PB"
        Me.LogoPictureBox.Size = New System.Drawing.Size(42, 35)
        Me.LogoPictureBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.LogoPictureBox.TabIndex = 25
        Me.LogoPictureBox.TabStop = False
        '
        'FirstTextColumn
        '
        Me.FirstTextColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCellsExceptHeader
        Me.FirstTextColumn.HeaderText = "Name"
        Me.FirstTextColumn.MinimumWidth = 5
        Me.FirstTextColumn.Name = "Column1"
        Me.FirstTextColumn.ReadOnly = True
        '
        'SecondTextColumn
        '
        Me.SecondTextColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.SecondTextColumn.HeaderText = "Source"
        Me.SecondTextColumn.MinimumWidth = 5
        Me.SecondTextColumn.Name = "Column2"
        Me.SecondTextColumn.ReadOnly = True
        Me.SecondTextColumn.Width = 43
        '
        'FourthTextColumn
        '
        Me.FourthTextColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.FourthTextColumn.HeaderText = "Linked From"
        Me.FourthTextColumn.MinimumWidth = 5
        Me.FourthTextColumn.Name = "Column4"
        Me.FourthTextColumn.ReadOnly = True
        Me.FourthTextColumn.Width = 82
        '
        'ThirdTextColumn
        '
        Me.ThirdTextColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ThirdTextColumn.HeaderText = "Updated"
        Me.ThirdTextColumn.MinimumWidth = 5
        Me.ThirdTextColumn.Name = "Column3"
        Me.ThirdTextColumn.ReadOnly = True
        '
        'Form_Schedule
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(359, 384)
        Me.ControlBox = False
        Me.Controls.Add(Me.StatusLabel)
        Me.Controls.Add(Me.LogoPictureBox)
        Me.Controls.Add(Me.ScheduleGrid)
        Me.Controls.Add(Me.Header2Label)
        Me.Controls.Add(Me.HeaderLabel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form_Schedule"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        CType(Me.ScheduleGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LogoPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Header2Label As System.Windows.Forms.Label
    Friend WithEvents HeaderLabel As System.Windows.Forms.Label
    Friend WithEvents ScheduleGrid As System.Windows.Forms.DataGridView
    Friend WithEvents Worker As System.ComponentModel.BackgroundWorker
    Friend WithEvents LogoPictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents StatusLabel As System.Windows.Forms.Label
    Friend WithEvents FirstTextColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SecondTextColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FourthTextColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ThirdTextColumn As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
