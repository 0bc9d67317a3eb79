''' <summary>
''' Read-only holder for one matched-number record, with a locker name, number, category, prize text
''' and value, and draw; each getter returns its private field unchanged.
''' </summary>
Public Class MatchedNumber
    Private locker As String
    Private number As String
    Private category As Integer
    Private prize As String
    Private prizeValue As Integer
    Private draw As Object

    Public Function getLockerName() As String
        Return locker
    End Function

    Public Function getMatchedNumber() As String
        Return number
    End Function

    Public Function getCategory() As Integer
        Return category
    End Function

    Public Function getPrize() As String
        Return prize
    End Function

    Public Function getPrizeValue() As Integer
        Return prizeValue
    End Function

    ''' <summary>
    ''' The draw is typed Object, so callers must cast it to use any specific members.
    ''' </summary>
    Public Function getDraw() As Object
        Return draw
    End Function
End Class
