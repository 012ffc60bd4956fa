Imports System.Runtime.InteropServices

''' <summary>
''' The stream's network figures as tmrInfo formats them for StatisticsForm.
''' </summary>
Friend Structure NetworkInfoTemplate
    Friend Bandwidth As String
    Friend BitRate As String
    Friend LostPackets As String
    Friend MaximumBandwidth As String
    Friend MaximumBitRate As String
    Friend ReceivedPackets As String
    Friend ReceptionQuality As String
    Friend RecoveredPackets As String
    Friend SourceProtocol As String
    Friend SourceUrl As String
    Friend Url As String
End Structure

''' <summary>
''' The current media's details and attributes as tmrInfo reads them from the player.
''' </summary>
Friend Structure StationInfoTemplate
    Friend AdUrl As String
    Friend Author As String
    Friend Copyright As String
    Friend CoverArt As String
    Friend CurrentPlaylistName As String
    Friend CurrentPosition As String
    Friend MoreInfoRef As String
    Friend Name As String
    Friend SourceUrl As String
    Friend Status As String
    Friend Title As String
End Structure

''' <summary>
''' TOKEN_PRIVILEGES with a single LUID_AND_ATTRIBUTES entry, as AdjustTokenPrivileges takes it.
''' </summary>
<StructLayout(LayoutKind.Sequential, Pack:=1)>
Friend Structure TokPriv1Luid
    Friend Count As Integer
    Friend Luid As Long
    Friend Attr As Integer
End Structure
