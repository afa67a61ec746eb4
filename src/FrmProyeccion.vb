''' <summary>
''' Loyal patients: for a date range and branch, those with more than one attended appointment,
''' with their count and last visit. The screen of FrmPorcentajeAsiste, with its own query.
''' </summary>
Public Class FrmProyeccion
    Inherits FrmPorcentajeAsiste

    Public Sub New()
        MyBase.New()
        Me.Name = "FrmProyeccion"
        Me.Text = "Pacientes Fidelizados"
    End Sub

    Protected Overrides Sub Consulta()
        Dim xSQL As String = "SELECT telefono AS TELEFONO, MAX(cliente_nombre) AS PACIENTE, COUNT(*) AS CITAS, MAX(fecha) AS ULTIMA_VISITA FROM fsAgendaCitas"
        xSQL &= " WHERE fecha BETWEEN @fechaini AND @fechafin AND sucursal=@sucursal AND id_cita<>'' AND orden=1 AND calificacion LIKE 'ASISTE%'"
        xSQL &= " GROUP BY telefono HAVING COUNT(*) > 1 ORDER BY COUNT(*) DESC, telefono"
        xPorcentaje.Text = Llena(xSQL).Rows.Count & " pacientes fidelizados"
    End Sub
End Class
