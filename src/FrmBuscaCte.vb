' Patient search dialog over the fmspacientes table. The ID, phone and name boxes feed CargaGrid,
' which builds a filtered query and binds up to 1000 rows to xLista. Accepting a row, by button or
' double-click, stores its phone, full name and id in the public fields. It then acts according to
' the caller's form name held in Me.Tag: it fills FrmCapturar, or opens FrmConsultasPx. Other
' buttons pass the current row to FrmPacienteAdd or FrmPxHistorico, which are used through their
' default instances.
Imports System.Data.Common
Imports System.Data.SqlClient
Public Class FrmBuscaCte
    ''' <summary>
    ''' Results of an accepted row. Load resets them to empty strings, so a selection from an
    ''' earlier use of the form does not carry over.
    ''' </summary>
    Public gsClienteTel As String
    Public gsClienteNombre As String
    Public gsClienteid As String

    Private Sub FrmBuscaCte_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        gsClienteTel = ""
        gsClienteNombre = ""
        gsClienteid = ""

        ' Users whose role is RECEPCION cannot reach the edit-patient path; every other role value
        ' enables it.
        If gsRolUsuario = "RECEPCION" Then
            xEditaCliente.Enabled = False
        Else
            xEditaCliente.Enabled = True
        End If

    End Sub
    ''' <summary>
    ''' Builds the WHERE clause from the search boxes and binds the result to xLista. On failure,
    ''' the error is shown and the grid keeps its previous data.
    ''' </summary>
    Sub CargaGrid()
        Dim sLoc As String = ""
        Dim sLoc2 As String = ""
        Dim TL As SqlConnection = Nothing
        Dim TC As SqlCommand
        Dim Adapter As SqlDataAdapter
        Dim DS As DataSet
        Dim sSql As String

        ' Trimming and removing inner spaces lets "55 12 34" be searched as "551234".
        xTelefono.Text = xTelefono.Text.Trim
        xTelefono.Text = xTelefono.Text.Replace(" ", "")

        sLoc = " "
        sLoc2 = ""

        ' A filled ID box takes precedence: the other boxes are ignored and only the exact id
        ' condition is used. Otherwise each non-empty box adds one LIKE condition, and they are
        ' joined with AND.
        If xID.Text <> "" Then
            sLoc = sLoc + " And id=@id "
        Else

            If xTelefono.Text <> "" Then
                sLoc = sLoc + " And pac_telefono like @telefono"
            End If

            If xNombre.Text <> "" Then
                sLoc = sLoc + " And pac_nombre like @nombre"
            End If

            If xPaterno.Text <> "" Then
                sLoc = sLoc + " And pac_appaterno like @paterno"
            End If

            If xMaterno.Text <> "" Then
                sLoc = sLoc + " And pac_apmaterno like @materno"
            End If

        End If

        ' "id>0" acts as a base condition, so every appended fragment can begin with "And". TOP
        ' 1000 caps the result, and rows come back ordered by phone.
        sSql = "Select top 1000 pac_telefono Telefono, pac_nombre Nombre, pac_APPaterno ApPaterno, pac_APmaterno ApMaterno,id, pac_nombrecompleto NombreCompleto from fmspacientes where id>0 " + sLoc.ToString + sLoc2.ToString + " Order by pac_telefono"
        Try
            TL = New SqlConnection(gsConexion)
            TL.Open()
            TC = New SqlCommand
            With TC
                .CommandText = sSql
                .CommandType = CommandType.Text
                .Connection = TL
                ' All five parameters are added whatever fragments were appended; those not named
                ' in the SQL text do not affect the filter. Wrapping values in % makes a
                ' contains-match, e.g. "5512" becomes "%5512%".
                .Parameters.AddWithValue("@id", xID.Text)
                .Parameters.AddWithValue("@telefono", "%" & xTelefono.Text & "%")
                .Parameters.AddWithValue("@nombre", "%" & xNombre.Text & "%")
                .Parameters.AddWithValue("@paterno", "%" & xPaterno.Text & "%")
                .Parameters.AddWithValue("@materno", "%" & xMaterno.Text & "%")
            End With
            Adapter = New SqlDataAdapter(TC)
            DS = New DataSet
            Adapter.Fill(DS)
            ' Columns are addressed by position, following the SELECT order: 0 Telefono, 1 Nombre,
            ' 2 ApPaterno, 3 ApMaterno.
            xLista.DataSource = DS.Tables(0).DefaultView
            xLista.Columns(1).MinimumWidth = 265
            xLista.Columns(2).MinimumWidth = 265
            xLista.Columns(3).MinimumWidth = 265
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            ' The connection is disposed whether the fill succeeded or not.
            If TL IsNot Nothing Then TL.Dispose()
        End Try
    End Sub

    Private Sub xCancelar_Click(sender As Object, e As EventArgs) Handles xCancelar.Click
        Me.Close()
    End Sub

    Private Sub xAgregar_Click(sender As Object, e As EventArgs) Handles xAgregar.Click
        FrmPacienteAdd.Tag = "NUEVO"
        FrmPacienteAdd.xMensajepx.Text = "Nuevo Paciente"
        FrmPacienteAdd.Limpiar()

        FrmPacienteAdd.ShowDialog()
    End Sub

    Private Sub xAceptar_Click(sender As Object, e As EventArgs) Handles xAceptar.Click
        Dim Opt As Object

        If xLista.RowCount = 0 Then Exit Sub

        ' Cell 0 is Telefono. The name is built surname-first, e.g. paterno "LOPEZ", materno
        ' "RUIZ", nombre "ANA" gives "LOPEZ RUIZ ANA".
        gsClienteTel = xLista.Rows(xLista.CurrentRow.Index).Cells(0).Value
        gsClienteNombre = xLista.CurrentRow.Cells("ApPaterno").Value & " " & xLista.CurrentRow.Cells("ApMaterno").Value & " " & xLista.CurrentRow.Cells("Nombre").Value
        gsClienteid = xLista.CurrentRow.Cells("id").Value

        ' The caller sets Tag to its own form name before showing this dialog. If Tag matches no
        ' case, the fields are filled but nothing else happens and the dialog stays open.
        Opt = Me.Tag

        Select Case Opt
            Case FrmCapturar.Name
                FrmCapturar.xTelefono.Text = gsClienteTel
                FrmCapturar.xNombre.Text = gsClienteNombre
                FrmCapturar.xTelefono.Tag = gsClienteid
                FrmCapturar.xPxId.Text = gsClienteid
                Me.Close()

            ' For an FrmAgDetalle caller, the patient's consultations are opened instead of
            ' returning a value, and this dialog stays open.
            Case FrmAgDetalle.Name
                FrmConsultasPx.xTelefono.Text = xLista.CurrentRow.Cells("Telefono").Value
                FrmConsultasPx.xNombre.Text = xLista.CurrentRow.Cells("Nombre").Value
                FrmConsultasPx.xPaterno.Text = xLista.CurrentRow.Cells("APPaterno").Value
                FrmConsultasPx.xMaterno.Text = xLista.CurrentRow.Cells("APMaterno").Value

                FrmConsultasPx.CargaGrid()
                FrmConsultasPx.Tag = Me.Name
                FrmConsultasPx.ShowDialog()
            Case FrmListaEspera.Name
                ' The only action here is a check for an empty grid.
                GrabaListaEspera()
        End Select

    End Sub

    Private Sub xLista_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles xLista.CellContentClick

        If xLista.RowCount = 0 Then Exit Sub

    End Sub

    Private Sub xLista_DoubleClick(sender As Object, e As EventArgs) Handles xLista.DoubleClick
        ' Double-clicking the grid behaves exactly like the accept button.
        xAceptar.PerformClick()
    End Sub

    Private Sub Label2_Click(sender As Object, e As EventArgs) Handles Label2.Click

    End Sub

    Private Sub xBuscaCte_Click(sender As Object, e As EventArgs) Handles xBuscaCte.Click
        CargaGrid()
    End Sub

    Private Sub xTelefono_TextChanged(sender As Object, e As EventArgs) Handles xTelefono.TextChanged

    End Sub

    ''' <summary>
    ''' Chr(22) (Ctrl+V) passes so pasting still works. Digits 1–9 pass through the Val test, and
    ''' '0' needs its own case because Val gives 0 for it. Enter runs the search, Backspace passes,
    ''' and any other key is replaced by NullChar, which suppresses it.
    ''' </summary>
    Private Sub xTelefono_KeyPress(sender As Object, e As KeyPressEventArgs) Handles xTelefono.KeyPress
        If e.KeyChar = Chr(22) Then Exit Sub
        If Val(e.KeyChar) > 0 Then Exit Sub
        Select Case e.KeyChar
            Case ControlChars.Cr
                CargaGrid()
            Case ControlChars.Back
            Case Chr(48)
            Case Else
                e.KeyChar = ControlChars.NullChar
        End Select
    End Sub

    Private Sub xNombre_TextChanged(sender As Object, e As EventArgs) Handles xNombre.TextChanged

    End Sub

    Private Sub xNombre_KeyPress(sender As Object, e As KeyPressEventArgs) Handles xNombre.KeyPress
        ' Each typed character is upper-cased, and Enter runs the search; the two surname boxes
        ' below follow the same rule.
        e.KeyChar = UCase(e.KeyChar)
        If e.KeyChar = vbCr Then CargaGrid()
    End Sub

    Private Sub xPaterno_TextChanged(sender As Object, e As EventArgs) Handles xPaterno.TextChanged

    End Sub

    Private Sub xPaterno_KeyPress(sender As Object, e As KeyPressEventArgs) Handles xPaterno.KeyPress
        e.KeyChar = UCase(e.KeyChar)
        If e.KeyChar = vbCr Then CargaGrid()
    End Sub

    Private Sub xMaterno_TextChanged(sender As Object, e As EventArgs) Handles xMaterno.TextChanged

    End Sub

    Private Sub xMaterno_KeyPress(sender As Object, e As KeyPressEventArgs) Handles xMaterno.KeyPress
        e.KeyChar = UCase(e.KeyChar)
        If e.KeyChar = vbCr Then CargaGrid()
    End Sub

    Private Sub xBuscaHistorial_Click(sender As Object, e As EventArgs) Handles xBuscaHistorial.Click

        ' Exactly one selected row is required, but the values are read from CurrentRow.
        If xLista.SelectedRows.Count <> 1 Then
            MsgBox("Seleccione un cliente y vuelva a intentarlo")
            Exit Sub
        End If

        FrmConsultasPx.xTelefono.Text = xLista.CurrentRow.Cells("Telefono").Value
        FrmConsultasPx.xNombre.Text = xLista.CurrentRow.Cells("Nombre").Value
        FrmConsultasPx.xPaterno.Text = xLista.CurrentRow.Cells("APPaterno").Value
        FrmConsultasPx.xMaterno.Text = xLista.CurrentRow.Cells("APMaterno").Value

        ' The consultations form loads its own grid from the copied phone and name values before
        ' it is shown.
        FrmConsultasPx.CargaGrid()
        FrmConsultasPx.ShowDialog()
        FrmConsultasPx.Tag = Me.Name
        Me.Close()
    End Sub
    ''' <summary>
    ''' Clears the search boxes and their tags; the grid and the public result fields are left as
    ''' they are.
    ''' </summary>
    Sub LImpiar()
        xTelefono.Text = ""
        xNombre.Text = ""
        xPaterno.Text = ""
        xMaterno.Text = ""
        xTelefono.Tag = ""
        xNombre.Tag = ""

    End Sub
    Private Sub MuestraDatosGrid()

        ' Copies the current row back into the search boxes, so a new search narrows to that
        ' patient. With one row or none it does nothing.
        If xLista.RowCount <= 1 Then Exit Sub

        xTelefono.Text = xLista.CurrentRow.Cells("Telefono").Value
        xNombre.Text = xLista.CurrentRow.Cells("Nombre").Value
        xPaterno.Text = xLista.CurrentRow.Cells("ApPaterno").Value
        xMaterno.Text = xLista.CurrentRow.Cells("ApMaterno").Value

    End Sub
    Private Sub xLista_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles xLista.CellClick
        If xLista.RowCount = 0 Then Exit Sub
        MuestraDatosGrid()

    End Sub

    Private Sub GrabaListaEspera()
        If xLista.RowCount = 0 Then Exit Sub


    End Sub

    Private Sub xEditaCliente_Click(sender As Object, e As EventArgs) Handles xEditaCliente.Click

        ' Editing needs a non-empty grid and at most one selected row; the row actually used is
        ' CurrentRow.
        If xLista.Rows.Count = 0 Then
            MsgBox("No hay pacientes en la consulta")
            Exit Sub
        End If

        If xLista.SelectedRows.Count > 1 Then
            MsgBox("Seleccione solo un paciente para consultar o modificar sus datos")
            Exit Sub
        End If

        ' "EDITAR" is the Tag while Limpiar and BuscaCliente run. Tag is then replaced with this
        ' form's name just before the dialog is shown.
        FrmPacienteAdd.Tag = "EDITAR"
        FrmPacienteAdd.xMensajepx.Text = "Paciente Existente"
        FrmPacienteAdd.Limpiar()
        FrmPacienteAdd.xTelefono.Tag = xLista.CurrentRow.Cells(0).Value
        FrmPacienteAdd.xPacienteID.Text = xLista.CurrentRow.Cells("id").Value

        ' BuscaCliente loads the patient by the id just copied from the row's id column.
        FrmPacienteAdd.BuscaCliente(FrmPacienteAdd.xPacienteID.Text)

        FrmPacienteAdd.xConsultaPx.Checked = True
        FrmPacienteAdd.xAltaPx.Enabled = False
        FrmPacienteAdd.Tag = Me.Name
        FrmPacienteAdd.ShowDialog()

    End Sub

    Private Sub xAgregaFam_Click(sender As Object, e As EventArgs) Handles xAgregaFam.Click

        ' A family member is added only with exactly one row selected. The new patient is
        ' pre-filled with the phone from the search box, not from the selected row.
        If xLista.Rows.Count = 0 Then Exit Sub

        If xLista.SelectedRows.Count <> 1 Then Exit Sub

        FrmPacienteAdd.Limpiar()
        FrmPacienteAdd.Tag = "AGREGAMIEMBRO"
        FrmPacienteAdd.xMensajepx.Text = "Nuevo Miembro"
        FrmPacienteAdd.xTelefono.Text = xTelefono.Text

        FrmPacienteAdd.xAltaPx.Checked = True
        FrmPacienteAdd.ShowDialog()

    End Sub

    Private Sub xHistorico_Click(sender As Object, e As EventArgs) Handles xHistorico.Click

        If xLista.SelectedRows.Count <> 1 Then
            MsgBox("Seleccione solo 1 registro")
            Exit Sub
        End If

        FrmPxHistorico.xID.Text = xLista.CurrentRow.Cells("id").Value
        FrmPxHistorico.xTelefono.Text = xLista.CurrentRow.Cells("Telefono").Value
        FrmPxHistorico.xNombre.Text = xLista.CurrentRow.Cells("NombreCompleto").Value
        FrmPxHistorico.LlenaGrid()
        FrmPxHistorico.ShowDialog()
        ' Assigning Nothing to the default instance discards it, so the next use creates a fresh
        ' history form.
        FrmPxHistorico = Nothing

    End Sub

    Private Sub xID_TextChanged(sender As Object, e As EventArgs) Handles xID.TextChanged

    End Sub

    Private Sub FrmBuscaCte_Activated(sender As Object, e As EventArgs) Handles MyBase.Activated

    End Sub
End Class
