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

    ''' <summary>0 fades in, 1 slides up: the setting, unless a preview sets another.</summary>
    Friend Style As Integer = My.Settings.NotificationSlideStyle
    Private finalTop As Integer

    ''' <summary>Places the notification at the bottom right of the screen, ready to come in, and starts the worker.</summary>
    Private Sub Form_Notification_Load(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim area As Rectangle = Screen.PrimaryScreen.WorkingArea
        finalTop = area.Bottom - Height
        StartPosition = FormStartPosition.Manual
        Location = New Point(area.Right - Width, If(Style = 1, area.Bottom, finalTop))
        If Style = 0 Then Opacity = 0
        If My.Settings.SoundEffects Then Media.SystemSounds.Asterisk.Play()
        Worker.RunWorkerAsync()
    End Sub

    ''' <summary>Fades in or slides up, then waits the 10 s before an auto-hide.</summary>
    Private Sub Worker_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs)
        For [step] As Integer = 1 To 20
            Dim shown As Integer = [step]
            Invoke(New Action(Sub()
                                  If Style = 1 Then Top = finalTop + Height * (20 - shown) \ 20 Else Opacity = shown / 20
                              End Sub))
            Threading.Thread.Sleep(25)
        Next
        If My.Settings.AutoHideNotifications Then Threading.Thread.Sleep(10000)
    End Sub

    Private Sub Worker_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs)
        If My.Settings.AutoHideNotifications Then Me.Close()
    End Sub

End Class
