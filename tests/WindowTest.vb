Imports System.Configuration

''' <summary>
''' Gives each test a fresh copy of the program's data folder and the default settings, and closes
''' every window it opened afterwards.
''' </summary>
Public MustInherit Class WindowTest
    Implements IDisposable

    Protected ReadOnly DataFolder As String = Path.Combine(Path.GetTempPath(), "evreren-" & Guid.NewGuid().ToString("N"))

    Protected Sub New()
        Dim shipped As String = AppDomain.CurrentDomain.BaseDirectory
        Directory.CreateDirectory(DataFolder)
        For Each folder As String In {"ChinaRadio", "WorldRadio", "ChinaTV", "WorldTV"}
            If Directory.Exists(Path.Combine(shipped, folder)) Then
                Directory.CreateDirectory(Path.Combine(DataFolder, folder))
                For Each file As String In Directory.GetFiles(Path.Combine(shipped, folder))
                    IO.File.Copy(file, Path.Combine(DataFolder, folder, Path.GetFileName(file)))
                Next
            End If
        Next
        For Each file As String In Directory.GetFiles(shipped, "*.xml")
            IO.File.Copy(file, Path.Combine(DataFolder, Path.GetFileName(file)))
        Next
        EvreRen.ModuleBase.gAppDataFolder = DataFolder
        For Each list As Collection In {EvreRen.ModuleBase.gStationName, EvreRen.ModuleBase.gStationLocation,
                                        EvreRen.ModuleBase.gStationFormat, EvreRen.ModuleBase.gStationWebsite,
                                        EvreRen.ModuleBase.gStationUri}
            list.Clear()
        Next
        Dim saved As EvreRen.My.MySettings = EvreRen.My.MySettings.Default
        For Each setting As SettingsProperty In saved.Properties
            saved(setting.Name) = setting.DefaultValue
        Next
        saved.Save()
    End Sub

    ''' <summary>The main window, made and shown as My.Application does.</summary>
    Protected Shared Function ShowMain() As EvreRen.iRadioMain
        Dim main As EvreRen.iRadioMain = EvreRen.My.MyProject.Forms.iRadioMain
        main.Show()
        Ui.Pump(200)
        Return main
    End Function

    ''' <summary>Pumps messages until the player plays.</summary>
    Protected Shared Sub WaitForPlaying(ByVal main As EvreRen.iRadioMain)
        Ui.WaitFor(Function() main.Player.playState = WMPLib.WMPPlayState.wmppsPlaying)
    End Sub

    ''' <summary>Stores a saved setting, as an earlier run of the program would have.</summary>
    Protected Shared Sub Save(ByVal name As String, ByVal value As String)
        EvreRen.My.MySettings.Default(name) = value
        EvreRen.My.MySettings.Default.Save()
    End Sub

    Protected Shared Function Saved(ByVal name As String) As String
        Return CStr(EvreRen.My.MySettings.Default(name))
    End Function

    ''' <summary>A local file for the player to open, as the URL of a station.</summary>
    Protected Function Stream(ByVal name As String) As String
        Dim file As String = Path.Combine(DataFolder, name & ".mp3")
        IO.File.WriteAllBytes(file, New Byte(20000) {})
        Return New Uri(file).AbsoluteUri
    End Function

    ''' <summary>The stations of a station-list file, as name|location|format|website|uri.</summary>
    Protected Shared Function Stations(ByVal file As String) As String()
        Return XDocument.Load(file).Root.Elements("station").Select(
            Function(s) String.Join("|", s.Elements().Select(Function(field) field.Value))).ToArray()
    End Function

    ''' <summary>
    ''' Writes a station-list file in the data folder as the program writes them; each station is
    ''' given as name|location|format|website|uri.
    ''' </summary>
    Protected Sub WriteList(ByVal file As String, ByVal comment As String, ByVal ParamArray stations As String())
        Dim names As String() = {"name", "location", "format", "website", "uri"}
        Dim list As New XDocument(New XComment("(StationList)" & comment),
                                  New XElement("stationList", stations.Select(
                                      Function(station) New XElement("station", station.Split("|"c).Select(
                                          Function(field, i) New XElement(names(i), field))))))
        list.Save(Path.Combine(DataFolder, file))
    End Sub

    ''' <summary>The rows of a list view, each as its columns joined with |.</summary>
    Protected Shared Function Rows(ByVal list As ListView) As String()
        Return list.Items.Cast(Of ListViewItem)().Select(
            Function(item) String.Join("|", item.SubItems.Cast(Of ListViewItem.ListViewSubItem)().Select(Function(cell) cell.Text))).ToArray()
    End Function

    ''' <summary>Clicks a tab of the main window's tab control.</summary>
    Protected Shared Sub ClickTab(ByVal page As TabPage)
        Dim tabs As TabControl = DirectCast(page.Parent, TabControl)
        tabs.SelectedTab = page
        Ui.Raise(tabs, "OnClick", EventArgs.Empty)
    End Sub

    ''' <summary>Selects one row of a list view, as a click on it does.</summary>
    Protected Shared Sub SelectRow(ByVal list As ListView, ByVal index As Integer)
        list.SelectedItems.Clear()
        list.Items(index).Selected = True
    End Sub

    ''' <summary>The colour of a skin image, which tells the placeholder images apart.</summary>
    Protected Shared Function Pixel(ByVal image As Image) As Color
        Return DirectCast(image, Bitmap).GetPixel(0, 0)
    End Function

    Protected Shared Function Pixel(ByVal resource As String) As Color
        Return Pixel(DirectCast(EvreRen.My.Resources.ResourceManager.GetObject(resource), Image))
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        CloseWindows()
        Directory.Delete(DataFolder, True)
    End Sub

    ''' <summary>Closes every window, as when the program ends.</summary>
    Protected Shared Sub CloseWindows()
        Ui.Run(Sub()
                   ' The main window leaves its components, its timers among them, undisposed. Mono's
                   ' NotifyIcon does not join the container it is given: left, its finalizer closes
                   ' its balloon after the display is gone and ends the run with an exception.
                   Dim main As EvreRen.iRadioMain = EvreRen.My.MyProject.Forms.m_iRadioMain
                   If main IsNot Nothing Then
                       DirectCast(GetType(EvreRen.iRadioMain).GetField("components", Reflection.BindingFlags.Instance Or
                           Reflection.BindingFlags.NonPublic).GetValue(main), IDisposable).Dispose()
                       main.NotifyIcon.Dispose()
                   End If
                   For Each open As Form In Application.OpenForms.Cast(Of Form)().ToList()
                       open.Dispose()
                   Next
                   With EvreRen.My.MyProject.Forms
                       .iRadioMain = Nothing
                       .AboutBox = Nothing
                       .StationEditDialog = Nothing
                       .StationListEditDialog = Nothing
                       .StatisticsForm = Nothing
                       .UrlDialog = Nothing
                       .VolumeForm = Nothing
                   End With
               End Sub)
    End Sub

End Class
