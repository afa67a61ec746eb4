' A Windows Forms screen that shows one branch's daily mirror agenda as a grid of time periods by
' up to four cubicles, and lets staff change the status of the selected cells. LlenaGrid first
' runs the stored procedure ArmaDiaEspejo for the chosen date and branch, then reads
' fmsCitasDiaEspejo into xLista and labels the cubicle headers from fmsDoctores. Menu clicks go
' through CambiaStatus. For each selected cubicle cell it calls SacaDatos, which loads that slot
' from FsAgendaMirror into the hidden dato_ boxes. Depending on the movement type, it then calls
' CierraCubiculo, ReservaCubiculo or AsignaEstatus, which read those boxes. After every change the
' grid is reloaded and xLista_CellFormatting colours each cell from the dash-separated text it
' holds.
Imports System.Data.SqlClient
Public Class FrmAgendaEspejo
    ''' <summary>
    ''' Set by SacaDatos from the yyyy-MM-dd text in xFechaConsulta.Tag through VB's implicit
    ''' string-to-Date conversion; nothing in this class reads it.
    ''' </summary>
    Public vFecha As Date
    ''' <summary>
    ''' Picks the branch, sets today's date, and loads the grid. LlenaGrid runs twice here: once
    ''' through the simulated xAceptaFecha click and once directly at the end.
    ''' </summary>
    Private Sub FrmAgendaEspejo_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim liI As Integer
        Dim lsFecha As Date
        Dim lsStr As String
        Dim lsYear As String
        Dim lsMonth As String
        Dim lsDia As String
        Dim lsLlave As String
        Dim lsSubcadena As String
        Dim lsSemana As String
        Me.KeyPreview = True

        lsYear = Today.Year
        lsMonth = Format(Today.Month, "00")
        ' Only when no branch is chosen yet: the first item whose text matches gsSucursal ignoring
        ' case is selected.
        If xSucursal.Text = "" Then
            For liI = 0 To xSucursal.Items.Count - 1
                If xSucursal.Items(liI).ToString.ToLower = gsSucursal.ToLower Then
                    xSucursal.SelectedItem = xSucursal.Items(liI)
                    Exit For
                End If
            Next
            ' The loop leaves liI equal to Items.Count only when no item matched, so the first
            ' branch in the list becomes the fallback.
            If liI >= xSucursal.Items.Count Then
                xSucursal.SelectedItem = xSucursal.Items(0)
            End If
        End If
        xSucursal.Enabled = True

        LIBRE_STATUS.Visible = True
        COMIDA_STATUS.Visible = True
        DESCANSO_STATUS.Visible = True
        VACANTE__MENU.Visible = True
        FESTIVO_STATUS.Visible = True
        VACACIONES_STATUS.Visible = True
        RESERVA_ESPECIALIDAD.Visible = True
        ' The date string is converted back to a Date for the calendar; the long text goes in the
        ' label and the yyyy-MM-dd form in Tag, which LlenaGrid sends as @fecha.
        xCalendario.SelectionStart = Today.ToString("yyyy-MM-dd")
        lsFecha = xCalendario.SelectionStart.Date
        lsStr = lsFecha.ToString("dddd-dd-MMMM-yyyy")
        xFechaConsulta.Text = lsStr
        xFechaConsulta.Tag = xCalendario.SelectionStart.Date.ToString("yyyy-MM-dd")
        xAceptaFecha.PerformClick()
        LlenaGrid()

    End Sub
    ''' <summary>
    ''' Rebuilds xLista for the date in xFechaConsulta.Tag and the branch in xSucursal, then tries
    ''' to reselect the cell that was current before the reload.
    ''' </summary>
    Sub LlenaGrid()
        Dim liCol As Integer
        Dim liRow As Integer
        Dim liI As Integer

        Dim liCuenta As Integer
        ' The current row and column are remembered only when some cell is selected; the restore
        ' step at the end is guarded by the same count.
        liCuenta = xLista.GetCellCount(DataGridViewElementStates.Selected)
        Try
            If liCuenta = 0 Then
                liRow = 0
                liCol = 0
            Else
                liRow = xLista.CurrentRow.Index
                liCol = xLista.CurrentCell.ColumnIndex

            End If
        Catch ex As Exception
            ' If the current row or cell cannot be read, the method returns before touching the
            ' database or the grid.
            Exit Sub
        End Try
        Dim sCon As String
        sCon = gsConexion

        Dim conn = New SqlConnection(sCon)
        Dim lscommand As String
        ' The procedure runs before the SELECT so that the read sees the rows it prepared. If it
        ' fails, the error is shown and the grid is not reloaded.
        lscommand = "EXEC ArmaDiaEspejo @fecha, @sucursal"
        Dim comm = New SqlCommand(lscommand, conn)
        comm.Parameters.AddWithValue("@fecha", xFechaConsulta.Tag)
        comm.Parameters.AddWithValue("@sucursal", xSucursal.Text)

        Try
            conn.Open()
            ' Runs on its own connection, which is closed before the read below opens a second
            ' one. The procedure therefore finishes before fmsCitasDiaEspejo is queried.
            comm.ExecuteNonQuery()

            conn.Close()
        Catch ex As Exception
            MsgBox("Error! " & Err.Description)
            conn.Close()
            Exit Sub
        End Try

        Dim lsSQL As String
        lsSQL = "SELECT fecha, sucursal, periodo, rango, c1_estatus as [Cub 1], c2_estatus as [Cub 2], c3_estatus as [Cub 3], c4_estatus as [Cub 4] "
        ' The read filters by branch only. The date reaches the data solely through the procedure
        ' call above.
        lsSQL &= " FROM fmsCitasDiaEspejo Where sucursal =@sucursal"
        lsSQL &= " ORDER BY PERIODO"

        Dim conn2 As SqlConnection = New SqlConnection(sCon)
        conn2.Open()
        Dim comm2 As SqlCommand = New SqlCommand()
        comm2.CommandText = lsSQL
        comm2.CommandType = CommandType.Text
        comm2.Connection = conn2
        comm2.Parameters.AddWithValue("@sucursal", xSucursal.Text)

        Dim da As SqlDataAdapter = New SqlDataAdapter(comm2)
        Dim ds As DataSet = New DataSet()
        ' The grid is bound to the table's DefaultView, so columns 0 to 7 come from the SELECT:
        ' fecha, sucursal and periodo stay hidden but are read by CambiaStatus, rango is column 3,
        ' and Cub 1 to Cub 4 are columns 4 to 7.
        da.Fill(ds)
        conn2.Close()

        xLista.DataSource = ds.Tables(0).DefaultView
        ' With no rows, the layout, header and reselection steps below are all skipped.
        If xLista.Rows.Count = 0 Then Exit Sub
        xLista.Columns(0).Visible = False
        xLista.Columns(1).Visible = False
        xLista.Columns(2).Visible = False
        xLista.Columns(3).Width = 80
        xLista.Columns(3).SortMode = DataGridViewColumnSortMode.NotSortable

        xLista.ColumnHeadersHeight = 50
        xLista.ColumnHeadersDefaultCellStyle.BackColor = Color.Black
        xLista.ColumnHeadersDefaultCellStyle.ForeColor = Color.White

        '**** Establece ancho minimo de las columnas con los cubiculos
        For liI = 4 To xLista.Columns.Count - 1
            xLista.Columns(liI).MinimumWidth = 160
            xLista.Columns(liI).SortMode = DataGridViewColumnSortMode.NotSortable
        Next
        xLista.ColumnHeadersHeight = 50

        For liI = 0 To xLista.Rows.Count - 1
            xLista.Rows(liI).MinimumHeight = 50
        Next
        xLista.Refresh()

        '*** busco los doctores y lleno el encabezado de las columnas
        Dim doctor_Conexion As SqlConnection = New SqlConnection(gsConexion)
        Dim doctor_Comando As SqlCommand
        Dim doctor_dataReader As SqlDataReader
        lsSQL = "Select * from fmsDoctores Where doc_sucursal=@sucursal"
        lsSQL &= " Order by doc_cubiculo "
        doctor_Comando = New SqlCommand(lsSQL, doctor_Conexion)
        doctor_Comando.Parameters.AddWithValue("@sucursal", xSucursal.Text)
        Try
            doctor_Conexion.Open()
            doctor_dataReader = doctor_Comando.ExecuteReader()

            Do While doctor_dataReader.Read
                ' A doctor's cubicle number is offset by 3 to reach its column, so cubicle 1
                ' titles column 4 and cubicle 4 titles column 7.
                liI = CType(doctor_dataReader.Item("doc_cubiculo"), Integer)
                xLista.Columns(liI + 3).HeaderText = "Cubículo " & liI & " - " & doctor_dataReader.Item("doc_nombre") & " " & doctor_dataReader.Item("doc_apellidos")
            Loop
            doctor_dataReader.Close()
            doctor_Conexion.Close()
            doctor_dataReader = Nothing
        Catch ex As Exception
            ' Any exception while opening, reading or titling columns ends the header loop and
            ' shows this message; headers already set keep their new text.
            MsgBox("No hay doctores designados para esta sucursal")
        End Try
        doctor_Comando = Nothing

        If liCuenta > 0 Then
            ' Reselects the remembered cell after rebinding, and scrolls so its row is the first
            ' one shown when it is off screen.
            xLista.Rows(liRow).Cells(liCol).Selected = True
            If xLista.Rows(liRow).Displayed = False Then
                xLista.FirstDisplayedScrollingRowIndex = liRow
            End If

        End If
    End Sub

    Private Sub xLista_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles xLista.CellContentClick

    End Sub

    ''' <summary>
    ''' Colours cells while the grid paints them. Column 0 is left alone, and column 3, the period
    ''' range, is drawn white on black.
    ''' </summary>
    Private Sub xLista_CellFormatting(sender As Object, e As DataGridViewCellFormattingEventArgs) Handles xLista.CellFormatting
        Dim lsEstado As String
        Dim lsSup As String
        Dim lsInf As String
        Dim lsEspecialidad As String

        Dim strArray(4) As String

        If e.ColumnIndex = 0 Then '*** Columna con las fechas
            Exit Sub
        ElseIf e.ColumnIndex = 3 Then '*** Columna con los periodos
            e.CellStyle.ForeColor = Color.White
            e.CellStyle.BackColor = Color.Black
            Exit Sub
        End If
        ' Cubicle cell text is split on dashes. The second part is the status matched below, and
        ' the third part is the specialty that chooses the colouring scheme. For example, "x-PX
        ' MOLESTO-NO-y" gets specialty "NO", which is treated as CONSULTA GENERAL, so the
        ' background turns red.
        strArray = Split(e.Value, "-")
        lsInf = strArray(0)
        lsSup = strArray(1)
        lsEspecialidad = strArray(2) '**** Especialidad
        lsEstado = strArray(3)


        ' This gray background with black text is the default that stays when no case below
        ' matches.
        e.CellStyle.BackColor = Color.Gray
        e.CellStyle.ForeColor = Color.Black

        If lsEspecialidad = "NO" Or lsEspecialidad = "" Then
            lsEspecialidad = "CONSULTA GENERAL"
        End If
        ' For general consultation the status alone picks both colours; reserved slots use the
        ' specialty's colour with red text.
        If lsEspecialidad = "CONSULTA GENERAL" Then
            Select Case lsSup
                Case "ESPACIO LIBRE", "", " ", "LIBRE", "OG_SR", "OG_JR", "VACACIONES", "CANCELADA"
                    e.CellStyle.BackColor = Color.Gray
                    e.CellStyle.ForeColor = Color.Black
                Case "OGSR"
                    e.CellStyle.BackColor = Color.Gray
                    e.CellStyle.ForeColor = Color.Black
                Case "OGJR"
                    e.CellStyle.BackColor = Color.Gray
                    e.CellStyle.ForeColor = Color.Black
                Case "CITA POR CONFIRMAR"
                    e.CellStyle.BackColor = Color.Azure
                    e.CellStyle.ForeColor = Color.Black
                Case "PACIENTE CONFIRMÓ SU CITA"
                    e.CellStyle.BackColor = Color.Green
                Case "PACIENTE SE LE ENVIÓ WHATSAPP"
                    e.CellStyle.BackColor = Color.YellowGreen
                    e.CellStyle.ForeColor = Color.Black
                Case "PACIENTE CANCELA/ REAGENDA"
                    e.CellStyle.BackColor = Color.Coral
                Case "PACIENTE SIN NÚMERO/ EQUIVOCADO"
                    e.CellStyle.BackColor = Color.White
                Case "PACIENTE MOLESTO/TEMA ESPECIAL"
                    e.CellStyle.BackColor = Color.Crimson
                    e.CellStyle.ForeColor = Color.Yellow
                Case "PACIENTE ESPECIALIDAD"
                    e.CellStyle.BackColor = Color.Navy
                    e.CellStyle.ForeColor = Color.White
                Case "PX MOLESTO"
                    e.CellStyle.BackColor = Color.Red
                Case "FESTIVO", "DESCANSO", "COMIDA"
                    e.CellStyle.BackColor = Color.Black
                    e.CellStyle.ForeColor = Color.White
                Case "VACANTE", "BLOQUEADO"
                    e.CellStyle.BackColor = Color.Black
                    e.CellStyle.ForeColor = Color.White
                Case "VACANTE SR", "VACANTE JR", "DESCANSO SR", "DESCANSO JR"
                    e.CellStyle.BackColor = Color.Gray
                    e.CellStyle.ForeColor = Color.Black
                Case "RESERVADO AUDITORIA"
                    e.CellStyle.BackColor = Color.Navy
                    e.CellStyle.ForeColor = Color.Red
                Case "RESERVADO ENDODONCIA"
                    e.CellStyle.BackColor = Color.DarkRed
                    e.CellStyle.ForeColor = Color.Red
                Case "RESERVADO PEDIATRIA"
                    e.CellStyle.BackColor = Color.Violet
                    e.CellStyle.ForeColor = Color.Red
                Case "RESERVADO PERIODONCIA"
                    e.CellStyle.BackColor = Color.Purple
                    e.CellStyle.ForeColor = Color.Red
                Case "RESERVADO PROTESIS"
                    e.CellStyle.BackColor = Color.Blue
                    e.CellStyle.ForeColor = Color.Red
                Case "RESERVADO CX"
                    e.CellStyle.BackColor = Color.Orange
                    e.CellStyle.ForeColor = Color.Red
                Case "RESERVADO ORTODONCIA"
                    e.CellStyle.BackColor = Color.DarkCyan
                    e.CellStyle.ForeColor = Color.Red
                Case "RESERVADO PATOLOGIA"
                    e.CellStyle.BackColor = Color.Gray
                    e.CellStyle.ForeColor = Color.Red

            End Select

        Else
            '**** Color del Cubiculo
            Select Case lsEspecialidad
                Case "ENDODONCIA"
                    e.CellStyle.BackColor = Color.DarkRed
                Case "PEDIATRIA"
                    e.CellStyle.BackColor = Color.Violet
                Case "PERIODONCIA"
                    e.CellStyle.BackColor = Color.Purple
                Case "PROTESIS"
                    e.CellStyle.BackColor = Color.Blue
                Case "CX"
                    e.CellStyle.BackColor = Color.Orange
                Case "ORTODONCIA"
                    e.CellStyle.BackColor = Color.DarkCyan
                Case "PATOLOGÍA"
                    e.CellStyle.BackColor = Color.Gray
                Case "AUDITORIA"
                    e.CellStyle.BackColor = Color.LawnGreen
                    e.CellStyle.ForeColor = Color.Red

            End Select
            '***** Color de la letra
            If lsSup = "CITA POR CONFIRMAR" Then
                e.CellStyle.ForeColor = Color.White
            ElseIf lsEspecialidad = "AUDITORIA" Then
                e.CellStyle.ForeColor = Color.Red
            ElseIf Mid(lsSup, 1, 9) = "RESERVADO" Then
                e.CellStyle.ForeColor = Color.Red
            ElseIf lsSup = "CANCELADA" Then
                ' A cancelled slot loses its specialty colour and is drawn gray with black text.
                e.CellStyle.BackColor = Color.Gray
                e.CellStyle.ForeColor = Color.Black
            Else
                e.CellStyle.ForeColor = Color.Black
            End If

        End If

    End Sub

    Private Sub MenuSalir_Click(sender As Object, e As EventArgs) Handles MenuSalir.Click
        Me.Close()
    End Sub

    Private Sub MenuRefrescar_Click(sender As Object, e As EventArgs) Handles MenuRefrescar.Click
        ' Re-runs the procedure and the read for the current date and branch, keeping the current
        ' cell.
        LlenaGrid()
    End Sub

    Private Sub xMenuOtraFecha_Click(sender As Object, e As EventArgs) Handles xMenuOtraFecha.Click

        ' Shows the date-picking panel over the grid; it is closed by xAceptaFecha or
        ' xCancelaFecha.
        p_CambiaFecha.Visible = True
        p_CambiaFecha.BringToFront()

    End Sub

    Private Sub xCancelaFecha_Click(sender As Object, e As EventArgs) Handles xCancelaFecha.Click
        p_CambiaFecha.Visible = False
    End Sub

    ''' <summary>
    ''' Needs a branch; it copies the calendar date into the label text and the yyyy-MM-dd Tag
    ''' before reloading, because LlenaGrid reads the date from that Tag.
    ''' </summary>
    Private Sub xAceptaFecha_Click(sender As Object, e As EventArgs) Handles xAceptaFecha.Click
        Dim lsStr As String
        Dim lsFecha As Date
        If xSucursal.Text = "" Then
            MsgBox("Seleccione una sucursal")
            Exit Sub
        End If

        lsFecha = xCalendario.SelectionStart.Date
        lsStr = lsFecha.ToString("dddd-dd-MMMM-yyyy")
        xFechaConsulta.Text = lsStr
        xFechaConsulta.Tag = xCalendario.SelectionStart.Date.ToString("yyyy-MM-dd")
        LlenaGrid()
        p_CambiaFecha.Visible = False

    End Sub

    ''' <summary>
    ''' Moves the calendar back one day and reloads; for example, a Monday selection becomes the
    ''' Sunday before. The date goes through a yyyy-MM-dd string and back to a Date by implicit
    ''' conversion.
    ''' </summary>
    Private Sub xMenuDiaAnterior_Click(sender As Object, e As EventArgs) Handles xMenuDiaAnterior.Click
        Dim lsFecha As Date
        Dim lsStr As String
        If xSucursal.Text = "" Then
            MsgBox("Seleccione una sucursal")
            Exit Sub
        End If

        lsFecha = xCalendario.SelectionStart.Date.AddDays(-1).ToString("yyyy-MM-dd")

        xCalendario.SelectionStart = Format(lsFecha, "yyyy-MM-dd")
        lsFecha = xCalendario.SelectionStart.Date
        lsStr = lsFecha.ToString("dddd-dd-MMMM-yyyy")
        xFechaConsulta.Text = lsStr
        xFechaConsulta.Tag = xCalendario.SelectionStart.Date.ToString("yyyy-MM-dd")
        LlenaGrid()

        p_CambiaFecha.Visible = False
    End Sub

    ''' <summary>
    ''' Same steps as xMenuDiaAnterior_Click, moving the calendar forward one day.
    ''' </summary>
    Private Sub xMenuDiaSiguiente_Click(sender As Object, e As EventArgs) Handles xMenuDiaSiguiente.Click

        Dim lsFecha As Date
        Dim lsStr As String

        If xSucursal.Text = "" Then
            MsgBox("Seleccione una sucursal")
            Exit Sub
        End If

        lsFecha = xCalendario.SelectionStart.Date.AddDays(1).ToString("yyyy-MM-dd")

        xCalendario.SelectionStart = Format(lsFecha, "yyyy-MM-dd")
        lsFecha = xCalendario.SelectionStart.Date
        lsStr = lsFecha.ToString("dddd-dd-MMMM-yyyy")
        xFechaConsulta.Text = lsStr
        xFechaConsulta.Tag = xCalendario.SelectionStart.Date.ToString("yyyy-MM-dd")
        LlenaGrid()
        p_CambiaFecha.Visible = False
    End Sub

    ''' <summary>
    ''' Sent as an ESTATUS movement, so it reaches AsignaEstatus, whose first case writes OG_SR only
    ''' to slots with no patient name.
    ''' </summary>
    Private Sub OGSR_Menu_Click(sender As Object, e As EventArgs) Handles OGSR_Menu.Click
        CambiaStatus("OG_SR", 1, "ESTATUS")
    End Sub

    Private Sub OGJR_Menu_Click(sender As Object, e As EventArgs) Handles OGJR_Menu.Click
        CambiaStatus("OG_JR", 1, "ESTATUS")
    End Sub
    ''' <summary>
    ''' CERRAR movements reach CierraCubiculo; each status sent by these handlers is in its list of
    ''' closing statuses.
    ''' </summary>
    Private Sub COMIDA_STATUS_Click(sender As Object, e As EventArgs) Handles COMIDA_STATUS.Click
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
    Private Sub VACACIONES_STATUS_Click(sender As Object, e As EventArgs) Handles VACACIONES_STATUS.Click
        CambiaStatus("VACACIONES", 1, "CERRAR")
    End Sub

    Private Sub FESTIVO_STATUS_Click(sender As Object, e As EventArgs) Handles FESTIVO_STATUS.Click
        CambiaStatus("FESTIVO", 1, "CERRAR")
    End Sub

    ''' <summary>
    ''' RESERVAR movements drop the first ten characters, "RESERVADO ", so CambiaStatus receives the
    ''' specialty, here ENDODONCIA, and asks for a doctor of that specialty.
    ''' </summary>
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

    ''' <summary>
    ''' Applies one status to every selected cubicle cell. psEstatus is the status text, and
    ''' psTipoMov picks the operation: CERRAR, RESERVAR or ESTATUS. piReset is not read here.
    ''' </summary>
    Private Sub CambiaStatus(ByVal psEstatus As String, ByVal piReset As Integer, ByVal psTipoMov As String)
        Dim liI As Integer
        Dim lsSub2 As Integer
        Dim lsFecha As String
        Dim piRowIndex As Integer
        Dim piColumnIndex As Integer
        Dim lsSucursal As String
        Dim strArray(3) As String
        Dim liPeriodo As Integer
        Dim liCubiculo As Integer

        Dim strEspecialista(3) As String

        Dim liCuenta As Integer
        Dim liDuracion As Integer
        Dim liRownow As Integer
        Dim liColumnNow As Integer
        Dim lsEstado1 As String
        Dim lsTipoMovimiento As String
        Dim lsEspecialidad1 As String

        If xLista.RowCount = 0 Then Exit Sub
        '*** Cuento cuantas celdas tengo seleccionadas
        liCuenta = xLista.GetCellCount(DataGridViewElementStates.Selected)
        If liCuenta = 0 Then Exit Sub
        ' Rejects the case where every cell in the grid is selected, which also covers Ctrl+A,
        ' before any dialog or database call.
        If xLista.AreAllCellsSelected(True) = True Then
            MsgBox("Están seleccionadas todas las celdas, por favor solo seleccione las celdas que desea cambiar de estatus")
            Exit Sub
        End If

        ' Users with either reception role cannot change statuses; the check happens before the
        ' doctor dialog opens.
        If gsRolUsuario = "RECEPCION" Or gsRolUsuario = "RECEPCION DOMINGO" Then
            MsgBox("No tiene autorización para realizar esta acción")
            Exit Sub
        End If

        '*** Inicializamos las swiches que nos definen la transaccion sql

        lsEstado1 = ""
        ' liI is still 0 here, so the cell at index 0 of SelectedCells is the one reselected after
        ' the final reload.
        liRownow = xLista.SelectedCells(liI).RowIndex
        liColumnNow = xLista.SelectedCells(liI).ColumnIndex
        lsTipoMovimiento = psTipoMov
        lsEspecialidad1 = ""
        strEspecialista(0) = ""
        strEspecialista(1) = ""
        strEspecialista(2) = ""

        If liCuenta > 0 Then
            If lsTipoMovimiento = "RESERVAR" Then
                ' "RESERVADO " is ten characters, so "RESERVADO AUDITORIA" gives "AUDITORIA" and
                ' "RESERVADO PATOLOGÍA" gives "PATOLOGÍA".
                lsEspecialidad1 = psEstatus.Substring(10)
                If lsEspecialidad1 = "ESPECIALIDADES" Then
                    strEspecialista(0) = ""
                Else
                    ' The doctor picker is the default FrmDoctores instance, filtered by specialty
                    ' and shown modally. After it closes, gsEspecialista supplies the id, name and
                    ' surnames that ReservaCubiculo receives, in that order.
                    FrmDoctores.Tag = ""
                    FrmDoctores.xEspecialidad.Text = lsEspecialidad1
                    FrmDoctores.LlenaGrid()
                    FrmDoctores.ShowDialog()
                    strEspecialista = FrmDoctores.gsEspecialista
                    ' An empty first element means no doctor was chosen, so the whole operation is
                    ' abandoned before any cell changes.
                    If strEspecialista(0) = "" Then
                        Exit Sub
                    End If
                    ' Setting the My.Forms default instance to Nothing disposes it, so the next
                    ' reservation opens a fresh picker.
                    My.Forms.FrmDoctores = Nothing

                End If

            End If
        End If

        For liI = 0 To liCuenta - 1
            piRowIndex = xLista.SelectedCells(liI).RowIndex
            piColumnIndex = xLista.SelectedCells(liI).ColumnIndex
            ' Date, branch and period come from the hidden columns of each cell's own row, not
            ' from the date label.
            lsFecha = Format(xLista.Rows(piRowIndex).Cells(0).Value, "yyyy-MM-dd")
            lsSucursal = xLista.Rows(piRowIndex).Cells(1).Value
            liPeriodo = xLista.Rows(piRowIndex).Cells(2).Value
            '*** El corazon de la cadena de alguna cita que haya disponible
            strArray = Split(xLista.Rows(piRowIndex).Cells(piColumnIndex).Value, "-")
            ' Only columns 4 to 7, Cub 1 to Cub 4, are acted on. Cubicle number = column − 3, so
            ' column 6 is cubicle 3.
            If piColumnIndex >= 4 And piColumnIndex <= 7 Then
                liCubiculo = piColumnIndex - 3 '*** Para saber que cubiculo de la sucursal
                '*** Primero saco los datos de la cita (Si la hubiera
                SacaDatos(lsFecha, lsSucursal, piColumnIndex - 3, liPeriodo)
                ' A BLOQUEADO slot is skipped for every movement type.
                If dato_Estado.Text <> "BLOQUEADO" Then
                    Select Case psTipoMov
                        Case "CERRAR"
                            ' Closing and reserving only touch slots with no patient name;
                            ' occupied cells are skipped without a message.
                            If dato_ClienteNombre.Text = "" Then
                                CierraCubiculo(lsFecha, lsSucursal, liPeriodo + lsSub2, liCubiculo, psEstatus)
                            End If
                        Case "RESERVAR"
                            If dato_ClienteNombre.Text = "" Then
                                ReservaCubiculo(lsFecha, lsSucursal, liPeriodo + lsSub2, liCubiculo, lsEspecialidad1, strEspecialista(0), strEspecialista(1), strEspecialista(2))
                            End If

                        Case "ESTATUS"
                            liDuracion = dato_Duracion.Text
                            '*** Si tiene un cliente asociado , solo deja cambiara si es la primera cita del cubiculo.
                            If dato_ClienteNombre.Text <> "" And dato_idcita.Text <> "" Then
                                If dato_orden.Text = 1 Then
                                    AsignaEstatus(lsFecha, lsSucursal, dato_idcita.Text, psEstatus)
                                End If
                            Else
                                AsignaEstatus(lsFecha, lsSucursal, dato_idcita.Text, psEstatus)
                            End If

                    End Select
                End If
            End If


        Next
        ' Reloads once after all cells are processed, then reselects the first selected cell's
        ' position.
        LlenaGrid()

        xLista.Rows(liRownow).Cells(liColumnNow).Selected = True

    End Sub
    ''' <summary>
    ''' Reads the FsAgendaMirror row for date, branch, period and cubicle into the hidden Datos_Cita
    ''' boxes. Only the first row is read. When none can be read, the patient name, appointment id
    ''' and state boxes are left empty.
    ''' </summary>
    Private Sub SacaDatos(ByVal psFecha As String, ByVal psSuc As String, ByVal piCubiculo As Integer, ByVal piPeriodo As Integer)
        Dim conn As SqlConnection = New SqlConnection(gsConexion)
        Dim lsComando1 As String
        lsComando1 = ""
        Dim lsComando2 As String
        lsComando2 = ""

        Dim lsKeyCurrt As String
        lsKeyCurrt = ""
        ' vFecha is set from the label's Tag, while the query uses the psFecha taken from the grid
        ' row.
        vFecha = xFechaConsulta.Tag
        lsComando1 = "Select * from FsAgendaMirror where "
        lsComando1 &= " fecha=@fecha and sucursal=@sucursal"

        lsComando1 &= " And periodo=@periodo And cubiculo=@cubiculo"

        Dim comm As SqlCommand = New SqlCommand(lsComando1, conn)
        comm.Parameters.AddWithValue("@fecha", psFecha)
        comm.Parameters.AddWithValue("@sucursal", psSuc)
        comm.Parameters.AddWithValue("@periodo", piPeriodo)
        comm.Parameters.AddWithValue("@cubiculo", piCubiculo)

        Dim dataReader As SqlDataReader

        Try
            dato_idcita.Text = ""
            dato_ClienteNombre.Text = ""
            dato_Estado.Text = ""
            conn.Open()

            dataReader = comm.ExecuteReader()
            dataReader.Read()
            dato_Fecha.Text = psFecha
            dato_Sucursal.Text = psSuc
            dato_Cubiculo.Text = piCubiculo
            dato_Periodo.Text = piPeriodo
            ' Boxes are filled in this order. If any read or conversion throws partway, the catch
            ' leaves the later boxes as they were; dato_idcita is last, so it stays empty.
            dato_Rango.Text = dataReader.Item("rango")
            dato_especialidad.Text = dataReader.Item("especialidad")
            dato_clienteclave.Text = dataReader.Item("cliente_clave")
            dato_ClienteNombre.Text = dataReader.Item("cliente_nombre")
            dato_Estado.Text = dataReader.Item("estado")
            dato_notas.Text = dataReader.Item("notas")
            dato_Duracion.Text = dataReader.Item("duracion")
            dato_telefono.Text = dataReader.Item("telefono")
            dato_usuario.Text = dataReader.Item("fsusuario")
            dato_TipoCita.Text = dataReader.Item("tipocita")
            dato_Calificacion.Text = dataReader.Item("calificacion")
            dato_Dentista.Text = dataReader.Item("dentista")
            dato_mediocontacto.Text = dataReader.Item("mediocontacto")
            dato_reasignaciones.Text = dataReader.Item("reasignaciones")
            dato_reasignaciones.Tag = ""
            dato_orden.Text = dataReader.Item("orden")
            dato_idcita.Text = dataReader.Item("ID_CITA")

            dataReader.Close()
            conn.Close()
            dataReader = Nothing

        Catch ex As Exception
        Finally
            ' On the normal path dataReader was set to Nothing above, so only the exception path
            ' closes it here.
            If dataReader IsNot Nothing Then dataReader.Close()
            conn.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Empties a free slot and gives it a closing status such as COMIDA or VACANTE SR. Any status
    ''' outside the list does nothing and shows no message.
    ''' </summary>
    Private Sub CierraCubiculo(ByVal psFecha As String, ByVal psSuc As String, ByVal piPeriodo As Integer, piCubiculo As Integer, ByVal psStatusNuevo As String)
        Dim lsSql As String
        lsSql = ""
        Dim lsCerrado As String
        lsCerrado = ""

        Dim liResultado As Integer

        Select Case psStatusNuevo
            Case "VACANTE", "COMIDA", "DESCANSO", "VACACIONES", "FESTIVO", "DESCANSO SR", "DESCANSO JR", "VACANTE SR", "VACANTE JR"
                lsCerrado = "SI"
            Case Else
                lsCerrado = "NO"

        End Select

        If lsCerrado = "SI" Then
            ' Patient fields, id, specialty and contact are cleared, duration is set to 1 and
            ' orden to 0. The WHERE keys on date, branch, period and cubicle.
            lsSql = "UPDATE FsAgendaMirror SET telefono='', cliente_nombre=''"
            lsSql &= ", notas='', duracion=1, estado=@estado, fsusuario=@usuario, id_Cita='' "
            lsSql &= ", especialidad='', mediocontacto='', orden=0 "
            lsSql &= " WHERE fecha=@fecha and sucursal=@sucursal and periodo=@periodo "
            lsSql &= " And cubiculo=@cubiculo "

            Dim conn As SqlConnection = New SqlConnection(gsConexion)
            Dim comm As SqlCommand = New SqlCommand(lsSql, conn)
            comm.Parameters.AddWithValue("@estado", psStatusNuevo)
            comm.Parameters.AddWithValue("@usuario", If(gsUsuario, ""))
            comm.Parameters.AddWithValue("@fecha", psFecha)
            comm.Parameters.AddWithValue("@sucursal", psSuc)
            comm.Parameters.AddWithValue("@periodo", piPeriodo)
            comm.Parameters.AddWithValue("@cubiculo", piCubiculo)
            Try
                conn.Open()
                comm.ExecuteNonQuery()
                ' Called inside the same Try after the update, so it runs only when
                ' ExecuteNonQuery did not throw. It logs the global gsSucursal, while the row
                ' itself is keyed by psSuc.
                liResultado = GrabaLog(Today, Now, gsSucursal, psFecha, piCubiculo, piPeriodo, psStatusNuevo, " ", 1, "", gsUsuario, "", "")
            Catch ex As Exception
                MsgBox("ERROR " & Err.Description)
            End Try

            ' Runs after the Try whether or not the update failed.
            conn.Close()
            comm = Nothing
        End If
    End Sub
    ''' <summary>
    ''' Reserves a free slot for a specialty and doctor. The state stored is "RESERVADO " plus name
    ''' and surnames; AsignaEstatus and CellFormatting both recognise a reservation by that
    ''' nine-letter prefix.
    ''' </summary>
    Private Sub ReservaCubiculo(ByVal psFecha As String, ByVal psSuc As String, ByVal piPeriodo As Integer, piCubiculo As Integer, ByVal psEspecialidad As String, ByVal psEspecID As String, psEspecNombre As String, psEspecApellidos As String)
        Dim lsSql As String
        lsSql = ""
        Dim lsCerrado As String
        lsCerrado = ""
        Dim lsEstado As String
        ' With an empty name and surnames, as for ESPECIALIDADES, this yields "RESERVADO" followed
        ' by two spaces, and dentista becomes a single space.
        lsEstado = "RESERVADO " & psEspecNombre & " " & psEspecApellidos
        Dim liResultado As Integer

        ' Only these specialties reserve; any other value leaves the slot untouched and shows no
        ' message.
        Select Case psEspecialidad
            Case "ESPECIALIDADES", "ENDODONCIA", "PEDIATRIA", "PERIODONCIA", "PROTESIS", "CX", "ORTODONCIA", "PATOLOGÍA", "AUDITORIA"
                lsCerrado = "SI"
            Case Else
                lsCerrado = "NO"

        End Select

        If lsCerrado = "SI" Then
            lsSql = "UPDATE FsAgendaMirror SET telefono='', cliente_nombre=''"
            ' orden is set to 1 here, which is the value CambiaStatus requires before an ESTATUS
            ' change on an occupied slot.
            lsSql &= ", notas='', duracion=1, estado=@estado, fsusuario=@usuario, id_Cita='', orden=1  "
            lsSql &= ", especialidad=@especialidad, mediocontacto='', dentista=@dentista "
            lsSql &= " WHERE fecha=@fecha and sucursal=@sucursal and periodo=@periodo "
            lsSql &= " And cubiculo=@cubiculo"

            Dim conn As SqlConnection = New SqlConnection(gsConexion)
            Dim comm As SqlCommand = New SqlCommand(lsSql, conn)
            comm.Parameters.AddWithValue("@estado", lsEstado)
            comm.Parameters.AddWithValue("@usuario", If(gsUsuario, ""))
            comm.Parameters.AddWithValue("@especialidad", psEspecialidad)
            comm.Parameters.AddWithValue("@dentista", psEspecNombre & " " & psEspecApellidos)
            comm.Parameters.AddWithValue("@fecha", psFecha)
            comm.Parameters.AddWithValue("@sucursal", psSuc)
            comm.Parameters.AddWithValue("@periodo", piPeriodo)
            comm.Parameters.AddWithValue("@cubiculo", piCubiculo)
            Try
                conn.Open()
                comm.ExecuteNonQuery()
                liResultado = GrabaLog(Today, Now, gsSucursal, psFecha, piCubiculo, piPeriodo, lsEstado, " ", 1, "", gsUsuario, "", "")
            Catch ex As Exception
                MsgBox("ERROR " & Err.Description)
            End Try

            conn.Close()
            comm = Nothing

        End If
    End Sub

    ''' <summary>
    ''' Changes a slot's status using the key stored by SacaDatos in the dato_ boxes. psLlave is the
    ''' appointment id, and psFecha is used only for the log entry.
    ''' </summary>
    Private Sub AsignaEstatus(ByVal psFecha As String, ByVal psSuc As String, psLlave As String, ByVal psStatusNuevo As String)
        Dim lsSql As String
        lsSql = ""
        Dim lsPermitido As String
        lsPermitido = ""
        Dim liResultado As Integer

        Select Case psStatusNuevo
            ' Freeing statuses clear the patient and id fields, so they are refused with a message
            ' when a patient name is loaded.
            Case "", "LIBRE", "OG_SR", "OG_JR"
                lsSql = "UPDATE FsAgendaMirror SET ESTADO=@estado, fsusuario=@usuario, id_Cita='',cliente_nombre='', cliente_clave='',"
                lsSql &= " telefono='' "
                lsSql &= " WHERE fecha=@fecha and sucursal=@sucursal and cubiculo=@cubiculo "
                lsSql &= " And periodo=@periodo "
                '*** No se puede liberar un cubículo con cita asignada
                If dato_ClienteNombre.Text = "" Then
                    lsPermitido = "SI"
                Else
                    MsgBox("No puede asignar ese estado a una cita asignada a un paciente")
                    lsPermitido = "NO"
                End If
            ' Closing statuses replace only the state, user and id, leaving patient fields in
            ' place.
            Case "VACANTE", "COMIDA", "DESCANSO", "VACACIONES", "FESTIVO", "VACANTE SENIOR", "VACANTEJUNIOR", "DESCANSOSENIOR", "DESCANSOJUNIOR", "OGSR", "OGJR"
                lsSql = "UPDATE FsAgendaMirror SET ESTADO=@estado, fsusuario=@usuario, id_Cita='' "
                lsSql &= " WHERE fecha=@fecha and sucursal=@sucursal and cubiculo=@cubiculo "
                lsSql &= " And periodo=@periodo "

                lsPermitido = "SI"
            ' Confirmation statuses need a patient. They update every row with that id_cita and
            ' keep the user from the loaded appointment rather than the current one.
            Case "CITA POR CONFIRMAR", "PACIENTE CONFIRMÓ SU CITA", "PACIENTE SE LE ENVIÓ WHATSAPP"
                If dato_ClienteNombre.Text <> "" Then
                    lsSql = "UPDATE FsAgendaMirror SET ESTADO=@estado, fsusuario=@usuariocita, id_Cita=@llave"
                    lsSql &= " WHERE id_cita=@llave"
                    lsPermitido = "SI"
                Else
                    lsPermitido = "NO"
                End If

            Case Else
                Dim resultado As String
                resultado = dato_Estado.Text
                ' Any other status is accepted only over a reservation. For example, a state of
                ' "RESERVADO ENDODONCIA" cuts to "RESERVADO", so the slot is released with
                ' duration 1 and no specialty.
                If resultado.Length > 9 Then
                    resultado = resultado.Substring(0, 9)
                End If
                If resultado = "RESERVADO" Then
                    '*** Cancela la cita si le dan algo que no viene definido
                    lsSql = "UPDATE FsAgendaMirror SET ESTADO=@estado, fsusuario=@usuario, id_Cita='', duracion=1, especialidad='' "
                    lsSql &= " WHERE fecha=@fecha and sucursal=@sucursal and cubiculo=@cubiculo "
                    lsSql &= " And periodo=@periodo "

                    lsPermitido = "SI"
                Else
                    lsPermitido = "NO"

                End If


        End Select
        If lsPermitido = "SI" Then
            Dim conn As SqlConnection = New SqlConnection(gsConexion)

            Dim comm As SqlCommand = New SqlCommand(lsSql, conn)
            ' Every parameter is supplied regardless of the chosen statement, and the key values
            ' come from the dato_ boxes, so SacaDatos must have run for this slot first.
            comm.Parameters.AddWithValue("@estado", psStatusNuevo)
            comm.Parameters.AddWithValue("@usuario", If(gsUsuario, ""))
            comm.Parameters.AddWithValue("@usuariocita", dato_usuario.Text)
            comm.Parameters.AddWithValue("@llave", psLlave)
            comm.Parameters.AddWithValue("@fecha", dato_Fecha.Text)
            comm.Parameters.AddWithValue("@sucursal", dato_Sucursal.Text)
            comm.Parameters.AddWithValue("@cubiculo", dato_Cubiculo.Text)
            comm.Parameters.AddWithValue("@periodo", dato_Periodo.Text)
            Try
                conn.Open()
                comm.ExecuteNonQuery()
                ' The cubicle and period go to the log as integers converted from the box text.
                liResultado = GrabaLog(Today, Now, gsSucursal, psFecha, CInt(dato_Cubiculo.Text), CInt(dato_Periodo.Text), psStatusNuevo, " ", 1, "", gsUsuario, "", "")
            Catch ex As Exception
                MsgBox("ERROR " & Err.Description)
            End Try

            conn.Close()
            comm = Nothing
        End If

    End Sub


    Private Sub EspecsDisponiblesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EspecsDisponiblesToolStripMenuItem.Click
        ' Sets the heading on the FrmEspaciosOcupados default instance, then shows it without
        ' blocking.
        FrmEspaciosOcupados.lblEncabezado.Text = "CONSULTANDO ESPECIALIDADES"
        FrmEspaciosOcupados.Show()
    End Sub

    Private Sub RESERVA_ESPECIALIDAD_Click(sender As Object, e As EventArgs) Handles RESERVA_ESPECIALIDAD.Click
        ' Sends AUDITORIA through the reservation path, so the doctor picker is filtered to that
        ' specialty.
        CambiaStatus("RESERVADO AUDITORIA", 1, "RESERVAR")
    End Sub

    Private Sub OcupacionToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles OcupaciónToolStripMenuItem.Click
        ' Opens the FrmCuentaEspacios default instance without blocking this screen.
        FrmCuentaEspacios.Show()
    End Sub
End Class
