Imports System.IO

Public Class DrawTests
    ''' <summary>
    ''' Paths are given as "category folder/file name" and sorted, so they can be compared with
    ''' OnStandIn.
    ''' </summary>
    Private Function Downloaded() As List(Of String)
        Return Directory.GetFiles(MyFunctions.drawsFolder, "*.txt", SearchOption.AllDirectories).Select(Function(f) Path.GetFileName(Path.GetDirectoryName(f)) & "/" & Path.GetFileName(f)).OrderBy(Function(f) f).ToList()
    End Function

    ''' <summary>
    ''' OnStandIn lists StandInData's draws in the same form as Downloaded, for direct comparison.
    ''' </summary>
    Private Function OnStandIn() As List(Of String)
        Return Directory.GetFiles(StandInData & "/draws", "*.txt", SearchOption.AllDirectories).Select(Function(f) Path.GetFileName(Path.GetDirectoryName(f)) & "/" & Path.GetFileName(f)).OrderBy(Function(f) f).ToList()
    End Function

    <Fact>
    Public Sub UpdateDrawsDownloadsTheDrawsTheFoldersLackAndASecondRunAddsNone()
        CleanData()
        ' 1/1001.txt is written before the download with content that a download would not give,
        ' to show that an existing draw is never fetched again.
        File.WriteAllText(MyFunctions.drawsFolder & "/1/1001.txt", "kept as it was")
        ' As under a debugger, a control touched from the worker's thread throws.
        Control.CheckForIllegalCrossThreadCalls = True
        Using main As New Form_Main
            Dim told As New List(Of String)
            Answering(Sub() Run(main, "UpdateDrawsToolStripMenuItem_Click", main, EventArgs.Empty), Sub(dialog) If IsMessageBox(dialog) Then told.Add(MessageOf(dialog)) : dialog.Close())
            ' The flag is restored at once, so other tests do not run with cross-thread checks on.
            Control.CheckForIllegalCrossThreadCalls = False
            ' 1/1001.txt exists on StandInData too, so one draw fewer than StandInData holds
            ' counts as new.
            Assert.Equal({CStr(OnStandIn().Count - 1) & " new draws downloaded."}, told)
        End Using
        Assert.Equal(OnStandIn(), Downloaded())
        ' The pre-existing draw keeps its own text and is not overwritten.
        Assert.Equal("kept as it was", File.ReadAllText(MyFunctions.drawsFolder & "/1/1001.txt"))

        Using downloader As New Form_DownloadDraws
            Dim work As New DoWorkEventArgs(Nothing)
            ' DrawWorker_DoWork is called directly on the test thread for a second run with
            ' nothing missing.
            downloader.DrawWorker_DoWork(Nothing, work)
            Assert.Equal(1, work.Result)
        End Using
        ' The second run adds no file.
        Assert.Equal(OnStandIn(), Downloaded())
    End Sub

    <Fact>
    Public Sub ADrawFileGivesItsDateAndWinners()
        CleanData()
        ' The first line is the date, and each later non-empty line is "prize,value,number". The
        ' trailing empty line yields no winner.
        File.WriteAllLines(MyFunctions.drawsFolder & "/3/1050.txt", {"2026-12-01", "First,1500000,012345", "Third,9300,999999", ""})
        Dim d As New Draw(3, 1050)
        Assert.Equal(New Date(2026, 12, 1), d.DrawDate)
        Assert.Equal({"First 1500000 012345", "Third 9300 999999"}, d.Winners.Select(Function(w) w.Prize & " " & w.Value & " " & w.Number))
        ' Draw.List gives the numbers of the draws stored in that category's folder.
        Assert.Equal({1050}, Draw.List(3))
    End Sub

    <Fact>
    Public Sub TheBackgroundUpdateBringsNewDrawsOnceThenOnlyWhenTheServerHasANewerOne()
        CleanData()
        Using main As New Form_Main
            Dim first As New DoWorkEventArgs(Nothing)
            Run(main, "ProcessDrawUpdates", main, first)
            ' On empty folders the first run returns every draw that StandInData holds.
            Assert.Equal(OnStandIn().Count, CType(first.Result, List(Of Draw)).Count)

            Dim again As New DoWorkEventArgs(Nothing)
            Run(main, "ProcessDrawUpdates", main, again)
            ' With nothing new on StandInData, the result is Nothing instead of an empty list.
            Assert.Null(again.Result)

            Dim newer As String = StandInData & "/draws/4/2001.txt"
            ' A draw placed on StandInData in category 4 must be the only one the third run
            ' returns.
            File.WriteAllLines(newer, {"2026-12-14", "First,3000000,111111"})
            Try
                Dim latest As New DoWorkEventArgs(Nothing)
                Run(main, "ProcessDrawUpdates", main, latest)
                Dim d As Draw = Assert.Single(CType(latest.Result, List(Of Draw)))
                Assert.Equal({4, 2001}, {d.Category, d.Number})
            Finally
                ' The extra draw is removed so that later tests see StandInData's usual set.
                File.Delete(newer)
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub NewDrawsShowANotificationOnlyWhenTheSettingsAskForIt()
        CleanData()
        File.WriteAllLines(MyFunctions.drawsFolder & "/2/1002.txt", {"2026-10-03", "First,1500000,222222"})
        Dim newDraws As New List(Of Draw) From {New Draw(2, 1002)}
        Using main As New Form_Main
            Settings.ShowNewDrawNotification = False
            ' With the setting off, the completion handler opens no notification.
            Run(main, "DrawUpdaterWorker_RunWorkerCompleted", main, New RunWorkerCompletedEventArgs(newDraws, Nothing, False))
            Assert.Empty(Application.OpenForms.OfType(Of Form_Notification))

            Settings.ShowNewDrawNotification = True
            Run(main, "DrawUpdaterWorker_RunWorkerCompleted", main, New RunWorkerCompletedEventArgs(newDraws, Nothing, False))
            ' With the setting on, exactly one notification appears for the one new draw.
            Dim shown As Form_Notification = Assert.Single(Application.OpenForms.OfType(Of Form_Notification))
            Assert.Contains("Draw 1002, Rs 200, 2026-10-03", shown.MessageTextBox.Text)
            ' The notification is outside any Using block, so it is disposed here.
            shown.Dispose()
        End Using
    End Sub

    <Fact>
    Public Sub ShowDrawsListsTheDrawsAndADrawShowsItsWinnersWithTheLockerHoldingThem()
        CleanData()
        File.WriteAllLines(MyFunctions.drawsFolder & "/1/1001.txt", {"2026-10-01", "First,700000,339563", "Third,1000,050631"})
        File.WriteAllLines(MyFunctions.drawsFolder & "/2/1002.txt", {"2026-10-03", "First,1500000,339563"})
        File.WriteAllLines(MyFunctions.lockersFolder & "/Family.zlk", {"050631,1", "339563,2"})
        Using list As New Form_DrawsDetails
            list.Show()
            ' The total counts one draw in category 1 and one in category 2.
            Assert.Equal("2", list.TotalDrawsLabel.Text)
            ' Double-clicking row 0 must open Form_NewDrawDetails.
            Dim opened As List(Of String) = Dismissing(Sub() Run(list, "DrawsGrid_CellMouseDoubleClick", list.DrawsGrid, New DataGridViewCellMouseEventArgs(0, 0, 0, 0, New MouseEventArgs(MouseButtons.Left, 2, 0, 0, 0))))
            Assert.Equal({"Form_NewDrawDetails: "}, opened)
        End Using
        Using details As New Form_NewDrawDetails(New List(Of Draw) From {New Draw(1, 1001)})
            details.Show()
            ' 339563 is held by Family only in category 2, so its category 1 win shows no locker.
            ' 050631 is held in category 1 and shows Family.
            Assert.Equal({"339563 First 700000 ", "050631 Third 1000 Family"}, RowsOf(details.DetailsGrid))
            Assert.Equal("Draw No.: 1001", details.SecondLabel.Text)
        End Using
    End Sub

    <Fact>
    Public Sub RedownloadClearsTheDrawsAndTheMarkerThenGetsThemAllAgain()
        CleanData()
        File.WriteAllText(MyFunctions.drawsFolder & "/1/1001.txt", "damaged")
        ' A last-draw marker is set, to show that the redownload clears it.
        Dirf.dirf(DIR_language).set(DIR_history, FILE_lastdraw, "1010")
        Using main As New Form_Main
            Dismissing(Sub() Run(main, "RedownloadDrawDatabaseMenuItem_Click", main, EventArgs.Empty), GetType(Form_DownloadDraws))
            ' isRedownloadingDatabase is back to False once the redownload is over.
            Assert.False(main.isRedownloadingDatabase)
        End Using
        Assert.Equal(OnStandIn(), Downloaded())
        ' The damaged draw file is replaced by the downloaded one, which starts with its date.
        Assert.StartsWith("2026-10-01", File.ReadAllText(MyFunctions.drawsFolder & "/1/1001.txt"))
        ' The last-draw marker is empty after the redownload.
        Assert.Equal("", Dirf.dirf(DIR_language).get(DIR_history, FILE_lastdraw))
    End Sub
End Class
