Imports System.Data.SqlClient
Partial Public Class FrmAgDetalle
    Inherits System.Windows.Forms.Form

    ' Set by the auditor items, so that CambiaStatus reserves for that auditor without the dialog.
    Private msAuditor As String = ""

    ''' <summary>
    ''' Runs once when the form opens. It sets the shown day, the status items the role may use and
    ''' the colour legend. It then picks the branch, and that choice loads the grid, so every grid
    ''' load here goes through LlenaGrid.
    ''' </summary>
    Private Sub FrmAgDetalle_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim liI As Integer
        Dim lbCambiaEstatus As Boolean
        ' With KeyPreview on, key events reach the form before the focused control.
        Me.KeyPreview = True

        ' The Text is only for display, as weekday name, day, month name and year joined by
        ' dashes. The Tag holds the same day as yyyy-MM-dd, and LlenaGrid, DatosDelDia and the
        ' other SQL lookups pass it as @fecha.
        xFechaConsulta.Text = xCalendario.SelectionStart.Date.ToString("dddd-dd-MMMM-yyyy")
        xFechaConsulta.Tag = xCalendario.SelectionStart.Date.ToString("yyyy-MM-dd")
        If xTipoVista.Text = "" Then xTipoVista.Text = "POR ESTATUS"

        ' Reception roles can't change statuses, so their status items stay hidden.
        lbCambiaEstatus = Not (gsRolUsuario = "RECEPCION" Or gsRolUsuario = "RECEPCION DOMINGO")
        ' Only this fixed set of items follows the role. Items outside it, such as the DESCANSO SR
        ' and VACANTE JR entries, stay visible to everyone, which is why CambiaStatus checks the
        ' role again.
        For Each xItem As ToolStripItem In {LIBRE_STATUS, COMIDA_STATUS, DESCANSO_STATUS, VACANTE__MENU, FESTIVO_STATUS,
                                           VACACIONES_STATUS, RESERVA_ESPECIALIDAD, AMERICAATONALToolStripMenuItem, KARLAMORENOToolStripMenuItem}
            xItem.Visible = lbCambiaEstatus
        Next
        ' Reception's own items, hidden in the designer, are shown to every role.
        CONSULTAGENERALToolStripMenuItem1.Visible = True
        CAMBIARCITA_ACCION.Visible = True
        EDITARPACIENTE_ACCION.Visible = True
        AGENDANUEVA_ACCION.Visible = True

        ' Colour legend: one row per status, painted by xListaColores_CellFormatting.
        If xListaColores.Rows.Count = 0 Then
            ' The legend rows are added only while the grid is empty, so it is never filled twice.
            ' Each status gets one row, with an empty second cell that
            ' xListaColores_CellFormatting paints.
            For Each lsEstado As String In {"LIBRE", "CITA POR CONFIRMAR", "PACIENTE CONFIRMÓ SU CITA", "PACIENTE SE LE ENVIÓ WHATSAPP",
                                            "PACIENTE CANCELA/ REAGENDA", "PACIENTE SIN NÚMERO/ EQUIVOCADO", "PACIENTE MOLESTO/TEMA ESPECIAL",
                                            "PACIENTE ESPECIALIDAD", "PX MOLESTO", "FESTIVO", "BLOQUEADO", "RESERVADO AUDITORIA",
                                            "RESERVADO ENDODONCIA", "RESERVADO PEDIATRIA", "RESERVADO PERIODONCIA", "RESERVADO PROTESIS",
                                            "RESERVADO CX", "RESERVADO ORTODONCIA"}
                ' Column 0 is the status text and column 1 is the empty colour cell. The 0 goes
                ' into the third column.
                xListaColores.Rows.Add(lsEstado, "", 0)
            Next
        End If

        ' The user's branch, ignoring case; the first one when it isn't listed. Choosing it loads
        ' the day.
        If xSucursal.Text = "" Then
            ' The search compares in lower case on both sides, so "Centro" matches "CENTRO". When
            ' no item matches, the For loop ends with liI equal to Items.Count. For example, with
            ' 3 items and no match, liI ends at 3.
            For liI = 0 To xSucursal.Items.Count - 1
                If xSucursal.Items(liI).ToString.ToLower = gsSucursal.ToLower Then Exit For
            Next
            ' This catches the no-match case, 3 with three items, and falls back to the first
            ' branch.
            If liI >= xSucursal.Items.Count Then liI = 0
            ' Setting SelectedIndex raises xSucursal_SelectedIndexChanged, and that handler calls
            ' LlenaGrid. No direct call is needed on this path.
            xSucursal.SelectedIndex = liI
        Else
            ' The branch is already chosen here, so the grid is reloaded directly.
            LlenaGrid()
        End If
    End Sub

    ''' <summary>
    ''' The day of xFechaConsulta.Tag at the branch: a row per period, each cubicle's cell as
    ''' "Anuncio-Estado-Especialidad-Calificación" with no dash inside a field. The cubicle
    ''' headers come from fmsDoctores, and the current cell is kept.
    ''' </summary>
    Sub LlenaGrid()
        Dim liCol As Integer
        Dim liRow As Integer
        Dim liI As Integer
        Dim liCuenta As Integer
        Dim lsSQL As String

        ' The selected cell is remembered before DataSource is replaced, because rebinding loses
        ' it. liCuenta = 0 later means there is nothing to restore.
        liCuenta = xLista.GetCellCount(DataGridViewElementStates.Selected)
        If liCuenta > 0 AndAlso xLista.CurrentCell IsNot Nothing Then
            liRow = xLista.CurrentCell.RowIndex
            liCol = xLista.CurrentCell.ColumnIndex
        Else
            liCuenta = 0
        End If

        ' The query pivots fsAgendaCitas into one row per period. The columns are 0 fecha, 1
        ' sucursal, 2 periodo, 3 rango, and then 4 to 7 for cubicles 1 to 4. That is why the rest
        ' of the file turns a column index into a cubicle as index minus 3.
        lsSQL = "SELECT fecha, sucursal, periodo, MAX(rango) AS rango"
        For liI = 1 To 4
            ' The first field shows the patient name, or the status when there is no patient.
            ' Dashes inside every field become spaces, so the four fields can be split on "-". For
            ' example, a name "A-B" with status CITA POR CONFIRMAR and empty specialty and rating
            ' gives "A B-CITA POR CONFIRMAR--".
            lsSQL &= ", COALESCE(MAX(CASE WHEN cubiculo=" & liI & " THEN CONCAT(REPLACE(CASE WHEN cliente_nombre<>'' THEN cliente_nombre ELSE estado END,'-',' '),"
            ' COALESCE puts "---" in a cubicle that has no row for that period. Inside the group,
            ' MAX picks that cubicle's row, or the greatest string when there are several.
            lsSQL &= " '-', REPLACE(estado,'-',' '), '-', REPLACE(especialidad,'-',' '), '-', REPLACE(calificacion,'-',' ')) END), '---') AS [Cub " & liI & "]"
        Next
        lsSQL &= " FROM fsAgendaCitas WHERE fecha=@fecha AND sucursal=@sucursal GROUP BY fecha, sucursal, periodo ORDER BY periodo"

        Dim conn As New SqlConnection(gsConexion)
        Dim comm As New SqlCommand(lsSQL, conn)
        ' A Tag that is still Nothing is sent as "", which matches no date, so the grid comes back
        ' empty instead of failing.
        comm.Parameters.AddWithValue("@fecha", If(xFechaConsulta.Tag, ""))
        comm.Parameters.AddWithValue("@sucursal", xSucursal.Text)
        Dim ds As New DataSet()
        Try
            Dim da As New SqlDataAdapter(comm)
            ' Fill opens and closes the connection by itself. On any error the method stops before
            ' it touches the grid.
            da.Fill(ds)
        Catch ex As Exception
            MsgBox("Error! " & Err.Description)
            Exit Sub
        End Try

        xLista.DataSource = ds.Tables(0).DefaultView
        ' With no periods for that day and branch, the column layout, the doctor headers and the
        ' cell restore are all skipped.
        If xLista.Rows.Count = 0 Then Exit Sub
        ' The date, branch and period columns are hidden but still read. CambiaStatus,
        ' xConfirmaMover and BuscaEnElDia take the slot key from Cells(0) to Cells(2).
        xLista.Columns(0).Visible = False
        xLista.Columns(1).Visible = False
        xLista.Columns(2).Visible = False
        xLista.Columns(3).Width = 80
        xLista.Columns(3).SortMode = DataGridViewColumnSortMode.NotSortable
        xLista.ColumnHeadersHeight = 50
        xLista.ColumnHeadersDefaultCellStyle.BackColor = Color.Black
        xLista.ColumnHeadersDefaultCellStyle.ForeColor = Color.White
        ' From column 4 on, every column is a cubicle column. They are made unsortable so the rows
        ' stay in period order, which the row search in BuscaEnElDia relies on.
        For liI = 4 To xLista.Columns.Count - 1
            xLista.Columns(liI).MinimumWidth = 160
            xLista.Columns(liI).SortMode = DataGridViewColumnSortMode.NotSortable
        Next
        For liI = 0 To xLista.Rows.Count - 1
            xLista.Rows(liI).MinimumHeight = 50
        Next

        ' Each cubicle's header names its dentist.
        Dim doctor_Conexion As New SqlConnection(gsConexion)
        ' The query keeps only cubicles 1 to 4, so the header index liI + 3 below stays within the
        ' four cubicle columns 4 to 7.
        Dim doctor_Comando As New SqlCommand("Select * from fmsDoctores Where doc_sucursal=@sucursal And doc_cubiculo Between 1 And 4 Order by doc_cubiculo", doctor_Conexion)
        Dim doctor_dataReader As SqlDataReader
        doctor_Comando.Parameters.AddWithValue("@sucursal", xSucursal.Text)
        Try
            doctor_Conexion.Open()
            doctor_dataReader = doctor_Comando.ExecuteReader()
            Do While doctor_dataReader.Read
                liI = CType(doctor_dataReader.Item("doc_cubiculo"), Integer)
                ' For example, doc_cubiculo 2 renames column 5 to "Cubículo 2 - " followed by the
                ' dentist's name and surnames.
                xLista.Columns(liI + 3).HeaderText = "Cubículo " & liI & " - " & doctor_dataReader.Item("doc_nombre") & " " & doctor_dataReader.Item("doc_apellidos")
            Loop
            doctor_dataReader.Close()
        Catch ex As Exception
            ' Any failure in this block shows the no-doctors message. The grid itself stays
            ' loaded.
            MsgBox("No hay doctores designados para esta sucursal")
        End Try
        doctor_Conexion.Close()

        ' The old cell is restored only when that row still exists after the reload, and the grid
        ' scrolls to it if it is off screen.
        If liCuenta > 0 AndAlso liRow < xLista.Rows.Count Then
            xLista.CurrentCell = xLista.Rows(liRow).Cells(liCol)
            If xLista.Rows(liRow).Displayed = False Then xLista.FirstDisplayedScrollingRowIndex = liRow
        End If
    End Sub

    ''' <summary>
    ''' Shows the current slot in xDetalle.
    ''' </summary>
    Private Sub LeeRegistro()
        ' Nothing is read while gsEditando is "SI", so the dato_ boxes are left as they are.
        If gsEditando = "SI" Then Exit Sub
        ' SacaDatos takes the cubicle as column index minus 3 and the period from the hidden
        ' column 2. After it, the dato_ boxes read below describe this slot.
        SacaDatos(xFechaConsulta.Tag, xSucursal.Text, xLista.CurrentCell.ColumnIndex - 3, xLista.CurrentRow.Cells(2).Value)
        xDetalle.Text = "HORARIO: " & dato_Rango.Text & "   CUBÍCULO: " & dato_Cubiculo.Text & vbCrLf &
                        "PACIENTE: " & dato_ClienteNombre.Text & "   TELÉFONO: " & dato_telefono.Text & vbCrLf &
                        "ESTADO: " & dato_Estado.Text & "   CALIFICACIÓN: " & dato_Calificacion.Text & vbCrLf &
                        "ESPECIALIDAD: " & dato_especialidad.Text & "   DENTISTA: " & dato_Dentista.Text & vbCrLf &
                        "NOTAS: " & dato_notas.Text & vbCrLf &
                        "USUARIO: " & dato_usuario.Text & "   MEDIO: " & dato_mediocontacto.Text
    End Sub

    ''' <summary>
    ''' Applies psEstatus to every selected cubicle cell. psTipoMov picks the path: CERRAR closes,
    ''' RESERVAR reserves, ESTATUS reassigns and DESBLOQUEAR frees blocked slots; any other path
    ''' skips BLOQUEADO slots. The grid is reloaded once at the end.
    ''' </summary>
    Private Sub CambiaStatus(ByVal psEstatus As String, ByVal piReset As Integer, ByVal psTipoMov As String)
        Dim liI As Integer
        Dim lsFecha As String
        Dim lsSucursal As String
        Dim liPeriodo As Integer
        Dim liCubiculo As Integer
        Dim liCuenta As Integer
        Dim liRownow As Integer
        Dim liColumnNow As Integer
        Dim lsEspecialidad1 As String = ""
        Dim strEspecialista(3) As String

        ' The guards run in order: an empty grid, no selection, a select-all, and then the role.
        ' Each one stops with nothing written.
        If xLista.RowCount = 0 Then Exit Sub
        liCuenta = xLista.GetCellCount(DataGridViewElementStates.Selected)
        If liCuenta = 0 Then Exit Sub
        ' AreAllCellsSelected(True) also counts the hidden key columns. It is true only when the
        ' whole grid is selected, for example after Ctrl+A.
        If xLista.AreAllCellsSelected(True) = True Then
            MsgBox("Están seleccionadas todas las celdas, por favor solo seleccione las celdas que desea cambiar de estatus")
            Exit Sub
        End If
        ' Load hides only some of the items that lead here, so the role check is repeated for
        ' every caller.
        If gsRolUsuario = "RECEPCION" Or gsRolUsuario = "RECEPCION DOMINGO" Then
            MsgBox("No tiene autorización para realizar esta acción")
            Exit Sub
        End If

        ' The first selected cell is kept so the cursor can return to it after the reload at the
        ' end.
        liRownow = xLista.SelectedCells(0).RowIndex
        liColumnNow = xLista.SelectedCells(0).ColumnIndex
        strEspecialista(0) = ""

        ' Reservations ask for the specialist once, before the loop, and every selected slot gets
        ' that same specialist.
        If psTipoMov = "RESERVAR" Then
            ' "RESERVADO ENDODONCIA".Substring(10) gives "ENDODONCIA".
            lsEspecialidad1 = psEstatus.Substring(10)
            If msAuditor <> "" Then
                ' The auditor item's text splits at its first space: the first word is the name
                ' and the rest are the surnames. For "A B C", Mid starts at 1 + 2 = 3 and gives "B
                ' C" as surnames.
                strEspecialista(1) = Split(msAuditor, " ")(0)
                strEspecialista(2) = Mid(msAuditor, strEspecialista(1).Length + 2)
            Else
                ' FrmDoctores is the shared default instance. Its Tag and specialty filter are set
                ' and its grid is filled before the dialog opens, so it lists only dentists of
                ' that specialty.
                FrmDoctores.Tag = ""
                FrmDoctores.xEspecialidad.Text = lsEspecialidad1
                FrmDoctores.LlenaGrid()
                FrmDoctores.ShowDialog()
                strEspecialista = FrmDoctores.gsEspecialista
                ' The dialog's gsEspecialista replaces the whole array. An empty element 0 means
                ' no dentist was chosen, and nothing is reserved.
                If strEspecialista(0) = "" Then Exit Sub
                ' Clearing the default instance makes the next reservation open a new FrmDoctores.
                My.Forms.FrmDoctores = Nothing
            End If
        End If

        ' Only cells in columns 4 to 7 are cubicle slots. A selection that also takes in the hour
        ' column skips those cells instead of failing.
        For liI = 0 To liCuenta - 1
            Dim xCelda As DataGridViewCell = xLista.SelectedCells(liI)
            If xCelda.ColumnIndex >= 4 And xCelda.ColumnIndex <= 7 Then
                ' Each cell takes its own row's date, branch and period, so a selection that spans
                ' several periods updates each one.
                lsFecha = Format(xLista.Rows(xCelda.RowIndex).Cells(0).Value, "yyyy-MM-dd")
                lsSucursal = xLista.Rows(xCelda.RowIndex).Cells(1).Value
                liPeriodo = xLista.Rows(xCelda.RowIndex).Cells(2).Value
                liCubiculo = xCelda.ColumnIndex - 3
                ' The dato_ boxes are reread for every cell, because each branch below, and
                ' AsignaEstatus, decides from them.
                SacaDatos(lsFecha, lsSucursal, liCubiculo, liPeriodo)
                ' A blocked slot changes only through DESBLOQUEAR, which frees it with "".
                ' DESBLOQUEAR has no case of its own below, so on a slot that is not blocked it
                ' does nothing.
                If dato_Estado.Text = "BLOQUEADO" Then
                    If psTipoMov = "DESBLOQUEAR" Then CierraCubiculo(lsFecha, lsSucursal, liPeriodo, liCubiculo, "")
                Else
                    Select Case psTipoMov
                        Case "CERRAR"
                            ' Closing and reserving apply only to slots with no patient.
                            If dato_ClienteNombre.Text = "" Then CierraCubiculo(lsFecha, lsSucursal, liPeriodo, liCubiculo, psEstatus)
                        Case "RESERVAR"
                            ' Every reserved slot gets the specialty from psEstatus, such as
                            ' AUDITORIA or ENDODONCIA, and the chosen specialist's name and
                            ' surnames.
                            If dato_ClienteNombre.Text = "" Then ReservaCubiculo(lsFecha, lsSucursal, liPeriodo, liCubiculo, lsEspecialidad1, strEspecialista(1), strEspecialista(2))
                        Case "ESTATUS"
                            ' With a patient, only the appointment's first slot takes the status.
                            If dato_ClienteNombre.Text = "" Or dato_idcita.Text = "" Or dato_orden.Text = "1" Then
                                AsignaEstatus(lsFecha, lsSucursal, dato_idcita.Text, psEstatus)
                            End If
                    End Select
                End If
            End If
        Next
        ' The grid is reloaded once after all the writes. The cursor then goes back to the first
        ' selected cell, overriding the cell LlenaGrid restored.
        LlenaGrid()
        xLista.CurrentCell = xLista.Rows(liRownow).Cells(liColumnNow)
    End Sub

    ''' <summary>
    ''' Closes (or blocks, or with "" frees) a slot that has no patient, and logs it.
    ''' </summary>
    Private Sub CierraCubiculo(ByVal psFecha As String, ByVal psSuc As String, ByVal piPeriodo As Integer, piCubiculo As Integer, ByVal psStatusNuevo As String)
        ' Only these statuses, or "" for unblocking, may be written this way. Any other value
        ' returns without touching the slot.
        Select Case psStatusNuevo
            Case "VACANTE", "COMIDA", "DESCANSO", "VACACIONES", "FESTIVO", "DESCANSO SR", "DESCANSO JR", "VACANTE SR", "VACANTE JR", "BLOQUEADO", ""
            Case Else
                Exit Sub
        End Select
        ' Closing also clears the patient fields, id_Cita and especialidad, and sets orden 0 and
        ' duracion 1. The slot is left with no trace of an appointment.
        Dim lsSql As String = "UPDATE FSAGENDACITAS SET telefono='', cliente_nombre='', cliente_clave=''"
        lsSql &= ", notas='', duracion=1, estado=@estado, fsusuario=@usuario, id_Cita='' "
        lsSql &= ", especialidad='', mediocontacto='', orden=0 "
        lsSql &= " WHERE fecha=@fecha and sucursal=@sucursal and periodo=@periodo And cubiculo=@cubiculo "
        ' The log gets the status itself, or "DESBLOQUEADO" when the slot was freed with "".
        EscribeSlot(lsSql, psFecha, psSuc, piPeriodo, piCubiculo, psStatusNuevo, "", If(psStatusNuevo = "", "DESBLOQUEADO", psStatusNuevo))
    End Sub

    ''' <summary>
    ''' Writes a reservation into one slot. It clears the patient fields and sets the state, the
    ''' specialty and the dentist.
    ''' </summary>
    Private Sub ReservaCubiculo(ByVal psFecha As String, ByVal psSuc As String, ByVal piPeriodo As Integer, piCubiculo As Integer, ByVal psEspecialidad As String, psEspecNombre As String, psEspecApellidos As String)
        ' The stored state is "RESERVADO " and the specialist's name.
        Dim lsEstado As String = "RESERVADO " & psEspecNombre & " " & psEspecApellidos
        ' The specialty comes from CambiaStatus as psEstatus without its first ten characters. A
        ' value outside this list leaves the slot untouched.
        Select Case psEspecialidad
            Case "ESPECIALIDADES", "ENDODONCIA", "PEDIATRIA", "PERIODONCIA", "PROTESIS", "CX", "ORTODONCIA", "PATOLOGÍA", "AUDITORIA"
            Case Else
                Exit Sub
        End Select
        Dim lsSql As String = "UPDATE FSAGENDACITAS SET telefono='', cliente_nombre=''"
        ' Unlike a closed slot, a reserved one keeps orden 1 and gets the especialidad and
        ' dentista parameters.
        lsSql &= ", notas='', duracion=1, estado=@estado, fsusuario=@usuario, id_Cita='', orden=1  "
        lsSql &= ", especialidad=@especialidad, mediocontacto='', dentista=@dentista "
        lsSql &= " WHERE fecha=@fecha and sucursal=@sucursal and periodo=@periodo And cubiculo=@cubiculo"
        ' The state and the log movement are the same "RESERVADO " text, and the dentist is stored
        ' as name and surnames.
        EscribeSlot(lsSql, psFecha, psSuc, piPeriodo, piCubiculo, lsEstado, psEspecialidad, lsEstado, psEspecNombre & " " & psEspecApellidos)
    End Sub

    ''' <summary>
    ''' Runs one slot UPDATE keyed by fecha, sucursal, periodo and cubiculo, and logs it with the
    ''' slot's branch.
    ''' </summary>
    Private Sub EscribeSlot(psSql As String, psFecha As String, psSuc As String, piPeriodo As Integer, piCubiculo As Integer,
                            psEstado As String, psEspecialidad As String, psMovimiento As String, Optional psDentista As String = "",
                            Optional psIdCita As String = "")
        ' All nine parameters are added whatever the statement uses, so one method serves closing,
        ' reserving and GrabaStatus. Each statement reads only the names it contains.
        Dim conn As New SqlConnection(gsConexion)
        Dim comm As New SqlCommand(psSql, conn)
        comm.Parameters.AddWithValue("@estado", psEstado)
        comm.Parameters.AddWithValue("@usuario", gsUsuario)
        comm.Parameters.AddWithValue("@especialidad", psEspecialidad)
        comm.Parameters.AddWithValue("@dentista", psDentista)
        comm.Parameters.AddWithValue("@idcita", psIdCita)
        comm.Parameters.AddWithValue("@fecha", psFecha)
        comm.Parameters.AddWithValue("@sucursal", psSuc)
        comm.Parameters.AddWithValue("@periodo", piPeriodo)
        comm.Parameters.AddWithValue("@cubiculo", piCubiculo)
        Try
            conn.Open()
            comm.ExecuteNonQuery()
            ' The log line comes after ExecuteNonQuery inside the Try, so a failed UPDATE is never
            ' logged.
            GrabaLog(Today, Now, psSuc, psFecha, piCubiculo, piPeriodo, psMovimiento, " ", 1, "", gsUsuario, "", "")
        Catch ex As Exception
            MsgBox("ERROR " & Err.Description)
        End Try
        conn.Close()
    End Sub

    ''' <summary>
    ''' One of several UPDATEs by the new status. The slot comes from the dato_ boxes of the last
    ''' SacaDatos.
    ''' </summary>
    Private Sub AsignaEstatus(ByVal psFecha As String, ByVal psSuc As String, psLlave As String, ByVal psStatusNuevo As String)
        ' lsPermitido stays "NO" for any status outside the two groups below. For example,
        ' "PACIENTE CANCELA/ REAGENDA" writes nothing here and shows no message.
        Dim lsSql As String = ""
        Dim lsPermitido As String = "NO"

        Select Case psStatusNuevo
            Case "", "LIBRE", "OG_SR", "OG_JR"
                ' Freeing clears the booking fields. Its WHERE uses the dato_ boxes bound below,
                ' not psFecha and psSuc.
                lsSql = "UPDATE FSAGENDACITAS SET ESTADO=@estado, fsusuario=@usuario, id_Cita='',cliente_nombre='', cliente_clave='', telefono='' "
                lsSql &= " WHERE fecha=@fecha and sucursal=@sucursal and cubiculo=@cubiculo And periodo=@periodo "
                ' A slot with a patient can't be freed.
                If dato_ClienteNombre.Text = "" Then
                    lsPermitido = "SI"
                Else
                    MsgBox("No puede asignar ese estado a una cita asignada a un paciente")
                End If
            Case "CITA POR CONFIRMAR", "PACIENTE CONFIRMÓ SU CITA", "PACIENTE SE LE ENVIÓ WHATSAPP"
                ' Confirmation statuses need a patient, and go to every slot of the appointment.
                If dato_ClienteNombre.Text <> "" Then
                    ' The UPDATE is keyed by id_cita, so every slot of the appointment changes.
                    ' fsusuario takes the appointment's current user from dato_usuario, not the
                    ' user making the change.
                    lsSql = "UPDATE FSAGENDACITAS SET ESTADO=@estado, fsusuario=@usuariocita WHERE id_cita=@llave"
                    lsPermitido = "SI"
                Else
                    MsgBox("Esta cita no ha sido asignada a un paciente")
                End If
        End Select
        If lsPermitido = "SI" Then
            Dim conn As New SqlConnection(gsConexion)
            Dim comm As New SqlCommand(lsSql, conn)
            comm.Parameters.AddWithValue("@estado", psStatusNuevo)
            comm.Parameters.AddWithValue("@usuario", gsUsuario)
            ' Both statements get all the parameters. The first reads @usuario and the slot key,
            ' the second @usuariocita and @llave.
            comm.Parameters.AddWithValue("@usuariocita", dato_usuario.Text)
            comm.Parameters.AddWithValue("@llave", psLlave)
            comm.Parameters.AddWithValue("@fecha", dato_Fecha.Text)
            comm.Parameters.AddWithValue("@sucursal", dato_Sucursal.Text)
            comm.Parameters.AddWithValue("@cubiculo", dato_Cubiculo.Text)
            comm.Parameters.AddWithValue("@periodo", dato_Periodo.Text)
            Try
                conn.Open()
                comm.ExecuteNonQuery()
                ' CInt requires the dato_ cubicle and period boxes to hold numbers, which holds
                ' after a successful SacaDatos.
                GrabaLog(Today, Now, psSuc, psFecha, CInt(dato_Cubiculo.Text), CInt(dato_Periodo.Text), psStatusNuevo, " ", 1, dato_telefono.Text, gsUsuario, psLlave, dato_mediocontacto.Text)
            Catch ex As Exception
                MsgBox("ERROR " & Err.Description)
            End Try
            conn.Close()
        End If
    End Sub

    ''' <summary>
    ''' Writes one slot's status: an empty slot (piReset 1) by its key, an assigned one by its
    ''' appointment.
    ''' </summary>
    Private Sub GrabaStatus(psFecha As String, psSuc As String, piPeriodo As Integer, piCubiculo As Integer, psEstatus As String, piReset As Integer, psIdCita As String)
        ' Shared text for both forms of the status UPDATE. Only the WHERE clause differs.
        Dim lsSql As String = "UPDATE FSAGENDACITAS SET estado=@estado, fsusuario=@usuario WHERE "
        ' piReset 1 addresses one slot by its key. Any other value addresses every slot that
        ' carries psIdCita.
        If piReset = 1 Then
            lsSql &= "fecha=@fecha and sucursal=@sucursal and periodo=@periodo And cubiculo=@cubiculo"
        Else
            lsSql &= "id_cita=@idcita"
        End If
        EscribeSlot(lsSql, psFecha, psSuc, piPeriodo, piCubiculo, psEstatus, "", psEstatus, "", psIdCita)
    End Sub

    Private Sub CancelarCita(psAccion As String)
        ' Only the "CANCELACITA" action does anything. Any other value returns without effect.
        If psAccion = "CANCELACITA" Then CancelaCitaNvo()
    End Sub

    ''' <summary>
    ''' Keeps the appointment being cancelled (its first slot) in fmsCitasCanceladas.
    ''' </summary>
    Private Sub GrabaCancelaSol(psFecha As String, psSuc As String, piPeriodo As Integer, piCubiculo As Integer, psMotivo As String, psIdCita As String)
        ' The INSERT ... SELECT copies straight from the agenda, so it must run while the slot
        ' still holds the patient data.
        Dim lsSql As String = "INSERT INTO fmsCitasCanceladas (FECHA, SUCURSAL, CUBICULO, PERIODO, ESPECIALIDAD, CLIENTE_NOMBRE, TELEFONO, FECHA_CANCELA, ESTADO, NOTAS)"
        ' CONCAT treats NULL as empty, so the reason is appended even when notas is NULL.
        lsSql &= " SELECT fecha, sucursal, cubiculo, periodo, especialidad, cliente_nombre, telefono, @fechacancela, estado, CONCAT(notas, @motivo)"
        ' orden=1 limits the copy to one row per appointment, however many periods it spans.
        lsSql &= " FROM fsAgendaCitas WHERE id_cita=@idcita AND orden=1"
        Dim conn As New SqlConnection(gsConexion)
        Dim comm As New SqlCommand(lsSql, conn)
        ' The cancellation time is sent as formatted text, yyyy-MM-dd HH:mm:ss, taken from the
        ' local clock.
        comm.Parameters.AddWithValue("@fechacancela", Format(Now, "yyyy-MM-dd HH:mm:ss"))
        comm.Parameters.AddWithValue("@motivo", psMotivo)
        comm.Parameters.AddWithValue("@idcita", psIdCita)
        Try
            conn.Open()
            comm.ExecuteNonQuery()
        Catch ex As Exception
            MsgBox("ERROR " & Err.Description)
        End Try
        conn.Close()
    End Sub

    ''' <summary>
    ''' The payment promise recorded for the cancelled slot and patient is cancelled with it.
    ''' </summary>
    Private Sub CancelaMovtoCitas(psFecha As String, psSuc As String, piCubiculo As Integer, piPeriodo As Integer, psTelefono As String, psClienteClave As String, psClienteNombre As String)
        Dim lsSql As String = "UPDATE FmsPromesasdePago SET estatus='CANCELADA', userlastmov=@usuario"
        ' The promise is matched by slot key plus phone and patient name. A promise under another
        ' phone or spelling stays as it is.
        lsSql &= " WHERE Fecha=@fecha AND Clinica=@sucursal AND Cubiculo=@cubiculo AND Periodo=@periodo AND telefono=@telefono AND cliente_nombre=@nombre"
        Dim conn As New SqlConnection(gsConexion)
        Dim comm As New SqlCommand(lsSql, conn)
        comm.Parameters.AddWithValue("@usuario", gsUsuario)
        comm.Parameters.AddWithValue("@fecha", psFecha)
        comm.Parameters.AddWithValue("@sucursal", psSuc)
        comm.Parameters.AddWithValue("@cubiculo", piCubiculo)
        comm.Parameters.AddWithValue("@periodo", piPeriodo)
        comm.Parameters.AddWithValue("@telefono", psTelefono)
        comm.Parameters.AddWithValue("@nombre", psClienteNombre)
        Try
            conn.Open()
            comm.ExecuteNonQuery()
        Catch ex As Exception
            MsgBox("ERROR " & Err.Description)
        End Try
        conn.Close()
    End Sub
    ' ---- Statuses of the selected slots ----
    Private Sub COMIDA_STATUS_Click(sender As Object, e As EventArgs) Handles COMIDA_STATUS.Click
        ' Each CERRAR item closes only the selected slots with no patient, through CierraCubiculo.
        CambiaStatus("COMIDA", 1, "CERRAR")
    End Sub
    Private Sub DESCANSO_SR_Menu_Click(sender As Object, e As EventArgs) Handles DESCANSO_SR_Menu.Click
        CambiaStatus("DESCANSO SR", 1, "CERRAR")
    End Sub
    Private Sub DESCANSO_JR_Menu_Click(sender As Object, e As EventArgs) Handles DESCANSO_JR_Menu.Click
        CambiaStatus("DESCANSO JR", 1, "CERRAR")
    End Sub
    Private Sub VACANTESR_Menu_Click(sender As Object, e As EventArgs) Handles VACANTESR_Menu.Click
        CambiaStatus("VACANTE SR", 1, "CERRAR")
    End Sub
    Private Sub VACANTEJR_Menu_Click(sender As Object, e As EventArgs) Handles VACANTEJR_Menu.Click
        CambiaStatus("VACANTE JR", 1, "CERRAR")
    End Sub
    Private Sub FESTIVO_STATUS_Click(sender As Object, e As EventArgs) Handles FESTIVO_STATUS.Click
        CambiaStatus("FESTIVO", 1, "CERRAR")
    End Sub
    Private Sub VACACIONES_STATUS_Click(sender As Object, e As EventArgs) Handles VACACIONES_STATUS.Click
        CambiaStatus("VACACIONES", 1, "CERRAR")
    End Sub
    Private Sub OGSR_Menu_Click(sender As Object, e As EventArgs) Handles OGSR_Menu.Click
        ' OG_SR and OG_JR take the ESTATUS path. There AsignaEstatus frees the slot with that
        ' status, and only when it has no patient.
        CambiaStatus("OG_SR", 1, "ESTATUS")
    End Sub
    Private Sub OGJR_Menu_Click(sender As Object, e As EventArgs) Handles OGJR_Menu.Click
        CambiaStatus("OG_JR", 1, "ESTATUS")
    End Sub
    Private Sub CONFIRMACITA_STATUS_Click(sender As Object, e As EventArgs) Handles CONFIRMACITA_STATUS.Click
        ' The confirmation items need a patient. Through AsignaEstatus they change every slot of
        ' the appointment at once.
        CambiaStatus("PACIENTE CONFIRMÓ SU CITA", 0, "ESTATUS")
    End Sub
    Private Sub WHATSAPP_STATUS_Click(sender As Object, e As EventArgs) Handles WHATSAPP_STATUS.Click
        CambiaStatus("PACIENTE SE LE ENVIÓ WHATSAPP", 0, "ESTATUS")
    End Sub
    Private Sub BLOQUEARToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles BLOQUEARToolStripMenuItem.Click
        ' Blocking goes through the CERRAR path. Slots that are already blocked are skipped, and
        ' slots with a patient stay as they are.
        CambiaStatus("BLOQUEADO", 1, "CERRAR")
    End Sub
    Private Sub DESBLOQUEARToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DESBLOQUEARToolStripMenuItem.Click
        ' The empty status together with DESBLOQUEAR frees only the slots that are currently
        ' BLOQUEADO.
        CambiaStatus("", 1, "DESBLOQUEAR")
    End Sub
    ''' <summary>
    ''' Each auditor item reserves AUDITORIA for the auditor it names.
    ''' </summary>
    Private Sub Auditor_Click(sender As Object, e As EventArgs) Handles AMERICAATONALToolStripMenuItem.Click, KARLAMORENOToolStripMenuItem.Click
        ' msAuditor carries the item's text into CambiaStatus, which then skips the FrmDoctores
        ' dialog.
        msAuditor = CType(sender, ToolStripItem).Text
        CambiaStatus("RESERVADO AUDITORIA", 1, "RESERVAR")
        ' It is cleared again right after, so later reservations ask for the dentist once more.
        msAuditor = ""
    End Sub

    Private Sub EN_SALADEESPERA_Click(sender As Object, e As EventArgs) Handles EN_SALADEESPERA.Click
        GRABACALIFICACION("SALA DE ESPERA")
    End Sub
    Private Sub PXMOLESTO_Click(sender As Object, e As EventArgs) Handles PXMOLESTO.Click
        GRABACALIFICACION("PX MOLESTO")
    End Sub

    ' ---- Date, branch and navigation ----
    Private Sub xSucursal_SelectedIndexChanged(sender As Object, e As EventArgs) Handles xSucursal.SelectedIndexChanged
        ' The date Tag is filled if it was never set, so LlenaGrid always has a date to query.
        If xFechaConsulta.Tag Is Nothing Then xFechaConsulta.Tag = xCalendario.SelectionStart.Date.ToString("yyyy-MM-dd")
        LlenaGrid()
    End Sub

    Private Sub xMenuOtraFecha_Click(sender As Object, e As EventArgs) Handles xMenuOtraFecha.Click, xSelFecha.Click
        ' The date panel only shows a calendar. The day changes only when xAceptaFecha is clicked.
        p_CambiaFecha.Visible = True
        p_CambiaFecha.BringToFront()
    End Sub

    Private Sub xCancelaFecha_Click(sender As Object, e As EventArgs) Handles xCancelaFecha.Click
        p_CambiaFecha.Visible = False
    End Sub

    Private Sub xAceptaFecha_Click(sender As Object, e As EventArgs) Handles xAceptaFecha.Click
        ' A date without a branch can't be queried, so the branch is required first.
        If xSucursal.Text = "" Then
            MsgBox("Seleccione una sucursal")
            Exit Sub
        End If
        ' The same two formats as Load: display text in Text, and the yyyy-MM-dd query key in Tag.
        xFechaConsulta.Text = xCalendario.SelectionStart.Date.ToString("dddd-dd-MMMM-yyyy")
        xFechaConsulta.Tag = xCalendario.SelectionStart.Date.ToString("yyyy-MM-dd")
        LlenaGrid()
        p_CambiaFecha.Visible = False
    End Sub

    Private Sub MenuRefrescar_Click(sender As Object, e As EventArgs) Handles MenuRefrescar.Click, xRefresh.Click
        LlenaGrid()
    End Sub

    Private Sub xSalir_Click(sender As Object, e As EventArgs) Handles xSalir.Click
        Close()
    End Sub

    Private Sub COPIARTELEFONO_Click(sender As Object, e As EventArgs) Handles COPIARTELEFONO.Click
        ' CitaActual loads the current slot into the dato_ boxes and refuses slots without an
        ' appointment.
        If Not CitaActual() Then Exit Sub
        If dato_telefono.Text = "" Then
            MsgBox("La cita no tiene teléfono")
            Exit Sub
        End If
        ' The clipboard is cleared before the phone is placed on it.
        Clipboard.Clear()
        Clipboard.SetText(dato_telefono.Text)
        MsgBox("Se ha copiado el número de teléfono " & dato_telefono.Text)
    End Sub

    Private Sub xLista_Click(sender As Object, e As EventArgs) Handles xLista.Click
        ResetTimer()
    End Sub

    ' ---- Events that call for nothing more: drop-down parents, labels, paints, grid clicks ----
    ' (xMenuExcel.DoubleClick is never raised: DoubleClickEnabled is off.)
    Private Sub SinAccion_Click(sender As Object, e As EventArgs) Handles LIBRE_STATUS.Click, DESCANSO_STATUS.Click, VACANTE__MENU.Click,
            RESERVAR_STATUS.Click, BLOQUEARCELDAS_ACCION.Click, CALIFICACITA_ACCION.Click, EspecsPendtesMenu.Click, xMenuNoConfirmados.Click,
            xMenuVerConteo.Click, xMensajeCopia.Click, xMenuExcel.DoubleClick

    End Sub

    Private Sub SinAccion_Paint(sender As Object, e As PaintEventArgs) Handles Datos_Cita.Paint, pScore.Paint

    End Sub

    ' A date is taken only by Seleccionar Fecha or a double click; xMesActual is disabled.
    Private Sub SinAccion_DateChanged(sender As Object, e As DateRangeEventArgs) Handles xCalendario.DateChanged, xMesActual.DateChanged

    End Sub

    Private Sub SinAccion_KeyUp(sender As Object, e As KeyEventArgs) Handles xDatoBuscado.KeyUp

    End Sub

    Private Sub SinAccion_Celda(sender As Object, e As DataGridViewCellEventArgs) Handles xLista.CellContentClick, xLista.RowEnter,
            xLConteoCitas.CellContentClick, xListaColores.CellContentClick, xListaXClinica.CellContentClick

    End Sub

    Private Sub SinAccion_CellFormatting(sender As Object, e As DataGridViewCellFormattingEventArgs) Handles xLConteoCitas.CellFormatting, xListaXClinica.CellFormatting

    End Sub

    Private Sub xListaColores_CellFormatting(sender As Object, e As DataGridViewCellFormattingEventArgs) Handles xListaColores.CellFormatting
        ' The colour cell takes the colours the agenda gives that status.
        If e.ColumnIndex <> 1 OrElse e.RowIndex < 0 Then Exit Sub
        ' The legend cell is passed to the agenda grid's own formatter, as if it were a column 4
        ' cell. The value "-" & status & "--" has the grid's four-field shape with only the status
        ' filled. e.CellStyle is passed through, so any style the formatter sets applies to the
        ' legend cell.
        xLista_CellFormatting(xLista, New DataGridViewCellFormattingEventArgs(4, e.RowIndex, "-" & xListaColores.Rows(e.RowIndex).Cells(0).Value & "--", GetType(String), e.CellStyle))
    End Sub

    ''' <summary>
    ''' Books an appointment into piPeriodos consecutive periods of a cubicle from piPeriodo, as
    ''' CITA POR CONFIRMAR, with id_cita "fecha|sucursal|cubículo|periodo|duración". Occupied,
    ''' closed or blocked periods, too few periods or no patient are refused with a message.
    ''' Returns the id_cita, or "" when refused.
    ''' </summary>
    Friend Function AgendaCita(psFecha As String, psSuc As String, piCubiculo As Integer, piPeriodo As Integer, piPeriodos As Integer,
                               psClave As String, psNombre As String, psTelefono As String, psEspecialidad As String, psDentista As String,
                               psTipoCita As String, psMedio As String, psNotas As String, piReasignaciones As Integer) As String
        ' liLibres counts the periods in the range that can take the appointment.
        Dim liLibres As Integer = 0
        Dim lsIdCita As String = ""
        Dim xReader As SqlDataReader

        ' Both a name and a phone are required before the agenda is queried.
        If psNombre = "" Or psTelefono = "" Then
            MsgBox("Seleccione el paciente de la cita")
            Return ""
        End If
        Dim xConexion As New SqlConnection(gsConexion)
        Dim xComando As New SqlCommand("SELECT cliente_nombre, estado FROM fsAgendaCitas WHERE fecha=@fecha AND sucursal=@sucursal AND cubiculo=@cubiculo AND periodo BETWEEN @periodo AND @ultimo", xConexion)
        xComando.Parameters.AddWithValue("@fecha", psFecha)
        xComando.Parameters.AddWithValue("@sucursal", psSuc)
        xComando.Parameters.AddWithValue("@cubiculo", piCubiculo)
        xComando.Parameters.AddWithValue("@periodo", piPeriodo)
        ' The range runs from the start period for piPeriodos periods. For example, period 5 with
        ' 3 periods reads periods 5 to 7.
        xComando.Parameters.AddWithValue("@ultimo", piPeriodo + piPeriodos - 1)
        Try
            xConexion.Open()
            xReader = xComando.ExecuteReader
            While xReader.Read
                Select Case xReader("estado")
                    ' Closed, off-duty and blocked periods are never counted as free, whatever
                    ' their patient fields hold.
                    Case "COMIDA", "DESCANSO", "DESCANSO SR", "DESCANSO JR", "VACANTE", "VACANTE SR", "VACANTE JR", "FESTIVO", "VACACIONES", "BLOQUEADO"
                    Case Else
                        ' Any other period counts when it has no patient or its appointment is
                        ' CANCELADA. For example, with periods 5 to 7 asked for and period 6 at
                        ' COMIDA, liLibres is 2 and the booking is refused.
                        If xReader("cliente_nombre") = "" Or xReader("estado") = "CANCELADA" Then liLibres += 1
                End Select
            End While
            xReader.Close()
            ' Periods missing from the table also count as not free. An appointment that would run
            ' past the day's last period is refused the same way.
            If liLibres < piPeriodos Then
                MsgBox("No hay " & piPeriodos & " periodo(s) libre(s) a partir de este horario en el cubículo")
                xConexion.Close()
                Return ""
            End If

            ' For example, cubicle 2, period 5 and 3 periods give the date, the branch, then
            ' "2|5|3", all joined by "|". The id therefore changes whenever an appointment is
            ' placed elsewhere.
            lsIdCita = psFecha & "|" & psSuc & "|" & piCubiculo & "|" & piPeriodo & "|" & piPeriodos
            ' The same command is reused, so @fecha, @sucursal, @cubiculo, @periodo and @ultimo
            ' are still bound. Only the new parameters are added below.
            xComando.CommandText = "UPDATE fsAgendaCitas SET estado='CITA POR CONFIRMAR', cliente_clave=@clave, cliente_nombre=@nombre, telefono=@telefono,"
            xComando.CommandText &= " especialidad=@especialidad, dentista=@dentista, tipocita=@tipocita, mediocontacto=@medio, notas=@notas, duracion=@duracion,"
            ' orden numbers the slots from 1. Periods 5, 6 and 7 get orden 1, 2 and 3, and the
            ' rest of the file uses orden=1 to find each appointment's first slot.
            xComando.CommandText &= " fsusuario=@usuario, calificacion='', id_cita=@idcita, reasignaciones=@reasignaciones, orden=periodo-@periodo+1"
            xComando.CommandText &= " WHERE fecha=@fecha AND sucursal=@sucursal AND cubiculo=@cubiculo AND periodo BETWEEN @periodo AND @ultimo"
            xComando.Parameters.AddWithValue("@clave", psClave)
            xComando.Parameters.AddWithValue("@nombre", psNombre)
            xComando.Parameters.AddWithValue("@telefono", psTelefono)
            xComando.Parameters.AddWithValue("@especialidad", psEspecialidad)
            xComando.Parameters.AddWithValue("@dentista", psDentista)
            xComando.Parameters.AddWithValue("@tipocita", psTipoCita)
            xComando.Parameters.AddWithValue("@medio", psMedio)
            xComando.Parameters.AddWithValue("@notas", psNotas)
            xComando.Parameters.AddWithValue("@duracion", piPeriodos)
            xComando.Parameters.AddWithValue("@usuario", gsUsuario)
            xComando.Parameters.AddWithValue("@idcita", lsIdCita)
            xComando.Parameters.AddWithValue("@reasignaciones", piReasignaciones)
            xComando.ExecuteNonQuery()
            ' The log records the booking under "CITA AGENDADA", which xScore later counts.
            GrabaLog(Today, Now, psSuc, psFecha, piCubiculo, piPeriodo, "CITA AGENDADA", psEspecialidad, piPeriodos, psTelefono, gsUsuario, lsIdCita, psMedio)
        Catch ex As Exception
            MsgBox("ERROR " & ex.Message)
            ' Any failure during the check or the update returns "", which callers treat as
            ' refused.
            lsIdCita = ""
        End Try
        xConexion.Close()
        Return lsIdCita
    End Function

    ''' <summary>
    ''' A free slot opens the booking dialog; an occupied one shows its details.
    ''' </summary>
    Private Sub xLista_DoubleClick(sender As Object, e As EventArgs) Handles xLista.DoubleClick
        ' The hour column and the hidden columns don't open anything.
        If xLista.RowCount = 0 OrElse xLista.CurrentCell.ColumnIndex < 4 Then Exit Sub
        SacaDatos(xFechaConsulta.Tag, xSucursal.Text, xLista.CurrentCell.ColumnIndex - 3, xLista.CurrentRow.Cells(2).Value)
        ' A slot with a live appointment only shows its details. An empty or cancelled slot goes
        ' on to the booking dialog.
        If dato_ClienteNombre.Text <> "" And dato_Estado.Text <> "CANCELADA" Then
            LeeRegistro()
            MsgBox(xDetalle.Text, MsgBoxStyle.Information, "Cita asignada")
            Exit Sub
        End If
        ' The default FrmCapturar is reset and opened with an empty Tag, while CAMBIARCITA_ACCION
        ' uses "CAMBIAR". The slot's reserved specialty, if any, is filled in.
        FrmCapturar.Tag = ""
        FrmCapturar.Limpiar()
        If dato_especialidad.Text <> "" Then FrmCapturar.xEspecialidad.Text = dato_especialidad.Text
        FrmCapturar.ShowDialog()
        ' The grid is reloaded after the modal dialog closes, to show what it booked.
        LlenaGrid()
    End Sub

    ' ---- Moving an appointment and the hand-offs of the other lists (panel pMensajecopiando) ----
    ' The appointment being moved: id_cita, clave, nombre, teléfono, especialidad, dentista,
    ' tipo, medio, notas, reasignaciones and duración, kept apart from the dato_ boxes that every
    ' cell move rewrites.
    Private msMover(10) As String

    ''' <summary>
    ''' The array order is fixed: 0 id_cita, 1 clave, 2 nombre, 3 teléfono, 4 especialidad, 5
    ''' dentista, 6 tipo, 7 medio, 8 notas, 9 reasignaciones, 10 duración. xConfirmaMover reads it
    ''' by these indices.
    ''' </summary>
    Private Sub GuardaOrigen()
        msMover = {dato_idcita.Text, dato_clienteclave.Text, dato_ClienteNombre.Text, dato_telefono.Text, dato_especialidad.Text, dato_Dentista.Text,
                   dato_TipoCita.Text, dato_mediocontacto.Text, dato_notas.Text, dato_reasignaciones.Text, dato_Duracion.Text}
    End Sub

    ''' <summary>
    ''' Reads the current slot; refuses a non-cubicle column or a slot with no appointment.
    ''' </summary>
    Private Function CitaActual() As Boolean
        ' Every action on an existing appointment starts here, so the dato_ boxes describe the
        ' current cell afterwards.
        If xLista.RowCount = 0 OrElse xLista.CurrentCell.ColumnIndex < 4 Then
            MsgBox("Debe seleccionar una columna correspondiente a algún cubículo")
            Return False
        End If
        SacaDatos(xFechaConsulta.Tag, xSucursal.Text, xLista.CurrentCell.ColumnIndex - 3, xLista.CurrentRow.Cells(2).Value)
        If dato_idcita.Text = "" Then
            MsgBox("El lugar seleccionado no tiene una cita asignada a un paciente")
            Return False
        End If
        Return True
    End Function

    Private Sub MOVERCITA_ACCION_Click(sender As Object, e As EventArgs) Handles MOVERCITA_ACCION.Click
        If Not CitaActual() Then Exit Sub
        GuardaOrigen()
        xMensajeCopia.Text = "Seleccione el nuevo lugar de la cita de " & dato_ClienteNombre.Text & " y luego presione Asignar Cita"
        ' The duration becomes the period count for the move. It can be changed in panelPeriodos
        ' before confirming.
        xPeriodos.Text = dato_Duracion.Text
        panelPeriodos.Visible = False
        ' The panel's Tag records who handed the appointment over. Here it is this form's name,
        ' which xConfirmaMover reads.
        pMensajecopiando.Tag = Me.Name
        pMensajecopiando.Visible = True
        pMensajecopiando.BringToFront()
    End Sub

    ''' <summary>
    ''' Puts the pending appointment into the selected slot, by who handed it over (the panel's
    ''' Tag): this form moves its appointment; the lists book their current row and are told.
    ''' </summary>
    Private Sub xConfirmaMover_Click(sender As Object, e As EventArgs) Handles xConfirmaMover.Click
        ' Appending "" turns a Tag of Nothing into "", which the Select below treats as a
        ' hand-over from FrmConsultasPx.
        Dim lsOrigen As String = pMensajecopiando.Tag & ""
        Dim xRen As DataGridViewRow
        Dim lsFecha As String, lsSuc As String, liCub As Integer, liPer As Integer
        Dim liPeriodos As Integer = Val(xPeriodos.Text)

        If xLista.RowCount = 0 OrElse xLista.CurrentCell.ColumnIndex < 4 Then
            MsgBox("Seleccione el cubículo y el horario donde se asignará la cita")
            Exit Sub
        End If
        ' The target slot comes from the current row's hidden key columns and the column index
        ' minus 3.
        lsFecha = Format(xLista.CurrentRow.Cells(0).Value, "yyyy-MM-dd")
        lsSuc = xLista.CurrentRow.Cells(1).Value
        liPer = xLista.CurrentRow.Cells(2).Value
        liCub = xLista.CurrentCell.ColumnIndex - 3

        Select Case lsOrigen
            Case Me.Name, ""
                ' FrmConsultasPx hands over its current appointment with no Tag.
                If lsOrigen = "" Then
                    ' SacaDatos reads the slot FrmConsultasPx shows, and GuardaOrigen saves it.
                    ' The period count then comes from that appointment's duration, not from
                    ' xPeriodos.
                    SacaDatos(FrmConsultasPx.dato_Fecha.Tag, FrmConsultasPx.dato_Sucursal.Text, FrmConsultasPx.dato_Cubiculo.Text, FrmConsultasPx.dato_Periodo.Text)
                    GuardaOrigen()
                    liPeriodos = Val(msMover(10))
                End If
                ' The new booking is written first. The old slots are freed only when it succeeds,
                ' and reasignaciones grows by one, for example "2" becomes 3.
                If AgendaCita(lsFecha, lsSuc, liCub, liPer, liPeriodos, msMover(1), msMover(2), msMover(3), msMover(4), msMover(5), msMover(6),
                              msMover(7), msMover(8), Val(msMover(9)) + 1) = "" Then Exit Sub
                ' The new booking has its own id_cita built from the target slot. LiberaCita
                ' clears the old slots by the id kept in msMover(0).
                LiberaCita(msMover(0), msMover(4), msMover(5))
            Case "FrmCitasSolicitadas"
                xRen = FrmCitasSolicitadas.xLista.CurrentRow
                ' A requested appointment starts with no contact medium and 0 reassignments.
                ' ActualizaReg is told only after the booking succeeds.
                If AgendaCita(lsFecha, lsSuc, liCub, liPer, liPeriodos, xRen.Cells("CLIENTE").Value & "", xRen.Cells("NOMBRE").Value & "", xRen.Cells("TELEFONO").Value & "",
                              xRen.Cells("especialidadDeseada").Value & "", xRen.Cells("dentistaDeseado").Value & "", xRen.Cells("tipoCita").Value & "", "",
                              xRen.Cells("NOTAS").Value & "", 0) = "" Then Exit Sub
                FrmCitasSolicitadas.ActualizaReg()
            Case "FrmEspecialidadesPdtes"
                xRen = FrmEspecialidadesPdtes.xLista.CurrentRow
                If AgendaCita(lsFecha, lsSuc, liCub, liPer, liPeriodos, xRen.Cells("cliente_clave").Value & "", xRen.Cells("Nombre Paciente").Value & "", xRen.Cells("Telefono").Value & "",
                              xRen.Cells("Especialidad").Value & "", xRen.Cells("Especialista").Value & "", xRen.Cells("procedimiento").Value & "", xRen.Cells("medioContacto").Value & "",
                              xRen.Cells("notas").Value & "", 0) = "" Then Exit Sub
                FrmEspecialidadesPdtes.ActualizaReg()
            Case "FrmNoConfirmados"
                xRen = FrmNoConfirmados.xLista.CurrentRow
                If AgendaCita(lsFecha, lsSuc, liCub, liPer, liPeriodos, xRen.Cells("cliente_clave").Value & "", xRen.Cells("cliente_nombre").Value & "", xRen.Cells("telefono").Value & "",
                              xRen.Cells("especialidad").Value & "", xRen.Cells("dentista").Value & "", xRen.Cells("tipocita").Value & "", xRen.Cells("mediocontacto").Value & "",
                              xRen.Cells("notas").Value & "", Val(xRen.Cells("reasignaciones").Value & "")) = "" Then Exit Sub
                ' The no-show list marks its row as "REVIVIDA" by that row's id.
                FrmNoConfirmados.ActualizaRegistro(xRen.Cells("id").Value, "REVIVIDA")
            Case "FrmListaEspera"
                xRen = FrmListaEspera.xLista.CurrentRow
                ' The name is built as paternal surname, maternal surname and name, trimmed. It is
                ' always booked as CONSULTA GENERAL.
                If AgendaCita(lsFecha, lsSuc, liCub, liPer, liPeriodos, xRen.Cells("pac_clave").Value & "",
                              Trim(xRen.Cells("APELLIDO PATERNO").Value & " " & xRen.Cells("APELLIDO MAT").Value & " " & xRen.Cells("NOMBRE PACIENTE").Value),
                              xRen.Cells("TELEFONO").Value & "", "CONSULTA GENERAL", "", "", "", "", 0) = "" Then Exit Sub
                FrmListaEspera.RetiraPaciente()
                FrmListaEspera.Close()
        End Select
        ' This cleanup runs only after a successful booking. Every failure above exits early and
        ' leaves the panel open to try another slot.
        LlenaGrid()
        pMensajecopiando.Visible = False
        panelPeriodos.Visible = False
        pMensajecopiando.Tag = ""
    End Sub

    ''' <summary>
    ''' Frees every slot of an appointment as CancelaCitaNvo frees them: a specialty keeps them
    ''' reserved for its dentist.
    ''' </summary>
    Private Sub LiberaCita(psIdCita As String, psEspecialidad As String, psDentista As String)
        ' Every slot of the appointment gets duration 1 and order 1, and its patient, notes and
        ' rating are cleared.
        Dim lsSql As String = "UPDATE FSAGENDACITAS SET ESTADO=@estado, ID_CITA='', CLIENTE_CLAVE='', CLIENTE_NOMBRE='', DURACION=1, NOTAS='', TELEFONO='',"
        lsSql &= " calificacion='', ORDEN=1 WHERE ID_CITA=@idcita"
        Dim conn As New SqlConnection(gsConexion)
        Dim comm As New SqlCommand(lsSql, conn)
        ' A specialty appointment leaves its slots as "RESERVADO " plus the dentist text, for
        ' example "RESERVADO D" for dentist D. An empty specialty or CONSULTA GENERAL leaves the
        ' state empty.
        comm.Parameters.AddWithValue("@estado", If(psEspecialidad = "" Or psEspecialidad = "CONSULTA GENERAL", "", "RESERVADO " & psDentista))
        comm.Parameters.AddWithValue("@idcita", psIdCita)
        Try
            conn.Open()
            comm.ExecuteNonQuery()
        Catch ex As Exception
            MsgBox("ERROR " & ex.Message)
        End Try
        conn.Close()
    End Sub

    Private Sub xCancelaCopia_Click(sender As Object, e As EventArgs) Handles xCancelaCopia.Click
        ' The list that handed the appointment over hid itself; it shows again.
        For Each xForma As Form In Application.OpenForms.Cast(Of Form).ToList
            If xForma.Name = pMensajecopiando.Tag & "" And xForma IsNot Me Then xForma.Visible = True
        Next
        pMensajecopiando.Visible = False
        panelPeriodos.Visible = False
        pMensajecopiando.Tag = ""
    End Sub

    Private Sub lblHabilitaPeriodos_Click(sender As Object, e As EventArgs) Handles lblHabilitaPeriodos.Click
        ' Each click toggles the period-count panel, and it is kept on top while visible.
        panelPeriodos.Visible = Not panelPeriodos.Visible
        panelPeriodos.BringToFront()
    End Sub

    ''' <summary>
    ''' A new request (a follow-up, or reception's re-booking) for the slot's patient.
    ''' </summary>
    Private Sub SOLICITARCITASEG_Click(sender As Object, e As EventArgs) Handles SOLICITARCITASEGToolStripMenuItem.Click, AGENDANUEVA_ACCION.Click
        If Not CitaActual() Then Exit Sub
        FrmCitaSolicNueva.Limpiar()
        ' Tag "AGENDA" tells FrmCitaSolicNueva that the request comes from the agenda. The patient
        ' and branch are filled from the current slot.
        FrmCitaSolicNueva.Tag = "AGENDA"
        FrmCitaSolicNueva.xSucursal.Text = dato_Sucursal.Text
        FrmCitaSolicNueva.xTelefono.Text = dato_telefono.Text
        FrmCitaSolicNueva.xNombre.Text = dato_ClienteNombre.Text
        FrmCitaSolicNueva.xPxId.Text = dato_clienteclave.Text
        If dato_especialidad.Text <> "" Then FrmCitaSolicNueva.xEspecialidad.Text = dato_especialidad.Text
        FrmCitaSolicNueva.ShowDialog()
    End Sub

    Private Sub CAMBIARCITA_ACCION_Click(sender As Object, e As EventArgs) Handles CAMBIARCITA_ACCION.Click
        If Not CitaActual() Then Exit Sub
        FrmCapturar.Limpiar()
        ' Tag "CAMBIAR" opens FrmCapturar with the current appointment's data, including its
        ' duration, contact medium, notes and type.
        FrmCapturar.Tag = "CAMBIAR"
        FrmCapturar.xTelefono.Text = dato_telefono.Text
        FrmCapturar.xNombre.Text = dato_ClienteNombre.Text
        FrmCapturar.xPxId.Text = dato_clienteclave.Text
        If dato_especialidad.Text <> "" Then FrmCapturar.xEspecialidad.Text = dato_especialidad.Text
        FrmCapturar.xPeriodos.Text = dato_Duracion.Text
        ' The TX option is checked only when the stored appointment type is exactly "TX".
        FrmCapturar.TxOpcion.Checked = (dato_TipoCita.Text = "TX")
        If dato_mediocontacto.Text <> "" Then FrmCapturar.xMedioContacto.Text = dato_mediocontacto.Text
        FrmCapturar.xNotas.Text = dato_notas.Text
        FrmCapturar.ShowDialog()
        LlenaGrid()
    End Sub

    Private Sub EDITARPACIENTE_ACCION_Click(sender As Object, e As EventArgs) Handles EDITARPACIENTE_ACCION.Click
        If Not CitaActual() Then Exit Sub
        ' Editing needs the patient key, since FrmPacienteAdd looks the patient up by it.
        If dato_clienteclave.Text = "" Then
            MsgBox("La cita no tiene la clave del paciente")
            Exit Sub
        End If
        FrmPacienteAdd.Tag = "EDITAR"
        FrmPacienteAdd.xMensajepx.Text = "Paciente Existente"
        FrmPacienteAdd.Limpiar()
        FrmPacienteAdd.xTelefono.Tag = dato_telefono.Text
        FrmPacienteAdd.xPacienteID.Text = dato_clienteclave.Text
        ' The patient is loaded by key and opened in consultation mode with adding disabled, so
        ' this dialog only edits an existing patient.
        FrmPacienteAdd.BuscaCliente(dato_clienteclave.Text)
        FrmPacienteAdd.xConsultaPx.Checked = True
        FrmPacienteAdd.xAltaPx.Enabled = False
        FrmPacienteAdd.ShowDialog()
    End Sub

    ''' <summary>
    ''' The appointment goes to the pending list of its kind: a specialty to FmsPendientesEsp, a
    ''' general consultation to fmsogpdtes.
    ''' </summary>
    Private Sub ENVIARAPENDIENTES_Click(sender As Object, e As EventArgs) Handles ENVIARAPENDIENTESToolStripMenuItem.Click
        Dim lsSql As String
        If Not CitaActual() Then Exit Sub
        ' An empty specialty or CONSULTA GENERAL goes to fmsogpdtes. Any other specialty goes to
        ' FmsPendientesEsp with the appointment's slot columns copied.
        If dato_especialidad.Text = "" Or dato_especialidad.Text = "CONSULTA GENERAL" Then
            lsSql = "INSERT INTO fmsogpdtes (Fecha_Captura,Clinica,recep_login,Recepcionista,Odontologo,pac_NombreCompleto,Telefono,Telefono2,"
            lsSql &= " especialidad,procedimiento,Comentarios,regStatus,origen)"
            lsSql &= " SELECT @hoy, sucursal, @usuario, @usuario, dentista, cliente_nombre, telefono, '', 'CONSULTA GENERAL', tipocita, notas, 'PENDIENTE', 'AGENDA'"
        Else
            lsSql = "INSERT INTO FmsPendientesEsp (Fecha_Captura,Clinica,cubiculo,dentista,periodo,rango,especialidad,telefono,cliente_clave,"
            lsSql &= " cliente_nombre,estado,notas,duracion,fsusuario,procedimiento,Calificacion,ID_CITA,medioContacto,reasignaciones,orden,"
            lsSql &= " recep_login,Recepcionista,OG_Refiere,Telefono2,Especialista,Comentarios,regStatus,origen,sigmesllam,ultimodif,idnocf)"
            lsSql &= " SELECT @hoy, sucursal, cubiculo, dentista, periodo, rango, especialidad, telefono, cliente_clave, cliente_nombre, estado, notas,"
            lsSql &= " duracion, fsusuario, tipocita, calificacion, id_cita, mediocontacto, reasignaciones, orden, @usuario, @usuario, '', '', dentista,"
            lsSql &= " notas, 'PENDIENTE', 'AGENDA', '', @usuario, 0"
        End If
        ' orden=1 copies one row per appointment. The agenda slots themselves are left as they
        ' are.
        lsSql &= " FROM fsAgendaCitas WHERE id_cita=@idcita AND orden=1"
        Dim conn As New SqlConnection(gsConexion)
        Dim comm As New SqlCommand(lsSql, conn)
        comm.Parameters.AddWithValue("@hoy", Format(Today, "yyyy-MM-dd"))
        comm.Parameters.AddWithValue("@usuario", gsUsuario)
        comm.Parameters.AddWithValue("@idcita", dato_idcita.Text)
        Try
            conn.Open()
            comm.ExecuteNonQuery()
            ' The log entry is written only after the INSERT succeeds, inside the same Try.
            GrabaLog(Today, Now, dato_Sucursal.Text, dato_Fecha.Text, CInt(dato_Cubiculo.Text), CInt(dato_Periodo.Text), "ENVIADA A PENDIENTES",
                     dato_especialidad.Text, CInt(dato_Duracion.Text), dato_telefono.Text, gsUsuario, dato_idcita.Text, dato_mediocontacto.Text)
            MsgBox("La cita se envió a pendientes")
        Catch ex As Exception
            MsgBox("ERROR " & ex.Message)
        End Try
        conn.Close()
    End Sub

    ' ---- The lists and screens the agenda opens ----
    Private Sub HistoricoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles HistóricoToolStripMenuItem.Click
        If Not CitaActual() Then Exit Sub
        FrmPxHistorico.xID.Text = dato_clienteclave.Text
        FrmPxHistorico.xTelefono.Text = dato_telefono.Text
        FrmPxHistorico.xNombre.Text = dato_ClienteNombre.Text
        FrmPxHistorico.LlenaGrid()
        FrmPxHistorico.ShowDialog()
        ' The default instance is cleared so the next history opens as a new form.
        FrmPxHistorico = Nothing
    End Sub

    ' ---- Search in the shown day (panel pClienteBuscar) ----
    Private miBuscado As Integer = -1

    Private Sub xMenuBuscaPaciente_Click(sender As Object, e As EventArgs) Handles xMenuBuscaPaciente.Click
        ' MuestraPanel brings the panel back inside the window if needed. NOMBRE is the default
        ' field.
        MuestraPanel(pClienteBuscar)
        If xCampoaBuscar.Text = "" Then xCampoaBuscar.Text = "NOMBRE"
        xDatoBuscado.Select()
    End Sub

    Private Sub xCierraBuscar_Click(sender As Object, e As EventArgs) Handles xCierraBuscar.Click
        pClienteBuscar.Visible = False
    End Sub

    Private Sub ReiniciaBusqueda(sender As Object, e As EventArgs) Handles xDatoBuscado.TextChanged, xCampoaBuscar.SelectedIndexChanged
        ' miBuscado is the index of the last match shown, with -1 meaning none. Changing the text
        ' or the field restarts the search at the first match.
        miBuscado = -1
    End Sub

    Private Sub xDatoBuscado_KeyPress(sender As Object, e As KeyPressEventArgs) Handles xDatoBuscado.KeyPress
        ' Typed letters become upper case as they are entered, and Enter runs a search from the
        ' first match.
        e.KeyChar = UCase(e.KeyChar)
        If e.KeyChar = vbCr Then xBuscarPrimero.PerformClick()
    End Sub

    Private Sub xBuscarPrimero_Click(sender As Object, e As EventArgs) Handles xBuscarPrimero.Click
        ' Starting at -1 makes BuscaEnElDia show the first match.
        miBuscado = -1
        BuscaEnElDia()
    End Sub

    Private Sub xBuscarSiguiente_Click(sender As Object, e As EventArgs) Handles xBuscarSiguiente.Click
        BuscaEnElDia()
    End Sub

    ''' <summary>
    ''' Selects the next appointment of the shown day whose patient name or phone (per
    ''' xCampoaBuscar) contains the text, in period and cubicle order.
    ''' </summary>
    Private Sub BuscaEnElDia()
        ' orden=1 gives one row per appointment, in the same period and cubicle order the grid
        ' shows.
        Dim lsSql As String = "SELECT periodo, cubiculo FROM fsAgendaCitas WHERE fecha=@fecha AND sucursal=@sucursal AND id_cita<>'' AND orden=1 AND "
        ' TELEFONO searches the phone. Any other field searches the patient name, and the text may
        ' appear anywhere in it.
        lsSql &= If(xCampoaBuscar.Text = "TELEFONO", "telefono", "cliente_nombre") & " LIKE @nombre ORDER BY periodo, cubiculo"
        Dim xTabla As DataTable = DatosDelDia(lsSql, "%" & xDatoBuscado.Text & "%")
        ' For example, with 2 matches the clicks show index 0, then 1. The third click shows "no
        ' more", and the reset to -1 makes the next click start over.
        If miBuscado + 1 >= xTabla.Rows.Count Then
            MsgBox(If(miBuscado < 0, "No se encontró el paciente en el día", "No hay más coincidencias en el día"))
            miBuscado = -1
            Exit Sub
        End If
        miBuscado += 1
        For Each xRen As DataGridViewRow In xLista.Rows
            ' The row whose hidden period matches gets its cubicle cell, cubicle plus 3, as the
            ' current cell.
            If xRen.Cells(2).Value = xTabla.Rows(miBuscado)("periodo") Then xLista.CurrentCell = xRen.Cells(xTabla.Rows(miBuscado)("cubiculo") + 3)
        Next
    End Sub

    ' ---- Summaries of the shown day ----
    ''' <summary>Shows a panel, moved into the window when it lies outside it.</summary>
    Private Sub MuestraPanel(pPanel As Panel)
        ' The panel is re-centred only when it overflows the window. For example, a 300-wide panel
        ' in an 800-wide client goes to x = 250, and a panel wider than the window goes to 0.
        If pPanel.Right > ClientSize.Width Or pPanel.Bottom > ClientSize.Height Then
            pPanel.Location = New Point(Math.Max(0, (ClientSize.Width - pPanel.Width) \ 2), Math.Max(0, (ClientSize.Height - pPanel.Height) \ 2))
        End If
        pPanel.Visible = True
        pPanel.BringToFront()
    End Sub

    ''' <summary>The shown day and branch's rows of a query with @fecha, @sucursal (and @nombre).</summary>
    Private Function DatosDelDia(psSql As String, Optional psNombre As String = "") As DataTable
        Dim xTabla As New DataTable
        ' Fill opens and closes the connection by itself, so it is never opened here.
        Dim comm As New SqlCommand(psSql, New SqlConnection(gsConexion))
        comm.Parameters.AddWithValue("@fecha", If(xFechaConsulta.Tag, ""))
        comm.Parameters.AddWithValue("@sucursal", xSucursal.Text)
        ' @nombre is always bound, "" by default. Queries that don't use it ignore it, and
        ' MensajePaciente uses it for the template name.
        comm.Parameters.AddWithValue("@nombre", psNombre)
        Try
            Call New SqlDataAdapter(comm).Fill(xTabla)
        Catch ex As Exception
            MsgBox("ERROR " & ex.Message)
        End Try
        ' On error the table comes back empty, so callers show an empty summary instead of
        ' failing.
        Return xTabla
    End Function

    ''' <summary>The shown day's slots that meet psCondicion, counted by psColumna.</summary>
    Private Sub LlenaResumen(xGrid As DataGridView, psColumna As String, psCondicion As String)
        xGrid.Rows.Clear()
        ' psColumna and psCondicion go into the SQL text itself. Only fixed strings from this form
        ' are passed.
        For Each xRen As DataRow In DatosDelDia("SELECT " & psColumna & ", COUNT(*) AS TOTAL FROM fsAgendaCitas WHERE fecha=@fecha AND sucursal=@sucursal AND " & psCondicion & " GROUP BY " & psColumna & " ORDER BY " & psColumna).Rows
            ' An empty or NULL group becomes, for example, "(SIN CALIFICACION)" for the
            ' calificacion column.
            xGrid.Rows.Add(If(xRen(0) & "" = "", "(SIN " & psColumna.ToUpper & ")", xRen(0)), xRen(1))
        Next
    End Sub

    Private Sub xMenuCalificaciones_Click(sender As Object, e As EventArgs) Handles xMenuCalificaciones.Click
        ' orden=1 counts each appointment once, however many periods it takes.
        LlenaResumen(xListaCalifs, "calificacion", "id_cita<>'' AND orden=1")
        MuestraPanel(pResumenCalifs)
    End Sub

    Private Sub OcupacionToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles OcupaciónToolStripMenuItem.Click
        ' "1=1" counts every slot of the day, grouped by its status.
        LlenaResumen(xListaOcupacion, "estado", "1=1")
        MuestraPanel(pResumenOcupa)
    End Sub

    Private Sub xMenuConteoSuc_Click(sender As Object, e As EventArgs) Handles xMenuConteoSuc.Click
        xLConteoCitas.DataSource = DatosDelDia("SELECT especialidad AS ESPECIALIDAD, COUNT(*) AS CITAS FROM fsAgendaCitas WHERE fecha=@fecha AND sucursal=@sucursal AND id_cita<>'' AND orden=1 GROUP BY especialidad")
        MuestraPanel(pConteoCitas)
    End Sub

    Private Sub xMenuConteoTodos_Click(sender As Object, e As EventArgs) Handles xMenuConteoTodos.Click
        ' This query has no branch filter. It counts the day's appointments in every branch, one
        ' row per branch.
        xLConteoCitas.DataSource = DatosDelDia("SELECT sucursal AS SUCURSAL, COUNT(*) AS CITAS FROM fsAgendaCitas WHERE fecha=@fecha AND id_cita<>'' AND orden=1 GROUP BY sucursal")
        MuestraPanel(pConteoCitas)
    End Sub

    Private Sub xMenuWhatsEnviados_Click(sender As Object, e As EventArgs) Handles xMenuWhatsEnviados.Click
        xLConteoCitas.DataSource = DatosDelDia("SELECT rango AS HORARIO, cubiculo AS CUBICULO, cliente_nombre AS PACIENTE, telefono AS TELEFONO FROM fsAgendaCitas WHERE fecha=@fecha AND sucursal=@sucursal AND orden=1 AND estado='PACIENTE SE LE ENVIÓ WHATSAPP' ORDER BY periodo")
        MuestraPanel(pConteoCitas)
    End Sub

    Private Sub xMensajepx_Click(sender As Object, e As EventArgs) Handles xMensajepx.Click
        pResumenCalifs.Visible = False
    End Sub

    Private Sub xCerrarOcupa_Click(sender As Object, e As EventArgs) Handles xCerrarOcupa.Click
        pResumenOcupa.Visible = False
    End Sub

    Private Sub Label9_Click(sender As Object, e As EventArgs) Handles Label9.Click
        pConteoCitas.Visible = False
    End Sub

    ' ---- Score: the appointments booked, by who booked them, from the movement log ----
    Private Sub MnuScore_Click(sender As Object, e As EventArgs) Handles MnuScore.Click
        TabMostrar.Visible = True
        TabMostrar.BringToFront()
        TabMostrar.SelectedTab = PageScore
        xScore.PerformClick()
    End Sub

    Private Sub xScore_Click(sender As Object, e As EventArgs) Handles xScore.Click
        Dim xTabla As DataTable
        ' {0} is the select list, {1} an extra filter and {2} the grouping. HOY counts the log
        ' rows dated today within the chosen range.
        Dim lsSql As String = "SELECT {0}, COUNT(*) AS CITAS, SUM(CASE WHEN l.fecha=@hoy THEN 1 ELSE 0 END) AS HOY FROM fmsmovslog l"
        lsSql &= " LEFT JOIN fsusuarios u ON u.login=l.usuario WHERE l.ESTADO='CITA AGENDADA' AND l.fecha BETWEEN @desde AND @hasta {1} GROUP BY {2} ORDER BY CITAS DESC"
        xListaScore.Rows.Clear()
        ' The LEFT JOIN keeps log users with no fsusuarios row. Their NULL area sends them to the
        ' executives list, not to reception.
        xTabla = Score(String.Format(lsSql, "l.usuario AS RECEPCIONISTA, MAX(u.nombre) AS NOMBRE", "AND u.area LIKE 'RECEPCION%'", "l.usuario"))
        For Each xRen As DataRow In xTabla.Rows
            xListaScore.Rows.Add(xRen("RECEPCIONISTA"), xRen("NOMBRE"), xRen("CITAS"), xRen("HOY"))
        Next
        ' Rows come in descending order of CITAS, so row 0 holds the leader.
        lblTopScore.Text = If(xTabla.Rows.Count > 0, "1er lugar: " & xTabla.Rows(0)("NOMBRE") & " (" & xTabla.Rows(0)("CITAS") & " citas)", "")
        lblScoreMensaje.Text = xTabla.Rows.Count & " recepcionistas"
        xTabla = Score(String.Format(lsSql, "l.usuario AS EJECUTIVO, MAX(u.nombre) AS NOMBRE", "AND (u.area IS NULL OR u.area NOT LIKE 'RECEPCION%')", "l.usuario"))
        xListaScoreCC.DataSource = xTabla
        lblScoreMensajeCC.Text = xTabla.Rows.Count & " ejecutivos"
        xListaXClinica.Rows.Clear()
        xTabla = Score(String.Format(lsSql, "l.sucursal AS CLINICA", "", "l.sucursal"))
        For Each xRen As DataRow In xTabla.Rows
            xListaXClinica.Rows.Add(xRen("CLINICA"), xRen("CITAS"), xRen("HOY"))
        Next
        ' Compute adds up the CITAS column. With no rows it yields nothing, and Val turns that
        ' into 0.
        lblTotalesXClinica.Text = "Total: " & Val(xTabla.Compute("SUM(CITAS)", "") & "") & " citas"
    End Sub

    Private Function Score(psSql As String) As DataTable
        Dim xTabla As New DataTable
        Dim comm As New SqlCommand(psSql, New SqlConnection(gsConexion))
        ' @desde and @hasta come from the two date pickers and are compared as yyyy-MM-dd text,
        ' like @hoy.
        comm.Parameters.AddWithValue("@hoy", Format(Today, "yyyy-MM-dd"))
        comm.Parameters.AddWithValue("@desde", Format(xFecha_desde.Value, "yyyy-MM-dd"))
        comm.Parameters.AddWithValue("@hasta", Format(xFecha_Hasta.Value, "yyyy-MM-dd"))
        Try
            Call New SqlDataAdapter(comm).Fill(xTabla)
        Catch ex As Exception
            MsgBox("ERROR " & ex.Message)
        End Try
        Return xTabla
    End Function

    ' ---- Reports panel ----
    Private Sub xMenuReportes_Click(sender As Object, e As EventArgs) Handles xMenuReportes.Click
        MuestraPanel(PanelReportes)
    End Sub

    Private Sub xCierraReportes_Click(sender As Object, e As EventArgs) Handles xCierraReportes.Click
        PanelReportes.Visible = False
    End Sub

    Private Sub xReporteCitas_Click(sender As Object, e As EventArgs) Handles xReporteCitas.Click
        FrmReporteCitas.Show()
    End Sub

    ' ---- Lists ----
    Private Sub xMenuListaEspera_Click(sender As Object, e As EventArgs) Handles xMenuListaEspera.Click
        FrmListaEspera.Show()
    End Sub

    Private Sub xMenuListaCancelados_Click(sender As Object, e As EventArgs) Handles xMenuListaCancelados.Click
        ' The list gets this agenda's day, both display text and query Tag, and its branch. It
        ' loads with CargaGrid after it is shown.
        FrmListaCanceladas.xFechaConsulta.Text = xFechaConsulta.Text
        FrmListaCanceladas.xFechaConsulta.Tag = xFechaConsulta.Tag
        FrmListaCanceladas.xSucursal.Text = xSucursal.Text
        FrmListaCanceladas.Show()
        FrmListaCanceladas.CargaGrid()
    End Sub

    Private Sub xDentistas_Click(sender As Object, e As EventArgs) Handles xDentistas.Click
        FrmDentistas.xSucursal.Text = xSucursal.Text
        ' The current cubicle is filled in only when a cubicle column is selected. The grid is
        ' reloaded afterwards because the headers come from fmsDoctores.
        If xLista.CurrentCell IsNot Nothing AndAlso xLista.CurrentCell.ColumnIndex >= 4 Then FrmDentistas.xCubiculo.Text = xLista.CurrentCell.ColumnIndex - 3
        FrmDentistas.ShowDialog()
        LlenaGrid()
    End Sub

    Private Sub EspecialidadesPendientes_Click(sender As Object, e As EventArgs) Handles ESPECIALIDADESToolStripMenuItem1.Click, ESPECIALIDADESToolStripMenuItem.Click
        FrmEspecialidadesPdtes.Show()
    End Sub

    Private Sub CONSULTAGENERALToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles CONSULTAGENERALToolStripMenuItem1.Click
        FrmOGPdtes.xSucursal.Text = xSucursal.Text
        FrmOGPdtes.Show()
    End Sub

    Private Sub CONSULTAGENERALToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CONSULTAGENERALToolStripMenuItem.Click
        FrmNoConfirmados.Show()
    End Sub

    Private Sub MnuCitasSolic_Click(sender As Object, e As EventArgs) Handles MnuCitasSolic.Click
        FrmCitasSolicitadas.Show()
    End Sub

    Private Sub MnuCitasXHorario_Click(sender As Object, e As EventArgs) Handles MnuCitasXHorario.Click
        FrmCitasXHorario.Show()
    End Sub

    ' ---- Exports of the shown day to Excel, in the way of xReporteNoAsiste_Click ----
    Private Sub xMenuExcel_Click(sender As Object, e As EventArgs) Handles xMenuExcel.Click
        ExportaDia("1=1", "AgendaDelDia.xlsx")
    End Sub

    Private Sub xRepMasivos_Click(sender As Object, e As EventArgs) Handles xRepMasivos.Click
        ' Both exports take live appointments, one row each, split by whether the specialty is
        ' general or a specialty.
        ExportaDia("id_cita<>'' AND orden=1 AND estado<>'CANCELADA' AND especialidad IN ('CONSULTA GENERAL','')", "MasivosConsultaGeneral.xlsx")
    End Sub

    Private Sub xRepMasivosEsp_Click(sender As Object, e As EventArgs) Handles xRepMasivosEsp.Click
        ExportaDia("id_cita<>'' AND orden=1 AND estado<>'CANCELADA' AND especialidad NOT IN ('CONSULTA GENERAL','')", "MasivosEspecialidades.xlsx")
    End Sub

    Private Sub xReporte_xConfirmar_Click(sender As Object, e As EventArgs) Handles xReporte_xConfirmar.Click
        ExportaDia("id_cita<>'' AND orden=1 AND estado='CITA POR CONFIRMAR'", "PxSinConfirmar.xlsx")
    End Sub

    Private Sub xRepConfirmaEspecs_Click(sender As Object, e As EventArgs) Handles xRepConfirmaEspecs.Click
        ExportaDia("id_cita<>'' AND orden=1 AND estado='CITA POR CONFIRMAR' AND especialidad NOT IN ('CONSULTA GENERAL','')", "ConfirmacionEspecialidades.xlsx")
    End Sub

    Private Sub xCitasFacebook_Click(sender As Object, e As EventArgs) Handles xCitasFacebook.Click
        ExportaDia("id_cita<>'' AND orden=1 AND mediocontacto='FACEBOOK'", "CitasFacebook.xlsx")
    End Sub

    ''' <summary>
    ''' The shown day and branch's slots that meet psCondicion, one row each, saved on the desktop.
    ''' </summary>
    Private Sub ExportaDia(psCondicion As String, psArchivo As String)
        Dim oExcel, oLibro, oHoja As Object
        Dim liFila As Integer = 2
        Dim lsColumna As String

        ' Excel is driven late-bound through COM, so Excel must be installed on the machine.
        oExcel = CreateObject("Excel.Application")
        oLibro = oExcel.Workbooks.Add
        oHoja = oLibro.Worksheets(1)
        lsColumna = "A"
        For Each lsTitulo As String In {"TELEFONO", "NOMBRE", "ESTATUS", "FECHA", "HORA", "ESPECIALIDAD", "CALIFICACIÓN", "CUBICULO"}
            oHoja.Range(lsColumna & "1").Value = lsTitulo
            ' The header loop steps the letter from A to H through the character codes.
            lsColumna = Chr(Asc(lsColumna) + 1)
        Next
        ' Phone, date and hour columns are text, so Excel keeps them exactly as written.
        oHoja.Range("A:A").NumberFormat = "@"
        oHoja.Range("D:D").NumberFormat = "@"
        oHoja.Range("E:E").NumberFormat = "@"
        Try
            For Each xRen As DataRow In DatosDelDia("SELECT * FROM fsAgendaCitas WHERE fecha=@fecha AND sucursal=@sucursal AND " & psCondicion & " ORDER BY periodo, cubiculo").Rows
                ' A phone gets "+521" in front. An empty one stays empty.
                oHoja.Range("A" & liFila).Value = If(xRen("telefono") & "" = "", "", "+521" & xRen("telefono"))
                oHoja.Range("B" & liFila).Value = xRen("cliente_nombre")
                oHoja.Range("C" & liFila).Value = xRen("estado")
                oHoja.Range("D" & liFila).Value = xFechaConsulta.Text
                ' Only the part of rango before its first dash goes in the hour column.
                oHoja.Range("E" & liFila).Value = Split(xRen("rango"), "-")(0)
                oHoja.Range("F" & liFila).Value = xRen("especialidad")
                oHoja.Range("G" & liFila).Value = xRen("calificacion")
                oHoja.Range("H" & liFila).Value = xRen("cubiculo")
                liFila += 1
            Next
            ' The book is saved on the user's desktop under the given name.
            oLibro.SaveAs(My.Computer.FileSystem.SpecialDirectories.Desktop & "\" & psArchivo)
        Catch ex As Exception
            MsgBox("ERROR " & ex.Message)
        End Try
        ' Excel is shown even after an error, so the partly filled book stays visible.
        oExcel.Visible = True
    End Sub

    ' ---- Messages to the patient (FrmSendMsg) from the templates of Cat_Mensajes ----
    Private Sub MSG_CITAAGENDADA_Click(sender As Object, e As EventArgs) Handles MSG_CITAAGENDADA.Click
        MensajePaciente("CITA AGENDADA")
    End Sub

    Private Sub MSG_REAGENDACITA_Click(sender As Object, e As EventArgs) Handles MSG_REAGENDACITA.Click
        MensajePaciente("REAGENDA CITA")
    End Sub

    ''' <summary>
    ''' Opens FrmSendMsg with the template of that name, its [CAMPO] fields taken from the slot.
    ''' </summary>
    Private Sub MensajePaciente(psPlantilla As String)
        If Not CitaActual() Then Exit Sub
        ' DatosDelDia binds the template name as @nombre. The date and branch parameters are
        ' unused by this query.
        Dim xPlantilla As DataTable = DatosDelDia("SELECT MENSAJE FROM Cat_Mensajes WHERE NOMBRE=@nombre", psPlantilla)
        If xPlantilla.Rows.Count = 0 Then
            MsgBox("No existe la plantilla de mensaje " & psPlantilla)
            Exit Sub
        End If
        Dim lsMensaje As String = xPlantilla.Rows(0)(0) & ""
        For Each xCampo In New Dictionary(Of String, TextBox) From {{"FECHA", dato_Fecha}, {"SUCURSAL", dato_Sucursal}, {"CUBICULO", dato_Cubiculo},
                                                                    {"DENTISTA", dato_Dentista}, {"PERIODO", dato_Periodo}, {"RANGO", dato_Rango},
                                                                    {"ESPECIALIDAD", dato_especialidad}, {"CLIENTE_CLAVE", dato_clienteclave},
                                                                    {"CLIENTE_NOMBRE", dato_ClienteNombre}, {"TELEFONO", dato_telefono}}
            ' Each [KEY] in the template becomes the matching dato_ box text, for example
            ' [CLIENTE_NOMBRE] becomes the patient's name. Placeholders not in this list stay as
            ' written.
            lsMensaje = lsMensaje.Replace("[" & xCampo.Key & "]", xCampo.Value.Text)
        Next
        FrmSendMsg.Limpiar()
        FrmSendMsg.xTelefono.Text = dato_telefono.Text
        FrmSendMsg.xMensaje.Text = lsMensaje
        ' FrmSendMsg opens without a dialog, with the phone, the filled message and the slot's
        ' contact medium.
        FrmSendMsg.xmediocontacto.Text = dato_mediocontacto.Text
        FrmSendMsg.Show()
    End Sub
End Class
