Imports Ionic.Zip

Partial Public Class Form_Restore
#Region "Declaration (variable) "
    ''' <summary>
    ''' Starts as Nothing, so readers must handle no backup file chosen.
    ''' </summary>
    Dim File_BackUp As String = Nothing

#End Region

    Public Sub New()
        InitializeComponent()
        ' InitializeComponent must run first, since it creates the buttons and worker these
        ' handlers attach to.
        AddHandler Me.Load, AddressOf Form_Restore_Load
        AddHandler Me.CancelButton.Click, AddressOf CancelButton_Click
        AddHandler Me.RestoreButton.Click, AddressOf RestoreButton_Click
        AddHandler Me.RestoreWorker.ProgressChanged, AddressOf RestoreWorker_ProgressChanged
        AddHandler Me.RestoreWorker.DoWork, AddressOf RestoreWorker_DoWork
        AddHandler Me.RestoreWorker.RunWorkerCompleted, AddressOf RestoreWorker_RunWorkerCompleted
    End Sub

    Private Sub Form_Restore_Load(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub CancelButton_Click(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub RestoreButton_Click(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub RestoreWorker_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs)
    End Sub

    Private Sub RestoreWorker_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs)
    End Sub

    Private Sub RestoreWorker_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs)
    End Sub

End Class
