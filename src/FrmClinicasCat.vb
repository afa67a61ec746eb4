' Maintains the rows of the fmsSucursales table from a form. The branch names are loaded into
' xSucursal when the form opens and again after each save. xMostrar fills the URL, instance and
' key boxes for the chosen name, and xAgregar opens xNuevaSuc for entering a new name.
' xGuardar.Tag holds the pending mode, "NUEVA" or "ACTUALIZAR", and Guardar reads it to choose
' between INSERT and UPDATE. xGuardar_Click first resets that Tag from xNuevaSuc.Enabled.
Imports System.Data.SqlClient
Public Class FrmClinicasCat
    Private Sub FrmClinicasCat_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        CargaSucs()
        xSucursal.Focus()

    End Sub

    Private Sub CargaSucs()
        Dim con As New SqlConnection(gsConexion)
        Dim rec As SqlDataReader
        Dim cmdS As String = ""
        Dim xCon As New SqlConnection(gsConexion)

        xSucursal.Items.Clear()
        ' Rows come back ordered by id, so the list shows names in id order, not alphabetically.
        cmdS = "Select * from fmsSucursales order by id"
        Dim sc As New SqlCommand(cmdS, xCon)
        Try
            xCon.Open()
            rec = sc.ExecuteReader
            While rec.Read = True
                xSucursal.Items.Add(rec("nombre"))
            End While
            rec.Close()
            xCon.Close()
            ' Each successful reload puts the form back in update mode.
            xGuardar.Tag = "ACTUALIZAR"
        Catch ex As Exception
            con.Close()
            MsgBox("No se encuentran datos de sucursales o clínicas")
        End Try
        ' The blank item is appended last on both the success and the failure path.
        xSucursal.Items.Add("")
    End Sub

    Private Sub Limpiar()
        xSucursal.Text = ""
        xURLServer.Text = ""
        xInstancia.Text = ""
        xApiKey.Text = ""
        xNuevaSuc.Enabled = False
        xNuevaSuc.Text = ""
        xNuevaSuc.Tag = ""
    End Sub

    Private Sub CargaDatos()
        Dim con As New SqlConnection(gsConexion)
        Dim rec As SqlDataReader
        Dim cmdS As String = ""
        Dim xCon As New SqlConnection(gsConexion)

        xNuevaSuc.Text = ""
        xNuevaSuc.Enabled = False
        xURLServer.Text = ""
        xInstancia.Text = ""
        xApiKey.Text = ""
        ' Rows are matched by name and only the first row read is shown, so duplicate names show
        ' whichever row the server returns first.
        cmdS = "Select * from fmsSucursales where nombre=@nombre "
        Dim sc As New SqlCommand(cmdS, xCon)
        sc.Parameters.AddWithValue("@nombre", xSucursal.Text)
        Try
            xCon.Open()
            rec = sc.ExecuteReader
            ' If no row matches, Read returns False and the column reads below throw. A NULL
            ' column also throws when assigned to Text. Either way the catch shows the message and
            ' leaves the boxes blank.
            rec.Read()
            xURLServer.Text = rec("urlserver")
            xInstancia.Text = rec("instancia")
            xApiKey.Text = rec("apikey")
            rec.Close()
            xCon.Close()
            xGuardar.Tag = "ACTUALIZAR"
        Catch ex As Exception
            xCon.Close()
            MsgBox("No se encuentran datos para esta clínica")
        End Try
    End Sub

    Private Sub xMostrar_Click(sender As Object, e As EventArgs) Handles xMostrar.Click
        CargaDatos()
    End Sub

    Private Sub xAgregar_Click(sender As Object, e As EventArgs) Handles xAgregar.Click
        Limpiar()
        MessageBox.Show("Capture el nombre de la sucursal y los datos correspondientes")
        xNuevaSuc.Enabled = True
        xGuardar.Tag = "NUEVA"
        xNuevaSuc.Focus()
    End Sub

    Private Sub xNuevaSuc_TextChanged(sender As Object, e As EventArgs) Handles xNuevaSuc.TextChanged
    End Sub

    ''' <summary>
    ''' Leaving the new-name box sends focus straight to the URL box.
    ''' </summary>
    Private Sub xNuevaSuc_LostFocus(sender As Object, e As EventArgs) Handles xNuevaSuc.LostFocus
        xURLServer.Focus()
    End Sub

    Private Sub xGuardar_Click(sender As Object, e As EventArgs) Handles xGuardar.Click
        ' Only xAgregar enables xNuevaSuc, and Limpiar and CargaDatos disable it. That flag, not
        ' the earlier Tag, decides the save mode.
        If xNuevaSuc.Enabled = True Then
            xGuardar.Tag = "NUEVA"
            If xNuevaSuc.Text = "" Then
                MessageBox.Show("Por favor anote el nombre de la Clinica/Sucursal y vuelva a intentar")
                xNuevaSuc.Focus()
                Exit Sub
            End If
        Else
            xGuardar.Tag = "ACTUALIZAR"
        End If
        ' res becomes "SI" only when all three boxes are non-empty; otherwise the user must
        ' confirm saving blanks.
        Dim res As String = "NO"
        If xURLServer.Text <> "" Then
            If xInstancia.Text <> "" Then
                If xApiKey.Text <> "" Then
                    res = "SI"
                End If
            End If
        End If
        If res = "NO" Then
            If MsgBox("Algunos de los campos requeridos no contienen información, ¿desea guardarlos de cualquier forma?",
                            MsgBoxStyle.YesNo, "Cuidado!!!") = MsgBoxResult.Yes Then
            Else
                Exit Sub
            End If
        End If
        ' The list reloads even when the save failed or changed no rows.
        Guardar()
        CargaSucs()
    End Sub

    Private Sub Guardar()
        Dim con As New SqlConnection(gsConexion)
        Dim cmd As String
        If xGuardar.Tag = "NUEVA" Then
            cmd = "INSERT INTO fmsSucursales " +
                    "(nombre, urlserver, instancia, apikey) Values(" +
                    "@nombre, @urlserver, @instancia, @apikey)"
        ElseIf xGuardar.Tag = "ACTUALIZAR" Then
            cmd = "UPDATE fmsSucursales set urlserver=@urlserver, instancia=@instancia, apikey=@apikey where nombre=@nombre"
        Else
            cmd = ""
            MessageBox.Show("No se especificó la operación a realizar, no se realizaron cambios en la BD")
            Exit Sub
        End If
        Dim sc As New SqlCommand(cmd, con)
        ' New rows take their name from xNuevaSuc. Updates key on the name in xSucursal, so a name
        ' that is not in the table updates zero rows.
        If xGuardar.Tag = "NUEVA" Then
            sc.Parameters.AddWithValue("@nombre", xNuevaSuc.Text)
        Else
            sc.Parameters.AddWithValue("@nombre", xSucursal.Text)
        End If
        sc.Parameters.AddWithValue("@urlserver", xURLServer.Text)
        sc.Parameters.AddWithValue("@instancia", xInstancia.Text)
        sc.Parameters.AddWithValue("@apikey", xApiKey.Text)

        Try
            con.Open()
            ' Zero affected rows ends here without clearing the form. The Finally block still
            ' closes the connection.
            If sc.ExecuteNonQuery() = 0 Then
                MessageBox.Show("No se encontró la sucursal, no se realizaron cambios en la BD")
                Exit Sub
            End If
            MessageBox.Show("La información se guardó con éxito")
            ' The form is cleared only after a save that changed at least one row.
            Limpiar()
        Catch ex As Exception
            MessageBox.Show("No se pudo guardar, error " + ex.Message)
        Finally
            con.Close()
        End Try
    End Sub

    Private Sub xSalir_Click(sender As Object, e As EventArgs) Handles xSalir.Click
        Me.Close()
    End Sub
    End Class
