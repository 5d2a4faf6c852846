<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Manager
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Manager))
        Me.StateTimer = New System.Windows.Forms.Timer(Me.components)
        Me.sc = New System.ServiceProcess.ServiceController
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.StatusBar1 = New System.Windows.Forms.StatusBar
        Me.pnlServiceNameLabel = New System.Windows.Forms.StatusBarPanel
        Me.pnlServiceName = New System.Windows.Forms.StatusBarPanel
        Me.StatusBarPanel2 = New System.Windows.Forms.StatusBarPanel
        Me.VersionPanel = New System.Windows.Forms.StatusBarPanel
        Me.StatusBarPanel1 = New System.Windows.Forms.StatusBarPanel
        Me.StatePanel = New System.Windows.Forms.StatusBarPanel
        Me.IconPanel = New System.Windows.Forms.StatusBarPanel
        Me.UpTimePanel = New System.Windows.Forms.StatusBarPanel
        Me.LogLV = New System.Windows.Forms.ListView
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
        Me.EventLog1 = New System.Diagnostics.EventLog
        Me.JobLV = New System.Windows.Forms.ListView
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader5 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader6 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader7 = New System.Windows.Forms.ColumnHeader
        Me.UptimeTimer = New System.Windows.Forms.Timer(Me.components)
        Me.NotifyIcon1 = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.NotifyMenu = New System.Windows.Forms.ContextMenu
        Me.Restore_MenuItem = New System.Windows.Forms.MenuItem
        Me.MenuItem2 = New System.Windows.Forms.MenuItem
        Me.Quit_MenuItem = New System.Windows.Forms.MenuItem
        Me.Splitter1 = New System.Windows.Forms.Splitter
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.StartServiceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.StopServiceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.KillServiceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator
        Me.ExitServiceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.NézetToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Csak500 = New System.Windows.Forms.ToolStripMenuItem
        Me.ParancsokToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ParancsokTorzsletoltesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ParancsokElerhetosegLetoltesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ParancsokFrissitesekToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ParancsokTablakFeltotToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ParancsokBiztositasFeladasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ParancsokObtevioFeladasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ParancsokLibraFeladasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ParancsokWebesFoglalasokToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.KisMeretToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        CType(Me.pnlServiceNameLabel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlServiceName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StatusBarPanel2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VersionPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StatusBarPanel1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StatePanel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IconPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UpTimePanel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EventLog1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'StateTimer
        '
        Me.StateTimer.Interval = 1000
        '
        'sc
        '
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "")
        Me.ImageList1.Images.SetKeyName(1, "")
        Me.ImageList1.Images.SetKeyName(2, "")
        Me.ImageList1.Images.SetKeyName(3, "")
        Me.ImageList1.Images.SetKeyName(4, "")
        Me.ImageList1.Images.SetKeyName(5, "")
        Me.ImageList1.Images.SetKeyName(6, "")
        Me.ImageList1.Images.SetKeyName(7, "")
        Me.ImageList1.Images.SetKeyName(8, "")
        Me.ImageList1.Images.SetKeyName(9, "")
        Me.ImageList1.Images.SetKeyName(10, "")
        Me.ImageList1.Images.SetKeyName(11, "")
        Me.ImageList1.Images.SetKeyName(12, "")
        '
        'StatusBar1
        '
        Me.StatusBar1.Location = New System.Drawing.Point(0, 473)
        Me.StatusBar1.Name = "StatusBar1"
        Me.StatusBar1.Panels.AddRange(New System.Windows.Forms.StatusBarPanel() {Me.pnlServiceNameLabel, Me.pnlServiceName, Me.StatusBarPanel2, Me.VersionPanel, Me.StatusBarPanel1, Me.StatePanel, Me.IconPanel, Me.UpTimePanel})
        Me.StatusBar1.ShowPanels = True
        Me.StatusBar1.Size = New System.Drawing.Size(866, 22)
        Me.StatusBar1.TabIndex = 2
        Me.StatusBar1.Text = "StatusBar1"
        '
        'pnlServiceNameLabel
        '
        Me.pnlServiceNameLabel.BorderStyle = System.Windows.Forms.StatusBarPanelBorderStyle.None
        Me.pnlServiceNameLabel.Name = "pnlServiceNameLabel"
        Me.pnlServiceNameLabel.Text = "Service name:"
        '
        'pnlServiceName
        '
        Me.pnlServiceName.Name = "pnlServiceName"
        '
        'StatusBarPanel2
        '
        Me.StatusBarPanel2.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Contents
        Me.StatusBarPanel2.BorderStyle = System.Windows.Forms.StatusBarPanelBorderStyle.None
        Me.StatusBarPanel2.Name = "StatusBarPanel2"
        Me.StatusBarPanel2.Text = "Service version:"
        Me.StatusBarPanel2.Width = 95
        '
        'VersionPanel
        '
        Me.VersionPanel.Name = "VersionPanel"
        '
        'StatusBarPanel1
        '
        Me.StatusBarPanel1.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Contents
        Me.StatusBarPanel1.BorderStyle = System.Windows.Forms.StatusBarPanelBorderStyle.None
        Me.StatusBarPanel1.Name = "StatusBarPanel1"
        Me.StatusBarPanel1.Text = "Status:"
        Me.StatusBarPanel1.Width = 49
        '
        'StatePanel
        '
        Me.StatePanel.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Spring
        Me.StatePanel.Name = "StatePanel"
        Me.StatePanel.Width = 281
        '
        'IconPanel
        '
        Me.IconPanel.BorderStyle = System.Windows.Forms.StatusBarPanelBorderStyle.None
        Me.IconPanel.Name = "IconPanel"
        Me.IconPanel.Width = 24
        '
        'UpTimePanel
        '
        Me.UpTimePanel.Name = "UpTimePanel"
        Me.UpTimePanel.Text = "UptimePanel"
        '
        'LogLV
        '
        Me.LogLV.BackColor = System.Drawing.SystemColors.Control
        Me.LogLV.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2})
        Me.LogLV.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LogLV.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LogLV.FullRowSelect = True
        Me.LogLV.GridLines = True
        Me.LogLV.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.LogLV.HideSelection = False
        Me.LogLV.Location = New System.Drawing.Point(0, 24)
        Me.LogLV.Name = "LogLV"
        Me.LogLV.Size = New System.Drawing.Size(866, 353)
        Me.LogLV.SmallImageList = Me.ImageList1
        Me.LogLV.TabIndex = 3
        Me.LogLV.UseCompatibleStateImageBehavior = False
        Me.LogLV.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Date"
        Me.ColumnHeader1.Width = 130
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Message"
        Me.ColumnHeader2.Width = 677
        '
        'EventLog1
        '
        Me.EventLog1.Log = "IserverLog"
        Me.EventLog1.Source = "IserverSource"
        Me.EventLog1.SynchronizingObject = Me
        '
        'JobLV
        '
        Me.JobLV.BackColor = System.Drawing.Color.LightYellow
        Me.JobLV.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader4, Me.ColumnHeader3, Me.ColumnHeader5, Me.ColumnHeader6, Me.ColumnHeader7})
        Me.JobLV.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.JobLV.FullRowSelect = True
        Me.JobLV.GridLines = True
        Me.JobLV.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.JobLV.HideSelection = False
        Me.JobLV.Location = New System.Drawing.Point(0, 377)
        Me.JobLV.MultiSelect = False
        Me.JobLV.Name = "JobLV"
        Me.JobLV.Size = New System.Drawing.Size(866, 96)
        Me.JobLV.TabIndex = 24
        Me.JobLV.UseCompatibleStateImageBehavior = False
        Me.JobLV.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "Date"
        Me.ColumnHeader4.Width = 119
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "ID"
        Me.ColumnHeader3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader3.Width = 70
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "Type"
        Me.ColumnHeader5.Width = 162
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "Message"
        Me.ColumnHeader6.Width = 186
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "Status"
        Me.ColumnHeader7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader7.Width = 97
        '
        'UptimeTimer
        '
        Me.UptimeTimer.Interval = 1000
        '
        'NotifyIcon1
        '
        Me.NotifyIcon1.ContextMenu = Me.NotifyMenu
        Me.NotifyIcon1.Icon = CType(resources.GetObject("NotifyIcon1.Icon"), System.Drawing.Icon)
        Me.NotifyIcon1.Text = "iServer Service Manager - Loading..."
        Me.NotifyIcon1.Visible = True
        '
        'NotifyMenu
        '
        Me.NotifyMenu.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.Restore_MenuItem, Me.MenuItem2, Me.Quit_MenuItem})
        '
        'Restore_MenuItem
        '
        Me.Restore_MenuItem.DefaultItem = True
        Me.Restore_MenuItem.Index = 0
        Me.Restore_MenuItem.Text = "Visszaállít"
        '
        'MenuItem2
        '
        Me.MenuItem2.Index = 1
        Me.MenuItem2.Text = "-"
        '
        'Quit_MenuItem
        '
        Me.Quit_MenuItem.Index = 2
        Me.Quit_MenuItem.Text = "Kilépés"
        '
        'Splitter1
        '
        Me.Splitter1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Splitter1.Location = New System.Drawing.Point(0, 374)
        Me.Splitter1.Name = "Splitter1"
        Me.Splitter1.Size = New System.Drawing.Size(866, 3)
        Me.Splitter1.TabIndex = 28
        Me.Splitter1.TabStop = False
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.NézetToolStripMenuItem, Me.ParancsokToolStripMenuItem, Me.KisMeretToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(866, 24)
        Me.MenuStrip1.TabIndex = 30
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.StartServiceToolStripMenuItem, Me.StopServiceToolStripMenuItem, Me.KillServiceToolStripMenuItem, Me.ToolStripMenuItem1, Me.ExitServiceToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.FileToolStripMenuItem.Text = "File"
        '
        'StartServiceToolStripMenuItem
        '
        Me.StartServiceToolStripMenuItem.Name = "StartServiceToolStripMenuItem"
        Me.StartServiceToolStripMenuItem.Size = New System.Drawing.Size(137, 22)
        Me.StartServiceToolStripMenuItem.Text = "Start service"
        '
        'StopServiceToolStripMenuItem
        '
        Me.StopServiceToolStripMenuItem.Name = "StopServiceToolStripMenuItem"
        Me.StopServiceToolStripMenuItem.Size = New System.Drawing.Size(137, 22)
        Me.StopServiceToolStripMenuItem.Text = "Stop service"
        '
        'KillServiceToolStripMenuItem
        '
        Me.KillServiceToolStripMenuItem.Name = "KillServiceToolStripMenuItem"
        Me.KillServiceToolStripMenuItem.Size = New System.Drawing.Size(137, 22)
        Me.KillServiceToolStripMenuItem.Text = "Kill service"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(134, 6)
        '
        'ExitServiceToolStripMenuItem
        '
        Me.ExitServiceToolStripMenuItem.Name = "ExitServiceToolStripMenuItem"
        Me.ExitServiceToolStripMenuItem.Size = New System.Drawing.Size(137, 22)
        Me.ExitServiceToolStripMenuItem.Text = "Exit"
        '
        'NézetToolStripMenuItem
        '
        Me.NézetToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Csak500})
        Me.NézetToolStripMenuItem.Name = "NézetToolStripMenuItem"
        Me.NézetToolStripMenuItem.Size = New System.Drawing.Size(49, 20)
        Me.NézetToolStripMenuItem.Text = "Nézet"
        '
        'Csak500
        '
        Me.Csak500.Checked = True
        Me.Csak500.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Csak500.Name = "Csak500"
        Me.Csak500.Size = New System.Drawing.Size(224, 22)
        Me.Csak500.Text = "Csak az utolsó 500 bejegyzés"
        '
        'ParancsokToolStripMenuItem
        '
        Me.ParancsokToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ParancsokTorzsletoltesToolStripMenuItem, Me.ParancsokElerhetosegLetoltesToolStripMenuItem, Me.ParancsokFrissitesekToolStripMenuItem, Me.ParancsokTablakFeltotToolStripMenuItem, Me.ParancsokBiztositasFeladasToolStripMenuItem, Me.ParancsokObtevioFeladasToolStripMenuItem, Me.ParancsokLibraFeladasToolStripMenuItem, Me.ParancsokWebesFoglalasokToolStripMenuItem})
        Me.ParancsokToolStripMenuItem.Name = "ParancsokToolStripMenuItem"
        Me.ParancsokToolStripMenuItem.Size = New System.Drawing.Size(73, 20)
        Me.ParancsokToolStripMenuItem.Text = "Parancsok"
        '
        'ParancsokTorzsletoltesToolStripMenuItem
        '
        Me.ParancsokTorzsletoltesToolStripMenuItem.Name = "ParancsokTorzsletoltesToolStripMenuItem"
        Me.ParancsokTorzsletoltesToolStripMenuItem.Size = New System.Drawing.Size(201, 22)
        Me.ParancsokTorzsletoltesToolStripMenuItem.Text = "Törzsadatok letöltése"
        '
        'ParancsokElerhetosegLetoltesToolStripMenuItem
        '
        Me.ParancsokElerhetosegLetoltesToolStripMenuItem.Name = "ParancsokElerhetosegLetoltesToolStripMenuItem"
        Me.ParancsokElerhetosegLetoltesToolStripMenuItem.Size = New System.Drawing.Size(201, 22)
        Me.ParancsokElerhetosegLetoltesToolStripMenuItem.Text = "Elérhetőségek letöltése"
        '
        'ParancsokFrissitesekToolStripMenuItem
        '
        Me.ParancsokFrissitesekToolStripMenuItem.Name = "ParancsokFrissitesekToolStripMenuItem"
        Me.ParancsokFrissitesekToolStripMenuItem.Size = New System.Drawing.Size(201, 22)
        Me.ParancsokFrissitesekToolStripMenuItem.Text = "Frissítések letöltése"
        '
        'ParancsokTablakFeltotToolStripMenuItem
        '
        Me.ParancsokTablakFeltotToolStripMenuItem.Name = "ParancsokTablakFeltotToolStripMenuItem"
        Me.ParancsokTablakFeltotToolStripMenuItem.Size = New System.Drawing.Size(201, 22)
        Me.ParancsokTablakFeltotToolStripMenuItem.Text = "Táblák feltöltése"
        '
        'ParancsokBiztositasFeladasToolStripMenuItem
        '
        Me.ParancsokBiztositasFeladasToolStripMenuItem.Name = "ParancsokBiztositasFeladasToolStripMenuItem"
        Me.ParancsokBiztositasFeladasToolStripMenuItem.Size = New System.Drawing.Size(201, 22)
        Me.ParancsokBiztositasFeladasToolStripMenuItem.Text = "Biztosítás feladás"
        '
        'ParancsokObtevioFeladasToolStripMenuItem
        '
        Me.ParancsokObtevioFeladasToolStripMenuItem.Name = "ParancsokObtevioFeladasToolStripMenuItem"
        Me.ParancsokObtevioFeladasToolStripMenuItem.Size = New System.Drawing.Size(201, 22)
        Me.ParancsokObtevioFeladasToolStripMenuItem.Text = "Obtevio biztosítás feladás"
        '
        'ParancsokLibraFeladasToolStripMenuItem
        '
        Me.ParancsokLibraFeladasToolStripMenuItem.Name = "ParancsokLibraFeladasToolStripMenuItem"
        Me.ParancsokLibraFeladasToolStripMenuItem.Size = New System.Drawing.Size(201, 22)
        Me.ParancsokLibraFeladasToolStripMenuItem.Text = "Libra feladás"
        '
        'ParancsokWebesFoglalasokToolStripMenuItem
        '
        Me.ParancsokWebesFoglalasokToolStripMenuItem.Name = "ParancsokWebesFoglalasokToolStripMenuItem"
        Me.ParancsokWebesFoglalasokToolStripMenuItem.Size = New System.Drawing.Size(201, 22)
        Me.ParancsokWebesFoglalasokToolStripMenuItem.Text = "Webes foglalások"
        '
        'KisMeretToolStripMenuItem
        '
        Me.KisMeretToolStripMenuItem.Name = "KisMeretToolStripMenuItem"
        Me.KisMeretToolStripMenuItem.Size = New System.Drawing.Size(68, 20)
        Me.KisMeretToolStripMenuItem.Text = "Kis méret"
        '
        'Manager
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(866, 495)
        Me.ControlBox = False
        Me.Controls.Add(Me.Splitter1)
        Me.Controls.Add(Me.LogLV)
        Me.Controls.Add(Me.JobLV)
        Me.Controls.Add(Me.StatusBar1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "Manager"
        Me.Text = "iServer Service Manager"
        CType(Me.pnlServiceNameLabel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlServiceName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StatusBarPanel2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VersionPanel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StatusBarPanel1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StatePanel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IconPanel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UpTimePanel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EventLog1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Private WithEvents StateTimer As System.Windows.Forms.Timer
    Private WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents StatusBar1 As System.Windows.Forms.StatusBar
    Private WithEvents StatusBarPanel1 As System.Windows.Forms.StatusBarPanel
    Private WithEvents StatePanel As System.Windows.Forms.StatusBarPanel
    Private WithEvents IconPanel As System.Windows.Forms.StatusBarPanel
    Private WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Private WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents EventLog1 As System.Diagnostics.EventLog
    Friend WithEvents LogLV As System.Windows.Forms.ListView
    Friend WithEvents JobLV As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader7 As System.Windows.Forms.ColumnHeader
    Private WithEvents UpTimePanel As System.Windows.Forms.StatusBarPanel
    Friend WithEvents UptimeTimer As System.Windows.Forms.Timer
    Friend WithEvents NotifyIcon1 As System.Windows.Forms.NotifyIcon
    Friend WithEvents NotifyMenu As System.Windows.Forms.ContextMenu
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents Restore_MenuItem As System.Windows.Forms.MenuItem
    Friend WithEvents Quit_MenuItem As System.Windows.Forms.MenuItem
    Private WithEvents StatusBarPanel2 As System.Windows.Forms.StatusBarPanel
    Private WithEvents VersionPanel As System.Windows.Forms.StatusBarPanel
    Friend WithEvents Splitter1 As System.Windows.Forms.Splitter
    Private WithEvents pnlServiceName As System.Windows.Forms.StatusBarPanel
    Private WithEvents pnlServiceNameLabel As System.Windows.Forms.StatusBarPanel
    Private WithEvents sc As System.ServiceProcess.ServiceController
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NézetToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ParancsokToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents KisMeretToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StartServiceToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StopServiceToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents KillServiceToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ExitServiceToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Csak500 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ParancsokTorzsletoltesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ParancsokElerhetosegLetoltesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ParancsokFrissitesekToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ParancsokTablakFeltotToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ParancsokBiztositasFeladasToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ParancsokObtevioFeladasToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ParancsokLibraFeladasToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ParancsokWebesFoglalasokToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

End Class
