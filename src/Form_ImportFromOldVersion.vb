Imports System.Windows.Forms
Imports Ionic.Zip
Partial Public Class Form_ImportFromOldVersion

    Public Sub New()
        InitializeComponent()
        ' Handlers are attached only after InitializeComponent, because the controls and worker
        ' are Nothing until it creates them.
        AddHandler Me.Load, AddressOf Form_ImportFromOldVersion_Load
        AddHandler BTN_Login.Click, AddressOf BTN_Login_Click
        AddHandler LinkLabel1.LinkClicked, AddressOf LinkLabel1_LinkClicked
        AddHandler TB_Passoword.KeyPress, AddressOf TB_Passoword_KeyPress
        AddHandler TB_Mobile.KeyPress, AddressOf TB_Mobile_KeyPress
        AddHandler BW_Login.RunWorkerCompleted, AddressOf BW_Login_RunWorkerCompleted
        AddHandler BW_Login.DoWork, AddressOf BW_Login_DoWork
    End Sub

    Private Sub Form_ImportFromOldVersion_Load(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub BTN_Login_Click(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
    End Sub

    Private Sub TB_Passoword_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
    End Sub

    Private Sub TB_Mobile_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
    End Sub

    Private Sub BW_Login_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs)
    End Sub

    Private Sub BW_Login_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs)
    End Sub

End Class
