Imports System.Data.SqlClient
Public Class FrmCubiculos

    ''' <summary>
    ''' Loading the form fills the grid first, so MenuModificar has rows to read from.
    ''' </summary>
    Private Sub FrmCubiculos_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LlenaGrid()

    End Sub

    ''' <summary>
    ''' Reloads every row of the cubicle table into xLista, sorted by clinic id, then cubicle, then
    ''' shift. The column names that MenuModificar reads come from this SELECT *. It runs on load
    ''' and after each successful save.
    ''' </summary>
    Private Sub LlenaGrid()
        Dim Sql As String = "SELECT * from RALVIDORClinicasCubs order by id_clinica, cubiculo, turno"
        Dim conn As New SqlConnection(gsConexion)
        conn.Open()
        Dim myCommand As New SqlCommand
        myCommand.CommandText = Sql
        myCommand.CommandType = CommandType.Text
        myCommand.Connection = conn
        Dim adapter As SqlDataAdapter

        adapter = New SqlDataAdapter(myCommand)

        Dim ds As New DataSet
        ' Fill on a connection that is already open leaves it open, hence the explicit Close after
        ' it.
        adapter.Fill(ds)
        conn.Close()
        ' Binding the table's DefaultView lets the grid sort its own copy without another trip to
        ' the database.
        xLista.DataSource = ds.Tables(0).DefaultView
        xLista.Refresh()

    End Sub

    Private Sub MenuAgregar_Click(sender As Object, e As EventArgs) Handles MenuAgregar.Click
        ' lblAccion holds the mode that xGuardar_Click checks to choose between insert and update.
        lblAccion.Text = "AGREGAR"
        Limpiar()
        pCapturar.Visible = True
    End Sub

    ''' <summary>
    ''' Resets the five selection combos to their first item. Setting xSelClinicas and xSelTurno
    ''' also raises their change handlers, which reload the OG list and the shift hours.
    ''' </summary>
    Private Sub Limpiar()
        ' An empty combo makes SelectedIndex = 0 throw, so errors are skipped and the remaining
        ' combos are still reset.
        On Error Resume Next
        xSelClinicas.SelectedIndex = 0
        xSelCubiculo.SelectedIndex = 0
        xSelDescanso.SelectedIndex = 0
        xSelOG.SelectedIndex = 0
        xSelTurno.SelectedIndex = 0

        On Error GoTo 0

    End Sub

    ''' <summary>
    ''' Rebuilds the OG combo from the active doctors whose specialty is GENERAL in the branch of
    ''' the chosen clinic.
    ''' </summary>
    Private Sub CargaOG()
        If xSelClinicas.Text = "" Then
            Exit Sub
        End If
        Dim conn As New SqlConnection(gsConexion)
        Dim rs As SqlDataReader
        Dim Sql As String = ""
        Dim sMiNombre As String

        xSelOG.Items.Clear()

        'Vamos a llenar el combo, para ello solo traemos las OG
        Dim sNomSucursal As String = Mid(xSelClinicas.Text, 3)
        Sql = "Select id,doc_nombre NOMBRE from fmsdoctores where  doc_especialidad='GENERAL' and doc_sucursal=@sucursal "
        Sql &= " And Activo='SI' Order by doc_nombre "

        Dim cmd As SqlCommand = New SqlCommand(Sql, conn)
        cmd.Parameters.AddWithValue("@sucursal", sNomSucursal)
        Try
            conn.Open()
            rs = cmd.ExecuteReader()
            Do While rs.Read()
                ' Each item is stored as id, hyphen, name, which is the format that Guarda_Agregar
                ' and Guarda_Modificar split back apart.
                sMiNombre = rs("id") & "-" & rs("NOMBRE")
                xSelOG.Items.Add(sMiNombre)
            Loop
            rs.Close()
            conn.Close()
            rs = Nothing

        Catch ex As Exception
            conn.Close()
            MsgBox("No hay Odontólogos Generales asignadas a esa sucursal")
        End Try
    End Sub

    Private Sub xSelClinicas_SelectedIndexChanged(sender As Object, e As EventArgs) Handles xSelClinicas.SelectedIndexChanged
        'Evento que activa al momento de seleccionar la clinica.
        'Su objetivo es filtrar los las OG que trabajan en Dicha sucursal.
        'Esta salida se guarda en el combo de OG
        CargaOG()


    End Sub

    ''' <summary>
    ''' The checks run in order and stop at the first gap. Only the OG may be left blank, and only
    ''' after the user confirms. The start, end, last-appointment and lunch-time fields are not
    ''' checked.
    ''' </summary>
    Private Sub xGuardar_Click(sender As Object, e As EventArgs) Handles xGuardar.Click
        If xSelClinicas.Text = "" Then
            MsgBox("Seleccione una Clínica")
            Exit Sub
        End If

        If xSelCubiculo.Text = "" Then
            MsgBox("Seleccione un cubículo")
            Exit Sub
        End If

        If xSelTurno.Text = "" Then
            MsgBox("Seleccione un turno")
            Exit Sub
        End If

        If xSelOG.Text = "" Then
            If MsgBox("No ha seleccionado un Odontólogo para el cubículo, ¿desea continuar de todas maneras?", MsgBoxStyle.YesNo) <> MsgBoxResult.Yes Then
                Exit Sub
            End If
        End If

        If xSelDescanso.Text = "" Then
            MsgBox("Seleccione el día de descanso del cubículo")
            Exit Sub
        End If

        ' Any label text other than AGREGAR, which MenuAgregar sets, is treated as an update.
        If lblAccion.Text = "AGREGAR" Then
            Call Guarda_Agregar()
        Else
            Call Guarda_Modificar()
        End If

    End Sub

    ''' <summary>
    ''' The update path requires that the clinic, cubicle and shift triple already exists, then
    ''' rewrites all columns of that row.
    ''' </summary>
    Private Sub Guarda_Modificar()
        Dim Inserta As String
        Dim idClinica As Integer
        Dim nombreClinica As String

        ' ExisteRegistro also returns False when its query fails, so a database error here shows
        ' the not-exists message.
        If ExisteRegistro() = False Then
            MsgBox("El cubículo para esa clínica no existe, si desea hacer algún cambio favor de cerrar este cuadro y seleccionar MODIFICAR")
            Exit Sub
        End If

        ' Only the first character is taken as the clinic id and the text from index 2 as its
        ' name, so "3-Centro" gives 3 and "Centro".
        idClinica = CInt(xSelClinicas.Text.Substring(0, 1))
        nombreClinica = xSelClinicas.Text.Substring(2)
        Dim idCub As Integer = CInt(xSelCubiculo.Text)
        Dim idTurno As String = xSelTurno.Text
        Dim idOG() As String
        ' "15-Ana Ruiz" splits into "15" and "Ana Ruiz". An empty OG text gives one empty element,
        ' so the id and the name both go in as empty strings. A name with its own hyphen keeps
        ' only the part before that hyphen.
        idOG = xSelOG.Text.Split("-")

        Inserta = "UPDATE RALVIDORClinicasCubs SET id_clinica= @idClinica"
        Inserta &= ", nombre_clinica=@nombreClinica, "
        Inserta &= " cubiculo=@cubiculo,"
        Inserta &= " turno=@turno,"
        Inserta &= " horainicio=@horainicio,"
        Inserta &= " horafin=@horafin,"
        Inserta &= " ultimacita=@ultimacita,"
        Inserta &= " id_OG=@idOG ,"
        Inserta &= " nombre_og=@nombreOG,"
        Inserta &= " horaComida=@horaComida,"
        Inserta &= " diaDescanso=@diaDescanso "
        ' The WHERE reuses the same parameters as the SET. The row matched is therefore the one
        ' whose clinic name, cubicle and shift equal the values now selected, and those three
        ' columns keep their values.
        Inserta &= " WHERE nombre_clinica=@nombreClinica and cubiculo=@cubiculo and turno=@turno "
        Dim conn As New SqlConnection(gsConexion)
        Try

            Dim cmd As SqlCommand = New SqlCommand(Inserta, conn)
            cmd.Parameters.AddWithValue("@idClinica", idClinica)
            cmd.Parameters.AddWithValue("@nombreClinica", nombreClinica)
            cmd.Parameters.AddWithValue("@cubiculo", idCub)
            cmd.Parameters.AddWithValue("@turno", idTurno)
            cmd.Parameters.AddWithValue("@horainicio", xHoraInicio.Text)
            cmd.Parameters.AddWithValue("@horafin", xHoraFin.Text)
            cmd.Parameters.AddWithValue("@ultimacita", xHoraUltima.Text)
            cmd.Parameters.AddWithValue("@idOG", idOG(0))
            cmd.Parameters.AddWithValue("@nombreOG", If(idOG.Length > 1, idOG(1), ""))
            cmd.Parameters.AddWithValue("@horaComida", xSelHoraComida.Text)
            cmd.Parameters.AddWithValue("@diaDescanso", xSelDescanso.Text)

            conn.Open()
            cmd.ExecuteNonQuery()
            conn.Close()
            cmd = Nothing
            MsgBox("Los datos se guardaron con éxito")

        Catch ex As Exception
            conn.Close()
            MsgBox("ERROR " + ex.Message)
            Exit Sub
        End Try
        ' This runs only after a successful save. The panel stays open and the grid is reloaded
        ' from the database.
        Limpiar()
        LlenaGrid()
    End Sub

    ''' <summary>
    ''' The insert path refuses when the clinic, cubicle and shift triple already exists. It then
    ''' builds the same values as Guarda_Modificar and inserts one row.
    ''' </summary>
    Private Sub Guarda_Agregar()
        Dim Inserta As String
        Dim idClinica As Integer
        Dim nombreClinica As String

        ' If the existence check itself fails it returns False, and the insert is attempted
        ' anyway.
        If ExisteRegistro() = True Then
            MsgBox("El cubículo para esa clínica ya existe, si desea hacer algún cambio favor de cerrar este cuadro y seleccionar MODIFICAR")
            Exit Sub
        End If

        idClinica = CInt(xSelClinicas.Text.Substring(0, 1))
        nombreClinica = xSelClinicas.Text.Substring(2)
        Dim idCub As Integer = CInt(xSelCubiculo.Text)
        Dim idTurno As String = xSelTurno.Text
        Dim idOG() As String
        idOG = xSelOG.Text.Split("-")

        Inserta = "INSERT INTO RALVIDORClinicasCubs  (id_clinica,nombre_clinica, cubiculo, turno, horainicio,horafin, ultimacita,id_OG,nombre_og,horaComida,diaDescanso) "
        Inserta &= " Values(@idClinica,@nombreClinica,@cubiculo,@turno,@horainicio,@horafin"
        Inserta &= ",@ultimacita,@idOG,@nombreOG,@horaComida,@diaDescanso)"

        Dim conn As New SqlConnection(gsConexion)
        Try

            Dim cmd As SqlCommand = New SqlCommand(Inserta, conn)
            cmd.Parameters.AddWithValue("@idClinica", idClinica)
            cmd.Parameters.AddWithValue("@nombreClinica", nombreClinica)
            cmd.Parameters.AddWithValue("@cubiculo", idCub)
            cmd.Parameters.AddWithValue("@turno", idTurno)
            cmd.Parameters.AddWithValue("@horainicio", xHoraInicio.Text)
            cmd.Parameters.AddWithValue("@horafin", xHoraFin.Text)
            cmd.Parameters.AddWithValue("@ultimacita", xHoraUltima.Text)
            cmd.Parameters.AddWithValue("@idOG", idOG(0))
            cmd.Parameters.AddWithValue("@nombreOG", If(idOG.Length > 1, idOG(1), ""))
            cmd.Parameters.AddWithValue("@horaComida", xSelHoraComida.Text)
            cmd.Parameters.AddWithValue("@diaDescanso", xSelDescanso.Text)

            conn.Open()
            cmd.ExecuteNonQuery()
            conn.Close()
            cmd = Nothing
            MsgBox("Los datos se guardaron con éxito")

        Catch ex As Exception
            conn.Close()
            MsgBox("ERROR " + ex.Message)
            Exit Sub
        End Try
        ' As in Guarda_Modificar, this is reached only after a successful insert, and the panel
        ' stays open for the next entry.
        Limpiar()
        LlenaGrid()
    End Sub

    ''' <summary>
    ''' Returns True when at least one row matches the selected clinic name, cubicle and shift. The
    ''' same triple is the key in the update's WHERE clause.
    ''' </summary>
    Private Function ExisteRegistro() As Boolean
        Dim conn As New SqlConnection(gsConexion)
        Dim rs As SqlDataReader
        Dim Sql As String = ""
        Dim nombreClinica As String
        nombreClinica = xSelClinicas.Text.Substring(2)
        Dim idCub As Integer = CInt(xSelCubiculo.Text)
        Dim idTurno As String = xSelTurno.Text
        'Validamos que no exista el cubiculo, turno, clínica
        Sql = "Select * from ralvidorClinicasCubs where nombre_clinica=@nombreClinica and cubiculo=@cubiculo and turno=@turno "


        Dim cmd As SqlCommand = New SqlCommand(Sql, conn)
        cmd.Parameters.AddWithValue("@nombreClinica", nombreClinica)
        cmd.Parameters.AddWithValue("@cubiculo", idCub)
        cmd.Parameters.AddWithValue("@turno", idTurno)
        ' Assigning to the function name sets the return value. False stands unless a row is read,
        ' including when the query throws.
        ExisteRegistro = False
        Try
            conn.Open()
            rs = cmd.ExecuteReader()
            ' One row is enough, so the loop leaves after the first read.
            Do While rs.Read()
                ExisteRegistro = True
                Exit Do
            Loop
            rs.Close()
            conn.Close()
            rs = Nothing

        Catch ex As Exception
            conn.Close()

        End Try


    End Function

    ''' <summary>
    ''' Copies the start, end and last-appointment times of the chosen shift from fmsturnos into the
    ''' capture fields. The save methods store them from there.
    ''' </summary>
    Private Sub xSelTurno_SelectedIndexChanged(sender As Object, e As EventArgs) Handles xSelTurno.SelectedIndexChanged
        Dim conn As New SqlConnection(gsConexion)
        Dim rs As SqlDataReader
        Dim Sql As String = ""
        Dim idTurno As String
        idTurno = xSelTurno.Text
        Sql = "Select * from fmsturnos where  turno=@turno"
        Dim cmd As SqlCommand = New SqlCommand(Sql, conn)
        cmd.Parameters.AddWithValue("@turno", idTurno)
        Try
            conn.Open()
            rs = cmd.ExecuteReader()
            ' Only the first matching row is used. When there is none, reading a column throws and
            ' the catch leaves the time fields as they were.
            rs.Read()
            xHoraInicio.Text = rs("horainicio")
            xHoraFin.Text = rs("horafin")
            xHoraUltima.Text = rs("horaultima")
            rs.Close()
            conn.Close()
            rs = Nothing
        Catch ex As Exception
            conn.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Hides the panel without clearing it. MenuAgregar resets the fields through Limpiar, and
    ''' MenuModificar overwrites them.
    ''' </summary>
    Private Sub xCancelar_Click(sender As Object, e As EventArgs) Handles xCancelar.Click
        pCapturar.Visible = False
    End Sub

    ''' <summary>
    ''' The selected shift in the capture panel, saved by Guarda_Modificar.
    ''' </summary>
    Private Sub MenuModificar_Click(sender As Object, e As EventArgs) Handles MenuModificar.Click
        ' With no current grid row there is nothing to load, so the panel is not opened.
        If xLista.CurrentRow Is Nothing Then Exit Sub
        Dim xRen As DataGridViewRow = xLista.CurrentRow
        ' Setting the clinic text can raise CargaOG, which clears the OG list, so the OG text is
        ' assigned after it. Likewise, the stored hours are written after the shift so they
        ' replace the ones its change handler loads from fmsturnos.
        xSelClinicas.Text = xRen.Cells("id_clinica").Value & "-" & xRen.Cells("nombre_clinica").Value
        xSelCubiculo.Text = xRen.Cells("cubiculo").Value
        xSelTurno.Text = xRen.Cells("turno").Value
        xHoraInicio.Text = xRen.Cells("horainicio").Value
        xHoraFin.Text = xRen.Cells("horafin").Value
        xHoraUltima.Text = xRen.Cells("ultimacita").Value
        ' Rebuilds the "id-name" form that the save methods split on the hyphen.
        xSelOG.Text = xRen.Cells("id_OG").Value & "-" & xRen.Cells("nombre_og").Value
        xOGid.Text = xRen.Cells("id_OG").Value
        xSelHoraComida.Text = xRen.Cells("horaComida").Value
        xSelDescanso.Text = xRen.Cells("diaDescanso").Value
        ' Switches the mode so the next save goes through Guarda_Modificar.
        lblAccion.Text = "MODIFICAR"
        pCapturar.Visible = True
    End Sub

    Private Sub MenuSalir_Click(sender As Object, e As EventArgs) Handles MenuSalir.Click
        Me.Close()
    End Sub
End Class
