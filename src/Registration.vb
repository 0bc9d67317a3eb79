''' <summary>
''' The trial: the first start is recorded, and the program runs for TrialLength days from it.
''' </summary>
Public Class Registration
    Public Const TrialLength As Integer = 30
    ''' <summary>The days left of the trial, as the last CheckTrial found them.</summary>
    Public Shared trialDays As Integer

    ''' <summary>Records the first start if none is recorded; "trialPeriod" while days are left, else "trialExpired".</summary>
    Public Shared Function CheckTrial() As String
        If My.Settings.FirstStart = "" Then
            My.Settings.FirstStart = Date.Today.ToString("yyyy-MM-dd")
            My.Settings.Save()
        End If
        Dim firstStart As Date = Date.ParseExact(My.Settings.FirstStart, "yyyy-MM-dd", Globalization.CultureInfo.InvariantCulture)
        trialDays = TrialLength - (Date.Today - firstStart).Days
        Return If(trialDays > 0, "trialPeriod", "trialExpired")
    End Function
End Class
