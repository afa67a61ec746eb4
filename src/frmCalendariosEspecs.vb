Public Class FrmCalendariosEspecs
    Private Sub ToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem1.Click
        ' Modeless default instance, so repeated clicks reuse one window.
        FrmCalendarioEspecialista.Show()
    End Sub
End Class
