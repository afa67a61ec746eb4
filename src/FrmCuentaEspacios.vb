' Rebuilds a per-day count of schedule slots for the chosen month, year, clinic and status, then
' shows it in a grid. LlenaGrid makes three database passes in order. It empties and refills
' fmsConteoEspacios from FSAGENDAMIRROR, overwrites the assigned and available counts from summed
' hours in FMSCONCENTRADO, and reads the table back into xLista. That table is cleared on every
' run, so each pass relies on the one before it having finished.
Imports System.Data.SqlClient

Public Class FrmCuentaEspacios

    Private Sub xMostrarMes_Click(sender As Object, e As EventArgs) Handles xMostrarMes.Click
        LlenaGrid()
    End Sub
    Private Sub LlenaGrid()
        Dim sSQL As String
        Dim sAux As String = ""
        ' SelectedIndex is zero-based, so the month filter below adds 1; for example, index 0
        ' gives month(fecha)=1.
        Dim idM As Integer = xMes.SelectedIndex


        sSQL = "Delete fmsConteoEspacios ;"
        sSQL += "Insert into fmsconteoespacios select distinct FECHA, DATEPART(DD,fecha) AS DIA,DATENAME(DW,FECHA) DSEM, COUNT(*) AS TOTAL , 0, 0 from FSAGENDAMIRROR "
        sSQL += "where month(fecha)=" & idM + 1 & " and YEAR(fecha)=@anio"
        ' The clinic condition is appended only for a specific clinic; @clinica is still added to
        ' the command, where it goes unused for TODAS.
        If xClinica.Text <> "TODAS" Then
            sSQL = sSQL & " And SUCURSAL=@clinica "
        End If


        Select Case xEstatus.Text
            'consulta original
            Case "OG"
                sSQL += " AND estado LIKE 'OG%'"
            Case "DESCANSO"
                sSQL += " AND estado LIKE 'DESCANSO%'"
            Case "VACANTE"
                sSQL += " AND estado LIKE 'VACANTE%'"
            Case "VACACIONES"
                sSQL += " AND estado LIKE 'VACACIONES%'"
            Case "BLOQUEADA"
                sSQL += " AND estado ='BLOQUEADO' "
            Case "LIBRES"
                ' Empty or LIBRE estado counts as a free slot.
                sSQL += " AND estado IN ('','LIBRE') "
            Case "TODO"
                sSQL += " AND (estado LIKE 'OG%' OR ESTADO LIKE 'DESCANSO%' OR ESTADO LIKE 'VACANTE%' OR ESTADO LIKE 'VACACIONES%' OR ESTADO IN('','LIBRE','BLOQUEADO'))"
        End Select


        ' GROUP BY FECHA yields one row per date, with COUNT(*) as that day's total; the trailing
        ' UPDATE then recomputes DISPONIBLES from the stored totals.
        sSQL += " GROUP BY FECHA ORDER BY FECHA; UPDATE FMSCONTEOESPACIOS SET DISPONIBLES=TTLESPACIOS-ASIGNADOS"
        Dim cnAgenda As New SqlConnection(gsConexion)
        Dim cmAgenda As New SqlCommand(sSQL, cnAgenda)
        ' Both parameters stay on cmAgenda and are reused by the second statement, which adds only
        ' @mes.
        cmAgenda.Parameters.AddWithValue("@anio", xAnio.Text)
        cmAgenda.Parameters.AddWithValue("@clinica", xClinica.Text)
        Try
            cnAgenda.Open()
            cmAgenda.ExecuteNonQuery()
        Catch ex As Exception
            MsgBox("Error " & Err.Description)
        End Try

        '**************ASIGNADOS ASIGNADOS **********


        sSQL = "UPDATE FMSCONTEOESPACIOS SET ASIGNADOS=TOTALHORAS, DISPONIBLES=TTLESPACIOS-TOTALHORAS FROM "
        ' The month filter here compares MES with the month text, unlike the first pass, which
        ' uses the numeric index.
        sSQL += " (SELECT DISTINCT ANIO,MES,DIA, SUM(HORAS) TOTALHORAS FROM FMSCONCENTRADO WHERE ANIO=@anio And MES=@mes "
        If xClinica.Text <> "TODAS" Then
            sSQL = sSQL & " And clinica=@clinica  "
        End If
        ' Rows are matched on DIA alone, since the table holds only one month's days after the
        ' first pass.
        sSQL += " GROUP BY ANIO,MES, DIA) X WHERE X.DIA=FMSCONTEOESPACIOS.DIA"

        Try
            ' The same command and connection are reused, so this runs after the insert and before
            ' the close below.
            cmAgenda.CommandText = sSQL
            cmAgenda.Parameters.AddWithValue("@mes", xMes.Text)
            cmAgenda.ExecuteNonQuery()
        Catch ex As Exception
            MsgBox("Error " & Err.Description)
        End Try


        cnAgenda.Close()

        '**************fin ASIGNADOS ASIGNADOS **********



        '***************GENERAR RECORRIDO *************
        'generar datarow para los días del mes, y los libres totales
        Dim cnLista As New SqlConnection(gsConexion)
        Dim dr As SqlDataReader
        Dim cmLista As SqlCommand
        Dim xDia As String


        xLista.Rows.Clear()
        sSQL = "SELECT * FROM fmsconteoespacios order by fecha "

        cmLista = New SqlCommand(sSQL, cnLista)
        xDia = ""

        Try
            cnLista.Open()
            dr = cmLista.ExecuteReader
            ' Weekday names are matched as English DATENAME values; any other value leaves xDia
            ' holding the previous row's name.
            Do While dr.Read
                'coloca el nombre del día
                Select Case dr("nombredia")
                    Case "Sunday"
                        xDia = "DOMINGO"
                    Case "Monday"
                        xDia = "LUNES"
                    Case "Tuesday"
                        xDia = "MARTES"
                    Case "Wednesday"
                        xDia = "MIERCOLES"
                    Case "Thursday"
                        xDia = "JUEVES"
                    Case "Friday"
                        xDia = "VIERNES"
                    Case "Saturday"
                        xDia = "SABADO"
                End Select

                'se agrega el resto de datos
                xLista.Rows.Add(dr("fecha"), dr("dia"), xDia, dr("ttlespacios"), dr("asignados"), dr("disponibles"))
            Loop

            dr.Close()
            dr = Nothing
            cnLista.Close()
        Catch ex As Exception
            cnLista.Close()
            MsgBox("Error " & Err.Description)
        End Try

        '*************** FIN GENERAR RECORRIDO *************

        xLista.Refresh()
    End Sub

    Private Sub pFiltros_Paint(sender As Object, e As PaintEventArgs) Handles pFiltros.Paint

    End Sub

    Private Sub FrmCuentaEspacios_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' These defaults make the first query cover every clinic and every listed status.
        xClinica.Text = "TODAS"
        xEstatus.Text = "TODO"
    End Sub

    Private Sub MnuSalir_Click(sender As Object, e As EventArgs) Handles MnuSalir.Click
        Me.Close()
    End Sub
End Class
