' Lists support tickets from the ASTICKETS table in a grid, filtered by ticket status, requester
' login and responder login. On load, the form sets menu access and the default filters from the
' user's role, then fills the grid. The filter button refills the grid from whatever filter values
' are shown at the time.
Imports System.Data.SqlClient
Public Class FrmTicketsSoporte


    Private Sub FrmTicketsSoporte_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Users with role "SISTEMAS" start with no requester filter and may open tickets. Everyone
        ' else sees only their own tickets, because the requester filter is prefilled with their
        ' login.
        If gsRolUsuario = "SISTEMAS" Then
            MenuAbrirTicket.Enabled = True
            MenuAtender.Enabled = False
            xSolicitante.Text = ""
            xRespondiente.Text = ""
        Else
            MenuAbrirTicket.Enabled = False
            MenuAtender.Enabled = False
            xSolicitante.Text = gsUsuario
            xRespondiente.Text = ""
        End If
        ' This must be set before CargaGrid, because the status text selects the WHERE clause.
        xTicketStatus.Text = "ABIERTOS"
        CargaGrid()
    End Sub

    Private Sub xFiltrar_Click(sender As Object, e As EventArgs) Handles xFiltrar.Click

        CargaGrid()

    End Sub

    Sub CargaGrid()
        Dim xTabla As String = "", xScript As String
        Dim oCnx As SqlConnection = Nothing
        Dim oCmd As SqlCommand
        Dim oAdaptador As SqlDataAdapter
        Dim oDataSet As DataSet
        Try
            xScript = "Select Id as TICKET, FECHA_HORA AS [FECHA TICKET], CLINICA, LOGIN_SOLICITANTE AS SOLICITANTE, LOGIN_RESPONDIENTE AS [ATENDIDO POR],TIPO, PRIORIDAD, DESCRIPCION, DETALLE, ESTATUS, FECHA_CIERRE " &
                    " from ASTICKETS  "
            ' Every branch adds a WHERE, so the optional filters below can always start with
            ' "and". Any status text other than the two shown matches every non-empty status.
            Select Case xTicketStatus.Text
                Case "ABIERTOS"
                    xScript += " where ESTATUS IN('NUEVO','ATENDIENDO') "
                Case "CERRADOS"
                    xScript += " where ESTATUS ='FINALIZADO' "
                Case Else
                    xScript += " WHERE ESTATUS <>'' "
            End Select


            If xSolicitante.Text <> "" Then
                xScript += " and Login_Solicitante=@Solicitante "
            End If
            If xRespondiente.Text <> "" Then
                xScript += " And Login_Respondiente=@Respondiente "
            End If
            oCnx = New SqlConnection(gsConexion)
            oCnx.Open()
            oCmd = New SqlCommand
            oCmd.CommandText = xScript
            oCmd.CommandType = CommandType.Text
            oCmd.Connection = oCnx
            ' These conditions are the same ones that added the placeholders, which keeps the SQL
            ' text and its parameters matched.
            If xSolicitante.Text <> "" Then
                oCmd.Parameters.AddWithValue("@Solicitante", xSolicitante.Text)
            End If
            If xRespondiente.Text <> "" Then
                oCmd.Parameters.AddWithValue("@Respondiente", xRespondiente.Text)
            End If
            oAdaptador = New SqlDataAdapter(oCmd)
            oDataSet = New DataSet
            oAdaptador.Fill(oDataSet)
            xLista.DataSource = oDataSet.Tables(0).DefaultView
            xLista.Tag = xScript
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)
            ' On error, this skips hiding the column, while Finally still disposes the connection.
            Exit Sub
        Finally
            If oCnx IsNot Nothing Then oCnx.Dispose()
        End Try
        ' Index 2 is the third selected column, CLINICA, so that column is hidden.
        xLista.Columns(2).Visible = False
    End Sub

    Private Sub MenuAbrirTicket_Click(sender As Object, e As EventArgs) Handles MenuAbrirTicket.Click
        FrmTicket_Agregar.ShowDialog()
    End Sub

    Private Sub SalirToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SalirToolStripMenuItem.Click
        Me.Close()
    End Sub
End Class
