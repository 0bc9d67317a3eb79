Imports System.IO

''' <summary>
''' One downloaded draw, read from drawsFolder\&lt;category&gt;\&lt;number&gt;.txt: the first line is the
''' draw date (yyyy-MM-dd), then one line "prize,value,number" for each winning number.
''' </summary>
Public Class Draw
    Public Class Winner
        Public Prize As String
        Public Value As Long
        Public Number As String
    End Class

    Public Number As Integer
    Public Category As Integer
    Public DrawDate As Date
    Public Winners As New List(Of Winner)

    Public Sub New(category As Integer, number As Integer)
        Me.Category = category
        Me.Number = number
        Dim lines() As String = File.ReadAllLines(MyFunctions.drawsFolder & "\" & CStr(category) & "\" & CStr(number) & ".txt")
        DrawDate = Date.ParseExact(lines(0).Trim(), "yyyy-MM-dd", Globalization.CultureInfo.InvariantCulture)
        For Each line As String In lines.Skip(1)
            Dim parts() As String = line.Split(","c)
            If parts.Length = 3 Then
                Winners.Add(New Winner With {.Prize = parts(0).Trim(), .Value = CLng(parts(1)), .Number = parts(2).Trim()})
            End If
        Next
    End Sub

    ''' <summary>The draw numbers downloaded for a category, lowest first.</summary>
    Public Shared Function List(category As Integer) As List(Of Integer)
        Dim numbers As New List(Of Integer)
        For Each f As String In Directory.GetFiles(MyFunctions.drawsFolder & "\" & CStr(category), "*.txt")
            Dim n As Integer
            If Integer.TryParse(Path.GetFileNameWithoutExtension(f), n) Then numbers.Add(n)
        Next
        numbers.Sort()
        Return numbers
    End Function
End Class
