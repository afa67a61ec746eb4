''' <summary>
''' Menu form whose items each open another form's default instance modelessly, or close this form.
''' </summary>
Public Class FrmCalendariosEspecs
    Private Sub ToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem1.Click
        ' Modeless default instance, so repeated clicks reuse one window.
        FrmCalendarioEspecialista.Show()
    End Sub

    Private Sub SalirToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SalirToolStripMenuItem.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' The Handles clause, not the method name, binds this handler, so the accented control name
    ''' must match exactly.
    ''' </summary>
    Private Sub PorClinicaToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PorClínicaToolStripMenuItem.Click
        ' Show rather than ShowDialog keeps this menu usable while the calendar is open.
        FrmCalXClinicaMes.Show()
    End Sub

    Private Sub AgendaEspejoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AgendaEspejoToolStripMenuItem.Click
        FrmAgendaEspejo.Show()
    End Sub
End Class
