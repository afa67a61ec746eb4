' Builds a query on the fmsmovslog table for one of two reports and binds the result to the xLista
' grid. Both report handlers call LlenaGrid, which reads the date range, the date-column checkbox
' and the branch box from the form, so those must be set before a report item is clicked. The
' FCondiciones panel is shown from the report menu and hidden after each load.
Imports System.Data.SqlClient

Public Class FrmReportes


    Private Sub RepMovimientos_Click(sender As Object, e As EventArgs) Handles RepMovimientos.Click
        LlenaGrid("MOVIMIENTOS")
    End Sub

    Private Sub RepCitasdeldia_Click(sender As Object, e As EventArgs) Handles RepCitasdeldia.Click
        LlenaGrid("CITASDELDIA")
    End Sub
    ''' <summary>
    ''' Only "MOVIMIENTOS" and "CITASDELDIA" build a query; any other value leaves lsSQL empty.
    ''' </summary>
    Sub LlenaGrid(ByVal psTipoReporte As String)
        Dim lsSQL As String = ""
        Dim xConexion As SqlConnection
        Dim xComando As SqlCommand = Nothing
        Dim DtsAdaptador As SqlDataAdapter = Nothing
        Dim Dts As DataSet
        If xSucursal.Text = "" OrElse xSucursal.Text = "TODOS" Then xSucursal.Text = "TODAS"
        Select Case psTipoReporte
            Case "MOVIMIENTOS"
                Me.xTituloReporte.Text = "REPORTE DE MOVIMIENTOS"
                ' Checked filters on fecha, unchecked on fecha_afecta, with both bounds inclusive
                ' and sent as yyyy-MM-dd text. The GROUP BY names the same date column, giving one
                ' row per date, branch, cubiculo and ESTADO with its count in TOTAL.
                If Me.xFechaMovto.Checked = True Then
                    lsSQL = "select distinct fecha, sucursal, cubiculo, ESTADO, COUNT(*) TOTAL FROM fmsmovslog "
                    lsSQL = lsSQL & " WHERE  (fecha >='" & Format(Me.xFechaInicio.Value, "yyyy-MM-dd") & "' "
                    lsSQL = lsSQL & " And fecha <='" & Format(Me.xFechaFin.Value, "yyyy-MM-dd") & "') "
                    If xSucursal.Text <> "TODAS" Then lsSQL = lsSQL & " AND sucursal=@sucursal "
                    lsSQL = lsSQL & "GROUP BY FECHA, sucursal,cubiculo, ESTADO"
                Else
                    lsSQL = "select distinct fecha_afecta, sucursal, cubiculo, ESTADO, COUNT(*) TOTAL FROM fmsmovslog "
                    lsSQL = lsSQL & " WHERE  (fecha_afecta >='" & Format(Me.xFechaInicio.Value, "yyyy-MM-dd") & "' "
                    lsSQL = lsSQL & " And fecha_afecta <='" & Format(Me.xFechaFin.Value, "yyyy-MM-dd") & "') "
                    If xSucursal.Text <> "TODAS" Then lsSQL = lsSQL & " AND sucursal=@sucursal "
                    lsSQL = lsSQL & "GROUP BY FECHA_AFECTA, sucursal,cubiculo, ESTADO"
                End If
            Case "CITASDELDIA"
                Me.xTituloReporte.Text = "REPORTE DE CITAS DEL DÍA"
                ' Raw rows with no grouping; the branch filter is appended after the date range's
                ' closing parenthesis so it joins with AND.
                lsSQL = "select * from fmsmovslog "
                If Me.xFechaMovto.Checked = True Then
                    lsSQL = lsSQL & " WHERE  (fecha >='" & Format(Me.xFechaInicio.Value, "yyyy-MM-dd") & "' "
                    lsSQL = lsSQL & " And fecha <='" & Format(Me.xFechaFin.Value, "yyyy-MM-dd") & "') "
                Else
                    lsSQL = lsSQL & " WHERE  (fecha_afecta >='" & Format(Me.xFechaInicio.Value, "yyyy-MM-dd") & "' "
                    lsSQL = lsSQL & " And fecha_afecta <='" & Format(Me.xFechaFin.Value, "yyyy-MM-dd") & "') "

                End If
                If xSucursal.Text <> "TODAS" Then lsSQL = lsSQL & " AND sucursal=@sucursal "
        End Select
        'Habilitando la conexión
        xConexion = New SqlClient.SqlConnection(gsConexion)
        Try
            ' Because the connection is already open, Fill leaves it open, hence the explicit
            ' Close after it.
            xConexion.Open()
            'Ejecutanado el comando
            xComando = New SqlCommand
            xComando.CommandText = lsSQL
            xComando.CommandType = CommandType.Text
            xComando.Connection = xConexion
            ' Added even when the SQL has no @sucursal, as for "TODAS"; it then goes unused.
            xComando.Parameters.AddWithValue("@sucursal", xSucursal.Text)
            'Agarrando el adaptador
            DtsAdaptador = New SqlDataAdapter(xComando)
            'Studio estructura  y sus datos que adaptados lo llevamos al dataset
            Dts = New DataSet
            DtsAdaptador.Fill(Dts)
            xConexion.Close()
        Finally
            ' With no Catch, a failed open or query still disposes these objects here, and the
            ' exception then reaches the click handler.
            If DtsAdaptador IsNot Nothing Then DtsAdaptador.Dispose()
            If xComando IsNot Nothing Then xComando.Dispose()
            xConexion.Dispose()
        End Try
        'cargando el dataset a la tabla
        Me.xLista.DataSource = Dts.Tables(0).DefaultView

        ' Reached only after a successful bind, so a failed query leaves the panel visible.
        Me.FCondiciones.Visible = False
    End Sub
    Private Sub Mnu_Reportes_Click(sender As Object, e As EventArgs) Handles Mnu_Reportes.Click
        ' Re-shows the panel that each report load hides.
        Me.FCondiciones.Visible = True
    End Sub

    Private Sub Menu_Cancelar_Click(sender As Object, e As EventArgs) Handles Menu_Cancelar.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' These items open other forms through their default instances with Show, so each stays
    ''' non-modal beside this one.
    ''' </summary>
    Private Sub Mnu_EspaciosDisp_Click(sender As Object, e As EventArgs) Handles Mnu_EspaciosDisp.Click
        FrmEspaciosDisp.Show()
    End Sub

    Private Sub Mnu_EspecialidadesConc_Click(sender As Object, e As EventArgs) Handles Mnu_EspecialidadesConc.Click
        FrmConcentradoEsp.Show()
    End Sub

    Private Sub MenuProyeccion_Click(sender As Object, e As EventArgs) Handles MenuProyeccion.Click
        FrmProyeccion.Show()
    End Sub

    Private Sub MnuPxSinCitaP_Click(sender As Object, e As EventArgs) Handles MnuPxSinCitaP.Click
        FrmSinCitaProx.Show()
    End Sub

    Private Sub MnuReporteCitasxHorario_Click(sender As Object, e As EventArgs) Handles MnuReporteCitasxHorario.Click
        FrmCitasXHorario.Show()
    End Sub

    Private Sub xTituloReporte_Click(sender As Object, e As EventArgs) Handles xTituloReporte.Click

    End Sub

    Private Sub MnuPxXEspec_Click(sender As Object, e As EventArgs) Handles MnuPxXEspec.Click
        FrmPxporEspecialista.Show()
    End Sub

End Class
