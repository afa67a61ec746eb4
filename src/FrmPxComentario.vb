Imports System.Data.SqlClient

Public Class FrmPxComentario
    Private Sub FrmPxComentario_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub
    ''' <summary>
    ''' Empties the phone, ID and comment boxes; Guardar calls it after a successful save, just
    ''' before closing.
    ''' </summary>
    Private Sub Limpiar()
        xTelefono.Text = ""
        xID.Text = ""
        xComentario.Text = ""
    End Sub
    Private Sub xComentario_TextChanged(sender As Object, e As EventArgs) Handles xComentario.TextChanged

    End Sub

    Private Sub xComentario_KeyPress(sender As Object, e As KeyPressEventArgs) Handles xComentario.KeyPress
        ' Enter is swallowed by changing KeyChar to NullChar, so no line break goes into the
        ' comment, and focus moves to the save button instead.
        If e.KeyChar = ControlChars.Cr Then
            e.KeyChar = ControlChars.NullChar
            xGuardar.Select()
        End If

    End Sub

    ''' <summary>
    ''' The comment is uppercased and trimmed when it loses focus, so a comment of only spaces
    ''' becomes empty and fails the blank check in xGuardar_Click.
    ''' </summary>
    Private Sub xComentario_LostFocus(sender As Object, e As EventArgs) Handles xComentario.LostFocus
        xComentario.Text = xComentario.Text.ToUpper
        xComentario.Text = xComentario.Text.Trim

    End Sub

    Private Sub xGuardar_Click(sender As Object, e As EventArgs) Handles xGuardar.Click
        If xTelefono.Text = "" Then
            MsgBox("No hay teléfono, no se puede capturar un comentario sin un teléfono de referencia")
            Exit Sub
        End If
        If xComentario.Text = "" Then
            MsgBox("No puede capturar un comentario en blanco, ingrese el comentario e intente de nuevo")
            Exit Sub
        End If
        ' Guardar closes the form after a successful save; on failure it stays open.
        Guardar()
    End Sub
    Private Sub Guardar()
        Dim lsSql As String = ""
        Dim lsFecha As String = Format(Today, "yyyy-MM-dd")
        ' The xMensajepx caption picks the statement: an insert of phone, date and comment, or an
        ' update of the comment for the row whose id is in xID.
        If xMensajepx.Text = "AGREGAR COMENTARIO" Then
            lsSql = "INSERT INTO fmsPxComentarios (TELEFONO,FECHA,COMENTARIO) VALUES(@Telefono,@Fecha,@Comentario)"
        ElseIf xMensajepx.Text = "EDITANDO COMENTARIO" Then
            lsSql = "Update fmsPxComentarios set comentario=@Comentario where id=@Id"
        End If
        Dim cn As New SqlConnection(gsConexion)
        Dim EjecutaSql As SqlCommand = New SqlCommand(lsSql, cn)
        ' All four parameters are added in both modes; each statement uses only the ones it names.
        EjecutaSql.Parameters.AddWithValue("@Telefono", xTelefono.Text)
        EjecutaSql.Parameters.AddWithValue("@Fecha", lsFecha)
        EjecutaSql.Parameters.AddWithValue("@Comentario", xComentario.Text)
        EjecutaSql.Parameters.AddWithValue("@Id", xID.Text)
        Dim lnRegActualizados As Integer

        Try
            cn.Open()
            EjecutaSql.ExecuteNonQuery()
            ' GrabaLog runs only after the statement succeeds and logs the phone, the user and the
            ' comment cut to its first 85 characters.
            lnRegActualizados = GrabaLog(Today, Now, "", lsFecha, 0, 0, "Comentario " & Mid(xComentario.Text, 1, 85), "", 0, xTelefono.Text, gsUsuario, "", "")

        Catch ex As Exception
            MsgBox("Error " & Err.Description)
            cn.Close()
            Exit Sub
        End Try
        ' This runs only when the save succeeded; on failure the typed comment is kept.
        cn.Close()
        EjecutaSql = Nothing
        Limpiar()
        Close()
    End Sub
    Private Sub xCancelar_Click(sender As Object, e As EventArgs) Handles xCancelar.Click
        Close()
    End Sub

    Private Sub FrmPxComentario_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        ' Each activation puts the cursor back in the comment box.
        xComentario.Select()

    End Sub
End Class
