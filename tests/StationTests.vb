''' <summary>The stations of the selected list (网络电台 in ChinaRadio, as shipped).</summary>
Public Class StationTests
    Inherits WindowTest

    ''' <summary>
    ''' Points at the copy in this test's DataFolder, so edits made through the UI land there and
    ''' the shipped file stays untouched; each test reads it back with Stations to check what was
    ''' saved.
    ''' </summary>
    Private ReadOnly ListFile As String = Path.Combine(DataFolder, "ChinaRadio\网络电台.xml")

    ''' <summary>
    ''' Builds an answer for Ui.Expect that fills the station dialog's five fields and clicks Save,
    ''' as if the user typed them. If the window that opens is not a StationEditDialog, the cast
    ''' throws and Ui records that as the test's failure.
    ''' </summary>
    Private Shared Function Dialog(ByVal name As String, ByVal location As String, ByVal format As String,
                                   ByVal website As String, ByVal url As String) As Action(Of Form)
        Return Sub(form)
                   Dim edit As EvreRen.StationEditDialog = DirectCast(form, EvreRen.StationEditDialog)
                   edit.txtName.Text = name
                   edit.txtLocation.Text = location
                   edit.cboFormat.Text = format
                   edit.txtWebsite.Text = website
                   edit.txtUrl.Text = url
                   edit.btnSave.PerformClick()
               End Sub
    End Function

    <Fact>
    Public Sub NewStationTakesDefaultsForBlankFields()
        Dim url As String = Stream("local")
        Ui.Run(Sub()
                   Dim main As EvreRen.iRadioMain = ShowMain()
                   Ui.Expect(Dialog(" 本地台 ", "", "", "local.example", url))
                   main.mnuNewStation.PerformClick()
                   Dim added As String = "本地台|网络电台|未知|http://local.example|" & url
                   ' The list ships with six stations, and the new one is appended at the end of
                   ' both the file and the list view.
                   Assert.Equal(7, Stations(ListFile).Length)
                   Assert.Equal(added, Stations(ListFile).Last())
                   Assert.Equal(added, Rows(main.lvwChannelList).Last())
               End Sub)
    End Sub

    <Fact>
    Public Sub NewStationNeedsANameAndAUrl()
        Ui.Run(Sub()
                   Dim main As EvreRen.iRadioMain = ShowMain()
                   ' Each rejected save raises a message box, so each dialog answer is followed by
                   ' a Reply. The first attempt has an empty name; the second has a URL of a
                   ' single space, which must also count as empty.
                   Ui.Expect(Dialog("", "苏州", "MP3", "", "file:///tmp/a.mp3"), Ui.Reply(DialogResult.OK),
                             Dialog("本地台", "苏州", "MP3", "", " "), Ui.Reply(DialogResult.OK))
                   main.mnuNewStation.PerformClick()
                   main.mnuNewStation.PerformClick()
                   Assert.Equal({"""频道名称"" 字段是必须的,不能为空. 没有增加任何新频道.",
                                 """链接URL"" 字段是必须的,不能为空. 没有增加任何新频道."}, Ui.Messages)
                   ' Neither attempt may write to the file, so the count stays at the shipped six.
                   Assert.Equal(6, Stations(ListFile).Length)
               End Sub)
    End Sub

    <Fact>
    Public Sub EditingAStationChangesItsFields()
        Dim url As String = Stream("local")
        Ui.Run(Sub()
                   Dim main As EvreRen.iRadioMain = ShowMain()
                   ' In the shipped list, row 1 is 江苏音乐台. The answer checks that the dialog opens
                   ' filled with the selected station before overwriting its fields.
                   SelectRow(main.lvwChannelList, 1)
                   Ui.Expect(Sub(form)
                                 Assert.Equal("江苏音乐台", DirectCast(form, EvreRen.StationEditDialog).txtName.Text)
                                 Dialog("江苏音乐", "南京", "MP3", "http://js.example", url)(form)
                             End Sub)
                   main.mnuStationEditStation.PerformClick()
                   Dim edited As String = "江苏音乐|南京|MP3|http://js.example|" & url
                   ' The edit replaces the station at the same index, so the file keeps six
                   ' stations.
                   Assert.Equal(edited, Stations(ListFile)(1))
                   Assert.Equal(edited, Rows(main.lvwChannelList)(1))
                   Assert.Equal(6, Stations(ListFile).Length)
               End Sub)
    End Sub

    <Fact>
    Public Sub EditingAStationNeedsANameAndAUrl()
        Ui.Run(Sub()
                   Dim main As EvreRen.iRadioMain = ShowMain()
                   ' A snapshot of the whole file, to show that the rejected edits change nothing
                   ' at all, not just the count.
                   Dim before As String() = Stations(ListFile)
                   SelectRow(main.lvwChannelList, 1)
                   ' Here the name is a single space, which must be treated as blank, as the URL
                   ' is on the new-station path.
                   Ui.Expect(Dialog(" ", "南京", "MP3", "", "file:///tmp/a.mp3"), Ui.Reply(DialogResult.OK),
                             Dialog("江苏音乐", "南京", "MP3", "", ""), Ui.Reply(DialogResult.OK))
                   main.mnuStationEditStation.PerformClick()
                   main.mnuStationEditStation.PerformClick()
                   Assert.Equal({"""频道名称"" 字段是必须的,不能为空. 系统没有做任何改动.",
                                 """链接URL"" 字段是必须的,不能为空. 系统没有做任何改动."}, Ui.Messages)
                   Assert.Equal(before, Stations(ListFile))
               End Sub)
    End Sub

    <Fact>
    Public Sub DeletingAStationAsksFirst()
        Ui.Run(Sub()
                   Dim main As EvreRen.iRadioMain = ShowMain()
                   SelectRow(main.lvwChannelList, 2)
                   ' Answering No must leave the list unchanged. The same row stays selected, so
                   ' the second click asks about the same station again.
                   Ui.Expect(Ui.Reply(DialogResult.No))
                   main.mnuStationDeleteStation.PerformClick()
                   Assert.Equal(6, Stations(ListFile).Length)
                   Ui.Expect(Ui.Reply(DialogResult.Yes))
                   main.mnuStationDeleteStation.PerformClick()
                   ' Both confirmations are recorded, which shows the question is asked even when
                   ' the answer is No.
                   Assert.Equal({"频道 ""青檬音乐台"" 将被彻底删除,是否确认?", "频道 ""青檬音乐台"" 将被彻底删除,是否确认?"}, Ui.Messages)
                   Assert.Equal(5, Stations(ListFile).Length)
                   ' Checks by name prefix that the selected station is the one removed, not just
                   ' any station; the list view must shrink to five as well.
                   Assert.DoesNotContain(Stations(ListFile), Function(station) station.StartsWith("青檬音乐台|"))
                   Assert.Equal(5, main.lvwChannelList.Items.Count)
               End Sub)
    End Sub

End Class
