' Stand-in for SQL Server: one client connection. PRELOGIN, LOGIN7 (the SQL login is passed through to
' MariaDB), SQL batches, RPC procedure calls and attention, each carried out on the session's own
' MySqlConnector connection; results, output parameters and errors go back as TDS tokens. A call that
' misses a procedure of a database made from a template (see CopyTemplateRoutines) gets the template's first.
Imports System.Text.RegularExpressions

Friend Class TdsSession
    Private ReadOnly Client As TcpClient
    Private ReadOnly Net As NetworkStream
    Private ReadOnly Id As Integer
    Private ReadOnly W As TdsWriter
    Private Db As MySqlConnection
    Private LoginDb As String = ""
    Private Cancelled As Boolean

    ' Parameter lists {name, mode} of MariaDB procedures, by "database.procedure".
    Private Shared ReadOnly ProcParams As New Dictionary(Of String, List(Of String()))(StringComparer.OrdinalIgnoreCase)
    Private Shared ReadOnly UseDb As New Regex("^\s*use\s+(?:\[([^\]]+)\]|`([^`]+)`|([^\s;]+))\s*;?\s*$", RegexOptions.IgnoreCase)

    Private Class RpcParam
        Public Name As String
        Public Output As Boolean
        Public Type As TdsType
        Public Value As Object
    End Class

    Sub New(client As TcpClient, id As Integer)
        Me.Client = client
        Me.Id = id
        client.NoDelay = True
        Net = client.GetStream()
        W = New TdsWriter(Net) With {.Spid = id}
    End Sub

    Public Sub Run()
        Try
            Do
                Dim type, status As Integer
                Dim msg = ReadMessage(type, status)
                If msg Is Nothing Then Exit Do
                Cancelled = False
                If (status And &H18) <> 0 AndAlso Db IsNot Nothing Then ResetSession()
                Select Case type
                    Case PKT_PRELOGIN : PreLogin()
                    Case PKT_LOGIN7 : If Not Login(msg) Then Exit Do
                    Case PKT_SQLBATCH : Batch(msg)
                    Case PKT_RPC : Rpc(msg)
                    Case PKT_ATTENTION : W.Done(DONE, DONE_ATTN, 0, 0) : W.Flush(True)
                    Case Else
                        ' Real SQL Server also serves bulk load and transaction manager requests.
                        ' Here any packet type not listed gets this error, so
                        ' SqlConnection.BeginTransaction and SqlBulkCopy fail with it.
                        W.ErrorToken(50000, 16, "Request type " & type & " is not supported by the SQL Server stand-in.", "")
                        W.Done(DONE, DONE_ERROR, 0, 0)
                        W.Flush(True)
                End Select
                If Db IsNot Nothing AndAlso Db.State <> ConnectionState.Open Then Exit Do   ' MariaDB connection lost
            Loop
        Catch ex As Exception When TypeOf ex Is IOException OrElse TypeOf ex Is SocketException OrElse TypeOf ex Is ObjectDisposedException
            ' the client went away
        Catch ex As Exception
            Console.Error.WriteLine("session " & Id & ": " & ex.ToString())
        Finally
            If Db IsNot Nothing Then Db.Dispose()
            Client.Close()
            Log("[" & Id & "] closed")
        End Try
    End Sub

    ' One client message: its packets joined until the end-of-message bit. Nothing when the client closed.
    Private Function ReadMessage(ByRef type As Integer, ByRef status As Integer) As Byte()
        Dim ms As New MemoryStream()
        Dim first = True
        Do
            Dim h = ReadExact(8)
            If h Is Nothing Then Return Nothing
            If first Then type = h(0) : status = h(1) : first = False
            Dim body = ReadExact(((CInt(h(2)) << 8) Or h(3)) - 8)
            If body Is Nothing Then Return Nothing
            ms.Write(body, 0, body.Length)
            If (h(1) And 1) <> 0 Then Return ms.ToArray()
        Loop
    End Function

    Private Function ReadExact(n As Integer) As Byte()
        Dim b(n - 1) As Byte
        Dim got = 0
        While got < n
            Dim k = Net.Read(b, got, n - got)
            If k <= 0 Then Return Nothing
            got += k
        End While
        Return b
    End Function

    ' While a response is being sent, anything the client sends is an attention (cancel).
    Private Function CheckAttention() As Boolean
        If Not Cancelled AndAlso Client.Available > 0 Then
            Dim type, status As Integer
            Dim msg = ReadMessage(type, status)
            If msg Is Nothing OrElse type = PKT_ATTENTION Then Cancelled = True
        End If
        Return Cancelled
    End Function

    ' ---- login ----

    Private Sub PreLogin()
        ' Options VERSION, ENCRYPTION = ENCRYPT_NOT_SUP, INSTOPT, MARS = off; offsets (big-endian) from the message start.
        Dim options = {0, 6, 1, 1, 2, 1, 4, 1}
        ' Encryption is always declined, so the login and all later traffic go in clear. Real SQL
        ' Server encrypts at least the login packet when the client can. A client that requires
        ' encryption gets no connection here.
        Dim offset = 4 * 5 + 1
        For i = 0 To options.Length - 1 Step 2
            W.U8(options(i))
            W.U8(offset >> 8) : W.U8(offset)
            W.U8(options(i + 1) >> 8) : W.U8(options(i + 1))
            offset += options(i + 1)
        Next
        W.U8(&HFF)
        W.Bytes({15, 0, &H7, &HD0, 0, 0})   ' version 15.0.2000
        W.U8(2)                             ' ENCRYPT_NOT_SUP
        W.U8(0)                             ' instance name accepted
        W.U8(0)                             ' MARS off
        W.Flush(True)
    End Sub

    ' LOGIN7: variable-length fields are (offset, length in characters) pairs from byte 36 on.
    Private Shared Function LoginField(msg As Byte(), at As Integer, isPassword As Boolean) As String
        Dim off = BitConverter.ToUInt16(msg, at), chars = BitConverter.ToUInt16(msg, at + 2)
        Dim b(chars * 2 - 1) As Byte
        Array.Copy(msg, off, b, 0, b.Length)
        If isPassword Then
            For i = 0 To b.Length - 1   ' undo the obfuscation: XOR with A5, then swap the nibbles
                Dim x = b(i) Xor &HA5
                b(i) = CByte(((x << 4) And &HF0) Or (x >> 4))
            Next
        End If
        Return Encoding.Unicode.GetString(b)
    End Function

    Private Function Login(msg As Byte()) As Boolean
        Dim packetSize = BitConverter.ToInt32(msg, 8)
        Dim user = LoginField(msg, 40, False)
        Dim password = LoginField(msg, 44, True)
        LoginDb = LoginField(msg, 68, False)
        Log("[" & Id & "] login " & user & " database " & LoginDb)
        Try
            Dim csb As New MySqlConnectionStringBuilder(MariaDb) With {
                .UserID = user, .Password = password, .Database = LoginDb,
                .AllowUserVariables = True, .GuidFormat = MySqlGuidFormat.None, .ConvertZeroDateTime = True,
                .DefaultCommandTimeout = 0}
            If MariaDb.IndexOf("ssl", StringComparison.OrdinalIgnoreCase) < 0 Then csb.SslMode = MySqlSslMode.None
            Db = New MySqlConnection(csb.ConnectionString)
            Db.Open()
        Catch ex As Exception
            If Db IsNot Nothing Then Db.Dispose()
            Db = Nothing
            Dim my = TryCast(ex, MySqlException)
            If my IsNot Nothing AndAlso my.Number = 1049 Then
                W.ErrorToken(4060, 11, "Cannot open database """ & LoginDb & """ requested by the login. The login failed.", "")
            End If
            Dim text = "Login failed for user '" & user & "'."
            If my Is Nothing OrElse (my.Number <> 1045 AndAlso my.Number <> 1049) Then text &= " " & ex.Message
            W.ErrorToken(18456, 14, text, "")
            W.Done(DONE, DONE_ERROR, 0, 0)
            W.Flush(True)
            Log("[" & Id & "] login failed: " & ex.Message)
            Return False
        End Try

        ' Real SQL Server also sends a language change and informational messages such as the
        ' changed database context. No INFO token is sent here, so SqlConnection.InfoMessage stays
        ' silent after login.
        W.EnvChange(1, LoginDb, "master")
        Dim collation As New TdsWriter()
        collation.U8(7) : collation.U8(5) : collation.Bytes(DefaultCollation) : collation.U8(0)
        W.Token(ENVCHANGE, collation)
        Dim ack As New TdsWriter()
        ack.U8(1)                            ' SQL_TSQL
        ' TDS 7.4 is acknowledged whatever version the client asked for. Real SQL Server answers
        ' with the lower of the client's version and its own.
        ack.Bytes({&H74, 0, 0, 4})           ' TDS 7.4
        ack.BVarchar("Microsoft SQL Server")
        ack.Bytes({15, 0, &H7, &HD0})
        W.Token(LOGINACK, ack)
        If packetSize < 512 OrElse packetSize > 32767 Then packetSize = If(packetSize = 0, 4096, Math.Max(512, Math.Min(32767, packetSize)))
        W.EnvChange(4, packetSize.ToString(), "4096")
        W.Done(DONE, DONE_FINAL, 0, 0)
        W.Flush(True)
        W.PacketSize = packetSize
        Return True
    End Function

    ' A pooled SqlConnection is being reused: back to the database of the login.
    Private Sub ResetSession()
        ' Only the current database is restored. On a reset request, real SQL Server also drops
        ' temporary tables and returns SET options and other session state to the login's. Any
        ' such state in MariaDB therefore carries over to the next pooled use.
        If LoginDb <> "" AndAlso Not String.Equals(Db.Database, LoginDb, StringComparison.OrdinalIgnoreCase) Then Db.ChangeDatabase(LoginDb)
    End Sub

    ' ---- SQL batch ----

    Private Sub Batch(msg As Byte())
        Dim r As New TdsReader(msg)
        r.SkipAllHeaders()
        Dim sql = Encoding.Unicode.GetString(msg, r.Pos, msg.Length - r.Pos)
        If LogRequests Then Log("[" & Id & "] SQL " & OneLine(sql))
        Try
            ' USE is recognised only when it is the whole batch. Real SQL Server also switches
            ' database on a USE among other statements, which here is left to MariaDB along with
            ' the rest of the batch.
            Dim m = UseDb.Match(sql)
            If m.Success Then
                Dim name = m.Groups(1).Value & m.Groups(2).Value & m.Groups(3).Value
                Dim old = Db.Database
                Db.ChangeDatabase(name)
                W.EnvChange(1, name, old)
                W.Done(DONE, DONE_FINAL, 0, 0)
            Else
                If sql.IndexOf("procedure", StringComparison.OrdinalIgnoreCase) >= 0 Then
                    SyncLock ProcParams
                        ProcParams.Clear()
                    End SyncLock
                End If
                Using cmd As New MySqlCommand(sql, Db)
                    Dim affected = RunCommand(cmd, DONE)
                    ' One DONE closes the whole batch with RunCommand's count. Real SQL Server
                    ' sends a DONE with its own row count for each statement.
                    If Not Cancelled Then W.Done(DONE, If(affected >= 0, DONE_COUNT, 0), CMD_DML, Math.Max(affected, 0))
                End Using
            End If
        Catch ex As Exception
            If Not Cancelled Then
                SendError(ex, "")
                W.Done(DONE, DONE_ERROR, 0, 0)
            End If
        End Try
        If Cancelled Then W.Done(DONE, DONE_ATTN, 0, 0)
        W.Flush(True)
    End Sub

    ' ---- RPC ----

    Private Sub Rpc(msg As Byte())
        Dim r As New TdsReader(msg)
        r.SkipAllHeaders()
        Do While Not r.AtEnd AndAlso Not Cancelled
            Dim name As String = Nothing, procId = 0
            Dim ps As New List(Of RpcParam)
            Try
                Dim nameLen = r.U16()
                If nameLen = &HFFFF Then procId = r.U16() Else name = r.Unicode(nameLen)
                r.U16()   ' option flags
                While Not r.AtEnd AndAlso r.Peek() <> &H80 AndAlso r.Peek() <> &HFF AndAlso r.Peek() <> &HFE
                    Dim p As New RpcParam()
                    p.Name = r.BVarchar()
                    p.Output = (r.U8() And 1) <> 0
                    p.Type = ReadTypeInfo(r)
                    p.Value = ReadValue(r, p.Type)
                    ps.Add(p)
                End While
                If Not r.AtEnd Then r.U8()   ' separator before the next call of the batch
            Catch ex As Exception
                SendError(ex, name)
                W.Done(DONEPROC, DONE_ERROR, 0, 0)
                Exit Do
            End Try
            RunRpc(name, procId, ps, If(r.AtEnd, DONE_FINAL, DONE_MORE))
        Loop
        If Cancelled Then W.Done(DONE, DONE_ATTN, 0, 0)
        W.Flush(True)
    End Sub

    Private Sub RunRpc(name As String, procId As Integer, ps As List(Of RpcParam), more As Integer)
        If LogRequests Then
            Dim args = ps.ConvertAll(Function(p) p.Name & If(p.Output, " OUT", "") & "=" & If(IsDBNull(p.Value), "NULL", OneLine(ToStr(p.Value))))
            Log("[" & Id & "] RPC " & If(name, "#" & procId) & " " & String.Join(", ", args))
        End If
        Try
            Dim outs = ps.ConvertAll(Function(p) p.Value)
            Dim affected As Integer
            If procId = 10 OrElse (name IsNot Nothing AndAlso name.EndsWith("sp_executesql", StringComparison.OrdinalIgnoreCase)) Then
                affected = ExecuteSql(ps)
            ElseIf name Is Nothing Then
                ' Real SQL Server also accepts the other well-known procedure ids, such as those
                ' of sp_prepare and sp_execute. Here every id except sp_executesql's fails.
                Throw New NotSupportedException("RPC procedure id " & procId & " is not supported by the SQL Server stand-in.")
            Else
                affected = CallProcedure(name, ps, outs)
            End If
            If Cancelled Then Return
            If affected > 0 Then W.Done(DONEINPROC, DONE_MORE Or DONE_COUNT, CMD_DML, affected)
            Dim values As New TdsWriter()    ' built whole first, so a failed conversion leaves no broken token
            For k = 0 To ps.Count - 1
                If ps(k).Output Then
                    Dim t = OutputType(ps(k).Type)
                    values.U8(RETURNVALUE)
                    values.U16(k)
                    values.BVarchar(ps(k).Name)
                    values.U8(1)            ' output parameter
                    values.I32(0)           ' user type
                    values.U16(1)           ' flags: nullable
                    WriteTypeInfo(values, t)
                    WriteValue(values, t, outs(k))
                End If
            Next
            ' The return status is always 0. Real SQL Server sends the procedure's RETURN value,
            ' so a SqlParameter with direction ReturnValue always reads 0 here.
            W.U8(RETURNSTATUS) : W.I32(0)
            W.Bytes(values.ToArray())
            W.Done(DONEPROC, more, 0, 0)
        Catch ex As Exception
            If Cancelled Then Return
            SendError(ex, name)
            W.Done(DONEPROC, more Or DONE_ERROR, 0, 0)
        End Try
    End Sub

    ' A MariaDB procedure takes its parameters by position: the caller's named parameters are put in the
    ' procedure's order (missing ones NULL); OUT/INOUT ones go through session variables read back afterwards.
    Private Function CallProcedure(name As String, ps As List(Of RpcParam), outs As List(Of Object)) As Integer
        Dim parts = name.Replace("[", "").Replace("]", "").Split("."c)
        Dim proc = parts(parts.Length - 1)
        Dim dbName = If(parts.Length >= 3 AndAlso parts(0) <> "", parts(0), Db.Database)
        For attempt = 1 To 2
            Dim defs = GetProcParams(dbName, proc)
            Dim sets As New List(Of String), args As New List(Of String), reads As New List(Of String)
            Dim readInto As New List(Of Integer)
            Dim affected As Integer
            Using cmd As New MySqlCommand() With {.Connection = Db}
                For i = 0 To defs.Count - 1
                    Dim pname = defs(i)(0)
                    Dim k = ps.FindIndex(Function(p) String.Equals(p.Name.TrimStart("@"c), pname, StringComparison.OrdinalIgnoreCase))
                    ' A parameter that the procedure has but the caller left out becomes NULL, and
                    ' a caller's parameter that the procedure lacks is dropped. Real SQL Server
                    ' uses the declared default, raises an error when there is none, and rejects
                    ' unknown parameter names.
                    cmd.Parameters.AddWithValue("@p" & i, If(k >= 0, ps(k).Value, DBNull.Value))
                    If defs(i)(1) = "IN" Then
                        args.Add("@p" & i)
                    Else
                        Dim var = "@_tds_out" & i
                        sets.Add(var & " = @p" & i)
                        args.Add(var)
                        If k >= 0 Then reads.Add(var) : readInto.Add(k)
                    End If
                Next
                cmd.CommandText = If(sets.Count > 0, "SET " & String.Join(", ", sets) & "; ", "") &
                    "CALL " & Quote(dbName) & "." & Quote(proc) & "(" & String.Join(", ", args) & ")"
                Try
                    affected = RunCommand(cmd, DONEINPROC)
                Catch ex As MySqlException When ex.Number = 1318 AndAlso attempt = 1
                    SyncLock ProcParams      ' wrong number of arguments: the procedure changed since it was cached
                        ProcParams.Remove(dbName & "." & proc)
                    End SyncLock
                    Continue For
                Catch ex As MySqlException When ex.Number = 1305 AndAlso attempt = 1 AndAlso CopyTemplateRoutines(dbName)
                    Continue For             ' the procedure (or a function it calls) came from the template
                End Try
            End Using
            If reads.Count > 0 AndAlso Not Cancelled Then
                Using cmd As New MySqlCommand("SELECT " & String.Join(", ", reads), Db)
                    Using rd = cmd.ExecuteReader()
                        rd.Read()
                        For j = 0 To reads.Count - 1
                            outs(readInto(j)) = rd.GetValue(j)
                        Next
                    End Using
                End Using
            End If
            Return affected
        Next
        Return -1
    End Function

    ' A database made from a template has the comment 'template=<database>' (WIALXSystem.spADDnSaveAsDB):
    ' it gets the template's procedures and functions that it lacks, as SHOW CREATE gives them, created
    ' with it as the default database. False: no template, or nothing was missing.
    Private Function CopyTemplateRoutines(dbName As String) As Boolean
        Dim template As String, routines As New List(Of String)
        Using cmd As New MySqlCommand("SELECT SUBSTRING(SCHEMA_COMMENT, 10) FROM information_schema.SCHEMATA " &
                                      "WHERE SCHEMA_NAME = @db AND SCHEMA_COMMENT LIKE 'template=%'", Db)
            cmd.Parameters.AddWithValue("@db", dbName)
            template = TryCast(cmd.ExecuteScalar(), String)
        End Using
        If String.IsNullOrEmpty(template) Then Return False
        Using cmd As New MySqlCommand("SELECT CONCAT('SHOW CREATE ', ROUTINE_TYPE, ' `', REPLACE(ROUTINE_SCHEMA, '`', '``'), '`.`', " &
                                      "REPLACE(ROUTINE_NAME, '`', '``'), '`') FROM information_schema.ROUTINES t WHERE ROUTINE_SCHEMA = @t " &
                                      "AND NOT EXISTS (SELECT 1 FROM information_schema.ROUTINES r WHERE r.ROUTINE_SCHEMA = @db " &
                                      "AND r.ROUTINE_NAME = t.ROUTINE_NAME AND r.ROUTINE_TYPE = t.ROUTINE_TYPE)", Db)
            cmd.Parameters.AddWithValue("@t", template)
            cmd.Parameters.AddWithValue("@db", dbName)
            Using rd = cmd.ExecuteReader()
                While rd.Read()
                    routines.Add(rd.GetString(0))
                End While
            End Using
        End Using
        Dim old = Db.Database
        Db.ChangeDatabase(dbName)
        Try
            For Each show In routines
                Dim text As String = Nothing
                Using cmd As New MySqlCommand(show, Db), rd = cmd.ExecuteReader()
                    If rd.Read() AndAlso Not rd.IsDBNull(2) Then text = rd.GetString(2)
                End Using
                If text Is Nothing Then Continue For
                Try
                    Using cmd As New MySqlCommand(text, Db)
                        cmd.ExecuteNonQuery()
                    End Using
                Catch ex As MySqlException When ex.Number = 1304
                    ' another session created it meanwhile
                End Try
            Next
        Finally
            Db.ChangeDatabase(old)
        End Try
        Log("[" & Id & "] " & routines.Count & " routines copied from " & template & " into " & dbName)
        Return routines.Count > 0
    End Function

    Private Function GetProcParams(dbName As String, proc As String) As List(Of String())
        Dim key = dbName & "." & proc
        Dim list As List(Of String()) = Nothing
        SyncLock ProcParams
            If ProcParams.TryGetValue(key, list) Then Return list
        End SyncLock
        list = New List(Of String())
        Using cmd As New MySqlCommand("SELECT PARAMETER_NAME, PARAMETER_MODE FROM information_schema.PARAMETERS " &
                                      "WHERE SPECIFIC_SCHEMA = @db AND SPECIFIC_NAME = @name AND ROUTINE_TYPE = 'PROCEDURE' " &
                                      "AND ORDINAL_POSITION > 0 ORDER BY ORDINAL_POSITION", Db)
            cmd.Parameters.AddWithValue("@db", dbName)
            cmd.Parameters.AddWithValue("@name", proc)
            Using rd = cmd.ExecuteReader()
                While rd.Read()
                    list.Add({rd.GetString(0), rd.GetString(1).ToUpperInvariant()})
                End While
            End Using
        End Using
        If list.Count > 0 Then
            SyncLock ProcParams
                ProcParams(key) = list
            End SyncLock
        End If
        Return list
    End Function

    ' sp_executesql @stmt, @params, @p1, ...: MySqlConnector fills the @names of the statement itself.
    Private Function ExecuteSql(ps As List(Of RpcParam)) As Integer
        Dim sql = ToStr(ps(0).Value)
        If LogRequests Then Log("[" & Id & "]   " & OneLine(sql))
        Using cmd As New MySqlCommand(sql, Db)
            ' The @params declaration in ps(1) is skipped, and values go with the types
            ' MySqlConnector infers. Real SQL Server converts each value to its declared type and
            ' rejects parameters that are not declared.
            For k = 2 To ps.Count - 1
                cmd.Parameters.AddWithValue(If(ps(k).Name.StartsWith("@"), ps(k).Name, "@" & ps(k).Name), ps(k).Value)
            Next
            Return RunCommand(cmd, DONEINPROC)
        End Using
    End Function

    ' ---- results ----

    ' Sends every result set of the command; returns the rows affected (-1: none reported).
    Private Function RunCommand(cmd As MySqlCommand, doneToken As Integer) As Integer
        Using rd = cmd.ExecuteReader()
            Do
                If rd.FieldCount > 0 Then
                    WriteResultSet(rd, doneToken)
                    If Cancelled Then Return -1
                End If
            Loop While rd.NextResult()
            Return rd.RecordsAffected
        End Using
    End Function

    Private Sub WriteResultSet(rd As MySqlDataReader, doneToken As Integer)
        Dim n = rd.FieldCount
        Dim schema As DataTable = Nothing
        Try
            schema = rd.GetSchemaTable()
        Catch
        End Try
        Dim rows As New List(Of Object())
        While rd.Read()
            Dim vals(n - 1) As Object
            rd.GetValues(vals)
            rows.Add(vals)
        End While
        Dim types(n - 1) As TdsType
        Dim meta As New TdsWriter()
        meta.U8(COLMETADATA) : meta.U16(n)
        For i = 0 To n - 1
            types(i) = ColumnType(rd, schema, i, rows)
            meta.I32(0)       ' user type
            meta.U16(1)       ' flags: nullable
            WriteTypeInfo(meta, types(i))
            meta.BVarchar(rd.GetName(i))
        Next
        W.Bytes(meta.ToArray())
        Dim row As New TdsWriter()
        For k = 0 To rows.Count - 1
            row.Buf.SetLength(0)
            row.U8(ROWTOKEN)
            For i = 0 To n - 1
                WriteValue(row, types(i), rows(k)(i))
            Next
            W.Bytes(row.ToArray())
            W.Flush(False)
            If (k And 31) = 31 AndAlso CheckAttention() Then Return
        Next
        W.Done(doneToken, DONE_MORE Or DONE_COUNT, CMD_SELECT, rows.Count)
    End Sub

    ' The TDS type a MariaDB column is sent as. Computed integer columns (COUNT, SUM of integers) come
    ' back as int, as SQL Server types them, when their values fit.
    Private Shared Function ColumnType(rd As MySqlDataReader, schema As DataTable, i As Integer, rows As List(Of Object())) As TdsType
        Dim ft = rd.GetFieldType(i)
        Dim typeName = rd.GetDataTypeName(i).ToUpperInvariant()
        Dim size = 0, precision = 0, scale = 0, computed = False
        If schema IsNot Nothing AndAlso i < schema.Rows.Count Then
            Dim sr = schema.Rows(i)
            size = SchemaInt(sr, "ColumnSize")
            precision = SchemaInt(sr, "NumericPrecision")
            scale = SchemaInt(sr, "NumericScale")
            computed = schema.Columns.Contains("BaseTableName") AndAlso String.IsNullOrEmpty(Convert.ToString(sr("BaseTableName")))
        End If
        If ft Is GetType(Boolean) OrElse (typeName = "BIT" AndAlso size <= 1) Then Return New TdsType(BITN, 1)
        If ft Is GetType(SByte) OrElse ft Is GetType(Byte) OrElse ft Is GetType(Short) OrElse ft Is GetType(UShort) OrElse ft Is GetType(Integer) Then
            Return New TdsType(INTN, 4)
        End If
        If ft Is GetType(Long) OrElse ft Is GetType(UInteger) OrElse ft Is GetType(ULong) Then
            Return New TdsType(INTN, If(computed AndAlso FitsInt32(rows, i), 4, 8))
        End If
        If ft Is GetType(Decimal) Then
            If computed AndAlso scale = 0 AndAlso FitsInt32(rows, i) Then Return New TdsType(INTN, 4)
            precision = Math.Max(1, Math.Min(38, precision))
            scale = Math.Min(scale, precision)
            Return New TdsType(DECIMALN, DecimalLength(precision)) With {.Precision = precision, .Scale = scale}
        End If
        If ft Is GetType(Single) Then Return New TdsType(FLTN, 4)
        If ft Is GetType(Double) Then Return New TdsType(FLTN, 8)
        If ft Is GetType(DateTime) Then Return New TdsType(DATETIMN, 8)
        If ft Is GetType(Byte()) Then
            Dim longest = size
            For Each r In rows
                If TypeOf r(i) Is Byte() Then longest = Math.Max(longest, CType(r(i), Byte()).Length)
            Next
            Return New TdsType(BIGVARBIN, If(longest <= 0 OrElse longest > 8000, &HFFFF, longest))
        End If
        Dim chars = size      ' strings and anything else, as text
        For Each r In rows
            If Not IsDBNull(r(i)) Then chars = Math.Max(chars, ToStr(r(i)).Length)
        Next
        Return New TdsType(NVARCHAR, If(chars > 4000, &HFFFF, Math.Max(1, chars) * 2)) With {.Collation = DefaultCollation}
    End Function

    Private Shared Function SchemaInt(row As DataRow, column As String) As Integer
        If Not row.Table.Columns.Contains(column) OrElse IsDBNull(row(column)) Then Return 0
        Return CInt(Math.Max(0, Math.Min(Integer.MaxValue, Convert.ToInt64(row(column)))))
    End Function

    Private Shared Function FitsInt32(rows As List(Of Object()), i As Integer) As Boolean
        For Each r In rows
            If Not IsDBNull(r(i)) Then
                Dim d = Convert.ToDecimal(r(i))
                If d < Integer.MinValue OrElse d > Integer.MaxValue OrElse d <> Decimal.Truncate(d) Then Return False
            End If
        Next
        Return True
    End Function

    ' ---- errors and helpers ----

    ' MariaDB errors keep their number, except SIGNAL (1644), which becomes 50000 as RAISERROR/THROW give.
    Private Sub SendError(ex As Exception, procName As String)
        Dim number = 50000
        Dim my = TryCast(ex, MySqlException)
        ' MariaDB's numbers pass through unchanged, so SqlException.Number differs from what SQL
        ' Server gives for the same fault. Every error also has severity 16, whatever its cause.
        If my IsNot Nothing AndAlso my.Number > 0 AndAlso my.Number <> 1644 Then number = my.Number
        W.ErrorToken(number, 16, ex.Message, If(procName, ""))
        Log("[" & Id & "] error " & number & ": " & ex.Message)
    End Sub

    Private Shared Function Quote(name As String) As String
        Return "`" & name.Replace("`", "``") & "`"
    End Function

    Private Shared Function OneLine(s As String) As String
        s = Regex.Replace(s, "\s+", " ").Trim()
        Return If(s.Length > 300, s.Substring(0, 300) & "...", s)
    End Function
End Class
