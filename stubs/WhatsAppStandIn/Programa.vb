' Stand-in for the WhatsApp messaging API (part of stubs/, not of SIGC). It listens on 127.0.0.1
' over HTTPS and takes POST /message/sendtext/{instance} with an apikey header and a JSON body
' {number, text}; each accepted message is appended, as one JSON line, to the file it is given.
' A wrong apikey or a body without number and text is refused with an HTTP error.
' Usage: WhatsAppStandIn <port> <certificate .pfx> <apikey> <messages file>
Imports System.IO
Imports System.Net
Imports System.Net.Security
Imports System.Net.Sockets
Imports System.Security.Cryptography.X509Certificates
Imports System.Text
Imports System.Text.Json
Imports System.Threading

''' <summary>
''' Main loads the certificate, key and output path into module fields once, then starts one
''' background thread per accepted connection, so every thread reads the same settings. Each thread
''' serves exactly one request: after the TLS handshake it reads the header byte by byte up to the
''' blank line, then reads Content-Length bytes of body. Procesa picks the status code and reply
''' text. All threads append to the same file inside one lock, which keeps lines from interleaving.
''' </summary>
Module Programa
    Private xCertificado As X509Certificate2
    Private lsApiKey As String
    Private lsArchivo As String
    Private ReadOnly xCandado As New Object

    Sub Main(args As String())
        xCertificado = X509CertificateLoader.LoadPkcs12FromFile(args(1), "")
        lsApiKey = args(2)
        lsArchivo = args(3)
        Dim xEscucha As New TcpListener(IPAddress.Loopback, CInt(args(0)))
        xEscucha.Start()
        Console.WriteLine("WhatsApp API stand-in on https://127.0.0.1:" & args(0))
        Do
            Dim xCliente As TcpClient = xEscucha.AcceptTcpClient()
            Dim xHilo As New Thread(Sub() Atiende(xCliente)) With {.IsBackground = True}
            xHilo.Start()
        Loop
    End Sub

    Private Sub Atiende(xCliente As TcpClient)
        Try
            Using xSsl As New SslStream(xCliente.GetStream())
                xSsl.AuthenticateAsServer(xCertificado)
                Dim lsEncabezado As String = LeeEncabezado(xSsl)
                Dim lsLineas As String() = lsEncabezado.Split({vbCrLf}, StringSplitOptions.None)
                Dim lsPeticion As String() = lsLineas(0).Split(" "c)
                Dim xCampos As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
                For Each lsLinea In lsLineas.Skip(1)
                    Dim i As Integer = lsLinea.IndexOf(":"c)
                    If i > 0 Then xCampos(lsLinea.Substring(0, i).Trim) = lsLinea.Substring(i + 1).Trim
                Next
                If xCampos.ContainsKey("Expect") Then Escribe(xSsl, "HTTP/1.1 100 Continue" & vbCrLf & vbCrLf)
                Dim xCuerpo(If(xCampos.ContainsKey("Content-Length"), CInt(xCampos("Content-Length")), 0) - 1) As Byte
                Dim liLeidos As Integer = 0
                While liLeidos < xCuerpo.Length
                    Dim n As Integer = xSsl.Read(xCuerpo, liLeidos, xCuerpo.Length - liLeidos)
                    If n = 0 Then Exit While
                    liLeidos += n
                End While
                Dim xRespuesta As (Codigo As Integer, Texto As String) = Procesa(lsPeticion(0), lsPeticion(1), If(xCampos.ContainsKey("apikey"), xCampos("apikey"), ""), Encoding.UTF8.GetString(xCuerpo))
                Dim xBytes As Byte() = Encoding.UTF8.GetBytes(xRespuesta.Texto)
                Escribe(xSsl, "HTTP/1.1 " & xRespuesta.Codigo & " " & If(xRespuesta.Codigo < 300, "OK", "Error") & vbCrLf &
                              "Content-Type: application/json" & vbCrLf & "Content-Length: " & xBytes.Length & vbCrLf & "Connection: close" & vbCrLf & vbCrLf)
                xSsl.Write(xBytes, 0, xBytes.Length)
                xSsl.Flush()
            End Using
        Catch ex As Exception
            Console.Error.WriteLine(ex.Message)
        Finally
            xCliente.Close()
        End Try
    End Sub

    Private Function Procesa(psMetodo As String, psRuta As String, psApiKey As String, psCuerpo As String) As (Integer, String)
        Const Prefijo As String = "/message/sendtext/"
        If psMetodo <> "POST" OrElse Not psRuta.StartsWith(Prefijo) OrElse psRuta.Length = Prefijo.Length Then Return (404, "{""error"":""not found""}")
        If psApiKey <> lsApiKey Then Return (401, "{""error"":""unauthorized""}")
        Dim lsNumero As String = Nothing, lsTexto As String = Nothing
        Try
            Using xJson As JsonDocument = JsonDocument.Parse(psCuerpo)
                Dim xValor As JsonElement
                If xJson.RootElement.TryGetProperty("number", xValor) AndAlso xValor.ValueKind = JsonValueKind.String Then lsNumero = xValor.GetString
                If xJson.RootElement.TryGetProperty("text", xValor) AndAlso xValor.ValueKind = JsonValueKind.String Then lsTexto = xValor.GetString
            End Using
        Catch ex As JsonException
        End Try
        If String.IsNullOrWhiteSpace(lsNumero) OrElse String.IsNullOrWhiteSpace(lsTexto) Then Return (400, "{""error"":""number and text are required""}")
        Dim lsInstancia As String = Uri.UnescapeDataString(psRuta.Substring(Prefijo.Length))
        Dim lsLinea As String = JsonSerializer.Serialize(New With {.instance = lsInstancia, .number = lsNumero, .text = lsTexto},
                                                         New JsonSerializerOptions With {.Encoder = Encodings.Web.JavaScriptEncoder.UnsafeRelaxedJsonEscaping})
        SyncLock xCandado
            File.AppendAllText(lsArchivo, lsLinea & vbLf)
        End SyncLock
        Return (201, "{""status"":""PENDING""}")
    End Function

    Private Function LeeEncabezado(xFlujo As Stream) As String
        Dim xLeido As New List(Of Byte)
        Do
            Dim b As Integer = xFlujo.ReadByte()
            If b < 0 Then Exit Do
            xLeido.Add(CByte(b))
            If xLeido.Count >= 4 AndAlso xLeido(xLeido.Count - 4) = 13 AndAlso xLeido(xLeido.Count - 3) = 10 AndAlso xLeido(xLeido.Count - 2) = 13 AndAlso xLeido(xLeido.Count - 1) = 10 Then Exit Do
        Loop
        Return Encoding.ASCII.GetString(xLeido.ToArray).TrimEnd
    End Function

    Private Sub Escribe(xFlujo As Stream, psTexto As String)
        Dim x As Byte() = Encoding.ASCII.GetBytes(psTexto)
        xFlujo.Write(x, 0, x.Length)
    End Sub
End Module
