' Stand-in for SQL Server, for running the program where no SQL Server can be had.
' It listens on 127.0.0.1, speaks the part of TDS that Mono's SqlClient uses for the program's
' calls (PRELOGIN without encryption, LOGIN7, SQL batches and sp_executesql RPCs) and hands each
' statement to an in-memory SQLite database, which does the real work.
' Start: SqlServer.exe <port> <database> <user> <password> <script.sql> [<script.sql>...]
Imports System.Net
Imports System.Net.Sockets
Imports System.Threading

Module Servidor

    Private db As SqliteConnection
    Private baseDados, utilizador, senha As String
    ''' <summary>
    ''' The packet size is fixed here and announced to the client after login, whatever size LOGIN7
    ''' asked for. SQL Server uses the packet size the client requests.
    ''' </summary>
    Private Const TamanhoPacote As Integer = 4096
    ' Collation sent with every NVARCHAR: Latin1_General, LCID 1033, case insensitive.
    Private ReadOnly Colacao As Byte() = {&H9, &H4, &HD0, &H0, &H34}

    Sub Main(ByVal args As String())
        If args.Length < 5 Then
            Console.Error.WriteLine("SqlServer.exe <port> <database> <user> <password> <script.sql> [<script.sql>...]")
            Environment.Exit(2)
        End If
        baseDados = args(1) : utilizador = args(2) : senha = args(3)
        db = New SqliteConnection("Data Source=:memory:")
        db.Open()
        For i = 4 To args.Length - 1
            ' The scripts, and every later statement, run in SQLite's SQL dialect rather than
            ' T-SQL, so both the scripts and the program's queries must be valid SQLite.
            Using cmd As New SqliteCommand(File.ReadAllText(args(i)), db)
                cmd.ExecuteNonQuery()
            End Using
        Next
        Dim escuta As New TcpListener(IPAddress.Loopback, CInt(args(0)))
        escuta.Start()
        Console.WriteLine("A escutar em 127.0.0.1," & args(0))
        Do
            Dim cliente As TcpClient = escuta.AcceptTcpClient()
            Dim t As New Thread(Sub() Atender(cliente))
            t.IsBackground = True
            t.Start()
        Loop
    End Sub

    Private Sub Atender(ByVal cliente As TcpClient)
        Try
            Using cliente
                Dim rede As NetworkStream = cliente.GetStream()
                Do
                    Dim tipo As Byte
                    Dim msg As Byte() = LerMensagem(rede, tipo)
                    If msg Is Nothing Then Exit Do
                    ' Any other message type, such as an attention request, is read and dropped
                    ' without a reply. SQL Server acknowledges an attention with a DONE token.
                    Select Case tipo
                        Case &H12 : Enviar(rede, PreLogin())
                        Case &H10 : Enviar(rede, Login(msg))
                        Case &H1
                            Dim inicio = SaltarCabecalhos(msg)
                            Enviar(rede, Executar(Encoding.Unicode.GetString(msg, inicio, msg.Length - inicio), Nothing, &HFD))
                        Case &H3 : Enviar(rede, Rpc(msg))
                    End Select
                Loop
            End Using
        Catch ex As IOException
        End Try
    End Sub

    ' A message: packets of an 8-byte header (type, status, big-endian length) until status has bit 0x01.
    Private Function LerMensagem(ByVal rede As Stream, ByRef tipo As Byte) As Byte()
        Dim msg As New MemoryStream
        Dim cab(7) As Byte
        Do
            If Not LerTudo(rede, cab) Then Return Nothing
            tipo = cab(0)
            Dim corpo((cab(2) * 256 + cab(3)) - 9) As Byte
            If Not LerTudo(rede, corpo) Then Return Nothing
            msg.Write(corpo, 0, corpo.Length)
        Loop Until (cab(1) And 1) = 1
        Return msg.ToArray()
    End Function

    Private Function LerTudo(ByVal rede As Stream, ByVal buf As Byte()) As Boolean
        Dim n = 0
        While n < buf.Length
            Dim lidos = rede.Read(buf, n, buf.Length - n)
            If lidos = 0 Then Return False
            n += lidos
        End While
        Return True
    End Function

    ' Sends a tabular result (type 0x04), cut into packets of TamanhoPacote bytes.
    Private Sub Enviar(ByVal rede As Stream, ByVal dados As Byte())
        Dim pos = 0, id = 1
        Do
            Dim n = Math.Min(TamanhoPacote - 8, dados.Length - pos)
            Dim fim As Byte = If(pos + n = dados.Length, CByte(1), CByte(0))
            Dim pacote(n + 7) As Byte
            pacote(0) = 4 : pacote(1) = fim
            pacote(2) = CByte((n + 8) >> 8) : pacote(3) = CByte((n + 8) And 255)
            pacote(6) = CByte(id And 255)
            Array.Copy(dados, pos, pacote, 8, n)
            rede.Write(pacote, 0, pacote.Length)
            pos += n : id += 1
        Loop While pos < dados.Length
    End Sub

    Private Function PreLogin() As Byte()
        ' Options VERSION, ENCRYPTION (not supported), INSTOPT, THREADID, MARS (off), then their data.
        Dim tamanhos As Integer() = {6, 1, 1, 4, 1}
        Dim dados As Byte()() = {New Byte() {16, 0, 0, 0, 0, 0}, New Byte() {2}, New Byte() {0}, New Byte() {0, 0, 0, 0}, New Byte() {0}}
        Dim s As New MemoryStream
        Dim pos = tamanhos.Length * 5 + 1
        For i = 0 To tamanhos.Length - 1
            s.Write(New Byte() {CByte(i), CByte(pos >> 8), CByte(pos And 255), 0, CByte(tamanhos(i))}, 0, 5)
            pos += tamanhos(i)
        Next
        s.WriteByte(&HFF)
        For Each d In dados
            s.Write(d, 0, d.Length)
        Next
        Return s.ToArray()
    End Function

    Private Function Login(ByVal msg As Byte()) As Byte()
        Dim nome = CampoLogin(msg, 40, False), pwd = CampoLogin(msg, 44, True), bd = CampoLogin(msg, 68, False)
        Dim s As New BinaryWriter(New MemoryStream)
        If nome <> utilizador OrElse pwd <> senha OrElse Not String.Equals(bd, baseDados, StringComparison.OrdinalIgnoreCase) Then
            EscreverErro(s, 18456, 14, "Login failed for user '" & nome & "'.")
            EscreverDone(s, &HFD, 2, 0)
        Else
            Dim prog = Encoding.Unicode.GetBytes("SqlServer")
            s.Write(CByte(&HAD)) : s.Write(CShort(1 + 4 + 1 + prog.Length + 4))
            s.Write(CByte(1)) : s.Write(New Byte() {&H74, 0, 0, 4})
            s.Write(CByte(prog.Length \ 2)) : s.Write(prog) : s.Write(New Byte() {16, 0, 0, 0})
            Dim tam = Encoding.Unicode.GetBytes(TamanhoPacote.ToString())
            s.Write(CByte(&HE3)) : s.Write(CShort(3 + 2 * tam.Length)) : s.Write(CByte(4))
            s.Write(CByte(tam.Length \ 2)) : s.Write(tam) : s.Write(CByte(tam.Length \ 2)) : s.Write(tam)
            s.Write(CByte(&HE3)) : s.Write(CShort(8)) : s.Write(CByte(7))
            s.Write(CByte(5)) : s.Write(Colacao) : s.Write(CByte(0))
            EscreverDone(s, &HFD, 0, 0)
        End If
        Return CType(s.BaseStream, MemoryStream).ToArray()
    End Function

    ' A string from LOGIN7's table of offsets and lengths (in characters); the password's bytes
    ' are XORed with 0xA5 and have their nibbles swapped back.
    Private Function CampoLogin(ByVal msg As Byte(), ByVal entrada As Integer, ByVal ofuscado As Boolean) As String
        Dim pos = BitConverter.ToUInt16(msg, entrada), n = BitConverter.ToUInt16(msg, entrada + 2) * 2
        Dim b(n - 1) As Byte
        Array.Copy(msg, pos, b, 0, n)
        If ofuscado Then
            For i = 0 To n - 1
                Dim x = b(i) Xor &HA5
                b(i) = CByte(((x And &HF) << 4) Or (x >> 4))
            Next
        End If
        Return Encoding.Unicode.GetString(b)
    End Function

    ' Where a batch or RPC starts: after ALL_HEADERS, whose first 4 bytes give its length.
    Private Function SaltarCabecalhos(ByVal msg As Byte()) As Integer
        Return BitConverter.ToInt32(msg, 0)
    End Function

    ' sp_executesql: the statement, the parameter declarations, then each parameter by name.
    Private Function Rpc(ByVal msg As Byte()) As Byte()
        Dim pos = SaltarCabecalhos(msg)
        ' The procedure name or id is skipped and never checked, so every RPC is run as if it were
        ' sp_executesql. SQL Server runs the procedure actually named.
        If BitConverter.ToUInt16(msg, pos) = &HFFFF Then pos += 4 Else pos += 2 + 2 * BitConverter.ToUInt16(msg, pos)
        pos += 2
        Dim sql As String = Nothing
        Dim parametros As New List(Of SqliteParameter)
        Dim indice = 0
        While pos < msg.Length
            Dim nome = Encoding.Unicode.GetString(msg, pos + 1, 2 * msg(pos))
            pos += 1 + 2 * msg(pos) + 1
            Dim valor = LerValor(msg, pos)
            If indice = 0 Then
                sql = CStr(valor)
            ElseIf indice > 1 Then
                parametros.Add(New SqliteParameter(nome, valor))
            End If
            indice += 1
        End While
        Return Executar(sql, parametros, &HFE)
    End Function

    ' A value after its TYPE_INFO: NVARCHAR (0xE7, also as nvarchar(max) in chunks) or INTN (0x26).
    Private Function LerValor(ByVal msg As Byte(), ByRef pos As Integer) As Object
        Dim tipo = msg(pos)
        ' Only INTN and NVARCHAR values are understood, and any other parameter type throws. SQL
        ' Server accepts every TDS type.
        Select Case tipo
            Case &H26
                Dim n = msg(pos + 2)
                pos += 3 + n
                Select Case n
                    Case 0 : Return DBNull.Value
                    Case 1 : Return CLng(msg(pos - 1))
                    Case 2 : Return CLng(BitConverter.ToInt16(msg, pos - 2))
                    Case 4 : Return CLng(BitConverter.ToInt32(msg, pos - 4))
                    Case Else : Return BitConverter.ToInt64(msg, pos - 8)
                End Select
            Case &HE7
                Dim max = BitConverter.ToUInt16(msg, pos + 1)
                pos += 8
                If max = &HFFFF Then
                    If BitConverter.ToUInt64(msg, pos) = &HFFFFFFFFFFFFFFFFUL Then pos += 8 : Return DBNull.Value
                    pos += 8
                    Dim texto As New StringBuilder
                    Do
                        Dim n = BitConverter.ToInt32(msg, pos)
                        pos += 4
                        If n = 0 Then Exit Do
                        texto.Append(Encoding.Unicode.GetString(msg, pos, n))
                        pos += n
                    Loop
                    Return texto.ToString()
                End If
                Dim tam = BitConverter.ToUInt16(msg, pos)
                pos += 2
                If tam = &HFFFF Then Return DBNull.Value
                pos += tam
                Return Encoding.Unicode.GetString(msg, pos - tam, tam)
            Case Else
                Throw New NotSupportedException("Tipo TDS " & tipo.ToString("X2"))
        End Select
    End Function

    ' Runs one statement in SQLite: COLMETADATA and ROWs for its rows, then DONE (0xFD) or
    ' DONEPROC (0xFE) with the row count; SQLite's refusal comes back as an ERROR token.
    Private Function Executar(ByVal sql As String, ByVal parametros As List(Of SqliteParameter), ByVal fim As Byte) As Byte()
        Dim s As New BinaryWriter(New MemoryStream)
        Try
            SyncLock db
                Using cmd As New SqliteCommand(sql, db)
                    If parametros IsNot Nothing Then cmd.Parameters.AddRange(parametros.ToArray())
                    Using dr = cmd.ExecuteReader()
                        Dim linhas As Long = dr.RecordsAffected
                        If dr.FieldCount > 0 Then
                            Dim inteiro(dr.FieldCount - 1) As Boolean
                            s.Write(CByte(&H81)) : s.Write(CShort(dr.FieldCount))
                            For i = 0 To dr.FieldCount - 1
                                Dim t = dr.GetFieldType(i)
                                ' Integer columns always go out as 8-byte INTN and every other
                                ' column as NVARCHAR(8000) text in the invariant culture. SQL
                                ' Server describes each column with its own type.
                                inteiro(i) = t Is GetType(Long) OrElse t Is GetType(Integer) OrElse t Is GetType(Short) OrElse t Is GetType(Byte)
                                s.Write(0) : s.Write(CShort(1))
                                If inteiro(i) Then
                                    s.Write(New Byte() {&H26, 8})
                                Else
                                    s.Write(CByte(&HE7)) : s.Write(CShort(8000)) : s.Write(Colacao)
                                End If
                                Dim nome = Encoding.Unicode.GetBytes(dr.GetName(i))
                                s.Write(CByte(nome.Length \ 2)) : s.Write(nome)
                            Next
                            linhas = 0
                            While dr.Read()
                                s.Write(CByte(&HD1))
                                For i = 0 To dr.FieldCount - 1
                                    If inteiro(i) Then
                                        If dr.IsDBNull(i) Then s.Write(CByte(0)) Else s.Write(CByte(8)) : s.Write(Convert.ToInt64(dr.GetValue(i)))
                                    ElseIf dr.IsDBNull(i) Then
                                        s.Write(CShort(-1))
                                    Else
                                        Dim texto = Encoding.Unicode.GetBytes(Convert.ToString(dr.GetValue(i), Globalization.CultureInfo.InvariantCulture))
                                        s.Write(CShort(texto.Length)) : s.Write(texto)
                                    End If
                                Next
                                linhas += 1
                            End While
                        End If
                        EscreverDone(s, fim, &H10, Math.Max(linhas, 0))
                    End Using
                End Using
            End SyncLock
        Catch ex As SqliteException
            s = New BinaryWriter(New MemoryStream)
            ' Every SQLite failure is reported as error 50000, class 16, with SQLite's message.
            ' SQL Server sends the specific number for each error.
            EscreverErro(s, 50000, 16, ex.Message)
            EscreverDone(s, fim, 2, 0)
        End Try
        Return CType(s.BaseStream, MemoryStream).ToArray()
    End Function

    Private Sub EscreverErro(ByVal s As BinaryWriter, ByVal numero As Integer, ByVal classe As Byte, ByVal texto As String)
        Dim t = Encoding.Unicode.GetBytes(texto), srv = Encoding.Unicode.GetBytes("SqlServer")
        s.Write(CByte(&HAA)) : s.Write(CShort(4 + 1 + 1 + 2 + t.Length + 1 + srv.Length + 1 + 4))
        s.Write(numero) : s.Write(CByte(1)) : s.Write(classe)
        s.Write(CShort(t.Length \ 2)) : s.Write(t)
        s.Write(CByte(srv.Length \ 2)) : s.Write(srv)
        s.Write(CByte(0)) : s.Write(1)
    End Sub

    Private Sub EscreverDone(ByVal s As BinaryWriter, ByVal token As Byte, ByVal estado As Short, ByVal linhas As Long)
        s.Write(token) : s.Write(estado) : s.Write(CShort(0)) : s.Write(linhas)
    End Sub

End Module
