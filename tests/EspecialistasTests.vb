Imports SIGC

''' <summary>AgendaEspecialistas (calendars and the mirror agenda), Tickets and Button1 (initial contacts).</summary>
Public Class EspecialistasTests
    Inherits PruebaSIGC

    ''' <summary>
    ''' Logs in as GERENTE1 through the login dialog that Avisos answers, then opens the calendars
    ''' from FrmMenu; the Enabled check comes before the click, so a login that leaves the item off
    ''' fails here rather than at a form that never opened.
    ''' </summary>
    Private Function AbreCalendarios() As FrmCalendariosEspecs
        Entra("GERENTE1", "gerente1")
        Assert.True(Proyecto.Forms.FrmMenu.xMenuAsignaEspecs.Enabled)
        Proyecto.Forms.FrmMenu.xMenuAsignaEspecs.PerformClick()
        Return Proyecto.Forms.FrmCalendariosEspecs
    End Function

    ''' <summary>
    ''' Flattens every cell of the grid, row by row, into its text; concatenating "" turns a Nothing
    ''' cell into an empty string, so callers can ask whether a day number appears anywhere,
    ''' wherever it sits.
    ''' </summary>
    Private Shared Function Dias(xGrid As DataGridView) As List(Of String)
        Return xGrid.Rows.Cast(Of DataGridViewRow).SelectMany(Function(r) r.Cells.Cast(Of DataGridViewCell)).Select(Function(c) CStr(c.Value & "")).ToList
    End Function

    <Fact>
    Public Sub CalendariosDelMesPorEspecialistaYPorClinica()
        Dim xCalendarios As FrmCalendariosEspecs = AbreCalendarios()
        xCalendarios.ToolStripMenuItem1.PerformClick()
        Dim xPorEspecialista As FrmCalendarioEspecialista = Proyecto.Forms.FrmCalendarioEspecialista
        xPorEspecialista.xEspecialidad.Text = "CX"
        Assert.Contains("IVAN", xPorEspecialista.xEspecialista.Items.Cast(Of String))
        xPorEspecialista.xAñoSel.Text = "2026"
        xPorEspecialista.xMesSel.Text = "FEBRERO"
        xPorEspecialista.xMostrar.PerformClick()
        ' 2026 is not a leap year, so 28 must appear and 29 must be nowhere in the grid; a day run
        ' past the month's end would show up as 29.
        Assert.Contains("28", Dias(xPorEspecialista.xCalendarioSemanal))
        Assert.DoesNotContain("29", Dias(xPorEspecialista.xCalendarioSemanal))

        xCalendarios.PorClínicaToolStripMenuItem.PerformClick()
        Dim xPorClinica As FrmCalXClinicaMes = Proyecto.Forms.FrmCalXClinicaMes
        xPorClinica.xAñoSel.Text = "2026"
        xPorClinica.xMesSel.Text = "DICIEMBRE"
        xPorClinica.xMostrar.PerformClick()
        ' December has 31 days, so the last one has to be drawn too.
        Assert.Contains("31", Dias(xPorClinica.xCalendarioSemanal))
        ' Each week has a block of three rows. February 2026 begins on a Sunday, which closes the
        ' first week; Monday the 2nd opens the second block.
        xPorClinica.xMesSel.Text = "FEBRERO"
        xPorClinica.xMostrar.PerformClick()
        Assert.Equal(2, xPorClinica.xCalendarioSemanal.Rows(3).Cells(1).Value)
        ' Rows 12 to 14 are the fifth block, the week of Monday the 23rd; the two cells checked
        ' fit each day taking two columns, Monday in cell 1 and Saturday the 28th in cell 11.
        Assert.Equal(28, xPorClinica.xCalendarioSemanal.Rows(12).Cells(11).Value)
    End Sub

    <Fact>
    Public Sub AgendaEspejoCerrarReservarYContarElMes()
        Dim xCalendarios As FrmCalendariosEspecs = AbreCalendarios()
        xCalendarios.AgendaEspejoToolStripMenuItem.PerformClick()
        Dim xEspejo As FrmAgendaEspejo = Proyecto.Forms.FrmAgendaEspejo
        ' The mirror opens on CENTRO with 56 rows, and the Espejo reads below assume that branch.
        Assert.Equal("CENTRO", xEspejo.xSucursal.Text)
        Assert.Equal(56, xEspejo.xLista.Rows.Count)
        Dim ldHoy As String = Format(Today, "yyyy-MM-dd")
        ' Reads the estado of one of today's CENTRO slots from the mirror table; cubicle and
        ' period are 1-based, while the grid counts rows from 0 and puts cubicle 1 in column 4, so
        ' Rows(0).Cells(4) is cubicle 1, period 1 and Rows(2).Cells(5) is cubicle 2, period 3.
        Dim Espejo = Function(piCubiculo As Integer, piPeriodo As Integer) Escalar("SELECT estado FROM FsAgendaMirror WHERE fecha=@p0 AND sucursal='CENTRO' AND cubiculo=@p1 AND periodo=@p2", ldHoy, piCubiculo, piPeriodo)

        xEspejo.xLista.CurrentCell = xEspejo.xLista.Rows(0).Cells(4)
        xEspejo.VACACIONES_STATUS.PerformClick()
        Assert.Equal("VACACIONES", Espejo(1, 1))
        xEspejo.xLista.CurrentCell = xEspejo.xLista.Rows(1).Cells(4)
        xEspejo.OGSR_Menu.PerformClick()
        Assert.Equal("OG_SR", Espejo(1, 2))
        Assert.StartsWith("OG_SR-OG_SR", xEspejo.xLista.Rows(1).Cells(4).Value)

        xEspejo.xLista.CurrentCell = xEspejo.xLista.Rows(2).Cells(5)
        ' Registered before the click that opens the doctor picker; First throws if no row's
        ' Nombre is LUCIA, and Avisos then records the exception in Fallas and closes the picker,
        ' so the test fails when disposed.
        Avisos.AlAbrir("FrmDoctores", Sub(f)
                                          Dim xDoctores As FrmDoctores = f
                                          xDoctores.xLista.CurrentCell = xDoctores.xLista.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells("Nombre").Value = "LUCIA").Cells(1)
                                          xDoctores.SeleccionarMenu.PerformClick()
                                      End Sub)
        xEspejo.RESERVA_ESPECIALIDAD.PerformClick()
        Assert.Equal("RESERVADO LUCIA DIAZ", Espejo(2, 3))

        xEspejo.EspecsDisponiblesToolStripMenuItem.PerformClick()
        Dim xOcupados As FrmEspaciosOcupados = Proyecto.Forms.FrmEspaciosOcupados
        xOcupados.xScore.PerformClick()
        Assert.Contains(xOcupados.xLista.Rows.Cast(Of DataGridViewRow), Function(r) r.Cells(2).Value = "AUDITORIA")

        xEspejo.OcupaciónToolStripMenuItem.PerformClick()
        Dim xCuenta As FrmCuentaEspacios = Proyecto.Forms.FrmCuentaEspacios
        xCuenta.xAnio.Text = CStr(Today.Year)
        ' The month list is 0-based: January is index 0 and July is index 6.
        xCuenta.xMes.SelectedIndex = Today.Month - 1
        xCuenta.xEstatus.Text = "VACACIONES"
        xCuenta.xMostrarMes.PerformClick()
        ' Single fails unless exactly one row is dated today; its fourth cell must count 1, the
        ' VACACIONES slot set at the top of this test.
        Dim xDia As DataGridViewRow = xCuenta.xLista.Rows.Cast(Of DataGridViewRow).Single(Function(r) CDate(r.Cells(0).Value) = Today)
        Assert.Equal(1, CInt(xDia.Cells(3).Value))
    End Sub

    <Fact>
    Public Sub AbrirYListarUnTicketDeSoporte()
        Entra("SISTEMAS", "sistemas")
        Proyecto.Forms.FrmMenu.xMenuTickets.PerformClick()
        Dim xTickets As FrmTicketsSoporte = Proyecto.Forms.FrmTicketsSoporte
        ' The answer saves once with the description empty, which must raise the "Anote una breve
        ' descripción" box that Avisos closes and keeps; then it fills both texts, saves again and
        ' cancels to close the dialog.
        Avisos.AlAbrir("FrmTicket_Agregar", Sub(f)
                                                Dim xNuevo As FrmTicket_Agregar = f
                                                xNuevo.xGuardar.PerformClick()
                                                xNuevo.xDescripcion.Text = "NO IMPRIME"
                                                xNuevo.xDetalle.Text = "LA IMPRESORA DE RECEPCION NO IMPRIME TICKETS"
                                                xNuevo.xGuardar.PerformClick()
                                                xNuevo.xCancelar.PerformClick()
                                            End Sub)
        xTickets.MenuAbrirTicket.PerformClick()
        Assert.Contains("Anote una breve descripción", Avisos.Todos)
        xTickets.xFiltrar.PerformClick()
        Assert.Contains(xTickets.xLista.Rows.Cast(Of DataGridViewRow), Function(r) r.Cells("DESCRIPCION").Value = "NO IMPRIME" AndAlso r.Cells("ESTATUS").Value = "NUEVO")
    End Sub

    <Fact>
    Public Sub ListarYAgregarUnContactoInicial()
        Entra("RECEPCION1", "recep1")
        ' A Button's PerformClick raises Click only while the button can be selected, which needs
        ' its form visible, so the menu is shown before Button1 is clicked.
        Proyecto.Forms.FrmMenu.Show()
        Proyecto.Forms.FrmMenu.Button1.PerformClick()
        Dim xConsulta As FrmConsulta = Proyecto.Forms.FrmConsulta
        ' The first save has only the phone and must raise the "Deba capturar un nombre" box; the
        ' second has every field, and Cancelar then closes the dialog.
        Avisos.AlAbrir("FrmCaptura", Sub(f)
                                         Dim xCaptura As FrmCaptura = f
                                         xCaptura.txtTelefono.Text = "5500003900"
                                         xCaptura.xGuardar.PerformClick()
                                         xCaptura.txtNombre.Text = "PROSPECTO"
                                         xCaptura.txtCamp.Text = "VERANO"
                                         xCaptura.txtTipo.Text = "LLAMADA"
                                         xCaptura.txtResultado.Text = "INTERESADO"
                                         xCaptura.txtComentario.Text = "LLAMAR EL LUNES"
                                         xCaptura.xGuardar.PerformClick()
                                         xCaptura.xCancelar.PerformClick()
                                     End Sub)
        xConsulta.xAgregar.PerformClick()
        Assert.Contains("Deba capturar un nombre", Avisos.Todos)
        xConsulta.xBuscar.PerformClick()
        Assert.Contains(xConsulta.xLista.Rows.Cast(Of DataGridViewRow), Function(r) r.Cells("telefono").Value = "5500003900" AndAlso r.Cells("usuario").Value = "RECEPCION1")
    End Sub
End Class
