Public Class Form_BondChecker
    Private Debug As Boolean = False
    Private CategoryId As Integer
    Private WinningNumbers As String
    Private LockerList As List(Of String)
    Private DrawList As List(Of Integer)
    Private ReportRows As New List(Of ResultRow)

    Public Sub New(category As Integer, userNumbers As String, Optional lockers As List(Of String) = Nothing)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        CategoryId = category
        WinningNumbers = userNumbers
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

    Private Sub Worker_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs)
    End Sub

    Private Sub Worker_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs)
    End Sub

    Private Sub Worker_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs)
    End Sub

    Private Sub BackButton_Click(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub GenerateReportButton_Click(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub ReportWorker_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs)
    End Sub

End Class
