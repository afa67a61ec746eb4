<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FrmRecepSel
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    'Se puede modificar utilizando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.SalirToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SeleccionarMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.BuscarMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.xLista = New System.Windows.Forms.DataGridView()
        Me.xSucursal = New System.Windows.Forms.ComboBox()
        Me.MenuStrip1.SuspendLayout()
        CType(Me.xLista, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SalirToolStripMenuItem, Me.SeleccionarMenu, Me.BuscarMenu})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(319, 48)
        Me.MenuStrip1.TabIndex = 13
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'SalirToolStripMenuItem
        '
        Me.SalirToolStripMenuItem.Image = My.Resources.Resources.icons8_salida_50
        Me.SalirToolStripMenuItem.Name = "SalirToolStripMenuItem"
        Me.SalirToolStripMenuItem.Size = New System.Drawing.Size(80, 44)
        Me.SalirToolStripMenuItem.Text = "&Cancelar"
        Me.SalirToolStripMenuItem.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'SeleccionarMenu
        '
        Me.SeleccionarMenu.Image = My.Resources.Resources.icons8_comprobado_50
        Me.SeleccionarMenu.Name = "SeleccionarMenu"
        Me.SeleccionarMenu.Size = New System.Drawing.Size(99, 44)
        Me.SeleccionarMenu.Text = "Se&leccionar"
        Me.SeleccionarMenu.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'BuscarMenu
        '
        Me.BuscarMenu.Image = My.Resources.Resources.icons8_find_user_male_50
        Me.BuscarMenu.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BuscarMenu.Name = "BuscarMenu"
        Me.BuscarMenu.Size = New System.Drawing.Size(66, 44)
        Me.BuscarMenu.Text = "Buscar"
        Me.BuscarMenu.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'xLista
        '
        Me.xLista.AllowUserToAddRows = False
        Me.xLista.AllowUserToDeleteRows = False
        Me.xLista.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.DisplayedCells
        Me.xLista.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.xLista.Dock = System.Windows.Forms.DockStyle.Fill
        Me.xLista.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.xLista.Location = New System.Drawing.Point(0, 48)
        Me.xLista.MultiSelect = False
        Me.xLista.Name = "xLista"
        Me.xLista.ReadOnly = True
        Me.xLista.RowHeadersVisible = False
        Me.xLista.RowHeadersWidth = 51
        Me.xLista.RowTemplate.Height = 24
        Me.xLista.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.xLista.Size = New System.Drawing.Size(319, 375)
        Me.xLista.TabIndex = 15
        '
        'xSucursal
        '
        Me.xSucursal.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.xSucursal.BackColor = System.Drawing.Color.White
        Me.xSucursal.Dock = System.Windows.Forms.DockStyle.Top
        Me.xSucursal.Enabled = False
        Me.xSucursal.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.xSucursal.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xSucursal.FormattingEnabled = True
        Me.xSucursal.Items.AddRange(New Object() {"XOCHIMILCO", "LINDAVISTA", "CENTRO", "MIXCOAC", "IZTAPALAPA", "TODAS"})
        Me.xSucursal.Location = New System.Drawing.Point(0, 48)
        Me.xSucursal.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.xSucursal.Name = "xSucursal"
        Me.xSucursal.Size = New System.Drawing.Size(319, 30)
        Me.xSucursal.TabIndex = 7
        Me.xSucursal.Text = "TODAS"
        '
        'FrmRecepSel
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Silver
        Me.ClientSize = New System.Drawing.Size(319, 423)
        Me.ControlBox = False
        Me.Controls.Add(Me.xSucursal)
        Me.Controls.Add(Me.xLista)
        Me.Controls.Add(Me.MenuStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "FrmRecepSel"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Seleccione Recepcionista"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        CType(Me.xLista, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As MenuStrip
    Friend WithEvents SalirToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents SeleccionarMenu As ToolStripMenuItem
    Friend WithEvents xLista As DataGridView
    Friend WithEvents BuscarMenu As ToolStripMenuItem
    Friend WithEvents xSucursal As ComboBox
End Class
