Imports SIGC

''' <summary>The day agenda (FrmMenu → Inicio): FrmAgDetalle's jobs against the stand-in.</summary>
Public Class AgendaTests
    Inherits PruebaSIGC

    ''' <summary>
    ''' Books one appointment through the form's own AgendaCita, so the test exercises the same path
    ''' as the screen. The phone number also becomes the patient's name, so each test can find its
    ''' appointment by phone. The date goes in as yyyy-MM-dd, the same text the form keeps in
    ''' xFechaConsulta.Tag. piPeriodo is the first slot and piPeriodos the number of slots; for
    ''' example 10 and 2 take periods 10 and 11, as the assertions of
    ''' ConfirmarYMarcarWhatsAppEnviado show.
    ''' </summary>
    Private Shared Function Cita(xAgenda As FrmAgDetalle, pdFecha As Date, psSucursal As String, piCubiculo As Integer, piPeriodo As Integer,
                                 piPeriodos As Integer, psTelefono As String, Optional psTipo As String = "VAL") As String
        Return xAgenda.AgendaCita(Format(pdFecha, "yyyy-MM-dd"), psSucursal, piCubiculo, piPeriodo, piPeriodos, "1", "PACIENTE " & psTelefono,
                                  psTelefono, "CONSULTA GENERAL", "", psTipo, "TELEFONO", "", 0)
    End Function

    <Fact>
    Public Sub VerElDiaCambiarDeDiaYVerUnEspacio()
        Entra("GERENTE1", "gerente1")
        ' Opening the agenda from the menu, not through AbreAgenda, checks the defaults the form
        ' picks by itself: the CENTRO branch and today's date.
        Proyecto.Forms.FrmMenu.xMnuInicio.PerformClick()
        Dim xAgenda As FrmAgDetalle = Proyecto.Forms.FrmAgDetalle
        Assert.Equal("CENTRO", xAgenda.xSucursal.Text)
        Assert.Equal(Format(Today, "yyyy-MM-dd"), xAgenda.xFechaConsulta.Tag)
        ' Column 4 heads cubicle 1 and column 5 cubicle 2, so cubicle n sits in column n + 3. Cell
        ' 0 of each row holds a Date, which the check after the next-day click compares against.
        Assert.Equal(56, xAgenda.xLista.Rows.Count)
        Assert.Equal("Cubículo 2 - DR CENTRO 2 GENERAL", xAgenda.xLista.Columns(5).HeaderText)

        xAgenda.xMenuDiaSiguiente.PerformClick()
        Assert.Equal(Today.AddDays(1), xAgenda.xLista.Rows(0).Cells(0).Value)
        ' Picking another date takes three steps: the menu shows the p_CambiaFecha panel, SetDate
        ' sets the calendar, and xAceptaFecha hides the panel and stores the new date in Tag.
        xAgenda.xMenuOtraFecha.PerformClick()
        Assert.True(xAgenda.p_CambiaFecha.Visible)
        xAgenda.xCalendario.SetDate(Today.AddDays(5))
        xAgenda.xAceptaFecha.PerformClick()
        Assert.False(xAgenda.p_CambiaFecha.Visible)
        Assert.Equal(Format(Today.AddDays(5), "yyyy-MM-dd"), xAgenda.xFechaConsulta.Tag)

        ' Only Text is set and no button is clicked, yet the headers change, so a change of branch
        ' reloads the grid by itself.
        xAgenda.xSucursal.Text = "MIXCOAC"
        Assert.Equal("Cubículo 1 - DR MIXCOAC 1 GENERAL", xAgenda.xLista.Columns(4).HeaderText)
        ' Here the arguments are a cubicle and a period. The detail text then shows that slot's
        ' time and cubicle.
        Selecciona(xAgenda, 3, 9)
        Assert.Contains("HORARIO: 09:00-09:15   CUBÍCULO: 3", xAgenda.xDetalle.Text)
    End Sub

    <Fact>
    Public Sub CerrarEspaciosLibresYMarcarOG()
        Dim ldDia As Date = Today.AddDays(2)
        Entra("GERENTE1", "gerente1")
        Dim xAgenda As FrmAgDetalle = AbreAgenda("CENTRO", ldDia)
        ' LlenaGrid is called after the booking because AgendaCita writes to the database, and the
        ' grid only shows the booking once it is reloaded.
        Cita(xAgenda, ldDia, "CENTRO", 1, 6, 1, "5500000006")
        xAgenda.LlenaGrid()

        Selecciona(xAgenda, 1, 1, 2)
        xAgenda.COMIDA_STATUS.PerformClick()
        Selecciona(xAgenda, 1, 3)
        xAgenda.VACACIONES_STATUS.PerformClick()
        Selecciona(xAgenda, 1, 4)
        xAgenda.OGSR_Menu.PerformClick()
        ' The range 5 to 6 takes in the slot booked above. The assertions show that only slot 5
        ' closes and slot 6 keeps its appointment status.
        Selecciona(xAgenda, 1, 5, 6)
        xAgenda.DESCANSO_JR_Menu.PerformClick()

        Assert.Equal("COMIDA", Slot(ldDia, "CENTRO", 1, 1, "estado"))
        Assert.Equal("COMIDA", Slot(ldDia, "CENTRO", 1, 2, "estado"))
        Assert.Equal("VACACIONES", Slot(ldDia, "CENTRO", 1, 3, "estado"))
        Assert.Equal("OG_SR", Slot(ldDia, "CENTRO", 1, 4, "estado"))
        Assert.Equal("DESCANSO JR", Slot(ldDia, "CENTRO", 1, 5, "estado"))
        ' A slot with a patient is not closed.
        Assert.Equal("CITA POR CONFIRMAR", Slot(ldDia, "CENTRO", 1, 6, "estado"))
        ' The grid cell changes right after the menu click, with no LlenaGrid call, so closing a
        ' slot also refreshes the grid.
        Assert.StartsWith("COMIDA-COMIDA-", xAgenda.xLista.Rows(0).Cells(4).Value)
        ' Exactly one log row must exist for period 3. The status change is logged once, under the
        ' date it affects, and not once per click or per grid refresh.
        Assert.Equal(1L, Escalar("SELECT COUNT(*) FROM fmsmovslog WHERE ESTADO='VACACIONES' AND sucursal='CENTRO' AND fecha_afecta=@p0 AND periodo=3", Format(ldDia, "yyyy-MM-dd")))
    End Sub

    <Fact>
    Public Sub ReservarParaUnaEspecialidadYUnAuditor()
        Dim ldDia As Date = Today.AddDays(3)
        Entra("SISTEMAS", "sistemas")
        Dim xAgenda As FrmAgDetalle = AbreAgenda("CENTRO", ldDia)
        ' The handler is registered before the click that opens FrmDoctores. It picks the first
        ' doctor so the reservation has a specialist.
        Avisos.AlAbrir("FrmDoctores", Sub(f)
                                             Dim xDoctores As FrmDoctores = f
                                             xDoctores.xLista.Rows(0).Selected = True
                                             xDoctores.SeleccionarMenu.PerformClick()
                                         End Sub)
        Selecciona(xAgenda, 2, 1, 2)
        xAgenda.RESERVA_ENDODONCIA.PerformClick()
        ' Closing the dialog without a specialist reserves nothing.
        Avisos.AlAbrir("FrmDoctores", Sub(f) f.Close())
        ' The handler registered just above closes FrmDoctores without picking anyone. The
        ' pediatrics reservation below therefore must leave slot 3 empty, as the assertions check.
        Selecciona(xAgenda, 2, 3)
        xAgenda.RESERVA_PEDIATRIA.PerformClick()
        Selecciona(xAgenda, 2, 4)
        xAgenda.AMERICAATONALToolStripMenuItem.PerformClick()

        ' A reservation writes three columns: estado becomes RESERVADO plus the doctor's name, and
        ' especialidad and dentista get the specialty and the doctor.
        Assert.Equal("RESERVADO JORGE MENDEZ", Slot(ldDia, "CENTRO", 2, 2, "estado"))
        Assert.Equal("ENDODONCIA", Slot(ldDia, "CENTRO", 2, 1, "especialidad"))
        Assert.Equal("JORGE MENDEZ", Slot(ldDia, "CENTRO", 2, 1, "dentista"))
        Assert.Equal("", Slot(ldDia, "CENTRO", 2, 3, "estado"))
        ' The auditor menu needs no pick in the dialog to fill the name and the AUDITORIA
        ' specialty.
        Assert.Equal("RESERVADO SOFIA RUIZ", Slot(ldDia, "CENTRO", 2, 4, "estado"))
        Assert.Equal("AUDITORIA", Slot(ldDia, "CENTRO", 2, 4, "especialidad"))
    End Sub

    <Fact>
    Public Sub BloquearYDesbloquear()
        Dim ldDia As Date = Today.AddDays(3)
        Entra("GERENTE1", "gerente1")
        Dim xAgenda As FrmAgDetalle = AbreAgenda("CENTRO", ldDia)
        Selecciona(xAgenda, 3, 1, 2)
        xAgenda.BLOQUEARToolStripMenuItem.PerformClick()
        Assert.Equal("BLOQUEADO", Slot(ldDia, "CENTRO", 3, 2, "estado"))
        ' A blocked slot takes no other status.
        Selecciona(xAgenda, 3, 1)
        ' The holiday status is tried on a blocked slot, and the estado stays BLOQUEADO. Blocking
        ' therefore takes precedence over the other status menus.
        xAgenda.FESTIVO_STATUS.PerformClick()
        Assert.Equal("BLOQUEADO", Slot(ldDia, "CENTRO", 3, 1, "estado"))
        Selecciona(xAgenda, 3, 1, 2)
        ' Unblocking the same range brings estado back to the empty string, not to any other
        ' value.
        xAgenda.DESBLOQUEARToolStripMenuItem.PerformClick()
        Assert.Equal("", Slot(ldDia, "CENTRO", 3, 1, "estado"))
        Assert.Equal("", Slot(ldDia, "CENTRO", 3, 2, "estado"))
    End Sub

    <Fact>
    Public Sub ConfirmarYMarcarWhatsAppEnviado()
        Dim ldDia As Date = Today.AddDays(1)
        Entra("GERENTE1", "gerente1")
        Dim xAgenda As FrmAgDetalle = AbreAgenda("XOCHIMILCO", ldDia)
        Cita(xAgenda, ldDia, "XOCHIMILCO", 1, 10, 2, "5500000010")
        xAgenda.LlenaGrid()
        Selecciona(xAgenda, 1, 10)
        ' Only period 10 is selected, yet period 11 changes as well. A status set on one slot of
        ' an appointment reaches every slot of it.
        xAgenda.CONFIRMACITA_STATUS.PerformClick()
        Assert.Equal("PACIENTE CONFIRMÓ SU CITA", Slot(ldDia, "XOCHIMILCO", 1, 11, "estado"))
        xAgenda.WHATSAPP_STATUS.PerformClick()
        Assert.Equal("PACIENTE SE LE ENVIÓ WHATSAPP", Slot(ldDia, "XOCHIMILCO", 1, 10, "estado"))
        Assert.Equal("PACIENTE SE LE ENVIÓ WHATSAPP", Slot(ldDia, "XOCHIMILCO", 1, 11, "estado"))
        ' Period 20 has no appointment. Confirming it gives the "no ha sido asignada" notice, and
        ' the check after it proves nothing was written.
        Selecciona(xAgenda, 1, 20)
        xAgenda.CONFIRMACITA_STATUS.PerformClick()
        Assert.Contains("no ha sido asignada", Avisos.Todos)
        Assert.Equal("", Slot(ldDia, "XOCHIMILCO", 1, 20, "estado"))
    End Sub

    <Fact>
    Public Sub CalificarUnaCita()
        Entra("GERENTE1", "gerente1")
        Dim xAgenda As FrmAgDetalle = AbreAgenda("MIXCOAC", Today)
        Cita(xAgenda, Today, "MIXCOAC", 2, 20, 2, "5500000020")
        xAgenda.LlenaGrid()
        Selecciona(xAgenda, 2, 20)
        ' Ratings go to calificacion, not to estado. The same rule as statuses holds: rating
        ' period 20 also rates period 21 of the same appointment.
        xAgenda.NOASISTIO_CALIF.PerformClick()
        Assert.Equal("NO ASISTIÓ", Slot(Today, "MIXCOAC", 2, 21, "calificacion"))
        xAgenda.EN_SALADEESPERA.PerformClick()
        Assert.Equal("SALA DE ESPERA", Slot(Today, "MIXCOAC", 2, 20, "calificacion"))
        xAgenda.PXMOLESTO.PerformClick()
        Assert.Equal("PX MOLESTO", Slot(Today, "MIXCOAC", 2, 20, "calificacion"))
        xAgenda.ASISTE_PAGA_NUEVACITA.PerformClick()
        Assert.Equal("ASISTE_PAGA_REAGENDA", Slot(Today, "MIXCOAC", 2, 21, "calificacion"))

        ' An appointment of a later day can't be rated yet.
        xAgenda.xMenuDiaSiguiente.PerformClick()
        ' The grid is moved to the next day before booking, so Selecciona finds the new
        ' appointment in the grid on screen.
        Cita(xAgenda, Today.AddDays(1), "MIXCOAC", 2, 20, 1, "5500000021")
        xAgenda.LlenaGrid()
        Selecciona(xAgenda, 2, 20)
        xAgenda.NOASISTIO_CALIF.PerformClick()
        Assert.Contains("fecha posterior", Avisos.Todos)
        Assert.Equal("", Slot(Today.AddDays(1), "MIXCOAC", 2, 20, "calificacion"))
    End Sub

    <Fact>
    Public Sub CancelarUnaCitaLaGuardaEntreLasCanceladas()
        Entra("GERENTE1", "gerente1")
        Dim xAgenda As FrmAgDetalle = AbreAgenda("IZTAPALAPA", Today)
        Cita(xAgenda, Today, "IZTAPALAPA", 3, 30, 3, "5500000030")
        xAgenda.LlenaGrid()
        Selecciona(xAgenda, 3, 30)
        ' The cancellation warning is recorded by Avisos. After it, only the first slot keeps a
        ' CANCELADA row, and periods 31 and 32 lose the patient and the appointment id.
        xAgenda.CANCELARCITA_ACCION.PerformClick()
        Assert.Contains("CANCELAR la cita", Avisos.Todos)
        Assert.Equal("CANCELADA", Slot(Today, "IZTAPALAPA", 3, 30, "estado"))
        Assert.Equal("", Slot(Today, "IZTAPALAPA", 3, 31, "cliente_nombre"))
        Assert.Equal("", Slot(Today, "IZTAPALAPA", 3, 32, "id_cita"))

        ' Tag and Text are set before Show, so the list loads for that date and branch. Exactly
        ' one matching row proves the cancelled appointment was copied once.
        Dim xCanceladas As FrmListaCanceladas = Proyecto.Forms.FrmListaCanceladas
        xCanceladas.xFechaConsulta.Tag = Format(Today, "yyyy-MM-dd")
        xCanceladas.xSucursal.Text = "IZTAPALAPA"
        xCanceladas.Show()
        Assert.Equal(1, xCanceladas.xLista.Rows.Cast(Of DataGridViewRow).Count(Function(r) r.Cells("TELEFONO").Value = "5500000030"))
    End Sub

    <Fact>
    Public Sub CambiarElDentistaDeUnaCita()
        Dim ldDia As Date = Today.AddDays(4)
        Entra("GERENTE1", "gerente1")
        Dim xAgenda As FrmAgDetalle = AbreAgenda("CENTRO", ldDia)
        Cita(xAgenda, ldDia, "CENTRO", 4, 1, 2, "5500000041")
        xAgenda.LlenaGrid()
        Selecciona(xAgenda, 4, 1)
        ' The handler sets both Selected and CurrentCell on row 2 before it chooses, since the
        ' dialog may read either one.
        Avisos.AlAbrir("FrmDoctores", Sub(f)
                                             Dim xDoctores As FrmDoctores = f
                                             xDoctores.xLista.Rows(2).Selected = True
                                             xDoctores.xLista.CurrentCell = xDoctores.xLista.Rows(2).Cells(1)
                                             xDoctores.SeleccionarMenu.PerformClick()
                                         End Sub)
        xAgenda.MnuCambiarDoctor.PerformClick()
        ' Period 2 of the two-period appointment is checked, so the dentist change must reach the
        ' whole appointment, not just the clicked slot.
        Assert.Equal("DR CENTRO 3", Slot(ldDia, "CENTRO", 4, 2, "dentista"))
    End Sub

    <Fact>
    Public Sub RegistrarYListarUnaPromesaDePago()
        Entra("GERENTE1", "gerente1")
        Dim xAgenda As FrmAgDetalle = AbreAgenda("CENTRO", Today)
        Cita(xAgenda, Today, "CENTRO", 4, 40, 1, "5500000040", "VAL")
        xAgenda.LlenaGrid()
        Selecciona(xAgenda, 4, 40)
        xAgenda.MnuPromesadePago.PerformClick()
        Dim xPromesa As FrmPromesaPagoAdd = Proyecto.Forms.FrmPromesaPagoAdd
        ' The appointment was booked as VAL, and the payment-promise form must preselect the
        ' matching option from it.
        Assert.True(xPromesa.ValOpcion.Checked)
        xPromesa.xImporte.Text = "500"
        xPromesa.xGuardar.PerformClick()
        Assert.Equal("VAL", Escalar("SELECT tipoCita FROM FmsPromesasdePago WHERE telefono='5500000040'"))
        ' Escalar returns an untyped value, so CDec turns it into a Decimal before it is compared
        ' with 500D.
        Assert.Equal(500D, CDec(Escalar("SELECT importe FROM FmsPromesasdePago WHERE telefono='5500000040'")))

        xAgenda.PromesasPagoToolStripMenuItem.PerformClick()
        Assert.True(Proyecto.Forms.FrmPromesasdePago.xLista.Rows.Count > 0)
    End Sub

    <Fact>
    Public Sub EspaciosReservadosDisponiblesYCapacidad()
        Entra("GERENTE1", "gerente1")
        Dim xAgenda As FrmAgDetalle = AbreAgenda("LINDAVISTA", Today)
        ' Three slots, periods 50 to 52, are reserved straight in the table, without the menus.
        ' The views below must each count those three.
        Escalar("UPDATE fsAgendaCitas SET estado='RESERVADO RAUL SOTO', especialidad='PERIODONCIA', dentista='RAUL SOTO' WHERE fecha=@p0 AND sucursal='LINDAVISTA' AND cubiculo=4 AND periodo BETWEEN 50 AND 52", Format(Today, "yyyy-MM-dd"))

        xAgenda.VerDisponiblesToolStripMenuItem.PerformClick()
        Dim xOcupados As FrmEspaciosOcupados = Proyecto.Forms.FrmEspaciosOcupados
        xOcupados.xScore.PerformClick()
        ' The score view must show a row whose column 2 is PERIODONCIA and whose column 4 is 3,
        ' one for each slot reserved above.
        Assert.Contains(xOcupados.xLista.Rows.Cast(Of DataGridViewRow), Function(r) r.Cells(2).Value = "PERIODONCIA" AndAlso r.Cells(4).Value = 3)

        xAgenda.TabMostrar.SelectedTab = xAgenda.PageEspecs
        xAgenda.xDispClinica.Text = "LINDAVISTA"
        xAgenda.xDispEspecialidad.Text = "PERIODONCIA"
        xAgenda.xMostrarDisp.PerformClick()
        Assert.Equal(3, xAgenda.xDisponiblesLista.Rows.Count)

        xAgenda.CapacidadDisponiblesToolStripMenuItem.PerformClick()
        Dim xCapacidad As FrmCapacidadDisponibles = Proyecto.Forms.FrmCapacidadDisponibles
        xCapacidad.xMostrar.PerformClick()
        Assert.Equal(5, xCapacidad.xCapacidadCitas.Rows.Count)
        Assert.Equal(20, xCapacidad.xDisponibleEspacios.Rows.Count)
    End Sub

    <Fact>
    Public Sub CopiarElTelefonoYVolverAlLoginConCtrlF12()
        Entra("GERENTE1", "gerente1")
        Dim xAgenda As FrmAgDetalle = AbreAgenda("XOCHIMILCO", Today)
        Cita(xAgenda, Today, "XOCHIMILCO", 4, 44, 1, "5500000044")
        xAgenda.LlenaGrid()
        Selecciona(xAgenda, 4, 44)
        xAgenda.COPIARTELEFONO.PerformClick()
        ' Clipboard.GetText only works on an STA thread, so this check depends on the test running
        ' on one.
        Assert.Equal("5500000044", Clipboard.GetText())

        ' The login handler is registered first, because Ctrl+F12 opens FrmLogin and the new user
        ' must sign in from there.
        Avisos.AlAbrir("FrmLogin", Sub(f)
                                          Dim xLogin As FrmLogin = f
                                          xLogin.xUsuario.Text = "RECEPCION1"
                                          xLogin.xPassword.Text = "recep1"
                                          xLogin.xAceptar.PerformClick()
                                      End Sub)
        ' OnKeyDown is protected, so it is called through reflection. Invoke dispatches it
        ' virtually on xAgenda, so the form's own key handling receives Ctrl+F12 just as from the
        ' keyboard.
        GetType(Form).GetMethod("OnKeyDown", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(xAgenda, {New KeyEventArgs(Keys.Control Or Keys.F12)})
        Assert.Equal("RECEPCION1", gsUsuario)
    End Sub

    <Fact>
    Public Sub LasNegativasSeMuestranSinFallar()
        Entra("RECEPCION1", "recep1")
        Dim xAgenda As FrmAgDetalle = AbreAgenda("CENTRO", Today.AddDays(6))
        Selecciona(xAgenda, 1, 1)
        xAgenda.COMIDA_STATUS.PerformClick()
        ' The receptionist gets the authorization notice. Mensajes is then cleared so each later
        ' Contains check sees only the notice of its own step.
        Assert.Contains("No tiene autorización", Avisos.Todos)
        Avisos.Mensajes.Clear()

        ' The role variable is set directly to get past the authorization check. The two refusals
        ' that follow must then come from the selection rules.
        gsRolUsuario = "GERENCIA"
        xAgenda.xLista.SelectAll()
        xAgenda.COMIDA_STATUS.PerformClick()
        Assert.Contains("todas las celdas", Avisos.Todos)
        Avisos.Mensajes.Clear()

        ' Column 3 lies left of the first cubicle column, so cancelling there is refused with
        ' "columna correspondiente".
        xAgenda.xLista.CurrentCell = xAgenda.xLista.Rows(0).Cells(3)
        xAgenda.CANCELARCITA_ACCION.PerformClick()
        Assert.Contains("columna correspondiente", Avisos.Todos)
        ' After three refusals slot 1,1 must still be empty, so none of the refused actions wrote
        ' anything.
        Assert.Equal("", Slot(Today.AddDays(6), "CENTRO", 1, 1, "estado"))
    End Sub
End Class
