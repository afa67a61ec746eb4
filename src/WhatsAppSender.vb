Imports System.Net.Http
Imports System.Text
Imports System.Text.RegularExpressions

Public Class WhatsAppSender


    ''' <summary>
    ''' One client serves every post from this sender. The header set in New is the default, and
    ''' a key sent with a single request takes its place for that request.
    ''' </summary>
    Private ReadOnly client As HttpClient

    Public Sub New()
        client = New HttpClient()
        client.DefaultRequestHeaders.Add("apikey", gsApiKey)
    End Sub


    Public Async Function EnviarMensajeAsync(psUrlServer As String, psInstancia As String, psApiKey As String, psMensaje As String, psTelefono As String) As Task
        Dim lsUrl As String = "https://" & psUrlServer & "/message/sendtext/" & psInstancia
        Dim lsMensaje As String
        lsMensaje = psMensaje
        lsMensaje = Replace(lsMensaje, ControlChars.CrLf, "")
        ' Backslashes must be doubled before quotes are escaped. In the other order, the backslash
        ' added in front of each quote would be doubled too, so a"b would become a\\"b and the
        ' quote would end the JSON string early.
        lsMensaje = Replace(lsMensaje, "\", "\\")
        lsMensaje = Replace(lsMensaje, """", "\""")
        lsMensaje = Regex.Replace(lsMensaje, "[\x00-\x1F]", Function(m) "\u" & AscW(m.Value).ToString("x4"))
        ' The sent text always begins with one space, from the literal before {lsMensaje}.
        Dim json = $"
        {{
            ""number"": ""{psTelefono}"",
            ""options"": {{
                ""delay"": 100,
                ""presence"": ""composing"",
                ""linkPreview"": true
            }},
                ""text"": "" {lsMensaje}""
        }}"

        Dim content = New StringContent(json, Encoding.UTF8, "application/json")
        Try
            Dim request As New HttpRequestMessage(HttpMethod.Post, lsUrl)
            request.Content = content
            request.Headers.Add("apikey", psApiKey)
            Dim response As HttpResponseMessage = Await client.SendAsync(request)
            Dim responseString As String = Await response.Content.ReadAsStringAsync()
            response.EnsureSuccessStatusCode()
        Catch ex As Exception
            MessageBox.Show("Error al enviar mensaje: " & ex.Message)
        End Try

    End Function


    Public Async Function EnviarMensajeAsync_BAK() As Task
        ' URL de la API
        Dim lsUrl = "https://notificaciones-api.example/message/sendtext/NOTIFICACIONES"
        Dim lsMensaje As String
        lsMensaje = FrmSendMsg.xMensaje.Text
        lsMensaje = Replace(lsMensaje, ControlChars.CrLf, "")
        lsMensaje = Replace(lsMensaje, "\", "\\")
        lsMensaje = Replace(lsMensaje, """", "\""")

        ' Datos del JSON que se van a enviar
        Dim json = $"
        {{
            ""number"": ""5215550000000"",
            ""options"": {{
                ""delay"": 100,
                ""presence"": ""composing"",
                ""linkPreview"": true
            }},
                ""text"": "" {lsMensaje}""
        }}"



        ' Creación de la solicitud POST con el contenido JSON
        Dim content = New StringContent(json, Encoding.UTF8, "application/json")


        ' Enviar la solicitud POST a la API
        Try
            Dim response As HttpResponseMessage = Await client.PostAsync(lsUrl, content)

            ' Obtener la respuesta del servidor
            Dim responseString As String = Await response.Content.ReadAsStringAsync()
            ' The reply is shown whatever its HTTP status. Only exceptions from sending or reading
            ' reach the error box.
            MessageBox.Show("Respuesta del servidor: " & responseString)
        Catch ex As Exception
            MessageBox.Show("Error al enviar mensaje: " & ex.Message)
        End Try

    End Function

End Class
