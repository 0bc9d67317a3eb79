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
        ' Focus starts in the mobile box so the user can type the number straight away after the
        ' form opens.
        ActiveControl = TB_Mobile
    End Sub

    Private Sub BTN_Login_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        If TB_Mobile.Text = "" Or TB_Passoword.Text = "" Then
            MessageBox.Show("Please enter your mobile number and password.", "Import bonds", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        ElseIf TB_Mobile.TextLength < TB_Mobile.MaxLength Then
            MessageBox.Show("Please enter your whole mobile number, " & CStr(TB_Mobile.MaxLength) & " digits.", "Import bonds", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Else
            ' Disabled while the worker runs, which can't be started twice.
            BTN_Login.Enabled = False
            ' The collection arrives in BW_Login_DoWork as e.Argument, which posts it as the form
            ' fields mobile and password.
            BW_Login.RunWorkerAsync(New Collections.Specialized.NameValueCollection From {{"mobile", TB_Mobile.Text}, {"password", TB_Passoword.Text}})
        End If
    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
        ' Using disposes the register form once ShowDialog returns, because a form shown modally
        ' is not disposed when it closes.
        Using register As New Form_Register
            register.ShowDialog(Me)
        End Using
    End Sub

    Private Sub TB_Passoword_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        ' Enter submits through PerformClick, so it passes the same checks as the button; setting
        ' Handled stops the keystroke from reaching the box.
        If e.KeyChar = vbCr Then
            e.Handled = True
            BTN_Login.PerformClick()
        End If
    End Sub

    Private Sub TB_Mobile_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        ' Only digits and control keys such as Backspace reach the box; every other key is
        ' dropped.
        e.Handled = Not (Char.IsDigit(e.KeyChar) Or Char.IsControl(e.KeyChar))
    End Sub

    Private Sub BW_Login_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs)
        BTN_Login.Enabled = True
        ' An exception thrown in BW_Login_DoWork arrives here in e.Error, back on the UI thread.
        If e.Error IsNot Nothing Then
            MessageBox.Show("Login failed: " & e.Error.Message, "Import bonds", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        End If
        ' The account's bonds, one "number,category" a line, become a locker named after the mobile number.
        Dim bonds() As String = CStr(e.Result).Split({vbCrLf, vbLf}, StringSplitOptions.RemoveEmptyEntries)
        ' WriteAllLines replaces any existing locker with the same name.
        IO.File.WriteAllLines(MyFunctions.lockersFolder & "\" & TB_Mobile.Text & ".zlk", bonds)
        MessageBox.Show(CStr(bonds.Length) & " bonds imported into the locker " & TB_Mobile.Text & ".", "Import bonds", MessageBoxButtons.OK, MessageBoxIcon.Information)
        My.Forms.Form_Main.RefreshLockers(New EventArgs)
    End Sub

    Private Sub BW_Login_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs)
        ' The password goes in the posted form, not in the address. A refusal throws.
        Using client As New Net.WebClient
            ' UploadValues sends the fields as a POST, and the reply's bytes are decoded as UTF-8
            ' text.
            e.Result = System.Text.Encoding.UTF8.GetString(client.UploadValues(My.Settings.ServerUrl & "/login.aspx", e.Argument))
        End Using
    End Sub

End Class
