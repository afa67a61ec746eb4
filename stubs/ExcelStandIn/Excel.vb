' Stand-in for Excel (part of stubs/, not of SIGC): the automation object SIGC makes with
' CreateObject("Excel.Application"), with only the members it calls. SaveAs writes a real .xlsx
' with the cells it was given, through ClosedXML; Visible shows nothing.
Imports System.Runtime.InteropServices
Imports ClosedXML.Excel

<ComVisible(True), ProgId("Excel.Application")>
Public Class Aplicacion
    Public ReadOnly Property Workbooks As New Libros
    Public Property Visible As Boolean
End Class

Public Class Libros
    Public Function Add() As Libro
        ' A new workbook here has no sheets until Worksheets asks for one, while Excel's
        ' Workbooks.Add makes a workbook that already has sheets.
        Return New Libro
    End Function
End Class

Public Class Libro
    Private ReadOnly xHojas As New List(Of Hoja)

    ''' <summary>
    ''' An index past the last sheet adds blank sheets up to it, unlike Excel, which raises an error
    ''' for a sheet that does not exist.
    ''' </summary>
    Public Function Worksheets(piIndice As Integer) As Hoja
        While xHojas.Count < piIndice
            xHojas.Add(New Hoja)
        End While
        Return xHojas(piIndice - 1)
    End Function

    Public Sub SaveAs(psArchivo As String)
        Using xLibro As New XLWorkbook
            For i As Integer = 0 To Math.Max(xHojas.Count, 1) - 1
                Dim xHoja As IXLWorksheet = xLibro.AddWorksheet("Hoja" & (i + 1))
                If i >= xHojas.Count Then Continue For
                For Each xFormato In xHojas(i).Formatos
                    ' A whole column ("A:A") takes the format as a column style.
                    Dim lsPartes As String() = xFormato.Key.Split(":"c)
                    If lsPartes.Length = 2 AndAlso lsPartes(0) = lsPartes(1) AndAlso lsPartes(0).All(AddressOf Char.IsLetter) Then
                        xHoja.Column(lsPartes(0)).Style.NumberFormat.Format = xFormato.Value
                    Else
                        xHoja.Range(xFormato.Key).Style.NumberFormat.Format = xFormato.Value
                    End If
                Next
                For Each xCelda In xHojas(i).Celdas
                    xHoja.Cell(xCelda.Key).Value = If(IsDBNull(xCelda.Value) OrElse xCelda.Value Is Nothing, "", xCelda.Value)
                Next
            Next
            xLibro.SaveAs(psArchivo.Replace("\", IO.Path.DirectorySeparatorChar))
        End Using
    End Sub
End Class

Public Class Hoja
    Friend ReadOnly Celdas As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)
    Friend ReadOnly Formatos As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)

    Public Function Range(psDireccion As String) As Rango
        Return New Rango(Me, psDireccion)
    End Function
End Class

''' <summary>A cell ("A1") or a whole column ("A:A").</summary>
Public Class Rango
    Private ReadOnly xHoja As Hoja
    Private ReadOnly lsDireccion As String

    Friend Sub New(pxHoja As Hoja, psDireccion As String)
        xHoja = pxHoja
        lsDireccion = psDireccion
    End Sub

    Public Property Value As Object
        Get
            Return If(xHoja.Celdas.ContainsKey(lsDireccion), xHoja.Celdas(lsDireccion), Nothing)
        End Get
        Set(pxValor As Object)
            xHoja.Celdas(lsDireccion) = pxValor
        End Set
    End Property

    Public Property NumberFormat As String
        Get
            Return If(xHoja.Formatos.ContainsKey(lsDireccion), xHoja.Formatos(lsDireccion), "General")
        End Get
        Set(psFormato As String)
            xHoja.Formatos(lsDireccion) = psFormato
        End Set
    End Property
End Class
