' Records a first contact with a prospect from six text boxes, then creates or updates the
' matching client row keyed by phone number. Saving runs in a fixed order: validate, insert the
' contact, choose INSERT or UPDATE for the client through ExisteCliente, refresh a calling form's
' grid, then clear the inputs. If the contact insert fails, the method stops and nothing after it
' runs. If the client step fails, the error is shown but the refresh and clearing still happen.
Imports System.Data.SqlClient

Public Class FrmCaptura
    Private Sub FrmCaptura_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' Empties all six input boxes. It runs after each completed save and before the form closes on
    ''' cancel.
    ''' </summary>
    Private Sub Limpiar()
        txtTelefono.Text = ""
        txtNombre.Text = ""
        txtCamp.Text = ""
        txtTipo.Text = ""
        txtResultado.Text = ""
        txtComentario.Text = ""
    End Sub

    Private Sub xGuardar_Click(sender As Object, e As EventArgs) Handles xGuardar.Click
        ' The checks run top to bottom and stop at the first empty box, which then gets focus.
        ' Only an exact empty string is rejected, so text made only of spaces passes.
        If txtTelefono.Text = "" Then
            MsgBox("Deba capturar un número de teléfono", MsgBoxStyle.Information, "Error")
            txtTelefono.Select()
            Exit Sub
        End If

        If txtNombre.Text = "" Then
            MsgBox("Deba capturar un nombre de prospecto", MsgBoxStyle.Information, "Error")
            txtNombre.Select()
            Exit Sub
        End If

        If txtCamp.Text = "" Then
            MsgBox("Deba específicar una campaña", MsgBoxStyle.Information, "Error")
            txtCamp.Select()
            Exit Sub
        End If

        If txtTipo.Text = "" Then
            MsgBox("Deba capturar un tipo de contacto", MsgBoxStyle.Information, "Error")
            txtTipo.Select()
            Exit Sub
        End If

        If txtResultado.Text = "" Then
            MsgBox("Deba capturar un resultado o calificación", MsgBoxStyle.Information, "Error")
            txtResultado.Select()
            Exit Sub
        End If

        If txtComentario.Text = "" Then
            MsgBox("Deba capturar un Comentario", MsgBoxStyle.Information, "Error")
            txtComentario.Select()
            Exit Sub
        End If


        Dim lsInserto As String
        lsInserto = "INSERT INTO fs_contacto_inicial ([fecha],[hora],[telefono],[nombre],[camp_nombre],[tipo_contacto],[resultado],[comentario],[usuario]) "
        lsInserto = lsInserto & _
        " Values(@fecha,@hora,@telefono,@nombre,@camp,@tipo,@resultado,@comentario,@usuario)"
        Try
            Using cn As New SqlConnection(gsConexion)
                Dim cm As New SqlCommand(lsInserto, cn)
                ' The date and time are both taken from the local clock when saving. They are sent
                ' as text, the date as year-month-day and the time in 24-hour
                ' hours:minutes:seconds form.
                cm.Parameters.AddWithValue("@fecha", Format(Today(), "yyyy-MM-dd"))
                cm.Parameters.AddWithValue("@hora", Format(Now(), "HH:mm:ss"))
                cm.Parameters.AddWithValue("@telefono", txtTelefono.Text)
                cm.Parameters.AddWithValue("@nombre", txtNombre.Text)
                cm.Parameters.AddWithValue("@camp", txtCamp.Text)
                cm.Parameters.AddWithValue("@tipo", txtTipo.Text)
                cm.Parameters.AddWithValue("@resultado", txtResultado.Text)
                cm.Parameters.AddWithValue("@comentario", txtComentario.Text)
                ' Concatenating with an empty string turns a Nothing user into an empty string, so
                ' the parameter never receives a null value.
                cm.Parameters.AddWithValue("@usuario", "" & gsUsuario)
                cn.Open()
                cm.ExecuteNonQuery()
                cn.Close()
                cm = Nothing
            End Using
        Catch ex As Exception
            MsgBox("ERROR " & ex.Message)
            ' Leaving here keeps the client table untouched when the contact row could not be
            ' written.
            Exit Sub
        End Try


        ' The phone number is used as both the client key and the phone column. For a client that
        ' already exists, only the name is overwritten.
        If Not ExisteCliente(txtTelefono.Text) Then
            lsInserto = "INSERT INTO FMSCLIENTES (CTE_CLAVE, CTE_NOMBRE, CTE_TELEFONO) "
            lsInserto = lsInserto & _
        " Values(@telefono,@nombre,@telefono)"
        Else
            lsInserto = "UPDATE FMSCLIENTES SET CTE_NOMBRE=@nombre WHERE CTE_CLAVE=@telefono "
        End If

        Try
            Dim cn As New SqlConnection(gsConexion) : Dim cm As New SqlCommand(lsInserto, cn)
            cm.Parameters.AddWithValue("@telefono", txtTelefono.Text)
            cm.Parameters.AddWithValue("@nombre", txtNombre.Text)
            cn.Open()
            cm.ExecuteNonQuery()
            cn.Close()
            cm = Nothing
        Catch ex As Exception
            MsgBox("ERROR " & ex.Message)
        End Try

        ' The Tag is compared with each form's Name separately, so only a form whose name matches
        ' gets its grid reloaded with the new data.
        If Me.Tag = FrmConsulta.Name Then
            FrmConsulta.CargaGrid()
        End If

        If Me.Tag = FrmBuscaCte.Name Then
            FrmBuscaCte.CargaGrid()
        End If

        Limpiar()

    End Sub

    Private Sub xCancelar_Click(sender As Object, e As EventArgs) Handles xCancelar.Click
        Limpiar()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Returns True only when the reader yields a row. With no row, reading column 0 throws and the
    ''' Catch returns False. Any connection or query error also returns False, which makes the
    ''' caller try an INSERT.
    ''' </summary>
    Private Function ExisteCliente(ByVal psClienteID As String) As Boolean
        Dim cnConecta As New SqlConnection(gsConexion)
        Dim dtsLee As SqlDataReader
        Dim lsSql As String = ""

        lsSql = "Select * from fmsclientes  where  cte_clave=@clave"
        Dim skSkuId As String
        Dim cmComando As New SqlCommand(lsSql, cnConecta)
        cmComando.Parameters.AddWithValue("@clave", "" & psClienteID)

        Try
            cnConecta.Open() : dtsLee = cmComando.ExecuteReader() : dtsLee.Read()
            skSkuId = dtsLee(0).ToString
            ExisteCliente = True
            dtsLee.Close()
            cnConecta.Close()
            dtsLee = Nothing
        Catch ex As Exception
            ExisteCliente = False
        Finally
            cnConecta.Close()
        End Try
    End Function

    Private Sub txtNombre_TextChanged(sender As Object, e As EventArgs) Handles txtNombre.TextChanged

    End Sub

    Private Sub txtNombre_LostFocus(sender As Object, e As EventArgs) Handles txtNombre.LostFocus

    End Sub

    Private Sub txtNombre_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtNombre.KeyPress
        ' Forces each typed character to upper case before the box receives it. Text that is
        ' pasted or set in code does not pass through KeyPress.
        e.KeyChar = UCase(e.KeyChar)
    End Sub

    Private Sub txtComentario_TextChanged(sender As Object, e As EventArgs) Handles txtComentario.TextChanged

    End Sub

    Private Sub txtComentario_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtComentario.KeyPress
        e.KeyChar = UCase(e.KeyChar)
    End Sub
End Class
