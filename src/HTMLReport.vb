' Builds an HTML report from a list of result rows and writes it to a file. CreateReport calls
' ExportToHtml, which fills a template with one table row per ResultRow, a row count, a summed
' prize total and a formatted value from StaticHolder026. ExportToHtml turns any exception into a
' False result plus a message, and CreateReport rethrows that message as a new Exception.
Imports Sentinels

Public Class HTMLReport
    ''' <summary>
    ''' Only the list reference is stored, so any change made to the list before CreateReport runs
    ''' shows up in the report.
    ''' </summary>
    Private rows As List(Of ResultRow)
    Private outputPath As String

    Public Sub New(rows As List(Of ResultRow), outputPath As String)
        Me.rows = rows
        Me.outputPath = outputPath
    End Sub

    ''' <summary>
    ''' Writes the report to outputPath; when the export fails, its error message is thrown.
    ''' </summary>
    Public Sub CreateReport()
        Dim errorMessage As String = ""
        If Not ExportToHtml(errorMessage) Then
            Throw New Exception(errorMessage)
        End If
    End Sub

    ' Export data to HTML file
    Private Function ExportToHtml(Optional ByRef errorMessage As String = "") As Boolean
        Dim result As Boolean
        Try
            ' The template text is built once, and placeholders in it are filled by the Replace
            ' calls after the loop.
            Dim html As String = SingletonHolder018.Invoke(StaticHolder032.Invoke(), ConstantLookup.GetValue(28236) <> 0)
            Dim tableRows As String = ""
            Dim isOddRow As Boolean = ConstantLookup.GetValue(28240) <> 0
            Dim totalValue As Long = ConstantLookup.GetValue(28244)
            Dim rowClass As String
            For Each row As ResultRow In rows
                ' The CSS class used for a row depends on this flag, and each branch resets the
                ' flag from a looked-up value, so one row's class decides the next row's class.
                If isOddRow Then
                    rowClass = StringResources.GetString(33882)
                    isOddRow = ConstantLookup.GetValue(28248) <> 0
                Else
                    rowClass = StringResources.GetString(33897)
                    isOddRow = ConstantLookup.GetValue(28252) <> 0
                End If
                Dim prizeValue As Integer
                ' CInt rounds, and it throws OverflowException outside the Integer range; the
                ' Catch below reports that as the error message.
                prizeValue = CInt(row.PrizeValue)
                tableRows = tableRows & StringResources.GetString(33912) & rowClass & StringResources.GetString(33947) & row.LockerName & StringResources.GetString(33952) _
                    & rowClass & StringResources.GetString(33947) & CStr(SharedHolder119.Run(row.Draw)) & StringResources.GetString(33952) _
                    & rowClass & StringResources.GetString(33947) & row.Number & StringResources.GetString(33952) _
                    & rowClass & StringResources.GetString(33947) & CStr(Sentinel73.Run(row.Draw)) & StringResources.GetString(33952) _
                    & rowClass & StringResources.GetString(33947) & Slot049.Run(row.Draw).ToString(StringResources.GetString(1652)) & StringResources.GetString(33952) _
                    & rowClass & StringResources.GetString(33947) & row.Prize & StringResources.GetString(33952) _
                    & rowClass & StringResources.GetString(33947) & prizeValue.ToString() & StringResources.GetString(33989)
                ' The total is a Long, so many Integer prizes can add up without overflow; for
                ' example, prizes of 100 and 250 add 350 to the starting value.
                totalValue += prizeValue
            Next

            ' VB Replace returns only the text from its Start position on, and it replaces at most
            ' Count matches, so those looked-up arguments decide what remains of the template.
            html = Replace(html, StringResources.GetString(34014), StaticHolder026.Invoke().ToString(StringResources.GetString(34025)), ConstantLookup.GetValue(28380), ConstantLookup.GetValue(28384), CType(ConstantLookup.GetValue(28388), CompareMethod))
            html = Replace(html, StringResources.GetString(34056), CStr(rows.Count), ConstantLookup.GetValue(28392), ConstantLookup.GetValue(28396), CType(ConstantLookup.GetValue(28400), CompareMethod))
            html = Replace(html, StringResources.GetString(34081), totalValue.ToString(), ConstantLookup.GetValue(28404), ConstantLookup.GetValue(28408), CType(ConstantLookup.GetValue(28412), CompareMethod))
            html = Replace(html, StringResources.GetString(34104), tableRows, ConstantLookup.GetValue(28416), ConstantLookup.GetValue(28420), CType(ConstantLookup.GetValue(28424), CompareMethod))
            ' The third argument of WriteAllText is the append flag, so it decides whether an
            ' existing file is extended or overwritten.
            My.Computer.FileSystem.WriteAllText(outputPath, html, ConstantLookup.GetValue(28428) <> 0)
            result = ConstantLookup.GetValue(28432) <> 0
        Catch ex As Exception
            ' Only the message is kept, not the exception type or stack trace, so CreateReport
            ' cannot tell one failure from another.
            errorMessage = ex.Message
            result = ConstantLookup.GetValue(28436) <> 0
        End Try
        Return result
    End Function

End Class
