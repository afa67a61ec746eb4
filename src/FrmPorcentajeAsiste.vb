Imports System.Data.SqlClient
Public Class FrmPorcentajeAsiste
    Private Sub FrmPorcentajeAsiste_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The agenda's branch when it is open, else the user's.
        If xSucursal.Text = "" Then xSucursal.Text = If(Application.OpenForms("FrmAgDetalle") Is Nothing, gsSucursal, FrmAgDetalle.xSucursal.Text)
    End Sub

    Private Sub xConsultar_Click(sender As Object, e As EventArgs) Handles xConsultar.Click
        If xSucursal.Text = "" Then MsgBox("Seleccione una sucursal") : Exit Sub
        ' Consulta is overridable, so in FrmProyeccion the same button runs that form's query.
        Consulta()
    End Sub

    ''' <summary>
    ''' The rated appointments (first slot) by rating, and the share that attended (ASISTE_*)
    ''' against NO ASISTIÓ.
    ''' </summary>
    Protected Overridable Sub Consulta()
        ' Ratings starting with ASISTE_ count as attended and NO ASISTIÓ as not: 30 ASISTE_ and 10
        ' NO ASISTIÓ appointments show 75.0%. Other ratings appear in the grid but in neither
        ' count.
        Dim liAsiste As Integer = 0
        Dim liNoAsiste As Integer = 0
        Dim xSQL As String = "SELECT calificacion AS CALIFICACION, COUNT(*) AS CITAS FROM fsAgendaCitas"
        ' Dates compare as yyyy-MM-dd values with both ends included.
        xSQL &= " WHERE fecha BETWEEN @fechaini AND @fechafin AND sucursal=@sucursal AND id_cita<>'' AND orden=1 AND calificacion<>''"
        xSQL &= " GROUP BY calificacion ORDER BY calificacion"
        For Each xRen As DataRow In Llena(xSQL).Rows
            If CStr(xRen("CALIFICACION")).StartsWith("ASISTE_") Then liAsiste += CInt(xRen("CITAS"))
            If CStr(xRen("CALIFICACION")) = "NO ASISTIÓ" Then liNoAsiste += CInt(xRen("CITAS"))
        Next
        If liAsiste + liNoAsiste = 0 Then
            xPorcentaje.Text = "Sin citas calificadas de asistencia"
        Else
            xPorcentaje.Text = "Asistencia: " & Format(liAsiste / (liAsiste + liNoAsiste), "0.0%") & " (" & liAsiste & " asistieron, " & liNoAsiste & " no asistieron)"
        End If
    End Sub

    ''' <summary>
    ''' Shows the rows of a query over the dates (@fechaini, @fechafin) and branch (@sucursal).
    ''' </summary>
    Protected Function Llena(psSql As String) As DataTable
        ' Binds the same three parameters to any query it gets, so an override's SQL must use
        ' those names; it also fills the grid, and on a query error shows the message and returns
        ' an empty table, which Consulta reports as having no rated appointments.
        Dim xConexion As New SqlConnection(gsConexion)
        Dim xComando As New SqlCommand(psSql, xConexion)
        Dim xTabla As New DataTable
        xComando.Parameters.AddWithValue("@fechaini", Format(xFechaIni.Value, "yyyy-MM-dd"))
        xComando.Parameters.AddWithValue("@fechafin", Format(xFechaFin.Value, "yyyy-MM-dd"))
        xComando.Parameters.AddWithValue("@sucursal", xSucursal.Text)
        Try
            ' The adapter opens and closes the connection itself.
            Call New SqlDataAdapter(xComando).Fill(xTabla)
        Catch ex As Exception
            MsgBox("Error " & ex.Message)
        End Try
        xLista.DataSource = xTabla
        Return xTabla
    End Function
End Class
