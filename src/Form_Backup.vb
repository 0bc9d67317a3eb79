Imports Ionic.Zip

Public Class Form_Backup

    Dim oBackupFile As String = Nothing
    Public Sub New()
        InitializeComponent() : AddHandler MyBase.Shown, AddressOf Form_Backup_Shown
        AddHandler CB_Lockers.CheckedChanged, AddressOf CB_Lockers_CheckedChanged
        AddHandler BTN_Backup.Click, AddressOf BTN_Backup_Click
        AddHandler BTN_Cancel.Click, AddressOf BTN_Cancel_Click
        AddHandler BW.RunWorkerCompleted, AddressOf BW_RunWorkerCompleted
    End Sub

    Private Sub BW_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BW.DoWork
        Try
            ' Using disposes the archive even when Save throws.
            Using zip As New ZipFile
                If CB_Lockers.Checked Then
                    Dim e1 As ZipEntry = zip.AddDirectory(MyFunctions.lockersFolder, "Lockers")
                End If
                If CB_Draws.Checked Then
                    Dim e2 As ZipEntry = zip.AddDirectory(MyFunctions.drawsFolder, "Draws")
                End If
                If CB_Schedule.Checked Then
                    Dim e3 As ZipEntry = zip.AddDirectory(MyFunctions.scheduleFolder, "Appointments")
                End If

                ' oBackupFile must already hold the chosen path before the worker starts.
                zip.Save(oBackupFile)
                ' Result is 1 on success or the exception's message on failure, so whoever reads
                ' it must check its type.
                e.Result = 1
            End Using
        Catch ex As Exception
            e.Result = ex.Message
        End Try
    End Sub

    Private Sub Form_Backup_Shown(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub CB_Lockers_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub BTN_Backup_Click(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub BTN_Cancel_Click(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub BW_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs)
    End Sub

End Class
