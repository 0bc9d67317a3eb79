''' <summary>Asks for a locker's new name; newLockerName holds it once OK closes the dialog.</summary>
Public Class Form_RenameLocker
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' MaxLength caps only what the user types; the old name set below in code is not cut to 50
    ''' characters.
    ''' </summary>
    Friend WithEvents NameBox As New TextBox With {.Location = New Point(12, 12), .Width = 260, .MaxLength = 50}
    Friend WithEvents OkButton As New Button With {.Text = "OK", .Location = New Point(116, 44), .DialogResult = DialogResult.OK}
    Friend WithEvents CancelRenameButton As New Button With {.Text = "Cancel", .Location = New Point(197, 44), .DialogResult = DialogResult.Cancel}

    Public Sub New(ByVal oldName As String)
        Me.Text = "Rename locker"
        Me.ClientSize = New Size(284, 79)
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.StartPosition = FormStartPosition.CenterParent
        ' AcceptButton and CancelButton make Enter press OK and Escape press Cancel, and each
        ' button's DialogResult closes the dialog with that result.
        Me.AcceptButton = OkButton
        Me.CancelButton = CancelRenameButton
        Me.Controls.AddRange(New Control() {NameBox, OkButton, CancelRenameButton})
        NameBox.Text = oldName
    End Sub

    Public ReadOnly Property newLockerName() As String
        Get
            ' Trimmed, so a name of only spaces reads as "" and callers must check for that.
            Return NameBox.Text.Trim()
        End Get
    End Property
End Class
