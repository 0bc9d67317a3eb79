''' <summary>
''' Checks that options chosen on Form_Settings are saved, read back and applied at once, that
''' Form_Main writes or removes the per-user Run registry value for starting with the system, that
''' the settings switch the draw updater timer, and that the menus hide the window, show it again,
''' show the About text and exit. These tests change the shared application settings, and the save
''' test resets them afterwards.
''' </summary>
Public Class SettingsTests
    <Fact>
    Public Sub SavedSettingsAreReadBackOnTheNextLoadAndTakeEffect()
        CleanData()
        Try
            Using options As New Form_Settings
                options.Show()
                options.CbAutoDrawUpdate.Checked = False
                options.CbMinimizeToTray.Checked = True
                options.CbNotificationStyle.SelectedIndex = 1
                Run(options, "BtnSave_Click", options.BtnSave, EventArgs.Empty)
                ' Saving closes and disposes the form.
                Assert.True(options.IsDisposed)
            End Using
            ' The shared main window's timer follows the saved choice at once, before any reload.
            Assert.False(MainForm.DrawUpdaterTimer.Enabled)
            ' Reload reads the saved values back, so the second form shows what was stored, not
            ' what the first left in memory.
            Settings.Reload()
            Using options As New Form_Settings
                options.Show()
                ' Notifications stay enabled when only their style changes.
                Assert.Equal({False, True, True}, {options.CbAutoDrawUpdate.Checked, options.CbMinimizeToTray.Checked, options.CbEnableNotifications.Checked})
                Assert.Equal(1, options.CbNotificationStyle.SelectedIndex)
            End Using
        Finally
            ' Reset restores the defaults so later tests see none of these choices.
            Settings.Reset()
        End Try
    End Sub

    <Fact>
    Public Sub TheStartupKeyIsSetWhenLoadingOnStartAndRemovedWhenNot()
        Const run As String = "Software\Microsoft\Windows\CurrentVersion\Run"
        Using main As New Form_Main
            Settings.Load_On_Startup = True
            main.manageStartupKey()
            ' The value holds the executable's path in quotes.
            Assert.Equal("""" & Application.ExecutablePath & """", Microsoft.Win32.Registry.CurrentUser.OpenSubKey(run).GetValue("Ixtazo"))
            Settings.Load_On_Startup = False
            main.manageStartupKey()
            Assert.Null(Microsoft.Win32.Registry.CurrentUser.OpenSubKey(run).GetValue("Ixtazo"))
        End Using
    End Sub

    <Fact>
    Public Sub InitializeSettingsTurnsTheDrawUpdaterOnAndOff()
        Using main As New Form_Main
            Settings.Auto_Grab_Updates = False
            ' Auto_Grab_Updates alone decides whether the timer runs.
            main.initializeSettings()
            Assert.False(main.DrawUpdaterTimer.Enabled)
            Settings.Auto_Grab_Updates = True
            main.initializeSettings()
            Assert.True(main.DrawUpdaterTimer.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub TheWindowHidesComesBackFromTheTrayAndExits()
        CleanData()
        ' A first start of today keeps the trial running, so the start ends with the window open.
        Settings.FirstStart = Date.Today.ToString("yyyy-MM-dd")
        Using main As New Form_Main
            Dismissing(Sub()
                           main.Show()
                           PumpUntil(Function() Not main.StartupWorker.IsBusy AndAlso Not main.SoftwareUpdateWorker.IsBusy, 3)
                       End Sub)
            Run(main, "HideToolStripMenuItem_Click", main.HideToolStripMenuItem, EventArgs.Empty)
            Assert.False(main.Visible)
            Run(main, "ShowMenuItem_Click", main.ShowMenuItem, EventArgs.Empty)
            Assert.True(main.Visible)

            Dim about As String = ""
            Answering(Sub() Run(main, "AboutToolStripMenuItem_Click", main.AboutToolStripMenuItem, EventArgs.Empty), Sub(dialog)
                                                                                                                           about = MessageOf(dialog)
                                                                                                                           dialog.Close()
                                                                                                                       End Sub)
            Assert.Equal("Ixtazo 1.0.0.0", about)
            Run(main, "ExitMenuItem_Click", main.FileExitToolStripMenuItem, EventArgs.Empty)
            ' Exiting may dispose the window or only hide it; either passes.
            Assert.True(main.IsDisposed OrElse Not main.Visible)
        End Using
    End Sub
End Class
