Partial Public Class Form_NewDrawDetails

    Dim win_bonds As List(Of Draw)

#Region "Initiator"
    Public Sub New()
        InitializeComponent()
        ' Must follow InitializeComponent, which creates BackButton.
        AddHandler BackButton.Click, AddressOf BackButton_Click
    End Sub
#End Region

    Private Sub BackButton_Click(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

End Class
