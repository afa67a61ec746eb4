''' <summary>
''' Clicking the picture box triggers the menu's login item, then closes this form.
''' </summary>
Public Class FrmBloquear
    Private Sub PictureBox1_Click(sender As Object, e As EventArgs) Handles PictureBox1.Click
        FrmMenu.xMnuLogin.PerformClick()
        Me.Close()
    End Sub
End Class
