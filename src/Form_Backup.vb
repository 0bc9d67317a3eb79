Imports System.IO
Imports Ionic.Zip

Public Class Form_Backup

    Dim oBackupFile As String = Nothing
    Public Sub New()
        InitializeComponent() : AddHandler MyBase.Shown, AddressOf Form_Backup_Shown
        AddHandler CB_Lockers.CheckedChanged, AddressOf CB_Lockers_CheckedChanged
        ' The other two boxes change what the labels show in the same way.
        AddHandler CB_Draws.CheckedChanged, AddressOf CB_Lockers_CheckedChanged
        AddHandler CB_Schedule.CheckedChanged, AddressOf CB_Lockers_CheckedChanged
        AddHandler BTN_Backup.Click, AddressOf BTN_Backup_Click
        AddHandler BTN_Cancel.Click, AddressOf BTN_Cancel_Click
        AddHandler BW.RunWorkerCompleted, AddressOf BW_RunWorkerCompleted
    End Sub

    Private Sub BW_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BW.DoWork
        Try
            ' Using disposes the archive even when Save throws.
            Using zip As New ZipFile
                If CB_Lockers.Checked Then
                    zip.AddDirectory(MyFunctions.lockersFolder, "Lockers")
                End If
                If CB_Draws.Checked Then
                    zip.AddDirectory(MyFunctions.drawsFolder, "Draws")
                End If
                If CB_Schedule.Checked Then
                    zip.AddDirectory(MyFunctions.scheduleFolder, "Appointments")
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

    ''' <summary>How many files a data folder holds, subfolders included (0 when it is missing).</summary>
    Private Shared Function FileCount(ByVal folder As String) As Integer
        If Not Directory.Exists(folder) Then Return 0
        Return Directory.GetFiles(folder, "*", SearchOption.AllDirectories).Length
    End Function

    ''' <summary>Shows on a folder's label what the folder holds when its box is ticked, else that it is left out.</summary>
    Private Shared Sub ShowContent(ByVal label As Label, ByVal box As CheckBox, ByVal folder As String, ByVal title As String, ByVal unit As String)
        If box.Checked Then
            Dim count As Integer = FileCount(folder)
            label.Text = title & ": " & CStr(count) & " " & unit & If(count = 1, "", "s")
            label.ForeColor = Color.Green
        Else
            label.Text = title & ": left out"
            label.ForeColor = Color.Red
        End If
    End Sub

    ''' <summary>Shows what each folder adds to the backup; Backup is on while a box is ticked.</summary>
    Private Sub ShowContents()
        ShowContent(LBL_Lockers, CB_Lockers, MyFunctions.lockersFolder, "Lockers", "locker")
        ShowContent(LBL_Draws, CB_Draws, MyFunctions.drawsFolder, "Draws", "draw")
        ShowContent(LBL_Schedule, CB_Schedule, MyFunctions.scheduleFolder, "Schedule", "file")
        BTN_Backup.Enabled = Not BW.IsBusy AndAlso (CB_Lockers.Checked OrElse CB_Draws.Checked OrElse CB_Schedule.Checked)
    End Sub

    Private Sub Form_Backup_Shown(ByVal sender As Object, ByVal e As System.EventArgs)
        ShowContents()
    End Sub

    Private Sub CB_Lockers_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        ShowContents()
    End Sub

    ''' <summary>Asks where to save the backup, then zips the ticked folders there in the background.</summary>
    Private Sub BTN_Backup_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        If BW.IsBusy Then Return
        If SFD.ShowDialog(Me) <> DialogResult.OK Then Return
        oBackupFile = SFD.FileName
        TSL.Text = "Backing up ..."
        TSL.Visible = True
        PB.Visible = True
        BTN_Backup.Enabled = False
        BTN_Cancel.Enabled = False
        BW.RunWorkerAsync()
    End Sub

    Private Sub BTN_Cancel_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    ''' <summary>BW's Result is 1 when the zip was saved, else the error's message.</summary>
    Private Sub BW_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs)
        TSL.Visible = False
        PB.Visible = False
        BTN_Cancel.Enabled = True
        ShowContents()
        If e.Error Is Nothing AndAlso e.Result IsNot Nothing AndAlso e.Result.Equals(1) Then
            MessageBox.Show("The backup has been saved to " & oBackupFile & ".", "Backup", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.Close()
        Else
            Dim reason As String = If(e.Error IsNot Nothing, e.Error.Message, CStr(e.Result))
            MessageBox.Show("The backup could not be saved: " & reason, "Backup", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

End Class
