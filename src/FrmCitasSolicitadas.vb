' Windows form that lists appointment requests from FMSCITASSOLICITUD and lets staff change their
' status. LlenaGrid builds the query from the filter controls (status, date, clinic, phone, name)
' and rebinds xLista; every action that writes to the database calls it again so the grid shows
' the new state. Actions read the grid's current or selected rows, so the selection must still be
' in place when they run. Requests can be scheduled through FrmAgDetalle (then ActualizaReg marks
' them AGENDADA), moved to one of two pending tables (then marked ELIMINADA), deleted with a
' reason, or marked ASIGNADA. The shared globals gsConexion, gsUsuario and gsRolUsuario supply the
' connection, the user stamped on each change and the role that gates the menus.
Imports System.ComponentModel
Imports System.Data.SqlClient
Public Class FrmCitasSolicitadas
    Private Sub SalirToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles SalirToolStripMenuItem1.Click

        Me.Close()
    End Sub

    Private Sub RefrescarToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RefrescarToolStripMenuItem.Click
        LlenaGrid()
    End Sub
    ''' <summary>
    ''' Rebuilds the grid from the filter controls. Plain text pieces are appended to a base SELECT,
    ''' and the clinic, phone and name values go in as parameters. The column order of the SELECT
    ''' matters because the visibility loop below addresses columns by index.
    ''' </summary>
    Private Sub LlenaGrid()
        Dim sWhere As String
        Dim sSQL As String
        Dim insTotal As Integer
        Dim insPendientes As Integer
        sWhere = ""
        ' An empty status filter is written back as TODAS. TODAS has no Case of its own, so it
        ' reaches Case Else and shows every status, blank included.
        If xFiltroStatus.Text = "" Then
            xFiltroStatus.Text = "TODAS"
        End If

        If xTelefono.Text <> "" Then
            ' A phone filter must have at least 10 characters. For example, "5551234" (7
            ' characters) shows the message and leaves the grid as it was. Longer values pass and
            ' are matched exactly.
            If xTelefono.Text.Length < 10 Then
                MsgBox("Si desea buscar un teléfono por favor tecléelo a 10 posiciones")
                Exit Sub
            End If

        End If

        sSQL = "SELECT id ID, fechaMovto FECHA, origenFecha FECHAORIGEN, origenClinica CLINICA, origenCubiculo CUBICULO, origenPeriodo PERIODO "
        sSQL = sSQL & " , origenHorario, origenDuracion, origenEspecialidad ESPECIALIDAD, origenDentista Dentista, origenUsuario, fechaDeseada, clinicaDeseada "
        sSQL = sSQL & " , cubiculoDeseado, periodoDeseado, horarioDeseado, duracionDeseada, especialidadDeseada, dentistaDeseado, tipoCita, recepcionista RECEPCIONISTA "
        sSQL = sSQL & " , fsusuario, telefono TELEFONO, cliente_id CLIENTE, cliente_nombre NOMBRE, notas NOTAS, estatus, userLastMov [Ultimo Movto], Motivo "
        sSQL = sSQL & " from FMSCITASSOLICITUD  "

        Select Case xFiltroStatus.Text
            Case "PENDIENTES"

                sSQL = sSQL & " where estatus IN ('PENDIENTE','') "
            Case "AGENDADAS"
                sSQL = sSQL & " where estatus ='AGENDADA' "
            Case "ELIMINADAS"
                sSQL = sSQL & " where estatus ='ELIMINADA' "
            Case "TODO", "TODOS"
                sSQL = sSQL & " where estatus <>'' "
            Case Else
                sSQL = sSQL & " where 1=1 "
        End Select

        ' The date filter applies only when the picker's checkbox is ticked. It compares
        ' fechamovto to the picked day in yyyy-MM-dd form.
        If xFecha.Checked Then
            sSQL = sSQL & " AND fechamovto='" & Format(xFecha.Value, "yyyy-MM-dd") & "' "
        End If
        If xSucursal.Text = "" Then
            xSucursal.Text = "TODAS"
        End If
        If xSucursal.Text <> "TODAS" Then
            sSQL = sSQL & " AND origenClinica=@clinica"
        End If

        If xTelefono.Text <> "" Then
            sSQL = sSQL & " And telefono =@telefono"
        End If

        If xNombre.Text <> "" Then
            ' The name filter is a substring match. For example, "PEREZ" matches any
            ' cliente_nombre that contains PEREZ.
            sSQL = sSQL & " and cliente_nombre Like '%' + @nombre + '%'"
        End If

        sSQL = sSQL & " Order by id"

        Dim cn As New SqlConnection(gsConexion)
        cn.Open()
        Dim cmd As New SqlCommand
        cmd.CommandText = sSQL
        cmd.CommandType = CommandType.Text
        cmd.Connection = cn
        ' All three parameters are bound on every call, whether or not their clause was added
        ' above.
        cmd.Parameters.AddWithValue("@clinica", xSucursal.Text)
        cmd.Parameters.AddWithValue("@telefono", xTelefono.Text)
        cmd.Parameters.AddWithValue("@nombre", xNombre.Text)

        Dim cs As New SqlDataAdapter(cmd)
        Dim ds As New DataSet
        Try
            cs.Fill(ds)
        Finally
            cn.Close()
        End Try

        xLista.DataSource = ds.Tables(0).DefaultView
        xBarraMsg.Text = xLista.Rows.Count & " Registros"
        ' Indexes follow the SELECT order. 1 FECHA, 3 CLINICA, 8 ESPECIALIDAD, 9 Dentista, 17
        ' especialidadDeseada, 18 dentistaDeseado, 20 RECEPCIONISTA, 22 TELEFONO, 23 CLIENTE, 24
        ' NOMBRE, 25 NOTAS and 26 estatus stay visible. Index 0 (ID) and 27–28 (Ultimo Movto,
        ' Motivo) are not touched here, so adding a column to the SELECT shifts this mapping.
        For i = 1 To 26
            xLista.Columns(i).Visible = False
        Next

        For i = 1 To 26
            Select Case i
                Case 1, 3, 8, 9, 17, 18, 20, 22, 23, 24, 25, 26
                    xLista.Columns(i).Visible = True
                Case Else
                    xLista.Columns(i).Visible = False
            End Select

        Next
        xLista.Refresh()
    End Sub
    Private Sub Label1_Click(sender As Object, e As EventArgs)

    End Sub
    Private Sub FrmCitasSolicitadas_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The first load shows only pending requests. The status filter is set before LlenaGrid so
        ' the query uses it.
        xFiltroStatus.Text = "PENDIENTES"
        LlenaGrid()
        xMenuContextual.Enabled = True
        ' The RECEPCION role cannot schedule, send to pending or mark as assigned.
        ' xMenuContextual_Opening also suppresses the context menu for this role.
        If gsRolUsuario = "RECEPCION" Then
            MnuAsignaCita.Enabled = False
            MenuEnviarPendientes.Enabled = False
            MnuMarcarComoAsignada.Enabled = False

        Else
            MnuAsignaCita.Enabled = True
            MenuEnviarPendientes.Enabled = True
            MnuMarcarComoAsignada.Enabled = True

        End If
    End Sub

    ''' <summary>
    ''' Starts scheduling one request. Exactly one row must be selected, and a request already
    ''' AGENDADA is refused. The real placement happens in FrmAgDetalle, and ActualizaReg later
    ''' stamps the status.
    ''' </summary>
    Private Sub MnuAsignaCita_Click(sender As Object, e As EventArgs) Handles MnuAsignaCita.Click
        Dim dtcita As String
        Dim sRecepcion As String

        If xLista.SelectedRows.Count <> 1 Then
            Exit Sub
        End If

        If xLista.CurrentRow.Cells("estatus").Value = "AGENDADA" Then
            MsgBox("No se puede asignar por segunda vez, la cita ya está asignada")
            Exit Sub
        End If

        Dim susuario As String
        ' UserSecundario returns "" when the lookup fails. In that case both checks below are
        ' skipped, including the comparison of the row's receptionist with the current user.
        susuario = UserSecundario(gsUsuario)
        sRecepcion = xLista.CurrentRow.Cells("recepcionista").Value
        If susuario <> "" Then
            ' Blocks scheduling when the request was entered by the user's linked secondary login
            ' or by the user personally.
            If susuario = sRecepcion Or sRecepcion = gsUsuario Then
                MessageBox.Show("CUIDADO!!!" & vbNewLine & "No puede asignar una cita solicitada por este usuario")
                Exit Sub
            End If
        End If
        FrmAgDetalle.xMensajeCopia.Text = "Seleccione el lugar donde se asignará la cita y luego presione Asignar Cita"
        FrmAgDetalle.pMensajecopiando.Visible = True
        FrmAgDetalle.pMensajecopiando.BringToFront()
        FrmAgDetalle.panelPeriodos.Visible = False
        FrmAgDetalle.xPeriodos.Text = 1
        ' Stores this form's name in the panel's Tag and then hides rather than closes this form.
        ' The grid and its current row therefore stay available for ActualizaReg.
        FrmAgDetalle.pMensajecopiando.Tag = Me.Name
        FrmAgDetalle.panelPeriodos.BringToFront()
        Me.Visible = False

    End Sub


    ''' <summary>
    ''' Returns loginsec for the given login from fsusuarios, using gsConn rather than gsConexion.
    ''' If there is no row, Read returns False and reading the column throws. A NULL loginsec also
    ''' fails to convert to String. Both cases land in the Catch, show the message and return "".
    ''' </summary>
    Private Function UserSecundario(ByVal psUsuario As String) As String
        Dim sSQL As String
        Dim sRes As String
        sRes = ""
        Dim conn As String = gsConn
        Dim conSQL As New SqlConnection(conn)
        Dim rs As SqlDataReader

        sSQL = "Select loginsec from fsusuarios where  login=@login"

        Dim cmd As SqlCommand

        cmd = New SqlCommand(sSQL, conSQL)
        cmd.Parameters.AddWithValue("@login", psUsuario)
        Try
            conSQL.Open()
            rs = cmd.ExecuteReader()
            rs.Read()
            sRes = rs("loginsec")
            rs.Close()
            conSQL.Close()

        Catch ex As Exception
            conSQL.Close()
            MsgBox("Error en el registro del usuario, puede continuar pero debe informar a SISTEMAS Codigo de Error " & Me.Name & " UserSecFunction ...")
        End Try

        Return sRes
    End Function

    Private Sub xPeriodosCancelar_Click(sender As Object, e As EventArgs) Handles xPeriodosCancelar.Click
        panelPeriodos.Visible = False
    End Sub

    Private Sub xPeriodos_SelectedIndexChanged(sender As Object, e As EventArgs) Handles xPeriodos.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Repeats the FrmAgDetalle hand-off from MnuAsignaCita, without the periods panel setup.
    ''' </summary>
    Private Sub xPeriodosAceptar_Click(sender As Object, e As EventArgs) Handles xPeriodosAceptar.Click
        FrmAgDetalle.xMensajeCopia.Text = "Seleccione el lugar donde se asignará la cita y luego presione Asignar Cita"
        FrmAgDetalle.pMensajecopiando.Visible = True
        FrmAgDetalle.pMensajecopiando.Tag = Me.Name
        Me.Visible = False
    End Sub

    ''' <summary>
    ''' Public entry that marks the current grid row AGENDADA and stamps the current user. It relies
    ''' on xLista.CurrentRow still pointing at the request chosen in MnuAsignaCita.
    ''' </summary>
    Public Sub ActualizaReg()
        Dim sSQL As String
        Dim scliente As String
        Dim sfecha As String
        Dim slugar As String
        Dim inConta As Integer
        Dim inErrores As Integer
        scliente = ""
        slugar = ""
        inErrores = 0
        sSQL = "UPDATE FmsCitasSolicitud SET estatus='AGENDADA' , userlastmov=@usuario "
        sSQL = sSQL + " WHERE id=@id"

        Dim cn As New SqlConnection(gsConexion)
        Dim cmd As New SqlCommand(sSQL, cn)
        cmd.Parameters.AddWithValue("@usuario", gsUsuario)
        cmd.Parameters.AddWithValue("@id", xLista.CurrentRow.Cells("ID").Value)
        Try

            cn.Open()
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            MsgBox("Error " & Err.Description)
        End Try

        cn.Close()
        cmd = Nothing
        inConta = (inConta + 1)
        LlenaGrid()
        Me.Close()

    End Sub

    Private Sub MenuEnviarPendientes_Click(sender As Object, e As EventArgs) Handles MenuEnviarPendientes.Click
        If xLista.SelectedRows.Count <> 1 Then
            MsgBox("Seleccione solo 1 registro para enviar a pendientes")
            Exit Sub
        End If
        AgregarPendientes()

    End Sub

    ''' <summary>
    ''' Copies the selected request into a pending list and then marks the request ELIMINADA so it
    ''' leaves the PENDIENTES view. CONSULTA GENERAL requests go to fmsogpdtes, and any other
    ''' specialty goes to FmsPendientesEsp.
    ''' </summary>
    Private Sub AgregarPendientes()
        Dim pid As Long
        Dim sSQL As String
        Dim sMedioContacto As String
        Dim sHorarioDeseado As String
        Dim sRow As String
        sRow = ""

        Dim sespecialidad As String
        ' Cell values are read before the Try, so they are converted to the declared types outside
        ' the error handler.
        sespecialidad = xLista.CurrentRow.Cells("especialidadDeseada").Value

        sSQL = ""

        Dim sFechaCaptura As String
        sFechaCaptura = Format(Today, "yyyy-MM-dd")
        Dim sClinica As String
        sClinica = xLista.CurrentRow.Cells("clinicaDeseada").Value
        Dim sRecepcionista As String
        sRecepcionista = xLista.CurrentRow.Cells("recepcionista").Value
        Dim OGRecepcion As String
        OGRecepcion = sRecepcionista
        Dim OGDentista As String
        OGDentista = xLista.CurrentRow.Cells("dentistadeseado").Value

        Dim sEspecialista As String

        Dim sDentista As String
        sDentista = xLista.CurrentRow.Cells("Dentista").Value
        sDentista = Trim(sDentista)

        Dim sNombre As String
        sNombre = xLista.CurrentRow.Cells("NOMBRE").Value


        Dim sCliente As String
        sCliente = xLista.CurrentRow.Cells("CLIENTE").Value
        Dim sTelefono As String
        sTelefono = xLista.CurrentRow.Cells("telefono").Value
        Dim sTipoCita As String
        sTipoCita = xLista.CurrentRow.Cells("tipoCita").Value
        Dim sNotas As String
        sNotas = xLista.CurrentRow.Cells("notas").Value
        Dim insDuracion As Integer
        insDuracion = xLista.CurrentRow.Cells("duracionDeseada").Value
        Dim insCubiculo As Integer
        insCubiculo = xLista.CurrentRow.Cells("cubiculoDeseado").Value
        Dim inPeriodo As Integer
        inPeriodo = xLista.CurrentRow.Cells("periodoDeseado").Value
        Dim sHorario As String
        sHorario = xLista.CurrentRow.Cells("horariodeseado").Value

        Dim sComentarios As String
        sComentarios = xLista.CurrentRow.Cells("notas").Value

        ' Without a specialty the insert cannot choose a table. The specialty panel is opened and
        ' the grid locked, and the user must send the row again after saving one in
        ' xAceptarEspecialidad.
        If sespecialidad = "" Then
            MessageBox.Show("Favor de Seleccionar una Especialidad para esta cita antes de Agregarla a Pendientes")
            xAsignaEspecialidad.Text = ""
            xAsignaDentista.Text = ""
            panelEspecialidad.Visible = True
            xLista.Enabled = False
            Exit Sub
        Else
            If sespecialidad = "CONSULTA GENERAL" Then


                ' General-consultation target. procedimiento receives tipoCita, Comentarios
                ' receives the notes, Telefono2 is blank and origen is fixed to RECEPCION
                ' REASIGNA.
                sSQL = "INSERT INTO fmsogpdtes (Fecha_Captura,Clinica,recep_login,Recepcionista,Odontologo,pac_NombreCompleto,Telefono,Telefono2,"
                sSQL = sSQL & " especialidad,procedimiento,Comentarios,regStatus,origen)"
                sSQL = sSQL & " VALUES ( @fechaCaptura,@clinica"
                sSQL = sSQL & ",@recepLogin,@recepcionista,@dentista,"
                sSQL = sSQL & "@nombre,@telefono,'',@especialidad"
                sSQL = sSQL & ",@tipoCita,@notas,"
                sSQL = sSQL & "'PENDIENTE','RECEPCION REASIGNA')"

            Else

                ' Specialist target. rango receives the desired schedule, and both dentista and
                ' Especialista receive dentistadeseado. OG_Refiere receives the trimmed Dentista
                ' column, and several bookkeeping columns get fixed literals (orden 1, idnocf 0,
                ' origen SOLICITADAS).
                sSQL = "INSERT INTO FmsPendientesEsp (Fecha_Captura,Clinica,cubiculo,dentista,periodo,rango,especialidad,telefono,cliente_clave,"
                sSQL = sSQL & " cliente_nombre,estado,notas,duracion,fsusuario,procedimiento,Calificacion,ID_CITA,medioContacto,reasignaciones,orden,"
                sSQL = sSQL & " recep_login,Recepcionista,OG_Refiere,Telefono2,Especialista,Comentarios,regStatus,origen,sigmesllam,ultimodif,idnocf)"
                sSQL = sSQL & " VALUES ( @fechaCaptura,@clinica,@cubiculo,@dentista,@periodo,@horario,"
                sSQL = sSQL & "@especialidad,@telefono,@cliente,@nombre,'',"
                sSQL = sSQL & "@comentarios,@duracion"
                sSQL = sSQL & ",@fsusuario,@tipoCita"
                sSQL = sSQL & ",'','','',0,1,@recepLogin,"
                sSQL = sSQL & "@recepcionista,@dentistaOrigen,'',@dentista,''"
                sSQL = sSQL & ",'PENDIENTE'"
                sSQL = sSQL & " ,'SOLICITADAS','','',0)"


            End If

            Try
                Dim cn As New SqlConnection(gsConexion)
                Dim cmd As New SqlCommand(sSQL, cn)
                ' Every parameter is bound for both statements, and each statement uses only the
                ' names it references. fsusuario has "" appended so that a NULL cell becomes an
                ' empty string.
                cmd.Parameters.AddWithValue("@fechaCaptura", sFechaCaptura)
                cmd.Parameters.AddWithValue("@clinica", sClinica)
                cmd.Parameters.AddWithValue("@cubiculo", insCubiculo)
                cmd.Parameters.AddWithValue("@periodo", inPeriodo)
                cmd.Parameters.AddWithValue("@horario", sHorario)
                cmd.Parameters.AddWithValue("@especialidad", sespecialidad)
                cmd.Parameters.AddWithValue("@telefono", sTelefono)
                cmd.Parameters.AddWithValue("@cliente", sCliente)
                cmd.Parameters.AddWithValue("@nombre", sNombre)
                cmd.Parameters.AddWithValue("@notas", sNotas)
                cmd.Parameters.AddWithValue("@comentarios", sComentarios)
                cmd.Parameters.AddWithValue("@duracion", insDuracion)
                cmd.Parameters.AddWithValue("@fsusuario", xLista.CurrentRow.Cells("fsusuario").Value & "")
                cmd.Parameters.AddWithValue("@tipoCita", sTipoCita)
                cmd.Parameters.AddWithValue("@recepLogin", sRecepcionista)
                cmd.Parameters.AddWithValue("@recepcionista", OGRecepcion)
                cmd.Parameters.AddWithValue("@dentista", OGDentista)
                cmd.Parameters.AddWithValue("@dentistaOrigen", Trim(xLista.CurrentRow.Cells("Dentista").Value))
                Try
                    cn.Open()
                    cmd.ExecuteNonQuery()
                Finally
                    cn.Close()
                End Try
                cmd = Nothing

                Dim inRow As Integer
                Dim inColumnCurr As Integer
                Dim sIdCita As String
                inRow = xLista.CurrentRow.Index
                inColumnCurr = xLista.CurrentCell.ColumnIndex
                sIdCita = xLista.Rows(inRow).Cells("id").Value
                ' The status is changed only after the insert succeeded. An insert failure jumps
                ' to the Catch and leaves the request as it was. AsignaEstatus reports its own
                ' errors and does not stop the success message.
                AsignaEstatus(sIdCita, "ELIMINADA")
                LlenaGrid()
                MsgBox("Los datos se guardaron con éxito")


            Catch ex As Exception
                MsgBox("ERROR " & ex.Message)
            End Try
        End If

    End Sub
    ''' <summary>
    ''' Sets any status on one request and stamps the current user. Failures are shown but not
    ''' returned, so callers continue regardless.
    ''' </summary>
    Private Sub AsignaEstatus(psID As Long, psStatusNuevo As String)
        Dim sSQL As String
        sSQL = ""
        sSQL = "UPDATE FMSCITASSOLICITUD SET Estatus=@estatus,  userlastmov=@usuario  "
        sSQL = sSQL & " WHERE id=@id"

        Dim cn As New SqlConnection(gsConexion)
        Dim cmd As New SqlCommand(sSQL, cn)
        cmd.Parameters.AddWithValue("@estatus", psStatusNuevo)
        cmd.Parameters.AddWithValue("@usuario", gsUsuario)
        cmd.Parameters.AddWithValue("@id", psID)
        Try
            cn.Open()
            cmd.ExecuteNonQuery()


        Catch ex As Exception
            MsgBox("ERROR " & Err.Description)

        End Try

        cn.Close()
        cmd = Nothing

    End Sub

    ''' <summary>
    ''' Opens the new-request dialog modally, with its clinic prefilled from FrmAgDetalle's branch.
    ''' The grid is refreshed after the dialog closes so the new request can appear.
    ''' </summary>
    Private Sub MenuAgregar_Click(sender As Object, e As EventArgs) Handles MenuAgregar.Click
        FrmCitaSolicNueva.Limpiar()
        FrmCitaSolicNueva.xSucursal.Text = FrmAgDetalle.xSucursal.Text
        FrmCitaSolicNueva.ShowDialog()
        LlenaGrid()
    End Sub

    ''' <summary>
    ''' Cancelling Opening keeps the context menu from appearing at all for the RECEPCION role.
    ''' </summary>
    Private Sub xMenuContextual_Opening(sender As Object, e As CancelEventArgs) Handles xMenuContextual.Opening
        If gsRolUsuario = "RECEPCION" Then
            e.Cancel = True

        End If
    End Sub

    ''' <summary>
    ''' Deletes every selected request by setting ESTATUS to ELIMINADA and recording the reason and
    ''' the user. A log entry is written for each row.
    ''' </summary>
    Private Sub MnuEliminarSolicitud_Click(sender As Object, e As EventArgs) Handles MnuEliminarSolicitud.Click
        Dim sSQL As String
        Dim inId As Integer
        sSQL = ""
        Dim cn As New SqlConnection(gsConexion)
        If xLista.SelectedRows.Count < 1 Then
            Exit Sub
        End If

        If gsRolUsuario <> "SISTEMAS" And gsRolUsuario <> "GERENCIA" Then
        End If
        Dim inRow As Integer = xLista.SelectedRows.Count
        If inRow = 0 Then Exit Sub
        Dim inGrabadoLOG As Integer
        Dim motivo As String
        Dim psCie As String
        motivo = InputBox("Indique el motivo de eliminación", "Causa de Eliminación")


        ' A reason is required. For example, a 60-character reason keeps its first 50 characters
        ' and is then uppercased before it is stored and logged.
        If motivo = "" Then
            MsgBox("Debe indicar un motivo de eliminación")
            Exit Sub
        End If
        If motivo.Length > 50 Then
            motivo = Mid(motivo, 1, 50)

        End If
        motivo = UCase(motivo)

        For Each dRow As DataGridViewRow In xLista.SelectedRows


            ' A receptionist may delete only their own requests. The first foreign row stops the
            ' loop, so rows processed before it stay deleted and rows after it are left alone.
            If gsRolUsuario = "RECEPCION" Then
                'solo se puede eliminar cita de la recepcionista asignada
                'El cliente llamara a la recepcionista pertinente
                If gsUsuario <> dRow.Cells("RECEPCIONISTA").Value Then
                    MessageBox.Show("Esta cita corresponde a " & dRow.Cells("RECEPCIONISTA").Value & " por el momento usted no puede eliminarla.")
                    Exit For
                End If
            End If

            inId = dRow.Cells("id").Value
            sSQL = "UPDATE FMSCITASSOLICITUD  SET ESTATUS='ELIMINADA', userlastmov=@usuario, motivo=@motivo  WHERE id=@id"
            ' One connection is reused, opened and closed for each row.
            Dim cmd As SqlCommand = New SqlCommand(sSQL, cn)
            cmd.Parameters.AddWithValue("@usuario", gsUsuario)
            cmd.Parameters.AddWithValue("@motivo", motivo)
            cmd.Parameters.AddWithValue("@id", inId)

            Try

                cn.Open()
                cmd.ExecuteNonQuery()

                ' The log is written inside the same Try, so it is recorded only when the update
                ' did not throw.
                inGrabadoLOG = GrabaLog(Today, Now, gsSucursal, Format(Today, "yyyy-MM-dd"), 0, 0, "SOLICITUD ELIMINADA " & motivo, " ", 1, "", gsUsuario, "", "")
            Catch ex As Exception
                MsgBox("ERROR " & Err.Description)
            End Try

            cn.Close()
            cmd = Nothing
        Next


        LlenaGrid()


    End Sub

    Private Sub MnuMarcarComoAsignada_Click(sender As Object, e As EventArgs) Handles MnuMarcarComoAsignada.Click
        Dim sSQL As String
        Dim inId As Integer
        sSQL = ""
        Dim cn As New SqlConnection(gsConexion)
        If xLista.SelectedRows.Count < 1 Then
            Exit Sub
        End If

        ' Roles other than SISTEMAS and GERENCIA need authorization. FrmPasswordAutoriza must
        ' leave "SI" in its Tag, which is cleared before the dialog opens. Assigning Nothing to
        ' the default form instance discards it, so the next use starts fresh.
        If gsRolUsuario <> "SISTEMAS" And gsRolUsuario <> "GERENCIA" Then
            FrmPasswordAutoriza.Tag = ""
            FrmPasswordAutoriza.ShowDialog()
            If FrmPasswordAutoriza.Tag <> "SI" Then

                FrmPasswordAutoriza = Nothing
                Exit Sub
            End If

            FrmPasswordAutoriza = Nothing
        End If

        Dim inRow As Integer = xLista.SelectedRows.Count
        If inRow = 0 Then Exit Sub
        Dim inGrabadoLOG As Integer
        For Each dRow As DataGridViewRow In xLista.SelectedRows

            inId = dRow.Cells("id").Value


            sSQL = "UPDATE FMSCITASSOLICITUD  SET ESTATUS='ASIGNADA' , userlastmov=@usuario  WHERE id=@id"
            Dim cmd As SqlCommand = New SqlCommand(sSQL, cn)
            cmd.Parameters.AddWithValue("@usuario", gsUsuario)
            cmd.Parameters.AddWithValue("@id", inId)

            Try

                cn.Open()
                cmd.ExecuteNonQuery()

                inGrabadoLOG = GrabaLog(Today, Now, gsSucursal, Format(Today, "yyyy-MM-dd"), 0, 0, "SOLICITUD MARCADA ASIGNADA", " ", 1, "", gsUsuario, "", "")
            Catch ex As Exception
                MsgBox("ERROR " & Err.Description)
            End Try

            cn.Close()
            cmd = Nothing
        Next

        LlenaGrid()
    End Sub

    Private Sub Label1_Click_1(sender As Object, e As EventArgs) Handles Label1.Click

    End Sub

    Private Sub xFiltrar_Click(sender As Object, e As EventArgs) Handles xFiltrar.Click
        LlenaGrid()
    End Sub

    Private Sub xLista_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles xLista.CellContentClick

    End Sub

    Private Sub Panel1_Paint(sender As Object, e As PaintEventArgs) Handles Panel1.Paint

    End Sub

    Private Sub FrmCitasSolicitadas_Activated(sender As Object, e As EventArgs) Handles MyBase.Activated

    End Sub


    ''' <summary>
    ''' Refills the dentist list for the chosen specialty. CONSULTA GENERAL lists GENERAL doctors of
    ''' the request's desired clinic, and any other specialty lists its doctors from every branch.
    ''' </summary>
    Private Sub xAsignaEspecialidad_SelectedIndexChanged(sender As Object, e As EventArgs) Handles xAsignaEspecialidad.SelectedIndexChanged

        If xAsignaEspecialidad.Text = "CONSULTA GENERAL" Then
            CargaOOGG()
        Else
            CargaEspecialistas()
        End If
    End Sub

    Private Sub CargaEspecialistas()
        Dim sSQL As String
        Dim sNombre As String
        Dim conn As String = gsConexion
        Dim conSQL As New SqlConnection(conn)
        Dim rs As SqlDataReader

        ' The list is cleared before querying. A blank item is appended at the end so a dentist
        ' can be left unspecified.
        xAsignaDentista.Items.Clear()

        sSQL = "Select doc_nombre NOMBRE from fmsdoctores where  doc_especialidad=@especialidad"
        sSQL = sSQL & " Order by doc_nombre "
        Dim cmd As SqlCommand
        cmd = New SqlCommand(sSQL, conSQL)
        cmd.Parameters.AddWithValue("@especialidad", xAsignaEspecialidad.Text)
        Try
            conSQL.Open()
            rs = cmd.ExecuteReader()

            While rs.Read()
                sNombre = rs("NOMBRE")
                xAsignaDentista.Items.Add(sNombre)
            End While
            rs.Close()
            conSQL.Close()
            rs = Nothing

        Catch ex As Exception
            conSQL.Close()
            MsgBox("No hay recepcionistas asignadas a esa sucursal")
        End Try
        xAsignaDentista.Items.Add("")
    End Sub

    ''' <summary>
    ''' Returns before clearing when the row has no desired clinic, so the previous list stays in
    ''' place. Unlike CargaEspecialistas, no blank item is added.
    ''' </summary>
    Private Sub CargaOOGG()
        If xLista.CurrentRow.Cells("clinicaDeseada").Value = "" Then
            Exit Sub
        End If
        Dim sSQL As String
        Dim sNombre As String
        Dim conn As String = gsConexion
        Dim conSQL As New SqlConnection(conn)
        Dim rs As SqlDataReader

        xAsignaDentista.Items.Clear()

        sSQL = "Select doc_nombre NOMBRE from fmsdoctores where  doc_especialidad='GENERAL' and doc_sucursal=@sucursal "
        sSQL = sSQL & " Order by doc_nombre "
        Dim cmd As SqlCommand
        cmd = New SqlCommand(sSQL, conSQL)
        cmd.Parameters.AddWithValue("@sucursal", xLista.CurrentRow.Cells("clinicaDeseada").Value)
        Try
            conSQL.Open()
            rs = cmd.ExecuteReader()

            While rs.Read()
                sNombre = rs("NOMBRE")
                xAsignaDentista.Items.Add(sNombre)
            End While
            rs.Close()
            conSQL.Close()
            rs = Nothing

        Catch ex As Exception
            conSQL.Close()
            MsgBox("No hay recepcionistas asignadas a esa sucursal")
        End Try

    End Sub

    ''' <summary>
    ''' Saves the chosen specialty and dentist for the current row, then unlocks the grid. The
    ''' dentist may be empty, but the specialty may not.
    ''' </summary>
    Private Sub xAceptarEspecialidad_Click(sender As Object, e As EventArgs) Handles xAceptarEspecialidad.Click
        If xAsignaEspecialidad.Text = "" Then
            MessageBox.Show("Favor de indicar Especialidad")
            Exit Sub
        End If

        Dim lnIDCITAS As Long
        lnIDCITAS = xLista.CurrentRow.Cells("ID").Value
        Dim filaact As Integer

        If ActualizaEspecialidad(lnIDCITAS) = False Then
            MessageBox.Show("No se pudo asignar la especialidad, favor de informar a sistemas")
            Exit Sub
        End If


        xLista.Enabled = True
        ' The row is remembered by position, not by ID. After LlenaGrid the same index is
        ' reselected, which is the same request only if the filtered, id-ordered list keeps it in
        ' that place.
        filaact = xLista.CurrentRow.Index
        panelEspecialidad.Visible = False
        LlenaGrid()
        xLista.Rows(filaact).Cells("especialidadDeseada").Selected = True
    End Sub
    ''' <summary>
    ''' Returns True when the UPDATE runs without an exception, even if no row had that ID. It
    ''' returns False after showing the error. The connection is closed in both cases.
    ''' </summary>
    Private Function ActualizaEspecialidad(pID As Long) As Boolean
        Dim sSQL As String
        Dim cn As New SqlConnection(gsConexion)

        sSQL = "UPDATE FmsCitasSolicitud SET especialidadDeseada=@especialidad, dentistaDeseado=@dentista "
        sSQL = sSQL + " WHERE ID=@id "
        Dim cmd As New SqlCommand(sSQL, cn)
        cmd.Parameters.AddWithValue("@especialidad", xAsignaEspecialidad.Text)
        cmd.Parameters.AddWithValue("@dentista", xAsignaDentista.Text)
        cmd.Parameters.AddWithValue("@id", pID)
        Try
            cn.Open()
            cmd.ExecuteNonQuery()
            ActualizaEspecialidad = True
        Catch ex As Exception
            MsgBox("Error NO SE PUDO GRABAR LA ESPECIALIDAD DESEADA " & Err.Description)
            ActualizaEspecialidad = False
        Finally
            cn.Close()
        End Try

    End Function

    ''' <summary>
    ''' Closes the specialty panel without saving and unlocks the grid that AgregarPendientes or the
    ''' menu item had disabled.
    ''' </summary>
    Private Sub xCancelarEspec_Click(sender As Object, e As EventArgs) Handles xCancelarEspec.Click
        xLista.Enabled = True
        panelEspecialidad.Visible = False
        xLista.Enabled = True
        panelEspecialidad.Visible = False
    End Sub

    ''' <summary>
    ''' Opens the specialty panel with blank choices and locks the grid, so the current row cannot
    ''' change while the panel is open.
    ''' </summary>
    Private Sub IndicarEspecialidadToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles IndicarEspecialidadToolStripMenuItem.Click
        xAsignaEspecialidad.Text = ""
        xAsignaDentista.Text = ""
        panelEspecialidad.Visible = True
        xLista.Enabled = False
    End Sub

    ''' <summary>
    ''' Restores the defaults used at load time (PENDIENTES, all branches, no phone, no name, no
    ''' date) and reloads the grid.
    ''' </summary>
    Private Sub xLimpiar_Click(sender As Object, e As EventArgs) Handles xLimpiar.Click
        xFiltroStatus.Text = "PENDIENTES"
        xEspecialidad.Text = "TODAS"
        xSucursal.Text = "TODAS"
        xTelefono.Text = ""
        xNombre.Text = ""
        xFecha.Checked = False
        LlenaGrid()
    End Sub
End Class
