' Maintains two lookup tables of type records, treatment types and study types, each holding a
' key, a name and a percentage. The text of xTrata_Studios picks the table, and LlenaGrid queries
' it, optionally filtered by a name substring, and binds the result to the grid. The New and
' Modify menu items put the form into edit mode: they enable the save panel, disable the grid and
' filter panels, and set the save button caption to AGREGAR or ACTUALIZAR. xGuardar passes that
' caption and the table name to GrabaRegistro, which runs the matching INSERT or UPDATE and
' reloads the grid. Cancel and save both return the form to browse mode.
Option Explicit On
Imports System.Data.SqlClient
Public Class FrmTxTipos
    ''' <summary>
    ''' Picking another table reloads the grid at once, and any filter text already typed is
    ''' applied.
    ''' </summary>
    Private Sub xTrata_Studios_SelectedIndexChanged(sender As Object, e As EventArgs) Handles xTrata_Studios.SelectedIndexChanged
        LlenaGrid()
    End Sub

    Private Sub SalirToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SalirToolStripMenuItem.Click
        Me.Close()
    End Sub

    Private Sub xLimpiarFiltro_Click(sender As Object, e As EventArgs) Handles xLimpiarFiltro.Click
        ' Only the text is cleared; the grid keeps its rows until the next search or table change.
        xDescripcionFiltro.Text = ""
    End Sub

    Private Sub xBuscar_Click(sender As Object, e As EventArgs) Handles xBuscar.Click
        LlenaGrid()
    End Sub
    ''' <summary>
    ''' Both queries alias the columns as Clave, Descripcion and the percentage, in that order, and
    ''' the modify handler reads them back by that position. Any table text other than the two known
    ''' values leaves the grid unchanged.
    ''' </summary>
    Private Sub LlenaGrid()
        Dim gloComando As SqlCommand
        Dim gloConexion As SqlConnection
        Dim Adaptador As SqlDataAdapter
        Dim Registro As DataSet
        Dim lsSqlFiltro As String
        Dim lsLinea As String = ""
        If xTrata_Studios.Text = "TRATAMIENTOS" Then
            lsLinea = "SELECT tipotxClave Clave, tipotxNombre Descripcion, tipotxporcentaje From FMSTratamientosTipos "
            If xDescripcionFiltro.Text <> "" Then
                ' Wrapping the parameter in wildcards gives substring matching, so a filter of
                ' "DEN" matches any name containing DEN.
                lsLinea = lsLinea & " Where tipotxNombre Like '%' + @filtro + '%' "
            End If
            lsLinea = lsLinea & " Order by tipotxClave "
        ElseIf xTrata_Studios.Text = "ESTUDIOS" Then
            lsLinea = "SELECT tipoStClave Clave, tipoStNombre Descripcion, tipoStporcentaje from fmsEstudiosTipos"
            If xDescripcionFiltro.Text <> "" Then
                lsLinea = lsLinea & " Where tipoStNombre Like '%' + @filtro + '%' "
            End If
            lsLinea = lsLinea & " Order by tipoStClave "
        Else
            Exit Sub
        End If
        lsSqlFiltro = lsLinea
        Try
            gloConexion = New SqlClient.SqlConnection(gsConexion)
            gloConexion.Open()
            gloComando = New SqlClient.SqlCommand
            gloComando.CommandText = lsSqlFiltro
            gloComando.CommandType = CommandType.Text
            gloComando.Connection = gloConexion
            ' This uses the same test that added @filtro to the SQL text, so the placeholder and
            ' its parameter are always present together.
            If xDescripcionFiltro.Text <> "" Then
                gloComando.Parameters.AddWithValue("@filtro", xDescripcionFiltro.Text)
            End If
            Adaptador = New SqlClient.SqlDataAdapter(gloComando)
            Registro = New DataSet()
            Adaptador.Fill(Registro)
            ' The grid columns follow the SELECT column order of the one result table.
            xLista.DataSource = Registro.Tables(0).DefaultView
            xLista.AllowUserToResizeColumns = True
            xLista.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.DisplayedCells
        Catch ex As Exception
            MessageBox.Show("Error: " & Err.Number & " " & Err.Description)
        Finally
            ' The connection is closed whether the fill succeeded or failed.
            If gloConexion IsNot Nothing Then gloConexion.Close()
        End Try
    End Sub
    Private Sub ModificarTipoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ModificarToolStripMenuItem.Click
        If xLista.SelectedRows.Count <> 1 Then
            MessageBox.Show("Seleccione 1 registro para poder modificarlo")
            Exit Sub
        End If
        PanelGuardar.Enabled = True
        PanelGrid.Enabled = False
        PanelFiltro.Enabled = False
        xGuardar.Text = "ACTUALIZAR"
        ' Cells are read by position: 0 is the key, 1 the description and 2 the percentage,
        ' matching the SELECT order in LlenaGrid.
        xClave.Text = xLista.CurrentRow.Cells(0).Value
        ' The key is locked because the UPDATE matches the row by key and changes only the name
        ' and percentage.
        xClave.Enabled = False
        xDescripcion.Text = xLista.CurrentRow.Cells(1).Value
        xPorcentaje.Text = xLista.CurrentRow.Cells(2).Value
    End Sub
    Private Sub xCancelar_Click(sender As Object, e As EventArgs) Handles xCancelar.Click
        xClave.Text = ""
        xDescripcion.Text = ""
        xPorcentaje.Text = ""
        PanelGuardar.Enabled = False
        PanelGrid.Enabled = True
        PanelFiltro.Enabled = True
    End Sub
    ''' <summary>
    ''' Callers must pass the exact uppercase strings, and an unknown psTabla returns without
    ''' touching the database. Key, name and percentage are taken from the form's text boxes, not
    ''' from arguments. Errors are shown but not rethrown, so the caller goes on to reset the form.
    ''' </summary>
    Public Sub GrabaRegistro(psAccion As String, psTabla As String)
        Dim Sql As String = ""
        If psAccion = "AGREGAR" Then
            If psTabla = "TRATAMIENTOS" Then
                Sql = "INSERT INTO fmsTratamientosTipos (tipoTxClave, tipoTxNombre, tipoTxPorcentaje) "
                Sql = Sql & " Values(@clave, @nombre, @porcentaje)"
            ElseIf psTabla = "ESTUDIOS" Then
                Sql = "INSERT INTO fmsEstudiosTipos (tipoStClave, tipoStNombre, tipoStPorcentaje) "
                Sql = Sql & " Values(@clave, @nombre, @porcentaje)"
            Else
                Exit Sub
            End If

        ElseIf psAccion = "ACTUALIZAR" Then
            If psTabla = "TRATAMIENTOS" Then
                Sql = "UPDATE fmsTratamientosTipos SET tipoTxNombre=@nombre, tipoTxPorcentaje=@porcentaje WHERE tipoTxClave=@clave "
            ElseIf psTabla = "ESTUDIOS" Then
                Sql = "UPDATE fmsEstudiosTipos SET tipoStNombre=@nombre, tipoStPorcentaje=@porcentaje WHERE tipoStClave=@clave "
            Else
                Exit Sub
            End If
        End If
        Dim gloConexion As New SqlClient.SqlConnection(gsConexion)
        Dim gloComando As New SqlClient.SqlCommand(Sql, gloConexion)
        gloComando.Parameters.AddWithValue("@clave", xClave.Text)
        gloComando.Parameters.AddWithValue("@nombre", xDescripcion.Text)
        gloComando.Parameters.AddWithValue("@porcentaje", xPorcentaje.Text)
        Try
            gloConexion.Open()
            gloComando.ExecuteNonQuery()
        Catch ex As Exception
            MsgBox("Error " & Err.Description)
        End Try
        gloConexion.Close()
        gloComando = Nothing
        LlenaGrid()
    End Sub

    Private Sub xGuardar_Click(sender As Object, e As EventArgs) Handles xGuardar.Click
        If xClave.Text = "" Then
            MessageBox.Show("Por favor indique la clave")
            Exit Sub
        End If
        If xDescripcion.Text = "" Then
            MessageBox.Show("Por favor indique la Descripción")
            Exit Sub
        End If
        If xPorcentaje.Text = "" Then
            ' An empty percentage is saved as 0.
            xPorcentaje.Text = 0
        End If
        ' The button caption set by the New or Modify handler decides whether this inserts or
        ' updates.
        GrabaRegistro(xGuardar.Text, xTrata_Studios.Text)
        xClave.Text = ""
        xDescripcion.Text = ""
        xPorcentaje.Text = ""
        PanelGuardar.Enabled = False
        PanelGrid.Enabled = True
        PanelFiltro.Enabled = True
    End Sub

    Private Sub xPorcentaje_TextChanged(sender As Object, e As EventArgs) Handles xPorcentaje.TextChanged

    End Sub

    Private Sub xPorcentaje_KeyPress(sender As Object, e As KeyPressEventArgs) Handles xPorcentaje.KeyPress
        ' Non-numeric keys other than Backspace become Chr(0) and are dropped. Together with
        ' MaxLength 3, this allows up to three digits, e.g. 100.
        If Not IsNumeric(e.KeyChar) AndAlso e.KeyChar <> ControlChars.Back Then
            e.KeyChar = ControlChars.NullChar
        End If
    End Sub

    Private Sub NuevoTipoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles NuevoTxToolStripMenuItem.Click
        PanelGuardar.Enabled = True
        PanelGrid.Enabled = False
        PanelFiltro.Enabled = False
        ' For a new record the key is cleared and left editable, because the INSERT supplies it
        ' from xClave.
        xGuardar.Text = "AGREGAR"
        xClave.Text = ""
        xClave.Enabled = True
        xDescripcion.Text = ""
        xPorcentaje.Text = ""
    End Sub
End Class
