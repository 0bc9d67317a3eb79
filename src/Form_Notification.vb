Partial Public Class Form_Notification

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        AddHandler Me.Load, AddressOf Form_Notification_Load
        ' Worker is created by InitializeComponent, so handlers attach only afterwards.
        AddHandler Me.Worker.DoWork, AddressOf Worker_DoWork
        AddHandler Me.Worker.RunWorkerCompleted, AddressOf Worker_RunWorkerCompleted

    End Sub

    Private Sub Form_Notification_Load(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub Worker_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs)
    End Sub

    Private Sub Worker_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs)
    End Sub

End Class
