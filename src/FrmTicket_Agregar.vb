' Form for opening a new support ticket. It fills the fields with defaults on load and checks on
' save that each field is non-empty, in a fixed order. It then inserts one row into ASTICKETS
' through a parameterized command. A successful insert resets the fields for the next ticket,
' while a failure leaves the typed text in place.
Imports System.Data.SqlClient

Public Class FrmTicket_Agregar

    Private Sub SalirToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SalirToolStripMenuItem.Click
        Me.Close()
    End Sub

    Private Sub FrmTicket_Agregar_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Limpiar()
    End Sub

    ''' <summary>
    ''' Also runs after each successful save; the requester defaults to the global gsUsuario.
    ''' </summary>
    Private Sub Limpiar()
        xSolicitante.Text = gsUsuario
        xServicio.Text = "OTRO"
        xPrioridad.Text = "NORMAL"
        xDescripcion.Text = ""
        xDetalle.Text = ""
    End Sub

    ''' <summary>
    ''' Stops at the first empty field and focuses that control, except the requester field, which
    ''' gets no focus.
    ''' </summary>
    Private Sub xGuardar_Click(sender As Object, e As EventArgs) Handles xGuardar.Click
        If xSolicitante.Text = "" Then
            MessageBox.Show("Favor de indicar el login de quien abre el ticket")
            Exit Sub
        End If

        If xServicio.Text = "" Then
            MessageBox.Show("Seleccione un tipo de servicio")
            xServicio.Select()
            Exit Sub
        End If

        If xPrioridad.Text = "" Then
            MessageBox.Show("Seleccione la prioridad del ticket")
            xPrioridad.Select()
            Exit Sub
        End If

        If xDescripcion.Text = "" Then
            MessageBox.Show("Anote una breve descripción del asunto o problema")
            xDescripcion.Select()
            Exit Sub
        End If

        If xDetalle.Text = "" Then
            MessageBox.Show("Indique a detalle el asunto objetivo del ticket")
            xDetalle.Select()
            Exit Sub
        End If

        GrabaTicket()
    End Sub

    Private Sub GrabaTicket()
        Dim xSQL As String = ""

        ' Only six values are parameters; clinica and login_respondiente get empty literals,
        ' estatus 'NUEVO' and fecha_cierre 0.
        xSQL = "INSERT INTO ASTICKETS (fecha_hora,clinica,login_solicitante, login_respondiente, tipo, prioridad, descripcion, detalle,estatus,fecha_cierre) "
        xSQL = xSQL & " Values(@fecha_hora,'',@login_solicitante,'',@tipo,@prioridad,@descripcion,@detalle,'NUEVO',0)"

        Dim oConn As New SqlConnection(gsConexion)
        Dim oCmd As New SqlCommand(xSQL, oConn)
        ' The local time is sent as a 24-hour yyyy-MM-dd HH:mm:ss string, not as a DateTime.
        oCmd.Parameters.AddWithValue("@fecha_hora", Format(Now, "yyyy-MM-dd HH:mm:ss"))
        oCmd.Parameters.AddWithValue("@login_solicitante", xSolicitante.Text)
        oCmd.Parameters.AddWithValue("@tipo", xServicio.Text)
        oCmd.Parameters.AddWithValue("@prioridad", xPrioridad.Text)
        oCmd.Parameters.AddWithValue("@descripcion", xDescripcion.Text)
        oCmd.Parameters.AddWithValue("@detalle", xDetalle.Text)

        Try
            oConn.Open()
            oCmd.ExecuteNonQuery()
            MessageBox.Show("Se guardó correctamente, muy pronto atenderemos su petición")
            Limpiar()
        Catch ex As Exception
            ' Err.Description holds the caught exception's message.
            MsgBox("Error " & Err.Description)
        End Try

        ' Reached after success or failure, because the Catch does not rethrow.
        oConn.Close()
        oCmd = Nothing
    End Sub

    Private Sub xCancelar_Click(sender As Object, e As EventArgs) Handles xCancelar.Click
        Me.Close()
    End Sub
End Class
