Imports System.IO
Imports Ionic.Zip

Partial Public Class Form_Restore
#Region "Declaration (variable) "
    ''' <summary>
    ''' Starts as Nothing, so readers must handle no backup file chosen.
    ''' </summary>
    Dim File_BackUp As String = Nothing

    ''' <summary>The backup's top folders (the names Form_Backup gives them) and where each is restored.</summary>
    Private Shared ReadOnly Property Targets As Dictionary(Of String, String)
        Get
            Return New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase) From {
                {"Lockers", MyFunctions.lockersFolder},
                {"Draws", MyFunctions.drawsFolder},
                {"Appointments", MyFunctions.scheduleFolder}}
        End Get
    End Property

#End Region

    Public Sub New()
        InitializeComponent()
        ' InitializeComponent must run first, since it creates the buttons and worker these
        ' handlers attach to.
        AddHandler Me.Load, AddressOf Form_Restore_Load
        AddHandler Me.CancelButton.Click, AddressOf CancelButton_Click
        AddHandler Me.RestoreButton.Click, AddressOf RestoreButton_Click
        AddHandler Me.RestoreWorker.ProgressChanged, AddressOf RestoreWorker_ProgressChanged
        AddHandler Me.RestoreWorker.DoWork, AddressOf RestoreWorker_DoWork
        AddHandler Me.RestoreWorker.RunWorkerCompleted, AddressOf RestoreWorker_RunWorkerCompleted
    End Sub

    ''' <summary>The form has no browse button: the backup is chosen as it opens.</summary>
    Private Sub Form_Restore_Load(ByVal sender As Object, ByVal e As System.EventArgs)
        OpenFileDialog.FileName = ""
        If OpenFileDialog.ShowDialog(Me) = DialogResult.OK Then ChooseBackup(OpenFileDialog.FileName)
    End Sub

    ''' <summary>
    ''' The files of a backup zip that go back into the data folders, each with its top folder
    ''' (Lockers, Draws or Appointments) and its path below it.
    ''' </summary>
    Private Shared Function BackupFiles(ByVal zip As ZipFile) As List(Of Tuple(Of ZipEntry, String, String))
        Dim files As New List(Of Tuple(Of ZipEntry, String, String))
        For Each entry As ZipEntry In zip.Entries
            If entry.IsDirectory Then Continue For
            Dim parts() As String = entry.FileName.Replace("\", "/").Split(New Char() {"/"c}, 2)
            If parts.Length = 2 AndAlso parts(1) <> "" AndAlso Targets.ContainsKey(parts(0)) Then
                files.Add(Tuple.Create(entry, parts(0), parts(1)))
            End If
        Next
        Return files
    End Function

    ''' <summary>
    ''' Takes the zip as the backup to restore and shows which of Lockers, Draws and Appointments it
    ''' holds; a file that is no backup leaves none chosen.
    ''' </summary>
    Friend Sub ChooseBackup(ByVal zipFile As String)
        Try
            Dim files As List(Of Tuple(Of ZipEntry, String, String))
            Using zip As ZipFile = Ionic.Zip.ZipFile.Read(zipFile)
                files = BackupFiles(zip)
            End Using
            If files.Count = 0 Then Throw New InvalidDataException("it holds no Lockers, Draws or Appointments.")
            File_BackUp = zipFile
            LockerNameLabel.Text = Path.GetFileName(zipFile)
            ShowHeld(LockersLabel, files, "Lockers", "locker")
            ShowHeld(DrawsLabel, files, "Draws", "draw")
            ShowHeld(ScheduleValueLabel, files, "Appointments", "file")
        Catch ex As Exception
            File_BackUp = Nothing
            MessageBox.Show(Path.GetFileName(zipFile) & " is not a backup that can be restored: " & ex.Message, "Restore", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Shared Sub ShowHeld(ByVal label As Label, ByVal files As List(Of Tuple(Of ZipEntry, String, String)), ByVal folder As String, ByVal unit As String)
        Dim count As Integer = files.Where(Function(f) String.Equals(f.Item2, folder, StringComparison.OrdinalIgnoreCase)).Count()
        If count = 0 Then
            label.Text = "(not in backup)"
            label.ForeColor = Color.Red
        Else
            label.Text = CStr(count) & " " & unit & If(count = 1, "", "s")
            label.ForeColor = Color.Green
        End If
    End Sub

    Private Sub CancelButton_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    Private Sub RestoreButton_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        If RestoreWorker.IsBusy Then Return
        If File_BackUp Is Nothing Then
            MessageBox.Show("No backup file has been chosen. Open Restore again and choose the backup zip to restore.", "Restore", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return
        End If
        RestoreButton.Enabled = False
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
    ''' Writes each file of the backup (e.Argument) back into its data folder, over the file of the
    ''' same name; the Result is the count of files restored.
    ''' </summary>
    Private Sub RestoreWorker_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs)
        Dim restored As Integer = 0
        Using zip As ZipFile = Ionic.Zip.ZipFile.Read(CStr(e.Argument))
            Dim files As List(Of Tuple(Of ZipEntry, String, String)) = BackupFiles(zip)
            For Each f As Tuple(Of ZipEntry, String, String) In files
                ' An entry whose path climbs out of its folder ("..") is not written.
                If f.Item3.Split("/"c).Contains("..") Then Continue For
                ' The folder is built by hand: the data folders' paths use "\", which Path does not
                ' split on outside Windows.
                Dim below As String = f.Item3.Replace("/", "\")
                Dim folder As String = Targets(f.Item2)
                If below.Contains("\") Then folder &= "\" & below.Substring(0, below.LastIndexOf("\"))
                Directory.CreateDirectory(folder)
                Dim target As String = Targets(f.Item2) & "\" & below
                Using output As FileStream = File.Create(target)
                    f.Item1.Extract(output)
                End Using
                restored += 1
                RestoreWorker.ReportProgress(CInt(restored * 100 / files.Count))
            Next
        End Using
        e.Result = restored
    End Sub

    Private Sub RestoreWorker_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs)
        StatusLabel.Visible = False
        PreviewBox.Visible = False
        RestoreButton.Enabled = True
        CancelButton.Enabled = True
        If e.Error IsNot Nothing Then
            MessageBox.Show("The backup could not be restored: " & e.Error.Message, "Restore", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        End If
        My.Forms.Form_Main.RefreshLockers(New EventArgs)
        MessageBox.Show(CStr(e.Result) & " files have been restored.", "Restore", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Me.Close()
    End Sub

End Class
