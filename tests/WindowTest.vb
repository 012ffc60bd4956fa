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
        Application.DoEvents()
        Return main
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Ui.Run(Sub()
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
        Directory.Delete(DataFolder, True)
    End Sub

End Class
