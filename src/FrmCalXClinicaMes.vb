''' <summary>
''' Builds a monthly calendar in xCalendarioSemanal when xMostrar is clicked. ArmaGrid reads the
''' chosen year and month, counts the Monday-based weeks the month spans and adds three empty rows
''' per week. It then writes each day number into the first row of its week's block, in an
''' odd-numbered column for its weekday.
''' </summary>
Public Class FrmCalXClinicaMes
    Private Sub FrmCalXClinicaMes_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    Private Sub xMostrar_Click(sender As Object, e As EventArgs) Handles xMostrar.Click
        ArmaGrid()
    End Sub

    Private Sub ArmaGrid()

        ' Both selections are required, and the grid is left untouched until they are made.
        If xAñoSel.Text = "" Or xMesSel.Text = "" Then
            MessageBox.Show("Seleccione mes y año a consultar")
            Exit Sub
        End If

        Dim yEleccionAño As Integer = (xAñoSel.Text)
        ' The month comes from its list position, so index 0 must be January.
        Dim yEleccionMes As Integer = xMesSel.SelectedIndex + 1
        Dim yEleccionFecha As New DateTime(yEleccionAño, yEleccionMes, 1)

        Dim primerDiaDelMes As New DateTime(yEleccionFecha.Year, yEleccionFecha.Month, 1)
        Dim ultimoDiaDelMes As New DateTime(yEleccionFecha.Year, yEleccionFecha.Month, DateTime.DaysInMonth(yEleccionFecha.Year, yEleccionFecha.Month))

        ' Weeks are counted from Monday, the same weeks the day loop below walks, so every week
        ' gets its block of three rows.
        Dim ySemanaPrimerDia As Integer = DatePart(DateInterval.WeekOfYear, primerDiaDelMes, FirstDayOfWeek.Monday)
        Dim ySemanaUltimoDia As Integer = DatePart(DateInterval.WeekOfYear, ultimoDiaDelMes, FirstDayOfWeek.Monday)

        ' A 31-day month starting on a Wednesday spans 5 weeks, giving 15 rows.
        Dim yNumSemanas As Integer = ySemanaUltimoDia - ySemanaPrimerDia + 1

        Dim yColumnaDiaSelect As Integer = 0
        Dim yNumSemanasMes As Integer = 0

        ' Clearing first lets repeated clicks replace the calendar instead of appending to it.
        xCalendarioSemanal.Rows.Clear()

        xCalendarioSemanal.RowHeadersVisible = False
        xCalendarioSemanal.ColumnHeadersVisible = False

        yNumSemanasMes = yNumSemanas


        Dim yDiasEnElMes As Integer = DateTime.DaysInMonth(yEleccionFecha.Year, yEleccionFecha.Month)
        Dim yDiaEleccionFecha As New DateTime(yEleccionAño, yEleccionMes, 1)

        ' Every week gets three rows, but only the first row of each block receives day numbers.
        For yNumRenglones As Integer = 1 To (yNumSemanasMes * 3)

            If yNumRenglones Mod 3 = 0 Then
                xCalendarioSemanal.Rows.Add(New DataGridViewRow())
            Else
                xCalendarioSemanal.Rows.Add(New DataGridViewRow())
            End If

        Next


        Dim yNumSemana As Integer = 1
        Dim yNumFilaDiaSelect As Integer = 1
        Dim yFilaDiaSelect As Integer = 0
        Dim yCol As Integer = 0

        For yDiaSelect As Integer = 1 To DateTime.DaysInMonth(yEleccionAño, yEleccionMes)

            Dim yFechaRecorre As New DateTime(yEleccionAño, yEleccionMes, yDiaSelect)
            yColumnaDiaSelect = yFechaRecorre.DayOfWeek

            ' Week 1 maps to row index 0 and week 2 to row index 3.
            yFilaDiaSelect = (yNumSemana * 3) - 2

            ' DayOfWeek gives Sunday as 0. Sunday moves to column slot 7, and the week counter
            ' advances only after this day's row is fixed, so Sunday closes its week and the next
            ' Monday opens a new block.
            If yColumnaDiaSelect = 0 Then

                yColumnaDiaSelect = 7
                yNumSemana = yNumSemana + 1

            End If

            ' Monday through Sunday map to cells 1, 3, …, 13, so the grid needs at least 14
            ' columns.
            yNumFilaDiaSelect = (yColumnaDiaSelect * 2) - 1

            ' For a month starting on Wednesday, day 1 lands in row 0, cell 5; Sunday the 5th goes
            ' to cell 13; Monday the 6th goes to row 3, cell 1.
            xCalendarioSemanal.Rows(yFilaDiaSelect - 1).Cells(yNumFilaDiaSelect).Value = yDiaSelect

        Next


    End Sub

End Class
