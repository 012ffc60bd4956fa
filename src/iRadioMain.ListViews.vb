' Handles the form's list views and preset buttons. Selecting a row in the channel list copies its
' five columns into the mSelected* fields, which validation, playback and deletion then read.
' Clicking any list's header re-sorts that list by the clicked column. Each list is filled from
' the shared gStation* collections that ReadXml loads from an XML file, and each fill clears them
' first, so after the Collect or History tab is opened they hold that file's stations rather than
' the channel list's. Preset buttons get a tooltip built from per-button My.Settings entries and
' change border colour on hover and press. Option Compare Text makes every = and <> string
' comparison here case-insensitive.
Option Compare Text

Imports System.Xml
Imports System.Xml.XPath
Imports WMPLib

Imports System.Runtime.InteropServices
Imports System.ComponentModel
Imports System.Diagnostics.CodeAnalysis
Imports System.Environment
Imports System.Management

Partial Public Class iRadioMain
    Inherits System.Windows.Forms.Form

    ' Each time the user clicks a row in the stations list, populate the selected station variables.
    Private Sub lvwChannelList_ItemSelectionChanged(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ListViewItemSelectionChangedEventArgs) Handles lvwChannelList.ItemSelectionChanged
        ' The event also fires for the row that loses selection. Only the newly selected row is
        ' read, so the fields keep the new row's values instead of being blanked by the
        ' deselection.
        Try
            ' As the user browses the list, set the selected station variables to the browsed-to station.
            If e.IsSelected = True Then
                If lvwChannelList.Items.Count > 0 Then
                    ' The guard requires at least two subitems, yet subitems 2 to 4 are read too.
                    ' SubItems(0) is the item text, so a row needs five subitems; one with fewer
                    ' throws ArgumentOutOfRangeException and lands in the first handler. Rows
                    ' built by PopulateStationListView have exactly five.
                    If lvwChannelList.Items(e.ItemIndex).SubItems.Count > 1 Then
                        ' The item text is the name, and subitems 1 to 4 hold location, format,
                        ' website and URI in the order PopulateStationListView adds them.
                        mSelectedName = lvwChannelList.Items(e.ItemIndex).Text
                        mSelectedLocation = lvwChannelList.Items(e.ItemIndex).SubItems(1).Text
                        mSelectedFormat = lvwChannelList.Items(e.ItemIndex).SubItems(2).Text
                        mSelectedWebsite = lvwChannelList.Items(e.ItemIndex).SubItems(3).Text
                        mSelectedUri = lvwChannelList.Items(e.ItemIndex).SubItems(4).Text
                    End If
                End If
            End If
        Catch ex As ArgumentOutOfRangeException
            ' ArgumentOutOfRangeException derives from ArgumentException, so this handler must
            ' stay above that one to be reached. Every handler blanks all five fields, so
            ' ValidateSelectedInfo then rejects the half-read row instead of playing mixed values.
            mSelectedName = ""
            mSelectedLocation = ""
            mSelectedFormat = ""
            mSelectedWebsite = ""
            mSelectedUri = ""

            ' TopMost is dropped so the message box cannot sit hidden behind an always-on-top
            ' form. Nothing here turns it back on afterwards.
            If Me.TopMost Then Me.TopMost = False
            MessageBox.Show("一个错误发生在 ""lvwChannelList_ItemSelectionChanged.""" & vbCrLf & _
                            "系统返回如下信息:" & vbCrLf & _
                            ex.Message, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)

        Catch ex As ArgumentException
            mSelectedName = ""
            mSelectedLocation = ""
            mSelectedFormat = ""
            mSelectedWebsite = ""
            mSelectedUri = ""

            If Me.TopMost Then Me.TopMost = False
            MessageBox.Show("一个错误发生在 ""lvwChannelList_ItemSelectionChanged.""" & vbCrLf & _
                            "系统返回如下信息:" & vbCrLf & _
                            ex.Message, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)

        Catch ex As NullReferenceException
            ' Null references get the same reset and error notice.
            mSelectedName = ""
            mSelectedLocation = ""
            mSelectedFormat = ""
            mSelectedWebsite = ""
            mSelectedUri = ""

            If Me.TopMost Then Me.TopMost = False
            MessageBox.Show("一个错误发生在 ""lvwStations_ItemSelectionChanged.""" & vbCrLf & _
                            "系统返回如下信息:" & vbCrLf & _
                            ex.Message, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try
    End Sub

    ''' <summary>
    ''' All seven ColumnClick handlers share one mAscending flag and flip it on every click,
    ''' whatever the column or list. Starting from False, the first click passes True and the second
    ''' passes False. A click in one list also flips the flag for the next list clicked.
    ''' </summary>
    Private Sub lvwChinaRadio_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles lvwChinaRadio.ColumnClick
        If mAscending = False Then
            mAscending = True
        Else
            mAscending = False
        End If
        ' Assigning a new comparer makes the ListView re-sort at once by column e.Column, where 0
        ' is the name column.
        lvwChinaRadio.ListViewItemSorter = New ListViewItemComparer(e.Column, mAscending)
    End Sub

    ''' <summary>
    ''' Uses the same toggle-and-sort for the channel list. Re-sorting moves rows, but
    ''' PopulateStationListView finds rows by key, not by position.
    ''' </summary>
    Private Sub lvwChannelList_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles lvwChannelList.ColumnClick
        If mAscending = False Then
            mAscending = True
        Else
            mAscending = False
        End If
        lvwChannelList.ListViewItemSorter = New ListViewItemComparer(e.Column, mAscending)
    End Sub

    Private Sub lvwWorldRadio_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles lvwWorldRadio.ColumnClick
        If mAscending = False Then
            mAscending = True
        Else
            mAscending = False
        End If
        ' Uses the same shared flag, so the direction depends on the last header clicked in any
        ' list.
        lvwWorldRadio.ListViewItemSorter = New ListViewItemComparer(e.Column, mAscending)
    End Sub

    Private Sub lvwChinaTV_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles lvwChinaTV.ColumnClick
        If mAscending = False Then
            mAscending = True
        Else
            mAscending = False
        End If
        lvwChinaTV.ListViewItemSorter = New ListViewItemComparer(e.Column, mAscending)
    End Sub

    Private Sub lvwWorldTV_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles lvwWorldTV.ColumnClick
        If mAscending = False Then
            mAscending = True
        Else
            mAscending = False
        End If
        ' Uses the same pattern for the world TV list.
        lvwWorldTV.ListViewItemSorter = New ListViewItemComparer(e.Column, mAscending)
    End Sub

    Private Sub lvwCollect_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles lvwCollect.ColumnClick
        If mAscending = False Then
            mAscending = True
        Else
            mAscending = False
        End If
        lvwCollect.ListViewItemSorter = New ListViewItemComparer(e.Column, mAscending)
    End Sub

    Private Sub lvwHistory_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles lvwHistory.ColumnClick
        If mAscending = False Then
            mAscending = True
        Else
            mAscending = False
        End If
        ' Uses the same pattern for the history list. A sorter assigned here stays in place when
        ' HistoryList later refills the rows.
        lvwHistory.ListViewItemSorter = New ListViewItemComparer(e.Column, mAscending)
    End Sub

    ''' <summary>
    ''' Deletes the station named in mSelectedName from the active list's XML file and rebuilds the
    ''' channel list. Passing True skips the Yes/No prompt; the prompt's default button is No, so
    ''' pressing Enter does not delete.
    ''' </summary>
    Private Sub DeleteSelectedStation(ByVal suppressConfirmation As Boolean)
        Dim selectedName As String = mSelectedName
        Dim answer As DialogResult
        If suppressConfirmation = False Then
            answer = MessageBox.Show("频道 """ & selectedName & """ 将被彻底删除,是否确认?", My.Application.Info.Title, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
        Else
            answer = DialogResult.Yes
        End If
        If answer = DialogResult.Yes Then
            ' The path is gAppDataFolder\SelectedFolder\StationList.xml; for example, folder
            ' ChinaRadio and list News give ...\ChinaRadio\News.xml.
            Dim xmlFile As String = gAppDataFolder & "\" & Settings.SelectedFolder & "\" & Settings.StationList & ".xml"
            DeleteStation(xmlFile, selectedName)
            ' The five parallel collections are emptied before ReadXml reloads the edited file, so
            ' the rebuilt rows come only from that file's contents after the deletion.
            gStationName.Clear()
            gStationLocation.Clear()
            gStationFormat.Clear()
            gStationWebsite.Clear()
            gStationUri.Clear()
            ReadXml(xmlFile)
            ' When any rows remain, rebuilding selects the first one, which moves the mSelected*
            ' fields off the deleted station.
            PopulateStationListView(Settings.SelectedFolder)
        Else : Exit Sub
        End If
    End Sub

    ' Populate the listview with the stations in the selected list.
    Private Sub PopulateStationListView(ByVal folder As String)
        Try
            ' The folder goes into both My.Settings, which Save persists, and the in-memory
            ' Settings object, which DeleteSelectedStation reads to build its path.
            My.Settings.SelectedFolder = folder
            Settings.SelectedFolder = folder
            My.Settings.Save()
            lvwChannelList.Items.Clear()

            If gStationName.Count > 0 Then
                ' The gStation* collections are parallel and are read from index 1 up to Count.
                ' Each row gets key i.ToString, e.g. "3" for the third station. The key lets the
                ' next lines find the row to add its four subitems even if an active sorter has
                ' moved it away from the end.
                For i As Integer = 1 To gStationName.Count
                    lvwChannelList.Items.Add(i.ToString, gStationName(i).ToString, "")
                    lvwChannelList.Items(i.ToString).SubItems.Add(gStationLocation(i).ToString)
                    lvwChannelList.Items(i.ToString).SubItems.Add(gStationFormat(i).ToString)
                    lvwChannelList.Items(i.ToString).SubItems.Add(gStationWebsite(i).ToString)
                    lvwChannelList.Items(i.ToString).SubItems.Add(gStationUri(i).ToString)
                Next
                ' Selecting row 0 raises ItemSelectionChanged, which loads that row into the
                ' mSelected* fields. With no stations, the list stays empty and those fields keep
                ' their previous values.
                If lvwChannelList.Items.Count > 0 Then lvwChannelList.Items(0).Selected = True
            End If
        Catch ex As ArgumentException
            If Me.TopMost Then Me.TopMost = False
            MessageBox.Show("一个错误发生在 ""PopulateStationListView.""" & vbCrLf & _
                            "系统返回如下信息:" & vbCrLf & _
                            ex.Message, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)

        Catch ex As NullReferenceException
            If Me.TopMost Then Me.TopMost = False
            MessageBox.Show("一个错误发生在 ""PopulateStationListView.""" & vbCrLf & _
                            "系统返回如下信息:" & vbCrLf & _
                            ex.Message, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try
    End Sub

    ' Select a listview row for playing or deleting.
    Private Function SelectStation(ByVal stationName As String) As Boolean
        Try
            ' An empty name or an empty list returns False without searching.
            If stationName = "" Then Return False
            If lvwChannelList.Items.Count = 0 Then Return False
            ' Find the row and select it.
            For Each lvi As ListViewItem In lvwChannelList.Items
                ' The comparison ignores case, and the first matching row wins; a later row with
                ' the same name is never selected.
                If lvi.Text.ToUpper = stationName.ToUpper Then
                    Dim index As Integer = lvi.Index
                    ' Selecting raises ItemSelectionChanged, so the mSelected* fields follow the
                    ' found row. EnsureVisible scrolls that row into view.
                    lvwChannelList.Items(index).Selected = True
                    lvwChannelList.EnsureVisible(index)
                    Return True
                End If
            Next
            Return False
        Catch ex As ArgumentException
            If Me.TopMost Then Me.TopMost = False
            MessageBox.Show("一个错误发生在 ""SelectStation"", 系统返回如下信息:" & vbCrLf & _
                            ex.Message, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try
    End Function

    ' Checks station information before playing or creating shortcut, ensuring it is complete and valid.
    Private Function ValidateSelectedInfo() As Boolean
        ' Only emptiness is checked, and the name is checked first, so an empty name gives the
        ' name message even when the URI is also empty. Location, format and website may be empty.
        If mSelectedName = "" Then
            MessageBox.Show("不能播放或增加频道,因为频道名称不合法.", My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        ElseIf mSelectedUri = "" Then
            MessageBox.Show("不能播放或增加频道,因为链接地址不合法.", My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        Else : Return True
        End If
    End Function

    ' Pass the name of a station to the play button function for playing.
    Private Sub PlaySelectedStation()
        ' On failure the user sees ValidateSelectedInfo's specific message and then this general
        ' one naming the station.
        If ValidateSelectedInfo() = True Then
            ' All five values are passed together, so they must come from one row, as
            ' ItemSelectionChanged sets them.
            PlayStation(mSelectedName, mSelectedLocation, mSelectedFormat, mSelectedWebsite, mSelectedUri)
        Else
            MessageBox.Show("频道名称或链接地址信息是无效的." & vbCrLf & "现在不能播放 " & mSelectedName & ".", My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    Private Sub tabControl_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabControl.Click
        ' lv starts as lvwChinaRadio only so it holds a value; each case that uses it assigns it
        ' first.
        Dim lv As ListView = lvwChinaRadio
        Dim folder As String = ""
        ' The folder is the tab name minus its first three characters, e.g. tabWorldTV becomes
        ' WorldTV.
        folder = TabControl.SelectedTab.Name.Remove(0, 3)
        ' The StationList tab leaves Settings.SelectedFolder unchanged, so it keeps naming the
        ' folder whose list is shown there. Every other tab, including Collect and History, does
        ' set it.
        If folder <> "StationList" Then
            Settings.SelectedFolder = folder
        End If
        ' Tabs are matched by Name. A tab with no case here triggers no reload.
        Select Case TabControl.SelectedTab.Name
            Case tabChinaRadio.Name
                lv = lvwChinaRadio
                PopulateStationListsListView(lv)
            Case tabWorldRadio.Name
                lv = lvwWorldRadio
                PopulateStationListsListView(lv)
            Case tabChinaTV.Name
                lv = lvwChinaTV
                PopulateStationListsListView(lv)
            Case tabWorldTV.Name
                lv = lvwWorldTV
                PopulateStationListsListView(lv)
            Case TabCollect.Name
                CollectList()
            Case TabHistory.Name
                HistoryList()
        End Select
    End Sub

    ''' <summary>
    ''' Loads Collect.xml from the root of gAppDataFolder into the shared gStation* collections and
    ''' lists it in lvwCollect, keyed by index from 1, the same way the channel list is filled.
    ''' Unlike PopulateStationListView, it does not save the folder setting.
    ''' </summary>
    Private Sub CollectList()
        Try
            Dim xmlFile As String = gAppDataFolder & "\Collect.xml"
            gStationName.Clear()
            gStationLocation.Clear()
            gStationFormat.Clear()
            gStationWebsite.Clear()
            gStationUri.Clear()
            ReadXml(xmlFile)
            lvwCollect.Items.Clear()
            If gStationName.Count > 0 Then
                For i As Integer = 1 To gStationName.Count
                    lvwCollect.Items.Add(i.ToString, gStationName(i).ToString, "")
                    lvwCollect.Items(i.ToString).SubItems.Add(gStationLocation(i).ToString)
                    lvwCollect.Items(i.ToString).SubItems.Add(gStationFormat(i).ToString)
                    lvwCollect.Items(i.ToString).SubItems.Add(gStationWebsite(i).ToString)
                    lvwCollect.Items(i.ToString).SubItems.Add(gStationUri(i).ToString)
                Next
                ' Selecting the first row only highlights it here; with an empty file the list
                ' stays cleared.
                If lvwCollect.Items.Count > 0 Then lvwCollect.Items(0).Selected = True
            End If
        Catch ex As ArgumentException
            If Me.TopMost Then Me.TopMost = False
            MessageBox.Show("An error has occurred in ""PopulateStationListView.""" & vbCrLf & _
                            "The system returned the following information:" & vbCrLf & _
                            ex.Message, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
        Catch ex As NullReferenceException
            If Me.TopMost Then Me.TopMost = False
            MessageBox.Show("An error has occurred in ""PopulateStationListView.""" & vbCrLf & _
                            "The system returned the following information:" & vbCrLf & _
                            ex.Message, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Works like CollectList but reads History.xml into lvwHistory. Afterwards the shared
    ''' collections hold the history entries.
    ''' </summary>
    Private Sub HistoryList()
        Try
            Dim xmlFile As String = gAppDataFolder & "\History.xml"
            gStationName.Clear()
            gStationLocation.Clear()
            gStationFormat.Clear()
            gStationWebsite.Clear()
            gStationUri.Clear()
            ReadXml(xmlFile)
            lvwHistory.Items.Clear()
            If gStationName.Count > 0 Then
                For i As Integer = 1 To gStationName.Count
                    lvwHistory.Items.Add(i.ToString, gStationName(i).ToString, "")
                    lvwHistory.Items(i.ToString).SubItems.Add(gStationLocation(i).ToString)
                    lvwHistory.Items(i.ToString).SubItems.Add(gStationFormat(i).ToString)
                    lvwHistory.Items(i.ToString).SubItems.Add(gStationWebsite(i).ToString)
                    lvwHistory.Items(i.ToString).SubItems.Add(gStationUri(i).ToString)
                Next
                If lvwHistory.Items.Count > 0 Then lvwHistory.Items(0).Selected = True
            End If
        Catch ex As ArgumentException
            If Me.TopMost Then Me.TopMost = False
            MessageBox.Show("An error has occurred in ""PopulateStationListView.""" & vbCrLf & _
                            "The system returned the following information:" & vbCrLf & _
                            ex.Message, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
        Catch ex As NullReferenceException
            If Me.TopMost Then Me.TopMost = False
            MessageBox.Show("An error has occurred in ""PopulateStationListView.""" & vbCrLf & _
                            "The system returned the following information:" & vbCrLf & _
                            ex.Message, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ' Create the tooltip for radio buttons when the mouse enters.
    Private Sub RadioButtonsMouseEnter(ByVal container As Control, ByVal radioButtonName As String)
        ' Walks the control tree depth-first from container and acts on the RadioButton whose name
        ' matches. The walk still descends into children after a match, so the whole tree is
        ' always visited.
        For Each ctrl As Control In container.Controls
            If TypeOf ctrl Is RadioButton Then
                Dim rbt As RadioButton = CType(ctrl, RadioButton)
                If rbt.Name = radioButtonName Then
                    Dim stationLocation As String
                    Dim stationFormat As String
                    Dim toolTipText As String
                    Dim toolTipTitle As String
                    ' The settings keys are the button name minus its first three characters plus
                    ' a suffix; for example, rbtStation2 reads Station2Name, Station2Location and
                    ' Station2Format. A missing key gives no property value, and the
                    ' NullReferenceException from ToString is caught below.
                    Try
                        ' Retrieve the name for this station.
                        toolTipTitle = My.Settings.PropertyValues(radioButtonName.Substring(3) & "Name").PropertyValue.ToString
                        stationLocation = My.Settings.PropertyValues(radioButtonName.Substring(3) & "Location").PropertyValue.ToString
                        stationFormat = My.Settings.PropertyValues(radioButtonName.Substring(3) & "Format").PropertyValue.ToString
                        ' Make a note of which <station> is being updated.
                        mCurrentStationButton = radioButtonName
                        ' Populate the tooltip text.
                        If toolTipTitle <> "" Then
                            ' If the current setting for this station has a value, then display that value in the tooltip text.
                            toolTipText = stationLocation & vbCrLf & "类型: " & stationFormat & vbCrLf & vbCrLf & "点击鼠标右键选择""清除快捷键""删除一个频道设置."
                        Else
                            ' Otherwise, show default tooltip text.
                            toolTipText = "没有频道设置在这个快捷键上." & vbCrLf & vbCrLf & _
                                        "在频道列表选中一个频道." & vbCrLf & _
                                        "然后点击鼠标右键把频道设置到指定的快捷键上."
                            ' An empty stored name means no station is assigned to this button, so
                            ' both the title and the text switch to placeholder wording.
                            toolTipTitle = "没有频道"
                        End If
                        ' Show or cancel the tooltip based on the preference setting.
                        If Settings.ToolTips = True Then
                            ' The title is set before Show because ToolTip1 has one title, shared
                            ' by every control it serves.
                            ToolTip1.ToolTipTitle = toolTipTitle
                            ToolTip1.Show(toolTipText, rbt)
                            ' Or remove the tooltip if the preference is deselected.
                        Else : RemoveTooltip()
                        End If
                        ' Change the border color.
                        rbt.FlatAppearance.BorderColor = Color.DarkOrange
                    Catch ex As NullReferenceException
                        ' Return leaves only this level of the recursion; an enclosing call goes
                        ' on with its remaining controls.
                        If Me.TopMost Then Me.TopMost = False
                        MessageBox.Show("一个Null错误发生在 ""RadioButtonMouseEnter.""" & vbCrLf & _
                                        "请过几秒钟再试一次.", My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Return
                    End Try
                End If
            End If
            ' Recursing into any control with children lets buttons nested in panels or tabs be
            ' found.
            If ctrl.HasChildren = True Then RadioButtonsMouseEnter(ctrl, radioButtonName)
        Next
    End Sub

    ''' <summary>
    ''' Hides the tooltip that RadioButtonsMouseEnter shows over a preset button.
    ''' </summary>
    Private Sub RemoveTooltip()
        ' Only Panel1's direct children are hidden. The tooltip was shown on the button itself, so
        ' it is cleared this way only when the button sits directly in Panel1.
        For Each ctrl As Control In Panel1.Controls
            ToolTip1.Hide(ctrl)
        Next
    End Sub

    ''' <summary>
    ''' Each preset button cycles through three border colours: DarkOrange while hovered, DodgerBlue
    ''' while pressed, and Black otherwise. MouseUp sets Black even while the pointer is still over
    ''' the button.
    ''' </summary>
    Private Sub rbtStation1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles rbtStation1.MouseDown
        rbtStation1.FlatAppearance.BorderColor = Color.DodgerBlue
    End Sub

    Private Sub rbtStation1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles rbtStation1.MouseUp
        rbtStation1.FlatAppearance.BorderColor = Color.Black
    End Sub

    ''' <summary>
    ''' Passing Me starts the search at the form, so the button is found however deeply it is
    ''' nested.
    ''' </summary>
    Private Sub rbtStation1_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbtStation1.MouseEnter
        RadioButtonsMouseEnter(Me, "rbtStation1")
    End Sub

    ''' <summary>
    ''' Leaving hides the tooltip and restores the resting black border.
    ''' </summary>
    Private Sub rbtStation1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbtStation1.MouseLeave
        RemoveTooltip()
        rbtStation1.FlatAppearance.BorderColor = Color.Black
    End Sub

    ''' <summary>
    ''' Buttons 2 to 6 repeat button 1's four handlers with only the control and name changed. A new
    ''' preset button needs the same four handlers, and its name after the three-character prefix
    ''' must match its settings keys.
    ''' </summary>
    Private Sub rbtStation2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles rbtStation2.MouseDown
        rbtStation2.FlatAppearance.BorderColor = Color.DodgerBlue
    End Sub

    Private Sub rbtStation2_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles rbtStation2.MouseUp
        rbtStation2.FlatAppearance.BorderColor = Color.Black
    End Sub

    Private Sub rbtStation2_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbtStation2.MouseEnter
        ' The string must equal the button's Name, or no control matches and no tooltip or orange
        ' border appears.
        RadioButtonsMouseEnter(Me, "rbtStation2")
    End Sub

    Private Sub rbtStation2_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbtStation2.MouseLeave
        RemoveTooltip()
        rbtStation2.FlatAppearance.BorderColor = Color.Black
    End Sub

    Private Sub rbtStation3_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles rbtStation3.MouseDown
        rbtStation3.FlatAppearance.BorderColor = Color.DodgerBlue
    End Sub

    Private Sub rbtStation3_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles rbtStation3.MouseUp
        rbtStation3.FlatAppearance.BorderColor = Color.Black
    End Sub

    Private Sub rbtStation3_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbtStation3.MouseEnter
        ' rbtStation3 reads the Station3Name, Station3Location and Station3Format settings.
        RadioButtonsMouseEnter(Me, "rbtStation3")
    End Sub

    Private Sub rbtStation3_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbtStation3.MouseLeave
        RemoveTooltip()
        rbtStation3.FlatAppearance.BorderColor = Color.Black
    End Sub

    Private Sub rbtStation4_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles rbtStation4.MouseDown
        rbtStation4.FlatAppearance.BorderColor = Color.DodgerBlue
    End Sub

    Private Sub rbtStation4_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles rbtStation4.MouseUp
        rbtStation4.FlatAppearance.BorderColor = Color.Black
    End Sub

    Private Sub rbtStation4_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbtStation4.MouseEnter
        ' rbtStation4 reads the Station4Name, Station4Location and Station4Format settings.
        RadioButtonsMouseEnter(Me, "rbtStation4")
    End Sub

    Private Sub rbtStation4_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbtStation4.MouseLeave
        RemoveTooltip()
        rbtStation4.FlatAppearance.BorderColor = Color.Black
    End Sub

    Private Sub rbtStation5_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles rbtStation5.MouseDown
        rbtStation5.FlatAppearance.BorderColor = Color.DodgerBlue
    End Sub

    Private Sub rbtStation5_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles rbtStation5.MouseUp
        rbtStation5.FlatAppearance.BorderColor = Color.Black
    End Sub

    Private Sub rbtStation5_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbtStation5.MouseEnter
        ' rbtStation5 reads the Station5Name, Station5Location and Station5Format settings.
        RadioButtonsMouseEnter(Me, "rbtStation5")
    End Sub

    Private Sub rbtStation5_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbtStation5.MouseLeave
        RemoveTooltip()
        rbtStation5.FlatAppearance.BorderColor = Color.Black
    End Sub

    Private Sub rbtStation6_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles rbtStation6.MouseDown
        rbtStation6.FlatAppearance.BorderColor = Color.DodgerBlue
    End Sub

    Private Sub rbtStation6_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles rbtStation6.MouseUp
        rbtStation6.FlatAppearance.BorderColor = Color.Black
    End Sub

    Private Sub rbtStation6_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbtStation6.MouseEnter
        ' rbtStation6 reads the Station6Name, Station6Location and Station6Format settings.
        RadioButtonsMouseEnter(Me, "rbtStation6")
    End Sub

    Private Sub rbtStation6_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbtStation6.MouseLeave
        ' Uses the same leave handling as the other buttons: hide the tooltip, then reset the
        ' border.
        RemoveTooltip()
        rbtStation6.FlatAppearance.BorderColor = Color.Black
    End Sub

End Class
