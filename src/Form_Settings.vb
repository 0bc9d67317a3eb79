''' <summary>
''' Mirrors the stored application settings in this dialog's controls: on load each setting fills
''' its control, and Save writes every control back, persists them, then has Form_Main reapply them
''' before the form is disposed.
''' </summary>
Public Class Form_Settings

    Sub New()

        ' This call is required by the designer.
        InitializeComponent()

    End Sub

    Private Sub Form_Settings_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Each control here is paired with the same setting that BtnSave_Click writes back, so
        ' adding a setting means updating both lists.
        CbStartup.Checked = My.Settings.Load_On_Startup
        CbMinimizeToTray.Checked = My.Settings.MinimizeToTray
        CbDrawNotifications.Checked = My.Settings.ShowNewDrawNotification
        CbAutoDrawUpdate.Checked = My.Settings.Auto_Grab_Updates
        CbEnableNotifications.Checked = My.Settings.ShowNotifications
        CbEnableSound.Checked = My.Settings.SoundEffects
        ' The stored style is an item index, so the order of the box's items must match the
        ' numbers already saved.
        CbNotificationStyle.SelectedIndex = My.Settings.NotificationSlideStyle
        CbAutoHide.Checked = My.Settings.AutoHideNotifications


        BtnSave.Size = New Size(140, 35)

    End Sub

    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click

        My.Settings.Load_On_Startup = CbStartup.Checked
        My.Settings.MinimizeToTray = CbMinimizeToTray.Checked
        My.Settings.ShowNewDrawNotification = CbDrawNotifications.Checked
        My.Settings.Auto_Grab_Updates = CbAutoDrawUpdate.Checked
        My.Settings.ShowNotifications = CbEnableNotifications.Checked
        My.Settings.SoundEffects = CbEnableSound.Checked
        My.Settings.NotificationSlideStyle = CbNotificationStyle.SelectedIndex
        My.Settings.AutoHideNotifications = CbAutoHide.Checked


        My.Settings.Save()

        'Key Values have changed - Recheck On Startup:

        Form_Main.manageStartupKey()

        ' Runs after the settings are assigned and saved, so Form_Main reads the new values.
        Form_Main.initializeSettings()

        ' Closing without Save leaves the stored settings unchanged.
        Me.Dispose()

    End Sub

    ''' <summary>Shows a notification in the style chosen in the box, saved or not.</summary>
    Private Sub LblPreview_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LblPreview.LinkClicked
        Dim preview As New Form_Notification With {.Style = CbNotificationStyle.SelectedIndex}
        preview.TitleLabel.Text = "Preview"
        preview.MessageTextBox.Text = "New draws will be shown like this."
        preview.Show()
    End Sub
End Class
