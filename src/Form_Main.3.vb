Partial Public Class Form_Main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' StartupWorker's result is a status string. An expired trial closes the form and returns
    ''' early, so the software update check never starts.
    ''' </summary>
    Private Sub OnStartupCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles StartupWorker.RunWorkerCompleted
        Dim Err As Object = e.Result
        If Err = "trialExpired" Then
            MessageBox.Show("Your free trial has ended", "Registeration required", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.Close()
            Return
        End If
        If Err = "trialPeriod" Then
            If MessageBox.Show("You are running a trial period. There are currently " & Registration.trialDays & " days remaining." + vbNewLine + vbNewLine + _
                            "Would you like to reiststration the software now?", "Freetrial period info", MessageBoxButtons.YesNo, MessageBoxIcon.Information) = Windows.Forms.DialogResult.Yes Then
                Form_registration.ShowDialog()
            End If
        End If

        ' This runs only after any trial dialog or registration dialog has been closed, because
        ' ShowDialog blocks until then.
        SoftwareUpdateWorker.RunWorkerAsync()
    End Sub

#Region " Auto draw updates "
    ''' <summary>
    ''' Runs on the worker thread. The result is the new draws, or Nothing when nothing was stored
    ''' or anything failed.
    ''' </summary>
    Private Sub ProcessDrawUpdates(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles DrawUpdaterWorker.DoWork
        Try
            trace_method()
            Dim lastDraw As Integer = convertToNumber(Dirf.dirf(DIR_language).get(DIR_history) & Dirf.dirf(DIR_language).get(FILE_lastdraw))
            Dim newLastDraw As String = Ps.ps(PS_gameTile).getLastDraw()
            ' An empty string means no draw number was obtained, so the stored history is left
            ' untouched.
            If newLastDraw <> "" Then
                If convertToNumber(newLastDraw) > lastDraw Then
                    Dim lastdraws As backgroundDrawUpdater = Ps.ps(PS_gameTile).updateDrawsDatabases()
                    If IsNothing(lastdraws) = False Then
                        ' The last-draw marker is written only after the database update returned
                        ' something, so a failed update is retried on the next run.
                        Dirf.dirf(DIR_language).set(DIR_history, FILE_lastdraw, newLastDraw)
                        e.Result = lastdraws.newDraws
                    End If
                End If
            End If
        Catch ex As Exception
            e.Result = Nothing
        End Try
    End Sub
#End Region
End Class
