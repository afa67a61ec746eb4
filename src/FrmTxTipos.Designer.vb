<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmTxTipos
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
        Me.PanelPrincipal = New System.Windows.Forms.Panel()
        Me.PanelGrid = New System.Windows.Forms.Panel()
        Me.xLista = New System.Windows.Forms.DataGridView()
        Me.PanelGuardar = New System.Windows.Forms.Panel()
        Me.xCancelar = New System.Windows.Forms.Button()
        Me.xGuardar = New System.Windows.Forms.Button()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.xPorcentaje = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.xDescripcion = New System.Windows.Forms.TextBox()
        Me.xClave = New System.Windows.Forms.TextBox()
        Me.PanelFiltro = New System.Windows.Forms.Panel()
        Me.xLimpiarFiltro = New System.Windows.Forms.Button()
        Me.xBuscar = New System.Windows.Forms.Button()
        Me.xTrata_Studios = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.xDescripcionFiltro = New System.Windows.Forms.TextBox()
        Me.MenuPrincipal = New System.Windows.Forms.MenuStrip()
        Me.SalirToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ModificarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NuevoTxToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PanelPrincipal.SuspendLayout()
        Me.PanelGrid.SuspendLayout()
        CType(Me.xLista, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelGuardar.SuspendLayout()
        Me.PanelFiltro.SuspendLayout()
        Me.MenuPrincipal.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelPrincipal
        '
        Me.PanelPrincipal.Controls.Add(Me.PanelGrid)
        Me.PanelPrincipal.Controls.Add(Me.PanelGuardar)
        Me.PanelPrincipal.Controls.Add(Me.PanelFiltro)
        Me.PanelPrincipal.Controls.Add(Me.MenuPrincipal)
        Me.PanelPrincipal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelPrincipal.Location = New System.Drawing.Point(0, 0)
        Me.PanelPrincipal.Name = "PanelPrincipal"
        Me.PanelPrincipal.Size = New System.Drawing.Size(627, 450)
        Me.PanelPrincipal.TabIndex = 0
        '
        'PanelGrid
        '
        Me.PanelGrid.Controls.Add(Me.xLista)
        Me.PanelGrid.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelGrid.Location = New System.Drawing.Point(0, 164)
        Me.PanelGrid.Name = "PanelGrid"
        Me.PanelGrid.Size = New System.Drawing.Size(627, 277)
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
        Me.xLista.Size = New System.Drawing.Size(627, 277)
        Me.xLista.TabIndex = 1
        '
        'PanelGuardar
        '
        Me.PanelGuardar.Controls.Add(Me.xCancelar)
        Me.PanelGuardar.Controls.Add(Me.xGuardar)
        Me.PanelGuardar.Controls.Add(Me.Label6)
        Me.PanelGuardar.Controls.Add(Me.Label5)
        Me.PanelGuardar.Controls.Add(Me.xPorcentaje)
        Me.PanelGuardar.Controls.Add(Me.Label4)
        Me.PanelGuardar.Controls.Add(Me.Label3)
        Me.PanelGuardar.Controls.Add(Me.xDescripcion)
        Me.PanelGuardar.Controls.Add(Me.xClave)
        Me.PanelGuardar.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelGuardar.Enabled = False
        Me.PanelGuardar.Location = New System.Drawing.Point(0, 75)
        Me.PanelGuardar.Name = "PanelGuardar"
        Me.PanelGuardar.Size = New System.Drawing.Size(627, 89)
        Me.PanelGuardar.TabIndex = 7
        '
        'xCancelar
        '
        Me.xCancelar.Location = New System.Drawing.Point(318, 52)
        Me.xCancelar.Name = "xCancelar"
        Me.xCancelar.Size = New System.Drawing.Size(151, 23)
        Me.xCancelar.TabIndex = 12
        Me.xCancelar.Text = "&Cancelar"
        Me.xCancelar.UseVisualStyleBackColor = True
        '
        'xGuardar
        '
        Me.xGuardar.Location = New System.Drawing.Point(134, 52)
        Me.xGuardar.Name = "xGuardar"
        Me.xGuardar.Size = New System.Drawing.Size(151, 23)
        Me.xGuardar.TabIndex = 11
        Me.xGuardar.Text = "&Guardar"
        Me.xGuardar.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(540, 32)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(15, 13)
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "%"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(479, 13)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(58, 13)
        Me.Label5.TabIndex = 9
        Me.Label5.Text = "Porcentaje"
        '
        'xPorcentaje
        '
        Me.xPorcentaje.Location = New System.Drawing.Point(474, 29)
        Me.xPorcentaje.MaxLength = 3
        Me.xPorcentaje.Name = "xPorcentaje"
        Me.xPorcentaje.Size = New System.Drawing.Size(63, 20)
        Me.xPorcentaje.TabIndex = 8
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(12, 13)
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
        Me.xDescripcion.MaxLength = 35
        Me.xDescripcion.Name = "xDescripcion"
        Me.xDescripcion.Size = New System.Drawing.Size(335, 20)
        Me.xDescripcion.TabIndex = 5
        '
        'xClave
        '
        Me.xClave.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.xClave.Location = New System.Drawing.Point(3, 29)
        Me.xClave.MaxLength = 5
        Me.xClave.Name = "xClave"
        Me.xClave.Size = New System.Drawing.Size(115, 20)
        Me.xClave.TabIndex = 0
        '
        'PanelFiltro
        '
        Me.PanelFiltro.Controls.Add(Me.xLimpiarFiltro)
        Me.PanelFiltro.Controls.Add(Me.xBuscar)
        Me.PanelFiltro.Controls.Add(Me.xTrata_Studios)
        Me.PanelFiltro.Controls.Add(Me.Label2)
        Me.PanelFiltro.Controls.Add(Me.Label1)
        Me.PanelFiltro.Controls.Add(Me.xDescripcionFiltro)
        Me.PanelFiltro.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelFiltro.Location = New System.Drawing.Point(0, 24)
        Me.PanelFiltro.Name = "PanelFiltro"
        Me.PanelFiltro.Size = New System.Drawing.Size(627, 51)
        Me.PanelFiltro.TabIndex = 6
        '
        'xLimpiarFiltro
        '
        Me.xLimpiarFiltro.Location = New System.Drawing.Point(549, 18)
        Me.xLimpiarFiltro.Name = "xLimpiarFiltro"
        Me.xLimpiarFiltro.Size = New System.Drawing.Size(75, 23)
        Me.xLimpiarFiltro.TabIndex = 6
        Me.xLimpiarFiltro.Text = "&Limpiar"
        Me.xLimpiarFiltro.UseVisualStyleBackColor = True
        '
        'xBuscar
        '
        Me.xBuscar.Location = New System.Drawing.Point(474, 18)
        Me.xBuscar.Name = "xBuscar"
        Me.xBuscar.Size = New System.Drawing.Size(75, 23)
        Me.xBuscar.TabIndex = 5
        Me.xBuscar.Text = "&Buscar"
        Me.xBuscar.UseVisualStyleBackColor = True
        '
        'xTrata_Studios
        '
        Me.xTrata_Studios.FormattingEnabled = True
        Me.xTrata_Studios.Items.AddRange(New Object() {"TRATAMIENTOS", "ESTUDIOS"})
        Me.xTrata_Studios.Location = New System.Drawing.Point(2, 22)
        Me.xTrata_Studios.Name = "xTrata_Studios"
        Me.xTrata_Studios.Size = New System.Drawing.Size(121, 21)
        Me.xTrata_Studios.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(139, 5)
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
        Me.xDescripcionFiltro.Location = New System.Drawing.Point(134, 21)
        Me.xDescripcionFiltro.MaxLength = 35
        Me.xDescripcionFiltro.Name = "xDescripcionFiltro"
        Me.xDescripcionFiltro.Size = New System.Drawing.Size(335, 20)
        Me.xDescripcionFiltro.TabIndex = 3
        '
        'MenuPrincipal
        '
        Me.MenuPrincipal.BackColor = System.Drawing.Color.Silver
        Me.MenuPrincipal.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SalirToolStripMenuItem, Me.ModificarToolStripMenuItem, Me.NuevoTxToolStripMenuItem})
        Me.MenuPrincipal.Location = New System.Drawing.Point(0, 0)
        Me.MenuPrincipal.Name = "MenuPrincipal"
        Me.MenuPrincipal.Size = New System.Drawing.Size(627, 24)
        Me.MenuPrincipal.TabIndex = 13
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
        'NuevoTxToolStripMenuItem
        '
        Me.NuevoTxToolStripMenuItem.Name = "NuevoTxToolStripMenuItem"
        Me.NuevoTxToolStripMenuItem.Size = New System.Drawing.Size(80, 20)
        Me.NuevoTxToolStripMenuItem.Text = "Nuevo Tipo"
        '
        'FrmTxTipos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DarkGray
        Me.ClientSize = New System.Drawing.Size(627, 450)
        Me.Controls.Add(Me.PanelPrincipal)
        Me.MainMenuStrip = Me.MenuPrincipal
        Me.Name = "FrmTxTipos"
        Me.Text = "FrmTxTipos"
        Me.PanelPrincipal.ResumeLayout(False)
        Me.PanelPrincipal.PerformLayout()
        Me.PanelGrid.ResumeLayout(False)
        CType(Me.xLista, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelGuardar.ResumeLayout(False)
        Me.PanelGuardar.PerformLayout()
        Me.PanelFiltro.ResumeLayout(False)
        Me.PanelFiltro.PerformLayout()
        Me.MenuPrincipal.ResumeLayout(False)
        Me.MenuPrincipal.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PanelPrincipal As Panel
    Friend WithEvents PanelGuardar As Panel
    Friend WithEvents xClave As TextBox
    Friend WithEvents PanelFiltro As Panel
    Friend WithEvents xBuscar As Button
    Friend WithEvents xTrata_Studios As ComboBox
    Friend WithEvents Label2 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents xDescripcionFiltro As TextBox
    Friend WithEvents PanelGrid As Panel
    Friend WithEvents xLista As DataGridView
    Friend WithEvents xCancelar As Button
    Friend WithEvents xGuardar As Button
    Friend WithEvents Label6 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents xPorcentaje As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents xDescripcion As TextBox
    Friend WithEvents MenuPrincipal As MenuStrip
    Friend WithEvents SalirToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ModificarToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents NuevoTxToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents xLimpiarFiltro As Button
End Class
