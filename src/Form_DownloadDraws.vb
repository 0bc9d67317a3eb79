Imports System.ComponentModel
Imports System.IO
Imports System.Net
Imports System.Text.RegularExpressions

Partial Public Class Form_DownloadDraws
    'array of lockers that we will try to download draws for
    Dim lockers() As Integer = {1, 2, 3, 4, 5, 6, 7, 8}
    'number of new draws downloaded so far
    Dim NewDrawCount As Integer = 0

    Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Private Sub Form_DownloadDraws_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        DrawWorker.RunWorkerAsync()
    End Sub

    ''' <summary>Shows the count of new draws; the worker calls it, so it moves to the label's thread.</summary>
    Private Sub RefreshNewDrawCount()
        If NewDrawCountLabel.InvokeRequired Then
            NewDrawCountLabel.Invoke(New Action(AddressOf RefreshNewDrawCount))
        Else
            NewDrawCountLabel.Text = CStr(NewDrawCount) & " new draws"
        End If
    End Sub

    Private Sub DrawWorker_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles DrawWorker.ProgressChanged
        DownloadProgress.Value = e.ProgressPercentage
        If e.UserState IsNot Nothing Then StatusLabel.Text = CStr(e.UserState)
    End Sub

    Private Sub DrawWorker_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles DrawWorker.RunWorkerCompleted
        If e.Result.Equals(1) Then
            MessageBox.Show(CStr(NewDrawCount) & " new draws downloaded.", "Update draws", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            MessageBox.Show("Error", "Update draws", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
        Me.Close()
    End Sub

    Friend Sub DrawWorker_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles DrawWorker.DoWork

        Try
            Dim progress As Integer = 0
            For Each locker As Integer In lockers

                'Update UI information, on the label's thread
                DrawWorker.ReportProgress(progress, "Checking for update on: " & CStr(locker) & " ...")

                'Track draws that are already downloaded
                Dim draws As String = ""

                Dim dFolder As String = MyFunctions.drawsFolder & "\" & CStr(locker)
                ' GetFiles throws if the locker folder is missing, which ends the whole run with
                ' "Error" and skips the remaining lockers.
                For Each s As String In Directory.GetFiles(dFolder)

                    If Path.GetExtension(s) = ".txt" Then
                        ' The list keeps a trailing comma, e.g. "101,102,".
                        draws = draws & Path.GetFileNameWithoutExtension(s) & ","
                    End If

                Next

                'ask for the draws that are not already downloaded
                Dim url As String = My.Settings.ServerUrl & "/scratchoffs.aspx?id=" & CStr(locker) & "&lastknowndraws=" & draws
                Dim page As String = MyFunctions.cGetHTML(url)
                page = WebUtility.HtmlDecode(page)

                'look for the links containing the draw information
                If Not page Is Nothing Then
                    Dim hrefs As MatchCollection = Regex.Matches(page, "<a href=""(.+?)""", RegexOptions.IgnoreCase)
                    For Each href As Match In hrefs

                        Dim m As String = href.Value
                        'trim leading and trailing
                        m = Replace(m, "<a href=""", "")
                        ' This removes every quote in the match, not only the closing one.
                        m = Replace(m, """", "")

                        'extract draw id
                        Dim id As String = MyFunctions.ParseValue(m, "id")

                        'the draw file has to stay inside the locker's draw folder
                        Dim lockerRoot As String = Path.GetFullPath(dFolder).TrimEnd(Path.DirectorySeparatorChar) & Path.DirectorySeparatorChar
                        Dim drawFile As String = Path.GetFullPath(MyFunctions.drawsFolder & "\" & CStr(locker) & "\" & id & ".txt")
                        ' id comes from the response, so a value with ".." or a rooted path could
                        ' resolve outside the locker folder; such draws are skipped and not
                        ' counted.
                        If Not drawFile.StartsWith(lockerRoot, StringComparison.OrdinalIgnoreCase) Then
                            Continue For
                        End If

                        'retrieve the draw
                        m = MyFunctions.DownloadDraw(m)

                        'place the draw in the locker's draw folder
                        My.Computer.FileSystem.WriteAllText(drawFile, m, False)

                        Me.NewDrawCount += 1
                        RefreshNewDrawCount()

                    Next
                End If

                'update progressbar
                progress = progress + 1
                ' This is a count of lockers, not a percentage; it reaches 8 after the eighth
                ' locker, matching DownloadProgress.Maximum, so changing lockers means changing
                ' Maximum too.
                DrawWorker.ReportProgress(progress)

            Next

            e.Result = 1
        Catch ex As Exception
            ' Draws already written before the failure stay on disk.
            e.Result = "Error"
        End Try
    End Sub
End Class
