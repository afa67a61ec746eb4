Imports SIGC

''' <summary>FrmAgDetalle's panels and menus, and the lists it opens.</summary>
Public Class PanelesTests
    Inherits PruebaSIGC

    ''' <summary>
    ''' Raises a control's Click through the protected Control.OnClick by reflection, for controls
    ''' the tests close without PerformClick; the Click handlers run as if the user had clicked.
    ''' </summary>
    Private Shared Sub Clic(xControl As Control)
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(xControl, {EventArgs.Empty})
    End Sub

    ''' <summary>
    ''' Books one appointment on the date, formatted as yyyy-MM-dd; the arguments 1, "", "CONSULTA
    ''' GENERAL", "", "VAL", "", "" and 0 are the same for every call in this class, and only
    ''' branch, cubicle, period, name and phone vary.
    ''' </summary>
    Private Shared Sub Cita(xAgenda As FrmAgDetalle, pdFecha As Date, psSucursal As String, piCubiculo As Integer, piPeriodo As Integer, psNombre As String, psTelefono As String)
        xAgenda.AgendaCita(Format(pdFecha, "yyyy-MM-dd"), psSucursal, piCubiculo, piPeriodo, 1, "", psNombre, psTelefono, "CONSULTA GENERAL", "", "VAL", "", "", 0)
    End Sub

    <Fact>
    Public Sub BuscarUnPacienteEnElDia()
        ' Each test in this class uses its own day offset, so appointments booked by other tests
        ' do not share its date.
        Dim ldDia As Date = Today.AddDays(11)
        Entra("GERENTE1", "gerente1")
        Dim xAgenda As FrmAgDetalle = AbreAgenda("XOCHIMILCO", ldDia)
        Cita(xAgenda, ldDia, "XOCHIMILCO", 2, 5, "ANA TREJO", "5500001105")
        Cita(xAgenda, ldDia, "XOCHIMILCO", 3, 9, "ANA MORA", "5500001109")
        ' LlenaGrid reloads the grid after booking so the new appointments are in xLista before
        ' the search runs.
        xAgenda.LlenaGrid()
        xAgenda.xMenuBuscaPaciente.PerformClick()
        Assert.True(xAgenda.pClienteBuscar.Visible)
        xAgenda.xDatoBuscado.Text = "ANA"
        ' The expected cells follow from the bookings: cubicle 2, period 5 is expected at row 4,
        ' column 5, and cubicle 3, period 9 at row 8, column 6, that is row = period − 1 and
        ' column = cubicle + 3.
        xAgenda.xBuscarPrimero.PerformClick()
        Assert.Equal(4, xAgenda.xLista.CurrentCell.RowIndex)
        Assert.Equal(5, xAgenda.xLista.CurrentCell.ColumnIndex)
        xAgenda.xBuscarSiguiente.PerformClick()
        Assert.Equal(8, xAgenda.xLista.CurrentCell.RowIndex)
        Assert.Equal(6, xAgenda.xLista.CurrentCell.ColumnIndex)
        ' A search past the last match only has to report "No hay más coincidencias"; where the
        ' current cell ends up is not checked.
        xAgenda.xBuscarSiguiente.PerformClick()
        Assert.Contains("No hay más coincidencias", Avisos.Todos)
        ' With the field set to TELEFONO, the partial number "1109" is expected to find the row of
        ' the 5500001109 booking.
        xAgenda.xCampoaBuscar.Text = "TELEFONO"
        xAgenda.xDatoBuscado.Text = "1109"
        xAgenda.xBuscarSiguiente.PerformClick()
        Assert.Equal(8, xAgenda.xLista.CurrentCell.RowIndex)
        xAgenda.xCierraBuscar.PerformClick()
        Assert.False(xAgenda.pClienteBuscar.Visible)
    End Sub

    <Fact>
    Public Sub ResumenesDelDia()
        Dim ldDia As Date = Today.AddDays(12)
        Entra("GERENTE1", "gerente1")
        Dim xAgenda As FrmAgDetalle = AbreAgenda("XOCHIMILCO", ldDia)
        Cita(xAgenda, ldDia, "XOCHIMILCO", 1, 5, "LUIS PAZ", "5500001205")
        Cita(xAgenda, ldDia, "XOCHIMILCO", 1, 7, "EVA SOL", "5500001207")
        Cita(xAgenda, ldDia, "LINDAVISTA", 1, 7, "RITA LUZ", "5500001217")
        ' The rating and state are written straight into the table: the rating feeds the ratings
        ' summary, and the state makes this appointment the only one in the sent-messages list
        ' checked later.
        Escalar("UPDATE fsAgendaCitas SET estado='PACIENTE SE LE ENVIÓ WHATSAPP', calificacion='PX MOLESTO' WHERE telefono='5500001207'")
        xAgenda.LlenaGrid()
        ' Marks cubicle 2, period 3 as a meal block, which the occupancy summary is expected to
        ' count once as COMIDA.
        Selecciona(xAgenda, 2, 3)
        xAgenda.COMIDA_STATUS.PerformClick()

        xAgenda.xMenuCalificaciones.PerformClick()
        Assert.Contains(xAgenda.xListaCalifs.Rows.Cast(Of DataGridViewRow), Function(r) r.Cells(0).Value = "PX MOLESTO" AndAlso r.Cells(1).Value = 1)
        ' Free slots have no rating either, but only appointments are counted.
        Assert.Contains(xAgenda.xListaCalifs.Rows.Cast(Of DataGridViewRow), Function(r) r.Cells(0).Value = "(SIN CALIFICACION)" AndAlso r.Cells(1).Value = 1)
        ' The ratings panel is closed by raising xMensajepx's Click handler.
        Clic(xAgenda.xMensajepx)
        Assert.False(xAgenda.pResumenCalifs.Visible)

        xAgenda.OcupaciónToolStripMenuItem.PerformClick()
        ' Of the two XOCHIMILCO appointments, the one whose state was not changed is expected to
        ' count as CITA POR CONFIRMAR.
        Assert.Contains(xAgenda.xListaOcupacion.Rows.Cast(Of DataGridViewRow), Function(r) r.Cells(0).Value = "CITA POR CONFIRMAR" AndAlso r.Cells(1).Value = 1)
        Assert.Contains(xAgenda.xListaOcupacion.Rows.Cast(Of DataGridViewRow), Function(r) r.Cells(0).Value = "COMIDA" AndAlso r.Cells(1).Value = 1)
        ' The panel must fit inside the form, so its right edge may not pass ClientSize.Width.
        Assert.True(xAgenda.pResumenOcupa.Right <= xAgenda.ClientSize.Width)
        Clic(xAgenda.xCerrarOcupa)
        Assert.False(xAgenda.pResumenOcupa.Visible)

        xAgenda.xMenuConteoSuc.PerformClick()
        ' The branch count for XOCHIMILCO is 2; the LINDAVISTA booking on the same day is not
        ' included.
        Assert.Equal(2, xAgenda.xLConteoCitas.Rows(0).Cells("CITAS").Value)
        Assert.True(xAgenda.pConteoCitas.Visible And xAgenda.pConteoCitas.Right <= xAgenda.ClientSize.Width)
        ' Across all branches the grid is expected to hold two rows, matching the two branches
        ' booked on this day.
        xAgenda.xMenuConteoTodos.PerformClick()
        Assert.Equal(2, xAgenda.xLConteoCitas.Rows.Count)
        ' The sent-messages list reuses the same grid and is expected to hold only the appointment
        ' whose state was set to the WhatsApp-sent value.
        xAgenda.xMenuWhatsEnviados.PerformClick()
        Assert.Equal(1, xAgenda.xLConteoCitas.Rows.Count)
        Assert.Equal("EVA SOL", xAgenda.xLConteoCitas.Rows(0).Cells("PACIENTE").Value)
        Clic(xAgenda.Label9)
        Assert.False(xAgenda.pConteoCitas.Visible)
    End Sub

    <Fact>
    Public Sub ScoreDeCitasPorRecepcionistaEjecutivoYClinica()
        ' The bookings are made under RECEPCION2, so the score is expected to credit both of them
        ' to that user.
        Entra("RECEPCION2", "recep2")
        Dim xAgenda As FrmAgDetalle = AbreAgenda("LINDAVISTA", Today.AddDays(13))
        Cita(xAgenda, Today.AddDays(13), "LINDAVISTA", 2, 5, "MIA ROSAS", "5500001305")
        Cita(xAgenda, Today.AddDays(13), "LINDAVISTA", 2, 9, "LEO ROSAS", "5500001309")
        xAgenda.MnuScore.PerformClick()
        ' Single fails if the user appears in no row or in more than one; cells 2 and 3 are both
        ' expected to be 2, one for each booking.
        Dim xRecep As DataGridViewRow = xAgenda.xListaScore.Rows.Cast(Of DataGridViewRow).Single(Function(r) r.Cells(0).Value = "RECEPCION2")
        Assert.Equal("LUIS PEREZ", xRecep.Cells(1).Value)
        Assert.Equal(2, xRecep.Cells(2).Value)
        Assert.Equal(2, xRecep.Cells(3).Value)
        ' The user is expected in xListaScore but not in xListaScoreCC.
        Assert.DoesNotContain(xAgenda.xListaScoreCC.Rows.Cast(Of DataGridViewRow), Function(r) r.Cells(0).Value = "RECEPCION2")
        Assert.Contains(xAgenda.xListaXClinica.Rows.Cast(Of DataGridViewRow), Function(r) r.Cells(0).Value = "LINDAVISTA")
    End Sub

    <Fact>
    Public Sub ReporteDeCitasEnSusTresPestanas()
        ' A pending request for CENTRO dated today, with the date passed as @p0, gives the request
        ' tab at least one row.
        Escalar("INSERT INTO FMSCITASSOLICITUD (fechaMovto, clinicaDeseada, telefono, cliente_nombre, estatus) VALUES (@p0, 'CENTRO', '5500001400', 'ZOE PAZ', 'PENDIENTE')", Format(Today, "yyyy-MM-dd"))
        Entra("GERENTE1", "gerente1")
        Dim xAgenda As FrmAgDetalle = AbreAgenda("CENTRO", Today)
        xAgenda.xMenuReportes.PerformClick()
        Assert.True(xAgenda.PanelReportes.Visible)
        xAgenda.xReporteCitas.PerformClick()
        Dim xReporte As FrmReporteCitas = Proyecto.Forms.FrmReporteCitas
        Assert.True(xReporte.Visible)
        ' Only tabs 1 and 2 are queried with Consultar; tab 0 is never queried, so xLista is
        ' expected to stay empty.
        xReporte.xTabs.SelectedIndex = 1
        xReporte.MnuConsultar.PerformClick()
        xReporte.xTabs.SelectedIndex = 2
        xReporte.MnuConsultar.PerformClick()
        Assert.True(xReporte.xLista2.Rows.Count > 0)
        Assert.True(xReporte.DataGridView1.Rows.Count > 0)
        Assert.Equal(0, xReporte.xLista.Rows.Count)
        ' Closing the reports panel leaves the report form open, so it is closed on its own before
        ' SCOREMAX is expected to open it again.
        xAgenda.xCierraReportes.PerformClick()
        Assert.False(xAgenda.PanelReportes.Visible)
        xReporte.Close()
        xAgenda.SCOREMAXToolStripMenuItem.PerformClick()
        Assert.True(Proyecto.Forms.FrmReporteCitas.Visible)
    End Sub

    <Fact>
    Public Sub PorcentajeDeAsistencia()
        Entra("GERENTE1", "gerente1")
        ' The day is three days back so that the appointments are already past when their
        ' attendance ratings are set.
        Dim xAgenda As FrmAgDetalle = AbreAgenda("IZTAPALAPA", Today.AddDays(-3))
        Cita(xAgenda, Today.AddDays(-3), "IZTAPALAPA", 4, 5, "UNO", "5500001505")
        Cita(xAgenda, Today.AddDays(-3), "IZTAPALAPA", 4, 6, "DOS", "5500001506")
        Cita(xAgenda, Today.AddDays(-3), "IZTAPALAPA", 4, 7, "TRES", "5500001507")
        Cita(xAgenda, Today.AddDays(-3), "IZTAPALAPA", 4, 8, "CUATRO", "5500001508")
        ' Three of the four appointments are rated as attended and one as not attended, which
        ' gives 3 / 4 = 75.0%.
        Escalar("UPDATE fsAgendaCitas SET calificacion='ASISTE_PAGA_REAGENDA' WHERE telefono IN ('5500001505','5500001506','5500001507')")
        Escalar("UPDATE fsAgendaCitas SET calificacion='NO ASISTIÓ' WHERE telefono='5500001508'")
        xAgenda.MnuPorcentajeAsist.PerformClick()
        Dim xPorcentaje As FrmPorcentajeAsiste = Proyecto.Forms.FrmPorcentajeAsiste
        ' The form is expected to take its branch from the agenda that opened it.
        Assert.Equal("IZTAPALAPA", xPorcentaje.xSucursal.Text)
        xPorcentaje.xFechaIni.Value = Today.AddDays(-3)
        xPorcentaje.xFechaFin.Value = Today.AddDays(-3)
        xPorcentaje.xConsultar.PerformClick()
        Assert.Equal(2, xPorcentaje.xLista.Rows.Count)
        Assert.StartsWith("Asistencia: 75.0%", xPorcentaje.xPorcentaje.Text)
    End Sub

    <Fact>
    Public Sub AgregarALaListaDeEsperaYCambiarUnDentista()
        ' The patient is seeded so the phone search finds a record; its paternal surname GIL is
        ' later expected in the waiting list's pac_paterno.
        Escalar("INSERT INTO fmspacientes (pac_telefono, pac_nombre, pac_APPaterno, pac_APmaterno, pac_nombrecompleto) VALUES ('5500001600','OMAR','GIL','ROJO','GIL ROJO OMAR')")
        Entra("GERENTE1", "gerente1")
        Dim xAgenda As FrmAgDetalle = AbreAgenda("IZTAPALAPA", Today)
        xAgenda.xMenuListaEspera.PerformClick()
        Dim xEspera As FrmListaEspera = Proyecto.Forms.FrmListaEspera
        xEspera.Mnu_AgregaCliente.PerformClick()
        xEspera.xBuscaTel.Text = "5500001600"
        xEspera.xBuscar.PerformClick()
        ' Selecting the found patient is done by raising xSeleccionaCliente's protected
        ' OnDoubleClick through reflection.
        GetType(Control).GetMethod("OnDoubleClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(xEspera.xSeleccionaCliente, {EventArgs.Empty})
        xEspera.xSucursal.Text = "IZTAPALAPA"
        xEspera.xAgregaPaciente.PerformClick()
        Assert.Equal("GIL", Escalar("SELECT pac_paterno FROM fmsListaEspera WHERE telefono='5500001600' AND sucursal='IZTAPALAPA'"))

        ' Cubicle 2, period 1 is selected, so the dentist form acts on cubicle 2, whose column
        ' header is checked at the end.
        Selecciona(xAgenda, 2, 1)
        ' After a search that finds no dentist, the save overwrites no one.
        Avisos.AlAbrir("FrmDentistas", Sub(f)
                                           Dim xDentistas As FrmDentistas = f
                                           xDentistas.xBuscar.PerformClick()
                                           xDentistas.xSucursal.Text = "IZTA"
                                           xDentistas.xBuscar.PerformClick()
                                           xDentistas.xDentista.Text = "DRA SOL"
                                           xDentistas.xGuardar.PerformClick()
                                           xDentistas.xCerrar.PerformClick()
                                       End Sub)
        xAgenda.xDentistas.PerformClick()
        ' No doctor named DRA SOL may exist after the save that followed the search that found no
        ' dentist.
        Assert.Equal(0L, Escalar("SELECT COUNT(*) FROM fmsdoctores WHERE doc_nombre='DRA SOL'"))
        Avisos.AlAbrir("FrmDentistas", Sub(f)
                                           Dim xDentistas As FrmDentistas = f
                                           xDentistas.xBuscar.PerformClick()
                                           ' With cubicle 2 at IZTAPALAPA selected, a search is
                                           ' expected to fill in that cubicle's current dentist.
                                           Assert.Equal("DR IZTAPALAPA 2", xDentistas.xDentista.Text)
                                           xDentistas.xDentista.Text = "DRA LUZ"
                                           xDentistas.xGuardar.PerformClick()
                                       End Sub)
        xAgenda.xDentistas.PerformClick()
        ' Column 5 is cubicle 2 (column = cubicle + 3, as in the search test), and its header is
        ' expected to show the new dentist.
        Assert.Equal("Cubículo 2 - DRA LUZ GENERAL", xAgenda.xLista.Columns(5).HeaderText)
    End Sub

    <Fact>
    Public Sub AbrirLasListasConLaFechaYSucursalDeLaAgenda()
        Entra("RECEPCION1", "recep1")
        Dim xAgenda As FrmAgDetalle = AbreAgenda("MIXCOAC", Today.AddDays(2))
        xAgenda.xMenuListaCancelados.PerformClick()
        ' The agenda's date is expected in xFechaConsulta's Tag as a yyyy-MM-dd string.
        Assert.Equal(Format(Today.AddDays(2), "yyyy-MM-dd"), Proyecto.Forms.FrmListaCanceladas.xFechaConsulta.Tag)
        Assert.Equal("MIXCOAC", Proyecto.Forms.FrmListaCanceladas.xSucursal.Text)
        ' Available is checked instead of Visible because a ToolStripItem reports Visible as False
        ' while its menu is not shown.
        Assert.True(xAgenda.CONSULTAGENERALToolStripMenuItem1.Available)
        xAgenda.CONSULTAGENERALToolStripMenuItem1.PerformClick()
        Assert.Equal("MIXCOAC", Proyecto.Forms.FrmOGPdtes.xSucursal.Text)
        Assert.True(Proyecto.Forms.FrmOGPdtes.Visible)
        xAgenda.ESPECIALIDADESToolStripMenuItem1.PerformClick()
        Assert.True(Proyecto.Forms.FrmEspecialidadesPdtes.Visible)
        xAgenda.CONSULTAGENERALToolStripMenuItem.PerformClick()
        Assert.True(Proyecto.Forms.FrmNoConfirmados.Visible)
        xAgenda.MnuCitasSolic.PerformClick()
        Assert.True(Proyecto.Forms.FrmCitasSolicitadas.Visible)
        xAgenda.MnuCitasXHorario.PerformClick()
        Assert.True(Proyecto.Forms.FrmCitasXHorario.Visible)
    End Sub
End Class
