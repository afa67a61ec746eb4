' Cancels, rates and changes the status of appointments picked in the xLista grid, where columns 4
' to 7 stand for cubicles 1 to 4 and each row carries date, branch and period. Each action first
' calls SacaDatos to load the matching FSAGENDACITAS row into the dato_* controls, which then act
' as the shared state read by the update and GrabaLog steps. Cancelling keeps the first slot
' (orden 1) as CANCELADA and releases the other slots of a longer appointment, while rating writes
' calificacion to every row with the appointment's ID_CITA. Cancel and status changes finish by
' reloading the grid with LlenaGrid and reselecting a cell by its indexes, and both refuse the
' RECEPCION role.
Partial Public Class FrmAgDetalle
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Cancels the appointment under the current cell while keeping it visible on the calendar. The
    ''' order is check, confirm, audit, update, release, so nothing is written before the user
    ''' answers Yes. gsEditando is "SI" while it runs and is reset to "" on most exits.
    ''' </summary>
    Private Sub CancelaCitaNvo()
        'Cancelar cita y mantenerla en el calendario
        If xLista.Rows.Count = 0 Then Exit Sub
        If xLista.CurrentCell.ColumnIndex < 4 Or xLista.CurrentCell.ColumnIndex > 7 Then
            MsgBox("Debe seleccionar una columna correspondiente a algún cubículo")
        Else
            If gsRolUsuario = "RECEPCION" Then
                MsgBox("No tiene autorización para cancelar citas")
            Else
                gsEditando = "SI"
                Dim xCubiculo As Integer
                ' Cubicle columns start at 4, so column 4 gives cubicle 1 and column 7 gives
                ' cubicle 4; column 2 of the row holds the period.
                xCubiculo = xLista.CurrentCell.ColumnIndex - 3
                Dim vPeriodo As Integer
                vPeriodo = xLista.CurrentRow.Cells(2).Value
                SacaDatos(xFechaConsulta.Tag, xSucursal.Text, xCubiculo, vPeriodo)
                '''datos para el log
                Dim LogFecha As String = xFechaConsulta.Tag
                Dim LogSuc As String = dato_Sucursal.Text
                Dim LogPeriodo As Integer = dato_Periodo.Text
                Dim LogCubiculo As Integer = dato_Cubiculo.Text
                Dim LogEspecialidad As String = dato_especialidad.Text
                Dim LogCliAN As String = dato_clienteclave.Text
                Dim LogCliNom As String = dato_ClienteNombre.Text
                Dim LogEstado As String = dato_Estado.Text
                Dim LogNotas As String = dato_notas.Text
                Dim LogDuracion As Integer = dato_Duracion.Text
                Dim LogTelefono As String = dato_telefono.Text
                Dim LogTipoCIta As String = dato_TipoCita.Text
                Dim LogCalificacion As String = dato_Calificacion.Text
                Dim sIdCita As String = dato_idcita.Text
                Dim LogDoctor As String = dato_Dentista.Text
                Dim sSql As String
                Dim xstatus As Integer
                ' SacaDatos clears the client name and id before reading, so an empty value means
                ' the slot has no patient or could not be read.
                If LogCliNom = "" Then
                    MsgBox("No puede CANCELAR una cita que no ha sido asignada a un Paciente")
                    gsEditando = ""
                    Exit Sub
                End If
                If LogEstado = "CANCELADA" Then
                    MsgBox("La cita ya se encuentra CANCELADA")
                    Exit Sub
                End If
                ' MsgBox returns 6 only for the Yes button; any other answer leaves the database
                ' untouched.
                Dim qAnswer As Integer = MsgBox("¿Está seguro de que desea CANCELAR la cita?. Esta acción no se podrá deshacer", MsgBoxStyle.YesNo)
                If qAnswer <> 6 Then
                    gsEditando = ""
                    Exit Sub
                End If
                If sIdCita = "" Then
                    MsgBox("La cita no se puede cancelar, no tiene cliente asignado", MsgBoxStyle.Information)
                    gsEditando = ""
                    Exit Sub
                Else
                    'GRABA AUDITORIA
                    GrabaCancelaSol(LogFecha, LogSuc, LogPeriodo, LogCubiculo, "", sIdCita)
                    ' Only the orden 1 row of the appointment is marked CANCELADA, which keeps its
                    ' start slot on the calendar; the audit through GrabaCancelaSol has already
                    ' been written at this point.
                    Dim cmdx As String = "UPDATE FSAGENDACITAS SET  ESTADO='CANCELADA' "
                    cmdx = cmdx & " WHERE ID_CITA=@idcita and orden=1 "
                    Dim cn As New SqlClient.SqlConnection(gsConexion)
                    Dim cmd As New SqlClient.SqlCommand(cmdx, cn)
                    cmd.Parameters.AddWithValue("@idcita", sIdCita)
                    Try
                        cn.Open()
                        cmd.ExecuteNonQuery()
                        ' GrabaLog and CancelaMovtoCitas run only when the UPDATE succeeds,
                        ' because an exception jumps straight to the Catch; the slot release below
                        ' runs in both cases.
                        xstatus = GrabaLog(Today, Now, LogSuc, LogFecha, LogCubiculo, LogPeriodo, "CANCELACIÓN", dato_especialidad.Text, dato_Duracion.Text, dato_telefono.Text, gsUsuario, dato_idcita.Text, dato_mediocontacto.Text)
                        CancelaMovtoCitas(LogFecha, LogSuc, LogCubiculo, LogPeriodo, LogTelefono, LogCliAN, LogCliNom)

                    Catch ex As Exception
                        MsgBox("ERROR " & Err.Description)
                        gsEditando = ""
                    Finally
                        cn.Close()
                    End Try
                    ' A longer appointment also owns rows with the same ID_CITA and orden other
                    ' than 1; these are emptied and reset to DURACION 1 and ORDEN 1 so they become
                    ' separate free slots again. Their ESTADO becomes blank for no specialty or
                    ' CONSULTA GENERAL, otherwise "RESERVADO " followed by LogDoctor. @estado is
                    ' added in both cases, but the blank-state SQL does not reference it.
                    If LogDuracion > 1 Then
                        cmdx = ""
                        If LogEspecialidad = "" Or LogEspecialidad = "CONSULTA GENERAL" Then
                            cmdx = "UPDATE FSAGENDACITAS SET  ESTADO='', "
                        Else
                            cmdx = "UPDATE FSAGENDACITAS SET  ESTADO=@estado , "
                        End If
                        cmdx = cmdx & " ID_CITA='', CLIENTE_CLAVE='', CLIENTE_NOMBRE='', DURACION=1, NOTAS='', TELEFONO='', ORDEN=1 WHERE ID_CITA=@idcita and orden<> 1 "
                        Dim cn2 As New SqlClient.SqlConnection(gsConexion)
                        Dim cmd2 As New SqlClient.SqlCommand(cmdx, cn2)
                        cmd2.Parameters.AddWithValue("@estado", "RESERVADO " & LogDoctor)
                        cmd2.Parameters.AddWithValue("@idcita", sIdCita)
                        Try
                            cn2.Open()
                            cmd2.ExecuteNonQuery()
                        Catch ex As Exception
                            MsgBox("ERROR " & Err.Description)
                            gsEditando = ""
                        Finally
                            cn2.Close()
                        End Try
                    End If
                    ' Row and column indexes are taken before LlenaGrid reloads the grid and are
                    ' used to reselect the same position, which needs the reloaded grid to have at
                    ' least that many rows.
                    Dim i, j As Integer
                    i = xLista.CurrentRow.Index
                    j = xLista.CurrentCell.ColumnIndex
                    LlenaGrid()
                    xLista.Rows(i).Cells(j).Selected = True
                    gsEditando = ""
                End If
            End If
        End If

    End Sub

    Private Sub ASISTIÓ_CALIF_Click(sender As Object, e As EventArgs) Handles ASISTIÓ_CALIF.Click
    End Sub

    Private Sub NOASISTIÓ_CALIF_Click(sender As Object, e As EventArgs) Handles NOASISTIO_CALIF.Click
        ' Records a no-show as the rating of the single selected cell.
        GRABACALIFICACION("NO ASISTIÓ")
    End Sub

    ''' <summary>
    ''' Double-clicking the calendar acts as pressing the xAceptaFecha button.
    ''' </summary>
    Private Sub xCalendario_DoubleClick(sender As Object, e As EventArgs) Handles xCalendario.DoubleClick, xCalendario.MouseDoubleClick
        xAceptaFecha.PerformClick()
    End Sub
    ''' <summary>
    ''' Validates the selection before CalificarCita: exactly one cell must be selected, its date
    ''' must not be after today, it must lie in a cubicle column and its slot must have an
    ''' appointment id. A cell outside the cubicle columns is ignored without a message.
    ''' </summary>
    Private Sub GRABACALIFICACION(psCalificacion As String)
        'Registrar la asistencia a consulta
        Dim piRenglon, piColumna As Integer
        Dim vFechaConsulta As String
        Dim vPeriodo, vCubiculo, vDuracion, vRegistros, vRengMov, vProgramadas As Integer
        Dim vSucursal, vEspecialidad As String
        Dim vMensaje As String = ""
        If xLista.GetCellCount(DataGridViewElementStates.Selected) <> 1 Then
            MsgBox("Califique una sola cita a la vez")
            Exit Sub
        End If
        vEspecialidad = psCalificacion

        piRenglon = xLista.SelectedCells(0).RowIndex
        piColumna = xLista.SelectedCells(0).ColumnIndex
        vFechaConsulta = Format(xLista.Rows(piRenglon).Cells(0).Value, "yyyy-MM-dd")
        ' DateDiff counts days from Today to the row's date, so today gives 0 and yesterday gives
        ' -1 (both allowed), while tomorrow gives 1 and is rejected.
        If DateDiff(DateInterval.Day, Today, xLista.Rows(piRenglon).Cells(0).Value) > 0 Then
            MessageBox.Show("No puede calificar una cita de fecha posterior al día actual")
            Exit Sub
        End If
        vSucursal = xLista.Rows(piRenglon).Cells(1).Value
        ' Here the period is read from the column named periodo rather than from index 2.
        vPeriodo = xLista.Rows(piRenglon).Cells("periodo").Value
        If piColumna < 4 Or piColumna > 7 Then
            Exit Sub
        Else
            vCubiculo = piColumna - 3
            SacaDatos(vFechaConsulta, vSucursal, vCubiculo, vPeriodo)
            If dato_idcita.Text = "" Then
                MsgBox("No puede calificar una cita que no ha sido asignada a un paciente", MsgBoxStyle.Information)
                Exit Sub
            End If
            vDuracion = dato_Duracion.Text
            ' vRengMov is never assigned in this method, so it stays 0 and the row's own period is
            ' passed.
            CalificarCita(vFechaConsulta, vSucursal, vPeriodo + vRengMov, vCubiculo, vEspecialidad)
        End If
    End Sub
    ''' <summary>
    ''' Loads the FSAGENDACITAS row for one date, branch, period and cubicle into the dato_*
    ''' controls that the other methods read. It also sets vFecha from xFechaConsulta.Tag, whatever
    ''' psFecha is.
    ''' </summary>
    Private Sub SacaDatos(psFecha As String, psSuc As String, piCubiculo As Integer, piPeriodo As Integer)
        Dim cn As New SqlClient.SqlConnection(gsConexion)
        Dim cmd As SqlClient.SqlDataReader
        Dim sSql As String = ""
        Dim sEspecialidad As String = ""
        Dim sSucursal As String = ""

        'Sacar todos los datos del registro
        vFecha = xFechaConsulta.Tag
        sSql = "Select * from fsAgendaCitas where  fecha=@fecha and sucursal=@sucursal"
        sSql = sSql & " And periodo=@periodo And cubiculo=@cubiculo"
        Dim cmdx As New SqlClient.SqlCommand(sSql, cn)
        cmdx.Parameters.AddWithValue("@fecha", psFecha)
        cmdx.Parameters.AddWithValue("@sucursal", psSuc)
        cmdx.Parameters.AddWithValue("@periodo", piPeriodo)
        cmdx.Parameters.AddWithValue("@cubiculo", piCubiculo)
        Try
            ' Cleared first because any exception is swallowed: if Read finds no row, a column is
            ' null or the query fails, these stay empty, and that is what callers test for an
            ' unassigned slot.
            dato_idcita.Text = ""
            dato_ClienteNombre.Text = ""
            cn.Open()
            cmd = cmdx.ExecuteReader
            cmd.Read()
            dato_Fecha.Text = psFecha
            dato_Sucursal.Text = psSuc
            dato_Cubiculo.Text = piCubiculo
            dato_Periodo.Text = piPeriodo
            dato_Rango.Text = cmd("rango")
            dato_especialidad.Text = cmd("especialidad")
            dato_clienteclave.Text = cmd("cliente_clave")
            dato_ClienteNombre.Text = cmd("cliente_nombre")
            dato_Estado.Text = cmd("estado")
            dato_notas.Text = cmd("notas")
            dato_Duracion.Text = cmd("duracion")
            dato_telefono.Text = cmd("telefono")
            dato_usuario.Text = cmd("fsusuario")
            dato_TipoCita.Text = cmd("tipocita")
            dato_Calificacion.Text = cmd("calificacion")
            dato_Dentista.Text = cmd("dentista")
            dato_mediocontacto.Text = cmd("mediocontacto")
            dato_reasignaciones.Text = cmd("reasignaciones")
            dato_reasignaciones.Tag = ""
            dato_orden.Text = cmd("orden")
            ' ID_CITA is read last, so dato_idcita is filled only when every earlier column was
            ' read without error; after a failure the earlier controls may hold a mix of new and
            ' previous values.
            dato_idcita.Text = cmd("ID_CITA")
            cmd.Close()
            cn.Close()
            ' Setting the reader to Nothing keeps the Finally block from closing it a second time.
            cmd = Nothing
        Catch ex As Exception
        Finally
            If cmd IsNot Nothing Then cmd.Close()
            cn.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Re-reads the slot, then writes the rating to every row sharing its ID_CITA, so all periods
    ''' of a multi-slot appointment get the same calificacion. It logs the rating as the movement
    ''' type with duration 1, and the log is written only if the UPDATE succeeds.
    ''' </summary>
    Private Sub CalificarCita(psFecha As String, psSuc As String, piPeriodo As Integer, piCubiculo As Integer, psCalif As String)
        Dim xstatus As Integer
        'Registrar la asistencia a consulta
        'vuelve a sacar los datos para refrescar en forma precisa los datos de la cita requerida
        SacaDatos(psFecha, psSuc, piCubiculo, piPeriodo)
        Dim Cmdx As String = "UPDATE FSAGENDACITAS SET calificacion=@calificacion "
        Cmdx = Cmdx & " WHERE id_cita=@idcita"
        Dim cn As New SqlClient.SqlConnection(gsConexion)
        Dim cmd As New SqlClient.SqlCommand(Cmdx, cn)
        cmd.Parameters.AddWithValue("@calificacion", psCalif)
        cmd.Parameters.AddWithValue("@idcita", dato_idcita.Text)
        Try
            cn.Open()
            cmd.ExecuteNonQuery()
            xstatus = GrabaLog(Today, Now, psSuc, psFecha, piCubiculo, piPeriodo, psCalif, " ", 1, "", gsUsuario, dato_idcita.Text, dato_mediocontacto.Text)
        Catch ex As Exception
            MsgBox("ERROR " & Err.Description)
        End Try
        ' Reached after success and after a handled error alike, since the Catch does not rethrow.
        cn.Close()
        cmd = Nothing

    End Sub

    ''' <summary>
    ''' The four attendance items differ only in the rating code they pass, the combinations of
    ''' PAGA/NOPAGA with REAGENDA/NOREAGENDA.
    ''' </summary>
    Private Sub ASISTE_PAGA_NUEVACITA_Click(sender As Object, e As EventArgs) Handles ASISTE_PAGA_NUEVACITA.Click
        GRABACALIFICACION("ASISTE_PAGA_REAGENDA")
    End Sub

    Private Sub ASISTE_PAGA_NONUEVA_Click(sender As Object, e As EventArgs) Handles ASISTE_PAGA_NONUEVA.Click
        GRABACALIFICACION("ASISTE_PAGA_NOREAGENDA")
    End Sub

    Private Sub ASISTE_NOPAGA_NUEVA_Click(sender As Object, e As EventArgs) Handles ASISTE_NOPAGA_NUEVA.Click
        GRABACALIFICACION("ASISTE_NOPAGA_REAGENDA")
    End Sub

    Private Sub ASISTE_NOPAGA_NONUEVA_Click(sender As Object, e As EventArgs) Handles ASISTE_NOPAGA_NONUEVA.Click
        GRABACALIFICACION("ASISTE_NOPAGA_NOREAGENDA")
    End Sub

    ''' <summary>
    ''' Applies PsEstatus to each selected cubicle cell, with piReset choosing the mode. For a slot
    ''' without an id, mode 1 writes through GrabaStatus while modes 0 and 2 stop with a message;
    ''' for an assigned slot, mode 0 writes, mode 1 stops and mode 2 does nothing. An Exit Sub
    ''' inside the loop leaves the cells already handled written and skips the grid reload.
    ''' </summary>
    Private Sub Modifica_Estatus(psTipoMovto As String, PsEstatus As String, piReset As Integer)
        'Estatus 
        '                           "RESERVADO", "ESPECIALIDAD", 1
        '                           "CANCELADO", "no-show", 0
        'si piReset = 0 hay que preguntar antes de ejecutar el cambio
        'si piReset = 1 NO preguntar ya que son acciones que solo causan panico al usuario
        Dim piRenglon, piColumna As Integer
        Dim vRenglonSel, vColumnaSel As Integer
        Dim vFechaConsulta As String
        Dim vPeriodo, vCubiculo, vDuracion, vRegistros, vRengMov, vProgramadas As Integer
        Dim vSucursal, vEspecialidad As String

        Dim vAnterior As String
        Dim vCitas, vselcel As Integer
        Dim vEstatus, vEspecAlterna(3), vClaveUser As String
        Dim vAntFecha As String
        Dim vAntSucursal As String
        Dim vAntCubiculo, vAntPeriodo, piRegCount, piCmbAlt As Integer
        If xLista.RowCount = 0 Then Exit Sub
        vselcel = xLista.GetCellCount(DataGridViewElementStates.Selected)
        If vselcel = 0 Then Exit Sub
        vRengMov = 0
        If xLista.AreAllCellsSelected(True) Then
            MsgBox("Están seleccionadas todas las celdas, por favor solo seleccione las celdas que desea cambiar de estatus")
            Exit Sub
        End If
        If gsRolUsuario = "RECEPCION" Or gsRolUsuario = "RECEPCION DOMINGO" Then
            MsgBox("No tiene autorización para realizar esta acción")
            Exit Sub
        End If
        ' vRegistros is still 0 here, so the first selected cell is the one reselected after
        ' LlenaGrid.
        vRenglonSel = xLista.SelectedCells(vRegistros).RowIndex
        vColumnaSel = xLista.SelectedCells(vRegistros).ColumnIndex
        ' PsEstatus needs at least nine characters, because its first nine are compared with
        ' RESERVADO.
        vEspecialidad = PsEstatus.Substring(0, 9)
        vEstatus = ""
        vEspecAlterna(0) = ""
        vEspecAlterna(1) = ""
        vEspecAlterna(2) = ""
        vAnterior = ""
        If vselcel > 0 Then
            If vEspecialidad = "RESERVADO" Then
                ' For "RESERVADO ENDODONCIA", Substring(10) skips the space and gives
                ' "ENDODONCIA". frmDoctores is shown modally for that specialty, its
                ' gsEspecialista array replaces vEspecAlterna, and the form reference is then set
                ' to Nothing.
                vEstatus = PsEstatus.Substring(10)
                frmDoctores.Tag = ""
                frmDoctores.xEspecialidad.Text = vEstatus
                frmDoctores.LlenaGrid()
                frmDoctores.ShowDialog()
                vEspecAlterna = frmDoctores.gsEspecialista
                frmDoctores = Nothing
            End If
        End If
        For vRegistros = 0 To vselcel - 1
            piRenglon = xLista.SelectedCells(vRegistros).RowIndex
            piColumna = xLista.SelectedCells(vRegistros).ColumnIndex
            vFechaConsulta = Format(xLista.Rows(piRenglon).Cells(0).Value, "yyyy-MM-dd")
            vSucursal = xLista.Rows(piRenglon).Cells(1).Value
            vPeriodo = xLista.Rows(piRenglon).Cells(2).Value
            If piColumna >= 4 And piColumna <= 7 Then
                vCubiculo = piColumna - 3
                SacaDatos(vFechaConsulta, vSucursal, vCubiculo, vPeriodo)
                vDuracion = dato_Duracion.Text
                ' An empty id means the slot holds no appointment or could not be read by
                ' SacaDatos.
                If dato_idcita.Text = "" Then 'si no hay cita registrada
                    Select Case piReset
                        Case 0
                            MsgBox("Esta cita no ha sido asignada, si desea cambiar a este estatus primero debe asignarla a un paciente", MsgBoxStyle.Information)
                            Exit Sub
                        Case 1
                            ' vPeriodo + vRengMov equals vPeriodo, since vRengMov is set to 0
                            ' above and never changed.
                            GrabaStatus(vFechaConsulta, vSucursal, vPeriodo + vRengMov, vCubiculo, PsEstatus, piReset, dato_idcita.Text)
                        Case 2
                            MsgBox("No puede cancelar una cita que no tiene paciente asignado")
                            Exit Sub
                    End Select
                Else
                    ' On the first assigned cell, vAnterior is a
                    ' date|branch|cubicle|period|duration key and is compared against an id. After
                    ' each cell it holds that cell's id, so later cells reach the Else branch only
                    ' when their id equals the one read for the previous cell, such as consecutive
                    ' periods of one appointment.
                    If vAnterior = "" Then
                        vAnterior = vFechaConsulta & "|" & vSucursal & "|" & vCubiculo & "|" & vPeriodo & "|" & vDuracion
                    End If
                    If vAnterior <> dato_idcita.Text Then
                        'las citas seleccionadas son distintas

                    Else
                        vEstatus = PsEstatus
                        Select Case piReset
                            Case 0
                                GrabaStatus(vFechaConsulta, vSucursal, vPeriodo + vRengMov, vCubiculo, PsEstatus, piReset, dato_idcita.Text)
                            Case 1
                                MsgBox("Esta cita ya ha sido asignada, si desea cambiar a este estatus debe cancelarla primero", MsgBoxStyle.Information)
                                Exit Sub
                            Case 2

                        End Select
                    End If
                End If
            End If
            ' Runs for every selected cell, including non-cubicle columns, where it keeps the id
            ' left by the last SacaDatos call.
            vAnterior = dato_idcita.Text
        Next
        LlenaGrid()
        xLista.Rows(vRenglonSel).Cells(vColumnaSel).Selected = True
    End Sub
    ''' <summary>
    ''' Each reserve item passes "RESERVADO " plus a specialty, mode 1 and "RESERVAR" to
    ''' CambiaStatus; only the specialty text differs, and this one uses AUDITORIA.
    ''' </summary>
    Private Sub RESERVA_ESPECIALIDAD_Click(sender As Object, e As EventArgs) Handles RESERVA_ESPECIALIDAD.Click
        CambiaStatus("RESERVADO AUDITORIA", 1, "RESERVAR")
    End Sub

    Private Sub RESERVA_ENDODONCIA_Click(sender As Object, e As EventArgs) Handles RESERVA_ENDODONCIA.Click
        CambiaStatus("RESERVADO ENDODONCIA", 1, "RESERVAR")
    End Sub

    Private Sub RESERVA_PEDIATRIA_Click(sender As Object, e As EventArgs) Handles RESERVA_PEDIATRIA.Click
        CambiaStatus("RESERVADO PEDIATRIA", 1, "RESERVAR")
    End Sub

    Private Sub RESERVA_PERIODONCIA_Click(sender As Object, e As EventArgs) Handles RESERVA_PERIODONCIA.Click
        CambiaStatus("RESERVADO PERIODONCIA", 1, "RESERVAR")
    End Sub

    Private Sub RESERVA_PROTESIS_Click(sender As Object, e As EventArgs) Handles RESERVA_PROTESIS.Click
        CambiaStatus("RESERVADO PROTESIS", 1, "RESERVAR")
    End Sub

    Private Sub RESERVA_CX_Click(sender As Object, e As EventArgs) Handles RESERVA_CX.Click
        CambiaStatus("RESERVADO CX", 1, "RESERVAR")
    End Sub

    Private Sub RESERVA_ORTODONCIA_Click(sender As Object, e As EventArgs) Handles RESERVA_ORTODONCIA.Click
        CambiaStatus("RESERVADO ORTODONCIA", 1, "RESERVAR")
    End Sub

    Private Sub RESERVA_PATOLOGÍA_Click(sender As Object, e As EventArgs) Handles RESERVA_PATOLOGÍA.Click
        CambiaStatus("RESERVADO PATOLOGÍA", 1, "RESERVAR")
    End Sub

    Private Sub RESERVA_VACANTE_Click(sender As Object, e As EventArgs) Handles RESERVA_VACANTE.Click

    End Sub

    ''' <summary>
    ''' Clears the detail text on every cell move and calls LeeRegistro only for columns 4 and
    ''' above, skipping the row's date, branch and period columns.
    ''' </summary>
    Private Sub xLista_CellEnter(sender As Object, e As DataGridViewCellEventArgs) Handles xLista.CellEnter
        xDetalle.Text = ""
        If xLista.CurrentCell.ColumnIndex < 4 Then Exit Sub
        LeeRegistro()
    End Sub
End Class
