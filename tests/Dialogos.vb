Imports System.Reflection

''' <summary>
''' Test helper: while a test runs, answers the program's modal dialogs by name and closes its
''' message boxes, keeping their texts.
''' </summary>
Public Class Dialogos
    Implements IDisposable

    Public ReadOnly Mensajes As New List(Of String)
    Private ReadOnly xReloj As New Timer With {.Interval = 50}
    Private ReadOnly xAcciones As New Dictionary(Of String, Action(Of Form))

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
            If f.GetType.Name = "MessageBoxForm" Then
                Mensajes.Add(CStr(f.GetType.GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(f)))
                f.DialogResult = DialogResult.Yes
                f.Close()
            ElseIf xAcciones.ContainsKey(f.Name) Then
                Dim xAccion As Action(Of Form) = xAcciones(f.Name)
                xAcciones.Remove(f.Name)
                xAccion(f)
            End If
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        xReloj.Stop()
        xReloj.Dispose()
    End Sub
End Class

''' <summary>Each test starts with no session and no open form of the program.</summary>
Public MustInherit Class PruebaSIGC
    Protected Sub New()
        Dim xFormas As Object = Global.SIGC.My.MyProject.Forms
        For Each xCampo In xFormas.GetType.GetFields(BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic)
            Dim xForma As Form = TryCast(xCampo.GetValue(xFormas), Form)
            If xForma IsNot Nothing Then
                xForma.Dispose()
                xCampo.SetValue(xFormas, Nothing)
            End If
        Next
        gsUsuario = "" : gsRolUsuario = "" : gsSucursal = "" : gsApiKey = ""
    End Sub

    Protected Shared Function Escalar(psSql As String) As Object
        Using xConexion As New SqlClient.SqlConnection(gsConexion)
            xConexion.Open()
            Return New SqlClient.SqlCommand(psSql, xConexion).ExecuteScalar()
        End Using
    End Function
End Class
