Imports System.Data.SqlClient
Public Class FrmPacienteAdd
    ''' <summary>
    ''' Clears the data; the caller sets Tag and the header first. A new patient or family member
    ''' has no id.
    ''' </summary>
    Public Sub Limpiar()
        xPacienteID.Text = ""
        xTelefono.Text = ""
        xTelefono.Tag = ""
        xNombre.Text = ""
        xPaterno.Text = ""
        xMaterno.Text = ""
        xAltaPx.Enabled = True
        xAltaPx.Checked = True
    End Sub

    ''' <summary>
    ''' Loads one patient by id into the boxes; when no row matches, the boxes keep their values,
    ''' and a NULL column cannot convert to a box's text, so the error is shown and the boxes stay
    ''' partly filled.
    ''' </summary>
    Public Sub BuscaCliente(psId As String)
        Dim xConexion As New SqlConnection(gsConexion)
        Dim xComando As New SqlCommand("SELECT id, pac_telefono, pac_nombre, pac_APPaterno, pac_APmaterno FROM fmspacientes WHERE id=@id", xConexion)
        Dim xReader As SqlDataReader
        xComando.Parameters.AddWithValue("@id", psId)
        Try
            xConexion.Open()
            xReader = xComando.ExecuteReader
            If xReader.Read() Then
                xPacienteID.Text = xReader("id")
                xTelefono.Text = xReader("pac_telefono")
                xNombre.Text = xReader("pac_nombre")
                xPaterno.Text = xReader("pac_APPaterno")
                xMaterno.Text = xReader("pac_APmaterno")
            End If
            xReader.Close()
        Catch ex As Exception
            MsgBox("Error " & ex.Message)
        End Try
        xConexion.Close()
    End Sub

    Private Sub xCancelar_Click(sender As Object, e As EventArgs) Handles xCancelar.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' A patient with an id is changed; otherwise a new patient (or family member) is added.
    ''' </summary>
    Private Sub xGuardar_Click(sender As Object, e As EventArgs) Handles xGuardar.Click
        Dim xSQL As String
        ' All spaces are removed before the check and the save: "55 1234 5678" becomes
        ' "5512345678".
        xTelefono.Text = xTelefono.Text.Trim.Replace(" ", "")
        If xNombre.Text.Trim = "" Or xTelefono.Text = "" Then
            MsgBox("Capture el nombre y el teléfono del paciente")
            Exit Sub
        End If
        ' An empty id, as Limpiar leaves it, inserts a new row; an id loaded by BuscaCliente
        ' updates that row.
        If xPacienteID.Text = "" Then
            xSQL = "INSERT INTO fmspacientes (pac_telefono, pac_nombre, pac_APPaterno, pac_APmaterno, pac_nombrecompleto)"
            xSQL &= " VALUES (@telefono, @nombre, @paterno, @materno, @completo)"
        Else
            xSQL = "UPDATE fmspacientes SET pac_telefono=@telefono, pac_nombre=@nombre, pac_APPaterno=@paterno,"
            xSQL &= " pac_APmaterno=@materno, pac_nombrecompleto=@completo WHERE id=@id"
        End If
        Dim xConexion As New SqlConnection(gsConexion)
        Dim xComando As New SqlCommand(xSQL, xConexion)
        xComando.Parameters.AddWithValue("@telefono", xTelefono.Text)
        xComando.Parameters.AddWithValue("@nombre", xNombre.Text.Trim)
        xComando.Parameters.AddWithValue("@paterno", xPaterno.Text.Trim)
        xComando.Parameters.AddWithValue("@materno", xMaterno.Text.Trim)
        ' Surname, second surname and name are joined with spaces and the outer Trim only strips
        ' the ends, so "P", "" and "N" give "P  N" with two spaces, while "", "" and "N" give "N".
        xComando.Parameters.AddWithValue("@completo", Trim(xPaterno.Text.Trim & " " & xMaterno.Text.Trim & " " & xNombre.Text.Trim))
        ' Also added for an insert, whose SQL does not use it.
        xComando.Parameters.AddWithValue("@id", xPacienteID.Text)
        Try
            xConexion.Open()
            xComando.ExecuteNonQuery()
            MsgBox("Se guardaron los datos del paciente")
        Catch ex As Exception
            MsgBox("Error " & ex.Message)
            xConexion.Close()
            Exit Sub
        End Try
        xConexion.Close()
        ' Closes only after a successful save; on an error the form stays open with its data.
        Me.Close()
    End Sub
End Class
