' Runs the main window: on load it creates folders, applies settings, shows the locker manager
' page and starts a background trial check whose result decides whether to close, offer
' registration or go on to a background version check. Pages are swapped into PanelMain through
' ShowPage, while dialogs go through ShowDialogOf, which disposes them after ShowModal re-enables
' the window. A timer starts DrawUpdaterWorker, whose DoWork handler ProcessDrawUpdates compares
' the stored last-draw number with the fetched one and hands any new draws to the completion
' handler for a notification. isRedownloadingDatabase, set around a full redownload, keeps the
' timer from starting that worker meanwhile, and tellUpdateOutcome makes the next version check
' report its result.
Partial Public Class Form_Main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs on the UI thread after StartupWorker_DoWork, with e.Result holding what
    ''' Registration.CheckTrial returned. The version check is started only at the end, so an
    ''' expired trial closes the window without contacting the server.
    ''' </summary>
    Private Sub OnStartupCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles StartupWorker.RunWorkerCompleted
        Dim trialState As Object = e.Result
        ' trialState is an Object compared with a String, so the comparison is resolved at run
        ' time; any other value falls through both checks and goes straight to the version check.
        If trialState = "trialExpired" Then
            MessageBox.Show("Your free trial has ended", "Registeration required", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' Return keeps the version check from starting on a window that is closing.
            Me.Close()
            Return
        End If
        If trialState = "trialPeriod" Then
            If MessageBox.Show("You are running a trial period. There are currently " & Registration.trialDays & " days remaining." + vbNewLine + vbNewLine + _
                            "Would you like to reiststration the software now?", "Freetrial period info", MessageBoxButtons.YesNo, MessageBoxIcon.Information) = Windows.Forms.DialogResult.Yes Then
                Form_Register.ShowDialog()
            End If
        End If

        ' With tellUpdateOutcome still False, this run only sets NewVersionMenuItem's visibility
        ' and shows no message.
        SoftwareUpdateWorker.RunWorkerAsync()
    End Sub

#Region " Start, pages and dialogs "
    ''' <summary>
    ''' The first page is shown before the trial check starts, and the check then runs off the UI
    ''' thread while the window opens.
    ''' </summary>
    Private Sub Form_Main_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        MyFunctions.CreateFolders()
        initializeSettings()
        RefreshLockers(e)
        StartupWorker.RunWorkerAsync()
    End Sub

    Private Sub StartupWorker_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles StartupWorker.DoWork
        e.Result = Registration.CheckTrial()
    End Sub

    ''' <summary>
    ''' Shows a page inside PanelMain in place of the one shown before. The old page is disposed
    ''' only after the event that replaced it has finished, since that event may be one of its own.
    ''' </summary>
    Friend Sub ShowPage(ByVal page As Form)
        ' The controls are copied to an array first, because removing them while enumerating
        ' PanelMain.Controls would change the collection being walked.
        For Each old As Control In PanelMain.Controls.Cast(Of Control).ToArray()
            PanelMain.Controls.Remove(old)
            ' BeginInvoke needs a window handle, so before the handle exists the old control is
            ' disposed at once.
            If IsHandleCreated Then BeginInvoke(New Action(AddressOf old.Dispose)) Else old.Dispose()
        Next
        ' A Form must stop being top-level before it can be added to another control's Controls
        ' collection.
        page.TopLevel = False
        page.FormBorderStyle = FormBorderStyle.None
        page.Dock = DockStyle.Fill
        PanelMain.Controls.Add(page)
        page.Show()
    End Sub

    ''' <summary>Shows the home page, the locker manager, with the lockers as they are now.</summary>
    Public Sub RefreshLockers(ByVal e As EventArgs)
        ShowPage(New Form_LockerManager)
    End Sub

    ''' <summary>
    ''' Shows a dialog. Mono leaves this window and the page in PanelMain disabled after a dialog
    ''' that ended by hiding or disposing itself (Form_NewLocker, Form_AddNumbers, Form_Settings), so
    ''' they are enabled again.
    ''' </summary>
    Friend Sub ShowModal(ByVal dialog As Form)
        dialog.ShowDialog(Me)
        ' Concat adds the main window itself to the controls of the page currently in PanelMain.
        For Each window As Control In PanelMain.Controls.Cast(Of Control).Concat({Me})
            ' Setting False first turns the next assignment into a real change, so the enabled
            ' state is applied again even where Enabled already reads True.
            window.Enabled = False
            window.Enabled = True
        Next
    End Sub

    ''' <summary>
    ''' ShowDialog does not dispose a form when it closes, so Using disposes it here; each caller
    ''' therefore passes a new instance.
    ''' </summary>
    Private Sub ShowDialogOf(ByVal dialog As Form)
        Using dialog
            ShowModal(dialog)
        End Using
    End Sub

    Private Sub BTN_QuickCheck_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BTN_QuickCheck.Click
        ShowPage(New Form_QuickCheck)
    End Sub

    Private Sub BTN_LockerCheck_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BTN_LockerCheck.Click
        ShowPage(New Form_LockerCheck)
    End Sub

    Private Sub ToolStripButton3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripButton3.Click
        ShowPage(New Form_Schedule)
    End Sub

    Private Sub ImportBondsFromOldVersionToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ImportBondsFromOldVersionToolStripMenuItem.Click
        ShowPage(New Form_ImportFromOldVersion)
    End Sub

    Private Sub LockerOptionsToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LockerOptionsToolStripMenuItem.Click, RefreshToolStripMenuItem.Click
        RefreshLockers(e)
    End Sub

    Private Sub CreateNewLockerToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CreateNewLockerToolStripMenuItem.Click
        Form_NewLocker.CreateLocker()
    End Sub

    Private Sub RestoreToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RestoreToolStripMenuItem.Click
        ShowDialogOf(New Form_Restore)
    End Sub

    Private Sub UpdateDrawsToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles UpdateDrawsToolStripMenuItem.Click
        ShowDialogOf(New Form_DownloadDraws)
    End Sub

    Private Sub ShowDrawsToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ShowDrawsToolStripMenuItem.Click
        ShowDialogOf(New Form_DrawsDetails)
    End Sub

    Private Sub OptionsToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OptionsToolStripMenuItem.Click
        ShowDialogOf(New Form_Settings)
    End Sub

    Private Sub ExportToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ExportToolStripMenuItem.Click
        ShowDialogOf(New Form_Backup)
    End Sub

    Private Sub RegisterToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RegisterToolStripMenuItem.Click
        ShowDialogOf(New Form_Register)
    End Sub

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        MessageBox.Show(My.Application.Info.ProductName & " " & My.Application.Info.Version.ToString(), "About", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub
#End Region

#Region " Settings and window "
    ''' <summary>Puts the saved settings into effect in the running window.</summary>
    Public Sub initializeSettings()
        DrawUpdaterTimer.Enabled = My.Settings.Auto_Grab_Updates
    End Sub

    ''' <summary>Adds the program to the user's Run key when it loads on start, else removes it.</summary>
    Public Sub manageStartupKey()
        ' CreateSubKey opens the Run key if it exists and creates it if not.
        Using key As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.CreateSubKey("Software\Microsoft\Windows\CurrentVersion\Run")
            If My.Settings.Load_On_Startup Then
                ' The path is quoted so that a path containing spaces is run as one command.
                key.SetValue("Ixtazo", """" & Application.ExecutablePath & """")
            Else
                ' Passing False means no exception is raised when the value is not there.
                key.DeleteValue("Ixtazo", False)
            End If
        End Using
    End Sub

    Private Sub HideToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles HideToolStripMenuItem.Click
        Me.Hide()
    End Sub

    Private Sub Form_Main_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' Once hidden, the window comes back only through ShowMenuItem or a double click on the
        ' tray icon.
        If My.Settings.MinimizeToTray AndAlso Me.WindowState = FormWindowState.Minimized Then Me.Hide()
    End Sub

    Private Sub ShowMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ShowMenuItem.Click, TrayIcon.DoubleClick
        Me.Show()
        ' The state is set back to Normal because the window was hidden while minimized.
        Me.WindowState = FormWindowState.Normal
        Me.Activate()
    End Sub

    Private Sub ExitMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ExitMenuItem.Click, FileExitToolStripMenuItem.Click
        Me.Close()
    End Sub
#End Region

#Region " Contact and software update "
    ''' <summary>Set by Help > Update software, so that the check then running says its outcome.</summary>
    Private tellUpdateOutcome As Boolean

    ''' <summary>Sends the user's message to the server, then thanks; an empty message is not sent.</summary>
    Private Sub ContactToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ContactToolStripMenuItem.Click
        Dim message As String = InputBox("Your message to the Ixtazo Support team:", "Contact")
        ' InputBox returns an empty string on Cancel, so Cancel and a blank message both stop
        ' here.
        If message.Trim() = "" Then Return
        Try
            Using client As New Net.WebClient
                ' UploadValues sends the message as a form-encoded POST.
                client.UploadValues(My.Settings.ServerUrl & "/contact.aspx", New Collections.Specialized.NameValueCollection From {{"message", message}})
            End Using
        Catch ex As Net.WebException
            MessageBox.Show("Your message could not be sent: " & ex.Message, "Contact", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        End Try
        ShowDialogOf(New Form_ContactSuccess)
    End Sub

    Private Sub UpdateSoftwareMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles UpdateSoftwareMenuItem.Click
        ' The flag is set even when a check is already running, such as the one started at
        ' startup, so that running check reports its outcome too.
        tellUpdateOutcome = True
        If Not SoftwareUpdateWorker.IsBusy Then SoftwareUpdateWorker.RunWorkerAsync()
    End Sub

    ''' <summary>The result is the server's latest version, or Nothing when it can't be had.</summary>
    Private Sub SoftwareUpdateWorker_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles SoftwareUpdateWorker.DoWork
        Dim latest As Version = Nothing
        ' TryParse leaves latest as Nothing when the reply is not a version: "2.1.0" parses, while
        ' an empty reply or an HTML page does not.
        Version.TryParse(Trim(MyFunctions.cGetHTML(My.Settings.ServerUrl & "/version.aspx")), latest)
        e.Result = latest
    End Sub

    Private Sub SoftwareUpdateWorker_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles SoftwareUpdateWorker.RunWorkerCompleted
        Dim latest As Version = e.Result
        ' Version compares component by component, so 1.10.0 counts as newer than 1.9.0.
        Dim newer As Boolean = latest IsNot Nothing AndAlso latest > My.Application.Info.Version
        NewVersionMenuItem.Visible = newer
        If Not tellUpdateOutcome Then Return
        ' Cleared so that later checks stay silent unless the menu item is used again.
        tellUpdateOutcome = False
        If latest Is Nothing Then
            MessageBox.Show("The latest version could not be checked.", "Update software", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        ElseIf newer Then
            MessageBox.Show("Version " & latest.ToString() & " is available.", "Update software", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            MessageBox.Show("You have the latest version, " & My.Application.Info.Version.ToString() & ".", "Update software", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub
#End Region

#Region " Draws "
    ''' <summary>Clears the downloaded draws and the last-draw marker, then downloads them all again.</summary>
    Private Sub RedownloadDrawDatabaseMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RedownloadDrawDatabaseMenuItem.Click
        ' The flag is raised before any file is deleted and lowered only after the download dialog
        ' closes, so the timer cannot start an automatic update against a half-emptied database.
        SetRedownloadingDatabase(True)
        ' Every .txt file under the draws folder, subfolders included, is removed.
        For Each drawFile As String In IO.Directory.GetFiles(MyFunctions.drawsFolder, "*.txt", IO.SearchOption.AllDirectories)
            IO.File.Delete(drawFile)
        Next
        ' Clears the last-draw marker that ProcessDrawUpdates reads, to match the deleted files.
        Dirf.dirf(DIR_language).set(DIR_history, FILE_lastdraw, "")
        ShowDialogOf(New Form_DownloadDraws)
        SetRedownloadingDatabase(False)
    End Sub

    Private Sub SetRedownloadingDatabase(ByVal value As Boolean)
        isRedownloadingDatabase = value
        ' The same value is also written into the settings object under its own key.
        My.MySettings.Default("is-redownloading-database") = value
    End Sub

    Private Sub DrawUpdaterTimer_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles DrawUpdaterTimer.Tick
        ' Tick runs on the UI thread; the IsBusy check keeps one update from starting while
        ' another is still running.
        If Not DrawUpdaterWorker.IsBusy AndAlso Not isRedownloadingDatabase Then DrawUpdaterWorker.RunWorkerAsync()
    End Sub

    ''' <summary>Tells of the new draws that ProcessDrawUpdates brought, when the settings ask for it.</summary>
    Private Sub DrawUpdaterWorker_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles DrawUpdaterWorker.RunWorkerCompleted
        ' TryCast yields Nothing when DoWork left no list, either because nothing was new or
        ' because an exception was caught.
        Dim newDraws As List(Of Draw) = TryCast(e.Result, List(Of Draw))
        If newDraws Is Nothing OrElse newDraws.Count = 0 OrElse Not (My.Settings.ShowNotifications AndAlso My.Settings.ShowNewDrawNotification) Then Return
        Dim notification As New Form_Notification
        notification.TitleLabel.Text = "New draws"
        ' Builds a count line followed by one line per draw giving its number, the amount from
        ' MyFunctions.TierOf and its date as yyyy-MM-dd.
        notification.MessageTextBox.Text = CStr(newDraws.Count) & " new draws:" & vbLf & String.Join(vbLf, newDraws.Select(Function(d) "Draw " & CStr(d.Number) & ", Rs " & CStr(MyFunctions.TierOf(d.Category)) & ", " & d.DrawDate.ToString("yyyy-MM-dd")))
        notification.Show()
    End Sub
#End Region

#Region " Auto draw updates "
    ''' <summary>
    ''' Runs on the worker thread; the result is either the list of new draws or Nothing.
    ''' </summary>
    Private Sub ProcessDrawUpdates(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles DrawUpdaterWorker.DoWork
        Try
            trace_method()
            Dim lastDraw As Integer = convertToNumber(Dirf.dirf(DIR_language).get(DIR_history, FILE_lastdraw))
            Dim newLastDraw As String = Ps.ps(PS_gameTile).getLastDraw()
            ' An empty fetched value leaves the stored marker and the databases untouched.
            If newLastDraw <> "" Then
                ' Only a higher number triggers an update: stored 1200 with fetched 1201 updates,
                ' while 1201 with 1201 does nothing.
                If convertToNumber(newLastDraw) > lastDraw Then
                    Dim lastdraws As backgroundDrawUpdater = Ps.ps(PS_gameTile).updateDrawsDatabases()
                    If IsNothing(lastdraws) = False Then
                        ' The marker moves forward only after updateDrawsDatabases returns an
                        ' object, so an update that returns Nothing is tried again on a later
                        ' tick.
                        Dirf.dirf(DIR_language).set(DIR_history, FILE_lastdraw, newLastDraw)
                        e.Result = lastdraws.newDraws
                    End If
                End If
            End If
        Catch ex As Exception
            ' Any exception is swallowed into a Nothing result, so the completion handler shows no
            ' notification.
            e.Result = Nothing
        End Try
    End Sub
#End Region
End Class
