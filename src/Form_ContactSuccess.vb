' Shows a confirmation form whose OK button, wired in the constructor, simply closes it.
Partial Public Class Form_ContactSuccess

    Private stateFlag As Boolean

    Public Sub New()
        InitializeComponent()
        AddHandler OkButton.Click, AddressOf OkButton_Click
    End Sub

    Private Sub OkButton_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

End Class
