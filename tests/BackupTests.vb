Imports System.IO
Imports System.Reflection
Imports Ionic.Zip

''' <summary>
''' The tests here build their data files, drive the backup, restore and schedule forms as a user
''' would, and compare the files they end up with.
''' </summary>
Public Class BackupTests
    ''' <summary>Two lockers and two draws in the data folders, each file with its text.</summary>
    Private ReadOnly Sample As New Dictionary(Of String, String) From {
        {"Lockers/Savings.zlk", "123456,1" & vbLf & "654321,3" & vbLf},
        {"Lockers/Family.zlk", "111111,2" & vbLf},
        {"Draws/1/1001.txt", "2026-10-01" & vbLf & "First,700000,123456" & vbLf},
        {"Draws/3/1003.txt", "2026-10-05" & vbLf & "Third,9300,654321" & vbLf}}

    ''' <summary>The files under the data folder's Lockers, Draws and Appointments, each with its text.</summary>
    Private Function DataFiles() As Dictionary(Of String, String)
        ' Keys are relative paths with forward slashes, the same shape as the keys in Sample, so
        ' the two dictionaries compare directly.
        Dim files As New Dictionary(Of String, String)
        For Each folder As String In {"Lockers", "Draws", "Appointments"}
            Dim root As String = MyFunctions.rootFolder & "/" & folder
            For Each f As String In Directory.GetFiles(root, "*", SearchOption.AllDirectories)
                ' Skipping root plus one separator leaves the path below the folder. For example,
                ' root ".../Lockers" and file ".../Lockers/Savings.zlk" give "Savings.zlk", which
                ' becomes "Lockers/Savings.zlk".
                Dim below As String = f.Substring(root.Length + 1).Replace("\", "/")
                files.Add(folder & "/" & below, File.ReadAllText(f))
            Next
        Next
        Return files
    End Function

    ''' <summary>Makes a backup of the sample's lockers and draws through Form_Backup, as a person would, choosing zipFile in its save dialog.</summary>
    Private Sub BackUpSample(zipFile As String)
        CleanData()
        For Each f As KeyValuePair(Of String, String) In Sample
            ' File.WriteAllText does not create folders, so CleanData must leave Lockers, Draws/1
            ' and Draws/3 in place.
            File.WriteAllText(MyFunctions.rootFolder & "/" & f.Key, f.Value)
        Next
        Using backup As New Form_Backup
            backup.Show()
            ' DoEvents lets the form finish loading and fill in its count labels before they are
            ' read.
            Application.DoEvents()
            Assert.Equal({"Lockers: 2 lockers", "Draws: 2 draws", "Schedule: 0 files"}, {backup.LBL_Lockers.Text, backup.LBL_Draws.Text, backup.LBL_Schedule.Text})
            ' Unchecking the schedule box must change its label at once, before the backup runs.
            backup.CB_Schedule.Checked = False
            Assert.Equal("Schedule: left out", backup.LBL_Schedule.Text)

            Dim done As Boolean = False
            Dim running As Boolean() = Nothing
            ' The completion flag is set from RunWorkerCompleted, so PumpUntil waits for the whole
            ' backup, including its closing message.
            AddHandler backup.BW.RunWorkerCompleted, Sub() done = True
            Dim told As List(Of String) = Answering(Sub()
                                                        backup.BTN_Backup.PerformClick()
                                                        ' The state is captured right after the click, while
                                                        ' the worker runs. The status label and progress bar
                                                        ' are visible and the button is disabled.
                                                        running = {backup.TSL.Visible, backup.PB.Visible, backup.BTN_Backup.Enabled}
                                                        PumpUntil(Function() done)
                                                    End Sub, Sub(dialog) If IsMessageBox(dialog) Then dialog.Close() Else ChooseFile(dialog, zipFile))
            Assert.Equal({True, True, False}, running)
            ' The save dialog must come before the final "Backup" message, and no other dialog may
            ' appear.
            Assert.Equal({"DialogForm: Save Backup", "MessageBoxForm: Backup"}, told)
            Assert.False(backup.TSL.Visible OrElse backup.PB.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub ABackupOfLockersAndDrawsHoldsTheirFilesUnderLockersAndDraws()
        ' Adding ".zip" gives a path that does not exist yet, for the save dialog to write to.
        Dim zipFile As String = Path.GetTempFileName() & ".zip"
        Try
            BackUpSample(zipFile)
            Using zip As ZipFile = Ionic.Zip.ZipFile.Read(zipFile)
                Dim held As New Dictionary(Of String, String)
                ' Directory entries are skipped so that only files are compared with Sample.
                For Each entry As ZipEntry In zip.Entries.Where(Function(z) Not z.IsDirectory)
                    Using buffer As New MemoryStream
                        entry.Extract(buffer)
                        ' Each entry is extracted into memory and read as UTF-8, which matches the
                        ' text written by File.WriteAllText.
                        held.Add(entry.FileName, Text.Encoding.UTF8.GetString(buffer.ToArray()))
                    End Using
                Next
                ' Both sides are sorted by key, because the order of zip entries and dictionary
                ' items is not fixed.
                Assert.Equal(Sample.OrderBy(Function(f) f.Key), held.OrderBy(Function(f) f.Key))
            End Using
        Finally
            File.Delete(zipFile)
        End Try
    End Sub

    <Fact>
    Public Sub ABackupThatCannotBeSavedTellsWhy()
        CleanData()
        Using backup As New Form_Backup
            ' The private field oBackupFile is pointed into a folder that does not exist, so
            ' saving the zip has to fail.
            GetType(Form_Backup).GetField("oBackupFile", BindingFlags.Instance Or BindingFlags.NonPublic).SetValue(backup, MyFunctions.rootFolder & "/missing/folder/backup.zip")
            Dim work As New DoWorkEventArgs(Nothing)
            ' BW_DoWork runs on the test thread here, which makes its result available at once.
            Run(backup, "BW_DoWork", backup, work)
            ' On failure the worker's result is a String, which serves as the reason to show.
            Assert.IsType(Of String)(work.Result)
            ' The completion handler turns that String into one "Backup" message box.
            Dim told As List(Of String) = Dismissing(Sub() Run(backup, "BW_RunWorkerCompleted", backup, New RunWorkerCompletedEventArgs(work.Result, Nothing, False)))
            Assert.Equal({"MessageBoxForm: Backup"}, told)
        End Using
    End Sub

    <Fact>
    Public Sub RestoringABackupIntoEmptyFoldersBringsItsFilesBackAndRefreshesTheLockers()
        Dim zipFile As String = Path.GetTempFileName() & ".zip"
        Try
            BackUpSample(zipFile)
            ' The data folders are emptied after the backup, so every file found later must have
            ' come from the zip.
            CleanData()
            Assert.Empty(DataFiles())
            Using restore As New Form_Restore
                ' What choosing the file in the open dialog does.
                restore.ChooseBackup(zipFile)
                ' The labels count the files per folder inside the zip. The schedule is marked
                ' absent because the backup left it out.
                Assert.Equal({"2 files", "2 files", "(not in backup)"}, {restore.LockersLabel.Text, restore.DrawsLabel.Text, restore.ScheduleValueLabel.Text})

                Dim done As Boolean = False
                Dim running As Object() = Nothing
                AddHandler restore.RestoreWorker.RunWorkerCompleted, Sub() done = True
                Dim told As List(Of String) = Dismissing(Sub()
                                                             Run(restore, "RestoreButton_Click", restore, EventArgs.Empty)
                                                             ' While restoring, the status reads "Restoring ...",
                                                             ' and both buttons are disabled so that a second run
                                                             ' or a cancel cannot start.
                                                             running = {restore.StatusLabel.Text, restore.RestoreButton.Enabled, restore.CancelButton.Enabled}
                                                             PumpUntil(Function() done)
                                                         End Sub)
                Assert.Equal(New Object() {"Restoring ...", False, False}, running)
                Assert.Equal({"MessageBoxForm: Restore"}, told)
            End Using
            ' The restore must bring back exactly the sample's paths and text, with nothing extra.
            Assert.Equal(Sample.OrderBy(Function(f) f.Key), DataFiles().OrderBy(Function(f) f.Key))
            ' After the restore the main window's panel must show the locker manager again.
            Assert.IsType(Of Form_LockerManager)(Assert.Single(Global.Ixtazo.My.MyProject.Forms.Form_Main.PanelMain.Controls.Cast(Of Control)))
        Finally
            Global.Ixtazo.My.MyProject.Forms.Form_Main = Nothing
            File.Delete(zipFile)
        End Try
    End Sub

    <Fact>
    Public Sub RestoreNowWithNoBackupChosenOnlyTellsSo()
        CleanData()
        Using restore As New Form_Restore
            Dim told As List(Of String) = Dismissing(Sub() Run(restore, "RestoreButton_Click", restore, EventArgs.Empty))
            Assert.Equal({"MessageBoxForm: Restore"}, told)
            ' Without a chosen backup the click only shows the message and never starts
            ' RestoreWorker.
            Assert.False(restore.RestoreWorker.IsBusy)
        End Using
    End Sub

    <Fact>
    Public Sub AFileThatIsNoBackupIsNotChosen()
        CleanData()
        Dim notBackup As String = MyFunctions.rootFolder & "/notes.zip"
        ' The file has a .zip name but no zip content.
        File.WriteAllText(notBackup, "not a zip")
        Using restore As New Form_Restore
            Dim told As List(Of String) = Dismissing(Sub() restore.ChooseBackup(notBackup))
            Assert.Equal({"MessageBoxForm: Restore"}, told)
            ' A rejected file must leave the private field File_BackUp at Nothing, so a later
            ' Restore click has no file to use.
            Assert.Null(GetType(Form_Restore).GetField("File_BackUp", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(restore))
        End Using
    End Sub

    <Fact>
    Public Sub TheSchedulePageFillsItsGridFromTheServer()
        CleanData()
        ' Blank lines and lines starting with "#" in schedule.txt are not rows. Each remaining
        ' line is one comma-joined row.
        Dim expected As List(Of String) = File.ReadAllLines(StandInData & "/schedule.txt").Where(Function(l) l.Trim() <> "" AndAlso Not l.StartsWith("#")).ToList()
        Using schedule As New Form_Schedule
            schedule.Show()
            ' The grid is read only once the worker has finished and at least one row has arrived.
            PumpUntil(Function() Not schedule.Worker.IsBusy AndAlso schedule.ScheduleGrid.Rows.Count > 0)
            ' Columns are found by their header text, so the grid can order its columns any way
            ' and each row still joins Name, Source, Linked From and Updated in that order.
            Dim shown As List(Of String) = schedule.ScheduleGrid.Rows.Cast(Of DataGridViewRow).Select(
                Function(r) String.Join(",", {"Name", "Source", "Linked From", "Updated"}.Select(
                    Function(header) CStr(r.Cells(schedule.ScheduleGrid.Columns.Cast(Of DataGridViewColumn).Single(Function(c) c.HeaderText = header).Index).Value)))).ToList()
            Assert.Equal(expected, shown)
            ' The status label counts the rows it shows.
            Assert.Equal(expected.Count & " draws in the schedule", schedule.StatusLabel.Text)
        End Using
        ' SaveLinkFromSchedule records the fetch when the machine has a network.
        Assert.Equal(My.Computer.Network.IsAvailable, File.Exists(MyFunctions.scheduleFolder & "/COMBINED.xml"))
    End Sub

    <Fact>
    Public Sub TheSchedulePageTellsWhenTheServerCannotBeReached()
        CleanData()
        ' The test relies on nothing answering at port 1 of the loopback address, so the fetch
        ' fails.
        Settings("ServerUrl") = "http://127.0.0.1:1"
        Using schedule As New Form_Schedule
            Dim work As New DoWorkEventArgs(Nothing)
            Run(schedule, "Worker_DoWork", schedule, work)
            ' A failed fetch yields Nothing as the worker result.
            Assert.Null(work.Result)
            Run(schedule, "Worker_RunWorkerCompleted", schedule, New RunWorkerCompletedEventArgs(work.Result, Nothing, False))
            ' On a Nothing result the completion handler adds no rows and writes the failure
            ' status.
            Assert.Equal(0, schedule.ScheduleGrid.Rows.Count)
            Assert.Equal("The schedule could not be fetched.", schedule.StatusLabel.Text)
        End Using
    End Sub
End Class
