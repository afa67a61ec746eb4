' Lists rows of the FMSOGPDTES table in a grid and lets the user add records, refresh, filter by
' status and close the form. Loading, adding, refreshing and filtering all end in LlenaGrid, which
' runs a new query and rebinds the grid each time. Users with the RECEPCION or RECEPCION DOMINGO
' role have the add menu disabled when the form loads.
Imports System.Data.SqlClient


Public Class FrmOGPdtes
    Private Sub SalirToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles SalirToolStripMenuItem1.Click
        Me.Close()

    End Sub

    Private Sub AgregarToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles MenuAgregar.Click
        Dim sW() As String
        Dim li As Integer
        FrmOGPdtesAgregar.xSucursal.Text = Me.xSucursal.Text
        ' For reception roles, the recepcionista entry whose text before the first hyphen equals
        ' gsUsuario is selected, and the list is then locked. For example, an item "R1-Front desk"
        ' matches user R1.
        If gsRolUsuario = "RECEPCION" Or gsRolUsuario = "RECEPCION DOMINGO" Then
            For li = 0 To FrmOGPdtesAgregar.xRecepcionista.Items.Count - 1
                sW = Split(FrmOGPdtesAgregar.xRecepcionista.Items(li), "-", -1)
                If sW(0) = gsUsuario Then
                    FrmOGPdtesAgregar.xRecepcionista.Text = FrmOGPdtesAgregar.xRecepcionista.Items(li)
                    Exit For
                End If
            Next
            FrmOGPdtesAgregar.xRecepcionista.Enabled = False
        Else
            FrmOGPdtesAgregar.xRecepcionista.Enabled = True
        End If
        FrmOGPdtesAgregar.ShowDialog()
        ' Clearing the default instance means the next open builds a fresh dialog, so its fields
        ' do not carry over from this visit. The grid is then reloaded so a newly added row
        ' appears.
        FrmOGPdtesAgregar = Nothing
        LlenaGrid()
    End Sub

    Private Sub FrmOGPdtes_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        MenuAgregar.Enabled = True
        If gsRolUsuario = "RECEPCION" Or gsRolUsuario = "RECEPCION DOMINGO" Then
            MenuAgregar.Enabled = False
        End If

        LlenaGrid()

    End Sub

    Private Sub LlenaGrid()
        Dim conn As SqlConnection
        Dim comm As SqlCommand
        Dim dAD As SqlDataAdapter
        Dim dst As DataSet
        Dim lsSQL As String
        Dim lsWhere As String

        lsWhere = ""
        ' Pending rows by default; a chosen status replaces that condition.
        lsSQL = "SELECT * from FMSOGPDTES where regstatus ='PENDIENTE' "

        If xFiltroStatus.Text <> "" Then
            lsSQL = "SELECT * from FMSOGPDTES where regstatus=@regstatus"
        End If

        conn = New SqlConnection(gsConexion)
        conn.Open()
        comm = New SqlCommand()
        comm.CommandText = lsSQL + lsWhere
        comm.CommandType = CommandType.Text
        comm.Connection = conn
        ' The status is sent as a parameter only when the query text actually contains @regstatus.
        If xFiltroStatus.Text <> "" Then
            comm.Parameters.AddWithValue("@regstatus", xFiltroStatus.Text)
        End If
        dAD = New SqlDataAdapter()
        dAD.SelectCommand = comm
        dst = New DataSet()
        dAD.Fill(dst)
        conn.Close()
        xLista.DataSource = (dst.Tables(0).DefaultView)
        ' The count is taken from the grid after binding, so it reflects the rows just loaded.
        xBarraMsg.Text = CStr(xLista.Rows.Count) + " Registros"
    End Sub

    Private Sub RefrescarToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RefrescarToolStripMenuItem.Click
        LlenaGrid()
    End Sub

    Private Sub xFiltrar_Click(sender As Object, e As EventArgs) Handles xFiltrar.Click
        LlenaGrid()
    End Sub

    Private Sub BuscarCitasToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles BuscarCitasToolStripMenuItem.Click
        ' The filters are off until asked for.
        panelGeneral.Enabled = True
        panelBuscar.Visible = True
    End Sub
End Class
