Imports System.Collections.ObjectModel
Imports Microsoft.VisualBasic.ApplicationServices

''' <summary>The start, with the saved options.</summary>
Public Class StartTests
    Inherits WindowTest

    ''' <summary>Raises My.Application's Startup, as Run does before it makes the main window.</summary>
    Private Shared Sub RaiseStartup()
        ' OnStartup is protected on WindowsFormsApplicationBase, so it is reached through
        ' reflection with the Instance and NonPublic flags. An empty argument collection stands
        ' for a start with no command-line arguments.
        GetType(WindowsFormsApplicationBase).GetMethod("OnStartup", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).
            Invoke(EvreRen.My.MyProject.Application, {New StartupEventArgs(New ReadOnlyCollection(Of String)({}))})
    End Sub

    <Fact>
    Public Sub StartShowsTheSplashAndAppliesTheSavedOptions()
        ' All options are saved before startup, so both the splash screen and the main window have
        ' them when they are created.
        Save("Color", "Blue")
        Save("Opacity", "0.8")
        Save("Volume", "30")
        Save("KeepOnTop", "True")
        Save("Station2Name", "本地台")
        Ui.Run(Sub()
                   RaiseStartup()
                   Dim splash As EvreRen.SplashScreen = Application.OpenForms.OfType(Of EvreRen.SplashScreen)().Single()
                   ' The splash background is checked against the blue splash resource chosen by
                   ' the saved Color.
                   Assert.Equal(Pixel("BlueButtonSplashScreen"), Pixel(splash.BackgroundImage))

                   Dim main As EvreRen.iRadioMain = ShowMain()
                   Assert.Equal(Pixel("BlueBackground"), Pixel(main.BackgroundImage))
                   Assert.Equal(Pixel("BlueButtonContrl"), Pixel(main.Panel1.BackgroundImage))
                   ' The menu marks the chosen colour, opacity and keep-on-top item with an image,
                   ' while unchosen items such as mnuGray have none.
                   Assert.NotNull(main.mnuBlue.Image)
                   Assert.Null(main.mnuGray.Image)
                   Assert.Equal(0.8, main.Opacity, 2)
                   Assert.NotNull(main.mnuOpacity80.Image)
                   ' The saved volume of 30 reaches both the trackbar and the player.
                   Assert.Equal(30, main.trkVolume.Value)
                   Assert.Equal(30, main.Player.settings.volume)
                   Assert.True(main.TopMost)
                   Assert.NotNull(main.mnuKeepOnTop.Image)
                   Assert.Equal("本地台", main.rbtStation2.Text)
                   ' No StationList is saved in this test, and the list tab shows "网络电台" with six
                   ' rows.
                   Assert.Equal("网络电台", main.tabStationList.Text)
                   Assert.Equal(6, main.lvwChannelList.Items.Count)
                   ' With no saved position, the window takes the location from GetCenterBounds,
                   ' and its X is written back to XPosition.
                   Assert.Equal(EvreRen.ModuleBase.GetCenterBounds(main), main.Location)
                   Assert.Equal(CStr(main.Location.X), Saved("XPosition"))

                   ' The test ends only after the splash has been disposed, confirming that it
                   ' closes once the main window is up.
                   Ui.WaitFor(Function() splash.IsDisposed)
               End Sub)
    End Sub

    <Fact>
    Public Sub StartWithoutSplashScreenShowsNone()
        ' Startup is raised the same way, but with this option no splash form may be open
        ' afterwards.
        Save("DisplaySplashScreen", "False")
        Ui.Run(Sub()
                   RaiseStartup()
                   Assert.Empty(Application.OpenForms.OfType(Of EvreRen.SplashScreen)())
               End Sub)
    End Sub

    <Fact>
    Public Sub LaterStartsTakeTheSavedPlaceAndAnOffScreenOneIsCentred()
        ' First run: a saved position is used exactly.
        Save("XPosition", "100")
        Save("YPosition", "120")
        Ui.Run(Sub()
                   Assert.Equal(New Point(100, 120), ShowMain().Location)
               End Sub)
        ' Between runs the windows are closed and X is set to 5000, a value this test treats as
        ' off-screen, so the second window must be centred instead.
        CloseWindows()
        Save("XPosition", "5000")
        Ui.Run(Sub()
                   Dim main As EvreRen.iRadioMain = ShowMain()
                   Assert.Equal(EvreRen.ModuleBase.GetCenterBounds(main), main.Location)
               End Sub)
    End Sub

    <Fact>
    Public Sub StartAsIconGoesToTheTray()
        Save("StartAsIcon", "True")
        Ui.Run(Sub()
                   Dim main As EvreRen.iRadioMain = ShowMain()
                   ' Starting as an icon leaves the window at zero opacity with only the tray icon
                   ' shown, carrying the tray menu.
                   Assert.Equal(0, main.Opacity)
                   Assert.False(main.ShowInTaskbar)
                   Assert.True(main.NotifyIcon.Visible)
                   Assert.Same(main.NotifyIconContextMenu, main.NotifyIcon.ContextMenuStrip)
               End Sub)
    End Sub

    <Fact>
    Public Sub AutoPlayPlaysTheLastPreset()
        ' Preset 3 is saved with its name and URI and as the last button, so the window must start
        ' playing its URL and show its name without any click.
        Dim url As String = Stream("preset")
        Save("Station3Name", "本地台")
        Save("Station3Uri", url)
        Save("LastButtonSelected", "rbtStation3")
        Ui.Run(Sub()
                   Dim main As EvreRen.iRadioMain = ShowMain()
                   WaitForPlaying(main)
                   Assert.Equal(url, main.Player.URL)
                   Assert.Equal("本地台", main.lblStation.Text)
               End Sub)
    End Sub

End Class
