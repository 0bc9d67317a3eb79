' Shows the named locker's bonds in a grid when the form loads, pricing each bond by the tier of
' its category, then shows the bond count and the summed cost; the back button closes the form.
Partial Public Class Form_LockerDetails

    Private lockerName As String
    Private lockerId As Integer

    Public Sub New(Optional lockerName As String = "")
        InitializeComponent()
        Me.lockerName = lockerName
        AddHandler BackButton.Click, AddressOf BackButton_Click
    End Sub

    Private Sub BackButton_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    ''' <summary>Shows the locker's bonds, each with its cost (its category's tier) and type (its category), and their totals.</summary>
    Private Sub Form_LockerDetails_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LockerNameLabel.Text = lockerName
        Dim totalCost As Long = 0
        For Each bond As String() In MyFunctions.ReadBonds(lockerName)
            ' bond(1) holds the category and must read as a number, since CInt throws on text that
            ' is not numeric.
            Dim cost As Integer = MyFunctions.TierOf(CInt(bond(1)))
            BondsGrid.Rows.Add(bond(0), CStr(cost), bond(1))
            totalCost += cost
        Next
        TotalBondsLabel.Text = CStr(BondsGrid.Rows.Count)
        TotalCostLabel.Text = CStr(totalCost)
    End Sub

End Class
