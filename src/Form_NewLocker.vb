Public Class Form_NewLocker

    Public Sub New()
        InitializeComponent()
        AddHandler Me.Load, AddressOf Form_NewLocker_Load
        AddHandler BTN_Cancel.Click, AddressOf BTN_Cancel_Click
    End Sub

    Private Sub BTN_Create_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_Create.Click
        Dim checkname As String = "PRICED ()"
        Dim validvalue As Boolean = True
        ' An entry under 4 characters gets the same message as a taken name.
        If TB_LockerName.Text.Length < 4 Then
            validvalue = False
        Else
            For Each aaa As String In TB_LockerName.Text
                If String.Compare(checkname, aaa) = 0 Then
                    validvalue = False
                End If
            Next
        End If

        If validvalue = False Then
            MessageBox.Show("A locker by this name already exists. Please choose a different name for your locker", "Invalid Locker Name", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Else
            Dim newcreation As Boolean = False
            For Each ctl As Control In Me.Controls
                If TypeOf ctl Is Button Then
                    If UCase(Mid(ctl.Name, 1, 4)) = "BTN_" Then
                        ' CStr turns a Nothing Tag into "", so Create and Cancel, whose Tag is
                        ' never set, never count; the tier buttons start with Tag "" and count
                        ' only once it is filled.
                        If CStr(ctl.Tag) <> "" Then
                            newcreation = True
                        End If
                    End If
                End If
            Next

            If newcreation Then
                ' Hide leaves the form undisposed, so its entries can still be read.
                Me.Hide()
            ElseIf MessageBox.Show("No unit of work has been selected. Do you want to continue without selecting one?", "No Unit Selected", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                Me.Hide()
            End If

        End If
    End Sub

End Class
