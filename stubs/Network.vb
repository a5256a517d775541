' Stand-in for one member of Visual Basic's run-time library, compiled in only off Windows:
' Mono answers My.Computer.Network.IsAvailable with a fixed True, so the program could never see
' that it is offline. Here IsAvailable is True when a network interface other than loopback and
' tunnels is up, as Windows counts a connection.
Imports System.Net.NetworkInformation

Namespace My

    Partial Friend Class MyComputer
        Private ReadOnly NetworkStandIn As New InterfaceNetwork

        Public Shadows ReadOnly Property Network() As InterfaceNetwork
            Get
                Return NetworkStandIn
            End Get
        End Property
    End Class

    Friend Class InterfaceNetwork
        Inherits Microsoft.VisualBasic.Devices.Network

        Public Shadows ReadOnly Property IsAvailable() As Boolean
            Get
                Return NetworkInterface.GetAllNetworkInterfaces().Any(Function(n) n.OperationalStatus = OperationalStatus.Up AndAlso
                    n.NetworkInterfaceType <> NetworkInterfaceType.Loopback AndAlso n.NetworkInterfaceType <> NetworkInterfaceType.Tunnel)
            End Get
        End Property
    End Class

End Namespace
