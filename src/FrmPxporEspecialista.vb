' Lists the appointments of one specialty and one specialist within a date range in a grid. When a
' specialty is picked, the specialist list is reloaded from the doctors table. Clicking the show
' button runs LlenaGrid. LlenaGrid checks that both selections are filled, queries the
' appointments table with parameters and binds the result to xLista.
Imports System.Data.SqlClient

Public Class FrmPxporEspecialista
    Private Sub xMostrar_Click(sender As Object, e As EventArgs) Handles xMostrar.Click
        LlenaGrid()

    End Sub
    Private Sub LlenaGrid()
        Dim sSql As String
        Dim cn As SqlConnection
        Dim cms As SqlCommand
        Dim dap As SqlDataAdapter
        Dim data As DataSet
        Dim sClinicas As String
        sClinicas = ""
        If xEspecialidad.Text = "" Then
            MessageBox.Show("Debe seleccionar una especialidad")
            xEspecialidad.Select()
            Exit Sub
        End If
        If xEspecialista.Text = "" Then
            MessageBox.Show("Debe seleccionar un Especialista")
            xEspecialista.Select()
            Exit Sub
        End If
        Dim Desde As String
        Dim Hasta As String
        ' Dates become yyyy-MM-dd strings, so the time of day is dropped. For example, 5 March
        ' 2024 14:30 becomes "2024-03-05", and Between keeps both end dates.
        Desde = Format(xFecha_desde.Value, "yyyy-MM-dd")
        Hasta = Format(xFecha_Hasta.Value, "yyyy-MM-dd")
        sSql = "SELECT id, Fecha, Sucursal [Clinica],Cubiculo,Dentista [Especialista],Periodo,Rango,Especialidad,Telefono,cliente_clave,cliente_nombre [Nombre Paciente],estado [Status],notas,duracion,fsusuario,tipocita,"
        sSql = sSql & " Calificacion,ID_CITA,medioContacto,reasignaciones,orden"
        sSql = sSql & "  from fsAgendacitas "
        sSql = sSql & " WHERE (fecha Between @Desde  and @Hasta) "
        sSql = sSql & " AND especialidad=@Especialidad"
        ' Only rows with a non-empty phone and orden equal to 1 are returned.
        sSql = sSql & " AND Dentista=@Especialista and telefono<>'' and orden=1 "
        sSql = sSql & " Order by fecha, sucursal, cubiculo, periodo "
        cn = New SqlConnection(gsConexion)
        Try
            cn.Open()
            cms = New SqlCommand
            ' sClinicas is always empty at this point, so the command text is just sSql.
            cms.CommandText = sSql & sClinicas
            cms.CommandType = CommandType.Text
            cms.Connection = cn
            cms.Parameters.AddWithValue("@Desde", Desde)
            cms.Parameters.AddWithValue("@Hasta", Hasta)
            cms.Parameters.AddWithValue("@Especialidad", xEspecialidad.Text)
            cms.Parameters.AddWithValue("@Especialista", xEspecialista.Text)
            dap = New SqlDataAdapter(cms)
            data = New DataSet
            dap.Fill(data)
        Finally
            cn.Close()
        End Try
        xLista.DataSource = data.Tables(0).DefaultView
        xMensaje.Text = xLista.Rows.Count & " Registros"
        ' Columns 0 and 5 follow the select order, so id and Periodo are hidden.
        xLista.Columns(0).Visible = False
        xLista.Columns(5).Visible = False
        xLista.AllowUserToResizeColumns = True
        xLista.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.DisplayedCells
    End Sub

    Private Sub xEspecialidad_SelectedIndexChanged(sender As Object, e As EventArgs) Handles xEspecialidad.SelectedIndexChanged
        Dim Espe As String
        Dim cnn As New SqlConnection(gsConexion)

        '*********************************************
        '* CARGANDO LOS DOCTORES DE LA ESPECIALIDAD  *
        '*********************************************
        Dim rstMedico As SqlDataReader
        Dim sNombre As String
        Espe = ""
        ' The list is cleared first so it holds only doctors of the newly chosen specialty.
        xEspecialista.Items.Clear()
        Espe = "Select doc_nombre NOMBRE from fmsdoctores where  doc_especialidad=@Especialidad"
        Espe = Espe & " Order by doc_nombre "
        Dim cmm As New SqlCommand(Espe, cnn)
        cmm.Parameters.AddWithValue("@Especialidad", xEspecialidad.Text)
        Try
            cnn.Open()
            rstMedico = cmm.ExecuteReader
            Do While rstMedico.Read
                ' Trim strips padding around the stored names.
                sNombre = Trim(rstMedico("NOMBRE"))
                xEspecialista.Items.Add(sNombre)
            Loop
            rstMedico.Close()
            cnn.Close()
            rstMedico = Nothing
        Catch ex As Exception
            cnn.Close()
            Dim intResp As Integer
            intResp = MsgBox(ex.Message)
        End Try
        ' A blank entry is added and selected, so a specialist must be chosen again before
        ' LlenaGrid will search.
        xEspecialista.Items.Add("")
        xEspecialista.Text = ""
    End Sub

End Class
