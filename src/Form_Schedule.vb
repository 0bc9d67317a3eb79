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

    Private Sub Form_Schedule_Load(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub Worker_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs)
    End Sub

    Private Sub Worker_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs)
    End Sub

End Class
