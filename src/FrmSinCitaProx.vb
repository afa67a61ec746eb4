' Rebuilds a work table of patients taken from the appointment agenda for a chosen date range,
' then shows it in a grid. Generating empties the table, copies the matching agenda rows with a
' range tag, and reloads the grid. Reloading the grid reads the tag from the first row back into
' both date pickers, so the pickers always show the range that is stored.
Imports System.Data.SqlClient
Imports System.ComponentModel
Public Class FrmSinCitaProx
    Private Sub xGeneraBase_Click(sender As Object, e As EventArgs) Handles xGeneraBase.Click
        Dim sSql As String

        Dim Dx, dY As Date
        Dim sRango As String
        Dim sFechaD As String
        Dim sFechaH As String
        Dim sYear As String

        Call BorrarBase()

        sFechaD = Format(xFechaDesde.Value, "yyyy-MM-dd")
        sFechaH = Format(xFechaHasta.Value, "yyyy-MM-dd")
        ' The tag has the form yyyyMMdd-yyyyMMdd, 17 characters long; LlenaGrid reads the dates
        ' back from positions 1 and 10.
        sRango = Format(xFechaDesde.Value, "yyyyMMdd") & "-" & Format(xFechaHasta.Value, "yyyyMMdd")
        sSql = "Insert Into fmsPxSinCitaProx (Rangopx,fecha,clinica, cubiculo, nombrepaciente, telefono, pacienteclave, rangoproximo, concita, regstatus)"
        sSql = sSql & "select @Rango as Rango,fecha,sucursal, cubiculo, cliente_nombre, telefono,cliente_clave, '' Rangoprox, '' concita, '' estatus "
        ' The range includes both end dates. Only agenda rows with orden 1 and a non-empty client
        ' name are copied, and the three trailing columns start as empty strings.
        sSql = sSql & " from fsagendacitas where (fecha between @FechaD and @FechaH) and cliente_nombre<>'' and orden=1"


        Dim cn As New SqlConnection(gsConexion)
        Dim comm As New SqlCommand(sSql, cn)
        comm.Parameters.AddWithValue("@Rango", sRango)
        comm.Parameters.AddWithValue("@FechaD", sFechaD)
        comm.Parameters.AddWithValue("@FechaH", sFechaH)
        Try

            cn.Open()
            comm.ExecuteNonQuery()
        Catch ex As Exception
            ' On error a message is shown, but the grid is still reloaded with whatever the table
            ' now holds.
            MsgBox("Error " & Err.Description)
        End Try
        cn.Close()
        comm = Nothing

        Call LlenaGrid()

    End Sub

    Private Sub xMostrar_Click(sender As Object, e As EventArgs) Handles xMostrar.Click
        Call LlenaGrid()
        xGeneraBase.Enabled = True

    End Sub

    Private Sub BorrarBase()

        Dim sSql As String
        ' Removes every row, so each generation replaces the previous one instead of adding to it.
        sSql = "delete fmsPxSinCitaProx"
        Dim cn As New SqlConnection(gsConexion)
        Dim comm As New SqlCommand(sSql, cn)
        Try
            cn.Open()
            comm.ExecuteNonQuery()
        Catch ex As Exception
            MsgBox("Error " & Err.Description)
        End Try
        cn.Close()
        comm = Nothing

    End Sub
    Private Sub LlenaGrid()
        Dim sSql As String
        sSql = "SELECT * "
        sSql = sSql & " from fmsPxSinCitaProx  "
        sSql = sSql & " Order by id"
        Dim cn As SqlConnection
        cn = New SqlConnection(gsConexion)
        cn.Open()
        Dim comm As SqlCommand
        comm = New SqlCommand
        comm.CommandText = sSql
        comm.CommandType = CommandType.Text
        comm.Connection = cn

        Dim da As SqlClient.SqlDataAdapter
        Dim ds As DataSet
        da = New SqlClient.SqlDataAdapter(comm)
        ds = New DataSet()
        da.Fill(ds)
        cn.Close()

        xListaBase.DataSource = ds.Tables(0).DefaultView
        xListaBase.Refresh()
        ' With an empty table, the pickers keep their current values.
        If xListaBase.Rows.Count > 0 Then
            Dim dXX, dYY As Date
            Dim cRango As String
            Dim cFecha As String
            cRango = xListaBase.Rows(0).Cells("RangoPx").Value
            cFecha = Mid(cRango, 1, 8)
            ' The "yyyy-MM-dd" text is converted implicitly to Date.
            dXX = Mid(cFecha, 1, 4) & "-" & Mid(cFecha, 5, 2) & "-" & Mid(cFecha, 7, 2)

            cFecha = Mid(cRango, 10, 8)
            dYY = Mid(cFecha, 1, 4) & "-" & Mid(cFecha, 5, 2) & "-" & Mid(cFecha, 7, 2)
            xFechaDesde.Value = dXX
            xFechaHasta.Value = dYY

        End If

        ' Because the query selects every column, the two hidden columns are the first two in the
        ' table's own column order.
        xListaBase.Columns(0).Visible = False
        xListaBase.Columns(1).Visible = False


    End Sub


End Class
