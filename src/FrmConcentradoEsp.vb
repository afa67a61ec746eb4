Public Class FrmConcentradoEsp
    Private Sub xMes_SelectedIndexChanged(sender As Object, e As EventArgs) Handles xMes.SelectedIndexChanged
        ' Rebuilds the day list for the chosen month. Days 1 to 28 are always added, then 29 and
        ' 30 for every month except FEBRERO, then 31 for the seven long months. For example, ABRIL
        ' gives 1 to 30, FEBRERO gives 1 to 28, and ENERO gives 1 to 31. The names are compared
        ' exactly, so the text must match these uppercase Spanish names.
        xDia.Items.Clear()
        For item As Integer = 1 To 28
            xDia.Items.Add(item)
        Next

        If xMes.Text <> "FEBRERO" Then
            xDia.Items.Add(29)
            xDia.Items.Add(30)
        End If

        Select Case xMes.Text
            Case "ENERO"
                xDia.Items.Add(31)
            Case "MARZO"
                xDia.Items.Add(31)
            Case "MAYO"
                xDia.Items.Add(31)
            Case "JULIO"
                xDia.Items.Add(31)
            Case "AGOSTO"
                xDia.Items.Add(31)
            Case "OCTUBRE"
                xDia.Items.Add(31)
            Case "DICIEMBRE"
                xDia.Items.Add(31)
        End Select
        ' The final blank entry lets the user clear the day. xFiltrar_Click leaves out the dia
        ' condition when xDia.Text is empty.
        xDia.Items.Add("")
    End Sub

    Private Sub xMostrarMes_Click(sender As Object, e As EventArgs) Handles xMostrarMes.Click
        LlenaGrid()
    End Sub

    ''' <summary>
    ''' Loads every row for the selected year and month into xListaConsulta, and the same month's
    ''' predecessor into xListaAnterior, both ordered by especialidad, especialista and dia. It does
    ''' nothing unless both year and month have text.
    ''' </summary>
    Private Sub LlenaGrid()
        Dim Sql As String
        Dim sqlx As String = ""

        If xAnio.Text = "" Or xMes.Text = "" Then
            Exit Sub
        End If

        Dim lcMesAnterior As String
        Dim lcMesAnio As Integer
        ' ENERO wraps to DICIEMBRE of one year less. Any other month takes the xMes item just
        ' before the selected one, so the order of xMes items decides which month counts as
        ' previous. The year text is converted implicitly to Integer, so non-numeric text throws
        ' here.
        If xMes.Text = "ENERO" Then
            lcMesAnterior = "DICIEMBRE"
            lcMesAnio = xAnio.Text - 1
        Else
            lcMesAnterior = xMes.Items(xMes.SelectedIndex - 1).ToString
            lcMesAnio = xAnio.Text
        End If

        Sql = "SELECT * from fmsConcentrado where anio=@anio and mes=@mes order by especialidad, especialista, dia"

        Dim sqlcnx As New SqlClient.SqlConnection(gsConexion)
        sqlcnx.Open()
        Dim sqlcmd As New SqlClient.SqlCommand
        sqlcmd.CommandText = Sql
        sqlcmd.CommandType = CommandType.Text
        sqlcmd.Connection = sqlcnx
        sqlcmd.Parameters.AddWithValue("@anio", xAnio.Text)
        sqlcmd.Parameters.AddWithValue("@mes", xMes.Text)
        Dim sdr As New SqlClient.SqlDataAdapter(sqlcmd)
        Dim ds As New DataSet
        sdr.Fill(ds)
        ' The consultation grid replaces the paste grid xLista on screen. Both grids occupy the
        ' same role in the layout.
        xListaConsulta.DataSource = ds.Tables(0).DefaultView
        xListaConsulta.Refresh()
        xListaConsulta.Visible = True

        xLista.Visible = False

        'Cargamos la información de la lista anterior
        Sql = "SELECT * from fmsConcentrado where anio=@anioAnt and mes=@mesAnt order by especialidad, especialista, dia"
        ' The same command object is reused. It still holds @anio and @mes from the first query,
        ' and @anioAnt and @mesAnt are added to them. Only the parameters the new text names are
        ' referenced.
        sqlcmd.CommandText = Sql
        sqlcmd.CommandType = CommandType.Text
        sqlcmd.Connection = sqlcnx
        sqlcmd.Parameters.AddWithValue("@anioAnt", CStr(lcMesAnio))
        sqlcmd.Parameters.AddWithValue("@mesAnt", lcMesAnterior)
        sdr = New SqlClient.SqlDataAdapter(sqlcmd)
        ds = New DataSet
        sdr.Fill(ds)
        xListaAnterior.DataSource = ds.Tables(0).DefaultView
        sqlcnx.Close()
    End Sub

    Private Sub xLista_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles xLista.CellContentClick
    End Sub


    Private Sub xLista_SelectionChanged(sender As Object, e As EventArgs) Handles xLista.SelectionChanged
        Dim Inicio As TimeSpan
        Dim fin As TimeSpan
    End Sub

    Private Sub zSubirExcel_Click(sender As Object, e As EventArgs) Handles zSubirExcel.Click
        FrmConcentradoCargar.ShowDialog()
    End Sub

    Private Sub pCapturar_Paint(sender As Object, e As PaintEventArgs) Handles pCapturar.Paint

    End Sub

    Private Sub xGeneraMes_Click(sender As Object, e As EventArgs) Handles xGeneraMes.Click

    End Sub

    ''' <summary>
    ''' Like LlenaGrid, but it adds optional conditions on especialidad, especialista, dia and
    ''' clinica, each only when its control has text. The same suffix restricts both the
    ''' current-month grid and the previous-month grid.
    ''' </summary>
    Private Sub xFiltrar_Click(sender As Object, e As EventArgs) Handles xFiltrar.Click
        Dim sqlx As String = ""
        sqlx = " "
        If xAnio.Text = "" Or xMes.Text = "" Then
            Exit Sub
        End If
        Dim lcMesAnterior As String
        Dim lcMesAnio As Integer
        ' Same previous-month rule as in LlenaGrid: ENERO maps to DICIEMBRE of the prior year, and
        ' other months use the preceding xMes item.
        If xMes.Text = "ENERO" Then
            lcMesAnterior = "DICIEMBRE"
            lcMesAnio = xAnio.Text - 1
        Else
            lcMesAnterior = xMes.Items(xMes.SelectedIndex - 1).ToString
            lcMesAnio = xAnio.Text
        End If

        Dim Sql As String = "SELECT * from fmsConcentrado where anio=@anio and mes=@mes "

        If xEspecialidad.Text <> "" Then
            sqlx = sqlx & " And especialidad=@especialidad "
        End If

        If xEspecialista.Text <> "" Then
            sqlx = sqlx & " And  especialista=@especialista "
        End If

        If xDia.Text <> "" Then
            sqlx = sqlx & " And dia=@dia "
        End If

        If xClinica.Text <> "" Then
            sqlx = sqlx & " And clinica =@clinica "
        End If
        ' Example: with especialidad ORTODONCIA and dia 5 selected, the suffix becomes " And
        ' especialidad=@especialidad  And dia=@dia  order by especialidad, especialista, dia".
        sqlx = sqlx & " order by especialidad, especialista, dia"

        Dim sqlcnx As New SqlClient.SqlConnection(gsConexion)
        sqlcnx.Open()
        Dim sqlcmd As New SqlClient.SqlCommand

        sqlcmd.CommandText = Sql & sqlx
        sqlcmd.CommandType = CommandType.Text
        sqlcmd.Connection = sqlcnx
        ' All six parameters are supplied even when their clause was not appended. An empty filter
        ' control therefore has no effect on the result.
        sqlcmd.Parameters.AddWithValue("@anio", xAnio.Text)
        sqlcmd.Parameters.AddWithValue("@mes", xMes.Text)
        sqlcmd.Parameters.AddWithValue("@especialidad", xEspecialidad.Text)
        sqlcmd.Parameters.AddWithValue("@especialista", xEspecialista.Text)
        sqlcmd.Parameters.AddWithValue("@dia", xDia.Text)
        sqlcmd.Parameters.AddWithValue("@clinica", xClinica.Text)

        Dim sdr As New SqlClient.SqlDataAdapter(sqlcmd)
        Dim ds As New DataSet
        sdr.Fill(ds)
        xListaConsulta.DataSource = ds.Tables(0).DefaultView
        xListaConsulta.Refresh()
        xListaConsulta.Visible = True
        xListaConsulta.BringToFront()

        xLista.Visible = False

        'Cargamos la información de la lista anterior
        Sql = "SELECT * from fmsConcentrado where anio=@anioAnt and mes=@mesAnt "
        ' The stored suffix is appended again, so the previous-month list is filtered by the same
        ' specialty, specialist, day and clinic as the current one. Only year and month differ.
        sqlcmd.CommandText = Sql & sqlx
        sqlcmd.CommandType = CommandType.Text
        sqlcmd.Connection = sqlcnx
        sqlcmd.Parameters.AddWithValue("@anioAnt", CStr(lcMesAnio))
        sqlcmd.Parameters.AddWithValue("@mesAnt", lcMesAnterior)

        sdr = New SqlClient.SqlDataAdapter(sqlcmd)
        ds = New DataSet
        sdr.Fill(ds)
        xListaAnterior.DataSource = ds.Tables(0).DefaultView
        xListaAnterior.Refresh()
        xListaAnterior.Visible = True
        sqlcnx.Close()
    End Sub

    ''' <summary>
    ''' Fills the specialist list with the trimmed doc_nombre of every doctor whose doc_especialidad
    ''' equals the chosen specialty, sorted by name.
    ''' </summary>
    Private Sub xEspecialidad_SelectedIndexChanged(sender As Object, e As EventArgs) Handles xEspecialidad.SelectedIndexChanged
        Dim sqlCnx As SqlClient.SqlConnection = New SqlClient.SqlConnection(gsConexion)
        Dim sdr As SqlClient.SqlDataReader
        Dim SqlStr As String = ""

        xEspecialista.Items.Clear()
        SqlStr = "Select doc_nombre NOMBRE from fmsdoctores where  doc_especialidad=@especialidad "
        SqlStr = SqlStr & " Order by doc_nombre "

        Dim sqlCmd As SqlClient.SqlCommand = New SqlClient.SqlCommand(SqlStr, sqlCnx)
        sqlCmd.Parameters.AddWithValue("@especialidad", xEspecialidad.Text)
        Dim lcNombre As String
        Try
            sqlCnx.Open()
            sdr = sqlCmd.ExecuteReader
            Do While sdr.Read
                lcNombre = Trim(sdr("NOMBRE"))
                xEspecialista.Items.Add(lcNombre)
            Loop
            sdr.Close()
            sqlCnx.Close()
            sdr = Nothing
        Catch ex As Exception
            sqlCnx.Close()
            MsgBox("ERROR " & ex.Message)
        End Try
        ' The blank entry is added and the text cleared even after an error. This leaves no
        ' specialist selected, so xFiltrar_Click applies no especialista condition until the user
        ' picks one.
        xEspecialista.Items.Add("")
        xEspecialista.Text = ""
    End Sub

    Private Sub xGrabar_Click(sender As Object, e As EventArgs) Handles xGrabar.Click

    End Sub

    ''' <summary>
    ''' Replaces the paste grid's contents with the clipboard text. Rows are split on carriage
    ''' returns and fields on tabs.
    ''' </summary>
    Private Sub xPegar_Click(sender As Object, e As EventArgs) Handles xPegar.Click
        xLista.Rows.Clear()
        xWaiting.Visible = True

        Dim x, y As Integer
        Dim lcLinea As String
        Dim data() = Clipboard.GetText().Split(vbCr)
        For Each item As String In data
            ' Trim removes the line feed left at the start of each piece when the clipboard uses
            ' CR LF line endings. It also removes any surrounding spaces.
            Dim values() = item.Trim().Split(vbTab)
            ' The array holds ten slots, indexes 0 to 9. Eight pasted fields go in slots 0 to 7,
            ' the status goes in slot 8, and slot 9 stays Nothing.
            Dim dataGridViewRow(9)
            If values.Length > 7 Then
                dataGridViewRow(0) = values(0)
                dataGridViewRow(1) = values(1)
                dataGridViewRow(2) = values(2)
                dataGridViewRow(3) = values(3)
                dataGridViewRow(4) = values(4)
                dataGridViewRow(5) = values(5)
                dataGridViewRow(6) = values(6)
                dataGridViewRow(7) = values(7)
                ' Every accepted row starts with status PDTE. ValidarLista later overwrites this
                ' with OK or an error text.
                dataGridViewRow(8) = "PDTE"
            End If
            ' Only lines with at least eight fields become rows. Extra fields beyond the eighth
            ' are ignored.
            If values.Length > 7 Then xLista.Rows.Add(dataGridViewRow)
        Next


        xWaiting.Visible = False
        MsgBox("Listo, revise la lista")
    End Sub

    ''' <summary>
    ''' Same parsing as xPegar_Click. It is called from xPegarExcel_Click after the notice panel has
    ''' been shown.
    ''' </summary>
    Private Sub PegarPortapeles()
        xLista.Rows.Clear()
        xWaiting.Visible = True

        Dim x As Integer
        Dim data() = Clipboard.GetText().Split(vbCr)
        For Each item As String In data
            Dim values() = item.Trim().Split(vbTab)
            Dim dataGridViewRow(9)
            ' Lines with fewer than eight fields, such as blank lines, are skipped. The first
            ' eight tab-separated fields are taken in the order MES, DIA, ESPECIALIDAD,
            ' ESPECIALISTA, LISTA, CLINICA, INICIO, FIN.
            If values.Length > 7 Then

                dataGridViewRow(0) = values(0)
                dataGridViewRow(1) = values(1)
                dataGridViewRow(2) = values(2)
                dataGridViewRow(3) = values(3)
                dataGridViewRow(4) = values(4)
                dataGridViewRow(5) = values(5)
                dataGridViewRow(6) = values(6)
                dataGridViewRow(7) = values(7)
                dataGridViewRow(8) = "PDTE"
            End If

            If values.Length > 7 Then xLista.Rows.Add(dataGridViewRow)
        Next

        xWaiting.Visible = False
        MsgBox("Listo, revise la lista")
    End Sub

    ''' <summary>
    ''' Shows the notice panel in front, switches the visible grid to xLista, and disables xLista.
    ''' xLista stays disabled until the user chooses xPegarExcel or xCancelarPegar, and both of
    ''' those re-enable it and hide the panel.
    ''' </summary>
    Private Sub CopiarExcelToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CopiarExcelToolStripMenuItem.Click
        panelAvisos.Visible = True
        panelAvisos.BringToFront()
        xListaConsulta.Visible = False
        xLista.Visible = True
        xLista.Enabled = False


    End Sub

    Private Sub xCancelarPegar_Click(sender As Object, e As EventArgs) Handles xCancelarPegar.Click
        xLista.Enabled = True
        panelAvisos.Visible = False
    End Sub

    Private Sub xPegarExcel_Click(sender As Object, e As EventArgs) Handles xPegarExcel.Click
        PegarPortapeles()
        xLista.Enabled = True
        panelAvisos.Visible = False

    End Sub

    Private Sub LimpiarListaToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles LimpiarListaToolStripMenuItem.Click
        xLista.Rows.Clear()
    End Sub

    Private Sub ValidarListaToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ValidarListaToolStripMenuItem.Click
        ValidarLista()
    End Sub

    ''' <summary>
    ''' Checks each pasted row for month, day, specialty and clinic, then writes one message into
    ''' its status cell. Comparisons are made after ToUpper.
    ''' </summary>
    Private Sub ValidarLista()
        Dim mesList As String = "ENERO, FEBRERO, MARZO, ABRIL, MAYO, JUNIO, JULIO, AGOSTO, SEPTIEMBRE, OCTUBRE, NOVIEMBRE, DICIEMBRE"
        Dim especialidadList As String = "ENDODONCIA, PEDIATRIA, PERIODONCIA, PROTESIS, CX, ORTODONCIA, PATOLOGÍA"

        If xLista.RowCount = 0 Then
            MessageBox.Show("La lista está vacía, no hay datos por validar")
            Exit Sub
        End If

        Dim x, y As Integer
        Dim dia As Integer
        Dim lcDia As Double
        Dim lcTextoBuscado As String = ""
        Dim lcListaResultados As String = "OK"
        For x = 0 To xLista.Rows.Count - 1
            ' The status is reset for each row. Each failing check overwrites the previous
            ' message, so only the last failure is shown. For example, a row with a bad month and
            ' an unknown clinic ends up with CLINICA INEXISTENTE.
            lcListaResultados = "OK"
            lcTextoBuscado = xLista.Rows(x).Cells("MES").Value
            lcTextoBuscado = lcTextoBuscado.ToUpper
            ' This compares against whole entries of the comma-separated list, not substrings.
            y = Array.IndexOf(mesList.Split(New String() {", "}, StringSplitOptions.None), lcTextoBuscado)
            If y < 0 Then
                lcListaResultados = "MES INCORRECTO"
            Else
                Select Case lcTextoBuscado
                    Case "FEBRERO"
                        ' FEBRERO always allows up to 29, whatever the year. The day check only
                        ' compares against this upper bound.
                        dia = 29
                    Case "ENERO", "MARZO", "MAYO", "JULIO", "AGOSTO", "OCTUBRE", "DICIEMBRE"
                        dia = 31
                    Case "ABRIL", "JUNIO", "SEPTIEMBRE", "NOVIEMBRE"
                        dia = 30
                End Select
            End If

            If IsNumeric(xLista.Rows(x).Cells("DIA").Value) = False Then
                lcListaResultados = "DIA NO ES NUMÉRICO"
            Else
                ' CDbl accepts a decimal day such as 15.5. That value would pass as long as it
                ' does not exceed the month's limit.
                lcDia = CDbl(xLista.Rows(x).Cells("DIA").Value)
                If lcDia > dia Then
                    lcListaResultados = "DIA NO ES VÁLIDO"
                End If
            End If

            lcTextoBuscado = xLista.Rows(x).Cells("ESPECIALIDAD").Value
            lcTextoBuscado = lcTextoBuscado.ToUpper
            ' CIRUGIA is accepted as an alias and checked as CX. PATOLOGÍA in the list carries an
            ' accent, so the unaccented spelling does not match.
            If lcTextoBuscado = "CIRUGIA" Then
                lcTextoBuscado = "CX"
            End If
            y = Array.IndexOf(especialidadList.Split(New String() {", "}, StringSplitOptions.None), lcTextoBuscado)
            If y < 0 Then
                lcListaResultados = "ESPECIALIDAD INCORRECTA"
            End If

            lcTextoBuscado = xLista.Rows(x).Cells("CLINICA").Value
            lcTextoBuscado = lcTextoBuscado.ToUpper
            ' The clinic list is split on a bare comma without spaces. Each name must match
            ' exactly after uppercasing.
            y = Array.IndexOf(Split("XOCHIMILCO,LINDAVISTA,CENTRO,MIXCOAC,IZTAPALAPA", ","), lcTextoBuscado)
            If y < 0 Then
                lcListaResultados = "CLINICA INEXISTENTE"
            End If

            xLista.Rows(x).Cells("status").Value = lcListaResultados
        Next
        ValidaExistencia()
    End Sub

    Private Sub ValidaExistencia()
        MessageBox.Show("La validación en BD está en construcción, pronto estará terminada")
        Dim Sql As String
        Dim x, y As Integer

    End Sub

    ''' <summary>
    ''' Copies each selected previous-month row into the currently selected year and month. For each
    ''' row it first deletes any current-month row with the same day, specialty, specialist, clinic
    ''' and start hour, then inserts the copy.
    ''' </summary>
    Private Sub xCopiar_Click(sender As Object, e As EventArgs) Handles xCopiar.Click
        Dim sqlx As String = ""
        Dim sqlCnx As SqlClient.SqlConnection = New SqlClient.SqlConnection(gsConexion)
        Dim lcResult As Integer
        Dim lcId, lcAnio, lcMesNum, lcDia As Integer
        Dim lcMes, lcEspecialidad, lcEspecialista, lcLista, lcClinica As String
        Dim lcHoras As String
        Dim lcInicioTime, lcFinTime As TimeSpan
        Dim lcInicioString, lcFinString As String

        Dim lcMes_ant As String
        Dim lcAnio_ant As Integer
        ' This previous-month pair is computed with the same rule as elsewhere. The copy itself
        ' uses only xAnio and xMes as the target.
        If xMes.Text = "ENERO" Then
            lcMes_ant = "DICIEMBRE"
            lcAnio_ant = xAnio.Text - 1
        Else
            lcMes_ant = xMes.Items(xMes.SelectedIndex - 1).ToString
            lcAnio_ant = xAnio.Text
        End If

        If xListaAnterior.SelectedRows.Count < 1 Then
            MessageBox.Show("No hay registros seleccionados")
            Exit Sub
        End If

        Dim lcRen As Integer = xListaAnterior.SelectedRows.Count
        If lcRen = 0 Then
            Exit Sub
        End If

        For Each r As DataGridViewRow In xListaAnterior.SelectedRows
            lcId = r.Cells("id").Value
            lcAnio = r.Cells("anio").Value
            lcMesNum = r.Cells("mes_num").Value
            lcMes = r.Cells("mes").Value
            lcDia = r.Cells("dia").Value
            lcEspecialidad = r.Cells("especialidad").Value
            lcEspecialista = r.Cells("especialista").Value
            lcLista = r.Cells("lista").Value
            lcClinica = r.Cells("clinica").Value
            lcInicioString = r.Cells("inicio").Value.ToString
            lcFinString = r.Cells("fin").Value.ToString
            lcHoras = r.Cells("horas").Value
            ' If the start time does not parse, lcInicioTime stays at zero hours. The delete then
            ' matches rows that start in hour 0.
            TimeSpan.TryParse(lcInicioString, lcInicioTime)

            sqlx = "Delete fmsconcentrado where anio=@anio and mes=@mes and dia=@dia and especialidad=@especialidad and especialista="
            ' The hour is concatenated as an integer, not passed as a parameter. For example, an
            ' inicio of 07:30:00 gives Hours 7, so the condition reads "datepart(HH,inicio)=7" and
            ' removes any row starting between 07:00 and 07:59 that also matches the other fields.
            sqlx = sqlx & "@especialista and clinica=@clinica and datepart(HH,inicio)=" & lcInicioTime.Hours

            Dim sqlcmd As SqlClient.SqlCommand = New SqlClient.SqlCommand(sqlx, sqlCnx)
            sqlcmd.Parameters.AddWithValue("@anio", xAnio.Text)
            ' The month number is SelectedIndex + 1, so MARZO at index 2 becomes 3. This holds
            ' only while xMes lists months in calendar order from index 0.
            sqlcmd.Parameters.AddWithValue("@mesNum", xMes.SelectedIndex + 1)
            sqlcmd.Parameters.AddWithValue("@mes", xMes.Text)
            sqlcmd.Parameters.AddWithValue("@dia", lcDia)
            sqlcmd.Parameters.AddWithValue("@especialidad", lcEspecialidad)
            sqlcmd.Parameters.AddWithValue("@especialista", lcEspecialista)
            sqlcmd.Parameters.AddWithValue("@lista", lcLista)
            sqlcmd.Parameters.AddWithValue("@clinica", lcClinica)
            sqlcmd.Parameters.AddWithValue("@inicio", lcInicioString)
            sqlcmd.Parameters.AddWithValue("@fin", lcFinString)
            sqlcmd.Parameters.AddWithValue("@horas", lcHoras)
            Try
                ' The connection opened here stays open for the INSERT below. The INSERT reuses
                ' the same command object and parameters, with only its text replaced.
                sqlCnx.Open()
                sqlcmd.ExecuteNonQuery()
                ' An entry is recorded through GrabaLog only after the delete succeeds. A separate
                ' entry follows each successful insert.
                lcResult = GrabaLog(Today, Now, gsSucursal, Format(Today, "yyyy-MM-dd"), 0, 0, "Eliminar Concentrados", " ", 1, "", gsUsuario, "", "")
            Catch ex As Exception
                MsgBox("ERROR " & Err.Description)
            End Try
            sqlx = "INSERT INTO  FMSCONCENTRADO (ANIO, MES_NUM, MES, DIA, ESPECIALIDAD, ESPECIALISTA, LISTA, CLINICA, INICIO, FIN,HORAS) "
            sqlx = sqlx & " VALUES(@anio,@mesNum, @mes,@dia,@especialidad,@especialista,@lista,"
            sqlx = sqlx & "@clinica,@inicio,@fin,@horas)"

            sqlcmd.CommandText = sqlx
            Try
                sqlcmd.ExecuteNonQuery()
                lcResult = GrabaLog(Today, Now, gsSucursal, Format(Today, "yyyy-MM-dd"), 0, 0, "AGREGA CONCENTRADO ESPEC", " ", 1, "", gsUsuario, "", "")
            Catch ex As Exception
                MsgBox("ERROR " & Err.Description)
            End Try
            ' The connection is closed per row, so each loop pass opens a fresh one at the delete.
            sqlCnx.Close()
            sqlcmd = Nothing

        Next

        ' Re-running the filter refreshes both grids with the current filter controls, so the
        ' copied rows appear.
        xFiltrar.PerformClick()

    End Sub

    ''' <summary>
    ''' Opens FrmConcentradoCRUD in MODIFICAR mode, preloaded from the current row of
    ''' xListaConsulta. It proceeds only when exactly one row is selected.
    ''' </summary>
    Private Sub xModifica_Actual_Click(sender As Object, e As EventArgs) Handles xModifica_Actual.Click
        'Si no hay registros a ver para pasar o hay más de 1 entonces fuera
        If xListaConsulta.SelectedRows.Count <> 1 Then
            MessageBox.Show("No hay registros seleccionados")
            Exit Sub
        End If

        FrmConcentradoCRUD.lblEncabezado.Text = "MODIFICAR"
        FrmConcentradoCRUD.xAnio.Text = xAnio.Text
        FrmConcentradoCRUD.xMes.Text = xMes.Text
        FrmConcentradoCRUD.xRenID.Text = xListaConsulta.CurrentRow.Cells("id").Value
        FrmConcentradoCRUD.xDia.Text = xListaConsulta.CurrentRow.Cells("dia").Value
        FrmConcentradoCRUD.xEspecialidad.Text = xListaConsulta.CurrentRow.Cells("especialidad").Value
        FrmConcentradoCRUD.xEspecialista.Text = xListaConsulta.CurrentRow.Cells("especialista").Value
        FrmConcentradoCRUD.xComentario.Text = xListaConsulta.CurrentRow.Cells("lista").Value
        FrmConcentradoCRUD.xClinica.Text = xListaConsulta.CurrentRow.Cells("clinica").Value
        ' This assignment requires the inicio cell to hold a TimeSpan value; a DBNull or other
        ' type throws.
        Dim Inicio As TimeSpan = xListaConsulta.CurrentRow.Cells("inicio").Value

        Dim lcTiempo As String
        Dim hora As Integer
        lcTiempo = xListaConsulta.CurrentRow.Cells("inicio").Value.ToString
        ' The time text's first five characters give hours and minutes. For example, 07:30:00
        ' becomes 07:30, which is then searched for among the hour combo items. If no item
        ' matches, the combo keeps its previous selection.
        lcTiempo = lcTiempo.Substring(0, 5)
        For hora = 0 To FrmConcentradoCRUD.xHoraInicio.Items.Count - 1
            If FrmConcentradoCRUD.xHoraInicio.Items(hora).ToString = lcTiempo Then
                FrmConcentradoCRUD.xHoraInicio.SelectedIndex = hora
                Exit For
            End If
        Next
        lcTiempo = xListaConsulta.CurrentRow.Cells("fin").Value.ToString
        lcTiempo = lcTiempo.Substring(0, 5)
        For horaFin As Integer = 0 To FrmConcentradoCRUD.xHoraFin.Items.Count - 1
            ' The fin value is matched the same way. Here the item is compared directly to the
            ' string, without ToString.
            If FrmConcentradoCRUD.xHoraFin.Items(horaFin) = lcTiempo Then
                FrmConcentradoCRUD.xHoraFin.SelectedIndex = horaFin
                Exit For
            End If
        Next
        FrmConcentradoCRUD.ShowDialog()

    End Sub

    ''' <summary>
    ''' Opens FrmConcentradoCRUD in AGREGAR mode with id 0 and the current year and month. It also
    ''' sets a default shift of 07:00 to 19:00, whose 12 hours is the difference between those two
    ''' times.
    ''' </summary>
    Private Sub xAgregar_Click(sender As Object, e As EventArgs) Handles xAgregar.Click
        FrmConcentradoCRUD.lblEncabezado.Text = "AGREGAR"
        FrmConcentradoCRUD.xAnio.Text = xAnio.Text
        FrmConcentradoCRUD.xMes.Text = xMes.Text
        FrmConcentradoCRUD.xRenID.Text = "0"
        FrmConcentradoCRUD.xDia.Text = ""
        FrmConcentradoCRUD.xEspecialidad.Text = ""
        FrmConcentradoCRUD.xEspecialista.Text = ""
        FrmConcentradoCRUD.xComentario.Text = ""
        FrmConcentradoCRUD.xClinica.Text = ""
        FrmConcentradoCRUD.xHoraInicio.Text = "07:00"
        FrmConcentradoCRUD.xHoraFin.Text = "19:00"
        FrmConcentradoCRUD.xHoras.Text = "12"

        FrmConcentradoCRUD.ShowDialog()

    End Sub

    ''' <summary>
    ''' Permanently deletes the single selected consultation row by its id, after a yes/no
    ''' confirmation. It then re-runs the filter so both grids reflect the deletion.
    ''' </summary>
    Private Sub xElimina_Actual_Click(sender As Object, e As EventArgs) Handles xElimina_Actual.Click
        Dim sqlx As String = ""
        Dim sqlCnx As SqlClient.SqlConnection = New SqlClient.SqlConnection(gsConexion)
        Dim lcResult As Integer
        Dim lcId As Integer

        'Si no hay registros a ver para pasar o hay más de 1 entonces fuera
        If xListaConsulta.SelectedRows.Count <> 1 Then
            MessageBox.Show("No hay registros seleccionados")
            Exit Sub
        End If

        'Doble pregunta para evitar bobitos que den dobles clic
        If MsgBox("¿Confirma que desea eliminar permanentemente este renglón?", MsgBoxStyle.YesNo) <> MsgBoxResult.Yes Then
            Exit Sub
        End If

        lcId = xListaConsulta.CurrentRow.Cells("id").Value

        sqlx = "Delete fmsconcentrado where id=@id"

        Dim sqlcmd As SqlClient.SqlCommand = New SqlClient.SqlCommand(sqlx, sqlCnx)
        sqlcmd.Parameters.AddWithValue("@id", lcId)
        Try
            sqlCnx.Open()
            sqlcmd.ExecuteNonQuery()
            ' The log entry is recorded only if the delete statement ran without an exception.
            lcResult = GrabaLog(Today, Now, gsSucursal, Format(Today, "yyyy-MM-dd"), 0, 0, "Eliminar Concentrados actual", " ", 1, "", gsUsuario, "", "")
        Catch ex As Exception
            MsgBox("ERROR " & Err.Description)
        End Try
        sqlCnx.Close()
        xFiltrar.PerformClick()

    End Sub

    Private Sub SalirToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SalirToolStripMenuItem.Click
        Me.Close()
    End Sub
End Class
