' Handles events from the Windows Media Player control plus tray-menu and station-list commands
' for the main radio form. Once media opens, tmrInfo starts. Each tick then reads network and
' media figures into NetworkInfo and StationInfo, and copies them to StatisticsForm only while
' that form is shown. Play-state changes go through SetUIState, which enables buttons and menu
' items from what the player reports as available. Media errors either return quietly during
' repeated connection failures or show a message, then may offer to delete the station unless
' mOpenUrl is set. Option Compare Text makes every string comparison here case-insensitive.
Option Compare Text

Imports System.IO
Imports WMPLib
Imports System.Runtime.InteropServices

Partial Public Class iRadioMain
    Inherits System.Windows.Forms.Form

    Private Sub tmrInfo_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrInfo.Tick
        ' ClearStructures runs before anything is read, so whatever it resets is filled again from
        ' the player on this same tick.
        ClearStructures()

        ' Network figures are read only while the statistics form is visible. The station fields
        ' below are read on every tick regardless.
        If StatisticsForm.Visible = True Then
            NetworkInfo.Url = Player.URL
            NetworkInfo.SourceUrl = Player.currentMedia.sourceURL
            NetworkInfo.BitRate = FormatBits(Player.network.bitRate)
            NetworkInfo.MaximumBitRate = FormatBits(Player.network.maxBitRate)
            NetworkInfo.Bandwidth = FormatBits(Player.network.bandWidth)
            NetworkInfo.MaximumBandwidth = FormatBits(Player.network.maxBandwidth)
            NetworkInfo.ReceivedPackets = FormatNumber(Player.network.receivedPackets, 0)
            NetworkInfo.LostPackets = FormatNumber(Player.network.lostPackets, 0)
            NetworkInfo.RecoveredPackets = FormatNumber(Player.network.recoveredPackets, 0)
            ' The raw receptionQuality number is used twice: once as text with "%" appended, and
            ' once as the progress bar value, so its range must fit that bar's minimum and
            ' maximum.
            NetworkInfo.ReceptionQuality = Player.network.receptionQuality & "%"
            NetworkInfo.SourceProtocol = Player.network.sourceProtocol

            StatisticsForm.txtUrl.Text = NetworkInfo.Url
            StatisticsForm.txtSourceUrl.Text = NetworkInfo.SourceUrl
            StatisticsForm.lblBitRate.Text = NetworkInfo.BitRate
            StatisticsForm.lblMaxBitRate.Text = NetworkInfo.MaximumBitRate
            StatisticsForm.lblBandwidth.Text = NetworkInfo.Bandwidth
            StatisticsForm.lblMaxBandwidth.Text = NetworkInfo.MaximumBandwidth
            StatisticsForm.lblReceivedPackets.Text = NetworkInfo.ReceivedPackets
            StatisticsForm.lblLostPackets.Text = NetworkInfo.LostPackets
            StatisticsForm.lblRecoveredPackets.Text = NetworkInfo.RecoveredPackets
            StatisticsForm.lblReceptionQuality.Text = NetworkInfo.ReceptionQuality
            StatisticsForm.prgReceptionQuality.Value = Player.network.receptionQuality
            StatisticsForm.lblSourceProtocol.Text = NetworkInfo.SourceProtocol
        End If

        StationInfo.Name = Player.currentMedia.name
        StationInfo.CurrentPlaylistName = Player.currentPlaylist.name
        ' Apostrophes are removed from the player's status text before it is stored.
        StationInfo.Status = Player.status.Replace("'", "")
        StationInfo.CurrentPosition = Player.Ctlcontrols.currentPositionString

        If StatisticsForm.Visible = True Then
            StatisticsForm.lblName.Text = StationInfo.Name
            StatisticsForm.lblCurrentPlaylist.Text = StationInfo.CurrentPlaylistName
            StatisticsForm.lblStatus.Text = StationInfo.Status
            StatisticsForm.lblCurrentPosition.Text = StationInfo.CurrentPosition
        End If

        Dim itemValue As String
        Dim attributeName As String

        ' Walks attribute indexes 0 to attributeCount - 1, so media with no attributes leaves the
        ' StationInfo fields untouched. Because of Option Compare Text, the Select Case matches
        ' names case-insensitively, so "title" fills Title. If a name repeats, the last value
        ' wins. Unlisted names are ignored.
        For x As Integer = 0 To Player.currentMedia.attributeCount - 1
            attributeName = Player.currentMedia.getAttributeName(x)
            itemValue = Player.currentMedia.getItemInfo(attributeName)

            Select Case attributeName

                Case "adUrl"
                    StationInfo.AdUrl = itemValue
                Case "Author"
                    StationInfo.Author = itemValue
                Case "Copyright"
                    StationInfo.Copyright = itemValue
                Case "CoverArt"
                    StationInfo.CoverArt = itemValue
                Case "MoreInfoRef"
                    StationInfo.MoreInfoRef = itemValue
                Case "SourceURL"
                    StationInfo.SourceUrl = itemValue
                Case "Title"
                    StationInfo.Title = itemValue
                Case Else
            End Select
        Next

        If StatisticsForm.Visible = True Then
            StatisticsForm.txtAdUrl.Text = StationInfo.AdUrl
            StatisticsForm.lblAuthor.Text = StationInfo.Author
            StatisticsForm.txtCopyright.Text = StationInfo.Copyright
            StatisticsForm.txtCoverArt.Text = StationInfo.CoverArt
            StatisticsForm.txtWebsite.Text = StationInfo.MoreInfoRef
            ' This overwrites the txtSourceUrl text set earlier from currentMedia.sourceURL on the
            ' same tick, so the SourceURL attribute is what finally shows.
            StatisticsForm.txtSourceUrl.Text = StationInfo.SourceUrl
            StatisticsForm.lblTitle.Text = StationInfo.Title
        End If

    End Sub

    Private Sub Player_VisibleChanged(sender As System.Object, e As System.EventArgs) Handles Player.VisibleChanged

        ' The full-screen menu item follows the control's visibility, matching the Visible test
        ' the full-screen handlers make before switching.
        If Player.Visible = True Then
            mnuNiShowVisualizationsFullScreen.Enabled = True
        Else
            mnuNiShowVisualizationsFullScreen.Enabled = False
        End If

    End Sub

    Private Sub Player_DoubleClickEvent(ByVal sender As Object, ByVal e As AxWMPLib._WMPOCXEvents_DoubleClickEvent) Handles Player.DoubleClickEvent

        ' Full screen is entered only when both conditions hold: the player is playing and the
        ' control is visible. The menu command at mnuNiShowVisualizationsFullScreen_Click applies
        ' the same test.
        If Player.playState = WMPPlayState.wmppsPlaying Then
            If Player.Visible = True Then
                Player.fullScreen = True
            End If
        End If

    End Sub

    Private Sub Player_Buffering(ByVal sender As Object, ByVal e As AxWMPLib._WMPOCXEvents_BufferingEvent) Handles Player.Buffering

        ' When buffering starts, the status-strip bar appears and tmrBuffering begins. When it
        ' ends, the label is cleared and the bar reset to 0, so the next buffering period starts
        ' from empty.
        If e.start = True Then
            tmrBuffering.Enabled = True
            prgStatusStrip.Visible = True
        Else
            tmrBuffering.Enabled = False
            prgStatusStrip.Visible = False
            lblBuffering.Text = ""
            prgStatusStrip.Value = 0
        End If

    End Sub

    Private Sub Player_OpenStateChange(ByVal sender As Object, ByVal e As AxWMPLib._WMPOCXEvents_OpenStateChangeEvent) Handles Player.OpenStateChange

        ' Only the media-open state acts. This is where the info timer starts, so its ticks read
        ' currentMedia after it exists. Nothing here stops the timer.
        If e.newState = WMPOpenState.wmposMediaOpen Then
            tmrInfo.Enabled = True
            ClearStructures()
            ' The player reports an error after play returns; an opened URL that plays has none
            ' left for mOpenUrl to keep from the delete prompt.
            mOpenUrl = False
        End If

    End Sub

    Private Sub Player_PlayStateChange(ByVal sender As Object, ByVal e As AxWMPLib._WMPOCXEvents_PlayStateChangeEvent) Handles Player.PlayStateChange
        ' The cast value goes to SetUIState. Buffering, waiting and any other state not listed
        ' below are not forwarded, so the controls keep their previous state.
        Dim newState As WMPPlayState = CType(e.newState, WMPPlayState)

        Select Case e.newState

            Case WMPPlayState.wmppsStopped
                SetUIState(newState)
            Case WMPPlayState.wmppsPaused
                ' Pausing while in full screen leaves full screen and immediately resumes play,
                ' but SetUIState still receives the paused state.
                If Player.fullScreen = True Then
                    Player.fullScreen = False
                    Player.Ctlcontrols.play()
                End If

                SetUIState(newState)
            Case WMPPlayState.wmppsPlaying

                ' DownloadImage is called on every entry into the playing state, before the
                ' controls are updated.
                DownloadImage()

                SetUIState(newState)
            Case WMPPlayState.wmppsScanForward
                SetUIState(newState)

            Case WMPPlayState.wmppsScanReverse
                SetUIState(newState)

            Case WMPPlayState.wmppsMediaEnded
                SetUIState(newState)

            Case WMPPlayState.wmppsReady
                SetUIState(newState)

        End Select

    End Sub

    Private Sub Player_MediaError(ByVal sender As System.Object, ByVal e As AxWMPLib._WMPOCXEvents_MediaErrorEvent) Handles Player.MediaError

        ' The media object is cast to IWMPMedia2 to reach its error item. ToString("X") prints a
        ' negative code as eight hex digits (for example, -1 prints as FFFFFFFF).
        Dim mediaobject As IWMPMedia2 = CType(e.pMediaObject, IWMPMedia2)
        Dim errItem As IWMPErrorItem = mediaobject.Error
        Dim errorDescription As String = errItem.errorDescription
        Dim errCode As Integer = errItem.errorCode
        Dim strError As String = "Error " & errCode.ToString("X") & " in " & mediaobject.sourceURL & _
            vbCrLf & errorDescription
        ' mWebHelp is reset on every error and becomes non-empty only in the customUrl branch.
        mWebHelp = ""

        ' For these two codes, with the internet reachable, each error adds one to
        ' mConnectionAttempts. Errors 1 to 5 return with no message or prompt. The 6th makes the
        ' count 6, which resets it to 0 and falls through to the delete prompt. With no internet,
        ' the counter is untouched and control goes straight to the prompt.
        If errItem.errorCode = &HC00D1198 Or errItem.errorCode = &HC00D11B0 Then
            If IsInternetAvailable() Then
                mConnectionAttempts += 1
                ' Try to reconnect 5 more times.
                If mConnectionAttempts > 5 Then
                    mConnectionAttempts = 0
                Else
                    Exit Sub
                End If
            End If
        ElseIf errItem.errorCode = &HC00D1197 Then

            ' The message shown depends on whether IsInternetAvailable reports a connection.
            If IsInternetAvailable() Then
                MessageBox.Show("无法找到该频道的流媒体资源. 可能是如下情况:" & _
                                vbCrLf & vbCrLf & _
                                "1. 该频道的流媒体服务器可能临时停止功能或在维护e." & vbCrLf & _
                                "2. 该频道的流媒体终止服务或改变了链接地址." & vbCrLf & _
                                "3. 也许你的互联网无法链接到改服务器." & vbCrLf & _
                                "以上提示并非权威信息. 只是提示用户无法使用的可能性.", My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Else
                MessageBox.Show("无法链接到互联网." & vbCrLf & _
                                "可能是如下问题导致:有线连接,路由设备,ADSL设备,无线链接或ISP供应商.",
                    My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        ElseIf errItem.errorCode = &HC00D11B3 Then
            If IsInternetAvailable() Then
                MessageBox.Show("无法找到服务器.该服务器可能被当机或不再使用.",
                                My.Application.Info.Title,
                                MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Else
                MessageBox.Show("无法链接到互联网." & vbCrLf & _
                                "可能是如下问题导致:有线连接,路由设备,ADSL设备,无线链接或ISP供应商.",
                                My.Application.Info.Title,
                                MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        ElseIf errItem.errorCode = &HC00D11B1 Then
            ' This code returns before the delete prompt and leaves mOpenUrl as it is.
            Exit Sub
        ElseIf errItem.customUrl <> "" Then
            MessageBox.Show("Player Error:" & vbCrLf & strError, My.Application.Info.Title,
                            MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' The error's custom URL is kept in mWebHelp for later use.
            mWebHelp = errItem.customUrl
        Else
            MessageBox.Show("Player Error:" & vbCrLf & strError, My.Application.Info.Title,
                            MessageBoxButtons.OK, MessageBoxIcon.Error)
            mWebHelp = ""
        End If

        ' The delete prompt defaults to No (Button2). When mOpenUrl is set, the prompt is skipped
        ' and the flag cleared, so only one error per opened URL is exempt.
        If mOpenUrl = False Then
            Dim result As DialogResult = MessageBox.Show("因为这个错误,你是否希望从频道列表中永久删除这个频道?", My.Application.Info.Title, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)

            If result = DialogResult.Yes Then
                DeleteSelectedStation(True)
            End If
        Else
            mOpenUrl = False
        End If

    End Sub

    ''' <summary>
    ''' pausable comes from isAvailable(cPlay) and stoppable from isAvailable(cStop). If the COM
    ''' call throws, TopMost is dropped so the message box is not hidden, the HRESULT is shown in
    ''' decimal, and the method returns with every control and mPlayerLoaded unchanged.
    ''' </summary>
    Private Sub SetUIState(ByVal newState As WMPPlayState)
        Dim pausable As Boolean = False
        Dim stoppable As Boolean = False

        Try
            pausable = Player.Ctlcontrols.isAvailable(cPlay)
            stoppable = Player.Ctlcontrols.isAvailable(cStop)
        Catch err As COMException
            Dim code As Integer = err.ErrorCode
            Dim errorString As String = "HRESULT = " & code.ToString & vbCrLf & _
                    err.Message
            If TopMost = True Then
                TopMost = False
            End If

            MessageBox.Show("SetUIState: COM Exception:" & vbCrLf & errorString, My.Application.Info.Title,
            MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try

        ' mPlayerLoaded is true when either command is available.
        If stoppable Or pausable Then
            mPlayerLoaded = True
        Else
            mPlayerLoaded = False
        End If
        Select Case newState

            ' Stopped and paused set the same values: enablement follows pausable, the play image
            ' and tooltip return, tmrDisplay stops and the status text is cleared. Record stays
            ' enabled in both.
            Case WMPPlayState.wmppsStopped
                mnuDisconnect.Enabled = pausable
                mnuNiDisconnect.Enabled = pausable
                btnPlay.Enabled = pausable
                btnRecord.Enabled = True
                btnPlay.Image = My.Resources.Vplay
                ToolTip2.SetToolTip(btnPlay, "播放")
                mnuNiPlay.Enabled = pausable
                mnuNiPlay.Text = "播放"
                mnuNiPlay.Image = My.Resources.Vplay
                btnMute.Enabled = pausable
                mnuNiMute.Enabled = pausable
                tmrDisplay.Enabled = False
                lblStatus.Text = ""
            ' Playing enables controls from cStop availability and shows the pause image. It is
            ' also the only state that turns tmrDisplay on.
            Case WMPPlayState.wmppsPlaying
                mnuDisconnect.Enabled = stoppable
                mnuNiDisconnect.Enabled = stoppable
                btnPlay.Enabled = stoppable
                btnRecord.Enabled = True
                btnPlay.Image = My.Resources.Vplaypause
                ToolTip2.SetToolTip(btnPlay, "暂停")
                mnuNiPlay.Enabled = stoppable
                mnuNiPlay.Text = "暂停"
                mnuNiPlay.Image = My.Resources.Vplaypause
                btnMute.Enabled = stoppable
                mnuNiMute.Enabled = stoppable
                tmrDisplay.Enabled = True
            Case WMPPlayState.wmppsPaused
                mnuDisconnect.Enabled = pausable
                mnuNiDisconnect.Enabled = pausable
                btnPlay.Enabled = pausable
                btnRecord.Enabled = True
                btnPlay.Image = My.Resources.Vplay
                ToolTip2.SetToolTip(btnPlay, "播放")
                mnuNiPlay.Enabled = pausable
                mnuNiPlay.Text = "播放"
                mnuNiPlay.Image = My.Resources.Vplay
                btnMute.Enabled = pausable
                mnuNiMute.Enabled = pausable
                tmrDisplay.Enabled = False
                lblStatus.Text = ""
            ' When media ends, every control here is disabled, including Record, whatever the
            ' player reports as available.
            Case WMPPlayState.wmppsMediaEnded
                mnuDisconnect.Enabled = False
                mnuNiDisconnect.Enabled = False
                btnPlay.Enabled = False
                btnRecord.Enabled = False
                btnPlay.Image = My.Resources.Vplay
                ToolTip2.SetToolTip(btnPlay, "播放")
                mnuNiPlay.Enabled = False
                mnuNiPlay.Text = "播放"
                mnuNiPlay.Image = My.Resources.Vplay
                btnMute.Enabled = False
                mnuNiMute.Enabled = False
                tmrDisplay.Enabled = False
                lblStatus.Text = ""
            Case WMPPlayState.wmppsBuffering
                mnuDisconnect.Enabled = False
                mnuNiDisconnect.Enabled = False
                btnMute.Enabled = False
                btnRecord.Enabled = False
                btnPlay.Image = My.Resources.Vplay
                ToolTip2.SetToolTip(btnPlay, "播放")
                mnuNiPlay.Enabled = False
                mnuNiPlay.Text = "播放"
                mnuNiPlay.Image = My.Resources.Vplay
                btnMute.Enabled = False
                mnuNiMute.Enabled = False
                tmrDisplay.Enabled = False
                lblStatus.Text = ""
            Case WMPPlayState.wmppsWaiting
                mnuDisconnect.Enabled = False
                mnuNiDisconnect.Enabled = False
                btnPlay.Enabled = False
                btnPlay.Image = My.Resources.Vplay
                btnRecord.Enabled = False
                ToolTip2.SetToolTip(btnPlay, "播放")
                mnuNiPlay.Enabled = False
                mnuNiPlay.Text = "播放"
                mnuNiPlay.Image = My.Resources.Vplay
                btnMute.Enabled = False
                mnuNiMute.Enabled = False
                tmrDisplay.Enabled = False
                lblStatus.Text = ""
            ' Scan, ready and any unlisted state take enablement from pausable, but Mute is always
            ' disabled here.
            Case Else
                mnuDisconnect.Enabled = pausable
                mnuNiDisconnect.Enabled = pausable
                btnPlay.Enabled = pausable
                btnPlay.Image = My.Resources.Vplay
                btnRecord.Enabled = True
                ToolTip2.SetToolTip(btnPlay, "播放")
                mnuNiPlay.Enabled = pausable
                mnuNiPlay.Text = "播放"
                mnuNiPlay.Image = My.Resources.Vplay
                btnMute.Enabled = False
                mnuNiMute.Enabled = False
                tmrDisplay.Enabled = False
                lblStatus.Text = ""
        End Select

    End Sub

    Private Sub mnuClearStation_Click(sender As Object, e As EventArgs) Handles mnuClearStation.Click
        ' The shortcut is cleared first, then the radio-button selection, then SetStations redraws
        ' the buttons from the updated settings.
        ClearStation(Me)
        ClearRadioButtons(Me)

        SetStations(Me)
    End Sub
    ''' <summary>
    ''' Recursively searches the control tree for the radio button named by mCurrentStationButton.
    ''' It acts only when the first two characters of the button's text differ from the literal
    ''' checked.
    ''' </summary>
    Private Sub ClearStation(container As Control)
        Dim ctrl As Control
        Dim result As DialogResult
        For Each ctrl In container.Controls
            If TypeOf ctrl Is RadioButton Then
                Dim radiobutton As RadioButton = DirectCast(ctrl, RadioButton)

                If radiobutton.Name = mCurrentStationButton Then
                    If radiobutton.Text.Substring(0, 2) <> "频道" Then
                        ' mCurrentStationButton is emptied before the prompt, so it stays empty
                        ' even if the user answers No. Other recursion levels then cannot match
                        ' again after an Exit Sub here, because Exit Sub only leaves the current
                        ' level.
                        mCurrentStationButton = ""
                        result = MessageBox.Show("快捷键 " & radiobutton.Name.Substring(10) & "已经分配频道" & radiobutton.Text & vbCrLf & "你真的要清除这个快捷键吗?", My.Application.Info.Title, MessageBoxButtons.YesNo, MessageBoxIcon.Question)

                        If result = DialogResult.No Then Exit Sub
                        Try
                            ' Name.Substring(10) is the part after the first ten characters, used
                            ' as the shortcut label. Name.Substring(3) drops three characters to
                            ' form the settings keys; for example, a suffix S gives keys SName,
                            ' SLocation, SFormat, SWebsite and SUri. All five are emptied and
                            ' saved once.
                            radiobutton.Text = "按钮 " & radiobutton.Name.Substring(10)
                            My.Settings.PropertyValues(radiobutton.Name.Substring(3) & "Name").PropertyValue = ""
                            My.Settings.PropertyValues(radiobutton.Name.Substring(3) & "Location").PropertyValue = ""
                            My.Settings.PropertyValues(radiobutton.Name.Substring(3) & "Format").PropertyValue = ""
                            My.Settings.PropertyValues(radiobutton.Name.Substring(3) & "Website").PropertyValue = ""
                            My.Settings.PropertyValues(radiobutton.Name.Substring(3) & "Uri").PropertyValue = ""
                            If radiobutton.Checked = True Then My.Settings.LastButtonSelected = ""
                            My.Settings.Save()

                        Catch ex As NullReferenceException
                            If TopMost = True Then
                                TopMost = False
                            End If

                            MessageBox.Show("一个Null错误发生在 ""清除快捷键.""" & vbCrLf & "请过几分秒钟再试一次.", My.Application.Info.Title,
                            MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Exit Sub
                        End Try
                    End If
                End If
            End If
            ' Recursing into child controls finds buttons held in panels or group boxes.
            If ctrl.HasChildren Then
                ClearStation(ctrl)
            End If
        Next ctrl
    End Sub

    Private Sub mnuNiRestore_Click(sender As Object, e As EventArgs) Handles mnuNiRestore.Click
        ' Restoring from the tray reapplies the saved opacity, hides the tray icon and detaches
        ' its menu, and restores TopMost only when KeepOnTop is set.
        Me.WindowState = FormWindowState.Normal
        Me.ShowInTaskbar = True
        SetOpacity(Me, Settings.Opacity)

        NotifyIcon.Visible = False
        NotifyIcon.ContextMenuStrip = Nothing

        If Settings.KeepOnTop = True Then
            Me.TopMost = True
        End If
    End Sub

    Private Sub mnuNiMute_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNiMute.Click
        Mute()
    End Sub

    Private Sub mnuNiPlay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNiPlay.Click
        Play()
    End Sub

    Private Sub mnuNiVolume_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNiVolume.Click

        ' The volume form is opened modally only if it is not already visible.
        If VolumeForm.Visible = False Then
            VolumeForm.ShowDialog()
        End If

    End Sub

    Private Sub mnuNiShowVisualizationsFullScreen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNiShowVisualizationsFullScreen.Click

        If Player.playState = WMPPlayState.wmppsPlaying Then
            If Player.Visible = True Then
                Player.fullScreen = True
            End If
        End If

    End Sub

    Private Sub mnuNiDisconnect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNiDisconnect.Click
        Disconnect()
        ' The station selection is cleared after disconnecting, so no radio button stays checked.
        ClearRadioButtons(Me)
    End Sub

    Private Sub mnuNiAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNiAbout.Click
        ' With Manual start position, the about box appears wherever its Location was last set.
        AboutBox.StartPosition = FormStartPosition.Manual
        AboutBox.ShowDialog()
    End Sub

    Private Sub mnuNiExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNiExit.Click

        AppExit()

    End Sub

    Private Sub mnuNewStationList_Click(sender As Object, e As EventArgs) Handles mnuNewStationList.Click

        StationListEditDialog.lblForm.Text = "新增电台列表"
        StationListEditDialog.txtStationList.Text = ""
        StationListEditDialog.txtComment.Text = ""

        ' TopMost is lifted while the modal dialog is open so the dialog is not hidden behind this
        ' form, then restored afterwards.
        If Settings.KeepOnTop = True Then
            Me.TopMost = False
        End If

        Dim result As System.Windows.Forms.DialogResult = StationListEditDialog.ShowDialog()

        If Settings.KeepOnTop = True Then
            Me.TopMost = True
        End If
        If result = Windows.Forms.DialogResult.Cancel Then
            Exit Sub
        End If

        Try
            Dim stationList As String = StationListEditDialog.txtStationList.Text.Trim
            Dim comment As String = StationListEditDialog.txtComment.Text.Trim
            ' The path is gAppDataFolder\SelectedFolder\name.xml, built from the trimmed user
            ' text. Characters that make it an invalid path are handled by the ArgumentException
            ' catch below.
            Dim fileName As String = gAppDataFolder & "\" & Settings.SelectedFolder & "\" & stationList & ".xml"

            ' An empty name after trimming is rejected. A name whose file already exists is also
            ' rejected, so existing lists are never overwritten.
            If stationList = "" Then
                MessageBox.Show("电台列表不能输入空白.", My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            If System.IO.File.Exists(fileName) Then
                MessageBox.Show("电台列表 """ & stationList & """ 已经存在.", My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            ' An empty comment defaults to the list name.
            If comment = "" Then
                comment = stationList
            End If

            ' The five global station collections are emptied before the file is written, so none
            ' of the previously loaded list's stations remain in them.
            gStationName.Clear()
            gStationLocation.Clear()
            gStationFormat.Clear()
            gStationWebsite.Clear()
            gStationUri.Clear()

            ' The description passed to WriteXml is the comment prefixed with "(StationList)".
            WriteXml(fileName, "(StationList)" & comment)

            ' lvw defaults to the China radio list, so a selected tab matching none of the four
            ' names refreshes that list.
            Dim lvw As ListView = lvwChinaRadio
            Select Case TabControl.SelectedTab.Name
                Case tabChinaRadio.Name
                    lvw = lvwChinaRadio
                Case tabWorldRadio.Name
                    lvw = lvwWorldRadio
                Case tabChinaTV.Name
                    lvw = lvwChinaTV
                Case tabWorldTV.Name
                    lvw = lvwWorldTV
            End Select

            PopulateStationListsListView(lvw)
        Catch ex As IO.IOException
            ' Both catches drop TopMost before showing the message so the box is not hidden behind
            ' the form.
            If TopMost = True Then
                TopMost = False
            End If
            MessageBox.Show("一个 I/O 错误发生. 系统返回如下信息:" & vbCrLf & ex.Message, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
        Catch ex2 As ArgumentException
            If TopMost = True Then
                TopMost = False
            End If

            MessageBox.Show("无效的参数错误." & vbCrLf & _
                            "可能频道的名字在列表中包含不合法的文字." & vbCrLf & _
                            "系统返回如下信息:" & vbCrLf & ex2.Message, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

End Class
