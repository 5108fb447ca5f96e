' Replaces System.Data.Sql.SqlDataSourceEnumerator, whose GetDataSources Mono leaves unimplemented.
' It asks the SQL Server Browser on this machine only (127.0.0.1, UDP port 1434) for its instances; nothing is broadcast.
Namespace Global.System.Data.Sql

    Public NotInheritable Class SqlDataSourceEnumerator

        Public Shared ReadOnly Property Instance As New SqlDataSourceEnumerator

        Public Function GetDataSources() As DataTable
            Dim dt As New DataTable
            For Each column As String In {"ServerName", "InstanceName", "IsClustered", "Version"}
                dt.Columns.Add(column)
            Next
            Using udp As New Net.Sockets.UdpClient
                udp.Client.ReceiveTimeout = 1000
                ' Unlike the public class, which gathers the replies of every server that answers,
                ' this one reads a single reply datagram and returns the empty four-column table
                ' if none arrives within one second.
                udp.Send({3}, 1, "127.0.0.1", 1434)
                Dim answer() As Byte
                Try
                    answer = udp.Receive(Nothing)
                Catch ex As Net.Sockets.SocketException
                    Return dt
                End Try
                ' 0x05, a two-byte little-endian length, then records "ServerName;HOST;InstanceName;NAME;...;;".
                For Each record As String In Text.Encoding.ASCII.GetString(answer, 3, answer(1) + answer(2) * 256).Split({";;"}, StringSplitOptions.RemoveEmptyEntries)
                    Dim fields() As String = record.Split(";"c)
                    Dim row As DataRow = dt.NewRow()
                    For i As Integer = 0 To fields.Length - 2 Step 2
                        If dt.Columns.Contains(fields(i)) Then row(fields(i)) = fields(i + 1)
                    Next
                    If row("InstanceName").ToString() = "MSSQLSERVER" Then row("InstanceName") = ""
                    dt.Rows.Add(row)
                Next
            End Using
            Return dt
        End Function

    End Class

End Namespace
