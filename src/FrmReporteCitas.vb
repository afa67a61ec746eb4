' Shows the rows of the FMSCITASSOLICITUD table in one of three grids, picked by the tab that is
' selected. The Consultar menu item reads xTabs.SelectedIndex and calls the matching fill routine.
' Each routine opens a connection from Main.gsConexion, fills a DataSet with the same query and
' binds the first table's default view to its own grid. It then hides columns 1 through 11,
' leaving column 0 and any column past 11 shown.
Imports System.Data
Imports System.Data.SqlClient

Public Class FrmReporteCitas
    Private Sub FrmReporteCitas_Load(sender As Object, e As EventArgs) Handles MyBase.Load


    End Sub

    Private Sub MnuSalir_Click(sender As Object, e As EventArgs) Handles MnuSalir.Click
        Me.Close()
    End Sub

    Private Sub MnuConsultar_Click(sender As Object, e As EventArgs) Handles MnuConsultar.Click

        ' Index 0 fills xLista, 1 fills xLista2 and 2 fills DataGridView1; any other index leaves
        ' every grid as it is.
        Select Case xTabs.SelectedIndex
            Case 0
                LlenaGrid_CCFB_CG()

            Case 1

                LLenaGrid_CCFB_ESPEC()

            Case 2
                LlenaGrid_RECEPXSUCS()

        End Select

    End Sub
    Private Sub LlenaGrid()
        Dim Sql As String
        Dim Where As String = ""
        Dim ds As DataSet
        Dim Dn As SqlConnection
        Dim Command As SqlCommand
        Dim da As SqlDataAdapter

        ' Where stays empty, so the command is the bare SELECT and returns every row of the table.
        Sql = "SELECT * from FMSCITASSOLICITUD "

        Dn = New SqlConnection(Main.gsConexion)
        Dn.Open()
        Command = New SqlCommand
        Command.CommandText = Sql & Where
        Command.CommandType = CommandType.Text
        Command.Connection = Dn
        da = New SqlDataAdapter(Command)
        ds = New DataSet()
        da.Fill(ds)
        xLista.DataSource = ds.Tables(0).DefaultView

        ' The result must have at least 12 columns, or Columns(I) fails on the first missing
        ' index.
        For I = 1 To 11
            xLista.Columns(I).Visible = False

        Next

    End Sub
    Private Sub LlenaGrid_CCFB_CG()
        Dim Sql As String
        Dim Where As String = ""
        Dim ds As DataSet
        Dim Dn As SqlConnection
        Dim Command As SqlCommand
        Dim da As SqlDataAdapter

        Sql = "SELECT * from FMSCITASSOLICITUD "

        Dn = New SqlConnection(Main.gsConexion)
        Dn.Open()
        Command = New SqlCommand
        Command.CommandText = Sql & Where
        Command.CommandType = CommandType.Text
        Command.Connection = Dn
        da = New SqlDataAdapter(Command)
        ds = New DataSet()
        da.Fill(ds)
        ' The grid creates its columns when DataSource is set, so the hiding loop can only run
        ' after this binding.
        xLista.DataSource = ds.Tables(0).DefaultView

        For I = 1 To 11
            xLista.Columns(I).Visible = False

        Next
        ' The filled DataSet holds the rows on its own, so the grid keeps showing them after the
        ' connection is closed.
        Dn.Close()

    End Sub
    Private Sub LLenaGrid_CCFB_ESPEC()
        Dim Sql As String
        Dim Where As String = ""
        Dim ds As DataSet
        Dim Dn As SqlConnection
        Dim Command As SqlCommand
        Dim da As SqlDataAdapter

        Sql = "SELECT * from FMSCITASSOLICITUD "

        Dn = New SqlConnection(Main.gsConexion)
        Dn.Open()
        Command = New SqlCommand
        Command.CommandText = Sql & Where
        Command.CommandType = CommandType.Text
        Command.Connection = Dn
        da = New SqlDataAdapter(Command)
        ds = New DataSet()
        da.Fill(ds)
        ' Same query as the other routines, but bound to xLista2 for tab 1.
        xLista2.DataSource = ds.Tables(0).DefaultView

        For I = 1 To 11
            xLista2.Columns(I).Visible = False

        Next
        Dn.Close()

    End Sub

    Private Sub LlenaGrid_RECEPXSUCS()
        Dim Sql As String
        Dim Where As String = ""
        Dim ds As DataSet
        Dim Dn As SqlConnection
        Dim Command As SqlCommand
        Dim da As SqlDataAdapter

        Sql = "SELECT * from FMSCITASSOLICITUD "

        Dn = New SqlConnection(Main.gsConexion)
        Dn.Open()
        Command = New SqlCommand
        Command.CommandText = Sql & Where
        Command.CommandType = CommandType.Text
        Command.Connection = Dn
        da = New SqlDataAdapter(Command)
        ds = New DataSet()
        da.Fill(ds)
        ' Tab 2's grid; the same column-hiding rule applies.
        DataGridView1.DataSource = ds.Tables(0).DefaultView

        For I = 1 To 11
            DataGridView1.Columns(I).Visible = False

        Next
        Dn.Close()

    End Sub

    Private Sub Panel1_Paint(sender As Object, e As PaintEventArgs) Handles Panel1.Paint

    End Sub

    Private Sub xCCFB_ESP_Click(sender As Object, e As EventArgs) Handles xCCFB_ESP.Click

    End Sub
End Class
