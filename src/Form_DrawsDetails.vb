Partial Public Class Form_DrawsDetails
    Private hidee() As Integer = {0, 1, 3, 4, 5, 6, 7, 8, 9}

    Public Sub New()
        InitializeComponent()
        ' Handlers attach only after InitializeComponent, which creates these controls.
        AddHandler Me.Load, AddressOf Form_DrawsDetails_Load
        AddHandler BackButton.Click, AddressOf BackButton_Click
        AddHandler DrawsGrid.CellMouseDoubleClick, AddressOf DrawsGrid_CellMouseDoubleClick
    End Sub

    ''' <summary>Lists the downloaded draws of every category; each row's Tag holds its Draw.</summary>
    Private Sub Form_DrawsDetails_Load(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Categories run from 1 to 8 inclusive, so the grid lists them in that order, one category
        ' after another.
        For category As Integer = 1 To 8
            For Each number As Integer In Draw.List(category)
                Dim d As New Draw(category, number)
                ' Rows.Add returns the new row's index, which is used to reach that row and store
                ' its Draw in Tag for the double-click handler.
                DrawsGrid.Rows(DrawsGrid.Rows.Add(CStr(number), "Rs " & CStr(MyFunctions.TierOf(category)) & ", " & d.DrawDate.ToString("yyyy-MM-dd"))).Tag = d
            Next
        Next
        ' Set only after every category is added, so the label shows the grid's full row count.
        TotalDrawsLabel.Text = CStr(DrawsGrid.Rows.Count)
    End Sub

    Private Sub BackButton_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    Private Sub DrawsGrid_CellMouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs)
        ' Double-clicking the column header gives a RowIndex of -1, which has no Draw.
        If e.RowIndex < 0 Then Return
        ' The one Draw is wrapped in a list for the details form, and Using disposes the dialog
        ' after it closes.
        Using details As New Form_NewDrawDetails(New List(Of Draw) From {CType(DrawsGrid.Rows(e.RowIndex).Tag, Draw)})
            details.ShowDialog(Me)
        End Using
    End Sub

End Class
