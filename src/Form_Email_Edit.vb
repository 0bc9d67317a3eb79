Imports System.Text.RegularExpressions

Public Module Form_Email_Edit
    ''' <summary>True for an address of the form name@domain.tld.</summary>
    Public Function IsValidEmail(ByVal email As String) As Boolean
        Return Regex.IsMatch(email, "^[^@\s]+@[^@\s]+\.[^@\s]+$")
    End Function
End Module
