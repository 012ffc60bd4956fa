Imports System.Drawing.Drawing2D
Imports System.Runtime.InteropServices
Imports System.Threading
Imports Microsoft.Win32
Imports System.Management
Imports System.Xml.Serialization
Imports Microsoft.VisualBasic.PowerPacks
Partial Public Class iRadioMain
    Inherits System.Windows.Forms.Form

    Private WithEvents TabControl As System.Windows.Forms.TabControl
    Friend WithEvents StatusStrip As System.Windows.Forms.StatusStrip

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(iRadioMain))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.btnChannel = New System.Windows.Forms.Button()
        Me.btnRun = New System.Windows.Forms.Button()
        Me.btnAdd = New System.Windows.Forms.Button()
        Me.TimerSetAutoOp = New System.Windows.Forms.Timer(Me.components)
        Me.ToolTip2 = New System.Windows.Forms.ToolTip(Me.components)
        Me.lblSlogan = New System.Windows.Forms.Label()
        Me.btnRecord = New System.Windows.Forms.Button()
        Me.PictureBoxSize15 = New System.Windows.Forms.PictureBox()
        Me.btnMute = New System.Windows.Forms.Button()
        Me.PictureBoxSize2 = New System.Windows.Forms.PictureBox()
        Me.PictureBoxSize1 = New System.Windows.Forms.PictureBox()
        Me.btnStop = New System.Windows.Forms.Button()
        Me.PictureBoxSizeFull = New System.Windows.Forms.PictureBox()
        Me.btnPlay = New System.Windows.Forms.Button()
        Me.txtFind = New System.Windows.Forms.TextBox()
        Me.NotifyIcon = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.NotifyIconContextMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuNiRestore = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuNiPlay = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuNiMute = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuNiVolume = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuNiShowVisualizationsFullScreen = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuNiDisconnect = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuNiAbout = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuNiExit = New System.Windows.Forms.ToolStripMenuItem()
        Me.ButtonContextMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuClearStation = New System.Windows.Forms.ToolStripMenuItem()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.rbtStation6 = New System.Windows.Forms.RadioButton()
        Me.rbtStation5 = New System.Windows.Forms.RadioButton()
        Me.rbtStation4 = New System.Windows.Forms.RadioButton()
        Me.rbtStation3 = New System.Windows.Forms.RadioButton()
        Me.rbtStation2 = New System.Windows.Forms.RadioButton()
        Me.rbtStation1 = New System.Windows.Forms.RadioButton()
        Me.TabControl = New System.Windows.Forms.TabControl()
        Me.tabStationList = New System.Windows.Forms.TabPage()
        Me.lvwChannelList = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader5 = New System.Windows.Forms.ColumnHeader()
        Me.StationListViewContextMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuStationLvPlay = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuLvAdd = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuStationLvAddStation1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuStationLvAddStation2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuStationLvAddStation3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuStationLvAddStation4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuStationLvAddStation5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuStationLvAddStation6 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuAddCollect = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuNewStation = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuStationEditStation = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuStationDeleteStation = New System.Windows.Forms.ToolStripMenuItem()
        Me.tabChinaRadio = New System.Windows.Forms.TabPage()
        Me.lvwChinaRadio = New System.Windows.Forms.ListView()
        Me.ColumnHeader6 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader7 = New System.Windows.Forms.ColumnHeader()
        Me.StationListListViewContextMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuSelectStationList = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuNewStationList = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuEditStationList = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuDeleteStationList = New System.Windows.Forms.ToolStripMenuItem()
        Me.tabWorldRadio = New System.Windows.Forms.TabPage()
        Me.lvwWorldRadio = New System.Windows.Forms.ListView()
        Me.ColumnHeader8 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader9 = New System.Windows.Forms.ColumnHeader()
        Me.tabChinaTV = New System.Windows.Forms.TabPage()
        Me.lvwChinaTV = New System.Windows.Forms.ListView()
        Me.ColumnHeader10 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader11 = New System.Windows.Forms.ColumnHeader()
        Me.tabWorldTV = New System.Windows.Forms.TabPage()
        Me.lvwWorldTV = New System.Windows.Forms.ListView()
        Me.ColumnHeader12 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader13 = New System.Windows.Forms.ColumnHeader()
        Me.TabCollect = New System.Windows.Forms.TabPage()
        Me.lvwCollect = New System.Windows.Forms.ListView()
        Me.ColumnHeader14 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader15 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader16 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader17 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader18 = New System.Windows.Forms.ColumnHeader()
        Me.CollectMenuStrip = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuCollectPlay = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuCollectDelete = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuCollectDeleteAll = New System.Windows.Forms.ToolStripMenuItem()
        Me.TabHistory = New System.Windows.Forms.TabPage()
        Me.lvwHistory = New System.Windows.Forms.ListView()
        Me.ColumnHeader19 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader20 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader21 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader22 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader23 = New System.Windows.Forms.ColumnHeader()
        Me.HistoryMenuStrip = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuHistoryPlay = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuHistoryDelete = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuHistoryDeleteAll = New System.Windows.Forms.ToolStripMenuItem()
        Me.lvwStations = New System.Windows.Forms.ListView()
        Me.pnlWeather = New System.Windows.Forms.Panel()
        Me.WebBrowser1 = New System.Windows.Forms.WebBrowser()
        Me.WebBrowserAD = New System.Windows.Forms.WebBrowser()
        Me.CBoxM = New System.Windows.Forms.ComboBox()
        Me.CBoxH = New System.Windows.Forms.ComboBox()
        Me.PanelContrl = New System.Windows.Forms.Panel()
        Me.trkVolume = New System.Windows.Forms.TrackBar()
        Me.lblStation = New System.Windows.Forms.Label()
        Me.lblLocation = New System.Windows.Forms.Label()
        Me.LBToday = New System.Windows.Forms.Label()
        Me.picStation = New System.Windows.Forms.PictureBox()
        Me.TimerDayTime = New System.Windows.Forms.Timer(Me.components)
        Me.StatusStrip = New System.Windows.Forms.StatusStrip()
        Me.lblWmp = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblCurrentPosition = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblStatus = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblBuffering = New System.Windows.Forms.ToolStripStatusLabel()
        Me.prgStatusStrip = New System.Windows.Forms.ToolStripProgressBar()
        Me.tmrInfo = New System.Windows.Forms.Timer(Me.components)
        Me.tmrBuffering = New System.Windows.Forms.Timer(Me.components)
        Me.tmrDisplay = New System.Windows.Forms.Timer(Me.components)
        Me.llbWebsite = New System.Windows.Forms.Label()
        Me.tmrRotatePictureText = New System.Windows.Forms.Timer(Me.components)
        Me.rbLogout = New System.Windows.Forms.CheckBox()
        Me.rbReboot = New System.Windows.Forms.CheckBox()
        Me.rbShutdown = New System.Windows.Forms.CheckBox()
        Me.rbOpen = New System.Windows.Forms.CheckBox()
        Me.rbClose = New System.Windows.Forms.CheckBox()
        Me.mnuFile = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuOpenUrl = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuDisconnect = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuExit = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuAppearance = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuOpacity = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuOpacity100 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuOpacity90 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuOpacity80 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuOpacity70 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuOpacity60 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuOpacity50 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuOpacity40 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuOpacity30 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuOpacity20 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuOpacity10 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuColors = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuBlue = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuYellow = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuFuchsia = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuGray = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuGreen = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuOrange = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuRed = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuTeal = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuLanguage = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuChineseS = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuDisplayCoverArt = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuDisplayVisualizations = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuRotateStationInfo = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuDisplaySplashScreen = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuOptions = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuAutoPlay = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuDisplayTooltips = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuKeepOnTop = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuStartAsIcon = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuStartWithWindows = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuCenterForm = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuResetSettings = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuInfo = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuStatistics = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuHelp = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuFeedback = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuUpgrade = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuAbout = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuStrip = New System.Windows.Forms.MenuStrip()
        Me.特殊频道ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.苏州新闻综合频道ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.苏州社会经济频道ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.苏州文化生活频道ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.苏州生活资讯频道ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.lblAutoRunTime = New System.Windows.Forms.Label()
        Me.lblTime = New System.Windows.Forms.Label()
        Me.lblLogout = New System.Windows.Forms.Label()
        Me.lblReset = New System.Windows.Forms.Label()
        Me.lblShutdown = New System.Windows.Forms.Label()
        Me.lblRadio = New System.Windows.Forms.Label()
        Me.lblOpen = New System.Windows.Forms.Label()
        Me.lblClose = New System.Windows.Forms.Label()
        Me.WebBrowser2 = New System.Windows.Forms.WebBrowser()
        Me.Player = New AxWMPLib.AxWindowsMediaPlayer()
        CType(Me.PictureBoxSize15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxSize2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxSize1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxSizeFull, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NotifyIconContextMenu.SuspendLayout()
        Me.ButtonContextMenu.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.TabControl.SuspendLayout()
        Me.tabStationList.SuspendLayout()
        Me.StationListViewContextMenu.SuspendLayout()
        Me.tabChinaRadio.SuspendLayout()
        Me.StationListListViewContextMenu.SuspendLayout()
        Me.tabWorldRadio.SuspendLayout()
        Me.tabChinaTV.SuspendLayout()
        Me.tabWorldTV.SuspendLayout()
        Me.TabCollect.SuspendLayout()
        Me.CollectMenuStrip.SuspendLayout()
        Me.TabHistory.SuspendLayout()
        Me.HistoryMenuStrip.SuspendLayout()
        Me.pnlWeather.SuspendLayout()
        Me.PanelContrl.SuspendLayout()
        CType(Me.trkVolume, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picStation, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StatusStrip.SuspendLayout()
        Me.MenuStrip.SuspendLayout()
        CType(Me.Player, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ToolTip1
        '
        Me.ToolTip1.BackColor = System.Drawing.SystemColors.Control
        Me.ToolTip1.ForeColor = System.Drawing.Color.Black
        Me.ToolTip1.IsBalloon = True
        Me.ToolTip1.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.ToolTip1.ToolTipTitle = "Media Player 10"
        '
        'btnChannel
        '
        Me.btnChannel.AutoSize = True
        Me.btnChannel.BackgroundImage = My.Resources.GrayButtonList
        Me.btnChannel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnChannel.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnChannel.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(128, 128, 255)
        Me.btnChannel.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Blue
        Me.btnChannel.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.btnChannel.Location = New System.Drawing.Point(155, 400)
        Me.btnChannel.Name = "btnChannel"
        Me.btnChannel.Size = New System.Drawing.Size(68, 34)
        Me.btnChannel.TabIndex = 11
        Me.btnChannel.Text = "频 道"
        Me.ToolTip2.SetToolTip(Me.btnChannel, "官方提供的所有频道清单")
        Me.btnChannel.UseVisualStyleBackColor = True
        '
        'btnRun
        '
        Me.btnRun.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btnRun.BackgroundImage = My.Resources.GrayButtonRun
        Me.btnRun.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnRun.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnRun.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(128, 128, 255)
        Me.btnRun.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Blue
        Me.btnRun.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.btnRun.Location = New System.Drawing.Point(13, 400)
        Me.btnRun.Name = "btnRun"
        Me.btnRun.Size = New System.Drawing.Size(68, 34)
        Me.btnRun.TabIndex = 9
        Me.btnRun.Text = "启  动"
        Me.ToolTip2.SetToolTip(Me.btnRun, "启动、关闭定时功能")
        Me.btnRun.UseVisualStyleBackColor = True
        '
        'btnAdd
        '
        Me.btnAdd.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btnAdd.BackgroundImage = My.Resources.GrayButtonNew
        Me.btnAdd.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnAdd.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnAdd.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(128, 128, 255)
        Me.btnAdd.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Blue
        Me.btnAdd.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.btnAdd.Location = New System.Drawing.Point(84, 400)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(68, 34)
        Me.btnAdd.TabIndex = 10
        Me.btnAdd.Text = "新 增"
        Me.ToolTip2.SetToolTip(Me.btnAdd, "向我们提供星光视听机未收集的频道信息")
        Me.btnAdd.UseVisualStyleBackColor = True
        '
        'TimerSetAutoOp
        '
        Me.TimerSetAutoOp.Interval = 1000
        '
        'lblSlogan
        '
        Me.lblSlogan.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblSlogan.BackColor = System.Drawing.Color.Transparent
        Me.lblSlogan.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lblSlogan.ForeColor = System.Drawing.Color.Teal
        Me.lblSlogan.Location = New System.Drawing.Point(391, 259)
        Me.lblSlogan.Name = "lblSlogan"
        Me.lblSlogan.Size = New System.Drawing.Size(192, 20)
        Me.lblSlogan.TabIndex = 142
        Me.lblSlogan.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ToolTip2.SetToolTip(Me.lblSlogan, "Station Name")
        Me.lblSlogan.UseMnemonic = False
        '
        'btnRecord
        '
        Me.btnRecord.AutoSize = True
        Me.btnRecord.Image = CType(resources.GetObject("btnRecord.Image"), System.Drawing.Image)
        Me.btnRecord.ImageAlign = System.Drawing.ContentAlignment.BottomRight
        Me.btnRecord.Location = New System.Drawing.Point(451, 282)
        Me.btnRecord.Name = "btnRecord"
        Me.btnRecord.Size = New System.Drawing.Size(30, 30)
        Me.btnRecord.TabIndex = 7
        Me.ToolTip2.SetToolTip(Me.btnRecord, "录制")
        Me.btnRecord.UseVisualStyleBackColor = True
        '
        'PictureBoxSize15
        '
        Me.PictureBoxSize15.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBoxSize15.Image = My.Resources._1_5x
        Me.PictureBoxSize15.Location = New System.Drawing.Point(417, 188)
        Me.PictureBoxSize15.Name = "PictureBoxSize15"
        Me.PictureBoxSize15.Size = New System.Drawing.Size(27, 18)
        Me.PictureBoxSize15.TabIndex = 116
        Me.PictureBoxSize15.TabStop = False
        Me.ToolTip2.SetToolTip(Me.PictureBoxSize15, "以1.5倍大小模式单独显示视频")
        '
        'btnMute
        '
        Me.btnMute.Image = My.Resources.Vmute
        Me.btnMute.Location = New System.Drawing.Point(482, 282)
        Me.btnMute.Name = "btnMute"
        Me.btnMute.Size = New System.Drawing.Size(30, 30)
        Me.btnMute.TabIndex = 8
        Me.ToolTip2.SetToolTip(Me.btnMute, "点击关闭声音")
        Me.btnMute.UseVisualStyleBackColor = True
        '
        'PictureBoxSize2
        '
        Me.PictureBoxSize2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBoxSize2.Image = My.Resources._2x
        Me.PictureBoxSize2.Location = New System.Drawing.Point(446, 188)
        Me.PictureBoxSize2.Name = "PictureBoxSize2"
        Me.PictureBoxSize2.Size = New System.Drawing.Size(27, 18)
        Me.PictureBoxSize2.TabIndex = 117
        Me.PictureBoxSize2.TabStop = False
        Me.ToolTip2.SetToolTip(Me.PictureBoxSize2, "以2倍大小模式单独显示视频")
        '
        'PictureBoxSize1
        '
        Me.PictureBoxSize1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBoxSize1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBoxSize1.Image = My.Resources._1x
        Me.PictureBoxSize1.Location = New System.Drawing.Point(388, 188)
        Me.PictureBoxSize1.Name = "PictureBoxSize1"
        Me.PictureBoxSize1.Size = New System.Drawing.Size(27, 18)
        Me.PictureBoxSize1.TabIndex = 119
        Me.PictureBoxSize1.TabStop = False
        Me.ToolTip2.SetToolTip(Me.PictureBoxSize1, "以标准大小模式单独显示视频")
        '
        'btnStop
        '
        Me.btnStop.AutoSize = True
        Me.btnStop.Image = My.Resources.Vstop
        Me.btnStop.Location = New System.Drawing.Point(420, 282)
        Me.btnStop.Name = "btnStop"
        Me.btnStop.Size = New System.Drawing.Size(30, 30)
        Me.btnStop.TabIndex = 6
        Me.ToolTip2.SetToolTip(Me.btnStop, "断开")
        Me.btnStop.UseVisualStyleBackColor = True
        '
        'PictureBoxSizeFull
        '
        Me.PictureBoxSizeFull.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBoxSizeFull.Image = My.Resources.full
        Me.PictureBoxSizeFull.Location = New System.Drawing.Point(475, 188)
        Me.PictureBoxSizeFull.Name = "PictureBoxSizeFull"
        Me.PictureBoxSizeFull.Size = New System.Drawing.Size(27, 18)
        Me.PictureBoxSizeFull.TabIndex = 118
        Me.PictureBoxSizeFull.TabStop = False
        Me.ToolTip2.SetToolTip(Me.PictureBoxSizeFull, "全屏显示视频")
        '
        'btnPlay
        '
        Me.btnPlay.AutoSize = True
        Me.btnPlay.Image = My.Resources.Vplay
        Me.btnPlay.Location = New System.Drawing.Point(389, 282)
        Me.btnPlay.Name = "btnPlay"
        Me.btnPlay.Size = New System.Drawing.Size(30, 30)
        Me.btnPlay.TabIndex = 5
        Me.ToolTip2.SetToolTip(Me.btnPlay, "播放")
        Me.btnPlay.UseVisualStyleBackColor = True
        '
        'txtFind
        '
        Me.txtFind.Location = New System.Drawing.Point(387, 5)
        Me.txtFind.Multiline = True
        Me.txtFind.Name = "txtFind"
        Me.txtFind.Size = New System.Drawing.Size(170, 18)
        Me.txtFind.TabIndex = 3
        Me.ToolTip2.SetToolTip(Me.txtFind, "搜索频道")
        '
        'NotifyIcon
        '
        Me.NotifyIcon.BalloonTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.NotifyIcon.ContextMenuStrip = Me.NotifyIconContextMenu
        Me.NotifyIcon.Icon = CType(resources.GetObject("NotifyIcon.Icon"), System.Drawing.Icon)
        Me.NotifyIcon.Text = "iRadio"
        Me.NotifyIcon.Visible = True
        '
        'NotifyIconContextMenu
        '
        Me.NotifyIconContextMenu.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NotifyIconContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuNiRestore, Me.ToolStripSeparator1, Me.mnuNiPlay, Me.mnuNiMute, Me.mnuNiVolume, Me.ToolStripSeparator2, Me.mnuNiShowVisualizationsFullScreen, Me.ToolStripSeparator11, Me.mnuNiDisconnect, Me.ToolStripSeparator12, Me.mnuNiAbout, Me.ToolStripSeparator7, Me.mnuNiExit})
        Me.NotifyIconContextMenu.Name = "NotifyIconContextMenu"
        Me.NotifyIconContextMenu.Size = New System.Drawing.Size(171, 210)
        '
        'mnuNiRestore
        '
        Me.mnuNiRestore.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.mnuNiRestore.Image = My.Resources.mnuHuiFu
        Me.mnuNiRestore.Name = "mnuNiRestore"
        Me.mnuNiRestore.Size = New System.Drawing.Size(170, 22)
        Me.mnuNiRestore.Text = "恢复"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(167, 6)
        '
        'mnuNiPlay
        '
        Me.mnuNiPlay.Enabled = False
        Me.mnuNiPlay.Name = "mnuNiPlay"
        Me.mnuNiPlay.Size = New System.Drawing.Size(170, 22)
        Me.mnuNiPlay.Text = "播放"
        '
        'mnuNiMute
        '
        Me.mnuNiMute.Name = "mnuNiMute"
        Me.mnuNiMute.Size = New System.Drawing.Size(170, 22)
        Me.mnuNiMute.Text = "静音"
        '
        'mnuNiVolume
        '
        Me.mnuNiVolume.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.mnuNiVolume.Image = My.Resources.Volume
        Me.mnuNiVolume.Name = "mnuNiVolume"
        Me.mnuNiVolume.Size = New System.Drawing.Size(170, 22)
        Me.mnuNiVolume.Text = "音量调整"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(167, 6)
        '
        'mnuNiShowVisualizationsFullScreen
        '
        Me.mnuNiShowVisualizationsFullScreen.Enabled = False
        Me.mnuNiShowVisualizationsFullScreen.Image = My.Resources.full
        Me.mnuNiShowVisualizationsFullScreen.Name = "mnuNiShowVisualizationsFullScreen"
        Me.mnuNiShowVisualizationsFullScreen.Size = New System.Drawing.Size(170, 22)
        Me.mnuNiShowVisualizationsFullScreen.Text = "全屏显示可视效果"
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(167, 6)
        '
        'mnuNiDisconnect
        '
        Me.mnuNiDisconnect.Enabled = False
        Me.mnuNiDisconnect.Image = My.Resources.Disconnect
        Me.mnuNiDisconnect.Name = "mnuNiDisconnect"
        Me.mnuNiDisconnect.Size = New System.Drawing.Size(170, 22)
        Me.mnuNiDisconnect.Text = "断开"
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        Me.ToolStripSeparator12.Size = New System.Drawing.Size(167, 6)
        '
        'mnuNiAbout
        '
        Me.mnuNiAbout.Image = My.Resources.about
        Me.mnuNiAbout.Name = "mnuNiAbout"
        Me.mnuNiAbout.Size = New System.Drawing.Size(170, 22)
        Me.mnuNiAbout.Text = "关于"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(167, 6)
        '
        'mnuNiExit
        '
        Me.mnuNiExit.Image = My.Resources._exit
        Me.mnuNiExit.Name = "mnuNiExit"
        Me.mnuNiExit.Size = New System.Drawing.Size(170, 22)
        Me.mnuNiExit.Text = "退出"
        '
        'ButtonContextMenu
        '
        Me.ButtonContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuClearStation})
        Me.ButtonContextMenu.Name = "ButtonContextMenuStrip"
        Me.ButtonContextMenu.Size = New System.Drawing.Size(137, 26)
        '
        'mnuClearStation
        '
        Me.mnuClearStation.Image = My.Resources.mnuDeleteButton
        Me.mnuClearStation.Name = "mnuClearStation"
        Me.mnuClearStation.Size = New System.Drawing.Size(136, 22)
        Me.mnuClearStation.Text = "清除快捷键"
        '
        'Panel1
        '
        Me.Panel1.BackgroundImage = My.Resources.GrayButtonContrl
        Me.Panel1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.rbtStation6)
        Me.Panel1.Controls.Add(Me.rbtStation5)
        Me.Panel1.Controls.Add(Me.rbtStation4)
        Me.Panel1.Controls.Add(Me.rbtStation3)
        Me.Panel1.Controls.Add(Me.rbtStation2)
        Me.Panel1.Controls.Add(Me.rbtStation1)
        Me.Panel1.Location = New System.Drawing.Point(5, 273)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(375, 46)
        Me.Panel1.TabIndex = 114
        '
        'rbtStation6
        '
        Me.rbtStation6.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbtStation6.ContextMenuStrip = Me.ButtonContextMenu
        Me.rbtStation6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.rbtStation6.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.rbtStation6.FlatAppearance.CheckedBackColor = System.Drawing.Color.White
        Me.rbtStation6.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.rbtStation6.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.rbtStation6.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.rbtStation6.Font = New System.Drawing.Font("宋体", 8.0!)
        Me.rbtStation6.Location = New System.Drawing.Point(309, 1)
        Me.rbtStation6.Name = "rbtStation6"
        Me.rbtStation6.Size = New System.Drawing.Size(59, 40)
        Me.rbtStation6.TabIndex = 0
        Me.rbtStation6.Text = "频道 6"
        Me.rbtStation6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rbtStation6.UseVisualStyleBackColor = False
        '
        'rbtStation5
        '
        Me.rbtStation5.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbtStation5.ContextMenuStrip = Me.ButtonContextMenu
        Me.rbtStation5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.rbtStation5.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.rbtStation5.FlatAppearance.CheckedBackColor = System.Drawing.Color.White
        Me.rbtStation5.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.rbtStation5.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.rbtStation5.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.rbtStation5.Font = New System.Drawing.Font("宋体", 8.0!)
        Me.rbtStation5.Location = New System.Drawing.Point(248, 1)
        Me.rbtStation5.Name = "rbtStation5"
        Me.rbtStation5.Size = New System.Drawing.Size(59, 40)
        Me.rbtStation5.TabIndex = 5
        Me.rbtStation5.Text = "频道 5"
        Me.rbtStation5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rbtStation5.UseVisualStyleBackColor = False
        '
        'rbtStation4
        '
        Me.rbtStation4.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbtStation4.ContextMenuStrip = Me.ButtonContextMenu
        Me.rbtStation4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.rbtStation4.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.rbtStation4.FlatAppearance.CheckedBackColor = System.Drawing.Color.White
        Me.rbtStation4.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.rbtStation4.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.rbtStation4.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.rbtStation4.Font = New System.Drawing.Font("宋体", 8.0!)
        Me.rbtStation4.Location = New System.Drawing.Point(187, 1)
        Me.rbtStation4.Name = "rbtStation4"
        Me.rbtStation4.Size = New System.Drawing.Size(59, 40)
        Me.rbtStation4.TabIndex = 4
        Me.rbtStation4.Text = "频道 4"
        Me.rbtStation4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rbtStation4.UseVisualStyleBackColor = False
        '
        'rbtStation3
        '
        Me.rbtStation3.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbtStation3.ContextMenuStrip = Me.ButtonContextMenu
        Me.rbtStation3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.rbtStation3.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.rbtStation3.FlatAppearance.CheckedBackColor = System.Drawing.Color.White
        Me.rbtStation3.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.rbtStation3.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.rbtStation3.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.rbtStation3.Font = New System.Drawing.Font("宋体", 8.0!)
        Me.rbtStation3.Location = New System.Drawing.Point(126, 1)
        Me.rbtStation3.Name = "rbtStation3"
        Me.rbtStation3.Size = New System.Drawing.Size(59, 40)
        Me.rbtStation3.TabIndex = 3
        Me.rbtStation3.Text = "频道 3"
        Me.rbtStation3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rbtStation3.UseVisualStyleBackColor = False
        '
        'rbtStation2
        '
        Me.rbtStation2.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbtStation2.ContextMenuStrip = Me.ButtonContextMenu
        Me.rbtStation2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.rbtStation2.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.rbtStation2.FlatAppearance.CheckedBackColor = System.Drawing.Color.White
        Me.rbtStation2.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.rbtStation2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.rbtStation2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.rbtStation2.Font = New System.Drawing.Font("宋体", 8.0!)
        Me.rbtStation2.Location = New System.Drawing.Point(65, 1)
        Me.rbtStation2.Name = "rbtStation2"
        Me.rbtStation2.Size = New System.Drawing.Size(59, 40)
        Me.rbtStation2.TabIndex = 2
        Me.rbtStation2.Text = "频道 2"
        Me.rbtStation2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rbtStation2.UseVisualStyleBackColor = False
        '
        'rbtStation1
        '
        Me.rbtStation1.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbtStation1.ContextMenuStrip = Me.ButtonContextMenu
        Me.rbtStation1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.rbtStation1.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.rbtStation1.FlatAppearance.CheckedBackColor = System.Drawing.Color.White
        Me.rbtStation1.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.rbtStation1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.rbtStation1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.rbtStation1.Font = New System.Drawing.Font("宋体", 8.0!)
        Me.rbtStation1.Location = New System.Drawing.Point(4, 1)
        Me.rbtStation1.Name = "rbtStation1"
        Me.rbtStation1.Size = New System.Drawing.Size(59, 40)
        Me.rbtStation1.TabIndex = 1
        Me.rbtStation1.Text = "频道 1"
        Me.rbtStation1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rbtStation1.UseVisualStyleBackColor = False
        '
        'TabControl
        '
        Me.TabControl.Controls.Add(Me.tabStationList)
        Me.TabControl.Controls.Add(Me.tabChinaRadio)
        Me.TabControl.Controls.Add(Me.tabWorldRadio)
        Me.TabControl.Controls.Add(Me.tabChinaTV)
        Me.TabControl.Controls.Add(Me.tabWorldTV)
        Me.TabControl.Controls.Add(Me.TabCollect)
        Me.TabControl.Controls.Add(Me.TabHistory)
        Me.TabControl.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TabControl.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TabControl.HotTrack = True
        Me.TabControl.Location = New System.Drawing.Point(6, 35)
        Me.TabControl.Multiline = True
        Me.TabControl.Name = "TabControl"
        Me.TabControl.Padding = New System.Drawing.Point(2, 1)
        Me.TabControl.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TabControl.SelectedIndex = 0
        Me.TabControl.ShowToolTips = True
        Me.TabControl.Size = New System.Drawing.Size(374, 235)
        Me.TabControl.SizeMode = System.Windows.Forms.TabSizeMode.FillToRight
        Me.TabControl.TabIndex = 1
        '
        'tabStationList
        '
        Me.tabStationList.Controls.Add(Me.lvwChannelList)
        Me.tabStationList.Location = New System.Drawing.Point(4, 20)
        Me.tabStationList.Name = "tabStationList"
        Me.tabStationList.Size = New System.Drawing.Size(366, 211)
        Me.tabStationList.TabIndex = 24
        Me.tabStationList.Text = "频道列表"
        Me.tabStationList.UseVisualStyleBackColor = True
        '
        'lvwChannelList
        '
        Me.lvwChannelList.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lvwChannelList.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader5})
        Me.lvwChannelList.ContextMenuStrip = Me.StationListViewContextMenu
        Me.lvwChannelList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvwChannelList.GridLines = True
        Me.lvwChannelList.Location = New System.Drawing.Point(0, 0)
        Me.lvwChannelList.Name = "lvwChannelList"
        Me.lvwChannelList.Size = New System.Drawing.Size(366, 211)
        Me.lvwChannelList.TabIndex = 0
        Me.lvwChannelList.UseCompatibleStateImageBehavior = False
        Me.lvwChannelList.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "频道名称"
        Me.ColumnHeader1.Width = 210
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "位置"
        Me.ColumnHeader2.Width = 80
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "类型"
        Me.ColumnHeader3.Width = 75
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "网址"
        Me.ColumnHeader4.Width = 0
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "地址"
        Me.ColumnHeader5.Width = 0
        '
        'StationListViewContextMenu
        '
        Me.StationListViewContextMenu.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StationListViewContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuStationLvPlay, Me.ToolStripSeparator4, Me.mnuLvAdd, Me.mnuAddCollect, Me.ToolStripSeparator6, Me.mnuNewStation, Me.mnuStationEditStation, Me.mnuStationDeleteStation})
        Me.StationListViewContextMenu.Name = "ListViewContextMenu"
        Me.StationListViewContextMenu.Size = New System.Drawing.Size(135, 148)
        '
        'mnuStationLvPlay
        '
        Me.mnuStationLvPlay.Image = My.Resources.mnuPlay
        Me.mnuStationLvPlay.Name = "mnuStationLvPlay"
        Me.mnuStationLvPlay.Size = New System.Drawing.Size(134, 22)
        Me.mnuStationLvPlay.Text = "播放"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(131, 6)
        '
        'mnuLvAdd
        '
        Me.mnuLvAdd.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuStationLvAddStation1, Me.mnuStationLvAddStation2, Me.mnuStationLvAddStation3, Me.mnuStationLvAddStation4, Me.mnuStationLvAddStation5, Me.mnuStationLvAddStation6})
        Me.mnuLvAdd.Image = My.Resources.mnuAddButton
        Me.mnuLvAdd.Name = "mnuLvAdd"
        Me.mnuLvAdd.Size = New System.Drawing.Size(134, 22)
        Me.mnuLvAdd.Text = "添加快捷键"
        '
        'mnuStationLvAddStation1
        '
        Me.mnuStationLvAddStation1.Name = "mnuStationLvAddStation1"
        Me.mnuStationLvAddStation1.Size = New System.Drawing.Size(120, 22)
        Me.mnuStationLvAddStation1.Text = "快捷键 1"
        '
        'mnuStationLvAddStation2
        '
        Me.mnuStationLvAddStation2.Name = "mnuStationLvAddStation2"
        Me.mnuStationLvAddStation2.Size = New System.Drawing.Size(120, 22)
        Me.mnuStationLvAddStation2.Text = "快捷键 2"
        '
        'mnuStationLvAddStation3
        '
        Me.mnuStationLvAddStation3.Name = "mnuStationLvAddStation3"
        Me.mnuStationLvAddStation3.Size = New System.Drawing.Size(120, 22)
        Me.mnuStationLvAddStation3.Text = "快捷键 3"
        '
        'mnuStationLvAddStation4
        '
        Me.mnuStationLvAddStation4.Name = "mnuStationLvAddStation4"
        Me.mnuStationLvAddStation4.Size = New System.Drawing.Size(120, 22)
        Me.mnuStationLvAddStation4.Text = "快捷键 4"
        '
        'mnuStationLvAddStation5
        '
        Me.mnuStationLvAddStation5.Name = "mnuStationLvAddStation5"
        Me.mnuStationLvAddStation5.Size = New System.Drawing.Size(120, 22)
        Me.mnuStationLvAddStation5.Text = "快捷键 5"
        '
        'mnuStationLvAddStation6
        '
        Me.mnuStationLvAddStation6.Name = "mnuStationLvAddStation6"
        Me.mnuStationLvAddStation6.Size = New System.Drawing.Size(120, 22)
        Me.mnuStationLvAddStation6.Text = "快捷键 6"
        '
        'mnuAddCollect
        '
        Me.mnuAddCollect.Image = My.Resources.mnuAddCollect
        Me.mnuAddCollect.Name = "mnuAddCollect"
        Me.mnuAddCollect.Size = New System.Drawing.Size(134, 22)
        Me.mnuAddCollect.Text = "添加到收藏"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(131, 6)
        '
        'mnuNewStation
        '
        Me.mnuNewStation.Image = My.Resources.mnuNew
        Me.mnuNewStation.Name = "mnuNewStation"
        Me.mnuNewStation.Size = New System.Drawing.Size(134, 22)
        Me.mnuNewStation.Text = "新建频道"
        '
        'mnuStationEditStation
        '
        Me.mnuStationEditStation.Image = My.Resources.mnuEdit
        Me.mnuStationEditStation.Name = "mnuStationEditStation"
        Me.mnuStationEditStation.Size = New System.Drawing.Size(134, 22)
        Me.mnuStationEditStation.Text = "编辑频道"
        '
        'mnuStationDeleteStation
        '
        Me.mnuStationDeleteStation.Image = My.Resources.mnuDelete
        Me.mnuStationDeleteStation.Name = "mnuStationDeleteStation"
        Me.mnuStationDeleteStation.Size = New System.Drawing.Size(134, 22)
        Me.mnuStationDeleteStation.Text = "删除频道"
        '
        'tabChinaRadio
        '
        Me.tabChinaRadio.Controls.Add(Me.lvwChinaRadio)
        Me.tabChinaRadio.Location = New System.Drawing.Point(4, 20)
        Me.tabChinaRadio.Name = "tabChinaRadio"
        Me.tabChinaRadio.Size = New System.Drawing.Size(366, 211)
        Me.tabChinaRadio.TabIndex = 18
        Me.tabChinaRadio.Text = "中国电台"
        Me.tabChinaRadio.ToolTipText = "中国频道集合"
        Me.tabChinaRadio.UseVisualStyleBackColor = True
        '
        'lvwChinaRadio
        '
        Me.lvwChinaRadio.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lvwChinaRadio.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader6, Me.ColumnHeader7})
        Me.lvwChinaRadio.ContextMenuStrip = Me.StationListListViewContextMenu
        Me.lvwChinaRadio.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvwChinaRadio.GridLines = True
        Me.lvwChinaRadio.Location = New System.Drawing.Point(0, 0)
        Me.lvwChinaRadio.Name = "lvwChinaRadio"
        Me.lvwChinaRadio.Size = New System.Drawing.Size(366, 211)
        Me.lvwChinaRadio.TabIndex = 1
        Me.lvwChinaRadio.UseCompatibleStateImageBehavior = False
        Me.lvwChinaRadio.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "频道列表"
        Me.ColumnHeader6.Width = 173
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "注释"
        Me.ColumnHeader7.Width = 179
        '
        'StationListListViewContextMenu
        '
        Me.StationListListViewContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuSelectStationList, Me.mnuNewStationList, Me.mnuEditStationList, Me.mnuDeleteStationList})
        Me.StationListListViewContextMenu.Name = "StationListListViewContextMenu"
        Me.StationListListViewContextMenu.Size = New System.Drawing.Size(149, 92)
        '
        'mnuSelectStationList
        '
        Me.mnuSelectStationList.Image = My.Resources.mnuSelectPDJ
        Me.mnuSelectStationList.Name = "mnuSelectStationList"
        Me.mnuSelectStationList.Size = New System.Drawing.Size(148, 22)
        Me.mnuSelectStationList.Text = "选择频道列表"
        '
        'mnuNewStationList
        '
        Me.mnuNewStationList.Image = My.Resources.mnuNewPDJ
        Me.mnuNewStationList.Name = "mnuNewStationList"
        Me.mnuNewStationList.Size = New System.Drawing.Size(148, 22)
        Me.mnuNewStationList.Text = "新建频道列表"
        '
        'mnuEditStationList
        '
        Me.mnuEditStationList.Image = My.Resources.mnuEditPDJ
        Me.mnuEditStationList.Name = "mnuEditStationList"
        Me.mnuEditStationList.Size = New System.Drawing.Size(148, 22)
        Me.mnuEditStationList.Text = "编辑频道列表"
        '
        'mnuDeleteStationList
        '
        Me.mnuDeleteStationList.Image = My.Resources.mnuDeletePDJ
        Me.mnuDeleteStationList.Name = "mnuDeleteStationList"
        Me.mnuDeleteStationList.Size = New System.Drawing.Size(148, 22)
        Me.mnuDeleteStationList.Text = "删除频道列表"
        '
        'tabWorldRadio
        '
        Me.tabWorldRadio.Controls.Add(Me.lvwWorldRadio)
        Me.tabWorldRadio.Location = New System.Drawing.Point(4, 20)
        Me.tabWorldRadio.Name = "tabWorldRadio"
        Me.tabWorldRadio.Size = New System.Drawing.Size(366, 211)
        Me.tabWorldRadio.TabIndex = 19
        Me.tabWorldRadio.Text = "国际电台"
        Me.tabWorldRadio.ToolTipText = "国际频道集合"
        Me.tabWorldRadio.UseVisualStyleBackColor = True
        '
        'lvwWorldRadio
        '
        Me.lvwWorldRadio.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lvwWorldRadio.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader8, Me.ColumnHeader9})
        Me.lvwWorldRadio.ContextMenuStrip = Me.StationListListViewContextMenu
        Me.lvwWorldRadio.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvwWorldRadio.GridLines = True
        Me.lvwWorldRadio.Location = New System.Drawing.Point(0, 0)
        Me.lvwWorldRadio.Name = "lvwWorldRadio"
        Me.lvwWorldRadio.Size = New System.Drawing.Size(366, 211)
        Me.lvwWorldRadio.TabIndex = 1
        Me.lvwWorldRadio.UseCompatibleStateImageBehavior = False
        Me.lvwWorldRadio.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = "频道列表"
        Me.ColumnHeader8.Width = 173
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.Text = "注释"
        Me.ColumnHeader9.Width = 175
        '
        'tabChinaTV
        '
        Me.tabChinaTV.Controls.Add(Me.lvwChinaTV)
        Me.tabChinaTV.Location = New System.Drawing.Point(4, 20)
        Me.tabChinaTV.Name = "tabChinaTV"
        Me.tabChinaTV.Size = New System.Drawing.Size(366, 211)
        Me.tabChinaTV.TabIndex = 20
        Me.tabChinaTV.Text = "中国电视"
        Me.tabChinaTV.UseVisualStyleBackColor = True
        '
        'lvwChinaTV
        '
        Me.lvwChinaTV.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lvwChinaTV.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader10, Me.ColumnHeader11})
        Me.lvwChinaTV.ContextMenuStrip = Me.StationListListViewContextMenu
        Me.lvwChinaTV.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvwChinaTV.GridLines = True
        Me.lvwChinaTV.Location = New System.Drawing.Point(0, 0)
        Me.lvwChinaTV.Name = "lvwChinaTV"
        Me.lvwChinaTV.Size = New System.Drawing.Size(366, 211)
        Me.lvwChinaTV.TabIndex = 1
        Me.lvwChinaTV.UseCompatibleStateImageBehavior = False
        Me.lvwChinaTV.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader10
        '
        Me.ColumnHeader10.Text = "频道列表"
        Me.ColumnHeader10.Width = 172
        '
        'ColumnHeader11
        '
        Me.ColumnHeader11.Text = "注释"
        Me.ColumnHeader11.Width = 182
        '
        'tabWorldTV
        '
        Me.tabWorldTV.Controls.Add(Me.lvwWorldTV)
        Me.tabWorldTV.Location = New System.Drawing.Point(4, 20)
        Me.tabWorldTV.Name = "tabWorldTV"
        Me.tabWorldTV.Size = New System.Drawing.Size(366, 211)
        Me.tabWorldTV.TabIndex = 23
        Me.tabWorldTV.Text = "国际电视"
        Me.tabWorldTV.UseVisualStyleBackColor = True
        '
        'lvwWorldTV
        '
        Me.lvwWorldTV.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lvwWorldTV.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader12, Me.ColumnHeader13})
        Me.lvwWorldTV.ContextMenuStrip = Me.StationListListViewContextMenu
        Me.lvwWorldTV.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvwWorldTV.GridLines = True
        Me.lvwWorldTV.Location = New System.Drawing.Point(0, 0)
        Me.lvwWorldTV.Name = "lvwWorldTV"
        Me.lvwWorldTV.Size = New System.Drawing.Size(366, 211)
        Me.lvwWorldTV.TabIndex = 2
        Me.lvwWorldTV.UseCompatibleStateImageBehavior = False
        Me.lvwWorldTV.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader12
        '
        Me.ColumnHeader12.Text = "频道列表"
        Me.ColumnHeader12.Width = 167
        '
        'ColumnHeader13
        '
        Me.ColumnHeader13.Text = "注释"
        Me.ColumnHeader13.Width = 190
        '
        'TabCollect
        '
        Me.TabCollect.Controls.Add(Me.lvwCollect)
        Me.TabCollect.Location = New System.Drawing.Point(4, 20)
        Me.TabCollect.Name = "TabCollect"
        Me.TabCollect.Padding = New System.Windows.Forms.Padding(3)
        Me.TabCollect.Size = New System.Drawing.Size(366, 211)
        Me.TabCollect.TabIndex = 0
        Me.TabCollect.Text = " 收藏"
        Me.TabCollect.ToolTipText = "用户手动保存的频道"
        Me.TabCollect.UseVisualStyleBackColor = True
        '
        'lvwCollect
        '
        Me.lvwCollect.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lvwCollect.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader14, Me.ColumnHeader15, Me.ColumnHeader16, Me.ColumnHeader17, Me.ColumnHeader18})
        Me.lvwCollect.ContextMenuStrip = Me.CollectMenuStrip
        Me.lvwCollect.GridLines = True
        Me.lvwCollect.Location = New System.Drawing.Point(0, 0)
        Me.lvwCollect.Name = "lvwCollect"
        Me.lvwCollect.Size = New System.Drawing.Size(366, 207)
        Me.lvwCollect.TabIndex = 0
        Me.lvwCollect.UseCompatibleStateImageBehavior = False
        Me.lvwCollect.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader14
        '
        Me.ColumnHeader14.Text = "频道名称"
        Me.ColumnHeader14.Width = 208
        '
        'ColumnHeader15
        '
        Me.ColumnHeader15.Text = "位置"
        Me.ColumnHeader15.Width = 78
        '
        'ColumnHeader16
        '
        Me.ColumnHeader16.Text = "类型"
        Me.ColumnHeader16.Width = 80
        '
        'ColumnHeader17
        '
        Me.ColumnHeader17.Text = "网址"
        Me.ColumnHeader17.Width = 0
        '
        'ColumnHeader18
        '
        Me.ColumnHeader18.Text = "地址"
        Me.ColumnHeader18.Width = 0
        '
        'CollectMenuStrip
        '
        Me.CollectMenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuCollectPlay, Me.mnuCollectDelete, Me.mnuCollectDeleteAll})
        Me.CollectMenuStrip.Name = "CollectMenuStrip"
        Me.CollectMenuStrip.Size = New System.Drawing.Size(101, 70)
        '
        'mnuCollectPlay
        '
        Me.mnuCollectPlay.Image = My.Resources.mnuPlay
        Me.mnuCollectPlay.Name = "mnuCollectPlay"
        Me.mnuCollectPlay.Size = New System.Drawing.Size(100, 22)
        Me.mnuCollectPlay.Text = "播放"
        '
        'mnuCollectDelete
        '
        Me.mnuCollectDelete.Image = My.Resources.mnuDelete
        Me.mnuCollectDelete.Name = "mnuCollectDelete"
        Me.mnuCollectDelete.Size = New System.Drawing.Size(100, 22)
        Me.mnuCollectDelete.Text = "删除"
        '
        'mnuCollectDeleteAll
        '
        Me.mnuCollectDeleteAll.Image = My.Resources.mnuDeleteAll
        Me.mnuCollectDeleteAll.Name = "mnuCollectDeleteAll"
        Me.mnuCollectDeleteAll.Size = New System.Drawing.Size(100, 22)
        Me.mnuCollectDeleteAll.Text = "清空"
        '
        'TabHistory
        '
        Me.TabHistory.Controls.Add(Me.lvwHistory)
        Me.TabHistory.Location = New System.Drawing.Point(4, 20)
        Me.TabHistory.Name = "TabHistory"
        Me.TabHistory.Padding = New System.Windows.Forms.Padding(3)
        Me.TabHistory.Size = New System.Drawing.Size(366, 211)
        Me.TabHistory.TabIndex = 1
        Me.TabHistory.Text = " 历史"
        Me.TabHistory.ToolTipText = "系统自动收录用户收听过的频道"
        Me.TabHistory.UseVisualStyleBackColor = True
        '
        'lvwHistory
        '
        Me.lvwHistory.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lvwHistory.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader19, Me.ColumnHeader20, Me.ColumnHeader21, Me.ColumnHeader22, Me.ColumnHeader23})
        Me.lvwHistory.ContextMenuStrip = Me.HistoryMenuStrip
        Me.lvwHistory.GridLines = True
        Me.lvwHistory.Location = New System.Drawing.Point(0, 0)
        Me.lvwHistory.Name = "lvwHistory"
        Me.lvwHistory.Size = New System.Drawing.Size(366, 207)
        Me.lvwHistory.TabIndex = 1
        Me.lvwHistory.UseCompatibleStateImageBehavior = False
        Me.lvwHistory.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader19
        '
        Me.ColumnHeader19.Text = "频道名称"
        Me.ColumnHeader19.Width = 197
        '
        'ColumnHeader20
        '
        Me.ColumnHeader20.Text = "位置"
        Me.ColumnHeader20.Width = 85
        '
        'ColumnHeader21
        '
        Me.ColumnHeader21.Text = "类型"
        Me.ColumnHeader21.Width = 83
        '
        'ColumnHeader22
        '
        Me.ColumnHeader22.Text = "网址"
        Me.ColumnHeader22.Width = 0
        '
        'ColumnHeader23
        '
        Me.ColumnHeader23.Text = "地址"
        Me.ColumnHeader23.Width = 0
        '
        'HistoryMenuStrip
        '
        Me.HistoryMenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuHistoryPlay, Me.mnuHistoryDelete, Me.mnuHistoryDeleteAll})
        Me.HistoryMenuStrip.Name = "CandHMenuStrip"
        Me.HistoryMenuStrip.Size = New System.Drawing.Size(101, 70)
        '
        'mnuHistoryPlay
        '
        Me.mnuHistoryPlay.Image = My.Resources.mnuPlay
        Me.mnuHistoryPlay.Name = "mnuHistoryPlay"
        Me.mnuHistoryPlay.Size = New System.Drawing.Size(100, 22)
        Me.mnuHistoryPlay.Text = "播放"
        '
        'mnuHistoryDelete
        '
        Me.mnuHistoryDelete.Image = My.Resources.mnuDelete
        Me.mnuHistoryDelete.Name = "mnuHistoryDelete"
        Me.mnuHistoryDelete.Size = New System.Drawing.Size(100, 22)
        Me.mnuHistoryDelete.Text = "删除"
        '
        'mnuHistoryDeleteAll
        '
        Me.mnuHistoryDeleteAll.Image = My.Resources.mnuDeleteAll
        Me.mnuHistoryDeleteAll.Name = "mnuHistoryDeleteAll"
        Me.mnuHistoryDeleteAll.Size = New System.Drawing.Size(100, 22)
        Me.mnuHistoryDeleteAll.Text = "清空"
        '
        'lvwStations
        '
        Me.lvwStations.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lvwStations.GridLines = True
        Me.lvwStations.Location = New System.Drawing.Point(-2, -1)
        Me.lvwStations.Name = "lvwStations"
        Me.lvwStations.Size = New System.Drawing.Size(368, 218)
        Me.lvwStations.TabIndex = 3
        Me.lvwStations.UseCompatibleStateImageBehavior = False
        Me.lvwStations.View = System.Windows.Forms.View.Details
        '
        'pnlWeather
        '
        Me.pnlWeather.BackColor = System.Drawing.Color.White
        Me.pnlWeather.Controls.Add(Me.WebBrowser1)
        Me.pnlWeather.Location = New System.Drawing.Point(389, 328)
        Me.pnlWeather.Name = "pnlWeather"
        Me.pnlWeather.Size = New System.Drawing.Size(194, 25)
        Me.pnlWeather.TabIndex = 115
        '
        'WebBrowser1
        '
        Me.WebBrowser1.IsWebBrowserContextMenuEnabled = False
        Me.WebBrowser1.Location = New System.Drawing.Point(-9, -11)
        Me.WebBrowser1.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser1.Name = "WebBrowser1"
        Me.WebBrowser1.ScrollBarsEnabled = False
        Me.WebBrowser1.Size = New System.Drawing.Size(204, 47)
        Me.WebBrowser1.TabIndex = 0
        Me.WebBrowser1.Url = New System.Uri("http://www.starlight-radio.example/app/iradio/weather.php", System.UriKind.Absolute)
        '
        'WebBrowserAD
        '
        Me.WebBrowserAD.Location = New System.Drawing.Point(389, 351)
        Me.WebBrowserAD.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowserAD.Name = "WebBrowserAD"
        Me.WebBrowserAD.ScrollBarsEnabled = False
        Me.WebBrowserAD.Size = New System.Drawing.Size(194, 82)
        Me.WebBrowserAD.TabIndex = 113
        Me.WebBrowserAD.Url = New System.Uri("http://www.starlight-radio.example/app/iradio/ad.php", System.UriKind.Absolute)
        '
        'CBoxM
        '
        Me.CBoxM.BackColor = System.Drawing.Color.White
        Me.CBoxM.Font = New System.Drawing.Font("微软雅黑", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.CBoxM.FormattingEnabled = True
        Me.CBoxM.Location = New System.Drawing.Point(176, 369)
        Me.CBoxM.Name = "CBoxM"
        Me.CBoxM.Size = New System.Drawing.Size(42, 24)
        Me.CBoxM.TabIndex = 13
        '
        'CBoxH
        '
        Me.CBoxH.BackColor = System.Drawing.Color.White
        Me.CBoxH.Font = New System.Drawing.Font("微软雅黑", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.CBoxH.FormattingEnabled = True
        Me.CBoxH.Location = New System.Drawing.Point(105, 369)
        Me.CBoxH.Name = "CBoxH"
        Me.CBoxH.Size = New System.Drawing.Size(42, 24)
        Me.CBoxH.TabIndex = 12
        '
        'PanelContrl
        '
        Me.PanelContrl.BackColor = System.Drawing.Color.White
        Me.PanelContrl.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PanelContrl.Controls.Add(Me.trkVolume)
        Me.PanelContrl.Location = New System.Drawing.Point(514, 282)
        Me.PanelContrl.Name = "PanelContrl"
        Me.PanelContrl.Size = New System.Drawing.Size(69, 29)
        Me.PanelContrl.TabIndex = 108
        '
        'trkVolume
        '
        Me.trkVolume.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trkVolume.AutoSize = False
        Me.trkVolume.BackColor = System.Drawing.Color.White
        Me.trkVolume.Location = New System.Drawing.Point(-2, 3)
        Me.trkVolume.Maximum = 100
        Me.trkVolume.Name = "trkVolume"
        Me.trkVolume.Size = New System.Drawing.Size(70, 23)
        Me.trkVolume.TabIndex = 0
        Me.trkVolume.TickFrequency = 10
        Me.trkVolume.Value = 50
        '
        'lblStation
        '
        Me.lblStation.BackColor = System.Drawing.Color.FromArgb(0, 0, 0, 0)
        Me.lblStation.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lblStation.Location = New System.Drawing.Point(390, 233)
        Me.lblStation.Name = "lblStation"
        Me.lblStation.Size = New System.Drawing.Size(193, 21)
        Me.lblStation.TabIndex = 107
        Me.lblStation.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblLocation
        '
        Me.lblLocation.BackColor = System.Drawing.Color.FromArgb(0, 0, 0, 0)
        Me.lblLocation.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lblLocation.Location = New System.Drawing.Point(390, 210)
        Me.lblLocation.Name = "lblLocation"
        Me.lblLocation.Size = New System.Drawing.Size(112, 18)
        Me.lblLocation.TabIndex = 106
        Me.lblLocation.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LBToday
        '
        Me.LBToday.AutoSize = True
        Me.LBToday.BackColor = System.Drawing.Color.FromArgb(0, 0, 0, 0)
        Me.LBToday.Font = New System.Drawing.Font("微软雅黑", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.LBToday.Location = New System.Drawing.Point(28, 331)
        Me.LBToday.Name = "LBToday"
        Me.LBToday.Size = New System.Drawing.Size(331, 22)
        Me.LBToday.TabIndex = 120
        Me.LBToday.Text = "当前时间：2009年02月21日 12时12分30秒"
        '
        'picStation
        '
        Me.picStation.BackgroundImage = My.Resources.logo
        Me.picStation.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picStation.Location = New System.Drawing.Point(388, 40)
        Me.picStation.Name = "picStation"
        Me.picStation.Size = New System.Drawing.Size(196, 147)
        Me.picStation.TabIndex = 121
        Me.picStation.TabStop = False
        '
        'TimerDayTime
        '
        Me.TimerDayTime.Enabled = True
        Me.TimerDayTime.Interval = 1000
        '
        'StatusStrip
        '
        Me.StatusStrip.BackColor = System.Drawing.Color.White
        Me.StatusStrip.BackgroundImage = My.Resources.GrayStatusStrip
        Me.StatusStrip.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.StatusStrip.Font = New System.Drawing.Font("黑体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.StatusStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.lblWmp, Me.lblCurrentPosition, Me.lblStatus, Me.lblBuffering, Me.prgStatusStrip})
        Me.StatusStrip.Location = New System.Drawing.Point(0, 444)
        Me.StatusStrip.Name = "StatusStrip"
        Me.StatusStrip.Size = New System.Drawing.Size(592, 22)
        Me.StatusStrip.TabIndex = 97
        Me.StatusStrip.Text = "StatusStrip"
        '
        'lblWmp
        '
        Me.lblWmp.BackColor = System.Drawing.Color.FromArgb(0, 0, 0, 0)
        Me.lblWmp.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.lblWmp.Image = CType(resources.GetObject("lblWmp.Image"), System.Drawing.Image)
        Me.lblWmp.Name = "lblWmp"
        Me.lblWmp.Size = New System.Drawing.Size(16, 17)
        Me.lblWmp.Text = "ToolStripStatusLabel1"
        '
        'lblCurrentPosition
        '
        Me.lblCurrentPosition.BackColor = System.Drawing.Color.FromArgb(0, 0, 0, 0)
        Me.lblCurrentPosition.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lblCurrentPosition.Name = "lblCurrentPosition"
        Me.lblCurrentPosition.Size = New System.Drawing.Size(0, 17)
        Me.lblCurrentPosition.ToolTipText = "状态"
        '
        'lblStatus
        '
        Me.lblStatus.BackColor = System.Drawing.Color.FromArgb(0, 0, 0, 0)
        Me.lblStatus.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(561, 17)
        Me.lblStatus.Spring = True
        Me.lblStatus.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblBuffering
        '
        Me.lblBuffering.BackColor = System.Drawing.Color.FromArgb(0, 0, 0, 0)
        Me.lblBuffering.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lblBuffering.Name = "lblBuffering"
        Me.lblBuffering.Size = New System.Drawing.Size(0, 17)
        Me.lblBuffering.ToolTipText = "缓冲"
        '
        'prgStatusStrip
        '
        Me.prgStatusStrip.Name = "prgStatusStrip"
        Me.prgStatusStrip.Size = New System.Drawing.Size(100, 16)
        Me.prgStatusStrip.ToolTipText = "缓冲进度"
        Me.prgStatusStrip.Visible = False
        '
        'tmrInfo
        '
        Me.tmrInfo.Interval = 1000
        '
        'tmrBuffering
        '
        Me.tmrBuffering.Interval = 250
        '
        'tmrDisplay
        '
        Me.tmrDisplay.Interval = 1000
        '
        'llbWebsite
        '
        Me.llbWebsite.BackColor = System.Drawing.Color.FromArgb(0, 0, 0, 0)
        Me.llbWebsite.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.llbWebsite.Location = New System.Drawing.Point(503, 209)
        Me.llbWebsite.Name = "llbWebsite"
        Me.llbWebsite.Size = New System.Drawing.Size(79, 19)
        Me.llbWebsite.TabIndex = 123
        Me.llbWebsite.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tmrRotatePictureText
        '
        Me.tmrRotatePictureText.Interval = 5000
        '
        'rbLogout
        '
        Me.rbLogout.AutoSize = True
        Me.rbLogout.BackColor = System.Drawing.Color.FromArgb(0, 0, 0, 0)
        Me.rbLogout.Location = New System.Drawing.Point(250, 372)
        Me.rbLogout.Name = "rbLogout"
        Me.rbLogout.Size = New System.Drawing.Size(15, 14)
        Me.rbLogout.TabIndex = 14
        Me.rbLogout.UseVisualStyleBackColor = False
        '
        'rbReboot
        '
        Me.rbReboot.AutoSize = True
        Me.rbReboot.BackColor = System.Drawing.Color.FromArgb(0, 0, 0, 0)
        Me.rbReboot.Location = New System.Drawing.Point(250, 392)
        Me.rbReboot.Name = "rbReboot"
        Me.rbReboot.Size = New System.Drawing.Size(15, 14)
        Me.rbReboot.TabIndex = 15
        Me.rbReboot.UseVisualStyleBackColor = False
        '
        'rbShutdown
        '
        Me.rbShutdown.AutoSize = True
        Me.rbShutdown.BackColor = System.Drawing.Color.FromArgb(0, 0, 0, 0)
        Me.rbShutdown.Location = New System.Drawing.Point(250, 413)
        Me.rbShutdown.Name = "rbShutdown"
        Me.rbShutdown.Size = New System.Drawing.Size(15, 14)
        Me.rbShutdown.TabIndex = 16
        Me.rbShutdown.UseVisualStyleBackColor = False
        '
        'rbOpen
        '
        Me.rbOpen.AutoSize = True
        Me.rbOpen.BackColor = System.Drawing.Color.FromArgb(0, 0, 0, 0)
        Me.rbOpen.Location = New System.Drawing.Point(315, 392)
        Me.rbOpen.Name = "rbOpen"
        Me.rbOpen.Size = New System.Drawing.Size(15, 14)
        Me.rbOpen.TabIndex = 18
        Me.rbOpen.UseVisualStyleBackColor = False
        '
        'rbClose
        '
        Me.rbClose.AutoSize = True
        Me.rbClose.BackColor = System.Drawing.Color.FromArgb(0, 0, 0, 0)
        Me.rbClose.Location = New System.Drawing.Point(315, 413)
        Me.rbClose.Name = "rbClose"
        Me.rbClose.Size = New System.Drawing.Size(15, 14)
        Me.rbClose.TabIndex = 19
        Me.rbClose.UseVisualStyleBackColor = False
        '
        'mnuFile
        '
        Me.mnuFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuOpenUrl, Me.mnuDisconnect, Me.ToolStripSeparator3, Me.mnuExit})
        Me.mnuFile.ForeColor = System.Drawing.Color.Black
        Me.mnuFile.Name = "mnuFile"
        Me.mnuFile.Size = New System.Drawing.Size(59, 26)
        Me.mnuFile.Text = "文件(&F)"
        '
        'mnuOpenUrl
        '
        Me.mnuOpenUrl.Image = My.Resources.Url
        Me.mnuOpenUrl.Name = "mnuOpenUrl"
        Me.mnuOpenUrl.Size = New System.Drawing.Size(136, 22)
        Me.mnuOpenUrl.Text = "打开链接..."
        '
        'mnuDisconnect
        '
        Me.mnuDisconnect.Enabled = False
        Me.mnuDisconnect.Image = My.Resources.Disconnect
        Me.mnuDisconnect.Name = "mnuDisconnect"
        Me.mnuDisconnect.Size = New System.Drawing.Size(136, 22)
        Me.mnuDisconnect.Text = "断开(&D)"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(133, 6)
        '
        'mnuExit
        '
        Me.mnuExit.Image = My.Resources._exit
        Me.mnuExit.Name = "mnuExit"
        Me.mnuExit.Size = New System.Drawing.Size(136, 22)
        Me.mnuExit.Text = "退出(&E)"
        '
        'mnuAppearance
        '
        Me.mnuAppearance.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuOpacity, Me.mnuColors, Me.mnuLanguage, Me.ToolStripSeparator9, Me.mnuDisplayCoverArt, Me.mnuDisplayVisualizations, Me.mnuRotateStationInfo, Me.ToolStripSeparator10, Me.mnuDisplaySplashScreen})
        Me.mnuAppearance.Name = "mnuAppearance"
        Me.mnuAppearance.Size = New System.Drawing.Size(59, 26)
        Me.mnuAppearance.Text = "外观(&A)"
        '
        'mnuOpacity
        '
        Me.mnuOpacity.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuOpacity100, Me.mnuOpacity90, Me.mnuOpacity80, Me.mnuOpacity70, Me.mnuOpacity60, Me.mnuOpacity50, Me.mnuOpacity40, Me.mnuOpacity30, Me.mnuOpacity20, Me.mnuOpacity10})
        Me.mnuOpacity.Image = My.Resources.toumin
        Me.mnuOpacity.Name = "mnuOpacity"
        Me.mnuOpacity.Size = New System.Drawing.Size(172, 22)
        Me.mnuOpacity.Text = "透明(&O)"
        '
        'mnuOpacity100
        '
        Me.mnuOpacity100.Name = "mnuOpacity100"
        Me.mnuOpacity100.Size = New System.Drawing.Size(94, 22)
        Me.mnuOpacity100.Text = "100%"
        '
        'mnuOpacity90
        '
        Me.mnuOpacity90.Name = "mnuOpacity90"
        Me.mnuOpacity90.Size = New System.Drawing.Size(94, 22)
        Me.mnuOpacity90.Text = "90%"
        '
        'mnuOpacity80
        '
        Me.mnuOpacity80.Name = "mnuOpacity80"
        Me.mnuOpacity80.Size = New System.Drawing.Size(94, 22)
        Me.mnuOpacity80.Text = "80%"
        '
        'mnuOpacity70
        '
        Me.mnuOpacity70.Name = "mnuOpacity70"
        Me.mnuOpacity70.Size = New System.Drawing.Size(94, 22)
        Me.mnuOpacity70.Text = "70%"
        '
        'mnuOpacity60
        '
        Me.mnuOpacity60.Name = "mnuOpacity60"
        Me.mnuOpacity60.Size = New System.Drawing.Size(94, 22)
        Me.mnuOpacity60.Text = "60%"
        '
        'mnuOpacity50
        '
        Me.mnuOpacity50.Name = "mnuOpacity50"
        Me.mnuOpacity50.Size = New System.Drawing.Size(94, 22)
        Me.mnuOpacity50.Text = "50%"
        '
        'mnuOpacity40
        '
        Me.mnuOpacity40.Name = "mnuOpacity40"
        Me.mnuOpacity40.Size = New System.Drawing.Size(94, 22)
        Me.mnuOpacity40.Text = "40%"
        '
        'mnuOpacity30
        '
        Me.mnuOpacity30.Name = "mnuOpacity30"
        Me.mnuOpacity30.Size = New System.Drawing.Size(94, 22)
        Me.mnuOpacity30.Text = "30%"
        '
        'mnuOpacity20
        '
        Me.mnuOpacity20.Name = "mnuOpacity20"
        Me.mnuOpacity20.Size = New System.Drawing.Size(94, 22)
        Me.mnuOpacity20.Text = "20%"
        '
        'mnuOpacity10
        '
        Me.mnuOpacity10.Name = "mnuOpacity10"
        Me.mnuOpacity10.Size = New System.Drawing.Size(94, 22)
        Me.mnuOpacity10.Text = "10%"
        '
        'mnuColors
        '
        Me.mnuColors.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuBlue, Me.mnuYellow, Me.mnuFuchsia, Me.mnuGray, Me.mnuGreen, Me.mnuOrange, Me.mnuRed, Me.mnuTeal})
        Me.mnuColors.Image = My.Resources.pifu
        Me.mnuColors.Name = "mnuColors"
        Me.mnuColors.Size = New System.Drawing.Size(172, 22)
        Me.mnuColors.Text = "皮肤(&C)"
        '
        'mnuBlue
        '
        Me.mnuBlue.Name = "mnuBlue"
        Me.mnuBlue.Size = New System.Drawing.Size(112, 22)
        Me.mnuBlue.Text = "蓝色(&B)"
        '
        'mnuYellow
        '
        Me.mnuYellow.Name = "mnuYellow"
        Me.mnuYellow.Size = New System.Drawing.Size(112, 22)
        Me.mnuYellow.Text = "黄色(&Y)"
        '
        'mnuFuchsia
        '
        Me.mnuFuchsia.Name = "mnuFuchsia"
        Me.mnuFuchsia.Size = New System.Drawing.Size(112, 22)
        Me.mnuFuchsia.Text = "紫色(&F)"
        '
        'mnuGray
        '
        Me.mnuGray.Name = "mnuGray"
        Me.mnuGray.Size = New System.Drawing.Size(112, 22)
        Me.mnuGray.Text = "灰色(&G)"
        '
        'mnuGreen
        '
        Me.mnuGreen.Name = "mnuGreen"
        Me.mnuGreen.Size = New System.Drawing.Size(112, 22)
        Me.mnuGreen.Text = "绿色(&G)"
        '
        'mnuOrange
        '
        Me.mnuOrange.Name = "mnuOrange"
        Me.mnuOrange.Size = New System.Drawing.Size(112, 22)
        Me.mnuOrange.Text = "橙色(&O)"
        '
        'mnuRed
        '
        Me.mnuRed.Name = "mnuRed"
        Me.mnuRed.Size = New System.Drawing.Size(112, 22)
        Me.mnuRed.Text = "红色(&R)"
        '
        'mnuTeal
        '
        Me.mnuTeal.Name = "mnuTeal"
        Me.mnuTeal.Size = New System.Drawing.Size(112, 22)
        Me.mnuTeal.Text = "青色(&T)"
        '
        'mnuLanguage
        '
        Me.mnuLanguage.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuChineseS})
        Me.mnuLanguage.Image = My.Resources.yuyan
        Me.mnuLanguage.Name = "mnuLanguage"
        Me.mnuLanguage.Size = New System.Drawing.Size(172, 22)
        Me.mnuLanguage.Text = "语言(&L)"
        '
        'mnuChineseS
        '
        Me.mnuChineseS.Image = My.Resources.Checked
        Me.mnuChineseS.Name = "mnuChineseS"
        Me.mnuChineseS.Size = New System.Drawing.Size(118, 22)
        Me.mnuChineseS.Text = "简体中文"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(169, 6)
        '
        'mnuDisplayCoverArt
        '
        Me.mnuDisplayCoverArt.Name = "mnuDisplayCoverArt"
        Me.mnuDisplayCoverArt.Size = New System.Drawing.Size(172, 22)
        Me.mnuDisplayCoverArt.Text = "显示频道图片(&P)"
        '
        'mnuDisplayVisualizations
        '
        Me.mnuDisplayVisualizations.Name = "mnuDisplayVisualizations"
        Me.mnuDisplayVisualizations.Size = New System.Drawing.Size(172, 22)
        Me.mnuDisplayVisualizations.Text = "显示视频窗口(&V)"
        '
        'mnuRotateStationInfo
        '
        Me.mnuRotateStationInfo.Name = "mnuRotateStationInfo"
        Me.mnuRotateStationInfo.Size = New System.Drawing.Size(172, 22)
        Me.mnuRotateStationInfo.Text = "旋转广播台信息(&R)"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(169, 6)
        '
        'mnuDisplaySplashScreen
        '
        Me.mnuDisplaySplashScreen.Name = "mnuDisplaySplashScreen"
        Me.mnuDisplaySplashScreen.Size = New System.Drawing.Size(172, 22)
        Me.mnuDisplaySplashScreen.Text = "显示欢迎屏幕(&S)"
        '
        'mnuOptions
        '
        Me.mnuOptions.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuAutoPlay, Me.mnuDisplayTooltips, Me.mnuKeepOnTop, Me.mnuStartAsIcon, Me.mnuStartWithWindows, Me.ToolStripSeparator5, Me.mnuCenterForm, Me.mnuResetSettings})
        Me.mnuOptions.Name = "mnuOptions"
        Me.mnuOptions.Size = New System.Drawing.Size(59, 26)
        Me.mnuOptions.Text = "选项(&O)"
        '
        'mnuAutoPlay
        '
        Me.mnuAutoPlay.Name = "mnuAutoPlay"
        Me.mnuAutoPlay.Size = New System.Drawing.Size(232, 22)
        Me.mnuAutoPlay.Text = "自动播放(&A)"
        '
        'mnuDisplayTooltips
        '
        Me.mnuDisplayTooltips.Name = "mnuDisplayTooltips"
        Me.mnuDisplayTooltips.Size = New System.Drawing.Size(232, 22)
        Me.mnuDisplayTooltips.Text = "在快捷按钮上显示提示信息(&T)"
        '
        'mnuKeepOnTop
        '
        Me.mnuKeepOnTop.Name = "mnuKeepOnTop"
        Me.mnuKeepOnTop.Size = New System.Drawing.Size(232, 22)
        Me.mnuKeepOnTop.Text = "主窗体总在最上面(&K)"
        '
        'mnuStartAsIcon
        '
        Me.mnuStartAsIcon.Name = "mnuStartAsIcon"
        Me.mnuStartAsIcon.Size = New System.Drawing.Size(232, 22)
        Me.mnuStartAsIcon.Text = "启动后最小化到系统托盘(&I)"
        '
        'mnuStartWithWindows
        '
        Me.mnuStartWithWindows.Name = "mnuStartWithWindows"
        Me.mnuStartWithWindows.Size = New System.Drawing.Size(232, 22)
        Me.mnuStartWithWindows.Text = "Windows启动时自动运行(&W)"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(229, 6)
        '
        'mnuCenterForm
        '
        Me.mnuCenterForm.Image = My.Resources.juzhong
        Me.mnuCenterForm.Name = "mnuCenterForm"
        Me.mnuCenterForm.Size = New System.Drawing.Size(232, 22)
        Me.mnuCenterForm.Text = "窗体居中(&C)"
        '
        'mnuResetSettings
        '
        Me.mnuResetSettings.Image = My.Resources.huifu
        Me.mnuResetSettings.Name = "mnuResetSettings"
        Me.mnuResetSettings.Size = New System.Drawing.Size(232, 22)
        Me.mnuResetSettings.Text = "还原设置为缺省值(&R)"
        '
        'mnuInfo
        '
        Me.mnuInfo.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuStatistics})
        Me.mnuInfo.Name = "mnuInfo"
        Me.mnuInfo.Size = New System.Drawing.Size(59, 26)
        Me.mnuInfo.Text = "信息(&I)"
        '
        'mnuStatistics
        '
        Me.mnuStatistics.Image = My.Resources.statistics
        Me.mnuStatistics.Name = "mnuStatistics"
        Me.mnuStatistics.Size = New System.Drawing.Size(112, 22)
        Me.mnuStatistics.Text = "统计(&S)"
        '
        'mnuHelp
        '
        Me.mnuHelp.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuFeedback, Me.mnuUpgrade, Me.mnuAbout})
        Me.mnuHelp.Name = "mnuHelp"
        Me.mnuHelp.Size = New System.Drawing.Size(59, 26)
        Me.mnuHelp.Text = "帮助(&H)"
        '
        'mnuFeedback
        '
        Me.mnuFeedback.Image = My.Resources.Feedback
        Me.mnuFeedback.Name = "mnuFeedback"
        Me.mnuFeedback.Size = New System.Drawing.Size(244, 22)
        Me.mnuFeedback.Text = "意见反馈(&F)"
        '
        'mnuUpgrade
        '
        Me.mnuUpgrade.Image = My.Resources.Update
        Me.mnuUpgrade.Name = "mnuUpgrade"
        Me.mnuUpgrade.Size = New System.Drawing.Size(244, 22)
        Me.mnuUpgrade.Text = "检查更新(&K)"
        '
        'mnuAbout
        '
        Me.mnuAbout.Image = My.Resources.about
        Me.mnuAbout.Name = "mnuAbout"
        Me.mnuAbout.Size = New System.Drawing.Size(244, 22)
        Me.mnuAbout.Text = "关于 Starlight Internet Radio(&A)"
        '
        'MenuStrip
        '
        Me.MenuStrip.AutoSize = False
        Me.MenuStrip.BackColor = System.Drawing.Color.White
        Me.MenuStrip.BackgroundImage = My.Resources.GrayMenu
        Me.MenuStrip.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.MenuStrip.Dock = System.Windows.Forms.DockStyle.None
        Me.MenuStrip.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuFile, Me.mnuAppearance, Me.mnuOptions, Me.mnuInfo, Me.特殊频道ToolStripMenuItem, Me.mnuHelp})
        Me.MenuStrip.Location = New System.Drawing.Point(1, 0)
        Me.MenuStrip.Name = "MenuStrip"
        Me.MenuStrip.Size = New System.Drawing.Size(591, 30)
        Me.MenuStrip.TabIndex = 2
        '
        '特殊频道ToolStripMenuItem
        '
        Me.特殊频道ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.苏州新闻综合频道ToolStripMenuItem, Me.苏州社会经济频道ToolStripMenuItem, Me.苏州文化生活频道ToolStripMenuItem, Me.苏州生活资讯频道ToolStripMenuItem})
        Me.特殊频道ToolStripMenuItem.Name = "特殊频道ToolStripMenuItem"
        Me.特殊频道ToolStripMenuItem.Size = New System.Drawing.Size(59, 26)
        Me.特殊频道ToolStripMenuItem.Text = "频道(&C)"
        '
        '苏州新闻综合频道ToolStripMenuItem
        '
        Me.苏州新闻综合频道ToolStripMenuItem.Image = My.Resources.szlogo
        Me.苏州新闻综合频道ToolStripMenuItem.Name = "苏州新闻综合频道ToolStripMenuItem"
        Me.苏州新闻综合频道ToolStripMenuItem.Size = New System.Drawing.Size(166, 22)
        Me.苏州新闻综合频道ToolStripMenuItem.Text = "苏州新闻综合频道"
        '
        '苏州社会经济频道ToolStripMenuItem
        '
        Me.苏州社会经济频道ToolStripMenuItem.Image = My.Resources.szlogo
        Me.苏州社会经济频道ToolStripMenuItem.Name = "苏州社会经济频道ToolStripMenuItem"
        Me.苏州社会经济频道ToolStripMenuItem.Size = New System.Drawing.Size(166, 22)
        Me.苏州社会经济频道ToolStripMenuItem.Text = "苏州社会经济频道"
        '
        '苏州文化生活频道ToolStripMenuItem
        '
        Me.苏州文化生活频道ToolStripMenuItem.Image = My.Resources.szlogo
        Me.苏州文化生活频道ToolStripMenuItem.Name = "苏州文化生活频道ToolStripMenuItem"
        Me.苏州文化生活频道ToolStripMenuItem.Size = New System.Drawing.Size(166, 22)
        Me.苏州文化生活频道ToolStripMenuItem.Text = "苏州文化生活频道"
        '
        '苏州生活资讯频道ToolStripMenuItem
        '
        Me.苏州生活资讯频道ToolStripMenuItem.Image = My.Resources.szlogo
        Me.苏州生活资讯频道ToolStripMenuItem.Name = "苏州生活资讯频道ToolStripMenuItem"
        Me.苏州生活资讯频道ToolStripMenuItem.Size = New System.Drawing.Size(166, 22)
        Me.苏州生活资讯频道ToolStripMenuItem.Text = "苏州生活资讯频道"
        '
        'lblAutoRunTime
        '
        Me.lblAutoRunTime.BackColor = System.Drawing.Color.FromArgb(0, 0, 0, 0)
        Me.lblAutoRunTime.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lblAutoRunTime.Location = New System.Drawing.Point(11, 373)
        Me.lblAutoRunTime.Name = "lblAutoRunTime"
        Me.lblAutoRunTime.Size = New System.Drawing.Size(88, 19)
        Me.lblAutoRunTime.TabIndex = 134
        Me.lblAutoRunTime.Text = "自动执行时间"
        Me.lblAutoRunTime.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblTime
        '
        Me.lblTime.BackColor = System.Drawing.Color.FromArgb(0, 0, 0, 0)
        Me.lblTime.Font = New System.Drawing.Font("宋体", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lblTime.Location = New System.Drawing.Point(153, 369)
        Me.lblTime.Name = "lblTime"
        Me.lblTime.Size = New System.Drawing.Size(20, 24)
        Me.lblTime.TabIndex = 135
        Me.lblTime.Text = "："
        '
        'lblLogout
        '
        Me.lblLogout.AutoSize = True
        Me.lblLogout.BackColor = System.Drawing.Color.FromArgb(0, 0, 0, 0)
        Me.lblLogout.Location = New System.Drawing.Point(269, 371)
        Me.lblLogout.Name = "lblLogout"
        Me.lblLogout.Size = New System.Drawing.Size(29, 12)
        Me.lblLogout.TabIndex = 136
        Me.lblLogout.Text = "注销"
        '
        'lblReset
        '
        Me.lblReset.AutoSize = True
        Me.lblReset.BackColor = System.Drawing.Color.FromArgb(0, 0, 0, 0)
        Me.lblReset.Location = New System.Drawing.Point(269, 392)
        Me.lblReset.Name = "lblReset"
        Me.lblReset.Size = New System.Drawing.Size(29, 12)
        Me.lblReset.TabIndex = 137
        Me.lblReset.Text = "重启"
        '
        'lblShutdown
        '
        Me.lblShutdown.AutoSize = True
        Me.lblShutdown.BackColor = System.Drawing.Color.FromArgb(0, 0, 0, 0)
        Me.lblShutdown.Location = New System.Drawing.Point(269, 413)
        Me.lblShutdown.Name = "lblShutdown"
        Me.lblShutdown.Size = New System.Drawing.Size(29, 12)
        Me.lblShutdown.TabIndex = 138
        Me.lblShutdown.Text = "关机"
        '
        'lblRadio
        '
        Me.lblRadio.AutoSize = True
        Me.lblRadio.BackColor = System.Drawing.Color.FromArgb(0, 0, 0, 0)
        Me.lblRadio.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lblRadio.Location = New System.Drawing.Point(315, 371)
        Me.lblRadio.Name = "lblRadio"
        Me.lblRadio.Size = New System.Drawing.Size(44, 12)
        Me.lblRadio.TabIndex = 17
        Me.lblRadio.Text = "视听机"
        '
        'lblOpen
        '
        Me.lblOpen.AutoSize = True
        Me.lblOpen.BackColor = System.Drawing.Color.FromArgb(0, 0, 0, 0)
        Me.lblOpen.Location = New System.Drawing.Point(335, 392)
        Me.lblOpen.Name = "lblOpen"
        Me.lblOpen.Size = New System.Drawing.Size(29, 12)
        Me.lblOpen.TabIndex = 140
        Me.lblOpen.Text = "开启"
        '
        'lblClose
        '
        Me.lblClose.AutoSize = True
        Me.lblClose.BackColor = System.Drawing.Color.FromArgb(0, 0, 0, 0)
        Me.lblClose.Location = New System.Drawing.Point(335, 412)
        Me.lblClose.Name = "lblClose"
        Me.lblClose.Size = New System.Drawing.Size(29, 12)
        Me.lblClose.TabIndex = 141
        Me.lblClose.Text = "关闭"
        '
        'WebBrowser2
        '
        Me.WebBrowser2.Location = New System.Drawing.Point(619, 227)
        Me.WebBrowser2.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser2.Name = "WebBrowser2"
        Me.WebBrowser2.Size = New System.Drawing.Size(24, TOKEN_ADJUST_PRIVILEGES)
        Me.WebBrowser2.TabIndex = 143
        '
        'Player
        '
        Me.Player.Enabled = True
        Me.Player.Location = New System.Drawing.Point(390, 41)
        Me.Player.Name = "Player"
        Me.Player.OcxState = CType(resources.GetObject("Player.OcxState"), System.Windows.Forms.AxHost.State)
        Me.Player.Size = New System.Drawing.Size(192, 144)
        Me.Player.TabIndex = 96
        '
        'iRadioMain
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.BackgroundImage = My.Resources.GrayBackground
        Me.ClientSize = New System.Drawing.Size(592, 466)
        Me.Controls.Add(Me.PictureBoxSize1)
        Me.Controls.Add(Me.PictureBoxSize15)
        Me.Controls.Add(Me.PictureBoxSize2)
        Me.Controls.Add(Me.PictureBoxSizeFull)
        Me.Controls.Add(Me.Player)
        Me.Controls.Add(Me.lblClose)
        Me.Controls.Add(Me.lblOpen)
        Me.Controls.Add(Me.lblRadio)
        Me.Controls.Add(Me.lblShutdown)
        Me.Controls.Add(Me.lblReset)
        Me.Controls.Add(Me.lblLogout)
        Me.Controls.Add(Me.lblTime)
        Me.Controls.Add(Me.lblAutoRunTime)
        Me.Controls.Add(Me.rbClose)
        Me.Controls.Add(Me.rbOpen)
        Me.Controls.Add(Me.rbShutdown)
        Me.Controls.Add(Me.rbReboot)
        Me.Controls.Add(Me.rbLogout)
        Me.Controls.Add(Me.btnMute)
        Me.Controls.Add(Me.btnRecord)
        Me.Controls.Add(Me.txtFind)
        Me.Controls.Add(Me.btnStop)
        Me.Controls.Add(Me.llbWebsite)
        Me.Controls.Add(Me.btnPlay)
        Me.Controls.Add(Me.LBToday)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.btnChannel)
        Me.Controls.Add(Me.btnRun)
        Me.Controls.Add(Me.pnlWeather)
        Me.Controls.Add(Me.WebBrowserAD)
        Me.Controls.Add(Me.btnAdd)
        Me.Controls.Add(Me.CBoxM)
        Me.Controls.Add(Me.CBoxH)
        Me.Controls.Add(Me.MenuStrip)
        Me.Controls.Add(Me.PanelContrl)
        Me.Controls.Add(Me.StatusStrip)
        Me.Controls.Add(Me.TabControl)
        Me.Controls.Add(Me.lblStation)
        Me.Controls.Add(Me.lblLocation)
        Me.Controls.Add(Me.picStation)
        Me.Controls.Add(Me.lblSlogan)
        Me.Controls.Add(Me.WebBrowser2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Name = "iRadioMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "星光网络视听机"
        CType(Me.PictureBoxSize15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxSize2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxSize1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxSizeFull, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NotifyIconContextMenu.ResumeLayout(False)
        Me.ButtonContextMenu.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.TabControl.ResumeLayout(False)
        Me.tabStationList.ResumeLayout(False)
        Me.StationListViewContextMenu.ResumeLayout(False)
        Me.tabChinaRadio.ResumeLayout(False)
        Me.StationListListViewContextMenu.ResumeLayout(False)
        Me.tabWorldRadio.ResumeLayout(False)
        Me.tabChinaTV.ResumeLayout(False)
        Me.tabWorldTV.ResumeLayout(False)
        Me.TabCollect.ResumeLayout(False)
        Me.CollectMenuStrip.ResumeLayout(False)
        Me.TabHistory.ResumeLayout(False)
        Me.HistoryMenuStrip.ResumeLayout(False)
        Me.pnlWeather.ResumeLayout(False)
        Me.PanelContrl.ResumeLayout(False)
        CType(Me.trkVolume, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picStation, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StatusStrip.ResumeLayout(False)
        Me.StatusStrip.PerformLayout()
        Me.MenuStrip.ResumeLayout(False)
        Me.MenuStrip.PerformLayout()
        CType(Me.Player, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
