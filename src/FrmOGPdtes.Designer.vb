<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmOGPdtes
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.panelGeneral = New System.Windows.Forms.Panel()
        Me.xSucursal = New System.Windows.Forms.TextBox()
        Me.panelBuscar = New System.Windows.Forms.Panel()
        Me.xFiltrar = New System.Windows.Forms.Button()
        Me.lblFiltroStatus = New System.Windows.Forms.Label()
        Me.xFiltroStatus = New System.Windows.Forms.ComboBox()
        Me.xEstatusBar = New System.Windows.Forms.StatusStrip()
        Me.xBarraMsg = New System.Windows.Forms.ToolStripStatusLabel()
        Me.xLista = New System.Windows.Forms.DataGridView()
        Me.xBarraMenu = New System.Windows.Forms.MenuStrip()
        Me.SalirToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuAgregar = New System.Windows.Forms.ToolStripMenuItem()
        Me.RefrescarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BuscarCitasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DescargarListaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.panelGeneral.SuspendLayout()
        Me.panelBuscar.SuspendLayout()
        Me.xEstatusBar.SuspendLayout()
        CType(Me.xLista, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.xBarraMenu.SuspendLayout()
        Me.SuspendLayout()
        '
        'panelGeneral
        '
        Me.panelGeneral.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panelGeneral.Controls.Add(Me.xSucursal)
        Me.panelGeneral.Controls.Add(Me.panelBuscar)
        Me.panelGeneral.Controls.Add(Me.Label1)
        Me.panelGeneral.Dock = System.Windows.Forms.DockStyle.Top
        Me.panelGeneral.Enabled = False
        Me.panelGeneral.Location = New System.Drawing.Point(0, 28)
        Me.panelGeneral.Name = "panelGeneral"
        Me.panelGeneral.Size = New System.Drawing.Size(1302, 41)
        Me.panelGeneral.TabIndex = 13
        '
        'xSucursal
        '
        Me.xSucursal.Location = New System.Drawing.Point(11, 8)
        Me.xSucursal.Name = "xSucursal"
        Me.xSucursal.Size = New System.Drawing.Size(176, 22)
        Me.xSucursal.TabIndex = 41
        '
        'panelBuscar
        '
        Me.panelBuscar.Controls.Add(Me.xFiltrar)
        Me.panelBuscar.Controls.Add(Me.lblFiltroStatus)
        Me.panelBuscar.Controls.Add(Me.xFiltroStatus)
        Me.panelBuscar.Location = New System.Drawing.Point(880, 3)
        Me.panelBuscar.Name = "panelBuscar"
        Me.panelBuscar.Size = New System.Drawing.Size(417, 33)
        Me.panelBuscar.TabIndex = 40
        Me.panelBuscar.Visible = False
        '
        'xFiltrar
        '
        Me.xFiltrar.Location = New System.Drawing.Point(286, 3)
        Me.xFiltrar.Name = "xFiltrar"
        Me.xFiltrar.Size = New System.Drawing.Size(126, 24)
        Me.xFiltrar.TabIndex = 39
        Me.xFiltrar.Text = "&Filtrar"
        Me.xFiltrar.UseVisualStyleBackColor = True
        '
        'lblFiltroStatus
        '
        Me.lblFiltroStatus.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblFiltroStatus.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblFiltroStatus.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblFiltroStatus.Location = New System.Drawing.Point(3, 6)
        Me.lblFiltroStatus.Name = "lblFiltroStatus"
        Me.lblFiltroStatus.Size = New System.Drawing.Size(132, 22)
        Me.lblFiltroStatus.TabIndex = 37
        Me.lblFiltroStatus.Text = "Estatus"
        Me.lblFiltroStatus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'xFiltroStatus
        '
        Me.xFiltroStatus.BackColor = System.Drawing.Color.Gainsboro
        Me.xFiltroStatus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.xFiltroStatus.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.xFiltroStatus.ForeColor = System.Drawing.Color.Black
        Me.xFiltroStatus.FormattingEnabled = True
        Me.xFiltroStatus.Items.AddRange(New Object() {"PENDIENTE", "AGENDADO"})
        Me.xFiltroStatus.Location = New System.Drawing.Point(141, 4)
        Me.xFiltroStatus.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.xFiltroStatus.Name = "xFiltroStatus"
        Me.xFiltroStatus.Size = New System.Drawing.Size(139, 24)
        Me.xFiltroStatus.TabIndex = 38
        '
        'xEstatusBar
        '
        Me.xEstatusBar.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.xEstatusBar.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.xBarraMsg})
        Me.xEstatusBar.Location = New System.Drawing.Point(0, 742)
        Me.xEstatusBar.Name = "xEstatusBar"
        Me.xEstatusBar.Size = New System.Drawing.Size(1302, 26)
        Me.xEstatusBar.TabIndex = 12
        Me.xEstatusBar.Text = "StatusStrip1"
        '
        'xBarraMsg
        '
        Me.xBarraMsg.Name = "xBarraMsg"
        Me.xBarraMsg.Size = New System.Drawing.Size(18, 20)
        Me.xBarraMsg.Text = "..."
        '
        'xLista
        '
        Me.xLista.AllowUserToAddRows = False
        Me.xLista.AllowUserToDeleteRows = False
        Me.xLista.AllowUserToResizeRows = False
        Me.xLista.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.xLista.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.ColumnHeader
        Me.xLista.BackgroundColor = System.Drawing.Color.DarkGray
        Me.xLista.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.xLista.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.xLista.Location = New System.Drawing.Point(6, 109)
        Me.xLista.Name = "xLista"
        Me.xLista.ReadOnly = True
        Me.xLista.RowHeadersVisible = False
        Me.xLista.RowHeadersWidth = 51
        Me.xLista.RowTemplate.Height = 24
        Me.xLista.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.xLista.Size = New System.Drawing.Size(1284, 616)
        Me.xLista.TabIndex = 10
        '
        'xBarraMenu
        '
        Me.xBarraMenu.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.xBarraMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SalirToolStripMenuItem1, Me.MenuAgregar, Me.RefrescarToolStripMenuItem, Me.BuscarCitasToolStripMenuItem, Me.DescargarListaToolStripMenuItem})
        Me.xBarraMenu.Location = New System.Drawing.Point(0, 0)
        Me.xBarraMenu.Name = "xBarraMenu"
        Me.xBarraMenu.Size = New System.Drawing.Size(1302, 28)
        Me.xBarraMenu.TabIndex = 11
        Me.xBarraMenu.Text = "MenuStrip1"
        '
        'SalirToolStripMenuItem1
        '
        Me.SalirToolStripMenuItem1.Name = "SalirToolStripMenuItem1"
        Me.SalirToolStripMenuItem1.Size = New System.Drawing.Size(52, 24)
        Me.SalirToolStripMenuItem1.Text = "&Salir"
        '
        'MenuAgregar
        '
        Me.MenuAgregar.Name = "MenuAgregar"
        Me.MenuAgregar.Size = New System.Drawing.Size(77, 24)
        Me.MenuAgregar.Text = "&Agregar"
        '
        'RefrescarToolStripMenuItem
        '
        Me.RefrescarToolStripMenuItem.Name = "RefrescarToolStripMenuItem"
        Me.RefrescarToolStripMenuItem.Size = New System.Drawing.Size(84, 24)
        Me.RefrescarToolStripMenuItem.Text = "Refrescar"
        '
        'BuscarCitasToolStripMenuItem
        '
        Me.BuscarCitasToolStripMenuItem.Name = "BuscarCitasToolStripMenuItem"
        Me.BuscarCitasToolStripMenuItem.Size = New System.Drawing.Size(98, 24)
        Me.BuscarCitasToolStripMenuItem.Text = "BuscarCitas"
        '
        'DescargarListaToolStripMenuItem
        '
        Me.DescargarListaToolStripMenuItem.Name = "DescargarListaToolStripMenuItem"
        Me.DescargarListaToolStripMenuItem.Size = New System.Drawing.Size(120, 24)
        Me.DescargarListaToolStripMenuItem.Text = "DescargarLista"
        '
        'Label1
        '
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Blue
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(1300, 31)
        Me.Label1.TabIndex = 14
        Me.Label1.Text = "CONSULTA GENERAL"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FrmOGPdtes
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DarkGray
        Me.ClientSize = New System.Drawing.Size(1302, 768)
        Me.Controls.Add(Me.panelGeneral)
        Me.Controls.Add(Me.xEstatusBar)
        Me.Controls.Add(Me.xLista)
        Me.Controls.Add(Me.xBarraMenu)
        Me.Name = "FrmOGPdtes"
        Me.Text = "Pendientes Consulta General"
        Me.panelGeneral.ResumeLayout(False)
        Me.panelGeneral.PerformLayout()
        Me.panelBuscar.ResumeLayout(False)
        Me.xEstatusBar.ResumeLayout(False)
        Me.xEstatusBar.PerformLayout()
        CType(Me.xLista, System.ComponentModel.ISupportInitialize).EndInit()
        Me.xBarraMenu.ResumeLayout(False)
        Me.xBarraMenu.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents panelGeneral As Panel
    Friend WithEvents xSucursal As TextBox
    Friend WithEvents panelBuscar As Panel
    Friend WithEvents xFiltrar As Button
    Friend WithEvents lblFiltroStatus As Label
    Friend WithEvents xFiltroStatus As ComboBox
    Friend WithEvents Label1 As Label
    Friend WithEvents xEstatusBar As StatusStrip
    Friend WithEvents xBarraMsg As ToolStripStatusLabel
    Friend WithEvents xLista As DataGridView
    Friend WithEvents xBarraMenu As MenuStrip
    Friend WithEvents SalirToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents MenuAgregar As ToolStripMenuItem
    Friend WithEvents RefrescarToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents BuscarCitasToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents DescargarListaToolStripMenuItem As ToolStripMenuItem
End Class
