' Lists doctors from fmsDoctores in a grid, filtered by branch and specialty, and lets the user
' pick one. The filter button calls LlenaGrid. Picking from the menu or by double-click copies the
' chosen row's key, name and surnames into gsEspecialista and closes the form, so a caller reads
' that array after the form closes.
Imports System.Data.SqlClient
Public Class FrmDoctores
    ''' <summary>
    ''' Four slots, indices 0 to 3. Selection fills only 0 to 2, and LlenaGrid resets all of them to
    ''' Nothing.
    ''' </summary>
    Public gsEspecialista(3) As String
    Private Sub FrmDoctores_Load(sender As Object, e As EventArgs) Handles MyBase.Load
    End Sub
    Public Sub LlenaGrid()
        Dim xQuery As String
        Dim xExtra As String
        Dim xCnn As SqlConnection
        Dim xCmd As SqlCommand
        Dim xDta As SqlDataAdapter
        Dim xDts As DataSet

        xQuery = "SELECT id as Clave, doc_nombre as Nombre, doc_apellidos as Apellidos, doc_especialista as Especialista,"
        xQuery &= " doc_sucursal as Sucursal, doc_cubiculo as Cubiculo, doc_especialidad as Especialidad, doc_tratamientos "
        ' This fixed WHERE clause lets each optional filter below be appended with a leading "
        ' And".
        xQuery &= " as Tratamientos from fmsDoctores where DOC_NOMBRE<>'' "

        xExtra = ""

        ' "TODAS" means no branch filter. Any other text, for example "Centro", adds
        ' doc_sucursal=@sucursal.
        If (xSucursal.Text) <> "TODAS" Then
            xExtra &= " And doc_sucursal=@sucursal"
        End If

        If (xEspecialidad.Text) <> "TODO" Then
            xExtra &= " And doc_especialidad=@especialidad"
        End If


        xCnn = New SqlConnection(Main.gsConexion)
        xCnn.Open()
        Try
            xCmd = New SqlCommand
            xCmd.CommandText = xQuery & xExtra
            xCmd.CommandType = CommandType.Text
            xCmd.Connection = xCnn
            ' Both parameters are always added. A parameter the query text does not reference
            ' plays no part in the query.
            xCmd.Parameters.AddWithValue("@sucursal", xSucursal.Text)
            xCmd.Parameters.AddWithValue("@especialidad", xEspecialidad.Text)

            xDta = New SqlDataAdapter(xCmd)
            xDts = New DataSet
            xDta.Fill(xDts)
        Finally
            xCnn.Dispose()
        End Try
        ' Fill has already copied the rows into the DataSet, so binding after the connection is
        ' disposed still works.
        xLista.DataSource = xDts.Tables(0).DefaultView

        If xLista.Rows.Count = 0 Then Exit Sub

        ' Index 3 is the Especialista column, hidden only when rows exist.
        xLista.Columns(3).Visible = False
        ReDim gsEspecialista(3)
    End Sub

    Private Sub SalirToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SalirToolStripMenuItem.Click
        Me.Close()
    End Sub

    Private Sub xFiltrar_Click(sender As Object, e As EventArgs) Handles xFiltrar.Click
        LlenaGrid()
    End Sub

    Private Sub SeleccionarToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SeleccionarMenu.Click
        If xLista.Rows.Count = 0 Then Exit Sub
        If (xLista.SelectedRows.Count = 0) Then
            MsgBox("Seleccione 1 especialista e intente de nuevo")
            Exit Sub
        End If
        If (xLista.SelectedRows.Count > 1) Then
            MsgBox("Solo puede seleccionar 1 especialista, intente de nuevo")
            Exit Sub
        End If
        ' The checks above ensure exactly one row is selected before its values are read from
        ' CurrentRow.
        gsEspecialista(0) = xLista.CurrentRow.Cells("Clave").Value
        gsEspecialista(1) = xLista.CurrentRow.Cells("Nombre").Value
        gsEspecialista(2) = xLista.CurrentRow.Cells("Apellidos").Value

        Me.Close()
    End Sub

    Private Sub xLista_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles xLista.CellContentClick

    End Sub

    Private Sub xLista_DoubleClick(sender As Object, e As EventArgs) Handles xLista.DoubleClick
        ' Double-click goes through the same selection checks as the menu item.
        SeleccionarMenu.PerformClick()
    End Sub

    Private Sub MenuStrip1_ItemClicked(sender As Object, e As ToolStripItemClickedEventArgs) Handles MenuStrip1.ItemClicked

    End Sub
End Class
