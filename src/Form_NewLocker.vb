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
            For Each lockerName As String In MyFunctions.LockerNames().Concat({checkname})
                If String.Compare(TB_LockerName.Text, lockerName) = 0 Then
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

    Private Sub Form_NewLocker_Load(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.Text = "Create new locker"
        Me.ActiveControl = TB_LockerName
        ' Mono draws TextAboveImage text outside a button that has no Image, so the tiers overlay it on their art.
        For Each tier As Button In TierButtons()
            tier.TextImageRelation = TextImageRelation.Overlay
        Next
    End Sub

    ''' <summary>Disposing closes the dialog for good, which tells CreateLocker that nothing is to be created.</summary>
    Private Sub BTN_Cancel_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.Dispose()
    End Sub

    ''' <summary>The tier buttons, categories 1 to 8 in order.</summary>
    Private Function TierButtons() As Button()
        Return {BTN_100, BTN_200, BTN_750, BTN_1500, BTN_7500, BTN_15000, BTN_25000, BTN_40000}
    End Function

    ''' <summary>The clicked tier is chosen: its Tag holds its category, the other tiers' Tags are cleared.</summary>
    Private Sub Tier_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BTN_100.Click, BTN_200.Click, BTN_750.Click, BTN_1500.Click, BTN_7500.Click, BTN_15000.Click, BTN_25000.Click, BTN_40000.Click
        For Each tier As Button In TierButtons()
            tier.Tag = If(tier Is sender, CStr(Array.IndexOf(MyFunctions.Tiers, CInt(tier.Text)) + 1), "")
            tier.BackColor = If(tier Is sender, Color.LightSkyBlue, SystemColors.Control)
        Next
    End Sub

    ''' <summary>The chosen tier's category, or 0 when none was chosen.</summary>
    Friend Function Category() As Integer
        For Each ctl As Control In Me.Controls
            If TypeOf ctl Is Button AndAlso CStr(ctl.Tag) <> "" Then Return CInt(ctl.Tag)
        Next
        Return 0
    End Function

    ''' <summary>Writes the locker named in this dialog, holding the numbers in the chosen tier; nothing when there are none.</summary>
    Friend Function WriteLocker(ByVal numbers As List(Of String)) As Boolean
        If numbers.Count = 0 Then Return False
        IO.File.WriteAllLines(MyFunctions.lockersFolder & "\" & TB_LockerName.Text & ".zlk", numbers.Select(Function(n) n & "," & CStr(Category())))
        Return True
    End Function

    ''' <summary>
    ''' Create new locker: this dialog for the name and tier, then Form_AddNumbers for the bonds,
    ''' which become the new locker; the lockers then refresh.
    ''' </summary>
    Public Shared Sub CreateLocker()
        Using dialog As New Form_NewLocker
            My.Forms.Form_Main.ShowModal(dialog)
            If dialog.IsDisposed Then Return
            Using numbers As New Form_AddNumbers
                My.Forms.Form_Main.ShowModal(numbers)
                If dialog.WriteLocker(numbers.BondNumbers()) Then My.Forms.Form_Main.RefreshLockers(New EventArgs)
            End Using
        End Using
    End Sub

End Class
