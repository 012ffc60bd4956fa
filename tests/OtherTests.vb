Imports Microsoft.VisualBasic.ApplicationServices
Imports Microsoft.VisualBasic.Devices

''' <summary>About, favourites and history, sorting, web pages, exit, network.</summary>
Public Class OtherTests
    Inherits WindowTest

    ''' <summary>What the stand-ins for Internet Explorer and System Information were asked.</summary>
    Private ReadOnly StandInLog As String = Path.Combine(DataFolder, "standins.log")

    Public Sub New()
        ' The variable is set on the test process, so any process the program starts from it
        ' inherits the variable and can find this log path.
        Environment.SetEnvironmentVariable("STANDIN_LOG", StandInLog)
    End Sub

    Private Function StandInLines(ByVal count As Integer) As String()
        ' Waiting is needed because the lines arrive after the click has returned; the method
        ' returns every line, which can be more than count.
        Ui.WaitFor(Function() IO.File.Exists(StandInLog) AndAlso IO.File.ReadAllLines(StandInLog).Length >= count)
        Return IO.File.ReadAllLines(StandInLog)
    End Function

    <Fact>
    Public Sub AboutShowsSystemInformationOnRequest()
        Ui.Run(Sub()
                   Dim main As EvreRen.iRadioMain = ShowMain()
                   Ui.Expect(Sub(form)
                                 Dim about As EvreRen.AboutBox = DirectCast(form, EvreRen.AboutBox)
                                 ' The about box's shape container is expected to hold exactly one
                                 ' shape.
                                 Assert.Equal(1, about.ShapeContainer1.Shapes.Count)
                                 ' The handler sets no DialogResult, so one of these clicks has to
                                 ' close the box, and Single below fails unless exactly one
                                 ' msinfo32.exe line was logged.
                                 about.Button1.PerformClick()
                                 about.Button2.PerformClick()
                             End Sub)
                   main.mnuNiAbout.PerformClick()
                   Assert.StartsWith("msinfo32.exe: ", StandInLines(1).Single())
               End Sub)
    End Sub

    <Fact>
    Public Sub FavouritesAndHistoryTabsListTheirFiles()
        ' Each row is one pipe-separated string, and Rows reads a list back in the same form, so
        ' the rows are compared verbatim.
        WriteList("Collect.xml", "收藏", "收藏台|北京|MP3|http://fav.example|file:///tmp/fav.mp3")
        WriteList("History.xml", "历史", "历史台|上海|WMA|http://old.example|file:///tmp/old.mp3")
        Ui.Run(Sub()
                   Dim main As EvreRen.iRadioMain = ShowMain()
                   ClickTab(main.TabCollect)
                   Assert.Equal({"收藏台|北京|MP3|http://fav.example|file:///tmp/fav.mp3"}, Rows(main.lvwCollect))
                   ClickTab(main.TabHistory)
                   Assert.Equal({"历史台|上海|WMA|http://old.example|file:///tmp/old.mp3"}, Rows(main.lvwHistory))
               End Sub)
    End Sub

    <Fact>
    Public Sub ClickingAColumnSortsEveryListAndAgainReverses()
        ' Each station folder gets two list files, so every list view has more than one row to
        ' sort, as the check on first.Length requires.
        For Each folder As String In {"ChinaRadio", "WorldRadio", "ChinaTV", "WorldTV"}
            WriteList(folder & "\甲.xml", "甲")
            WriteList(folder & "\乙.xml", "乙")
        Next
        ' The rows are written in B, A order, so an unsorted list differs from its ascending
        ' order.
        WriteList("Collect.xml", "收藏", "B台|北京|MP3||file:///b", "A台|上海|MP3||file:///a")
        WriteList("History.xml", "历史", "B台|北京|MP3||file:///b", "A台|上海|MP3||file:///a")
        Ui.Run(Sub()
                   Dim main As EvreRen.iRadioMain = ShowMain()
                   Dim lists As New Dictionary(Of ListView, TabPage) From {
                       {main.lvwChannelList, main.tabStationList}, {main.lvwChinaRadio, main.tabChinaRadio},
                       {main.lvwWorldRadio, main.tabWorldRadio}, {main.lvwChinaTV, main.tabChinaTV},
                       {main.lvwWorldTV, main.tabWorldTV}, {main.lvwCollect, main.TabCollect}, {main.lvwHistory, main.TabHistory}}
                   For Each pair As KeyValuePair(Of ListView, TabPage) In lists
                       ClickTab(pair.Value)
                       Dim names As Func(Of String()) = Function() pair.Key.Items.Cast(Of ListViewItem)().Select(Function(item) item.Text).ToArray()
                       ' Column 0 is clicked twice: the second click must give exactly the reverse
                       ' of the first order.
                       Ui.Raise(pair.Key, "OnColumnClick", New ColumnClickEventArgs(0))
                       Dim first As String() = names()
                       Ui.Raise(pair.Key, "OnColumnClick", New ColumnClickEventArgs(0))
                       Dim second As String() = names()
                       Assert.True(first.Length > 1)
                       Assert.Equal(first.Reverse(), second)
                       ' Whichever of the two orders runs from low to high (judged by comparing
                       ' its first and last names) must equal a current-culture sort of the names;
                       ' for {"A台","B台"} that order is first.
                       Dim ascending As String() = If(String.Compare(first(0), first.Last()) < 0, first, second)
                       Assert.Equal(ascending.OrderBy(Function(name) name, StringComparer.CurrentCulture), ascending)
                   Next
               End Sub)
    End Sub

    <Fact>
    Public Sub WebPagesOpenInTheBrowser()
        Ui.Run(Sub()
                   Dim main As EvreRen.iRadioMain = ShowMain()
                   main.btnAdd.PerformClick()
                   ' The test waits for each line before the next click, so the log lists the
                   ' pages in click order.
                   StandInLines(1)
                   main.btnChannel.PerformClick()
                   StandInLines(2)
                   main.mnuFeedback.PerformClick()
                   Assert.Equal({"IEXPLORE.EXE: http://www.radio-portal.example/app/app_client/addchannel.php",
                                 "IEXPLORE.EXE: http://www.radio-portal.example/app/app_client/allchannel.php",
                                 "IEXPLORE.EXE: http://www.radio-portal.example/home/space.php?uid=3&do=thread&id=242"}, StandInLines(3))
               End Sub)
    End Sub

    <Fact>
    Public Sub ExitSavesThePlaceAndVolumeAndQuits()
        ' Both exit menu items are tried, each in its own window session.
        Dim quits As Action(Of EvreRen.iRadioMain)() = {Sub(main) main.mnuExit.PerformClick(), Sub(main) main.mnuNiExit.PerformClick()}
        For Each quit As Action(Of EvreRen.iRadioMain) In quits
            Ui.Run(Sub()
                       Dim main As EvreRen.iRadioMain = ShowMain()
                       main.Location = New Point(120, 130)
                       Dim volume As EvreRen.VolumeForm = EvreRen.My.MyProject.Forms.VolumeForm
                       ' Setting Value raises no Scroll event, which TrackBar raises only for user
                       ' moves, so OnScroll is invoked by hand to make the form take the new
                       ' volume.
                       volume.trkVolume.Value = 40
                       Ui.Raise(volume.trkVolume, "OnScroll", EventArgs.Empty)
                       quit(main)
                       Assert.True(main.Player.IsDisposed)
                       Assert.False(main.ShowInTaskbar)
                   End Sub)
            ' Reload reads the settings back from storage, so the check sees what exit actually
            ' saved rather than values held in memory.
            EvreRen.My.MySettings.Default.Reload()
            Assert.Equal({"120", "130", "40"}, {Saved("XPosition"), Saved("YPosition"), Saved("Volume")})
            CloseWindows()
            ' The volume is put back to 50 after each round, so the second exit path must save 40
            ' on its own for the check to pass.
            Save("Volume", "50")
        Next
    End Sub

    <Fact>
    Public Sub NetworkChangesAreAnnounced()
        Dim application As WindowsFormsApplicationBase = EvreRen.My.MyProject.Application
        ' The private backing field of the application's NetworkAvailabilityChanged event is read
        ' by reflection, so the test can call its handlers directly without any real network
        ' change.
        Dim raise As NetworkAvailableEventHandler = DirectCast(GetType(WindowsFormsApplicationBase).GetField(
            "NetworkAvailabilityChangedEvent", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(application), NetworkAvailableEventHandler)
        Ui.Run(Sub()
                   ' Both message boxes are answered with OK, and Ui.Messages must hold their
                   ' texts in the order the two events were raised.
                   Ui.Expect(Ui.Reply(DialogResult.OK), Ui.Reply(DialogResult.OK))
                   raise(application, New NetworkAvailableEventArgs(False))
                   raise(application, New NetworkAvailableEventArgs(True))
                   Assert.Equal({"你的互联网连接中断." & vbCrLf & "请检查你的有线连线、ADSL、路由或无线连接.", "你的互联网连接恢复."}, Ui.Messages)
               End Sub)
    End Sub

End Class
