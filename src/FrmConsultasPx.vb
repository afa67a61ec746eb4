''' <summary>
''' Looks up appointments in FSAGENDACITAS by phone and name and lets staff inspect or reschedule
''' one. CargaGrid builds and runs the query, binds the result to xLista and leaves only the FECHA,
''' SUCURSAL, CUBICULO, RANGO and ESTADO columns visible. CellFormatting then colours each row by
''' whether its fecha has passed. Clicking a cell copies every field of the current row into the
''' dato_ controls through MuestraDatosGrid. The reschedule menu item closes this form and
''' FrmBuscaCte and leaves FrmAgDetalle showing its pMensajecopiando notice, so the new slot is
''' picked there.
''' </summary>
Public Class FrmConsultasPx
    Private Sub FrmConsultasPx_Load(sender As Object, e As EventArgs) Handles Me.Load

    End Sub


    Private Sub xClienteNombre_TextChanged(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' Loads appointments matching the phone and name boxes into the grid, newest first. A failure
    ''' is shown and the grid keeps what it showed before.
    ''' </summary>
    Sub CargaGrid()
        Dim sqlComando As String, sql As String
        Dim cnnx As SqlClient.SqlConnection = Nothing
        Dim crdx As SqlClient.SqlDataAdapter
        Dim Comando As SqlClient.SqlCommand
        Dim dtsx As DataSet
        sqlcomando = ""
        sql = "Select id, FECHA, SUCURSAL, CUBICULO, dentista, periodo, RANGO, especialidad, cliente_clave, "
        sql = sql + " cliente_nombre, ESTADO,  notas, duracion, telefono, fsusuario, tipoCita, Calificacion from FSAGENDACITAS WHERE telefono<>'' AND ("
        ' Each box adds its own test only when it is non-empty. The name test is joined with AND,
        ' so with both boxes filled a row must match the phone exactly and also contain the name.
        If xTelefono.Text <> "" Then
            sqlcomando = sqlcomando + " telefono = @telefono"
        End If
        If xNombre.Text <> "" Then
            sqlcomando = sqlcomando + "  AND cliente_nombre Like @nombre"
        End If
        ' The opening parenthesis was written at the end of the base SELECT, so this closes it
        ' before sorting by fecha, newest first.
        sqlcomando = sqlcomando + ") Order by fecha Desc"
        sql = sql + sqlcomando
        Try
            cnnx = New SqlClient.SqlConnection(Main.gsConexion)
            cnnx.Open()
            Comando = New SqlClient.SqlCommand
            Comando.CommandText = sql
            Comando.CommandType = CommandType.Text
            Comando.Connection = cnnx
            ' Both parameters are bound on every call, whichever tests the text uses. The name is
            ' wrapped in %, so "Ana" becomes "%Ana%" and matches any name containing it.
            Comando.Parameters.AddWithValue("@telefono", xTelefono.Text)
            Comando.Parameters.AddWithValue("@nombre", "%" + xNombre.Text + "%")
            crdx = New SqlClient.SqlDataAdapter(Comando)
            dtsx = New DataSet
            crdx.Fill(dtsx)
            ' The column indexes below follow the SELECT list order, so columns 1, 2, 3, 6 and 10
            ' stay visible. Reordering the SELECT changes which columns get hidden.
            xLista.DataSource = dtsx.Tables(0).DefaultView
            xLista.Columns(0).Visible = False
            xLista.Columns(4).Visible = False
            xLista.Columns(5).Visible = False
            xLista.Columns(7).Visible = False
            xLista.Columns(8).Visible = False
            xLista.Columns(9).Visible = False
            xLista.Columns(11).Visible = False
            xLista.Columns(12).Visible = False
            xLista.Columns(13).Visible = False
            xLista.Columns(14).Visible = False
            xLista.Columns(15).Visible = False
            xLista.Columns(16).Visible = False
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            ' Disposing closes the connection on both success and failure. The grid is bound to
            ' the already filled DataSet, which no longer needs the connection.
            If cnnx IsNot Nothing Then cnnx.Dispose()
        End Try

    End Sub

    Private Sub Menu_Cancelar_Click(sender As Object, e As EventArgs) Handles Menu_Cancelar.Click
        ' Closes only this form, while the reschedule path also closes FrmBuscaCte.
        Me.Close()
    End Sub

    Private Sub FrmConsultasPx_GotFocus(sender As Object, e As EventArgs) Handles Me.GotFocus
        If Me.Tag = "" Then Exit Sub
        If Me.Tag = FrmBuscaCte.Name Then
        End If

    End Sub

    Private Sub xLista_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles xLista.CellContentClick

    End Sub

    Private Sub xLista_DoubleClick(sender As Object, e As EventArgs) Handles xLista.DoubleClick


    End Sub

    Private Sub xLista_CellFormatting(sender As Object, e As DataGridViewCellFormattingEventArgs) Handles xLista.CellFormatting
        Dim xFecha As Date
        ' This runs for every cell, so the whole row takes the colour set by its fecha. Today is
        ' midnight, so an appointment at 09:00 today is not earlier and stays white, while one
        ' from yesterday turns black with white text.
        xFecha = xLista.Rows(e.RowIndex).Cells("fecha").Value
        If xFecha < Today Then
            e.CellStyle.BackColor = Color.Black
            e.CellStyle.ForeColor = Color.White
        Else
            e.CellStyle.BackColor = Color.White
            e.CellStyle.ForeColor = Color.Black
        End If
    End Sub

    Private Sub xLista_RowEnter(sender As Object, e As DataGridViewCellEventArgs) Handles xLista.RowEnter

    End Sub

    Private Sub MuestraDatosGrid()
        If xLista.RowCount < 1 Then Exit Sub
        ' Cells are looked up by name, and DataGridView matches column names without regard to
        ' case, so "fecha" finds FECHA. The Tag on the next line holds the same value as
        ' yyyy-MM-dd text, while Text shows the default conversion.
        dato_Fecha.Text = xLista.CurrentRow.Cells("fecha").Value
        dato_Fecha.Tag = Format(xLista.CurrentRow.Cells("fecha").Value, "yyyy-MM-dd")
        dato_Sucursal.Text = xLista.CurrentRow.Cells("sucursal").Value
        dato_Cubiculo.Text = xLista.CurrentRow.Cells("cubiculo").Value
        dato_Dentista.Text = xLista.CurrentRow.Cells("dentista").Value
        dato_Periodo.Text = xLista.CurrentRow.Cells("periodo").Value
        dato_Rango.Text = xLista.CurrentRow.Cells("rango").Value
        dato_especialidad.Text = xLista.CurrentRow.Cells("especialidad").Value
        dato_clienteclave.Text = xLista.CurrentRow.Cells("cliente_clave").Value
        dato_ClienteNombre.Text = xLista.CurrentRow.Cells("cliente_nombre").Value
        dato_Estado.Text = xLista.CurrentRow.Cells("estado").Value
        dato_notas.Text = xLista.CurrentRow.Cells("notas").Value
        dato_Duracion.Text = xLista.CurrentRow.Cells("duracion").Value
        dato_telefono.Text = xLista.CurrentRow.Cells("telefono").Value
        dato_usuario.Text = xLista.CurrentRow.Cells("fsusuario").Value
        dato_TipoCita.Text = xLista.CurrentRow.Cells("tipocita").Value
        dato_Calificacion.Text = xLista.CurrentRow.Cells("calificacion").Value

    End Sub

    Private Sub Mnu_CambiarFechaCita_Click(sender As Object, e As EventArgs) Handles Mnu_CambiarFechaCita.Click
        ' Nothing changes unless the user answers Yes.
        If MsgBox("¿Desea cambiar la fecha de la cita?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            ' Closes this window and FrmBuscaCte and shows the notice on FrmAgDetalle, so staff can
            ' pick the new slot on the schedule.
            FrmAgDetalle.pMensajecopiando.Tag = ""
            FrmAgDetalle.pMensajecopiando.Visible = True
            Me.Close()
            FrmBuscaCte.Close()
            ' This instruction appears only after both forms are closed, with FrmAgDetalle and its
            ' notice left behind the message box.
            MsgBox("Seleccione la fecha, cubículo y horario de la nueva cita. De clic en la celda correspondiente y luego doble clic en la leyenda Asignar la cita")
        End If

    End Sub

    Private Sub xLista_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles xLista.CellClick
        ' The guard stops MuestraDatosGrid from reading CurrentRow on an empty grid, for example
        ' after a search that returned no rows.
        If xLista.RowCount = 0 Then Exit Sub
        Call MuestraDatosGrid()
    End Sub
End Class
