' Declares the state of a media player window: its designer-created controls, the selected-station
' and connection fields, and Win32 entry points. The WithEvents fields let handlers attach through
' Handles clauses, and playback goes through the AxWindowsMediaPlayer ActiveX wrapper, whose COM
' types come from WMPLib. Two groups of native declarations follow: user32 messaging with
' system-command move constants, and the advapi32/user32 chain for ending the Windows session.
' That chain only works in one order: take the process handle, open its token with query and
' adjust rights, look up the shutdown privilege LUID, enable it with AdjustTokenPrivileges, then
' call ExitWindowsEx.
Imports System.Drawing
Imports WMPLib
Imports System.Runtime.InteropServices


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class iRadioMain
    Inherits System.Windows.Forms.Form

#Region "Controls"

    ''' <summary>
    ''' Timer, ToolTip, NotifyIcon and ContextMenuStrip are components, not controls, so no Controls
    ''' collection reaches them; an IContainer like this one can hold them so they are disposed
    ''' together with the form.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' Two separate ToolTip components exist, so each control's tip text and delay settings belong
    ''' to whichever of the two it was registered with.
    ''' </summary>
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    ''' <summary>
    ''' Every Timer field here is System.Windows.Forms.Timer, so its Tick runs on the UI thread:
    ''' handlers may touch controls without Invoke, but a slow handler freezes the window.
    ''' </summary>
    Friend WithEvents TimerSetAutoOp As System.Windows.Forms.Timer
    Friend WithEvents ToolTip2 As System.Windows.Forms.ToolTip
    ''' <summary>
    ''' A NotifyIcon stays in the taskbar notification area until it is hidden or disposed, so it
    ''' must be released when the form closes or a stale icon remains.
    ''' </summary>
    Friend WithEvents NotifyIcon As System.Windows.Forms.NotifyIcon
    Friend WithEvents ButtonContextMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents mnuClearStation As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btnChannel As System.Windows.Forms.Button
    Friend WithEvents btnRun As System.Windows.Forms.Button
    Friend WithEvents TabCollect As System.Windows.Forms.TabPage
    Friend WithEvents lvwCollect As System.Windows.Forms.ListView
    Friend WithEvents TabHistory As System.Windows.Forms.TabPage
    Friend WithEvents lvwHistory As System.Windows.Forms.ListView
    Friend WithEvents tabChinaRadio As System.Windows.Forms.TabPage
    Friend WithEvents lvwChinaRadio As System.Windows.Forms.ListView
    Friend WithEvents tabWorldRadio As System.Windows.Forms.TabPage
    Friend WithEvents lvwWorldRadio As System.Windows.Forms.ListView
    Friend WithEvents tabChinaTV As System.Windows.Forms.TabPage
    Friend WithEvents lvwChinaTV As System.Windows.Forms.ListView
    Friend WithEvents pnlWeather As System.Windows.Forms.Panel
    Friend WithEvents WebBrowser1 As System.Windows.Forms.WebBrowser
    Friend WithEvents WebBrowserAD As System.Windows.Forms.WebBrowser
    Friend WithEvents btnAdd As System.Windows.Forms.Button
    Friend WithEvents CBoxM As System.Windows.Forms.ComboBox
    Friend WithEvents CBoxH As System.Windows.Forms.ComboBox
    Friend WithEvents btnRecord As System.Windows.Forms.Button
    Friend WithEvents PictureBoxSize15 As System.Windows.Forms.PictureBox
    Friend WithEvents btnMute As System.Windows.Forms.Button
    Friend WithEvents PictureBoxSize2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSize1 As System.Windows.Forms.PictureBox
    Friend WithEvents btnStop As System.Windows.Forms.Button
    ''' <summary>
    ''' ActiveX wrapper for the Windows Media Player COM control; it needs the control registered on
    ''' the machine and an STA UI thread, and its properties fail until the control's handle exists.
    ''' </summary>
    Friend WithEvents Player As AxWMPLib.AxWindowsMediaPlayer
    Friend WithEvents PictureBoxSizeFull As System.Windows.Forms.PictureBox
    Friend WithEvents btnPlay As System.Windows.Forms.Button
    Friend WithEvents PanelContrl As System.Windows.Forms.Panel
    Friend WithEvents lblStation As System.Windows.Forms.Label
    Friend WithEvents lblLocation As System.Windows.Forms.Label
    Friend WithEvents LBToday As System.Windows.Forms.Label
    Friend WithEvents picStation As System.Windows.Forms.PictureBox
    Friend WithEvents TimerDayTime As System.Windows.Forms.Timer
    Friend WithEvents txtFind As System.Windows.Forms.TextBox
    Friend WithEvents trkVolume As System.Windows.Forms.TrackBar
    ''' <summary>
    ''' These ToolStripStatusLabel and ToolStripProgressBar items are ToolStrip items, not controls,
    ''' so they are reached through their strip rather than through Panel or Form Controls
    ''' collections.
    ''' </summary>
    Friend WithEvents lblWmp As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents lblCurrentPosition As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents lblStatus As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents lblBuffering As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents prgStatusStrip As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents tmrInfo As System.Windows.Forms.Timer
    Friend WithEvents tmrBuffering As System.Windows.Forms.Timer
    Friend WithEvents tmrDisplay As System.Windows.Forms.Timer
    Friend WithEvents llbWebsite As System.Windows.Forms.Label
    Friend WithEvents tmrRotatePictureText As System.Windows.Forms.Timer
    Friend WithEvents NotifyIconContextMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents mnuNiRestore As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuNiPlay As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuNiMute As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuNiVolume As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuNiShowVisualizationsFullScreen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator11 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuNiDisconnect As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator12 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuNiAbout As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuNiExit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StationListViewContextMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents mnuStationLvPlay As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuLvAdd As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuStationLvAddStation1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuStationLvAddStation2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuStationLvAddStation3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuStationLvAddStation4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuStationLvAddStation5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuStationLvAddStation6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuStationDeleteStation As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuStationEditStation As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuNewStation As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' RadioButtons that share one parent container uncheck each other automatically, so moving one
    ''' of these six to another container breaks that mutual exclusion.
    ''' </summary>
    Friend WithEvents rbtStation4 As System.Windows.Forms.RadioButton
    Friend WithEvents rbtStation3 As System.Windows.Forms.RadioButton
    Friend WithEvents rbtStation2 As System.Windows.Forms.RadioButton
    Friend WithEvents rbtStation1 As System.Windows.Forms.RadioButton
    Friend WithEvents rbtStation6 As System.Windows.Forms.RadioButton
    Friend WithEvents rbtStation5 As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' Despite the rb prefix these five are CheckBoxes, so any number of them can be checked at
    ''' once; nothing in the control type makes them exclusive.
    ''' </summary>
    Friend WithEvents rbLogout As System.Windows.Forms.CheckBox
    Friend WithEvents rbReboot As System.Windows.Forms.CheckBox
    Friend WithEvents rbShutdown As System.Windows.Forms.CheckBox
    Friend WithEvents rbOpen As System.Windows.Forms.CheckBox
    Friend WithEvents rbClose As System.Windows.Forms.CheckBox
    Friend WithEvents mnuFile As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuOpenUrl As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuDisconnect As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuExit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuAppearance As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuColors As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuBlue As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuYellow As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuFuchsia As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuGray As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuGreen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuOrange As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuRed As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuTeal As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuDisplayVisualizations As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuRotateStationInfo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuDisplaySplashScreen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuOptions As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuAutoPlay As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuDisplayTooltips As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuKeepOnTop As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuStartAsIcon As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuStartWithWindows As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuCenterForm As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuResetSettings As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuInfo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuStatistics As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuHelp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuAbout As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuStrip As System.Windows.Forms.MenuStrip
    Friend WithEvents lblAutoRunTime As System.Windows.Forms.Label
    Friend WithEvents lblTime As System.Windows.Forms.Label
    Friend WithEvents lblLogout As System.Windows.Forms.Label
    Friend WithEvents lblReset As System.Windows.Forms.Label
    Friend WithEvents lblShutdown As System.Windows.Forms.Label
    Friend WithEvents lblRadio As System.Windows.Forms.Label
    Friend WithEvents lblOpen As System.Windows.Forms.Label
    Friend WithEvents lblClose As System.Windows.Forms.Label
    Friend WithEvents mnuLanguage As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuChineseS As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuOpacity As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' The opacity items are plain menu items; Form.Opacity takes a Double from 0.0 to 1.0, so an
    ''' item's percentage has to be divided by 100 before it is applied.
    ''' </summary>
    Friend WithEvents mnuOpacity50 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuOpacity100 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuOpacity90 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuOpacity80 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuOpacity70 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuOpacity60 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuOpacity40 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuOpacity30 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuOpacity20 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuOpacity10 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuDisplayCoverArt As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tabSelect As System.Windows.Forms.TabPage
    Friend WithEvents lvwStations As System.Windows.Forms.ListView
    Friend WithEvents tabWorldTV As System.Windows.Forms.TabPage
    Friend WithEvents lblSlogan As System.Windows.Forms.Label
    Friend WithEvents lvwWorldTV As System.Windows.Forms.ListView
    Friend WithEvents tabStationList As System.Windows.Forms.TabPage
    Friend WithEvents lvwChannelList As System.Windows.Forms.ListView
    Friend WithEvents StationListListViewContextMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents mnuDeleteStationList As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuEditStationList As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuNewStationList As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSelectStationList As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' The column headers are numbered only in declaration order; which ListView each one belongs
    ''' to is set when the columns are added, not by the number.
    ''' </summary>
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader8 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader9 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader10 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader11 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader12 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader13 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader14 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader15 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader16 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader17 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader18 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader19 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader20 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader21 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader22 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader23 As System.Windows.Forms.ColumnHeader
    Friend WithEvents WebBrowser2 As System.Windows.Forms.WebBrowser
    Friend WithEvents mnuAddCollect As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HistoryMenuStrip As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents mnuHistoryPlay As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuHistoryDelete As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuHistoryDeleteAll As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuFeedback As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuUpgrade As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CollectMenuStrip As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents mnuCollectPlay As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCollectDelete As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCollectDeleteAll As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Names are used as they stand; Visual Basic accepts Unicode letters in identifiers, so these
    ''' fields compile like any other.
    ''' </summary>
    Friend WithEvents 特殊频道ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 苏州新闻综合频道ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 苏州社会经济频道ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 苏州文化生活频道ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 苏州生活资讯频道ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

#End Region

#Region "Variables"

#Region "Variables Declaration"

    ' Station Info variables
    Dim mSelectedName As String
    ''' <summary>
    ''' Like the other Dim fields here these are Private and start as Nothing, so code reading them
    ''' before a station is chosen must allow for a missing value.
    ''' </summary>
    Dim mSelectedLocation As String
    Dim mSelectedFormat As String
    Dim mSelectedWebsite As String
    Dim mSelectedUri As String

    ''' <summary>
    ''' Starts at 0 as an Integer field and has no upper bound of its own.
    ''' </summary>
    Dim mConnectionAttempts As Integer

    ''' <summary>
    ''' Holds a string, not a Button reference, so the matching control must be found by comparing
    ''' text or names.
    ''' </summary>
    Dim mCurrentStationButton As String

    ''' <summary>
    ''' Boolean fields start as False, so every flag here reads as off until code sets it.
    ''' </summary>
    Dim mPlayerLoaded As Boolean
    Dim mAscending As Boolean
    Dim mDisplayStationInfo As Boolean

    ' Help link
    Dim mWebHelp As String

    ''' <summary>
    ''' False by default, like the flags above.
    ''' </summary>
    Dim mOpenUrl As Boolean

    ' Application state
    Public OldVersion As String

    ''' <summary>
    ''' Compile-time constants: every place that compares text against cPlay or cStop changes with
    ''' them, so the two must stay distinct.
    ''' </summary>
    Const cPlay As String = "Play"
    Const cStop As String = "Stop"

    ''' <summary>
    ''' Declared without New, so these hold the default value of their types until assigned; if
    ''' either template is a class, that default is Nothing.
    ''' </summary>
    Dim NetworkInfo As NetworkInfoTemplate
    Dim StationInfo As StationInfoTemplate

    ''' <summary>
    ''' A Short holds -32768 to 32767, so a countdown past 32767 units overflows instead of
    ''' wrapping.
    ''' </summary>
    Dim CountDownTime As Short
    ''' <summary>
    ''' Both Date fields start at the Date type's minimum value, so comparing against them before
    ''' assignment always finds them in the past.
    ''' </summary>
    Dim CurPcTime As Date
    Dim ClosePCTime As Date

#End Region

#End Region

#Region "Windows API"

    ''' <summary>
    ''' WM_SYSCOMMAND carries a system-menu command in wParam; SC_MOVE Or HTCAPTION gives &amp;HF010
    ''' Or 2 = &amp;HF012, the move command keyed to the caption area.
    ''' </summary>
    Private Const WM_SYSCOMMAND As Integer = &H112
    ''' <summary>
    ''' Typed Long, but &amp;HF010 is 61456, which fits in Integer, so narrowing it for
    ''' SendMessage's Integer wParam does not overflow.
    ''' </summary>
    Private Const SC_MOVE As Long = &HF010&
    Private Const HTCAPTION As Integer = 2

    ''' <summary>
    ''' Set as the Attributes of a privilege entry to switch that privilege on; a value of 0 would
    ''' switch it off.
    ''' </summary>
    Friend Const SE_PRIVILEGE_ENABLED As Integer = 2
    ''' <summary>
    ''' Token access rights are bit flags: TOKEN_QUERY Or TOKEN_ADJUST_PRIVILEGES = 8 Or 32 = 40,
    ''' the mask OpenProcessToken needs before AdjustTokenPrivileges can succeed.
    ''' </summary>
    Friend Const TOKEN_QUERY As Integer = 8
    Friend Const TOKEN_ADJUST_PRIVILEGES As Integer = 32
    ''' <summary>
    ''' Privilege name resolved to a LUID by LookupPrivilegeValue; Windows requires it to be enabled
    ''' for shutdown, reboot and power-off, but not for logoff.
    ''' </summary>
    Friend Const SE_SHUTDOWN_NAME As String = "SeShutdownPrivilege"
    ''' <summary>
    ''' EWX values combine with Or: EWX_SHUTDOWN Or EWX_FORCE = 1 Or 4 = 5, which shuts down without
    ''' waiting on applications; EWX_LOGOFF is 0, so logoff is the result whenever no action bit is
    ''' set.
    ''' </summary>
    Friend Const EWX_LOGOFF As Integer = 0
    Friend Const EWX_SHUTDOWN As Integer = 1
    Friend Const EWX_REBOOT As Integer = 2
    Friend Const EWX_FORCE As Integer = 4
    ''' <summary>
    ''' EWX_POWEROFF (8) also turns the power off where the hardware supports it, while
    ''' EWX_FORCEIFHUNG (16) forces only applications that stop responding, a milder choice than
    ''' EWX_FORCE.
    ''' </summary>
    Friend Const EWX_POWEROFF As Integer = 8
    Friend Const EWX_FORCEIFHUNG As Integer = 16

    ''' <summary>
    ''' Declare with all-Integer arguments, so the ANSI alias makes no difference to marshaling; the
    ''' Boolean return is the message result read as nonzero or zero.
    ''' </summary>
    Public Declare Function SendMessage Lib "user32" Alias "SendMessageA" (ByVal hwnd As IntPtr, ByVal wMsg As Integer, ByVal wParam As Integer, ByVal lParam As Integer) As Boolean
    ''' <summary>
    ''' Releases mouse capture held by any window of this thread; a system-command move sent while a
    ''' control still holds capture may not start.
    ''' </summary>
    Public Declare Function ReleaseCapture Lib "user32" () As Boolean

    ''' <summary>
    ''' Returns a pseudo-handle that is valid only inside this process and does not need to be
    ''' closed.
    ''' </summary>
    <DllImport("kernel32.dll", ExactSpelling:=True)>
    Friend Shared Function GetCurrentProcess() As IntPtr
    End Function

    ''' <summary>
    ''' The token handle comes back through phtok; SetLastError lets Marshal.GetLastWin32Error
    ''' report why a False return happened.
    ''' </summary>
    <DllImport("advapi32.dll", ExactSpelling:=True, SetLastError:=True)>
    Friend Shared Function OpenProcessToken(ByVal h As IntPtr, ByVal acc As Integer, ByRef phtok As IntPtr) As Boolean
    End Function

    ''' <summary>
    ''' ExactSpelling is not set here, so the runtime can resolve the ANSI-suffixed export; a LUID
    ''' is 64 bits, which fits exactly in Long, and a Nothing host means the local system.
    ''' </summary>
    <DllImport("advapi32.dll", SetLastError:=True)>
    Friend Shared Function LookupPrivilegeValue(ByVal host As String, ByVal name As String, ByRef pluid As Long) As Boolean
    End Function

    ''' <summary>
    ''' newst is passed ByRef so the native side receives a pointer to the structure; passing
    ''' IntPtr.Zero for prev and relen skips returning the previous state. A True return does not
    ''' prove the privilege was granted, since Windows reports that case only through the last
    ''' error.
    ''' </summary>
    <DllImport("advapi32.dll", ExactSpelling:=True, SetLastError:=True)>
    Friend Shared Function AdjustTokenPrivileges(ByVal htok As IntPtr, ByVal disall As Boolean, ByRef newst As TokPriv1Luid, ByVal len As Integer, ByVal prev As IntPtr, ByVal relen As IntPtr) As Boolean
    End Function

    ''' <summary>
    ''' Returns as soon as the request is queued, not when the session ends; without the shutdown
    ''' privilege enabled first, shutdown and reboot requests fail and the reason is left in the
    ''' last error.
    ''' </summary>
    <DllImport("user32.dll", ExactSpelling:=True, SetLastError:=True)>
    Friend Shared Function ExitWindowsEx(ByVal flg As Integer, ByVal rea As Integer) As Boolean
    End Function

#End Region

End Class
