Imports SIGC

''' <summary>Reportes (FrmMenu → Reportes) and the screens it opens.</summary>
Public Class ReportesTests
    Inherits PruebaSIGC

    ''' <summary>
    ''' Every test here starts from a manager login and the Reportes form opened from the main menu.
    ''' </summary>
    Private Function AbreReportes() As FrmReportes
        Entra("GERENTE1", "gerente1")
        Proyecto.Forms.FrmMenu.xMnuReportes.PerformClick()
        Return Proyecto.Forms.FrmReportes
    End Function

    ''' <summary>
    ''' Books through the default FrmAgDetalle instance without opening an agenda; the specialty
    ''' defaults to a general consultation and the dentist to an empty string.
    ''' </summary>
    Private Shared Sub Cita(pdFecha As Date, psSucursal As String, piCubiculo As Integer, piPeriodo As Integer, psNombre As String, psTelefono As String,
                            Optional psEspecialidad As String = "CONSULTA GENERAL", Optional psDentista As String = "")
        Proyecto.Forms.FrmAgDetalle.AgendaCita(Format(pdFecha, "yyyy-MM-dd"), psSucursal, piCubiculo, piPeriodo, 1, "", psNombre, psTelefono, psEspecialidad, psDentista, "VAL", "", "", 0)
    End Sub

    <Fact>
    Public Sub MovimientosPorFechaYSucursal()
        Dim xReportes As FrmReportes = AbreReportes()
        ' Cubicle 3 at period 40 is booked today, so the movements report for today must hold a
        ' CITA AGENDADA row for cubicle 3.
        Cita(Today, "XOCHIMILCO", 3, 40, "MOVIDO", "5500003040")
        xReportes.Mnu_Reportes.PerformClick()
        xReportes.xSucursal.Text = "XOCHIMILCO"
        xReportes.xFechaInicio.Value = Today
        xReportes.xFechaFin.Value = Today
        xReportes.xFechaMovto.Checked = True
        xReportes.RepMovimientos.PerformClick()
        Assert.Equal("REPORTE DE MOVIMIENTOS", xReportes.xTituloReporte.Text)
        Assert.Contains(xReportes.xLista.Rows.Cast(Of DataGridViewRow), Function(r) r.Cells("ESTADO").Value = "CITA AGENDADA" AndAlso r.Cells("cubiculo").Value = 3)
    End Sub

    <Fact>
    Public Sub EspaciosLibresPacientesSinCitaYPorEspecialista()
        Dim xReportes As FrmReportes = AbreReportes()
        ' An ENDODONCIA appointment five days back for this phone is the record that the
        ' free-slot, no-next-appointment and per-specialist screens are checked against.
        Cita(Today.AddDays(-5), "CENTRO", 2, 44, "SIN PROXIMA", "5500003144", "ENDODONCIA", "JORGE")
        xReportes.Mnu_EspaciosDisp.PerformClick()
        Dim xEspacios As FrmEspaciosDisp = Proyecto.Forms.FrmEspaciosDisp
        xEspacios.xFecha_desde.Value = Today.AddDays(-5)
        xEspacios.xFecha_Hasta.Value = Today.AddDays(-5)
        xEspacios.xConsultar.PerformClick()
        ' At least one free-slot row is expected for that day.
        Assert.True(xEspacios.xListaGral.Rows.Count > 0)

        xReportes.MnuPxSinCitaP.PerformClick()
        Dim xSinCita As FrmSinCitaProx = Proyecto.Forms.FrmSinCitaProx
        xSinCita.xFechaDesde.Value = Today.AddDays(-5)
        xSinCita.xFechaHasta.Value = Today.AddDays(-5)
        xSinCita.xMostrar.PerformClick()
        ' xMostrar runs before xGeneraBase, and the phone is then looked for in the list that
        ' xGeneraBase fills.
        xSinCita.xGeneraBase.PerformClick()
        Assert.Contains(xSinCita.xListaBase.Rows.Cast(Of DataGridViewRow), Function(r) r.Cells("telefono").Value = "5500003144")

        xReportes.MnuPxXEspec.PerformClick()
        Dim xPorEspecialista As FrmPxporEspecialista = Proyecto.Forms.FrmPxporEspecialista
        ' Showing with no specialty chosen is expected to be refused with a message before any
        ' filter is filled in.
        xPorEspecialista.xMostrar.PerformClick()
        Assert.Contains("Debe seleccionar una especialidad", Avisos.Todos)
        xPorEspecialista.xEspecialidad.Text = "ENDODONCIA"
        xPorEspecialista.xEspecialista.Text = "JORGE"
        xPorEspecialista.xFecha_desde.Value = Today.AddDays(-5)
        ' The range ends today, so it covers the booking made five days earlier.
        xPorEspecialista.xFecha_Hasta.Value = Today
        xPorEspecialista.xMostrar.PerformClick()
        Assert.Contains(xPorEspecialista.xLista.Rows.Cast(Of DataGridViewRow), Function(r) r.Cells("Telefono").Value = "5500003144")
    End Sub

    <Fact>
    Public Sub PacientesFidelizados()
        Dim xReportes As FrmReportes = AbreReportes()
        ' One phone is booked on two days and another once, and both are rated as attended; only
        ' the phone with two visits is expected in the list.
        Cita(Today.AddDays(-6), "IZTAPALAPA", 1, 10, "FIEL", "5500003210")
        Cita(Today.AddDays(-5), "IZTAPALAPA", 1, 10, "FIEL", "5500003210")
        Cita(Today.AddDays(-4), "IZTAPALAPA", 1, 10, "UNA VEZ", "5500003211")
        Escalar("UPDATE fsAgendaCitas SET calificacion='ASISTE_PAGA_NOREAGENDA' WHERE telefono IN ('5500003210','5500003211')")
        xReportes.MenuProyeccion.PerformClick()
        Dim xProyeccion As FrmProyeccion = Proyecto.Forms.FrmProyeccion
        xProyeccion.xSucursal.Text = "IZTAPALAPA"
        xProyeccion.xFechaIni.Value = Today.AddDays(-7)
        xProyeccion.xFechaFin.Value = Today
        xProyeccion.xConsultar.PerformClick()
        Dim xRen As DataGridViewRow = xProyeccion.xLista.Rows.Cast(Of DataGridViewRow).Single(Function(r) r.Cells("TELEFONO").Value = "5500003210")
        ' The count is compared with the Long literal 2L, and the last visit is expected to be the
        ' later of the two dates, five days back.
        Assert.Equal(2L, xRen.Cells("CITAS").Value)
        Assert.Equal(Today.AddDays(-5), xRen.Cells("ULTIMA_VISITA").Value)
        Assert.DoesNotContain(xProyeccion.xLista.Rows.Cast(Of DataGridViewRow), Function(r) r.Cells("TELEFONO").Value = "5500003211")
    End Sub

    <Fact>
    Public Sub ConcentradoDeEspecialistas()
        ' A January 2026 row is seeded; choosing FEBRERO is expected to show it in xListaAnterior
        ' as the previous month's list.
        Escalar("INSERT INTO FMSCONCENTRADO (anio, mes_num, mes, dia, especialidad, especialista, lista, clinica, inicio, fin, horas) VALUES (2026, 1, 'ENERO', 5, 'CX', 'IVAN', 'LISTA ENERO', 'CENTRO', '07:00', '15:00', 8)")
        Dim xReportes As FrmReportes = AbreReportes()
        xReportes.Mnu_EspecialidadesConc.PerformClick()
        Dim xConcentrado As FrmConcentradoEsp = Proyecto.Forms.FrmConcentradoEsp
        xConcentrado.xAnio.Text = "2026"
        xConcentrado.xMes.Text = "FEBRERO"
        xConcentrado.xMostrarMes.PerformClick()
        Assert.Equal(1, xConcentrado.xListaAnterior.Rows.Count)
        xConcentrado.xListaAnterior.Rows(0).Selected = True
        ' Copying the selected row is expected to write a February row with the same specialist
        ' and day 5.
        xConcentrado.xCopiar.PerformClick()
        Assert.Equal(1L, Escalar("SELECT COUNT(*) FROM FMSCONCENTRADO WHERE mes='FEBRERO' AND especialista='IVAN' AND dia=5"))

        ' Without a day the save is refused and the window keeps what was typed.
        Dim lbSigueAbierta As Boolean
        Avisos.AlAbrir("FrmConcentradoCRUD", Sub(f)
                                                 Dim xCrud As FrmConcentradoCRUD = f
                                                 xCrud.xEspecialidad.Text = "PROTESIS"
                                                 xCrud.xEspecialista.Text = "SARA"
                                                 xCrud.xClinica.Text = "MIXCOAC"
                                                 xCrud.xGrabar.PerformClick()
                                                 ' The flag is read inside the handler, between the
                                                 ' two saves, so it records the window's state right
                                                 ' after the refused save.
                                                 lbSigueAbierta = xCrud.Visible And xCrud.xEspecialista.Text = "SARA"
                                                 xCrud.xDia.Text = "9"
                                                 xCrud.xGrabar.PerformClick()
                                             End Sub)
        xConcentrado.xAgregar.PerformClick()
        Assert.True(lbSigueAbierta)
        Assert.Contains("Datos incompletos", Avisos.Todos)
        ' The row saved with day 9 is found by month and specialist, and its id is used by the
        ' edit and delete steps; 12 hours were never typed, but 12 is what the test expects to be
        ' stored.
        Dim liId As Integer = Escalar("SELECT id FROM FMSCONCENTRADO WHERE mes='FEBRERO' AND especialista='SARA'")
        Assert.Equal(12, Escalar("SELECT horas FROM FMSCONCENTRADO WHERE id=@p0", liId))
        ' The month is reloaded so the new row is in xListaConsulta before it is selected by id.
        xConcentrado.xMostrarMes.PerformClick()

        ' The current cell is set on the row with that id, so Modifica_Actual opens the edit form
        ' for that row.
        xConcentrado.xListaConsulta.CurrentCell = xConcentrado.xListaConsulta.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells("id").Value = liId).Cells("dia")
        Avisos.AlAbrir("FrmConcentradoCRUD", Sub(f)
                                                 Dim xCrud As FrmConcentradoCRUD = f
                                                 xCrud.xComentario.Text = "SOLO PROTESIS FIJA"
                                                 xCrud.xGrabar.PerformClick()
                                             End Sub)
        xConcentrado.xModifica_Actual.PerformClick()
        ' The comment typed in the edit form is expected in the lista column of that row.
        Assert.Equal("SOLO PROTESIS FIJA", Escalar("SELECT lista FROM FMSCONCENTRADO WHERE id=@p0", liId))
        xConcentrado.xMostrarMes.PerformClick()

        xConcentrado.xListaConsulta.CurrentCell = xConcentrado.xListaConsulta.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells("id").Value = liId).Cells("dia")
        ' With the same row current again, deleting must leave no row with that id.
        xConcentrado.xElimina_Actual.PerformClick()
        Assert.Equal(0L, Escalar("SELECT COUNT(*) FROM FMSCONCENTRADO WHERE id=@p0", liId))
    End Sub
End Class
