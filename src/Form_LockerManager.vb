' Manages the locker files kept in MyFunctions.lockersFolder. On load it lays out one row per
' locker: a tier label, and a button whose Tag holds the locker's .zlk path and which opens
' LockerContextMenu. When that menu opens it stores the right-clicked button in its Tag, and the
' per-locker actions read it back from there, using the button's Text as the locker name and its
' Tag as the file path. Rename, delete and import change files on disk and then ask Form_Main to
' refresh its lockers. Details, checks and new-locker creation hand off to other forms.
Imports System.IO
Imports Ionic.Zip
Public Class Form_LockerManager
    ''' <summary>
    ''' Wires the load and menu handlers with AddHandler, while rename, delete, import and export
    ''' are bound through Handles clauses. Each item must be wired only one way, or its click runs
    ''' twice.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        AddHandler Me.Load, AddressOf Form_LockerManager_Load
        AddHandler LockerContextMenu.Opening, AddressOf LockerContextMenu_Opening
        AddHandler DetailsMenuItem.Click, AddressOf DetailsMenuItem_Click
        AddHandler AllMenuItem.Click, AddressOf AllMenuItem_Click
        AddHandler Rs100MenuItem.Click, AddressOf Rs100MenuItem_Click
        AddHandler Rs200MenuItem.Click, AddressOf Rs200MenuItem_Click
        AddHandler Rs300MenuItem.Click, AddressOf Rs300MenuItem_Click
        AddHandler Rs1500MenuItem.Click, AddressOf Rs1500MenuItem_Click
        AddHandler Rs7500MenuItem.Click, AddressOf Rs7500MenuItem_Click
        AddHandler Rs15000MenuItem.Click, AddressOf Rs15000MenuItem_Click
        AddHandler Rs25000MenuItem.Click, AddressOf Rs25000MenuItem_Click
        AddHandler Rs40000MenuItem.Click, AddressOf Rs40000MenuItem_Click
        AddHandler CreateNewLockerMenuItem.Click, AddressOf CreateNewLockerMenuItem_Click
    End Sub

    Private Sub RenameMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles RenameMenuItem.Click
        Try
            Dim btn As Button
            ' The clicked item's parent strip is read as the locker menu, whose Tag was set to the
            ' right-clicked button in LockerContextMenu_Opening.
            Dim cms As ContextMenuStrip = DirectCast(DirectCast(sender, ToolStripMenuItem).GetCurrentParent(), ContextMenuStrip)
            btn = DirectCast(cms.Tag, Button)
            Using dialog As New Form_RenameLocker(btn.Text)
                If dialog.ShowDialog() = DialogResult.OK Then
                    Dim newFile As String
                    Dim oldFile As String = CStr(btn.Tag)
                    ' Built the same way as the button Tags in Form_LockerManager_Load, so a
                    ' renamed locker keeps the folder and the .zlk extension.
                    newFile = MyFunctions.lockersFolder & "\" & dialog.newLockerName & ".zlk"
                    ' The new file is written before the old one is deleted, so a failed write
                    ' leaves the original locker intact. An existing locker with the new name is
                    ' overwritten without asking. The same name, or on Windows one that differs
                    ' only in letter case, is the same file, which is kept.
                    My.Computer.FileSystem.WriteAllBytes(newFile, My.Computer.FileSystem.ReadAllBytes(oldFile), False)
                    If String.Compare(newFile, oldFile, Environment.OSVersion.Platform = PlatformID.Win32NT) <> 0 Then File.Delete(oldFile)
                    ' Only Form_Main is refreshed. The rows on this form were laid out once on
                    ' load, so their buttons keep the old name and path.
                    My.Forms.Form_Main.RefreshLockers(New EventArgs)
                End If
            End Using
        Catch EX As Exception
            MessageBox.Show("ERROR IN RENAMING: " & EX.Message & " Please try again.", "Rename Locker", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub DeleteMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles DeleteMenuItem.Click
        Try
            Dim btn As Button
            Dim cms As ContextMenuStrip = DirectCast(DirectCast(sender, ToolStripMenuItem).GetCurrentParent(), ContextMenuStrip)
            btn = DirectCast(cms.Tag, Button)
            ' Nothing on disk changes unless the user answers Yes.
            If MessageBox.Show("You Are About To Permanently Delete Your Locker.Are You Sure?", "Confirm Locker Deletion", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = DialogResult.Yes Then
                ' The path comes from the button Tag, so the file on disk is deleted directly.
                File.Delete(CStr(btn.Tag))
                My.Forms.Form_Main.RefreshLockers(New EventArgs)
            End If
        Catch ex As Exception
            MessageBox.Show("ERROR in delete: " & ex.Message & ".", "Delete Locker", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub ImportLockerMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ImportLockerMenuItem.Click
        Try
            If OpenLockerDialog.ShowDialog() = DialogResult.OK Then
                ' The imported locker keeps the picked file's name and extension. The target is
                ' checked first, so an existing locker is replaced only after a Yes, while the
                ' other branch copies with overwrite off.
                Dim Dstfile As String = MyFunctions.lockersFolder & "\" & Path.GetFileName(OpenLockerDialog.FileName)
                If File.Exists(Dstfile) Then
                    If MessageBox.Show("A locker with the same name already exists. Do you want to replace it?", "Locker already exists", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                        File.Copy(OpenLockerDialog.FileName, MyFunctions.lockersFolder & "\" & Path.GetFileName(OpenLockerDialog.FileName), True)
                        My.Forms.Form_Main.RefreshLockers(New EventArgs)
                    End If
                Else
                    File.Copy(OpenLockerDialog.FileName, MyFunctions.lockersFolder & "\" & Path.GetFileName(OpenLockerDialog.FileName), False)
                    My.Forms.Form_Main.RefreshLockers(New EventArgs)
                End If
            End If
        Catch ex As Exception
            MessageBox.Show("ERROR in import: " & ex.Message & " Please try again.", "Import Locker", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub ExportLockerMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ExportLockerMenuItem.Click
        Try
            Dim btn As Button
            Dim cms As ContextMenuStrip = DirectCast(DirectCast(sender, ToolStripMenuItem).GetCurrentParent(), ContextMenuStrip)
            btn = DirectCast(cms.Tag, Button)
            ' Suggests the locker's own file name and starts in the Documents folder.
            SaveLockerDialog.FileName = Path.GetFileName(CStr(btn.Tag))
            SaveLockerDialog.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments)
            If SaveLockerDialog.ShowDialog() = DialogResult.OK Then
                ' The locker is read whole into memory and written with append off, so a file the
                ' user chose to overwrite is replaced rather than extended.
                My.Computer.FileSystem.WriteAllBytes(SaveLockerDialog.FileName, My.Computer.FileSystem.ReadAllBytes(CStr(btn.Tag)), False)
                MessageBox.Show("The locker has been exported successfully.", "Export Complete", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Catch ex As Exception
            MessageBox.Show("ERROR in export: " & ex.Message & " Please try again.", "Export Locker", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Lists each locker in a row: its tiers under Type and, under Name, a button carrying its file
    ''' and the locker menu.
    ''' </summary>
    Private Sub Form_LockerManager_Load(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Rows start 6 pixels below the title and step down 30 pixels each. For example, with
        ' TitleLabel.Bottom at 40, the first three rows sit at 46, 76 and 106, and top ends at
        ' 136.
        Dim top As Integer = TitleLabel.Bottom + 6
        For Each lockerName As String In MyFunctions.LockerNames()
            ' Each bond's second field is turned into a tier, and Distinct keeps the first
            ' appearance of each. Bonds giving tiers 100, 100 and 1500 produce "Rs 100" and "Rs
            ' 1500".
            Dim tiers As IEnumerable(Of String) = MyFunctions.ReadBonds(lockerName).Select(Function(bond) "Rs " & CStr(MyFunctions.TierOf(CInt(bond(1))))).Distinct()
            ' The label fills the gap between the title and header columns and sits 5 pixels lower
            ' to line up with the button text. AutoEllipsis cuts off a long tier list instead of
            ' letting it run under the button.
            Controls.Add(New Label With {.Text = String.Join(", ", tiers), .Location = New Point(TitleLabel.Left, top + 5), .Width = HeaderLabel.Left - TitleLabel.Left, .AutoEllipsis = True})
            ' The menu is shared by all buttons, so which locker an action applies to is known
            ' only from the Tag set when the menu opens.
            Controls.Add(New Button With {.Text = lockerName, .Tag = MyFunctions.lockersFolder & "\" & lockerName & ".zlk", .Location = New Point(HeaderLabel.Left, top), .Width = 150, .ContextMenuStrip = LockerContextMenu})
            top += 30
        Next
        ' Moves the footer below the last row but never up. With top at 136 the footer goes to at
        ' least 146; with no lockers it only clears the title.
        FooterLabel.Top = Math.Max(FooterLabel.Top, top + 10)
        ' Lets rows past the bottom of the form be scrolled into view.
        AutoScroll = True
    End Sub

    Private Sub LockerContextMenu_Opening(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
        ' Must run before any item click. The item handlers have no other way to know which button
        ' was right-clicked.
        LockerContextMenu.Tag = LockerContextMenu.SourceControl
    End Sub

    Private Sub DetailsMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Using details As New Form_LockerDetails(DirectCast(LockerContextMenu.Tag, Button).Text)
            details.ShowDialog()
        End Using
    End Sub

    ''' <summary>Checks the locker the menu was opened on, in one category (0: all of them).</summary>
    Private Sub CheckLocker(ByVal category As Integer)
        ' The category passes straight through, 0 for all and 1 to 8 in the order of the Rs menu
        ' items. The list holds just this locker's name, taken from the button Text.
        Using checker As New Form_BondChecker(category, "", New List(Of String) From {DirectCast(LockerContextMenu.Tag, Button).Text})
            checker.ShowDialog()
        End Using
    End Sub

    Private Sub AllMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        CheckLocker(0)
    End Sub

    Private Sub Rs100MenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        CheckLocker(1)
    End Sub

    Private Sub Rs200MenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        CheckLocker(2)
    End Sub

    Private Sub Rs300MenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        CheckLocker(3)
    End Sub

    Private Sub Rs1500MenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        CheckLocker(4)
    End Sub

    Private Sub Rs7500MenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        CheckLocker(5)
    End Sub

    Private Sub Rs15000MenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        CheckLocker(6)
    End Sub

    Private Sub Rs25000MenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        CheckLocker(7)
    End Sub

    Private Sub Rs40000MenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        CheckLocker(8)
    End Sub

    Private Sub CreateNewLockerMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Hands off to Form_NewLocker's default instance. This form adds no row itself, since its
        ' rows are built only on load.
        Form_NewLocker.CreateLocker()
    End Sub

End Class
