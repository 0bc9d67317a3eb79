Partial Public Class Form_QuickCheck

    Public Sub New()
        InitializeComponent()
        ' Handlers attach after InitializeComponent, because the controls are Nothing until it
        ' runs.
        AddHandler Me.Load, AddressOf Form_QuickCheck_Load
        AddHandler BtnCheck.Click, AddressOf BtnCheck_Click
        AddHandler RbCustomDraws.CheckedChanged, AddressOf RbCustomDraws_CheckedChanged
        AddHandler LblEnterSerial.LinkClicked, AddressOf LblEnterSerial_LinkClicked
    End Sub

    Private Sub Form_QuickCheck_Load(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub BtnCheck_Click(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub RbCustomDraws_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub LblEnterSerial_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
    End Sub

End Class
