''' <summary>
''' Lets a user copy a phone number and message to the clipboard and send the message through
''' WhatsAppSender. The send button acts only when the contact medium reads "FACEBOOK", always using
''' the "NOTIFICACIONES" branch. ConfirmacionWA gets the API URL, instance name and key from
''' SacaDatosEvolutionApi, builds the phone number, and hands off to EnviarWA. Limpiar resets both
''' fields and hides the copied indicators.
''' </summary>
Public Class FrmSendMsg ' SEND MESSAGE
    ''' <summary>
    ''' Created on Load and replaced with a new instance on each send attempt.
    ''' </summary>
    Private WithEvents sender As WhatsAppSender

    Private Sub xTelCopiado_Click(sender As Object, e As EventArgs) Handles xTelCopiado.Click

    End Sub

    Private Sub xCopiarTel_Click(sender As Object, e As EventArgs) Handles xCopiarTel.Click
        If String.IsNullOrEmpty(xTelefono.Text) Then Return
        Clipboard.SetText(xTelefono.Text)
        ' The indicator stays visible until Limpiar hides it.
        xTelCopiado.Visible = True
    End Sub

    Private Sub xCopiarMsg_Click(sender As Object, e As EventArgs) Handles xCopiarMsg.Click
        If String.IsNullOrEmpty(xMensaje.Text) Then Return
        Clipboard.SetText(xMensaje.Text)
        xMsgCopiado.Visible = True
    End Sub

    Private Sub xCerrar_Click(sender As Object, e As EventArgs) Handles xCerrar.Click
        Me.Close()
    End Sub
    Public Sub Limpiar()
        xTelefono.Text = ""
        xMensaje.Text = ""
        xTelCopiado.Visible = False
        xMsgCopiado.Visible = False
    End Sub

    Private Sub xEnviarWA_Click(sender As Object, e As EventArgs) Handles xEnviarWA.Click
        If xmediocontacto.Text = "FACEBOOK" Then
            ConfirmacionWA("NOTIFICACIONES")
        Else

        End If
    End Sub

    Private Sub FrmSendMsg_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' 1) Creamos las instancias
        Me.sender = New WhatsAppSender()
    End Sub
    Private Sub ConfirmacionWA(psSucursal As String)
        Dim lsSucursal As String
        Dim gsUrlApiWA As String = ""
        Dim gsNombreInstancia As String = ""
        Dim lsTelF As String = ""
        Dim lsMensaje As String = ""
        Dim lsUrl As String = ""
        Dim lsInstancia As String = ""
        Dim sApikey As String = ""

        Dim lsTelefono As String = ""

        Dim lsRespuesta As String = ""
        lsSucursal = psSucursal

        SacaDatosEvolutionApi(lsSucursal, gsUrlApiWA, gsNombreInstancia, sApikey)
        ' Keeps the key in gsApiKey beyond this call.
        gsApiKey = sApikey
        ' Encodes spaces for use in a URL, e.g. "Mi Tienda" becomes "Mi%20Tienda".
        gsNombreInstancia = Replace(gsNombreInstancia, " ", "%20")

        ' 1) Creamos las instancias
        sender = New WhatsAppSender()

        ' Prefixes the typed number, e.g. "5512345678" becomes "5215512345678".
        lsTelefono = "521" + xTelefono.Text
        lsMensaje = xMensaje.Text

        ' 2) Llamada al envío de mensaje
        If gsUrlApiWA <> "" And gsNombreInstancia <> "" And sApikey <> "" Then
            EnviarWA(gsUrlApiWA, gsNombreInstancia, sApikey, lsMensaje, lsTelefono)
        End If


    End Sub
    ''' <summary>
    ''' Async Sub, so ConfirmacionWA returns without waiting for the send to finish.
    ''' </summary>
    Private Async Sub EnviarWA(psUrl As String, psInstancia As String, psApikey As String, psMensaje As String, psTelefono As String)
        Await sender.EnviarMensajeAsync(psUrl, psInstancia, psApikey, psMensaje, psTelefono)
    End Sub
End Class
