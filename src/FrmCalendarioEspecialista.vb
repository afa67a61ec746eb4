''' <summary>
''' A calendar form that lists the specialists of a chosen specialty and draws a month as a
''' week-by-week grid. Changing the specialty queries the database and refills the specialist list.
''' Pressing show validates the year and month, rebuilds the grid in MuestraCalendario using
''' SemanasEnMes for the row count, and places each day number. The PintarGrid field is shared
''' state: it stays False while the grid is rebuilt so CellFormatting skips work, and is set True
''' once every day is placed.
''' </summary>
Public Class FrmCalendarioEspecialista
    Private PintarGrid As Boolean = False
    Private Sub FrmCalendarioEspecialista_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Preselects the second entry of the year list, so the year check in MuestraCalendario
        ' passes unless it is cleared.
        xAñoSel.SelectedIndex = 1
    End Sub
    Private Sub xEspecialidad_SelectedIndexChanged(sender As Object, e As EventArgs) Handles xEspecialidad.SelectedIndexChanged
        CargaEspecialistas()
    End Sub
    Private Sub CargaEspecialistas()

        Dim miconsulta As Data.SqlClient.SqlCommand
        Dim mi_conexion As New Data.SqlClient.SqlConnection(Main.gsConexion)
        Dim lector As Data.SqlClient.SqlDataReader
        Dim cadSql As String = ""
        Dim rr As String

        ' The list is emptied before the query, so a failed query leaves it empty rather than
        ' holding the previous specialty's names.
        xEspecialista.Items.Clear()


        cadSql = "Select doc_nombre NOMBRE from fmsdoctores where  doc_especialidad=@especialidad"
        cadSql += " Order by doc_nombre "

        miconsulta = New Data.SqlClient.SqlCommand(cadSql, mi_conexion)
        ' The specialty is matched by its displayed text, passed as a parameter instead of being
        ' joined into the SQL.
        miconsulta.Parameters.AddWithValue("@especialidad", xEspecialidad.Text)

        Try
            mi_conexion.Open()
            lector = miconsulta.ExecuteReader()
            Do While lector.Read()

                rr = lector("NOMBRE")
                xEspecialista.Items.Add(rr)

            Loop
            lector.Close()
            mi_conexion.Close()
            lector = Nothing
        Catch ex As Exception
            ' Only the connection is closed here; the error text is shown to the user and the list
            ' keeps whatever rows were read before the failure.
            mi_conexion.Close()
            MsgBox("Error al cargar especialistas: " & ex.Message)
        End Try
    End Sub

    Private Sub panelFiltro_Paint(sender As Object, e As PaintEventArgs) Handles panelFiltro.Paint

    End Sub

    Private Sub xMostrar_Click(sender As Object, e As EventArgs) Handles xMostrar.Click


        Me.xDiasSemana.ColumnHeadersDefaultCellStyle.BackColor = Color.Black
        Me.xDiasSemana.ColumnHeadersDefaultCellStyle.ForeColor = Color.White

        MuestraCalendario()

    End Sub
    Private Sub MuestraCalendario()
        If xAñoSel.Text = "" Or xMesSel.Text = "" Then
            MessageBox.Show("Seleccione mes y año a consultar")
            Exit Sub
        End If

        ' MES assumes the month list starts at January, so index 0 is month 1.
        Dim AÑO As Integer = CType(xAñoSel.Text, Integer)
        Dim MES As Integer = xMesSel.SelectedIndex + 1

        Dim startDate As New DateTime(AÑO, MES, 1)

        Dim dia As Integer = 0

        Dim ysemanas As Integer = 0

        'Limpia calendario

        Me.xCalendarioSemanal.Rows.Clear()
        Me.xCalendarioSemanal.Columns.Clear()
        Me.xCalendarioSemanal.RowHeadersVisible = False
        Me.xCalendarioSemanal.ColumnHeadersVisible = False

        ysemanas = SemanasEnMes(startDate)

        ' Turns off custom formatting while columns and rows are rebuilt.
        PintarGrid = False

        Dim TotDiasMes As Integer = System.DateTime.DaysInMonth(startDate.Year, startDate.Month)

        Dim datetTo As DateTime = New DateTime(AÑO, MES, 1)
        Dim filaIni As Integer
        Dim filaCierre As Integer
        Dim columnaIni As Integer
        Dim columnaCierre As Integer

        ' This builds 14 columns: even indexes are 180 wide and odd indexes are 30 wide. Day
        ' numbers go only in the odd, narrow columns 1 to 13.
        For flag = 1 To 14
            If flag Mod 2 = 0 Then
                Me.xCalendarioSemanal.Columns.Add(New DataGridViewTextBoxColumn With {.Width = 30})
            Else
                Me.xCalendarioSemanal.Columns.Add(New DataGridViewTextBoxColumn With {.Width = 180})
            End If

        Next

        'Agrega fila

        For j As Integer = 1 To ysemanas * 2
            If j Mod 2 = 0 Then
                ' Each week gets two rows. Day numbers go in the even rows (0, 2, …), and the odd
                ' row below each stays empty.
                Me.xCalendarioSemanal.Rows.Add(New DataGridViewRow)
            Else
                Me.xCalendarioSemanal.Rows.Add(New DataGridViewRow)
            End If
        Next

        filaIni = 1
        filaCierre = 1
        columnaIni = 0
        columnaCierre = 0

        For i As Integer = 1 To System.DateTime.DaysInMonth(AÑO, MES)
            Dim startDateNumeric As New DateTime(AÑO, MES, i)

            dia = startDateNumeric.DayOfWeek

            ' The week row is taken before any Sunday advance, so Sunday ends its own week. For a
            ' month starting on Wednesday, day 1 goes to row 0, column 5. Sunday the 5th goes to
            ' row 0, column 13, and Monday the 6th to row 2, column 1.
            filaCierre = filaIni * 2 - 1
            ' DayOfWeek gives Sunday as 0. It is moved to 7 so the week runs Monday to Sunday,
            ' left to right.
            If dia = 0 Then
                dia = 7
                filaIni = filaIni + 1
            End If

            columnaCierre = dia * 2 - 1

            Me.xCalendarioSemanal.Rows(filaCierre - 1).Cells(columnaCierre).Value = i
        Next

        PintarGrid = True
    End Sub

    Function SemanasEnMes(ByVal fecha As Date) As Integer
        Dim primeraSemana As Integer
        Dim ultimaSemana As Integer
        Dim semanas As Integer

        Dim primerDiaDelMes As New DateTime(fecha.Year, fecha.Month, 1)
        Dim ultimoDiaDelMes As New DateTime(fecha.Year, fecha.Month, System.DateTime.DaysInMonth(fecha.Year, fecha.Month))

        ' Weeks start on Monday and week 1 is the one containing January 1. The result is the
        ' count of Monday-based weeks the month touches. A 31-day month starting on Wednesday
        ' spans 5 weeks, so the grid gets 10 rows.
        primeraSemana = DateAndTime.DatePart(DateInterval.WeekOfYear, primerDiaDelMes, FirstDayOfWeek.Monday, FirstWeekOfYearValue:=FirstWeekOfYear.Jan1)
        ultimaSemana = DateAndTime.DatePart(DateInterval.WeekOfYear, ultimoDiaDelMes, FirstDayOfWeek.Monday, FirstWeekOfYearValue:=FirstWeekOfYear.Jan1)

        'Se calcula como diferencia entre las semanas del primer y último día del mes.
        semanas = ultimaSemana - primeraSemana + 1
        Return semanas

    End Function

    Private Sub xCalendarioSemanal_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles xCalendarioSemanal.CellContentClick

    End Sub
    Private Sub xCalendarioSemanal_CellFormatting(sender As Object, e As DataGridViewCellFormattingEventArgs) Handles xCalendarioSemanal.CellFormatting

        Dim columna As Integer


        If PintarGrid = False Then Exit Sub

        If Me.xCalendarioSemanal.Rows.Count = 0 Then Exit Sub
        If Me.xCalendarioSemanal.Columns.Count = 0 Then Exit Sub


        columna = e.ColumnIndex


        If e.ColumnIndex = 0 Then Exit Sub


        ' Only odd columns in even rows that hold a number get white-on-black styling, which picks
        ' out the day-number cells.
        If columna Mod 2 > 0 Then
            If e.RowIndex Mod 2 = 0 Then
                If e.Value IsNot Nothing AndAlso e.Value.ToString <> "" Then
                    e.CellStyle.ForeColor = Color.White
                    e.CellStyle.BackColor = Color.Black
                End If
            End If
        End If

    End Sub



    Private Sub xDiasSemana_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles xDiasSemana.CellContentClick

    End Sub
End Class
