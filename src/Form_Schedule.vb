Imports Ionic.Zip
Public Class Form_Schedule
    Public Sub New()
        InitializeComponent()
        AddHandler Load, AddressOf Form_Schedule_Load
        AddHandler Worker.DoWork, AddressOf Worker_DoWork
        AddHandler Worker.RunWorkerCompleted, AddressOf Worker_RunWorkerCompleted
    End Sub

    Private Sub SaveLinkFromSchedule()
        Try
            If My.Computer.Network.IsAvailable Then
                ' CStr formats the UTC time using the current culture's date format.
                Dim Link As String = ("Schedule: " & CStr(DateTime.Now.ToUniversalTime())).Trim()
                If Link <> "" Then
                    ' False overwrites the file each call, keeping only the latest line.
                    My.Computer.FileSystem.WriteAllText(MyFunctions.scheduleFolder & "\COMBINED.xml", Link, False)
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>The page is shown with its schedule being fetched.</summary>
    Private Sub Form_Schedule_Load(ByVal sender As Object, ByVal e As System.EventArgs)
        StatusLabel.Text = "Fetching the schedule ..."
        If Not Worker.IsBusy Then Worker.RunWorkerAsync()
    End Sub

    ''' <summary>
    ''' Fetches the draw schedule from the server: one draw a line, "name,source,linked from,updated".
    ''' The Result is the rows, each the four cells; it is Nothing when the server can't be reached.
    ''' </summary>
    Private Sub Worker_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs)
        Dim page As String = MyFunctions.cGetHTML(My.Settings.ServerUrl & "/schedule.aspx")
        If page Is Nothing Then
            e.Result = Nothing
            Return
        End If
        Dim rows As New List(Of String())
        For Each line As String In page.Split(New Char() {ChrW(13), ChrW(10)}, StringSplitOptions.RemoveEmptyEntries)
            Dim cells() As String = line.Split(","c).Select(Function(c) c.Trim()).ToArray()
            If cells.Length = 4 Then rows.Add(cells)
        Next
        SaveLinkFromSchedule()
        e.Result = rows
    End Sub

    ''' <summary>Fills the grid with the fetched schedule, or tells that it could not be fetched.</summary>
    Private Sub Worker_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs)
        ' The page may have been replaced by another while the schedule was fetched.
        If IsDisposed Then Return
        ScheduleGrid.Rows.Clear()
        Dim rows As List(Of String()) = If(e.Error Is Nothing, TryCast(e.Result, List(Of String())), Nothing)
        If rows Is Nothing Then
            StatusLabel.Text = "The schedule could not be fetched."
            Return
        End If
        For Each cells() As String In rows
            Dim row As DataGridViewRow = ScheduleGrid.Rows(ScheduleGrid.Rows.Add())
            row.Cells(FirstTextColumn.Index).Value = cells(0)
            row.Cells(SecondTextColumn.Index).Value = cells(1)
            row.Cells(FourthTextColumn.Index).Value = cells(2)
            row.Cells(ThirdTextColumn.Index).Value = cells(3)
        Next
        StatusLabel.Text = CStr(rows.Count) & " draws in the schedule"
    End Sub

End Class
