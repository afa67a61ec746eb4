' Captures and saves one concentrated schedule row in FMSCONCENTRADO: year, month, day, specialty,
' specialist, comment list, clinic, start and end hour and hour count. The header label chooses
' the path: "AGREGAR" inserts a new row, "MODIFICAR" updates the row whose ID is in xRenID. The
' combo handlers keep the inputs consistent while typing: the month limits the day list, the
' specialty reloads the specialist list, and either hour recomputes the hour count. After a
' successful save, the filter button on FrmConcentradoEsp is clicked so that list shows the
' change, and this window closes.
Imports System.Data.SqlClient

Public Class FrmConcentradoCRUD
    ' Cleared by a save that is refused or fails, so the window stays open with what was typed.
    Private mbGrabado As Boolean

    ''' <summary>
    ''' Set mbGrabado to True before dispatching, so only a refused or failed save keeps the window
    ''' open. A header matching neither text saves nothing, yet still refreshes and closes.
    ''' </summary>
    Private Sub xGrabar_Click(sender As Object, e As EventArgs) Handles xGrabar.Click
        mbGrabado = True

        If lblEncabezado.Text = "MODIFICAR" Then
            Call ModificarRegistro()
        ElseIf lblEncabezado.Text = "AGREGAR" Then
            Call AgregaRegistro()
        End If
        ' Stop here when validation or the database call cleared the flag, leaving the typed
        ' values on screen.
        If Not mbGrabado Then Exit Sub
        ' Refreshes FrmConcentradoEsp through its default instance before this form goes away.
        FrmConcentradoEsp.xFiltrar.PerformClick()
        Me.Close()

    End Sub

    ''' <summary>
    ''' Builds a parameterized INSERT from the controls, runs it, then writes a log entry through
    ''' GrabaLog.
    ''' </summary>
    Private Sub AgregaRegistro()

        Dim miConexion As New SqlConnection(gsConexion)
        Dim myCommand As SqlCommand
        Dim sSQL As String = ""
        Dim nResultado As Integer
        Dim nID As Integer

        ' Day, month, year, specialty and specialist are required; comment, clinic and hours may
        ' be blank.
        If xMes.Text = "" Or xDia.Text = "" Or xAnio.Text = "" Or xEspecialidad.Text = "" Or xEspecialista.Text = "" Then
            MessageBox.Show("Datos incompletos, capture todos los datos necesarios y vuelva a intentar")
            mbGrabado = False
            Exit Sub
        End If
        ' Implicit conversion from text: a non-numeric xRenID, year or day throws here, outside
        ' the Try, so no message is shown and the flag stays set.
        nID = xRenID.Text

        Dim nAnio As Integer = xAnio.Text
        ' The month number comes from the list position, not the text: the first entry gives 1,
        ' the twelfth gives 12.
        Dim nMes As Integer = xMes.SelectedIndex + 1
        Dim sMes As String = xMes.Text
        Dim nDia As Integer = xDia.Text
        Dim sEspecialidad As String = xEspecialidad.Text
        Dim sEspecialista As String = xEspecialista.Text
        Dim sLista As String = xComentario.Text
        Dim sClinica As String = xClinica.Text
        Dim sHoraInicio As String = xHoraInicio.Text
        Dim sHoraFin As String = xHoraFin.Text
        Dim sHoras As String = xHoras.Text

        sSQL = "INSERT INTO  FMSCONCENTRADO (ANIO, MES_NUM, MES, DIA, ESPECIALIDAD, ESPECIALISTA, LISTA, CLINICA, INICIO, FIN,HORAS) "
        sSQL = sSQL & " VALUES(@ANIO, @MES_NUM, @MES, @DIA, @ESPECIALIDAD, @ESPECIALISTA, @LISTA,"
        sSQL = sSQL & "@CLINICA, @INICIO, @FIN, @HORAS)"

        myCommand = New SqlCommand(sSQL, miConexion)
        myCommand.Parameters.AddWithValue("@ANIO", xAnio.Text)
        myCommand.Parameters.AddWithValue("@MES_NUM", xMes.SelectedIndex + 1)
        myCommand.Parameters.AddWithValue("@MES", xMes.Text)
        myCommand.Parameters.AddWithValue("@DIA", nDia)
        myCommand.Parameters.AddWithValue("@ESPECIALIDAD", sEspecialidad)
        myCommand.Parameters.AddWithValue("@ESPECIALISTA", sEspecialista)
        myCommand.Parameters.AddWithValue("@LISTA", sLista)
        myCommand.Parameters.AddWithValue("@CLINICA", sClinica)
        myCommand.Parameters.AddWithValue("@INICIO", sHoraInicio)
        myCommand.Parameters.AddWithValue("@FIN", sHoraFin)
        myCommand.Parameters.AddWithValue("@HORAS", sHoras)
        ' GrabaLog runs inside the same Try, so an exception from it clears mbGrabado even though
        ' the row was already written.
        Try
            miConexion.Open()
            myCommand.ExecuteNonQuery()
            nResultado = GrabaLog(Today, Now, gsSucursal, Format(Today, "yyyy-MM-dd"), 0, 0, "Modificar Concentrados", " ", 1, "", gsUsuario, "", "")
        Catch ex As Exception
            MsgBox("ERROR " & Err.Description)
            mbGrabado = False
        End Try
        ' Also reached after a failed Open, where closing an unopened connection is harmless.
        miConexion.Close()

    End Sub

    ''' <summary>
    ''' Same validation and fields as the insert, but the UPDATE is keyed by the ID read from
    ''' xRenID.
    ''' </summary>
    Private Sub ModificarRegistro()

        Dim miConexion As New SqlConnection(gsConexion)
        Dim myCommand As SqlCommand
        Dim sSQL As String = ""
        Dim nResultado As Integer
        Dim nID As Integer

        If xMes.Text = "" Or xDia.Text = "" Or xAnio.Text = "" Or xEspecialidad.Text = "" Or xEspecialista.Text = "" Then
            MessageBox.Show("Datos incompletos, capture todos los datos necesarios y vuelva a intentar")
            mbGrabado = False
            Exit Sub
        End If
        nID = xRenID.Text

        Dim nAnio As Integer = xAnio.Text
        Dim nMes As Integer = xMes.SelectedIndex + 1
        Dim sMes As String = xMes.Text
        Dim nDia As Integer = xDia.Text
        Dim sEspecialidad As String = xEspecialidad.Text
        Dim sEspecialista As String = xEspecialista.Text
        Dim sLista As String = xComentario.Text
        Dim sClinica As String = xClinica.Text
        Dim sHoraInicio As String = xHoraInicio.Text
        Dim sHoraFin As String = xHoraFin.Text
        Dim sHoras As String = xHoras.Text

        ' The WHERE on ID limits the change to the row being edited; an ID matching no row updates
        ' nothing and raises no error.
        sSQL = "UPDATE FMSCONCENTRADO" & _
               " SET ANIO=@ANIO, " & _
               "MES_NUM=@MES_NUM, " & _
               "mes=@MES, " & _
               "dia=@DIA, " & _
               "especialidad=@ESPECIALIDAD, " & _
               "especialista=" & _
               "@ESPECIALISTA, " & _
               "clinica=@CLINICA," & _
               "LISTA=@LISTA, " & _
               "INICIO=@INICIO, " & _
               "FIN=@FIN, " & _
               "HORAS=@HORAS" & _
               " WHERE ID=@ID"

        myCommand = New SqlCommand(sSQL, miConexion)
        myCommand.Parameters.AddWithValue("@ANIO", nAnio)
        myCommand.Parameters.AddWithValue("@MES_NUM", nMes)
        myCommand.Parameters.AddWithValue("@MES", sMes)
        myCommand.Parameters.AddWithValue("@DIA", nDia)
        myCommand.Parameters.AddWithValue("@ESPECIALIDAD", sEspecialidad)
        myCommand.Parameters.AddWithValue("@ESPECIALISTA", sEspecialista)
        myCommand.Parameters.AddWithValue("@CLINICA", sClinica)
        myCommand.Parameters.AddWithValue("@LISTA", sLista)
        myCommand.Parameters.AddWithValue("@INICIO", sHoraInicio)
        myCommand.Parameters.AddWithValue("@FIN", sHoraFin)
        myCommand.Parameters.AddWithValue("@HORAS", sHoras)
        myCommand.Parameters.AddWithValue("@ID", nID)
        Try
            miConexion.Open()
            myCommand.ExecuteNonQuery()
            nResultado = GrabaLog(Today, Now, gsSucursal, Format(Today, "yyyy-MM-dd"), 0, 0, "Modificar Concentrados", " ", 1, "", gsUsuario, "", "")
        Catch ex As Exception
            MsgBox("ERROR " & Err.Description)
            mbGrabado = False
        End Try
        miConexion.Close()
        ' On success this refreshes and closes the form itself; xGrabar_Click then does the same
        ' after this returns.
        If Not mbGrabado Then Exit Sub

        FrmConcentradoEsp.xFiltrar.PerformClick()
        Me.Close()

    End Sub

    Private Sub xCancelar_Click(sender As Object, e As EventArgs) Handles xCancelar.Click
        Me.Close()
    End Sub

    Private Sub pCapturar_Paint(sender As Object, e As PaintEventArgs) Handles pCapturar.Paint

    End Sub

    ''' <summary>
    ''' Rebuilds the day list for the chosen month, so an earlier day selection is lost.
    ''' </summary>
    Private Sub xMes_SelectedIndexChanged(sender As Object, e As EventArgs) Handles xMes.SelectedIndexChanged

        xDia.Items.Clear()
        For i As Integer = 1 To 28
            xDia.Items.Add(i)
        Next

        ' Every month except FEBRERO gets 29 and 30, so February always offers 1 to 28.
        If xMes.Text <> "FEBRERO" Then
            xDia.Items.Add(29)
            xDia.Items.Add(30)
        End If

        ' Only these seven months get 31; ABRIL, for example, stops at 30.
        Select Case xMes.Text
            Case "ENERO", "MARZO", "MAYO", "JULIO", "AGOSTO", "OCTUBRE", "DICIEMBRE"
                xDia.Items.Add(31)
        End Select

        ' The trailing blank item lets the day be cleared, which the save validation then refuses.
        xDia.Items.Add("")

    End Sub

    ''' <summary>
    ''' Recomputes the hour count when the end hour changes, once both hours are chosen.
    ''' </summary>
    Private Sub xHoraFin_SelectedIndexChanged(sender As Object, e As EventArgs) Handles xHoraFin.SelectedIndexChanged

        If xHoraInicio.Text = "" Or xHoraFin.Text = "" Then
            Exit Sub
        End If

        ' Takes the first two characters as whole hours and ignores minutes: "09:30" to "17:00"
        ' gives 17 - 9 = 8.
        Dim hi As Integer = Mid(xHoraInicio.Text, 1, 2)
        Dim hf As Integer = Mid(xHoraFin.Text, 1, 2)

        ' No wrap past midnight: a start at 22 and an end at 02 give -20.
        Dim nHoras As Integer = hf - hi
        xHoras.Text = nHoras

    End Sub

    ''' <summary>
    ''' Same calculation as the end-hour handler, so changing either hour keeps xHoras current.
    ''' </summary>
    Private Sub xHoraInicio_SelectedIndexChanged(sender As Object, e As EventArgs) Handles xHoraInicio.SelectedIndexChanged

        If xHoraInicio.Text = "" Or xHoraFin.Text = "" Then
            Exit Sub
        End If

        Dim hi As Integer = Mid(xHoraInicio.Text, 1, 2)
        Dim hf As Integer = Mid(xHoraFin.Text, 1, 2)

        Dim nHoras As Integer = hf - hi
        xHoras.Text = nHoras

    End Sub

    ''' <summary>
    ''' Reloads the specialist list with the doctors of the chosen specialty, sorted by name.
    ''' </summary>
    Private Sub xEspecialidad_SelectedIndexChanged(sender As Object, e As EventArgs) Handles xEspecialidad.SelectedIndexChanged

        Dim miConexion As New SqlConnection(gsConexion)
        Dim MyReader As SqlDataReader
        Dim sSQL As String = ""

        ' Cleared first so doctors from the previous specialty never remain selectable.
        xEspecialista.Items.Clear()
        sSQL = "Select doc_nombre NOMBRE from fmsdoctores where " & _
               " doc_especialidad=@ESPECIALIDAD"
        sSQL = sSQL & " Order by doc_nombre "
        Dim myCommand As New SqlCommand(sSQL, miConexion)
        myCommand.Parameters.AddWithValue("@ESPECIALIDAD", xEspecialidad.Text)
        Try
            miConexion.Open()
            MyReader = myCommand.ExecuteReader()
            Do While MyReader.Read()
                Dim sDoctor As String
                ' Trimmed so padded names from the database show and save without trailing spaces.
                sDoctor = Trim(MyReader.Item("NOMBRE"))
                xEspecialista.Items.Add(sDoctor)
            Loop
            MyReader.Close()
            miConexion.Close()
            MyReader = Nothing
        Catch ex As Exception
            miConexion.Close()
            MsgBox("ERROR " & ex.Message)
        End Try
        ' The blank entry and empty text force a specialist to be picked again after the specialty
        ' changes; validation refuses a blank one.
        xEspecialista.Items.Add("")
        xEspecialista.Text = ""

    End Sub
End Class
