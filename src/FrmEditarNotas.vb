' Edits the notes of one appointment. The save button first checks that an id and non-empty notes
' are present. Guardar then updates the notas column of fsAgendaCitas for that id and logs the
' change using the row currently selected in FrmPxHistorico's agenda grid. Enter in the notes box
' moves focus to save, and leaving the box upper-cases and trims the text.
Imports System.Data.SqlClient
Public Class FrmEditarNotas
    Private Sub FrmEditarNotas_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub
    Private Sub Limpiar()
        xID.Text = ""
        xNotas.Text = ""

    End Sub
    Private Sub xCancelar_Click(sender As Object, e As EventArgs) Handles xCancelar.Click
        Me.Close()
    End Sub

    Private Sub xGuardar_Click(sender As Object, e As EventArgs) Handles xGuardar.Click
        If xID.Text = "" Then MsgBox("No hay un rengñón seleccionado no se puede guardar") : Exit Sub
        If xNotas.Text = "" Then MsgBox("No puede capturar notas en blanco, ingrese el comentario e intente de nuevo") : Exit Sub
        ' Guardar closes the form after a successful save; on failure it stays open.
        Guardar()
    End Sub
    Private Sub Guardar()
        Dim miString As String = "", ingreso As Integer, fechaticks As String = ""
        fechaticks = Format(Today, "yyyy-MM-dd")
        miString = "Update fsAgendaCitas set notas=@notas where id=@id"
        Dim cn As New SqlConnection(gsConexion)
        Dim sqlc As New SqlCommand(miString, cn)
        sqlc.Parameters.AddWithValue("@notas", xNotas.Text)
        sqlc.Parameters.AddWithValue("@id", xID.Text)
        Try
            cn.Open()
            sqlc.ExecuteNonQuery()
            ' The log reads FrmPxHistorico's selected row at save time. If that grid has no
            ' current row, the exception lands in the Catch after the update has already run.
            ingreso = GrabaLog(Today, Now(), FrmPxHistorico.xLista_Agenda.CurrentRow.Cells("Sucursal").Value, fechaticks, FrmPxHistorico.xLista_Agenda.CurrentRow.Cells("Cubiculo").Value, FrmPxHistorico.xLista_Agenda.CurrentRow.Cells("periodo").Value, "Modificacion Notas", "", 1, FrmPxHistorico.xLista_Agenda.CurrentRow.Cells("telefono").Value, gsUsuario, "", "")
        Catch ex As Exception
            ' Errors are shown; the form keeps the note and stays open.
            MsgBox("Error " & Err.Description)
            cn.Close()
            Exit Sub
        End Try
        cn.Close()
        sqlc = Nothing
        Limpiar()
        Me.Close()
    End Sub

    Private Sub xNotas_TextChanged(sender As Object, e As EventArgs) Handles xNotas.TextChanged

    End Sub

    Private Sub xNotas_KeyPress(sender As Object, e As KeyPressEventArgs) Handles xNotas.KeyPress
        If e.KeyChar = ControlChars.Cr Then
            ' Swallows Enter so no line break is inserted, then moves focus to the save button.
            e.KeyChar = ""
            xGuardar.Select()
        End If
    End Sub

    Private Sub xNotas_LostFocus(sender As Object, e As EventArgs) Handles xNotas.LostFocus
        ' A note of only spaces ends up empty here.
        xNotas.Text = xNotas.Text.ToUpper
        xNotas.Text = xNotas.Text.Trim
    End Sub
End Class
