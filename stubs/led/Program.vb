' Stand-in for the WiFi HDD LED device: listens for UDP datagrams on 127.0.0.1 at the port given
' as the first argument and prints each one (ASCII) on its own line until killed.
Imports System.Net
Imports System.Net.Sockets

Module Program
    Sub Main(ByVal args As String())
        Dim client As New UdpClient(New IPEndPoint(IPAddress.Loopback, CInt(args(0))))
        Dim from As IPEndPoint = Nothing
        Do
            Console.WriteLine(System.Text.Encoding.ASCII.GetString(client.Receive(from)))
            Console.Out.Flush()
        Loop
    End Sub
End Module
