' Stand-in for System.Management's ManagementObjectSearcher and ManagementObject: WMI does not
' exist here, and Mono's searcher throws NotImplementedException. It answers the one query the
' program makes, "SELECT * FROM Win32_NetworkAdapterConfiguration", from
' System.Net.NetworkInformation: one object per network adapter, loopback left out as WMI does,
' with IPEnabled and MACAddress (as 00:11:22:33:44:55).

Imports System.Net.NetworkInformation

Namespace System.Management

    Public Class ManagementObjectSearcher

        Public Sub New(ByVal queryString As String)
        End Sub

        Public Function [Get]() As List(Of ManagementObject)
            Dim adapters As New List(Of ManagementObject)
            For Each adapter As NetworkInterface In NetworkInterface.GetAllNetworkInterfaces()
                If adapter.NetworkInterfaceType <> NetworkInterfaceType.Loopback Then
                    adapters.Add(New ManagementObject(adapter))
                End If
            Next
            Return adapters
        End Function

    End Class

    Public Class ManagementObject

        Private ReadOnly mProperties As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)

        Friend Sub New(ByVal adapter As NetworkInterface)
            Dim address As Byte() = adapter.GetPhysicalAddress().GetAddressBytes()
            mProperties("IPEnabled") = adapter.OperationalStatus = OperationalStatus.Up AndAlso
                                       adapter.GetIPProperties().UnicastAddresses.Count > 0
            If address.Length > 0 Then
                mProperties("MACAddress") = String.Join(":", address.Select(Function(b) b.ToString("X2")))
            Else
                mProperties("MACAddress") = Nothing
            End If
        End Sub

        Default Public ReadOnly Property Item(ByVal propertyName As String) As Object
            Get
                Return mProperties(propertyName)
            End Get
        End Property

    End Class

End Namespace
