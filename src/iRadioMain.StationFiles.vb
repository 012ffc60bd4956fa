' Keeps the radio station list in XML files and starts and stops playback of a chosen station.
' WriteXml saves five parallel in-memory lists (name, location, format, website, uri) as a
' stationList document with a leading comment, and ReadXml appends a file's stations back onto
' those lists. GetStationListComment and SetStationListComment read and rewrite that first comment
' under a "(StationList)" marker. DeleteStation, EditStation and NewStation each load a file,
' change one station and save the whole document. PlayStation records the chosen station in the
' mSelected fields, which addHistoryList later writes out, and it calls Disconnect before pointing
' the player at the new URI.
Option Compare Text

Imports System.IO
Imports System.Xml
Imports System.Xml.XPath


Partial Public Class iRadioMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Replaces filePath with the in-memory station list, asking first if the file exists. Handled
    ''' errors are reported in a message box and not rethrown. Returns True once the file is written.
    ''' </summary>
    Private Shared Function WriteXml(ByVal filePath As String, ByVal comment As String) As Boolean
        ' Starts as Nothing so the Finally block can tell whether XmlWriter.Create was reached
        ' before an exception.
        Dim xWriter As XmlWriter = Nothing
        Try
            If File.Exists(filePath) Then
                ' Button2 (No) is the default, so pressing Enter keeps the existing file and the
                ' method returns False.
                Dim res As DialogResult = MessageBox.Show( _
                        "文件 """ & Path.GetFileName(filePath) & """ 已经存在." _
                        & vbCrLf & vbCrLf & "你真的要替换吗?",
                        My.Application.Info.Title,
                        MessageBoxButtons.YesNo,
                        MessageBoxIcon.Question,
                        MessageBoxDefaultButton.Button2)
                If res = DialogResult.Yes Then
                    ' The old file is deleted only after the user answers Yes, and before anything
                    ' new is written.
                    File.Delete(filePath)
                Else
                    ' A refusal returns False with no message, which is the same result the caller
                    ' gets after a handled error.
                    Return False
                End If
            End If

            ' Append is False, so the file is created or truncated and then written as UTF-8.
            Dim s As New StreamWriter(filePath, False, System.Text.Encoding.UTF8)
            Dim xmlSettings As New XmlWriterSettings()
            xmlSettings.Indent = True
            xmlSettings.OmitXmlDeclaration = False
            xmlSettings.NewLineOnAttributes = True
            ' Closing the XmlWriter, in Finally too, closes the file.
            xmlSettings.CloseOutput = True
            ' With OmitXmlDeclaration False the file starts with an XML declaration, then the
            ' comment, then the stationList element. GetStationListComment and
            ' SetStationListComment depend on that comment being the first comment in the file.
            xWriter = XmlWriter.Create(s, xmlSettings)
            ' Write XML data.
            xWriter.WriteComment(comment)
            ' The comment is written exactly as passed. GetStationListComment returns it only if
            ' it contains "(StationList)", so a caller that wants it read back must include that
            ' marker or call SetStationListComment afterwards.
            xWriter.WriteStartElement("stationList")

            ' With no stations the file still gets an empty stationList root, which NewStation can
            ' later fill.
            If gStationName.Count > 0 Then
                ' The lists are indexed from 1 to Count, and all five are read at the same index,
                ' so they must stay the same length. For example, with Count = 3, stations 1, 2
                ' and 3 are written in that order.
                For i As Integer = 1 To gStationName.Count
                    ' Each station's children are written in the order name, location, format,
                    ' website, uri. EditStation walks siblings in this order, so changing it would
                    ' put edited values into the wrong fields.
                    xWriter.WriteStartElement("station")
                    xWriter.WriteStartElement("name")
                    xWriter.WriteString(gStationName(i).ToString)
                    xWriter.WriteEndElement()
                    xWriter.WriteStartElement("location")
                    xWriter.WriteString(gStationLocation(i).ToString)
                    xWriter.WriteEndElement()
                    xWriter.WriteStartElement("format")
                    xWriter.WriteString(gStationFormat(i).ToString)
                    xWriter.WriteEndElement()
                    xWriter.WriteStartElement("website")
                    xWriter.WriteString(gStationWebsite(i).ToString)
                    xWriter.WriteEndElement()
                    xWriter.WriteStartElement("uri")
                    xWriter.WriteString(gStationUri(i).ToString)
                    xWriter.WriteEndElement()
                    ' Close Station.
                    xWriter.WriteEndElement()
                Next 'i
            End If

            ' End file.
            xWriter.WriteEndElement()

            ' Close file.
            xWriter.Flush()
            xWriter.Close()
            s.Close()
            ' True is returned only after the closing element has been written and the writer has
            ' been flushed and closed.
            Return True
        Catch ex As FileNotFoundException
            ' TopMost is turned off before each message box so the main form does not stay layered
            ' above the dialog.
            If My.Forms.iRadioMain.TopMost = True Then
                My.Forms.iRadioMain.TopMost = False
            End If
            MessageBox.Show("指定的频道数据文件:" & vbCrLf _
                            & filePath & vbCrLf _
                            & "没有找到. 请恢复这个文件或重新安装本程序.",
                            My.Application.Info.Title,
                            MessageBoxButtons.OK,
                            MessageBoxIcon.Error)
        Catch ex As IOException
            ' FileNotFoundException derives from IOException, so it must stay above this clause to
            ' be reached. This clause also catches other I/O failures, such as a missing folder or
            ' a file held by another process.
            If My.Forms.iRadioMain.TopMost = True Then
                My.Forms.iRadioMain.TopMost = False
            End If
            MessageBox.Show("读取这个频道文件发生错误""" _
                            & Path.GetFileName(filePath) _
                            & """." & vbCrLf _
                            & "系统返回以下信息:" & vbCrLf _
                            & ex.Message,
                            My.Application.Info.Title,
                            MessageBoxButtons.OK,
                            MessageBoxIcon.Error)
        Catch ex As ArgumentNullException
            ' For example, a Nothing filePath passes File.Exists (which returns False) and then
            ' fails when the StreamWriter is created, ending up here.
            If My.Forms.iRadioMain.TopMost = True Then
                My.Forms.iRadioMain.TopMost = False
            End If
            MessageBox.Show("一个Null异常发生在""WriteXml."" 系统返回如下信息:" & vbCrLf _
                            & ex.Message,
                            My.Application.Info.Title,
                            MessageBoxButtons.OK,
                            MessageBoxIcon.Error)
        Finally
            ' Close the XmlWriter object.
            If Not xWriter Is Nothing Then
                ' Runs on both success and failure; after an exception thrown past
                ' XmlWriter.Create, this is the step that releases the file.
                xWriter.Close()
            End If
        End Try
        ' Reached only after one of the handled exceptions, because the success path and the No
        ' answer both return earlier.
        Return False
    End Function

    ''' <summary>
    ''' Returns the text of the file's first comment with every "(StationList)" removed, or "" if
    ''' that comment lacks the marker, if the file has no comment, or after a handled error. For
    ''' example, "(StationList)My list" gives "My list", and "notes" gives "".
    ''' </summary>
    Private Shared Function GetStationListComment(ByVal filePath As String) As String
        ' Stays "" when the reader reaches the end of the file without meeting any comment node.
        Dim comment As String = ""
        Dim s As StreamReader
        Dim reader As XmlReader = Nothing
        Try
            s = New StreamReader(filePath, System.Text.Encoding.UTF8)
            ' Load the reader with the data file.
            ' Closing the reader, in Finally too, closes the file.
            reader = XmlReader.Create(s, New XmlReaderSettings With {.CloseInput = True})
            ' Parse the file up to the first node of type Comment.
            While reader.Read()
                ' Only the first comment is examined, and Exit While stops the parse there, so
                ' malformed XML after that comment is not detected by this method.
                If reader.NodeType = XmlNodeType.Comment Then
                    ' String.Contains is an ordinal, case-sensitive test and is not affected by
                    ' Option Compare Text, so "(stationlist)" does not count as the marker.
                    If reader.Value.ToString.Contains("(StationList)") Then
                        comment = reader.Value.ToString.Replace("(StationList)", "")
                    Else
                        comment = ""
                    End If
                    Exit While
                End If
            End While
            s.Close()
            reader.Close()
            Return comment
        Catch ex As FileNotFoundException
            If My.Forms.iRadioMain.TopMost = True Then
                My.Forms.iRadioMain.TopMost = False
            End If
            MessageBox.Show("指定的频道数据文件:" & vbCrLf _
                            & filePath & vbCrLf _
                            & "没有找到. 请恢复这个文件或重新安装本程序.",
                            My.Application.Info.Title,
                            MessageBoxButtons.OK,
                            MessageBoxIcon.Error)
            Return ""
        Catch ex As IOException
            If My.Forms.iRadioMain.TopMost = True Then
                My.Forms.iRadioMain.TopMost = False
            End If
            MessageBox.Show("读取这个频道文件发生错误""" _
                            & Path.GetFileName(filePath) _
                            & """." & vbCrLf _
                            & "系统返回以下信息:" & vbCrLf _
                            & ex.Message,
                            My.Application.Info.Title,
                            MessageBoxButtons.OK,
                            MessageBoxIcon.Error)
            Return ""
        Catch ex As ArgumentNullException
            If My.Forms.iRadioMain.TopMost = True Then
                My.Forms.iRadioMain.TopMost = False
            End If
            MessageBox.Show("一个Null异常发生在""GetStationListComment."" 系统返回如下信息:" & vbCrLf _
                            & ex.Message,
                            My.Application.Info.Title,
                            MessageBoxButtons.OK,
                            MessageBoxIcon.Error)
            Return ""
        Catch ex As XmlException
            ' Reached when the markup before the first comment is not well-formed, for example a
            ' broken declaration.
            If My.Forms.iRadioMain.TopMost = True Then
                My.Forms.iRadioMain.TopMost = False
            End If
            MessageBox.Show("一个XML异常发生在""GetStationListComment."" 系统返回如下信息:" & vbCrLf _
                & ex.Message,
                My.Application.Info.Title,
                MessageBoxButtons.OK,
                MessageBoxIcon.Error)
            Return ""
        Finally
            If Not reader Is Nothing Then
                reader.Close()
            End If
        End Try
    End Function

    ''' <summary>
    ''' Appends every station of a station-list file, in file order, to the five gStation lists.
    ''' Callers clear the lists first. Handled errors are reported in a message box.
    ''' </summary>
    Private Shared Sub ReadXml(ByVal filePath As String)
        Try
            Dim document As New XmlDocument()

            ' Clearing the resolver stops Load from fetching any external DTD or entity that the
            ' file refers to.
            document.XmlResolver = Nothing
            document.Load(filePath)
            ' Only station elements directly under a root named stationList are selected. XPath
            ' matching is case-sensitive, so a root with any other name adds nothing.
            For Each station As XmlNode In document.SelectNodes("/stationList/station")
                ' The five Add calls run together for each station, so position n in every list
                ' describes the same station. The indexer returns the first child element with the
                ' given name.
                gStationName.Add(station("name").InnerText)
                gStationLocation.Add(station("location").InnerText)
                gStationFormat.Add(station("format").InnerText)
                gStationWebsite.Add(station("website").InnerText)
                gStationUri.Add(station("uri").InnerText)
            Next
        Catch ex As FileNotFoundException
            If My.Forms.iRadioMain.TopMost = True Then
                My.Forms.iRadioMain.TopMost = False
            End If
            MessageBox.Show("指定的频道数据文件:" & vbCrLf _
                            & filePath & vbCrLf _
                            & "没有找到. 请恢复这个文件或重新安装本程序.",
                            My.Application.Info.Title,
                            MessageBoxButtons.OK,
                            MessageBoxIcon.Error)
        Catch ex As IOException
            If My.Forms.iRadioMain.TopMost = True Then
                My.Forms.iRadioMain.TopMost = False
            End If
            MessageBox.Show("读取这个频道文件发生错误""" _
                            & Path.GetFileName(filePath) _
                            & """." & vbCrLf _
                            & "系统返回以下信息:" & vbCrLf _
                            & ex.Message,
                            My.Application.Info.Title,
                            MessageBoxButtons.OK,
                            MessageBoxIcon.Error)
        Catch ex As ArgumentNullException
            If My.Forms.iRadioMain.TopMost = True Then
                My.Forms.iRadioMain.TopMost = False
            End If
            MessageBox.Show("一个Null异常发生在""ReadXml."" 系统返回如下信息:" & vbCrLf _
                            & ex.Message,
                            My.Application.Info.Title,
                            MessageBoxButtons.OK,
                            MessageBoxIcon.Error)
        Catch ex As XmlException
            If My.Forms.iRadioMain.TopMost = True Then
                My.Forms.iRadioMain.TopMost = False
            End If
            MessageBox.Show("一个XML异常发生在""ReadXml."" 系统返回如下信息:" & vbCrLf _
                & ex.Message,
                My.Application.Info.Title,
                MessageBoxButtons.OK,
                MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Loads the file and replaces the text of its first top-level comment with "(StationList)"
    ''' followed by comment, then saves the whole document. For example, "Jazz" is stored as
    ''' "(StationList)Jazz", and GetStationListComment then returns "Jazz".
    ''' </summary>
    Private Shared Sub SetStationListComment(ByVal filePath As String, ByVal comment As String)
        Try
            Dim document As New XmlDocument()
            Dim navi As XPathNavigator

            document.XmlResolver = Nothing
            document.Load(filePath)
            navi = document.CreateNavigator()
            ' Starting from the document node, this moves to the first comment among the top-level
            ' nodes, which in a file from WriteXml sits just before stationList.
            navi.MoveToChild(XPathNodeType.Comment)
            navi.SetValue("(StationList)" & comment)
            ' Reset the current position
            ' to be the root node.
            navi.MoveToRoot()
            ' Save rewrites the entire file from the loaded document, including the unchanged
            ' stations.
            document.Save(filePath)
        Catch ex As FileNotFoundException
            If My.Forms.iRadioMain.TopMost = True Then
                My.Forms.iRadioMain.TopMost = False
            End If
            MessageBox.Show("指定的频道数据文件:" & vbCrLf _
                            & filePath & vbCrLf _
                            & "没有找到. 请恢复这个文件或重新安装本程序.",
                            My.Application.Info.Title,
                            MessageBoxButtons.OK,
                            MessageBoxIcon.Error)
        Catch ex As IOException
            If My.Forms.iRadioMain.TopMost = True Then
                My.Forms.iRadioMain.TopMost = False
            End If
            MessageBox.Show("读取这个频道文件发生错误""" _
                            & Path.GetFileName(filePath) _
                            & """." & vbCrLf _
                            & "系统返回以下信息:" & vbCrLf _
                            & ex.Message,
                            My.Application.Info.Title,
                            MessageBoxButtons.OK,
                            MessageBoxIcon.Error)
        Catch ex As ArgumentNullException
            If My.Forms.iRadioMain.TopMost = True Then
                My.Forms.iRadioMain.TopMost = False
            End If
            MessageBox.Show("一个Null异常发生在""SetStationListComment."" 系统返回以下信息:" & vbCrLf _
                            & ex.Message,
                            My.Application.Info.Title,
                            MessageBoxButtons.OK,
                            MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Removes the first station, in document order, whose name text equals name, then saves. If no
    ''' name matches, the file is left as it was and no message is shown. If names are duplicated,
    ''' only the first one is removed.
    ''' </summary>
    Private Shared Sub DeleteStation(ByVal filePath As String, ByVal name As String)
        Try
            ' Delete station from XML doc.
            Dim navi As XPathNavigator
            Dim iter As XPathNodeIterator
            Dim xPath As String
            Dim doc As New XmlDocument

            doc.XmlResolver = Nothing
            doc.Load(filePath)
            navi = doc.CreateNavigator
            ' descendant::name from the root matches name elements at any depth, not only those
            ' inside station elements.
            xPath = "descendant::name"

            'Create an iterator that selects the "name" element nodes.
            iter = navi.Select(xPath)

            ' Iterate through each name node, delete the station.
            While iter.MoveNext()
                ' Check for a matching name.
                If iter.Current.Value = name Then
                    ' Moves the iterator's current navigator up from the name element to its
                    ' station, so DeleteSelf removes the whole station with all five fields.
                    iter.Current.MoveToParent()
                    iter.Current.DeleteSelf()
                    ' Saving happens inside the match branch, and Exit While ends the loop right
                    ' after, so exactly one station is removed per call.
                    doc.Save(filePath)
                    Exit While
                End If
            End While
        Catch ex As FileNotFoundException
            If My.Forms.iRadioMain.TopMost = True Then
                My.Forms.iRadioMain.TopMost = False
            End If
            MessageBox.Show("指定的频道数据文件:" & vbCrLf _
                            & filePath & vbCrLf _
                            & "没有找到. 请恢复这个文件或重新安装本程序.",
                            My.Application.Info.Title,
                            MessageBoxButtons.OK,
                            MessageBoxIcon.Error)
        Catch ex As IOException
            If My.Forms.iRadioMain.TopMost = True Then
                My.Forms.iRadioMain.TopMost = False
            End If
            MessageBox.Show("读取这个频道文件发生错误""" _
                            & Path.GetFileName(filePath) _
                            & """." & vbCrLf _
                            & "系统返回如下信息:" & vbCrLf _
                            & ex.Message,
                            My.Application.Info.Title,
                            MessageBoxButtons.OK,
                            MessageBoxIcon.Error)
        Catch ex As XPathException
            ' Raised if the XPath expression passed to Select cannot be compiled.
            If My.Forms.iRadioMain.TopMost = True Then
                My.Forms.iRadioMain.TopMost = False
            End If
            MessageBox.Show("一个XPath异常发生在""DeleteStation"", 系统返回如下信息:" & vbCrLf _
                            & ex.Message,
                            My.Application.Info.Title,
                            MessageBoxButtons.OK,
                            MessageBoxIcon.Error)
        Catch ex As XmlException
            If My.Forms.iRadioMain.TopMost = True Then
                My.Forms.iRadioMain.TopMost = False
            End If
            MessageBox.Show("一个Xml异常发生在""DeleteStation."" 系统返回如下信息:" & vbCrLf _
                & ex.Message,
                My.Application.Info.Title,
                MessageBoxButtons.OK,
                MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Finds the first station whose name equals oldName and overwrites its name and the four
    ''' fields after it, then saves. Under Option Compare Text the match ignores case, so "rock fm"
    ''' finds "Rock FM". If nothing matches, the file is not saved.
    ''' </summary>
    Private Shared Sub EditStation(ByVal filePath As String, _
                                   ByVal oldName As String, _
                                   ByVal newName As String, _
                                   ByVal newLocation As String, _
                                   ByVal newFormat As String, _
                                   ByVal newWebsite As String, _
                                   ByVal newUri As String)
        Try
            ' Edit station in XML doc.
            Dim navi As XPathNavigator
            Dim iter As XPathNodeIterator
            Dim xPath As String
            Dim doc As New XmlDocument

            doc.XmlResolver = Nothing
            doc.Load(filePath)
            navi = doc.CreateNavigator
            xPath = "descendant::name"

            'Create an iterator that selects the "name" element nodes.
            iter = navi.Select(xPath)

            'Iterate through each name node, updating the node values.
            While (iter.MoveNext())
                ' Check for a matching name.
                If iter.Current.Value = oldName Then
                    ' SetValue replaces the element's text content.
                    iter.Current.SetValue(newName)
                    ' Each MoveToNext steps to the next sibling. This relies on the name,
                    ' location, format, website, uri order written by WriteXml and NewStation. For
                    ' example, in a station stored as name, uri, location, the new location would
                    ' land in uri.
                    iter.Current.MoveToNext()
                    iter.Current.SetValue(newLocation)
                    iter.Current.MoveToNext()
                    iter.Current.SetValue(newFormat)
                    iter.Current.MoveToNext()
                    iter.Current.SetValue(newWebsite)
                    iter.Current.MoveToNext()
                    iter.Current.SetValue(newUri)
                    ' The document is saved only when a match was edited; Exit While then stops
                    ' further matches from being changed.
                    doc.Save(filePath)
                    Exit While
                End If
            End While
        Catch ex As FileNotFoundException
            If My.Forms.iRadioMain.TopMost = True Then
                My.Forms.iRadioMain.TopMost = False
            End If
            MessageBox.Show("指定的频道数据文件:" & vbCrLf _
                            & filePath & vbCrLf _
                            & "没有找到. 请恢复这个文件或重新安装本程序.",
                            My.Application.Info.Title,
                            MessageBoxButtons.OK,
                            MessageBoxIcon.Error)
        Catch ex As IOException
            If My.Forms.iRadioMain.TopMost = True Then
                My.Forms.iRadioMain.TopMost = False
            End If
            MessageBox.Show("读取这个频道文件发生错误""" _
                            & Path.GetFileName(filePath) _
                            & """." & vbCrLf _
                            & "系统返回如下信息:" & vbCrLf _
                            & ex.Message,
                            My.Application.Info.Title,
                            MessageBoxButtons.OK,
                            MessageBoxIcon.Error)
        Catch ex As XPathException
            If My.Forms.iRadioMain.TopMost = True Then
                My.Forms.iRadioMain.TopMost = False
            End If
            MessageBox.Show("一个XPath异常发生在""EditStation"", 系统返回如下信息:" & vbCrLf _
                            & ex.Message,
                            My.Application.Info.Title,
                            MessageBoxButtons.OK,
                            MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Adds a station with the five given values as the last child of the root stationList and
    ''' saves. It does not check for an existing station with the same name, so repeated calls add
    ''' duplicate entries.
    ''' </summary>
    Private Shared Sub NewStation(ByVal filePath As String, _
                                  ByVal name As String, _
                                  ByVal location As String, _
                                  ByVal format As String, _
                                  ByVal website As String, _
                                  ByVal uri As String)
        Try
            ' Add new station to XML doc.
            Dim navi As XPathNavigator
            Dim document As New XmlDocument()

            document.XmlResolver = Nothing
            document.Load(filePath)
            navi = document.CreateNavigator()
            ' Find stationList.
            navi.MoveToChild(XPathNodeType.Element)
            ' The comparison uses = under Option Compare Text, so it ignores case. If the root has
            ' a different name, nothing is inserted, but the document is still saved at the end.
            If navi.Name = "stationList" Then
                If navi.HasChildren Then
                    ' Found station child elements of stationList.
                    navi.MoveToChild("station", "")
                    ' The empty loop only advances the navigator. For example, with three
                    ' stations, MoveToChild lands on the first, the loop steps to the second and
                    ' third, the next call fails, and the navigator stays on the third.
                    While navi.MoveToNext("station", "")
                        ' Move past each sibling of the first station.
                    End While
                    'Insert new station element as last station in list.
                    navi.InsertElementAfter("", "station", "", "")
                    'Move to the inserted node.
                    navi.MoveToNext("station", "")
                Else
                    If Not navi.HasChildren Then
                        'No children to process.
                        'Create a new child node.
                        navi.AppendChildElement("", "station", "", "")
                        'Move to the child node.
                        navi.MoveToChild("station", "")
                    End If
                End If
                ' Write all fields to XML doc.
                navi.AppendChildElement("", "name", "", name)
                ' AppendChildElement adds each field as the new last child with its value as text,
                ' so the fields end up in the order EditStation expects.
                navi.AppendChildElement("", "location", "", location)
                navi.AppendChildElement("", "format", "", format)
                navi.AppendChildElement("", "website", "", website)
                navi.AppendChildElement("", "uri", "", uri)
            End If 'If navi.Name = "stationList"
            ' Save rewrites the whole file, even when no station was added.
            document.Save(filePath)
        Catch ex As FileNotFoundException
            If My.Forms.iRadioMain.TopMost = True Then
                My.Forms.iRadioMain.TopMost = False
            End If
            MessageBox.Show("指定的频道数据文件:" & vbCrLf _
                            & filePath & vbCrLf _
                            & "没有找到. 请恢复这个文件或重新安装本程序.",
                            My.Application.Info.Title,
                            MessageBoxButtons.OK,
                            MessageBoxIcon.Error)
        Catch ex As IOException
            If My.Forms.iRadioMain.TopMost = True Then
                My.Forms.iRadioMain.TopMost = False
            End If
            MessageBox.Show("读取这个频道文件发生错误""" _
                            & Path.GetFileName(filePath) _
                            & """." & vbCrLf _
                            & "系统返回如下信息:" & vbCrLf _
                            & ex.Message,
                            My.Application.Info.Title,
                            MessageBoxButtons.OK,
                            MessageBoxIcon.Error)
        Catch ex As XPathException
            If My.Forms.iRadioMain.TopMost = True Then
                My.Forms.iRadioMain.TopMost = False
            End If
            MessageBox.Show("一个XPath异常发生在""NewStation."" 系统返回如下信息:" & vbCrLf _
                            & ex.Message,
                            My.Application.Info.Title,
                            MessageBoxButtons.OK,
                            MessageBoxIcon.Error)
        Catch ex As XmlException
            If My.Forms.iRadioMain.TopMost = True Then
                My.Forms.iRadioMain.TopMost = False
            End If
            MessageBox.Show("一个XML异常发生在""NewStation."" 系统返回如下信息:" & vbCrLf _
                            & ex.Message,
                            My.Application.Info.Title,
                            MessageBoxButtons.OK,
                            MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Adds the station just played to History.xml in the data folder.
    ''' </summary>
    Private Sub addHistoryList()
        ' Uses the values PlayStation stored in the mSelected fields. If History.xml does not
        ' exist yet, NewStation's Load fails and the file-not-found message is shown instead.
        NewStation(gAppDataFolder & "\History.xml", mSelectedName, mSelectedLocation, mSelectedFormat, mSelectedWebsite, mSelectedUri)
    End Sub

    ''' <summary>
    ''' Shows the station's details on the form and the tray icon, then starts playback of uri. The
    ''' current station is disconnected first, and the chosen values are kept in the mSelected
    ''' fields for later use by addHistoryList.
    ''' </summary>
    Private Sub PlayStation(ByVal name As String, _
                            ByVal location As String, _
                            ByVal format As String, _
                            ByVal website As String, _
                            ByVal uri As String)

        Dim NotifyIconText As String

        ' Don't play if URI is empty.
        If uri = "" Then
            ' A Nothing string also equals "" in VB, so a missing URI exits here as well. This
            ' happens before Disconnect, so the station already playing keeps playing.
            Exit Sub
        End If

        ' Disconnect the current station if necessary.
        Disconnect()

        Try
            ' Set form info.
            mSelectedName = name
            ' These fields outlive the call and are read by addHistoryList.
            mSelectedLocation = location
            mSelectedFormat = format
            mSelectedWebsite = website
            mSelectedUri = uri
            lblStation.Text = name
            lblLocation.Text = location
            ' Set website link text.
            llbWebsite.Text = website
            ' Set initial rotating picture time.
            tmrRotatePictureText.Interval = 5000
            ' Clear llbWebsite when a new station is selected.
            llbWebsite.Text = ""

            ' Show station info in NotifyIcon.
            If mSelectedName.ToLower = "url" Then
                ' Manually selected URLs have no name,
                ' location or format to display.
                NotifyIconText = "手动选择"
            Else
                ' The tooltip text has three lines: name, location and "格式: " plus the format.
                NotifyIconText = mSelectedName _
                        & vbNewLine & mSelectedLocation _
                        & vbNewLine & "格式: " & mSelectedFormat
            End If
            NotifyIcon.BalloonTipTitle = My.Application.Info.Title
            NotifyIcon.BalloonTipText = NotifyIconText

            ' The tray icon tooltip is limited to 63 characters here, so longer text is cut. For
            ' example, an 80-character text keeps its first 63 characters, while a 40-character
            ' text is used whole. The balloon text above is not cut.
            If NotifyIconText.Length > 63 Then
                ' Clip NotifyIcon.Text to 63 chars.,
                ' or use the whole text if less than 64 chars.
                NotifyIcon.Text = NotifyIconText.Substring(0, 63)
            Else
                NotifyIcon.Text = NotifyIconText
            End If

            ' The balloon is shown only while the tray icon is visible, with a 2000 ms timeout.
            If NotifyIcon.Visible = True Then
                ' Show text balloon in NotifyIcon.
                NotifyIcon.ShowBalloonTip(2000)
            End If
        Catch ex As ArgumentOutOfRangeException
            If TopMost = True Then
                TopMost = False
            End If
            MessageBox.Show("PlayStation: ArgumentOutOfRangeException. 系统返回如下信息:" & vbCrLf _
                            & ex.Message,
                            My.Application.Info.Title,
                            MessageBoxButtons.OK,
                            MessageBoxIcon.Error)
        End Try

        ' Runs whether or not the display step above raised an exception, and always before the
        ' new URL is set.
        Call ResetMute()

        Try

            ' The control's context menu and its own UI are turned off before loading, so only the
            ' form's controls drive playback.
            Player.enableContextMenu = False
            Player.uiMode = "None"
            ' Setting URL loads the stream, and play() starts it.
            Player.URL = uri
            Player.Ctlcontrols.play()
            ' Lets the form process pending messages so the updated labels paint while playback
            ' starts.
            Application.DoEvents()
        Catch ex As System.Runtime.InteropServices.COMException
            Dim iHRESULT As Integer
            Dim sMsg As String
            ' ErrorCode is printed in decimal by ToString, so a failure HRESULT appears as a
            ' negative number.
            iHRESULT = ex.ErrorCode
            sMsg = "HRESULT = " & iHRESULT.ToString & vbCrLf & ex.Message
            If TopMost = True Then
                TopMost = False
            End If
            MessageBox.Show("PlayStation: COM Exception:" & vbCrLf & sMsg,
                            My.Application.Info.Title,
                            MessageBoxButtons.OK,
                            MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Stops and closes the player and resets the station display, timers, status bar and tray
    ''' balloon. It does nothing when mPlayerLoaded is False.
    ''' </summary>
    Private Sub Disconnect()
        Try

            If mPlayerLoaded Then
                ' turn off player
                Player.Ctlcontrols.stop()
                ' The URL is cleared after stop and before close, so no stream stays attached to
                ' the control.
                Player.URL = ""
                Call Player.close()

                ' turn off the rotating picture timer when station
                ' is disconnected.
                tmrRotatePictureText.Enabled = False
                ' Show the default logo.
                picStation.BackgroundImage = My.Resources.logo
                ' The info timer is stopped together with the picture timer so neither keeps
                ' updating the display after the disconnect.
                tmrInfo.Enabled = False
                ' Clear iRadio structures that hold radio station information.
                ClearStructures()

                ' clear picture box associated with each station
                picStation.Image = Nothing
                ' Clears both the Image and its load location, leaving only the default logo
                ' background on a white back color.
                picStation.ImageLocation = ""
                picStation.BackColor = Color.White

                'Clear station information
                lblStation.Text = ""
                lblLocation.Text = ""
                llbWebsite.Text = ""
                ' Clear llbWebsite.Text.
                llbWebsite.Text = ""
                ' The progress bar is hidden instead of reset, and the status labels below are
                ' emptied.
                prgStatusStrip.Visible = False

                ' Clear status bar info after disconnecting.
                lblBuffering.Text = ""
                lblCurrentPosition.Text = ""
                lblStatus.Text = ""

                'reset NotifyIcon text balloon
                NotifyIcon.BalloonTipText = "没有选择频道."
                'deselect all station radio buttons
                Call ClearRadioButtons(Me)
                ' Called last, after the radio buttons are cleared, so every disconnect ends with
                ' the same mute reset that PlayStation performs.
                ResetMute()
            End If
        Catch ex As System.Runtime.InteropServices.COMException
            Dim iHRESULT As Integer
            Dim sMsg As String
            iHRESULT = ex.ErrorCode
            ' Formatted the same way as in PlayStation, with the HRESULT in decimal followed by
            ' the exception message.
            sMsg = "HRESULT = " & iHRESULT.ToString & vbCrLf & ex.Message
            If TopMost = True Then
                TopMost = False
            End If
            MessageBox.Show("Disconnect: COM Exception:" & vbCrLf & sMsg,
                            My.Application.Info.Title,
                            MessageBoxButtons.OK,
                            MessageBoxIcon.Error)
        End Try
    End Sub

End Class
