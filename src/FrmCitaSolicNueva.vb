Imports System.Data.SqlClient
Public Class FrmCitaSolicNueva
    ''' <summary>
    ''' A new appointment request. With Tag "AGENDA" its origin is the agenda's current slot
    ''' (FrmAgDetalle's dato_ boxes).
    ''' </summary>
    Private Sub FrmCitaSolicNueva_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The caller sets Tag to "AGENDA" before showing the form; the header then copies the slot
        ' from FrmAgDetalle's default instance, so it shows whatever that form holds at this
        ' moment.
        If Me.Tag = "AGENDA" Then
            xCita.Text = "ORIGEN: " & FrmAgDetalle.dato_Fecha.Text & "   " & FrmAgDetalle.dato_Sucursal.Text & "   CUBÍCULO " & FrmAgDetalle.dato_Cubiculo.Text & "   " & FrmAgDetalle.dato_Rango.Text
        Else
            xCita.Text = "NUEVA SOLICITUD"
        End If
    End Sub

    ''' <summary>
    ''' Resets the inputs for another request and clears Tag, so a caller that wants an agenda
    ''' origin must set Tag after calling this; xSucursal is not reset and keeps the last branch,
    ''' and setting xHorarios.SelectedIndex to 0 needs at least one schedule in that list.
    ''' </summary>
    Public Sub Limpiar()
        Me.Tag = ""
        xTelefono.Text = ""
        xNombre.Text = ""
        xPxId.Text = ""
        xFecha.Value = Today
        xCubiculo.Text = "1"
        xHorarios.SelectedIndex = 0
        xPeriodos.Text = "1"
        xEspecialidad.Text = "CONSULTA GENERAL"
        xDentista.Text = ""
        ValOpcion.Checked = True
        xNotas.Text = ""
    End Sub

    Private Sub xCancelar_Click(sender As Object, e As EventArgs) Handles xCancelar.Click
        Me.Close()
    End Sub

    Private Sub xGuardar_Click(sender As Object, e As EventArgs) Handles xGuardar.Click
        ' Read once at save time; it decides whether every origen parameter comes from
        ' FrmAgDetalle or from the placeholders "" and "0", with a NULL origin date.
        Dim lbAgenda As Boolean = (Me.Tag = "AGENDA")
        Dim sSQL As String
        ' Only the patient's name and phone are required; cliente_id is saved as typed, and may be
        ' empty for a patient without a record.
        If xNombre.Text.Trim = "" Or xTelefono.Text.Trim = "" Then MsgBox("Capture el paciente y su teléfono") : Exit Sub
        If xSucursal.Text = "" Then MsgBox("Seleccione la sucursal deseada") : Exit Sub

        sSQL = "INSERT INTO FMSCITASSOLICITUD (fechaMovto, horaMovto, origenFecha, origenClinica, origenCubiculo, origenPeriodo, origenHorario,"
        sSQL &= " origenDuracion, origenEspecialidad, origenDentista, origenUsuario, fechaDeseada, clinicaDeseada, cubiculoDeseado, periodoDeseado,"
        sSQL &= " horarioDeseado, duracionDeseada, especialidadDeseada, dentistaDeseado, tipoCita, recepcionista, fsusuario, telefono, cliente_id,"
        sSQL &= " cliente_nombre, notas, estatus, userLastMov, Motivo) VALUES (@fechaMovto, @horaMovto, @origenFecha, @origenClinica, @origenCubiculo,"
        sSQL &= " @origenPeriodo, @origenHorario, @origenDuracion, @origenEspecialidad, @origenDentista, @origenUsuario, @fechaDeseada, @clinicaDeseada,"
        sSQL &= " @cubiculoDeseado, @periodoDeseado, @horarioDeseado, @duracionDeseada, @especialidadDeseada, @dentistaDeseado, @tipoCita, @usuario,"
        ' @usuario fills recepcionista, fsusuario and userLastMov, and every request starts as
        ' PENDIENTE with an empty Motivo.
        sSQL &= " @usuario, @telefono, @cliente, @nombre, @notas, 'PENDIENTE', @usuario, '')"
        Dim xConexion As New SqlConnection(gsConexion)
        Dim xComando As New SqlCommand(sSQL, xConexion)
        With xComando.Parameters
            .AddWithValue("@fechaMovto", Format(Today, "yyyy-MM-dd"))
            .AddWithValue("@horaMovto", Format(Now, "HH:mm:ss"))
            ' CObj gives both branches of If the type Object, so the date can be DBNull.Value.
            .AddWithValue("@origenFecha", If(lbAgenda, CObj(FrmAgDetalle.dato_Fecha.Text), DBNull.Value))
            .AddWithValue("@origenClinica", If(lbAgenda, FrmAgDetalle.dato_Sucursal.Text, ""))
            .AddWithValue("@origenCubiculo", If(lbAgenda, FrmAgDetalle.dato_Cubiculo.Text, "0"))
            .AddWithValue("@origenPeriodo", If(lbAgenda, FrmAgDetalle.dato_Periodo.Text, "0"))
            .AddWithValue("@origenHorario", If(lbAgenda, FrmAgDetalle.dato_Rango.Text, ""))
            .AddWithValue("@origenDuracion", If(lbAgenda, FrmAgDetalle.dato_Duracion.Text, "0"))
            .AddWithValue("@origenEspecialidad", If(lbAgenda, FrmAgDetalle.dato_especialidad.Text, ""))
            .AddWithValue("@origenDentista", If(lbAgenda, FrmAgDetalle.dato_Dentista.Text, ""))
            .AddWithValue("@origenUsuario", If(lbAgenda, FrmAgDetalle.dato_usuario.Text, ""))
            .AddWithValue("@fechaDeseada", Format(xFecha.Value, "yyyy-MM-dd"))
            .AddWithValue("@clinicaDeseada", xSucursal.Text)
            ' These CInt calls run before the Try, so non-numeric text in cubicle or duration
            ' raises an exception and nothing is saved.
            .AddWithValue("@cubiculoDeseado", CInt(xCubiculo.Text))
            ' The period is the 1-based position of the chosen schedule: the third entry gives 3,
            ' and its text goes to horarioDeseado.
            .AddWithValue("@periodoDeseado", xHorarios.SelectedIndex + 1)
            .AddWithValue("@horarioDeseado", xHorarios.Text)
            .AddWithValue("@duracionDeseada", CInt(xPeriodos.Text))
            .AddWithValue("@especialidadDeseada", xEspecialidad.Text)
            .AddWithValue("@dentistaDeseado", xDentista.Text)
            ' TX only when TxOpcion is checked, VAL in every other case.
            .AddWithValue("@tipoCita", If(TxOpcion.Checked, "TX", "VAL"))
            .AddWithValue("@usuario", gsUsuario)
            .AddWithValue("@telefono", xTelefono.Text.Trim)
            .AddWithValue("@cliente", xPxId.Text)
            .AddWithValue("@nombre", xNombre.Text.Trim)
            .AddWithValue("@notas", xNotas.Text)
        End With
        Try
            xConexion.Open()
            xComando.ExecuteNonQuery()
            MsgBox("La solicitud se guardó con éxito")
        Catch ex As Exception
            MsgBox("ERROR " & ex.Message)
            ' Closed here because Exit Sub skips the Close below; the form stays open with its
            ' data so the user can retry.
            xConexion.Close()
            Exit Sub
        End Try
        xConexion.Close()
        Me.Close()
    End Sub
End Class
