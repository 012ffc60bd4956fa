''' <summary>The category tabs and their station lists.</summary>
Public Class StationListTests
    Inherits WindowTest

    ''' <summary>
    ''' Builds a dialog handler that fills the list name and comment and presses Save. Tests pass it
    ''' to Ui.Expect for both the new and the edit operations.
    ''' </summary>
    Private Shared Function Dialog(ByVal name As String, ByVal comment As String) As Action(Of Form)
        Return Sub(form)
                   Dim edit As EvreRen.StationListEditDialog = DirectCast(form, EvreRen.StationListEditDialog)
                   edit.txtStationList.Text = name
                   edit.txtComment.Text = comment
                   edit.btnSave.PerformClick()
               End Sub
    End Function

    ''' <summary>
    ''' Returns the first XML comment of a list file. Later assertions show that this comment holds
    ''' the list's title after a "(StationList)" prefix.
    ''' </summary>
    Private Function Comment(ByVal file As String) As String
        Return XDocument.Load(Path.Combine(DataFolder, file)).Nodes().OfType(Of XComment)().First().Value
    End Function

    <Fact>
    Public Sub CategoryTabsListTheirStationListsWithComments()
        ' Adds a second China TV list whose file name and comment differ, so the rows show that
        ' name and comment are listed separately.
        WriteList("ChinaTV\央视.xml", "中央电视台")
        Ui.Run(Sub()
                   Dim main As EvreRen.iRadioMain = ShowMain()
                   ClickTab(main.tabChinaRadio)
                   Assert.Equal({"网络电台|网络电台"}, Rows(main.lvwChinaRadio))
                   ClickTab(main.tabWorldRadio)
                   Assert.Equal({"国际电台|国际电台"}, Rows(main.lvwWorldRadio))
                   ClickTab(main.tabChinaTV)
                   ' Rows are sorted before comparing, so the assertion does not depend on the
                   ' order in which the lists come in.
                   Assert.Equal({"中国电视|中国电视", "央视|中央电视台"}, Rows(main.lvwChinaTV).OrderBy(Function(row) row).ToArray())
                   ClickTab(main.tabWorldTV)
                   Assert.Equal({"国际电视|国际电视"}, Rows(main.lvwWorldTV))
               End Sub)
    End Sub

    <Fact>
    Public Sub ListFilesWithoutTheMarkerAreNotListed()
        ' The file is well-formed XML, but its comment lacks the "(StationList)" prefix, so it
        ' must not appear in the tab.
        IO.File.WriteAllText(Path.Combine(DataFolder, "WorldTV\other.xml"), "<?xml version=""1.0""?><!--no marker--><stationList />")
        Ui.Run(Sub()
                   Dim main As EvreRen.iRadioMain = ShowMain()
                   ClickTab(main.tabWorldTV)
                   Assert.Equal({"国际电视|国际电视"}, Rows(main.lvwWorldTV))
               End Sub)
    End Sub

    <Fact>
    Public Sub SelectingAListShowsItsStationsAndComment()
        ' A second China radio list with one row. Its position is later found by value rather than
        ' by index.
        WriteList("ChinaRadio\本地.xml", "本地电台", "本地台|苏州|MP3|http://local.example|file:///tmp/a.mp3")
        Ui.Run(Sub()
                   Dim main As EvreRen.iRadioMain = ShowMain()
                   ClickTab(main.tabChinaRadio)
                   SelectRow(main.lvwChinaRadio, Array.IndexOf(Rows(main.lvwChinaRadio), "本地|本地电台"))
                   ' Opening a list switches to the station tab, titles it with the list's
                   ' comment, fills the channel list and saves the file name without its extension
                   ' as StationList.
                   main.mnuSelectStationList.PerformClick()
                   Assert.Same(main.tabStationList, DirectCast(main.tabStationList.Parent, TabControl).SelectedTab)
                   Assert.Equal("本地电台", main.tabStationList.Text)
                   Assert.Equal({"本地台|苏州|MP3|http://local.example|file:///tmp/a.mp3"}, Rows(main.lvwChannelList))
                   Assert.Equal("本地", Saved("StationList"))

                   ClickTab(main.tabChinaRadio)
                   SelectRow(main.lvwChinaRadio, Array.IndexOf(Rows(main.lvwChinaRadio), "网络电台|网络电台"))
                   ' Activating a row opens its list, the same as the menu item does.
                   Ui.Raise(main.lvwChinaRadio, "OnItemActivate", EventArgs.Empty)
                   Assert.Equal("网络电台", main.tabStationList.Text)
                   Assert.Equal(6, main.lvwChannelList.Items.Count)

                   ClickTab(main.tabWorldRadio)
                   SelectRow(main.lvwWorldRadio, 0)
                   ' The world radio list opened here holds no stations, so the channel list ends
                   ' up empty.
                   main.mnuSelectStationList.PerformClick()
                   Assert.Equal("国际电台", main.tabStationList.Text)
                   Assert.Empty(main.lvwChannelList.Items)
               End Sub)
    End Sub

    <Fact>
    Public Sub SelectingAListWhoseFileIsGoneSaysSo()
        Ui.Run(Sub()
                   Dim main As EvreRen.iRadioMain = ShowMain()
                   ClickTab(main.tabWorldRadio)
                   SelectRow(main.lvwWorldRadio, 0)
                   ' The file is deleted after the row is selected, so the tab still offers it.
                   ' The menu item must then report the missing file and leave the channel list
                   ' empty.
                   IO.File.Delete(Path.Combine(DataFolder, "WorldRadio\国际电台.xml"))
                   Ui.Expect(Ui.Reply(DialogResult.OK))
                   main.mnuSelectStationList.PerformClick()
                   Assert.Contains("国际电台.xml", Ui.Messages.Single())
                   Assert.Empty(main.lvwChannelList.Items)
               End Sub)
    End Sub

    <Fact>
    Public Sub NewListWithBlankCommentTakesTheName()
        Ui.Run(Sub()
                   Dim main As EvreRen.iRadioMain = ShowMain()
                   ClickTab(main.tabWorldRadio)
                   ' A name padded with spaces and a blank comment: the name is trimmed for the
                   ' file, and the comment defaults to the name.
                   Ui.Expect(Dialog(" 新列表 ", ""))
                   main.mnuNewStationList.PerformClick()
                   Assert.Equal("(StationList)新列表", Comment("WorldRadio\新列表.xml"))
                   Assert.Empty(Stations(Path.Combine(DataFolder, "WorldRadio\新列表.xml")))
                   Assert.Contains("新列表|新列表", Rows(main.lvwWorldRadio))
               End Sub)
    End Sub

    <Fact>
    Public Sub NewListRefusesABlankOrExistingName()
        Ui.Run(Sub()
                   Dim main As EvreRen.iRadioMain = ShowMain()
                   ClickTab(main.tabWorldRadio)
                   ' Each refused attempt produces one message, answered OK. Neither attempt
                   ' creates a file, and the existing list keeps its comment.
                   Ui.Expect(Dialog("  ", "注释"), Ui.Reply(DialogResult.OK))
                   main.mnuNewStationList.PerformClick()
                   Ui.Expect(Dialog("国际电台", "另一个"), Ui.Reply(DialogResult.OK))
                   main.mnuNewStationList.PerformClick()
                   Assert.Equal({"电台列表不能输入空白.", "电台列表 ""国际电台"" 已经存在."}, Ui.Messages)
                   Assert.Equal({"国际电台.xml"}, Directory.GetFiles(Path.Combine(DataFolder, "WorldRadio")).Select(AddressOf Path.GetFileName))
                   Assert.Equal("(StationList)国际电台", Comment("WorldRadio\国际电台.xml"))
               End Sub)
    End Sub

    <Fact>
    Public Sub EditingAListRenamesItAndChangesItsComment()
        ' Rewrites the world radio list with one station, so the rename can be checked to carry
        ' the rows over.
        WriteList("WorldRadio\国际电台.xml", "国际电台", "BBC|英国|MP3|http://bbc.example|file:///tmp/b.mp3")
        Ui.Run(Sub()
                   Dim main As EvreRen.iRadioMain = ShowMain()
                   ClickTab(main.tabWorldRadio)
                   SelectRow(main.lvwWorldRadio, 0)
                   ' The handler first checks that the dialog opens with the current name and
                   ' comment, then applies the new ones through Dialog.
                   Ui.Expect(Sub(form)
                                 Dim edit As EvreRen.StationListEditDialog = DirectCast(form, EvreRen.StationListEditDialog)
                                 Assert.Equal("国际电台", edit.txtStationList.Text)
                                 Assert.Equal("国际电台", edit.txtComment.Text)
                                 Dialog("世界电台", "全球电台")(form)
                             End Sub)
                   main.mnuEditStationList.PerformClick()
                   ' Renaming moves the file: the old name is gone, and the new file holds the new
                   ' comment and the same station.
                   Assert.False(IO.File.Exists(Path.Combine(DataFolder, "WorldRadio\国际电台.xml")))
                   Assert.Equal("(StationList)全球电台", Comment("WorldRadio\世界电台.xml"))
                   Assert.Equal({"BBC|英国|MP3|http://bbc.example|file:///tmp/b.mp3"}, Stations(Path.Combine(DataFolder, "WorldRadio\世界电台.xml")))
                   Assert.Equal({"世界电台|全球电台"}, Rows(main.lvwWorldRadio))

                   ' Spaces alone rename nothing; declining to replace another list keeps both.
                   Ui.Pump(100)
                   SelectRow(main.lvwWorldRadio, 0)
                   Ui.Expect(Dialog(" 世界电台 ", "全球电台"))
                   main.mnuEditStationList.PerformClick()
                   ' A second list is written so that renaming onto its name raises the replace
                   ' question, which is answered No.
                   WriteList("WorldRadio\其他.xml", "其他")
                   Ui.Pump(100)
                   SelectRow(main.lvwWorldRadio, 0)
                   Ui.Expect(Dialog("其他", "全球电台"), Ui.Reply(DialogResult.No))
                   main.mnuEditStationList.PerformClick()
                   ' Both files keep their contents, showing that the No answer left each list
                   ' untouched.
                   Assert.Equal({"BBC|英国|MP3|http://bbc.example|file:///tmp/b.mp3"}, Stations(Path.Combine(DataFolder, "WorldRadio\世界电台.xml")))
                   Assert.Empty(Stations(Path.Combine(DataFolder, "WorldRadio\其他.xml")))
               End Sub)
    End Sub

    <Fact>
    Public Sub EditingAListRefusesABlankComment()
        Ui.Run(Sub()
                   Dim main As EvreRen.iRadioMain = ShowMain()
                   ClickTab(main.tabWorldRadio)
                   SelectRow(main.lvwWorldRadio, 0)
                   ' A valid name with a blank comment is refused with one message, and the file
                   ' keeps its old name and comment.
                   Ui.Expect(Dialog("世界电台", ""), Ui.Reply(DialogResult.OK))
                   main.mnuEditStationList.PerformClick()
                   Assert.Equal({"注释不能为空."}, Ui.Messages)
                   Assert.Equal("(StationList)国际电台", Comment("WorldRadio\国际电台.xml"))
                   Assert.False(IO.File.Exists(Path.Combine(DataFolder, "WorldRadio\世界电台.xml")))
               End Sub)
    End Sub

    <Fact>
    Public Sub DeletingAListAsksFirst()
        Ui.Run(Sub()
                   Dim main As EvreRen.iRadioMain = ShowMain()
                   ClickTab(main.tabWorldRadio)
                   SelectRow(main.lvwWorldRadio, 0)
                   ' Answering No keeps the file. The second attempt, answered Yes, deletes it and
                   ' removes its row, and the first prompt names the list.
                   Ui.Expect(Ui.Reply(DialogResult.No))
                   main.mnuDeleteStationList.PerformClick()
                   Assert.True(IO.File.Exists(Path.Combine(DataFolder, "WorldRadio\国际电台.xml")))
                   Ui.Expect(Ui.Reply(DialogResult.Yes))
                   main.mnuDeleteStationList.PerformClick()
                   Assert.False(IO.File.Exists(Path.Combine(DataFolder, "WorldRadio\国际电台.xml")))
                   Assert.Empty(main.lvwWorldRadio.Items)
                   Assert.StartsWith("频道集 国际电台 在这个频道集中的所有频道都将被删除.", Ui.Messages(0))
               End Sub)
    End Sub

End Class
