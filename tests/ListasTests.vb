Imports SIGC

''' <summary>Pending, unconfirmed, requested and waiting lists.</summary>
Public Class ListasTests
    Inherits PruebaSIGC

    ''' <summary>
    ''' Clears any selection, then makes current the named column's cell in the first row whose text
    ''' equals the value; concatenating "" lets an empty cell compare as an empty string, and First
    ''' throws when no row matches.
    ''' </summary>
    Private Shared Sub SeleccionaRenglon(xLista As DataGridView, psColumna As String, psValor As String)
        xLista.ClearSelection()
        xLista.CurrentCell = xLista.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells(psColumna).Value & "" = psValor).Cells(psColumna)
    End Sub

    ''' <summary>
    ''' Only registers the answer, which the next protected click consumes since Avisos drops each
    ''' entry once used; when Aceptar leaves Tag other than "SI", Cancelar closes the dialog instead
    ''' of leaving it until Avisos gives up after 20 seconds.
    ''' </summary>
    Private Sub Autoriza(psLogin As String, psPassword As String)
        Avisos.AlAbrir("FrmPasswordAutoriza", Sub(f)
                                                  Dim xGate As FrmPasswordAutoriza = f
                                                  xGate.txtUsuario.Text = psLogin
                                                  xGate.txtPassword.Text = psPassword
                                                  xGate.xAceptar.PerformClick()
                                                  If xGate.Tag <> "SI" Then xGate.xCancelar.PerformClick()
                                              End Sub)
    End Sub

    <Fact>
    Public Sub ElProcesoDiarioPasaLasEspecialidadesSinConfirmarDeMananaUnaVez()
        Dim lsManana As String = Format(Today.AddDays(1), "yyyy-MM-dd")
        Entra("GERENTE1", "gerente1")
        Dim xAgenda As FrmAgDetalle = AbreAgenda("LINDAVISTA", Today.AddDays(1))
        ' AgendaCita takes date, branch, cubicle, starting period and length in periods: this
        ' appointment covers periods 50 and 51 of cubicle 3.
        xAgenda.AgendaCita(lsManana, "LINDAVISTA", 3, 50, 2, "", "NICO LARA", "5500002050", "PERIODONCIA", "RAUL SOTO", "VAL", "", "", 0)
        ' With the marker set to today, the logins below are what move tomorrow's unconfirmed
        ' specialties; logging in twice, the counts of 1 show the second pass adds nothing.
        Escalar("UPDATE gtConfig SET valor2=@p0 WHERE parametro='NOCONF_ESPS'", Format(Today, "yyyy-MM-dd"))
        Entra("GERENTE1", "gerente1")
        Entra("GERENTE1", "gerente1")

        Assert.Equal(1L, Escalar("SELECT COUNT(*) FROM fmsnoconfirmadas WHERE telefono='5500002050' AND regStatus='EN PENDIENTES'"))
        Assert.Equal(1L, Escalar("SELECT COUNT(*) FROM FmsPendientesEsp WHERE telefono='5500002050' AND origen='NO CONFIRMADOS' AND regStatus='PENDIENTE'"))
        ' Period 51, the appointment's second period, must be left reserved for its specialist.
        Assert.Equal("RESERVADO RAUL SOTO", Slot(Today.AddDays(1), "LINDAVISTA", 3, 51, "estado"))
        Assert.Equal(lsManana, Escalar("SELECT valor2 FROM gtConfig WHERE parametro='NOCONF_ESPS'"))
    End Sub

    <Fact>
    Public Sub LlevarLosPendientesDeEspecialidad()
        ' Empty specialty, status PENDIENTE, at CENTRO: the record every step below works on.
        Escalar("INSERT INTO FmsPendientesEsp (Fecha_Captura, Clinica, especialidad, telefono, cliente_nombre, regStatus, origen) VALUES (@p0,'CENTRO','','5500002100','PEPE RUIZ','PENDIENTE','RECEPCION')", Format(Today, "yyyy-MM-dd"))
        Entra("RECEPCION1", "recep1")
        Dim xPendientes As FrmEspecialidadesPdtes = Proyecto.Forms.FrmEspecialidadesPdtes
        ' Shown before use: a Button's PerformClick does nothing while its form is hidden.
        xPendientes.Show()
        ' For the reception role the add item starts disabled and marking as scheduled is refused
        ' with a message.
        Assert.False(xPendientes.MenuAgregar.Enabled)
        xPendientes.xTelefono.Text = "5500002100"
        xPendientes.xFiltrar.PerformClick()
        Assert.Equal(1, xPendientes.xLista.Rows.Count)
        xPendientes.xLista.CurrentCell = xPendientes.xLista.Rows(0).Cells(1)
        xPendientes.AGENDADAToolStripMenuItem.PerformClick()
        Assert.Contains("No tiene autorización", Avisos.Todos)

        ' The role is set directly and each action is then answered through Autoriza; with
        ' RECEPCION1's own password the status stays PENDIENTE, while GERENTE1's lets NO MOLESTAR
        ' through.
        gsRolUsuario = "GERENCIA"
        Autoriza("RECEPCION1", "recep1")
        xPendientes.AGENDADAToolStripMenuItem.PerformClick()
        Assert.Equal("PENDIENTE", Escalar("SELECT regStatus FROM FmsPendientesEsp WHERE telefono='5500002100'"))
        Autoriza("GERENTE1", "gerente1")
        xPendientes.xNOMOLESTAR.PerformClick()
        Assert.Equal("NO MOLESTAR", Escalar("SELECT regStatus FROM FmsPendientesEsp WHERE telefono='5500002100'"))

        ' NO MOLESTAR takes the record out of the default PENDIENTES filter, so TODAS brings it
        ' back; the phone typed earlier still narrows the list, which is why Rows(0) is this
        ' record here and below.
        xPendientes.xFiltroStatus.Text = "TODAS"
        xPendientes.xFiltrar.PerformClick()
        xPendientes.xLista.CurrentCell = xPendientes.xLista.Rows(0).Cells(1)
        Autoriza("SISTEMAS", "sistemas")
        xPendientes.xLLAMARDESPUES.PerformClick()
        xPendientes.xMesLlamada.Text = "MARZO"
        xPendientes.xanioLlamada.Text = CStr(Today.Year)
        ' Month and year for the next call are saved together as one text: month name, a space,
        ' then the year.
        xPendientes.xMesSeleccion.PerformClick()
        Assert.Equal("MARZO " & Today.Year, Escalar("SELECT sigmesllam FROM FmsPendientesEsp WHERE telefono='5500002100'"))

        ' The current cell is set again before each action, on the one row the phone filter
        ' leaves.
        xPendientes.xLista.CurrentCell = xPendientes.xLista.Rows(0).Cells(1)
        xPendientes.EditarComentarioToolStripMenuItem.PerformClick()
        xPendientes.xEditaComentario.Text = "PREFIERE LAS TARDES"
        xPendientes.xGuardarComentario.PerformClick()
        Assert.Equal("PREFIERE LAS TARDES", Escalar("SELECT Comentarios FROM FmsPendientesEsp WHERE telefono='5500002100'"))

        ' With no specialty, assigning asks for one first.
        xPendientes.xLista.CurrentCell = xPendientes.xLista.Rows(0).Cells(1)
        xPendientes.MenuAsignar.PerformClick()
        Assert.True(xPendientes.panelEspecialidad.Visible)
        xPendientes.xAsignaEspecialidad.Text = "PROTESIS"
        ' Choosing PROTESIS must fill the dentist list with SARA before she can be picked.
        Assert.Contains("SARA", xPendientes.xAsignaDentista.Items.Cast(Of String))
        xPendientes.xAsignaDentista.Text = "SARA"
        xPendientes.xAceptarEspecialidad.PerformClick()
        Assert.Equal("PROTESIS", Escalar("SELECT especialidad FROM FmsPendientesEsp WHERE telefono='5500002100'"))

        xPendientes.xLista.CurrentCell = xPendientes.xLista.Rows(0).Cells(1)
        xPendientes.RestaurarCitaToolStripMenuItem.PerformClick()
        Assert.Equal("RESTAURADA", Escalar("SELECT regStatus FROM FmsPendientesEsp WHERE telefono='5500002100'"))
        xPendientes.xFiltroStatus.Text = "RESTAURADAS"
        xPendientes.xFiltrar.PerformClick()
        Assert.Equal(1, xPendientes.xLista.Rows.Count)
        ' Limpiar brings this filter back to PENDIENTES, whereas FrmNoConfirmados's Limpiar leaves
        ' TODAS.
        xPendientes.xLimpiar.PerformClick()
        Assert.Equal("PENDIENTES", xPendientes.xFiltroStatus.Text)
    End Sub

    <Fact>
    Public Sub AgregarYFiltrarPendientesDeConsultaGeneral()
        ' Made beforehand so the AGENDADO filter at the end has exactly one known phone to return.
        Escalar("INSERT INTO fmsogpdtes (Fecha_Captura, Clinica, pac_NombreCompleto, Telefono, regStatus) VALUES (@p0,'MIXCOAC','YA AGENDADO','5500002201','AGENDADO')", Format(Today, "yyyy-MM-dd"))
        Entra("GERENTE1", "gerente1")
        Dim xAgenda As FrmAgDetalle = AbreAgenda("MIXCOAC", Today)
        ' A ToolStripItem's PerformClick does nothing unless the item is Available, so that is
        ' checked first.
        Assert.True(xAgenda.CONSULTAGENERALToolStripMenuItem1.Available)
        xAgenda.CONSULTAGENERALToolStripMenuItem1.PerformClick()
        Dim xPendientes As FrmOGPdtes = Proyecto.Forms.FrmOGPdtes
        ' Asserts inside an answer throw into Avisos, which records them in Fallas and fails the
        ' test at Dispose; no Cancelar follows the second save, so the dialog must close on its
        ' own or Avisos closes it after 20 seconds as a failure.
        Avisos.AlAbrir("FrmOGPdtesAgregar", Sub(f)
                                                Dim xAgregar As FrmOGPdtesAgregar = f
                                                Assert.Equal("MIXCOAC", xAgregar.xSucursal.Text)
                                                Assert.Contains("RECEPCION1-ANA LOPEZ", xAgregar.xRecepcionista.Items.Cast(Of String))
                                                xAgregar.xRecepcionista.Text = "RECEPCION1-ANA LOPEZ"
                                                xAgregar.xGuardar.PerformClick()
                                                xAgregar.xTelefono.Text = "5500002202"
                                                xAgregar.xNombre.Text = "POR LLAMAR"
                                                xAgregar.xGuardar.PerformClick()
                                            End Sub)
        xPendientes.MenuAgregar.PerformClick()
        Assert.Contains("Capture el paciente", Avisos.Todos)
        Assert.Equal("RECEPCION1", Escalar("SELECT recep_login FROM fmsogpdtes WHERE Telefono='5500002202'"))
        Assert.Contains(xPendientes.xLista.Rows.Cast(Of DataGridViewRow), Function(r) r.Cells("Telefono").Value = "5500002202")
        xPendientes.BuscarCitasToolStripMenuItem.PerformClick()
        xPendientes.xFiltroStatus.Text = "AGENDADO"
        xPendientes.xFiltrar.PerformClick()
        ' The whole list must be just the pre-made record: the new POR LLAMAR row is not AGENDADO.
        Assert.Equal({"5500002201"}, xPendientes.xLista.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells("Telefono").Value)))
    End Sub

    <Fact>
    Public Sub LiberarLosNoConfirmadosDeUnDiaUnaVezYRevivirUno()
        Dim ldDia As Date = Today.AddDays(20)
        Entra("GERENTE1", "gerente1")
        Dim xAgenda As FrmAgDetalle = AbreAgenda("XOCHIMILCO", ldDia)
        ' A two-period appointment, periods 20 and 21 of cubicle 4; the WhatsApp state set next
        ' leaves it unconfirmed.
        xAgenda.AgendaCita(Format(ldDia, "yyyy-MM-dd"), "XOCHIMILCO", 4, 20, 2, "", "SIN RESPUESTA", "5500002320", "CONSULTA GENERAL", "", "VAL", "", "", 0)
        Escalar("UPDATE fsAgendaCitas SET estado='PACIENTE SE LE ENVIÓ WHATSAPP' WHERE telefono='5500002320'")
        xAgenda.CONSULTAGENERALToolStripMenuItem.PerformClick()
        Dim xNoConfirmados As FrmNoConfirmados = Proyecto.Forms.FrmNoConfirmados
        xNoConfirmados.xFecha.Value = ldDia
        Autoriza("GERENTE1", "gerente1")
        xNoConfirmados.LiberarToolStripMenuItem.PerformClick()
        ' Period 21, the appointment's second period, must now hold NOCONFIRMADAS.
        Assert.Equal("NOCONFIRMADAS", Slot(ldDia, "XOCHIMILCO", 4, 21, "estado"))
        xNoConfirmados.xFiltroStatus.Text = "NOCONFIRMADAS"
        xNoConfirmados.xFiltrar.PerformClick()
        Assert.Equal(1, xNoConfirmados.xLista.Rows.Count)

        ' No answer is registered for the authorization dialog now, so this passes only if the
        ' repeat is refused with "ya fue realizado" before any dialog shows; an unanswered dialog
        ' would fail the test after 20 seconds.
        xNoConfirmados.LiberarToolStripMenuItem.PerformClick()
        Assert.Contains("ya fue realizado", Avisos.Todos)

        ' The released slots are free again only by the agenda; reviving writes the appointment back.
        Escalar("UPDATE fsAgendaCitas SET estado='', cliente_nombre='', id_cita='' WHERE telefono='5500002320'")
        xNoConfirmados.xLista.CurrentCell = xNoConfirmados.xLista.Rows(0).Cells(1)
        xNoConfirmados.RevivirCitaToolStripMenuItem.PerformClick()
        Assert.Equal("SIN RESPUESTA", Slot(ldDia, "XOCHIMILCO", 4, 20, "cliente_nombre"))
        Assert.Equal("REVIVIDA", Escalar("SELECT regStatus FROM fmsnoconfirmadas WHERE telefono='5500002320'"))
        xNoConfirmados.xLimpiar.PerformClick()
        Assert.Equal("TODAS", xNoConfirmados.xFiltroStatus.Text)
    End Sub

    <Fact>
    Public Sub LlevarLasSolicitudesDeCita()
        Dim lsHoy As String = Format(Today, "yyyy-MM-dd")
        ' Three identical requests for CENTRO cubicle 2 period 9, told apart only by phone, with
        ' no specialty or dentist.
        For Each lsTel In {"5500002401", "5500002402", "5500002403"}
            Escalar("INSERT INTO FMSCITASSOLICITUD (fechaMovto, origenClinica, clinicaDeseada, cubiculoDeseado, periodoDeseado, horarioDeseado, duracionDeseada, especialidadDeseada," &
                    " dentistaDeseado, tipoCita, recepcionista, telefono, cliente_id, cliente_nombre, notas, estatus) VALUES (@p0,'CENTRO','CENTRO',2,9,'09:00-09:15',1,'',''," &
                    " 'VAL','RECEPCION1',@p1,'','SOLICITANTE','', 'PENDIENTE')", lsHoy, lsTel)
        Next
        Entra("GERENTE1", "gerente1")
        Dim xAgenda As FrmAgDetalle = AbreAgenda("CENTRO", Today)
        xAgenda.MnuCitasSolic.PerformClick()
        Dim xSolicitudes As FrmCitasSolicitadas = Proyecto.Forms.FrmCitasSolicitadas
        xSolicitudes.xTelefono.Text = "5500002401"
        xSolicitudes.xFiltrar.PerformClick()
        Assert.Equal(1, xSolicitudes.xLista.Rows.Count)
        xSolicitudes.xLimpiar.PerformClick()
        Assert.True(xSolicitudes.xLista.Rows.Count >= 3)

        SeleccionaRenglon(xSolicitudes.xLista, "TELEFONO", "5500002401")
        ' Matched by its title, not its form name; the reason goes into the first TextBox found
        ' and the form's AcceptButton confirms it.
        Avisos.AlAbrir("Causa de Eliminación", Sub(f)
                                                   BuscaTexto(f).Text = "YA NO LA QUIERE"
                                                   CType(f.AcceptButton, Button).PerformClick()
                                               End Sub)
        xSolicitudes.MnuEliminarSolicitud.PerformClick()
        Assert.Equal("YA NO LA QUIERE", Escalar("SELECT Motivo FROM FMSCITASSOLICITUD WHERE telefono='5500002401' AND estatus='ELIMINADA'"))

        SeleccionaRenglon(xSolicitudes.xLista, "TELEFONO", "5500002402")
        xSolicitudes.MnuMarcarComoAsignada.PerformClick()
        Assert.Equal("ASIGNADA", Escalar("SELECT estatus FROM FMSCITASSOLICITUD WHERE telefono='5500002402'"))

        ' A request with no specialty asks for one before going to the pending lists.
        SeleccionaRenglon(xSolicitudes.xLista, "TELEFONO", "5500002403")
        xSolicitudes.MenuEnviarPendientes.PerformClick()
        Assert.True(xSolicitudes.panelEspecialidad.Visible)
        xSolicitudes.xAsignaEspecialidad.Text = "ORTODONCIA"
        xSolicitudes.xAceptarEspecialidad.PerformClick()
        ' Selected again after the specialty is accepted and sent a second time; the pending
        ' record keeps the requested period 9, and the request ends up ELIMINADA.
        SeleccionaRenglon(xSolicitudes.xLista, "TELEFONO", "5500002403")
        xSolicitudes.MenuEnviarPendientes.PerformClick()
        Assert.Equal(9, Escalar("SELECT periodo FROM FmsPendientesEsp WHERE telefono='5500002403' AND origen='SOLICITADAS'"))
        Assert.Equal("ORTODONCIA", Escalar("SELECT especialidad FROM FmsPendientesEsp WHERE telefono='5500002403'"))
        Assert.Equal("ELIMINADA", Escalar("SELECT estatus FROM FMSCITASSOLICITUD WHERE telefono='5500002403'"))
    End Sub

    ''' <summary>
    ''' Depth-first over child controls in collection order: returns the first TextBox at any depth,
    ''' or Nothing when there is none.
    ''' </summary>
    Private Shared Function BuscaTexto(xControl As Control) As TextBox
        For Each xHijo As Control In xControl.Controls
            If TypeOf xHijo Is TextBox Then Return xHijo
            Dim xEncontrado As TextBox = BuscaTexto(xHijo)
            If xEncontrado IsNot Nothing Then Return xEncontrado
        Next
        Return Nothing
    End Function

    <Fact>
    Public Sub ContarLasSolicitudesPorFranjaHoraria()
        Dim lsDia As String = Format(Today.AddDays(-10), "yyyy-MM-dd")
        ' Four requests ten days back at IZTAPALAPA; the ranges below count 1, 1 and 2, so 08:30
        ' falls in the first, 12:00 in the second, and both 19:30 and 20:00 in the third.
        For Each lsHora In {"08:30:00", "12:00:00", "19:30:00", "20:00:00"}
            Escalar("INSERT INTO FMSCITASSOLICITUD (fechaMovto, horaMovto, origenClinica, origenCubiculo, estatus) VALUES (@p0, @p1, 'IZTAPALAPA', 2, 'PENDIENTE')", lsDia, lsHora)
        Next
        Entra("GERENTE1", "gerente1")
        Dim xHorario As FrmCitasXHorario = Proyecto.Forms.FrmCitasXHorario
        xHorario.Show()
        xHorario.xFecha_desde.Value = Today.AddDays(-10)
        xHorario.xFecha_Hasta.Value = Today.AddDays(-10)
        xHorario.xMostrar.PerformClick()
        Dim xRen As DataGridViewRow = xHorario.xListaSolicitadas.Rows.Cast(Of DataGridViewRow).Single(Function(r) r.Cells("CLINICA_S").Value = "IZTAPALAPA")
        Assert.Equal({1, 1, 2}, {xRen.Cells("RANGO1_S").Value, xRen.Cells("RANGO2_S").Value, xRen.Cells("RANGO3_S").Value}.Select(Function(v) CInt(v)))
    End Sub

    <Fact>
    Public Sub QuitarYAsignarDeLaListaDeEspera()
        ' The name parts are stored apart; the slot later gets them as paterno, materno, nombre,
        ' giving REY SOL ALMA.
        Escalar("INSERT INTO fmsListaEspera (pac_clave, telefono, pac_nombre, pac_paterno, pac_materno, especialidad, fecha, sucursal) VALUES " &
                "('', '5500002501', 'ALMA', 'REY', 'SOL', 'CONSULTA GENERAL', @p0, 'CENTRO'), ('', '5500002502', 'BETO', 'MAR', '', 'CONSULTA GENERAL', @p0, 'CENTRO')", Format(Today, "yyyy-MM-dd"))
        Entra("GERENTE1", "gerente1")
        Dim xAgenda As FrmAgDetalle = AbreAgenda("CENTRO", Today.AddDays(21))
        xAgenda.xMenuListaEspera.PerformClick()
        Dim xEspera As FrmListaEspera = Proyecto.Forms.FrmListaEspera
        SeleccionaRenglon(xEspera.xLista, "TELEFONO", "5500002502")
        xEspera.Mnu_RetirarCliente.PerformClick()
        Assert.Equal(0L, Escalar("SELECT COUNT(*) FROM fmsListaEspera WHERE telefono='5500002502'"))

        SeleccionaRenglon(xEspera.xLista, "TELEFONO", "5500002501")
        xEspera.Mnu_AsignarCita.PerformClick()
        Assert.False(xEspera.Visible)
        ' piHasta defaults to 0, so the loop from 33 to 0 never runs and only the current cell is
        ' set: row 32, column 4, cubicle 1 period 33.
        Selecciona(xAgenda, 1, 33)
        xAgenda.xConfirmaMover.PerformClick()
        Assert.Equal("REY SOL ALMA", Slot(Today.AddDays(21), "CENTRO", 1, 33, "cliente_nombre"))
        Assert.Equal(0L, Escalar("SELECT COUNT(*) FROM fmsListaEspera WHERE telefono='5500002501'"))
    End Sub
End Class
