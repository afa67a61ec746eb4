Imports System.Data.SqlClient
Public Class FrmPasswordAutoriza
    Private Sub xCancelar_Click(sender As Object, e As EventArgs) Handles xCancelar.Click
        Me.Close()
    End Sub

    Private Sub xAceptar_Click(sender As Object, e As EventArgs) Handles xAceptar.Click
        ' Only a GERENCIA or SISTEMAS user with its own password authorizes.
        Dim xConexion As New SqlConnection(gsConexion)
        Dim xComando As SqlCommand
        Dim xSQL As String

        If txtUsuario.Text = "" Or txtPassword.Text = "" Then MsgBox("Capture el usuario y la contraseña del supervisor") : Exit Sub

        xSQL = "SELECT COUNT(*) FROM fsusuarios WHERE login=@login AND password=@password AND area IN ('GERENCIA','SISTEMAS')"
        xComando = New SqlCommand(xSQL, xConexion)
        xComando.Parameters.AddWithValue("@login", txtUsuario.Text)
        xComando.Parameters.AddWithValue("@password", txtPassword.Text)
        Try
            xConexion.Open()
            ' The answer is Tag: the caller reads "SI" after the dialog closes; Cancel, a wrong
            ' user or a query error leave Tag as it was, and nothing here clears an earlier "SI".
            If CInt(xComando.ExecuteScalar()) > 0 Then Me.Tag = "SI"
        Catch ex As Exception
            MsgBox("Error " & ex.Message)
        End Try
        xConexion.Close()
        xComando = Nothing

        If Me.Tag <> "SI" Then
            MsgBox("Usuario o contraseña no autorizados")
            txtPassword.Text = ""
            Exit Sub
        End If
        ' Closes only once Tag is "SI"; otherwise the password box is emptied and the dialog waits
        ' for another try.
        Me.Close()
    End Sub
End Class
