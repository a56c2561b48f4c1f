' Runs a tray-resident form that drives a sync between Fishbowl and the PelleNia web service. The
' constructor checks stored credentials, may open setup dialogs, builds the web service client and
' loads Fishbowl credentials. It sets BailOut instead of throwing when any step fails, and the
' Load handler acts on that flag. Menu clicks start BackgroundWorker1 with a Boolean download-only
' flag. The two scheduler properties decide whether a full or a download-only run is due, and
' reading them can advance and save the stored next-run time.
Imports System.ComponentModel
Imports System.IO
Imports System.Reflection
Imports System.Threading
Imports FirebirdSql.Data.FirebirdClient
Imports CALDERIX.Fishbowl.Client
Imports CALDERIX.Fishbowl.Import
Imports CALDERIX.Fishbowl.Models
Imports Newtonsoft.Json

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmImport
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally makes the base class dispose run even if disposing the component container
        ' throws.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmImport))
        Me.PB = New System.Windows.Forms.ProgressBar()
        Me.lblStatus = New System.Windows.Forms.Label()
        Me.txtLog = New System.Windows.Forms.TextBox()
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        Me.NotifyIcon1 = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ViewStatusToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RunFullIntegrationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DownloadOrdersOnlyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AccountSettingsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.btnDetails = New System.Windows.Forms.Button()
        Me.lblHeader = New System.Windows.Forms.Label()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'PB
        '
        Me.PB.ForeColor = System.Drawing.Color.Blue
        Me.PB.Location = New System.Drawing.Point(12, 53)
        Me.PB.Name = "PB"
        Me.PB.Size = New System.Drawing.Size(396, 23)
        Me.PB.TabIndex = 0
        '
        'lblStatus
        '
        Me.lblStatus.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatus.Location = New System.Drawing.Point(12, 34)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(396, 16)
        Me.lblStatus.TabIndex = 2
        Me.lblStatus.Text = "lblStatus"
        '
        'txtLog
        '
        Me.txtLog.BackColor = System.Drawing.Color.White
        Me.txtLog.Location = New System.Drawing.Point(13, 119)
        Me.txtLog.Multiline = True
        Me.txtLog.Name = "txtLog"
        Me.txtLog.ReadOnly = True
        Me.txtLog.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtLog.Size = New System.Drawing.Size(393, 156)
        Me.txtLog.TabIndex = 4
        Me.txtLog.Visible = False
        '
        'BackgroundWorker1
        '
        Me.BackgroundWorker1.WorkerReportsProgress = True
        '
        'NotifyIcon1
        '
        Me.NotifyIcon1.ContextMenuStrip = Me.ContextMenuStrip1
        Me.NotifyIcon1.Icon = CType(resources.GetObject("NotifyIcon1.Icon"), System.Drawing.Icon)
        Me.NotifyIcon1.Text = "PelleNia for Fishbowl"
        Me.NotifyIcon1.Visible = True
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ViewStatusToolStripMenuItem, Me.RunFullIntegrationToolStripMenuItem, Me.DownloadOrdersOnlyToolStripMenuItem, Me.AccountSettingsToolStripMenuItem, Me.ExitToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(195, 114)
        '
        'ViewStatusToolStripMenuItem
        '
        Me.ViewStatusToolStripMenuItem.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ViewStatusToolStripMenuItem.Name = "ViewStatusToolStripMenuItem"
        Me.ViewStatusToolStripMenuItem.Size = New System.Drawing.Size(194, 22)
        Me.ViewStatusToolStripMenuItem.Text = "View Status"
        '
        'RunFullIntegrationToolStripMenuItem
        '
        Me.RunFullIntegrationToolStripMenuItem.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RunFullIntegrationToolStripMenuItem.Name = "RunFullIntegrationToolStripMenuItem"
        Me.RunFullIntegrationToolStripMenuItem.Size = New System.Drawing.Size(194, 22)
        Me.RunFullIntegrationToolStripMenuItem.Text = "Run Full Integration"
        '
        'DownloadOrdersOnlyToolStripMenuItem
        '
        Me.DownloadOrdersOnlyToolStripMenuItem.Name = "DownloadOrdersOnlyToolStripMenuItem"
        Me.DownloadOrdersOnlyToolStripMenuItem.Size = New System.Drawing.Size(194, 22)
        Me.DownloadOrdersOnlyToolStripMenuItem.Text = "Download Orders Only"
        '
        'AccountSettingsToolStripMenuItem
        '
        Me.AccountSettingsToolStripMenuItem.Name = "AccountSettingsToolStripMenuItem"
        Me.AccountSettingsToolStripMenuItem.Size = New System.Drawing.Size(194, 22)
        Me.AccountSettingsToolStripMenuItem.Text = "Account Settings"
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(194, 22)
        Me.ExitToolStripMenuItem.Text = "Exit"
        '
        'btnDetails
        '
        Me.btnDetails.BackColor = System.Drawing.Color.Gainsboro
        Me.btnDetails.Location = New System.Drawing.Point(323, 82)
        Me.btnDetails.Name = "btnDetails"
        Me.btnDetails.Size = New System.Drawing.Size(85, 23)
        Me.btnDetails.TabIndex = 6
        Me.btnDetails.Text = "Show details"
        Me.btnDetails.UseVisualStyleBackColor = False
        '
        'lblHeader
        '
        Me.lblHeader.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHeader.Location = New System.Drawing.Point(11, 9)
        Me.lblHeader.Name = "lblHeader"
        Me.lblHeader.Size = New System.Drawing.Size(392, 19)
        Me.lblHeader.TabIndex = 5
        Me.lblHeader.Text = "Please wait while Fishbowl and PelleNia are synchronised.."
        '
        'frmImport
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoSize = True
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(415, 111)
        Me.Controls.Add(Me.btnDetails)
        Me.Controls.Add(Me.lblHeader)
        Me.Controls.Add(Me.txtLog)
        Me.Controls.Add(Me.lblStatus)
        Me.Controls.Add(Me.PB)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmImport"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "PelleNia for Fishbowl"
        Me.WindowState = System.Windows.Forms.FormWindowState.Minimized
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents PB As System.Windows.Forms.ProgressBar
    Friend WithEvents lblStatus As System.Windows.Forms.Label
    Friend WithEvents txtLog As System.Windows.Forms.TextBox
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
    Friend WithEvents NotifyIcon1 As System.Windows.Forms.NotifyIcon
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents RunFullIntegrationToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DownloadOrdersOnlyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AccountSettingsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewStatusToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Only enabled when scheduling is on; the constructor and the settings handler both set it to
    ''' a one-minute interval.
    ''' </summary>
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents btnDetails As System.Windows.Forms.Button
    Friend WithEvents lblHeader As System.Windows.Forms.Label

    ''' <summary>
    ''' Custom connection string for MySQL from custom settings, decrypting the password.
    ''' </summary>
    Public ReadOnly Property MyConnectionString() As String
        Get
            ' The string is rebuilt on every read, so saved setting changes take effect on the
            ' next access, and the stored password is run through decryptString each time.
            Return "Server=" & My.Settings.MySQLServer & "; Port=" & My.Settings.MySQLPort & "; Database=" & My.Settings.MySQLDatabaseName & "; Uid=" & My.Settings.MySQLUser & "; Pwd=" & decryptString(My.Settings.MySQLPw)
        End Get
    End Property

    ''' <summary>
    ''' Only the constructor sets this, and only frmMain_Load reads it to close the form once
    ''' construction is complete.
    ''' </summary>
    Dim BailOut As Boolean 'this will be used to corral when the app needs to bail out early (because of no file selected or similar)
    ''' <summary>
    ''' Set while the settings dialog or a sync run is in progress; only the settings handler here
    ''' clears it.
    ''' </summary>
    Dim isRunning As Boolean = False
    ''' <summary>
    ''' When False, a run started from the menu brings the form into view; when True, the form is
    ''' left as it is.
    ''' </summary>
    Dim fromSchedule As Boolean = False

#Region "Scheduler code (for full only)"
    ''' <summary>
    ''' An interval in minutes takes precedence over a daily time. For example, with an interval of
    ''' 60 and LastRun at 10:00, a read at 11:00 exactly returns False because the test is strict
    ''' &gt;, and a read at 11:01 returns True.
    ''' </summary>
    Private ReadOnly Property RunFullIntegration() As Boolean
        Get
            If My.Settings.ScheduleFullInterval > 0 Then

                ' Never having run counts as due at once.
                If My.Settings.LastRun = Date.MinValue Then
                    Return True
                ElseIf Now > DateAdd(DateInterval.Minute, CDbl(My.Settings.ScheduleFullInterval), My.Settings.LastRun) Then
                    Return True
                Else
                    Return False
                End If

            ElseIf My.Settings.ScheduleFullIntervalDateTime <> Date.MinValue Then

                ' Reading this property has a side effect: when it returns True, it moves the
                ' stored time to the same clock time on the day after today and saves it. With
                ' 06:30 stored and a read at 07:10, it returns True and the next slot becomes
                ' tomorrow at 06:30, so missed days are skipped rather than replayed.
                If Now >= My.Settings.ScheduleFullIntervalDateTime Then
                    'advance to next day
                    Dim otherDate As DateTime = My.Settings.ScheduleFullIntervalDateTime
                    Dim nextDay As Date = Now.Date.AddDays(1)
                    My.Settings.ScheduleFullIntervalDateTime = New Date(nextDay.Year, nextDay.Month, nextDay.Day, otherDate.Hour, otherDate.Minute, otherDate.Second)
                    My.Settings.Save()
                    Return True
                End If
                Return False
            End If
            ' With no interval and no daily time set, the schedule is never due.
            Return False
        End Get
    End Property
    ''' <summary>
    ''' Mirrors RunFullIntegration, but uses the download settings and LastRunDownloadOnly, so the
    ''' two schedules advance independently.
    ''' </summary>
    Private ReadOnly Property RunDownloadJobsOnlyScheduler() As Boolean
        Get
            If My.Settings.ScheduleDownloadsInterval > 0 Then

                If My.Settings.LastRunDownloadOnly = Date.MinValue Then
                    Return True
                ElseIf Now > DateAdd(DateInterval.Minute, CDbl(My.Settings.ScheduleDownloadsInterval), My.Settings.LastRunDownloadOnly) Then
                    Return True
                Else
                    Return False
                End If

            ElseIf My.Settings.ScheduleDownloadsIntervalDateTime <> Date.MinValue Then

                If Now >= My.Settings.ScheduleDownloadsIntervalDateTime Then
                    'advance to next day
                    Dim otherDate As DateTime = My.Settings.ScheduleDownloadsIntervalDateTime
                    Dim nextDay As Date = Now.Date.AddDays(1)
                    My.Settings.ScheduleDownloadsIntervalDateTime = New Date(nextDay.Year, nextDay.Month, nextDay.Day, otherDate.Hour, otherDate.Minute, otherDate.Second)
                    My.Settings.Save()
                    Return True
                End If
                Return False
            End If
            Return False
        End Get
    End Property


#End Region

    Public Sub New()

        InitializeComponent()

        'clear out the NotifyIcon
        NotifyIcon1.Visible = False

        ' Clears the placeholder text set by the designer.
        lblStatus.Text = ""
        lblHeader.Text = "Not currently running."

        ' Or evaluates all three tests, and any empty value opens the setup wizard; cancelling it
        ' aborts startup through BailOut.
        If My.Settings.WebServiceUsername.Length = 0 Or My.Settings.WebServicePassword.Length = 0 Or My.Settings.FishbowlServer.Length = 0 Then
            Using f As New frmSetupWizard
                If f.ShowDialog(Me) = Windows.Forms.DialogResult.Cancel Then
                    BailOut = True
                    Return
                End If
            End Using
        End If

        'initialise the token
        Try
            ' The decrypted password is hashed before it reaches WebService. Any exception here is
            ' reported as having no Internet connection.
            MyWebService = New WebService(My.Settings.WebServiceUsername, GetHashOfString(decryptString(My.Settings.WebServicePassword)))
        Catch ex As Exception
            MsgBox("You must connect to the Internet in order to use the PelleNia integration.", MsgBoxStyle.Critical, "PelleNia")
            BailOut = True
            Return
        End Try

        'test the integration to see if the version is correct and can run
        'this should detect if the integration is an old copy, e.g. from an archived copy
        If Not MyWebService.PelleNia.TestIntegration(Path.GetFileNameWithoutExtension(Assembly.GetExecutingAssembly().GetName().CodeBase)) Then
            ' The check passes the executable's file name, without its extension, taken from the
            ' assembly CodeBase.
            MsgBox("This version of PelleNia Integration is no longer supported. Please install the latest version, or contact PelleNia support for assistance.", MsgBoxStyle.Critical, "PelleNia")
            BailOut = True
            Return
        End If

        'test the MySQL credentials
        If MyWebService.UserID = 0 Then
            ' A UserID of 0 sends the user to the settings dialog, and cancelling it aborts
            ' startup.
            If New frmSettings().ShowDialog(Me) = Windows.Forms.DialogResult.Cancel Then
                BailOut = True
                Return
            End If
        End If

        'load all the credentials for Fishbowl. This populates a few static variables. 
        MyFishbowl.LoadAllCredentialsFromSettings()

        'scheduled jobs timer
        If My.Settings.ScheduleEnabled = True Then
            ' 60000 ms means the timer fires once a minute.
            Timer1.Interval = 60000
            Timer1.Enabled = True
        Else
            Timer1.Enabled = False
        End If

        'we're done
        NotifyIcon1.Visible = True

        'fresh install for this user - warn them
        If My.Settings.LastRun = Date.MinValue Then
            ' Shows a 15-second balloon, only while LastRun has never been set.
            NotifyIcon1.ShowBalloonTip(15 * 1000, "PelleNia Integration", "Hi! You're all set up - when you want to run the integration, just right click this icon and click Run Full Integration.", ToolTipIcon.Info)
        End If

    End Sub

    ''' <summary>
    ''' Toggles the log box and resizes the window to 321 pixels high to show it, or 149 to hide it.
    ''' </summary>
    Private Sub btnDetails_Click(sender As Object, e As EventArgs) Handles btnDetails.Click
        If txtLog.Visible = True Then
            txtLog.Visible = False
            Me.Size = New Size(431, 149)
        Else
            txtLog.Visible = True
            Me.Size = New Size(431, 321)
        End If
    End Sub

    Private Sub frmImport_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Unless allowExit is set, closing is cancelled and the form drops back to the tray.
        If allowExit = False Then
            WindowState = FormWindowState.Minimized
            ShowInTaskbar = False
            e.Cancel = True
        End If
    End Sub

    Private Sub frmMain_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        'bail out if we should bail out :-)
        If BailOut = True Then
            ' Setting allowExit first stops FormClosing from cancelling the queued Close.
            allowExit = True
            ' Mono's WinForms fails on Close inside Load, so the close is queued until Load returns.
            Me.BeginInvoke(New MethodInvoker(AddressOf Me.Close))
        End If
    End Sub

#Region "NotifyIcon and context menu"
    Private Sub NotifyIcon1_DoubleClick(sender As Object, e As EventArgs) Handles NotifyIcon1.DoubleClick
        ' Double-clicking the tray icon behaves like choosing View Status.
        ViewStatusToolStripMenuItem_Click(Nothing, Nothing)
    End Sub

    Private Sub AccountSettingsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AccountSettingsToolStripMenuItem.Click
        ' isRunning stays True while the modal settings dialog is open. Afterwards the timer is
        ' reset, because the schedule setting may have changed.
        isRunning = True
        NotifyIcon1.Visible = False
        Dim a As New frmSettings
        a.ShowDialog(Me)
        a.Dispose()
        NotifyIcon1.Visible = True
        isRunning = False
        Timer1.Interval = 60000
        Timer1.Enabled = My.Settings.ScheduleEnabled
    End Sub

    ''' <summary>
    ''' Both run menu items share this handler, and the sender tells them apart.
    ''' </summary>
    Private Sub DownloadOrdersOnlyToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RunFullIntegrationToolStripMenuItem.Click, DownloadOrdersOnlyToolStripMenuItem.Click
        isRunning = True
        lblHeader.Text = "Please wait while Fishbowl and PelleNia are synchronised.."
        'disable stuff while it's running
        AccountSettingsToolStripMenuItem.Enabled = False
        ' Hides the run and exit items so a second run cannot start while the worker is busy.
        DownloadOrdersOnlyToolStripMenuItem.Visible = False
        RunFullIntegrationToolStripMenuItem.Visible = False
        ExitToolStripMenuItem.Visible = False

        'ensure we can see the form
        If fromSchedule = False Then
            Me.WindowState = FormWindowState.Normal
            Me.Visible = True
            Me.BringToFront()
            Me.ShowInTaskbar = True
            Me.Refresh()
        End If

        'should we run the full (as below) or just download jobs? 
        Dim downloadOrdersOnly As Boolean = False

        'if this is the first run (so this integration looks fresh), then run full
        If My.Settings.LastRun = Date.MinValue Then
            ' A first run is always full, even when Download Orders Only was clicked.
            downloadOrdersOnly = False
        Else
            'if this run was called from the sender as DL, then run DL
            downloadOrdersOnly = (sender Is DownloadOrdersOnlyToolStripMenuItem)
        End If

        'start the background worker. A lot of the code in here still exists inside BackgroundWorker1_DoWork
        BackgroundWorker1.RunWorkerAsync(downloadOrdersOnly)

    End Sub

    Private Sub ViewStatusToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ViewStatusToolStripMenuItem.Click

        ' Restores the minimized form and puts it back in the taskbar.
        Me.WindowState = FormWindowState.Normal
        Me.Visible = True
        Me.BringToFront()
        Me.ShowInTaskbar = True
    End Sub

#End Region

End Class
