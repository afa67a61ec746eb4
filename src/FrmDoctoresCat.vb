Imports System.Data.SqlClient
Public Class FrmDoctoresCat
    Private Sub FrmDoctoresCat_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LlenaGrid()
    End Sub

    ''' <summary>
    ''' Loads every row of fmsdoctores, ordered by ID, into xLista. Columns are aliased to the
    ''' uppercase names that xMnuEditar_Click reads from the grid cells, so renaming an alias here
    ''' breaks editing.
    ''' </summary>
    Private Sub LlenaGrid()
        Dim sSQL As String = ""
        sSQL = "SELECT ID, doc_nombre NOMBRE, TURNO, doc_especialidad ESPECIALIDAD, doc_sucursal CLINICA, doc_cubiculo CUBICULO, doc_categoria CATEGORIA, "
        sSQL += " doc_tratamientos TRATAMIENTO, PORCENTAJE, ACTIVO "
        sSQL += " from fmsdoctores  "
        sSQL += " Order by id"
        Dim sConn As New SqlConnection(gsConexion)
        sConn.Open()
        Dim fComm As New SqlCommand
        fComm.CommandText = sSQL
        fComm.CommandType = CommandType.Text
        fComm.Connection = sConn
        Dim fAdapter As New SqlDataAdapter(fComm)
        Dim fDataSet As New DataSet

        ' Fill copies the query results into an in-memory table, so the connection can be closed
        ' right afterwards while the grid still binds to the rows.
        fAdapter.Fill(fDataSet)
        sConn.Close()
        xLista.DataSource = fDataSet.Tables(0).DefaultView
        ' The count comes from the grid rows after binding. For example, twelve doctors give "12
        ' Registros".
        xmsgTotalRens.Text = xLista.Rows.Count & " Registros"
        xLista.Refresh()
    End Sub
    ''' <summary>
    ''' Resets the entry fields for a new record: cubicle "0", active "SI" and the rest blank. xID
    ''' and xTurno are left as they are, which is why MnuNuevo_Click clears xID itself.
    ''' </summary>
    Private Sub Limpiar()
        xNombre.Text = ""
        xClinica.Text = ""
        xCubiculo.Text = "0"
        xEspecialidad.Text = ""
        xTratamiento.Text = ""
        xCategoria.Text = ""
        xActivo.Text = "SI"
        xPorcentaje.Text = ""
    End Sub

    Private Sub MnuSalir_Click(sender As Object, e As EventArgs) Handles MnuSalir.Click
        Me.Close()
    End Sub

    Private Sub xMnuEditar_Click(sender As Object, e As EventArgs) Handles xMnuEditar.Click
        ' Editing needs exactly one selected row. Otherwise nothing is loaded and the mode label
        ' is unchanged.
        If xLista.Rows.Count = 0 Then Exit Sub
        If xLista.SelectedRows.Count = 1 Then
            ' Values come from CurrentRow and are looked up by the column aliases defined in
            ' LlenaGrid's query.
            xNombre.Text = xLista.CurrentRow.Cells("NOMBRE").Value
            xID.Text = xLista.CurrentRow.Cells("ID").Value
            xEspecialidad.Text = xLista.CurrentRow.Cells("ESPECIALIDAD").Value
            xClinica.Text = xLista.CurrentRow.Cells("CLINICA").Value
            xCubiculo.Text = xLista.CurrentRow.Cells("CUBICULO").Value
            xTurno.Text = xLista.CurrentRow.Cells("TURNO").Value
            xTratamiento.Text = xLista.CurrentRow.Cells("TRATAMIENTO").Value
            xCategoria.Text = xLista.CurrentRow.Cells("CATEGORIA").Value
            xActivo.Text = xLista.CurrentRow.Cells("ACTIVO").Value
            xPorcentaje.Text = xLista.CurrentRow.Cells("PORCENTAJE").Value
            ' This mode label makes xGuardar_Click build an UPDATE keyed on the ID copied into
            ' xID.
            xmsgAccion.Text = "EDITANDO"

            panel_Datos.Enabled = True
            panel_Filtro.Enabled = False
            panel_Grid.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Validates the form, then inserts or updates one FmsDoctores row, depending on the mode label
    ''' set by MnuNuevo_Click or xMnuEditar_Click.
    ''' </summary>
    Private Sub xGuardar_Click(sender As Object, e As EventArgs) Handles xGuardar.Click
        Dim sSQL As String = ""
        Dim lStatus As String

        If xNombre.Text = "" Then
            MsgBox("Deba capturar el nombre del Odontólogo o Especialista", MsgBoxStyle.Information, "Error")
            xNombre.Select()
            Exit Sub
        End If
        If xEspecialidad.Text = "" Then
            MsgBox("Seleccione la especialidad o si es General")
            Exit Sub
        End If
        ' Setting a doctor inactive asks for confirmation, and any answer other than Yes stops the
        ' save.
        If xActivo.Text = "NO" Then
            If MsgBox("Está por dejar INACTIVO A ESTE DOCTOR, ¿está seguro de que es lo que desea?", MsgBoxStyle.YesNo) <> MsgBoxResult.Yes Then Exit Sub
        ElseIf xActivo.Text = "" Then
            MsgBox("")
        End If
        ' The doc_especialista value is derived from the specialty: "GENERAL" stores "GENERAL",
        ' while any other specialty, such as "ORTODONCIA", stores "SI".
        If xEspecialidad.Text <> "GENERAL" Then
            lStatus = "SI"
        Else
            lStatus = "GENERAL"
        End If
        If xmsgAccion.Text = "NUEVO" Then
            ' doc_apellidos gets an empty literal because the form has no surname field. ID is not
            ' listed, so the database supplies it.
            sSQL = "INSERT INTO FmsDoctores (doc_nombre, doc_apellidos,doc_especialista, doc_sucursal, doc_cubiculo, doc_especialidad, "
            sSQL += " doc_tratamientos, doc_categoria, activo, porcentaje, turno) "
            sSQL += " Values(@nombre,'',@especialista,@sucursal,@cubiculo,@especialidad "
            sSQL += ",@tratamientos,@categoria,@activo,@porcentaje,@turno"
            sSQL += " )"
        ElseIf xmsgAccion.Text = "EDITANDO" Then
            sSQL = "UPDATE FmsDoctores SET "
            sSQL += "doc_nombre=@nombre,"
            sSQL += "doc_especialista=@especialista,"
            sSQL += "doc_sucursal=@sucursal,"
            sSQL += "doc_cubiculo=@cubiculo,"
            sSQL += "doc_especialidad=@especialidad,"
            sSQL += "doc_tratamientos=@tratamientos,"
            sSQL += "doc_categoria=@categoria,"
            sSQL += "activo=@activo,"
            sSQL += "porcentaje=@porcentaje,"
            sSQL += "turno=@turno"
            sSQL += " WHERE ID=@id"
        End If

        Try
            Dim conn As New SqlConnection(gsConexion)
            Dim comm As New SqlCommand(sSQL, conn)
            ' Every value is passed as the control's text, so cubicle and percentage depend on SQL
            ' Server converting the strings to their column types.
            comm.Parameters.AddWithValue("@nombre", xNombre.Text)
            comm.Parameters.AddWithValue("@especialista", lStatus)
            comm.Parameters.AddWithValue("@sucursal", xClinica.Text)
            comm.Parameters.AddWithValue("@cubiculo", xCubiculo.Text)
            comm.Parameters.AddWithValue("@especialidad", xEspecialidad.Text)
            comm.Parameters.AddWithValue("@tratamientos", xTratamiento.Text)
            comm.Parameters.AddWithValue("@categoria", xCategoria.Text)
            comm.Parameters.AddWithValue("@activo", xActivo.Text)
            comm.Parameters.AddWithValue("@porcentaje", xPorcentaje.Text)
            comm.Parameters.AddWithValue("@turno", xTurno.Text)
            ' @id is added in both modes, but only the UPDATE text references it.
            comm.Parameters.AddWithValue("@id", xID.Text)
            conn.Open()
            comm.ExecuteNonQuery()
            conn.Close()
            comm = Nothing
            MsgBox("Los datos se guardaron con éxito")
        Catch ex As Exception
            MsgBox("ERROR " & ex.Message)
            Exit Sub
        End Try
        ' This runs only after a successful save; on an error the typed data stays for a retry.
        Limpiar()
        ' The form closes after saving, so the grid is not reloaded here.
        Me.Close()
    End Sub

    ''' <summary>
    ''' Starts a new record by clearing the fields and the ID and setting the "NUEVO" mode that
    ''' xGuardar_Click checks. It also enables the data panel and disables the filter panel.
    ''' </summary>
    Private Sub MnuNuevo_Click(sender As Object, e As EventArgs) Handles MnuNuevo.Click
        Limpiar()
        xID.Text = ""
        xmsgAccion.Text = "NUEVO"
        panel_Datos.Enabled = True
        panel_Filtro.Enabled = False
    End Sub

    Private Sub xLista_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles xLista.CellContentClick

    End Sub
End Class
