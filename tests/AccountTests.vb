Imports System.IO

''' <summary>
''' Each test that writes data starts with CleanData, and a test that touches the Form_Main default
''' instance resets it to Nothing in a Finally block.
''' </summary>
Public Class AccountTests
    Private Const SampleMobile As String = "03001234567"

    ''' <summary>Runs the page's handler, then lets the login worker finish.</summary>
    Private Sub LogIn(page As Form_ImportFromOldVersion, handler As String, ParamArray args() As Object)
        Run(page, handler, args)
        PumpUntil(Function() page.BTN_Login.Enabled)
    End Sub

    <Fact>
    Public Sub TheSampleAccountsBondsBecomeALockerAndAWrongPasswordImportsNothing()
        CleanData()
        ' The first line of the account file is the password the login accepts, and the remaining
        ' lines are the locker content that the import must produce.
        Dim account() As String = File.ReadAllLines(StandInData & "/accounts/" & SampleMobile & ".txt")
        Using page As New Form_ImportFromOldVersion
            page.Show()
            ' In WinForms a lower child index sits higher in the z-order, so this checks that
            ' Label1 is drawn in front of GB and not hidden by it.
            Assert.True(page.Controls.GetChildIndex(page.Label1) < page.Controls.GetChildIndex(page.GB), "The mobile caption is behind the group box.")
            page.TB_Mobile.Text = SampleMobile
            page.TB_Passoword.Text = "wrong"
            Assert.Equal({"MessageBoxForm: Import bonds"}, Dismissing(Sub() LogIn(page, "BTN_Login_Click", page.BTN_Login, EventArgs.Empty)))
            Assert.Empty(MyFunctions.LockerNames())

            page.TB_Passoword.Text = account(0)
            ' ChrW(13) is the Enter key, so pressing Enter in the password box must start the same
            ' login path as clicking BTN_Login.
            Assert.Equal({"MessageBoxForm: Import bonds"}, Dismissing(Sub() LogIn(page, "TB_Passoword_KeyPress", page.TB_Passoword, New KeyPressEventArgs(ChrW(13)))))
        End Using
        ' This is checked after the Using block, when the form is disposed, so the locker file
        ' must already be complete. Its lines must equal every account line after the password.
        Assert.Equal(account.Skip(1), File.ReadAllLines(MyFunctions.lockersFolder & "/" & SampleMobile & ".zlk"))
        Try
            ' The import is expected to leave the main window's panel holding exactly one control,
            ' a Form_LockerManager.
            Assert.IsType(Of Form_LockerManager)(Assert.Single(Global.Ixtazo.My.MyProject.Forms.Form_Main.PanelMain.Controls.Cast(Of Control)))
        Finally
            ' Assigning Nothing to a My.Forms default instance disposes it, so later tests get a
            ' fresh Form_Main.
            Global.Ixtazo.My.MyProject.Forms.Form_Main = Nothing
        End Try
    End Sub

    <Fact>
    Public Sub LoginWantsBothFieldsAndAWholeMobileNumberOfDigits()
        Using page As New Form_ImportFromOldVersion
            page.TB_Passoword.Text = "sample123"
            ' An empty mobile and a ten-digit one (SampleMobile has eleven digits) must each be
            ' refused with one message box, without starting BW_Login.
            For Each mobile As String In {"", "0300123456"}
                page.TB_Mobile.Text = mobile
                Assert.Equal({"MessageBoxForm: Import bonds"}, Dismissing(Sub() Run(page, "BTN_Login_Click", page.BTN_Login, EventArgs.Empty)))
                Assert.False(page.BW_Login.IsBusy)
            Next
            ' The mobile box blocks the letter "a" by setting Handled, and it lets the digit "5"
            ' through.
            For Each key As Char In {"a"c, "5"c}
                Dim press As New KeyPressEventArgs(key)
                Run(page, "TB_Mobile_KeyPress", page.TB_Mobile, press)
                Assert.Equal(key = "a"c, press.Handled)
            Next
        End Using
    End Sub

    <Fact>
    Public Sub ACompleteRegistrationIsRefusedAndAnEndedTrialStaysEnded()
        CleanData()
        ' Putting FirstStart exactly TrialLength days back makes the trial already over before
        ' registering.
        Settings.FirstStart = Date.Today.AddDays(-Registration.TrialLength).ToString("yyyy-MM-dd")
        Using register As New Form_Register
            register.Show()
            register.NameBox.Text = "Ali Khan"
            register.MobileBox.Text = SampleMobile
            register.EmailBox.Text = "ali@example.com"
            ' All six key boxes are filled with five characters each, so the form is complete and
            ' the refusal comes from the server answer, not from local checks.
            For Each box As TextBox In {register.Key1Box, register.Key2Box, register.Key3Box, register.Key4Box, register.Key5Box, register.Key6Box}
                box.Text = "ABCDE"
            Next
            Dim told As List(Of String) = Dismissing(Sub()
                                                         Run(register, "RegisterButton_Click", register.RegisterButton, EventArgs.Empty)
                                                         PumpUntil(Function() register.RegisterButton.Enabled)
                                                     End Sub)
            Assert.Equal({"MessageBoxForm: Registration"}, told)
            ' The status label keeps the HTTP 403 code of the refused registration.
            Assert.Contains("(403)", register.StatusLabel.Text)
        End Using
        ' A refused registration must not reset or extend the trial.
        Assert.Equal("trialExpired", Registration.CheckTrial())
    End Sub

    <Fact>
    Public Sub KeyBoxesMoveOnWhenFullAndBackOnBackspaceWhenEmptyAndTheBoxesFilterTheirKeys()
        Using register As New Form_Register
            register.Show()
            ' Typing five characters into a key box moves the focus to the next key box.
            register.Key2Box.Text = "ABCDE"
            Assert.Same(register.Key3Box, register.ActiveControl)
            ' Backspace in the empty Key3Box moves the focus back to Key2Box and puts the caret
            ' after its fifth character.
            Run(register, "Key3Box_KeyDown", register.Key3Box, New KeyEventArgs(Keys.Back))
            Assert.Same(register.Key2Box, register.ActiveControl)
            Assert.Equal(5, register.Key2Box.SelectionStart)
            ' Backspace in a key box that still holds text keeps the focus where it is.
            Run(register, "Key2Box_KeyDown", register.Key2Box, New KeyEventArgs(Keys.Back))
            Assert.Same(register.Key2Box, register.ActiveControl)

            ' Each tuple names a handler, a key, and whether the handler must block that key.
            ' Digits are blocked in the name box, letters in the mobile box and spaces in the
            ' email box.
            For Each rule In {("NameBox_KeyPress", "7"c, True), ("NameBox_KeyPress", "a"c, False), ("MobileBox_KeyPress", "a"c, True), ("MobileBox_KeyPress", "5"c, False), ("EmailBox_KeyPress", " "c, True), ("EmailBox_KeyPress", "@"c, False)}
                Dim key As New KeyPressEventArgs(rule.Item2)
                ' The form itself is passed as sender, so these handlers are judged only by the
                ' key they receive.
                Run(register, rule.Item1, register, key)
                Assert.Equal(rule.Item3, key.Handled)
            Next
        End Using
    End Sub

    <Fact>
    Public Sub AMessageReachesTheStandInsFileAndAnEmptyOneIsNotSent()
        CleanData()
        Dim messages As String = StandInData & "/messages.txt"
        Try
            ' Every 100 ms the timer answers any open input box while the menu handler waits on it
            ' modally.
            Using main As New Form_Main, writer As New Timer With {.Interval = 100}
                ' Types the message into the input box, which Dismissing leaves open.
                AddHandler writer.Tick, Sub()
                                            ' Only modal windows of the exact type Form are filled
                                            ' in, which leaves the message boxes and
                                            ' Form_ContactSuccess alone.
                                            For Each box As Form In Application.OpenForms.Cast(Of Form).Where(Function(f) f.Modal AndAlso f.GetType() Is GetType(Form)).ToArray()
                                                box.Controls.OfType(Of TextBox).Single().Text = "Please add the Rs 750 draws."
                                                box.AcceptButton.PerformClick()
                                            Next
                                        End Sub
                writer.Start()
                Assert.Contains("Form_ContactSuccess: ", Dismissing(Sub() Run(main, "ContactToolStripMenuItem_Click", main, EventArgs.Empty), GetType(Form)))
                writer.Stop()
                Dim sent As String = File.ReadAllText(messages)
                ' The sent text is expected on a line of its own in messages.txt, surrounded by
                ' line feeds.
                Assert.Contains(vbLf & "Please add the Rs 750 draws." & vbLf, sent)

                ' With the timer stopped, the input box is closed unanswered, so the empty message
                ' gives only the "Contact" box and leaves messages.txt unchanged.
                Assert.Equal({"Form: Contact"}, Dismissing(Sub() Run(main, "ContactToolStripMenuItem_Click", main, EventArgs.Empty)))
                Assert.Equal(sent, File.ReadAllText(messages))
            End Using
        Finally
            ' Deleting messages.txt keeps the next run's content check independent of this one.
            File.Delete(messages)
        End Try
        Using thanks As New Form_ContactSuccess
            thanks.Show()
            ' The OK button on the thanks window must hide it.
            thanks.OkButton.PerformClick()
            Assert.False(thanks.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub ANewerVersionShowsTheNewVersionItemAndTheSameVersionDoesNot()
        CleanData()
        Dim versionFile As String = StandInData & "/version.txt"
        ' The shipped version text is saved so that the Finally block can put it back for other
        ' tests.
        Dim shipped As String = File.ReadAllText(versionFile)
        Try
            Using main As New Form_Main
                ' The first served version is newer than the assembly only when the assembly's
                ' version is below 1.0.1.0. The second served version is the assembly's own, which
                ' is never newer.
                For Each served As Version In {New Version(1, 0, 1, 0), GetType(Form_Main).Assembly.GetName().Version}
                    File.WriteAllText(versionFile, served.ToString())
                    Dim told As List(Of String) = Dismissing(Sub()
                                                                 Run(main, "UpdateSoftwareMenuItem_Click", main, EventArgs.Empty)
                                                                 PumpUntil(Function() Not main.SoftwareUpdateWorker.IsBusy)
                                                             End Sub)
                    Assert.Equal({"MessageBoxForm: Update software"}, told)
                    ' The new-version item shows only when the served version is strictly greater
                    ' than the running assembly's.
                    Assert.Equal(served > GetType(Form_Main).Assembly.GetName().Version, main.NewVersionMenuItem.Available)
                Next

                ' The check after the start says nothing.
                Assert.Empty(Dismissing(Sub() Run(main, "SoftwareUpdateWorker_RunWorkerCompleted", main, New RunWorkerCompletedEventArgs(New Version(9, 0), Nothing, False))))
                ' A completed start-up check reporting 9.0 turns the item on without any message
                ' box.
                Assert.True(main.NewVersionMenuItem.Available)
            End Using
        Finally
            File.WriteAllText(versionFile, shipped)
        End Try
    End Sub
End Class
