' Stand-in for the company's central server, which every screen of the handheld reaches through
' GetSQLResult. It listens on 127.0.0.1 and keeps its data in SQLite, created on first start from
' schema.sql and seed.sql beside it.
'
'   dotnet SynovoServer.dll [port] [dbfile]        (defaults: 9100, synovo-server.db)
'
' One request per connection, in UTF-8: the client writes it and shuts down its sending side; the
' server reads to the end, answers and closes. A request is a header line
' "loginID TAB usercode TAB action TAB n" ended by CR, then the body. The answer starts with "s"
' (success) or "e" (failure, followed by the reason, which also goes to stderr).
'   002  the body is SQL, run as sent; a query answers "s" and its rows (fields joined by TAB,
'        each row ended by CR, NULL as empty text), any other statement "s".
'   003  sales (n = 2) or purchases (n = 1), one slip line per body line.
'   004  orders.
'   006  a payment.
'   009  a stock move.
'   020  a new customer.
Imports System.Globalization
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Text
Imports Microsoft.Data.Sqlite

Module Program

    Private DbFile As String

    Sub Main(args As String())
        Dim port As Integer = 9100
        If args.Length > 0 Then port = Integer.Parse(args(0), CultureInfo.InvariantCulture)
        DbFile = Path.GetFullPath(If(args.Length > 1, args(1), "synovo-server.db"))
        If Not File.Exists(DbFile) Then CreateDatabase()

        Dim listener As New TcpListener(IPAddress.Loopback, port)
        listener.Start()
        Console.WriteLine("listening on 127.0.0.1:" & CType(listener.LocalEndpoint, IPEndPoint).Port)
        Do
            Using client As TcpClient = listener.AcceptTcpClient()
                Try
                    Serve(client)
                Catch ex As Exception
                    Console.Error.WriteLine("connection: " & ex.Message)
                End Try
            End Using
        Loop
    End Sub

    Private Sub CreateDatabase()
        Dim folder As String = AppContext.BaseDirectory
        Try
            Using conn As SqliteConnection = Open()
                Using tx As SqliteTransaction = conn.BeginTransaction()
                    Exec(conn, File.ReadAllText(Path.Combine(folder, "schema.sql")))
                    Exec(conn, File.ReadAllText(Path.Combine(folder, "seed.sql")))
                    tx.Commit()
                End Using
            End Using
        Catch
            SqliteConnection.ClearAllPools()
            File.Delete(DbFile)
            Throw
        End Try
    End Sub

    Private Function Open() As SqliteConnection
        Dim conn As New SqliteConnection(New SqliteConnectionStringBuilder With {.DataSource = DbFile}.ToString())
        conn.Open()
        ' The screens send LEFT(text, n), which SQLite lacks.
        conn.CreateFunction(Of String, Integer, String)("LEFT",
            Function(s As String, n As Integer) If(s Is Nothing OrElse s.Length <= n, s, s.Substring(0, Math.Max(n, 0))))
        Exec(conn, "PRAGMA foreign_keys = ON")
        Return conn
    End Function

    Private Sub Serve(client As TcpClient)
        client.ReceiveTimeout = 10000
        Dim stream As NetworkStream = client.GetStream()
        Dim received As New MemoryStream()
        stream.CopyTo(received)
        Dim reply As Byte() = Encoding.UTF8.GetBytes(Answer(Encoding.UTF8.GetString(received.ToArray())))
        stream.Write(reply, 0, reply.Length)
    End Sub

    Private Function Answer(request As String) As String
        Dim cut As Integer = request.IndexOf(ChrW(13))
        If cut < 0 Then Return Fail("no header line")
        Dim head As String() = request.Substring(0, cut).Split(ChrW(9))
        Dim body As String = request.Substring(cut + 1)
        If head.Length < 3 Then Return Fail("short header")
        Try
            Using conn As SqliteConnection = Open()
                If head(2) = "002" Then Return Query(conn, body)
                Using tx As SqliteTransaction = conn.BeginTransaction()
                    Select Case head(2)
                        Case "003" : Trade(conn, head, body)
                        Case "004" : Order(conn, head, body)
                        Case "006" : Payment(conn, head, body)
                        Case "009" : Move(conn, body)
                        Case "020" : NewCustomer(conn, body)
                        Case Else : Return Fail("unknown action " & head(2))
                    End Select
                    tx.Commit()
                End Using
            End Using
            Return "s"
        Catch ex As Exception
            Return Fail(head(2) & ": " & ex.Message)
        End Try
    End Function

    Private Function Fail(reason As String) As String
        Console.Error.WriteLine(reason)
        Return "e" & reason
    End Function

    ' 002: the client's own SQL text, run as it came.
    Private Function Query(conn As SqliteConnection, sql As String) As String
        Dim text As New StringBuilder("s")
        Using cmd As SqliteCommand = conn.CreateCommand()
            cmd.CommandText = sql
            Using reader As SqliteDataReader = cmd.ExecuteReader()
                Do While reader.FieldCount > 0 AndAlso reader.Read()
                    For i As Integer = 0 To reader.FieldCount - 1
                        If i > 0 Then text.Append(ChrW(9))
                        text.Append(Field(reader.GetValue(i)))
                    Next
                    text.Append(ChrW(13))
                Loop
            End Using
        End Using
        Return text.ToString()
    End Function

    ' Integers without ".0", reals in plain invariant form, for the client's Val().
    Private Function Field(value As Object) As String
        If TypeOf value Is DBNull Then Return ""
        Dim text As String
        If TypeOf value Is Double Then
            text = CDbl(value).ToString("R", CultureInfo.InvariantCulture)
        Else
            text = Convert.ToString(value, CultureInfo.InvariantCulture)
        End If
        Return text.Replace(ChrW(9), " ").Replace(ChrW(13), " ").Replace(ChrW(10), " ")
    End Function

    ' 003: fields customer name, product name, spec, boxes, pieces, total pieces, price, store's
    ' 1-based place in "SELECT code, name FROM storehouse", date, customer code, product code,
    ' discount, barcode, special-price flag.
    Private Sub Trade(conn As SqliteConnection, head As String(), body As String)
        If head.Length < 4 OrElse (head(3) <> "1" AndAlso head(3) <> "2") Then Throw New InvalidDataException("n must be 1 or 2")
        Dim isSale As Boolean = head(3) = "2"
        Dim ocode As Object = Must(conn, "SELECT ocode FROM local_user WHERE code = @p0", head(1))
        For Each line As String In Lines(body)
            Dim f As String() = Fields(line, 14)
            Dim qnt As Double = Num(f(5))
            Dim price As Double = Num(f(6))
            Dim dc As Double = Num(f(11))
            Dim place As Integer = Whole(f(7))
            If place < 1 Then Throw New InvalidDataException("bad store place " & f(7))
            ' The client's list comes in rowid order, which is code order here.
            Dim scode As Object = Must(conn, "SELECT code FROM storehouse ORDER BY rowid LIMIT 1 OFFSET @p0", place - 1)
            Dim taxtype As Long = CLng(Must(conn, "SELECT taxtype FROM customer WHERE code = @p0", f(9)))
            Must(conn, "SELECT code FROM product_m WHERE code = @p0", f(10))
            Dim amount As Double = qnt * price - dc
            Dim tax As Double = 0
            Dim total As Double = amount
            If taxtype = 1 Then
                tax = Math.Truncate(amount / 11)
            ElseIf taxtype = 2 Then
                tax = Math.Truncate(amount / 10)
                total = amount + tax
            End If
            Exec(conn, "INSERT INTO " & If(isSale, "sale", "buy") &
                 " (dealdate, ccode, scode, pcode, pname, pnorm, qnt, price, dc, amount, tax, total, ocode, ucode)" &
                 " VALUES (@p0, @p1, @p2, @p3, @p4, @p5, @p6, @p7, @p8, @p9, @p10, @p11, @p12, @p13)",
                 DateField(f(8)), f(9), scode, f(10), f(1), f(2), qnt, price, dc, amount, tax, total, ocode, head(1))
            AddStock(conn, f(10), ocode, scode, If(isSale, -qnt, qnt))
            If isSale Then
                Exec(conn, "UPDATE customer SET curn_baln_sale = curn_baln_sale + @p0 WHERE code = @p1", total, f(9))
            Else
                Exec(conn, "UPDATE customer SET curn_baln_buy = curn_baln_buy + @p0 WHERE code = @p1", total, f(9))
            End If
        Next
    End Sub

    ' 004: fields 0 to 11 as in 003, with field 7 the order date, 8 the delivery date and 11 the
    ' kind ("1" 수주, "0" 발주). Lines with the same customer, dates and kind make one order.
    Private Sub Order(conn As SqliteConnection, head As String(), body As String)
        Dim ocode As Object = Must(conn, "SELECT ocode FROM local_user WHERE code = @p0", head(1))
        Dim orders As New Dictionary(Of String, Object)
        For Each line As String In Lines(body)
            Dim f As String() = Fields(line, 12)
            Dim kind As Integer = Whole(f(11))
            If kind <> 0 AndAlso kind <> 1 Then Throw New InvalidDataException("bad kind " & f(11))
            Must(conn, "SELECT code FROM customer WHERE code = @p0", f(9))
            Must(conn, "SELECT code FROM product_m WHERE code = @p0", f(10))
            Dim key As String = f(9) & ChrW(9) & DateField(f(7)) & ChrW(9) & DateField(f(8)) & ChrW(9) & kind
            Dim ordno As Object = Nothing
            If Not orders.TryGetValue(key, ordno) Then
                ordno = Scalar(conn, "INSERT INTO ordbook_m (ccode, orddate, deldate, kind, ocode, ucode)" &
                               " VALUES (@p0, @p1, @p2, @p3, @p4, @p5) RETURNING ordno",
                               f(9), f(7), f(8), kind, ocode, head(1))
                orders(key) = ordno
            End If
            Exec(conn, "INSERT INTO ordbook_s (ordno, seq, pcode, pname, pnorm, boxqnt, qnt, totqnt, price)" &
                 " VALUES (@p0, (SELECT COUNT(*) + 1 FROM ordbook_s WHERE ordno = @p0), @p1, @p2, @p3, @p4, @p5, @p6, @p7)",
                 ordno, f(10), f(1), f(2), Num(f(3)), Num(f(4)), Num(f(5)), Num(f(6)))
        Next
    End Sub

    ' 006: office, customer code, amount, discount, memo, type (1 cash, 5 card), card part, card
    ' code, points saved, points used.
    Private Sub Payment(conn As SqliteConnection, head As String(), body As String)
        Dim f As String() = Fields(OneLine(body), 10)
        Dim amount As Double = Num(f(2))
        Dim dc As Double = Num(f(3))
        Dim points As Double = Num(f(8)) - Num(f(9))
        If Exec(conn, "UPDATE customer SET curn_baln_sale = curn_baln_sale - @p0, curnpoint = curnpoint + @p1 WHERE code = @p2",
                amount + dc, points, f(1)) = 0 Then Throw New InvalidDataException("no customer " & f(1))
        Exec(conn, "INSERT INTO receive (dealdate, ocode, ccode, amount, dc, memo, type, cardpart, cardcode, savepoint, usepoint, ucode)" &
             " VALUES (@p0, @p1, @p2, @p3, @p4, @p5, @p6, @p7, @p8, @p9, @p10, @p11)",
             TodayText(), Whole(f(0)), f(1), amount, dc, f(4), Whole(f(5)), f(6).Trim(), f(7).Trim(), Num(f(8)), Num(f(9)), head(1))
    End Sub

    ' 009: kind (1 new, 2 add to today's row for the same route, product and user), source office,
    ' source store, target office, target store, product code, quantity, quantity already
    ' recorded, user code, price.
    Private Sub Move(conn As SqliteConnection, body As String)
        Dim f As String() = Fields(OneLine(body), 10)
        Dim kind As Integer = Whole(f(0))
        Dim oo As Integer = Whole(f(1)), so As Integer = Whole(f(2)), oi As Integer = Whole(f(3)), si As Integer = Whole(f(4))
        Dim qnt As Double = Num(f(6))
        If oo = oi AndAlso so = si Then Throw New InvalidDataException("same source and target")
        Must(conn, "SELECT code FROM office WHERE code = @p0", oo)
        Must(conn, "SELECT code FROM office WHERE code = @p0", oi)
        Must(conn, "SELECT code FROM storehouse WHERE code = @p0", so)
        Must(conn, "SELECT code FROM storehouse WHERE code = @p0", si)
        Must(conn, "SELECT code FROM product_m WHERE code = @p0", f(5))
        If kind = 1 Then
            Exec(conn, "INSERT INTO invn_move (dealdate, ocode_o, scode_o, ocode_i, scode_i, pcode, qnt, price, regucode)" &
                 " VALUES (@p0, @p1, @p2, @p3, @p4, @p5, @p6, @p7, @p8)",
                 TodayText(), oo, so, oi, si, f(5), qnt, Num(f(9)), f(8))
        ElseIf kind = 2 Then
            If Exec(conn, "UPDATE invn_move SET qnt = @p0 WHERE dealdate = @p1 AND ocode_o = @p2 AND scode_o = @p3" &
                    " AND ocode_i = @p4 AND scode_i = @p5 AND pcode = @p6 AND regucode = @p7",
                    Num(f(7)) + qnt, TodayText(), oo, so, oi, si, f(5), f(8)) = 0 Then Throw New InvalidDataException("no move to add to")
        Else
            Throw New InvalidDataException("bad kind " & f(0))
        End If
        AddStock(conn, f(5), oo, so, -qnt)
        AddStock(conn, f(5), oi, si, qnt)
    End Sub

    ' 020: part (0 매입처, 1 매출처, 2 both), tax type (0 none, 1 included, 2 added), code, name,
    ' CEO, business number, phone, fax, mobile, zip, address 1, address 2, business type, business
    ' item, e-mail, memo, office.
    Private Sub NewCustomer(conn As SqliteConnection, body As String)
        Dim f As String() = Fields(OneLine(body), 17)
        Dim part As Integer = Whole(f(0))
        Dim taxtype As Integer = Whole(f(1))
        If part < 0 OrElse part > 2 OrElse taxtype < 0 OrElse taxtype > 2 Then Throw New InvalidDataException("bad part or tax type")
        If f(2).Trim() = "" OrElse f(3).Trim() = "" Then Throw New InvalidDataException("code and name are required")
        Exec(conn, "INSERT INTO customer (part, taxtype, code, compname, ceoname, compsn, telno1, faxno, hp, zipcode," &
             " addr1, addr2, uptae, upjong, email, memo, ocode)" &
             " VALUES (@p0, @p1, @p2, @p3, @p4, @p5, @p6, @p7, @p8, @p9, @p10, @p11, @p12, @p13, @p14, @p15, @p16)",
             part, taxtype, f(2).Trim(), f(3), f(4), f(5), f(6), f(7), f(8), f(9), f(10), f(11), f(12), f(13), f(14), f(15), Whole(f(16)))
    End Sub

    Private Sub AddStock(conn As SqliteConnection, pcode As String, ocode As Object, scode As Object, delta As Double)
        Exec(conn, "INSERT INTO invn_real (pcode, ocode, scode, qnt) VALUES (@p0, @p1, @p2, @p3)" &
             " ON CONFLICT (pcode, ocode, scode) DO UPDATE SET qnt = qnt + excluded.qnt",
             pcode, ocode, scode, delta)
    End Sub

    Private Function Lines(body As String) As String()
        Dim found As String() = body.Split(New Char() {ChrW(13), ChrW(10)}, StringSplitOptions.RemoveEmptyEntries)
        If found.Length = 0 Then Throw New InvalidDataException("empty body")
        Return found
    End Function

    Private Function OneLine(body As String) As String
        Dim found As String() = Lines(body)
        If found.Length <> 1 Then Throw New InvalidDataException("one record expected")
        Return found(0)
    End Function

    Private Function Fields(line As String, count As Integer) As String()
        Dim f As String() = line.Split(ChrW(9))
        If f.Length <> count Then Throw New InvalidDataException(count & " fields expected, got " & f.Length)
        Return f
    End Function

    Private Function Num(text As String) As Double
        Return Double.Parse(text, NumberStyles.Float, CultureInfo.InvariantCulture)
    End Function

    Private Function Whole(text As String) As Integer
        Return Integer.Parse(text, NumberStyles.Integer, CultureInfo.InvariantCulture)
    End Function

    ' A date field must be yyyy-MM-dd.
    Private Function DateField(text As String) As String
        Date.ParseExact(text, "yyyy-MM-dd", CultureInfo.InvariantCulture)
        Return text
    End Function

    Private Function TodayText() As String
        Return Date.Today.ToString("yyyy-MM-dd", CultureInfo.InvariantCulture)
    End Function

    ' Runs sql with values bound to @p0, @p1, ... in order; returns the rows changed.
    Private Function Exec(conn As SqliteConnection, sql As String, ParamArray values As Object()) As Integer
        Using cmd As SqliteCommand = Command(conn, sql, values)
            Return cmd.ExecuteNonQuery()
        End Using
    End Function

    ' The first column of the first row, or Nothing when there is no row.
    Private Function Scalar(conn As SqliteConnection, sql As String, ParamArray values As Object()) As Object
        Using cmd As SqliteCommand = Command(conn, sql, values)
            Return cmd.ExecuteScalar()
        End Using
    End Function

    ' As Scalar, but no row (or NULL) is a bad record.
    Private Function Must(conn As SqliteConnection, sql As String, ParamArray values As Object()) As Object
        Dim value As Object = Scalar(conn, sql, values)
        If value Is Nothing OrElse TypeOf value Is DBNull Then Throw New InvalidDataException("not found: " & String.Join(", ", values))
        Return value
    End Function

    Private Function Command(conn As SqliteConnection, sql As String, values As Object()) As SqliteCommand
        Dim cmd As SqliteCommand = conn.CreateCommand()
        cmd.CommandText = sql
        For i As Integer = 0 To values.Length - 1
            cmd.Parameters.AddWithValue("@p" & i, If(values(i), DBNull.Value))
        Next
        Return cmd
    End Function

End Module
