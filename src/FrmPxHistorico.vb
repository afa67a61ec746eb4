''' <summary>
''' Shows a patient's history, keyed by phone number, in three grids: appointments, movement log and
''' comments. A search comes from the search button (or Enter in the phone box) or from the refresh
''' menu. Each validates the inputs and then calls LlenaGrid, which queries all three tables. The
''' menu actions open the shared comment and notes dialogs, pre-filled from this form, then discard
''' those instances and reload the grids so any change appears.
''' </summary>
Public Class FrmPxHistorico
    Private Sub FrmPxHistorico_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub


    Private Sub xMenuRefrescar_Click(sender As Object, e As EventArgs) Handles xMenuRefrescar.Click
        ' Refresh needs both phone and patient name to be non-empty, but it does not check the
        ' phone length the way the search button does.
        If xTelefono.Text = "" Then
            MsgBox("No inidicó el número de teléfono")
            Exit Sub
        End If

        If xNombre.Text = "" Then
            MsgBox("No indicó el nombre del paciente")
            Exit Sub
        End If

        LlenaGrid()

    End Sub

    ''' <summary>
    ''' All three queries run on one connection opened for the Using block, each filtered by the
    ''' same phone text. The row-count labels are set after the connection closes, from what the
    ''' grids now hold.
    ''' </summary>
    Public Sub LlenaGrid()
        Dim vsSql, vsWhere As String

        vsWhere = ""

        vsSql = "SELECT * from fsagendacitas "
        vsSql = vsSql & " Where telefono=@telefono"
        vsSql = vsSql & " Order by fecha, sucursal, cubiculo, periodo "

        Using xConex As New SqlClient.SqlConnection(Main.gsConexion)
            xConex.Open()

            Dim xComando As New SqlClient.SqlCommand
            xComando.CommandText = vsSql
            xComando.CommandType = CommandType.Text
            xComando.Connection = xConex
            ' The phone goes in as a parameter rather than concatenated text. AddWithValue sends
            ' it as a string, whatever the column type.
            xComando.Parameters.AddWithValue("@telefono", xTelefono.Text)

            Dim dr As New SqlClient.SqlDataAdapter(xComando)
            Dim ds As New DataSet

            dr.Fill(ds)
            ' Fill always creates a table here, even with zero matches, so an unknown phone
            ' empties the grid rather than failing.
            xLista_Agenda.DataSource = ds.Tables(0).DefaultView

            ''log
            vsSql = "SELECT * from fmsmovslog  "
            vsSql = vsSql & " Where telefono=@telefono"
            vsSql = vsSql & " Order by fecha, sucursal, cubiculo, periodo "

            Dim xComandolog As New SqlClient.SqlCommand
            xComandolog.CommandText = vsSql
            xComandolog.CommandType = CommandType.Text
            xComandolog.Connection = xConex
            xComandolog.Parameters.AddWithValue("@telefono", xTelefono.Text)

            Dim drlog As New SqlClient.SqlDataAdapter(xComandolog)
            Dim dslog As New DataSet

            drlog.Fill(dslog)
            xLista_Log.DataSource = dslog.Tables(0).DefaultView

            ''comentarios
            vsSql = "SELECT * from fmsPxComentarios "
            vsSql = vsSql & " Where telefono=@telefono"
            ' Comments sort by date alone; the other two grids also sort by branch, cubicle and
            ' period.
            vsSql = vsSql & " Order by fecha "

            Dim xComandoComent As New SqlClient.SqlCommand
            xComandoComent.CommandText = vsSql
            xComandoComent.CommandType = CommandType.Text
            xComandoComent.Connection = xConex
            xComandoComent.Parameters.AddWithValue("@telefono", xTelefono.Text)

            Dim drComment As New SqlClient.SqlDataAdapter(xComandoComent)
            Dim dsComment As New DataSet

            drComment.Fill(dsComment)
            xLista_Coment.DataSource = dsComment.Tables(0).DefaultView
        End Using

        xRensAgenda.Text = xLista_Agenda.Rows.Count & " Renglones"
        xRensLog.Text = xLista_Log.Rows.Count & " Renglones"
        xRensComents.Text = xLista_Coment.Rows.Count & " Renglones"
    End Sub

    Private Sub xTelefono_TextChanged(sender As Object, e As EventArgs) Handles xTelefono.TextChanged


    End Sub

    Private Sub xTelefono_KeyPress(sender As Object, e As KeyPressEventArgs) Handles xTelefono.KeyPress

        ' Enter reuses the search button's handler through PerformClick, so the 10-character check
        ' applies. An empty box is ignored without a message.
        Select Case e.KeyChar
            Case ControlChars.Cr

                If xTelefono.Text = "" Then
                    Exit Sub
                End If

                Me.xBuscar.PerformClick()
                Exit Sub


            Case ControlChars.Back
                Exit Sub

        End Select

    End Sub

    Private Sub xBuscar_Click(sender As Object, e As EventArgs) Handles xBuscar.Click
        If xTelefono.Text = "" Then
            MsgBox("No inidicó el número de teléfono")
            Exit Sub
        End If

        ' The phone must be exactly 10 characters; otherwise focus returns to the box with no
        ' message.
        If xTelefono.Text.Length <> 10 Then
            xTelefono.Select()
            Exit Sub
        End If

        LlenaGrid()

    End Sub

    Private Sub Label3_Click(sender As Object, e As EventArgs) Handles Label3.Click

    End Sub

    Private Sub MnuComentario_Click(sender As Object, e As EventArgs) Handles MnuComentario.Click
        ' agregar comentario
        FrmPxComentario.xTelefono.Text = xTelefono.Text
        FrmPxComentario.xComentario.Text = ""
        FrmPxComentario.xMensajepx.Text = "AGREGAR COMENTARIO"
        FrmPxComentario.ShowDialog()
        ' Clearing the default form instance makes the next menu use build a fresh dialog instead
        ' of reusing fields left from this one.
        FrmPxComentario = Nothing
        LlenaGrid()


    End Sub

    Private Sub MnuEditaNota_Click(sender As Object, e As EventArgs) Handles MnuEditaNota.Click
        ' Runs only with exactly one selected row, then reads the current row. Convert.ToString
        ' turns a database null note into an empty string.
        If xLista_Agenda.SelectedRows.Count <> 1 Then
            Exit Sub
        End If
        FrmEditarNotas.xID.Text = xLista_Agenda.CurrentRow.Cells("ID").Value
        FrmEditarNotas.xNotas.Text = Convert.ToString(xLista_Agenda.CurrentRow.Cells("Notas").Value)
        FrmEditarNotas.ShowDialog()
        FrmEditarNotas = Nothing

        LlenaGrid()

    End Sub

    Private Sub xMenuSalir_Click(sender As Object, e As EventArgs) Handles xMenuSalir.Click
        Me.Close()
    End Sub

    Private Sub MnuComentEdit_Click(sender As Object, e As EventArgs) Handles MnuComentEdit.Click
        ' CurrentRow is Nothing when the comment grid is empty, so there is nothing to edit.
        If xLista_Coment.CurrentRow Is Nothing Then
            Exit Sub
        End If
        ' retomamos el comentario para editar
        FrmPxComentario.xTelefono.Text = xTelefono.Text
        FrmPxComentario.xComentario.Text = xLista_Coment.CurrentRow.Cells("comentario").Value
        ' Passing the row ID lets the dialog tell an edit from the add path, which sets no ID.
        FrmPxComentario.xID.Text = xLista_Coment.CurrentRow.Cells("ID").Value
        FrmPxComentario.xMensajepx.Text = "EDITANDO COMENTARIO"
        FrmPxComentario.ShowDialog()
        FrmPxComentario = Nothing
        LlenaGrid()
    End Sub
End Class
