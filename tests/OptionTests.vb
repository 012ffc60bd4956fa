Imports Microsoft.Win32

''' <summary>Skins, opacity, options, centring and reset, auto-run boxes.</summary>
Public Class OptionTests
    Inherits WindowTest

    ''' <summary>
    ''' This is the per-user Run key; the auto-start test looks for an entry in it named after the
    ''' application title.
    ''' </summary>
    Private Const RunKey As String = "Software\Microsoft\Windows\CurrentVersion\Run"

    ''' <summary>Closes the dialog that opens, keeping the colour of its background.</summary>
    Private Shared Function Close(ByVal colours As List(Of Color)) As Action(Of Form)
        ' The returned handler samples the dialog's background colour into the shared list and
        ' then sets DialogResult, which closes the modal dialog so the menu click that opened it
        ' returns.
        Return Sub(form)
                   colours.Add(Pixel(form.BackgroundImage))
                   form.DialogResult = DialogResult.Cancel
               End Sub
    End Function

    <Fact>
    Public Sub ASkinColoursTheMainWindowAndEveryDialogAndIsSaved()
        Ui.Run(Sub()
                   Dim main As EvreRen.iRadioMain = ShowMain()
                   main.mnuGreen.PerformClick()
                   ' Each check compares the Pixel sample of a named green resource with the
                   ' sample of the image now shown, so every surface must have switched to its own
                   ' green image.
                   Assert.Equal(Pixel("GreenBackground"), Pixel(main.BackgroundImage))
                   Assert.Equal(Pixel("GreenMenu"), Pixel(main.MenuStrip.BackgroundImage))
                   Assert.Equal(Pixel("GreenStatusStrip"), Pixel(main.StatusStrip.BackgroundImage))
                   Assert.Equal(Pixel("GreenButtonContrl"), Pixel(main.Panel1.BackgroundImage))
                   Assert.Equal(Pixel("GreenButtonRun"), Pixel(main.btnRun.Image))
                   ' A menu image acts as the tick: the chosen skin gets one and the others have
                   ' none.
                   Assert.NotNull(main.mnuGreen.Image)
                   Assert.Null(main.mnuRed.Image)
                   Assert.Equal("Green", Saved("Color"))

                   Dim colours As New List(Of Color)
                   Dim volumePanel As Color
                   ' The six handlers are consumed in order, one per dialog opened by the six
                   ' clicks below. The five Close handlers record and cancel their dialogs, and
                   ' the last one must meet the volume form, which is closed by its own button.
                   Ui.Expect(Close(colours), Close(colours), Close(colours), Close(colours), Close(colours),
                             Sub(form)
                                 Dim volume As EvreRen.VolumeForm = DirectCast(form, EvreRen.VolumeForm)
                                 volumePanel = Pixel(volume.pnlVolume.BackgroundImage)
                                 volume.btnClose.PerformClick()
                             End Sub)
                   main.mnuNewStationList.PerformClick()
                   main.mnuNewStation.PerformClick()
                   main.mnuOpenUrl.PerformClick()
                   main.mnuAbout.PerformClick()
                   main.mnuStatistics.PerformClick()
                   main.mnuNiVolume.PerformClick()
                   ' Assert.All passes on an empty list, so the count check on the next line is
                   ' what proves that all five dialogs were actually met.
                   Assert.All(colours, Sub(colour) Assert.Equal(Pixel("GreenGradient"), colour))
                   Assert.Equal(5, colours.Count)
                   Assert.Equal(Pixel("GreenGradient"), volumePanel)
               End Sub)
    End Sub

    <Fact>
    Public Sub OpacityAppliesToTheWindowAndDialogsAndIsSaved()
        Ui.Run(Sub()
                   Dim main As EvreRen.iRadioMain = ShowMain()
                   main.mnuOpacity50.PerformClick()
                   ' Opacity is compared to two decimal places, and the saved value is checked as
                   ' the text "0.5".
                   Assert.Equal(0.5, main.Opacity, 2)
                   Assert.NotNull(main.mnuOpacity50.Image)
                   Assert.Null(main.mnuOpacity100.Image)
                   Assert.Equal("0.5", Saved("Opacity"))
                   Dim dialogOpacity As Double
                   ' The statistics dialog opened below is expected to take on the main window's
                   ' 50% opacity.
                   Ui.Expect(Sub(form)
                                 dialogOpacity = form.Opacity
                                 form.DialogResult = DialogResult.OK
                             End Sub)
                   main.mnuStatistics.PerformClick()
                   Assert.Equal(0.5, dialogOpacity, 2)
               End Sub)
    End Sub

    <Fact>
    Public Sub EachOptionIsTickedAndSaved()
        Ui.Run(Sub()
                   Dim main As EvreRen.iRadioMain = ShowMain()
                   Dim options As New Dictionary(Of ToolStripMenuItem, String) From {
                       {main.mnuAutoPlay, "AutoPlay"}, {main.mnuDisplayTooltips, "ToolTips"},
                       {main.mnuKeepOnTop, "KeepOnTop"}, {main.mnuStartAsIcon, "StartAsIcon"},
                       {main.mnuDisplaySplashScreen, "DisplaySplashScreen"}, {main.mnuRotateStationInfo, "RotateStationInfo"}}
                   For Each toggle As KeyValuePair(Of ToolStripMenuItem, String) In options
                       ' Whatever each option's saved starting value is, its tick image must match
                       ' it before the click, and both the setting and the tick must flip after
                       ' it.
                       Dim was As Boolean = CBool(Saved(toggle.Value))
                       Assert.Equal(was, toggle.Key.Image IsNot Nothing)
                       toggle.Key.PerformClick()
                       Assert.Equal(CStr(Not was), Saved(toggle.Value))
                       Assert.Equal(Not was, toggle.Key.Image IsNot Nothing)
                   Next
                   ' Each option has been flipped exactly once by now, so these three checks
                   ' depend on the saved values the run started with.
                   Assert.True(main.TopMost)
                   Assert.True(main.tmrRotatePictureText.Enabled)
                   ' The protected OnMouseEnter is invoked by name, because no public call raises
                   ' MouseEnter.
                   Ui.Raise(main.rbtStation1, "OnMouseEnter", EventArgs.Empty)
                   Assert.Equal("", main.ToolTip1.ToolTipTitle)
               End Sub)
    End Sub

    <Fact>
    Public Sub VisualizationsAndCoverArtExcludeEachOther()
        Ui.Run(Sub()
                   Dim main As EvreRen.iRadioMain = ShowMain()
                   ' Turning cover art on saves visualizations as off and removes their tick, and
                   ' the reverse click undoes both.
                   main.mnuDisplayCoverArt.PerformClick()
                   Assert.Equal({"True", "False"}, {Saved("DisplayCoverArt"), Saved("DisplayVisualizations")})
                   Assert.Null(main.mnuDisplayVisualizations.Image)
                   main.mnuDisplayVisualizations.PerformClick()
                   Assert.Equal({"False", "True"}, {Saved("DisplayCoverArt"), Saved("DisplayVisualizations")})
                   Assert.Null(main.mnuDisplayCoverArt.Image)
               End Sub)
    End Sub

    <Fact>
    Public Sub StartWithWindowsWritesAndRemovesTheRunEntry()
        ' CreateSubKey makes sure the Run key exists, since OpenSubKey below would otherwise
        ' return Nothing; Close then releases the handle it returns.
        Registry.CurrentUser.CreateSubKey(RunKey).Close()
        Dim title As String = EvreRen.My.MyProject.Application.Info.Title
        Ui.Run(Sub()
                   Dim main As EvreRen.iRadioMain = ShowMain()
                   main.mnuStartWithWindows.PerformClick()
                   Using key As RegistryKey = Registry.CurrentUser.OpenSubKey(RunKey)
                       ' Only the ".exe" ending of the stored command is checked, not the full
                       ' path.
                       Assert.EndsWith(".exe", CStr(key.GetValue(title)))
                   End Using
                   Assert.Equal("True", Saved("StartWithWindows"))
                   main.mnuStartWithWindows.PerformClick()
                   Using key As RegistryKey = Registry.CurrentUser.OpenSubKey(RunKey)
                       Assert.Null(key.GetValue(title))
                   End Using
                   Assert.Equal("False", Saved("StartWithWindows"))
               End Sub)
    End Sub

    <Fact>
    Public Sub CentringMovesTheWindowAndResetAsksFirst()
        ' The colour is saved before the window opens, so the reset checks can tell whether the
        ' settings changed.
        Save("Color", "Blue")
        Ui.Run(Sub()
                   Dim main As EvreRen.iRadioMain = ShowMain()
                   main.Location = New Point(10, 20)
                   main.mnuCenterForm.PerformClick()
                   ' The expected location is computed by the program's own GetCenterBounds rather
                   ' than given as fixed numbers, so the test holds for any screen size.
                   Dim centre As Point = EvreRen.ModuleBase.GetCenterBounds(main)
                   Assert.Equal(centre, main.Location)
                   Assert.Equal({CStr(centre.X), CStr(centre.Y)}, {Saved("XPosition"), Saved("YPosition")})

                   ' Answering No to the confirmation must leave every setting as it was, shown
                   ' here by the colour staying Blue.
                   Ui.Expect(Ui.Reply(DialogResult.No))
                   main.mnuResetSettings.PerformClick()
                   Assert.Equal("Blue", Saved("Color"))
                   ' Answering Yes restores the defaults: colour Gray, an empty first station name
                   ' and the ChinaRadio folder.
                   Ui.Expect(Ui.Reply(DialogResult.Yes))
                   main.mnuResetSettings.PerformClick()
                   Assert.Equal("Gray", Saved("Color"))
                   Assert.Equal("", Saved("Station1Name"))
                   Assert.Equal("ChinaRadio", Saved("SelectedFolder"))
               End Sub)
    End Sub

    <Fact>
    Public Sub AutoRunBoxesListTheTimeAndTheActionsExcludeEachOther()
        Ui.Run(Sub()
                   Dim main As EvreRen.iRadioMain = ShowMain()
                   ' Only the size of each box and one end value are checked: 24 hours with 23
                   ' first, and 60 minutes with 0 last.
                   Assert.Equal(24, main.CBoxH.Items.Count)
                   Assert.Equal(23, CInt(main.CBoxH.Items(0)))
                   Assert.Equal(60, main.CBoxM.Items.Count)
                   Assert.Equal(0, CInt(main.CBoxM.Items(59)))
                   ' The check boxes behave like radio buttons: checking any one of them leaves it
                   ' as the only one checked.
                   Dim boxes As CheckBox() = {main.rbLogout, main.rbReboot, main.rbShutdown, main.rbOpen, main.rbClose}
                   For Each box As CheckBox In boxes
                       box.Checked = True
                       Assert.Equal({box}, boxes.Where(Function(other) other.Checked))
                   Next
                   ' Unchecking the last checked box leaves none checked, so the exclusion never
                   ' forces a box on.
                   main.rbClose.Checked = False
                   Assert.Empty(boxes.Where(Function(other) other.Checked))
               End Sub)
    End Sub

End Class
