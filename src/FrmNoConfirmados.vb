' Lists rows held in fmsNoconfirmadas and moves unconfirmed agenda appointments into it or back
' out. LlenaGrid builds a parameterized query from the filter controls and binds the result to
' xLista; every action ends by calling it again so the grid reflects the database.
' ProcesaNoConfirmadas copies one day's WhatsApp-notified appointments into fmsNoconfirmadas and
' relabels them in fsAgendaCitas, once per date, after password authorization.
' RevivirCitaToolStripMenuItem_Click writes a selected row back over its original agenda slot, but
' only when CitaLibre finds that slot empty.
Imports System.Data.SqlClient
Public Class FrmNoConfirmados

    Private Sub FrmNoConfirmados_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Call LlenaGrid()

    End Sub


    Private Sub LlenaGrid()
        Dim ls_sql As String
        Dim ls_where As String = ""

        If xFiltroStatus.Text = "" Then
            xFiltroStatus.Text = "TODAS"
        End If

        'validar que el telefono continenga 10 digitos
        If xTelefono.Text <> "" Then
            ' Only numbers shorter than 10 characters are rejected; longer text passes and is
            ' matched exactly by the telefono condition.
            If xTelefono.Text.Length < 10 Then
                MsgBox("Si desea buscar un teléfono por favor tecléelo a 10 posiciones")
                Exit Sub
            End If
        End If
        ' The leading ID<>'' condition lets every later filter be appended with AND, whichever of
        ' them are included.
        ls_sql = "SELECT * from fmsNoconfirmadas "
        ls_sql = ls_sql & " WHERE ID<>'' "
        ls_sql = ls_sql & " And especialidad in('CONSULTA GENERAL','') "
        If xFecha.Checked = True Then
            ls_sql = ls_sql & " AND Fecha=@fecha "
        End If
        If xSucursal.Text = "" Then
            xSucursal.Text = "TODAS"
        End If
        ' An empty branch box is normalized to TODAS, which means no branch condition at all.
        If xSucursal.Text <> "TODAS" Then
            ls_sql = ls_sql & " AND SUCURSAL=@sucursal"
        End If

        ls_sql = ls_sql & " AND "

        ' The dropdown accepts both "NO CONFIRMADAS" and "NOCONFIRMADAS", and both map to the
        ' stored status 'NO CONFIRMADA' that ProcesaNoConfirmadas writes.
        Select Case xFiltroStatus.Text
            Case "TODAS"
                ls_sql = ls_sql & " regStatus <>'' "
            Case "EN PENDIENTES"
                ls_sql = ls_sql & " regStatus ='EN PENDIENTES' "
            Case "NO CONFIRMADAS", "NOCONFIRMADAS"
                ls_sql = ls_sql & " regStatus ='NO CONFIRMADA' "
        End Select

        If xTelefono.Text <> "" Then
            ls_sql = ls_sql & " And telefono =@telefono"
        End If
        If xNombre.Text <> "" Then
            ' The name is concatenated with wildcards on the server side, so typing "LOP" matches
            ' any cliente_nombre containing LOP.
            ls_sql = ls_sql & " and cliente_nombre Like '%' + @nombre + '%'"
        End If

        ls_sql = ls_sql & " Order by fecha, sucursal, cubiculo, periodo "


        Dim conx As New SqlConnection(gsConexion)

        conx.Open()
        Dim cmd As New SqlCommand
        cmd.CommandText = ls_sql & ls_where
        cmd.CommandType = CommandType.Text
        cmd.Connection = conx
        ' All four parameters are added even when their condition was left out of the SQL text;
        ' the date is sent as a yyyy-MM-dd string.
        cmd.Parameters.AddWithValue("@fecha", Format(xFecha.Value, "yyyy-MM-dd"))
        cmd.Parameters.AddWithValue("@sucursal", xSucursal.Text)
        cmd.Parameters.AddWithValue("@telefono", xTelefono.Text)
        cmd.Parameters.AddWithValue("@nombre", xNombre.Text)

        Dim da As New SqlDataAdapter(cmd)
        Dim ds As New DataSet()
        da.Fill(ds)
        conx.Close()

        xLista.DataSource = ds.Tables(0).DefaultView
        ' The row count comes from the grid after binding, so it reflects what the DataGridView
        ' actually shows.
        xNumRens.Text = xLista.Rows.Count & " Renglones"
    End Sub

    Private Sub LiberarToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles LiberarToolStripMenuItem.Click
        Call ProcesaNoConfirmadas()
    End Sub

    Private Sub ProcesaNoConfirmadas()
        Dim ls_msg As String = ""
        Dim ls_fecha As String
        Dim ls_sql As String
        Dim ls_win As String = ""
        Dim ls_usuario As String
        Dim ls_sql2 As String

        ' Only dates earlier than today are rejected; today or a future date is accepted.
        If xFecha.Value < Today() Then
            MessageBox.Show("No puede Liberar citas de una fecha anterior al día de hoy")
            Exit Sub
        End If

        ' ProcesoNuevo is checked before asking for a password, and GrabaProceso records the same
        ' date and key only after the update succeeds, so a failed run can be retried.
        If ProcesoNuevo(xFecha.Value, "NOCONFIRMADOS_OG") = False Then
            MessageBox.Show("El proceso ya fue realizado, NO puede realizarlo en más de una ocasión")
            Exit Sub
        End If

        ' Tag is cleared first so a value left over from an earlier dialog cannot count as
        ' authorization; only "SI" proceeds.
        FrmPasswordAutoriza.Tag = ""
        FrmPasswordAutoriza.ShowDialog()

        ls_usuario = FrmPasswordAutoriza.txtUsuario.Text
        If FrmPasswordAutoriza.Tag <> "SI" Then
            FrmPasswordAutoriza = Nothing
            Exit Sub
        Else
            FrmPasswordAutoriza = Nothing
        End If


        ' The backup insert copies each matching agenda row, storing its id as idagenda and
        ' forcing idpdtes to 0 and regStatus to 'NO CONFIRMADA'.
        ls_fecha = Format(xFecha.Value, "yyyy-MM-dd")

        'crear RESPALDO antes de moverlo
        ls_sql = " insert into fmsnoconfirmadas (fecha, sucursal,cubiculo, dentista, periodo, rango, especialidad, cliente_clave, cliente_nombre, estado, notas"
        ls_sql = ls_sql & " ,duracion,telefono, fsusuario, tipocita, calificacion, id_cita, mediocontacto, reasignaciones, orden, idagenda, idpdtes, regStatus )"
        ls_sql = ls_sql & " Select fecha, sucursal,cubiculo, dentista, periodo, rango, especialidad, cliente_clave, cliente_nombre, estado, notas"
        ls_sql = ls_sql & " ,duracion,telefono, fsusuario, tipocita, calificacion, id_cita, mediocontacto, reasignaciones, orden, id, 0 as idpdtes, 'NO CONFIRMADA'  from fsAgendaCitas "
        ' Only rows with orden=1 are copied, so an appointment spanning several periods produces a
        ' single backup row.
        ls_sql = ls_sql & " where  fecha=@fecha and id_cita <>'' and orden=1 and especialidad IN ('CONSULTA GENERAL','') "
        ls_sql = ls_sql & " And Estado='PACIENTE SE LE ENVIÓ WHATSAPP'  ORDER BY FECHA, SUCURSAL, CUBICULO, PERIODO"

        Dim conx As New SqlConnection(gsConexion)

        Dim cmd As New SqlCommand(ls_sql, conx)
        cmd.Parameters.AddWithValue("@fecha", ls_fecha)
        Try
            conx.Open()
            cmd.ExecuteNonQuery()

            ' The update matches by id_cita instead, so every period of a copied appointment is
            ' relabelled. For example, an appointment with rows orden 1 and 2 gives one backup row
            ' but two updated rows.
            ls_sql2 = "update fsagendacitas Set estado='NOCONFIRMADAS'"
            ls_sql2 = ls_sql2 & " where id_cita in ("
            ls_sql2 = ls_sql2 & " Select distinct(id_cita) from fsAgendaCitas where  fecha=@fecha and id_cita <>'' and especialidad in('CONSULTA GENERAL','')"
            ls_sql2 = ls_sql2 & " And Estado='PACIENTE SE LE ENVIÓ WHATSAPP' )"

            Dim conx2 As New SqlConnection(gsConexion)
            Dim cmd2 As New SqlCommand(ls_sql2, conx2)
            cmd2.Parameters.AddWithValue("@fecha", ls_fecha)
            ' The update runs only after the insert succeeded; if the insert throws, the outer
            ' Catch skips both the update and GrabaProceso.
            Try
                conx2.Open()
                cmd2.ExecuteNonQuery()

                Call GrabaProceso(xFecha.Value, "NOCONFIRMADOS_OG")

            Catch ex As Exception
                MsgBox("Error " & Err.Description)
            End Try
            conx2.Close()
            cmd2 = Nothing

        Catch ex As Exception
            MsgBox("Error " & Err.Description)
        End Try
        conx.Close()
        cmd = Nothing

        ' The grid is refreshed even when an error was shown.
        Call LlenaGrid()
    End Sub

    Private Sub ConsultarToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ConsultarToolStripMenuItem.Click
        Call LlenaGrid()
    End Sub

    Private Sub pProcesar_Paint(sender As Object, e As PaintEventArgs) Handles pProcesar.Paint

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

    End Sub

    Private Sub xFiltrar_Click(sender As Object, e As EventArgs) Handles xFiltrar.Click
        Call LlenaGrid()
    End Sub

    ''' <summary>
    ''' The Liberar item is enabled for yesterday or any later date but is never disabled here;
    ''' ProcesaNoConfirmadas still refuses yesterday.
    ''' </summary>
    Private Sub xFecha_ValueChanged(sender As Object, e As EventArgs) Handles xFecha.ValueChanged
        Dim ldInicio As Date
        ldInicio = Today().AddDays(-1)
        If xFecha.Value < ldInicio Then
            Exit Sub
        Else
            LiberarToolStripMenuItem.Enabled = True
        End If
    End Sub

    Private Sub RevivirCitaToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RevivirCitaToolStripMenuItem.Click
        Dim cnn As New SqlConnection(gsConexion)
        Dim sql As String = ""
        Dim cmd As SqlCommand
        Dim lnId As Integer
        Dim lnIdAgenda As Integer
        Dim lsFechaCita As String
        Dim lnRegistro As Integer


        ' Exactly one selected row is required, so the loop below runs once.
        If xLista.SelectedRows.Count <> 1 Then Exit Sub

        'mostrar mensaje de seguridad
        If MsgBox("Se va a RESTAURAR la cita seleccionada." & vbCrLf & "¿Confirma esta acción?", MsgBoxStyle.YesNo) <> MsgBoxResult.Yes Then Exit Sub


        Dim lnTotEliminar As Integer = xLista.SelectedRows.Count

        If lnTotEliminar = 0 Then Exit Sub

        For Each dr As DataGridViewRow In xLista.SelectedRows

            ' idAgenda holds the fsAgendaCitas id that the backup insert copied, so it points back
            ' to the original slot.
            lnIdAgenda = dr.Cells("idAgenda").Value()
            If CitaLibre(lnIdAgenda) = False Then
                ' When the slot is taken the user is sent to FrmAgDetalle's placement panel; its
                ' Tag carries this form's name and this form is hidden instead of closed.
                If MsgBox("El lugar de la cita ya está ocupado, ¿Desea asignar en otro horario o cubículo?. Deberá seleccionarlo y dar clic en Asignar Cita", MsgBoxStyle.YesNo) <> MsgBoxResult.Yes Then
                    Exit Sub
                End If
                FrmAgDetalle.xMensajeCopia.Text = "Seleccione el lugar donde se asignará la cita y luego presione Asignar Cita"
                FrmAgDetalle.pMensajecopiando.Visible = True
                FrmAgDetalle.pMensajecopiando.BringToFront()
                FrmAgDetalle.panelPeriodos.Visible = False
                FrmAgDetalle.xPeriodos.Text = 1
                FrmAgDetalle.pMensajecopiando.Tag = Me.Name
                FrmAgDetalle.panelPeriodos.BringToFront()
                Me.Visible = False
                Exit Sub
            End If


            lnId = dr.Cells("id").Value()

            sql = "UPDATE FSAGENDACITAS  SET estado=@estado,"
            sql += " cliente_clave=@cliente_clave,"
            sql += " cliente_nombre=@cliente_nombre,"
            sql += " notas=@notas,"
            sql += " duracion=@duracion,"
            sql += " TELEFONO=@telefono,"
            sql += " fsusuario=@fsusuario,"
            sql += " tipocita=@tipocita,"
            sql += " calificacion=@calificacion,"
            sql += " id_cita=@id_cita,"
            sql += " mediocontacto=@mediocontacto,"
            sql += " orden=@orden"
            sql = sql & " WHERE id=@id"

            ' The UPDATE targets the agenda row by idAgenda, while lnId is the fmsNoconfirmadas
            ' row that gets marked afterwards.
            cmd = New SqlCommand(sql, cnn)
            ' Each cell value is concatenated with "" so a DBNull cell becomes an empty string.
            cmd.Parameters.AddWithValue("@estado", dr.Cells("estado").Value & "")
            cmd.Parameters.AddWithValue("@cliente_clave", dr.Cells("cliente_clave").Value & "")
            cmd.Parameters.AddWithValue("@cliente_nombre", dr.Cells("cliente_nombre").Value & "")
            cmd.Parameters.AddWithValue("@notas", dr.Cells("notas").Value & "")
            cmd.Parameters.AddWithValue("@duracion", dr.Cells("duracion").Value & "")
            cmd.Parameters.AddWithValue("@telefono", dr.Cells("telefono").Value & "")
            cmd.Parameters.AddWithValue("@fsusuario", dr.Cells("fsusuario").Value & "")
            cmd.Parameters.AddWithValue("@tipocita", dr.Cells("tipocita").Value & "")
            cmd.Parameters.AddWithValue("@calificacion", dr.Cells("calificacion").Value & "")
            cmd.Parameters.AddWithValue("@id_cita", dr.Cells("id_cita").Value & "")
            cmd.Parameters.AddWithValue("@mediocontacto", dr.Cells("mediocontacto").Value & "")
            cmd.Parameters.AddWithValue("@orden", dr.Cells("orden").Value & "")
            cmd.Parameters.AddWithValue("@id", lnIdAgenda)

            Try
                cnn.Open()
                cmd.ExecuteNonQuery()
                ' ActualizaRegistro runs only after the agenda update succeeded, so a failed write
                ' leaves the row shown with its earlier status.
                Call ActualizaRegistro(lnId, "REVIVIDA")

                lsFechaCita = Format(dr.Cells("FECHA").Value, "yyyy-MM-dd")
                lnRegistro = GrabaLog(Today(), Now(), gsSucursal, Format(Today(), "yyyy-MM-dd"), 0, 0,
                                          "REVIVIDA",
                                          " ",
                                          1,
                                          "", gsUsuario, "", "")

            Catch ex As Exception
                MsgBox("ERROR " & Err.Description)
            End Try
            cnn.Close()
            cmd = Nothing
        Next
        LlenaGrid()
    End Sub

    ''' <summary>
    ''' A slot counts as free only when the stored cliente_nombre is an empty string.
    ''' </summary>
    Private Function CitaLibre(ps_idagenda As String) As Boolean
        Dim cnn As New SqlConnection(gsConexion)
        Dim sql As String = ""
        Dim cmd As SqlCommand
        Dim r As SqlDataReader
        Dim sNombre As String


        sql = "Select * from fsagendacitas where  id=@id"

        cmd = New SqlCommand(sql, cnn)
        cmd.Parameters.AddWithValue("@id", ps_idagenda)

        Try
            cnn.Open()
            r = cmd.ExecuteReader()
            ' Read is not checked, so a missing row makes the next line throw, and a NULL name
            ' fails to convert to String.
            r.Read()
            sNombre = r("cliente_nombre")
            r.Close()
            cnn.Close()
            r = Nothing
        Catch ex As Exception
            ' Any failure, including a missing row or a NULL name, returns False, so the slot is
            ' reported as occupied.
            cnn.Close()
            Return (False)
        End Try
        If sNombre <> "" Then
            Return (False)
        Else
            Return (True)
        End If
    End Function

    ''' <summary>
    ''' Sets regStatus on one fmsNoconfirmadas row, writes a log entry on success and then refreshes
    ''' the grid.
    ''' </summary>
    Sub ActualizaRegistro(ps_id As String, psEstatus As String)
        Dim sql As String = ""
        Dim cnn As New SqlConnection(gsConexion)
        Dim lnRegistro As Integer


        ' The status passed in from RevivirCita is "REVIVIDA", which falls outside the EN
        ' PENDIENTES and NO CONFIRMADA filter cases and only appears under TODAS.
        sql = "UPDATE FMSNOCONFIRMADAS SET REGSTATUS=@estatus"
        sql = sql & " WHERE id=@id"
        Dim cmd = New SqlCommand(sql, cnn)
        cmd.Parameters.AddWithValue("@estatus", psEstatus)
        cmd.Parameters.AddWithValue("@id", ps_id)

        Try
            cnn.Open()
            cmd.ExecuteNonQuery()

            lnRegistro = GrabaLog(Today(), Now(), gsSucursal, Format(Today(), "yyyy-MM-dd"), 0, 0,
                                      "NOCONFIRMADA MARCADA REVIVIDA",
                                      " ",
                                      1,
                                      "", gsUsuario, "", "")

        Catch ex As Exception
            MsgBox("ERROR " & Err.Description)
        End Try
        cnn.Close()
        cmd = Nothing
        ' This refresh happens even after an error, and RevivirCita refreshes the grid again once
        ' its loop ends.
        Call LlenaGrid()
    End Sub

    Private Sub SalirToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SalirToolStripMenuItem.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Resets every filter to its default, including today's date, and reloads the grid.
    ''' </summary>
    Private Sub xLimpiar_Click(sender As Object, e As EventArgs) Handles xLimpiar.Click
        xTelefono.Text = ""
        xNombre.Text = ""
        xSucursal.Text = "TODAS"
        xFiltroStatus.Text = "TODAS"
        xFecha.Value = Today
        Call LlenaGrid()
    End Sub
End Class
