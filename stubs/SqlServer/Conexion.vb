' One client connection of the SQL Server stand-in: reads TDS messages, runs their SQL on the
' catalog's SQLite file and answers with TDS tokens.
Imports System.Globalization
Imports System.IO
Imports System.Net.Sockets
Imports System.Text
Imports System.Text.RegularExpressions
Imports Microsoft.Data.Sqlite

Public Class Conexion

    ' Message types (packet header) and tokens of TDS.
    Private Const SqlBatch As Byte = 1, Rpc As Byte = 3, Respuesta As Byte = 4
    Private Const TransactionManager As Byte = 14, Login7 As Byte = 16, PreLogin As Byte = 18
    Private Const ColMetadata As Byte = &H81, ErrorToken As Byte = &HAA, LoginAck As Byte = &HAD
    Private Const Row As Byte = &HD1, EnvChange As Byte = &HE3
    Private Const Done As Byte = &HFD, DoneProc As Byte = &HFE
    Private Const DoneError As UShort = 2, DoneCount As UShort = &H10
    Private Const IntN As Byte = &H26, FltN As Byte = &H6D, NVarChar As Byte = &HE7
    ''' <summary>
    ''' Responses are cut into packets of this fixed size, and no packet-size ENVCHANGE is sent at
    ''' login. SQL Server instead answers in the packet size agreed during login.
    ''' </summary>
    Private Const TamanoPaquete As Integer = 4096

    ' Latin1_General, case insensitive (sort id 52, code page 1252).
    Private Shared ReadOnly Collation As Byte() = {&H9, &H4, &HD0, &H0, &H34}

    Private ReadOnly _cliente As TcpClient
    Private ReadOnly _red As NetworkStream
    Private _db As SqliteConnection
    Private _tr As SqliteTransaction
    Private _idTransaccion As Long

    Public Sub New(ByVal cliente As TcpClient)
        _cliente = cliente
        _red = cliente.GetStream()
    End Sub

    Public Sub Atender()
        Try
            Dim tipo As Byte
            Dim mensaje As Byte() = LeerMensaje(tipo)
            Do While mensaje IsNot Nothing
                Select Case tipo
                    Case PreLogin
                        ' VERSION and ENCRYPTION = NOT_SUP: no TLS, the login comes in clear.
                        Enviar(New Byte() {0, 0, 11, 0, 6, 1, 0, 17, 0, 1, &HFF, 16, 0, 0, 0, 0, 0, 2})
                    Case Login7
                        Ingresar(mensaje)
                    Case Else
                        Responder(tipo, mensaje)
                End Select
                mensaje = LeerMensaje(tipo)
            Loop
        Catch ex As IOException
            ' The client went away.
        Finally
            If _tr IsNot Nothing Then _tr.Dispose()
            If _db IsNot Nothing Then _db.Dispose()
            _cliente.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Joins the packets of one message; Nothing when the client has closed the connection.
    ''' </summary>
    Private Function LeerMensaje(ByRef tipo As Byte) As Byte()
        Dim mensaje As New MemoryStream
        Dim cabecera(7) As Byte
        Do
            If Not Leer(cabecera) Then Return Nothing
            tipo = cabecera(0)
            Dim datos((cabecera(2) * 256 + cabecera(3)) - 9) As Byte
            If Not Leer(datos) Then Return Nothing
            mensaje.Write(datos, 0, datos.Length)
        Loop Until (cabecera(1) And 1) = 1
        Return mensaje.ToArray()
    End Function

    Private Function Leer(ByVal buffer As Byte()) As Boolean
        Dim leidos As Integer = 0
        Do While leidos < buffer.Length
            Dim n As Integer = _red.Read(buffer, leidos, buffer.Length - leidos)
            If n = 0 Then Return False
            leidos += n
        Loop
        Return True
    End Function

    ''' <summary>
    ''' Sends one tabular response, split into packets.
    ''' </summary>
    Private Sub Enviar(ByVal datos As Byte())
        Dim posicion As Integer = 0
        Dim numero As Byte = 1
        Do
            Dim largo As Integer = Math.Min(TamanoPaquete - 8, datos.Length - posicion)
            Dim ultimo As Boolean = posicion + largo = datos.Length
            Dim cabecera As Byte() = {Respuesta, If(ultimo, CByte(1), CByte(0)), CByte((largo + 8) \ 256), CByte((largo + 8) Mod 256), 0, 0, numero, 0}
            _red.Write(cabecera, 0, 8)
            _red.Write(datos, posicion, largo)
            posicion += largo
            numero = CByte((numero + 1) Mod 256)
            If ultimo Then Exit Do
        Loop
    End Sub

    ''' <summary>
    ''' LOGIN7: any user and password; the Initial Catalog names the SQLite file.
    ''' </summary>
    Private Sub Ingresar(ByVal login As Byte())
        Dim catalogo As String = Encoding.Unicode.GetString(login, BitConverter.ToUInt16(login, 68), BitConverter.ToUInt16(login, 70) * 2)
        If catalogo = "" Then catalogo = "master"
        ' SQLite creates an empty file for a catalog that has none, whereas SQL Server refuses a
        ' login to a database that does not exist.
        _db = New SqliteConnection(New SqliteConnectionStringBuilder With {.DataSource = Path.Combine(Program.DataDir, catalogo & ".db"), .Pooling = False}.ToString())
        _db.Open()

        Dim w As New BinaryWriter(New MemoryStream)
        Token(w, EnvChange, Sub(t)
                                t.Write(CByte(1))
                                EscribirBVarChar(t, catalogo)
                                EscribirBVarChar(t, "")
                            End Sub)
        Token(w, EnvChange, Sub(t)
                                t.Write(CByte(7))
                                t.Write(CByte(Collation.Length))
                                t.Write(Collation)
                                t.Write(CByte(0))
                            End Sub)
        Token(w, LoginAck, Sub(t)
                               t.Write(CByte(1))
                               t.Write(New Byte() {&H74, 0, 0, 4})
                               EscribirBVarChar(t, "SQL Server stand-in")
                               t.Write(New Byte() {16, 0, 0, 0})
                           End Sub)
        EscribirDone(w, Done, 0, 0, 0)
        Enviar(CType(w.BaseStream, MemoryStream).ToArray())
    End Sub

    ''' <summary>
    ''' SQL batches, RPC sp_executesql and transaction-manager requests. Any error goes back as an
    ''' ERROR token, so that SqlClient raises a SqlException with its message.
    ''' </summary>
    Private Sub Responder(ByVal tipo As Byte, ByVal mensaje As Byte())
        Dim r As New BinaryReader(New MemoryStream(mensaje), Encoding.Unicode)
        ' ALL_HEADERS (transaction descriptor) are skipped: there is one transaction a connection.
        r.BaseStream.Position = r.ReadUInt32()
        Dim fin As Byte = If(tipo = Rpc, DoneProc, Done)
        Dim w As New BinaryWriter(New MemoryStream)
        Try
            Select Case tipo
                Case SqlBatch
                    Ejecutar(w, Encoding.Unicode.GetString(mensaje, CInt(r.BaseStream.Position), mensaje.Length - CInt(r.BaseStream.Position)), New List(Of SqliteParameter), fin)
                Case Rpc
                    ' sp_executesql: the statement, the declaration of the parameters, then their values.
                    If r.ReadUInt16() = &HFFFF Then r.ReadUInt16() Else Throw New NotSupportedException("Solo sp_executesql")
                    r.ReadUInt16()
                    Dim valores As New List(Of Object)
                    Dim parametros As New List(Of SqliteParameter)
                    Do While r.BaseStream.Position < r.BaseStream.Length
                        Dim nombre As New String(r.ReadChars(r.ReadByte()))
                        r.ReadByte()
                        Dim valor As Object = LeerValor(r)
                        If valores.Count < 2 Then valores.Add(valor) Else parametros.Add(New SqliteParameter(nombre, valor))
                    Loop
                    Ejecutar(w, CStr(valores(0)), parametros, fin)
                Case TransactionManager
                    Transaccion(w, r.ReadUInt16())
                Case Else
                    Throw New NotSupportedException("Mensaje TDS no soportado: " & tipo)
            End Select
        Catch ex As Exception
            w = New BinaryWriter(New MemoryStream)
            Token(w, ErrorToken, Sub(t)
                                     ' Every error goes out as number 50000, state 1, severity 16.
                                     ' SQL Server instead sends the number of the actual error, so
                                     ' code that checks SqlException.Number sees only 50000 here.
                                     t.Write(50000)
                                     t.Write(CByte(1))
                                     t.Write(CByte(16))
                                     t.Write(CUShort(ex.Message.Length))
                                     t.Write(Encoding.Unicode.GetBytes(ex.Message))
                                     EscribirBVarChar(t, "")
                                     EscribirBVarChar(t, "")
                                     t.Write(1)
                                 End Sub)
            EscribirDone(w, fin, DoneError, 0, 0)
        End Try
        Enviar(CType(w.BaseStream, MemoryStream).ToArray())
    End Sub

    ''' <summary>
    ''' A parameter's TYPE_INFO and value, for the types SqlClient sends for bigint, float,
    ''' nvarchar and NULL.
    ''' </summary>
    Private Function LeerValor(ByVal r As BinaryReader) As Object
        Dim tipo As Byte = r.ReadByte()
        Select Case tipo
            Case IntN, FltN
                r.ReadByte()
                Dim largo As Byte = r.ReadByte()
                If largo = 0 Then Return DBNull.Value
                If tipo = FltN Then Return If(largo = 4, CDbl(r.ReadSingle()), r.ReadDouble())
                If largo = 4 Then Return CLng(r.ReadInt32())
                Return r.ReadInt64()
            Case NVarChar
                Dim maximo As UShort = r.ReadUInt16()
                r.ReadBytes(5)
                If maximo <> &HFFFF Then
                    Dim largo As UShort = r.ReadUInt16()
                    If largo = &HFFFF Then Return DBNull.Value
                    Return Encoding.Unicode.GetString(r.ReadBytes(largo))
                End If
                ' nvarchar(max): a total length, then chunks up to one of length 0.
                If r.ReadUInt64() = UInt64.MaxValue Then Return DBNull.Value
                Dim texto As New MemoryStream
                Dim parte As Integer = r.ReadInt32()
                Do While parte > 0
                    texto.Write(r.ReadBytes(parte), 0, parte)
                    parte = r.ReadInt32()
                Loop
                Return Encoding.Unicode.GetString(texto.ToArray())
            Case Else
                Throw New NotSupportedException("Tipo de parametro TDS no soportado: 0x" & tipo.ToString("X2"))
        End Select
    End Function

    ''' <summary>
    ''' Runs the SQL on SQLite. A result set goes back with its columns typed by their values:
    ''' bigint where every value is an integer, float where every value is a number, else
    ''' nvarchar(max).
    ''' </summary>
    Private Sub Ejecutar(ByVal w As BinaryWriter, ByVal sql As String, ByVal parametros As List(Of SqliteParameter), ByVal fin As Byte)
        Using cm As SqliteCommand = _db.CreateCommand()
            cm.Transaction = _tr
            cm.CommandText = Regex.Replace(Regex.Replace(sql, "(?:(?:\[(?:[^\]]|\]\])*\]|\w+)\.)?\bdbo\.", "", RegexOptions.IgnoreCase), _
                                           "\bISNULL\(", "IFNULL(", RegexOptions.IgnoreCase)
            cm.Parameters.AddRange(parametros)
            Using rd As SqliteDataReader = cm.ExecuteReader()
                If rd.FieldCount = 0 Then
                    EscribirDone(w, fin, DoneCount, 0, rd.RecordsAffected)
                    Return
                End If
                Dim filas As New List(Of Object())
                Do While rd.Read()
                    Dim valores(rd.FieldCount - 1) As Object
                    rd.GetValues(valores)
                    filas.Add(valores)
                Loop
                Dim tipos(rd.FieldCount - 1) As Byte
                For i As Integer = 0 To tipos.Length - 1
                    ' A column with no rows, or only NULLs, stays bigint, whereas SQL Server
                    ' describes each column by its declared type.
                    tipos(i) = IntN
                    For Each fila As Object() In filas
                        If TypeOf fila(i) Is Double AndAlso tipos(i) = IntN Then tipos(i) = FltN
                        If TypeOf fila(i) IsNot Long AndAlso TypeOf fila(i) IsNot Double AndAlso fila(i) IsNot DBNull.Value Then tipos(i) = NVarChar
                    Next
                Next

                w.Write(ColMetadata)
                w.Write(CUShort(tipos.Length))
                For i As Integer = 0 To tipos.Length - 1
                    w.Write(0UI)
                    ' Every column is flagged nullable whatever the SQLite schema says, unlike SQL
                    ' Server, which flags each column by its definition.
                    w.Write(CUShort(1))
                    w.Write(tipos(i))
                    If tipos(i) = NVarChar Then
                        w.Write(CUShort(&HFFFF))
                        w.Write(Collation)
                    Else
                        w.Write(CByte(8))
                    End If
                    EscribirBVarChar(w, rd.GetName(i))
                Next
                For Each fila As Object() In filas
                    w.Write(Row)
                    For i As Integer = 0 To tipos.Length - 1
                        If tipos(i) = NVarChar Then
                            If fila(i) Is DBNull.Value Then
                                w.Write(UInt64.MaxValue)
                                Continue For
                            End If
                            Dim texto As Byte() = Encoding.Unicode.GetBytes(Convert.ToString(fila(i), CultureInfo.InvariantCulture))
                            w.Write(CULng(texto.Length))
                            If texto.Length > 0 Then
                                w.Write(texto.Length)
                                w.Write(texto)
                            End If
                            w.Write(0)
                        ElseIf fila(i) Is DBNull.Value Then
                            w.Write(CByte(0))
                        Else
                            w.Write(CByte(8))
                            If tipos(i) = IntN Then w.Write(CLng(fila(i))) Else w.Write(CDbl(fila(i)))
                        End If
                    Next
                Next
                EscribirDone(w, fin, DoneCount, &HC1, filas.Count)
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' Transaction-manager begin (5), commit (7) and rollback (8) on the connection's SQLite
    ''' transaction, each acknowledged by its ENVCHANGE.
    ''' </summary>
    Private Sub Transaccion(ByVal w As BinaryWriter, ByVal pedido As UShort)
        Dim cambio As Byte
        Select Case pedido
            Case 5
                ' The isolation level and transaction name that follow the request type are never
                ' read, so SQLite's own transaction behaviour applies. SQL Server instead uses the
                ' isolation level asked for.
                _tr = _db.BeginTransaction()
                _idTransaccion += 1
                cambio = 8
            Case 7, 8
                If pedido = 7 Then _tr.Commit() Else _tr.Rollback()
                _tr.Dispose()
                _tr = Nothing
                cambio = CByte(pedido + 2)
            Case Else
                Throw New NotSupportedException("Pedido de transaccion no soportado: " & pedido)
        End Select
        Token(w, EnvChange, Sub(t)
                                ' The new value of a begin, the old value of a commit or rollback.
                                t.Write(cambio)
                                If cambio <> 8 Then t.Write(CByte(0))
                                t.Write(CByte(8))
                                t.Write(_idTransaccion)
                                If cambio = 8 Then t.Write(CByte(0))
                            End Sub)
        EscribirDone(w, Done, 0, 0, 0)
    End Sub

    ''' <summary>
    ''' A token with a two-byte length before its content.
    ''' </summary>
    Private Shared Sub Token(ByVal w As BinaryWriter, ByVal token As Byte, ByVal contenido As Action(Of BinaryWriter))
        Dim t As New BinaryWriter(New MemoryStream)
        contenido(t)
        Dim datos As Byte() = CType(t.BaseStream, MemoryStream).ToArray()
        w.Write(token)
        w.Write(CUShort(datos.Length))
        w.Write(datos)
    End Sub

    Private Shared Sub EscribirDone(ByVal w As BinaryWriter, ByVal token As Byte, ByVal estado As UShort, ByVal comando As UShort, ByVal filas As Long)
        w.Write(token)
        w.Write(estado)
        w.Write(comando)
        w.Write(filas)
    End Sub

    Private Shared Sub EscribirBVarChar(ByVal w As BinaryWriter, ByVal texto As String)
        w.Write(CByte(texto.Length))
        w.Write(Encoding.Unicode.GetBytes(texto))
    End Sub

End Class
