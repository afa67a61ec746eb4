Imports System.Configuration
Imports System.Data.SqlClient
Module Main
    ' Connection strings come from the program's config file (App.config beside the exe).
    Public gsConexion As String = LeeConexion("gsConexion")
    Public gsConn As String = LeeConexion("gsConn")
    ' Session values, set by FrmLogin.
    Public gsUsuario As String = ""
    Public gsRolUsuario As String = ""
    Public gsSucursal As String = ""
    ' Copied from fmsSucursales.apikey just before a WhatsAppSender is built.
    Public gsApiKey As String = ""

    ''' <summary>
    ''' Returns "" for a name missing from the config, so the module still initializes; the first
    ''' attempt to open a connection with that empty string then fails.
    ''' </summary>
    Private Function LeeConexion(psNombre As String) As String
        Dim xCadena As ConnectionStringSettings = ConfigurationManager.ConnectionStrings(psNombre)
        If xCadena Is Nothing Then Return ""
        Return xCadena.ConnectionString
    End Function

    ''' <summary>
    ''' Writes one movement row into fmsmovslog. The affected date may come as text or as a Date.
    ''' </summary>
    Public Function GrabaLog(pdFecha As Date, pdHora As Date, psSucursal As String, poFechaAfecta As Object,
                             piCubiculo As Integer, piPeriodo As Integer, psEstado As String, psEspecialidad As String,
                             piDuracion As Integer, psTelefono As String, psUsuario As String, psIdCita As String,
                             psMedioContacto As String) As Integer
        ' Returns the count from ExecuteNonQuery, 1 for the inserted row, and 0 on any failure;
        ' errors are swallowed without a message, so a failed log entry never interrupts the
        ' caller.
        Dim xSQL As String
        Dim xConexion As New SqlConnection(gsConexion)
        Dim xComando As SqlCommand
        Dim lsFechaAfecta As String

        ' A Date is formatted as yyyy-MM-dd; any other value passes as its text, and Nothing or
        ' DBNull becomes "" through the concatenation.
        If TypeOf poFechaAfecta Is Date Then
            lsFechaAfecta = Format(poFechaAfecta, "yyyy-MM-dd")
        Else
            lsFechaAfecta = poFechaAfecta & ""
        End If

        xSQL = "INSERT INTO fmsmovslog (fecha, hora, sucursal, fecha_afecta, cubiculo, periodo, ESTADO, especialidad, duracion,"
        xSQL &= " telefono, usuario, id_cita, mediocontacto) VALUES (@fecha, @hora, @sucursal, @fecha_afecta, @cubiculo, @periodo,"
        xSQL &= " @estado, @especialidad, @duracion, @telefono, @usuario, @id_cita, @mediocontacto)"
        xComando = New SqlCommand(xSQL, xConexion)
        xComando.Parameters.AddWithValue("@fecha", Format(pdFecha, "yyyy-MM-dd"))
        xComando.Parameters.AddWithValue("@hora", Format(pdHora, "HH:mm:ss"))
        ' Concatenating "" turns a Nothing string into "", so every text parameter carries a
        ' value.
        xComando.Parameters.AddWithValue("@sucursal", psSucursal & "")
        xComando.Parameters.AddWithValue("@fecha_afecta", lsFechaAfecta)
        xComando.Parameters.AddWithValue("@cubiculo", piCubiculo)
        xComando.Parameters.AddWithValue("@periodo", piPeriodo)
        xComando.Parameters.AddWithValue("@estado", psEstado & "")
        xComando.Parameters.AddWithValue("@especialidad", psEspecialidad & "")
        xComando.Parameters.AddWithValue("@duracion", piDuracion)
        xComando.Parameters.AddWithValue("@telefono", psTelefono & "")
        xComando.Parameters.AddWithValue("@usuario", psUsuario & "")
        xComando.Parameters.AddWithValue("@id_cita", psIdCita & "")
        xComando.Parameters.AddWithValue("@mediocontacto", psMedioContacto & "")
        Try
            xConexion.Open()
            GrabaLog = xComando.ExecuteNonQuery()
        Catch ex As Exception
            GrabaLog = 0
        End Try
        xConexion.Close()
        xComando = Nothing

    End Function

    ''' <summary>
    ''' Records a successful login of the current user.
    ''' </summary>
    Public Sub GrabaRegistrosLogin()
        ' Needs the session globals set by FrmLogin; before a login it writes an empty user and
        ' branch. Today is both the movement date and the affected date.
        GrabaLog(Today, Now, gsSucursal, Today, 0, 0, "LOGIN", "", 0, "", gsUsuario, "", "")
    End Sub

    ''' <summary>
    ''' A process runs once per date: gtConfig keeps one row per process name, with the last date
    ''' processed in valor2.
    ''' </summary>
    Public Function ProcesoNuevo(pdFecha As Date, psProceso As String) As Boolean
        ' True when the process has no row, no value or a value that is not a date, and when the
        ' stored date is earlier than pdFecha's date; False on the same or a later date, and also
        ' on a query error, so a process is skipped when its state cannot be read. Running the
        ' process and then GrabaProceso with the same date makes the next call that day return
        ' False.
        Dim xConexion As New SqlConnection(gsConexion)
        Dim xComando As New SqlCommand("SELECT valor2 FROM gtConfig WHERE parametro=@parametro", xConexion)
        Dim xValor As Object

        xComando.Parameters.AddWithValue("@parametro", psProceso)
        ProcesoNuevo = True
        Try
            xConexion.Open()
            xValor = xComando.ExecuteScalar()
            If Not IsNothing(xValor) AndAlso Not IsDBNull(xValor) AndAlso IsDate(xValor) Then
                ProcesoNuevo = CDate(xValor) < pdFecha.Date
            End If
        Catch ex As Exception
            MsgBox("Error " & ex.Message)
            ProcesoNuevo = False
        End Try
        xConexion.Close()

    End Function

    ''' <summary>
    ''' Updates the process row and, when none was updated, inserts it on the same open connection,
    ''' reusing both parameters with the new command text; the date is stored as yyyy-MM-dd text,
    ''' which ProcesoNuevo reads back with IsDate and CDate.
    ''' </summary>
    Public Sub GrabaProceso(pdFecha As Date, psProceso As String)
        Dim xConexion As New SqlConnection(gsConexion)
        Dim xComando As New SqlCommand("UPDATE gtConfig SET valor2=@valor2 WHERE parametro=@parametro", xConexion)

        xComando.Parameters.AddWithValue("@valor2", Format(pdFecha, "yyyy-MM-dd"))
        xComando.Parameters.AddWithValue("@parametro", psProceso)
        Try
            xConexion.Open()
            If xComando.ExecuteNonQuery() = 0 Then
                xComando.CommandText = "INSERT INTO gtConfig (parametro, valor2) VALUES (@parametro, @valor2)"
                xComando.ExecuteNonQuery()
            End If
        Catch ex As Exception
            MsgBox("Error " & ex.Message)
        End Try
        xConexion.Close()

    End Sub

    ''' <summary>
    ''' The WhatsApp API settings of a fmsSucursales row; empty when the row is missing.
    ''' </summary>
    Public Sub SacaDatosEvolutionApi(psSucursal As String, ByRef psUrl As String, ByRef psInstancia As String, ByRef psApiKey As String)
        Dim xConexion As New SqlConnection(gsConexion)
        Dim xComando As New SqlCommand("SELECT urlserver, instancia, apikey FROM fmsSucursales WHERE nombre=@nombre", xConexion)
        Dim xReader As SqlDataReader

        ' The outputs are emptied first, so a missing branch row or any database error, which is
        ' swallowed without a message, leaves all three as "".
        psUrl = ""
        psInstancia = ""
        psApiKey = ""
        xComando.Parameters.AddWithValue("@nombre", psSucursal)
        Try
            xConexion.Open()
            xReader = xComando.ExecuteReader
            If xReader.Read() Then
                psUrl = xReader("urlserver") & ""
                psInstancia = xReader("instancia") & ""
                psApiKey = xReader("apikey") & ""
            End If
            xReader.Close()
        Catch ex As Exception
        End Try
        xConexion.Close()

    End Sub

    ''' <summary>
    ''' The start time ("09:00") and the range ("09:00-09:15") of an agenda period.
    ''' </summary>
    Public Sub SacaHorarios(psPeriodo As String, ByRef psHoras As String, ByRef psRango As String)
        Dim xConexion As New SqlConnection(gsConexion)
        ' Takes the rango of any one row with that period, as TOP 1 has no ORDER BY, so it relies
        ' on every row of a period carrying the same range.
        Dim xComando As New SqlCommand("SELECT TOP 1 rango FROM fsAgendaCitas WHERE periodo=@periodo", xConexion)
        Dim xValor As Object

        psHoras = ""
        psRango = ""
        xComando.Parameters.AddWithValue("@periodo", psPeriodo)
        Try
            xConexion.Open()
            xValor = xComando.ExecuteScalar()
            If Not IsNothing(xValor) AndAlso Not IsDBNull(xValor) Then
                psRango = CStr(xValor)
                ' The start time is the text before the first hyphen, and a range with no hyphen
                ' is returned whole; with no row or on an error both outputs stay "".
                psHoras = Split(psRango, "-")(0)
            End If
        Catch ex As Exception
        End Try
        xConexion.Close()

    End Sub
End Module
