Partial Public Class Form_NewDrawDetails

    ''' <summary>
    ''' Holds the draws passed to the constructor until Load reads them.
    ''' </summary>
    Dim shownDraws As List(Of Draw)

#Region "Initiator"
    Public Sub New(Optional draws As List(Of Draw) = Nothing)
        InitializeComponent()
        shownDraws = draws
        ' Must follow InitializeComponent, which creates BackButton.
        AddHandler BackButton.Click, AddressOf BackButton_Click
    End Sub
#End Region

    Private Sub BackButton_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    ''' <summary>Shows the draws' winning numbers, each with its prize and the locker, if any, that holds it.</summary>
    Private Sub Form_NewDrawDetails_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Each pass overwrites the three labels, so they end up showing the last draw, while the
        ' grid keeps adding rows for every draw.
        For Each d As Draw In shownDraws
            SecondLabel.Text = "Draw No.: " & CStr(d.Number)
            ThirdLabel.Text = "Dated " & d.DrawDate.ToString("yyyy-MM-dd")
            ' When no winner has the "First" prize, FirstOrDefault gives Nothing and the label
            ' shows only its prefix.
            FirstLabel.Text = "First prize: Rs " & d.Winners.Where(Function(w) w.Prize = "First").Select(Function(w) CStr(w.Value)).FirstOrDefault()
            For Each winner As Draw.Winner In d.Winners
                DetailsGrid.Rows.Add(winner.Number, winner.Prize, CStr(winner.Value), MyFunctions.LockerHolding(winner.Number, d.Category))
            Next
        Next
        ' Counts grid rows, which hold the winners of all draws together.
        TotalBondsLabel.Text = "# of Bonds: " & CStr(DetailsGrid.Rows.Count)
    End Sub

End Class
