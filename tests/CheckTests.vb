Imports System.IO

''' <summary>
''' The tests here write draws and lockers, run the checkers, and read each result back as text
''' rows.
''' </summary>
Public Class CheckTests
    ''' <summary>Draws of two categories that share a winning number, and a locker holding winners of both.</summary>
    Private Sub WriteDrawsAndLocker()
        ' Draw lines are "prize,value,number", and locker lines are "number,category". 555555 wins
        ' in category 1 and in category 2, while 098702 wins twice in category 2.
        CleanData()
        File.WriteAllLines(MyFunctions.drawsFolder & "/1/1001.txt", {"2026-10-01", "First,700000,555555", "Third,1000,777777"})
        File.WriteAllLines(MyFunctions.drawsFolder & "/2/1002.txt", {"2026-10-03", "First,1500000,098702", "Third,1250,555555"})
        File.WriteAllLines(MyFunctions.drawsFolder & "/2/1010.txt", {"2026-11-19", "Second,500000,098702"})
        File.WriteAllLines(MyFunctions.lockersFolder & "/Family.zlk", {"777777,1", "098702,2", "777777,2", "123456,2"})
    End Sub

    ''' <summary>The rows, heading and totals of a bond checker once its worker is done; the checker is then closed.</summary>
    Private Function Outcome(checker As Form_BondChecker) As List(Of String)
        ' The heading is filled only when the check is over, so an empty heading means the worker
        ' is still running.
        PumpUntil(Function() checker.HeadingLabel.Text <> "")
        ' Each row is its cells joined by spaces, leaving out SecondColumn, and trimmed so that an
        ' empty first cell leaves no leading space.
        Dim seen As List(Of String) = checker.ResultsGrid.Rows.Cast(Of DataGridViewRow).Select(Function(r) String.Join(" ", r.Cells.Cast(Of DataGridViewCell).Where(Function(c) c.OwningColumn IsNot checker.SecondColumn).Select(Function(c) c.Value)).Trim()).ToList()
        ' The heading, the two totals and whether the report button is enabled follow the rows, so
        ' one list holds the whole outcome.
        seen.AddRange({checker.HeadingLabel.Text, checker.TotalPrizeWinLabel.Text, checker.TotalBondMatchedLabel.Text, CStr(checker.GenerateReportButton.Enabled)})
        checker.Close()
        Return seen
    End Function

    <Fact>
    Public Sub QuickCheckFindsTheWinningNumbersOfTheChosenCategoryOnly()
        WriteDrawsAndLocker()
        Dim found As New List(Of String)
        Using page As New Form_QuickCheck
            page.Show()
            ' Index 1 of CbCategory is the Rs 200 category, the one that holds draws 1002 and
            ' 1010.
            page.CbCategory.SelectedIndex = 1
            ' Spaces and new lines both separate the numbers. 111111 wins nowhere and gives no
            ' row.
            page.TbUserBondNumbers.Text = "098702 555555" & vbNewLine & "111111"
            Dim opened As List(Of String) = Answering(Sub() Run(page, "BtnCheck_Click", page.BtnCheck, EventArgs.Empty), Sub(dialog) found = Outcome(CType(dialog, Form_BondChecker)))
            Assert.Equal({"Form_BondChecker: "}, opened)
        End Using
        ' Only category 2 prizes count: 1500000 + 500000 + 1250 = 2001250. 555555's First prize in
        ' category 1 is ignored.
        Assert.Equal({"1002 Rs 200 1 098702 098702 First, Rs 1500000",
                      "1010 Rs 200 2 098702 098702 Second, Rs 500000",
                      "1002 Rs 200 3 555555 555555 Third, Rs 1250",
                      "Quick check in Rs 200", "Rs 2001250", "3 bonds matched", "True"}, found)
    End Sub

    <Fact>
    Public Sub QuickCheckWithoutNumbersOnlySaysSoAndNumbersInNoDrawGiveNoRows()
        WriteDrawsAndLocker()
        Using page As New Form_QuickCheck
            page.Show()
            ' With no numbers typed, the click shows only a "Quick check" message and opens no
            ' checker.
            Assert.Equal({"MessageBoxForm: Quick check"}, Dismissing(Sub() Run(page, "BtnCheck_Click", page.BtnCheck, EventArgs.Empty)))
        End Using
        ' Category 1 (Rs 100) has no 098702 or 123456 among its winners, so the outcome is Rs 0,
        ' no match and no report.
        Using checker As New Form_BondChecker(1, "098702 123456")
            checker.Show()
            Assert.Equal({"Quick check in Rs 100", "Rs 0", "0 bonds matched", "False"}, Outcome(checker))
        End Using
    End Sub

    <Fact>
    Public Sub ALockerIsCheckedInEachCategoryAgainstThatCategorysDrawsOnly()
        WriteDrawsAndLocker()
        ' Category 0 checks every category, and each locker number is checked only against the
        ' draws of its own category.
        Using checker As New Form_BondChecker(0, "", New List(Of String) From {"Family"})
            checker.Show()
            ' 777777 wins in category 1 only, so its category 2 entry adds nothing. The total is
            ' 1000 + 1500000 + 500000 = 2001000, and 123456 matches nothing.
            Assert.Equal({"Family 1001 Rs 100 1 777777 777777 Third, Rs 1000",
                          "Family 1002 Rs 200 2 098702 098702 First, Rs 1500000",
                          "Family 1010 Rs 200 3 098702 098702 Second, Rs 500000",
                          "Lockers: Family in all categories", "Rs 2001000", "3 bonds matched", "True"}, Outcome(checker))
            ' After a full run each of the four progress bars stands at 100.
            Assert.All({checker.LockersProgressBar, checker.CategoriesProgressBar, checker.NumbersProgressBar, checker.DrawProgressBar}, Sub(bar) Assert.Equal(100, bar.Value))
        End Using
    End Sub

    <Fact>
    Public Sub BackStopsARunningCheck()
        CleanData()
        ' 200 draws of 50 numbers each, checked against 2000 locker numbers, give enough work that
        ' the check is still busy when Back is clicked.
        For draw As Integer = 1 To 200
            File.WriteAllLines(MyFunctions.drawsFolder & "/1/" & CStr(draw) & ".txt", {"2026-10-01"}.Concat(Enumerable.Range(0, 50).Select(Function(i) "Third,1000," & CStr(draw * 1000 + i))))
        Next
        File.WriteAllLines(MyFunctions.lockersFolder & "/Big.zlk", Enumerable.Range(100000, 2000).Select(Function(n) CStr(n) & ",1"))
        Dim cancelled As Boolean
        Using checker As New Form_BondChecker(1, "", New List(Of String) From {"Big"})
            AddHandler checker.Worker.RunWorkerCompleted, Sub(sender, e) cancelled = e.Cancelled
            checker.Show()
            ' Back is clicked only once the worker has started, so the test sees a cancellation
            ' and not a check that never began.
            PumpUntil(Function() checker.Worker.IsBusy)
            Run(checker, "BackButton_Click", checker.BackButton, EventArgs.Empty)
            PumpUntil(Function() Not checker.Worker.IsBusy)
        End Using
        Assert.True(cancelled)
    End Sub

    <Fact>
    Public Sub EnterSerialGivesTheQuickCheckPageItsNumbersAndThePageStillTakesClicks()
        WriteDrawsAndLocker()
        ShowMainWindow()
        Try
            ' The quick check page opens inside the main window's PanelMain and is not shown as a
            ' dialog.
            Run(MainForm, "BTN_QuickCheck_Click", MainForm.BTN_QuickCheck, EventArgs.Empty)
            Dim page As Form_QuickCheck = MainForm.PanelMain.Controls.OfType(Of Form_QuickCheck).Single()
            ' The Enter Serial link opens Form_AddNumbers. Submitting 777777 there must hand that
            ' number back to the page.
            Answering(Sub() Run(page, "LblEnterSerial_LinkClicked", page.LblEnterSerial, New LinkLabelLinkClickedEventArgs(Nothing)), Sub(dialog)
                                                                                                                                     CType(dialog, Form_AddNumbers).TbFrom.Text = "777777"
                                                                                                                                     CType(dialog, Form_AddNumbers).Button1.PerformClick()
                                                                                                                                 End Sub)
            Dim found As New List(Of String)
            ' Calling PerformClick on the real button proves the page still answers clicks after
            ' the Form_AddNumbers dialog has closed.
            Assert.Equal({"Form_BondChecker: "}, Answering(Sub() page.BtnCheck.PerformClick(), Sub(dialog) found = Outcome(CType(dialog, Form_BondChecker))))
            ' The default category is Rs 100, where 777777 won the Third prize of 1000.
            Assert.Equal({"1001 Rs 100 1 777777 777777 Third, Rs 1000", "Quick check in Rs 100", "Rs 1000", "1 bonds matched", "True"}, found)
        Finally
            MainForm.Hide()
        End Try
    End Sub

    <Fact>
    Public Sub LockerCheckOpensACheckerForEachTickedCategoryWithTheTickedLockersAndNoneWhenNothingIsTicked()
        WriteDrawsAndLocker()
        File.WriteAllLines(MyFunctions.lockersFolder & "/Other.zlk", {"555555,2"})
        Using page As New Form_LockerCheck
            page.Show()
            ' With no locker and no category ticked, the click only shows the "Locker Check"
            ' message.
            Assert.Equal({"MessageBoxForm: Locker Check"}, Dismissing(Sub() Run(page, "CheckButton_Click", page.CheckButton, EventArgs.Empty)))

            ' Row 1 of the lockers grid is Other, and rows 0 and 1 of the categories grid are Rs
            ' 100 and Rs 200.
            page.LockersGrid.Rows(1).Cells(0).Value = True
            page.CategoriesGrid.Rows(0).Cells(0).Value = True
            page.CategoriesGrid.Rows(1).Cells(0).Value = True
            Dim headings As New List(Of String)
            Answering(Sub() Run(page, "CheckButton_Click", page.CheckButton, EventArgs.Empty), Sub(dialog) If IsMessageBox(dialog) Then headings.Add(MessageOf(dialog)) : dialog.Close() Else headings.Add(String.Join(" | ", Outcome(CType(dialog, Form_BondChecker)))))
            ' One checker opens per ticked category, in grid order. The expected list has two
            ' entries and no message, so none may appear. Other's 555555 is a winner only in Rs
            ' 200 draw 1002.
            Assert.Equal({"Lockers: Other in Rs 100 | Rs 0 | 0 bonds matched | False",
                          "Other 1002 Rs 200 1 555555 555555 Third, Rs 1250 | Lockers: Other in Rs 200 | Rs 1250 | 1 bonds matched | True"}, headings)
        End Using
    End Sub

    <Fact>
    Public Sub GenerateReportStopsWithTheHiddenTextReason()
        WriteDrawsAndLocker()
        Dim told As String = ""
        ' 098702 wins in category 2, so there are matches and the report button becomes enabled.
        Using checker As New Form_BondChecker(2, "098702")
            checker.Show()
            PumpUntil(Function() checker.GenerateReportButton.Enabled)
            Answering(Sub()
                          Run(checker, "GenerateReportButton_Click", checker.GenerateReportButton, EventArgs.Empty)
                          PumpUntil(Function() told <> "")
                      End Sub, Sub(dialog) If IsMessageBox(dialog) Then told = MessageOf(dialog) : dialog.Close() Else ChooseFile(dialog, MyFunctions.rootFolder & "/report.html"))
        End Using
        Assert.Equal("The report could not be made: The report's text is hidden and is not decoded.", told)
        ' When the report fails, no file may be left at the chosen path.
        Assert.False(File.Exists(MyFunctions.rootFolder & "/report.html"))
    End Sub
End Class
