' Looks up the dentist for a branch and cubicle, lets the user edit the name, and saves it.
' BuscaNombre keeps the row's id in xDentista.Tag, and Actualizar uses that Tag as the UPDATE key,
' so a save relies on a prior successful search.
Imports System.Data.SqlClient
Public Class FrmDentistas
    Private Sub xBuscar_Click(sender As Object, e As EventArgs) Handles xBuscar.Click
        Call BuscaNombre()
    End Sub
    Sub BuscaNombre()
        Dim cn As New SqlConnection(gsConexion)
        Dim rc As SqlDataReader
        Dim sele As String = ""

        sele = "Select * from fmsdoctores where  doc_sucursal=@sucursal and doc_cubiculo=@cubiculo"

        Dim cmd As New SqlCommand(sele, cn)
        cmd.Parameters.AddWithValue("@sucursal", xSucursal.Text)
        cmd.Parameters.AddWithValue("@cubiculo", xCubiculo.Text)
        Try
            cn.Open()
            rc = cmd.ExecuteReader()
            ' Read's result is not checked. With no matching row, reading doc_nombre throws, and
            ' the Catch clears the name and Tag and reports no record. With several rows, only the
            ' first is used.
            rc.Read()
            xDentista.Text = rc("doc_nombre")
            xDentista.Tag = rc("id")
            rc.Close()
            cn.Close()
            rc = Nothing
        Catch ex As Exception
            cn.Close()
            xDentista.Text = ""
            xDentista.Tag = Nothing
            MsgBox("No se encontró registro")
        End Try
    End Sub

    Private Sub xGuardar_Click(sender As Object, e As EventArgs) Handles xGuardar.Click
        Call Actualizar()
    End Sub
    Private Sub Actualizar()
        Dim sql As String

        ' The name is saved in upper case, and the textbox shows the converted text too.
        xDentista.Text = UCase(xDentista.Text)

        sql = "UPDATE fmsdoctores set doc_nombre = @nombre"
        sql += " WHERE id=@id"

        Dim exito As Integer
        Dim cn As New SqlConnection(gsConexion)
        Dim cmd As New SqlCommand(sql, cn)
        cmd.Parameters.AddWithValue("@nombre", xDentista.Text)
        cmd.Parameters.AddWithValue("@id", xDentista.Tag)
        Try
            cn.Open()
            cmd.ExecuteNonQuery()
            ' The log entry is written after the UPDATE has run, so a non-numeric cubicle that
            ' makes CInt throw shows an error even though the name was already saved.
            exito = GrabaLog(Today, Now, xSucursal.Text, Today, CInt(xCubiculo.Text),
                                   0, "DENTISTA " & xDentista.Tag & " ACTUALIZADO", "", 0, "", gsUsuario, "", "")

            MsgBox("Se guardó correctamente")
        Catch ex As Exception
            MsgBox("ERROR " & Err.Description)
            cn.Close()
            Exit Sub
        End Try

        cn.Close()
        cmd = Nothing

        ' Closes only after a successful save; on an error the typed name stays for a retry.
        Me.Close()
    End Sub

    Private Sub xCerrar_Click(sender As Object, e As EventArgs) Handles xCerrar.Click
        Me.Close()
    End Sub
    Private Sub LeeRegistro()

        If xSucursal.Text = "" Then Exit Sub
        If xCubiculo.Text = "" Then Exit Sub

    End Sub
End Class
