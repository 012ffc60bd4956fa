' Handles the main form's saved settings, its appearance menus and its playback timers.
' ResetSettings writes defaults into My.Settings and LoadSettings copies My.Settings into the
' Settings fields the form reads, so defaults reach Settings only when LoadSettings runs after a
' reset. Each menu handler changes the Settings field, mirrors it into My.Settings as a string,
' saves at once and then applies the change to the form. Three timers poll the Player and
' StationInfo to refresh the labels and to switch between the station picture and the
' visualization. Option Compare Text makes every = and <> on strings here ignore case.
Option Compare Text

Imports System.Management
Imports WMPLib

Partial Public Class iRadioMain
  Inherits System.Windows.Forms.Form

#Region " Subs & Functions "
#Region " Initialize or Reset Settings "
  ''' <summary>
  ''' Writes defaults through PropertyValues by key rather than through the typed My.Settings
  ''' properties, and never calls My.Settings.Save, so the defaults last only if something saves
  ''' later. If a key is not in the collection the indexer returns Nothing, and reading
  ''' .PropertyValue then raises the NullReferenceException caught below. Booleans and Integers go
  ''' in as is; LoadSettings' CBool and CInt accept them as well as strings.
  ''' </summary>
  Private Sub ResetSettings()
    Dim StationNumber As Integer
    Try
      My.Settings.PropertyValues("AutoPlay").PropertyValue = True
      My.Settings.PropertyValues("Color").PropertyValue = "Gray"
      My.Settings.PropertyValues("DisplayCoverArt").PropertyValue = False
      My.Settings.PropertyValues("DisplayVisualizations").PropertyValue = True
      My.Settings.PropertyValues("DisplaySplashScreen").PropertyValue = True
      My.Settings.PropertyValues("KeepOnTop").PropertyValue = False
      My.Settings.PropertyValues("LastButtonSelected").PropertyValue = ""
      My.Settings.PropertyValues("RotateStationInfo").PropertyValue = False
      My.Settings.PropertyValues("SelectedFolder").PropertyValue = "ChinaRadio"
      My.Settings.PropertyValues("StartAsIcon").PropertyValue = False
      My.Settings.PropertyValues("StartWithWindows").PropertyValue = False
      My.Settings.PropertyValues("StationList").PropertyValue = "网络电台"
      My.Settings.PropertyValues("ToolTips").PropertyValue = True
      My.Settings.PropertyValues("Volume").PropertyValue = 50
      ' X and Y come from two separate GetCenterBounds(Me) calls on the form as it is now.
      My.Settings.PropertyValues("XPosition").PropertyValue = GetCenterBounds(Me).X
      My.Settings.PropertyValues("YPosition").PropertyValue = GetCenterBounds(Me).Y
      ' 1 is full opacity. LoadSettings reads it back with Val, which gives 1 for either the
      ' number or the string "1".
      My.Settings.PropertyValues("Opacity").PropertyValue = 1

      ' Keys are built by concatenation, so StationNumber 3 blanks Station3Name, Station3Location,
      ' Station3Format, Station3Website and Station3Uri, which is five fields in each of the six
      ' slots.
      For StationNumber = 1 To 6 'Stations 1-6
        My.Settings.PropertyValues("Station" & StationNumber & "Name").PropertyValue = ""
        My.Settings.PropertyValues("Station" & StationNumber & "Location").PropertyValue = ""
        My.Settings.PropertyValues("Station" & StationNumber & "Format").PropertyValue = ""
        My.Settings.PropertyValues("Station" & StationNumber & "Website").PropertyValue = ""
        My.Settings.PropertyValues("Station" & StationNumber & "Uri").PropertyValue = ""
      Next StationNumber

    Catch NullReference As NullReferenceException
      ' The form is taken off always-on-top before the dialog so the dialog cannot sit behind it.
      ' The handlers below follow the same rule before every message box.
      If TopMost Then TopMost = False
      MessageBox.Show("初始化错误.系统返回如下信息:" & vbNewLine & vbNewLine & NullReference.Message, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Try
  End Sub

  ''' <summary>
  ''' Copies the saved My.Settings, which are all strings, into ModuleBase.Settings, which the
  ''' program reads everywhere, each converted to its field's type, and puts the window at its
  ''' saved place.
  ''' </summary>
  Private Sub LoadSettings()
    ' CBool reads "True" or "False" in any case. A string it cannot parse raises
    ' InvalidCastException, and nothing in this method catches it.
    Settings.AutoPlay = CBool(My.Settings.AutoPlay)
    Settings.Color = My.Settings.Color
    Settings.DisplayCoverArt = CBool(My.Settings.DisplayCoverArt)
    Settings.DisplaySplashScreen = CBool(My.Settings.DisplaySplashScreen)
    Settings.DisplayVisualizations = CBool(My.Settings.DisplayVisualizations)
    Settings.KeepOnTop = CBool(My.Settings.KeepOnTop)
    Settings.LastButtonSelected = My.Settings.LastButtonSelected
    Settings.RotateStationInfo = CBool(My.Settings.RotateStationInfo)
    Settings.SelectedFolder = My.Settings.SelectedFolder
    Settings.StartAsIcon = CBool(My.Settings.StartAsIcon)
    Settings.StartWithWindows = CBool(My.Settings.StartWithWindows)
    Settings.StationList = My.Settings.StationList
    Settings.ToolTips = CBool(My.Settings.ToolTips)
    ' CInt turns "50" into 50, and so do XPosition and YPosition below. An empty or non-numeric
    ' string raises InvalidCastException.
    Settings.Volume = CInt(My.Settings.Volume)
    Settings.XPosition = CInt(My.Settings.XPosition)
    Settings.YPosition = CInt(My.Settings.YPosition)
    ' Val always reads a period as the decimal point, whatever the culture, and stops at the first
    ' character it cannot use. The "0.7" the opacity menu saves comes back as 0.7 on any machine,
    ' and "" or text comes back as 0, which would make the window fully transparent.
    Settings.Opacity = Val(My.Settings.Opacity)
    ' The window opens where it was saved; Shown then checks the place. Mono reports the place of
    ' a window when it first appears, through Move, which would otherwise overwrite the saved one.
    Location = New Point(Settings.XPosition, Settings.YPosition)
  End Sub
#End Region

#Region " Clear Objects "
  ''' <summary>
  ''' 清除自定义结构中的变量
  ''' </summary>
  Private Sub ClearStructures()
    'Clear Network Info
    NetworkInfo.Bandwidth = ""
    ' Every field is set to an empty string, never to Nothing.
    NetworkInfo.BitRate = ""
    NetworkInfo.LostPackets = ""
    NetworkInfo.MaximumBandwidth = ""
    NetworkInfo.MaximumBitRate = ""
    NetworkInfo.ReceivedPackets = ""
    NetworkInfo.ReceptionQuality = ""
    NetworkInfo.RecoveredPackets = ""
    NetworkInfo.SourceProtocol = ""
    NetworkInfo.SourceUrl = ""
    NetworkInfo.Url = ""
    'Clear StationInfo
    StationInfo.AdUrl = ""
    ' With Author empty, tmrDisplay_Tick leaves lblLocation alone. Title and the other fields stay
    ' strings, so its IndexOf and Contains calls on Title do not meet Nothing.
    StationInfo.Author = ""
    StationInfo.Copyright = ""
    StationInfo.CoverArt = ""
    StationInfo.CurrentPlaylistName = ""
    StationInfo.CurrentPosition = ""
    StationInfo.MoreInfoRef = ""
    StationInfo.Name = ""
    StationInfo.SourceUrl = ""
    StationInfo.Status = ""
    StationInfo.Title = ""
  End Sub
#End Region


#End Region

  ''' <summary>
  ''' The three transport buttons only forward to Mute, Play and Disconnect, which hold all the
  ''' work.
  ''' </summary>
  Private Sub btnMute_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMute.Click
    Mute()
  End Sub

  Private Sub btnPlay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPlay.Click
    Play()
  End Sub

  Private Sub btnStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStop.Click
    Disconnect()
  End Sub

  ''' <summary>
  ''' A check mark is shown by swapping the menu image, not by a Checked property. Here the image
  ''' follows the Settings value.
  ''' </summary>
  Private Sub mnuAutoPlay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAutoPlay.Click
    If Settings.AutoPlay = True Then
      Settings.AutoPlay = False
      mnuAutoPlay.Image = Nothing
    ElseIf Not Settings.AutoPlay = True Then
      Settings.AutoPlay = True
      mnuAutoPlay.Image = My.Resources.Checked
    End If
    ' CStr stores "True" or "False", which LoadSettings reads back with CBool. Saving at once
    ' keeps the choice if the program ends unexpectedly.
    My.Settings.AutoPlay = CStr(Settings.AutoPlay)
    My.Settings.Save()
  End Sub

  ''' <summary>
  ''' All six station buttons share this handler. It also fires when a button is cleared, not only
  ''' when one is set, and it passes only the form to PlayRadioButton, never sender.
  ''' </summary>
  Private Sub rbtStation_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbtStation1.CheckedChanged, rbtStation2.CheckedChanged, rbtStation3.CheckedChanged, rbtStation4.CheckedChanged, rbtStation5.CheckedChanged, rbtStation6.CheckedChanged
    PlayRadioButton(Me)
  End Sub

  ''' <summary>
  ''' The five action checkboxes are kept mutually exclusive by hand: setting one clears the other
  ''' four. Clearing a box raises that box's own CheckedChanged, but its Checked test fails there,
  ''' so nothing loops. Clearing the current box leaves all five empty, so "no action" is a
  ''' reachable state.
  ''' </summary>
  Private Sub rbLogout_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbLogout.CheckedChanged
    If rbLogout.Checked = True Then
      rbReboot.CheckState = CheckState.Unchecked
      rbShutdown.CheckState = CheckState.Unchecked
      rbOpen.CheckState = CheckState.Unchecked
      rbClose.CheckState = CheckState.Unchecked
    End If
  End Sub

  ''' <summary>
  ''' Same rule as rbLogout_CheckedChanged, with rbReboot as the box that stays set.
  ''' </summary>
  Private Sub rbReboot_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbReboot.CheckedChanged
    If rbReboot.Checked = True Then
      rbLogout.CheckState = CheckState.Unchecked
      rbShutdown.CheckState = CheckState.Unchecked
      rbOpen.CheckState = CheckState.Unchecked
      rbClose.CheckState = CheckState.Unchecked
    End If
  End Sub

  ''' <summary>
  ''' Same rule, keeping rbShutdown.
  ''' </summary>
  Private Sub rbShutdown_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbShutdown.CheckedChanged
    If rbShutdown.Checked = True Then
      rbLogout.CheckState = CheckState.Unchecked
      rbReboot.CheckState = CheckState.Unchecked
      rbOpen.CheckState = CheckState.Unchecked
      rbClose.CheckState = CheckState.Unchecked
    End If
  End Sub

  ''' <summary>
  ''' Same rule, keeping rbOpen.
  ''' </summary>
  Private Sub rbOpen_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbOpen.CheckedChanged
    If rbOpen.Checked = True Then
      rbLogout.CheckState = CheckState.Unchecked
      rbReboot.CheckState = CheckState.Unchecked
      rbShutdown.CheckState = CheckState.Unchecked
      rbClose.CheckState = CheckState.Unchecked
    End If
  End Sub

  ''' <summary>
  ''' Same rule, keeping rbClose.
  ''' </summary>
  Private Sub rbClose_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbClose.CheckedChanged
    If rbClose.Checked = True Then
      rbLogout.CheckState = CheckState.Unchecked
      rbReboot.CheckState = CheckState.Unchecked
      rbShutdown.CheckState = CheckState.Unchecked
      rbOpen.CheckState = CheckState.Unchecked
    End If
  End Sub

  ''' <summary>
  ''' The eight colour handlers differ only in the colour name. Each sets its own check image,
  ''' clears the other seven, updates Settings and My.Settings, saves and then repaints through
  ''' SetColor.
  ''' </summary>
  Private Sub mnuBlue_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBlue.Click
    ' The guard makes a click on the current colour do nothing. Under Option Compare Text a saved
    ' "blue" already counts as Blue, so it would not be rewritten or repainted.
    If Settings.Color <> "Blue" Then
      mnuBlue.Image = My.Resources.Checked
      mnuYellow.Image = Nothing
      mnuFuchsia.Image = Nothing
      mnuGray.Image = Nothing
      mnuGreen.Image = Nothing
      mnuOrange.Image = Nothing
      mnuRed.Image = Nothing
      mnuTeal.Image = Nothing
      Settings.Color = "Blue"
      My.Settings.Color = "Blue"
      My.Settings.Save()
      ' SetColor runs only after the choice is saved, so the colour persists even if repainting
      ' fails.
      SetColor(Me, "Blue")
    End If
  End Sub

  Private Sub mnuYellow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuYellow.Click
    ' Same steps as mnuBlue_Click, for Yellow.
    If Settings.Color <> "Yellow" Then
      mnuBlue.Image = Nothing
      mnuYellow.Image = My.Resources.Checked
      mnuFuchsia.Image = Nothing
      mnuGray.Image = Nothing
      mnuGreen.Image = Nothing
      mnuOrange.Image = Nothing
      mnuRed.Image = Nothing
      mnuTeal.Image = Nothing
      Settings.Color = "Yellow"
      My.Settings.Color = "Yellow"
      My.Settings.Save()
      SetColor(Me, "Yellow")
    End If
  End Sub

  Private Sub mnuFuchsia_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFuchsia.Click
    ' Same steps, for Fuchsia.
    If Settings.Color <> "Fuchsia" Then
      mnuBlue.Image = Nothing
      mnuYellow.Image = Nothing
      mnuFuchsia.Image = My.Resources.Checked
      mnuGray.Image = Nothing
      mnuGreen.Image = Nothing
      mnuOrange.Image = Nothing
      mnuRed.Image = Nothing
      mnuTeal.Image = Nothing
      Settings.Color = "Fuchsia"
      My.Settings.Color = "Fuchsia"
      My.Settings.Save()
      SetColor(Me, "Fuchsia")
    End If
  End Sub

  Private Sub mnuGray_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuGray.Click
    ' Gray is the ResetSettings default, so after a reset this click does nothing until another
    ' colour is chosen.
    If Settings.Color <> "Gray" Then
      mnuBlue.Image = Nothing
      mnuYellow.Image = Nothing
      mnuFuchsia.Image = Nothing
      mnuGray.Image = My.Resources.Checked
      mnuGreen.Image = Nothing
      mnuOrange.Image = Nothing
      mnuRed.Image = Nothing
      mnuTeal.Image = Nothing
      Settings.Color = "Gray"
      My.Settings.Color = "Gray"
      My.Settings.Save()
      SetColor(Me, "Gray")
    End If
  End Sub

  Private Sub mnuGreen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuGreen.Click
    ' Same steps, for Green.
    If Settings.Color <> "Green" Then
      mnuBlue.Image = Nothing
      mnuYellow.Image = Nothing
      mnuFuchsia.Image = Nothing
      mnuGray.Image = Nothing
      mnuGreen.Image = My.Resources.Checked
      mnuOrange.Image = Nothing
      mnuRed.Image = Nothing
      mnuTeal.Image = Nothing
      Settings.Color = "Green"
      My.Settings.Color = "Green"
      My.Settings.Save()
      SetColor(Me, "Green")
    End If
  End Sub

  Private Sub mnuOrange_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuOrange.Click
    ' Same steps, for Orange.
    If Settings.Color <> "Orange" Then
      mnuBlue.Image = Nothing
      mnuYellow.Image = Nothing
      mnuFuchsia.Image = Nothing
      mnuGray.Image = Nothing
      mnuGreen.Image = Nothing
      mnuOrange.Image = My.Resources.Checked
      mnuRed.Image = Nothing
      mnuTeal.Image = Nothing
      Settings.Color = "Orange"
      My.Settings.Color = "Orange"
      My.Settings.Save()
      SetColor(Me, "Orange")
    End If
  End Sub

  Private Sub mnuRed_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuRed.Click
    ' Same steps, for Red.
    If Settings.Color <> "Red" Then
      mnuBlue.Image = Nothing
      mnuYellow.Image = Nothing
      mnuFuchsia.Image = Nothing
      mnuGray.Image = Nothing
      mnuGreen.Image = Nothing
      mnuOrange.Image = Nothing
      mnuRed.Image = My.Resources.Checked
      mnuTeal.Image = Nothing
      Settings.Color = "Red"
      My.Settings.Color = "Red"
      My.Settings.Save()
      SetColor(Me, "Red")
    End If
  End Sub

  Private Sub mnuTeal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTeal.Click
    ' Same steps, for Teal.
    If Settings.Color <> "Teal" Then
      mnuBlue.Image = Nothing
      mnuYellow.Image = Nothing
      mnuFuchsia.Image = Nothing
      mnuGray.Image = Nothing
      mnuGreen.Image = Nothing
      mnuOrange.Image = Nothing
      mnuRed.Image = Nothing
      mnuTeal.Image = My.Resources.Checked
      Settings.Color = "Teal"
      My.Settings.Color = "Teal"
      My.Settings.Save()
      SetColor(Me, "Teal")
    End If
  End Sub

  ''' <summary>
  ''' The ten opacity handlers differ only in the level. Unlike the colour handlers they have no
  ''' guard, so clicking the current level sets and saves it again.
  ''' </summary>
  Private Sub mnuOpacity100_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuOpacity100.Click
    mnuOpacity100.Image = My.Resources.Checked
    mnuOpacity90.Image = Nothing
    mnuOpacity80.Image = Nothing
    mnuOpacity70.Image = Nothing
    mnuOpacity60.Image = Nothing
    mnuOpacity50.Image = Nothing
    mnuOpacity40.Image = Nothing
    mnuOpacity30.Image = Nothing
    mnuOpacity20.Image = Nothing
    mnuOpacity10.Image = Nothing
    ' Form.Opacity runs from 0 to 1, so the 100% item maps to 1 and each step below takes off 0.1.
    Me.Opacity = 1
    Settings.Opacity = 1
    ' The string form is what LoadSettings passes to Val at the next start, so "1" restores full
    ' opacity.
    My.Settings.Opacity = "1"
    My.Settings.Save()
  End Sub

  ''' <summary>
  ''' Same steps as mnuOpacity100_Click at 0.9.
  ''' </summary>
  Private Sub mnuOpacity90_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuOpacity90.Click
    mnuOpacity100.Image = Nothing
    mnuOpacity90.Image = My.Resources.Checked
    mnuOpacity80.Image = Nothing
    mnuOpacity70.Image = Nothing
    mnuOpacity60.Image = Nothing
    mnuOpacity50.Image = Nothing
    mnuOpacity40.Image = Nothing
    mnuOpacity30.Image = Nothing
    mnuOpacity20.Image = Nothing
    mnuOpacity10.Image = Nothing
    Me.Opacity = 0.9
    Settings.Opacity = 0.9
    My.Settings.Opacity = "0.9"
    My.Settings.Save()
  End Sub

  ''' <summary>
  ''' Same steps at 0.8.
  ''' </summary>
  Private Sub mnuOpacity80_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuOpacity80.Click
    mnuOpacity100.Image = Nothing
    mnuOpacity90.Image = Nothing
    mnuOpacity80.Image = My.Resources.Checked
    mnuOpacity70.Image = Nothing
    mnuOpacity60.Image = Nothing
    mnuOpacity50.Image = Nothing
    mnuOpacity40.Image = Nothing
    mnuOpacity30.Image = Nothing
    mnuOpacity20.Image = Nothing
    mnuOpacity10.Image = Nothing
    Me.Opacity = 0.8
    Settings.Opacity = 0.8
    My.Settings.Opacity = "0.8"
    My.Settings.Save()
  End Sub

  ''' <summary>
  ''' Choosing 70% sets Me.Opacity to 0.7 and saves "0.7", which Val turns back into 0.7 at startup.
  ''' </summary>
  Private Sub mnuOpacity70_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuOpacity70.Click
    mnuOpacity100.Image = Nothing
    mnuOpacity90.Image = Nothing
    mnuOpacity80.Image = Nothing
    mnuOpacity70.Image = My.Resources.Checked
    mnuOpacity60.Image = Nothing
    mnuOpacity50.Image = Nothing
    mnuOpacity40.Image = Nothing
    mnuOpacity30.Image = Nothing
    mnuOpacity20.Image = Nothing
    mnuOpacity10.Image = Nothing
    Me.Opacity = 0.7
    Settings.Opacity = 0.7
    My.Settings.Opacity = "0.7"
    My.Settings.Save()
  End Sub

  ''' <summary>
  ''' Same steps at 0.6.
  ''' </summary>
  Private Sub mnuOpacity60_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuOpacity60.Click
    mnuOpacity100.Image = Nothing
    mnuOpacity90.Image = Nothing
    mnuOpacity80.Image = Nothing
    mnuOpacity70.Image = Nothing
    mnuOpacity60.Image = My.Resources.Checked
    mnuOpacity50.Image = Nothing
    mnuOpacity40.Image = Nothing
    mnuOpacity30.Image = Nothing
    mnuOpacity20.Image = Nothing
    mnuOpacity10.Image = Nothing
    Me.Opacity = 0.6
    Settings.Opacity = 0.6
    My.Settings.Opacity = "0.6"
    My.Settings.Save()
  End Sub

  ''' <summary>
  ''' Same steps at 0.5.
  ''' </summary>
  Private Sub mnuOpacity50_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuOpacity50.Click
    mnuOpacity100.Image = Nothing
    mnuOpacity90.Image = Nothing
    mnuOpacity80.Image = Nothing
    mnuOpacity70.Image = Nothing
    mnuOpacity60.Image = Nothing
    mnuOpacity50.Image = My.Resources.Checked
    mnuOpacity40.Image = Nothing
    mnuOpacity30.Image = Nothing
    mnuOpacity20.Image = Nothing
    mnuOpacity10.Image = Nothing
    Me.Opacity = 0.5
    Settings.Opacity = 0.5
    My.Settings.Opacity = "0.5"
    My.Settings.Save()
  End Sub

  ''' <summary>
  ''' Same steps at 0.4.
  ''' </summary>
  Private Sub mnuOpacity40_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuOpacity40.Click
    mnuOpacity100.Image = Nothing
    mnuOpacity90.Image = Nothing
    mnuOpacity80.Image = Nothing
    mnuOpacity70.Image = Nothing
    mnuOpacity60.Image = Nothing
    mnuOpacity50.Image = Nothing
    mnuOpacity40.Image = My.Resources.Checked
    mnuOpacity30.Image = Nothing
    mnuOpacity20.Image = Nothing
    mnuOpacity10.Image = Nothing
    Me.Opacity = 0.4
    Settings.Opacity = 0.4
    My.Settings.Opacity = "0.4"
    My.Settings.Save()
  End Sub

  ''' <summary>
  ''' Same steps at 0.3.
  ''' </summary>
  Private Sub mnuOpacity30_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuOpacity30.Click
    mnuOpacity100.Image = Nothing
    mnuOpacity90.Image = Nothing
    mnuOpacity80.Image = Nothing
    mnuOpacity70.Image = Nothing
    mnuOpacity60.Image = Nothing
    mnuOpacity50.Image = Nothing
    mnuOpacity40.Image = Nothing
    mnuOpacity30.Image = My.Resources.Checked
    mnuOpacity20.Image = Nothing
    mnuOpacity10.Image = Nothing
    Me.Opacity = 0.3
    Settings.Opacity = 0.3
    My.Settings.Opacity = "0.3"
    My.Settings.Save()
  End Sub

  ''' <summary>
  ''' Same steps at 0.2.
  ''' </summary>
  Private Sub mnuOpacity20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuOpacity20.Click
    mnuOpacity100.Image = Nothing
    mnuOpacity90.Image = Nothing
    mnuOpacity80.Image = Nothing
    mnuOpacity70.Image = Nothing
    mnuOpacity60.Image = Nothing
    mnuOpacity50.Image = Nothing
    mnuOpacity40.Image = Nothing
    mnuOpacity30.Image = Nothing
    mnuOpacity20.Image = My.Resources.Checked
    mnuOpacity10.Image = Nothing
    Me.Opacity = 0.2
    Settings.Opacity = 0.2
    My.Settings.Opacity = "0.2"
    My.Settings.Save()
  End Sub

  ''' <summary>
  ''' 0.1 is the lowest level offered. The form stays faintly visible and clickable, unlike the 0
  ''' that Val returns for a bad saved value.
  ''' </summary>
  Private Sub mnuOpacity10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuOpacity10.Click
    mnuOpacity100.Image = Nothing
    mnuOpacity90.Image = Nothing
    mnuOpacity80.Image = Nothing
    mnuOpacity70.Image = Nothing
    mnuOpacity60.Image = Nothing
    mnuOpacity50.Image = Nothing
    mnuOpacity40.Image = Nothing
    mnuOpacity30.Image = Nothing
    mnuOpacity20.Image = Nothing
    mnuOpacity10.Image = My.Resources.Checked
    Me.Opacity = 0.1
    Settings.Opacity = 0.1
    My.Settings.Opacity = "0.1"
    My.Settings.Save()
  End Sub

  ''' <summary>
  ''' Reads the player's buffering percentage on each tick. A progress of 42 shows as "缓冲 42%" and
  ''' moves the bar to 42.
  ''' </summary>
  Private Sub tmrBuffering_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrBuffering.Tick
    lblBuffering.Text = "缓冲 " + Player.network.bufferingProgress.ToString + "%"
    ' A ProgressBar's Value must lie between its Minimum and Maximum, or the assignment throws.
    prgStatusStrip.Value = Player.network.bufferingProgress
  End Sub

  ''' <summary>
  ''' Status and position are copied on every tick. lblLocation is filled only while it is empty, so
  ''' a later Title or Author change is not shown until something clears the label.
  ''' </summary>
  Private Sub tmrDisplay_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrDisplay.Tick
    lblStatus.Text = StationInfo.Status
    lblCurrentPosition.Text = StationInfo.CurrentPosition
    If lblLocation.Text = "" Then
      If Not StationInfo.Author = "" Then
        ' IndexOf and LastIndexOf differ only when Title has two or more periods. "A.B.C" gives 1
        ' and 3, so Author is used. "A.B" gives 1 and 1, and a title with no period gives -1
        ' twice, so both go on to the next tests.
        If Not StationInfo.Title.IndexOf(".") = StationInfo.Title.LastIndexOf(".") Then 'TWICE HAS A PERIOD
          lblLocation.Text = StationInfo.Author
        ElseIf StationInfo.Title.Contains(":") Then 'Prevent Displaying Show Information ICY-NAME: United States Pop Christian Network:93.3 Calvary The Rock:National (Rated G)
          lblLocation.Text = StationInfo.Author
        ElseIf StationInfo.Title.Contains("_") Then
          lblLocation.Text = StationInfo.Author
        Else
          lblLocation.Text = StationInfo.Title
        End If
      End If
    End If
  End Sub


  ''' <summary>
  ''' mDisplayStationInfo flips on each tick, alternating the station picture with the visualization
  ''' or cover-art state. Interval changes take effect from the next tick: the picture stays up
  ''' about 5 seconds, then the other state lasts 60 seconds while rotation is on.
  ''' </summary>
  Private Sub tmrRotatePictureText_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrRotatePictureText.Tick
    Try
      If mDisplayStationInfo = True Then
        tmrRotatePictureText.Interval = 5000
        ' The player is made invisible and given a real window again, so only picStation shows.
        Player.uiMode = "invisible"
        Player.windowlessVideo = False
        Player.Visible = False
        picStation.Visible = True
        mDisplayStationInfo = False
      Else
        If Settings.RotateStationInfo = True Then
          ' With rotation on, the next tick comes 60 seconds later and returns to the picture.
          tmrRotatePictureText.Interval = 60000
        Else
          ' With rotation off, the timer stops after this tick and the form stays in whichever
          ' state the branches below leave it.
          tmrRotatePictureText.Enabled = False
        End If
        If Settings.DisplayVisualizations = True Then
          picStation.Visible = True
          ' Visualizations win over cover art when both are on. The player is shown windowless
          ' with no controls, and picStation is set visible as well.
          Player.uiMode = "none"
          Player.windowlessVideo = True
          Player.Visible = True
          mDisplayStationInfo = True
        ElseIf Settings.DisplayCoverArt = True Then
          ' For cover art both the player and picStation are hidden.
          Player.uiMode = "invisible"
          Player.windowlessVideo = False
          Player.Visible = False
          picStation.Visible = False
          ' If neither display option is on, nothing changes and the flag stays False, so each
          ' later tick takes this branch again.
          mDisplayStationInfo = True
        End If
      End If
    Catch InvalidOp As InvalidOperationException
      If TopMost Then TopMost = False
      MessageBox.Show("一个错误发生在""tmrRotatePictureText.""系统返回如下信息:" & vbNewLine & InvalidOp.Message, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
    Catch ComEx As System.Runtime.InteropServices.COMException
      Dim errorCode As Integer = ComEx.ErrorCode
      ' ErrorCode is a signed Integer, so an HRESULT with its high bit set appears here as a
      ' negative decimal.
      Dim errorMessage As String = "HRESULT = " & errorCode.ToString & vbNewLine & ComEx.Message
      If TopMost Then TopMost = False
      MessageBox.Show("tmrRotatePictureText: COM Exception:" & vbNewLine & errorMessage, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Try
  End Sub
End Class
