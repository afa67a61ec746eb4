Imports System.Data.SqlClient
Public Class FrmLogin
    Private Sub FrmLogin_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Each login starts with no session, so a cancelled re-login ends the program.
        gsUsuario = ""
        FrmMenu.xUserLogin.Text = "No User"
        xUsuario.Text = ""
        xPassword.Text = ""
    End Sub

    Private Sub xCancelar_Click(sender As Object, e As EventArgs) Handles xCancelar.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' A matching row fills the session globals; gsUsuario, emptied at load, stays "" when no row
    ''' matches or the query fails, and that is what the test after the Try uses to reject the
    ''' login.
    ''' </summary>
    Private Sub xAceptar_Click(sender As Object, e As EventArgs) Handles xAceptar.Click
        Dim xConexion As New SqlConnection(gsConexion)
        Dim xComando As SqlCommand
        Dim xReader As SqlDataReader
        Dim xSQL As String

        If xUsuario.Text = "" Or xPassword.Text = "" Then MsgBox("Capture el usuario y la contraseña") : Exit Sub

        xSQL = "SELECT login, nombre, area, sucursal FROM fsusuarios WHERE login=@login AND password=@password"
        xComando = New SqlCommand(xSQL, xConexion)
        xComando.Parameters.AddWithValue("@login", xUsuario.Text)
        xComando.Parameters.AddWithValue("@password", xPassword.Text)
        Try
            xConexion.Open()
            xReader = xComando.ExecuteReader
            If xReader.Read() Then
                ' Concatenating "" turns a DBNull column into "" instead of raising an error.
                gsUsuario = xReader("login") & ""
                gsRolUsuario = xReader("area") & ""
                gsSucursal = xReader("sucursal") & ""
                FrmMenu.xUserLogin.Text = xReader("nombre") & ""
            End If
            xReader.Close()
        Catch ex As Exception
            MsgBox("Error " & ex.Message)
        End Try
        xConexion.Close()
        xComando = Nothing

        ' After a database error the user sees both the error and this message.
        If gsUsuario = "" Then
            MsgBox("Usuario o contraseña incorrectos")
            xPassword.Text = ""
            Exit Sub
        End If
        ' Closes only after a successful login, leaving the session globals set for the caller.
        Me.Close()
    End Sub
End Class
