''' <summary>
''' Lets the user pick a day on a month calendar, jump to a month named in Spanish for the year in
''' xSelAnio, and open FrmAgDetalle modally with that day and the xSucursal text.
''' </summary>
Public Class FrmAgenda
  Dim vfecha As Date

  Private Sub xMesAgenda_DateChanged(sender As Object, e As DateRangeEventArgs) Handles xMesAgenda.DateChanged

  End Sub

  Private Sub xDetalleDia_Click(sender As Object, e As EventArgs) Handles xDetalleDia.Click
    ' With xSucursal empty, nothing is passed and FrmAgDetalle does not open.
    If xSucursal.Text = "" Then Exit Sub
    Dim vdia As String = xMesAgenda.SelectionStart.Date.ToString("dddd-dd-MMMM-yyyy")
    FrmAgDetalle.vFecha = xMesAgenda.SelectionStart.Date
    FrmAgDetalle.xFechaConsulta.Text = vdia
    ' The Text shows the long day name in the current culture, while the Tag carries a sortable
    ' form such as 2024-03-05.
    FrmAgDetalle.xFechaConsulta.Tag = xMesAgenda.SelectionStart.Date.ToString("yyyy-MM-dd")
    FrmAgDetalle.xSucursal.Text = xSucursal.Text
    FrmAgDetalle.ShowDialog()
  End Sub

  Private Sub xMesAgenda_DateSelected(sender As Object, e As DateRangeEventArgs) Handles xMesAgenda.DateSelected
    vfecha = xMesAgenda.SelectionStart.Date
  End Sub

  Private Sub xSelMes_SelectedIndexChanged(sender As Object, e As EventArgs) Handles xSelMes.SelectedIndexChanged
    Dim mes As Date
    Select Case xSelMes.Text
      Case "ENERO"
        ' The year text plus the month form a string that is implicitly converted to a Date: 2024
        ' with MARZO gives March 1, 2024.
        mes = xSelAnio.Text & "-01-01"
      Case "FEBRERO"
        mes = xSelAnio.Text & "-02-01"
      Case "MARZO"
        mes = xSelAnio.Text & "-03-01"
      Case "ABRIL"
        mes = xSelAnio.Text & "-04-01"
      Case "MAYO"
        mes = xSelAnio.Text & "-05-01"
      Case "JUNIO"
        mes = xSelAnio.Text & "-06-01"
      Case "JULIO"
        mes = xSelAnio.Text & "-07-01"
      Case "AGOSTO"
        mes = xSelAnio.Text & "-08-01"
      Case "SEPTIEMBRE"
        mes = xSelAnio.Text & "-09-01"
      Case "OCTUBRE"
        mes = xSelAnio.Text & "-10-01"
      Case "NOVIEMBRE"
        mes = xSelAnio.Text & "-11-01"
      Case "DICIEMBRE"
        mes = xSelAnio.Text & "-12-01"
    End Select
    ' Selecting the first day of the month makes the calendar display that month.
    xMesAgenda.SetDate(mes)
  End Sub

  Private Sub xMesAgenda_DoubleClick(sender As Object, e As EventArgs) Handles xMesAgenda.DoubleClick
    ' A double-click reuses the button's handler, including its xSucursal check.
    xDetalleDia.PerformClick()
  End Sub

  Private Sub xSucursal_SelectedIndexChanged(sender As Object, e As EventArgs) Handles xSucursal.SelectedIndexChanged

  End Sub
End Class
