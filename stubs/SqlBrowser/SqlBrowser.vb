' Stand-in for the SQL Server Browser service: it listens on 127.0.0.1, UDP port 1434, and answers each
' request (0x02 or 0x03) with one record per instance name given on its command line, until it is stopped.
Module SqlBrowser

    Sub Main(ByVal args() As String)
        Dim records As String = ""
        For Each name As String In args
            records &= "ServerName;" & Environment.MachineName & ";InstanceName;" & name & ";IsClustered;No;Version;9.00.1399.06;tcp;1433;;"
        Next
        Dim data() As Byte = Text.Encoding.ASCII.GetBytes(records)
        Dim answer() As Byte = New Byte() {5, CByte(data.Length Mod 256), CByte(data.Length \ 256)}.Concat(data).ToArray()
        Using udp As New Net.Sockets.UdpClient(New Net.IPEndPoint(Net.IPAddress.Loopback, 1434))
            Console.WriteLine("Listening on 127.0.0.1, UDP port 1434")
            Do
                Dim client As Net.IPEndPoint = Nothing
                Dim request() As Byte = udp.Receive(client)
                If request(0) = 2 OrElse request(0) = 3 Then udp.Send(answer, answer.Length, client)
            Loop
        End Using
    End Sub

End Module
