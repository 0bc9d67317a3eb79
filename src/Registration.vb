''' <summary>
''' The trial: the first start is recorded, and the program runs for TrialLength days from it.
''' </summary>
Public Class Registration
    Public Const TrialLength As Integer = 30
    ''' <summary>The days left of the trial, as the last CheckTrial found them.</summary>
    Public Shared trialDays As Integer

    ''' <summary>
    ''' Records the first start if none is recorded; "trialPeriod" while days are left, else
    ''' "trialExpired", as for a first start that is no yyyy-MM-dd date or lies after today.
    ''' </summary>
    Public Shared Function CheckTrial() As String
        If My.Settings.FirstStart = "" Then
            My.Settings.FirstStart = Date.Today.ToString("yyyy-MM-dd")
            My.Settings.Save()
        End If
        Dim firstStart As Date
        If Not Date.TryParseExact(My.Settings.FirstStart, "yyyy-MM-dd", Globalization.CultureInfo.InvariantCulture, Globalization.DateTimeStyles.None, firstStart) OrElse firstStart > Date.Today Then
            trialDays = 0
            Return "trialExpired"
        End If
        trialDays = TrialLength - (Date.Today - firstStart).Days
        Return If(trialDays > 0, "trialPeriod", "trialExpired")
    End Function
End Class
