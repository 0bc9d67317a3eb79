Public Class Form_BondChecker
    Private Debug As Boolean = False
    Private CategoryId As Integer
    Private TypedNumbers As String
    Private LockerList As List(Of String)
    Private DrawList As List(Of Integer)
    Private ReportRows As New List(Of ResultRow)

    Public Sub New(category As Integer, userNumbers As String, Optional lockers As List(Of String) = Nothing)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        CategoryId = category
        TypedNumbers = userNumbers
        LockerList = lockers
        Debug = False
        AddHandler Worker.DoWork, AddressOf Worker_DoWork
        AddHandler Worker.RunWorkerCompleted, AddressOf Worker_RunWorkerCompleted
        AddHandler Worker.ProgressChanged, AddressOf Worker_ProgressChanged
        AddHandler BackButton.Click, AddressOf BackButton_Click
        AddHandler GenerateReportButton.Click, AddressOf GenerateReportButton_Click
        ' ReportWorker.DoWork is bound by Handles, so adding it here too would run the report
        ' twice.
        AddHandler ReportWorker.RunWorkerCompleted, AddressOf ReportWorker_RunWorkerCompleted
    End Sub

    Private Sub ReportWorker_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles ReportWorker.DoWork
        Try
            ' This runs off the UI thread, so ReportRows must not change until it finishes.
            Dim report As HTMLReport = New HTMLReport(ReportRows, CStr(e.Argument))
            report.CreateReport()
            ' Nothing means success; a caught exception leaves its message here instead, so
            ' e.Error stays Nothing.
            e.Result = Nothing

        Catch ex As Exception
            e.Result = ex.Message
        End Try

    End Sub

    Private Sub Form_BondChecker_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        Worker.RunWorkerAsync()
    End Sub

    Private Shared Function Percent(ByVal index As Integer, ByVal count As Integer) As Integer
        Return (index + 1) * 100 \ count
    End Function

    ''' <summary>
    ''' Checks the typed numbers (in CategoryId), or the bonds of the lockers in LockerList, against the
    ''' downloaded draws of each category (CategoryId, or all of them when it is 0): every winning
    ''' number a bond holds becomes a ResultRow. The four bars follow the lockers, categories, numbers
    ''' and draws. Back cancels the check, which then stops at the next draw.
    ''' </summary>
    Private Sub Worker_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs)
        Dim categories() As Integer = If(CategoryId = 0, Enumerable.Range(1, 8).ToArray(), {CategoryId})
        ' Each locker's bonds as {number, category}; the typed numbers are one locker without a name.
        Dim lockers As New List(Of KeyValuePair(Of String, List(Of String())))
        If LockerList Is Nothing Then
            Dim typed() As String = TypedNumbers.Split(New Char() {" "c, ","c, ChrW(9), ChrW(10), ChrW(13)}, StringSplitOptions.RemoveEmptyEntries)
            lockers.Add(New KeyValuePair(Of String, List(Of String()))("", typed.Select(Function(n) {n, CStr(CategoryId)}).ToList()))
        Else
            For Each lockerName As String In LockerList
                lockers.Add(New KeyValuePair(Of String, List(Of String()))(lockerName, MyFunctions.ReadBonds(lockerName)))
            Next
        End If
        ' A report for every draw would flood the window's messages and keep it from taking input (Back
        ' among it) until the check ends, so the bars move at most every 50 ms.
        Dim sinceReport As Diagnostics.Stopwatch = Diagnostics.Stopwatch.StartNew()
        For l As Integer = 0 To lockers.Count - 1
            For c As Integer = 0 To categories.Length - 1
                Dim category As Integer = categories(c)
                DrawList = Draw.List(category)
                Dim draws As List(Of Draw) = DrawList.Select(Function(number) New Draw(category, number)).ToList()
                Dim numbers As List(Of String) = lockers(l).Value.Where(Function(bond) bond(1) = CStr(category)).Select(Function(bond) bond(0)).ToList()
                For n As Integer = 0 To numbers.Count - 1
                    For d As Integer = 0 To draws.Count - 1
                        If Worker.CancellationPending Then
                            e.Cancel = True
                            Return
                        End If
                        For Each winner As Draw.Winner In draws(d).Winners.Where(Function(w) w.Number = numbers(n))
                            ReportRows.Add(New ResultRow With {.LockerName = lockers(l).Key, .Number = numbers(n), .Draw = draws(d), .Prize = winner.Prize, .PrizeValue = winner.Value})
                        Next
                        If sinceReport.ElapsedMilliseconds < 50 Then Continue For
                        Worker.ReportProgress(0, New Integer() {Percent(l, lockers.Count), Percent(c, categories.Length), Percent(n, numbers.Count), Percent(d, draws.Count)})
                        sinceReport.Restart()
                    Next
                Next
            Next
        Next
    End Sub

    ''' <summary>Fills the bars and shows each match as a row, with the heading and the totals; a report can be made of them.</summary>
    Private Sub Worker_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs)
        ' Back may have closed the form while the check ran.
        If IsDisposed Then Return
        For Each bar As ProgressBar In {LockersProgressBar, CategoriesProgressBar, NumbersProgressBar, DrawProgressBar}
            bar.Value = bar.Maximum
        Next
        If e.Error IsNot Nothing Then
            MessageBox.Show("The check stopped: " & e.Error.Message, "Bond check", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
        Dim checkedAt As String = Date.Now.ToString("yyyy-MM-dd HH:mm")
        For i As Integer = 0 To ReportRows.Count - 1
            Dim row As ResultRow = ReportRows(i)
            ResultsGrid.Rows.Add(row.LockerName, checkedAt, CStr(row.Draw.Number), "Rs " & CStr(MyFunctions.TierOf(row.Draw.Category)), CStr(i + 1), row.Number, row.Number, row.Prize & ", Rs " & CStr(row.PrizeValue))
        Next
        HeadingLabel.Text = If(LockerList Is Nothing, "Quick check", "Lockers: " & String.Join(", ", LockerList)) & " in " & If(CategoryId = 0, "all categories", "Rs " & CStr(MyFunctions.TierOf(CategoryId)))
        TotalPrizeWinLabel.Text = "Rs " & CStr(ReportRows.Sum(Function(r) r.PrizeValue))
        TotalBondMatchedLabel.Text = CStr(ReportRows.Count) & " bonds matched"
        GenerateReportButton.Enabled = ReportRows.Count > 0
    End Sub

    Private Sub Worker_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs)
        Dim percents() As Integer = CType(e.UserState, Integer())
        LockersProgressBar.Value = percents(0)
        CategoriesProgressBar.Value = percents(1)
        NumbersProgressBar.Value = percents(2)
        DrawProgressBar.Value = percents(3)
    End Sub

    Private Sub BackButton_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Worker.CancelAsync()
        Me.Close()
    End Sub

    ''' <summary>Asks where to save the report, then makes it in the background.</summary>
    Private Sub GenerateReportButton_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        If SaveReportDialog.ShowDialog(Me) <> DialogResult.OK Then Return
        GenerateReportButton.Enabled = False
        WaitPictureBox.Visible = True
        ReportWorker.RunWorkerAsync(SaveReportDialog.FileName)
    End Sub

    ''' <summary>The report worker's Result is Nothing when the report was saved, else why it was not.</summary>
    Private Sub ReportWorker_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs)
        WaitPictureBox.Visible = False
        GenerateReportButton.Enabled = True
        If e.Result Is Nothing Then
            MessageBox.Show("The report has been saved.", "Generate Report", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            MessageBox.Show("The report could not be made: " & CStr(e.Result), "Generate Report", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

End Class
