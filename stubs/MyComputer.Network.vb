' Stand-in for one member of Visual Basic's run-time library: My.Computer.Network.Ping(host).
' Under Mono, Ping of an empty host pings this machine's own address and returns True, where
' .NET Framework throws ArgumentNullException. Form1 relies on that throw to show Fail!, so this
' throws the same for an empty host and hands every other host on to the library's own Ping.
Namespace My

    Partial Friend Class MyComputer
        Public Shadows ReadOnly Property Network As New StandInNetwork
    End Class

    Friend Class StandInNetwork
        Inherits Microsoft.VisualBasic.Devices.Network

        Public Shadows Function Ping(ByVal hostNameOrAddress As String) As Boolean
            If String.IsNullOrEmpty(hostNameOrAddress) Then Throw New ArgumentNullException("hostNameOrAddress")
            Return MyBase.Ping(hostNameOrAddress)
        End Function
    End Class
End Namespace
