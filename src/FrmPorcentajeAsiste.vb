Imports System.Data.SqlClient
Public Class FrmPorcentajeAsiste
    Private Sub FrmPorcentajeAsiste_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If xSucursal.Text = "" Then xSucursal.Text = FrmAgDetalle.xSucursal.Text
    End Sub

    ''' <summary>
    ''' The rated appointments (first slot) by rating, and the share that attended (ASISTE_*)
    ''' against NO ASISTIÓ.
    ''' </summary>
    Private Sub xConsultar_Click(sender As Object, e As EventArgs) Handles xConsultar.Click
        Dim xSQL As String
        Dim liAsiste As Integer = 0
        Dim liNoAsiste As Integer = 0

        If xSucursal.Text = "" Then MsgBox("Seleccione una sucursal") : Exit Sub
        xSQL = "SELECT calificacion AS CALIFICACION, COUNT(*) AS CITAS FROM fsAgendaCitas"
        xSQL &= " WHERE fecha BETWEEN @fechaini AND @fechafin AND sucursal=@sucursal AND id_cita<>'' AND orden=1 AND calificacion<>''"
        xSQL &= " GROUP BY calificacion ORDER BY calificacion"
        Dim xConexion As New SqlConnection(gsConexion)
        Dim xComando As New SqlCommand(xSQL, xConexion)
        xComando.Parameters.AddWithValue("@fechaini", Format(xFechaIni.Value, "yyyy-MM-dd"))
        xComando.Parameters.AddWithValue("@fechafin", Format(xFechaFin.Value, "yyyy-MM-dd"))
        xComando.Parameters.AddWithValue("@sucursal", xSucursal.Text)
        Dim xTabla As New DataTable
        Try
            Dim xAdaptador As New SqlDataAdapter(xComando)
            xAdaptador.Fill(xTabla)
        Catch ex As Exception
            MsgBox("Error " & ex.Message)
            Exit Sub
        End Try
        xLista.DataSource = xTabla

        For Each xRen As DataRow In xTabla.Rows
            If CStr(xRen("CALIFICACION")).StartsWith("ASISTE_") Then liAsiste += CInt(xRen("CITAS"))
            If CStr(xRen("CALIFICACION")) = "NO ASISTIÓ" Then liNoAsiste += CInt(xRen("CITAS"))
        Next
        If liAsiste + liNoAsiste = 0 Then
            xPorcentaje.Text = "Sin citas calificadas de asistencia"
        Else
            xPorcentaje.Text = "Asistencia: " & Format(liAsiste / (liAsiste + liNoAsiste), "0.0%") & " (" & liAsiste & " asistieron, " & liNoAsiste & " no asistieron)"
        End If
    End Sub
End Class
