''' <summary>The transport, volume, statistics, tray and player events.</summary>
Public Class PlayerTests
    Inherits WindowTest

    ''' <summary>
    ''' The first four fields of a list row. Each test appends its own stream URL as the fifth
    ''' field, so every test picks its own source.
    ''' </summary>
    Private Const Station As String = "本地台|苏州|MP3|http://local.example|"

    ''' <summary>
    ''' Opens the main window, plays the first row through the context menu and returns only once
    ''' playback has begun, so callers start from a playing state.
    ''' </summary>
    Private Shared Function PlayFirstStation() As EvreRen.iRadioMain
        Dim main As EvreRen.iRadioMain = ShowMain()
        main.mnuStationLvPlay.PerformClick()
        WaitForPlaying(main)
        Return main
    End Function

    <Fact>
    Public Sub PlayPausesAndResumesAndMuteToggles()
        ' url is kept to check that resuming from the tray reopens the same stream.
        Dim url As String = Stream("local")
        WriteList("ChinaRadio\网络电台.xml", "网络电台", Station & url)
        Ui.Run(Sub()
                   Dim main As EvreRen.iRadioMain = PlayFirstStation()
                   ' Pressed while playing, btnPlay stops rather than pauses: the state becomes
                   ' stopped and the tray item switches back to its play text. That tray item then
                   ' resumes playback.
                   main.btnPlay.PerformClick()
                   Assert.Equal(WMPLib.WMPPlayState.wmppsStopped, main.Player.playState)
                   Assert.Equal("播放", main.mnuNiPlay.Text)
                   main.mnuNiPlay.PerformClick()
                   WaitForPlaying(main)
                   Assert.Equal(url, main.Player.URL)

                   ' Mute is reached three ways: the main button, the tray item and the volume
                   ' form's button. All three toggle Player.settings.mute, so each one flips
                   ' whatever the previous one set.
                   main.btnMute.PerformClick()
                   Assert.True(main.Player.settings.mute)
                   Assert.Equal("声音", main.mnuNiMute.Text)
                   main.mnuNiMute.PerformClick()
                   Assert.False(main.Player.settings.mute)
                   ' The volume form's button is clicked through OnClick on the default instance
                   ' from My.Forms, without showing the form.
                   Ui.Raise(EvreRen.My.MyProject.Forms.VolumeForm.btnMute, "OnClick", EventArgs.Empty)
                   Assert.True(main.Player.settings.mute)
                   ' The tooltip on the main mute button is checked after the last toggle has left
                   ' sound muted.
                   Assert.Equal("点击开启声音", main.ToolTip2.GetToolTip(main.btnMute))
               End Sub)
    End Sub

    <Fact>
    Public Sub StopDisconnectsFromButtonMenuTrayAndKeys()
        WriteList("ChinaRadio\网络电台.xml", "网络电台", Station & Stream("local"))
        ' Four ways to stop, run in turn against the same window: the stop button, the menu item,
        ' the tray item and the Ctrl+Alt+Shift+H shortcut delivered through OnKeyDown.
        Dim stops As Action(Of EvreRen.iRadioMain)() = {
            Sub(main) main.btnStop.PerformClick(),
            Sub(main) main.mnuDisconnect.PerformClick(),
            Sub(main) main.mnuNiDisconnect.PerformClick(),
            Sub(main) Ui.Raise(main, "OnKeyDown", New KeyEventArgs(Keys.H Or Keys.Control Or Keys.Alt Or Keys.Shift))}
        Ui.Run(Sub()
                   Dim main As EvreRen.iRadioMain = ShowMain()
                   For Each stopPlaying As Action(Of EvreRen.iRadioMain) In stops
                       ' Each round starts playing again, so every stop action is tested from a
                       ' playing state rather than from the previous round's stopped one.
                       main.mnuStationLvPlay.PerformClick()
                       WaitForPlaying(main)
                       ' Muting before stopping checks that stopping also unmutes, not only that
                       ' the URL and station label are cleared.
                       main.Player.settings.mute = True
                       stopPlaying(main)
                       Ui.Pump(100)
                       Assert.Equal("", main.Player.URL)
                       Assert.Equal("", main.lblStation.Text)
                       Assert.False(main.Player.settings.mute)
                   Next
               End Sub)
    End Sub

    <Fact>
    Public Sub VolumePanelSlidesInSetsTheVolumeAndSlidesOut()
        Ui.Run(Sub()
                   Dim main As EvreRen.iRadioMain = ShowMain()
                   ' Bottom of the primary screen's working area. The volume panel starts below it
                   ' and rises to sit just above it.
                   Dim bottom As Integer = Screen.PrimaryScreen.WorkingArea.Height
                   Ui.Expect(Sub(form)
                                 Dim volume As EvreRen.VolumeForm = DirectCast(form, EvreRen.VolumeForm)
                                 ' Once the raise timer stops, the panel's top may lie up to 8
                                 ' pixels above flush with the bottom.
                                 Ui.WaitFor(Function() Not volume.tmrRaise.Enabled)
                                 Assert.InRange(volume.Top, bottom - volume.Height - 8, bottom - volume.Height)
                                 ' The trackbar opens at 50 here. Setting 70 and raising OnScroll
                                 ' is what pushes the value to the player, the saved settings and
                                 ' the tooltip.
                                 Assert.Equal(50, volume.trkVolume.Value)
                                 volume.trkVolume.Value = 70
                                 Ui.Raise(volume.trkVolume, "OnScroll", EventArgs.Empty)
                                 volume.btnClose.PerformClick()
                             End Sub)
                   main.mnuNiVolume.PerformClick()
                   Dim panel As EvreRen.VolumeForm = EvreRen.My.MyProject.Forms.VolumeForm
                   ' After the handler closes it, the panel is hidden and has moved back below the
                   ' screen bottom.
                   Assert.False(panel.Visible)
                   Assert.True(panel.Top >= bottom)
                   Assert.Equal(70, main.Player.settings.volume)
                   ' ModuleBase.Settings.Volume is checked separately from the player setting, and
                   ' both must read 70.
                   Assert.Equal(70, EvreRen.ModuleBase.Settings.Volume)
                   Assert.Equal("音量 70%", main.ToolTip2.GetToolTip(main.trkVolume))

                   ' Closed while it still rises, it slides out too.
                   Ui.Pump(100)
                   Ui.Expect(Sub(form)
                                 Dim volume As EvreRen.VolumeForm = DirectCast(form, EvreRen.VolumeForm)
                                 ' The handler waits only until the panel has started moving up,
                                 ' then closes it while tmrRaise is still running. The lower timer
                                 ' must still bring it back below the bottom.
                                 Ui.WaitFor(Function() volume.Top < bottom)
                                 Assert.True(volume.tmrRaise.Enabled)
                                 volume.btnClose.PerformClick()
                                 Ui.WaitFor(Function() Not volume.tmrLower.Enabled)
                             End Sub)
                   main.mnuNiVolume.PerformClick()
                   Assert.True(panel.Top >= bottom)
               End Sub)
    End Sub

    <Fact>
    Public Sub StatisticsShowTheStreamsFiguresWhileOpen()
        ' A HeldStream that is not released keeps playback buffering, as the buffering test shows.
        ' Releasing it at once lets playback open, so the statistics have figures to show.
        Using server As New HeldStream()
            server.Release()
            WriteList("ChinaRadio\网络电台.xml", "网络电台", Station & server.Url)
            Ui.Run(Sub()
                       Dim main As EvreRen.iRadioMain = PlayFirstStation()
                       Dim stats As EvreRen.StatisticsForm = EvreRen.My.MyProject.Forms.StatisticsForm
                       Ui.Expect(Sub(form)
                                     ' The handler waits until the source protocol reads http
                                     ' before confirming, so the asserts after the click see
                                     ' populated labels.
                                     Ui.WaitFor(Function() stats.lblSourceProtocol.Text = "http")
                                     stats.btnOK.PerformClick()
                                 End Sub)
                       main.mnuStatistics.PerformClick()
                       Assert.Equal(server.Url, stats.txtUrl.Text)
                       Assert.Equal(server.Url, stats.txtSourceUrl.Text)
                       ' Name, status, reception quality and lost packets have exact expected
                       ' values. The bit rate is checked only by its unit suffix.
                       Assert.Equal("live", stats.lblName.Text)
                       Assert.Equal("Playing", stats.lblStatus.Text)
                       Assert.Equal("100%", stats.lblReceptionQuality.Text)
                       Assert.Equal(100, stats.prgReceptionQuality.Value)
                       Assert.EndsWith("bits/second", stats.lblBitRate.Text)
                       Assert.Equal("0", stats.lblLostPackets.Text)
                   End Sub)
        End Using
    End Sub

    <Fact>
    Public Sub EscapeHidesToTheTrayAndRestoreBringsItBack()
        ' Opacity 0.9 is saved so that restoring from the tray can be checked to bring back this
        ' value.
        Save("Opacity", "0.9")
        WriteList("ChinaRadio\网络电台.xml", "网络电台", Station & Stream("local"))
        Ui.Run(Sub()
                   Dim main As EvreRen.iRadioMain = PlayFirstStation()
                   main.Player.Visible = False
                   main.Player.Visible = True
                   Assert.True(main.mnuNiShowVisualizationsFullScreen.Enabled)
                   main.mnuNiShowVisualizationsFullScreen.PerformClick()
                   Assert.True(main.Player.fullScreen)

                   ' Escape from the list leaves full screen and also hides the window to the
                   ' tray: the taskbar entry is removed and the tray icon is shown with the tray
                   ' menu attached.
                   Ui.PressKey(main.lvwChannelList, Keys.Escape)
                   Assert.False(main.Player.fullScreen)
                   Assert.False(main.ShowInTaskbar)
                   Assert.True(main.NotifyIcon.Visible)
                   Assert.Same(main.NotifyIconContextMenu, main.NotifyIcon.ContextMenuStrip)

                   main.mnuNiRestore.PerformClick()
                   Assert.True(main.ShowInTaskbar)
                   Assert.False(main.NotifyIcon.Visible)
                   ' The third argument is the precision: opacity must match 0.9 to two decimal
                   ' places.
                   Assert.Equal(0.9, main.Opacity, 2)
               End Sub)
    End Sub

    <Fact>
    Public Sub BufferingShowsItsProgressUntilTheStreamOpens()
        ' The server is not released yet, so playback stays buffering and the progress can be seen
        ' at 0%.
        Using server As New HeldStream()
            WriteList("ChinaRadio\网络电台.xml", "网络电台", Station & server.Url)
            Ui.Run(Sub()
                       Dim main As EvreRen.iRadioMain = ShowMain()
                       main.mnuStationLvPlay.PerformClick()
                       Ui.WaitFor(Function() main.lblBuffering.Text = "缓冲 0%")
                       Assert.True(main.prgStatusStrip.Visible)
                       ' Releasing the stream lets it open. The progress bar and the buffering
                       ' text must then be cleared.
                       server.Release()
                       WaitForPlaying(main)
                       Assert.False(main.prgStatusStrip.Visible)
                       Assert.Equal("", main.lblBuffering.Text)
                   End Sub)
        End Using
    End Sub

    <Fact>
    Public Sub AMediaErrorOffersToDeleteTheStation()
        ' File URI of a file that is not there, so opening it ends in a player error.
        Dim missing As String = New Uri(Path.Combine(DataFolder, "missing.mp3")).AbsoluteUri
        ' The second row gives the list a station that must survive the deletion.
        WriteList("ChinaRadio\网络电台.xml", "网络电台", Station & missing, "江苏音乐台|交通|MR|http://www.jsbc.com|" & Stream("js"))
        Ui.Run(Sub()
                   Dim main As EvreRen.iRadioMain = ShowMain()
                   ' Two answers are supplied in order: OK for the error message, then Yes for the
                   ' question whether to delete the station.
                   Ui.Expect(Ui.Reply(DialogResult.OK), Ui.Reply(DialogResult.Yes))
                   main.mnuStationLvPlay.PerformClick()
                   Ui.WaitFor(Function() Ui.Messages.Count = 2)
                   ' The error text starts with a fixed header and names the failing URL.
                   ' Answering Yes to the second message rewrites the list file.
                   Assert.StartsWith("Player Error:" & vbCrLf & "Error ", Ui.Messages(0))
                   Assert.Contains(" in " & missing, Ui.Messages(0))
                   Assert.Equal("因为这个错误,你是否希望从频道列表中永久删除这个频道?", Ui.Messages(1))
                   ' Only the name field of each remaining row is compared, and only the second
                   ' station is left.
                   Assert.Equal({"江苏音乐台"}, Stations(Path.Combine(DataFolder, "ChinaRadio\网络电台.xml")).Select(Function(s) s.Split("|"c)(0)))
               End Sub)
    End Sub

    <Fact>
    Public Sub AnOpenedUrlThatFailsOnlyGivesTheError()
        ' The same missing-file URL, this time opened by hand instead of from the list.
        Dim missing As String = New Uri(Path.Combine(DataFolder, "missing.mp3")).AbsoluteUri
        Ui.Run(Sub()
                   Dim main As EvreRen.iRadioMain = ShowMain()
                   Ui.Expect(Sub(form)
                                 DirectCast(form, EvreRen.UrlDialog).txtUrl.Text = missing
                                 DirectCast(form, EvreRen.UrlDialog).btnOK.PerformClick()
                             End Sub, Ui.Reply(DialogResult.OK))
                   main.mnuOpenUrl.PerformClick()
                   Ui.WaitFor(Function() Ui.Messages.Count = 1)
                   ' The extra wait gives a second prompt time to appear. Single then proves none
                   ' did, since a hand-typed URL has no list entry to delete.
                   Ui.Pump(500)
                   Assert.StartsWith("Player Error:", Ui.Messages.Single())
               End Sub)
    End Sub

End Class
