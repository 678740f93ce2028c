' Stand-in for SQL Server, which is not on Linux: it speaks enough TDS for Mono's System.Data.SqlClient (prelogin
' without encryption, login checked against its user and password, SQL batches and parameterized RPC requests) and
' runs each statement in SQLite, one database file per "Initial Catalog" in its data folder, created from siga.sql.
Imports System.Net
Imports System.Net.Sockets
Imports System.Threading
Imports Mono.Data.Sqlite

Public Class Servidor

    Private ReadOnly oyente As TcpListener
    Private ReadOnly carpeta As String
    Private ReadOnly usuario As String
    Private ReadOnly clave As String

    Public Sub New(ByVal puerto As Integer, ByVal carpeta As String, ByVal usuario As String, ByVal clave As String)
        Me.oyente = New TcpListener(IPAddress.Loopback, puerto)
        Me.carpeta = carpeta
        Me.usuario = usuario
        Me.clave = clave
    End Sub

    Public ReadOnly Property Puerto As Integer
        Get
            Return CType(oyente.LocalEndpoint, IPEndPoint).Port
        End Get
    End Property

    ''' <summary>
    ''' Starts listening; each connection is served on a thread of its own.
    ''' </summary>
    Public Sub Iniciar()
        Directory.CreateDirectory(carpeta)
        oyente.Start()
        Dim aceptar As New Thread(Sub()
                                      Do
                                          Dim cliente As TcpClient = oyente.AcceptTcpClient()
                                          Dim hilo As New Thread(Sub() Atender(cliente))
                                          hilo.IsBackground = True
                                          hilo.Start()
                                      Loop
                                  End Sub)
        aceptar.IsBackground = True
        aceptar.Start()
    End Sub

    Private Sub Atender(ByVal cliente As TcpClient)
        Dim db As SqliteConnection = Nothing
        Try
            Dim red As NetworkStream = cliente.GetStream()
            Do
                Dim tipo As Byte
                Dim cuerpo As Byte() = LeerMensaje(red, tipo)
                If cuerpo Is Nothing Then Exit Do
                Dim respuesta As New BinaryWriter(New MemoryStream())
                Select Case tipo
                    Case &H12 ' prelogin: VERSION, then ENCRYPTION 2 (not supported)
                        respuesta.Write(New Byte() {0, 0, 11, 0, 6, 1, 0, 17, 0, 1, &HFF, 1, 0, 0, 0, 0, 0, 2})
                    Case &H10 ' LOGIN7
                        Dim nombre As String = Campo(cuerpo, 40)
                        If nombre <> usuario OrElse LeerClave(cuerpo) <> clave Then
                            Errores(respuesta, 18456, "Login failed for user '" & nombre & "'.")
                            Enviar(red, respuesta)
                            Exit Do
                        End If
                        Dim baseDatos As String = Campo(cuerpo, 68)
                        db = Abrir(baseDatos)
                        Dim cambio As New BinaryWriter(New MemoryStream())
                        cambio.Write(CByte(1))
                        BVarchar(cambio, baseDatos)
                        BVarchar(cambio, "")
                        Token(respuesta, &HE3, cambio)
                        respuesta.Write(New Byte() {&HE3, 8, 0, 7, 5, 9, 4, &HD0, 0, &H34, 0})
                        Dim ack As New BinaryWriter(New MemoryStream())
                        ack.Write(New Byte() {1, &H74, 0, 0, 4})
                        BVarchar(ack, "SqlServer")
                        ack.Write(New Byte() {1, 0, 0, 0})
                        Token(respuesta, &HAD, ack)
                        Done(respuesta, 0, 0)
                    Case &H1 ' SQL batch
                        Dim inicio As Integer = BitConverter.ToInt32(cuerpo, 0)
                        Ejecutar(db, Encoding.Unicode.GetString(cuerpo, inicio, cuerpo.Length - inicio), New Dictionary(Of String, Object), respuesta)
                    ' The procedure named in the request is never read: the first parameter is
                    ' always run as SQL text, whereas SQL Server runs the procedure the request
                    ' names.
                    Case &H3 ' RPC: sp_executesql with the text, the declarations, then the values
                        Dim pos As Integer = BitConverter.ToInt32(cuerpo, 0) + 6
                        Dim sql As String = Nothing
                        Dim parametros As New Dictionary(Of String, Object)
                        Do While pos < cuerpo.Length
                            Dim nombre As String = Encoding.Unicode.GetString(cuerpo, pos + 1, cuerpo(pos) * 2)
                            pos += 1 + cuerpo(pos) * 2
                            Dim valor As Object = LeerValor(cuerpo, pos)
                            If sql Is Nothing Then
                                sql = CStr(valor)
                            ElseIf nombre <> "" Then
                                parametros(nombre) = valor
                            End If
                        Loop
                        Ejecutar(db, sql, parametros, respuesta)
                End Select
                Enviar(red, respuesta)
            Loop
        Catch ex As Exception
            ' The client has gone, or sent what this stand-in does not read: the connection ends.
        Finally
            If db IsNot Nothing Then db.Dispose()
            cliente.Close()
        End Try
    End Sub

    Private Function Abrir(ByVal baseDatos As String) As SqliteConnection
        Dim archivo As String = Path.Combine(carpeta, baseDatos & ".db")
        Dim nueva As Boolean = Not File.Exists(archivo)
        Dim db As New SqliteConnection("Data Source=" & archivo)
        db.Open()
        ' A catalog with no file yet is created from siga.sql at login, whereas SQL Server refuses
        ' a login to a database that does not exist.
        If nueva Then
            Using esquema As New StreamReader(GetType(Servidor).Assembly.GetManifestResourceStream("siga.sql"))
                Using cmd As New SqliteCommand(esquema.ReadToEnd(), db)
                    cmd.ExecuteNonQuery()
                End Using
            End Using
        End If
        Return db
    End Function

    ''' <summary>
    ''' Runs the statement and writes its rows (COLMETADATA, ROW) and a DONE with the count, or SQLite's error.
    ''' </summary>
    Private Sub Ejecutar(ByVal db As SqliteConnection, ByVal sql As String, ByVal parametros As Dictionary(Of String, Object), ByVal respuesta As BinaryWriter)
        Try
            Using cmd As New SqliteCommand(sql, db)
                For Each p As KeyValuePair(Of String, Object) In parametros
                    cmd.Parameters.AddWithValue(p.Key, p.Value)
                Next
                ' The text runs in SQLite, so T-SQL that SQLite lacks, such as TOP or
                ' SCOPE_IDENTITY(), fails here even though SQL Server runs it.
                Using rd As SqliteDataReader = cmd.ExecuteReader()
                    If rd.FieldCount = 0 Then
                        Done(respuesta, &H10, rd.RecordsAffected)
                        Exit Sub
                    End If
                    Dim filas As New List(Of Object())
                    Do While rd.Read()
                        Dim fila(rd.FieldCount - 1) As Object
                        rd.GetValues(fila)
                        filas.Add(fila)
                    Loop
                    ' SQLite gives no column types: all integers are INTN, any real FLTN, anything else NVARCHAR.
                    Dim tipos(rd.FieldCount - 1) As Byte
                    Dim resultado As New BinaryWriter(New MemoryStream())
                    resultado.Write(CByte(&H81))
                    resultado.Write(CUShort(rd.FieldCount))
                    ' Types are taken from the values, not from the declared columns, so an int or
                    ' smallint column reaches the client as an 8-byte integer. SQL Server would
                    ' send the declared type.
                    For i As Integer = 0 To rd.FieldCount - 1
                        tipos(i) = &H26
                        For Each fila As Object() In filas
                            Select Case Type.GetTypeCode(fila(i).GetType())
                                Case TypeCode.DBNull, TypeCode.Byte, TypeCode.Int16, TypeCode.Int32, TypeCode.Int64
                                Case TypeCode.Double, TypeCode.Single, TypeCode.Decimal
                                    If tipos(i) = &H26 Then tipos(i) = &H6D
                                Case Else
                                    tipos(i) = &HE7
                            End Select
                        Next
                        ' A result with no rows reports every column as NVARCHAR, whereas SQL
                        ' Server still sends the declared types.
                        If filas.Count = 0 Then tipos(i) = &HE7
                        resultado.Write(New Byte() {0, 0, 0, 0, 1, 0, tipos(i)})
                        If tipos(i) = &HE7 Then
                            resultado.Write(New Byte() {&H40, &H1F, 9, 4, &HD0, 0, &H34})
                        Else
                            resultado.Write(CByte(8))
                        End If
                        BVarchar(resultado, rd.GetName(i))
                    Next
                    For Each fila As Object() In filas
                        resultado.Write(CByte(&HD1))
                        For i As Integer = 0 To fila.Length - 1
                            If tipos(i) = &HE7 Then
                                If IsDBNull(fila(i)) Then
                                    resultado.Write(UShort.MaxValue)
                                Else
                                    Dim texto As Byte() = Encoding.Unicode.GetBytes(Convert.ToString(fila(i), Globalization.CultureInfo.InvariantCulture))
                                    resultado.Write(CUShort(texto.Length))
                                    resultado.Write(texto)
                                End If
                            ElseIf IsDBNull(fila(i)) Then
                                resultado.Write(CByte(0))
                            Else
                                resultado.Write(CByte(8))
                                If tipos(i) = &H26 Then resultado.Write(Convert.ToInt64(fila(i))) Else resultado.Write(Convert.ToDouble(fila(i)))
                            End If
                        Next
                    Next
                    respuesta.Write(CType(resultado.BaseStream, MemoryStream).ToArray())
                    Done(respuesta, &H10, filas.Count)
                End Using
            End Using
        Catch ex As Exception
            ' Every failure here is error 50000 with SQLite's message, unlike SQL Server, whose
            ' errors carry their own numbers and text.
            Errores(respuesta, 50000, ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' One RPC parameter's TYPE_INFO and value, as SQLite takes it.
    ''' </summary>
    Private Function LeerValor(ByVal b As Byte(), ByRef pos As Integer) As Object
        Dim tipo As Byte = b(pos + 1) ' after the status byte
        pos += 2
        Select Case tipo
            Case &HE7 ' NVARCHAR: maxlen, collation, then a 2-byte length or, for maxlen 0xFFFF, chunks
                Dim maximo As Integer = BitConverter.ToUInt16(b, pos)
                pos += 7
                If maximo <> &HFFFF Then
                    Dim largo As Integer = BitConverter.ToUInt16(b, pos)
                    pos += 2
                    If largo = &HFFFF Then Return DBNull.Value
                    pos += largo
                    Return Encoding.Unicode.GetString(b, pos - largo, largo)
                End If
                If BitConverter.ToUInt64(b, pos) = ULong.MaxValue Then
                    pos += 8
                    Return DBNull.Value
                End If
                pos += 8
                Dim texto As New StringBuilder()
                Do
                    Dim trozo As Integer = BitConverter.ToInt32(b, pos)
                    pos += 4 + trozo
                    If trozo = 0 Then Return texto.ToString()
                    texto.Append(Encoding.Unicode.GetString(b, pos - trozo, trozo))
                Loop
            Case &H63 ' NTEXT: maxlen, collation, 4-byte length
                Dim largo As Integer = BitConverter.ToInt32(b, pos + 9)
                pos += 13 + largo
                Return Encoding.Unicode.GetString(b, pos - largo, largo)
            Case &H26, &H68, &H6D ' INTN, BITN, FLTN: maxlen, then length and value
                Dim largo As Integer = b(pos + 1)
                pos += 2 + largo
                Select Case If(tipo = &H6D, -largo, largo)
                    Case 1 : Return b(pos - 1)
                    Case 2 : Return BitConverter.ToInt16(b, pos - 2)
                    Case 4 : Return BitConverter.ToInt32(b, pos - 4)
                    Case 8 : Return BitConverter.ToInt64(b, pos - 8)
                    Case -4 : Return CDbl(BitConverter.ToSingle(b, pos - 4))
                    Case -8 : Return BitConverter.ToDouble(b, pos - 8)
                End Select
                Return DBNull.Value
            Case &H6C, &H6A ' NUMERICN, DECIMALN: maxlen, precision, scale, length, sign, value x 10^scale
                Dim escala As Byte = b(pos + 2)
                Dim largo As Integer = b(pos + 3)
                pos += 4 + largo
                If largo = 0 Then Return DBNull.Value
                Dim inicio As Integer = pos - largo + 1
                Return CDbl(New Decimal(BitConverter.ToInt32(b, inicio), BitConverter.ToInt32(b, inicio + 4), _
                                        BitConverter.ToInt32(b, inicio + 8), b(inicio - 1) = 0, escala))
        End Select
        ' Parameter types not handled above, such as dates or binary, throw here and Atender drops
        ' the connection, whereas SQL Server accepts them.
        Throw New NotSupportedException("TDS type 0x" & Hex(tipo))
    End Function

    ''' <summary>
    ''' A whole message: the bodies of its packets, until the one marked last. Nothing when the client has gone.
    ''' </summary>
    Private Function LeerMensaje(ByVal red As Stream, ByRef tipo As Byte) As Byte()
        Dim mensaje As New MemoryStream()
        Dim cabecera(7) As Byte
        Do
            If Not Leer(red, cabecera) Then Return Nothing
            tipo = cabecera(0)
            Dim cuerpo(cabecera(2) * 256 + cabecera(3) - 9) As Byte
            If Not Leer(red, cuerpo) Then Return Nothing
            mensaje.Write(cuerpo, 0, cuerpo.Length)
        Loop Until (cabecera(1) And 1) = 1
        Return mensaje.ToArray()
    End Function

    Private Function Leer(ByVal red As Stream, ByVal buffer As Byte()) As Boolean
        Dim leidos As Integer = 0
        Do While leidos < buffer.Length
            Dim n As Integer = red.Read(buffer, leidos, buffer.Length - leidos)
            If n = 0 Then Return False
            leidos += n
        Loop
        Return True
    End Function

    ''' <summary>
    ''' The answer in type 4 packets of at most 4096 bytes.
    ''' </summary>
    Private Sub Enviar(ByVal red As Stream, ByVal respuesta As BinaryWriter)
        Dim datos As Byte() = CType(respuesta.BaseStream, MemoryStream).ToArray()
        Dim pos As Integer = 0
        Dim paquete As Byte = 1
        Do
            Dim largo As Integer = Math.Min(4088, datos.Length - pos)
            Dim ultimo As Boolean = pos + largo = datos.Length
            red.Write(New Byte() {4, CByte(If(ultimo, 1, 0)), CByte((largo + 8) \ 256), CByte((largo + 8) Mod 256), 0, 0, paquete, 0}, 0, 8)
            red.Write(datos, pos, largo)
            pos += largo
            paquete = CByte((paquete + 1) Mod 256)
            If ultimo Then Exit Do
        Loop
        red.Flush()
    End Sub

    ''' <summary>
    ''' A LOGIN7 text field: its offset and length (in characters) stand at the given place.
    ''' </summary>
    Private Function Campo(ByVal login As Byte(), ByVal lugar As Integer) As String
        Return Encoding.Unicode.GetString(login, BitConverter.ToUInt16(login, lugar), BitConverter.ToUInt16(login, lugar + 2) * 2)
    End Function

    ''' <summary>
    ''' The LOGIN7 password: each byte XOR 0xA5, then its nibbles swapped.
    ''' </summary>
    Private Function LeerClave(ByVal login As Byte()) As String
        Dim bytes As Byte() = Encoding.Unicode.GetBytes(Campo(login, 44))
        For i As Integer = 0 To bytes.Length - 1
            Dim x As Integer = bytes(i) Xor &HA5
            bytes(i) = CByte(((x << 4) Or (x >> 4)) And &HFF)
        Next
        Return Encoding.Unicode.GetString(bytes)
    End Function

    Private Sub Errores(ByVal respuesta As BinaryWriter, ByVal numero As Integer, ByVal mensaje As String)
        Dim datos As New BinaryWriter(New MemoryStream())
        datos.Write(numero)
        datos.Write(New Byte() {1, 14})
        datos.Write(CUShort(mensaje.Length))
        datos.Write(Encoding.Unicode.GetBytes(mensaje))
        BVarchar(datos, "SqlServer")
        BVarchar(datos, "")
        datos.Write(1)
        Token(respuesta, &HAA, datos)
        Done(respuesta, 2, 0)
    End Sub

    Private Sub Token(ByVal respuesta As BinaryWriter, ByVal tipo As Byte, ByVal datos As BinaryWriter)
        Dim bytes As Byte() = CType(datos.BaseStream, MemoryStream).ToArray()
        respuesta.Write(tipo)
        respuesta.Write(CUShort(bytes.Length))
        respuesta.Write(bytes)
    End Sub

    Private Sub Done(ByVal respuesta As BinaryWriter, ByVal estado As UShort, ByVal filas As Long)
        respuesta.Write(CByte(&HFD))
        respuesta.Write(estado)
        respuesta.Write(CUShort(0))
        respuesta.Write(filas)
    End Sub

    Private Sub BVarchar(ByVal w As BinaryWriter, ByVal texto As String)
        w.Write(CByte(texto.Length))
        w.Write(Encoding.Unicode.GetBytes(texto))
    End Sub
End Class
