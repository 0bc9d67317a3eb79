Partial Public Class Form_LockerDetails

    Private lockerName As String
    Private lockerId As Integer

    Public Sub New()
        InitializeComponent()
        ' Must follow InitializeComponent, which creates BackButton; the form has no control box.
        AddHandler BackButton.Click, AddressOf BackButton_Click
    End Sub

    Private Sub BackButton_Click(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

End Class
