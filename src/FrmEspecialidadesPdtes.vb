' Lists rows of the FmsPendientesEsp table in the grid xLista and lets the user re-mark their
' status, edit a comment, restore rows, set a later month to call, or give a row a specialty and
' dentist before assigning it. LlenaGrid is the one loader; most write actions end by calling it
' so the grid shows the stored result. Every write opens its own SqlConnection from gsConexion and
' identifies rows by the grid's "Ren" column, which is the table's id under an alias. Status
' changes are refused to the RECEPCION and RECEPCION DOMINGO roles, and other roles must first
' pass FrmPasswordAutoriza, which signals approval by setting its Tag to "SI". Assigning a row
' hands control to FrmAgDetalle and hides this form.
Imports System.Data.SqlClient

Public Class FrmEspecialidadesPdtes
    ''' <summary>
    ''' Reception roles lose the Add menu and all other roles keep it. Limpiar then resets every
    ''' filter, so the first load shows PENDIENTE rows from all clinics and specialties with no date
    ''' filter.
    ''' </summary>
    Private Sub FrmEspecialidadesPdtes_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        MenuAgregar.Enabled = True
        If (gsRolUsuario = "RECEPCION" Or gsRolUsuario = "RECEPCION DOMINGO") Then
            MenuAgregar.Enabled = False


        End If
        xSucursal.Text = "TODAS"
        xFiltroStatus.Text = "PENDIENTES"
        Limpiar()
        Call LlenaGrid()
    End Sub
    ''' <summary>
    ''' Builds the SELECT from the filter controls, binds the result to xLista and hides columns by
    ''' position. The column order in the SELECT therefore decides which columns the user sees.
    ''' </summary>
    Private Sub LlenaGrid()
        Dim xConn As New SqlConnection(gsConexion)
        Dim xCmd As New SqlClient.SqlCommand
        Dim SDA As New SqlDataAdapter
        Dim dbDataSet As New DataSet
        Dim sSQL As String
        Dim psWHERE As String = ""

        ' An empty status filter falls back to TODAS, which is every row except ELIMINADA.
        If xFiltroStatus.Text = "" Then xFiltroStatus.Text = "TODAS"

        If xTelefono.Text <> "" Then
            ' The phone filter is an exact match, so only full 10-digit numbers are allowed. A
            ' shorter entry shows a message and leaves the grid as it was.
            If xTelefono.Text.Length < 10 Then MsgBox("Si desea buscar un teléfono por favor tecléelo a 10 posiciones") : Exit Sub

        End If

        ' id is aliased to Ren, and every update below reads the row id back from that grid
        ' column. The aliases with spaces become the grid's column headers.
        sSQL = "SELECT id Ren,Fecha_Captura Fecha,Clinica,Cubiculo,Dentista,Periodo,Rango,Especialidad,Telefono,cliente_clave,cliente_nombre [Nombre Paciente],estado [stAgenda],notas,duracion,fsusuario,procedimiento,"
        sSQL = sSQL & " Calificacion,ID_CITA,medioContacto,reasignaciones,orden,recep_login [login Recepcionista],Recepcionista,OG_Refiere,Telefono2,Especialista,Comentarios,regStatus ,origen,sigmesllam [Prox Llamada],ultimodif [Ultima Modif],idnocf "
        sSQL = sSQL & "  from FmsPendientesEsp "
        ' This base condition gives each optional filter below a place to attach with AND.
        sSQL = sSQL & " WHERE ID<>'' "


        If xFecha.Checked = True Then
            sSQL = sSQL & " AND Fecha_Captura=@Fecha "
        End If

        If xSucursal.Text <> "TODAS" Then
            sSQL = sSQL & " AND clinica=@Clinica"
        End If
        ' Each of the six recognized status values maps to one regStatus condition.
        sSQL = sSQL & " AND "
        Select Case xFiltroStatus.Text
            Case "TODAS"
                sSQL = sSQL & " regStatus <>'ELIMINADA' "
            Case "PENDIENTES"
                sSQL = sSQL & " regStatus ='PENDIENTE' "
            Case "AGENDADAS"
                sSQL = sSQL & " regStatus ='AGENDADA' "
            Case "RESTAURADAS"
                sSQL = sSQL & " regStatus ='RESTAURADA' "
            Case "NO MOLESTAR"
                sSQL = sSQL & " regStatus ='NO MOLESTAR' "
            Case "LLAMAR DESPUES"
                sSQL = sSQL & " regStatus ='LLAMAR DESPUES' "

        End Select

        If xEspecialidad.Text <> "TODAS" Then
            sSQL = sSQL & " and Especialidad=@Especialidad"
        End If

        If xTelefono.Text <> "" Then
            sSQL = sSQL & " and telefono=@Telefono"
        End If

        If xNombre.Text <> "" Then
            ' The wildcards are joined to the parameter inside SQL, so the name matches as a
            ' substring anywhere in cliente_nombre.
            sSQL = sSQL & " and cliente_nombre Like '%' + @Nombre + '%'"
        End If

        sSQL = sSQL & " Order by Ren "

        xConn.Open()
        xCmd = New SqlClient.SqlCommand()
        xCmd.CommandText = sSQL & psWHERE
        xCmd.CommandType = CommandType.Text
        xCmd.Connection = xConn
        ' All five parameters are added every time. The command text alone decides which of them
        ' take part in the query.
        xCmd.Parameters.AddWithValue("@Fecha", Format(xFecha.Value, "yyyy-MM-dd"))
        xCmd.Parameters.AddWithValue("@Clinica", xSucursal.Text)
        xCmd.Parameters.AddWithValue("@Especialidad", xEspecialidad.Text)
        xCmd.Parameters.AddWithValue("@Telefono", xTelefono.Text)
        xCmd.Parameters.AddWithValue("@Nombre", xNombre.Text)
        SDA = New SqlClient.SqlDataAdapter(xCmd)
        dbDataSet = New DataSet()
        SDA.Fill(dbDataSet)
        xConn.Close()
        ' The grid's columns come from the query aliases, so the names looked up elsewhere ("Ren",
        ' "Telefono", "Especialidad") must stay in the SELECT.
        xLista.DataSource = dbDataSet.Tables(0).DefaultView

        xBarraMsg.Text = xLista.Rows.Count & " Registros"
        ' Positions follow the SELECT: 3 Cubiculo, 5 Periodo, 6 Rango, 9 cliente_clave, 11
        ' stAgenda, 13 duracion, 16 Calificacion, 17 ID_CITA, 18 medioContacto, 19 reasignaciones,
        ' 20 orden, 31 idnocf. Inserting a column in the SELECT shifts all later indexes.
        xLista.Columns(3).Visible = False
        xLista.Columns(5).Visible = False
        xLista.Columns(6).Visible = False
        xLista.Columns(9).Visible = False
        xLista.Columns(11).Visible = False
        xLista.Columns(13).Visible = False
        xLista.Columns(16).Visible = False
        xLista.Columns(17).Visible = False
        xLista.Columns(18).Visible = False
        xLista.Columns(19).Visible = False
        xLista.Columns(20).Visible = False
        xLista.Columns(31).Visible = False
        xLista.AllowUserToResizeColumns = True
        xLista.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.DisplayedCells


    End Sub


    ''' <summary>
    ''' Resets the filters to their defaults, and unticking xFecha turns the date filter off. It
    ''' does not reload, so callers follow it with LlenaGrid.
    ''' </summary>
    Private Sub Limpiar()
        xSucursal.Text = "TODAS"
        xFiltroStatus.Text = "PENDIENTES"
        xEspecialidad.Text = "TODAS"
        xTelefono.Text = ""
        xNombre.Text = ""
        xFecha.Value = Today
        xFecha.Checked = False

    End Sub

    ''' <summary>
    ''' Public entry that marks the grid's current row AGENDADA and stores only the user name in
    ''' ultimodif. It then reloads and closes this form, so it depends on the current row still
    ''' being the one chosen before the form was hidden.
    ''' </summary>
    Public Sub ActualizaReg()
        Dim lID As Integer
        Dim sSQL As String = ""
        Dim sSQL2 As String = ""
        Dim sMensaje As String
        Dim sLinieaTiempo As Integer = 0

        sSQL = "UPDATE FmsPendientesEsp SET regstatus='AGENDADA' , ultimodif=@Usuario "
        sSQL += " WHERE id=@Id"
        Dim xConn As New SqlConnection(gsConexion)

        Dim SAD As New SqlCommand(sSQL, xConn)
        SAD.Parameters.AddWithValue("@Usuario", Main.gsUsuario)
        SAD.Parameters.AddWithValue("@Id", xLista.CurrentRow.Cells("Ren").Value)
        Try
            xConn.Open()
            SAD.ExecuteNonQuery()
        Catch ex As Exception
            ' A failed update shows the error, but the method still reloads and closes the form.
            MsgBox("Error " & Err.Description)
        End Try

        xConn.Close()
        SAD = Nothing


        lID += 1


        LlenaGrid()
        Me.Close()

    End Sub

    Private Sub AgregarToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AgregarToolStripMenuItem.Click

    End Sub

    ''' <summary>
    ''' Opens the add dialog with the clinic filter copied into it. Reception users get their own
    ''' receptionist entry preselected and cannot change either the receptionist or the clinic.
    ''' </summary>
    Private Sub AgregarToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles MenuAgregar.Click
        Dim i As Integer
        Dim aID() As String
        FrmEspecsPdtesAgregar.xSucursal.Text = xSucursal.Text
        If (gsRolUsuario = "RECEPCION" Or gsRolUsuario = "RECEPCION DOMINGO") Then

            For i = 0 To FrmEspecsPdtesAgregar.xRecepcionista.Items.Count - 1
                ' Items are split on "-" and the part before the first dash is compared with
                ' gsUsuario. For example, an item "u07-..." matches when gsUsuario is "u07". If no
                ' item matches, the combo keeps its text but is still locked.
                aID = Split(FrmEspecsPdtesAgregar.xRecepcionista.Items(i), "-")
                If aID(0) = gsUsuario Then
                    FrmEspecsPdtesAgregar.xRecepcionista.Text = FrmEspecsPdtesAgregar.xRecepcionista.Items(i)
                    Exit For
                End If
            Next
            FrmEspecsPdtesAgregar.xRecepcionista.Enabled = False
            FrmEspecsPdtesAgregar.xSucursal.Enabled = False
        Else
            FrmEspecsPdtesAgregar.xSucursal.Enabled = True
            FrmEspecsPdtesAgregar.xRecepcionista.Enabled = True
        End If
        FrmEspecsPdtesAgregar.ShowDialog()
        ' Clearing the default form instance makes VB create a fresh one the next time it is used,
        ' so the next Add starts empty.
        FrmEspecsPdtesAgregar = Nothing
        Call LlenaGrid()
    End Sub

    Private Sub RefrescarToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RefrescarToolStripMenuItem.Click
        Call LlenaGrid()
    End Sub

    Private Sub xSucursal_SelectedIndexChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub xFiltrar_Click(sender As Object, e As EventArgs) Handles xFiltrar.Click
        Call LlenaGrid()
    End Sub

    Private Sub SalirToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles SalirToolStripMenuItem1.Click
        Me.Close()
    End Sub

    Private Sub AGENDADAToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AGENDADAToolStripMenuItem.Click
        Call CambiaStatus("AGENDADA")

    End Sub

    Private Sub PENDIENTEToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PENDIENTEToolStripMenuItem.Click
        Call CambiaStatus("PENDIENTE")
    End Sub
    ''' <summary>
    ''' Applies psNuevoStatus to every fully selected row after the selection checks and the role or
    ''' password checks pass.
    ''' </summary>
    Private Sub CambiaStatus(psNuevoStatus As String)
        Dim s As Long
        Dim aOrig(3) As String
        Dim aDest(3) As String
        Dim iNumSeleccion As Integer



        If xLista.RowCount = 0 Then Exit Sub
        iNumSeleccion = xLista.SelectedCells.Count
        If iNumSeleccion = 0 Then Exit Sub
        ' A select-all on a grid with more than one row is refused so that every row is not
        ' changed by accident. A one-row grid may be fully selected.
        If xLista.AreAllCellsSelected(True) = True And iNumSeleccion > 1 Then
            If xLista.Rows.Count > 1 Then
                MsgBox("Están seleccionadas todas las celdas, por favor solo seleccione las celdas que desea cambiar de estatus")
                Exit Sub
            End If
        End If

        If gsRolUsuario = "RECEPCION" Or gsRolUsuario = "RECEPCION DOMINGO" Then
            MsgBox("No tiene autorización para realizar esta acción")
            Exit Sub
        Else
            ' Tag is cleared before the dialog opens, so an approval left from an earlier showing
            ' cannot carry over.
            FrmPasswordAutoriza.Tag = ""
            FrmPasswordAutoriza.ShowDialog()
            Dim pasword As String = FrmPasswordAutoriza.txtUsuario.Text

            If FrmPasswordAutoriza.Tag <> "SI" Then
                FrmPasswordAutoriza = Nothing
                Exit Sub
            End If
            FrmPasswordAutoriza = Nothing

        End If


        'Actualiza
        For Each xlRdr As DataGridViewRow In Me.xLista.SelectedRows
            s = xlRdr.Cells("Ren").Value
            AsignaEstatus(s, psNuevoStatus)
        Next
        MsgBox("Actualización exitosa")
        Call LlenaGrid()
    End Sub
    ''' <summary>
    ''' Runs one UPDATE for one id. ultimodif records the date as yyyy-MM-dd, the word "Estatus" and
    ''' the user, so the grid's "Ultima Modif" shows what last changed the row.
    ''' </summary>
    Private Sub AsignaEstatus(psID As Long, psStatusNuevo As String)

        Dim sMensaje As String
        Dim sSql1 As String = ""
        sSql1 = "UPDATE FmsPendientesEsp SET regStatus=@Status, ultimodif=@UltimoDif"
        sSql1 = sSql1 & " WHERE id=" & psID & " "
        Dim xConn As New SqlConnection(gsConexion)
        Dim SAD As New SqlCommand(sSql1, xConn)
        SAD.Parameters.AddWithValue("@Status", psStatusNuevo)
        SAD.Parameters.AddWithValue("@UltimoDif", Format(Today(), "yyyy-MM-dd") & " Estatus " & gsUsuario)
        Try
            xConn.Open()
            SAD.ExecuteNonQuery()
        Catch ex As Exception
            MsgBox("ERROR " & Err.Description)
        End Try
        xConn.Close()
        SAD = Nothing

    End Sub

    ''' <summary>
    ''' Editing needs exactly one fully selected row. The grid is disabled while the panel is open
    ''' because the save reads CurrentRow and must get the same row.
    ''' </summary>
    Private Sub EditarComentarioToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EditarComentarioToolStripMenuItem.Click
        If xLista.RowCount = 0 Then Exit Sub
        If xLista.SelectedRows.Count <> 1 Then
            MsgBox("Debe seleccionar UN renglón para editar su comentario")
            Exit Sub
        End If

        xEditaComentario.Text = xLista.CurrentRow.Cells("comentarios").Value

        xLista.Enabled = False
        panelComentario.Visible = True
    End Sub

    ''' <summary>
    ''' Closes the comment panel without saving and re-enables the grid.
    ''' </summary>
    Private Sub xCancelarComentario_Click(sender As Object, e As EventArgs) Handles xCancelarComentario.Click
        xLista.Enabled = True
        panelComentario.Visible = False
        xEditaComentario.Text = ""

    End Sub

    ''' <summary>
    ''' Saves the panel text as the current row's comment and tags ultimodif with "Comentario" and
    ''' the user. The grid is not reloaded here.
    ''' </summary>
    Private Sub xGuardarComentario_Click(sender As Object, e As EventArgs) Handles xGuardarComentario.Click
        Dim sSQL2 As String
        Dim sMensaje As String
        sSQL2 = "UPDATE FMSPENDIENTESESP SET COMENTARIOS=@Comentario , ultimodif =@UltimoDif WHERE ID=@Id"
        Dim xConn As New SqlConnection(gsConexion)
        Dim SAD As New SqlCommand(sSQL2, xConn)
        SAD.Parameters.AddWithValue("@Comentario", xEditaComentario.Text)
        SAD.Parameters.AddWithValue("@UltimoDif", Format(Today(), "yyyy-MM-dd") & "  Comentario " & gsUsuario)
        SAD.Parameters.AddWithValue("@Id", xLista.CurrentRow.Cells("Ren").Value)
        Try

            xConn.Open()
            SAD.ExecuteNonQuery()
            ' The log entry is written only after the UPDATE has succeeded, since an exception
            ' skips this line.
            sMensaje = GrabaLog(Today(), Now(), xSucursal.Text, Today(), 0, 0, "ACTUALIZA COMENTARIO FMSPENDIENTESESP ID " & xLista.CurrentRow.Cells("Ren").Value & "'", "", 0, "", gsUsuario, "", "")

        Catch ex As Exception
            MsgBox("Error " & Err.Description)
        End Try
        xConn.Close()
        SAD = Nothing

        xLista.Enabled = True
        panelComentario.Visible = False
        xEditaComentario.Text = ""

    End Sub

    ''' <summary>
    ''' After a Yes confirmation, sets each selected row to RESTAURADA and writes one log entry per
    ''' row. ultimodif is left unchanged.
    ''' </summary>
    Private Sub RestaurarCitaToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RestaurarCitaToolStripMenuItem.Click
        Dim lID As Integer
        Dim sSQL As String = ""
        Dim xConn As New SqlConnection(gsConexion)
        Dim iContador As Integer
        Dim sMensaje As String
        Dim iNumSeleccion As Integer

        If xLista.SelectedRows.Count < 1 Then Exit Sub
        If MsgBox("Se van a RESTAURAR las citas seleccionadas." & vbCrLf & "¿Confirma esta acción?", MsgBoxStyle.YesNo) <> MsgBoxResult.Yes Then
            Exit Sub
        End If

        iNumSeleccion = xLista.SelectedRows.Count
        If iNumSeleccion = 0 Then Exit Sub


        For Each xlRdr As DataGridViewRow In Me.xLista.SelectedRows

            lID = xlRdr.Cells("Ren").Value

            sSQL = "UPDATE FmsPendientesEsp SET regStatus='RESTAURADA' WHERE id=@id"
            ' One connection is reused for every row and is opened and closed on each pass, so
            ' each row's update stands on its own.
            Dim SAD As New SqlCommand(sSQL, xConn)
            SAD.Parameters.AddWithValue("@id", lID)
            Try
                xConn.Open()
                SAD.ExecuteNonQuery()

                iContador = GrabaLog(Today(), Now(), gsSucursal, Format(Today(), "yyyy-MM-dd"), 0, 0, "PENDIENTE RESTAURADA", " ", 1, "", gsUsuario, "", "")
            Catch ex As Exception
                MsgBox("ERROR " & Err.Description)
            End Try
            xConn.Close()
            SAD = Nothing


        Next
        Call LlenaGrid()

    End Sub

    Private Sub xNOMOLESTAR_Click(sender As Object, e As EventArgs) Handles xNOMOLESTAR.Click
        Call CambiaStatus("NO MOLESTAR")

    End Sub

    ''' <summary>
    ''' First step of "call later": it asks for authorization, then shows panelMesallamar for the
    ''' user to pick a month and year. The save happens in xMesSeleccion_Click.
    ''' </summary>
    Private Sub xLLAMARDESPUES_Click(sender As Object, e As EventArgs) Handles xLLAMARDESPUES.Click
        'indicar en que mes se va a llamar

        FrmPasswordAutoriza.Tag = ""
        FrmPasswordAutoriza.ShowDialog()
        Dim pasword As String = FrmPasswordAutoriza.txtUsuario.Text

        If FrmPasswordAutoriza.Tag <> "SI" Then
            FrmPasswordAutoriza = Nothing
            Exit Sub
        End If
        FrmPasswordAutoriza = Nothing
        panelMesallamar.Visible = True

        panelPrincipal.Enabled = True
        panelMesallamar.Enabled = True

        panelMesallamar.BringToFront()
        Dim iMesllamar As Integer
        iMesllamar = Today.Month
        'pasa el cursor el mes actual
        xMesLlamada.Text = Format(Today(), "MMMM")

        MsgBox("Indique en que mes se le puede llamar al paciente y luego de clic en OK")

    End Sub

    ''' <summary>
    ''' Second step of "call later". It repeats the selection and role checks from CambiaStatus,
    ''' checks the year, then updates each selected row and closes the month panel.
    ''' </summary>
    Private Sub xMesSeleccion_Click(sender As Object, e As EventArgs) Handles xMesSeleccion.Click
        'es aqui donde va el for para guardar todo
        Dim s As Long
        Dim aOrig(3) As String
        Dim aDest(3) As String
        Dim iNumSeleccion As Integer

        If xLista.RowCount = 0 Then Exit Sub
        iNumSeleccion = xLista.SelectedCells.Count
        If iNumSeleccion = 0 Then Exit Sub
        ' The select-all check here does not need more than one selected cell, only more than one
        ' row.
        If xLista.AreAllCellsSelected(True) = True And xLista.RowCount > 1 Then
            MsgBox("Están seleccionadas todas las celdas, por favor solo seleccione las celdas que desea cambiar de estatus")
            Exit Sub
        End If


        If gsRolUsuario = "RECEPCION" Or gsRolUsuario = "RECEPCION DOMINGO" Then
            MsgBox("No tiene autorización para realizar esta acción")
            Exit Sub
        Else
            If xanioLlamada.Text = "" Then
                MessageBox.Show("Indique el año en que el paciente desea que le llamen")
                Exit Sub
            Else
                ' The year text is compared as a number with the current year, so a past year is
                ' refused while the current year or a later one passes.
                If xanioLlamada.Text < Today.Year Then
                    MessageBox.Show("No puede programar en una fecha anterior al año actual")
                    Exit Sub
                End If
            End If

        End If


        'Actualiza
        For Each xlRdr As DataGridViewRow In Me.xLista.SelectedRows
            s = xlRdr.Cells("Ren").Value
            Call IndicaMesLlamar(s)
        Next
        MsgBox("Actualización exitosa")
        Call LlenaGrid()
        panelMesallamar.Visible = False
        panelPrincipal.Enabled = True

    End Sub

    ''' <summary>
    ''' Sets the row to LLAMAR DESPUES and stores the month text, a space and the year text in
    ''' sigmesllam, which the grid shows as "Prox Llamada".
    ''' </summary>
    Private Sub IndicaMesLlamar(psID As Long)

        Dim sMensaje As String
        Dim sSql1 As String = ""
        sSql1 = "UPDATE FmsPendientesEsp SET regStatus='LLAMAR DESPUES', sigmesllam=@SigMes, ultimodif=@UltimoDif "
        sSql1 = sSql1 & " WHERE id=" & psID
        Dim xConn As New SqlConnection(gsConexion)
        Dim SAD As New SqlCommand(sSql1, xConn)
        SAD.Parameters.AddWithValue("@SigMes", xMesLlamada.Text & " " & xanioLlamada.Text)
        SAD.Parameters.AddWithValue("@UltimoDif", "Llamar despues " & Format(Today(), "yyyy-MM-dd") & "  " & gsUsuario)
        Try
            xConn.Open()
            SAD.ExecuteNonQuery()
        Catch ex As Exception
            MsgBox("ERROR " & Err.Description)
        End Try
        xConn.Close()
        SAD = Nothing

    End Sub
    Private Sub panelPrincipal_Paint(sender As Object, e As PaintEventArgs) Handles panelPrincipal.Paint

    End Sub

    ''' <summary>
    ''' Starts placing one row in the agenda. Rows already AGENDADA are refused, and a row with no
    ''' specialty first opens panelEspecialidad so one can be chosen.
    ''' </summary>
    Private Sub MenuAsignar_Click(sender As Object, e As EventArgs) Handles MenuAsignar.Click
        Dim sEspecialidad As String
        If xLista.SelectedRows.Count <> 1 Then
            Exit Sub

        End If
        If xLista.CurrentRow.Cells("regstatus").Value = "AGENDADA" Then
            MsgBox("No se puede asignar por segunda vez, la cita ya está asignada")
            Exit Sub
        End If

        sEspecialidad = xLista.CurrentRow.Cells("Especialidad").Value
        If sEspecialidad = "" Then
            MessageBox.Show("Favor de Seleccionar una Especialidad antes de asignarla a un espacio")
            xAsignaEspecialidad.Text = ""
            xAsignaDentista.Text = ""
            panelEspecialidad.Visible = True
            xLista.Enabled = False
            Exit Sub

        End If

        'es valido proseguir ya que la cita previamente ya tiene especialidad o general
        FrmAgDetalle.xMensajeCopia.Text = "Seleccione el lugar donde se asignará la cita y luego presione Asignar Cita"
        FrmAgDetalle.pMensajecopiando.Visible = True
        FrmAgDetalle.pMensajecopiando.BringToFront()
        FrmAgDetalle.panelPeriodos.Visible = False
        FrmAgDetalle.xPeriodos.Text = 1
        ' The Tag carries this form's name so FrmAgDetalle can tell which form started the copy.
        FrmAgDetalle.pMensajecopiando.Tag = Me.Name

        'Trae al frente el panel de periodos
        FrmAgDetalle.panelPeriodos.BringToFront()

        'Oculta este formulario
        Me.Visible = False


    End Sub

    Private Sub CopiarTelefonoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CopiarTelefonoToolStripMenuItem.Click
        If xLista.Rows.Count = 0 Then Exit Sub
        ' Clipboard.SetText rejects an empty string, so a row without a phone copies nothing.
        If xLista.CurrentRow.Cells("Telefono").Value = "" Then Exit Sub
        Clipboard.Clear()
        Clipboard.SetText(xLista.CurrentRow.Cells("Telefono").Value)
        ' The message repeats the number so the user can check what was copied.
        MsgBox("Se ha copiado el número de teléfono " & xLista.CurrentRow.Cells("Telefono").Value)
    End Sub

    Private Sub BuscarCitasToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles BuscarCitasToolStripMenuItem.Click

    End Sub

    Private Sub panelBuscar_Paint(sender As Object, e As PaintEventArgs) Handles panelBuscar.Paint

    End Sub

    Private Sub xLista_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles xLista.CellContentClick

    End Sub

    Private Sub CambiaEstatusToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CambiaEstatusToolStripMenuItem.Click

    End Sub

    ''' <summary>
    ''' CONSULTA GENERAL lists GENERAL dentists from the row's clinic. Any other specialty lists
    ''' every doctor with that specialty, whatever their clinic.
    ''' </summary>
    Private Sub xAsignaEspecialidad_SelectedIndexChanged(sender As Object, e As EventArgs) Handles xAsignaEspecialidad.SelectedIndexChanged
        If xAsignaEspecialidad.Text = "CONSULTA GENERAL" Then
            Call CargaOOGG()

        Else
            Call CargaEspecialistas()
        End If
    End Sub

    ''' <summary>
    ''' Refills xAsignaDentista with doctors of the chosen specialty, sorted by name, and adds a
    ''' blank item at the end so the dentist can be left empty.
    ''' </summary>
    Private Sub CargaEspecialistas()
        Dim xConn As New SqlConnection(gsConexion)
        Dim RsDentista As SqlDataReader
        Dim sSQl As String = ""
        Dim sDentista As String
        xAsignaDentista.Items.Clear()

        sSQl = "Select doc_nombre NOMBRE from fmsdoctores where  doc_especialidad=@Especialidad"
        sSQl = sSQl + " Order by doc_nombre "


        Dim SDA As New SqlCommand(sSQl, xConn)
        SDA.Parameters.AddWithValue("@Especialidad", xAsignaEspecialidad.Text)
        Try
            xConn.Open()
            RsDentista = SDA.ExecuteReader
            Do While RsDentista.Read
                sDentista = RsDentista("NOMBRE")
                xAsignaDentista.Items.Add(sDentista)
            Loop
            RsDentista.Close()
            xConn.Close()
            RsDentista = Nothing

        Catch ex As Exception
            xConn.Close()
            MsgBox("No hay recepcionistas asignadas a esa sucursal")
        End Try
        xAsignaDentista.Items.Add("")
    End Sub
    Private Sub CargaOOGG()

        ' With no clinic on the row, the method returns before clearing, so the dentist list keeps
        ' its previous items.
        If xLista.CurrentRow.Cells("Clinica").Value = "" Then Exit Sub
        Dim xConn As New SqlConnection(gsConexion)
        Dim RsDentista As SqlDataReader
        Dim sSQl As String = ""
        Dim sDentista As String

        xAsignaDentista.Items.Clear()

        ' GENERAL is written into the SQL text, and only the clinic is passed as a parameter.
        ' Unlike CargaEspecialistas, no blank item is added afterwards.
        sSQl = "Select doc_nombre NOMBRE from fmsdoctores where  doc_especialidad='" & "GENERAL" & "' and doc_sucursal=@Sucursal "
        sSQl = sSQl + " Order by doc_nombre "


        Dim SDA As New SqlCommand(sSQl, xConn)
        SDA.Parameters.AddWithValue("@Sucursal", xLista.CurrentRow.Cells("Clinica").Value)
        Try
            xConn.Open()
            RsDentista = SDA.ExecuteReader
            Do While RsDentista.Read
                sDentista = RsDentista("NOMBRE")
                xAsignaDentista.Items.Add(sDentista)
            Loop
            RsDentista.Close()
            xConn.Close()
            RsDentista = Nothing

        Catch ex As Exception
            xConn.Close()
            MsgBox("No hay recepcionistas asignadas a esa sucursal")
        End Try

    End Sub

    ''' <summary>
    ''' Writes the chosen specialty and dentist to one row without touching its status. It returns
    ''' True whenever the UPDATE raises no exception, even if no row matched the id.
    ''' </summary>
    Private Function ActualizaEspecialidad(pID As Long) As Boolean

        Dim sMensaje As String
        Dim sSql1 As String
        Dim xConn As New SqlConnection(gsConexion)


        sSql1 = "UPDATE FMSPENDIENTESESP SET especialidad=@Especialidad, dentista=@Dentista "
        sSql1 = sSql1 & " WHERE ID=" & pID & " "

        Dim SAD As New SqlCommand(sSql1, xConn)
        SAD.Parameters.AddWithValue("@Especialidad", xAsignaEspecialidad.Text)
        SAD.Parameters.AddWithValue("@Dentista", xAsignaDentista.Text)
        Try
            xConn.Open()
            SAD.ExecuteNonQuery()
            ActualizaEspecialidad = True
        Catch ex As Exception
            MsgBox("Error NO SE PUDO GRABAR LA ESPECIALIDAD DESEADA " & Err.Description)
            ActualizaEspecialidad = False
        End Try
        xConn.Close()

    End Function
    ''' <summary>
    ''' Saves the specialty for the current row, closes the panel and reloads the grid. It then
    ''' reselects the Clinica cell at the same index, since ordering by Ren normally keeps the row
    ''' in the same place.
    ''' </summary>
    Private Sub xAceptarEspecialidad_Click(sender As Object, e As EventArgs) Handles xAceptarEspecialidad.Click
        Dim lID As Long
        Dim iRenglon As Integer
        If xAsignaEspecialidad.Text = "" Then
            MessageBox.Show("Favor de indicar Especialidad")

            Exit Sub
        End If
        lID = xLista.CurrentRow.Cells("ren").Value
        If ActualizaEspecialidad(lID) = False Then
            MessageBox.Show("No se pudo asignar la especialidad, favor de informar a sistemas")
            Exit Sub
        End If
        xLista.Enabled = True
        iRenglon = xLista.CurrentRow.Index
        panelEspecialidad.Visible = False
        Call LlenaGrid()
        xLista.Rows(iRenglon).Cells(2).Selected = True
    End Sub

    ''' <summary>
    ''' Closes the specialty panel without saving and clears both combos for the next time it opens.
    ''' </summary>
    Private Sub xCancelarEspec_Click(sender As Object, e As EventArgs) Handles xCancelarEspec.Click
        xLista.Enabled = True
        panelEspecialidad.Visible = False
        xAsignaEspecialidad.Text = ""
        xAsignaDentista.Text = ""
    End Sub

    ''' <summary>
    ''' Restores the default filters and reloads at once, unlike calling Limpiar alone.
    ''' </summary>
    Private Sub xLimpiar_Click(sender As Object, e As EventArgs) Handles xLimpiar.Click
        Limpiar()
        Call LlenaGrid()
    End Sub
End Class
