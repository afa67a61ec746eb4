Imports System.Data.SqlClient
''' <summary>
''' Edits the appointment for the slot whose values FrmAgDetalle holds in its dato_ boxes, so those
''' boxes must be filled for that slot before this form opens. Limpiar resets the fields to their
''' defaults, and xBuscaPx fills the patient fields through FrmBuscaCte. Saving either updates the
''' existing appointment through CambiaCita or books a new one through FrmAgDetalle.AgendaCita. The
''' form closes only when the chosen path reports success.
''' </summary>
Public Class FrmCapturar
    ''' <summary>
    ''' Books the agenda's current slot (FrmAgDetalle's dato_ boxes); with Tag "CAMBIAR" it changes
    ''' the data of the appointment in that slot instead.
    ''' </summary>
    Private Sub FrmCapturar_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        xCita.Text = FrmAgDetalle.dato_Fecha.Text & "   " & FrmAgDetalle.dato_Sucursal.Text & "   CUBÍCULO " & FrmAgDetalle.dato_Cubiculo.Text & "   " & FrmAgDetalle.dato_Rango.Text
        ' In change mode the period count is locked, because CambiaCita never writes the duration
        ' or the number of periods.
        xPeriodos.Enabled = (Me.Tag <> "CAMBIAR")
    End Sub

    Public Sub Limpiar()
        xTelefono.Text = ""
        xTelefono.Tag = ""
        xNombre.Text = ""
        xPxId.Text = ""
        xNotas.Text = ""
        ' A cleared form defaults to a one-period, general consultation VAL appointment contacted
        ' by telephone.
        xEspecialidad.Text = "CONSULTA GENERAL"
        xPeriodos.Text = "1"
        ValOpcion.Checked = True
        xMedioContacto.Text = "TELEFONO"
    End Sub

    Private Sub xBuscaPx_Click(sender As Object, e As EventArgs) Handles xBuscaPx.Click
        ' FrmBuscaCte is handed this form's name in its Tag before it is cleared, loaded with the
        ' typed telephone and shown modally.
        FrmBuscaCte.Tag = Me.Name
        FrmBuscaCte.LImpiar()
        FrmBuscaCte.xTelefono.Text = xTelefono.Text
        FrmBuscaCte.CargaGrid()
        FrmBuscaCte.ShowDialog()
    End Sub

    Private Sub xCancelar_Click(sender As Object, e As EventArgs) Handles xCancelar.Click
        Me.Close()
    End Sub

    Private Sub xGuardar_Click(sender As Object, e As EventArgs) Handles xGuardar.Click
        Dim lsTipoCita As String = If(TxOpcion.Checked, "TX", "VAL")
        If Me.Tag = "CAMBIAR" Then
            If CambiaCita(lsTipoCita) Then Me.Close()
        ElseIf FrmAgDetalle.AgendaCita(FrmAgDetalle.dato_Fecha.Text, FrmAgDetalle.dato_Sucursal.Text, CInt(FrmAgDetalle.dato_Cubiculo.Text),
                                       CInt(FrmAgDetalle.dato_Periodo.Text), CInt(xPeriodos.Text), xPxId.Text, xNombre.Text.Trim, xTelefono.Text.Trim,
                                       xEspecialidad.Text, FrmAgDetalle.dato_Dentista.Text, lsTipoCita, xMedioContacto.Text, xNotas.Text, 0) <> "" Then
            ' An empty result from AgendaCita keeps the form open so the user can correct the
            ' data.
            Me.Close()
        End If
    End Sub

    Private Function CambiaCita(psTipoCita As String) As Boolean
        ' Name and telephone are required, but the patient key in xPxId may be empty.
        If xNombre.Text.Trim = "" Or xTelefono.Text.Trim = "" Then MsgBox("Seleccione el paciente de la cita") : Return False
        Dim xSQL As String = "UPDATE fsAgendaCitas SET cliente_clave=@clave, cliente_nombre=@nombre, telefono=@telefono, especialidad=@especialidad,"
        xSQL &= " tipocita=@tipocita, mediocontacto=@medio, notas=@notas WHERE id_cita=@idcita"
        Dim xConexion As New SqlConnection(gsConexion)
        Dim xComando As New SqlCommand(xSQL, xConexion)
        xComando.Parameters.AddWithValue("@clave", xPxId.Text)
        xComando.Parameters.AddWithValue("@nombre", xNombre.Text.Trim)
        xComando.Parameters.AddWithValue("@telefono", xTelefono.Text.Trim)
        xComando.Parameters.AddWithValue("@especialidad", xEspecialidad.Text)
        xComando.Parameters.AddWithValue("@tipocita", psTipoCita)
        xComando.Parameters.AddWithValue("@medio", xMedioContacto.Text)
        xComando.Parameters.AddWithValue("@notas", xNotas.Text)
        ' Only patient and contact columns change; the date, slot and dentist stay as stored.
        xComando.Parameters.AddWithValue("@idcita", FrmAgDetalle.dato_idcita.Text)
        Try
            xConexion.Open()
            xComando.ExecuteNonQuery()
            ' The log entry is written only after the update has executed.
            GrabaLog(Today, Now, FrmAgDetalle.dato_Sucursal.Text, FrmAgDetalle.dato_Fecha.Text, CInt(FrmAgDetalle.dato_Cubiculo.Text), CInt(FrmAgDetalle.dato_Periodo.Text),
                     "CAMBIO DE CITA", xEspecialidad.Text, CInt(FrmAgDetalle.dato_Duracion.Text), xTelefono.Text, gsUsuario, FrmAgDetalle.dato_idcita.Text, xMedioContacto.Text)
        Catch ex As Exception
            MsgBox("Error " & ex.Message)
            Return False
        Finally
            xConexion.Close()
        End Try
        Return True
    End Function
End Class
