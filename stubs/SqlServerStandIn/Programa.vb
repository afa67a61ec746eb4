' Stand-in for Microsoft SQL Server (part of stubs/, not of SIGC). It listens on 127.0.0.1, speaks
' TDS 7.4 to System.Data.SqlClient and runs each statement on MariaDB through MySqlConnector.
' Usage: SqlServerStandIn <port> <MariaDB connection string>
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Text
Imports System.Threading
Imports MySqlConnector

Public Module Programa
    Public CadenaMariaDb As String

    Public Sub Main(args As String())
        CadenaMariaDb = args(1)
        ' Listens only on the loopback address, one background thread per connection, until the
        ' process ends; SQL Server can also listen on network addresses.
        Dim xEscucha As New TcpListener(IPAddress.Loopback, CInt(args(0)))
        xEscucha.Start()
        Console.WriteLine("SQL Server stand-in on 127.0.0.1:" & args(0))
        Do
            Dim xCliente As TcpClient = xEscucha.AcceptTcpClient()
            Dim xHilo As New Thread(Sub() Call New Sesion(xCliente).Atiende())
            xHilo.IsBackground = True
            xHilo.Start()
        Loop
    End Sub
End Module

''' <summary>One client connection: its TDS messages and its own MariaDB connection.</summary>
Public Class Sesion
    Private Const TipoLote As Byte = 1, TipoRpc As Byte = 3, TipoRespuesta As Byte = 4, TipoAtencion As Byte = 6
    Private Const TipoLogin As Byte = 16, TipoPrelogin As Byte = 18
    Private ReadOnly Collation As Byte() = {&H9, &H4, &HD0, &H0, &H34}
    Private ReadOnly xCliente As TcpClient
    Private ReadOnly xRed As NetworkStream
    Private xBase As MySqlConnection
    Private liPaquete As Integer = 4096

    Public Sub New(poCliente As TcpClient)
        xCliente = poCliente
        xRed = poCliente.GetStream()
    End Sub

    Public Sub Atiende()
        Try
            Do
                Dim lbTipo As Byte
                Dim xMensaje As Byte() = LeeMensaje(lbTipo)
                If xMensaje Is Nothing Then Exit Do
                ' Other message types, such as transaction manager requests, fall through with no
                ' reply, while SQL Server answers each request.
                Select Case lbTipo
                    Case TipoPrelogin : Envia(Prelogin())
                    Case TipoLogin : Envia(Login(xMensaje))
                    Case TipoLote : Envia(Ejecuta(Encoding.Unicode.GetString(xMensaje, SaltaEncabezados(xMensaje), xMensaje.Length - SaltaEncabezados(xMensaje)), New List(Of MySqlParameter), False))
                    Case TipoRpc : Envia(Rpc(xMensaje))
                    Case TipoAtencion : Envia(Done(&HFD, &H20, 0, 0))
                End Select
            Loop
        Catch ex As IOException
        Catch ex As Exception
            Console.Error.WriteLine(ex.ToString)
        Finally
            If xBase IsNot Nothing Then xBase.Dispose()
            xCliente.Close()
        End Try
    End Sub

    ' ---- Packets ----
    Private Function LeeMensaje(ByRef pbTipo As Byte) As Byte()
        Dim xTodo As New MemoryStream
        Do
            Dim xEnc As Byte() = LeeExacto(8)
            If xEnc Is Nothing Then Return Nothing
            pbTipo = xEnc(0)
            Dim liLargo As Integer = xEnc(2) * 256 + xEnc(3)
            Dim xDatos As Byte() = LeeExacto(liLargo - 8)
            If xDatos Is Nothing Then Return Nothing
            xTodo.Write(xDatos, 0, xDatos.Length)
            If (xEnc(1) And 1) = 1 Then Return xTodo.ToArray
        Loop
    End Function

    Private Function LeeExacto(piCuantos As Integer) As Byte()
        Dim xBuf(piCuantos - 1) As Byte
        Dim liLeidos As Integer = 0
        While liLeidos < piCuantos
            Dim n As Integer = xRed.Read(xBuf, liLeidos, piCuantos - liLeidos)
            If n = 0 Then Return Nothing
            liLeidos += n
        End While
        Return xBuf
    End Function

    Private Sub Envia(pxDatos As Byte())
        Dim liPos As Integer = 0, lbId As Byte = 1
        Do
            Dim liTrozo As Integer = Math.Min(liPaquete - 8, pxDatos.Length - liPos)
            Dim lbFin As Boolean = liPos + liTrozo >= pxDatos.Length
            Dim xEnc As Byte() = {TipoRespuesta, If(lbFin, CByte(1), CByte(0)), CByte((liTrozo + 8) >> 8), CByte((liTrozo + 8) And 255), 0, 0, lbId, 0}
            xRed.Write(xEnc, 0, 8)
            xRed.Write(pxDatos, liPos, liTrozo)
            liPos += liTrozo
            lbId = CByte((lbId + 1) And 255)
            If lbFin Then Exit Do
        Loop
        xRed.Flush()
    End Sub

    Private Shared Function SaltaEncabezados(pxMensaje As Byte()) As Integer
        Return BitConverter.ToInt32(pxMensaje, 0)
    End Function

    ' ---- Pre-login and login ----
    Private Function Prelogin() As Byte()
        ' VERSION, ENCRYPTION (not supported), INSTOPT, THREADID, MARS (off), terminator, then the data.
        Dim xOpc As Byte() = {0, 1, 2, 3, 4}
        Dim xValores As Byte()() = {New Byte() {11, 0, 0, 0, 0, 0}, New Byte() {2}, New Byte() {0}, New Byte() {}, New Byte() {0}}
        Dim xSalida As New MemoryStream
        Dim liOffset As Integer = xOpc.Length * 5 + 1
        For i As Integer = 0 To xOpc.Length - 1
            xSalida.WriteByte(xOpc(i))
            xSalida.WriteByte(CByte(liOffset >> 8)) : xSalida.WriteByte(CByte(liOffset And 255))
            xSalida.WriteByte(0) : xSalida.WriteByte(CByte(xValores(i).Length))
            liOffset += xValores(i).Length
        Next
        xSalida.WriteByte(&HFF)
        For Each v In xValores : xSalida.Write(v, 0, v.Length) : Next
        Return xSalida.ToArray
    End Function

    ''' <summary>
    ''' Any login is accepted without checking its user name or password, and the session always
    ''' uses the one MariaDB connection string given on the command line, unlike SQL Server, which
    ''' rejects a bad login with an error.
    ''' </summary>
    Private Function Login(pxMensaje As Byte()) As Byte()
        liPaquete = Math.Max(512, Math.Min(32767, BitConverter.ToInt32(pxMensaje, 8)))
        xBase = New MySqlConnection(CadenaMariaDb)
        xBase.Open()
        Dim w As New Escritor
        ' The database named in the client's connection string is ignored; the session always
        ' reports SIGC.
        EnvChange(w, 1, "SIGC", "master")
        ' Collation (type 7): SqlClient needs a default collation to send text parameters.
        w.Uno(&HE3) : w.Corto(1 + 1 + Collation.Length + 1) : w.Uno(7) : w.Uno(CByte(Collation.Length)) : w.Bytes(Collation) : w.Uno(0)
        EnvChange(w, 4, liPaquete.ToString, "4096")
        Dim xAck As New Escritor
        xAck.Uno(1) : xAck.Bytes(New Byte() {&H74, 0, 0, 4}) : xAck.BVarChar("Microsoft SQL Server") : xAck.Bytes(New Byte() {11, 0, 0, 0})
        w.Uno(&HAD) : w.Corto(xAck.Largo) : w.Bytes(xAck.ToArray)
        w.Bytes(Done(&HFD, 0, 0, 0))
        Return w.ToArray
    End Function

    Private Shared Sub EnvChange(w As Escritor, pbTipo As Byte, psNuevo As String, psViejo As String)
        w.Uno(&HE3) : w.Corto(1 + 1 + psNuevo.Length * 2 + 1 + psViejo.Length * 2)
        w.Uno(pbTipo) : w.BVarChar(psNuevo) : w.BVarChar(psViejo)
    End Sub

    Private Shared Function Done(pbToken As Byte, piEstado As Integer, piComando As Integer, plFilas As Long) As Byte()
        Dim w As New Escritor
        w.Uno(pbToken) : w.Corto(piEstado) : w.Corto(piComando) : w.Bytes(BitConverter.GetBytes(plFilas))
        Return w.ToArray
    End Function

    ' ---- RPC: sp_executesql with its parameters ----
    Private Function Rpc(pxMensaje As Byte()) As Byte()
        Dim r As New Lector(pxMensaje, SaltaEncabezados(pxMensaje))
        Dim liNombre As Integer = r.Corto()
        If liNombre = &HFFFF Then r.Corto() Else r.Saltar(liNombre * 2)
        r.Corto()
        Dim xParametros As New List(Of MySqlParameter)
        Dim lsSql As String = Nothing
        Dim liIndice As Integer = 0
        While r.Quedan > 0
            Dim lsNombre As String = r.BVarChar()
            r.Uno()
            Dim xValor As Object = r.Valor()
            If liIndice = 0 Then
                lsSql = CStr(xValor)
            ElseIf liIndice > 1 Then
                xParametros.Add(New MySqlParameter(lsNombre, xValor))
            End If
            liIndice += 1
        End While
        Return Ejecuta(lsSql, xParametros, True)
    End Function

    ' ---- Running a batch ----
    Private Function Ejecuta(psLote As String, pxParametros As List(Of MySqlParameter), pbRpc As Boolean) As Byte()
        Dim w As New Escritor
        Dim lbTokenDone As Byte = If(pbRpc, CByte(&HFF), CByte(&HFD))
        Try
            For Each lsSentencia In Traductor.Separa(psLote)
                Using xComando As New MySqlCommand(Traductor.Traduce(lsSentencia), xBase)
                    For Each p In pxParametros : xComando.Parameters.Add(p.Clone()) : Next
                    Using xLector As MySqlDataReader = xComando.ExecuteReader()
                        Do
                            If xLector.FieldCount > 0 Then
                                Dim llFilas As Long = Resultado(w, xLector)
                                w.Bytes(Done(lbTokenDone, &H11, &HC1, llFilas))
                            End If
                        Loop While xLector.NextResult()
                        If xLector.RecordsAffected >= 0 AndAlso xLector.FieldCount = 0 Then
                            w.Bytes(Done(lbTokenDone, &H11, &HC3, xLector.RecordsAffected))
                        End If
                    End Using
                End Using
            Next
        Catch ex As Exception
            ' Errors carry number 50000 plus MariaDB's error number (50000 alone for other
            ' exceptions) and SIGC as the server name, so SqlException.Number never shows SQL
            ' Server's own numbers.
            Dim xErr As New Escritor
            xErr.Bytes(BitConverter.GetBytes(50000 + If(TypeOf ex Is MySqlException, CType(ex, MySqlException).Number, 0))) : xErr.Uno(1) : xErr.Uno(16)
            xErr.Corto(ex.Message.Length) : xErr.Bytes(Encoding.Unicode.GetBytes(ex.Message))
            xErr.BVarChar("SIGC") : xErr.BVarChar("") : xErr.Bytes(BitConverter.GetBytes(1))
            w.Uno(&HAA) : w.Corto(xErr.Largo) : w.Bytes(xErr.ToArray)
            w.Bytes(Done(lbTokenDone, &H2, 0, 0))
        End Try
        If pbRpc Then
            w.Uno(&H79) : w.Bytes(BitConverter.GetBytes(0))
            w.Bytes(Done(&HFE, 0, &HE0, 0))
        Else
            w.Bytes(Done(&HFD, 0, 0, 0))
        End If
        Return w.ToArray
    End Function

    ''' <summary>COLMETADATA and one ROW per row; returns the row count.</summary>
    Private Function Resultado(w As Escritor, pxLector As MySqlDataReader) As Long
        Dim n As Integer = pxLector.FieldCount
        Dim xFilas As New List(Of Object())
        While pxLector.Read()
            Dim xFila(n - 1) As Object
            For i As Integer = 0 To n - 1
                xFila(i) = If(pxLector.IsDBNull(i), Nothing, pxLector.GetValue(i))
                ' Binary column values reach the client as text decoded as UTF-8, not as the bytes
                ' SQL Server would return.
                If TypeOf xFila(i) Is Byte() Then xFila(i) = Encoding.UTF8.GetString(CType(xFila(i), Byte()))
            Next
            xFilas.Add(xFila)
        End While
        Dim xTipos(n - 1) As Columna
        For i As Integer = 0 To n - 1
            xTipos(i) = New Columna(pxLector.GetFieldType(i), pxLector.GetDataTypeName(i), xFilas.Select(Function(f) f(i)))
        Next
        w.Uno(&H81) : w.Corto(n)
        For i As Integer = 0 To n - 1
            w.Bytes(BitConverter.GetBytes(0)) : w.Corto(1)
            xTipos(i).EscribeTipo(w, Collation)
            w.BVarChar(pxLector.GetName(i))
        Next
        For Each xFila In xFilas
            w.Uno(&HD1)
            For i As Integer = 0 To n - 1 : xTipos(i).EscribeValor(w, xFila(i)) : Next
        Next
        Return xFilas.Count
    End Function
End Class

''' <summary>The TDS type a column is sent as, chosen from MariaDB's type.</summary>
Public Class Columna
    Private ReadOnly lbTipo As Byte
    Private ReadOnly liEscala As Integer
    Private ReadOnly lbLargo As Boolean

    Public Sub New(pxTipo As Type, psNombre As String, pxValores As IEnumerable(Of Object))
        Select Case True
            Case pxTipo = GetType(Boolean) : lbTipo = &H68
            Case pxTipo = GetType(Long) OrElse pxTipo = GetType(ULong) OrElse pxTipo = GetType(UInteger) : lbTipo = &H26 : liEscala = 8
            Case pxTipo.IsPrimitive AndAlso pxTipo <> GetType(Double) AndAlso pxTipo <> GetType(Single) AndAlso pxTipo <> GetType(Char) : lbTipo = &H26 : liEscala = 4
            Case pxTipo = GetType(Double) OrElse pxTipo = GetType(Single) : lbTipo = &H6D
            Case pxTipo = GetType(Decimal)
                lbTipo = &H6A
                liEscala = pxValores.Where(Function(v) v IsNot Nothing).Select(Function(v) (Decimal.GetBits(CDec(v))(3) >> 16) And 255).DefaultIfEmpty(0).Max()
            Case pxTipo = GetType(DateTime) : lbTipo = If(psNombre.ToUpper = "DATE", CByte(&H28), CByte(&H2A))
            Case pxTipo = GetType(TimeSpan) : lbTipo = &H29
            Case Else
                lbTipo = &HE7
                lbLargo = pxValores.Any(Function(v) v IsNot Nothing AndAlso CStr(v).Length > 4000)
        End Select
    End Sub

    Public Sub EscribeTipo(w As Escritor, pxCollation As Byte())
        w.Uno(lbTipo)
        Select Case lbTipo
            Case &H68 : w.Uno(1)
            Case &H26 : w.Uno(CByte(liEscala))
            Case &H6D : w.Uno(8)
            Case &H6A : w.Uno(17) : w.Uno(38) : w.Uno(CByte(liEscala))
            Case &H29, &H2A : w.Uno(0)
            Case &HE7 : w.Corto(If(lbLargo, &HFFFF, 8000)) : w.Bytes(pxCollation)
        End Select
    End Sub

    Public Sub EscribeValor(w As Escritor, v As Object)
        If v Is Nothing Then
            If lbTipo = &HE7 AndAlso lbLargo Then
                w.Bytes(BitConverter.GetBytes(-1L))
            ElseIf lbTipo = &HE7 Then
                w.Corto(&HFFFF)
            Else
                w.Uno(0)
            End If
            Return
        End If
        Select Case lbTipo
            Case &H68 : w.Uno(1) : w.Uno(If(CBool(v), CByte(1), CByte(0)))
            Case &H26
                w.Uno(CByte(liEscala))
                If liEscala = 8 Then w.Bytes(BitConverter.GetBytes(Convert.ToInt64(v))) Else w.Bytes(BitConverter.GetBytes(Convert.ToInt32(v)))
            Case &H6D : w.Uno(8) : w.Bytes(BitConverter.GetBytes(Convert.ToDouble(v)))
            Case &H6A
                Dim d As Decimal = Math.Round(CDec(v), liEscala)
                Dim xEntero As Decimal = Decimal.Truncate(Math.Abs(d) * CDec(Math.Pow(10, liEscala)))
                Dim xBits As Integer() = Decimal.GetBits(xEntero)
                w.Uno(17) : w.Uno(If(d < 0, CByte(0), CByte(1)))
                For i As Integer = 0 To 2 : w.Bytes(BitConverter.GetBytes(xBits(i))) : Next
                w.Bytes(BitConverter.GetBytes(0))
            Case &H28
                w.Uno(3) : w.Bytes(Dias(CDate(v)))
            Case &H2A
                Dim f As DateTime = CDate(v)
                w.Uno(6) : w.Bytes(Segundos(CLng(f.TimeOfDay.TotalSeconds))) : w.Bytes(Dias(f))
            Case &H29
                w.Uno(3) : w.Bytes(Segundos(CLng(CType(v, TimeSpan).TotalSeconds)))
            Case Else
                Dim xTexto As Byte() = Encoding.Unicode.GetBytes(CStr(v))
                If lbLargo Then
                    w.Bytes(BitConverter.GetBytes(CLng(xTexto.Length)))
                    If xTexto.Length > 0 Then w.Bytes(BitConverter.GetBytes(xTexto.Length)) : w.Bytes(xTexto)
                    w.Bytes(BitConverter.GetBytes(0))
                Else
                    w.Corto(xTexto.Length) : w.Bytes(xTexto)
                End If
        End Select
    End Sub

    Private Shared Function Dias(f As DateTime) As Byte()
        Return BitConverter.GetBytes(CInt((f.Date - DateTime.MinValue).TotalDays)).Take(3).ToArray
    End Function

    Private Shared Function Segundos(s As Long) As Byte()
        Return BitConverter.GetBytes(s).Take(3).ToArray
    End Function
End Class

Public Class Escritor
    Private ReadOnly m As New MemoryStream
    Public Sub Uno(b As Byte)
        m.WriteByte(b)
    End Sub
    Public Sub Corto(v As Integer)
        m.WriteByte(CByte(v And 255)) : m.WriteByte(CByte((v >> 8) And 255))
    End Sub
    Public Sub Bytes(b As Byte())
        m.Write(b, 0, b.Length)
    End Sub
    Public Sub BVarChar(s As String)
        Uno(CByte(s.Length)) : Bytes(Encoding.Unicode.GetBytes(s))
    End Sub
    Public ReadOnly Property Largo As Integer
        Get
            Return CInt(m.Length)
        End Get
    End Property
    Public Function ToArray() As Byte()
        Return m.ToArray
    End Function
End Class

''' <summary>Reads the parameters of an RPC request.</summary>
Public Class Lector
    Private ReadOnly b As Byte()
    Private p As Integer

    Public Sub New(pxDatos As Byte(), piInicio As Integer)
        b = pxDatos : p = piInicio
    End Sub
    Public ReadOnly Property Quedan As Integer
        Get
            Return b.Length - p
        End Get
    End Property
    Public Sub Saltar(n As Integer)
        p += n
    End Sub
    Public Function Uno() As Byte
        p += 1 : Return b(p - 1)
    End Function
    Public Function Corto() As Integer
        p += 2 : Return b(p - 2) + b(p - 1) * 256
    End Function
    Private Function Toma(n As Integer) As Byte()
        Dim x As Byte() = b.Skip(p).Take(n).ToArray
        p += n : Return x
    End Function
    Public Function BVarChar() As String
        Dim n As Integer = Uno()
        Return Encoding.Unicode.GetString(Toma(n * 2))
    End Function

    ''' <summary>TYPE_INFO followed by the value.</summary>
    Public Function Valor() As Object
        Dim lbTipo As Byte = Uno()
        Select Case lbTipo
            Case &HE7, &HEF, &HA7, &HAF
                Dim liMax As Integer = Corto()
                Saltar(5)
                Dim xTexto As Byte()
                If liMax = &HFFFF Then
                    Dim llTotal As Long = BitConverter.ToInt64(Toma(8), 0)
                    If llTotal = -1 Then Return DBNull.Value
                    Dim xTodo As New MemoryStream
                    Do
                        Dim liTrozo As Integer = BitConverter.ToInt32(Toma(4), 0)
                        If liTrozo = 0 Then Exit Do
                        xTodo.Write(Toma(liTrozo), 0, liTrozo)
                    Loop
                    xTexto = xTodo.ToArray
                Else
                    Dim liLargo As Integer = Corto()
                    If liLargo = &HFFFF Then Return DBNull.Value
                    xTexto = Toma(liLargo)
                End If
                If lbTipo = &HA7 OrElse lbTipo = &HAF Then Return Encoding.Latin1.GetString(xTexto)
                Return Encoding.Unicode.GetString(xTexto)
            Case &H26, &H68, &H6D
                Uno()
                Dim n As Integer = Uno()
                If n = 0 Then Return DBNull.Value
                Dim x As Byte() = Toma(n)
                If lbTipo = &H68 Then Return x(0) <> 0
                If lbTipo = &H6D Then Return If(n = 8, BitConverter.ToDouble(x, 0), CDbl(BitConverter.ToSingle(x, 0)))
                Select Case n
                    Case 1 : Return CInt(x(0))
                    Case 2 : Return CInt(BitConverter.ToInt16(x, 0))
                    Case 4 : Return BitConverter.ToInt32(x, 0)
                    Case Else : Return BitConverter.ToInt64(x, 0)
                End Select
            Case &H6A, &H6C
                Uno() : Uno()
                Dim liEscala As Integer = Uno()
                Dim n As Integer = Uno()
                If n = 0 Then Return DBNull.Value
                Dim lbPositivo As Boolean = Uno() = 1
                Dim x As Byte() = Toma(n - 1).Concat(New Byte(15) {}).ToArray
                Return New Decimal(BitConverter.ToInt32(x, 0), BitConverter.ToInt32(x, 4), BitConverter.ToInt32(x, 8), Not lbPositivo, CByte(liEscala))
            Case &H28
                Dim n As Integer = Uno()
                If n = 0 Then Return DBNull.Value
                Return DateTime.MinValue.AddDays(BitConverter.ToInt32(Toma(3).Concat(New Byte() {0}).ToArray, 0))
            Case Else
                ' Only the parameter types read above (text, integer, bit, floating point, decimal
                ' and date) are accepted; any other type ends in this exception and Atiende closes
                ' the connection, while SQL Server accepts it.
                Throw New NotSupportedException("Tipo TDS " & lbTipo)
        End Select
    End Function
End Class
