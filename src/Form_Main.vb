' Declares the designer-side part of the main window: its toolbar, menus, tray icon, timers and
' background workers as WithEvents fields, plus three flags loaded from application settings, the
' constructor and disposal. The settings are read by field initializers when an instance is
' created, which runs before the constructor body calls InitializeComponent. Disposal releases the
' component container first and then always passes control to the base form's Dispose.
Imports System.ComponentModel
Imports System.Threading

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form_Main
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private _components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because these fields are WithEvents, assigning a new control to one moves any Handles-clause
    ''' event handlers to that new instance, so they should be replaced by assignment rather than by
    ''' changing the control in place.
    ''' </summary>
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents BTN_QuickCheck As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton3 As System.Windows.Forms.ToolStripButton
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DrawsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DrawDetailsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UpdateDrawsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LockersToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CreateNewLockerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LockerOptionsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OptionToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RegisterToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContactToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripLabel1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ExportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BTN_LockerCheck As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Panel_Main As System.Windows.Forms.Panel
    Friend WithEvents BackupToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RestoreToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CloseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TSMI_FB As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ImportBondsFromOldVersionToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator11 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents PurchaseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MessageCenterToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LBL_DaysLeft As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' The Windows.Forms timers raise Tick on the UI thread, while each BackgroundWorker runs
    ''' DoWork on a thread-pool thread; only its ProgressChanged and RunWorkerCompleted events
    ''' return to the UI thread.
    ''' </summary>
    Friend WithEvents Timer_RegisterCheck As System.Windows.Forms.Timer
    Friend WithEvents BW_RegisterCheck As System.ComponentModel.BackgroundWorker
    Friend WithEvents BW_Startup As System.ComponentModel.BackgroundWorker
    Friend WithEvents BW_DrawUpdater As System.ComponentModel.BackgroundWorker
    Friend WithEvents Timer_DrawUpdater As System.Windows.Forms.Timer
    Friend WithEvents ToolStripSeparator12 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents RedownloadDrawDatabaseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BW_Ads As System.ComponentModel.BackgroundWorker
    Friend WithEvents Timer_ads As System.Windows.Forms.Timer
    Friend WithEvents Timer_Analytics As System.Windows.Forms.Timer
    Friend WithEvents BW_Analytics As System.ComponentModel.BackgroundWorker
    Friend WithEvents BW_softwareUpdate As System.ComponentModel.BackgroundWorker
    ''' <summary>
    ''' The tray icon has its own context menu declared just below, with show and exit items of its
    ''' own.
    ''' </summary>
    Friend WithEvents NI As System.Windows.Forms.NotifyIcon
    Friend WithEvents UpdateSoftwareToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CMS_NI As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ShowToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ExitToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BTN_NewVersion As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Timer_softwareUpdate As System.Windows.Forms.Timer

    ''' <summary>
    ''' Starts as Nothing, so any code that uses it as a dialog owner must handle the case where no
    ''' owner has been set.
    ''' </summary>
    Dim _dialogOwner As Form = Nothing
    ''' <summary>
    ''' Indexing My.MySettings.Default by name returns an Object, and CBool turns it into a Boolean;
    ''' a key that is not defined in the settings throws when the form is constructed, not later on.
    ''' A stored value of Nothing becomes False.
    ''' </summary>
    Public isRedownloadingDatabase As Boolean = CBool(My.MySettings.Default("is-redownloading-database"))
    Public isupdateInProgress As Boolean = CBool(My.MySettings.Default("update-in-progress"))
    ''' <summary>
    ''' Unlike the two public flags above, this one is private to the form, and it is read from
    ''' settings only once, when the instance is created.
    ''' </summary>
    Dim _isUpdateProgressReportCompleted As Boolean = CBool(My.MySettings.Default("update-progress-report-completed"))

    ''' <summary>
    ''' VB runs the field initializers above after the implicit base constructor call and before
    ''' InitializeComponent, so the three settings flags already hold their values when the controls
    ''' are set up.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block ensures that the base form is disposed even if disposing the component
        ' container throws.
        Try
            ' When disposing is False the call comes from finalization, and other managed objects
            ' must not be touched, so the container is skipped.
            If disposing Then
                If _components IsNot Nothing Then
                    _components.Dispose()
                End If
            End If
        Finally
            ' Called in both cases, so the form's own handle and child controls are released
            ' whichever path was taken.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
