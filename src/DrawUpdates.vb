Imports System.IO

''' <summary>
''' The parts that Form_Main.ProcessDrawUpdates works through: the names it reads and writes the
''' last-draw marker under, the data folder (Dirf), the server's draw page (Ps) and the outcome of a
''' background update (backgroundDrawUpdater).
''' </summary>
Public Module DrawUpdates
    Public ReadOnly DIR_language As String = MyFunctions.rootFolder
    Public Const DIR_history As String = "History"
    Public Const FILE_lastdraw As String = "lastdraw.txt"
    Public Const PS_gameTile As String = "scratchoffs"

    Public Sub trace_method()
        Trace.WriteLine(New StackFrame(1).GetMethod().Name)
    End Sub

    ''' <summary>The whole number in text, or 0 when the text holds none.</summary>
    Public Function convertToNumber(text As String) As Integer
        Dim number As Integer = 0
        Integer.TryParse(Trim(text), number)
        Return number
    End Function
End Module

''' <summary>A folder holding small text values, one file each, in subfolders.</summary>
Public Class Dirf
    Private folder As String

    Public Shared Function dirf(folder As String) As Dirf
        Return New Dirf With {.folder = folder}
    End Function

    ''' <summary>The value stored under subfolder\name, or "" when none is stored.</summary>
    Public Function [get](subfolder As String, name As String) As String
        Dim file As String = folder & "\" & subfolder & "\" & name
        Return If(IO.File.Exists(file), IO.File.ReadAllText(file), "")
    End Function

    Public Sub [set](subfolder As String, name As String, value As String)
        Directory.CreateDirectory(folder & "\" & subfolder)
        IO.File.WriteAllText(folder & "\" & subfolder & "\" & name, value)
    End Sub
End Class

''' <summary>One game's page on the program's server.</summary>
Public Class Ps
    Private game As String

    Public Shared Function ps(game As String) As Ps
        Return New Ps With {.game = game}
    End Function

    ''' <summary>The server's last draw number, or "" when it can't be had.</summary>
    Public Function getLastDraw() As String
        Dim answer As String = MyFunctions.cGetHTML(My.Settings.ServerUrl & "/" & game & ".aspx?lastdraw=1")
        Return If(answer Is Nothing, "", answer.Trim())
    End Function

    ''' <summary>
    ''' Downloads the draws the folders lack, as Form_DownloadDraws does; Nothing when that fails.
    ''' </summary>
    Public Function updateDrawsDatabases() As backgroundDrawUpdater
        Dim known As New List(Of String)(Directory.GetFiles(MyFunctions.drawsFolder, "*.txt", SearchOption.AllDirectories))
        Dim args As New ComponentModel.DoWorkEventArgs(Nothing)
        Using downloader As New Form_DownloadDraws
            downloader.DrawWorker_DoWork(Me, args)
        End Using
        If Not args.Result.Equals(1) Then Return Nothing
        Dim updater As New backgroundDrawUpdater
        For Each file As String In Directory.GetFiles(MyFunctions.drawsFolder, "*.txt", SearchOption.AllDirectories)
            If Not known.Contains(file) Then
                updater.newDraws.Add(New Draw(CInt(Path.GetFileName(Path.GetDirectoryName(file))), CInt(Path.GetFileNameWithoutExtension(file))))
            End If
        Next
        Return updater
    End Function
End Class

Public Class backgroundDrawUpdater
    Public newDraws As New List(Of Draw)
End Class
