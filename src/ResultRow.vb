''' <summary>
''' Field-only record tying a Draw to a number, a LockerName and a prize, kept both as text and as a
''' Long.
''' </summary>
Public Class ResultRow

    Public LockerName As String
    Public Number As String
    Public Draw As Draw
    Public Prize As String
    Public PrizeValue As Long

End Class
