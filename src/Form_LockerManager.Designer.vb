<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_LockerManager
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
        Me.components = New System.ComponentModel.Container()
        Me.HeaderLabel = New System.Windows.Forms.Label()
        Me.TitleLabel = New System.Windows.Forms.Label()
        Me.LockerContextMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.DetailsMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CheckMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AllMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Rs100MenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Rs200MenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Rs300MenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Rs1500MenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Rs7500MenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Rs15000MenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Rs25000MenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Rs40000MenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RenameMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DeleteMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExportLockerMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FooterLabel = New System.Windows.Forms.Label()
        Me.ListContextMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.CreateNewLockerMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImportLockerMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenLockerDialog = New System.Windows.Forms.OpenFileDialog()
        Me.SaveLockerDialog = New System.Windows.Forms.SaveFileDialog()
        Me.LockerContextMenu.SuspendLayout()
        Me.ListContextMenu.SuspendLayout()
        Me.SuspendLayout()
        '
        'HeaderLabel
        '
        Me.HeaderLabel.AutoSize = True
        Me.HeaderLabel.Location = New System.Drawing.Point(107, 21)
        Me.HeaderLabel.Name = "Label2"
        Me.HeaderLabel.Size = New System.Drawing.Size(36, 13)
        Me.HeaderLabel.TabIndex = 17
        Me.HeaderLabel.Text = "Name"
        '
        'TitleLabel
        '
        Me.TitleLabel.AutoSize = True
        Me.TitleLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TitleLabel.Location = New System.Drawing.Point(12, 21)
        Me.TitleLabel.Name = "Label1"
        Me.TitleLabel.Size = New System.Drawing.Size(72, 21)
        Me.TitleLabel.TabIndex = 15
        Me.TitleLabel.Text = "Type"
        Me.TitleLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LockerContextMenu
        '
        Me.LockerContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DetailsMenuItem, Me.CheckMenuItem, Me.RenameMenuItem, Me.DeleteMenuItem, Me.ExportLockerMenuItem})
        Me.LockerContextMenu.Name = "CMS"
        Me.LockerContextMenu.Size = New System.Drawing.Size(117, 92)
        '
        'DetailsMenuItem
        '
        Me.DetailsMenuItem.Image = Global.Ixtazo.My.Resources.Resources.details_22
        Me.DetailsMenuItem.Name = "DetailsToolStripMenuItem"
        Me.DetailsMenuItem.Size = New System.Drawing.Size(116, 22)
        Me.DetailsMenuItem.Text = "Details"
        '
        'CheckMenuItem
        '
        Me.CheckMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AllMenuItem, Me.Rs100MenuItem, Me.Rs200MenuItem, Me.Rs300MenuItem, Me.Rs1500MenuItem, Me.Rs7500MenuItem, Me.Rs15000MenuItem, Me.Rs25000MenuItem, Me.Rs40000MenuItem})
        Me.CheckMenuItem.Image = Global.Ixtazo.My.Resources.Resources.check_22
        Me.CheckMenuItem.Name = "CheckToolStripMenuItem"
        Me.CheckMenuItem.Size = New System.Drawing.Size(116, 22)
        Me.CheckMenuItem.Text = "Check"
        '
        'AllMenuItem
        '
        Me.AllMenuItem.Name = "AllToolStripMenuItem"
        Me.AllMenuItem.Size = New System.Drawing.Size(124, 22)
        Me.AllMenuItem.Text = "All"
        '
        'Rs100MenuItem
        '
        Me.Rs100MenuItem.Name = "Rs100ToolStripMenuItem"
        Me.Rs100MenuItem.Size = New System.Drawing.Size(124, 22)
        Me.Rs100MenuItem.Text = "Rs 100"
        '
        'Rs200MenuItem
        '
        Me.Rs200MenuItem.Name = "Rs200ToolStripMenuItem"
        Me.Rs200MenuItem.Size = New System.Drawing.Size(124, 22)
        Me.Rs200MenuItem.Text = "Rs 200"
        '
        'Rs300MenuItem
        '
        Me.Rs300MenuItem.Name = "Rs300ToolStripMenuItem"
        Me.Rs300MenuItem.Size = New System.Drawing.Size(124, 22)
        Me.Rs300MenuItem.Text = "Rs 300"
        '
        'Rs1500MenuItem
        '
        Me.Rs1500MenuItem.Name = "Rs1500ToolStripMenuItem"
        Me.Rs1500MenuItem.Size = New System.Drawing.Size(124, 22)
        Me.Rs1500MenuItem.Text = "Rs 1500"
        '
        'Rs7500MenuItem
        '
        Me.Rs7500MenuItem.Name = "Rs7500ToolStripMenuItem"
        Me.Rs7500MenuItem.Size = New System.Drawing.Size(124, 22)
        Me.Rs7500MenuItem.Text = "Rs 7500"
        '
        'Rs15000MenuItem
        '
        Me.Rs15000MenuItem.Name = "Rs15000ToolStripMenuItem"
        Me.Rs15000MenuItem.Size = New System.Drawing.Size(124, 22)
        Me.Rs15000MenuItem.Text = "Rs 15000"
        '
        'Rs25000MenuItem
        '
        Me.Rs25000MenuItem.Name = "Rs25000ToolStripMenuItem"
        Me.Rs25000MenuItem.Size = New System.Drawing.Size(124, 22)
        Me.Rs25000MenuItem.Text = "Rs 25000"
        '
        'Rs40000MenuItem
        '
        Me.Rs40000MenuItem.Name = "Rs40000ToolStripMenuItem"
        Me.Rs40000MenuItem.Size = New System.Drawing.Size(124, 22)
        Me.Rs40000MenuItem.Text = "Rs 40000"
        '
        'RenameMenuItem
        '
        Me.RenameMenuItem.Image = Global.Ixtazo.My.Resources.Resources.rename_22
        Me.RenameMenuItem.Name = "RenameToolStripMenuItem"
        Me.RenameMenuItem.Size = New System.Drawing.Size(116, 22)
        Me.RenameMenuItem.Text = "Rename..."
        '
        'DeleteMenuItem
        '
        Me.DeleteMenuItem.Image = Global.Ixtazo.My.Resources.Resources.delete_22
        Me.DeleteMenuItem.Name = "DeleteToolStripMenuItem"
        Me.DeleteMenuItem.Size = New System.Drawing.Size(116, 22)
        Me.DeleteMenuItem.Text = "Delete..."
        '
        'ExportLockerMenuItem
        '
        Me.ExportLockerMenuItem.Image = Global.Ixtazo.My.Resources.Resources.a6
        Me.ExportLockerMenuItem.Name = "ExportLockerToFileToolStripMenuItem"
        Me.ExportLockerMenuItem.Size = New System.Drawing.Size(175, 22)
        Me.ExportLockerMenuItem.Text = "Export locker to file"
        '
        'FooterLabel
        '
        Me.FooterLabel.Location = New System.Drawing.Point(12, 184)
        Me.FooterLabel.Name = "Label3"
        Me.FooterLabel.Size = New System.Drawing.Size(243, 13)
        Me.FooterLabel.TabIndex = 22
        Me.FooterLabel.Text = "Right-click a locker to see more options"
        Me.FooterLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ListContextMenu
        '
        Me.ListContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CreateNewLockerMenuItem, Me.ImportLockerMenuItem})
        Me.ListContextMenu.Name = "CMS2"
        Me.ListContextMenu.Size = New System.Drawing.Size(176, 70)
        '
        'CreateNewLockerMenuItem
        '
        Me.CreateNewLockerMenuItem.Image = Global.Ixtazo.My.Resources.Resources.a24_copy
        Me.CreateNewLockerMenuItem.Name = "CreateNewLockerToolStripMenuItem"
        Me.CreateNewLockerMenuItem.Size = New System.Drawing.Size(175, 22)
        Me.CreateNewLockerMenuItem.Text = "Create new locker"
        '
        'ImportLockerMenuItem
        '
        Me.ImportLockerMenuItem.Image = Global.Ixtazo.My.Resources.Resources.folder_22
        Me.ImportLockerMenuItem.Name = "ImportLockerFromFileToolStripMenuItem"
        Me.ImportLockerMenuItem.Size = New System.Drawing.Size(175, 22)
        Me.ImportLockerMenuItem.Text = "Import locker from file"
        '
        'OpenLockerDialog
        '
        Me.OpenLockerDialog.DefaultExt = "zlk"
        Me.OpenLockerDialog.FileName = "OpenFileDialog1"
        Me.OpenLockerDialog.Filter = "Locker Files (*.zlk)|*.zlk"
        '
        'SaveLockerDialog
        '
        Me.SaveLockerDialog.DefaultExt = "zlk"
        Me.SaveLockerDialog.Filter = "Locker Files (*.zlk)|*.zlk"
        '
        'Form_LockerManager
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.ClientSize = New System.Drawing.Size(267, 209)
        Me.ContextMenuStrip = Me.ListContextMenu
        Me.ControlBox = False
        Me.Controls.Add(Me.FooterLabel)
        Me.Controls.Add(Me.HeaderLabel)
        Me.Controls.Add(Me.TitleLabel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form_LockerManager"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.LockerContextMenu.ResumeLayout(False)
        Me.ListContextMenu.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents HeaderLabel As System.Windows.Forms.Label
    Friend WithEvents TitleLabel As System.Windows.Forms.Label
    Friend WithEvents LockerContextMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents DetailsMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RenameMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DeleteMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CheckMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AllMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Rs100MenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Rs200MenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Rs300MenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Rs1500MenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Rs7500MenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Rs15000MenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Rs25000MenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Rs40000MenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FooterLabel As System.Windows.Forms.Label
    Friend WithEvents ListContextMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents CreateNewLockerMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ImportLockerMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExportLockerMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenLockerDialog As System.Windows.Forms.OpenFileDialog
    Friend WithEvents SaveLockerDialog As System.Windows.Forms.SaveFileDialog
End Class
