' A dialog that gathers bond-number entries as text into userEnteredbondArray. Entries come from
' three sources: a From-To range typed into two digit-only boxes, pasted lines each tagged with
' that range, or a comma-separated file whose pieces each get the range appended. OK and Cancel
' hide the form rather than close it, so the caller can read the list afterward. BondNumbers then
' expands the stored strings into individual zero-padded numbers. Nothing here clears the list, so
' entries pile up across OK presses.
Imports System.IO

Public Class Form_AddNumbers
    Public Property IsCommingFromOffline As Boolean = False
    ''' <summary>
    ''' Holds strings shaped like "from-to ," or "num (from-to) ,", which BondNumbers parses back.
    ''' </summary>
    Public Property userEnteredbondArray As ArrayList = New ArrayList

    Public Sub New()
        InitializeComponent()
        ' Load is wired here because Form_AddNumbers_Load has no Handles clause.
        AddHandler Me.Load, AddressOf Form_AddNumbers_Load
    End Sub


#Region "Events"
    Private Sub cancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Hiding keeps the instance and its entries alive.
        Me.Hide()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        OKify()
    End Sub


    Private Sub BtnLoadFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnLoadFile.Click
        OFD1 = New OpenFileDialog()
        If TbFilePath.Text <> "" Then OFD1.FileName = TbFilePath.Text
        OFD1.ShowDialog()
        ' FileName was preset from the text box, so it is empty only when nothing was preset or
        ' chosen.
        If OFD1.FileName = "" Then Exit Sub
        TbFilePath.Text = OFD1.FileName
    End Sub

    Private Sub Numbers_OnlyEvent(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TbFrom.KeyPress, TbTo.KeyPress
        Numbers_OnlyKeyPress(e)
    End Sub

#End Region

#Region "user Functions"

    Private Sub OKify()
        'handle file or pasted list

        Dim filePath As String = TbFilePath.Text
        Dim fromTo As String

        If (filePath = "") Then
            If (TbPaste.TextLength = 0) Then
                ' An empty box becomes "_____"; From 100 with To blank gives "100-_____ ,", and
                ' BondNumbers then reads it as just 100.
                fromTo = IIf(TbFrom.TextLength = 0, "_____", TbFrom.Text) & "-" & IIf(TbTo.TextLength = 0, "_____", TbTo.Text)
                userEnteredbondArray.Add(fromTo & " ,")
            Else
                Dim allLines() = TbPaste.Lines

                For Each num As String In allLines
                    If (num <> "") Then
                        fromTo = IIf(TbFrom.TextLength = 0, "_____", TbFrom.Text) & "-" & IIf(TbTo.TextLength = 0, "_____", TbTo.Text)
                        userEnteredbondArray.Add(num + " (" & fromTo & ") ,")
                    End If
                Next
            End If
        Else
            fromTo = IIf(TbFrom.TextLength = 0, "",
                                               " (" + TbFrom.Text + "-" + TbTo.Text + ")")
            ' A missing file exits before Me.Hide, so the dialog stays open.
            If Not File.Exists(filePath) Then Exit Sub

            Using sr As StreamReader = New StreamReader(filePath, System.Text.Encoding.Default)
                ' Only commas split the text, so line breaks stay inside pieces; BondNumbers later
                ' splits those on whitespace.
                Dim bondNums() As String = sr.ReadToEnd().Split(",")

                For Each num As String In bondNums
                    If (num <> "") Then
                        fromTo = IIf(TbFrom.TextLength = 0, "",
                                                           " ,")
                        userEnteredbondArray.Add(num & " (" + TbFrom.Text + "-" + TbTo.Text + ")" & ",")
                    End If
                Next
            End Using
        End If

        Me.Hide()



    End Sub
#End Region

    Private Sub Form_AddNumbers_Load(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.Text = "Add numbers"
        Me.ActiveControl = TbFrom
    End Sub

    ''' <summary>Lets only digits and control keys (such as Backspace) through.</summary>
    Private Sub Numbers_OnlyKeyPress(ByVal e As System.Windows.Forms.KeyPressEventArgs)
        e.Handled = Not (Char.IsDigit(e.KeyChar) OrElse Char.IsControl(e.KeyChar))
    End Sub

    ''' <summary>
    ''' The bond numbers the entries stand for: the numbers an entry starts with, if any (spaces or
    ''' line breaks part them), and every number of its From-To range (one number when only one end
    ''' is given), each once.
    ''' </summary>
    Friend Function BondNumbers() As List(Of String)
        Dim numbers As New List(Of String)
        For Each entry As String In userEnteredbondArray
            ' Removes the trailing comma every entry is stored with.
            Dim range As String = entry.Trim().TrimEnd(","c).Trim()
            If range.Contains("(") Then
                ' Text before "(" may hold several numbers, e.g. pasted or file pieces still
                ' containing line breaks.
                numbers.AddRange(range.Substring(0, range.IndexOf("(")).Split(New Char() {" "c, ChrW(9), ChrW(10), ChrW(13)}, StringSplitOptions.RemoveEmptyEntries))
                range = range.Substring(range.IndexOf("(") + 1).TrimEnd(")"c)
            End If
            Dim ends() As String = range.Split("-"c)
            Dim first, last As Long
            ' "_____" or any non-number end fails TryParse, and the other end then stands alone.
            Dim hasFirst As Boolean = Long.TryParse(ends(0), first)
            Dim hasLast As Boolean = ends.Length > 1 AndAlso Long.TryParse(ends(1), last)
            If hasFirst And Not hasLast Then last = first
            If hasLast And Not hasFirst Then first = last
            If hasFirst Or hasLast Then
                ' Padding width comes from the parsed end's text, so "0007-0009" yields 0007,
                ' 0008, 0009.
                Dim width As Integer = If(hasFirst, ends(0), ends(1)).Trim().Length
                ' When first exceeds last the loop adds nothing.
                For number As Long = first To last
                    numbers.Add(number.ToString().PadLeft(width, "0"c))
                Next
            End If
        Next
        ' Distinct keeps each number's first occurrence and order.
        Return numbers.Where(Function(n) n <> "").Distinct().ToList()
    End Function

End Class
