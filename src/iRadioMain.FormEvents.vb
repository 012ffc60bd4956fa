' Handles the main form's events: option menus, startup checks, window placement, sending the form
' to the tray and keyboard shortcuts. Each option handler inverts a flag in the shared Settings
' object and shows a checkmark image on its menu item. It then copies the flag to My.Settings and
' saves, so the in-memory and stored copies stay in step. Startup runs in two phases: Load checks
' the player version and network, loads settings and fills the time pickers, then Shown places the
' window and either hides it to the tray or shows it at the saved opacity. Option Compare Text
' makes the string comparisons here case-insensitive, including the "http" prefix test and the
' Like in the upgrade check.
Option Compare Text

Imports System.Runtime.InteropServices.COMException
Imports System.IO
Imports System.Runtime.InteropServices
Imports System.Threading
Imports System.Reflection
Imports System.Management

Partial Public Class iRadioMain
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Loads cover art for the current station. Checks the first four characters of
    ''' StationInfo.CoverArt, or all of a shorter value.
    ''' </summary>
    Private Sub DownloadImage()

        ' Working copy of the cover art value. A relative name is made absolute below, while
        ' StationInfo.CoverArt itself is left as it was.
        Dim tempCoverArt As String = StationInfo.CoverArt
        ' The fallback image is looked up in the folder the executable runs from.
        Dim defaultCoverArt As String = My.Application.Info.DirectoryPath & "\DefautCoverArt.gif"


        ' A station with no cover art at all goes straight to the fallback-image branch at the
        ' bottom.
        If tempCoverArt <> String.Empty Then

            ' Only invalid-operation and I/O failures are caught and ignored here;
            ' FileNotFoundException is itself an IOException. Any other exception reaches the
            ' caller.
            Try
                If Strings.Left(StationInfo.CoverArt, 4) = String.Empty Then

                    If File.Exists(defaultCoverArt) Then


                    End If

                ElseIf Strings.Left(StationInfo.CoverArt, 4) <> "http" Then

                    ' A value not starting with "http" (any letter case) is treated as a relative
                    ' name. With no station selected, only the labels are refreshed.
                    If mSelectedName = String.Empty Then

                        DisplayStationInfo()

                    Else
                        ' For a selected station, the relative name is appended to a fixed
                        ' cover-art base address. For example, "abc.jpg" becomes the base address
                        ' followed by "abc.jpg".
                        tempCoverArt = "http://art1.dc1.sonixtream.com/coverart/" & StationInfo.CoverArt


                    End If

                ElseIf Strings.Left(StationInfo.CoverArt, 4) = "http" Then

                End If

            Catch ex As InvalidOperationException
            Catch ex As FileNotFoundException

            Catch ex As IO.IOException

            End Try

        Else

            ' Same fallback-image lookup as the empty-prefix branch, reached when the station
            ' reports no cover art.
            If File.Exists(defaultCoverArt) = True Then

            End If

        End If

    End Sub

    ''' <summary>
    ''' Copies the selected station's name and location, plus the stream title from StationInfo,
    ''' into the three header labels. It only reads state.
    ''' </summary>
    Private Sub DisplayStationInfo()

        lblStation.Text = mSelectedName
        lblLocation.Text = mSelectedLocation
        lblSlogan.Text = StationInfo.Title
    End Sub


    ''' <summary>
    ''' A dialog opened while KeepOnTop is set could sit behind the topmost main form. TopMost is
    ''' lowered for the modal call, which blocks until the dialog closes, and raised again
    ''' afterwards.
    ''' </summary>
    Private Sub mnuStatistics_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuStatistics.Click


        If Settings.KeepOnTop = True Then TopMost = False

        StatisticsForm.ShowDialog()

        If Settings.KeepOnTop = True Then TopMost = True

    End Sub

    ''' <summary>
    ''' Same TopMost lowering around the modal dialog as the statistics handler.
    ''' </summary>
    Private Sub mnuAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAbout.Click

        If Settings.KeepOnTop = True Then TopMost = False

        AboutBox.ShowDialog()

        If Settings.KeepOnTop = True Then TopMost = True

    End Sub

    ''' <summary>
    ''' TopMost is restored before the dialog result is examined, so it comes back even when the
    ''' user cancels.
    ''' </summary>
    Private Sub mnuOpenUrl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuOpenUrl.Click

        If Settings.KeepOnTop = True Then TopMost = False

        Dim result As DialogResult = UrlDialog.ShowDialog()

        If Settings.KeepOnTop = True Then TopMost = True

        Try
            ' Only OK with a non-empty address starts playback. Cancel or a blank box leaves the
            ' current station playing.
            If result = Windows.Forms.DialogResult.OK Then

                Dim url As String = UrlDialog.txtUrl.Text
                If Not url = String.Empty Then

                    ' The typed address becomes an ad-hoc station named "URL" with no location,
                    ' format or website. mOpenUrl marks that playback came from this dialog.
                    mSelectedName = "URL"
                    mSelectedLocation = String.Empty
                    mSelectedFormat = String.Empty
                    mSelectedWebsite = String.Empty
                    mSelectedUri = url
                    mOpenUrl = True

                    ' Station buttons are cleared first so that none appears selected while the
                    ' typed address plays.
                    ClearRadioButtons(Me)
                    PlaySelectedStation()


                End If
            End If

        Catch ex As NullReferenceException

        End Try

    End Sub

    ''' <summary>
    ''' Toggle pattern shared by the option menus below. The flag is inverted, the checkmark image
    ''' marks the on state (Nothing means off), and the value is saved at once so it survives a
    ''' restart.
    ''' </summary>
    Private Sub mnuDisplayTooltips_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDisplayTooltips.Click

        If Settings.ToolTips = True Then

            Settings.ToolTips = False
            mnuDisplayTooltips.Image = Nothing

        ElseIf Settings.ToolTips = False Then

            Settings.ToolTips = True
            mnuDisplayTooltips.Image = My.Resources.Checked

        End If

        My.Settings.ToolTips = Settings.ToolTips
        My.Settings.Save()

    End Sub

    ''' <summary>
    ''' Unlike most toggles, this one applies its effect immediately by setting TopMost in the same
    ''' branch.
    ''' </summary>
    Private Sub mnuKeepOnTop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuKeepOnTop.Click

        If Settings.KeepOnTop = True Then

            Settings.KeepOnTop = False
            Me.TopMost = False
            mnuKeepOnTop.Image = Nothing

        ElseIf Settings.KeepOnTop = False Then

            Settings.KeepOnTop = True
            Me.TopMost = True
            mnuKeepOnTop.Image = My.Resources.Checked

        End If

        My.Settings.KeepOnTop = Settings.KeepOnTop
        My.Settings.Save()

    End Sub

    Private Sub mnuStartAsIcon_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuStartAsIcon.Click

        If Settings.StartAsIcon = True Then

            Settings.StartAsIcon = False
            mnuStartAsIcon.Image = Nothing

        ElseIf Settings.StartAsIcon = False Then

            Settings.StartAsIcon = True
            mnuStartAsIcon.Image = My.Resources.Checked

        End If

        My.Settings.StartAsIcon = Settings.StartAsIcon
        My.Settings.Save()

    End Sub

    ''' <summary>
    ''' StartWindows receives the new value, so the startup registration follows the flag before the
    ''' setting is saved.
    ''' </summary>
    Private Sub mnuStartWithWindows_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuStartWithWindows.Click

        If Settings.StartWithWindows = True Then

            Settings.StartWithWindows = False
            StartWindows(False)
            mnuStartWithWindows.Image = Nothing

        ElseIf Settings.StartWithWindows = False Then

            Settings.StartWithWindows = True
            StartWindows(True)
            mnuStartWithWindows.Image = My.Resources.Checked

        End If

        My.Settings.StartWithWindows = Settings.StartWithWindows
        My.Settings.Save()

    End Sub

    ''' <summary>
    ''' GetCenterBounds gives the top-left point that centers this form. It is applied and stored in
    ''' both settings copies, so the Shown handler reopens the form there.
    ''' </summary>
    Private Sub mnuCenterForm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCenterForm.Click

        Dim center As Point = GetCenterBounds(Me)
        Location = center
        Settings.XPosition = center.X
        Settings.YPosition = center.Y
        My.Settings.XPosition = center.X
        My.Settings.YPosition = center.Y
        My.Settings.Save()

    End Sub

    ''' <summary>
    ''' Button2 makes No the default, so pressing Enter cancels; only Yes reaches ResetSettings.
    ''' </summary>
    Private Sub mnuResetSettings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuResetSettings.Click

        Dim result As DialogResult = MessageBox.Show("你确定想要重新初始化所有的设置,包括快捷键也恢复成默认值?", My.Application.Info.Title, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)

        If result = Windows.Forms.DialogResult.No Then Exit Sub

        ResetSettings()

    End Sub

    Private Sub mnuDisplaySplashScreen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDisplaySplashScreen.Click

        If Settings.DisplaySplashScreen = True Then

            Settings.DisplaySplashScreen = False
            mnuDisplaySplashScreen.Image = Nothing

        ElseIf Settings.DisplaySplashScreen = False Then

            Settings.DisplaySplashScreen = True
            mnuDisplaySplashScreen.Image = My.Resources.Checked

        End If

        My.Settings.DisplaySplashScreen = Settings.DisplaySplashScreen
        My.Settings.Save()

    End Sub

    ''' <summary>
    ''' Visualizations and cover art exclude each other, so turning visualizations on turns cover
    ''' art off. Both flags are saved together so neither stored value is left stale.
    ''' </summary>
    Private Sub mnuDisplayVisualizations_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDisplayVisualizations.Click

        If Settings.DisplayVisualizations = True Then

            Settings.DisplayVisualizations = False
            mnuDisplayVisualizations.Image = Nothing
            ' The rotation timer is enabled with a five-second interval in both branches, so
            ' switching visualizations off does not stop rotation.
            tmrRotatePictureText.Enabled = True
            tmrRotatePictureText.Interval = 5000

        ElseIf Settings.DisplayVisualizations = False Then

            Settings.DisplayVisualizations = True
            mnuDisplayVisualizations.Image = My.Resources.Checked
            tmrRotatePictureText.Enabled = True
            tmrRotatePictureText.Interval = 5000

            If Settings.DisplayCoverArt = True Then

                Settings.DisplayCoverArt = False
                mnuDisplayCoverArt.Image = Nothing

            End If

        End If

        My.Settings.DisplayVisualizations = Settings.DisplayVisualizations
        My.Settings.DisplayCoverArt = Settings.DisplayCoverArt
        My.Settings.Save()

    End Sub

    ''' <summary>
    ''' Turning rotation on loads the cover art first and then starts the five-second timer. Turning
    ''' it off also leaves the timer enabled.
    ''' </summary>
    Private Sub mnuRotateStationInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuRotateStationInfo.Click

        If Settings.RotateStationInfo = True Then

            Settings.RotateStationInfo = False
            mnuRotateStationInfo.Image = Nothing
            tmrRotatePictureText.Enabled = True
            tmrRotatePictureText.Interval = 5000

        ElseIf Settings.RotateStationInfo = False Then

            Settings.RotateStationInfo = True
            mnuRotateStationInfo.Image = My.Resources.Checked

            DownloadImage()

            tmrRotatePictureText.Enabled = True
            tmrRotatePictureText.Interval = 5000

        End If

        My.Settings.RotateStationInfo = Settings.RotateStationInfo
        My.Settings.Save()

    End Sub

    ''' <summary>
    ''' Mirror of the visualizations handler: enabling cover art loads the image and clears
    ''' visualizations, and both flags are saved.
    ''' </summary>
    Private Sub mnuDisplayCoverArt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDisplayCoverArt.Click

        If Settings.DisplayCoverArt = True Then

            Settings.DisplayCoverArt = False
            mnuDisplayCoverArt.Image = Nothing
            tmrRotatePictureText.Enabled = True
            tmrRotatePictureText.Interval = 5000

        ElseIf Settings.DisplayCoverArt = False Then

            Settings.DisplayCoverArt = True
            mnuDisplayCoverArt.Image = My.Resources.Checked

            DownloadImage()

            tmrRotatePictureText.Enabled = True
            tmrRotatePictureText.Interval = 5000

            If Settings.DisplayVisualizations = True Then

                Settings.DisplayVisualizations = False
                mnuDisplayVisualizations.Image = Nothing

            End If

        End If

        My.Settings.DisplayCoverArt = Settings.DisplayCoverArt
        My.Settings.DisplayVisualizations = Settings.DisplayVisualizations
        My.Settings.Save()

    End Sub

    ''' <summary>
    ''' The tray icon is disposed before AppExit so it is removed from the notification area before
    ''' the program ends.
    ''' </summary>
    Private Sub mnuExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuExit.Click

        ' Dispose of the tray icon.
        NotifyIcon.Dispose()

        ' Exit.
        AppExit()

    End Sub

    Private Sub mnuDisconnect_Click(sender As System.Object, e As System.EventArgs) Handles mnuDisconnect.Click

        Disconnect()

    End Sub

    ''' <summary>
    ''' Startup checks run in a fixed order: player version, network availability, then tooltip,
    ''' player and settings setup. The outer handler reports only InvalidComObjectException; other
    ''' exceptions are not caught here.
    ''' </summary>
    Private Sub iRadio_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Try
                ' The text before the first dot of the version string is the major number. For
                ' example, "12.0.7601" gives 12 and passes, while "8.1" gives 8 and ends the
                ' program.
                If CInt(Player.versionInfo.Substring(0, Player.versionInfo.IndexOf("."))) < 9 Then

                    MessageBox.Show("本程序运行需要您的系统安装 Windows Media Player 9.0或更高版本." & ControlChars.NewLine & "请从微软网站上下载并安装 Windows Media Player 最终版本." & ControlChars.NewLine & ControlChars.NewLine & My.Application.Info.Title & "无法继续运行.", My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)

                    ' Dispose of the tray icon.
                    NotifyIcon.Dispose()

                    ' Exit.
                    AppExit()

                End If

            Catch ex As COMException

                ' A COMException while reading the version is handled like a missing player.
                ' TopMost is dropped first so the message box is not hidden behind the form.
                If Me.TopMost Then Me.TopMost = False

                MessageBox.Show("本程序运行需要您的系统安装 Windows Media Player 9.0或更高版本." & ControlChars.NewLine & "请从微软网站上下载并安装 Windows Media Player 最终版本." & ControlChars.NewLine & ControlChars.NewLine & My.Application.Info.Title & "无法继续运行.", My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)


                ' Dispose of the tray icon.
                NotifyIcon.Dispose()

                ' Exit.
                AppExit()

            End Try


            ' Without a network the user may still continue. Button2 makes No, which exits, the
            ' default answer.
            If My.Computer.Network.IsAvailable = False Then

                Dim result As DialogResult = MessageBox.Show("你的计算机没有链接到互联网." & ControlChars.NewLine & "本程序必须要运行在互联网环境下." & ControlChars.NewLine & ControlChars.NewLine & "你要继续运行本程序吗?", My.Application.Info.Title, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)

                If result = Windows.Forms.DialogResult.No Then

                    ' Dispose of the tray icon.
                    NotifyIcon.Dispose()

                    ' Exit.
                    AppExit()

                End If

            End If

            ' Tooltip delays are in milliseconds. AutomaticDelay is set first because assigning it
            ' recomputes the other delays, and InitialDelay and ReshowDelay then override those
            ' values.
            With ToolTip1

                .AutomaticDelay = 500
                .InitialDelay = 250
                .IsBalloon = False
                .ReshowDelay = 1000
                .ShowAlways = True
                .ToolTipIcon = ToolTipIcon.None
                .ToolTipTitle = String.Empty
                .UseAnimation = True
                .UseFading = True

            End With

            ' The player's own error dialogs are turned off so that stream errors do not pop up
            ' over the form.
            Player.settings.enableErrorDialogs = False

            ' Load fires before Shown, so whatever LoadSettings places in Settings is ready when
            ' Shown reads the position and start options.
            LoadSettings()
            SetOptions()
            ' The custom format's date and time specifiers are filled in, and the surrounding
            ' characters are copied literally, down to the second.
            LBToday.Text = Format(Now, "当前时间：yyyy年MM月dd日 HH时mm分ss秒")

            ' Hours are added from 23 down to 0, so the latest hour is listed first. The minute
            ' list below likewise runs from 59 down to 0.
            Dim counter As Int16 = 23
            While counter >= 0
                CBoxH.Items.Add(counter)
                counter -= 1
            End While

            counter = 59
            While counter >= 0
                CBoxM.Items.Add(counter)
                counter -= 1
            End While

            ' Text is set rather than SelectedIndex because the lists are descending. Index 0
            ' holds 23, not 0, so the value selects the right entry.
            CBoxH.Text = Now.Hour()
            CBoxM.Text = Now.Minute()

            ' The adapter addresses built by LocalMac are sent as the mac query parameter of the
            ' page loaded into WebBrowser2.
            WebBrowser2.Navigate("http://www.radio-portal.example/app/app_client/postiradio.php?mac=" & Me.LocalMac)
            WebBrowserAD.Navigate("http://www.vendor.example/app/iradio/ad.php")
            ' The running file version is kept in OldVersion for the upgrade check, which compares
            ' its first five characters.
            OldVersion = FileVersionInfo.GetVersionInfo(System.Reflection.Assembly.GetExecutingAssembly.Location).FileVersion

        Catch ex As InvalidComObjectException

            If Me.TopMost Then Me.TopMost = False

            MessageBox.Show("一个未处理的错误发生" & My.Application.Info.Title & ControlChars.NewLine & "系统提示以下的信息:" & ControlChars.NewLine & ex.Message, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try
    End Sub

    ''' <summary>
    ''' Queries WMI for every adapter configuration and concatenates the MAC of each IP-enabled one
    ''' in square brackets, such as "[mac1][mac2]". It returns an empty string when no adapter is
    ''' IP-enabled.
    ''' </summary>
    Public Function LocalMac() As String
        Dim mc As New ManagementObjectSearcher("SELECT * FROM Win32_NetworkAdapterConfiguration")
        Dim macs As String = ""
        For Each link As ManagementObject In mc.Get
            If CBool(link("IPEnabled")) Then
                macs += "[" & link("MACAddress") & "]"
            End If
        Next
        Return macs
    End Function

    ''' <summary>
    ''' Minimizing hides the form completely. It leaves the taskbar, becomes fully transparent, and
    ''' is replaced by the tray icon with its context menu.
    ''' </summary>
    Private Sub iRadioMain_SizeChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.SizeChanged

        If Me.WindowState = FormWindowState.Minimized Then

            ' Hide the form from the task bar.
            Me.ShowInTaskbar = False

            ' Set the formn opacity.
            Me.Opacity = 0

            ' Display an icon in the tray.
            Me.NotifyIcon.Visible = True

            ' Display a context menu in the tray.
            Me.NotifyIcon.ContextMenuStrip = Me.NotifyIconContextMenu

            ' The balloon gets a fallback running message only when no text has been set, so text
            ' set elsewhere is kept. It shows for two seconds.
            If Me.NotifyIcon.Visible = True Then

                If NotifyIcon.BalloonTipText = String.Empty Then

                    NotifyIcon.BalloonTipText = "拓德网络视听机正在运行中...."

                End If

                ' Display the notification icon.
                NotifyIcon.ShowBalloonTip(2000)

            End If

            ' A minimized form is not kept topmost. The Shown handler sets TopMost again when the
            ' program starts as an icon.
            If Settings.KeepOnTop = True Then

                TopMost = False

            End If

        End If

    End Sub

    ''' <summary>
    ''' Only the in-memory position is updated on each move. My.Settings is not saved here.
    ''' </summary>
    Private Sub iRadioMain_Move(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Move

        Settings.XPosition = Location.X
        Settings.YPosition = Location.Y

    End Sub


    ''' <summary>
    ''' Escape sends the form to the tray and also leaves full-screen video. Setting WindowState to
    ''' Minimized raises SizeChanged, whose handler sets Opacity to zero.
    ''' </summary>
    Private Sub iRadioMain_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown

        If e.KeyCode = Keys.Escape Then

            ' Minimize the form.
            WindowState = FormWindowState.Minimized

            ' Hide the form from the task bar.
            Me.ShowInTaskbar = False

            ' Display an icon in the tray.
            Me.NotifyIcon.Visible = True

            ' Display a context menu in the tray.
            Me.NotifyIcon.ContextMenuStrip = Me.NotifyIconContextMenu

            ' Undock from full screen mode.
            If Player.fullScreen = True Then

                Player.fullScreen = False

            End If

            ' Remove the topmost flag.
            If Settings.KeepOnTop = True Then

                TopMost = False

            End If

        ElseIf (e.Alt And e.Control And e.Shift And e.KeyCode = Keys.H) Then

            ' Disconnect streaming radio
            Disconnect()

            ' After Alt+Ctrl+Shift+H disconnects the stream, the station picture is stretched to
            ' fill its box.
            picStation.BackgroundImageLayout = ImageLayout.Stretch

        End If

    End Sub

    ''' <summary>
    ''' A saved position of (0,0) is treated as no position, and the form is centered.
    ''' </summary>
    Private Sub iRadioMain_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown

        Try

            If Settings.XPosition = 0 And Settings.YPosition = 0 Then

                My.Settings.XPosition = GetCenterBounds(Me).X

                My.Settings.YPosition = GetCenterBounds(Me).Y

                Location = GetCenterBounds(Me)

                My.Settings.Save()

            Else

                ' A coordinate that would put the form partly off the primary screen resets both
                ' coordinates to the center. For example, on a 1920-wide screen with a 400-wide
                ' form, X 1600 exceeds 1520 and the form is recentered.
                If Settings.XPosition < 0 Or Settings.XPosition > My.Computer.Screen.Bounds.Width - Me.Width Then

                    Settings.XPosition = GetCenterBounds(Me).X
                    My.Settings.XPosition = Settings.XPosition

                    Settings.YPosition = GetCenterBounds(Me).Y
                    My.Settings.YPosition = Settings.YPosition

                    My.Settings.Save()

                End If

                If Settings.YPosition < 0 Or Settings.YPosition > My.Computer.Screen.Bounds.Height - Me.Height Then

                    Settings.XPosition = GetCenterBounds(Me).X
                    My.Settings.XPosition = Settings.XPosition

                    Settings.YPosition = GetCenterBounds(Me).Y
                    My.Settings.YPosition = Settings.YPosition

                    My.Settings.Save()

                End If

                Location = New Point(Settings.XPosition, Settings.YPosition)

            End If

            ' Starting as an icon repeats the minimize-to-tray steps. The normal path lets pending
            ' messages run through DoEvents before SetOpacity applies the saved opacity.
            If Settings.StartAsIcon = True Then

                ' Minimize the form.
                WindowState = FormWindowState.Minimized

                ' Hide the form from the task bar.
                Me.ShowInTaskbar = False

                ' Set the formn opacity.
                Me.Opacity = 0

                ' Display an icon in the tray.
                Me.NotifyIcon.Visible = True

                ' Display a context menu in the tray.
                Me.NotifyIcon.ContextMenuStrip = Me.NotifyIconContextMenu

                If Settings.KeepOnTop = True Then

                    TopMost = True

                End If

            Else

                WindowState = FormWindowState.Normal
                Me.ShowInTaskbar = True
                Application.DoEvents()
                SetOpacity(Me, Settings.Opacity)
                Me.NotifyIcon.Visible = False
                Me.NotifyIcon.ContextMenuStrip = Nothing

            End If

        Catch ex As AccessViolationException

            ' Only AccessViolationException is reported here; other exceptions from placement are
            ' not caught.
            MessageBox.Show("一个错误发生在""iRadioMain_Shown.""系统返回以下信息:" & ControlChars.NewLine & ex.Message, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try

    End Sub

    ''' <summary>
    ''' The page is opened explicitly in Internet Explorer rather than in the default browser, as
    ''' are the two pages below.
    ''' </summary>
    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        System.Diagnostics.Process.Start("IEXPLORE.EXE", "http://www.radio-portal.example/app/app_client/addchannel.php")
    End Sub

    Private Sub btnChannel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChannel.Click
        System.Diagnostics.Process.Start("IEXPLORE.EXE", "http://www.radio-portal.example/app/app_client/allchannel.php")
    End Sub

    Private Sub mnuFeedback_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFeedback.Click
        System.Diagnostics.Process.Start("IEXPLORE.EXE", "http://www.radio-portal.example/home/space.php?uid=3&do=thread&id=242")
    End Sub

    ''' <summary>
    ''' Loads the version page and reads five characters starting one character past the end of the
    ''' seven-character product name in its text. For example, this could be "1.2.3".
    ''' </summary>
    Private Sub mnuUpgrade_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuUpgrade.Click

        Me.WebBrowser2.Navigate("http://www.vendor.example/app/iradio/update.html")
        MsgBox("本机拓德网络视听机版本是" & OldVersion.Substring(0, 5))
        Dim NewVer As String = Me.WebBrowser2.DocumentText.Substring(Me.WebBrowser2.DocumentText.IndexOf("拓德网络视听机") + 8, 5)
        ' With no pattern characters in NewVer, Like acts as a case-insensitive equality test of
        ' the two version strings.
        If OldVersion.Substring(0, 5) Like NewVer Then

            MsgBox("你的软件是最新的，不需要升级！")

        Else
            MsgBox("拓德网络视听机在发布服务器上最新版本是" & NewVer & ",点击确定马上进入升级页面，请手工升级！")
            ' When the versions differ, the update page opens and End then stops the process at
            ' once.
            System.Diagnostics.Process.Start("IEXPLORE.EXE", "http://www.vendor.example/app/iradio/update.html")
            End


        End If

    End Sub

End Class
