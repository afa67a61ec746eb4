<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmDoctores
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
        Me.xLista = New System.Windows.Forms.DataGridView()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.xSucursal = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.xEspecialidad = New System.Windows.Forms.ComboBox()
        Me.xFiltrar = New System.Windows.Forms.Button()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.panelFiltrar = New System.Windows.Forms.GroupBox()
        Me.SalirToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SeleccionarMenu = New System.Windows.Forms.ToolStripMenuItem()
        CType(Me.xLista, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        Me.panelFiltrar.SuspendLayout()
        Me.SuspendLayout()
        '
        'xLista
        '
        Me.xLista.AllowUserToAddRows = False
        Me.xLista.AllowUserToDeleteRows = False
        Me.xLista.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.DisplayedCells
        Me.xLista.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.xLista.Dock = System.Windows.Forms.DockStyle.Top
        Me.xLista.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.xLista.Location = New System.Drawing.Point(0, 87)
        Me.xLista.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.xLista.MultiSelect = False
        Me.xLista.Name = "xLista"
        Me.xLista.RowHeadersVisible = False
        Me.xLista.RowHeadersWidth = 51
        Me.xLista.RowTemplate.Height = 24
        Me.xLista.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.xLista.Size = New System.Drawing.Size(626, 320)
        Me.xLista.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(4, 15)
        Me.Label1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(65, 13)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "SUCURSAL"
        '
        'xSucursal
        '
        Me.xSucursal.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.xSucursal.BackColor = System.Drawing.Color.White
        Me.xSucursal.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.xSucursal.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xSucursal.FormattingEnabled = True
        Me.xSucursal.Items.AddRange(New Object() {"CENTRO", "IZTAPALAPA", "LINDAVISTA", "MIXCOAC", "XOCHIMILCO", "TODAS"})
        Me.xSucursal.Location = New System.Drawing.Point(70, 11)
        Me.xSucursal.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.xSucursal.Name = "xSucursal"
        Me.xSucursal.Size = New System.Drawing.Size(128, 25)
        Me.xSucursal.TabIndex = 7
        Me.xSucursal.Text = "TODAS"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(206, 15)
        Me.Label2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(84, 13)
        Me.Label2.TabIndex = 10
        Me.Label2.Text = "ESPECIALIDAD"
        '
        'xEspecialidad
        '
        Me.xEspecialidad.BackColor = System.Drawing.Color.White
        Me.xEspecialidad.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.xEspecialidad.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xEspecialidad.FormattingEnabled = True
        Me.xEspecialidad.Items.AddRange(New Object() {"PROTESIS", "PERIODONCIA", "CIRUGIA", "ENDODONCIA", "ODONTOPEDIATRIA", "ORTODONCIA", "PATOLOGIA", "GENERAL", "TODO"})
        Me.xEspecialidad.Location = New System.Drawing.Point(297, 11)
        Me.xEspecialidad.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.xEspecialidad.Name = "xEspecialidad"
        Me.xEspecialidad.Size = New System.Drawing.Size(210, 25)
        Me.xEspecialidad.TabIndex = 9
        Me.xEspecialidad.Text = "TODO"
        '
        'xFiltrar
        '
        Me.xFiltrar.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.xFiltrar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.xFiltrar.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.xFiltrar.Location = New System.Drawing.Point(511, 12)
        Me.xFiltrar.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.xFiltrar.Name = "xFiltrar"
        Me.xFiltrar.Size = New System.Drawing.Size(87, 27)
        Me.xFiltrar.TabIndex = 11
        Me.xFiltrar.Text = "Filtrar"
        Me.xFiltrar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.xFiltrar.UseVisualStyleBackColor = True
        '
        'MenuStrip1
        '
        Me.MenuStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SalirToolStripMenuItem, Me.SeleccionarMenu})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Padding = New System.Windows.Forms.Padding(4, 2, 0, 2)
        Me.MenuStrip1.Size = New System.Drawing.Size(626, 43)
        Me.MenuStrip1.TabIndex = 12
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'panelFiltrar
        '
        Me.panelFiltrar.Controls.Add(Me.xEspecialidad)
        Me.panelFiltrar.Controls.Add(Me.xFiltrar)
        Me.panelFiltrar.Controls.Add(Me.xSucursal)
        Me.panelFiltrar.Controls.Add(Me.Label2)
        Me.panelFiltrar.Controls.Add(Me.Label1)
        Me.panelFiltrar.Dock = System.Windows.Forms.DockStyle.Top
        Me.panelFiltrar.Location = New System.Drawing.Point(0, 43)
        Me.panelFiltrar.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.panelFiltrar.Name = "panelFiltrar"
        Me.panelFiltrar.Padding = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.panelFiltrar.Size = New System.Drawing.Size(626, 44)
        Me.panelFiltrar.TabIndex = 13
        Me.panelFiltrar.TabStop = False
        '
        'SalirToolStripMenuItem
        '
        Me.SalirToolStripMenuItem.Image = My.Resources.Resources.icons8_salida_50
        Me.SalirToolStripMenuItem.Name = "SalirToolStripMenuItem"
        Me.SalirToolStripMenuItem.Size = New System.Drawing.Size(65, 39)
        Me.SalirToolStripMenuItem.Text = "&Cancelar"
        Me.SalirToolStripMenuItem.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'SeleccionarMenu
        '
        Me.SeleccionarMenu.Image = My.Resources.Resources.icons8_comprobado_50
        Me.SeleccionarMenu.Name = "SeleccionarMenu"
        Me.SeleccionarMenu.Size = New System.Drawing.Size(79, 39)
        Me.SeleccionarMenu.Text = "Se&leccionar"
        Me.SeleccionarMenu.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'FrmDoctores
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DarkGray
        Me.ClientSize = New System.Drawing.Size(626, 418)
        Me.Controls.Add(Me.xLista)
        Me.Controls.Add(Me.panelFiltrar)
        Me.Controls.Add(Me.MenuStrip1)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Name = "FrmDoctores"
        Me.Text = "FrmDoctores"
        CType(Me.xLista, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.panelFiltrar.ResumeLayout(False)
        Me.panelFiltrar.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents xLista As System.Windows.Forms.DataGridView
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents xSucursal As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents xEspecialidad As System.Windows.Forms.ComboBox
    Friend WithEvents xFiltrar As System.Windows.Forms.Button
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents SalirToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SeleccionarMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents panelFiltrar As System.Windows.Forms.GroupBox
End Class
