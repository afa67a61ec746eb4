Imports SIGC
Imports ClosedXML.Excel

''' <summary>The exports to Excel, read back from the saved files.</summary>
Public Class ExcelTests
    Inherits PruebaSIGC

    ''' <summary>
    ''' Reads the first sheet of a file the program saved on the desktop, each used row as the
    ''' strings of its first eight cells, so a seven-title header ends in an empty string; ToList
    ''' runs inside Using because Select is lazy and the workbook is gone once disposed.
    ''' </summary>
    Private Shared Function Lee(psArchivo As String) As List(Of String())
        Dim lsRuta As String = IO.Path.Combine(FileIO.SpecialDirectories.Desktop, psArchivo)
        Using xLibro As New XLWorkbook(lsRuta)
            Return xLibro.Worksheet(1).RowsUsed.Select(Function(r) r.Cells(1, 8).Select(Function(c) c.GetString).ToArray).ToList
        End Using
    End Function

    ''' <summary>
    ''' File.Delete does nothing when the file is missing; deleting first makes sure the file read
    ''' back was written by this test.
    ''' </summary>
    Private Shared Sub Borra(psArchivo As String)
        IO.File.Delete(IO.Path.Combine(FileIO.SpecialDirectories.Desktop, psArchivo))
    End Sub

    <Fact>
    Public Sub ExportarLosNoAsistentesDelDia()
        Borra("PxNoAsistió.xlsx")
        Entra("GERENTE1", "gerente1")
        Dim xAgenda As FrmAgDetalle = AbreAgenda("MIXCOAC", Today.AddDays(-4))
        xAgenda.AgendaCita(Format(Today.AddDays(-4), "yyyy-MM-dd"), "MIXCOAC", 1, 9, 1, "", "FALTA MUCHO", "5500001709", "CONSULTA GENERAL", "", "VAL", "", "", 0)
        ' The update matches by phone alone, on every date, so the count of 2 below, header plus
        ' one row, holds only while no other slot carries this phone.
        Escalar("UPDATE fsAgendaCitas SET calificacion='NO ASISTIÓ' WHERE telefono='5500001709'")
        xAgenda.xMenuReportes.PerformClick()
        xAgenda.xReporteNoAsiste.PerformClick()
        Dim xFilas = Lee("PxNoAsistió.xlsx")
        Assert.Equal({"TELEFONO", "NOMBRE", "ESTATUS", "FECHA", "HORA", "ESPECIALIDAD", "CALIFICACIÓN", ""}, xFilas(0))
        ' Period 9 is written as 09:00, the time the requests in ListasTests give period 9.
        Assert.Equal("+5215500001709", xFilas(1)(0))
        Assert.Equal("09:00", xFilas(1)(4))
        Assert.Equal(2, xFilas.Count)
    End Sub

    <Fact>
    Public Sub ExportarElDiaYLasListasDelPanelDeReportes()
        Dim ldDia As Date = Today.AddDays(14)
        Entra("GERENTE1", "gerente1")
        Dim xAgenda As FrmAgDetalle = AbreAgenda("CENTRO", ldDia)
        Dim lsDia As String = Format(ldDia, "yyyy-MM-dd")
        xAgenda.AgendaCita(lsDia, "CENTRO", 1, 1, 1, "", "GENERAL FB", "5500001801", "CONSULTA GENERAL", "", "VAL", "FACEBOOK", "", 0)
        xAgenda.AgendaCita(lsDia, "CENTRO", 2, 1, 2, "", "ESPECIAL", "5500001802", "CX", "IVAN CRUZ", "TX", "TELEFONO", "", 0)
        xAgenda.AgendaCita(lsDia, "CENTRO", 3, 1, 1, "", "CONFIRMADO", "5500001803", "CONSULTA GENERAL", "", "VAL", "TELEFONO", "", 0)
        xAgenda.AgendaCita(lsDia, "CENTRO", 4, 1, 1, "", "CANCELADO", "5500001804", "CONSULTA GENERAL", "", "VAL", "TELEFONO", "", 0)
        Escalar("UPDATE fsAgendaCitas SET estado='PACIENTE CONFIRMÓ SU CITA' WHERE telefono='5500001803'")
        Escalar("UPDATE fsAgendaCitas SET estado='CANCELADA' WHERE telefono='5500001804'")
        xAgenda.LlenaGrid()
        xAgenda.xMenuExcel.PerformClick()
        ' 225 used rows: 56 × 4 plus one, which fits 56 periods for each of four cubicles below a
        ' header.
        Assert.Equal(56 * 4 + 1, Lee("AgendaDelDia.xlsx").Count)

        xAgenda.xMenuReportes.PerformClick()
        ' Each button maps to its file and then the names expected in column 2, in order: Masivos
        ' has GENERAL FB and CONFIRMADO but neither the specialty nor the cancelled one,
        ' PxSinConfirmar leaves out CONFIRMADO and CANCELADO, and CitasFacebook keeps only the
        ' FACEBOOK appointment.
        Dim xCasos As New Dictionary(Of Button, String()) From {
            {xAgenda.xRepMasivos, {"MasivosConsultaGeneral.xlsx", "GENERAL FB", "CONFIRMADO"}},
            {xAgenda.xRepMasivosEsp, {"MasivosEspecialidades.xlsx", "ESPECIAL"}},
            {xAgenda.xReporte_xConfirmar, {"PxSinConfirmar.xlsx", "GENERAL FB", "ESPECIAL"}},
            {xAgenda.xRepConfirmaEspecs, {"ConfirmacionEspecialidades.xlsx", "ESPECIAL"}},
            {xAgenda.xCitasFacebook, {"CitasFacebook.xlsx", "GENERAL FB"}}}
        For Each xCaso In xCasos
            Borra(xCaso.Value(0))
            xCaso.Key.PerformClick()
            Assert.Equal(xCaso.Value.Skip(1), Lee(xCaso.Value(0)).Skip(1).Select(Function(f) f(1)))
        Next
    End Sub

    <Fact>
    Public Sub ExportarLasCanceladasDelDiaAunSinFilas()
        Borra("Canceladasdeldia.xlsx")
        Entra("GERENTE1", "gerente1")
        Dim xAgenda As FrmAgDetalle = AbreAgenda("LINDAVISTA", Today.AddDays(15))
        xAgenda.xMenuListaCancelados.PerformClick()
        Proyecto.Forms.FrmListaCanceladas.Mnu_EnviarExcel.PerformClick()
        Dim xFilas = Lee("Canceladasdeldia.xlsx")
        ' Nothing is booked on this day, so the file must still be written with just its header
        ' row.
        Assert.Single(xFilas)
        Assert.Equal("FECHA", xFilas(0)(0))
    End Sub
End Class
