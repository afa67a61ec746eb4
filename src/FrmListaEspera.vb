' Manages a patient waiting list kept in the fmsListaEspera table: it loads the list into a grid,
' adds entries and removes them. Adding works through a search step. The search boxes query
' fmspacientes and open the results panel pClienteSel. A double-click there copies the chosen
' patient into the boxes and their Tag properties, and the insert then reads those values. Removal
' deletes the rows matching the selected grid row's phone, name, date and branch, then reloads the
' grid. Each database call opens its own connection from gsConexion, and assigning an appointment
' hides this form and hands over to FrmAgDetalle.
Imports System.Data.SqlClient

Public Class FrmListaEspera
    Private Sub FrmListaEspera_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Call CargaGrid()
        ' The desired date starts at today, and MinDate stops the user from picking an earlier
        ' day.
        xFechaDeseada.Value = Today
        xFechaDeseada.MinDate = Today

    End Sub
    ''' <summary>
    ''' On any error the grid keeps whatever it showed before and the error is shown.
    ''' </summary>
    Public Sub CargaGrid()
        Dim sSql As String
        Dim sCon As String = ""

        ' RetiraPaciente reads cells by the aliases TELEFONO, NOMBRE PACIENTE, FECHA DESEADA and
        ' SUCURSAL, so renaming an alias breaks removal.
        sSql = "Select TELEFONO, pac_clave , pac_nombre AS [NOMBRE PACIENTE], pac_paterno [APELLIDO PATERNO], "
        ' sCon stays empty in this method, so every row with a positive id is loaded, ordered by
        ' id.
        sSql = sSql & " PAC_MATERNO [APELLIDO MAT],  FECHA AS [FECHA DESEADA], SUCURSAL  from fmsListaEspera where id>0 " & sCon & " Order by id"
        Try
            Using oConnection As New SqlConnection(gsConexion)
                oConnection.Open()

                Dim oCommand As New SqlCommand()
                oCommand.CommandText = sSql
                oCommand.CommandType = CommandType.Text
                oCommand.Connection = oConnection
                Dim oDA As New SqlDataAdapter(oCommand)
                Dim oDs As New DataSet()
                oDA.Fill(oDs)
                xLista.DataSource = oDs.Tables(0).DefaultView
                ' Index 1 follows the select list and is pac_clave, which stays in the row but is
                ' not shown.
                xLista.Columns(1).Visible = False
            End Using
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub Mnu_AgregaCliente_Click(sender As Object, e As EventArgs) Handles Mnu_AgregaCliente.Click
        PanelAgregar.Visible = True

    End Sub

    Private Sub xAceptar_Click(sender As Object, e As EventArgs) Handles xAceptar.Click

    End Sub

    Private Sub xBuscar_Click(sender As Object, e As EventArgs) Handles xBuscar.Click

        ' Each non-empty box adds one LIKE condition, joined with AND; for example, phone "555"
        ' with the other boxes empty gives "where id>0 And pac_telefono like @telefono", with
        ' @telefono bound to "%555%", matching any phone that contains 555.
        Dim sCon As String = ""
        If xBuscaTel.Text <> "" Then
            sCon = sCon & " And pac_telefono like @telefono"
        End If
        If xBuscaNombre.Text <> "" Then
            sCon = sCon & " And pac_nombre like @nombre"
        End If
        If xBuscaPaterno.Text <> "" Then
            sCon = sCon & " And pac_appaterno like @paterno"
        End If

        Dim ssql As String = "Select pac_telefono Telefono, pac_nombre Nombre, pac_APPaterno ApPaterno, pac_APmaterno ApMaterno,id from fmspacientes where id>0 " & sCon
        ssql = ssql & " Order by pac_telefono"

        Try
            Using oConnection As New SqlConnection(gsConexion)
                oConnection.Open()

                Dim oCommand As New SqlCommand()
                oCommand.CommandText = ssql
                oCommand.CommandType = CommandType.Text
                oCommand.Connection = oConnection
                ' All three parameters are always added; the ones whose condition was not appended
                ' are simply not referenced by the SQL text.
                oCommand.Parameters.AddWithValue("@telefono", "%" & xBuscaTel.Text & "%")
                oCommand.Parameters.AddWithValue("@nombre", "%" & xBuscaNombre.Text & "%")
                oCommand.Parameters.AddWithValue("@paterno", "%" & xBuscaPaterno.Text & "%")
                Dim oDA As New SqlDataAdapter(oCommand)
                Dim oDs As New DataSet()
                oDA.Fill(oDs)
                xSeleccionaCliente.DataSource = oDs.Tables(0).DefaultView
                ' Indexes follow the select list: 0 phone, 1 name, 2 paternal, 3 maternal, 4 id.
                ' The hidden id is what a double-click later copies into xBuscaTel.Tag.
                xSeleccionaCliente.Columns(1).MinimumWidth = 265
                xSeleccionaCliente.Columns(2).MinimumWidth = 265
                xSeleccionaCliente.Columns(3).MinimumWidth = 265
                xSeleccionaCliente.Columns(4).Visible = False
            End Using
        Catch ex As Exception
            ' On failure the error is shown and the results panel stays hidden.
            MsgBox(ex.Message)
            Exit Sub
        End Try
        ' This point is reached only after a successful fill, and focus moves to the results so a
        ' row can be chosen by keyboard.
        pClienteSel.Visible = True
        xSeleccionaCliente.Select()
    End Sub

    Private Sub xBuscaTel_TextChanged(sender As Object, e As EventArgs) Handles xBuscaTel.TextChanged

    End Sub

    Private Sub xBuscaTel_KeyPress(sender As Object, e As KeyPressEventArgs) Handles xBuscaTel.KeyPress
        ' The digit "0" and backspace pass unchanged. Any other character for which Val returns 0,
        ' such as a letter or symbol, is swallowed as NullChar, while 1 to 9 pass because Val
        ' gives their value; for example "a" is dropped and "7" is kept.
        Dim sTecla As String = e.KeyChar
        If (sTecla = "0") Then
            Exit Sub
        End If
        If (sTecla = ControlChars.Back) Then
            Exit Sub
        End If
        e.KeyChar = UCase(e.KeyChar)
        If e.KeyChar = vbCrLf Then
            xBuscar.PerformClick()
        End If
        If Val(e.KeyChar) = 0 Then
            e.KeyChar = ControlChars.NullChar
        End If


    End Sub

    Private Sub xBuscaTel_KeyUp(sender As Object, e As KeyEventArgs) Handles xBuscaTel.KeyUp
        ' Enter runs the search through the button's click handler, so the keyboard and the button
        ' use the same query.
        If (e.KeyCode = Keys.Enter) Then
            xBuscar.PerformClick()
        End If

    End Sub

    Private Sub xBuscaNombre_TextChanged(sender As Object, e As EventArgs) Handles xBuscaNombre.TextChanged

    End Sub

    Private Sub xBuscaNombre_KeyPress(sender As Object, e As KeyPressEventArgs) Handles xBuscaNombre.KeyPress
        ' Typed letters are upper-cased, so names are entered in capitals.
        e.KeyChar = UCase(e.KeyChar)
    End Sub

    Private Sub xBuscaNombre_KeyUp(sender As Object, e As KeyEventArgs) Handles xBuscaNombre.KeyUp
        If (e.KeyCode = Keys.Enter) Then
            xBuscar.PerformClick()
        End If
    End Sub

    Private Sub xSeleccionaCliente_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles xSeleccionaCliente.CellContentClick

    End Sub

    Private Sub xSeleccionaCliente_LostFocus(sender As Object, e As EventArgs) Handles xSeleccionaCliente.LostFocus
        ' While the results panel is open, focus is pulled back whenever it leaves the grid, so
        ' the user must double-click a row or close the panel with xMensajepx.
        If pClienteSel.Visible = True Then
            Me.xSeleccionaCliente.Select()
        End If
    End Sub

    Private Sub xSeleccionaCliente_DoubleClick(sender As Object, e As EventArgs) Handles xSeleccionaCliente.DoubleClick
        ' With no rows, the panel closes and focus returns to the phone box. Otherwise cells go
        ' phone to xBuscaTel.Text, name to xBuscaNombre, id to xBuscaTel.Tag, paternal to
        ' xBuscaPaterno.Text and maternal to xBuscaPaterno.Tag; the two Tags supply @clave and
        ' @materno on insert.
        If Me.xSeleccionaCliente.RowCount = 0 Then
            pClienteSel.Visible = False
            xBuscaTel.Select()
        Else
            xBuscaTel.Text = xSeleccionaCliente.CurrentRow.Cells(0).Value
            xBuscaNombre.Text = xSeleccionaCliente.CurrentRow.Cells(1).Value
            xBuscaTel.Tag = xSeleccionaCliente.CurrentRow.Cells(4).Value
            xBuscaPaterno.Text = xSeleccionaCliente.CurrentRow.Cells(2).Value
            xBuscaPaterno.Tag = xSeleccionaCliente.CurrentRow.Cells(3).Value
            pClienteSel.Visible = False

        End If
    End Sub

    Private Sub xAgregaPaciente_Click(sender As Object, e As EventArgs) Handles xAgregaPaciente.Click
        Dim sSql As String

        ' The checks run in order, stop at the first failure and focus the box to correct. The
        ' phone's length is checked only as at least 10 characters.
        If (xBuscaTel.Text = "") Then
            MsgBox("Deba capturar un número de teléfono", MsgBoxStyle.Information, "Error")
            xBuscaTel.Select()
            Exit Sub
        End If
        If xBuscaTel.Text.Length < 10 Then
            MsgBox("El número telefónico debe ser de 10 dígitos", MsgBoxStyle.Information, "Error")
            xBuscaTel.Select()
            Exit Sub
        End If
        If xBuscaNombre.Text = "" Then
            MsgBox("Deba capturar el nombre del paciente", MsgBoxStyle.Information, "Error")
            xBuscaNombre.Select()
            Exit Sub
        End If
        If xBuscaPaterno.Text = "" Then
            MsgBox("Capture el apellido paterno del paciente", MsgBoxStyle.Information, "Error")
            xBuscaPaterno.Select()
            Exit Sub
        End If


        sSql = "INSERT INTO fmsListaEspera ([pac_clave],[telefono], [pac_nombre],[pac_paterno],[pac_materno],[especialidad],[notas],[duracion], [fsusuario],[fecha],[sucursal]) "
        ' Every entry is stored with especialidad 'CONSULTA GENERAL', empty notas and duracion 1.
        sSql = sSql & " Values(@clave,@telefono,@nombre,@paterno,@materno,'CONSULTA GENERAL','',1,@usuario,@fecha,@sucursal)"
        Try
            Using Conex As New SqlConnection(gsConexion)
                Dim Codi As New SqlCommand(sSql, Conex)
                ' Appending "" turns a Tag of Nothing into an empty string, so a patient typed
                ' without using the search still inserts, with empty clave and materno.
                Codi.Parameters.AddWithValue("@clave", xBuscaTel.Tag & "")
                Codi.Parameters.AddWithValue("@telefono", xBuscaTel.Text)
                Codi.Parameters.AddWithValue("@nombre", xBuscaNombre.Text)
                Codi.Parameters.AddWithValue("@paterno", xBuscaPaterno.Text)
                Codi.Parameters.AddWithValue("@materno", xBuscaPaterno.Tag & "")
                Codi.Parameters.AddWithValue("@usuario", gsUsuario & "")
                ' The date is sent as yyyy-MM-dd text, so the time of day is dropped; a picker
                ' value at 15:30 stores only its day.
                Codi.Parameters.AddWithValue("@fecha", Format(xFechaDeseada.Value, "yyyy-MM-dd"))
                Codi.Parameters.AddWithValue("@sucursal", xSucursal.Text)
                Conex.Open()
                Codi.ExecuteNonQuery()
                Conex.Close()
                Codi = Nothing
                MsgBox("Los datos del paciente se guardaron con éxito")
            End Using

        Catch ex As Exception
            MsgBox("ERROR " & ex.Message)
            Exit Sub
        End Try
        ' The panel closes and fields clear only after the insert succeeded; the list grid is
        ' reloaded only by Refrescar.
        PanelAgregar.Visible = False
        Call Limpiar()
    End Sub

    Private Sub Limpiar()
        ' Clearing the Tags as well keeps a later insert from reusing the previous patient's key
        ' or maternal surname.
        xBuscaTel.Text = ""
        xBuscaTel.Tag = ""
        xBuscaNombre.Text = ""
        xBuscaPaterno.Text = ""
        xBuscaPaterno.Tag = ""

        xTelefono.Text = ""
        xNombre.Text = ""
        xPaterno.Text = ""
    End Sub

    Private Sub xMensajepx_Click(sender As Object, e As EventArgs) Handles xMensajepx.Click
        pClienteSel.Visible = False
        xBuscaTel.Select()
    End Sub

    Private Sub xCancelaAgregar_Click(sender As Object, e As EventArgs) Handles xCancelaAgregar.Click
        PanelAgregar.Visible = False

    End Sub

    Private Sub xRefrescar_Click(sender As Object, e As EventArgs) Handles xRefrescar.Click
        CargaGrid()
    End Sub

    Private Sub Menu_Cancelar_Click(sender As Object, e As EventArgs) Handles Menu_Cancelar.Click
        Me.Close()
    End Sub

    Private Sub Mnu_RetirarCliente_Click(sender As Object, e As EventArgs) Handles Mnu_RetirarCliente.Click
        ' Nothing happens without a selected row, and the grid reloads after the delete whether it
        ' succeeded or not.
        If xLista.CurrentRow Is Nothing Then Exit Sub
        RetiraPaciente()
        CargaGrid()
    End Sub

    ''' <summary>
    ''' Takes the selected patient off the waiting list.
    ''' </summary>
    Public Sub RetiraPaciente()
        ' No key column is matched, so every row equal in phone, name, date and branch is deleted
        ' together; the same patient listed twice for one day and branch loses both entries.
        Dim sSql As String = "DELETE FROM fmsListaEspera WHERE telefono=@telefono AND pac_nombre=@nombre AND fecha=@fecha AND sucursal=@sucursal"
        Dim Conex As New SqlConnection(gsConexion)
        Dim Codi As New SqlCommand(sSql, Conex)
        Codi.Parameters.AddWithValue("@telefono", xLista.CurrentRow.Cells("TELEFONO").Value & "")
        Codi.Parameters.AddWithValue("@nombre", xLista.CurrentRow.Cells("NOMBRE PACIENTE").Value & "")
        ' The date is formatted as yyyy-MM-dd, the same way as on insert, so the comparison
        ' matches the stored value.
        Codi.Parameters.AddWithValue("@fecha", Format(xLista.CurrentRow.Cells("FECHA DESEADA").Value, "yyyy-MM-dd"))
        Codi.Parameters.AddWithValue("@sucursal", xLista.CurrentRow.Cells("SUCURSAL").Value & "")
        ' Open and execute errors are shown in a message, and the connection is closed afterwards
        ' in either case.
        Try
            Conex.Open()
            Codi.ExecuteNonQuery()
        Catch ex As Exception
            MsgBox("ERROR " & ex.Message)
        End Try
        Conex.Close()
    End Sub

    ''' <summary>
    ''' Hands the selected patient to the agenda's assign panel; Asignar Cita books it and takes it
    ''' off the list.
    ''' </summary>
    Private Sub Mnu_AsignarCita_Click(sender As Object, e As EventArgs) Handles Mnu_AsignarCita.Click
        ' A selected row is required. The form is hidden, not closed, so its grid and selection
        ' stay in place, and the Tag given to FrmAgDetalle's message panel carries this form's
        ' Name.
        If xLista.CurrentRow Is Nothing Then Exit Sub
        FrmAgDetalle.xMensajeCopia.Text = "Seleccione el lugar donde se asignará la cita y luego presione Asignar Cita"
        FrmAgDetalle.pMensajecopiando.Visible = True
        FrmAgDetalle.pMensajecopiando.BringToFront()
        FrmAgDetalle.panelPeriodos.Visible = False
        FrmAgDetalle.xPeriodos.Text = 1
        FrmAgDetalle.pMensajecopiando.Tag = Me.Name
        Me.Visible = False
    End Sub
End Class
