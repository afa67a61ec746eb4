' Lists cancelled appointments for one date and branch in a grid, and can export the same rows to
' a new Excel workbook saved on the desktop. CargaGrid runs on load, binds the query result to
' xLista and stores the SQL text in xLista.Tag. The export handler reuses that stored SQL with
' parameter values read again from xFechaConsulta.Tag and xSucursal.Text, so CargaGrid must have
' run before an export. Excel is driven by late binding through CreateObject.
Imports System.Data
Imports System.Data.SqlClient

Public Class FrmListaCanceladas


    Private Sub FrmListaCanceladas_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        CargaGrid()
    End Sub

    Public Sub CargaGrid()
        Dim sSQL As String = ""
        Dim SQL1 As String = ""

        ' Keeps only rows with id>0 for the given date and branch, ordered by id; the PACIENTE
        ' alias is the column name the export later reads.
        SQL1 = "Select TELEFONO, CLIENTE_NOMBRE AS PACIENTE, ESTADO, NOTAS from fmscitascanceladas where id>0  AND FECHA=@FECHA"
        SQL1 &= " and SUCURSAL=@SUCURSAL Order by id"


        Try

            Using ConSQL As SqlConnection = New SqlConnection(gsConexion)

                ConSQL.Open()

                Dim CmdSQL = New SqlCommand

                CmdSQL.CommandText = SQL1
                CmdSQL.CommandType = CommandType.Text
                CmdSQL.Connection = ConSQL
                ' A Nothing Tag becomes an empty string, so the date parameter always carries a
                ' value.
                CmdSQL.Parameters.AddWithValue("@FECHA", If(xFechaConsulta.Tag, ""))
                CmdSQL.Parameters.AddWithValue("@SUCURSAL", xSucursal.Text)

                Dim AdpSQL As SqlDataAdapter = New SqlDataAdapter(CmdSQL)
                Dim dtsSQL As DataSet = New DataSet

                AdpSQL.Fill(dtsSQL)

                ' Binds the first table's default view; if any step throws, the grid keeps its
                ' previous source and only the message is shown.
                xLista.DataSource = dtsSQL.Tables(0).DefaultView

                ' Saves the query text so the Excel export runs exactly the same SELECT.
                xLista.Tag = SQL1

            End Using

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    Private Sub MenuBar_ItemClicked(sender As Object, e As ToolStripItemClickedEventArgs) Handles MenuBar.ItemClicked

    End Sub

    Private Sub Menu_Cancelar_Click(sender As Object, e As EventArgs) Handles Menu_Cancelar.Click
        Me.Close()
    End Sub

    Private Sub Mnu_EnviarExcel_Click(sender As Object, e As EventArgs) Handles Mnu_EnviarExcel.Click
        Dim miConex As New SqlConnection(gsConexion)
        Dim misRegistros As SqlDataReader
        Dim sSQL As String = ""
        Dim misCampos As String = ""
        Dim mivalores As String = ""
        Dim mifecha As String = ""
        Dim miImporte As String
        Dim CorreoDestino As String = ""
        Dim asunto As String = ""
        Dim CadenaMensaje As String
        Dim miCPU As String

        Dim msExcel As Object
        Dim msLibro As Object
        Dim msHoja2 As Object
        Dim i As Integer
        Dim f As Integer
        Dim r As Integer
        Dim cadena As String

        ' Crea el objeto de la aplicación Excel 
        msExcel = CreateObject("Excel.Application" _
                               )
        ' Crea un nuevo Libro (Excel 2007 -> Libro1.xlsx)
        msLibro = msExcel.Workbooks.Add

        ' Row 1 holds the headers in columns A to F, and data rows start at row 2.
        msHoja2 = msLibro.Worksheets(1)
        msHoja2.Range("A1").Value = "FECHA"
        msHoja2.Range("B1").Value = "SUCURSAL"
        msHoja2.Range("C1").Value = "TELEFONO"
        msHoja2.Range("D1").Value = "PACIENTE"
        msHoja2.Range("E1").Value = "ESTADO"
        msHoja2.Range("F1").Value = "NOTAS"

        sSQL = xLista.Tag

        Dim micomando As New SqlCommand(sSQL, miConex)
        ' Parameter values are read at export time, so if the controls changed since the grid
        ' loaded, the export follows the current values.
        micomando.Parameters.AddWithValue("@FECHA", If(xFechaConsulta.Tag, ""))
        micomando.Parameters.AddWithValue("@SUCURSAL", xSucursal.Text)
        Try

            miConex.Open()

            misRegistros = micomando.ExecuteReader()

            f = 0

            i = 2
            cadena = ""

            With misRegistros
                Do While misRegistros.Read

                    ' Columns A and B repeat the filter values on every row; with three records,
                    ' sheet rows 2, 3 and 4 are filled.
                    msHoja2.Range("A" & i).Value = xFechaConsulta.Tag

                    msHoja2.Range("B" & i).Value = xSucursal.Text
                    msHoja2.Range("C" & i).Value = misRegistros("TELEFONO")
                    msHoja2.Range("D" & i).Value = misRegistros("PACIENTE")
                    msHoja2.Range("E" & i).Value = misRegistros("ESTADO")
                    msHoja2.Range("F" & i).Value = misRegistros("NOTAS")

                    i += 1

                Loop
            End With
            misRegistros.Close()
            miConex.Close()
            ' Clearing the reader keeps the Finally block from closing it a second time.
            misRegistros = Nothing


            Dim Escritorio As String = My.Computer.FileSystem.SpecialDirectories.Desktop
            ' The file name is fixed, so each export targets the same desktop file.
            msLibro.saveas(Escritorio & "\" & "Canceladasdeldia.xlsx")


        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            If misRegistros IsNot Nothing Then misRegistros.Close()
            miConex.Close()
        End Try

        ' Excel is made visible whether or not the query and save succeeded, leaving the workbook
        ' open for the user.
        msExcel.visible = True

    End Sub

    Private Sub xAceptar_Click(sender As Object, e As EventArgs) Handles xAceptar.Click

    End Sub
End Class
