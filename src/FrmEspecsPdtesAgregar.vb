Imports System.Data.SqlClient
Public Class FrmEspecsPdtesAgregar
    ''' <summary>
    ''' The callers read the receptionists before the dialog shows, so the list is filled here.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        ' Each list entry is "login-nombre", built from the RECEPCION users in login order; on a
        ' query error the message is shown and the list stays empty, but the form is still built.
        Dim xConexion As New SqlConnection(gsConexion)
        Dim xComando As New SqlCommand("SELECT login, nombre FROM fsusuarios WHERE area='RECEPCION' ORDER BY login", xConexion)
        Dim xReader As SqlDataReader
        Try
            xConexion.Open()
            xReader = xComando.ExecuteReader
            While xReader.Read
                xRecepcionista.Items.Add(xReader("login") & "-" & xReader("nombre"))
            End While
            xReader.Close()
        Catch ex As Exception
            MsgBox("Error " & ex.Message)
        End Try
        xConexion.Close()
        ' Default procedure code for a new pending call; FrmOGPdtesAgregar keeps it.
        xProcedimiento.Text = "VAL"
    End Sub

    Private Sub xCancelar_Click(sender As Object, e As EventArgs) Handles xCancelar.Click
        Me.Close()
    End Sub

    Private Sub xGuardar_Click(sender As Object, e As EventArgs) Handles xGuardar.Click
        If xNombre.Text.Trim = "" Or xTelefono.Text.Trim = "" Then
            MsgBox("Capture el paciente y su teléfono")
            Exit Sub
        End If
        Dim xConexion As New SqlConnection(gsConexion)
        ' Insercion is overridable and every override gets this same set of parameters, so its SQL
        ' may use any subset of these names; the FmsPendientesEsp insert uses all of them, while
        ' the fmsogpdtes insert leaves out @usuario.
        Dim xComando As New SqlCommand(Insercion(), xConexion)
        xComando.Parameters.AddWithValue("@fecha", Format(Today, "yyyy-MM-dd"))
        xComando.Parameters.AddWithValue("@clinica", xSucursal.Text)
        ' The login is the text before the first hyphen, so "rec01-..." gives "rec01"; with no
        ' receptionist chosen it is "".
        xComando.Parameters.AddWithValue("@recepLogin", Split(xRecepcionista.Text, "-")(0))
        xComando.Parameters.AddWithValue("@recepcionista", xRecepcionista.Text)
        xComando.Parameters.AddWithValue("@telefono", xTelefono.Text.Trim)
        xComando.Parameters.AddWithValue("@nombre", xNombre.Text.Trim)
        xComando.Parameters.AddWithValue("@especialidad", xEspecialidad.Text)
        xComando.Parameters.AddWithValue("@especialista", xEspecialista.Text)
        xComando.Parameters.AddWithValue("@procedimiento", xProcedimiento.Text)
        xComando.Parameters.AddWithValue("@comentarios", xComentarios.Text)
        xComando.Parameters.AddWithValue("@usuario", gsUsuario)
        Try
            xConexion.Open()
            xComando.ExecuteNonQuery()
            MsgBox("Los datos se guardaron con éxito")
        Catch ex As Exception
            MsgBox("ERROR " & ex.Message)
            xConexion.Close()
            Exit Sub
        End Try
        xConexion.Close()
        Me.Close()
    End Sub

    ''' <summary>
    ''' The new pending specialty call.
    ''' </summary>
    Protected Overridable Function Insercion() As String
        ' Duration and order are fixed at 1 and idnocf at 0; @usuario fills both fsusuario and
        ' ultimodif, and every row starts PENDIENTE with origin RECEPCION.
        Dim sSQL As String = "INSERT INTO FmsPendientesEsp (Fecha_Captura,Clinica,especialidad,telefono,cliente_nombre,fsusuario,procedimiento,"
        sSQL &= " duracion,orden,recep_login,Recepcionista,Especialista,Comentarios,regStatus,origen,ultimodif,idnocf)"
        sSQL &= " VALUES (@fecha,@clinica,@especialidad,@telefono,@nombre,@usuario,@procedimiento,1,1,@recepLogin,@recepcionista,"
        sSQL &= " @especialista,@comentarios,'PENDIENTE','RECEPCION',@usuario,0)"
        Return sSQL
    End Function
End Class
