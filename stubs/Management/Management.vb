' Stands in for WMI (System.Management), which is a Windows service: Mono's classes throw
' NotImplementedException. Only what frmWorkstations.GetMACAddress asks of the
' Win32_NetworkAdapterConfiguration class is answered, from System.Net.NetworkInformation: one
' object per network interface, with "IPEnabled" and "MacAddress".
Imports System.Collections.Generic
Imports System.Net.NetworkInformation

Namespace System.Management

    Public Class ManagementClass
        Public Sub New(ByVal path As String)
        End Sub

        Public Function GetInstances() As ManagementObjectCollection
            Dim instances As New ManagementObjectCollection
            For Each adapter As NetworkInterface In NetworkInterface.GetAllNetworkInterfaces()
                instances.Items.Add(New ManagementObject(adapter))
            Next
            Return instances
        End Function
    End Class

    Public Class ManagementObjectCollection
        Implements IEnumerable
        Friend Items As New List(Of ManagementObject)

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return Items.GetEnumerator()
        End Function
    End Class

    Public Class ManagementObject
        Private mProperties As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)

        ' IPEnabled: the interface is up and has an IP address. The loopback interface is not a
        ' network adapter to WMI, so it is never IP-enabled here. MacAddress: WMI's form, colon-
        ' separated upper-case hex such as "00:1A:2B:3C:4D:5E"; empty when there is none.
        Friend Sub New(ByVal adapter As NetworkInterface)
            mProperties("IPEnabled") = adapter.OperationalStatus = OperationalStatus.Up _
                AndAlso adapter.NetworkInterfaceType <> NetworkInterfaceType.Loopback _
                AndAlso adapter.GetIPProperties().UnicastAddresses.Count > 0
            Dim bytes As New List(Of String)
            For Each b As Byte In adapter.GetPhysicalAddress().GetAddressBytes()
                bytes.Add(b.ToString("X2"))
            Next
            mProperties("MacAddress") = String.Join(":", bytes)
        End Sub

        Default Public ReadOnly Property Item(ByVal propertyName As String) As Object
            Get
                Return mProperties(propertyName)
            End Get
        End Property
    End Class

End Namespace
