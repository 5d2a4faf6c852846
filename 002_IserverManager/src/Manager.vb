' Runs a Windows Forms manager for one Windows service. It shows the service's event log entries
' in one list and the jobs it currently has queued in another. At load it picks a service
' configuration, binds the service controller and event log to it, and fills the log list from the
' existing entries. New entries then arrive through the EntryWritten event. A timer polls the
' service status to update icons, menus and uptime, and menu items start, stop, kill or send
' custom commands to the service.
Imports CaltaVik.Globals

Imports System.ServiceProcess
Imports CaltaVik.Enums

Public Class Manager
    ''' <summary>
    ''' Shown by Init when binding to the configured service or its event log throws a
    ''' NullReferenceException, after which the application exits.
    ''' </summary>
    Private ERR_SERVICE_NOT_EXISTS As String = "Hiba! A beállításoknak megfelelő windows szolgáltatás vagy a hozzátartozó eseménynapló nem létezik!"

    'Variables
    Private startTime As DateTime
    ''' <summary>
    ''' Upper bound on rows kept in the log list; PutLogEntry drops the bottom (oldest) row before
    ''' inserting once this count is reached.
    ''' </summary>
    Private Const ListView_max As Integer = 10000

    ''' <summary>
    ''' Loaded from icon files by relative path when the form is created; these three set the status
    ''' bar icon in StateTimer_Tick.
    ''' </summary>
    Private okIcon As Icon = New Icon("ok2.ico")
    Private falseIcon As Icon = New Icon("stop2.ico")
    Private workingIcon As Icon = New Icon("thunderbolt.ico")
    ''' <summary>
    ''' Tray icons for the stopped, running and pending states, built in Manager_Load from
    ''' ImageList1 images 0, 1 and 2.
    ''' </summary>
    Private stoppedIcon As Icon
    Private runningIcon As Icon
    Private pendingIcon As Icon

    ''' <summary>
    ''' Configuration chosen in Manager_Load; Init reads the service name, log name and source from
    ''' it.
    ''' </summary>
    Private m_ServiceSettings As ServiceSettings

    Public Sub New()
        Try
            InitializeComponent()
        Catch ex As Exception
            ' If the designer setup fails, the message is shown and End terminates the whole
            ' process at once.
            MsgBox(ex.Message, MsgBoxStyle.Critical)
            End
        End Try
    End Sub

    ''' <summary>
    ''' Routes one event log entry. runTime is True for live entries and False while reloading
    ''' history, so job lines from history land in the log list rather than the job list. A start
    ''' marker seen in either mode resets uptime and clears the job list.
    ''' </summary>
    Private Sub PutLogEntry(ByVal entry As EventLogEntry, ByVal runTime As Boolean)
        If entry.Message.IndexOf("Starting Iserver Service") > -1 Then
            'Delete jobs from bottom part and reset start time
            startTime = entry.TimeWritten
            ' The marker is 24 characters, so adding 25 skips it and one following character,
            ' leaving the version text.
            Me.VersionPanel.Text = entry.Message.Substring(entry.Message.IndexOf("Starting Iserver Service") + 25)
            ClearJobs()
        End If

        Dim matchString As String
        If runTime Then
            'Job enqueued
            matchString = "job enqueued:"
            Dim find As Integer = entry.Message.IndexOf(matchString)
            If find > -1 Then
                Dim msg As String = entry.Message
                ' Example: "job enqueued: id=42; type=X; msg=hi" gives id 42. Cutting up to the
                ' first "; " at the next line lets the following IndexOf("; ") find the separator
                ' after type. This yields type "X" and message "hi".
                Dim jID As Integer = Integer.Parse(msg.Substring(msg.IndexOf("id=") + 3, msg.IndexOf("; ") - msg.IndexOf("id=") - 3))
                msg = msg.Substring(msg.IndexOf("; ") + 2)
                Dim jType As String = msg.Substring(msg.IndexOf("type=") + 5, msg.IndexOf("; ") - msg.IndexOf("type=") - 5)
                Dim jMsg As String = msg.Substring(msg.IndexOf("msg=") + 4)
                PutJobEntry(jID, entry.TimeWritten, jType, jMsg)
                ' Live job lines go only to the job list, never to the log list.
                Return
            End If

            'Job dequeued
            matchString = "job dequeued:"
            find = entry.Message.IndexOf(matchString)
            If find > -1 Then
                Dim msg As String = entry.Message
                ' The id runs to the end of the message. It is compared as text with the id column
                ' that PutJobEntry filled from the integer, so "id=42" matches "42".
                Dim jID As String = msg.Substring(msg.IndexOf("id=") + 3)

                For Each item As ListViewItem In JobLV.Items
                    If item.SubItems(1).Text.Equals(jID) Then
                        item.Remove()
                        Exit For
                    End If
                Next
                Return
            End If
        End If

        ' Newest entries are inserted at the top. Errors, warnings and every other type get image
        ' indexes 6, 5 and 4 respectively.
        Dim LogItem As New ListViewItem(entry.TimeWritten.ToString)
        Select Case entry.EntryType
            Case EventLogEntryType.Error
                LogItem.ImageIndex = 6
            Case EventLogEntryType.Warning
                LogItem.ImageIndex = 5
            Case Else
                LogItem.ImageIndex = 4
        End Select

        LogItem.SubItems.Add(entry.Message)

        ' Removing the last row keeps the list at ListView_max: with 10000 rows, the oldest goes
        ' and the new one takes index 0.
        If LogLV.Items.Count >= ListView_max Then
            LogLV.Items.RemoveAt(LogLV.Items.Count - 1)
        End If

        LogLV.Items.Insert(0, LogItem)

    End Sub

    ''' <summary>
    ''' Appends a job row with columns time, id, type, message and a fixed "Waiting" state. The id
    ''' column is what the dequeue branch of PutLogEntry searches.
    ''' </summary>
    Private Sub PutJobEntry(ByVal id As Integer, ByVal time As DateTime, ByVal type As String, Optional ByVal message As String = "")
        Dim item As New ListViewItem
        item.Text = time.ToShortDateString & " " & time.ToLongTimeString
        item.SubItems.Add(id)
        item.SubItems.Add(type)
        item.SubItems.Add(message)
        item.SubItems.Add("Waiting")
        JobLV.Items.Add(item)
        ' Scrolls so the job just added at the bottom is visible.
        JobLV.EnsureVisible(JobLV.Items.Count - 1)
    End Sub

    Private Sub ClearJobs()
        JobLV.Items.Clear()
    End Sub

    ''' <summary>
    ''' Order matters here. Init must bind sc and EventLog1 before LoadLogEntries reads entries. The
    ''' tray icons must exist before the first StateTimer tick assigns them. If no configuration was
    ''' chosen, the form exits before any of this.
    ''' </summary>
    Private Sub Manager_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        m_ServiceSettings = GetSelectedServiceSettings()
        If m_ServiceSettings Is Nothing Then
            Application.Exit()
            Return
        End If

        Init()

        stoppedIcon = Icon.FromHandle(CType(ImageList1.Images(0), Bitmap).GetHicon)
        runningIcon = Icon.FromHandle(CType(ImageList1.Images(1), Bitmap).GetHicon)
        pendingIcon = Icon.FromHandle(CType(ImageList1.Images(2), Bitmap).GetHicon)

        ' Appends the running assembly's version to the window title.
        Me.Text &= " " & System.Reflection.Assembly.GetExecutingAssembly().GetName().Version.ToString()

        LoadLogEntries()
        SetMenuItemImages()

        'Start timer
        StateTimer.Start()
    End Sub

    ''' <summary>
    ''' Rebuilds the log list from the bound event log, oldest first, so each PutLogEntry insert at
    ''' the top leaves the newest row first.
    ''' </summary>
    Private Sub LoadLogEntries()
        LogLV.Items.Clear()

        Dim tmpLogLVStart As Integer = 0
        ' With the 500 option checked and, for example, 800 entries, the loop starts at index 299
        ' and runs to 799.
        If Me.Csak500.Checked And Me.EventLog1.Entries.Count > 500 Then tmpLogLVStart = Me.EventLog1.Entries.Count - 1 - 500

        For i As Integer = tmpLogLVStart To Me.EventLog1.Entries.Count - 1
            PutLogEntry(Me.EventLog1.Entries(i), False)
        Next
    End Sub

    'Update status of service
    Private Sub StateTimer_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles StateTimer.Tick
        Try
            ' ServiceController caches Status, so Refresh is needed on each tick to see the
            ' current state.
            Me.sc.Refresh()
            Me.StatePanel.Text = Me.sc.Status.ToString

            Select Case Me.sc.Status
                Case ServiceControllerStatus.Running
                    Me.IconPanel.Icon = okIcon
                    Me.UptimeTimer.Enabled = True
                    Me.ChangeMenu(True)
                    Me.NotifyIcon1.Icon = runningIcon
                    Me.NotifyIcon1.Text = "iServer Service Manager - Running"
                ' Any pending transition disables start, stop and commands through
                ' ChangeMenu(False) but leaves the uptime timer as it was.
                Case ServiceControllerStatus.StartPending, ServiceControllerStatus.StopPending, ServiceControllerStatus.ContinuePending, ServiceControllerStatus.PausePending
                    Me.IconPanel.Icon = workingIcon
                    Me.ChangeMenu(False)
                    Me.NotifyIcon1.Icon = Me.pendingIcon
                    Me.NotifyIcon1.Text = "iServer Service Manager - Pending"
                Case ServiceControllerStatus.Stopped
                    Me.IconPanel.Icon = falseIcon
                    Me.NotifyIcon1.Icon = Me.stoppedIcon
                    Me.NotifyIcon1.Text = "iServer Service Manager - Stopped"
                    Me.UptimeTimer.Enabled = False
                    Me.ChangeMenu(False)
                ' Other states, such as Paused, update the status bar and menus but leave the tray
                ' icon and text unchanged.
                Case Else
                    Me.IconPanel.Icon = falseIcon
                    Me.UptimeTimer.Enabled = False
                    Me.ChangeMenu(False)
            End Select
        Catch ex As Exception
            ' Reached when the controller cannot query the service; menus and tray icon keep their
            ' previous state.
            Me.StatePanel.Text = "Unable to connect to the service."
            Me.IconPanel.Icon = falseIcon
        End Try
    End Sub

    'Change menu depending on service status
    Private Sub ChangeMenu(ByVal service_running As Boolean)
        ' Start is enabled for every non-running state, including pending ones; stop and the
        ' command menu only while running.
        Me.StartServiceToolStripMenuItem.Enabled = Not service_running
        Me.StopServiceToolStripMenuItem.Enabled = service_running

        Me.ParancsokToolStripMenuItem.Enabled = service_running
    End Sub

    Private Sub EventLog1_EntryWritten(ByVal sender As Object, ByVal e As System.Diagnostics.EntryWrittenEventArgs) Handles EventLog1.EntryWritten
        ' If the event still arrives on a worker thread, the same handler is re-entered on the UI
        ' thread through Invoke before the lists are touched.
        If Me.InvokeRequired Then
            Me.Invoke(New EntryWrittenEventHandler(AddressOf EventLog1_EntryWritten), sender, e)
            Return
        End If
        PutLogEntry(e.Entry, True)
    End Sub

    Private Sub UptimeTimer_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles UptimeTimer.Tick
        ' startTime is only set when a start marker passes through PutLogEntry; before that it
        ' holds the DateTime default.
        Me.UpTimePanel.Text = "Uptime: " + CalculateUptime(DateTime.Now.Subtract(startTime))
    End Sub

    Private Sub Restore_MenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Restore_MenuItem.Click
        Me.ShowInTaskbar = True
        Me.WindowState = FormWindowState.Normal
    End Sub

    Private Sub Quit_MenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Quit_MenuItem.Click
        End
    End Sub

    Private Sub LogLV_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LogLV.DoubleClick
        Dim LogMsg As New ViewLog
        ' Copies the message column of the first selected row into a new ViewLog window.
        LogMsg.LogText.Text = LogLV.SelectedItems(0).SubItems(1).Text
        LogMsg.Show()
    End Sub

    ''' <summary>
    ''' A single configuration is used without asking; otherwise a dialog is shown, and cancelling
    ''' returns Nothing, which makes Manager_Load exit.
    ''' </summary>
    Private Function GetSelectedServiceSettings() As ServiceSettings
        Dim chooser As New ServiceSettingsChooser
        If chooser.ServiceSettingsCollection.Count = 1 Then
            Return CType(chooser.ServiceSettingsCollection(0), ServiceSettings)
        Else
            If chooser.ShowDialog(Me) = DialogResult.OK Then
                Return chooser.ServiceSettings
            Else
                Return Nothing
            End If
        End If
    End Function

    Private Sub Init()
        Try
            If Me.m_ServiceSettings Is Nothing Then Return
            Try
                Me.sc.ServiceName = Me.m_ServiceSettings.ServiceName
            Catch ex As NotImplementedException
                ' Without a service control manager (Mono) the controller keeps the name but cannot
                ' close its handle; the state timer then reports that it cannot connect.
            End Try
            Me.pnlServiceName.Text = Me.sc.ServiceName
            Me.EventLog1 = New System.Diagnostics.EventLog
            ' BeginInit and EndInit bracket the property assignments so the component is
            ' initialized once with the new log, source and event setting.
            Me.EventLog1.BeginInit()
            Me.EventLog1.EnableRaisingEvents = True
            Me.EventLog1.Log = Me.m_ServiceSettings.Log
            Me.EventLog1.Source = Me.m_ServiceSettings.Source
            ' On .NET Framework EntryWritten is raised on the UI thread through this form, so
            ' PutLogEntry can touch the ListViews directly.
            Me.EventLog1.SynchronizingObject = Me
            Me.EventLog1.EndInit()
        Catch ex As NullReferenceException
            ' Hides the form before the error box so no half-initialized window is shown, then
            ' exits.
            Me.Visible = False
            MessageBox.Show(Me.ERR_SERVICE_NOT_EXISTS, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Application.Exit()
        End Try
    End Sub

    'Set custom command for service
    Private Sub SetCommandForService(ByVal customcommand As IserverCustomCommand)
        ' Checks the Status cached by the last Refresh in StateTimer_Tick; the enum value is sent
        ' as the service's custom command code.
        If Me.sc.Status = ServiceControllerStatus.Running Then
            Me.sc.ExecuteCommand(customcommand)
        Else
            MsgBox("iServer Service not running.", MsgBoxStyle.Exclamation, "Custom command")
        End If
    End Sub

    ''' <summary>
    ''' Start uses the running image (1) and stop the stopped image (0), the same images as the tray
    ''' state icons.
    ''' </summary>
    Private Sub SetMenuItemImages()
        Me.StartServiceToolStripMenuItem.Image = Me.ImageList1.Images(1)
        Me.StopServiceToolStripMenuItem.Image = Me.ImageList1.Images(0)
        Me.ExitServiceToolStripMenuItem.Image = Me.ImageList1.Images(3)

        Me.ParancsokTorzsletoltesToolStripMenuItem.Image = Me.ImageList1.Images(11)
        Me.ParancsokElerhetosegLetoltesToolStripMenuItem.Image = Me.ImageList1.Images(12)
        Me.ParancsokFrissitesekToolStripMenuItem.Image = Me.ImageList1.Images(12)
        Me.ParancsokTablakFeltotToolStripMenuItem.Image = Me.ImageList1.Images(9)
        Me.ParancsokBiztositasFeladasToolStripMenuItem.Image = Me.ImageList1.Images(10)
        Me.ParancsokObtevioFeladasToolStripMenuItem.Image = Me.ImageList1.Images(10)
        Me.ParancsokLibraFeladasToolStripMenuItem.Image = Me.ImageList1.Images(10)
        Me.ParancsokWebesFoglalasokToolStripMenuItem.Image = Me.ImageList1.Images(10)
    End Sub

    Private Sub StartServiceToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StartServiceToolStripMenuItem.Click
        Me.sc.Start()
    End Sub


    Private Sub StopServiceToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StopServiceToolStripMenuItem.Click
        Me.sc.Stop()
    End Sub

    Private Sub KillServiceToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KillServiceToolStripMenuItem.Click
        'The procedure gets all the processes that are running with the service's name; if there are more they will be killed too
        Dim processArray As Process()
        ' Kills every process whose name equals the service name, without going through the
        ' service controller.
        processArray = System.Diagnostics.Process.GetProcessesByName(Me.sc.ServiceName)
        For Each p As Process In processArray
            p.Kill()
        Next
    End Sub


    Private Sub ExitServiceToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitServiceToolStripMenuItem.Click
        ' Closes this manager window; the service itself is not stopped.
        Me.Close()
    End Sub

    '------------------ Custom Commands -----------------
    '----------------------------------------------------

    Private Sub Csak500_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Csak500.Click
        ' Toggling the option reloads the whole log list, so the limit takes effect at once.
        Csak500.Checked = Not Csak500.Checked
        LoadLogEntries()
    End Sub

    ''' <summary>
    ''' Each command menu item maps to one IserverCustomCommand value through SetCommandForService.
    ''' </summary>
    Private Sub ParancsokTorzsletoltesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ParancsokTorzsletoltesToolStripMenuItem.Click
        SetCommandForService(IserverCustomCommand.DownloadCorrelations)
    End Sub

    Private Sub ParancsokElerhetosegLetoltesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ParancsokElerhetosegLetoltesToolStripMenuItem.Click
        SetCommandForService(IserverCustomCommand.DownloadAvailability)
    End Sub

    Private Sub ParancsokFrissitesekToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ParancsokFrissitesekToolStripMenuItem.Click
        SetCommandForService(IserverCustomCommand.DownloadUpdates)
    End Sub

    Private Sub ParancsokTablakFeltotToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ParancsokTablakFeltotToolStripMenuItem.Click
        SetCommandForService(IserverCustomCommand.UploadFiles)
    End Sub

    'Manually send biztositas
    Private Sub ParancsokBiztositasFeladasToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ParancsokBiztositasFeladasToolStripMenuItem.Click
        SetCommandForService(IserverCustomCommand.UploadContracts)
    End Sub

    Private Sub ParancsokObtevioFeladasToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ParancsokObtevioFeladasToolStripMenuItem.Click
        SetCommandForService(IserverCustomCommand.UploadObtevioContracts)
    End Sub

    Private Sub ParancsokLibraFeladasToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ParancsokLibraFeladasToolStripMenuItem.Click
        SetCommandForService(IserverCustomCommand.UploadLibraZaradekok)
    End Sub


    Private Sub ParancsokWebesFoglalasokToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ParancsokWebesFoglalasokToolStripMenuItem.Click
        SetCommandForService(IserverCustomCommand.UploadWebFoglalasok)
    End Sub

    Private Sub KisMeretToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KisMeretToolStripMenuItem.Click
        ' Minimizes to the tray only; Restore_MenuItem_Click reverses both settings.
        Me.WindowState = FormWindowState.Minimized
        Me.ShowInTaskbar = False
    End Sub
End Class
