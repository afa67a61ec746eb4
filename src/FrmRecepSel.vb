' Lets the user pick one reception-area user from a grid, optionally limited to one branch, and
' leaves that user's login in the public field gsRecepcionista. LlenaGrid queries fsusuarios and
' binds the rows to xLista. The select menu accepts exactly one selected row, stores its login and
' closes the form. The exit menu clears the field before closing.
Imports System.Data
Imports System.Data.SqlClient

Public Class FrmRecepSel

    Public gsRecepcionista As String

    Public Sub LlenaGrid()
        Dim Sql As String
        Dim SqlWhere As String = ""

        Sql = "SELECT login, nombre from fsusuarios where area='RECEPCION'"

        ' "TODAS" means no branch filter; otherwise the condition starts with " And" because the
        ' base query already has a WHERE clause.
        If Me.xSucursal.Text <> "TODAS" Then
            SqlWhere = SqlWhere & " And sucursal=@sucursal"
        End If

        Using cnn As New SqlConnection(gsConexion)
            cnn.Open()
            Dim cmd As New SqlCommand()
            cmd.CommandText = Sql & SqlWhere
            cmd.CommandType = CommandType.Text
            cmd.Connection = cnn
            ' The parameter is added only when the filter text was appended, so the placeholder
            ' and its value always go together.
            If SqlWhere <> "" Then
                cmd.Parameters.AddWithValue("@sucursal", Me.xSucursal.Text)
            End If
            Dim da As New SqlDataAdapter(cmd)
            Dim ds As New DataSet
            da.Fill(ds)

            Me.xLista.DataSource = ds.Tables(0).DefaultView
        End Using

        If Me.xLista.Rows.Count = 0 Then
            Exit Sub
        End If

    End Sub

    Private Sub SeleccionarMenu_Click(sender As Object, e As EventArgs) Handles SeleccionarMenu.Click

        Call SeleccionaRecepcionista()

    End Sub

    Public Sub SeleccionaRecepcionista()

        If xLista.Rows.Count = 0 Then Exit Sub

        If xLista.SelectedRows.Count = 0 Then
            MsgBox("Seleccione 1 especialista e intente de nuevo")
            Exit Sub
        End If

        If xLista.SelectedRows.Count > 1 Then
            MsgBox("Solo puede seleccionar 1 especialista, intente de nuevo")
            Exit Sub
        End If

        ' The login is taken from the grid's current row and stored before the form closes.
        gsRecepcionista = CStr(Me.xLista.CurrentRow.Cells("login").Value)
        Me.Close()

    End Sub

    Private Sub BuscarMenu_Click(sender As Object, e As EventArgs) Handles BuscarMenu.Click

        Call LlenaGrid()

    End Sub


    Private Sub SalirToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SalirToolStripMenuItem.Click

        ' An empty login marks that the form was left without a selection.
        gsRecepcionista = ""
        Me.Close()
    End Sub

    Private Sub xLista_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles xLista.CellContentClick

    End Sub

    Private Sub MenuStrip1_ItemClicked(sender As Object, e As ToolStripItemClickedEventArgs) Handles MenuStrip1.ItemClicked

    End Sub

End Class
