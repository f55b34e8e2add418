<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmWinBoost
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmWinBoost))
        Me.lbServices = New System.Windows.Forms.ListBox()
        Me.btnStop = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lbProcess = New System.Windows.Forms.ListBox()
        Me.btnStart = New System.Windows.Forms.Button()
        Me.btnKill = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtError = New System.Windows.Forms.TextBox()
        Me.btnClear = New System.Windows.Forms.Button()
        Me.btnRefresh = New System.Windows.Forms.Button()
        Me.tabContainer = New System.Windows.Forms.TabControl()
        Me.svcManager = New System.Windows.Forms.TabPage()
        Me.lblCounter = New System.Windows.Forms.Label()
        Me.lvServices = New WallpaperChanger.SortableListView()
        Me.DisplayName = New System.Windows.Forms.ColumnHeader()
        Me.SvcName = New System.Windows.Forms.ColumnHeader()
        Me.SvcState = New System.Windows.Forms.ColumnHeader()
        Me.btnStop2 = New System.Windows.Forms.Button()
        Me.btnStart2 = New System.Windows.Forms.Button()
        Me.btnServiceRefresh = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.AppManager = New System.Windows.Forms.TabPage()
        Me.tabContainer.SuspendLayout()
        Me.svcManager.SuspendLayout()
        Me.AppManager.SuspendLayout()
        Me.SuspendLayout()
        '
        'lbServices
        '
        Me.lbServices.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lbServices.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbServices.FormattingEnabled = True
        Me.lbServices.ItemHeight = 16
        Me.lbServices.Items.AddRange(New Object() {"Alerter", "ALG", "AppMgmt", "BITS", "CiSvc", "ClipSrv", "COMSysApp", "CryptSvc", "dmadmin", "dmserver", "EventSystem", "FastUserSwitchingCompatibility", "helpsvc", "HidServ", "HTTPFilter", "ImapiService", "LanmanServer", "LmHosts", "Messenger", "mnmsrvc", "MSDTC", "NetDDE", "NetDDEdsdm", "Netlogon", "Nla", "NtLmSsp", "PolicyAgent", "ProtectedStorage", "RDSessMgr", "RemoteAccess", "RemoteRegistry", "RpcLocator", "RSVP", "SCardSvr", "Schedule", "seclogon", "SENS", "ShellHWDetection", "Spooler", "srservice", "SSDPSRV", "stisvc", "SwPrv", "SysmonLog", "TermService", "TlntSvr", "TrkWks", "UPS", "vds", "W32Time", "WebClient", "WmdmPmSN", "Wmi", "WmiApSrv", "wuauserv", "xmlprov"})
        Me.lbServices.Location = New System.Drawing.Point(8, 28)
        Me.lbServices.Name = "lbServices"
        Me.lbServices.Size = New System.Drawing.Size(177, 228)
        Me.lbServices.Sorted = True
        Me.lbServices.TabIndex = 2
        '
        'btnStop
        '
        Me.btnStop.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnStop.Location = New System.Drawing.Point(110, 272)
        Me.btnStop.Name = "btnStop"
        Me.btnStop.Size = New System.Drawing.Size(75, 23)
        Me.btnStop.TabIndex = 3
        Me.btnStop.Text = "Stop"
        Me.btnStop.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Trebuchet MS", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(11, 5)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(167, 20)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Memory eating Services"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Trebuchet MS", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(8, 7)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(108, 20)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "Process Names"
        '
        'lbProcess
        '
        Me.lbProcess.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lbProcess.ForeColor = System.Drawing.Color.Black
        Me.lbProcess.FormattingEnabled = True
        Me.lbProcess.Location = New System.Drawing.Point(5, 30)
        Me.lbProcess.Name = "lbProcess"
        Me.lbProcess.Size = New System.Drawing.Size(558, 238)
        Me.lbProcess.Sorted = True
        Me.lbProcess.TabIndex = 6
        '
        'btnStart
        '
        Me.btnStart.Enabled = False
        Me.btnStart.Location = New System.Drawing.Point(12, 272)
        Me.btnStart.Name = "btnStart"
        Me.btnStart.Size = New System.Drawing.Size(75, 23)
        Me.btnStart.TabIndex = 7
        Me.btnStart.Text = "Start"
        Me.btnStart.UseVisualStyleBackColor = True
        '
        'btnKill
        '
        Me.btnKill.Location = New System.Drawing.Point(193, 274)
        Me.btnKill.Name = "btnKill"
        Me.btnKill.Size = New System.Drawing.Size(75, 23)
        Me.btnKill.TabIndex = 8
        Me.btnKill.Text = "Kill"
        Me.btnKill.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Trebuchet MS", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(7, 338)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(64, 20)
        Me.Label3.TabIndex = 9
        Me.Label3.Text = "Message"
        '
        'txtError
        '
        Me.txtError.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtError.Location = New System.Drawing.Point(77, 336)
        Me.txtError.Multiline = True
        Me.txtError.Name = "txtError"
        Me.txtError.ReadOnly = True
        Me.txtError.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtError.Size = New System.Drawing.Size(509, 45)
        Me.txtError.TabIndex = 10
        '
        'btnClear
        '
        Me.btnClear.Location = New System.Drawing.Point(5, 357)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(68, 23)
        Me.btnClear.TabIndex = 11
        Me.btnClear.Text = "Clear"
        Me.btnClear.UseVisualStyleBackColor = True
        '
        'btnRefresh
        '
        Me.btnRefresh.Location = New System.Drawing.Point(300, 274)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(75, 23)
        Me.btnRefresh.TabIndex = 12
        Me.btnRefresh.Text = "Refresh"
        Me.btnRefresh.UseVisualStyleBackColor = True
        '
        'tabContainer
        '
        Me.tabContainer.Controls.Add(Me.svcManager)
        Me.tabContainer.Controls.Add(Me.AppManager)
        Me.tabContainer.Location = New System.Drawing.Point(4, 5)
        Me.tabContainer.Name = "tabContainer"
        Me.tabContainer.SelectedIndex = 0
        Me.tabContainer.ShowToolTips = True
        Me.tabContainer.Size = New System.Drawing.Size(582, 328)
        Me.tabContainer.TabIndex = 13
        '
        'svcManager
        '
        Me.svcManager.AutoScroll = True
        Me.svcManager.Controls.Add(Me.lblCounter)
        Me.svcManager.Controls.Add(Me.lvServices)
        Me.svcManager.Controls.Add(Me.btnStop2)
        Me.svcManager.Controls.Add(Me.btnStart2)
        Me.svcManager.Controls.Add(Me.btnServiceRefresh)
        Me.svcManager.Controls.Add(Me.Label4)
        Me.svcManager.Controls.Add(Me.lbServices)
        Me.svcManager.Controls.Add(Me.btnStop)
        Me.svcManager.Controls.Add(Me.Label1)
        Me.svcManager.Controls.Add(Me.btnStart)
        Me.svcManager.Location = New System.Drawing.Point(4, 22)
        Me.svcManager.Name = "svcManager"
        Me.svcManager.Padding = New System.Windows.Forms.Padding(3)
        Me.svcManager.Size = New System.Drawing.Size(574, 302)
        Me.svcManager.TabIndex = 0
        Me.svcManager.Text = "Service Manager"
        Me.svcManager.ToolTipText = "Service Manager"
        Me.svcManager.UseVisualStyleBackColor = True
        '
        'lblCounter
        '
        Me.lblCounter.Font = New System.Drawing.Font("Trebuchet MS", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCounter.Location = New System.Drawing.Point(374, 5)
        Me.lblCounter.Name = "lblCounter"
        Me.lblCounter.Size = New System.Drawing.Size(194, 20)
        Me.lblCounter.TabIndex = 15
        Me.lblCounter.Text = "Running services"
        Me.lblCounter.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lvServices
        '
        Me.lvServices.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lvServices.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.DisplayName, Me.SvcName, Me.SvcState})
        Me.lvServices.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lvServices.FullRowSelect = True
        Me.lvServices.Location = New System.Drawing.Point(191, 28)
        Me.lvServices.Name = "lvServices"
        Me.lvServices.Size = New System.Drawing.Size(379, 238)
        Me.lvServices.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.lvServices.SortStyle = WallpaperChanger.SortableListView.SortStyles.SortSelectedColumn
        Me.lvServices.TabIndex = 14
        Me.lvServices.UseCompatibleStateImageBehavior = False
        Me.lvServices.View = System.Windows.Forms.View.Details
        '
        'DisplayName
        '
        Me.DisplayName.Text = "Display Name"
        Me.DisplayName.Width = 175
        '
        'SvcName
        '
        Me.SvcName.Text = "Name"
        Me.SvcName.Width = 125
        '
        'SvcState
        '
        Me.SvcState.Text = "State"
        Me.SvcState.Width = 75
        '
        'btnStop2
        '
        Me.btnStop2.Location = New System.Drawing.Point(467, 272)
        Me.btnStop2.Name = "btnStop2"
        Me.btnStop2.Size = New System.Drawing.Size(75, 23)
        Me.btnStop2.TabIndex = 13
        Me.btnStop2.Text = "Stop"
        Me.btnStop2.UseVisualStyleBackColor = True
        '
        'btnStart2
        '
        Me.btnStart2.Location = New System.Drawing.Point(349, 272)
        Me.btnStart2.Name = "btnStart2"
        Me.btnStart2.Size = New System.Drawing.Size(75, 23)
        Me.btnStart2.TabIndex = 12
        Me.btnStart2.Text = "Start"
        Me.btnStart2.UseVisualStyleBackColor = True
        '
        'btnServiceRefresh
        '
        Me.btnServiceRefresh.Location = New System.Drawing.Point(232, 272)
        Me.btnServiceRefresh.Name = "btnServiceRefresh"
        Me.btnServiceRefresh.Size = New System.Drawing.Size(75, 23)
        Me.btnServiceRefresh.TabIndex = 11
        Me.btnServiceRefresh.Text = "Refresh"
        Me.btnServiceRefresh.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Trebuchet MS", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(194, 5)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(128, 20)
        Me.Label4.TabIndex = 9
        Me.Label4.Text = "List of all services"
        '
        'AppManager
        '
        Me.AppManager.Controls.Add(Me.lbProcess)
        Me.AppManager.Controls.Add(Me.btnRefresh)
        Me.AppManager.Controls.Add(Me.Label2)
        Me.AppManager.Controls.Add(Me.btnKill)
        Me.AppManager.Location = New System.Drawing.Point(4, 22)
        Me.AppManager.Name = "AppManager"
        Me.AppManager.Padding = New System.Windows.Forms.Padding(3)
        Me.AppManager.Size = New System.Drawing.Size(574, 302)
        Me.AppManager.TabIndex = 1
        Me.AppManager.Text = "Process Manager"
        Me.AppManager.ToolTipText = "Process Manager"
        Me.AppManager.UseVisualStyleBackColor = True
        '
        'frmWinBoost
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(588, 385)
        Me.Controls.Add(Me.tabContainer)
        Me.Controls.Add(Me.btnClear)
        Me.Controls.Add(Me.txtError)
        Me.Controls.Add(Me.Label3)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmWinBoost"
        Me.Text = "Win Booster"
        Me.tabContainer.ResumeLayout(False)
        Me.svcManager.ResumeLayout(False)
        Me.svcManager.PerformLayout()
        Me.AppManager.ResumeLayout(False)
        Me.AppManager.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Private WithEvents lbServices As System.Windows.Forms.ListBox
    Private WithEvents Label1 As System.Windows.Forms.Label
    Private WithEvents Label2 As System.Windows.Forms.Label
    Private WithEvents lbProcess As System.Windows.Forms.ListBox
    Private WithEvents btnStart As System.Windows.Forms.Button
    Private WithEvents btnKill As System.Windows.Forms.Button
    Private WithEvents btnStop As System.Windows.Forms.Button
    Private WithEvents Label3 As System.Windows.Forms.Label
    Private WithEvents txtError As System.Windows.Forms.TextBox
    Private WithEvents btnClear As System.Windows.Forms.Button
    Private WithEvents btnRefresh As System.Windows.Forms.Button
    Private WithEvents tabContainer As System.Windows.Forms.TabControl
    Private WithEvents svcManager As System.Windows.Forms.TabPage
    Private WithEvents AppManager As System.Windows.Forms.TabPage
    Private WithEvents Label4 As System.Windows.Forms.Label
    Private WithEvents btnServiceRefresh As System.Windows.Forms.Button
    Private WithEvents btnStart2 As System.Windows.Forms.Button
    Private WithEvents btnStop2 As System.Windows.Forms.Button
    Private WithEvents lvServices As SortableListView
    Private WithEvents DisplayName As System.Windows.Forms.ColumnHeader
    Private WithEvents SvcName As System.Windows.Forms.ColumnHeader
    Private WithEvents SvcState As System.Windows.Forms.ColumnHeader
    Private WithEvents lblCounter As System.Windows.Forms.Label
End Class
