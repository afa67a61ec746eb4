Imports System.Reflection

''' <summary>
''' Test helper: while a test runs, answers the program's modal dialogs by name and closes its
''' message boxes, keeping their texts.
''' </summary>
Public Class Dialogos
    Implements IDisposable

    Public ReadOnly Mensajes As New List(Of String)
    ' What an answer threw, or an error window of the program; the test fails on it.
    Public ReadOnly Fallas As New List(Of String)
    Private ReadOnly xReloj As New Timer With {.Interval = 50}
    Private ReadOnly xAcciones As New Dictionary(Of String, Action(Of Form))
    ' When each unanswered dialog was first seen: after 20 seconds it is closed as a failure.
    Private ReadOnly xVistos As New Dictionary(Of Form, Date)

    Public Sub New()
        AddHandler xReloj.Tick, AddressOf Revisa
        xReloj.Start()
    End Sub

    Public Sub AlAbrir(psNombre As String, pxAccion As Action(Of Form))
        xAcciones(psNombre) = pxAccion
    End Sub

    Public ReadOnly Property Todos As String
        Get
            Return String.Join(" | ", Mensajes)
        End Get
    End Property

    Private Sub Revisa(sender As Object, e As EventArgs)
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList
            If Not f.Visible Then Continue For
            If f.GetType.Name = "ThreadExceptionDialog" Then
                Fallas.Add(f.Text)
                f.Close()
            ElseIf f.GetType.Name = "MessageBoxForm" Then
                Mensajes.Add(CStr(f.GetType.GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(f)))
                f.DialogResult = DialogResult.Yes
                f.Close()
            ElseIf xAcciones.ContainsKey(f.Name) OrElse xAcciones.ContainsKey(f.Text) Then
                ' By the form's name, or by its title (an InputBox).
                Dim lsClave As String = If(xAcciones.ContainsKey(f.Name), f.Name, f.Text)
                Dim xAccion As Action(Of Form) = xAcciones(lsClave)
                Dim xForma As Form = f
                xAcciones.Remove(lsClave)
                ' Run after this tick, so that the timer goes on ticking inside the dialogs the
                ' answer opens.
                f.BeginInvoke(New MethodInvoker(Sub()
                                                    Try
                                                        xAccion(xForma)
                                                    Catch ex As Exception
                                                        Fallas.Add(xForma.Name & ": " & ex.ToString)
                                                        xForma.Close()
                                                    End Try
                                                End Sub))
            ElseIf f.Modal Then
                If Not xVistos.ContainsKey(f) Then xVistos(f) = Now
                If Now > xVistos(f).AddSeconds(20) Then
                    Fallas.Add("sin respuesta: " & f.Name)
                    f.Close()
                End If
            End If
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        xReloj.Stop()
        xReloj.Dispose()
    End Sub
End Class

''' <summary>
''' Each test starts with no session and no open form of the program; Avisos answers the
''' dialogs and message boxes of the whole test.
''' </summary>
Public MustInherit Class PruebaSIGC
    Implements IDisposable

    Protected ReadOnly Avisos As New Dialogos

    Protected Sub New()
        Cierra()
        gsUsuario = "" : gsRolUsuario = "" : gsSucursal = "" : gsApiKey = ""
    End Sub

    ''' <summary>Disposes every form of the program, so none is left for the finalizer.</summary>
    Private Shared Sub Cierra()
        For Each xAbierta As Form In Application.OpenForms.Cast(Of Form).ToList
            xAbierta.Dispose()
        Next
        Dim xFormas As Object = Proyecto.Forms
        For Each xCampo In xFormas.GetType.GetFields(BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic)
            Dim xForma As Form = TryCast(xCampo.GetValue(xFormas), Form)
            If xForma IsNot Nothing Then
                xForma.Dispose()
                xCampo.SetValue(xFormas, Nothing)
            End If
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Avisos.Dispose()
        Cierra()
        Assert.Empty(Avisos.Fallas)
    End Sub

    ''' <summary>A value read from the database; @p0, @p1 and on take the values given.</summary>
    Protected Shared Function Escalar(psSql As String, ParamArray pxValores() As Object) As Object
        Using xConexion As New SqlClient.SqlConnection(gsConexion)
            xConexion.Open()
            Dim xComando As New SqlClient.SqlCommand(psSql, xConexion)
            For i As Integer = 0 To pxValores.Length - 1
                xComando.Parameters.AddWithValue("@p" & i, pxValores(i))
            Next
            Return xComando.ExecuteScalar()
        End Using
    End Function

    ''' <summary>A column of one agenda slot.</summary>
    Protected Shared Function Slot(pdFecha As Date, psSucursal As String, piCubiculo As Integer, piPeriodo As Integer, psColumna As String) As Object
        Return Escalar("SELECT " & psColumna & " FROM fsAgendaCitas WHERE fecha=@p0 AND sucursal=@p1 AND cubiculo=@p2 AND periodo=@p3",
                       Format(pdFecha, "yyyy-MM-dd"), psSucursal, piCubiculo, piPeriodo)
    End Function

    ''' <summary>Logs in through FrmMenu's login dialog, as a user does.</summary>
    Protected Sub Entra(psLogin As String, psPassword As String)
        Avisos.AlAbrir("FrmLogin", Sub(f)
                                       Dim xLogin As SIGC.FrmLogin = f
                                       xLogin.xUsuario.Text = psLogin
                                       xLogin.xPassword.Text = psPassword
                                       xLogin.xAceptar.PerformClick()
                                   End Sub)
        Proyecto.Forms.FrmMenu.xMnuLogin.PerformClick()
    End Sub

    ''' <summary>Opens the agenda from FrmMenu's Inicio, then shows a branch and day.</summary>
    Protected Shared Function AbreAgenda(psSucursal As String, pdFecha As Date) As SIGC.FrmAgDetalle
        Proyecto.Forms.FrmMenu.xMnuInicio.PerformClick()
        Dim xAgenda As SIGC.FrmAgDetalle = Proyecto.Forms.FrmAgDetalle
        xAgenda.xSucursal.Text = psSucursal
        xAgenda.xMenuOtraFecha.PerformClick()
        xAgenda.xCalendario.SetDate(pdFecha)
        xAgenda.xAceptaFecha.PerformClick()
        Return xAgenda
    End Function

    ''' <summary>Selects the slots of one cubicle, from the first period given to the last.</summary>
    Protected Shared Sub Selecciona(xAgenda As SIGC.FrmAgDetalle, piCubiculo As Integer, piDesde As Integer, Optional piHasta As Integer = 0)
        xAgenda.xLista.CurrentCell = xAgenda.xLista.Rows(piDesde - 1).Cells(piCubiculo + 3)
        For liPeriodo As Integer = piDesde To piHasta
            xAgenda.xLista.Rows(liPeriodo - 1).Cells(piCubiculo + 3).Selected = True
        Next
    End Sub
End Class
