' Maintains a catalog of named message templates in the Cat_Mensajes table. The list of names is
' reloaded from the database after each successful save, and that list drives the duplicate-name
' check and the save and show actions, which match rows by NOMBRE. A new template is inserted with
' an empty body. Its text is written later by selecting its name, composing the text (optionally
' with bracketed field tokens) and saving. Each database action opens and closes its own
' connection from gsConexion.
Imports System.Data.SqlClient

Public Class FrmPlantillasMsj

    Private Sub FrmPlantillasMsj_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Limpiar()
    End Sub

    Private Sub CargaCatalogo()
        Dim conn As New SqlConnection(gsConexion)
        Dim dr As SqlDataReader
        Dim lsSql As String
        Dim cmd As SqlCommand


        xListaMensajes.Items.Clear()
        ' The leading blank entry lets the list show no selection; choosing it makes the template
        ' save exit without writing.
        xListaMensajes.Items.Add("")

        lsSql = "Select * from Cat_Mensajes order by id"
        cmd = New SqlCommand(lsSql, conn)
        ' Load errors are swallowed, leaving the list with the blank entry plus whatever names
        ' were read before the failure.
        Try
            conn.Open()
            dr = cmd.ExecuteReader
            Do While dr.Read
                xListaMensajes.Items.Add(dr("nombre"))
            Loop
        Catch ex As Exception
        Finally
            conn.Close()
        End Try
    End Sub

    Private Sub xCancelar_Click(sender As Object, e As EventArgs) Handles xCancelar.Click
        pAgregar.Visible = False
    End Sub

    Private Sub xNueva_Click(sender As Object, e As EventArgs) Handles xNueva.Click
        pAgregar.Visible = True
    End Sub

    Private Sub xGuardaNueva_Click(sender As Object, e As EventArgs) Handles xGuardaNueva.Click
        Dim i As Integer
        Dim lsSQL As String
        Dim conn As SqlConnection
        Dim cmd As SqlCommand

        If xNombreNueva.Text = "" Then
            Exit Sub
        End If

        ' The duplicate check compares against the loaded list, not the table, so it only sees
        ' names as of the last reload.
        For i = 0 To xListaMensajes.Items.Count - 1
            If xNombreNueva.Text = xListaMensajes.Items(i).ToString Then
                MessageBox.Show("Ese nombre de mensaje ya existe en el catálogo")
                xNombreNueva.Focus()
                Exit Sub
            End If
        Next

        lsSQL = "INSERT INTO CAT_MENSAJES (NOMBRE, MENSAJE)"
        ' The body starts empty and is filled in later by the template save once this name is
        ' selected.
        lsSQL &= " VALUES(@nombre,'')"

        conn = New SqlConnection(gsConexion)
        cmd = New SqlCommand(lsSQL, conn)
        cmd.Parameters.AddWithValue("@nombre", xNombreNueva.Text)
        Try
            conn.Open()
            cmd.ExecuteNonQuery()
            conn.Close()
            cmd = Nothing
            MessageBox.Show("Se agregó la plantilla nueva")
        Catch ex As Exception
            MessageBox.Show("No se pudo guardar la plantilla, informe a Sistemas")
            ' On failure the add panel stays open with the typed name, and the list is not
            ' reloaded.
            Exit Sub
        Finally
            conn.Close()
        End Try

        xMensajePlantilla.Text = ""
        pAgregar.Visible = False
        CargaCatalogo()
    End Sub

    Private Sub xAgregaCampo_Click(sender As Object, e As EventArgs) Handles xAgregaCampo.Click
        If xCampos.Text = "" Then Exit Sub
        ' Appends the chosen field as a bracketed token, e.g. field X after text "Hola " gives
        ' "Hola [X]".
        xMensajePlantilla.Text &= "[" & xCampos.Text & "]"
    End Sub

    Private Sub Limpiar()
        CargaCatalogo()
        xMensajePlantilla.Text = ""
    End Sub

    Private Sub xGuardaPlantilla_Click(sender As Object, e As EventArgs) Handles xGuardaPlantilla.Click
        Dim lsSQL As String
        Dim conn As SqlConnection
        Dim cmd As SqlCommand

        ' A blank selection, including the leading empty entry, means there is no row to update.
        If xListaMensajes.Text = "" Then Exit Sub

        lsSQL = "UPDATE CAT_MENSAJES SET "
        ' Rows are matched by name, so every row with that name gets the same body.
        lsSQL &= " MENSAJE=@mensaje WHERE NOMBRE=@nombre"

        conn = New SqlConnection(gsConexion)
        cmd = New SqlCommand(lsSQL, conn)
        cmd.Parameters.AddWithValue("@mensaje", xMensajePlantilla.Text)
        cmd.Parameters.AddWithValue("@nombre", xListaMensajes.Text)
        Try
            conn.Open()
            cmd.ExecuteNonQuery()
            conn.Close()
            cmd = Nothing
            MessageBox.Show("Se guardó correctamente")
        Catch ex As Exception
            MessageBox.Show("No se pudo guardar la plantilla, informe a Sistemas")
            Exit Sub
        Finally
            conn.Close()
        End Try

        xMensajePlantilla.Text = ""
        pAgregar.Visible = False
        CargaCatalogo()
        ' Limpiar reloads the list again and clears the text, so the selection returns to blank.
        Limpiar()
    End Sub

    Private Sub xMostrar_Click(sender As Object, e As EventArgs) Handles xMostrar.Click
        Dim conn As SqlConnection, dr As SqlDataReader
        Dim lsSql As String
        Dim cmd As SqlCommand

        conn = New SqlConnection(gsConexion)
        lsSql = "Select * from Cat_Mensajes "
        lsSql &= "WHERE NOMBRE =@nombre "

        cmd = New SqlCommand(lsSql, conn)
        cmd.Parameters.AddWithValue("@nombre", xListaMensajes.Text)
        Try
            conn.Open()
            dr = cmd.ExecuteReader
            ' If no row matches or MENSAJE is null, reading the column throws and the empty catch
            ' leaves the editor text unchanged.
            dr.Read()
            xMensajePlantilla.Text = CStr(dr("MENSAJE"))
            xMensajePlantilla.Focus()
        Catch ex As Exception
        Finally
            conn.Close()
        End Try
    End Sub
End Class
