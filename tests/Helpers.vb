Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>What the tests share: clean data folders, private members, and dialogs closed as they open.</summary>
Public Module Helpers
    Friend ReadOnly Property Settings As Global.Ixtazo.My.MySettings
        Get
            Return Global.Ixtazo.My.MySettings.Default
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
    ''' Runs action and closes every modal dialog it opens, but those of the kept types, which close
    ''' themselves; returns each dialog's type and title.
    ''' </summary>
    Public Function Dismissing(action As Action, ParamArray kept() As Type) As List(Of String)
        Dim seen As New List(Of String)
        Dim recorded As New HashSet(Of Form)
        Using timer As New Timer With {.Interval = 100}
            AddHandler timer.Tick, Sub()
                                       For Each dialog As Form In Application.OpenForms.Cast(Of Form).Where(Function(f) f.Modal).ToArray()
                                           If recorded.Add(dialog) Then seen.Add(dialog.GetType().Name & ": " & dialog.Text)
                                           If Not kept.Contains(dialog.GetType()) Then dialog.Close()
                                       Next
                                   End Sub
            timer.Start()
            action()
        End Using
        Return seen
    End Function
End Module
