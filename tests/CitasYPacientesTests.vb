Imports SIGC

''' <summary>Booking and moving appointments, patients and appointment requests.</summary>
Public Class CitasYPacientesTests
    Inherits PruebaSIGC

    ''' <summary>
    ''' Raises the DoubleClick event by calling the protected OnDoubleClick through reflection, as a
    ''' user double-click on the agenda grid would, since Control has no public method for it.
    ''' </summary>
    Private Shared Sub DobleClic(xControl As Control)
        GetType(Control).GetMethod("OnDoubleClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(xControl, {EventArgs.Empty})
    End Sub

    ''' <summary>
    ''' Makes current the first row whose cell in psColumna equals psValor. Appending an empty
    ''' string turns a Nothing cell value into text so the comparison does not fail on empty cells.
    ''' First throws if no row matches.
    ''' </summary>
    Private Shared Sub SeleccionaRenglon(xLista As DataGridView, psColumna As String, psValor As String)
        Dim xRen As DataGridViewRow = xLista.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells(psColumna).Value & "" = psValor)
        xLista.CurrentCell = xRen.Cells(psColumna)
    End Sub

    <Fact>
    Public Sub AgendarParaUnPacienteNuevoYRechazarUnLugarOcupado()
        Dim ldDia As Date = Today.AddDays(7)
        Entra("RECEPCION1", "recep1")
        Dim xAgenda As FrmAgDetalle = AbreAgenda("CENTRO", ldDia)
        ' Handlers are registered before the double-click that opens FrmCapturar, and each nested
        ' one before the click that opens its own form. The capture form opens the patient search,
        ' the search opens the new-patient form, and the new patient is then found by phone and
        ' accepted back into the capture.
        Avisos.AlAbrir("FrmCapturar", Sub(f)
                                          Dim xCaptura As FrmCapturar = f
                                          Avisos.AlAbrir("FrmBuscaCte", Sub(b)
                                                                            Dim xBusca As FrmBuscaCte = b
                                                                            Avisos.AlAbrir("FrmPacienteAdd", Sub(p)
                                                                                                                 Dim xPaciente As FrmPacienteAdd = p
                                                                                                                 xPaciente.xTelefono.Text = "5511112222"
                                                                                                                 xPaciente.xNombre.Text = "ROSA"
                                                                                                                 xPaciente.xPaterno.Text = "LUNA"
                                                                                                                 xPaciente.xMaterno.Text = "SOL"
                                                                                                                 xPaciente.xGuardar.PerformClick()
                                                                                                             End Sub)
                                                                            xBusca.xAgregar.PerformClick()
                                                                            xBusca.xTelefono.Text = "5511112222"
                                                                            xBusca.xBuscaCte.PerformClick()
                                                                            xBusca.xAceptar.PerformClick()
                                                                        End Sub)
                                          xCaptura.xBuscaPx.PerformClick()
                                          ' Two periods: the appointment will take periods 12 and
                                          ' 13 of cubicle 1.
                                          xCaptura.xPeriodos.Text = "2"
                                          xCaptura.xMedioContacto.Text = "FACEBOOK"
                                          xCaptura.xGuardar.PerformClick()
                                      End Sub)
        ' Cubicle 1, period 12 is empty, so the double-click opens the capture form instead of
        ' showing details.
        Selecciona(xAgenda, 1, 12)
        DobleClic(xAgenda.xLista)

        Dim lsClave As String = Escalar("SELECT id FROM fmspacientes WHERE pac_telefono='5511112222'").ToString
        ' Both periods carry the same appointment. Period 13 has orden 2 and an id_cita built as
        ' date|clinic|cubicle|first period|periods; for example, 2 periods from 12 in cubicle 1 of
        ' CENTRO give ...|CENTRO|1|12|2.
        Assert.Equal("LUNA SOL ROSA", Slot(ldDia, "CENTRO", 1, 13, "cliente_nombre"))
        Assert.Equal(lsClave, Slot(ldDia, "CENTRO", 1, 12, "cliente_clave"))
        Assert.Equal(2, Slot(ldDia, "CENTRO", 1, 13, "orden"))
        Assert.Equal(Format(ldDia, "yyyy-MM-dd") & "|CENTRO|1|12|2", Slot(ldDia, "CENTRO", 1, 13, "id_cita"))
        Assert.Equal("CITA POR CONFIRMAR", Slot(ldDia, "CENTRO", 1, 12, "estado"))
        Assert.Equal("RECEPCION1", Slot(ldDia, "CENTRO", 1, 12, "fsusuario"))
        ' The booking is logged once in fmsmovslog as CITA AGENDADA under RECEPCION1, the name
        ' passed to Entra.
        Assert.Equal(1L, Escalar("SELECT COUNT(*) FROM fmsmovslog WHERE ESTADO='CITA AGENDADA' AND telefono='5511112222' AND usuario='RECEPCION1'"))

        ' An occupied slot only shows its details; three periods from 11 would reach it.
        Selecciona(xAgenda, 1, 13)
        ' The details message gives the name in the order stored in cliente_nombre, LUNA SOL ROSA.
        DobleClic(xAgenda.xLista)
        Assert.Contains("PACIENTE: LUNA SOL ROSA", Avisos.Todos)
        ' This capture asks for 3 periods from 11, that is 11, 12 and 13, where 12 and 13 are
        ' already booked. Guardar is refused, then Cancelar closes the form.
        Avisos.AlAbrir("FrmCapturar", Sub(f)
                                          Dim xCaptura As FrmCapturar = f
                                          xCaptura.xTelefono.Text = "5599990000"
                                          xCaptura.xNombre.Text = "OTRO PACIENTE"
                                          xCaptura.xPeriodos.Text = "3"
                                          xCaptura.xGuardar.PerformClick()
                                          xCaptura.xCancelar.PerformClick()
                                      End Sub)
        Selecciona(xAgenda, 1, 11)
        DobleClic(xAgenda.xLista)
        Assert.Contains("No hay 3 periodo(s) libre(s)", Avisos.Todos)
        ' Nothing was written to period 11 either, so the refusal left no partial booking.
        Assert.Equal("", Slot(ldDia, "CENTRO", 1, 11, "cliente_nombre"))
    End Sub

    <Fact>
    Public Sub BuscarEditarUnPacienteYAgregarUnFamiliar()
        ' The patient is inserted straight into fmspacientes with an empty maternal surname, so
        ' the edit below has something to fill.
        Escalar("INSERT INTO fmspacientes (pac_telefono, pac_nombre, pac_APPaterno, pac_APmaterno, pac_nombrecompleto) VALUES ('5533334444','MARIO','PAZ','','PAZ MARIO')")
        Entra("GERENTE1", "gerente1")
        Dim xAgenda As FrmAgDetalle = AbreAgenda("CENTRO", Today)
        ' All the work happens inside the search form opened by xMenuBuscaPx: edit the found
        ' patient, add a relative, search again by name, then close the form.
        Avisos.AlAbrir("FrmBuscaCte", Sub(b)
                                          Dim xBusca As FrmBuscaCte = b
                                          xBusca.xTelefono.Text = "5533334444"
                                          xBusca.xBuscaCte.PerformClick()
                                          ' Registered before xEditaCliente, this handler sees the
                                          ' form loaded with MARIO's data and saves the new
                                          ' maternal surname.
                                          Avisos.AlAbrir("FrmPacienteAdd", Sub(p)
                                                                               Dim xPaciente As FrmPacienteAdd = p
                                                                               Assert.Equal("MARIO", xPaciente.xNombre.Text)
                                                                               xPaciente.xMaterno.Text = "REY"
                                                                               xPaciente.xGuardar.PerformClick()
                                                                           End Sub)
                                          xBusca.xEditaCliente.PerformClick()
                                          ' A second FrmPacienteAdd, opened by xAgregaFam for the
                                          ' selected row, creates LAURA PAZ under the same phone.
                                          Avisos.AlAbrir("FrmPacienteAdd", Sub(p)
                                                                               Dim xPaciente As FrmPacienteAdd = p
                                                                               xPaciente.xNombre.Text = "LAURA"
                                                                               xPaciente.xPaterno.Text = "PAZ"
                                                                               xPaciente.xGuardar.PerformClick()
                                                                           End Sub)
                                          xBusca.xLista.Rows(0).Selected = True
                                          xBusca.xAgregaFam.PerformClick()
                                          ' The phone is cleared so the search runs by name, and
                                          ' LAURA comes back with MARIO's phone.
                                          xBusca.xTelefono.Text = ""
                                          xBusca.xNombre.Text = "LAURA"
                                          xBusca.xBuscaCte.PerformClick()
                                          Assert.Equal("5533334444", xBusca.xLista.Rows(0).Cells("Telefono").Value)
                                          xBusca.Close()
                                      End Sub)
        xAgenda.xMenuBuscaPx.PerformClick()

        Assert.Equal("REY", Escalar("SELECT pac_APmaterno FROM fmspacientes WHERE pac_nombre='MARIO' AND pac_telefono='5533334444'"))
        ' Saving the edit rebuilds pac_nombrecompleto as paternal, maternal, first name: PAZ + REY
        ' + MARIO gives PAZ REY MARIO. The count of two covers MARIO and the relative who shares
        ' the phone.
        Assert.Equal("PAZ REY MARIO", Escalar("SELECT pac_nombrecompleto FROM fmspacientes WHERE pac_nombre='MARIO'"))
        Assert.Equal(2L, Escalar("SELECT COUNT(*) FROM fmspacientes WHERE pac_telefono='5533334444'"))
    End Sub

    <Fact>
    Public Sub VerLasCitasYElHistorialDeUnPaciente()
        Escalar("INSERT INTO fmspacientes (pac_telefono, pac_nombre, pac_APPaterno, pac_APmaterno, pac_nombrecompleto) VALUES ('5544445555','JUAN','RIOS','','RIOS JUAN')")
        Entra("GERENTE1", "gerente1")
        Dim xAgenda As FrmAgDetalle = AbreAgenda("LINDAVISTA", Today)
        ' AgendaCita writes the appointment without the capture form. Its fourth to sixth
        ' arguments are cubicle, first period and number of periods, as the id_cita checks in this
        ' class show; here that is one period at cubicle 1, period 30.
        xAgenda.AgendaCita(Format(Today, "yyyy-MM-dd"), "LINDAVISTA", 1, 30, 1, "1", "RIOS JUAN", "5544445555", "CONSULTA GENERAL", "", "VAL", "TELEFONO", "", 0)
        ' Set inside the handler and checked after the menu click returns; -1 shows that the
        ' handler never ran.
        Dim liCitas As Integer = -1
        Avisos.AlAbrir("FrmBuscaCte", Sub(b)
                                          Dim xBusca As FrmBuscaCte = b
                                          xBusca.xTelefono.Text = "5544445555"
                                          xBusca.xBuscaCte.PerformClick()
                                          Avisos.AlAbrir("FrmConsultasPx", Sub(c)
                                                                               Dim xConsultas As FrmConsultasPx = c
                                                                               liCitas = xConsultas.xLista.Rows.Count
                                                                               ' OnCellClick is raised through reflection on column
                                                                               ' 1 of row 0, the patient's only appointment, so
                                                                               ' Cambiar fecha acts on it and leaves the agenda
                                                                               ' waiting for a new slot.
                                                                               GetType(DataGridView).GetMethod("OnCellClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(xConsultas.xLista, {New DataGridViewCellEventArgs(1, 0)})
                                                                               xConsultas.Mnu_CambiarFechaCita.PerformClick()
                                                                           End Sub)
                                          xBusca.xAceptar.PerformClick()
                                      End Sub)
        ' An earlier hand-off left unfinished; Cambiar fecha moves this appointment all the same.
        xAgenda.pMensajecopiando.Tag = "FrmCitasSolicitadas"
        ' Runs the search, the history form and the start of the move. Afterwards the agenda must
        ' be enabled with the move banner pMensajecopiando showing.
        xAgenda.xMenuBuscaPx.PerformClick()
        Assert.True(xAgenda.Enabled And xAgenda.pMensajecopiando.Visible)
        ' Confirming at cubicle 2, period 35 moves the appointment there and empties cubicle 1,
        ' period 30.
        Selecciona(xAgenda, 2, 35)
        xAgenda.xConfirmaMover.PerformClick()
        Assert.Equal("RIOS JUAN", Slot(Today, "LINDAVISTA", 2, 35, "cliente_nombre"))
        Assert.Equal("", Slot(Today, "LINDAVISTA", 1, 30, "cliente_nombre"))
        ' The history form lists the one appointment and at least one log entry. A comment and a
        ' note are added through their own forms, then the history form is closed.
        Avisos.AlAbrir("FrmPxHistorico", Sub(h)
                                             Dim xHistorico As FrmPxHistorico = h
                                             Assert.Equal(1, xHistorico.xLista_Agenda.Rows.Count)
                                             Assert.True(xHistorico.xLista_Log.Rows.Count > 0)
                                             Avisos.AlAbrir("FrmPxComentario", Sub(p)
                                                                                   CType(p, FrmPxComentario).xComentario.Text = "LLAMAR EN LA TARDE"
                                                                                   CType(p, FrmPxComentario).xGuardar.PerformClick()
                                                                               End Sub)
                                             xHistorico.MnuComentario.PerformClick()
                                             Assert.Equal(1, xHistorico.xLista_Coment.Rows.Count)
                                             ' The agenda row is selected so MnuEditaNota edits
                                             ' that appointment's notes, which are read back from
                                             ' the slot it was moved to.
                                             xHistorico.xLista_Agenda.Rows(0).Selected = True
                                             Avisos.AlAbrir("FrmEditarNotas", Sub(p)
                                                                                  CType(p, FrmEditarNotas).xNotas.Text = "TRAE ESTUDIOS"
                                                                                  CType(p, FrmEditarNotas).xGuardar.PerformClick()
                                                                              End Sub)
                                             xHistorico.MnuEditaNota.PerformClick()
                                             xHistorico.Close()
                                         End Sub)
        xAgenda.HistóricoToolStripMenuItem.PerformClick()

        Assert.Equal(1, liCitas)
        Assert.Equal("LLAMAR EN LA TARDE", Escalar("SELECT COMENTARIO FROM fmsPxComentarios WHERE TELEFONO='5544445555'"))
        Assert.Equal("TRAE ESTUDIOS", Slot(Today, "LINDAVISTA", 2, 35, "notas"))
    End Sub

    <Fact>
    Public Sub ReagendarUnaCita()
        Dim ldDia As Date = Today.AddDays(8)
        Entra("GERENTE1", "gerente1")
        Dim xAgenda As FrmAgDetalle = AbreAgenda("CENTRO", ldDia)
        xAgenda.AgendaCita(Format(ldDia, "yyyy-MM-dd"), "CENTRO", 2, 20, 2, "7", "ELSA VERA", "5500000220", "CONSULTA GENERAL", "", "TX", "TELEFONO", "NOTA", 0)
        ' LlenaGrid reloads the grid so the appointment written by AgendaCita is there to select.
        xAgenda.LlenaGrid()
        Selecciona(xAgenda, 2, 20)
        ' Starting a move shows pMensajecopiando until a target slot is confirmed.
        xAgenda.MOVERCITA_ACCION.PerformClick()
        Assert.True(xAgenda.pMensajecopiando.Visible)
        Selecciona(xAgenda, 3, 30)
        xAgenda.xConfirmaMover.PerformClick()

        Assert.False(xAgenda.pMensajecopiando.Visible)
        ' The two-period length is kept, so from period 30 the appointment also covers 31.
        ' reasignaciones counts the move as 1, tipocita TX is carried over, and both old periods
        ' 20 and 21 are emptied, id_cita included.
        Assert.Equal("ELSA VERA", Slot(ldDia, "CENTRO", 3, 31, "cliente_nombre"))
        Assert.Equal(1, Slot(ldDia, "CENTRO", 3, 30, "reasignaciones"))
        Assert.Equal("TX", Slot(ldDia, "CENTRO", 3, 30, "tipocita"))
        Assert.Equal("", Slot(ldDia, "CENTRO", 2, 20, "cliente_nombre"))
        Assert.Equal("", Slot(ldDia, "CENTRO", 2, 21, "id_cita"))
    End Sub

    <Fact>
    Public Sub CambiarLosDatosDeUnaCita()
        Dim ldDia As Date = Today.AddDays(17)
        Entra("RECEPCION1", "recep1")
        Dim xAgenda As FrmAgDetalle = AbreAgenda("CENTRO", ldDia)
        xAgenda.AgendaCita(Format(ldDia, "yyyy-MM-dd"), "CENTRO", 3, 12, 2, "", "TERE LARA", "5500002712", "CONSULTA GENERAL", "", "VAL", "TELEFONO", "", 0)
        xAgenda.LlenaGrid()
        ' The capture form opens prefilled with the existing appointment, so only the notes and
        ' the contact channel are changed.
        Avisos.AlAbrir("FrmCapturar", Sub(f)
                                          Dim xCaptura As FrmCapturar = f
                                          Assert.Equal("TERE LARA", xCaptura.xNombre.Text)
                                          xCaptura.xNotas.Text = "TRAE RADIOGRAFIA"
                                          xCaptura.xMedioContacto.Text = "FACEBOOK"
                                          xCaptura.xGuardar.PerformClick()
                                      End Sub)
        Selecciona(xAgenda, 3, 12)
        ' The change action is available once a booked slot is selected.
        Assert.True(xAgenda.CAMBIARCITA_ACCION.Available)
        xAgenda.CAMBIARCITA_ACCION.PerformClick()
        ' The notes are read from period 13 and the contact channel from period 12, so the edit
        ' shows on both periods of the appointment.
        Assert.Equal("TRAE RADIOGRAFIA", Slot(ldDia, "CENTRO", 3, 13, "notas"))
        Assert.Equal("FACEBOOK", Slot(ldDia, "CENTRO", 3, 12, "mediocontacto"))
    End Sub

    <Fact>
    Public Sub CrearYAsignarUnaSolicitudOCancelarLaEntrega()
        Dim ldDia As Date = Today.AddDays(9)
        Entra("GERENTE1", "gerente1")
        Dim xAgenda As FrmAgDetalle = AbreAgenda("MIXCOAC", ldDia)
        ' The default instance of FrmCitasSolicitadas is shown next to the open agenda, which
        ' receives the appointment when a request is assigned.
        Dim xSolicitadas As FrmCitasSolicitadas = Proyecto.Forms.FrmCitasSolicitadas
        xSolicitadas.Show()
        Avisos.AlAbrir("FrmCitaSolicNueva", Sub(f)
                                                Dim xNueva As FrmCitaSolicNueva = f
                                                xNueva.xTelefono.Text = "5500000900"
                                                xNueva.xNombre.Text = "NORA CANO"
                                                xNueva.xEspecialidad.Text = "PEDIATRIA"
                                                xNueva.xGuardar.PerformClick()
                                            End Sub)
        ' MenuAgregar opens FrmCitaSolicNueva, whose handler saves a request for NORA CANO with
        ' specialty PEDIATRIA.
        xSolicitadas.MenuAgregar.PerformClick()
        Assert.Equal("PENDIENTE", Escalar("SELECT estatus FROM FMSCITASSOLICITUD WHERE telefono='5500000900'"))

        SeleccionaRenglon(xSolicitadas.xLista, "TELEFONO", "5500000900")
        ' Assigning hides the request list and puts the agenda into placing mode. xCancelaCopia
        ' undoes this, showing the list again and hiding the banner without booking.
        xSolicitadas.MnuAsignaCita.PerformClick()
        Assert.False(xSolicitadas.Visible)
        xAgenda.xCancelaCopia.PerformClick()
        Assert.True(xSolicitadas.Visible)
        Assert.False(xAgenda.pMensajecopiando.Visible)

        ' On the second attempt the placed appointment takes the request's name and specialty, and
        ' the request becomes AGENDADA.
        xSolicitadas.MnuAsignaCita.PerformClick()
        Selecciona(xAgenda, 4, 10)
        xAgenda.xConfirmaMover.PerformClick()
        Assert.Equal("NORA CANO", Slot(ldDia, "MIXCOAC", 4, 10, "cliente_nombre"))
        Assert.Equal("PEDIATRIA", Slot(ldDia, "MIXCOAC", 4, 10, "especialidad"))
        Assert.Equal("AGENDADA", Escalar("SELECT estatus FROM FMSCITASSOLICITUD WHERE telefono='5500000900'"))
    End Sub

    <Fact>
    Public Sub AsignarUnPendienteDeEspecialidad()
        Dim ldDia As Date = Today.AddDays(9)
        Entra("GERENTE1", "gerente1")
        Dim xAgenda As FrmAgDetalle = AbreAgenda("MIXCOAC", ldDia)
        ' The same assign-and-place flow runs for a specialty pending entry, held in
        ' FmsPendientesEsp, whose row is found by the Telefono column.
        Dim xPendientes As FrmEspecialidadesPdtes = Proyecto.Forms.FrmEspecialidadesPdtes
        xPendientes.Show()
        Avisos.AlAbrir("FrmEspecsPdtesAgregar", Sub(f)
                                                    Dim xAgregar As FrmEspecsPdtesAgregar = f
                                                    xAgregar.xSucursal.Text = "MIXCOAC"
                                                    xAgregar.xTelefono.Text = "5500000901"
                                                    xAgregar.xNombre.Text = "IVAN SOSA"
                                                    xAgregar.xEspecialidad.Text = "ENDODONCIA"
                                                    xAgregar.xEspecialista.Text = "JORGE MENDEZ"
                                                    xAgregar.xGuardar.PerformClick()
                                                End Sub)
        xPendientes.MenuAgregar.PerformClick()
        SeleccionaRenglon(xPendientes.xLista, "Telefono", "5500000901")
        xPendientes.MenuAsignar.PerformClick()
        Selecciona(xAgenda, 4, 20)
        xAgenda.xConfirmaMover.PerformClick()
        Assert.Equal("IVAN SOSA", Slot(ldDia, "MIXCOAC", 4, 20, "cliente_nombre"))
        Assert.Equal("ENDODONCIA", Slot(ldDia, "MIXCOAC", 4, 20, "especialidad"))
        Assert.Equal("AGENDADA", Escalar("SELECT regStatus FROM FmsPendientesEsp WHERE telefono='5500000901'"))
    End Sub

    <Fact>
    Public Sub RevivirUnNoConfirmadoEnOtroLugar()
        Dim ldDia As Date = Today.AddDays(9)
        Entra("GERENTE1", "gerente1")
        Dim xAgenda As FrmAgDetalle = AbreAgenda("MIXCOAC", ldDia)
        ' OCUPANTE takes cubicle 4, period 40 so that the no-show copied below points at an
        ' occupied slot.
        xAgenda.AgendaCita(Format(ldDia, "yyyy-MM-dd"), "MIXCOAC", 4, 40, 1, "", "OCUPANTE", "5500000940", "CONSULTA GENERAL", "", "VAL", "", "", 0)
        ' The fmsnoconfirmadas row copies date, clinic, cubicle, period and the agenda id from the
        ' booked slot, with @p0 bound to the date string passed as the extra argument.
        Escalar("INSERT INTO fmsnoconfirmadas (fecha, sucursal, cubiculo, periodo, cliente_nombre, telefono, estado, duracion, orden, especialidad, idagenda, regStatus)" &
                " SELECT fecha, sucursal, cubiculo, periodo, 'PAULA RUIZ', '5500000902', 'CITA POR CONFIRMAR', 1, 1, '', id, 'EN PENDIENTES' FROM fsAgendaCitas" &
                " WHERE fecha=@p0 AND sucursal='MIXCOAC' AND cubiculo=4 AND periodo=40", Format(ldDia, "yyyy-MM-dd"))
        Dim xNoConfirmados As FrmNoConfirmados = Proyecto.Forms.FrmNoConfirmados
        xNoConfirmados.Show()
        ' The list is filtered to the test day so the inserted row is shown.
        xNoConfirmados.xFecha.Value = ldDia
        xNoConfirmados.xFiltrar.PerformClick()
        SeleccionaRenglon(xNoConfirmados.xLista, "telefono", "5500000902")
        ' Reviving reports that the original slot is taken and leaves the agenda waiting, so a
        ' free slot, cubicle 4 period 30, is confirmed instead. The no-show is then marked
        ' REVIVIDA.
        xNoConfirmados.RevivirCitaToolStripMenuItem.PerformClick()
        Assert.Contains("ya está ocupado", Avisos.Todos)
        Selecciona(xAgenda, 4, 30)
        xAgenda.xConfirmaMover.PerformClick()
        Assert.Equal("PAULA RUIZ", Slot(ldDia, "MIXCOAC", 4, 30, "cliente_nombre"))
        Assert.Equal("REVIVIDA", Escalar("SELECT regStatus FROM fmsnoconfirmadas WHERE telefono='5500000902'"))
    End Sub

    <Fact>
    Public Sub SolicitarCitaDeSeguimientoYEnviarAPendientes()
        Dim ldDia As Date = Today.AddDays(10)
        Entra("GERENTE1", "gerente1")
        Dim xAgenda As FrmAgDetalle = AbreAgenda("CENTRO", ldDia)
        ' A general consultation and an ENDODONCIA appointment, one period each, are booked to
        ' exercise both routes to the pending lists.
        xAgenda.AgendaCita(Format(ldDia, "yyyy-MM-dd"), "CENTRO", 1, 40, 1, "", "RAUL MESA", "5500001040", "CONSULTA GENERAL", "", "VAL", "", "", 0)
        xAgenda.AgendaCita(Format(ldDia, "yyyy-MM-dd"), "CENTRO", 1, 44, 1, "", "SARA LEON", "5500001044", "ENDODONCIA", "JORGE MENDEZ", "TX", "", "", 0)
        xAgenda.LlenaGrid()
        ' The follow-up request form opens prefilled with the selected appointment's patient; only
        ' the wanted specialty is set.
        Avisos.AlAbrir("FrmCitaSolicNueva", Sub(f)
                                                Dim xNueva As FrmCitaSolicNueva = f
                                                Assert.Equal("RAUL MESA", xNueva.xNombre.Text)
                                                xNueva.xEspecialidad.Text = "ORTODONCIA"
                                                xNueva.xGuardar.PerformClick()
                                            End Sub)
        Selecciona(xAgenda, 1, 40)
        xAgenda.SOLICITARCITASEGToolStripMenuItem.PerformClick()
        ' The request records where it came from: clinic CENTRO and period 40.
        Assert.Equal(40, Escalar("SELECT origenPeriodo FROM FMSCITASSOLICITUD WHERE telefono='5500001040' AND origenClinica='CENTRO' AND especialidadDeseada='ORTODONCIA'"))

        ' With period 40 still selected, the general consultation goes to fmsogpdtes. The
        ' ENDODONCIA appointment at period 44 goes to FmsPendientesEsp with its id_cita,
        ' date|CENTRO|1|44|1.
        xAgenda.ENVIARAPENDIENTESToolStripMenuItem.PerformClick()
        Selecciona(xAgenda, 1, 44)
        xAgenda.ENVIARAPENDIENTESToolStripMenuItem.PerformClick()
        Assert.Equal("PENDIENTE", Escalar("SELECT regStatus FROM fmsogpdtes WHERE Telefono='5500001040'"))
        Assert.Equal(Format(ldDia, "yyyy-MM-dd") & "|CENTRO|1|44|1", Escalar("SELECT ID_CITA FROM FmsPendientesEsp WHERE telefono='5500001044'"))
    End Sub
End Class
