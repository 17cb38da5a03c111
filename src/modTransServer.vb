''' <summary>
''' The one road to the central server. A request is a header line (login ID, user code, action,
''' field count, joined by TAB and ended by CR) and a body; the reply starts with "s" on success
''' or "e" on failure, and a "002" reply holds rows ended by CR with fields joined by TAB.
''' </summary>
Public Module modTransServer

    ''' <summary>The server's address and port, from the settings.</summary>
    Public g_sServerIP As String
    Public g_nServerPort As Integer

    ''' <summary>The user's office, read from the user's local_user row at the start.</summary>
    Public g_nOcode As Integer

    ''' <summary>
    ''' Sends one request and returns the server's whole reply, or "e" when no server answers.
    ''' </summary>
    Public Function GetSQLResult(ByVal sRequest As String) As String
        Try
            Using client As New Net.Sockets.TcpClient(g_sServerIP, g_nServerPort)
                Dim stream As Net.Sockets.NetworkStream = client.GetStream()
                Dim data() As Byte = Text.Encoding.UTF8.GetBytes(sRequest)
                stream.Write(data, 0, data.Length)
                client.Client.Shutdown(Net.Sockets.SocketShutdown.Send)
                Using reader As New IO.StreamReader(stream, Text.Encoding.UTF8)
                    Dim sReply As String = reader.ReadToEnd()
                    If sReply = "" Then Return "e"
                    Return sReply
                End Using
            End Using
        Catch ex As Exception
            Return "e"
        End Try
    End Function

    ''' <summary>Sends one "002" request: SQL text, with the number of fields the caller reads.</summary>
    Public Function SendSQL(ByVal sSQL As String, ByVal nField As Integer) As String
        Return GetSQLResult(g_sLogginID & vbTab & g_sUsercode & vbTab & "002" & vbTab & nField & vbCr & sSQL)
    End Function

    ''' <summary>The first field of the first row, or "" when there is none.</summary>
    Public Function GetRecordSVR(ByVal sTable As String, ByVal sField As String, ByVal sWhere As String) As String
        Dim sResult As String = SendSQL("SELECT " & sField & " FROM " & sTable & " WHERE " & sWhere & " LIMIT 1 ", 1)
        If sResult.Substring(0, 1) = "e" Then Return ""
        Return sResult.Substring(1).Split(vbCr)(0).Split(vbTab)(0)
    End Function

    ''' <summary>The number of rows that meet the condition; 0 when the server does not answer.</summary>
    Public Function GetSQLCountSVR(ByVal sTable As String, ByVal sWhere As String) As Integer
        Dim sResult As String = SendSQL("SELECT COUNT(*) FROM " & sTable & " WHERE " & sWhere, 1)
        If sResult.Substring(0, 1) = "e" Then Return 0
        Return CInt(Val(sResult.Substring(1)))
    End Function

    ''' <summary>Deletes the rows that meet the condition; True once the server has done it.</summary>
    Public Function Data_Del(ByVal sTable As String, ByVal sWhere As String) As Boolean
        Return SendSQL("DELETE FROM " & sTable & " WHERE " & sWhere, 0).StartsWith("s")
    End Function

End Module
