''' <summary>
''' Checks the trial rules at start: StartupWorker_DoWork puts trialPeriod or trialExpired in its
''' result, Registration.CheckTrial rules on the saved FirstStart, and a shown main window either
''' tells the trial days over the home page or, once the trial has ended, asks for registration and
''' hides itself. Dates are written as yyyy-MM-dd relative to today, so the checks hold on any day.
''' </summary>
Public Class StartTests
    <Fact>
    Public Sub FirstStartGivesTheTrialAndAnOldFirstStartEndsIt()
        CleanData()
        Using main As New Form_Main
            ' An empty FirstStart counts as a first start: the worker writes today and begins a
            ' full trial.
            Settings.FirstStart = ""
            Dim work As New DoWorkEventArgs(Nothing)
            Run(main, "StartupWorker_DoWork", main, work)
            Assert.Equal("trialPeriod", work.Result)
            Assert.Equal(Registration.TrialLength, Registration.trialDays)
            Assert.Equal(Date.Today.ToString("yyyy-MM-dd"), Settings.FirstStart)

            ' A first start exactly TrialLength days ago has already ended the trial.
            Settings.FirstStart = Date.Today.AddDays(-Registration.TrialLength).ToString("yyyy-MM-dd")
            Run(main, "StartupWorker_DoWork", main, work)
            Assert.Equal("trialExpired", work.Result)
        End Using
    End Sub

    <Fact>
    Public Sub AFirstStartThatIsNoDateOrLiesAfterTodayEndsTheTrial()
        ' Text that is no date and a day after today both end the trial, and CheckTrial leaves the
        ' stored value as it was.
        For Each firstStart As String In {"15/11/2026", Date.Today.AddDays(1).ToString("yyyy-MM-dd")}
            Settings.FirstStart = firstStart
            Assert.Equal("trialExpired", Registration.CheckTrial())
            Assert.Equal(firstStart, Settings.FirstStart)
        Next
    End Sub

    <Fact>
    Public Sub TheStartAsksAboutTheTrialOverTheHomePageAndAnEndedTrialClosesTheProgram()
        CleanData()
        ' TrialLength minus one days ago leaves one trial day, which the start reports.
        Settings.FirstStart = Date.Today.AddDays(1 - Registration.TrialLength).ToString("yyyy-MM-dd")
        Using main As New Form_Main
            Dim asked As List(Of String) = Dismissing(Sub()
                                                          main.Show()
                                                          PumpUntil(Function() Not main.StartupWorker.IsBusy AndAlso Not main.SoftwareUpdateWorker.IsBusy, 3)
                                                      End Sub)
            Assert.Equal({"MessageBoxForm: Freetrial period info"}, asked)
            Assert.Equal(1, Registration.trialDays)
            Assert.True(main.Visible)
            Assert.IsType(Of Form_LockerManager)(Assert.Single(main.PanelMain.Controls.Cast(Of Control)))
        End Using

        Settings.FirstStart = Date.Today.AddDays(-Registration.TrialLength).ToString("yyyy-MM-dd")
        Using main As New Form_Main
            Dim told As List(Of String) = Dismissing(Sub()
                                                         main.Show()
                                                         ' Waits for the program to hide its window once the
                                                         ' registration message is closed.
                                                         PumpUntil(Function() Not main.Visible)
                                                     End Sub)
            Assert.Equal({"MessageBoxForm: Registeration required"}, told)
            Assert.False(main.Visible)
        End Using
    End Sub
End Class
