''' <summary>
''' Lets the user tick lockers and categories in two checkbox grids, then opens a Form_BondChecker
''' report for that choice. Load fills both grids from MyFunctions. Shown then sets every caption
''' from Language.xml through readXMLdata, and the select-all links compare their own text with
''' those captions to decide whether to tick or untick all rows. CheckButton_Click gathers the
''' ticked rows into arrays and passes them to ReportQuery. ReportQuery stops with a message when
''' either array is empty, and otherwise shows one modal report for each ticked category.
''' </summary>
Public Class Form_LockerCheck
    Dim ReportCategory As Integer = 1
    Dim PackageStatus As Integer = 2

    Private Sub Form_LockerCheck_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        For Each lockerName As String In MyFunctions.LockerNames()
            LockersGrid.Rows.Add(False, lockerName)
        Next
        For Each tier As Integer In MyFunctions.Tiers
            CategoriesGrid.Rows.Add(False, CStr(tier))
        Next
        ' Commits each locker checkbox click at once, so the ticked state is already in the cell
        ' value when CheckButton_Click reads it.
        AddHandler LockersGrid.CurrentCellDirtyStateChanged, AddressOf LockersGrid_CurrentCellDirtyStateChanged
    End Sub

    ''' <summary>The text for key in the language file shipped beside the program.</summary>
    Private Function readXMLdata(ByVal key As String) As String
        ' The file sits in the assembly's folder and is loaded again on every call. If the root
        ' has no element for the key, Element returns Nothing and reading Value throws.
        Dim file As String = IO.Path.GetDirectoryName(GetType(Form_LockerCheck).Assembly.Location) & "\Language.xml"
        Return XDocument.Load(file).Root.Element(key).Value
    End Function

    ''' <summary>
    ''' Opens Form_BondChecker for each ticked category (its tier) with the ticked lockers. "-1" stands
    ''' for nothing ticked; rows left unticked are Nothing in the lists.
    ''' </summary>
    Private Sub ReportQuery(ByVal lockers() As String, ByVal categories() As String)
        If lockers(0) = "-1" OrElse categories(0) = "-1" Then
            ' No report opens if either grid has no tick.
            MessageBox.Show(readXMLdata("LOC_Nothing_Selected"), readXMLdata("LOC_Locker_Check"), MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return
        End If
        Dim lockerList As List(Of String) = lockers.ToList()
        For Each tier As String In categories
            ' The first argument is the tier's 1-based position in MyFunctions.Tiers, not the tier
            ' itself: if Tiers were {5, 10, 20} and "10" is ticked, IndexOf gives 1 and 2 is
            ' passed. Each report is modal and is disposed before the next category's report
            ' opens, and every report gets the same locker list.
            Using checker As New Form_BondChecker(Array.IndexOf(MyFunctions.Tiers, CInt(tier)) + 1, "", lockerList)
                checker.ShowDialog()
            End Using
        Next
    End Sub

    ''' <summary>
    ''' Runs on Shown, after Load has filled the grids. The select-all links must get their
    ''' LOC_SelectAll text here, because their click handlers compare against it.
    ''' </summary>
    Private Sub Change_Language() Handles MyBase.Shown
        'change language dependent on configuration
        Me.Text = readXMLdata("LOC_Locker_Check")
        HeaderLabel.Text = readXMLdata("LOC_Locker_Summary")
        TitleLabel.Text = readXMLdata("LOC_Select_Category")
        Me.LockersGrid.Columns(1).HeaderText = readXMLdata("LOC_LockerID")
        LockerLabel.Text = readXMLdata("LOC_Select_Locker")
        CategoryLabel.Text = readXMLdata("LOC_For")
        Me.CategoriesGrid.Columns(1).HeaderText = readXMLdata("LOC_Category")
        SelectAllLockersLink.Text = readXMLdata("LOC_SelectAll")
        SelectAllCategoriesLink.Text = readXMLdata("LOC_SelectAll")

    End Sub

    Private Sub LockersGrid_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles LockersGrid.CellEndEdit
        'selecting all the row data when checkbox clicked
        Dim current As String
        If e.RowIndex >= 0 Then
            ' Selects the locker name cell of the edited row, then writes its own value back to
            ' it, so the value stays the same.
            current = LockersGrid.CurrentRow.Cells(1).Value
            LockersGrid.CurrentRow.Cells(1).Selected = True 'sys don't show unless manually select
            LockersGrid.CurrentRow.Cells(1).Value = current
        End If

    End Sub

    Private Sub LockersGrid_CurrentCellDirtyStateChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        'when checkboxes are click
        If LockersGrid.IsCurrentCellDirty Then
            LockersGrid.CommitEdit(DataGridViewDataErrorContexts.Commit)
        End If
    End Sub

    Private Sub CheckButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckButton.Click
        'check for locker selections, pass lists of parameters (lockers & categories) into report query function
        Dim i, j As Integer
        Dim Locker_List(), Category_List() As String

        For i = 0 To LockersGrid.Rows.Count - 1 Step 1
            ' The checkbox cell holds a Boolean that converts to -1 or 0 here, and comparing with
            ' True matches only a tick.
            j = LockersGrid.Rows(i).Cells(0).Value
            If j = True Then
                ' One slot a ticked row: ticking rows 0 and 2 gives two.
                ReDim Preserve Locker_List(If(Locker_List Is Nothing, 0, Locker_List.Length))
                ' The name goes into the slot just added, so names keep the grid's top-to-bottom
                ' order.
                Locker_List(Locker_List.Length - 1) = LockersGrid.Rows(i).Cells(1).Value

            End If
        Next

        For i = 0 To CategoriesGrid.Rows.Count - 1 Step 1
            j = CategoriesGrid.Rows(i).Cells(0).Value
            If j = True Then
                ReDim Preserve Category_List(If(Category_List Is Nothing, 0, Category_List.Length))
                ' Category values are tier numbers as text, which ReportQuery turns back into
                ' numbers with CInt.
                Category_List(Category_List.Length - 1) = CategoriesGrid.Rows(i).Cells(1).Value
            End If
        Next

        ' Locker_List stays Nothing only when no row is ticked, so "-1" goes to the report as the
        ' placeholder.
        If Locker_List Is Nothing Then
            Locker_List = {"-1"}
        End If
        If Category_List Is Nothing Then
            Category_List = {"-1"}
        End If

        ' Either array may be the one-element {"-1"}, which ReportQuery treats as nothing ticked.
        Call ReportQuery(Locker_List, Category_List)

    End Sub

    Private Sub SelectAllLockersLink_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles SelectAllLockersLink.LinkClicked
        'When select all (Locker) Clicked
        Dim i As Integer

        ' Any link text other than the LOC_SelectAll text makes the click untick every row and
        ' reset the text.
        If Me.SelectAllLockersLink.Text = readXMLdata("LOC_SelectAll") Then
            Me.SelectAllLockersLink.Text = readXMLdata("LOC_DeselectAll")
            For i = 0 To Me.LockersGrid.Rows.Count - 1 Step 1
                Me.LockersGrid.Rows(i).Cells(0).Value = True
            Next

        Else
            Me.SelectAllLockersLink.Text = readXMLdata("LOC_SelectAll")
            For i = 0 To Me.LockersGrid.Rows.Count - 1 Step 1
                Me.LockersGrid.Rows(i).Cells(0).Value = False
            Next
        End If
    End Sub

    Private Sub SelectAllCategoriesLink_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles SelectAllCategoriesLink.LinkClicked
        'When select all (Category) Clicked
        Dim i As Integer

        ' Same toggle as the locker link, applied to the category checkboxes.
        If Me.SelectAllCategoriesLink.Text = readXMLdata("LOC_SelectAll") Then
            Me.SelectAllCategoriesLink.Text = readXMLdata("LOC_DeselectAll")
            For i = 0 To Me.CategoriesGrid.Rows.Count - 1 Step 1
                Me.CategoriesGrid.Rows(i).Cells(0).Value = True
            Next

        Else
            Me.SelectAllCategoriesLink.Text = readXMLdata("LOC_SelectAll")
            For i = 0 To Me.CategoriesGrid.Rows.Count - 1 Step 1
                Me.CategoriesGrid.Rows(i).Cells(0).Value = False
            Next
        End If
    End Sub
End Class
