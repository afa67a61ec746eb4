Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Drives application start-up through reflection, because OnCreateMainForm and MainForm are
''' protected members of the Visual Basic application framework.
''' </summary>
Public Class ArranqueTests
    Inherits PruebaSIGC

    <Fact>
    Public Sub ElArranqueCreaFrmMenuSinUsuario()
        Dim xApp As New SIGC.My.MyApplication()
        Dim xTipo As Type = GetType(Microsoft.VisualBasic.ApplicationServices.WindowsFormsApplicationBase)
        ' Runs the start-up step that assigns MainForm, then reads MainForm back from the base
        ' class, where it is declared.
        GetType(SIGC.My.MyApplication).GetMethod("OnCreateMainForm", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(xApp, Nothing)
        Dim xMenu As SIGC.FrmMenu = xTipo.GetProperty("MainForm", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(xApp)

        Assert.Same(SIGC.My.MyProject.Forms.FrmMenu, xMenu)
        ' With nobody signed in, only login and exit are usable.
        Assert.Equal("No User", xMenu.xUserLogin.Text)
        Assert.True(xMenu.xMnuLogin.Enabled)
        Assert.True(xMenu.xMnuSalir.Enabled)
        Assert.False(xMenu.xMnuInicio.Enabled)
    End Sub
End Class
