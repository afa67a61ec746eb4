''' <summary>
''' Records a payment promise by inserting one row into FmsPromesasdePago with status 'PROMESA'.
''' Appointment details come from the dato_ fields, and the caller data comes from the x controls.
''' The amount box filters keystrokes and is rewritten as currency when it loses focus, and the save
''' handler later parses that text back into a decimal. Saving checks the phone, runs a
''' parameterized insert, writes a log entry, then clears and closes the form. Any exception shows a
''' message and leaves the form open.
''' </summary>
Public Class FrmPromesaPagoAdd
    Private Sub xImporte_TextChanged(sender As Object, e As EventArgs) Handles xImporte.TextChanged

    End Sub

    Private Sub xImporte_KeyPress(sender As Object, e As KeyPressEventArgs) Handles xImporte.KeyPress
        ' Only digit keys, backspace and the decimal point get through. The minus sign is
        ' discarded.
        If Not IsNumeric(e.KeyChar) AndAlso e.KeyChar <> "."c AndAlso e.KeyChar <> ControlChars.Back Then
            e.KeyChar = ControlChars.NullChar
        Else

        End If
    End Sub
    Private Sub xImporte_LostFocus(sender As Object, e As EventArgs) Handles xImporte.LostFocus
        ' Rewrites the amount in the current culture's currency pattern, and this text is what
        ' CDec in xGuardar_Click must later parse.
        xImporte.Text = Format(xImporte.Text, "Currency")
    End Sub

    Private Sub xGuardar_Click(sender As Object, e As EventArgs) Handles xGuardar.Click
        Dim Hoy As String
        Dim ssql As String = ""

        If xTelefono.Text = "" Then
            MsgBox("Deba capturar un número de teléfono", vbInformation, "Error")
            xTelefono.Select()
            Return
        End If
        ' Only the length is checked. Eleven or more characters pass, and characters are not
        ' checked for digits.
        If xTelefono.Text.Length < 10 Then
            MsgBox("El número telefónico debe ser de 10 dígitos", vbInformation, "Error")
            xTelefono.Select()
            Return
        End If

        Dim elem() As String
        Hoy = Format(Today, "yyyy-MM-dd")
        ' Keeps the text before the first hyphen, so "ANA-TURNO" gives "ANA". Text without a
        ' hyphen is kept whole.
        elem = Split(xRecepcionista.Text, "-")
        Dim sfsusuario As String = elem(0)
        Dim sHorario As Integer = xHorarios.SelectedIndex + 1
        Dim sTipoCita As String
        ' The radio choice becomes the code stored in tipoCita, either VAL or TX.
        If ValOpcion.Checked Then
            sTipoCita = "VAL"
        Else
            sTipoCita = "TX"
        End If
        Dim sDuracion As Integer = xHorarios.SelectedIndex + 1
        ' Estatus is fixed to 'PROMESA' and motivo to an empty string inside the SQL text. Every
        ' other column is bound to a parameter.
        ssql = "INSERT INTO FmsPromesasdePago  (fechaMovto,Fecha,Clinica,Cubiculo,Periodo,Horario,Duracion,"
        ssql = ssql & "Especialidad,Dentista,tipoCita,recepcionista,fsusuario,telefono,cliente_id,cliente_nombre,notas,estatus,importe,userlastmov,motivo) " &
                 " Values(@fechaMovto,@Fecha,@Clinica,@Cubiculo,@Periodo"
        ssql = ssql & ",@Horario,@Duracion,@Especialidad,@Dentista"
        ssql = ssql & ",@tipoCita,@recepcionista,@fsusuario"
        ssql = ssql & " ,@telefono,@cliente_id,@cliente_nombre"
        ssql = ssql & " ,@notas,'PROMESA',@importe,@userlastmov,'')"
        '   Insertamos Promesa de Pago. 
        Dim Conn As New SqlClient.SqlConnection(gsConexion)
        Try
            Dim Aptcmd As New SqlClient.SqlCommand(ssql, Conn)
            ' The movement date is today's date sent as a yyyy-MM-dd string, while Fecha keeps
            ' whatever text the appointment label holds.
            Aptcmd.Parameters.AddWithValue("@fechaMovto", Hoy)
            Aptcmd.Parameters.AddWithValue("@Fecha", dato_Fecha.Text)
            Aptcmd.Parameters.AddWithValue("@Clinica", dato_Sucursal.Text)
            Aptcmd.Parameters.AddWithValue("@Cubiculo", dato_Cubiculo.Text)
            Aptcmd.Parameters.AddWithValue("@Periodo", dato_Periodo.Text)
            Aptcmd.Parameters.AddWithValue("@Horario", dato_Rango.Text)
            Aptcmd.Parameters.AddWithValue("@Duracion", dato_Duracion.Text)
            Aptcmd.Parameters.AddWithValue("@Especialidad", dato_especialidad.Text)
            Aptcmd.Parameters.AddWithValue("@Dentista", dato_Dentista.Text)
            Aptcmd.Parameters.AddWithValue("@tipoCita", sTipoCita)
            Aptcmd.Parameters.AddWithValue("@recepcionista", sfsusuario)
            Aptcmd.Parameters.AddWithValue("@fsusuario", gsUsuario)
            Aptcmd.Parameters.AddWithValue("@telefono", xTelefono.Text)
            Aptcmd.Parameters.AddWithValue("@cliente_id", xPxId.Text.Trim)
            Aptcmd.Parameters.AddWithValue("@cliente_nombre", xNombre.Text)
            Aptcmd.Parameters.AddWithValue("@notas", xComentarios.Text)
            ' CDec parses the currency text left by LostFocus. An empty or unparsable amount
            ' throws here, so nothing is inserted, the error is shown, and the form stays open.
            Aptcmd.Parameters.AddWithValue("@importe", CDec(xImporte.Text))
            Aptcmd.Parameters.AddWithValue("@userlastmov", gsUsuario)
            Conn.Open()
            Aptcmd.ExecuteNonQuery()
            Conn.Close()
            Aptcmd = Nothing
            ' Grabamos el LOG
            Dim salida As Integer
            ' Runs only after the insert succeeds. If it throws, the row already exists but the
            ' error path still keeps the form open.
            salida = GrabaLog(Today, Now, dato_Sucursal.Text, dato_Fecha.Text, dato_Cubiculo.Text, dato_Periodo.Text, "PROMESA DE PAGO", " ", 1, "", gsUsuario, "", "")
            MsgBox("Los datos se guardaron con éxito")
        Catch ex As Exception
            MsgBox("ERROR " & ex.Message)
            ' Leaving here skips Limpiar and Close, while Finally still disposes the connection.
            Return
        Finally
            Conn.Dispose()
        End Try
        '==  Limpiar
        Limpiar()

        ' The form closes only after a successful save.
        Me.Close()

    End Sub
    ''' <summary>
    ''' Resets the entry controls to their defaults. It does not touch xImporte or xComentarios.
    ''' </summary>
    Public Sub Limpiar()
        xRecepcionista.Items.Clear()
        xTelefono.Text = ""
        xNombre.Text = ""
        xPxId.Text = ""
        xFecha.Value = Format(Today, "yyyy-MM-dd")
        xCubiculo.Text = 1
        ' Picks the ninth schedule entry, so the list needs at least nine items or this assignment
        ' throws.
        xHorarios.SelectedIndex = 8
        xPeriodos.Text = 1
        xEspecialidad.Text = "CONSULTA GENERAL"
        xDentista.Text = ""
        xTelefono.Text = ""
        xNombre.Text = ""
        xNotas.Text = ""

    End Sub

    Private Sub xComentarios_TextChanged(sender As Object, e As EventArgs) Handles xComentarios.TextChanged

    End Sub

    Private Sub xComentarios_LostFocus(sender As Object, e As EventArgs) Handles xComentarios.LostFocus
        ' Notes are stored in uppercase once the field has been left.
        xComentarios.Text = UCase(xComentarios.Text)
    End Sub

    Private Sub xCancelar_Click(sender As Object, e As EventArgs) Handles xCancelar.Click
        ' Closes without saving anything.
        Me.Close()
    End Sub
End Class
