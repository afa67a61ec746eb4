Imports SIGC

''' <summary>The messages the agenda sends, read from what the WhatsApp API stand-in received.</summary>
Public Class WhatsAppTests
    Inherits PruebaSIGC

    ''' <summary>
    ''' File of received messages, one JSON object per line; SIGC_DATA, when set, replaces the
    ''' default folder.
    ''' </summary>
    Private Shared ReadOnly Recibidos As String = IO.Path.Combine(If(Environment.GetEnvironmentVariable("SIGC_DATA"), "/var/tmp/sigc"), "whatsapp.jsonl")

    ' Only what arrives during the test counts.
    Private ReadOnly llInicio As Long = If(IO.File.Exists(Recibidos), New IO.FileInfo(Recibidos).Length, 0)

    ''' <summary>The messages received for a number, waiting up to the given seconds for them.</summary>
    Private Function Mensajes(psNumero As String, Optional piSegundos As Integer = 10) As List(Of String)
        ' Polls until at least one line for the number arrives or the deadline passes, so an empty
        ' list means nothing arrived in time.
        Dim ldLimite As Date = Now.AddSeconds(piSegundos)
        Dim xLineas As New List(Of String)
        Do
            ' DoEvents lets pending UI work run while waiting, with a 50 ms pause between reads of
            ' the file.
            Application.DoEvents()
            Threading.Thread.Sleep(50)
            ' The bytes before llInicio, the file's length when the test object was built, are
            ' skipped so that only lines written during this test count; a line matches only on
            ' the exact JSON "number" value.
            If IO.File.Exists(Recibidos) Then xLineas = Text.Encoding.UTF8.GetString(IO.File.ReadAllBytes(Recibidos).Skip(CInt(llInicio)).ToArray).Split(ChrW(10)).Where(Function(l) l.Contains("""number"":""" & psNumero & """")).ToList
        Loop While xLineas.Count = 0 AndAlso Now < ldLimite
        Return xLineas
    End Function

    ''' <summary>
    ''' Books the phone in cubicle 2 at the given period with the given contact medium, reloads the
    ''' grid and selects that cell so the menu items act on this appointment.
    ''' </summary>
    Private Function AgendaConCita(psTelefono As String, psMedio As String, piPeriodo As Integer) As FrmAgDetalle
        Entra("GERENTE1", "gerente1")
        Dim xAgenda As FrmAgDetalle = AbreAgenda("XOCHIMILCO", Today.AddDays(16))
        xAgenda.AgendaCita(Format(Today.AddDays(16), "yyyy-MM-dd"), "XOCHIMILCO", 2, piPeriodo, 1, "", "PACIENTE " & psTelefono, psTelefono, "CX", "IVAN CRUZ", "TX", psMedio, "", 0)
        xAgenda.LlenaGrid()
        Selecciona(xAgenda, 2, piPeriodo)
        Return xAgenda
    End Function

    <Fact>
    Public Sub EnviarLaConfirmacionSoloAContactosDeFacebook()
        Dim xAgenda As FrmAgDetalle = AgendaConCita("5500001901", "FACEBOOK", 1)
        xAgenda.ENVIARCONFIRMACIÓNWAToolStripMenuItem.PerformClick()
        ' The local number 5500001901 is expected to be sent as 5215500001901; Single also
        ' requires that exactly one message arrived.
        Dim xRecibido As String = Mensajes("5215500001901").Single
        Assert.Contains("""instance"":""SIGC CITAS""", xRecibido)
        Assert.Contains("¡LISTO!, PACIENTE 5500001901 TU CITA DE CIRUGÍA", xRecibido)
        ' Period 1 gives 07:00-07:15 and period 3 gives 07:30-07:45 in the next test, so periods
        ' are expected to be 15 minutes long starting at 07:00.
        Assert.Contains("A LAS 07:00  HORAS (07:00-07:15)", xRecibido)

        Selecciona(xAgenda, 2, 2)
        AgendaConCita("5500001902", "TELEFONO", 2).ENVIARCONFIRMACIÓNWAToolStripMenuItem.PerformClick()
        ' A contact whose medium is TELEFONO must receive nothing within two seconds.
        Assert.Empty(Mensajes("5215500001902", 2))
    End Sub

    <Fact>
    Public Sub EnviarLosMensajesDeCitaAgendadaYReagendada()
        Dim xAgenda As FrmAgDetalle = AgendaConCita("5500001903", "FACEBOOK", 3)
        xAgenda.MSG_CITAAGENDADA.PerformClick()
        Dim xEnvio As FrmSendMsg = Proyecto.Forms.FrmSendMsg
        ' The text is expected to be built from the patient's name, specialty, date, period times
        ' and branch.
        Assert.Equal("HOLA PACIENTE 5500001903, TU CITA DE CX QUEDÓ AGENDADA PARA EL " & Format(Today.AddDays(16), "yyyy-MM-dd") & " A LAS 07:30-07:45 EN LA SUCURSAL XOCHIMILCO.", xEnvio.xMensaje.Text)
        ' A line feed of its own, as pasted text can bring, still gives a message the API takes.
        xEnvio.xMensaje.Text &= vbLf & "TRAE TU IDENTIFICACIÓN"
        xEnvio.xEnviarWA.PerformClick()
        Assert.Contains("QUEDÓ AGENDADA", Mensajes("5215500001903").Single)
        xAgenda.MSG_REAGENDACITA.PerformClick()
        Proyecto.Forms.FrmSendMsg.xEnviarWA.PerformClick()
        ' The rebooking message is the second line for the number, in the order the lines were
        ' written to the file.
        Assert.Equal(2, Mensajes("5215500001903").Count)
        Assert.Contains("SE REAGENDÓ", Mensajes("5215500001903")(1))
        ' With nothing to copy, the copy buttons do nothing.
        xEnvio.Limpiar()
        xEnvio.xCopiarTel.PerformClick()
        xEnvio.xCopiarMsg.PerformClick()
        Assert.False(xEnvio.xTelCopiado.Visible Or xEnvio.xMsgCopiado.Visible)
    End Sub

    <Fact>
    Public Sub GuardarUnaPlantillaYLosDatosDeWhatsAppDeUnaSucursal()
        ' The catalogs are opened under the systems login.
        Entra("SISTEMAS", "sistemas")
        Proyecto.Forms.FrmMenu.xMnuCatalogos.PerformClick()
        Proyecto.Forms.FrmCatalogos.xPlantillas.PerformClick()
        Dim xPlantillas As FrmPlantillasMsj = Proyecto.Forms.FrmPlantillasMsj
        xPlantillas.xNueva.PerformClick()
        xPlantillas.xNombreNueva.Text = "RECORDATORIO"
        xPlantillas.xGuardaNueva.PerformClick()
        xPlantillas.xListaMensajes.Text = "RECORDATORIO"
        xPlantillas.xMensajePlantilla.Text = "TE ESPERAMOS EL "
        xPlantillas.xCampos.Text = "FECHA"
        ' Adding the FECHA field is expected to append it in brackets to the template text.
        xPlantillas.xAgregaCampo.PerformClick()
        xPlantillas.xGuardaPlantilla.PerformClick()
        Assert.Equal("TE ESPERAMOS EL [FECHA]", Escalar("SELECT MENSAJE FROM Cat_Mensajes WHERE NOMBRE='RECORDATORIO'"))
        xPlantillas.xListaMensajes.Text = "RECORDATORIO"
        xPlantillas.xMostrar.PerformClick()
        Assert.Equal("TE ESPERAMOS EL [FECHA]", xPlantillas.xMensajePlantilla.Text)

        Proyecto.Forms.FrmCatalogos.xClinicas.PerformClick()
        Dim xClinicas As FrmClinicasCat = Proyecto.Forms.FrmClinicasCat
        xClinicas.xSucursal.Text = "CENTRO"
        xClinicas.xMostrar.PerformClick()
        xClinicas.xURLServer.Text = "wa.centro.local"
        xClinicas.xInstancia.Text = "CENTRO"
        xClinicas.xApiKey.Text = "clave-centro"
        xClinicas.xGuardar.PerformClick()
        Assert.Equal("clave-centro", Escalar("SELECT apikey FROM fmsSucursales WHERE nombre='CENTRO'"))
    End Sub

    <Fact>
    Public Sub SinAjustesDeNotificacionesNoSeEnviaNada()
        ' The current key is saved and then restored in Finally, so later tests keep the
        ' NOTIFICACIONES settings even when an assertion fails; with an empty key nothing may be
        ' sent, and with a key the API refuses the user must be told.
        Dim lsClave As String = Escalar("SELECT apikey FROM fmsSucursales WHERE nombre='NOTIFICACIONES'")
        Try
            Escalar("UPDATE fmsSucursales SET apikey='' WHERE nombre='NOTIFICACIONES'")
            AgendaConCita("5500001904", "FACEBOOK", 4).ENVIARCONFIRMACIÓNWAToolStripMenuItem.PerformClick()
            Assert.Empty(Mensajes("5215500001904", 2))
            ' A message the API refuses is reported to the user.
            Escalar("UPDATE fmsSucursales SET apikey='otra-clave' WHERE nombre='NOTIFICACIONES'")
            AgendaConCita("5500001905", "FACEBOOK", 5).ENVIARCONFIRMACIÓNWAToolStripMenuItem.PerformClick()
            Assert.Empty(Mensajes("5215500001905", 2))
            Assert.Contains("Error al enviar mensaje", Avisos.Todos)
        Finally
            Escalar("UPDATE fmsSucursales SET apikey=@p0 WHERE nombre='NOTIFICACIONES'", lsClave)
        End Try
    End Sub
End Class
