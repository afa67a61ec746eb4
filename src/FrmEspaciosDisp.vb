Imports System.Data.SqlClient

Public Class FrmEspaciosDisp
    Private Sub xConsultar_Click(sender As Object, e As EventArgs) Handles xConsultar.Click
        LlenaGridaGeneral()

    End Sub
    ''' <summary>
    ''' The columns added in each mode must match, in count and order, the values later passed to
    ''' xListaGral.Rows.Add in the read loop.
    ''' </summary>
    Private Sub LlenaGridaGeneral()
        LimpiaTabla()
        Dim vFechad As String
        Dim vFechaA As String
        Dim qryString As String
        Dim qryString2 As String = " "
        Dim cc As New SqlConnection(gsConexion)
        Dim rd As SqlDataReader
        Dim cont15min As Integer = 0
        Dim cont30min As Integer = 0
        ' Dates go to the query as yyyy-MM-dd strings through parameters, and BETWEEN includes
        ' both ends of the range.
        vFechad = Format(xFecha_desde.Value, "yyyy-MM-dd")
        vFechaA = Format(xFecha_Hasta.Value, "yyyy-MM-dd")
        qryString = ""
        ' Both rows and columns are cleared because the column layout depends on the chosen mode.
        xListaGral.Rows.Clear()
        xListaGral.Columns.Clear()
        '-------------------------------------------------------------------------------------
        'CONSULTA GENERAL
        If xGlobal.Checked = True Then
            xListaGral.Columns.Add("ESTADO", "ESTADO")
            xListaGral.Columns.Add("SENCILLOS", "DE 15 MIN")
            xListaGral.Columns.Add("DOBLES", "DE 30 MIN")
            qryString = "select DISTINCT ESTADO, COUNT(*) [ESPACIOS] " &
                        " from fsagendacitas " &
                        " where (fecha between @fechaDesde and @fechaHasta) "

        Else
            If xporClinicas.Checked = True Then
                If xPorCubiculo.Checked = False Then

                    xListaGral.Columns.Add("CLINICA", "CLINICA")
                    xListaGral.Columns.Add("ESTADO", "ESTADO")
                    xListaGral.Columns.Add("SENCILLOS", "DE 15 MIN")
                    xListaGral.Columns.Add("DOBLES", "DE 30 MIN")
                    qryString = "select DISTINCT SUCURSAL AS CLINICA, ESTADO, COUNT(*) [ESPACIOS] " &
                         " from fsagendacitas " &
                         " where (fecha between @fechaDesde and @fechaHasta) "
                    ' An empty clinic is written back into the combo as TODAS, and TODAS adds no
                    ' SUCURSAL condition.
                    If xClinica.Text = "" Then
                        xClinica.Text = "TODAS"
                    End If
                    If xClinica.Text <> "TODAS" Then
                        qryString = qryString & " And SUCURSAL=@clinica"
                    End If
                Else
                    xListaGral.Columns.Add("CLINICA", "CLINICA")
                    xListaGral.Columns.Add("CUBICULO", "CUBICULO")
                    xListaGral.Columns.Add("ESTADO", "ESTADO")
                    xListaGral.Columns.Add("SENCILLOS", "DE 15 MIN")
                    xListaGral.Columns.Add("DOBLES", "DE 30 MIN")
                    qryString = "select DISTINCT SUCURSAL AS CLINICA, CUBICULO, ESTADO, COUNT(*) [ESPACIOS] " &
                       " from fsagendacitas " &
                       " where (fecha between @fechaDesde and @fechaHasta) "
                    If xClinica.Text = "" Then
                        xClinica.Text = "TODAS"
                    End If
                    If xClinica.Text <> "TODAS" Then
                        ' This opens a parenthesis that is closed further down, together with the
                        ' cubicle condition or on its own. With all clinics, Sucursal<>'' gives
                        ' the group a first condition, so the AND that follows stays valid.
                        qryString = qryString & " And (SUCURSAL=@clinica "
                    Else
                        qryString &= " And (Sucursal<>'' "
                    End If
                    If xCubiculo.Text <> "TODOS" Then
                        qryString = qryString & " AND CUBICULO=@cubiculo )"
                    Else
                        qryString &= " )"
                    End If

                End If
            End If
        End If
        ' qryString2 records which state groups were opened, as CG, VD or CG_VD with _ESP added
        ' later. CG opens "AND (ESTADO IN(" and leaves it open so the following blocks can extend
        ' or close it.
        If xCG.Checked = True Then
            qryString = qryString & " AND (ESTADO IN( "
            If xSelecCG.Text = "TODOS" Or xSelecCG.Text = "" Then
                qryString = qryString & " '','OG_JR','OG_SR' "
            Else
                qryString = qryString & " @seleccg "
            End If
            qryString2 = "CG"
        Else
            qryString2 = ""
        End If
        ' If the CG list is still open, the vacancy and rest states join it after a comma.
        ' Otherwise they open their own AND (ESTADO IN( group.
        If xVacDesc.Checked = True Then
            If xSelecVacantes.Text = "" Or xSelecVacantes.Text = "TODAS" Then
                If qryString2 = "CG" Then
                    qryString = qryString & ",'DESCANSO','DESCANSO JR','DESCANSO SR','VACANTE','VACANTE JR','VACANTE SR'"
                Else
                    qryString &= " AND (ESTADO IN('DESCANSO','DESCANSO JR','DESCANSO SR','VACANTE','VACANTE JR','VACANTE SR'"
                End If
            Else
                If qryString2 = "CG" Then
                    qryString = qryString & ",@vacante"
                Else
                    qryString = qryString & " AND (ESTADO IN(@vacante"
                End If
            End If
            If qryString2 = "CG" Then
                qryString2 = "CG_VD"
            Else
                qryString2 = "VD"
            End If
        End If
        ' With no open list, the specialty clause stands alone. Otherwise ")" closes the IN list
        ' and an OR alternative is added, and the final ") " closes the outer group. For CG plus
        ' all specialties the result is AND (ESTADO IN('','OG_JR','OG_SR') Or (estado Like
        ' 'RESERVADO%' AND ESPECIALIDAD NOT IN (...))).
        If xEspecialidades.Checked = True Then
            If qryString2 = "" Then
                If xSelecEspecialidades.Text = "" Or xSelecEspecialidades.Text = "TODAS" Then
                    qryString &= " AND (ESTADO LIKE 'RESERVADO%' AND ESPECIALIDAD NOT IN ('','CONSULTA GENERAL'))"
                Else
                    qryString = qryString & " AND (ESTADO LIKE 'RESERVADO%' AND ESPECIALIDAD=@especialidad ) "
                End If
            Else
                qryString &= ") Or (estado Like 'RESERVADO%' "
                If xSelecEspecialidades.Text = "" Or xSelecEspecialidades.Text = "TODAS" Then
                    qryString = qryString & " AND ESPECIALIDAD NOT IN ('','CONSULTA GENERAL') )"
                Else
                    qryString = qryString & "  AND ESPECIALIDAD=@especialidad ) "
                End If
                qryString &= ") "
            End If
            qryString2 &= "_ESP"
        Else
            ' Without specialties, "))" closes the IN list and the AND group opened by CG or
            ' vacancies. When neither was checked, nothing is appended.
            If qryString2 = "" Then
                qryString = qryString & ""
            Else
                qryString = qryString & "))"
            End If
        End If
        ' The GROUP BY columns match the SELECT list of each mode, so every result row is one
        ' clinic, cubicle and state combination with its slot count.
        If xGlobal.Checked = True Then
            qryString = qryString & " GROUP BY ESTADO ORDER BY ESTADO"
        Else
            If xporClinicas.Checked = True Then
                If xPorCubiculo.Checked Then
                    qryString = qryString & " GROUP BY SUCURSAL, CUBICULO, ESTADO ORDER BY SUCURSAL, CUBICULO, ESTADO "
                Else
                    qryString = qryString & " GROUP BY SUCURSAL, ESTADO ORDER BY SUCURSAL, ESTADO "
                End If

            End If
        End If

        '-------------------------------------------------------------------------------------
        Dim cmd As New SqlCommand(qryString, cc)
        ' All seven parameters are added in every case. The SQL text refers only to those its
        ' filters inserted.
        cmd.Parameters.AddWithValue("@fechaDesde", vFechad)
        cmd.Parameters.AddWithValue("@fechaHasta", vFechaA)
        cmd.Parameters.AddWithValue("@clinica", xClinica.Text)
        cmd.Parameters.AddWithValue("@cubiculo", xCubiculo.Text)
        cmd.Parameters.AddWithValue("@seleccg", xSelecCG.Text)
        cmd.Parameters.AddWithValue("@vacante", xSelecVacantes.Text)
        cmd.Parameters.AddWithValue("@especialidad", xSelecEspecialidades.Text)
        Try
            cc.Open()
            rd = cmd.ExecuteReader
            Dim qestado As String
            Dim QClinica As String = ""
            ' If opening or reading fails, an error message is shown. The totals then show whatever
            ' was counted before the failure.
            While rd.Read
                qestado = rd("estado")
                Dim val15min As Integer
                Dim val30min As Integer
                Dim cubic As Integer = 0
                ' JR states count as 30-minute spaces, using integer division of the slot count by
                ' 2. For example, 7 slots give 3 spaces. Every other state counts each slot as one
                ' 15-minute space.
                If qestado = "DESCANSO JR" Or qestado = "OG_JR" Or qestado = "VACANTE JR" Then
                    val15min = 0
                    val30min = CInt(rd("ESPACIOS")) \ 2
                Else
                    val15min = rd("ESPACIOS")
                    val30min = 0
                End If
                ' CLINICA exists only in the clinic queries, so it is read only when xporClinicas
                ' is checked.
                If xporClinicas.Checked = True Then
                    QClinica = rd("CLINICA")
                Else
                    QClinica = ""
                End If
                If xGlobal.Checked = True Then
                    xListaGral.Rows.Add(qestado, val15min, val30min)
                Else
                    If xPorCubiculo.Checked Then
                        ' CUBICULO is assigned to an Integer, so its value must convert to a
                        ' number.
                        cubic = rd("CUBICULO")
                        xListaGral.Rows.Add(QClinica, cubic, qestado, val15min, val30min)
                    Else
                        xListaGral.Rows.Add(QClinica, qestado, val15min, val30min)
                    End If

                End If
                cont15min = cont15min + val15min
                cont30min += val30min
            End While
            ' The reader is set to Nothing after closing, so Finally does not close it again.
            ' Finally still closes the connection on both the success and the error path.
            rd.Close()
            cc.Close()
            rd = Nothing
        Catch ex As Exception
            MsgBox("Error " & ex.Message)
        Finally
            If rd IsNot Nothing Then rd.Close()
            cc.Close()
        End Try
        cmd = Nothing
        ' The integer totals are converted implicitly to label text. The overall total is their
        ' sum, for example 40 + 3 = 43.
        EtiqTotal15.Text = cont15min
        EtiqTotal30.Text = cont30min
        etiqEspaciosTotales.Text = cont15min + cont30min
    End Sub


    ''' <summary>
    ''' Deletes every row of FMSESPACIOSLIBRES before each query. If this fails, a message is shown
    ''' and LlenaGridaGeneral still goes on to query.
    ''' </summary>
    Private Sub LimpiaTabla()
        Dim qryString As String
        qryString = "DELETE FMSESPACIOSLIBRES "
        Dim CC As New SqlConnection(gsConexion)
        Dim cmd As New SqlCommand(qryString, CC)
        Try
            CC.Open()
            cmd.ExecuteNonQuery()

        Catch ex As Exception

            ' The message comes from the VB Err object rather than from ex.
            MsgBox("Error " & Err.Description)
        End Try
        CC.Close()
        cmd = Nothing
    End Sub

    Private Sub xContenedor_SplitterMoved(sender As Object, e As SplitterEventArgs) Handles xContenedor.SplitterMoved
    End Sub

    Private Sub xCG_CheckedChanged(sender As Object, e As EventArgs) Handles xCG.CheckedChanged
        xSelecCG.Enabled = xCG.Checked
        If xSelecCG.Enabled = True Then
            xSelecCG.Text = "TODOS"
        End If
    End Sub

    ''' <summary>
    ''' TODAS here makes the query take every RESERVADO% row whose specialty is neither empty nor
    ''' CONSULTA GENERAL.
    ''' </summary>
    Private Sub xEspecialidades_CheckedChanged(sender As Object, e As EventArgs) Handles xEspecialidades.CheckedChanged
        xSelecEspecialidades.Enabled = xEspecialidades.Checked
        If xSelecEspecialidades.Enabled = True Then
            xSelecEspecialidades.Text = "TODAS"
        End If
    End Sub

    ''' <summary>
    ''' TODAS makes the query use the full list of DESCANSO and VACANTE states.
    ''' </summary>
    Private Sub xVacDesc_CheckedChanged(sender As Object, e As EventArgs) Handles xVacDesc.CheckedChanged
        xSelecVacantes.Enabled = xVacDesc.Checked
        If xSelecVacantes.Enabled = True Then
            xSelecVacantes.Text = "TODAS"
        End If
    End Sub

    ''' <summary>
    ''' Clinic and cubicle filters are reset and disabled first, then re-enabled only when clinic
    ''' mode is on. Setting xPorCubiculo.Checked to False also fires its handler, which disables
    ''' xCubiculo.
    ''' </summary>
    Private Sub xporClinicas_CheckedChanged(sender As Object, e As EventArgs) Handles xporClinicas.CheckedChanged
        xClinica.Enabled = False
        xClinica.Text = "TODAS"
        xCubiculo.Text = "TODOS"
        xPorCubiculo.Enabled = False
        xPorCubiculo.Checked = False
        If xporClinicas.Checked Then
            xClinica.Enabled = True
            xPorCubiculo.Enabled = True
        End If
    End Sub

    Private Sub xClinica_SelectedIndexChanged(sender As Object, e As EventArgs) Handles xClinica.SelectedIndexChanged
        xPorCubiculo.Checked = False
        xCubiculo.Text = "TODOS"
    End Sub

    ''' <summary>
    ''' The cubicle combo is usable only while the per-cubicle breakdown is checked.
    ''' </summary>
    Private Sub xPorCubiculo_CheckedChanged(sender As Object, e As EventArgs) Handles xPorCubiculo.CheckedChanged
        xCubiculo.Enabled = xPorCubiculo.Checked
    End Sub

    ''' <summary>
    ''' Uses a fixed state list that includes VACACIONES and every RESERVADO% row, with no JR
    ''' halving, and binds the result as the grid's DataSource instead of adding rows.
    ''' </summary>
    Private Sub Llenagridold()
        Dim vFechad As String
        Dim vFechaA As String
        Dim qryString As String
        Dim cc As SqlConnection
        Dim cmd As SqlCommand
        Dim da As SqlDataAdapter
        Dim Ds As DataSet
        Dim qryheaders As String = ""
        xListaGral.Columns.Clear()
        vFechad = Format(xFecha_desde.Value, "yyyy-MM-dd")
        vFechaA = Format(xFecha_Hasta.Value, "yyyy-MM-dd")

        ' xParamXClinica adds SUCURSAL to the select list and to the grouping.
        If xParamXClinica.Checked = True Then
            qryString = "select DISTINCT ESTADO, SUCURSAL,COUNT(*) [ESPACIOS 15MIN] " &
                        " from fsagendacitas "
            qryString = qryString & " where (fecha between @fechaDesde and @fechaHasta) "
            qryString = qryString & "And (estado in('','DESCANSO','DESCANSO JR','DESCANSO SR','OG_JR','OG_SR','VACACIONES','VACANTE','VACANTE JR','VACANTE SR')"
            qryString = qryString & " Or estado Like 'RESERVADO%') GROUP BY estado, SUCURSAL ORDER BY estado, SUCURSAL"

        Else
            qryString = "select DISTINCT ESTADO, COUNT(*) [ESPACIOS 15MIN] " &
                        " from fsagendacitas "
            qryString = qryString & " where (fecha between @fechaDesde and @fechaHasta) "
            qryString = qryString & "And (estado in('','DESCANSO','DESCANSO JR','DESCANSO SR','OG_JR','OG_SR','VACACIONES','VACANTE','VACANTE JR','VACANTE SR')"
            qryString = qryString & " Or estado Like 'RESERVADO%') GROUP BY estado ORDER BY estado"
        End If
        cc = New SqlConnection(gsConexion)
        cc.Open()
        cmd = New SqlCommand
        cmd.CommandText = qryString
        cmd.CommandType = Data.CommandType.Text
        cmd.Connection = cc
        cmd.Parameters.AddWithValue("@fechaDesde", vFechad)
        cmd.Parameters.AddWithValue("@fechaHasta", vFechaA)
        da = New SqlDataAdapter(cmd)
        Ds = New DataSet
        da.Fill(Ds)
        ' With binding, the grid columns take their headers from the query aliases, such as
        ' ESPACIOS 15MIN.
        xListaGral.DataSource = Ds.Tables(0).DefaultView
    End Sub

    Private Sub xCubiculo_SelectedIndexChanged(sender As Object, e As EventArgs) Handles xCubiculo.SelectedIndexChanged

    End Sub
End Class
