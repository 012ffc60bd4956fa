' Manages station lists and the stations in them for the main form: picking, deleting and editing
' the XML list files in a tab's folder, loading one list into the channel view, adding and editing
' stations in the current list, assigning a station to a preset radio button, and shrinking label
' fonts until the text fits. Menu clicks and item activations lead to helpers that clear the
' shared gStation lists, call ReadXml on a file under gAppDataFolder and Settings.SelectedFolder,
' and then refill a ListView. Station edits build their file path from Settings.StationList, which
' SelectStationList sets. The edit and new-item dialogs are shown with TopMost turned off whenever
' KeepOnTop is set. Option Compare Text makes every = and <> string comparison here
' case-insensitive.
Option Compare Text

Imports System.IO

Partial Public Class iRadioMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Deletes the XML file of the list selected on the current tab, after the user confirms, and
    ''' then refills that tab's view.
    ''' </summary>
    Private Sub mnuDeleteStationList_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuDeleteStationList.Click
        ' lvwChinaRadio is the fallback when the selected tab's name matches none of the four
        ' cases, so lvw is never Nothing.
        Dim lvw As ListView = lvwChinaRadio
        Dim Answer As DialogResult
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

        ' With nothing selected the handler does nothing. Only the first selected item is used,
        ' even if several are selected.
        If lvw.SelectedItems.Count > 0 Then
            ' MessageBoxDefaultButton.Button2 makes No the default, so pressing Enter does not
            ' delete the list.
            Answer = MessageBox.Show("频道集 " & lvw.SelectedItems.Item(0).Text & _
                                     " 在这个频道集中的所有频道都将被删除." & _
                                     vbCrLf & vbCrLf & _
                                     "是否确认?", _
                                     My.Application.Info.Title, _
                                     MessageBoxButtons.YesNo, _
                                     MessageBoxIcon.Question, _
                                     MessageBoxDefaultButton.Button2)
            If Answer = DialogResult.Yes Then

                ' The path is the app data folder, then Settings.SelectedFolder, then the item
                ' text plus ".xml". For example, "News" in folder "ChinaRadio" becomes
                ' gAppDataFolder\ChinaRadio\News.xml.
                File.Delete(gAppDataFolder & "\" & Settings.SelectedFolder & "\" & _
                            lvw.SelectedItems(0).Text & ".xml")
                ' The view is rebuilt from the folder's files rather than by removing the item, so
                ' it matches what is left on disk.
                PopulateStationListsListView(lvw)
            Else
                Exit Sub
            End If
        End If
    End Sub

    ''' <summary>
    ''' Lets the user change the name and comment of the selected list. A comment change is written
    ''' to the existing file, and a name change writes a copy under the new name.
    ''' </summary>
    Private Sub mnuEditStationList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuEditStationList.Click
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

        ' The old values are kept so the dialog's results can be compared against them. Only
        ' changed fields cause a write.
        Dim oldStationListName As String
        Dim oldStationListComment As String
        If lvw.SelectedItems.Count > 0 Then

            StationListEditDialog.lblForm.Text = "编辑频道集"
            oldStationListName = lvw.SelectedItems.Item(0).Text
            ' SubItems(1) is the comment column that PopulateStationListsListView adds for each
            ' list.
            oldStationListComment = lvw.SelectedItems.Item(0).SubItems(1).Text

            StationListEditDialog.txtStationList.Text = oldStationListName
            StationListEditDialog.txtComment.Text = oldStationListComment

            ' TopMost is dropped while the modal dialog is open and set back after the list is
            ' refreshed, or when the edit is cancelled or refused.
            If Settings.KeepOnTop Then
                Me.TopMost = False
            End If

            ' A cancelled dialog leaves the file untouched. Only this exit and the refused-comment
            ' exit restore TopMost before returning.
            If StationListEditDialog.ShowDialog() = Windows.Forms.DialogResult.Cancel Then
                If Settings.KeepOnTop Then Me.TopMost = True
                Exit Sub
            End If

            ' The comment is saved to the old file name first. If a rename follows, ReadXml then
            ' reads the file that already holds the new comment.
            If StationListEditDialog.txtComment.Text <> oldStationListComment Then
                ' A blank comment is refused because PopulateStationListsListView hides any file
                ' whose comment reads back as empty.
                If StationListEditDialog.txtComment.Text.Trim = "" Then
                    MessageBox.Show("注释不能为空.", My.Application.Info.Title, _
                                    MessageBoxButtons.OK, MessageBoxIcon.Error)
                    If Settings.KeepOnTop Then Me.TopMost = True
                    Exit Sub
                End If
                ' The comment is trimmed before it is saved, so surrounding spaces never reach the
                ' file.
                SetStationListComment(gAppDataFolder & "\" & _
                                      Settings.SelectedFolder & "\" & _
                                      oldStationListName & ".xml", _
                                      StationListEditDialog.txtComment.Text.Trim)
            End If

            ' Under Option Compare Text this comparison ignores case, so changing only the case of
            ' a name is not treated as a rename. The same holds for the comment check above. The
            ' name is trimmed as the new file's name is, so added spaces alone rename nothing.
            If StationListEditDialog.txtStationList.Text.Trim <> oldStationListName Then
                'Edit / Rename Station List Name
                gStationName.Clear()
                ' All five shared station lists are emptied together before ReadXml loads the old
                ' file, so WriteXml receives only that list's stations.
                gStationLocation.Clear()
                gStationFormat.Clear()
                gStationWebsite.Clear()
                gStationUri.Clear()
                ' The rename copies the list and then deletes the old file: the old file is read,
                ' written under the new name, and deleted only after the write. If the write
                ' fails, or replacing another list is declined, the old list is still on disk.
                ReadXml(gAppDataFolder & "\" & Settings.SelectedFolder & "\" & oldStationListName & ".xml")
                ' The "(StationList)" prefix is joined to the trimmed comment and passed to
                ' WriteXml as its second argument. The old file is deleted only when WriteXml
                ' returns True.
                If WriteXml(gAppDataFolder & "\" & Settings.SelectedFolder & "\" & _
                         StationListEditDialog.txtStationList.Text.Trim & ".xml", _
                         "(StationList)" & StationListEditDialog.txtComment.Text.Trim) Then

                    'Delete Station List
                    File.Delete(gAppDataFolder & "\" & Settings.SelectedFolder & "\" & _
                                oldStationListName & ".xml")
                End If
            End If
            ' The view is refreshed even when no field changed, and KeepOnTop is restored
            ' afterwards.
            PopulateStationListsListView(lvw)
            If Settings.KeepOnTop Then
                Me.TopMost = True
            End If

        End If

    End Sub

    ''' <summary>
    ''' Menu and double-click/Enter activation both lead to the same loader.
    ''' </summary>
    Private Sub mnuSelectStationList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSelectStationList.Click
        SelectStationList()
    End Sub

    Private Sub StationLists_ItemActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvwChinaRadio.ItemActivate, lvwWorldRadio.ItemActivate, lvwChinaTV.ItemActivate, lvwWorldTV.ItemActivate
        SelectStationList()
    End Sub

    ''' <summary>
    ''' Fills lvw with one row per XML list file in the folder tied to that view. The folder name is
    ''' the control name without its first three characters, so "lvwWorldTV" reads from
    ''' gAppDataFolder\WorldTV.
    ''' </summary>
    Private Sub PopulateStationListsListView(ByVal lvw As ListView)
        Try

            Dim f As FileInfo
            Dim d As DirectoryInfo
            Dim Folder As String = lvw.Name.Remove(0, 3)
            Dim i As Integer

            ' Items are cleared before the folder check. A missing folder therefore leaves the
            ' view empty instead of showing stale rows.
            lvw.Items.Clear()
            lvw.Cursor = Cursors.WaitCursor

            Dim stationListComment As String

            d = New DirectoryInfo(gAppDataFolder & "\" & Folder)
            If d.Exists Then

                ' Each file's comment is read from the file itself. Files whose comment comes back
                ' empty are skipped, so they never appear as lists.
                For Each f In d.GetFiles("*.xml")
                    stationListComment = GetStationListComment(gAppDataFolder & "\" & Folder & "\" & f.Name)
                    If stationListComment <> "" Then
                        ' The row text is the file name with its extension removed. For example,
                        ' "News.xml" becomes "News", which is the name the other handlers add
                        ' ".xml" back to.
                        lvw.Items.Add(f.Name.Replace(f.Extension, ""))
                        ' i counts only the rows actually added, so Items(i) is the row just added
                        ' even when earlier files were skipped. Three files with the second
                        ' skipped give indexes 0 and 1.
                        lvw.Items(i).SubItems.Add(stationListComment)
                        i = i + 1
                    End If
                Next
            End If

        Catch ex As NullReferenceException
            ' TopMost is turned off before the error box so the message is not hidden behind the
            ' form. It is not turned back on here.
            If Me.TopMost Then
                Me.TopMost = False
            End If
            MessageBox.Show("一个错误发生在 ""PopulateStationListsListView"", 系统返回如下信息:" & vbCrLf & ex.Message, _
                            My.Application.Info.Title, _
                            MessageBoxButtons.OK, MessageBoxIcon.Error)
        Catch ex As ArgumentException
            If Me.TopMost Then
                Me.TopMost = False
            End If
            MessageBox.Show("一个错误发生在 ""PopulateStationListsListView"", 系统返回如下信息:" & vbCrLf & ex.Message, _
                            My.Application.Info.Title, _
                            MessageBoxButtons.OK, MessageBoxIcon.Error)
        Catch ex As DirectoryNotFoundException
            If Me.TopMost Then
                Me.TopMost = False
            End If
            MessageBox.Show("一个错误发生在 ""PopulateStationListsListView"", 系统返回如下信息:" & vbCrLf & ex.Message, _
                            My.Application.Info.Title, _
                            MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' Finally resets the cursor on every path, including the caught errors.
            lvw.Cursor = Cursors.Hand
        End Try
    End Sub

    ''' <summary>
    ''' Loads the list selected on the current tab into the station view and switches to the station
    ''' tab. It also remembers the list name in both the runtime Settings and the persisted
    ''' My.Settings.
    ''' </summary>
    Private Sub SelectStationList()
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
        Dim stationList As String
        Dim stationListFile As String
        Dim stationListComment As String
        If lvw.SelectedItems.Count > 0 Then
            ' The item text is the list's file name without ".xml". SubItems(1) holds the comment,
            ' which becomes the station tab's caption.
            stationList = lvw.SelectedItems.Item(0).Text
            stationListComment = lvw.SelectedItems.Item(0).SubItems(1).Text
            ' The file path uses Settings.SelectedFolder, not the folder derived from the view's
            ' name.
            stationListFile = gAppDataFolder & "\" & Settings.SelectedFolder & "\" & stationList & ".xml"
            ' All five shared lists are emptied together before ReadXml refills them from the
            ' chosen file.
            gStationName.Clear()
            gStationLocation.Clear()
            gStationFormat.Clear()
            gStationWebsite.Clear()
            gStationUri.Clear()
            tabStationList.Text = stationListComment
            ReadXml(stationListFile)
            ' PopulateStationListView draws from the freshly filled shared lists, so it must run
            ' after ReadXml.
            PopulateStationListView(Settings.SelectedFolder)
            TabControl.SelectedTab = tabStationList
            ' Settings.StationList is what the new-station and edit-station handlers use to build
            ' the current list's file path.
            Settings.StationList = stationList
            My.Settings.StationList = stationList
        End If
    End Sub

    ''' <summary>
    ''' Picks the largest font from 14, 12, 10, 9 and 8 points at which the label text fits a 172 by
    ''' 25 pixel box. Text that fits at none of them still gets 8 points.
    ''' </summary>
    Private Sub lblStation_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblStation.TextChanged
        Dim familyName As String = "宋体"
        Dim rect As Size = New Size(172, 25)
        Dim textSize As Size = GetPixelSize(familyName, 14, lblStation.Text)
        ' And is used, not AndAlso, but both sides are plain comparisons with no side effects.
        ' Text 180 pixels wide at 14 points fails this test, and the next size is then measured.
        If textSize.Width <= rect.Width And textSize.Height <= rect.Height Then
            lblStation.Font = New Font(familyName, 14)
            Exit Sub
        End If
        textSize = GetPixelSize(familyName, 12, lblStation.Text)
        If textSize.Width <= rect.Width And textSize.Height <= rect.Height Then
            lblStation.Font = New Font(familyName, 12)
            Exit Sub
        End If
        textSize = GetPixelSize(familyName, 10, lblStation.Text)
        If textSize.Width <= rect.Width And textSize.Height <= rect.Height Then
            lblStation.Font = New Font(familyName, 10)
            Exit Sub
        End If
        textSize = GetPixelSize(familyName, 9, lblStation.Text)
        If textSize.Width <= rect.Width And textSize.Height <= rect.Height Then
            lblStation.Font = New Font(familyName, 9)
            Exit Sub
        End If
        textSize = GetPixelSize(familyName, 8, lblStation.Text)
        If textSize.Width <= rect.Width And textSize.Height <= rect.Height Then
            lblStation.Font = New Font(familyName, 8)
            Exit Sub
        End If

        lblStation.Font = New Font(familyName, 8)
    End Sub

    ''' <summary>
    ''' Same fitting steps as lblStation, but in the same 172 by 25 box it starts at 13 points and
    ''' falls back through 12, 10, 9 and 8.
    ''' </summary>
    Private Sub lblLocation_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblLocation.TextChanged
        Dim familyName As String = "宋体"
        Dim rect As Size = New Size(172, 25)
        Dim textSize As Size = GetPixelSize(familyName, 13, lblLocation.Text)
        If textSize.Width <= rect.Width And textSize.Height <= rect.Height Then
            lblLocation.Font = New Font(familyName, 13)
            Exit Sub
        End If
        textSize = GetPixelSize(familyName, 12, lblLocation.Text)
        If textSize.Width <= rect.Width And textSize.Height <= rect.Height Then
            lblLocation.Font = New Font(familyName, 12)
            Exit Sub
        End If
        textSize = GetPixelSize(familyName, 10, lblLocation.Text)
        If textSize.Width <= rect.Width And textSize.Height <= rect.Height Then
            lblLocation.Font = New Font(familyName, 10)
            Exit Sub
        End If
        textSize = GetPixelSize(familyName, 9, lblLocation.Text)
        If textSize.Width <= rect.Width And textSize.Height <= rect.Height Then
            lblLocation.Font = New Font(familyName, 9)
            Exit Sub
        End If
        textSize = GetPixelSize(familyName, 8, lblLocation.Text)
        If textSize.Width <= rect.Width And textSize.Height <= rect.Height Then
            lblLocation.Font = New Font(familyName, 8)
            Exit Sub
        End If

        lblLocation.Font = New Font(familyName, 8)
    End Sub

    ''' <summary>
    ''' The slogan gets a wider, shorter box of 315 by 20 pixels and tries 12, 10, 9 and 8 points,
    ''' ending at 8 if none fit.
    ''' </summary>
    Private Sub lblSlogan_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblSlogan.TextChanged
        Dim familyName As String = "宋体"
        Dim rect As Size = New Size(315, 20)
        Dim textSize As Size = GetPixelSize(familyName, 12, lblSlogan.Text)
        If textSize.Width <= rect.Width And textSize.Height <= rect.Height Then
            lblSlogan.Font = New Font(familyName, 12)
            Exit Sub
        End If
        textSize = GetPixelSize(familyName, 10, lblSlogan.Text)
        If textSize.Width <= rect.Width And textSize.Height <= rect.Height Then
            lblSlogan.Font = New Font(familyName, 10)
            Exit Sub
        End If
        textSize = GetPixelSize(familyName, 9, lblSlogan.Text)
        If textSize.Width <= rect.Width And textSize.Height <= rect.Height Then
            lblSlogan.Font = New Font(familyName, 9)
            Exit Sub
        End If
        textSize = GetPixelSize(familyName, 8, lblSlogan.Text)
        If textSize.Width <= rect.Width And textSize.Height <= rect.Height Then
            lblSlogan.Font = New Font(familyName, 8)
            Exit Sub
        End If

        lblSlogan.Font = New Font(familyName, 8)
    End Sub

    ''' <summary>
    ''' Measures the text's rendered size at the given font and size. The temporary Font is disposed
    ''' right after measuring, and the Size result stays valid without it.
    ''' </summary>
    Private Shared Function GetPixelSize(ByVal fontName As String, ByVal fontSize As Single, ByVal content As String) As Size
        Dim newFont As Font = New Font(fontName, fontSize)
        ' TextRenderer.MeasureText returns the single-line size in pixels. An empty string returns
        ' zero width, and that always fits.
        Dim PixSize As Size = TextRenderer.MeasureText(content, newFont)
        newFont.Dispose()
        Return PixSize
    End Function

    ''' <summary>
    ''' Plays the selected station only if ValidateSelectedInfo accepts the selection, and then
    ''' records it in the history.
    ''' </summary>
    Private Sub mnuStationLvPlay_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuStationLvPlay.Click
        If ValidateSelectedInfo() Then

            ClearRadioButtons(Me)
            PlaySelectedStation()
            addHistoryList()
        End If
    End Sub

    Private Sub mnuStationDeleteStation_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuStationDeleteStation.Click
        DeleteSelectedStation(False)
    End Sub

    ''' <summary>
    ''' Edits the station selected in the channel list inside the current list's XML file, then
    ''' reloads that file and redraws the view.
    ''' </summary>
    Private Sub mnuStationEditStation_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuStationEditStation.Click
        Try

            Dim stationName As String
            Dim stationLocation As String
            Dim stationFormat As String
            Dim stationUrl As String
            Dim stationWebsite As String

            Dim newStationName As String
            Dim newStationLocation As String
            Dim newStationFormat As String
            Dim newStationUrl As String
            Dim newStationWebsite As String
            Dim fileName As String


            ' With no station selected, SelectedItems.Item(0) throws ArgumentOutOfRangeException.
            ' The empty Catch at the end then makes the command do nothing.
            stationName = lvwChannelList.SelectedItems.Item(0).Text
            stationLocation = lvwChannelList.SelectedItems.Item(0).SubItems.Item(1).Text
            stationFormat = lvwChannelList.SelectedItems.Item(0).SubItems.Item(2).Text
            stationWebsite = lvwChannelList.SelectedItems.Item(0).SubItems.Item(3).Text
            ' The five columns, in order from 0 to 4, are name, location, format, website and URL.
            stationUrl = lvwChannelList.SelectedItems.Item(0).SubItems.Item(4).Text

            StationEditDialog.lblForm.Text = "编辑频道"
            StationEditDialog.txtUrl.Text = stationUrl
            StationEditDialog.txtWebsite.Text = stationWebsite
            StationEditDialog.cboFormat.Text = stationFormat
            StationEditDialog.txtLocation.Text = stationLocation
            StationEditDialog.txtName.Text = stationName

            If Settings.KeepOnTop Then
                Me.TopMost = False
            End If

            If StationEditDialog.ShowDialog() = Windows.Forms.DialogResult.Cancel Then
                If Settings.KeepOnTop Then Me.TopMost = True
                Exit Sub
            End If

            ' Every field is trimmed. Name and URL must not be empty. Location, format and website
            ' are passed as typed, with none of the defaults the new-station handler applies.
            newStationName = StationEditDialog.txtName.Text.Trim
            newStationLocation = StationEditDialog.txtLocation.Text.Trim
            newStationFormat = StationEditDialog.cboFormat.Text.Trim
            newStationWebsite = StationEditDialog.txtWebsite.Text.Trim
            newStationUrl = StationEditDialog.txtUrl.Text.Trim

            If newStationName = "" Then
                MessageBox.Show("""频道名称"" 字段是必须的,不能为空. 系统没有做任何改动.", My.Application.Info.Title, _
                                MessageBoxButtons.OK, MessageBoxIcon.Error)
                If Settings.KeepOnTop Then Me.TopMost = True
                Exit Sub
            End If

            If newStationUrl = "" Then
                MessageBox.Show("""链接URL"" 字段是必须的,不能为空. 系统没有做任何改动.", My.Application.Info.Title, _
                                MessageBoxButtons.OK, MessageBoxIcon.Error)
                If Settings.KeepOnTop Then Me.TopMost = True
                Exit Sub
            End If

            ' EditStation is given the old name, so it can find the station it replaces.
            fileName = gAppDataFolder & "\" & Settings.SelectedFolder & "\" & Settings.StationList & ".xml"
            EditStation(fileName, _
                        stationName, newStationName, _
                        newStationLocation, newStationFormat, _
                        newStationWebsite, newStationUrl)


            ' The shared lists are cleared and reloaded from the file so the view shows the saved
            ' result.
            gStationName.Clear()
            gStationLocation.Clear()
            gStationFormat.Clear()
            gStationWebsite.Clear()
            gStationUri.Clear()

            ReadXml(fileName)
            PopulateStationListView(Settings.SelectedFolder)

            If Settings.KeepOnTop Then
                Me.TopMost = True
            End If

        Catch ex As ArgumentOutOfRangeException

        End Try

    End Sub

    ''' <summary>
    ''' Adds a station to the current list from an emptied edit dialog. Blank fields are filled with
    ''' defaults, and the name and URL are required.
    ''' </summary>
    Private Sub mnuNewStation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNewStation.Click

        StationEditDialog.lblForm.Text = "新的频道"
        StationEditDialog.txtUrl.Text = ""
        StationEditDialog.txtWebsite.Text = ""
        StationEditDialog.cboFormat.Text = ""
        StationEditDialog.txtLocation.Text = ""
        StationEditDialog.txtName.Text = ""

        Dim stationList As String
        Dim newStationName As String
        Dim newStationLocation As String
        Dim newStationFormat As String
        Dim newStationUrl As String
        Dim newStationWebsite As String

        If Settings.KeepOnTop Then
            Me.TopMost = False
        End If

        If StationEditDialog.ShowDialog() = Windows.Forms.DialogResult.Cancel Then
            If Settings.KeepOnTop Then Me.TopMost = True
            Exit Sub
        End If

        newStationName = StationEditDialog.txtName.Text.Trim
        newStationLocation = StationEditDialog.txtLocation.Text.Trim
        newStationFormat = StationEditDialog.cboFormat.Text.Trim
        newStationWebsite = StationEditDialog.txtWebsite.Text.Trim
        newStationUrl = StationEditDialog.txtUrl.Text.Trim

        If newStationName = "" Then
            MessageBox.Show("""频道名称"" 字段是必须的,不能为空. 没有增加任何新频道.", My.Application.Info.Title, _
                            MessageBoxButtons.OK, MessageBoxIcon.Error)
            If Settings.KeepOnTop Then Me.TopMost = True
            Exit Sub
        End If
        ' A blank location defaults to the current list's name.
        If newStationLocation = "" Then
            newStationLocation = Settings.StationList.Trim
        End If
        If newStationFormat = "" Then
            newStationFormat = "未知"
        End If
        If newStationWebsite <> "" Then
            If Not newStationWebsite.Contains("http://") AndAlso Not newStationWebsite.Contains("https://") Then
                newStationWebsite = "http://" & newStationWebsite
            End If
        End If

        ' The URL check comes after the defaults are applied, but it still exits before anything
        ' is written to the file.
        If newStationUrl = "" Then
            MessageBox.Show("""链接URL"" 字段是必须的,不能为空. 没有增加任何新频道.", My.Application.Info.Title, _
                            MessageBoxButtons.OK, MessageBoxIcon.Error)
            If Settings.KeepOnTop Then Me.TopMost = True
            Exit Sub
        End If

        ' The target file is the list most recently chosen through SelectStationList, stored in
        ' Settings.StationList.
        stationList = gAppDataFolder & "\" & Settings.SelectedFolder & "\" & Settings.StationList & ".xml"
        NewStation(stationList, newStationName, newStationLocation, _
                   newStationFormat, newStationWebsite, newStationUrl)


        ' The same clear-and-reload steps follow, so the new station appears in the view.
        gStationName.Clear()
        gStationLocation.Clear()
        gStationFormat.Clear()
        gStationWebsite.Clear()
        gStationUri.Clear()

        ReadXml(stationList)
        PopulateStationListView(Settings.SelectedFolder)

        If Settings.KeepOnTop Then
            Me.TopMost = True
        End If

    End Sub

    ''' <summary>
    ''' Walks the control tree of container depth-first to find the radio button named controlName.
    ''' It then saves the selected station into that preset's settings and marks the button as
    ''' chosen.
    ''' </summary>
    Private Sub StationListViewAddStation(ByVal container As Control, ByVal controlName As String)
        Dim rbtStation As RadioButton = Nothing
        ' The search does not stop at a match. It keeps walking every control and recurses into
        ' any control that has children.
        For Each ctl As Control In container.Controls
            If TypeOf ctl Is RadioButton Then
                rbtStation = CType(ctl, RadioButton)
                If rbtStation.Name = controlName Then
                    If ValidateSelectedInfo() Then
                        Try

                            ' Every preset button is cleared first, so only the one being assigned
                            ' ends up checked and bold.
                            ClearRadioButtons(Me)

                            ' Dropping the first three characters of the button name gives the
                            ' settings key prefix. For example, "rbtStation3" gives keys
                            ' "Station3Name", "Station3Location" and so on.
                            Dim settingsPrefix As String = rbtStation.Name.Substring(3)

                            My.Settings.PropertyValues(settingsPrefix & "Name").PropertyValue = mSelectedName
                            My.Settings.PropertyValues(settingsPrefix & "Location").PropertyValue = mSelectedLocation
                            My.Settings.PropertyValues(settingsPrefix & "Format").PropertyValue = mSelectedFormat
                            My.Settings.PropertyValues(settingsPrefix & "Website").PropertyValue = mSelectedWebsite
                            My.Settings.PropertyValues(settingsPrefix & "Uri").PropertyValue = mSelectedUri
                            ' The values are saved before SetStations(Me) runs, so the presets are
                            ' updated from settings that already hold the new station.
                            My.Settings.Save()

                            SetStations(Me)
                            If Settings.AutoPlay = True Then
                                PlaySelectedStation()
                            End If
                            rbtStation.Checked = True
                            ' Bold 9-point text marks the preset that was just assigned.
                            rbtStation.Font = New Font("宋体", 9, FontStyle.Bold)
                        Catch ex As NullReferenceException
                            If Me.TopMost Then
                                Me.TopMost = False
                            End If
                            MessageBox.Show("一个Null错误发生在""StationListViewAddStation.""" & vbCrLf & _
                                            "请过几秒钟再试一次.", My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
                            ' Exit Sub ends only this level of the recursion. Callers higher up
                            ' continue their loops.
                            Exit Sub
                        End Try
                    End If
                End If
            End If
            If ctl.HasChildren Then
                StationListViewAddStation(ctl, controlName)
            End If
        Next

    End Sub

    ''' <summary>
    ''' Each of the six menu items sends its own preset button name to the shared helper.
    ''' </summary>
    Private Sub mnuStationLvAddStation1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuStationLvAddStation1.Click
        StationListViewAddStation(Me, "rbtStation1")
    End Sub
    Private Sub mnuStationLvAddStation2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuStationLvAddStation2.Click
        StationListViewAddStation(Me, "rbtStation2")
    End Sub
    Private Sub mnuStationLvAddStation3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuStationLvAddStation3.Click
        StationListViewAddStation(Me, "rbtStation3")
    End Sub
    Private Sub mnuStationLvAddStation4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuStationLvAddStation4.Click
        StationListViewAddStation(Me, "rbtStation4")
    End Sub
    Private Sub mnuStationLvAddStation5_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuStationLvAddStation5.Click
        StationListViewAddStation(Me, "rbtStation5")
    End Sub
    Private Sub mnuStationLvAddStation6_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuStationLvAddStation6.Click
        StationListViewAddStation(Me, "rbtStation6")
    End Sub

    ''' <summary>
    ''' Activating a station plays it only when AutoPlay is on, and only after ValidateSelectedInfo
    ''' approves the selection.
    ''' </summary>
    Private Sub lvwChannelList_ItemActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvwChannelList.ItemActivate
        If Settings.AutoPlay Then
            If ValidateSelectedInfo() Then

                ClearRadioButtons(Me)
                PlaySelectedStation()
                addHistoryList()
            End If
        End If
    End Sub

End Class
