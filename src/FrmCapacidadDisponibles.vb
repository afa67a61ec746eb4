' On a click, runs the stored procedure Espacios_Disponibles with the chosen dates, then reads
' four fms_ tables, each ordered by Ren, into four grids. The procedure must succeed before any
' table is read. Each query uses one shared connection and command.
Imports System.Data.SqlClient

Public Class FrmCapacidadDisponibles
    Private Sub xMostrar_Click(sender As Object, e As EventArgs) Handles xMostrar.Click
        Dim mConx As SqlConnection = New SqlConnection(Main.gsConexion)
        Dim mSql As String = ""
        Dim mCMD As SqlClient.SqlCommand
        'Ejecutar Calculo Dias Laboral
        mSql = "EXEC Espacios_Disponibles @FechaDesde, @FechaHasta"
        mCMD = New SqlClient.SqlCommand(mSql, mConx)
        ' Dates are sent as yyyy-MM-dd text, so the procedure receives strings with no time part.
        mCMD.Parameters.AddWithValue("@FechaDesde", Format(xFecha_desde.Value, "yyyy-MM-dd"))
        mCMD.Parameters.AddWithValue("@FechaHasta", Format(xFecha_desde.Value, "yyyy-MM-dd"))
        Try
            mConx.Open()
            mCMD.ExecuteNonQuery()
            mConx.Close()
        Catch ex As Exception
            ' After this message the four tables below are not read or shown, since their
            ' rows would not match the chosen date.
            MsgBox("Error! " & Err.Description)
            Exit Sub
        End Try
        'Cargar Capacidad Citas
        mSql = "SELECT * FROM fms_CapacidadCitas Order by Ren"
        ' This second connection is outside the Try, so an error while opening it or filling a
        ' grid goes to the caller.
        Dim conx As SqlConnection = New SqlConnection(Main.gsConexion)
        conx.Open()
        Dim cmd = New SqlCommand()
        cmd.CommandText = mSql
        cmd.CommandType = CommandType.Text
        cmd.Connection = conx
        Dim da = New SqlDataAdapter(cmd)
        Dim ds = New DataSet()
        da.Fill(ds)
        xCapacidadCitas.DataSource = ds.Tables(0).DefaultView
        'Cargar Capacidad Espacios
        mSql = "SELECT * FROM fms_CapacidadEspacios Order by Ren"
        ' Only the command text changes. A new adapter and DataSet give each grid its own
        ' Tables(0).
        cmd.CommandText = mSql
        da = New SqlDataAdapter(cmd)
        ds = New DataSet()
        da.Fill(ds)
        xCapacidadEspacios.DataSource = ds.Tables(0).DefaultView
        'Cargar Disponible Citas
        mSql = "SELECT * FROM fms_DisponibleCitas Order by Ren"
        cmd.CommandText = mSql
        da = New SqlDataAdapter(cmd)
        ds = New DataSet()
        da.Fill(ds)
        xDisponibleCitas.DataSource = ds.Tables(0).DefaultView
        'Cargar Disponible Espacios
        mSql = "SELECT * FROM fms_DisponibleEspacios Order by Ren"
        cmd.CommandText = mSql
        da = New SqlDataAdapter(cmd)
        ds = New DataSet()
        da.Fill(ds)
        xDisponibleEspacios.DataSource = ds.Tables(0).DefaultView
        ' The connection stays open through all four fills.
        conx.Close()
    End Sub
End Class
