' Main menu form that unlocks its menu items after login according to the user's role, opens the
' other forms, and runs a once-a-day job after each successful login. The job compares valor2 of
' the gtConfig row NOCONF_ESPS with tomorrow's date. When valor2 is earlier, tomorrow's
' unconfirmed specialty appointments are copied into fmsnoconfirmadas, copied on into
' FmsPendientesEsp, and then cleared from fsAgendaCitas. After that, valor2 is set to tomorrow.
' The steps must run in that order, because each one reads the rows the previous one wrote or
' matched.
Imports System.Data.SqlClient
Public Class FrmMenu

    ''' <summary>
    ''' The login dialog runs modally and its outcome is read from xUserLogin. When that still shows
    ''' "No User", the menus are disabled and End terminates the application, so the code below runs
    ''' only after a successful login.
    ''' </summary>
    Private Sub xMnuLogin_Click(sender As Object, e As EventArgs) Handles xMnuLogin.Click
        FrmLogin.ShowDialog()
        If xUserLogin.Text = "No User" Then
            xMnuCatalogos.Enabled = False
            xMnuInicio.Enabled = False
            xMnuReportes.Enabled = False
            xMenuTickets.Enabled = False
            xMenuAsignaEspecs.Enabled = False
            End
        End If
        xMnuCatalogos.Enabled = True
        xMnuInicio.Enabled = True
        xMnuReportes.Enabled = True
        xMenuTickets.Enabled = True

        ' Only the GERENCIA and SISTEMAS roles, read from the shared gsRolUsuario, get the
        ' specialist calendar assignment menu; every other role has it disabled on each login.
        If gsRolUsuario = "GERENCIA" Or gsRolUsuario = "SISTEMAS" Then
            xMenuAsignaEspecs.Enabled = True
        Else
            xMenuAsignaEspecs.Enabled = False
        End If

        Call GrabaRegistrosLogin()
        ' The daily job is attempted after every login; its own date check keeps it from repeating
        ' for the same target day.
        Call ProcesosDiarios()
    End Sub

    Private Sub xMnuInicio_Click(sender As Object, e As EventArgs) Handles xMnuInicio.Click
        Dim xFechaToday As Date

        ' Formatting Today and converting it back gives today's date with no time part for the
        ' calendar.
        xFechaToday = CDate(Today.ToString("yyyy-MM-dd"))

        FrmAgDetalle.xCalendario.SetDate(xFechaToday)
        FrmAgDetalle.Show()

    End Sub

    Private Sub xMnuCatalogos_Click(sender As Object, e As EventArgs) Handles xMnuCatalogos.Click
        FrmCatalogos.Show()
    End Sub

    Private Sub xMnuSalir_Click(sender As Object, e As EventArgs) Handles xMnuSalir.Click
        Dim xRespuesta As MsgBoxResult

        ' Only a Yes answer ends the application.
        xRespuesta = MsgBox("¿Está seguro de que desea cerrar el programa?", MsgBoxStyle.YesNo Or MsgBoxStyle.Information)
        If xRespuesta = MsgBoxResult.Yes Then
            End
        End If

    End Sub

    Private Sub xMnuReportes_Click(sender As Object, e As EventArgs) Handles xMnuReportes.Click
        FrmReportes.Show()
    End Sub

    Private Sub xPanel_Paint(sender As Object, e As PaintEventArgs) Handles xPanel.Paint

    End Sub

    Private Sub FrmMenu_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    Private Sub FrmMenu_GotFocus(sender As Object, e As EventArgs) Handles MyBase.GotFocus

    End Sub

    Private Sub FrmMenu_Activated(sender As Object, e As EventArgs) Handles MyBase.Activated

        ' Activated fires each time the form becomes active, so the login dialog opens
        ' automatically while gsUsuario is empty.
        If gsUsuario = "" Then
            xMnuLogin.PerformClick()
        End If

    End Sub


    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        FrmConsulta.Show()
    End Sub

    Private Sub xMenu_ItemClicked(sender As Object, e As ToolStripItemClickedEventArgs) Handles xMenu.ItemClicked

    End Sub

    ''' <summary>
    ''' Decides whether the job is due. Example: on day D the target is D+1, and a stored valor2 of
    ''' D or earlier triggers Procesar, which stores D+1. Later logins on day D then compare D+1
    ''' &lt; D+1 and skip the job. If the NOCONF_ESPS row is missing or valor2 is not a date, the
    ''' exception is caught and the job is skipped.
    ''' </summary>
    Private Sub ProcesosDiarios()
        'Revisar si se ejecuta el proceso Diario
        Dim xConexion As New SqlConnection(gsConexion)
        Dim xReader As SqlDataReader
        Dim xSQL As String
        Dim xComando As SqlCommand
        Dim xValorActFecha As String
        Dim xValor2 As String
        Dim xValor2Fecha As Date, xFechaToday As Date

        xFechaToday = Today.AddDays(1)
        ' The same yyyy-MM-dd text serves as the @Fecha filter and as the new valor2.
        xValorActFecha = Format(xFechaToday, "yyyy-MM-dd")

        xSQL = "Select * from gtConfig Where parametro='NOCONF_ESPS'  "
        xComando = New SqlCommand(xSQL, xConexion)

        Try
            xConexion.Open()
            xReader = xComando.ExecuteReader
            xReader.Read()
            xValor2 = CStr(xReader("valor2"))

            xValor2Fecha = CDate(xValor2)


            If xValor2Fecha < xFechaToday Then
                Call Procesar("NOCONFIRMADOS_ESP", xValorActFecha)
            End If

            xReader.Close()
            xConexion.Close()
            xReader = Nothing

        Catch ex As Exception

        End Try
        xComando = Nothing


    End Sub

    Private Sub Procesar(ps_Proceso As String, ps_ValorAct As String)
        'Procesa
        Dim xSQL As String
        Dim xConexion As SqlConnection
        Dim xComando As SqlCommand

        ' The appointments are moved before valor2 is stamped; once stamped, ProcesosDiarios skips
        ' the job until the target date moves on.
        Call ProcesaNoConfirmadas(ps_ValorAct)

        xSQL = "UPDATE gtconfig SET valor2=@ValorAct "
        xSQL = xSQL & " WHERE parametro='NOCONF_ESPS' "

        xConexion = New SqlConnection(gsConexion)
        xComando = New SqlCommand(xSQL, xConexion)
        xComando.Parameters.AddWithValue("@ValorAct", ps_ValorAct)
        Try
            xConexion.Open()
            xComando.ExecuteNonQuery()
        Catch ex As Exception

        End Try
        xConexion.Close()
        xComando = Nothing


    End Sub

    Private Sub ProcesaNoConfirmadas(psFecha As String)
        Dim xsql As String = ""
        Dim xFecha As String = ""
        Dim xCnsl As String = ""
        'Se agregan las agendadas no confirmadas
        xFecha = psFecha
        ' Copies target-day agenda rows that have an appointment id, orden 1, a specialty other
        ' than CONSULTA GENERAL or blank, and state CITA POR CONFIRMAR. The agenda row id goes to
        ' idagenda, idpdtes is 0 and regStatus is 'EN PENDIENTES'.
        xsql = " insert into fmsnoconfirmadas (fecha, sucursal,cubiculo, dentista, periodo, rango, especialidad, cliente_clave, cliente_nombre, estado, notas"
        xsql &= " ,duracion,telefono, fsusuario, tipocita, calificacion, id_cita, mediocontacto, reasignaciones, orden, idagenda, idpdtes, regStatus)"
        xsql &= " Select fecha, sucursal,cubiculo, dentista, periodo, rango, especialidad, cliente_clave, cliente_nombre, estado, notas"
        xsql &= " ,duracion,telefono, fsusuario, tipocita, calificacion, id_cita, mediocontacto, reasignaciones, orden, id, 0 as idpdtes,  'EN PENDIENTES' regStatus from fsAgendaCitas "
        xsql = xsql & " where  fecha=@Fecha and id_cita <>'' and orden=1 and especialidad NOT in('CONSULTA GENERAL','') "
        xsql &= " And Estado='CITA POR CONFIRMAR'  ORDER BY FECHA, SUCURSAL, CUBICULO, PERIODO"
        Dim xconexion As New SqlConnection(gsConexion)
        Dim xComando As New SqlCommand(xsql, xconexion)
        xComando.Parameters.AddWithValue("@Fecha", xFecha)

        Try
            xconexion.Open()
            xComando.ExecuteNonQuery()

            System.Threading.Thread.Sleep(1000)
            ' Reads back from fmsnoconfirmadas with the same filter, so it picks up the rows just
            ' inserted. Sucursal becomes Clinica, tipocita becomes procedimiento, and dentista
            ' fills both dentista and Especialista. The fmsnoconfirmadas id is kept in idnocf,
            ' with regStatus 'PENDIENTE' and origen 'NO CONFIRMADOS'.
            xsql = "INSERT INTO FmsPendientesEsp (Fecha_Captura,Clinica,cubiculo,dentista,periodo,rango,especialidad,telefono,cliente_clave,"
            xsql &= "cliente_nombre,estado,notas,duracion,fsusuario,procedimiento,Calificacion,ID_CITA,medioContacto,reasignaciones,orden,"
            xsql &= "recep_login,Recepcionista,OG_Refiere,Telefono2,Especialista,Comentarios,regStatus,origen,sigmesllam,ultimodif,idnocf)"
            xsql &= " Select fecha,sucursal,cubiculo,dentista,periodo,rango,especialidad,telefono,cliente_clave,cliente_nombre,estado,notas,"
            xsql &= " duracion,fsusuario,tipocita,calificacion,id_cita,mediocontacto,reasignaciones,orden,'','','','',dentista,'','PENDIENTE',"
            xsql &= " 'NO CONFIRMADOS','',fsusuario,id FROM fmsnoconfirmadas "
            xsql = xsql & " where  fecha=@Fecha and id_cita <>'' and orden=1 and especialidad NOT in('CONSULTA GENERAL','') "
            xsql &= " And Estado='CITA POR CONFIRMAR'  ORDER BY FECHA, SUCURSAL, CUBICULO, PERIODO"

            Dim xConn As New SqlConnection(gsConexion)
            Dim xCmd As New SqlCommand(xsql, xConn)
            xCmd.Parameters.AddWithValue("@Fecha", xFecha)

            Try
                xConn.Open()
                xCmd.ExecuteNonQuery()
            Catch ex As Exception
                MsgBox("Error " & Err.Description)
                ' Without their copy in FmsPendientesEsp, freeing the slots below would lose the
                ' appointments.
                xConn.Close()
                xconexion.Close()
                Exit Sub
            End Try
            xConn.Close()
            xCmd = Nothing

            System.Threading.Thread.Sleep(500)
            ' The subquery has no orden=1 condition, so every agenda row sharing a matching
            ' id_cita is cleared, not only the first slot. Each such row becomes 'RESERVADO ' plus
            ' its dentist, with patient fields emptied and fsusuario set to 'SISTEMAS'.
            xCnsl = "update fsagendacitas Set estado='RESERVADO '+ dentista ,cliente_clave='', cliente_nombre='', notas='', duracion=1, telefono='',fsusuario='SISTEMAS' "
            xCnsl &= " , calificacion='',id_cita='', reasignaciones=0, orden=1 where id_cita in ("
            xCnsl = xCnsl & " Select distinct(id_cita) from fsAgendaCitas where  fecha=@Fecha and id_cita <>'' and especialidad NOT in('CONSULTA GENERAL','')"
            xCnsl &= " And Estado='CITA POR CONFIRMAR' )"

            Dim xConnCnsl As New SqlConnection(gsConexion)
            Dim xComandoCnsl As New SqlCommand(xCnsl, xConnCnsl)
            xComandoCnsl.Parameters.AddWithValue("@Fecha", xFecha)

            Try
                xConnCnsl.Open()
                xComandoCnsl.ExecuteNonQuery()
            Catch ex As Exception
                ' A failure here is only shown; the copies already written by the two inserts stay
                ' in place.
                MsgBox("Error " & Err.Description)
            End Try
            xConnCnsl.Close()
            xComandoCnsl = Nothing


        Catch ex As Exception
            MsgBox("Error " & Err.Description)
        End Try
        xconexion.Close()
        xComando = Nothing

    End Sub

    Private Sub xMenuTickets_Click(sender As Object, e As EventArgs) Handles xMenuTickets.Click
        FrmTicketsSoporte.Show()
    End Sub

    Private Sub xMenuAsignaEspecs_Click(sender As Object, e As EventArgs) Handles xMenuAsignaEspecs.Click
        FrmCalendariosEspecs.Show()
    End Sub
End Class
