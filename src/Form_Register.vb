''' <summary>
''' Collects a name, mobile number, e-mail address and a six-part activation key, checks them, and
''' posts them to the configured server on a BackgroundWorker so the form stays responsive. The key
''' boxes act as one field: TextChanged moves focus forward when a box fills, and Backspace in an
''' empty box moves back. KeyPress handlers limit what each contact box accepts.
''' RegisterButton_Click validates, disables itself and starts the worker; DoWork reads the boxes
''' through Invoke and posts them; RunWorkerCompleted shows the reply on the form's thread and
''' re-enables the button.
''' </summary>
Public Class Form_Register

    ''' <summary>
    ''' InitializeComponent must run before the AddHandler lines, because the controls they
    ''' reference only exist once it has run.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        ' Handlers are attached here, but RegisterButton.Click is wired by its Handles clause, so
        ' adding it here too would run the click twice.
        AddHandler Load, AddressOf Form_Register_Load
        AddHandler Key1Box.KeyDown, AddressOf Key1Box_KeyDown
        AddHandler Key1Box.TextChanged, AddressOf Key1Box_TextChanged
        AddHandler Key2Box.KeyDown, AddressOf Key2Box_KeyDown
        AddHandler Key2Box.TextChanged, AddressOf Key2Box_TextChanged
        AddHandler Key3Box.KeyDown, AddressOf Key3Box_KeyDown
        AddHandler Key3Box.TextChanged, AddressOf Key3Box_TextChanged
        AddHandler Key4Box.KeyDown, AddressOf Key4Box_KeyDown
        AddHandler Key4Box.TextChanged, AddressOf Key4Box_TextChanged
        AddHandler Key5Box.KeyDown, AddressOf Key5Box_KeyDown
        AddHandler Key5Box.TextChanged, AddressOf Key5Box_TextChanged
        AddHandler CancelButton.Click, AddressOf CancelButton_Click
        AddHandler NameBox.KeyPress, AddressOf NameBox_KeyPress
        AddHandler MobileBox.KeyPress, AddressOf MobileBox_KeyPress
        AddHandler EmailBox.KeyPress, AddressOf EmailBox_KeyPress
        AddHandler BackgroundWorker.DoWork, AddressOf BackgroundWorker_DoWork
        AddHandler BackgroundWorker.RunWorkerCompleted, AddressOf BackgroundWorker_RunWorkerCompleted
        AddHandler Key6Box.KeyDown, AddressOf Key6Box_KeyDown
    End Sub

#Region "Main"

    ''' <summary>
    ''' True only when all six key boxes hold five characters each. With MaxLength 5, this means
    ''' every box is full. The characters themselves are not checked.
    ''' </summary>
    Public Function isValidRegistrationKey() As Boolean
        ' The first short box ends the check, so if Key3Box holds four characters the result is
        ' False and boxes 4 to 6 are not read.
        If Key1Box.Text.Length = 5 Then
            If Key2Box.Text.Length = 5 Then
                If Key3Box.Text.Length = 5 Then
                    If Key4Box.Text.Length = 5 Then
                        If Key5Box.Text.Length = 5 Then
                            If Key6Box.Text.Length = 5 Then
                                Return True
                            Else
                                Return False
                            End If
                        Else
                            Return False
                        End If
                    Else
                        Return False
                    End If
                Else
                    Return False
                End If
            Else
                Return False
            End If
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Checks run in order and only the first failing one is reported.
    ''' </summary>
    Private Sub RegisterButton_Click(sender As Object, e As EventArgs) Handles RegisterButton.Click
        ' Spaces count toward the four characters, because NameBox accepts them; a three-letter
        ' name such as "Ann" is refused.
        If NameBox.Text.Length < 4 Then
            MessageBox.Show("Please enter your name.", "Registration", MessageBoxButtons.OK, MessageBoxIcon.Warning)

        ElseIf MobileBox.Text.Length < 4 Or (Mid(MobileBox.Text, 1, 1) = "0") = False Then
            ' Also reached when the number does not start with "0". Mid returns "" for an empty
            ' box, so the non-short-circuit Or cannot throw.
            MessageBox.Show("Please enter a valid mobile number.", "Registration", MessageBoxButtons.OK, MessageBoxIcon.Warning)

        ElseIf Not Form_Email_Edit.IsValidEmail(EmailBox.Text) Then
            ' Whitespace never reaches this box from typing, since EmailBox_KeyPress drops it.
            MessageBox.Show("Please enter a valid e-mail address.", "Registration", MessageBoxButtons.OK, MessageBoxIcon.Warning)

        ElseIf Not isValidRegistrationKey() Then
            MessageBox.Show("Please enter a valid activation key.", "Registration", MessageBoxButtons.OK, MessageBoxIcon.Warning)

        Else
            ' PictureBox and StatusLabel act as the busy indicator; RunWorkerCompleted hides the
            ' picture again.
            PictureBox.Visible = True
            StatusLabel.Visible = True
            ' Disabled before RunWorkerAsync, which throws while the worker is busy, so a second
            ' click cannot restart it.
            RegisterButton.Enabled = False
            BackgroundWorker.RunWorkerAsync()

        End If
    End Sub

#End Region

    ''' <summary>Backspace in an empty key box goes back to the end of the box before it.</summary>
    Private Sub BackWhenEmpty(ByVal box As TextBox, ByVal e As KeyEventArgs, ByVal previous As TextBox)
        ' KeyDown fires before the key edits the text, so a zero length means the box was already
        ' empty. With "AB" in a box, two presses clear it and the third moves to the previous box.
        ' The caret is placed at the end so a further Backspace deletes the previous box's last
        ' character.
        If e.KeyCode = Keys.Back AndAlso box.TextLength = 0 Then
            previous.Focus()
            previous.SelectionStart = previous.TextLength
        End If
    End Sub

    Private Sub Form_Register_Load(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Setting ActiveControl in Load puts the caret in NameBox when the form opens.
        ActiveControl = NameBox
    End Sub

    Private Sub Key1Box_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        ' Backspace in the first key box leads back to the e-mail box, which comes before it on
        ' the form.
        BackWhenEmpty(Key1Box, e, EmailBox)
    End Sub

    Private Sub Key2Box_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        BackWhenEmpty(Key2Box, e, Key1Box)
    End Sub

    Private Sub Key3Box_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        BackWhenEmpty(Key3Box, e, Key2Box)
    End Sub

    Private Sub Key4Box_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        BackWhenEmpty(Key4Box, e, Key3Box)
    End Sub

    Private Sub Key5Box_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        BackWhenEmpty(Key5Box, e, Key4Box)
    End Sub

    Private Sub Key6Box_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        BackWhenEmpty(Key6Box, e, Key5Box)
    End Sub

    Private Sub Key1Box_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Reaching MaxLength, five per the key check, moves focus on. Typing "ABCDE" sends the
        ' caret to Key2Box. A paste that fills the box does the same, because TextChanged fires
        ' for pasted text too.
        If Key1Box.TextLength = Key1Box.MaxLength Then Key2Box.Focus()
    End Sub

    Private Sub Key2Box_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If Key2Box.TextLength = Key2Box.MaxLength Then Key3Box.Focus()
    End Sub

    Private Sub Key3Box_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If Key3Box.TextLength = Key3Box.MaxLength Then Key4Box.Focus()
    End Sub

    Private Sub Key4Box_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If Key4Box.TextLength = Key4Box.MaxLength Then Key5Box.Focus()
    End Sub

    Private Sub Key5Box_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If Key5Box.TextLength = Key5Box.MaxLength Then Key6Box.Focus()
    End Sub

    Private Sub CancelButton_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    Private Sub NameBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        ' Control characters are let through, which keeps Backspace working. Char.IsLetter accepts
        ' letters from any script, but an apostrophe or hyphen is dropped.
        e.Handled = Not (Char.IsLetter(e.KeyChar) Or e.KeyChar = " "c Or Char.IsControl(e.KeyChar))
    End Sub

    Private Sub MobileBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        ' Char.IsDigit accepts any Unicode decimal digit, not just 0 to 9.
        e.Handled = Not (Char.IsDigit(e.KeyChar) Or Char.IsControl(e.KeyChar))
    End Sub

    Private Sub EmailBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        ' Setting Handled drops spaces, tabs and other whitespace keys before they reach the box.
        e.Handled = Char.IsWhiteSpace(e.KeyChar)
    End Sub

    ''' <summary>
    ''' This runs on a thread-pool thread, so it must not touch controls directly. Anything it
    ''' throws is not lost: it comes back as e.Error in RunWorkerCompleted.
    ''' </summary>
    Private Sub BackgroundWorker_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs)
        ' The boxes are read on the form's thread. A refusal throws.
        Dim registration As Collections.Specialized.NameValueCollection = Invoke(New Func(Of Object)(Function() New Collections.Specialized.NameValueCollection From {{"name", NameBox.Text}, {"mobile", MobileBox.Text}, {"email", EmailBox.Text}, {"key", String.Join("-", Key1Box.Text, Key2Box.Text, Key3Box.Text, Key4Box.Text, Key5Box.Text, Key6Box.Text)}}))
        ' UploadValues sends the collection as a form-encoded POST. The reply bytes are read as
        ' UTF-8 into e.Result. The Using block disposes the client whether or not the call throws.
        Using client As New Net.WebClient
            e.Result = System.Text.Encoding.UTF8.GetString(client.UploadValues(My.Settings.ServerUrl & "/register.aspx", registration))
        End Using
    End Sub

    Private Sub BackgroundWorker_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs)
        ' Only the server's answer is shown: nothing here registers the program, so the trial stays.
        PictureBox.Visible = False
        ' A network failure with the message "Unable to connect" becomes "Registration failed:
        ' Unable to connect". Without an error, the server's text is shown unchanged.
        StatusLabel.Text = If(e.Error Is Nothing, CStr(e.Result), "Registration failed: " & e.Error.Message)
        MessageBox.Show(StatusLabel.Text, "Registration", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        ' The button comes back after both success and failure, so the user can try again.
        RegisterButton.Enabled = True
    End Sub

End Class
