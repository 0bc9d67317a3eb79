' Lets the user pick a backup zip as the form opens, shows how many files it holds under Lockers,
' Draws and Appointments, then extracts it over the data folder on a background worker. Load opens
' the file dialog and hands the path to ChooseBackup, which fills the labels and only on success
' stores it in File_BackUp. RestoreButton_Click requires that path, locks the buttons and passes
' the path to the worker. DoWork extracts and reports a percentage per entry. RunWorkerCompleted
' unlocks the buttons, refreshes the main form on success and closes.
Imports System.IO
Imports Ionic.Zip

Partial Public Class Form_Restore
#Region "Declaration (variable) "
    ''' <summary>
    ''' Stays Nothing until a zip has been read and counted; Restore refuses to start while it is
    ''' Nothing.
    ''' </summary>
    Dim File_BackUp As String = Nothing

#End Region

    Public Sub New()
        InitializeComponent()
        AddHandler Me.Load, AddressOf Form_Restore_Load
        AddHandler Me.CancelButton.Click, AddressOf CancelButton_Click
        AddHandler Me.RestoreButton.Click, AddressOf RestoreButton_Click
        AddHandler Me.RestoreWorker.ProgressChanged, AddressOf RestoreWorker_ProgressChanged
        AddHandler Me.RestoreWorker.DoWork, AddressOf RestoreWorker_DoWork
        AddHandler Me.RestoreWorker.RunWorkerCompleted, AddressOf RestoreWorker_RunWorkerCompleted
    End Sub

    ''' <summary>The form has no browse button: the backup is chosen as it opens.</summary>
    Private Sub Form_Restore_Load(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Clearing the name opens the dialog without a preselected file; cancelling the dialog
        ' leaves no backup chosen.
        OpenFileDialog.FileName = ""
        If OpenFileDialog.ShowDialog(Me) = DialogResult.OK Then ChooseBackup(OpenFileDialog.FileName)
    End Sub

    ''' <summary>
    ''' Takes the zip as the backup to restore and shows how many files of Lockers, Draws and
    ''' Appointments it holds; a file that is no zip leaves none chosen.
    ''' </summary>
    Friend Sub ChooseBackup(ByVal zipFile As String)
        Try
            Using zip As ZipFile = Ionic.Zip.ZipFile.Read(zipFile)
                ShowHeld(LockersLabel, zip, "Lockers")
                ShowHeld(DrawsLabel, zip, "Draws")
                ShowHeld(ScheduleValueLabel, zip, "Appointments")
            End Using
            ' Set only after Read and all three counts succeed, so an unreadable file never
            ' becomes the backup.
            File_BackUp = zipFile
            LockerNameLabel.Text = Path.GetFileName(zipFile)
        Catch ex As Exception
            MessageBox.Show(Path.GetFileName(zipFile) & " is not a backup that can be restored: " & ex.Message, "Restore", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>Shows how many files the backup holds under one of its folders.</summary>
    Private Shared Sub ShowHeld(ByVal label As Label, ByVal zip As ZipFile, ByVal folder As String)
        ' Counts file entries whose path starts with the folder and a slash: "Lockers/a.txt"
        ' counts for Lockers, but "LockersOld/a.txt" and the "Lockers/" directory entry do not.
        Dim count As Integer = zip.Entries.Where(Function(entry) Not entry.IsDirectory AndAlso entry.FileName.StartsWith(folder & "/")).Count()
        label.Text = If(count = 0, "(not in backup)", CStr(count) & " files")
    End Sub

    Private Sub CancelButton_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    Private Sub RestoreButton_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ' RunWorkerAsync throws if the worker is already running, so a second click during a
        ' restore is ignored.
        If RestoreWorker.IsBusy Then Return
        If File_BackUp Is Nothing Then
            MessageBox.Show("No backup file has been chosen. Open Restore again and choose the backup zip to restore.", "Restore", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return
        End If
        RestoreButton.Enabled = False
        ' Cancel is disabled so the form stays open until RunWorkerCompleted re-enables both
        ' buttons.
        CancelButton.Enabled = False
        StatusLabel.Text = "Restoring ..."
        StatusLabel.Visible = True
        PreviewBox.Image = My.Resources.gif_loader
        PreviewBox.Visible = True
        RestoreWorker.RunWorkerAsync(File_BackUp)
    End Sub

    Private Sub RestoreWorker_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs)
        StatusLabel.Text = "Restoring ... " & CStr(e.ProgressPercentage) & "%"
    End Sub

    ''' <summary>
    ''' Puts the backup's folders (e.Argument), named as the data folders are, back into the data
    ''' folder over the files of the same name; the Result is the count of files restored.
    ''' </summary>
    Private Sub RestoreWorker_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs)
        Using zip As ZipFile = Ionic.Zip.ZipFile.Read(CStr(e.Argument))
            AddHandler zip.ExtractProgress, Sub(s As Object, progress As ExtractProgressEventArgs)
                                                ' Reports only after each entry finishes, using
                                                ' integer division: 3 of 8 entries gives 300 \ 8 =
                                                ' 37 percent.
                                                If progress.EventType = ZipProgressEventType.Extracting_AfterExtractEntry Then RestoreWorker.ReportProgress(progress.EntriesExtracted * 100 \ progress.EntriesTotal)
                                            End Sub
            ' Extracts every entry in the zip, not only the three counted folders, replacing
            ' existing files without asking.
            zip.ExtractAll(MyFunctions.rootFolder, ExtractExistingFileAction.OverwriteSilently)
            ' The count excludes directory entries, so it can be lower than the entry total used
            ' for progress.
            e.Result = zip.Entries.Where(Function(entry) Not entry.IsDirectory).Count()
        End Using
    End Sub

    Private Sub RestoreWorker_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs)
        StatusLabel.Visible = False
        PreviewBox.Visible = False
        RestoreButton.Enabled = True
        CancelButton.Enabled = True
        ' An exception thrown in DoWork arrives here as e.Error, and reading e.Result in that case
        ' would throw, so the method returns first.
        If e.Error IsNot Nothing Then
            MessageBox.Show("The backup could not be restored: " & e.Error.Message, "Restore", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        End If
        ' Reloads the main form's lockers so it shows the restored files.
        My.Forms.Form_Main.RefreshLockers(New EventArgs)
        MessageBox.Show(CStr(e.Result) & " files have been restored.", "Restore", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Me.Close()
    End Sub

End Class
