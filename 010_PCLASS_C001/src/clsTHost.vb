Imports System.Net
Imports System.Net.NetworkInformation
Imports System.Net.Sockets

Namespace pub

    ''' <summary>本机信息: name and IPv4 address of this computer (written into the operation log).</summary>
    Public Class clsTHost

        Public Sub New()
        End Sub

        ''' <summary>The computer name.</summary>
        Public ReadOnly Property LocalHostName() As String
            Get
                Try
                    Return Dns.GetHostName()
                Catch ex As Exception
                    Return Environment.MachineName
                End Try
            End Get
        End Property

        ''' <summary>
        ''' The first IPv4 address of an interface that is up and not loopback; 127.0.0.1 when the
        ''' computer has none.
        ''' </summary>
        Public ReadOnly Property LocalIp() As String
            Get
                Try
                    For Each ni As NetworkInterface In NetworkInterface.GetAllNetworkInterfaces()
                        If ni.OperationalStatus <> OperationalStatus.Up OrElse ni.NetworkInterfaceType = NetworkInterfaceType.Loopback Then Continue For
                        For Each ua As UnicastIPAddressInformation In ni.GetIPProperties().UnicastAddresses
                            If ua.Address.AddressFamily = AddressFamily.InterNetwork AndAlso Not IPAddress.IsLoopback(ua.Address) Then
                                Return ua.Address.ToString()
                            End If
                        Next
                    Next
                Catch ex As Exception
                    PCLASS_B001.pub.clsTTrace.TraceError(ex)
                End Try
                Return "127.0.0.1"
            End Get
        End Property

    End Class

End Namespace
