' Drives the embedded Windows Media Player control and the preset station buttons for the main
' form. Mute, Play and AppExit act on the player directly, and a COM error in them is shown in a
' message box. The preset helpers walk the form's control tree recursively. Each preset's name,
' location, format, website and uri are read from My.Settings under keys built from the button
' name. SetOptions runs the startup chain: SetStations labels the buttons, then SelectButton
' restores and can auto-play the last preset, which PlayRadioButton keeps saved whenever the user
' picks another.
Option Compare Text

#Region "Imports"

Imports WMPLib
Imports Microsoft.Win32
Imports System.Xml
Imports System.Xml.XPath
Imports System.Math
Imports EvreRen.ModuleBase
Imports Microsoft.Win32.Registry

#End Region

Partial Public Class iRadioMain


    Inherits System.Windows.Forms.Form

#Region "Methods"

    ''' <summary>
    ''' Forces sound on, whatever the current state, and puts the tray menu, main button, volume
    ''' form button and tray icon into their unmuted look; it does nothing when no player exists.
    ''' </summary>
    Private Sub ResetMute()

        If Not Player Is Nothing Then

            Player.settings.mute = False

            mnuNiMute.Text = "静音"
            mnuNiMute.Image = My.Resources.Vmute

            btnMute.Image = My.Resources.Vmute
            ToolTip2.SetToolTip(btnMute, "点击关闭声音")

            VolumeForm.btnMute.Image = My.Resources.Vmute
            VolumeForm.ToolTip1.SetToolTip(VolumeForm.btnMute, "点击关闭声音")

            NotifyIcon.Icon = My.Resources.iRadio_ico

        End If

    End Sub

    ''' <summary>
    ''' Toggles the player's mute flag and keeps four indicators in step with it: the tray menu item
    ''' text and image, the main mute button, the volume form's mute button and the tray icon. The
    ''' tooltip always describes the next click, so a muted player reads as "click to turn sound
    ''' on".
    ''' </summary>
    Friend Sub Mute()

        Try
            If Not Player Is Nothing Then

                If Not Player.settings.mute Then

                    Player.settings.mute = True

                    mnuNiMute.Text = "声音"
                    mnuNiMute.Image = My.Resources.mnuVmuted

                    btnMute.Image = My.Resources.Vmuted
                    ToolTip2.SetToolTip(btnMute, "点击开启声音")

                    VolumeForm.btnMute.Image = My.Resources.Vmuted
                    VolumeForm.ToolTip1.SetToolTip(VolumeForm.btnMute, "点击开启声音")

                    NotifyIcon.Icon = My.Resources.iRadio_ico
                Else

                    Player.settings.mute = False

                    mnuNiMute.Text = "静音"
                    mnuNiMute.Image = My.Resources.mnuVmute

                    btnMute.Image = My.Resources.Vmute
                    ToolTip2.SetToolTip(btnMute, "点击关闭声音")

                    VolumeForm.btnMute.Image = My.Resources.Vmute
                    VolumeForm.ToolTip1.SetToolTip(VolumeForm.btnMute, "点击关闭声音")

                    NotifyIcon.Icon = My.Resources.iRadio_ico

                End If

            End If

        Catch ex1 As System.Runtime.InteropServices.COMException

            Dim ErrorID As Integer = ex1.ErrorCode
            Dim ErrorMessage As String = "HRESULT = " & ErrorID.ToString & vbCrLf & ex1.Message

            ' TopMost is turned off first so that a topmost form cannot sit in front of the error
            ' box.
            If Me.TopMost Then Me.TopMost = False

            MessageBox.Show("Mute: COM Exception:" & vbCrLf & ErrorMessage, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try

    End Sub

    ''' <summary>
    ''' Acts as a play/stop toggle. The button image is switched to show the action the next click
    ''' will take. Any state other than playing or stopped (paused, buffering, connecting and so on)
    ''' is left alone.
    ''' </summary>
    Private Sub Play()

        Try
            If Not Player Is Nothing Then

                If Player.playState = WMPPlayState.wmppsPlaying Then

                    btnPlay.Image = My.Resources.Vplay

                    Player.Ctlcontrols.stop()

                ElseIf Player.playState = WMPPlayState.wmppsStopped Then

                    btnPlay.Image = My.Resources.Vplaypause

                    Player.Ctlcontrols.play()

                End If

            End If

        Catch ex1 As System.Runtime.InteropServices.COMException

            Dim ErrorID As Integer = ex1.ErrorCode
            Dim ErrorMessage As String = "HRESULT = " & ErrorID.ToString & vbCrLf & ex1.Message

            If Me.TopMost Then Me.TopMost = False

            MessageBox.Show("Player: COM 异常:" & vbCrLf & ErrorMessage, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try

    End Sub

    ''' <summary>
    ''' Looks depth-first through the container for the checked preset and starts its station.
    ''' Settings keys are the button name from its fourth character on plus a suffix, so a button
    ''' named abcStation4 reads Station4Name, Station4Location and so on.
    ''' </summary>
    Private Sub PlayRadioButton(ByVal container As Control)
        Dim rb As RadioButton

        For Each ctl As Control In container.Controls

            If TypeOf ctl Is RadioButton Then

                rb = DirectCast(ctl, RadioButton)

                If rb.Checked Then

                    ' A caption still holding the "频道 " placeholder means SetStations found no
                    ' saved name, so there is nothing to play. String.Contains is ordinal and
                    ' ignores Option Compare Text.
                    If Not rb.Text.Contains("频道 ") Then

                        Try

                            ' A missing key makes the indexer return Nothing, and a Nothing value
                            ' fails on ToString; either one lands in the NullReferenceException
                            ' handler before any button state changes.
                            Dim name As String = My.Settings.PropertyValues(rb.Name.Substring(3) & "Name").PropertyValue.ToString
                            Dim location As String = My.Settings.PropertyValues(rb.Name.Substring(3) & "Location").PropertyValue.ToString
                            Dim format As String = My.Settings.PropertyValues(rb.Name.Substring(3) & "Format").PropertyValue.ToString
                            Dim website As String = My.Settings.PropertyValues(rb.Name.Substring(3) & "Website").PropertyValue.ToString
                            Dim uri As String = My.Settings.PropertyValues(rb.Name.Substring(3) & "Uri").PropertyValue.ToString

                            ' Clearing every button unchecks this one as well, so the rest of the
                            ' walk finds nothing checked and at most one preset starts per call.
                            ' The chosen button is then bolded again as the active one.
                            ClearRadioButtons(Me)

                            rb.Font = New Font("宋体", 8, FontStyle.Bold)

                            Settings.LastButtonSelected = rb.Name

                            ' The choice is saved at once so that SelectButton can restore it at
                            ' the next start.
                            My.Settings.LastButtonSelected = Settings.LastButtonSelected
                            My.Settings.Save()

                            ' Zeroes the connection counter so that the new station starts with a
                            ' fresh retry count.
                            mConnectionAttempts = 0

                            SelectStation(name)
                            PlayStation(name, location, format, website, uri)

                        Catch ex1 As System.NullReferenceException

                            If Me.TopMost Then Me.TopMost = False

                            MessageBox.Show("一个空的错误信息在 ""快捷键""" & vbCrLf & "请过几秒钟再试一次.", My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)

                            ' Exit Sub leaves only this recursion level; callers higher up the
                            ' tree go on looping.
                            Exit Sub

                        End Try

                    End If

                End If

            End If

            If ctl.HasChildren Then PlayRadioButton(ctl)

        Next

    End Sub

    ''' <summary>
    ''' Labels every preset button and its matching list-view menu item from the saved station name.
    ''' With no name, the button falls back to the designer's "频道 " plus its number, which
    ''' PlayRadioButton and ClearStation skip, and the menu item to "快捷键 " plus the number.
    ''' </summary>
    Private Sub SetStations(ByVal container As Control)

        For Each ctl As Control In container.Controls

            If TypeOf ctl Is RadioButton Then

                Dim rb As RadioButton = DirectCast(ctl, RadioButton)

                Try

                    Dim name As String

                    ' Nothing here converts to 0, so saved names are read only when the settings
                    ' collection holds any values.
                    If My.Settings.PropertyValues.Count <> Nothing Then
                        name = My.Settings.PropertyValues(rb.Name.Substring(3) & "Name").PropertyValue.ToString
                    Else
                        name = ""
                    End If

                    If name = "" Then

                        rb.Text = "频道 " & rb.Name.Substring(10)
                        SetStationListViewContextMenuText("mnuStationLvAddStation" & rb.Name.Substring(10), "快捷键 " & rb.Name.Substring(10))

                    Else

                        ' Captions are cut to 16 characters: a 20-character name shows its first
                        ' 16, and a name of exactly 16 passes through Substring unchanged. The
                        ' menu item still gets the full name.
                        If name.Length < 16 Then
                            rb.Text = name
                        Else
                            rb.Text = name.Substring(0, 16)
                        End If

                        SetStationListViewContextMenuText("mnuStationLvAddStation" & rb.Name.Substring(10), name)

                    End If

                Catch ex1 As System.NullReferenceException

                    If Me.TopMost Then Me.TopMost = False

                    MessageBox.Show("一个Null错误发生在""SetStations.""" & vbCrLf & "请过几秒钟再试一次.", My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)

                    Exit Sub

                End Try

            End If

            If ctl.HasChildren Then SetStations(ctl)

        Next

    End Sub

    ''' <summary>
    ''' Maps a menu name to one of the six station menu items. The match is case-insensitive under
    ''' Option Compare Text. A name outside 1–6, such as one built from button number 7, is ignored.
    ''' </summary>
    Private Sub SetStationListViewContextMenuText(ByVal menuName As String, ByVal menuText As String)


        Select Case menuName

            Case "mnuStationLvAddStation1"
                mnuStationLvAddStation1.Text = menuText

            Case "mnuStationLvAddStation2"
                mnuStationLvAddStation2.Text = menuText

            Case "mnuStationLvAddStation3"
                mnuStationLvAddStation3.Text = menuText

            Case "mnuStationLvAddStation4"
                mnuStationLvAddStation4.Text = menuText

            Case "mnuStationLvAddStation5"
                mnuStationLvAddStation5.Text = menuText

            Case "mnuStationLvAddStation6"
                mnuStationLvAddStation6.Text = menuText

        End Select

    End Sub

    ''' <summary>
    ''' Restores the saved preset at startup: the button whose name matches
    ''' Settings.LastButtonSelected is checked and bolded. Its station plays only when AutoPlay is
    ''' on and a name is saved. Unlike PlayRadioButton, it plays before it selects the station in
    ''' the list.
    ''' </summary>
    Private Sub SelectButton(ByVal container As Control)

        For Each ctl As Control In container.Controls

            If TypeOf ctl Is RadioButton Then

                Dim rb As RadioButton = DirectCast(ctl, RadioButton)

                If rb.Name = Settings.LastButtonSelected Then

                    rb.Checked = True
                    rb.Font = New Font("宋体", 8, FontStyle.Bold)

                    Dim name As String
                    Dim location As String
                    Dim format As String
                    Dim website As String
                    Dim uri As String

                    Try
                        name = My.Settings.PropertyValues(rb.Name.Substring(3) & "Name").PropertyValue.ToString
                        location = My.Settings.PropertyValues(rb.Name.Substring(3) & "Location").PropertyValue.ToString
                        format = My.Settings.PropertyValues(rb.Name.Substring(3) & "Format").PropertyValue.ToString
                        website = My.Settings.PropertyValues(rb.Name.Substring(3) & "Website").PropertyValue.ToString
                        uri = My.Settings.PropertyValues(rb.Name.Substring(3) & "Uri").PropertyValue.ToString

                    Catch ex1 As System.NullReferenceException

                        If Me.TopMost Then Me.TopMost = False

                        MessageBox.Show("一个Null错误发生在""SelectButton.""" & vbCrLf & "请过几秒钟再试一次.", My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)

                        name = ""
                        ' Leaving at once keeps the unassigned location, format, website and uri
                        ' from reaching PlayStation.
                        Exit Sub

                    End Try

                    If Settings.AutoPlay Then

                        If name <> "" Then
                            PlayStation(name, location, format, website, uri)
                            SelectStation(name)
                            ' Stops this level's search once the restored station is playing.
                            Exit Sub
                        End If

                    End If

                End If

            End If

            If ctl.HasChildren Then SelectButton(ctl)

        Next

    End Sub

    ''' <summary>
    ''' Resets every radio button in the tree to unchecked and regular weight; bold marks only the
    ''' active preset, which callers set after this.
    ''' </summary>
    Private Sub ClearRadioButtons(ByVal container As Control)

        For Each ctl As Control In container.Controls

            If TypeOf ctl Is RadioButton Then

                Dim rb As RadioButton = DirectCast(ctl, RadioButton)
                rb.Checked = False
                rb.Font = New Font("宋体", 8, FontStyle.Regular)

            End If

            If ctl.HasChildren Then ClearRadioButtons(ctl)

        Next

    End Sub

    ''' <summary>
    ''' Applies saved preferences to the form and its menus at startup. Settings.Player must already
    ''' exist, because volume is written to it without a check. SetStations has to run before
    ''' SelectButton, so the buttons are labelled before the last one is restored and maybe played.
    ''' </summary>
    Private Sub SetOptions()

        SetColor(Me, Settings.Color)
        SetOpacity(Me, Settings.Opacity)

        ' Each menu item is only set to checked here, never cleared, so the menus are expected to
        ' start unchecked. An opacity value not listed, such as "0.95", falls to Case Else and
        ' checks the 100% item. An unknown colour checks no item.
        Select Case Settings.Opacity
            Case "1"
                mnuOpacity100.Image = My.Resources.Checked
            Case "0.9"
                mnuOpacity90.Image = My.Resources.Checked
            Case "0.8"
                mnuOpacity80.Image = My.Resources.Checked
            Case "0.7"
                mnuOpacity70.Image = My.Resources.Checked
            Case "0.6"
                mnuOpacity60.Image = My.Resources.Checked
            Case "0.5"
                mnuOpacity50.Image = My.Resources.Checked
            Case "0.4"
                mnuOpacity40.Image = My.Resources.Checked
            Case "0.3"
                mnuOpacity30.Image = My.Resources.Checked
            Case "0.2"
                mnuOpacity20.Image = My.Resources.Checked
            Case "0.1"
                mnuOpacity10.Image = My.Resources.Checked
            Case Else
                mnuOpacity100.Image = My.Resources.Checked
        End Select

        Select Case Settings.Color
            Case "Blue"
                mnuBlue.Image = My.Resources.Checked
            Case "Yellow"
                mnuYellow.Image = My.Resources.Checked
            Case "Fuchsia"
                mnuFuchsia.Image = My.Resources.Checked
            Case "Gray"
                mnuGray.Image = My.Resources.Checked
            Case "Green"
                mnuGreen.Image = My.Resources.Checked
            Case "Orange"
                mnuOrange.Image = My.Resources.Checked
            Case "Red"
                mnuRed.Image = My.Resources.Checked
            Case "Teal"
                mnuTeal.Image = My.Resources.Checked
        End Select

        ' For example, a folder "Music" and a list "Jazz" give gAppDataFolder\Music\Jazz.xml. The
        ' path is built every time but is read only when both parts are non-empty.
        Dim stationFile As String = gAppDataFolder & "\" & Settings.SelectedFolder & "\" & Settings.StationList & ".xml"

        If Settings.SelectedFolder <> "" And Settings.StationList <> "" Then
            ReadXml(stationFile)
            tabStationList.Text = GetStationListComment(stationFile)
            PopulateStationListView(Settings.SelectedFolder)
        End If

        ' Settings.Volume must lie within the track bar's Minimum–Maximum range, or assigning
        ' Value throws.
        trkVolume.Value = Settings.Volume
        Player.settings.volume = Settings.Volume

        ToolTip2.SetToolTip(trkVolume, "音量 " & Settings.Volume.ToString & "%")
        VolumeForm.ToolTip1.SetToolTip(VolumeForm.trkVolume, "音量 " & Settings.Volume.ToString & "%")

        SetStations(Me)
        SelectButton(Me)

        If Settings.AutoPlay Then
            mnuAutoPlay.Image = My.Resources.Checked
        Else : mnuAutoPlay.Image = Nothing
        End If

        If Settings.DisplaySplashScreen Then
            mnuDisplaySplashScreen.Image = My.Resources.Checked
        Else : mnuDisplaySplashScreen.Image = Nothing
        End If

        If Settings.DisplayVisualizations Then
            mnuDisplayVisualizations.Image = My.Resources.Checked
        Else : mnuDisplayVisualizations.Image = Nothing
        End If

        If Settings.KeepOnTop Then
            Me.TopMost = True
            mnuKeepOnTop.Image = My.Resources.Checked
        Else
            Me.TopMost = False
            mnuKeepOnTop.Image = Nothing
        End If

        If Settings.RotateStationInfo Then
            mnuRotateStationInfo.Image = My.Resources.Checked
        Else : mnuRotateStationInfo.Image = Nothing
        End If

        If Settings.StartAsIcon Then
            mnuStartAsIcon.Image = My.Resources.Checked
        Else : mnuStartAsIcon.Image = Nothing
        End If

        If Settings.StartWithWindows Then
            mnuStartWithWindows.Image = My.Resources.Checked
        Else : mnuStartWithWindows.Image = Nothing
        End If

        If Settings.ToolTips Then
            mnuDisplayTooltips.Image = My.Resources.Checked
        Else : mnuDisplayTooltips.Image = Nothing
        End If

        ToolTip2.SetToolTip(Me.Player, "双击全屏显示")

    End Sub

    ''' <summary>
    ''' Shuts down in two stages, each with its own handler, so a COM failure in the player still
    ''' lets settings be saved and the application exit. The info timer is stopped first so that it
    ''' cannot touch the player while it is being closed and disposed.
    ''' </summary>
    Private Sub AppExit()

        Try
            tmrInfo.Enabled = False

            If Not Player Is Nothing Then

                If Player.playState = WMPPlayState.wmppsPlaying Then Player.Ctlcontrols.stop()

                Player.close()
                Player.Dispose()

            End If

        Catch ex1 As System.Runtime.InteropServices.COMException

            Dim ErrorID As Integer = ex1.ErrorCode
            Dim ErrorMessage As String = "HRESULT = " & ErrorID.ToString & vbCrLf & ex1.Message

            If Me.TopMost Then Me.TopMost = False

            MessageBox.Show("AppExit: COM Exception:" & vbCrLf & ErrorMessage, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try

        Try
            ' The position is saved only from the normal state; a minimized or maximized window's
            ' Location is not its restored place. The window is then minimized and taken off the
            ' taskbar so it vanishes while shutdown finishes.
            If WindowState = FormWindowState.Normal Then

                My.Settings.XPosition = Location.X
                My.Settings.YPosition = Location.Y

                WindowState = FormWindowState.Minimized
                ShowInTaskbar = False

            End If

            ' The session volume is copied into My.Settings just before the single Save, so it
            ' persists with the window position.
            My.Settings.Volume = Settings.Volume

            My.Settings.Save()

            Application.Exit()

        Catch ex1 As System.ArgumentException

            If Me.TopMost Then Me.TopMost = False

            ' After reporting, End stops the process at once, without the rest of normal shutdown.
            MessageBox.Show("错误关闭应用程序. 系统返回如下信息:" & vbCrLf & ex1.Message, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)

            End

        End Try

    End Sub

#End Region

End Class
