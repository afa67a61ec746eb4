' Clicking xBuscar loads all rows of fs_contacto_inicial, ordered by id, into xLista, and clicking
' xAgregar opens FrmCaptura modally. CargaGrid opens a connection from gsConexion and fills a
' DataSet through an adapter. It disposes the connection in Finally even when the query fails.
Imports System.Data.SqlClient
Public Class FrmConsulta
    Private Sub xBuscar_Click(sender As Object, e As EventArgs) Handles xBuscar.Click
        CargaGrid()
    End Sub

    Sub CargaGrid()
        Dim sSQL As String
        Dim oConsulta As DataSet
        Dim oConexion As SqlConnection
        Dim oAdapter As SqlDataAdapter
        Dim oCommand As SqlCommand

        sSQL = ""
        sSQL = "Select * FROM fs_contacto_inicial ORDER BY id"

        oConexion = New SqlClient.SqlConnection(gsConexion)
        Try
            oConexion.Open()

            oCommand = New SqlCommand()
            oCommand.CommandText = sSQL

            oCommand.CommandType = CommandType.Text
            oCommand.Connection = oConexion

            oAdapter = New SqlDataAdapter(oCommand)
            oConsulta = New DataSet

            oAdapter.Fill(oConsulta)

            ' The filled DataSet keeps its rows after the connection is disposed, so the grid
            ' stays bound.
            xLista.DataSource = oConsulta.Tables(0).DefaultView
        Finally
            oConexion.Dispose()
        End Try


    End Sub

    Private Sub FrmConsulta_Load(sender As Object, e As EventArgs) Handles Me.Load

    End Sub

    Private Sub xAgregar_Click(sender As Object, e As EventArgs) Handles xAgregar.Click
        ' Tag receives this form's name, and ShowDialog then waits until FrmCaptura closes.
        FrmCaptura.Tag = Me.Name
        FrmCaptura.ShowDialog()
    End Sub
End Class
