Partial Public Class Form_DrawsDetails
    Private hidee() As Integer = {0, 1, 3, 4, 5, 6, 7, 8, 9}

    Public Sub New()
        InitializeComponent()
        ' Handlers attach only after InitializeComponent, which creates these controls.
        AddHandler Me.Load, AddressOf Form_DrawsDetails_Load
        AddHandler BackButton.Click, AddressOf BackButton_Click
        AddHandler DrawsGrid.CellMouseDoubleClick, AddressOf DrawsGrid_CellMouseDoubleClick
    End Sub

    Private Sub Form_DrawsDetails_Load(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub BackButton_Click(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub DrawsGrid_CellMouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs)
    End Sub

End Class
