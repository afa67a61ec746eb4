' Keeps two price catalogs in SQL Server, treatments and studies, with the text of xTrata_Studios
' choosing which table every query and save uses. LlenaGrid runs a filtered SELECT into the grid.
' The New and Modify menu items fill the edit panel and lock the grid and filter panels, and
' xGuardar passes the panel values to GrabaRegistro, which inserts or updates and then reloads the
' grid. The caption of xGuardar picks the SQL statement, and mbGrabado carries the save result
' back to xGuardar_Click.
Imports System.Data.SqlClient
Public Class FrmTratamientosCat

    ''' <summary>
    ''' Set to False at the start of each GrabaRegistro call and to True only after ExecuteNonQuery
    ''' returns; xGuardar_Click reads it right after that call.
    ''' </summary>
    Private mbGrabado As Boolean

    Private Sub SalirToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SalirToolStripMenuItem.Click
        Me.Close()
    End Sub

    Private Sub xBuscar_Click(sender As Object, e As EventArgs) Handles xBuscar.Click
        LlenaGrid()
    End Sub

    Private Sub LlenaGrid()
        Dim lcnConexion As SqlConnection
        Dim lcmComando As SqlCommand
        Dim ldaAdapter As SqlDataAdapter
        Dim ldsDatos As DataSet
        Dim lsSql As String
        Dim lsWhere As String

        lsWhere = ""
        ' When xTrata_Studios holds neither catalog name, the method exits before connecting and
        ' the grid keeps its rows.
        If xTrata_Studios.Text = "TRATAMIENTOS" Then
            ' The column aliases here (Tipo, Clave, Descripcion, Precio Efectivo, Precio Normal,
            ' Honorarios Espec) are the cell names ModificarToolStripMenuItem_Click reads, so they
            ' must stay matched.
            lsSql = "SELECT tipoTxClave Tipo, TxClave Clave, TxNombre Descripcion, TxPrecioEfe [Precio Efectivo], TxPrecioNor [Precio Normal], TxImporteEspec [Honorarios Espec] From fmsTratamientosCatalogo "
            ' This base condition lets each optional filter start with "And". With type "A" and
            ' description "ext", the text ends "Where TxClave<>'' And tipoTxClave = @TipoClave And
            ' TxNombre Like '%' + @Descripcion + '%' Order by txClave".
            lsSql = lsSql & " Where TxClave<>'' "
            If xTipoClaveFiltro.Text <> "" Then
                lsSql = lsSql & " And tipoTxClave = @TipoClave "
            End If
            If xClaveFiltro.Text <> "" Then
                lsSql = lsSql & " And txClave = @Clave "
            End If
            If xDescripcionFiltro.Text <> "" Then
                lsSql = lsSql & " And TxNombre Like '%' + @Descripcion + '%' "
            End If
            lsSql = lsSql & " Order by txClave "
        ElseIf xTrata_Studios.Text = "ESTUDIOS" Then
            ' The studies branch applies only the description filter and ignores the type and key
            ' filters; with no base condition, that filter adds its own Where.
            lsSql = "SELECT tipoTxClave Tipo, StudClave Clave, StudNombre Descripcion, StudPrecioEfe [Precio Efectivo], StudPrecioNor [Precio Normal], StudImporteEspec [Honorarios Espec] From fmsEstudiosCatalogo "
            If xDescripcionFiltro.Text <> "" Then
                lsSql = lsSql & " Where StudNombre Like '%' + @Descripcion + '%' "
            End If
            lsSql = lsSql & " Order by StudClave "
        Else
            Exit Sub
        End If


        Try
            lcnConexion = New SqlConnection(gsConexion)
            lcnConexion.Open()
            lcmComando = New SqlCommand
            lcmComando.CommandText = lsSql
            lcmComando.CommandType = CommandType.Text
            lcmComando.Connection = lcnConexion
            ' All three parameters are added whatever the SQL text references, so any filter
            ' combination gets the names it needs.
            lcmComando.Parameters.AddWithValue("@TipoClave", xTipoClaveFiltro.Text)
            lcmComando.Parameters.AddWithValue("@Clave", xClaveFiltro.Text)
            lcmComando.Parameters.AddWithValue("@Descripcion", xDescripcionFiltro.Text)
            ldaAdapter = New SqlDataAdapter(lcmComando)
            ldsDatos = New DataSet
            ldaAdapter.Fill(ldsDatos)
            ' Binding a new DefaultView replaces the previous rows and columns in the grid.
            Me.xLista.DataSource = ldsDatos.Tables(0).DefaultView
            Me.xLista.AllowUserToResizeColumns = True
            Me.xLista.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.DisplayedCells
        Catch ex As Exception
            MessageBox.Show("Error: " + CStr(Err.Number) + " " + Err.Description)
        Finally
            ' The Nothing check covers a failure in the SqlConnection constructor, before any
            ' connection exists.
            If lcnConexion IsNot Nothing Then lcnConexion.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Only the filter boxes are cleared; the grid changes on the next xBuscar click.
    ''' </summary>
    Private Sub xLimpiarFiltro_Click(sender As Object, e As EventArgs) Handles xLimpiarFiltro.Click

        xClaveFiltro.Text = ""
        xTipoClaveFiltro.Text = ""
        xDescripcionFiltro.Text = ""
    End Sub

    Private Sub NuevoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles NuevoToolStripMenuItem.Click
        PanelGuardar.Enabled = True
        PanelGrid.Enabled = False
        PanelFiltro.Enabled = False
        ' GrabaRegistro compares this caption with "AGREGAR" to build an INSERT.
        xGuardar.Text = "AGREGAR"
        xClave.Text = ""
        xClave.Enabled = True
        xTipoClave.Text = ""
        xTipoClave.Enabled = True
        xDescripcion.Text = ""
        ' xImporteEsp is not reset here; it keeps the text it already had, which is "0" after
        ' xCancelar or a successful save.
        xPrecioEfe.Text = "0"
        xPrecioSinD.Text = "0"
        xTipoClave.Select()

    End Sub

    Private Sub xPrecioEfe_KeyPress(sender As Object, e As KeyPressEventArgs) Handles xPrecioEfe.KeyPress
        ' Any key that is not a digit, the decimal separator or Backspace is swallowed by
        ' replacing it with Chr(0).
        If Not IsNumeric(e.KeyChar) AndAlso e.KeyChar <> ControlChars.Back AndAlso e.KeyChar.ToString() <> Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator Then
            e.KeyChar = ControlChars.NullChar
        End If
    End Sub

    ''' <summary>
    ''' Same key filter as xPrecioEfe_KeyPress.
    ''' </summary>
    Private Sub xPrecioSinD_KeyPress(sender As Object, e As KeyPressEventArgs) Handles xPrecioSinD.KeyPress
        If Not IsNumeric(e.KeyChar) AndAlso e.KeyChar <> ControlChars.Back AndAlso e.KeyChar.ToString() <> Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator Then
            e.KeyChar = ControlChars.NullChar
        End If

    End Sub

    Private Sub xImporteEsp_KeyPress(sender As Object, e As KeyPressEventArgs) Handles xImporteEsp.KeyPress
        If Not IsNumeric(e.KeyChar) AndAlso e.KeyChar <> ControlChars.Back AndAlso e.KeyChar.ToString() <> Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator Then
            e.KeyChar = ControlChars.NullChar
        End If

    End Sub

    Private Sub ModificarToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ModificarToolStripMenuItem.Click
        ' Exactly one selected row is required; the values are then read from CurrentRow by the
        ' aliases set in LlenaGrid.
        If xLista.SelectedRows.Count <> 1 Then
            MessageBox.Show("Seleccione 1 registro para poder modificarlo")
            Exit Sub
        End If
        PanelGuardar.Enabled = True
        PanelGrid.Enabled = False
        PanelFiltro.Enabled = False
        ' This caption makes GrabaRegistro build an UPDATE instead of an INSERT.
        xGuardar.Text = "ACTUALIZAR"

        xTipoClave.Text = CStr(xLista.CurrentRow.Cells("Tipo").Value)
        ' Type and key are locked because the UPDATE finds the row by key alone and never writes
        ' the type.
        xTipoClave.Enabled = False
        xClave.Text = CStr(xLista.CurrentRow.Cells("Clave").Value)
        xClave.Enabled = False
        xDescripcion.Text = CStr(xLista.CurrentRow.Cells("Descripcion").Value)
        xPrecioEfe.Text = CStr(xLista.CurrentRow.Cells("Precio Efectivo").Value)
        xPrecioSinD.Text = CStr(xLista.CurrentRow.Cells("Precio Normal").Value)
        xImporteEsp.Text = CStr(xLista.CurrentRow.Cells("Honorarios Espec").Value)

    End Sub

    Private Sub xCancelar_Click(sender As Object, e As EventArgs) Handles xCancelar.Click
        xTipoClave.Text = ""
        xClave.Text = ""
        xDescripcion.Text = ""
        xPrecioEfe.Text = "0"
        xPrecioSinD.Text = "0"
        xImporteEsp.Text = "0"
        PanelGuardar.Enabled = False
        PanelGrid.Enabled = True
        PanelFiltro.Enabled = True
    End Sub

    Private Sub xGuardar_Click(sender As Object, e As EventArgs) Handles xGuardar.Click
        If xTipoClave.Text = "" Then
            MessageBox.Show("Por favor indique tipo de tratamiento")
            Exit Sub
        End If

        If xClave.Text = "" Then
            MessageBox.Show("Por favor indique la clave")
            Exit Sub
        End If
        If xDescripcion.Text = "" Then
            MessageBox.Show("Por favor indique la Descripción")
            Exit Sub
        End If

        ' Blank prices become "0" so that CDec in GrabaRegistro gets a number, not an empty
        ' string.
        If xPrecioEfe.Text = "" Then
            xPrecioEfe.Text = "0"
        End If
        If xPrecioSinD.Text = "" Then
            xPrecioSinD.Text = "0"
        End If
        If xImporteEsp.Text = "" Then
            xImporteEsp.Text = "0"
        End If
        GrabaRegistro(xGuardar.Text, xTrata_Studios.Text)
        ' The form is cleared and the panels are reset only when the save succeeded;
        ' GrabaRegistro reports its own errors and sets mbGrabado.
        If Not mbGrabado Then
            Exit Sub
        End If
        xTipoClave.Text = ""
        xClave.Text = ""
        xDescripcion.Text = ""
        xPrecioEfe.Text = "0"
        xPrecioSinD.Text = "0"
        xImporteEsp.Text = "0"
        PanelGuardar.Enabled = False
        PanelGrid.Enabled = True
        PanelFiltro.Enabled = True
    End Sub

    ''' <summary>
    ''' Builds an INSERT or an UPDATE from psAccion and psTabla, binds the edit-panel values as
    ''' parameters, runs the statement, and then reloads the grid through LlenaGrid.
    ''' </summary>
    Public Sub GrabaRegistro(ByVal psAccion As String, ByVal psTabla As String)
        Dim lsSql As String
        Dim lcnConexion As SqlConnection
        Dim lcmComando As SqlCommand

        mbGrabado = False
        lsSql = ""
        If psAccion = "AGREGAR" Then
            If psTabla = "TRATAMIENTOS" Then
                lsSql = "INSERT INTO fmsTratamientosCatalogo (tipoTxClave, TxClave, TxNombre, TxPrecioEfe, TxPrecioNor, TxImporteEspec) "
                lsSql = lsSql & " Values(@Tipo, @Clave, @Descripcion, @PrecioEfe, @PrecioNor, @ImporteEsp)"
            ElseIf psTabla = "ESTUDIOS" Then
                lsSql = "INSERT INTO fmsEstudiosCatalogo (tipoTxClave, StudClave, StudNombre, StudPrecioEfe, StudPrecioNor, StudImporteEspec) "
                lsSql = lsSql & " Values(@Tipo, @Clave, @Descripcion, @PrecioEfe, @PrecioNor, @ImporteEsp)"
            End If
        ElseIf psAccion = "ACTUALIZAR" Then
            If psTabla = "TRATAMIENTOS" Then
                ' The row is matched by key only. With key "T01", every row in the catalog with
                ' that key gets the new description and prices.
                lsSql = "UPDATE fmsTratamientosCatalogo SET  TxNombre=@Descripcion, txPrecioEfe=@PrecioEfe "
                lsSql = lsSql & ", txPrecioNor =@PrecioNor, TxImporteEspec =@ImporteEsp WHERE TxClave=@Clave "
            ElseIf psTabla = "ESTUDIOS" Then
                lsSql = "UPDATE fmsEstudiosCatalogo SET  StudNombre=@Descripcion, StudPrecioEfe=@PrecioEfe "
                lsSql = lsSql & ", StudPrecioNor =@PrecioNor, StudImporteEspec =@ImporteEsp WHERE StudClave=@Clave "
            Else
                ' With an unknown table the method returns before connecting, and mbGrabado stays
                ' False.
                Exit Sub
            End If
        End If
        lcnConexion = New SqlConnection(gsConexion)
        lcmComando = New SqlCommand(lsSql, lcnConexion)

        Try
            lcmComando.Parameters.AddWithValue("@Tipo", xTipoClave.Text)
            lcmComando.Parameters.AddWithValue("@Clave", xClave.Text)
            lcmComando.Parameters.AddWithValue("@Descripcion", xDescripcion.Text)
            ' CDec reads the text by the current culture. Text the key filter still lets through,
            ' such as "1.2.3", makes it throw, and the Catch reports the error.
            lcmComando.Parameters.AddWithValue("@PrecioEfe", CDec(xPrecioEfe.Text))
            lcmComando.Parameters.AddWithValue("@PrecioNor", CDec(xPrecioSinD.Text))
            lcmComando.Parameters.AddWithValue("@ImporteEsp", CDec(xImporteEsp.Text))
            ' The connection opens only after every parameter converts, so a bad price never opens
            ' it.
            lcnConexion.Open()
            lcmComando.ExecuteNonQuery()
            mbGrabado = True
        Catch ex As Exception
            MsgBox("Error " + Err.Description)
        End Try
        ' Close runs after both success and failure, because the Catch does not leave the method.
        lcnConexion.Close()
        lcmComando = Nothing
        ' The grid is reloaded even after a failed save, so it always shows what the table holds.
        LlenaGrid()
    End Sub

    Private Sub xPrecioEfe_TextChanged(sender As Object, e As EventArgs) Handles xPrecioEfe.TextChanged

    End Sub
End Class
