Imports System.IO
Imports System.Net

''' <summary>
''' The program's data folders (all under one root in the user's application data) and the helpers
''' that fetch from the program's server.
''' </summary>
Public Module MyFunctions
    Public ReadOnly rootFolder As String = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\Ixtazo"
    Public ReadOnly lockersFolder As String = rootFolder & "\Lockers"
    Public ReadOnly drawsFolder As String = rootFolder & "\Draws"
    Public ReadOnly scheduleFolder As String = rootFolder & "\Appointments"
    ''' <summary>The tiers (in rupees) of categories 1 to 8, in order.</summary>
    Public ReadOnly Tiers() As Integer = {100, 200, 750, 1500, 7500, 15000, 25000, 40000}

    ''' <summary>Creates the data folders that are missing, with one draw folder per category 1 to 8.</summary>
    Public Sub CreateFolders()
        Directory.CreateDirectory(lockersFolder)
        Directory.CreateDirectory(scheduleFolder)
        For category As Integer = 1 To 8
            Directory.CreateDirectory(drawsFolder & "\" & CStr(category))
        Next
    End Sub

    ''' <summary>The tier of a category 1 to 8; 0 for a bond kept without one.</summary>
    Public Function TierOf(category As Integer) As Integer
        Return If(category >= 1 AndAlso category <= Tiers.Length, Tiers(category - 1), 0)
    End Function

    ''' <summary>The names of the lockers, in order.</summary>
    Public Function LockerNames() As List(Of String)
        Return Directory.GetFiles(lockersFolder, "*.zlk").Select(Function(f) Path.GetFileNameWithoutExtension(f)).OrderBy(Function(n) n).ToList()
    End Function

    ''' <summary>A locker's bonds, each {number, category}; a line without a category is passed over.</summary>
    Public Function ReadBonds(lockerName As String) As List(Of String())
        Return File.ReadAllLines(lockersFolder & "\" & lockerName & ".zlk").Select(Function(l) l.Trim().Split(","c)).Where(Function(bond) bond.Length > 1 AndAlso bond(1) <> "").ToList()
    End Function

    ''' <summary>The name of the locker that holds the bond number in the category, or "" when none does.</summary>
    Public Function LockerHolding(number As String, category As Integer) As String
        For Each lockerName As String In LockerNames()
            If ReadBonds(lockerName).Any(Function(bond) bond(0) = number AndAlso bond(1) = CStr(category)) Then Return lockerName
        Next
        Return ""
    End Function

    ''' <summary>The page at url as text, or Nothing when it can't be had.</summary>
    Public Function cGetHTML(url As String) As String
        Try
            Return DownloadDraw(url)
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    ''' <summary>The value of one parameter in a link's query ("" when it has none).</summary>
    Public Function ParseValue(link As String, name As String) As String
        Dim query As String = Mid(link, InStr(link, "?") + 1)
        For Each pair As String In query.Split("&"c)
            Dim parts() As String = pair.Split("="c)
            If parts.Length = 2 AndAlso parts(0) = name Then Return WebUtility.UrlDecode(parts(1))
        Next
        Return ""
    End Function

    ''' <summary>The draw file at url; throws when it can't be downloaded.</summary>
    Public Function DownloadDraw(url As String) As String
        Using client As New WebClient
            client.Encoding = Text.Encoding.UTF8
            Return client.DownloadString(url)
        End Using
    End Function
End Module
