''' <summary>
''' Lists the cancelled appointments for one branch and one date. Clicking the show button runs
''' CargaGrid, which builds the query from the branch text and the date picker, fills a DataSet and
''' binds its first table to the grid. On load, reception roles get the branch selector disabled.
''' </summary>
Public Class FrmCanceladasNvo
    Private Sub FrmCanceladasNvo_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Only these two exact role strings lock the branch selector. Any other role, including an
        ' empty one, leaves it editable.
        If gsRolUsuario = "RECEPCION" Or gsRolUsuario = "RECEPCION DOMINGO" Then
            xSucursal.Enabled = False
        Else
            xSucursal.Enabled = True
        End If

    End Sub
    Public Sub CargaGrid()
        Dim Conn As SqlClient.SqlConnection = Nothing
        Dim Comm As SqlClient.SqlCommand

        Dim Adp As SqlClient.SqlDataAdapter
        Dim Ds As DataSet
        Dim xSql As String


        Dim xAppWhere As String = ""

        ' The date goes in as yyyy-MM-dd text, so the picker's time of day plays no part in the
        ' match.
        xSql = "Select FECHA, SUCURSAL, CUBICULO, PERIODO, ESPECIALIDAD, CLIENTE_NOMBRE AS PACIENTE,TELEFONO,FECHA_CANCELA " _
              & " from fmsCitasCanceladas where id>0 " _
              & " AND FECHA='" & Format(xFecha.Value, "yyyy-MM-dd") & "'"

        ' Single quotes in the branch text are doubled, so an apostrophe in a branch name stays
        ' inside the string literal.
        xSql = xSql & " and SUCURSAL='" & Replace(xSucursal.Text, "'", "''") & "' "
        xSql = xSql & " and fecha='" & Format(xFecha.Value, "yyyy-MM-dd") & "' Order by id"

        Try
            Conn = New SqlClient.SqlConnection(gsConexion)
            Conn.Open()

            Comm = New SqlClient.SqlCommand
            With Comm
                .CommandText = xSql
                .CommandType = CommandType.Text
                .Connection = Conn
            End With

            Adp = New SqlClient.SqlDataAdapter(Comm)
            Ds = New DataSet
            Adp.Fill(Ds)

            xLista.DataSource = Ds.Tables(0).DefaultView
            ' The grid's Tag keeps the exact SQL that produced its rows.
            xLista.Tag = xSql
        Catch ex As Exception
            ' On any failure the message is shown and the grid keeps its previous data source.
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)
        Finally
            ' Conn is still Nothing if the constructor threw. Otherwise the connection is released
            ' on success and on failure alike.
            If Conn IsNot Nothing Then Conn.Dispose()
        End Try
    End Sub

    Private Sub xMostrar_Click(sender As Object, e As EventArgs) Handles xMostrar.Click
        CargaGrid()
    End Sub
End Class
