''' <summary>
''' Menu of the catalog screens: each of its six button handlers shows one other form through its
''' Visual Basic default instance with Show, which is not modal, so this menu stays usable and
''' several catalogs can be open at once.
''' </summary>
Public Class FrmCatalogos
    Private Sub xClinicas_Click(sender As Object, e As EventArgs) Handles xClinicas.Click
        FrmClinicasCat.Show()
    End Sub

    Private Sub xDoctores_Click(sender As Object, e As EventArgs) Handles xDoctores.Click
        FrmDoctoresCat.Show()
    End Sub

    Private Sub xTratamientos_Click(sender As Object, e As EventArgs) Handles xTratamientos.Click
        FrmTratamientosCat.Show()
    End Sub

    Private Sub xTiposTx_Click(sender As Object, e As EventArgs) Handles xTiposTx.Click
        FrmTxTipos.Show()
    End Sub

    Private Sub xCubiculos_Click(sender As Object, e As EventArgs) Handles xCubiculos.Click
        FrmCubiculos.Show()
    End Sub

    Private Sub xPlantillas_Click(sender As Object, e As EventArgs) Handles xPlantillas.Click
        FrmPlantillasMsj.Show()
    End Sub
End Class
