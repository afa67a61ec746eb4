Imports System.Data.SqlClient
Public Class FrmPromesasdePago
    Private Sub SalirToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SalirToolStripMenuItem.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Loads every row of fmspromesasdepago, sorted by ID, into xLista. Form load and the Mostrar
    ''' menu both call it, so each call replaces the grid with fresh query results.
    ''' </summary>
    Private Sub LlenaGrid()
        Dim xSel As String = ""
        Dim Myconex As SqlConnection
        Dim xsql As SqlCommand
        Dim Da As SqlDataAdapter
        Dim Ds As DataSet
        xSel = "SELECT *  from fmspromesasdepago order by ID  "
        Myconex = New SqlConnection(gsConexion)
        Myconex.Open()
        xsql = New SqlCommand
        xsql.CommandText = xSel
        xsql.CommandType = CommandType.Text
        xsql.Connection = Myconex
        Da = New SqlDataAdapter(xsql)
        Ds = New DataSet
        Da.Fill(Ds)
        ' Fill has already copied the rows into the in-memory DataSet, so the connection can close
        ' before binding.
        Myconex.Dispose()
        ' Binds to the DefaultView of the single table the SELECT returns.
        xLista.DataSource = Ds.Tables(0).DefaultView
        xLista.Refresh()

    End Sub


    Private Sub FrmPromesasdePago_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LlenaGrid()
    End Sub

    Private Sub MostrarToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MostrarToolStripMenuItem.Click
        LlenaGrid()
    End Sub
End Class
