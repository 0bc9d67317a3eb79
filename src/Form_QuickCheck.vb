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
        CbCategory.SelectedIndex = 0
    End Sub

    ''' <summary>Checks the numbers in the box against the draws of the chosen category (its index + 1).</summary>
    Private Sub BtnCheck_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        If TbUserBondNumbers.Text.Trim() = "" Then
            MessageBox.Show("Please enter the bond numbers to check.", "Quick check", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return
        End If
        Using checker As New Form_BondChecker(CbCategory.SelectedIndex + 1, TbUserBondNumbers.Text)
            checker.ShowDialog()
        End Using
    End Sub

    ''' <summary>Custom draws are not offered (the designer keeps the button disabled): the check runs in all draws.</summary>
    Private Sub RbCustomDraws_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        RbCheckInAllDraws.Checked = True
    End Sub

    ''' <summary>Adds the numbers entered in Form_AddNumbers to the box.</summary>
    Private Sub LblEnterSerial_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
        Using numbers As New Form_AddNumbers
            My.Forms.Form_Main.ShowModal(numbers)
            For Each number As String In numbers.BondNumbers()
                TbUserBondNumbers.AppendText(number & vbNewLine)
            Next
        End Using
    End Sub

End Class
