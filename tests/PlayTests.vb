''' <summary>Playing a station from the list, a URL, and the presets.</summary>
Public Class PlayTests
    Inherits WindowTest

    ''' <summary>
    ''' Stream URL shared by every test in the class. It is set in the constructor so that the list
    ''' row and the assertions compare against the same value.
    ''' </summary>
    Private ReadOnly Url As String

    ''' <summary>
    ''' xUnit creates a new instance for each test, so each test starts with a list file whose
    ''' single station row ends with Url.
    ''' </summary>
    Public Sub New()
        Url = Stream("local")
        ' The row has five pipe-separated fields. The first three reappear in the station label,
        ' the location label and the tray text. The last is the URL the player must open.
        WriteList("ChinaRadio\网络电台.xml", "网络电台", "本地台|苏州|MP3|http://local.example|" & Url)
    End Sub

    <Fact>
    Public Sub PlayingAStationFromTheListOpensItAndAddsItToTheHistory()
        Ui.Run(Sub()
                   Dim main As EvreRen.iRadioMain = ShowMain()
                   ' Plays through the context-menu Play item. The asserts then check the labels,
                   ' the tray text and the disconnect item, and that the hidden progress bar shows
                   ' buffering has finished.
                   main.mnuStationLvPlay.PerformClick()
                   WaitForPlaying(main)
                   Assert.Equal(Url, main.Player.URL)
                   Assert.Equal("本地台", main.lblStation.Text)
                   Assert.Equal("苏州", main.lblLocation.Text)
                   ' The tray text joins the name, the location and the prefixed format on
                   ' separate lines with vbNewLine.
                   Assert.Equal("本地台" & vbNewLine & "苏州" & vbNewLine & "格式: MP3", main.NotifyIcon.Text)
                   Assert.True(main.mnuNiDisconnect.Enabled)
                   Assert.False(main.prgStatusStrip.Visible)
                   ' The history file must contain exactly this one row in its full five-field
                   ' form, so a duplicate entry for the same play would fail.
                   Assert.Equal({"本地台|苏州|MP3|http://local.example|" & Url}, Stations(Path.Combine(DataFolder, "History.xml")))
               End Sub)
    End Sub

    <Fact>
    Public Sub WhilePlayingTheStatusBarShowsThePlayerAndPlayStops()
        Ui.Run(Sub()
                   Dim main As EvreRen.iRadioMain = ShowMain()
                   main.mnuStationLvPlay.PerformClick()
                   WaitForPlaying(main)
                   Assert.Equal("暂停", main.mnuNiPlay.Text)
                   ' The status text is awaited rather than asserted at once, since it can trail
                   ' the play state.
                   Ui.WaitFor(Function() main.lblStatus.Text = "Playing")
                   Assert.NotEqual("", main.lblCurrentPosition.Text)

                   ' Pressed while playing, btnPlay stops the player. The tray item goes back to
                   ' its play text and the status label is cleared.
                   main.btnPlay.PerformClick()
                   Assert.Equal(WMPLib.WMPPlayState.wmppsStopped, main.Player.playState)
                   Assert.Equal("播放", main.mnuNiPlay.Text)
                   Assert.Equal("", main.lblStatus.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub ActivatingARowPlaysOnlyWithAutoPlay()
        ' AutoPlay is saved as False before the window opens, so the first row activation must
        ' leave the player URL empty.
        Save("AutoPlay", "False")
        Ui.Run(Sub()
                   Dim main As EvreRen.iRadioMain = ShowMain()
                   ' Raising OnItemActivate stands in for activating the selected row with the
                   ' mouse or keyboard.
                   Ui.Raise(main.lvwChannelList, "OnItemActivate", EventArgs.Empty)
                   ' The wait lets any play request that activation might have queued take effect
                   ' before the URL is checked.
                   Ui.Pump(300)
                   Assert.Equal("", main.Player.URL)
                   ' Turning the AutoPlay menu item on at runtime takes effect without a restart,
                   ' so the second activation plays.
                   main.mnuAutoPlay.PerformClick()
                   Ui.Raise(main.lvwChannelList, "OnItemActivate", EventArgs.Empty)
                   WaitForPlaying(main)
                   Assert.Equal(Url, main.Player.URL)
               End Sub)
    End Sub

    <Fact>
    Public Sub OpeningAUrlPlaysItWithoutHistory()
        Ui.Run(Sub()
                   Dim main As EvreRen.iRadioMain = ShowMain()
                   ' When the URL dialog appears, the lambda types the stream URL and confirms
                   ' with OK.
                   Ui.Expect(Sub(form)
                                 Dim dialog As EvreRen.UrlDialog = DirectCast(form, EvreRen.UrlDialog)
                                 dialog.txtUrl.Text = Url
                                 dialog.btnOK.PerformClick()
                             End Sub)
                   main.mnuOpenUrl.PerformClick()
                   WaitForPlaying(main)
                   Assert.Equal(Url, main.Player.URL)
                   ' A URL opened by hand shows the literal label "URL" and a fixed tray text
                   ' instead of station fields, and History.xml stays empty.
                   Assert.Equal("URL", main.lblStation.Text)
                   Assert.Equal("手动选择", main.NotifyIcon.Text)
                   Assert.Empty(Stations(Path.Combine(DataFolder, "History.xml")))
               End Sub)
    End Sub

    <Fact>
    Public Sub APresetIsAssignedPlayedShownAndCleared()
        Ui.Run(Sub()
                   Dim main As EvreRen.iRadioMain = ShowMain()
                   ' Assigns the selected row to preset 2. The name and URI are saved as
                   ' Station2Name and Station2Uri, and both the preset button and its menu item
                   ' take the station name.
                   main.mnuStationLvAddStation2.PerformClick()
                   Assert.Equal("本地台", Saved("Station2Name"))
                   Assert.Equal(Url, Saved("Station2Uri"))
                   Assert.Equal("本地台", main.rbtStation2.Text)
                   Assert.Equal("本地台", main.mnuStationLvAddStation2.Text)

                   ' Stopping first clears the player URL, so the later assertion proves that the
                   ' preset button itself started playback.
                   main.btnStop.PerformClick()
                   Assert.Equal("", main.Player.URL)
                   main.rbtStation2.PerformClick()
                   WaitForPlaying(main)
                   Assert.Equal(Url, main.Player.URL)
                   ' Playing a preset records the button under LastButtonSelected. StartTests
                   ' saves this same value to check that starting the program plays the last
                   ' preset.
                   Assert.Equal("rbtStation2", Saved("LastButtonSelected"))

                   ' Hovering the preset shows its station name as the tooltip title, and the
                   ' pointer then leaves the button again.
                   Ui.Raise(main.rbtStation2, "OnMouseEnter", EventArgs.Empty)
                   Assert.Equal("本地台", main.ToolTip1.ToolTipTitle)
                   Ui.Raise(main.rbtStation2, "OnMouseLeave", EventArgs.Empty)

                   ' The confirmation is answered Yes. Its text names preset 2 and its station.
                   ' Clearing empties the saved name and resets the button and menu texts to their
                   ' numbered defaults.
                   Ui.Expect(Ui.Reply(DialogResult.Yes))
                   main.mnuClearStation.PerformClick()
                   Assert.Equal("快捷键 2已经分配频道本地台" & vbCrLf & "你真的要清除这个快捷键吗?", Ui.Messages.Single())
                   Assert.Equal("", Saved("Station2Name"))
                   Assert.Equal("频道 2", main.rbtStation2.Text)
                   Assert.Equal("快捷键 2", main.mnuStationLvAddStation2.Text)

                   ' An empty preset is neither played nor cleared again.
                   main.rbtStation2.PerformClick()
                   ' The font staying regular is the visible sign that the empty preset was not
                   ' selected; hovering and clearing are then exercised on the empty preset.
                   Assert.False(main.rbtStation2.Font.Bold)
                   Ui.Raise(main.rbtStation2, "OnMouseEnter", EventArgs.Empty)
                   main.mnuClearStation.PerformClick()
               End Sub)
    End Sub

End Class
