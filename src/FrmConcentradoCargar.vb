Public Class FrmConcentradoCargar
    Private Sub xBuscar_Click(sender As Object, e As EventArgs) Handles xBuscar.Click
        ' Only files matching the *.xlsx pattern are listed in the dialog.
        OpenFileDialog1.Filter = "Archivos Excel (*.xls,)|*.xlsx"
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            ' Canceling the dialog leaves the previous path in place.
            xNombreArchivo.Text = OpenFileDialog1.FileName
        End If
    End Sub
End Class
