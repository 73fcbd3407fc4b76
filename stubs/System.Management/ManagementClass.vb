' Stand-in for WMI's System.Management, which Mono does not implement. Only the class
' Win32_NetworkAdapterConfiguration is served, filled from this machine's real network adapters.
Namespace System.Management

    Public Class ManagementClass
        Implements IDisposable

        Private ReadOnly Chemin As String

        Public Sub New(ByVal path As String)
            Chemin = path
        End Sub

        ''' <summary>
        ''' One object per adapter but the loopback, as WMI lists them: MACAddress written
        ''' "00:1A:2B:3C:4D:5E" (Nothing when the adapter has none) and IPEnabled True when TCP/IP
        ''' gives it an address.
        ''' </summary>
        Public Function GetInstances() As ManagementObject()
            If Not String.Equals(Chemin, "Win32_NetworkAdapterConfiguration", StringComparison.OrdinalIgnoreCase) Then
                Throw New NotSupportedException(Chemin)
            End If
            Dim Liste As New List(Of ManagementObject)
            For Each Carte As NetworkInterface In NetworkInterface.GetAllNetworkInterfaces()
                If Carte.NetworkInterfaceType = NetworkInterfaceType.Loopback Then Continue For
                Dim Octets As Byte() = Carte.GetPhysicalAddress().GetAddressBytes()
                Dim Mac As String = Nothing
                If Octets.Length > 0 Then Mac = String.Join(":", Octets.Select(Function(b) b.ToString("X2")))
                Dim Objet As New ManagementObject
                Objet.Proprietes("MACAddress") = Mac
                Objet.Proprietes("IPEnabled") = Carte.GetIPProperties().UnicastAddresses.Count > 0
                Liste.Add(Objet)
            Next
            Return Liste.ToArray()
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub

    End Class

    Public Class ManagementObject

        Friend ReadOnly Proprietes As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)

        ' WMI property names are not case-sensitive: "MacAddress" reads MACAddress.
        Default Public ReadOnly Property Item(ByVal propertyName As String) As Object
            Get
                Return Proprietes(propertyName)
            End Get
        End Property

    End Class

End Namespace
