Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>What the tests share: clean data folders, private members, and dialogs closed as they open.</summary>
Public Module Helpers
    Friend ReadOnly Property Settings As Global.Ixtazo.My.MySettings
        Get
            Return Global.Ixtazo.My.MySettings.Default
        End Get
    End Property

    ''' <summary>The program's main window, as My.Forms gives it to the program.</summary>
    Friend ReadOnly Property MainForm As Form_Main
        Get
            Return Global.Ixtazo.My.MyProject.Forms.Form_Main
        End Get
    End Property

    ''' <summary>The data folder of the server stand-in that tests/run started.</summary>
    Public ReadOnly StandInData As String = Environment.GetEnvironmentVariable("IXTAZO_STANDIN_DATA")

    ''' <summary>
    ''' Empties the program's data folder, creates its folders again and points the program at the
    ''' server stand-in.
    ''' </summary>
    Public Sub CleanData()
        Settings("ServerUrl") = Environment.GetEnvironmentVariable("IXTAZO_SERVER")
        If IO.Directory.Exists(MyFunctions.rootFolder) Then IO.Directory.Delete(MyFunctions.rootFolder, True)
        MyFunctions.CreateFolders()
    End Sub

    ''' <summary>Calls a member of target that the tests can't reach by name, such as an event handler.</summary>
    Public Function Run(target As Object, member As String, ParamArray args() As Object) As Object
        Dim method As MethodInfo = target.GetType().GetMethod(member, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public)
        Try
            Return method.Invoke(target, args)
        Catch ex As TargetInvocationException
            Throw ex.InnerException
        End Try
    End Function

    ''' <summary>Lets the form's events run until done is true, for at most the given seconds.</summary>
    Public Sub PumpUntil(done As Func(Of Boolean), Optional seconds As Integer = 10)
        Dim limit As Date = Date.Now.AddSeconds(seconds)
        While Not done() AndAlso Date.Now < limit
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        End While
    End Sub

    ''' <summary>
    ''' Runs action and hands every modal dialog it opens to answer, once, from the dialog's own
    ''' events (so that answer may open further dialogs); returns each dialog's type and title.
    ''' </summary>
    Public Function Answering(action As Action, answer As Action(Of Form)) As List(Of String)
        Dim seen As New List(Of String)
        Dim answered As New HashSet(Of Form)
        Using timer As New Timer With {.Interval = 100}
            AddHandler timer.Tick, Sub()
                                       For Each dialog As Form In Application.OpenForms.Cast(Of Form).Where(Function(f) f.Modal AndAlso f.Visible).ToArray()
                                           If answered.Add(dialog) Then
                                               seen.Add(dialog.GetType().Name & ": " & dialog.Text)
                                               dialog.BeginInvoke(answer, dialog)
                                           End If
                                       Next
                                   End Sub
            timer.Start()
            action()
        End Using
        Return seen
    End Function

    ''' <summary>Shows the main window on a trial's first day, closes the dialogs its start opens and waits for its start's work.</summary>
    Public Sub ShowMainWindow()
        Settings.FirstStart = Date.Today.ToString("yyyy-MM-dd")
        Dismissing(Sub()
                       MainForm.Show()
                       PumpUntil(Function() Not MainForm.StartupWorker.IsBusy AndAlso Not MainForm.SoftwareUpdateWorker.IsBusy, 3)
                   End Sub)
    End Sub

    ''' <summary>A form's controls and all the controls inside them.</summary>
    Public Function AllControls(parent As Control) As List(Of Control)
        Dim found As New List(Of Control)
        For Each child As Control In parent.Controls
            found.Add(child)
            found.AddRange(AllControls(child))
        Next
        Return found
    End Function

    ''' <summary>Answers a file dialog (Mono's) with the file at path.</summary>
    Public Sub ChooseFile(dialog As Form, path As String)
        AllControls(dialog).OfType(Of ComboBox).First(Function(box) box.DropDownStyle = ComboBoxStyle.DropDown).Text = path
        AllControls(dialog).OfType(Of Button).First(Function(b) b.Text = "Open" OrElse b.Text = "Save").PerformClick()
    End Sub

    ''' <summary>Right-clicks the control, as the keyboard's menu key does: its context menu opens.</summary>
    Public Sub RightClick(target As Control)
        Dim message As Message = Message.Create(target.Handle, &H7B, target.Handle, New IntPtr(-1))
        GetType(Control).GetMethod("WndProc", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(target, New Object() {message})
    End Sub

    ''' <summary>The text a message box (Mono's) shows.</summary>
    Public Function MessageOf(dialog As Form) As String
        Return CStr(dialog.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(dialog))
    End Function

    ''' <summary>Each row of the grid as its cells' values joined by spaces.</summary>
    Public Function RowsOf(grid As DataGridView) As List(Of String)
        Return grid.Rows.Cast(Of DataGridViewRow).Select(Function(r) String.Join(" ", r.Cells.Cast(Of DataGridViewCell).Select(Function(c) c.Value))).ToList()
    End Function

    ''' <summary>True for a message box (Mono's).</summary>
    Public Function IsMessageBox(dialog As Form) As Boolean
        Return dialog.GetType().Name = "MessageBoxForm"
    End Function

    ''' <summary>
    ''' Runs action and closes every modal dialog it opens, but those of the kept types, which close
    ''' themselves; returns each dialog's type and title.
    ''' </summary>
    Public Function Dismissing(action As Action, ParamArray kept() As Type) As List(Of String)
        Return Answering(action, Sub(dialog)
                                     If Not kept.Contains(dialog.GetType()) Then dialog.Close()
                                 End Sub)
    End Function
End Module
