' Handles the agenda detail form's menu actions, its inactivity timer, and its panel of available
' specialist slots. Changing an appointment's doctor reads the selected grid cell and calls
' SacaDatos, then checks the dato_ fields it reads back. It then opens FrmDoctores modally and
' writes the chosen dentist to fsagendacitas by appointment id. The payment-promise action copies
' the same dato_ fields into FrmPromesaPagoAdd. Mouse and key events restart the timer whose tick
' may return to the login. The availability search must run the stored procedure
' ArmaEspecsDisponibles before it reads the FmsEspecsDisponibles table that the grid shows.
Imports System.Net.Http
Partial Public Class FrmAgDetalle
    Inherits System.Windows.Forms.Form

    '-------------------------------------------------------------------------------------------------------
    '-------------------MENUS-------------------------------------------------------------------------------
    '-------------------------------------------------------------------------------------------------------
    Private Sub MnuCambiarDoctor_Click(sender As Object, e As EventArgs) Handles MnuCambiarDoctor.Click
        Dim xRenglonSelec As Integer
        Dim xColumnaSelec As Integer
        Dim xCurrentFecha As String
        Dim xOdontologo As String


        If xLista.RowCount = 0 Then Exit Sub
        ' Holds the number of selected cells, not a row index; zero means there is nothing to act
        ' on.
        Dim Current_Row As Integer = xLista.GetCellCount(DataGridViewElementStates.Selected)

        If Current_Row = 0 Then Exit Sub
        '---VERIFY WHETHER ALL CELLS ARE SELECTED OR NOT
        If xLista.AreAllCellsSelected(True) = True Then
            MsgBox("Están seleccionadas todas las celdas, por favor solo seleccione las celdas que desea cambiar de odontólogo ó especialista")
            Exit Sub
        End If
        '-----VERIFICA QUE EL USUARIO TENGA ACCESO PARA CITAR
        If gsRolUsuario = "RECEPCION" Or gsRolUsuario = "RECEPCION DOMINGO" Then
            MsgBox("No tiene autorización para realizar esta acción")
            Exit Sub
        End If

        ' Only the first entry of SelectedCells decides which appointment is changed.
        xRenglonSelec = xLista.SelectedCells(0).RowIndex
        xColumnaSelec = xLista.SelectedCells(0).ColumnIndex
        ' Columns 0 to 2 carry the row's date, doctor and letter number, so only cells from column
        ' 4 rightward are handled as appointment slots.
        If xColumnaSelec < 4 Then Exit Sub


        ' Today has no time part, so appointments dated today still pass and only earlier dates
        ' are refused.
        If xLista.Rows(xRenglonSelec).Cells(0).Value < Today Then
            MessageBox.Show("No puede cambiar de especialista /odontólogo a citas de fechas pasadas")
            Exit Sub
        End If

        '--------START PROCESS TO GET CITAS -------------
        Dim xfecha As String
        Dim xDoc As String
        Dim xLetra As Integer
        xfecha = Format(xLista.Rows(xRenglonSelec).Cells(0).Value, "yyyy-MM-dd")  'current fecha
        xDoc = xLista.Rows(xRenglonSelec).Cells(1).Value 'current Dr
        xLetra = CInt(xLista.Rows(xRenglonSelec).Cells(2).Value)     '1a letra 
        ' The slot number is the column minus 3, so column 4 gives slot 1 and column 7 gives slot
        ' 4; the checks below read dato_Estado, dato_especialidad and dato_idcita after this call.
        SacaDatos(xfecha, xDoc, xColumnaSelec - 3, xLetra)

        ' Blocking, vacancy and vacation states are refused, and the two confirmation states pass.
        ' Any other state passes unless its first nine characters are "RESERVADO".
        Select Case dato_Estado.Text
            Case "BLOQUEADO", "DESCANSO SR", "OG_JR", "OG_SR", "VACANTE JR", "VACANTE SR", "VACACIONES"
                MessageBox.Show("Esta opción solo está activa para citas asignadas")
                Exit Sub
            Case "PACIENTE CONFIRMÓ SU CITA", "PACIENTE SE LE ENVIÓ WHATSAPP"
            Case Else
                '---tambien le va
                If Mid(dato_Estado.Text, 1, 9) = "RESERVADO" Then
                    MessageBox.Show("Esta opción solo está activa para citas asignadas")
                    Exit Sub
                End If

        End Select

        '----------aqui arreglamos las especialidades.
        xOdontologo = dato_especialidad.Text
        ' An empty specialty is handled as a general consultation, which changes the filter sent
        ' to the doctor list.
        If xOdontologo = "" Then xOdontologo = "CONSULTA GENERAL"

        ' The position is read again so the same cell can be selected after the grid reloads.
        xRenglonSelec = xLista.SelectedCells(0).RowIndex
        xColumnaSelec = xLista.SelectedCells(0).ColumnIndex

        FrmDoctores.Tag = ""
        'actualizado en febrero 16
        If xOdontologo = "CONSULTA GENERAL" Then
            FrmDoctores.xSucursal.Text = xSucursal.Text
            FrmDoctores.xEspecialidad.Text = "GENERAL"
        Else
            FrmDoctores.xSucursal.Text = ""
            FrmDoctores.xEspecialidad.Text = xOdontologo
        End If
        ' The doctor grid is filled after both filter fields are set and before the dialog opens.
        FrmDoctores.LlenaGrid()

        FrmDoctores.ShowDialog()
        Dim odato(3), FrmDoctor(3) As String
        odato = FrmDoctores.gsEspecialista
        xOdontologo = FrmDoctores.xEspecialidad.Text
        ' An empty first element ends the method with no update.
        If odato(0) = "" Then Exit Sub
        ' Releases the default instance only when a doctor was chosen, so the next use builds a
        ' new form.
        FrmDoctores = Nothing
        'ACTUALIZO CITA
        Dim xSql As String
        xSql = "Update fsagendacitas set dentista=@dentista where  ID_CITA=@idcita "

        Dim xConection1 As New SqlClient.SqlConnection(gsConexion)
        Dim xComand1 As New SqlClient.SqlCommand(xSql, xConection1)
        ' The second element of the returned array is stored as the dentist, with Nothing replaced
        ' by an empty string.
        xComand1.Parameters.AddWithValue("@dentista", If(odato(1), ""))
        xComand1.Parameters.AddWithValue("@idcita", dato_idcita.Text)

        ' A failed update only shows a message; the connection is closed and the grid is still
        ' reloaded afterwards.
        Try
            xConection1.Open()
            xComand1.ExecuteNonQuery()
            MessageBox.Show("Se realizó el cambio correctamente")

        Catch ex As Exception

            MsgBox("No se grabó correctamente el proceso, favor de avisar a sistemas")
        End Try
        xConection1.Close()

        ' Reloading clears the selection, so the saved row and column are selected again.
        LlenaGrid()
        xLista.Rows(xRenglonSelec).Cells(xColumnaSelec).Selected = True

    End Sub
    Private Sub MnuPorcentajeAsist_Click(sender As Object, e As EventArgs) Handles MnuPorcentajeAsist.Click
        FrmPorcentajeAsiste.Show()
    End Sub

    Private Sub SCOREMAXToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SCOREMAXToolStripMenuItem.Click
        FrmReporteCitas.Show()
    End Sub
    Private Sub xTipoVista_SelectedIndexChanged(sender As Object, e As EventArgs) Handles xTipoVista.SelectedIndexChanged
        'ESTE NO TENDRIA QUE LLAMARSE PORQUE MODIFICA EN LA MISMA AGENDA
        'SOLO LLAMAR SI ESTA SELECCIONADA ALGUNA OPCION

        If xTipoVista.Text = "" Then Exit Sub
        ' Skips the reload while the grid is empty.
        If xLista.RowCount > 0 Then LlenaGrid()

    End Sub
    Private Sub MnuPromesadePago_Click(sender As Object, e As EventArgs) Handles MnuPromesadePago.Click
        ' Clears the target form before any early exit, so leaving here never shows stale data.
        FrmPromesaPagoAdd.Limpiar()
        'Checar que la celda que se selecciona, lo haga arriba de texto del paciente
        If xLista.CurrentCell.ColumnIndex < 4 Then Exit Sub
        Dim xLetra As Integer
        xLetra = xLista.CurrentRow.Cells(2).Value 'lo que hace es sacar el numero de la letrasele hace el cambio
        ' Unlike the doctor change, the date comes from xFechaConsulta.Tag and the second argument
        ' is the branch, not the row's doctor.
        SacaDatos(xFechaConsulta.Tag, xSucursal.Text, xLista.CurrentCell.ColumnIndex - 3, xLetra)

        ' Runs after SacaDatos, so the dato_ fields are already loaded when a multi-cell selection
        ' is refused.
        If xLista.SelectedCells.Count <> 1 Then
            MsgBox("Debe seleccionar solo una cita")
            Exit Sub
        End If

        'AQUI EMPEZAMOS A CARGAR LA FMPROMESAPAGO CON LOS DATOS
        Dim xfehoy, xCte, xNom, xTel, xOdo, xIdent As String
        Dim n As Integer
        Dim Odato() As String
        xfehoy = Format(Today, "yyyy-MM-dd")
        xCte = Trim(dato_clienteclave.Text)    'clave
        xNom = dato_ClienteNombre.Text
        xTel = dato_telefono.Text
        xOdo = dato_especialidad.Text

        'MANDAMOS DATOS
        FrmPromesaPagoAdd.dato_Calificacion.Text = dato_Calificacion.Text
        FrmPromesaPagoAdd.dato_clienteclave.Text = dato_clienteclave.Text   'clave 
        FrmPromesaPagoAdd.dato_ClienteNombre.Text = dato_ClienteNombre.Text
        FrmPromesaPagoAdd.dato_Cubiculo.Text = dato_Cubiculo.Text
        FrmPromesaPagoAdd.dato_Dentista.Text = dato_Dentista.Text
        FrmPromesaPagoAdd.dato_Duracion.Text = dato_Duracion.Text
        FrmPromesaPagoAdd.dato_especialidad.Text = dato_especialidad.Text
        FrmPromesaPagoAdd.dato_Fecha.Text = dato_Fecha.Text
        FrmPromesaPagoAdd.dato_mediocontacto.Text = dato_mediocontacto.Text
        FrmPromesaPagoAdd.dato_notas.Text = ""
        FrmPromesaPagoAdd.dato_Periodo.Text = dato_Periodo.Text
        FrmPromesaPagoAdd.dato_Rango.Text = dato_Rango.Text
        FrmPromesaPagoAdd.dato_Sucursal.Text = dato_Sucursal.Text
        FrmPromesaPagoAdd.dato_telefono.Text = dato_telefono.Text
        FrmPromesaPagoAdd.dato_TipoCita.Text = dato_TipoCita.Text
        FrmPromesaPagoAdd.dato_usuario.Text = dato_usuario.Text
        FrmPromesaPagoAdd.xSucursal.Text = FrmPromesaPagoAdd.dato_Sucursal.Text
        ' A formatted string is assigned to a date Value, which relies on Visual Basic converting
        ' it back to a Date.
        FrmPromesaPagoAdd.xFecha.Value = Format(Today, "yyyy-MM-dd")
        FrmPromesaPagoAdd.xCubiculo.Text = FrmPromesaPagoAdd.dato_Cubiculo.Text
        FrmPromesaPagoAdd.xHorarios.Text = FrmPromesaPagoAdd.dato_Rango.Text
        FrmPromesaPagoAdd.xPeriodos.Text = FrmPromesaPagoAdd.dato_Periodo.Text
        FrmPromesaPagoAdd.xEspecialidad.Text = FrmPromesaPagoAdd.dato_especialidad.Text
        FrmPromesaPagoAdd.xDentista.Text = FrmPromesaPagoAdd.dato_Dentista.Text
        ' Type "VAL" checks ValOpcion; every other type, empty included, checks TxOpcion.
        If FrmPromesaPagoAdd.dato_TipoCita.Text = "VAL" Then
            FrmPromesaPagoAdd.ValOpcion.Checked = True
        Else
            FrmPromesaPagoAdd.TxOpcion.Checked = True
        End If

        ' For reception roles, each list item is split on "-" and its first part is compared with
        ' gsUsuario. For example, an item "U1-NAME" is selected when gsUsuario is "U1". Both
        ' branches leave the list enabled.
        If gsRolUsuario = "RECEPCION" Or gsRolUsuario = "RECEPCION DOMINGO" Then
            For n = 0 To FrmPromesaPagoAdd.xRecepcionista.Items.Count - 1
                Odato = Split(FrmPromesaPagoAdd.xRecepcionista.Items(n), "-")
                If Odato(0) = gsUsuario Then
                    FrmPromesaPagoAdd.xRecepcionista.SelectedIndex = n
                    Exit For
                End If
            Next
            FrmPromesaPagoAdd.xRecepcionista.Enabled = True
        Else
            FrmPromesaPagoAdd.xRecepcionista.Enabled = True
        End If
        FrmPromesaPagoAdd.xTelefono.Text = FrmPromesaPagoAdd.dato_telefono.Text
        FrmPromesaPagoAdd.xNombre.Text = FrmPromesaPagoAdd.dato_ClienteNombre.Text
        FrmPromesaPagoAdd.xPxId.Text = FrmPromesaPagoAdd.dato_clienteclave.Text
        FrmPromesaPagoAdd.xNotas.Text = ""
        ' Shown non-modally, so this method returns while the promise form stays open.
        FrmPromesaPagoAdd.Show()
    End Sub
    Private Sub PromesasPagoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PromesasPagoToolStripMenuItem.Click
        FrmPromesasdePago.Show()
    End Sub
    '---------PART FOR TIMER 
    ''' <summary>
    ''' When UsaTimer is set, a tick returns to the login. Otherwise the timer is stopped without
    ''' logging out.
    ''' </summary>
    Private Sub xtimer_Tick(sender As Object, e As EventArgs) Handles xtimer.Tick
        If UsaTimer = True Then
            xtimer.Stop()
            FrmMenu.xMnuLogin.PerformClick()
        Else
            xtimer.Stop()
        End If
    End Sub
    ''' <summary>
    ''' Stopping before starting makes the countdown begin again from the full interval.
    ''' </summary>
    Private Sub ResetTimer()
        xtimer.Stop()
        xtimer.Start()
    End Sub

    ''' <summary>
    ''' Each mouse or key event on the form pushes back the automatic logout.
    ''' </summary>
    Private Sub FrmAgDetalle_MouseClick(sender As Object, e As MouseEventArgs) Handles MyBase.MouseClick
        ResetTimer()
    End Sub

    Private Sub FrmAgDetalle_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles MyBase.MouseDoubleClick
        ResetTimer()
    End Sub

    Private Sub FrmAgDetalle_MouseWheel(sender As Object, e As MouseEventArgs) Handles MyBase.MouseWheel
        ResetTimer()

    End Sub

    Private Sub FrmAgDetalle_Move(sender As Object, e As EventArgs) Handles MyBase.Move


    End Sub


    Private Sub FrmAgDetalle_KeyPress(sender As Object, e As KeyPressEventArgs) Handles MyBase.KeyPress
        ResetTimer()
    End Sub

    ''' <summary>
    ''' Ctrl+F12 goes to the login at once, whatever UsaTimer holds, and does not touch the timer.
    ''' </summary>
    Private Sub FrmAgDetalle_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        If e.Control = True AndAlso e.KeyCode = Windows.Forms.Keys.F12 Then
            FrmMenu.xMnuLogin.PerformClick()
        End If
    End Sub

 
    Private Sub VerDisponiblesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles VerDisponiblesToolStripMenuItem.Click
        FrmEspaciosOcupados.lblEncabezado.Text = "CONSULTANDO AGENDA"
        FrmEspaciosOcupados.Show()
    End Sub

    Private Sub xMostrarDisp_Click(sender As Object, e As EventArgs) Handles xMostrarDisp.Click
        DisponiblesEspecs()
    End Sub

    ''' <summary>
    ''' The stored procedure fills a table first, and a second query then reads that table into the
    ''' grid. The read depends on the procedure having completed.
    ''' </summary>
    Private Sub DisponiblesEspecs()
        Dim Conection1 As SqlClient.SqlConnection
        Dim DAdapter As SqlClient.SqlDataAdapter
        Dim DSet As DataSet
        Dim xDataCommand As SqlClient.SqlCommand
        Dim xQuery As String
        Dim pSusurno As String = ""
        Dim pfechaInicio, pfechafin As Date
        Dim pespecialidad As String
        Dim pEspecialista As String
        Dim pClinica As String


        pfechaInicio = xDispFechainicial.Value
        pfechafin = xDispFechaFinal.Value
        pespecialidad = xDispEspecialidad.Text
        pEspecialista = xDispEspecialista.Text
        pClinica = xDispClinica.Text
        'VERIFICAR DATOS 
        If pClinica = "" Then
            MessageBox.Show("Debe especificar la clínica a consultar")
            xDispClinica.Select()
            Exit Sub
        End If
        If pespecialidad = "" Then
            MessageBox.Show("Debe especificar la especialidad y especialista")
            xDispEspecialidad.Select()
            Exit Sub
        End If
        'generar tabla 
        xQuery = "EXEC ArmaEspecsDisponibles @fechaInicio, @fechaFin, @clinica, @especialidad, @especialista"

        Dim Conection As New SqlClient.SqlConnection(gsConexion)
        Dim xComand As New SqlClient.SqlCommand(xQuery, Conection)
        ' Dates go to the procedure as yyyy-MM-dd strings, so the time part of the pickers is
        ' dropped.
        xComand.Parameters.AddWithValue("@fechaInicio", Format(pfechaInicio, "yyyy-MM-dd"))
        xComand.Parameters.AddWithValue("@fechaFin", Format(pfechafin, "yyyy-MM-dd"))
        xComand.Parameters.AddWithValue("@clinica", pClinica)
        xComand.Parameters.AddWithValue("@especialidad", pespecialidad)
        xComand.Parameters.AddWithValue("@especialista", pEspecialista)
        Try
            Conection.Open()
            xComand.ExecuteNonQuery()
        Catch ex As Exception
            ' The table below would still hold an earlier query's rows, so it is not shown.
            MsgBox("Error! " & Err.Description)
            Exit Sub
        Finally
            Conection.Close()
        End Try


        '---------LETS SEE THE DISPONIBLE OF SELECTED ESPEC 
        xQuery = "Select * from FmsEspecsDisponibles order by fecha"

        Conection1 = New SqlClient.SqlConnection(gsConexion)
        Conection1.Open()
        xDataCommand = New SqlClient.SqlCommand
        xDataCommand.CommandText = xQuery
        xDataCommand.CommandType = Data.CommandType.Text
        xDataCommand.Connection = Conection1

        DAdapter = New SqlClient.SqlDataAdapter(xDataCommand)

        DSet = New DataSet
        DAdapter.Fill(DSet)
        Conection1.Close()
        ' Binding to the default view lets the grid sort the rows without another query.
        xDisponiblesLista.DataSource = DSet.Tables(0).DefaultView
        xDisponiblesLista.Refresh()
    End Sub

    Private Sub xDispEspecialidad_SelectedIndexChanged(sender As Object, e As EventArgs) Handles xDispEspecialidad.SelectedIndexChanged
        CargaEspecialistas()
    End Sub

    ''' <summary>
    ''' Fills the specialist list with names from fmsdoctores for the selected specialty, in name
    ''' order.
    ''' </summary>
    Private Sub CargaEspecialistas()
        Dim cn As SqlClient.SqlConnection
        Dim cmd As SqlClient.SqlCommand
        Dim dr As SqlClient.SqlDataReader
        Dim sql As String
        Dim xfila As String
        cn = New SqlClient.SqlConnection(gsConexion)
        sql = ""

        ' The list is cleared before the query, so on an error it stays empty instead of keeping
        ' another specialty's names.
        xDispEspecialista.Items.Clear()

        sql = "Select doc_nombre NOMBRE from fmsdoctores where  doc_especialidad=@especialidad"
        sql = sql & " Order by doc_nombre "

        cmd = New SqlClient.SqlCommand(sql, cn)
        cmd.Parameters.AddWithValue("@especialidad", xDispEspecialidad.Text)
        Try
            cn.Open()
            dr = cmd.ExecuteReader()
            While dr.Read()
                ' NOMBRE is the alias given to doc_nombre in the query.
                xfila = dr("NOMBRE")
                xDispEspecialista.Items.Add(xfila)
            End While
            dr.Close()
            cn.Close()
            dr = Nothing

        Catch ex As Exception
            cn.Close()

            ' Any exception, including a failed connection, shows this same message.
            MsgBox("No hay especialistas asignadas a esa sucursal")
        End Try


    End Sub
    '----------------------------------------------------------------------------------------------------------------------

    Private Sub FrmAgDetalle_Paint(sender As Object, e As PaintEventArgs) Handles MyBase.Paint

    End Sub

    Private Sub xStatusBar_ItemClicked(sender As Object, e As ToolStripItemClickedEventArgs) Handles xStatusBar.ItemClicked

    End Sub

End Class
