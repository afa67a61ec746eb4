Imports SIGC

''' <summary>Catálogos (FrmMenu → Catálogos): doctors, treatments and studies, their types, cubicle shifts.</summary>
Public Class CatalogosTests
    Inherits PruebaSIGC

    ''' <summary>
    ''' Opens one catalog screen as SISTEMAS: the menu item shows FrmCatalogos, the chosen button
    ''' opens the screen, and the last form in Application.OpenForms is taken to be that screen.
    ''' Entra runs on every call, including a second call in the same test. The Object result is
    ''' narrowed by the caller's typed variable.
    ''' </summary>
    Private Function AbreCatalogo(xBoton As Func(Of FrmCatalogos, Button)) As Object
        Entra("SISTEMAS", "sistemas")
        Proyecto.Forms.FrmMenu.xMnuCatalogos.PerformClick()
        xBoton(Proyecto.Forms.FrmCatalogos).PerformClick()
        Return Application.OpenForms.Cast(Of Form).Last
    End Function

    <Fact>
    Public Sub AgregarYCambiarUnDoctor()
        Dim xDoctores As FrmDoctoresCat = AbreCatalogo(Function(c) c.xDoctores)
        ' The first save has no name, so the required-name message is checked before any data is
        ' entered.
        xDoctores.MnuNuevo.PerformClick()
        Assert.Equal("NUEVO", xDoctores.xmsgAccion.Text)
        xDoctores.xGuardar.PerformClick()
        Assert.Contains("Deba capturar el nombre", Avisos.Todos)
        xDoctores.xNombre.Text = "TERESA NIEVES"
        xDoctores.xEspecialidad.Text = "ORTODONCIA"
        xDoctores.xClinica.Text = "MIXCOAC"
        ' Percentage is left blank here and only gets a value in the later edit.
        xDoctores.xPorcentaje.Text = ""
        xDoctores.xGuardar.PerformClick()
        Assert.Equal("SI", Escalar("SELECT doc_especialista FROM fmsdoctores WHERE doc_nombre='TERESA NIEVES'"))

        ' The screen is reopened so the grid is rebuilt from the database. First throws if the
        ' saved doctor is absent, and making its cell current picks the row that Editar loads.
        xDoctores = AbreCatalogo(Function(c) c.xDoctores)
        Dim xRen As DataGridViewRow = xDoctores.xLista.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells("NOMBRE").Value = "TERESA NIEVES")
        xDoctores.xLista.CurrentCell = xRen.Cells("NOMBRE")
        xDoctores.xMnuEditar.PerformClick()
        xDoctores.xPorcentaje.Text = "35"
        xDoctores.xGuardar.PerformClick()
        Assert.Equal(35, Escalar("SELECT porcentaje FROM fmsdoctores WHERE doc_nombre='TERESA NIEVES'"))
    End Sub

    <Fact>
    Public Sub AgregarYCambiarTratamientosYSusTipos()
        ' The treatment type RES is created first, because the treatment saved below refers to it
        ' through xTipoClave.
        Dim xTipos As FrmTxTipos = AbreCatalogo(Function(c) c.xTiposTx)
        xTipos.xTrata_Studios.Text = "TRATAMIENTOS"
        xTipos.NuevoTxToolStripMenuItem.PerformClick()
        xTipos.xClave.Text = "RES"
        xTipos.xDescripcion.Text = "RESTAURACIONES"
        xTipos.xPorcentaje.Text = "30"
        xTipos.xGuardar.PerformClick()
        Assert.Equal(30, Escalar("SELECT tipoTxPorcentaje FROM FMSTratamientosTipos WHERE tipoTxClave='RES'"))

        Dim xTratamientos As FrmTratamientosCat = AbreCatalogo(Function(c) c.xTratamientos)
        xTratamientos.xTrata_Studios.Text = "TRATAMIENTOS"
        xTratamientos.NuevoToolStripMenuItem.PerformClick()
        xTratamientos.xClave.Text = "RES01"
        ' A save with only a key is refused until a type key is given.
        xTratamientos.xGuardar.PerformClick()
        Assert.Contains("indique tipo de tratamiento", Avisos.Todos)
        xTratamientos.xTipoClave.Text = "RES"
        xTratamientos.xDescripcion.Text = "RESINA"
        xTratamientos.xPrecioEfe.Text = "450"
        xTratamientos.xPrecioSinD.Text = "500"
        xTratamientos.xImporteEsp.Text = "100"
        xTratamientos.xGuardar.PerformClick()
        ' CDec turns the returned value into a Decimal so it compares with 450D whatever numeric
        ' type the column returns.
        Assert.Equal(450D, CDec(Escalar("SELECT TxPrecioEfe FROM fmsTratamientosCatalogo WHERE TxClave='RES01'")))

        ' Buscar refreshes the list so RES01 is present to select before Modificar.
        xTratamientos.xBuscar.PerformClick()
        xTratamientos.xLista.CurrentCell = xTratamientos.xLista.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells("Clave").Value = "RES01").Cells("Clave")
        xTratamientos.ModificarToolStripMenuItem.PerformClick()
        xTratamientos.xDescripcion.Text = "RESINA COMPUESTA"
        xTratamientos.xGuardar.PerformClick()
        Assert.Equal("RESINA COMPUESTA", Escalar("SELECT TxNombre FROM fmsTratamientosCatalogo WHERE TxClave='RES01'"))

        ' With ESTUDIOS chosen, the same screen writes to fmsEstudiosCatalogo, keyed by StudClave.
        ' The type RX is not created in this test.
        xTratamientos.xTrata_Studios.Text = "ESTUDIOS"
        xTratamientos.NuevoToolStripMenuItem.PerformClick()
        xTratamientos.xTipoClave.Text = "RX"
        xTratamientos.xClave.Text = "RX01"
        xTratamientos.xDescripcion.Text = "RADIOGRAFIA PANORAMICA"
        xTratamientos.xGuardar.PerformClick()
        Assert.Equal("RX", Escalar("SELECT tipoTxClave FROM fmsEstudiosCatalogo WHERE StudClave='RX01'"))
    End Sub

    <Fact>
    Public Sub AgregarYModificarElTurnoDeUnCubiculo()
        Dim xCubiculos As FrmCubiculos = AbreCatalogo(Function(c) c.xCubiculos)
        xCubiculos.MenuAgregar.PerformClick()
        xCubiculos.xSelClinicas.Text = "3-CENTRO"
        xCubiculos.xSelCubiculo.Text = "2"
        xCubiculos.xSelTurno.Text = "MATUTINO"
        ' The dentist item is matched only by its ending, since the text before DR CENTRO 2 is not
        ' spelled out here. The clinic is picked as 3-CENTRO but stored as CENTRO.
        xCubiculos.xSelOG.Text = xCubiculos.xSelOG.Items.Cast(Of String).First(Function(i) i.EndsWith("DR CENTRO 2"))
        xCubiculos.xSelDescanso.Text = "LUNES"
        xCubiculos.xGuardar.PerformClick()
        ' ultimacita is filled in by the save for the MATUTINO shift; the test never types it.
        Assert.Equal("13:30", Escalar("SELECT ultimacita FROM RALVIDORClinicasCubs WHERE nombre_clinica='CENTRO' AND cubiculo=2 AND turno='MATUTINO'"))

        ' Cancel, close and reopen so the list is reloaded with the saved shift.
        xCubiculos.xCancelar.PerformClick()
        xCubiculos.Close()
        xCubiculos = AbreCatalogo(Function(c) c.xCubiculos)
        ' Row 0 is the only shift in the table, as the final count confirms.
        xCubiculos.xLista.CurrentCell = xCubiculos.xLista.Rows(0).Cells(1)
        xCubiculos.MenuModificar.PerformClick()
        Assert.Equal("MODIFICAR", xCubiculos.lblAccion.Text)
        Assert.Equal("3-CENTRO", xCubiculos.xSelClinicas.Text)
        xCubiculos.xSelDescanso.Text = "MARTES"
        ' Saved without a dentist once the user confirms it.
        xCubiculos.xSelOG.SelectedIndex = -1
        xCubiculos.xGuardar.PerformClick()
        Assert.Equal("MARTES", Escalar("SELECT diaDescanso FROM RALVIDORClinicasCubs WHERE nombre_clinica='CENTRO' AND cubiculo=2 AND turno='MATUTINO'"))
        ' The cleared dentist is stored as an empty string. The count of one shows that the edit
        ' updated the row in place.
        Assert.Equal("", Escalar("SELECT nombre_og FROM RALVIDORClinicasCubs WHERE nombre_clinica='CENTRO' AND cubiculo=2 AND turno='MATUTINO'"))
        Assert.Equal(1L, Escalar("SELECT COUNT(*) FROM RALVIDORClinicasCubs"))
    End Sub
End Class
