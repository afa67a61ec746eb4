' Handles menu and button events for an appointment-detail form, covering two jobs. The first
' exports the chosen date and branch's 'NO ASISTIÓ' appointments from fsAgendaCitas into a
' late-bound Excel workbook saved to the desktop. The second reads the selected grid cell and
' calls SacaDatos, after which the dato_ controls it reads are expected to hold that appointment.
' For a FACEBOOK contact it builds a WhatsApp confirmation and hands it to EnviarWA.
' ConfirmacionWA must run before EnviarWA, because it creates the WhatsAppSender stored in the
' form member sender that EnviarWA uses.
Imports System.Data.SqlClient

Partial Public Class FrmAgDetalle
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Row 1 holds the headers and data starts at row 2. The query keeps only rows with a non-empty
    ''' id_cita and ORDEN = 1, sorted by CUBICULO and then PERIODO.
    ''' </summary>
    Private Sub xReporteNoAsiste_Click(sender As Object, e As EventArgs) Handles xReporteNoAsiste.Click
        Dim connection As New SqlConnection(gsConexion)
        Dim cmd As SqlCommand
        Dim reader As SqlDataReader = Nothing
        Dim sSQL As String = ""
        Dim sTel As String
        Dim sCB As Integer
        Dim oExcel, oLibro, oHoja As Object
        Dim Fila As Integer

        vFecha = xFechaConsulta.Tag

        'Generando el libro y la página en Excel
        oExcel = CreateObject("Excel.Application")
        oLibro = oExcel.Workbooks.Add
        oHoja = oLibro.Worksheets(1)

        oHoja.Range("A1").Value = "TELEFONO"
        oHoja.Range("B1").Value = "NOMBRE"
        oHoja.Range("C1").value = "ESTATUS"
        oHoja.range("D1").value = "FECHA"
        oHoja.RANGE("E1").VALUE = "HORA"
        oHoja.RANGE("F1").VALUE = "ESPECIALIDAD"
        oHoja.RANGE("G1").VALUE = "CALIFICACIÓN"

        ' Text format keeps "+521…" phones and the date and hour strings from being reinterpreted
        ' by Excel as numbers, formulas or dates.
        oHoja.range("A:A").NumberFormat = "@"
        oHoja.range("D:D").NumberFormat = "@"
        oHoja.range("E:E").NumberFormat = "@"


        sSQL = "Select * from fsAgendaCitas where  fecha=@fecha and sucursal=@sucursal and id_cita <>''  AND ORDEN =1"

        sSQL += " And Calificacion='NO ASISTIÓ'"
        sSQL += " ORDER BY CUBICULO, PERIODO"

        cmd = New SqlCommand(sSQL, connection)
        ' A Nothing tag is sent as an empty string instead of a null parameter.
        cmd.Parameters.AddWithValue("@fecha", If(CStr(xFechaConsulta.Tag), ""))
        cmd.Parameters.AddWithValue("@sucursal", xSucursal.Text)
        Dim horas As String()
        ReDim horas(2)
        Try
            connection.Open()
            reader = cmd.ExecuteReader()
            Fila = 0
            ' sCB is the worksheet row, so it starts below the header row.
            sCB = 2
            Dim sEstado As String = ""
            Do While reader.Read()
                ' The country prefix goes before the stored number, so "5512345678" becomes
                ' "+5215512345678".
                sTel = "+521" & reader.Item("telefono")
                ' Only the part before the first "-" is written, so "09:00-09:30" shows as
                ' "09:00". A range with no dash is written whole.
                horas = Split(reader.Item("rango"), "-")
                oHoja.Range("A" & sCB).Value = sTel
                oHoja.Range("B" & sCB).Value = reader.Item("cliente_nombre")
                oHoja.Range("C" & sCB).value = reader.Item("estado")
                oHoja.Range("D" & sCB).value = xFechaConsulta.Text
                oHoja.Range("E" & sCB).value = horas(0)
                oHoja.RANGE("F" & sCB).VALUE = reader.Item("especialidad")
                oHoja.RANGE("G" & sCB).VALUE = reader.Item("calificacion")
                sCB += 1
            Loop
            reader.Close()
            connection.Close()
            reader = Nothing

            Dim vlDesktop As String
            vlDesktop = My.Computer.FileSystem.SpecialDirectories.Desktop
            oLibro.saveas(vlDesktop & "\PxNoAsistió.xlsx")
        Catch ex As Exception
            ' On any failure, including the save, the message is shown and Excel is still made
            ' visible below.
            MsgBox("No se pudo generar el reporte: " & ex.Message)
        Finally
            ' reader was set to Nothing after the normal close, so it is closed here only when the
            ' loop was interrupted.
            If reader IsNot Nothing Then reader.Close()
            connection.Close()
        End Try
        oExcel.visible = True
    End Sub

    Private Sub Label1_Click(sender As Object, e As EventArgs) Handles Label1.Click

    End Sub
    Private Sub ENVIARCONFIRMACIÓNWAToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ENVIARCONFIRMACIÓNWAToolStripMenuItem.Click
        Dim pic As Integer
        Dim pid As Integer
        Dim mens As String
        Dim telefono As String
        Dim horas As String()
        ReDim horas(2)
        ' Columns below index 4 are rejected. The rest map to cubicle numbers by subtracting 3, so
        ' column 4 is cubicle 1. The row's id comes from cell 2.
        pic = xLista.CurrentCell.ColumnIndex
        If pic < 4 Then
            MsgBox("No ha seleccionado un cubículo válido")
            Exit Sub
        End If
        pic = pic - 3
        pid = xLista.CurrentRow.Cells(2).Value
        SacaDatos(xFechaConsulta.Tag, xSucursal.Text, pic, pid)
        horas = Split(dato_Rango.Text, "-")
        'Formas de contacto NOTIFICACIONES
        If dato_mediocontacto.Text = "FACEBOOK" Then
            ' "NOTIFICACIONES" is the key used to look up the API credentials, not the
            ' appointment's branch.
            ConfirmacionWA("NOTIFICACIONES")
        End If

    End Sub
    Private Sub ConfirmacionWA(psSucursal As String)
        Dim sSucursal As String
        Dim sUrl As String = ""
        Dim sInst As String = ""
        Dim sApiKey As String = ""
        Dim sNumero As String = ""
        Dim sMsg As String = ""
        Dim sEspecialidad As String
        Dim sHoras As String = ""
        Dim sRango As String = ""

        sSucursal = psSucursal
        ' The send below happens only if URL, instance and key all come back non-empty from this
        ' lookup.
        Call SacaDatosEvolutionApi(sSucursal, sUrl, sInst, sApiKey)
        gsApiKey = sApiKey
        ' The instance name goes into a URL, so "Mi Instancia" becomes "Mi%20Instancia".
        sInst = Replace(sInst, " ", "%20")

        sender = New WhatsAppSender()
        ' This number has no "+", unlike the Excel export.
        sNumero = "521" & dato_telefono.Text
        '--ESPECIALIDAD
        sEspecialidad = dato_especialidad.Text
        ' Empty or "CONSULTA GENERAL" becomes "ODONTOLOGÍA GENERAL", "CX" becomes "CIRUGÍA", and
        ' any other specialty is used unchanged.
        If sEspecialidad = "" Or sEspecialidad = "CONSULTA GENERAL" Then sEspecialidad = "ODONTOLOGÍA GENERAL"
        If sEspecialidad <> "" AndAlso sEspecialidad <> "CONSULTA GENERAL" Then
            Select Case sEspecialidad
                Case "CX"
                    sEspecialidad = "CIRUGÍA"
                Case Else
                    sEspecialidad = sEspecialidad
            End Select
        Else
            sEspecialidad = "ODONTOLOGÍA GENERAL"
        End If

        ' Supplies the start time and range text inserted into the message from the period number.
        Call SacaHorarios(dato_Periodo.Text, sHoras, sRango)

        sMsg = "¡LISTO!, " & dato_ClienteNombre.Text & " TU CITA DE " & sEspecialidad & " YA QUEDO AGENDADA PARA EL DIA  " _
             & dato_Fecha.Text & " A LAS " & sHoras & "  HORAS (" & sRango & ") ¡TE ESPERAMOS CON MUCHO GUSTO !🦷✨ 🚫 PARA TU MEJOR ATENCIÓN -NO ESTAR PERMITIDO ACUDIR CON ACOMPAÑANTES🚫 "

        sMsg += "SALVO: "
        sMsg += "SI EL PACIENTE ES MENOR DE EDAD, ES FORZOSO TENER A UN TUTOR PRESENTE AÚN CUANDO ESTE TENGA 17 AÑOS 11 MESES CUMPLIDOS. ES OBLIGATORIO QUE ENTRE A CONSULTA CON SU TUTOR. .👩👦👨👧 "
        sMsg += "EN EL CASO DEL ADULTO MAYOR QUE REQUIERA ASISTENCIA SE LE PERMITIRÁ IR ACOMPAÑADO "
        sMsg += "En ambos casos solo se les permitirá acceso con una persona, si llegaran acompañados de más menores, recepción estará solicitando reagendar su cita ya que, por política, solo se le dará acceso al paciente y a  un acompañante únicamente en los casos antes mencionados. "
        ' ChrW(&H200D) is a zero-width joiner that fuses each person emoji with ⚕ into a single
        ' health-worker emoji.
        sMsg += " Si nuestros pacientes presentan síntomas de gripe o tos preferimos re programar tu visita, siempre con el objetivo de cuidar tu salud y la de todos nuestros Pacientes 👨🏻" & ChrW(&H200D) & "⚕👩🏻" & ChrW(&H200D) & "⚕ "
        If sUrl <> "" And sInst <> "" And sApiKey <> "" Then
            Call EnviarWA(sUrl, sInst, sApiKey, sMsg, sNumero)
        End If

    End Sub

    Private Sub CapacidadDisponiblesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CapacidadDisponiblesToolStripMenuItem.Click
        ' Opens the form's default instance without blocking.
        FrmCapacidadDisponibles.Show()
    End Sub


    ' Método asincrónico para enviar el mensaje
    Private Async Sub EnviarWA(ByVal psUrl As String, ByVal psInstancia As String, ByVal psApikey As String, _
                               ByVal psMensaje As String, ByVal psTelefono As String)

        ' Because this is Async Sub, ConfirmacionWA returns once the await starts, and the send
        ' finishes later.
        Await sender.EnviarMensajeAsync(psUrl, psInstancia, psApikey, psMensaje, psTelefono)
    End Sub

End Class
