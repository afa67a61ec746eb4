<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmTratamientosCat
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.MenuPrincipal = New System.Windows.Forms.MenuStrip()
        Me.SalirToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ModificarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NuevoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PanelPrincipal = New System.Windows.Forms.Panel()
        Me.PanelGrid = New System.Windows.Forms.Panel()
        Me.xLista = New System.Windows.Forms.DataGridView()
        Me.PanelGuardar = New System.Windows.Forms.Panel()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.xImporteEsp = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.xPrecioSinD = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.xClave = New System.Windows.Forms.TextBox()
        Me.xCancelar = New System.Windows.Forms.Button()
        Me.xGuardar = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.xPrecioEfe = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.xDescripcion = New System.Windows.Forms.TextBox()
        Me.xTipoClave = New System.Windows.Forms.TextBox()
        Me.PanelFiltro = New System.Windows.Forms.Panel()
        Me.labelclave = New System.Windows.Forms.Label()
        Me.xClaveFiltro = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.xTipoClaveFiltro = New System.Windows.Forms.TextBox()
        Me.xLimpiarFiltro = New System.Windows.Forms.Button()
        Me.xBuscar = New System.Windows.Forms.Button()
        Me.xTrata_Studios = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.xDescripcionFiltro = New System.Windows.Forms.TextBox()
        Me.MenuPrincipal.SuspendLayout()
        Me.PanelPrincipal.SuspendLayout()
        Me.PanelGrid.SuspendLayout()
        CType(Me.xLista, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelGuardar.SuspendLayout()
        Me.PanelFiltro.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuPrincipal
        '
        Me.MenuPrincipal.BackColor = System.Drawing.Color.Silver
        Me.MenuPrincipal.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SalirToolStripMenuItem, Me.ModificarToolStripMenuItem, Me.NuevoToolStripMenuItem})
        Me.MenuPrincipal.Location = New System.Drawing.Point(0, 0)
        Me.MenuPrincipal.Name = "MenuPrincipal"
        Me.MenuPrincipal.Size = New System.Drawing.Size(812, 24)
        Me.MenuPrincipal.TabIndex = 14
        Me.MenuPrincipal.Text = "MenuStrip1"
        '
        'SalirToolStripMenuItem
        '
        Me.SalirToolStripMenuItem.Name = "SalirToolStripMenuItem"
        Me.SalirToolStripMenuItem.Size = New System.Drawing.Size(41, 20)
        Me.SalirToolStripMenuItem.Text = "&Salir"
        '
        'ModificarToolStripMenuItem
        '
        Me.ModificarToolStripMenuItem.Name = "ModificarToolStripMenuItem"
        Me.ModificarToolStripMenuItem.Size = New System.Drawing.Size(70, 20)
        Me.ModificarToolStripMenuItem.Text = "Modificar"
        '
        'NuevoToolStripMenuItem
        '
        Me.NuevoToolStripMenuItem.Name = "NuevoToolStripMenuItem"
        Me.NuevoToolStripMenuItem.Size = New System.Drawing.Size(54, 20)
        Me.NuevoToolStripMenuItem.Text = "Nuevo"
        '
        'PanelPrincipal
        '
        Me.PanelPrincipal.Controls.Add(Me.PanelGrid)
        Me.PanelPrincipal.Controls.Add(Me.PanelGuardar)
        Me.PanelPrincipal.Controls.Add(Me.PanelFiltro)
        Me.PanelPrincipal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelPrincipal.Location = New System.Drawing.Point(0, 24)
        Me.PanelPrincipal.Name = "PanelPrincipal"
        Me.PanelPrincipal.Size = New System.Drawing.Size(812, 514)
        Me.PanelPrincipal.TabIndex = 15
        '
        'PanelGrid
        '
        Me.PanelGrid.Controls.Add(Me.xLista)
        Me.PanelGrid.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelGrid.Location = New System.Drawing.Point(0, 140)
        Me.PanelGrid.Name = "PanelGrid"
        Me.PanelGrid.Size = New System.Drawing.Size(812, 338)
        Me.PanelGrid.TabIndex = 8
        '
        'xLista
        '
        Me.xLista.AllowUserToAddRows = False
        Me.xLista.AllowUserToDeleteRows = False
        Me.xLista.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.xLista.Dock = System.Windows.Forms.DockStyle.Fill
        Me.xLista.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.xLista.Location = New System.Drawing.Point(0, 0)
        Me.xLista.MultiSelect = False
        Me.xLista.Name = "xLista"
        Me.xLista.ReadOnly = True
        Me.xLista.RowHeadersVisible = False
        Me.xLista.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.xLista.Size = New System.Drawing.Size(812, 338)
        Me.xLista.TabIndex = 1
        '
        'PanelGuardar
        '
        Me.PanelGuardar.Controls.Add(Me.Label9)
        Me.PanelGuardar.Controls.Add(Me.xImporteEsp)
        Me.PanelGuardar.Controls.Add(Me.Label6)
        Me.PanelGuardar.Controls.Add(Me.xPrecioSinD)
        Me.PanelGuardar.Controls.Add(Me.Label8)
        Me.PanelGuardar.Controls.Add(Me.xClave)
        Me.PanelGuardar.Controls.Add(Me.xCancelar)
        Me.PanelGuardar.Controls.Add(Me.xGuardar)
        Me.PanelGuardar.Controls.Add(Me.Label5)
        Me.PanelGuardar.Controls.Add(Me.xPrecioEfe)
        Me.PanelGuardar.Controls.Add(Me.Label4)
        Me.PanelGuardar.Controls.Add(Me.Label3)
        Me.PanelGuardar.Controls.Add(Me.xDescripcion)
        Me.PanelGuardar.Controls.Add(Me.xTipoClave)
        Me.PanelGuardar.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelGuardar.Enabled = False
        Me.PanelGuardar.Location = New System.Drawing.Point(0, 51)
        Me.PanelGuardar.Name = "PanelGuardar"
        Me.PanelGuardar.Size = New System.Drawing.Size(812, 89)
        Me.PanelGuardar.TabIndex = 7
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(660, 13)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(79, 13)
        Me.Label9.TabIndex = 18
        Me.Label9.Text = "Honorarios Esp"
        '
        'xImporteEsp
        '
        Me.xImporteEsp.Location = New System.Drawing.Point(658, 29)
        Me.xImporteEsp.MaxLength = 5
        Me.xImporteEsp.Name = "xImporteEsp"
        Me.xImporteEsp.Size = New System.Drawing.Size(86, 20)
        Me.xImporteEsp.TabIndex = 12
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(568, 13)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(81, 13)
        Me.Label6.TabIndex = 16
        Me.Label6.Text = "Precio sin Desc"
        '
        'xPrecioSinD
        '
        Me.xPrecioSinD.Location = New System.Drawing.Point(566, 29)
        Me.xPrecioSinD.MaxLength = 5
        Me.xPrecioSinD.Name = "xPrecioSinD"
        Me.xPrecioSinD.Size = New System.Drawing.Size(86, 20)
        Me.xPrecioSinD.TabIndex = 11
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(70, 13)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(49, 13)
        Me.Label8.TabIndex = 14
        Me.Label8.Text = "Clave Tx"
        '
        'xClave
        '
        Me.xClave.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.xClave.Location = New System.Drawing.Point(66, 29)
        Me.xClave.MaxLength = 7
        Me.xClave.Name = "xClave"
        Me.xClave.Size = New System.Drawing.Size(67, 20)
        Me.xClave.TabIndex = 8
        '
        'xCancelar
        '
        Me.xCancelar.Location = New System.Drawing.Point(318, 52)
        Me.xCancelar.Name = "xCancelar"
        Me.xCancelar.Size = New System.Drawing.Size(151, 23)
        Me.xCancelar.TabIndex = 14
        Me.xCancelar.Text = "&Cancelar"
        Me.xCancelar.UseVisualStyleBackColor = True
        '
        'xGuardar
        '
        Me.xGuardar.Location = New System.Drawing.Point(134, 52)
        Me.xGuardar.Name = "xGuardar"
        Me.xGuardar.Size = New System.Drawing.Size(151, 23)
        Me.xGuardar.TabIndex = 13
        Me.xGuardar.Text = "&Guardar"
        Me.xGuardar.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(477, 13)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(81, 13)
        Me.Label5.TabIndex = 9
        Me.Label5.Text = "Precio/Efectivo"
        '
        'xPrecioEfe
        '
        Me.xPrecioEfe.Location = New System.Drawing.Point(474, 29)
        Me.xPrecioEfe.MaxLength = 5
        Me.xPrecioEfe.Name = "xPrecioEfe"
        Me.xPrecioEfe.Size = New System.Drawing.Size(86, 20)
        Me.xPrecioEfe.TabIndex = 10
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(7, 13)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(58, 13)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "Tipo Clave"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(138, 13)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(63, 13)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Descripción"
        '
        'xDescripcion
        '
        Me.xDescripcion.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.xDescripcion.Location = New System.Drawing.Point(134, 29)
        Me.xDescripcion.MaxLength = 100
        Me.xDescripcion.Name = "xDescripcion"
        Me.xDescripcion.Size = New System.Drawing.Size(335, 20)
        Me.xDescripcion.TabIndex = 9
        '
        'xTipoClave
        '
        Me.xTipoClave.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.xTipoClave.Location = New System.Drawing.Point(3, 29)
        Me.xTipoClave.MaxLength = 5
        Me.xTipoClave.Name = "xTipoClave"
        Me.xTipoClave.Size = New System.Drawing.Size(62, 20)
        Me.xTipoClave.TabIndex = 7
        '
        'PanelFiltro
        '
        Me.PanelFiltro.Controls.Add(Me.labelclave)
        Me.PanelFiltro.Controls.Add(Me.xClaveFiltro)
        Me.PanelFiltro.Controls.Add(Me.Label7)
        Me.PanelFiltro.Controls.Add(Me.xTipoClaveFiltro)
        Me.PanelFiltro.Controls.Add(Me.xLimpiarFiltro)
        Me.PanelFiltro.Controls.Add(Me.xBuscar)
        Me.PanelFiltro.Controls.Add(Me.xTrata_Studios)
        Me.PanelFiltro.Controls.Add(Me.Label2)
        Me.PanelFiltro.Controls.Add(Me.Label1)
        Me.PanelFiltro.Controls.Add(Me.xDescripcionFiltro)
        Me.PanelFiltro.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelFiltro.Location = New System.Drawing.Point(0, 0)
        Me.PanelFiltro.Name = "PanelFiltro"
        Me.PanelFiltro.Size = New System.Drawing.Size(812, 51)
        Me.PanelFiltro.TabIndex = 6
        '
        'labelclave
        '
        Me.labelclave.AutoSize = True
        Me.labelclave.Location = New System.Drawing.Point(191, 5)
        Me.labelclave.Name = "labelclave"
        Me.labelclave.Size = New System.Drawing.Size(49, 13)
        Me.labelclave.TabIndex = 11
        Me.labelclave.Text = "Clave Tx"
        Me.labelclave.Visible = False
        '
        'xClaveFiltro
        '
        Me.xClaveFiltro.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.xClaveFiltro.Location = New System.Drawing.Point(187, 21)
        Me.xClaveFiltro.MaxLength = 7
        Me.xClaveFiltro.Name = "xClaveFiltro"
        Me.xClaveFiltro.Size = New System.Drawing.Size(67, 20)
        Me.xClaveFiltro.TabIndex = 3
        Me.xClaveFiltro.Visible = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(118, 6)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(58, 13)
        Me.Label7.TabIndex = 9
        Me.Label7.Text = "Tipo Clave"
        Me.Label7.Visible = False
        '
        'xTipoClaveFiltro
        '
        Me.xTipoClaveFiltro.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.xTipoClaveFiltro.Location = New System.Drawing.Point(118, 22)
        Me.xTipoClaveFiltro.MaxLength = 5
        Me.xTipoClaveFiltro.Name = "xTipoClaveFiltro"
        Me.xTipoClaveFiltro.Size = New System.Drawing.Size(67, 20)
        Me.xTipoClaveFiltro.TabIndex = 2
        Me.xTipoClaveFiltro.Visible = False
        '
        'xLimpiarFiltro
        '
        Me.xLimpiarFiltro.Location = New System.Drawing.Point(672, 18)
        Me.xLimpiarFiltro.Name = "xLimpiarFiltro"
        Me.xLimpiarFiltro.Size = New System.Drawing.Size(75, 23)
        Me.xLimpiarFiltro.TabIndex = 6
        Me.xLimpiarFiltro.Text = "&Limpiar"
        Me.xLimpiarFiltro.UseVisualStyleBackColor = True
        '
        'xBuscar
        '
        Me.xBuscar.Location = New System.Drawing.Point(597, 18)
        Me.xBuscar.Name = "xBuscar"
        Me.xBuscar.Size = New System.Drawing.Size(75, 23)
        Me.xBuscar.TabIndex = 5
        Me.xBuscar.Text = "&Buscar"
        Me.xBuscar.UseVisualStyleBackColor = True
        '
        'xTrata_Studios
        '
        Me.xTrata_Studios.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.xTrata_Studios.FormattingEnabled = True
        Me.xTrata_Studios.Items.AddRange(New Object() {"TRATAMIENTOS", "ESTUDIOS"})
        Me.xTrata_Studios.Location = New System.Drawing.Point(2, 22)
        Me.xTrata_Studios.Name = "xTrata_Studios"
        Me.xTrata_Studios.Size = New System.Drawing.Size(110, 21)
        Me.xTrata_Studios.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(262, 5)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(63, 13)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Descripción"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(5, 6)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(60, 13)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Seleccione"
        '
        'xDescripcionFiltro
        '
        Me.xDescripcionFiltro.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.xDescripcionFiltro.Location = New System.Drawing.Point(257, 21)
        Me.xDescripcionFiltro.MaxLength = 100
        Me.xDescripcionFiltro.Name = "xDescripcionFiltro"
        Me.xDescripcionFiltro.Size = New System.Drawing.Size(335, 20)
        Me.xDescripcionFiltro.TabIndex = 4
        '
        'FrmTratamientosCat
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DarkGray
        Me.ClientSize = New System.Drawing.Size(812, 538)
        Me.Controls.Add(Me.PanelPrincipal)
        Me.Controls.Add(Me.MenuPrincipal)
        Me.Name = "FrmTratamientosCat"
        Me.Text = "Catálogo de Tratamientos"
        Me.MenuPrincipal.ResumeLayout(False)
        Me.MenuPrincipal.PerformLayout()
        Me.PanelPrincipal.ResumeLayout(False)
        Me.PanelGrid.ResumeLayout(False)
        CType(Me.xLista, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelGuardar.ResumeLayout(False)
        Me.PanelGuardar.PerformLayout()
        Me.PanelFiltro.ResumeLayout(False)
        Me.PanelFiltro.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents MenuPrincipal As System.Windows.Forms.MenuStrip
    Friend WithEvents SalirToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PanelPrincipal As System.Windows.Forms.Panel
    Friend WithEvents PanelGrid As System.Windows.Forms.Panel
    Friend WithEvents xLista As System.Windows.Forms.DataGridView
    Friend WithEvents PanelGuardar As System.Windows.Forms.Panel
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents xPrecioSinD As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents xClave As System.Windows.Forms.TextBox
    Friend WithEvents xCancelar As System.Windows.Forms.Button
    Friend WithEvents xGuardar As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents xPrecioEfe As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents xDescripcion As System.Windows.Forms.TextBox
    Friend WithEvents xTipoClave As System.Windows.Forms.TextBox
    Friend WithEvents PanelFiltro As System.Windows.Forms.Panel
    Friend WithEvents labelclave As System.Windows.Forms.Label
    Friend WithEvents xClaveFiltro As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents xTipoClaveFiltro As System.Windows.Forms.TextBox
    Friend WithEvents xLimpiarFiltro As System.Windows.Forms.Button
    Friend WithEvents xBuscar As System.Windows.Forms.Button
    Friend WithEvents xTrata_Studios As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents xDescripcionFiltro As System.Windows.Forms.TextBox
    Friend WithEvents NuevoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ModificarToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents xImporteEsp As System.Windows.Forms.TextBox
End Class
