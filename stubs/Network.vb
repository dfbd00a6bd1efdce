' Stand-in for Mono: not the program's own code. Mono's My.Computer.Network.Ping throws a
' SocketException for a host name that does not resolve, where .NET throws the PingException that
' Main_Load and adtimer_Tick catch. This shadows My.Computer.Network with a Network whose Ping turns
' the one into the other, so those callers run as they were written.
Namespace My
    Partial Friend Class MyComputer
        Private ReadOnly monoNetwork As New PingNetwork
        Public Shadows ReadOnly Property Network() As PingNetwork
            Get
                Return monoNetwork
            End Get
        End Property
    End Class

    Friend Class PingNetwork
        Inherits Microsoft.VisualBasic.Devices.Network
        Public Overloads Function Ping(ByVal hostNameOrAddress As String) As Boolean
            Try
                Return MyBase.Ping(hostNameOrAddress)
            Catch ex As System.Net.Sockets.SocketException
                Throw New System.Net.NetworkInformation.PingException(ex.Message, ex)
            End Try
        End Function
    End Class
End Namespace
