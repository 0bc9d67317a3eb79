Imports System.IO

''' <summary>
''' Drives the locker pages through their real forms: most tests empty the data folder, run a form's
''' code (often a private handler through Run), answer the modal dialogs it opens with Answering,
''' and then check the .zlk files on disk or the texts a page shows. A locker file holds one bond a
''' line as a number, a comma and a tier code, and the 200 tier is written as 2. The main window
''' from My.Forms is shared by all tests, so a test that shows it hides it again before ending.
''' </summary>
Public Class LockerTests
    Private Function LockerFile(name As String) As String
        ' The path uses a forward slash, so the name becomes a file directly under lockersFolder.
        Return MyFunctions.lockersFolder & "/" & name & ".zlk"
    End Function

    ''' <summary>Answers Form_NewLocker with a name and the 200 tier, and Form_AddNumbers with a range.</summary>
    Private Sub NewLockerAnswer(dialog As Form, name As String)
        ' One answer serves every dialog CreateLocker opens: it acts on whichever of these types
        ' arrives and lets the others pass.
        Dim newLocker As Form_NewLocker = TryCast(dialog, Form_NewLocker)
        If newLocker IsNot Nothing Then
            newLocker.TB_LockerName.Text = name
            newLocker.BTN_200.PerformClick()
            newLocker.BTN_Create.PerformClick()
        End If
        Dim numbers As Form_AddNumbers = TryCast(dialog, Form_AddNumbers)
        If numbers IsNot Nothing Then
            ' From 100098 to 100102 spans five numbers, so five locker lines are expected.
            numbers.TbFrom.Text = "100098"
            numbers.TbTo.Text = "100102"
            numbers.Button1.PerformClick()
        End If
        ' Closes the message boxes that a refused name raises, so the new-locker dialog can go on.
        If IsMessageBox(dialog) Then dialog.Close()
    End Sub

    <Fact>
    Public Sub CreateNewLockerWritesTheRangeInTheChosenTierAndShowsIt()
        CleanData()
        ' CreateLocker opens the name dialog, which opens Add numbers from its own events;
        ' Answering records both, in that order.
        Dim asked As List(Of String) = Answering(Sub() Form_NewLocker.CreateLocker(), Sub(dialog) NewLockerAnswer(dialog, "Family"))
        Assert.Equal({"Form_NewLocker: Create new locker", "Form_AddNumbers: Add numbers"}, asked)
        ' Each number of the range gets the tier code 2 that BTN_200 chose.
        Assert.Equal({"100098,2", "100099,2", "100100,2", "100101,2", "100102,2"}, File.ReadAllLines(LockerFile("Family")))
        ' After creating a locker, the main panel holds the home page and nothing else.
        Assert.IsType(Of Form_LockerManager)(MainForm.PanelMain.Controls.Cast(Of Control).Single())
    End Sub

    <Fact>
    Public Sub AShortOrTakenNameOrCancellingWritesNoLocker()
        CleanData()
        ' A file named Family already exists, so that name counts as taken.
        File.WriteAllLines(LockerFile("Family"), {"111111,8"})
        For Each name As String In {"Abc", "Family"}
            ' A short name and a taken name raise the same message box; the name dialog is then
            ' cancelled so the loop can go on.
            Dim told As List(Of String) = Answering(Sub() Form_NewLocker.CreateLocker(), Sub(dialog)
                                                                                            NewLockerAnswer(dialog, name)
                                                                                            If TypeOf dialog Is Form_NewLocker Then CType(dialog, Form_NewLocker).BTN_Cancel.PerformClick()
                                                                                        End Sub)
            Assert.Equal({"Form_NewLocker: Create new locker", "MessageBoxForm: Invalid Locker Name"}, told)
        Next

        Answering(Sub() Form_NewLocker.CreateLocker(), Sub(dialog)
                                                           ' Cancelling Add numbers must leave no Savings file
                                                           ' behind.
                                                           If TypeOf dialog Is Form_AddNumbers Then CType(dialog, Form_AddNumbers).Button2.PerformClick() Else NewLockerAnswer(dialog, "Savings")
                                                       End Sub)
        Assert.Equal({"Family.zlk"}, Directory.GetFiles(MyFunctions.lockersFolder).Select(AddressOf Path.GetFileName))
        ' The file under the taken name keeps its content.
        Assert.Equal({"111111,8"}, File.ReadAllLines(LockerFile("Family")))
    End Sub

    <Fact>
    Public Sub AddNumbersGivesTheEntriesOfARangeAPastedListAndAFile()
        CleanData()
        Using numbers As New Form_AddNumbers
            ' Only From is given, so the first entry records it with a blank To.
            numbers.TbFrom.Text = "0098"
            Run(numbers, "Button1_Click", numbers, EventArgs.Empty)
            numbers.TbFrom.Text = "1"
            numbers.TbTo.Text = "2"
            ' The empty middle line yields no entry, and each pasted number carries the From-To
            ' range 1-2.
            numbers.TbPaste.Lines = {"123456", "", "654321"}
            Run(numbers, "Button1_Click", numbers, EventArgs.Empty)
            Assert.Equal({"0098-_____ ,", "123456 (1-2) ,", "654321 (1-2) ,"}, numbers.userEnteredbondArray.Cast(Of String))
            ' BondNumbers must give exactly this order, with the range ends 1 and 2 among the
            ' numbers.
            Assert.Equal({"0098", "123456", "1", "2", "654321"}, numbers.BondNumbers())
        End Using

        Using numbers As New Form_AddNumbers
            Dim list As String = MyFunctions.rootFolder & "/list.txt"
            ' Split on commas, this content gives 111111, 222222 and a lone line feed; the third
            ' entry keeps the line feed, while BondNumbers leaves it out.
            File.WriteAllText(list, "111111,222222," & vbLf)
            numbers.TbFilePath.Text = list
            Run(numbers, "Button1_Click", numbers, EventArgs.Empty)
            ' A file that does not exist adds no entry.
            numbers.TbFilePath.Text = list & ".missing"
            Run(numbers, "Button1_Click", numbers, EventArgs.Empty)
            Assert.Equal({"111111 (-),", "222222 (-),", vbLf & " (-),"}, numbers.userEnteredbondArray.Cast(Of String))
            Assert.Equal({"111111", "222222"}, numbers.BondNumbers())
        End Using
    End Sub

    <Fact>
    Public Sub AFileOfOneNumberALineGivesABondEachAndTheHomePagePassesOverALineWithoutCategory()
        CleanData()
        Dim list As String = MyFunctions.rootFolder & "/list.txt"
        ' A line feed and a carriage return with line feed both end a line, so three bonds are
        ' written.
        File.WriteAllText(list, "123456" & vbLf & "234567" & vbCrLf & "345678" & vbLf)
        Answering(Sub() Form_NewLocker.CreateLocker(), Sub(dialog)
                                                           If TypeOf dialog Is Form_AddNumbers Then
                                                               CType(dialog, Form_AddNumbers).TbFilePath.Text = list
                                                               CType(dialog, Form_AddNumbers).Button1.PerformClick()
                                                           Else
                                                               NewLockerAnswer(dialog, "Family")
                                                           End If
                                                       End Sub)
        Assert.Equal({"123456,2", "234567,2", "345678,2"}, File.ReadAllLines(LockerFile("Family")))

        ' A line with no comma and one with an empty tier are added beside a tier 8 line; the page
        ' lists only tiers 2 and 8, as Rs 200 and Rs 40000.
        File.AppendAllLines(LockerFile("Family"), {"456789", "567890,", "678901,8"})
        Using page As New Form_LockerManager
            page.Show()
            Assert.Equal({"Rs 200, Rs 40000", "Family"}, Listed(page))
        End Using
    End Sub

    <Fact>
    Public Sub ToolsRefreshShowsTheHomePageWithALockerAddedOnDisk()
        CleanData()
        ShowMainWindow()
        Try
            ' Opens another view first, so the refresh must put a home page back in the panel.
            Run(MainForm, "BTN_QuickCheck_Click", MainForm.BTN_QuickCheck, EventArgs.Empty)
            ' The file is written after the main window has started, so only the refresh can show
            ' it.
            File.WriteAllLines(LockerFile("Added"), {"111111,2"})
            MainForm.RefreshToolStripMenuItem.PerformClick()
            Dim page As Form_LockerManager = MainForm.PanelMain.Controls.OfType(Of Form_LockerManager).Single()
            Assert.Equal({"Rs 200", "Added"}, Listed(page))
        Finally
            ' The main window is shared by all tests, so it is hidden again even when an assertion
            ' fails.
            MainForm.Hide()
        End Try
    End Sub

    <Fact>
    Public Sub FromAndToTakeOnlyDigits()
        Using numbers As New Form_AddNumbers
            Dim letter As New KeyPressEventArgs("a"c)
            Dim digit As New KeyPressEventArgs("7"c)
            Dim backspace As New KeyPressEventArgs(ChrW(8))
            ' A letter is marked handled and so kept out of the box; a digit and backspace (char
            ' 8) pass.
            Run(numbers, "Numbers_OnlyEvent", numbers.TbFrom, letter)
            Run(numbers, "Numbers_OnlyEvent", numbers.TbTo, digit)
            Run(numbers, "Numbers_OnlyEvent", numbers.TbTo, backspace)
            Assert.Equal({True, False, False}, {letter.Handled, digit.Handled, backspace.Handled})
        End Using
    End Sub

    ''' <summary>The texts of the home page's locker rows: each locker's tiers, then its button.</summary>
    Private Function Listed(page As Form_LockerManager) As IEnumerable(Of String)
        ' Locker rows are the controls lying below the title and above the footer, in the order of
        ' the page's control collection.
        Return page.Controls.Cast(Of Control).Where(Function(c) c.Top > page.TitleLabel.Bottom AndAlso c.Top < page.FooterLabel.Top).Select(Function(c) c.Text)
    End Function

    ''' <summary>Renames the locker the page's menu was opened on, answering the dialog with the name.</summary>
    Private Sub RenameTo(page As Form_LockerManager, name As String)
        Answering(Sub() Run(page, "RenameMenuItem_Click", page.RenameMenuItem, EventArgs.Empty), Sub(dialog)
                                                                                                     ' The rename dialog is the only dialog expected
                                                                                                     ' here, so it is cast without a check.
                                                                                                     CType(dialog, Form_RenameLocker).NameBox.Text = name
                                                                                                     CType(dialog, Form_RenameLocker).OkButton.PerformClick()
                                                                                                 End Sub)
    End Sub

    <Fact>
    Public Sub RenameDeleteExportAndImportLeaveTheLockerFilesExpected()
        CleanData()
        File.WriteAllLines(LockerFile("Family"), {"100100,2", "222222,8"})
        Using page As New Form_LockerManager
            page.Show()
            Dim family As Button = page.Controls.OfType(Of Button).Single(Function(b) b.Text = "Family")
            ' The menu keeps the clicked button in its Tag, and rename, export and delete act on
            ' that locker.
            RightClick(family)
            Assert.Same(family, page.LockerContextMenu.Tag)

            RenameTo(page, "Savings")
            Assert.Equal({"Savings.zlk"}, Directory.GetFiles(MyFunctions.lockersFolder).Select(AddressOf Path.GetFileName))
            Assert.Equal({"100100,2", "222222,8"}, File.ReadAllLines(LockerFile("Savings")))
        End Using

        Dim exported As String = MyFunctions.rootFolder & "/Savings.zlk"
        Using page As New Form_LockerManager
            page.Show()
            RightClick(page.Controls.OfType(Of Button).Single(Function(b) b.Text = "Savings"))
            ' Renaming to the current name must leave the file as it was.
            RenameTo(page, "Savings")
            Assert.Equal({"100100,2", "222222,8"}, File.ReadAllLines(LockerFile("Savings")))
            ' The file dialog gets a path outside lockersFolder, and the message box that follows
            ' is closed.
            Answering(Sub() Run(page, "ExportLockerMenuItem_Click", page.ExportLockerMenuItem, EventArgs.Empty), Sub(dialog) If IsMessageBox(dialog) Then dialog.Close() Else ChooseFile(dialog, exported))
            ' Setting DialogResult on the modal confirmation closes it with Yes.
            Answering(Sub() Run(page, "DeleteMenuItem_Click", page.DeleteMenuItem, EventArgs.Empty), Sub(dialog) dialog.DialogResult = DialogResult.Yes)
            Assert.Empty(Directory.GetFiles(MyFunctions.lockersFolder))
            ' Importing the exported copy brings back the same two lines under the same name.
            Answering(Sub() Run(page, "ImportLockerMenuItem_Click", page.ImportLockerMenuItem, EventArgs.Empty), Sub(dialog) ChooseFile(dialog, exported))
            Assert.Equal({"100100,2", "222222,8"}, File.ReadAllLines(LockerFile("Savings")))
        End Using
    End Sub

    <Fact>
    Public Sub DetailsShowEachBondsCostAndTypeAndTheirTotals()
        CleanData()
        ' Tiers 1, 8 and 0 check each cost the grid shows: 100, 40000 and 0.
        File.WriteAllLines(LockerFile("Mixed"), {"111111,1", "222222,8", "333333,0"})
        Using details As New Form_LockerDetails("Mixed")
            details.Show()
            Assert.Equal({"111111 100 1", "222222 40000 8", "333333 0 0"}, RowsOf(details.BondsGrid))
            ' The totals count three bonds and add 100 + 40000 + 0 = 40100.
            Assert.Equal({"3", "40100"}, {details.TotalBondsLabel.Text, details.TotalCostLabel.Text})
        End Using
    End Sub
End Class
