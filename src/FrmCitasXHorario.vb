' Builds a grid that counts appointment requests per clinic, optionally per cubicle, split into
' three hour-of-day bands over a chosen date range. ConsultaSolicitadas first seeds the grid with
' one zero-filled row per clinic, or per clinic and checked cubicle. It then runs three grouped
' SQL queries in sequence on one shared connection, one per band, and writes each returned count
' into the matching grid row. Finally it sums the bands into a per-row total and appends a
' grand-total row. The checkbox handler shows the cubicle panel only while the cubicle filter is
' on.
Imports System.Data.SqlClient

Public Class FrmCitasXHorario
    Private Sub xMostrar_Click(sender As Object, e As EventArgs) Handles xMostrar.Click

        ' Each click rebuilds the whole grid from scratch.
        ConsultaSolicitadas()

    End Sub
    ''' <summary>
    ''' Rows are keyed by the clinic name in CLINICA_S and, under the filter, the cubicle in
    ''' CUBICULO_S; query results that match no seeded row are dropped.
    ''' </summary>
    Private Sub ConsultaSolicitadas()
        Dim Cnx As New SqlConnection(gsConexion)
        Dim SelectSTM As String = ""

        Dim vfecha_hoy As String = ""
        Dim VFECHAINI As String = ""
        Dim vFechafin As String = ""

        Dim vClinica As String = ""

        Dim vCubiculo As Integer = 0
        Dim i As Integer


        vfecha_hoy = Format(Today, "yyyy-MM-dd")

        ' Both picker values are sent as yyyy-MM-dd text, and SQL BETWEEN includes both ends, so a
        ' one-day range uses the same date twice.
        VFECHAINI = Format(xFecha_desde.Value, "yyyy-MM-dd")
        vFechafin = Format(xFecha_Hasta.Value, "yyyy-MM-dd")

        ' Clearing also removes the previous TOTAL row, so repeated clicks do not stack totals.
        xListaSolicitadas.Rows.Clear()

        ' Values fill the first five columns positionally: clinic, cubicle, then the three band
        ' counts at zero, so unmatched bands still sum as 0.
        If xFiltroCubiculos.Checked = False Then
            xListaSolicitadas.Rows.Add("XOCHIMILCO", "TODOS", 0, 0, 0)
            xListaSolicitadas.Rows.Add("LINDAVISTA", "TODOS", 0, 0, 0)
            xListaSolicitadas.Rows.Add("CENTRO", "TODOS", 0, 0, 0)
            xListaSolicitadas.Rows.Add("MIXCOAC", "TODOS", 0, 0, 0)
            xListaSolicitadas.Rows.Add("IZTAPALAPA", "TODOS", 0, 0, 0)
        Else


            ' Rows are added clinic by clinic for each checked cubicle; with cubicles 2 and 4
            ' checked, this yields 10 rows, two per clinic.
            If xCub1.Checked = True Then
                xListaSolicitadas.Rows.Add("XOCHIMILCO", "1", 0, 0, 0)
            End If
            If xCub2.Checked = True Then
                xListaSolicitadas.Rows.Add("XOCHIMILCO", "2", 0, 0, 0)
            End If
            If xCub3.Checked = True Then
                xListaSolicitadas.Rows.Add("XOCHIMILCO", "3", 0, 0, 0)
            End If
            If xCub4.Checked = True Then
                xListaSolicitadas.Rows.Add("XOCHIMILCO", "4", 0, 0, 0)
            End If


            If xCub1.Checked = True Then
                xListaSolicitadas.Rows.Add("LINDAVISTA", "1", 0, 0, 0)
            End If
            If xCub2.Checked = True Then
                xListaSolicitadas.Rows.Add("LINDAVISTA", "2", 0, 0, 0)
            End If
            If xCub3.Checked = True Then
                xListaSolicitadas.Rows.Add("LINDAVISTA", "3", 0, 0, 0)
            End If
            If xCub4.Checked = True Then
                xListaSolicitadas.Rows.Add("LINDAVISTA", "4", 0, 0, 0)
            End If

            If xCub1.Checked = True Then
                xListaSolicitadas.Rows.Add("CENTRO", "1", 0, 0, 0)
            End If
            If xCub2.Checked = True Then
                xListaSolicitadas.Rows.Add("CENTRO", "2", 0, 0, 0)
            End If
            If xCub3.Checked = True Then
                xListaSolicitadas.Rows.Add("CENTRO", "3", 0, 0, 0)
            End If
            If xCub4.Checked = True Then
                xListaSolicitadas.Rows.Add("CENTRO", "4", 0, 0, 0)
            End If

            If xCub1.Checked = True Then
                xListaSolicitadas.Rows.Add("MIXCOAC", "1", 0, 0, 0)
            End If
            If xCub2.Checked = True Then
                xListaSolicitadas.Rows.Add("MIXCOAC", "2", 0, 0, 0)
            End If
            If xCub3.Checked = True Then
                xListaSolicitadas.Rows.Add("MIXCOAC", "3", 0, 0, 0)
            End If
            If xCub4.Checked = True Then
                xListaSolicitadas.Rows.Add("MIXCOAC", "4", 0, 0, 0)
            End If

            If xCub1.Checked = True Then
                xListaSolicitadas.Rows.Add("IZTAPALAPA", "1", 0, 0, 0)
            End If
            If xCub2.Checked = True Then
                xListaSolicitadas.Rows.Add("IZTAPALAPA", "2", 0, 0, 0)
            End If
            If xCub3.Checked = True Then
                xListaSolicitadas.Rows.Add("IZTAPALAPA", "3", 0, 0, 0)
            End If
            If xCub4.Checked = True Then
                xListaSolicitadas.Rows.Add("IZTAPALAPA", "4", 0, 0, 0)
            End If

        End If

        ' Builds the IN list from the same checkboxes; for example, 2 and 4 checked gives "2,4,"
        ' and then "2,4" once the trailing comma is cut.
        Dim _cub As String = ""
        If xCub1.Checked = True Then _cub = _cub + "1,"
        If xCub2.Checked = True Then _cub = _cub + "2,"
        If xCub3.Checked = True Then _cub = _cub + "3,"
        If xCub4.Checked = True Then _cub = _cub + "4,"

        'quitar coma final
        If _cub <> "" Then _cub = Mid(_cub, 1, _cub.Length - 1)


        'rango 1
        If xFiltroCubiculos.Checked = True Then
            ' Band 1 counts requests made before 10:00; under the filter, results are grouped by
            ' clinic and cubicle so each pair maps to one grid row.
            SelectSTM = "SELECT DISTINCT origenClinica sucursal, origenCubiculo cubiculo,  count(*)citas from FmsCitasSolicitud  "
            SelectSTM = SelectSTM + " WHERE (fechamovto BETWEEN @FechaIni AND @FechaFin) and origencubiculo in(" + _cub + ")  "
            SelectSTM = SelectSTM + " AND (DATEPART(HOUR, horamovto) < 10 )  GROUP BY origenclinica, origencubiculo"
        Else
            SelectSTM = "SELECT DISTINCT origenClinica sucursal,  count(*)citas from FmsCitasSolicitud "
            SelectSTM = SelectSTM + " WHERE (fechamovto BETWEEN @FechaIni AND @FechaFin)  "
            SelectSTM = SelectSTM + " AND (DATEPART(HOUR, horamovto) < 10 ) GROUP BY origenclinica"
        End If


        ' Only the dates are parameters; the cubicle list is spliced into the text, built solely
        ' from fixed digits.
        Dim consulta As New SqlCommand(SelectSTM, Cnx)
        consulta.Parameters.AddWithValue("@FechaIni", VFECHAINI)
        consulta.Parameters.AddWithValue("@FechaFin", vFechafin)

        Dim lectura As SqlDataReader

        vCubiculo = 0
        Try
            ' The connection is opened per band and closed after it, because Open on an already
            ' open connection would throw before the next band.
            Cnx.Open()
            lectura = consulta.ExecuteReader()
            While lectura.Read

                ' For each result row, the grid is scanned from the top, and Exit For stops at the
                ' first match so a count lands in one row only.
                For i = 0 To xListaSolicitadas.Rows.Count - 1

                    vClinica = lectura("sucursal")

                    ' VB compares the cell value and the reader string loosely here, so the clinic
                    ' text must equal the seeded name exactly.
                    If xListaSolicitadas.Rows(i).Cells("CLINICA_S").Value = vClinica Then


                        If xFiltroCubiculos.Checked = True Then

                            vCubiculo = lectura("cubiculo")
                            ' The cell holds the digit as text, for example "3", and is compared
                            ' to the integer cubicle from the query.
                            If xListaSolicitadas.Rows(i).Cells("CUBICULO_S").Value = vCubiculo Then
                                xListaSolicitadas.Rows(i).Cells("RANGO1_S").Value = lectura("citas")
                                Exit For
                            End If
                        Else
                            xListaSolicitadas.Rows(i).Cells("RANGO1_S").Value = lectura("citas")
                            Exit For
                        End If


                    End If
                Next

            End While

            ' The reader is closed before the connection, and the same connection object is reused
            ' by the next band.
            lectura.Close()
            lectura = Nothing
            Cnx.Close()
        Catch ex As Exception
            ' Closing here lets the next band open the connection again; after a failure, the
            ' message is shown and the remaining bands still run.
            Cnx.Close()
            MsgBox("Error al consultar el rango 1: " + ex.Message, MsgBoxStyle.Critical)
        End Try


        'rango 2
        If xFiltroCubiculos.Checked = True Then
            SelectSTM = "SELECT DISTINCT origenClinica sucursal, origenCubiculo cubiculo,  count(*)citas from FmsCitasSolicitud  "
            SelectSTM = SelectSTM + " WHERE (fechamovto BETWEEN @FechaIni AND @FechaFin) and origencubiculo in(" + _cub + ")  "
            ' Band 2 covers hours 10 through 18 inclusive, so a request at 18:45 has hour 18 and
            ' counts here, not in band 3.
            SelectSTM = SelectSTM + "  AND (DATEPART(HOUR, horamovto) between 10 and 18 )  GROUP BY origenclinica, origencubiculo "
        Else
            SelectSTM = "SELECT DISTINCT origenClinica sucursal,  count(*)citas from FmsCitasSolicitud "
            SelectSTM = SelectSTM + " WHERE (fechamovto BETWEEN @FechaIni AND @FechaFin)  "
            SelectSTM = SelectSTM + "  AND (DATEPART(HOUR, horamovto) between 10 and 18 )  GROUP BY origenclinica"
        End If


        ' A new command is built on the same connection, and the date parameters are re-added
        ' because each command holds its own parameter collection.
        Dim consulta2 As New SqlCommand(SelectSTM, Cnx)
        consulta2.Parameters.AddWithValue("@FechaIni", VFECHAINI)
        consulta2.Parameters.AddWithValue("@FechaFin", vFechafin)

        Dim lectura2 As SqlDataReader

        ' The cubicle is reset before each band, although every matching read reassigns it anyway.
        vCubiculo = 0
        Try
            Cnx.Open()
            lectura2 = consulta2.ExecuteReader()
            While lectura2.Read

                For i = 0 To xListaSolicitadas.Rows.Count - 1

                    vClinica = lectura2("sucursal")

                    If xListaSolicitadas.Rows(i).Cells("CLINICA_S").Value = vClinica Then
                        If xFiltroCubiculos.Checked = True Then

                            vCubiculo = lectura2("cubiculo")
                            If xListaSolicitadas.Rows(i).Cells("CUBICULO_S").Value = vCubiculo Then
                                xListaSolicitadas.Rows(i).Cells("RANGO2_S").Value = lectura2("citas")
                                Exit For
                            End If
                        Else
                            xListaSolicitadas.Rows(i).Cells("RANGO2_S").Value = lectura2("citas")
                            Exit For
                        End If
                    End If
                Next

            End While

            lectura2.Close()
            lectura2 = Nothing
            Cnx.Close()
        Catch ex As Exception
            Cnx.Close()
            MsgBox("Error al consultar el rango 2: " + ex.Message, MsgBoxStyle.Critical)
        End Try

        'rango 3
        If xFiltroCubiculos.Checked = True Then
            SelectSTM = "SELECT DISTINCT origenClinica sucursal, origenCubiculo cubiculo,  count(*)citas from FmsCitasSolicitud  "
            SelectSTM = SelectSTM + " WHERE (fechamovto BETWEEN @FechaIni AND @FechaFin) and origencubiculo in(" + _cub + ")  "
            ' Band 3 takes hours above 18, so 19:05 counts here; together the three bands cover
            ' all 24 hours without overlap.
            SelectSTM = SelectSTM + "  AND (DATEPART(HOUR, horamovto) >18 ) GROUP BY origenclinica, origencubiculo "
        Else
            SelectSTM = "SELECT DISTINCT origenClinica sucursal,  count(*)citas from FmsCitasSolicitud "
            SelectSTM = SelectSTM + " WHERE (fechamovto BETWEEN @FechaIni AND @FechaFin)  "
            SelectSTM = SelectSTM + "  AND (DATEPART(HOUR, horamovto) >18 )  GROUP BY origenclinica"
        End If

        Dim consulta3 As New SqlCommand(SelectSTM, Cnx)
        consulta3.Parameters.AddWithValue("@FechaIni", VFECHAINI)
        consulta3.Parameters.AddWithValue("@FechaFin", vFechafin)

        Dim lectura3 As SqlDataReader

        vCubiculo = 0
        Try
            Cnx.Open()
            ' Reading follows the same scan-and-match pattern as the other bands, writing into
            ' RANGO3_S.
            lectura3 = consulta3.ExecuteReader()
            While lectura3.Read

                For i = 0 To xListaSolicitadas.Rows.Count - 1

                    vClinica = lectura3("sucursal")

                    If xListaSolicitadas.Rows(i).Cells("CLINICA_S").Value = vClinica Then

                        If xFiltroCubiculos.Checked = True Then
                            vCubiculo = lectura3("cubiculo")
                            If xListaSolicitadas.Rows(i).Cells("CUBICULO_S").Value = vCubiculo Then
                                xListaSolicitadas.Rows(i).Cells("RANGO3_S").Value = lectura3("citas")
                                Exit For
                            End If
                        Else
                            xListaSolicitadas.Rows(i).Cells("RANGO3_S").Value = lectura3("citas")
                            Exit For
                        End If

                    End If

                Next

            End While

            lectura3.Close()
            lectura3 = Nothing
            Cnx.Close()
        Catch ex As Exception
            Cnx.Close()
            MsgBox("Error al consultar el rango 3: " + ex.Message, MsgBoxStyle.Critical)
        End Try

        'SUMAR TOTALES
        Dim ctotalesS As Integer = 0
        ' The indices are laid out as 0 grand total, 1 to 3 the per-band sums; they match the
        ' order of the Rows.Add call below.
        Dim vDatcont(3) As Integer
        vDatcont(0) = 0
        vDatcont(1) = 0
        vDatcont(2) = 0
        vDatcont(3) = 0
        For i = 0 To xListaSolicitadas.Rows.Count - 1
            ' Each row's total is the sum of its three band cells; for example, 3, 5 and 1 give 9
            ' in TOTAL_S.
            ctotalesS = xListaSolicitadas.Rows(i).Cells("RANGO1_S").Value + xListaSolicitadas.Rows(i).Cells("RANGO2_S").Value + xListaSolicitadas.Rows(i).Cells("RANGO3_S").Value
            xListaSolicitadas.Rows(i).Cells("TOTAL_S").Value = ctotalesS
            ' The running sums collect every row's values before the TOTAL row exists, so the
            ' grand total never counts itself.
            vDatcont(0) += ctotalesS
            vDatcont(1) += xListaSolicitadas.Rows(i).Cells("RANGO1_S").Value
            vDatcont(2) += xListaSolicitadas.Rows(i).Cells("RANGO2_S").Value
            vDatcont(3) += xListaSolicitadas.Rows(i).Cells("RANGO3_S").Value
        Next

        ' The TOTAL row goes last, with band sums in columns three to five and the grand total in
        ' the sixth column.
        xListaSolicitadas.Rows.Add("TOTAL", "", vDatcont(1), vDatcont(2), vDatcont(3), vDatcont(0))

    End Sub

    ''' <summary>
    ''' Performs the same visibility toggle as the handler below, but carries no Handles clause.
    ''' </summary>
    Private Sub xFiltroCubiculos_CheckedChanged(sender As Object, e As EventArgs)
        If xFiltroCubiculos.Checked = True Then
            pCubiculos.Visible = True
        Else
            pCubiculos.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Shows the cubicle checkbox panel only while the filter is on; the checkboxes still feed the
    ''' IN list whether or not the panel is visible.
    ''' </summary>
    Private Sub xFiltroCubiculos_CheckedChanged_1(sender As Object, e As EventArgs) Handles xFiltroCubiculos.CheckedChanged
        If xFiltroCubiculos.Checked = True Then
            pCubiculos.Visible = True
        Else
            pCubiculos.Visible = False
        End If
    End Sub
End Class
