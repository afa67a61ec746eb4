' Colors the appointment grid's cells and handles the agenda's menu actions: closing the form,
' opening the patient search, stepping the shown day back or forward, and cancelling an
' appointment. CellFormatting splits each cell value on dashes into four parts: announcement,
' status, doctor and program. It picks colors from the status for general consultation and from
' the specialty otherwise, and in the rating view the program part sets the final background. Day
' steps need a branch chosen; they update the calendar, the date label's text and Tag, then call
' LlenaGrid. Cancelling needs exactly one selected cell and a non-reception role.
Partial Public Class FrmAgDetalle
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Declared WithEvents so that Handles clauses in this class can bind to its events.
    ''' </summary>
    Private WithEvents sender As WhatsAppSender

    ''' <summary>
    ''' Runs once per painted cell. Column 0 keeps the grid's style and column 3 is always white on
    ''' black. Every other column is parsed from its value.
    ''' </summary>
    Private Sub xLista_CellFormatting(sender As Object, e As DataGridViewCellFormattingEventArgs) Handles xLista.CellFormatting

        If xLista.Rows.Count = 0 Then
        End If

        If e.ColumnIndex = 0 Then
            Exit Sub
        ElseIf e.ColumnIndex = 3 Then
            e.CellStyle.ForeColor = Color.White
            e.CellStyle.BackColor = Color.Black
        Else
            Dim Array(4) As String
            Dim sEstado As String
            Dim sDoctor As String
            Dim Anuncio As String
            Dim sPrograma As String
            ' Parts are read by position, so the value must carry at least four dash-separated
            ' fields. For example, "A-CITA POR CONFIRMAR-NO-SALA DE ESPERA" gives the status CITA
            ' POR CONFIRMAR, the doctor NO and the program SALA DE ESPERA.
            Array = Split(e.Value, "-")
            Anuncio = Array(0)
            sEstado = Array(1)
            sDoctor = Array(2)
            sPrograma = Array(3)

            ' Black text on gray is the fallback for any status or specialty that no case below
            ' matches.
            e.CellStyle.BackColor = Color.Gray

            e.CellStyle.ForeColor = Color.Black

            ' A doctor of "NO" or an empty doctor counts as general consultation, so the status
            ' alone decides the colors.
            If sDoctor = "NO" Or sDoctor = "" Then
                sDoctor = "CONSULTA GENERAL"
            End If

            If sDoctor = "CONSULTA GENERAL" Then
                ' Cases that set only BackColor keep the black text set above. For example,
                ' "PACIENTE CONFIRMÓ SU CITA" gives black on green.
                Select Case sEstado
                    Case "LIBRE"
                        e.CellStyle.BackColor = Color.Gray
                        e.CellStyle.ForeColor = Color.Black
                    Case "ESPACIO LIBRE"
                        e.CellStyle.BackColor = Color.Gray
                        e.CellStyle.ForeColor = Color.Black
                    Case ""
                        e.CellStyle.BackColor = Color.Gray
                        e.CellStyle.ForeColor = Color.Black
                    Case " "
                        e.CellStyle.BackColor = Color.Gray
                        e.CellStyle.ForeColor = Color.Black
                    Case "OG_SR"
                        e.CellStyle.BackColor = Color.Gray
                        e.CellStyle.ForeColor = Color.Black
                    Case "OG_JR"
                        e.CellStyle.BackColor = Color.Gray
                        e.CellStyle.ForeColor = Color.Black
                    Case "VACACIONES"
                        e.CellStyle.BackColor = Color.Gray
                        e.CellStyle.ForeColor = Color.Black
                    Case "CANCELADA"
                        e.CellStyle.BackColor = Color.Gray
                        e.CellStyle.ForeColor = Color.Black
                    Case "OGSR"
                        e.CellStyle.BackColor = Color.Gray
                        e.CellStyle.ForeColor = Color.Black
                    Case "OGJR"
                        e.CellStyle.BackColor = Color.Gray
                        e.CellStyle.ForeColor = Color.Black
                    Case "CITA POR CONFIRMAR"
                        e.CellStyle.BackColor = Color.Azure
                        e.CellStyle.ForeColor = Color.Black
                    Case "PACIENTE CONFIRMÓ SU CITA"
                        e.CellStyle.BackColor = Color.Green
                    Case "PACIENTE SE LE ENVIÓ WHATSAPP"
                        e.CellStyle.BackColor = Color.YellowGreen
                        e.CellStyle.ForeColor = Color.Black
                    Case "PACIENTE CANCELA/ REAGENDA"
                        e.CellStyle.BackColor = Color.Coral
                    Case "PACIENTE SIN NÚMERO/ EQUIVOCADO"
                        e.CellStyle.BackColor = Color.White
                    Case "PACIENTE MOLESTO/TEMA ESPECIAL"
                        e.CellStyle.BackColor = Color.Crimson
                        e.CellStyle.ForeColor = Color.Yellow
                    Case "PACIENTE ESPECIALIDAD"
                        e.CellStyle.BackColor = Color.Navy
                        e.CellStyle.ForeColor = Color.White
                    Case "PX MOLESTO"
                        e.CellStyle.BackColor = Color.Red
                    Case "FESTIVO", "DESCANSO", "COMIDA"
                        e.CellStyle.BackColor = Color.Black
                        e.CellStyle.ForeColor = Color.White
                    Case "VACANTE", "BLOQUEADO"
                        e.CellStyle.BackColor = Color.Black
                        e.CellStyle.ForeColor = Color.White
                    Case "VACANTE SR", "VACANTE JR",
                        "DESCANSO SR", "DESCANSO JR"
                        e.CellStyle.BackColor = Color.Gray
                        e.CellStyle.ForeColor = Color.Black
                    Case "RESERVADO AUDITORIA"
                        e.CellStyle.BackColor = Color.Navy
                        e.CellStyle.ForeColor = Color.Red
                    Case "RESERVADO ENDODONCIA"
                        e.CellStyle.BackColor = Color.DarkRed
                        e.CellStyle.ForeColor = Color.Red
                    Case "RESERVADO PEDIATRIA"
                        e.CellStyle.BackColor = Color.Violet
                        e.CellStyle.ForeColor = Color.Red
                    Case "RESERVADO PERIODONCIA"
                        e.CellStyle.BackColor = Color.Purple
                        e.CellStyle.ForeColor = Color.Red
                    Case "RESERVADO PROTESIS"
                        e.CellStyle.BackColor = Color.Blue
                        e.CellStyle.ForeColor = Color.Red
                    Case "RESERVADO CX"
                        e.CellStyle.BackColor = Color.Orange
                        e.CellStyle.ForeColor = Color.Red
                    Case "RESERVADO ORTODONCIA"
                        e.CellStyle.BackColor = Color.DarkCyan
                        e.CellStyle.ForeColor = Color.Red
                    Case "RESERVADO PATOLOGIA"
                        e.CellStyle.BackColor = Color.Gray
                        e.CellStyle.ForeColor = Color.Red
                End Select
            Else

                ' In a specialty slot the background comes from the specialty, and the text color
                ' is decided afterwards from the status.
                Select Case sDoctor
                    Case "ENDODONCIA"
                        e.CellStyle.BackColor = Color.DarkRed
                    Case "PEDIATRIA"
                        e.CellStyle.BackColor = Color.Violet
                    Case "PERIODONCIA"
                        e.CellStyle.BackColor = Color.Purple
                    Case "PROTESIS"
                        e.CellStyle.BackColor = Color.Blue
                    Case "CX"
                        e.CellStyle.BackColor = Color.Orange
                    Case "ORTODONCIA"
                        e.CellStyle.BackColor = Color.DarkCyan
                    Case "PATOLOGÍA"
                        e.CellStyle.BackColor = Color.Gray
                    Case "AUDITORIA"
                        e.CellStyle.BackColor = Color.LawnGreen
                        e.CellStyle.ForeColor = Color.Red
                End Select

                ' The order of these checks matters. For example, ENDODONCIA with CITA POR
                ' CONFIRMAR gives white on dark red, while ENDODONCIA with CANCELADA ends as black
                ' on gray because the specialty background is replaced.
                If sEstado = "CITA POR CONFIRMAR" Then
                    e.CellStyle.ForeColor = Color.White
                ElseIf sDoctor = "AUDITORIA" Then
                    e.CellStyle.ForeColor = Color.Red
                ElseIf Mid(sEstado, 1, 9) = "RESERVADO" Then
                    e.CellStyle.ForeColor = Color.Red
                ElseIf sEstado = "CANCELADA" Then
                    e.CellStyle.BackColor = Color.Gray
                    e.CellStyle.ForeColor = Color.Black
                Else
                    e.CellStyle.ForeColor = Color.Black
                End If
            End If

            ' This check runs last, so in the rating view a listed program overrides the status or
            ' specialty background. Programs that are not listed keep the colors chosen earlier.
            ' PX MOLESTO also changes the text to yellow.
            If xTipoVista.Text = "POR CALIFICACION" Then
                Select Case sPrograma
                    Case "ASISTE_PAGA_REAGENDA", "ASISTE_PAGA_NOREAGENDA"
                        e.CellStyle.BackColor = Color.DarkGoldenrod
                    Case "ASISTE_NOPAGA_NOREAGENDA", "ASISTE_NOPAGA_REAGENDA"
                        e.CellStyle.BackColor = Color.Gold

                    Case "NO ASISTIÓ"
                        e.CellStyle.BackColor = Color.Khaki
                    Case "SALA DE ESPERA"
                        e.CellStyle.BackColor = Color.Chocolate
                    Case "PX MOLESTO"
                        e.CellStyle.BackColor = Color.Crimson
                        e.CellStyle.ForeColor = Color.Yellow
                End Select
            End If

        End If

    End Sub

    ''' <summary>
    ''' Closes this form only.
    ''' </summary>
    Private Sub MenuSalir_Click(sender As Object, e As EventArgs) Handles MenuSalir.Click
        Close()
    End Sub

    ''' <summary>
    ''' Sets the search form's Tag to this form's name, then calls LImpiar and CargaGrid on it
    ''' before showing it modally. ShowDialog blocks here until that form closes.
    ''' </summary>
    Private Sub xMenuBuscaPx_Click(sender As Object, e As EventArgs) Handles xMenuBuscaPx.Click
        FrmBuscaCte.Tag = Me.Name
        FrmBuscaCte.LImpiar()
        FrmBuscaCte.CargaGrid()
        FrmBuscaCte.ShowDialog()
    End Sub

    ''' <summary>
    ''' Moves the agenda back one day. It does nothing except show a message when no branch is
    ''' selected.
    ''' </summary>
    Private Sub xMenuDiaAnterior_Click(sender As Object, e As EventArgs) Handles xMenuDiaAnterior.Click

        If xSucursal.Text = "" Then
            MsgBox("Seleccione una sucursal")
            Exit Sub
        End If

        Dim sfecha As Date
        Dim dia As String

        ' AddDays(-1) does the shift. The value then passes through a yyyy-MM-dd string before it
        ' is written back to the calendar selection.
        sfecha = Me.xCalendario.SelectionStart.Date.AddDays(-1).ToString("yyyy-MM-dd")

        Me.xCalendario.SelectionStart = Format(sfecha, "yyyy-MM-dd")

        ' The label text gets a readable form, weekday-day-month-year with names in the current
        ' culture. The Tag keeps the same day as yyyy-MM-dd.
        dia = Me.xCalendario.SelectionStart.Date.ToString("dddd-dd-MMMM-yyyy")
        Me.xFechaConsulta.Text = dia
        Me.xFechaConsulta.Tag = Me.xCalendario.SelectionStart.Date.ToString("yyyy-MM-dd")

        ' LlenaGrid is called after the Tag holds the new date, and the date-change panel is
        ' hidden afterwards.
        LlenaGrid()
        p_CambiaFecha.Visible = False

    End Sub

    ''' <summary>
    ''' Same steps as the previous-day handler, but moves forward one day with AddDays(1).
    ''' </summary>
    Private Sub xMenuDiaSiguiente_Click(sender As Object, e As EventArgs) Handles xMenuDiaSiguiente.Click
        If xSucursal.Text = "" Then
            MsgBox("Seleccione una sucursal")
            Exit Sub
        End If

        Dim sfecha As Date
        Dim dia As String

        sfecha = Me.xCalendario.SelectionStart.Date.AddDays(1).ToString("yyyy-MM-dd")

        Me.xCalendario.SelectionStart = Format(sfecha, "yyyy-MM-dd")

        dia = Me.xCalendario.SelectionStart.Date.ToString("dddd-dd-MMMM-yyyy")
        Me.xFechaConsulta.Text = dia
        Me.xFechaConsulta.Tag = Me.xCalendario.SelectionStart.Date.ToString("yyyy-MM-dd")

        LlenaGrid()
        p_CambiaFecha.Visible = False
    End Sub

    Private Sub CANCELARCITA_ACCION_Click(sender As Object, e As EventArgs) Handles CANCELARCITA_ACCION.Click
        ' GetCellCount counts selected cells, not rows. Two cells selected in the same row are
        ' therefore rejected too.
        If xLista.GetCellCount(DataGridViewElementStates.Selected) <> 1 Then
            MsgBox("Debe seleccionar una y solo una cita a la vez para cancelar")
            Exit Sub
        End If

        ' Both reception roles are refused before any cancellation is attempted.
        If gsRolUsuario = "RECEPCION" Or gsRolUsuario = "RECEPCION DOMINGO" Then
            MsgBox("No tiene autorizado realizar esta acción")
            Exit Sub
        End If


        ' Passes the action code "CANCELACITA" to CancelarCita only after both checks have passed.
        CancelarCita("CANCELACITA")

    End Sub

End Class
