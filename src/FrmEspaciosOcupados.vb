' Counts reserved appointment slots per date, branch, specialty and dentist, and shows them in the
' grid. LlenaGrid runs in two steps: one batch empties fmsEspecsLibres and refills it from the
' agenda table with the chosen filters, then a second connection reads that table back into
' xLista. Choosing a specialty reloads the dentist list, which LlenaGrid uses as an optional
' filter.
Imports System.Data.SqlClient
Public Class FrmEspaciosOcupados
    Private Sub xLista_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles xLista.CellContentClick

    End Sub

    Private Sub LlenaGrid()
        Dim vQuery As String
        Dim vSesion As String = ""
        Dim tabla As String
        ' Only this exact header text reads FSAGENDACITAS; any other header reads FSAGENDAMIRROR.
        If lblEncabezado.Text = "CONSULTANDO AGENDA" Then
            tabla = "FSAGENDACITAS"
        Else
            tabla = "FSAGENDAMIRROR"
        End If


        xLista.Rows.Clear()

        ' The delete and the insert run as one batch, so rows from an earlier query are removed
        ' before the new counts are stored.
        vQuery = "Delete fmsEspecsLibres ;"
        vQuery = vQuery & "Insert into fmsEspecsLibres select distinct FECHA, Sucursal, ESPECIALIDAD, DENTISTA, COUNT(*) AS DISPONIBLES from  " + tabla + " "
        vQuery = vQuery & "where (fecha between @desde and @hasta) "

        ' "TODAS" skips the filter. All five parameters are added below in every case, but only
        ' those named in the text limit the rows.
        If xClinica.Text <> "TODAS" Then
            vQuery = vQuery & " And SUCURSAL=@sucursal "
        End If
        If xEspecialidad.Text <> "TODAS" Then
            vQuery = vQuery & " AND ESPECIALIDAD=@especialidad "
        End If
        If xDentista.Text <> "" And xDentista.Text <> "TODOS" Then
            vQuery = vQuery & " AND DENTISTA=@dentista "
        End If
        ' Only rows whose estado starts with RESERVADO are counted. For example, three such rows
        ' for one date, branch, specialty and dentist give one row with DISPONIBLES = 3.
        vQuery = vQuery & " AND (estado LIKE 'RESERVADO%')"
        vQuery = vQuery & " GROUP BY FECHA, SUCURSAL, ESPECIALIDAD, DENTISTA ORDER BY FECHA"
        Dim xSql As New SqlConnection(gsConexion)
        Dim xCmm As New SqlCommand(vQuery, xSql)
        ' Dates are sent as yyyy-MM-dd text, and BETWEEN includes both ends of the range.
        xCmm.Parameters.AddWithValue("@desde", Format(xFecha_desde.Value, "yyyy-MM-dd"))
        xCmm.Parameters.AddWithValue("@hasta", Format(xFecha_Hasta.Value, "yyyy-MM-dd"))
        xCmm.Parameters.AddWithValue("@sucursal", xClinica.Text)
        xCmm.Parameters.AddWithValue("@especialidad", xEspecialidad.Text)
        xCmm.Parameters.AddWithValue("@dentista", xDentista.Text)
        Dim xDR As SqlDataReader
        Try
            xSql.Open()
            ' If this batch fails, the error is shown and the grid is still filled from whatever
            ' fmsEspecsLibres already holds.
            xCmm.ExecuteNonQuery()
        Catch ex As Exception
            MsgBox("Error " & Err.Description)
        Finally
            xSql.Close()
        End Try

        Dim cn As New SqlConnection(gsConexion)
        vQuery = "SELECT * FROM fmsEspecsLibres order by fecha "
        Dim cmd As New SqlCommand(vQuery, cn)
        Dim nombreP As String = ""

        Try
            cn.Open()
            xDR = cmd.ExecuteReader()
            Do While xDR.Read()
                ' The insert fills fmsEspecsLibres by column position, and here the columns are
                ' read by that table's own names.
                xLista.Rows.Add(xDR("fecha"), xDR("clinica"), xDR("especialidad"), xDR("especialista"), xDR("disponibles"))
            Loop
            xDR.Close()
            xDR = Nothing
            cn.Close()
        Catch ex As Exception
            cn.Close()
            MsgBox("Error " & ex.Message)
        End Try
        xLista.Columns(1).Visible = True
        xLista.Columns(2).Visible = True
        xLista.Columns(3).Visible = True
        xLista.Refresh()
    End Sub
    Private Sub xScore_Click(sender As Object, e As EventArgs) Handles xScore.Click
        Call LlenaGrid()
    End Sub

    Private Sub xEspecialidad_SelectedIndexChanged(sender As Object, e As EventArgs) Handles xEspecialidad.SelectedIndexChanged
        Call CargaEspecialistas()
    End Sub

    Private Sub CargaEspecialistas()
        Dim cn As New SqlConnection(gsConexion)
        Dim reader As SqlDataReader
        Dim vQuery As String = ""

        Dim nombre As String
        xDentista.Items.Clear()
        vQuery = "Select doc_nombre NOMBRE " & _
        "from fmsdoctores where  doc_especialidad=@especialidad"

        vQuery = vQuery & " Order by doc_nombre "
        Dim cmd As New SqlCommand(vQuery, cn)
        cmd.Parameters.AddWithValue("@especialidad", xEspecialidad.Text)
        Try
            cn.Open()
            reader = cmd.ExecuteReader()

            Do While reader.Read() = True
                nombre = reader("NOMBRE")
                xDentista.Items.Add(nombre)
            Loop
            reader.Close()
            cn.Close()
            reader = Nothing
        Catch ex As Exception
            cn.Close()
            MsgBox("No hay recepcionistas asignadas a esa sucursal")
        End Try
        xDentista.Items.Add("TODOS")
    End Sub
    Private Sub pScorePeriodo_Paint(sender As Object, e As PaintEventArgs) Handles pScorePeriodo.Paint

    End Sub

    ''' <summary>
    ''' Sets both filters to "TODAS", so the first query covers every branch and specialty.
    ''' </summary>
    Private Sub FrmEspaciosOcupados_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        xClinica.Text = "TODAS"
        xEspecialidad.Text = "TODAS"
    End Sub
End Class
