<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmDoctoresCat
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
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.MnuSalir = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuNuevo = New System.Windows.Forms.ToolStripMenuItem()
        Me.xMnuEditar = New System.Windows.Forms.ToolStripMenuItem()
        Me.panel_Datos = New System.Windows.Forms.Panel()
        Me.xID = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.xGuardar = New System.Windows.Forms.Button()
        Me.xActivo = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.xTurno = New System.Windows.Forms.ComboBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.xCategoria = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.xPorcentaje = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.xTratamiento = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.xCubiculo = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.xClinica = New System.Windows.Forms.ComboBox()
        Me.xEspecialidad = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.xNombre = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.panel_Grid = New System.Windows.Forms.Panel()
        Me.xLista = New System.Windows.Forms.DataGridView()
        Me.xStatus = New System.Windows.Forms.StatusStrip()
        Me.xmsgTotalRens = New System.Windows.Forms.ToolStripStatusLabel()
        Me.xmsgAccion = New System.Windows.Forms.ToolStripStatusLabel()
        Me.panel_Filtro = New System.Windows.Forms.Panel()
        Me.xFiltrar = New System.Windows.Forms.Button()
        Me.xFiltroClinica = New System.Windows.Forms.ComboBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.xFiltroEspecialidad = New System.Windows.Forms.ComboBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.xFiltroNombre = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.CambiarSucursalToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DesactivarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FiltrarXNombreToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuStrip1.SuspendLayout()
        Me.panel_Datos.SuspendLayout()
        Me.panel_Grid.SuspendLayout()
        CType(Me.xLista, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.xStatus.SuspendLayout()
        Me.panel_Filtro.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.Color.Gray
        Me.MenuStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuSalir, Me.MnuNuevo, Me.CambiarSucursalToolStripMenuItem, Me.DesactivarToolStripMenuItem, Me.xMnuEditar, Me.FiltrarXNombreToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1324, 28)
        Me.MenuStrip1.TabIndex = 64
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'MnuSalir
        '
        Me.MnuSalir.AutoSize = False
        Me.MnuSalir.Name = "MnuSalir"
        Me.MnuSalir.Size = New System.Drawing.Size(120, 24)
        Me.MnuSalir.Text = "&Salir"
        '
        'MnuNuevo
        '
        Me.MnuNuevo.AutoSize = False
        Me.MnuNuevo.Name = "MnuNuevo"
        Me.MnuNuevo.Size = New System.Drawing.Size(120, 24)
        Me.MnuNuevo.Text = "&Nuevo"
        '
        'xMnuEditar
        '
        Me.xMnuEditar.AutoSize = False
        Me.xMnuEditar.Name = "xMnuEditar"
        Me.xMnuEditar.Size = New System.Drawing.Size(152, 24)
        Me.xMnuEditar.Text = "&Editar"
        '
        'panel_Datos
        '
        Me.panel_Datos.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.panel_Datos.Controls.Add(Me.xID)
        Me.panel_Datos.Controls.Add(Me.Label14)
        Me.panel_Datos.Controls.Add(Me.xGuardar)
        Me.panel_Datos.Controls.Add(Me.xActivo)
        Me.panel_Datos.Controls.Add(Me.Label10)
        Me.panel_Datos.Controls.Add(Me.xTurno)
        Me.panel_Datos.Controls.Add(Me.Label9)
        Me.panel_Datos.Controls.Add(Me.xCategoria)
        Me.panel_Datos.Controls.Add(Me.Label8)
        Me.panel_Datos.Controls.Add(Me.Label7)
        Me.panel_Datos.Controls.Add(Me.xPorcentaje)
        Me.panel_Datos.Controls.Add(Me.Label6)
        Me.panel_Datos.Controls.Add(Me.xTratamiento)
        Me.panel_Datos.Controls.Add(Me.Label5)
        Me.panel_Datos.Controls.Add(Me.xCubiculo)
        Me.panel_Datos.Controls.Add(Me.Label4)
        Me.panel_Datos.Controls.Add(Me.xClinica)
        Me.panel_Datos.Controls.Add(Me.xEspecialidad)
        Me.panel_Datos.Controls.Add(Me.Label3)
        Me.panel_Datos.Controls.Add(Me.Label2)
        Me.panel_Datos.Controls.Add(Me.xNombre)
        Me.panel_Datos.Controls.Add(Me.Label1)
        Me.panel_Datos.Enabled = False
        Me.panel_Datos.Location = New System.Drawing.Point(0, 31)
        Me.panel_Datos.Name = "panel_Datos"
        Me.panel_Datos.Size = New System.Drawing.Size(1324, 121)
        Me.panel_Datos.TabIndex = 65
        '
        'xID
        '
        Me.xID.Location = New System.Drawing.Point(1199, 47)
        Me.xID.Name = "xID"
        Me.xID.Size = New System.Drawing.Size(56, 22)
        Me.xID.TabIndex = 21
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(1094, 52)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(21, 17)
        Me.Label14.TabIndex = 20
        Me.Label14.Text = "ID"
        '
        'xGuardar
        '
        Me.xGuardar.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.xGuardar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.xGuardar.Image = My.Resources.Resources.disco__2_
        Me.xGuardar.Location = New System.Drawing.Point(961, 41)
        Me.xGuardar.Name = "xGuardar"
        Me.xGuardar.Size = New System.Drawing.Size(105, 35)
        Me.xGuardar.TabIndex = 19
        Me.xGuardar.Text = "&Guardar"
        Me.xGuardar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.xGuardar.UseVisualStyleBackColor = True
        '
        'xActivo
        '
        Me.xActivo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.xActivo.FormattingEnabled = True
        Me.xActivo.Items.AddRange(New Object() {"SI", "NO"})
        Me.xActivo.Location = New System.Drawing.Point(882, 47)
        Me.xActivo.Name = "xActivo"
        Me.xActivo.Size = New System.Drawing.Size(70, 24)
        Me.xActivo.TabIndex = 18
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(787, 50)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(58, 17)
        Me.Label10.TabIndex = 17
        Me.Label10.Text = "ACTIVO"
        '
        'xTurno
        '
        Me.xTurno.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.xTurno.FormattingEnabled = True
        Me.xTurno.Items.AddRange(New Object() {"TM", "TV", "COMPLETO"})
        Me.xTurno.Location = New System.Drawing.Point(1199, 13)
        Me.xTurno.Name = "xTurno"
        Me.xTurno.Size = New System.Drawing.Size(113, 24)
        Me.xTurno.TabIndex = 16
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(1125, 16)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(58, 17)
        Me.Label9.TabIndex = 15
        Me.Label9.Text = "TURNO"
        '
        'xCategoria
        '
        Me.xCategoria.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.xCategoria.FormattingEnabled = True
        Me.xCategoria.Items.AddRange(New Object() {"SR", "JR"})
        Me.xCategoria.Location = New System.Drawing.Point(687, 48)
        Me.xCategoria.Name = "xCategoria"
        Me.xCategoria.Size = New System.Drawing.Size(70, 24)
        Me.xCategoria.TabIndex = 14
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(592, 51)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(88, 17)
        Me.Label8.TabIndex = 13
        Me.Label8.Text = "CATEGORÍA"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(567, 51)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(20, 17)
        Me.Label7.TabIndex = 12
        Me.Label7.Text = "%"
        '
        'xPorcentaje
        '
        Me.xPorcentaje.Location = New System.Drawing.Point(502, 48)
        Me.xPorcentaje.Name = "xPorcentaje"
        Me.xPorcentaje.Size = New System.Drawing.Size(56, 22)
        Me.xPorcentaje.TabIndex = 11
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(397, 53)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(100, 17)
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "PORCENTAJE"
        '
        'xTratamiento
        '
        Me.xTratamiento.Location = New System.Drawing.Point(121, 48)
        Me.xTratamiento.Name = "xTratamiento"
        Me.xTratamiento.Size = New System.Drawing.Size(272, 22)
        Me.xTratamiento.TabIndex = 9
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(8, 54)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(107, 17)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "TRATAMIENTO"
        '
        'xCubiculo
        '
        Me.xCubiculo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.xCubiculo.FormattingEnabled = True
        Me.xCubiculo.Items.AddRange(New Object() {"1", "2", "3", "4", "0"})
        Me.xCubiculo.Location = New System.Drawing.Point(1041, 12)
        Me.xCubiculo.Name = "xCubiculo"
        Me.xCubiculo.Size = New System.Drawing.Size(78, 24)
        Me.xCubiculo.TabIndex = 7
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(958, 15)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(77, 17)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "CUBICULO"
        '
        'xClinica
        '
        Me.xClinica.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.xClinica.FormattingEnabled = True
        Me.xClinica.Items.AddRange(New Object() {"XOCHIMILCO", "LINDAVISTA", "CENTRO", "MIXCOAC", "IZTAPALAPA"})
        Me.xClinica.Location = New System.Drawing.Point(808, 12)
        Me.xClinica.Name = "xClinica"
        Me.xClinica.Size = New System.Drawing.Size(144, 24)
        Me.xClinica.TabIndex = 5
        '
        'xEspecialidad
        '
        Me.xEspecialidad.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.xEspecialidad.FormattingEnabled = True
        Me.xEspecialidad.Items.AddRange(New Object() {"CX", "ENDODONCIA", "ORTODONCIA", "PATOLOGÍA", "PEDIATRIA", "PERIODONCIA", "PROTESIS", "AUDITORIA", "GENERAL"})
        Me.xEspecialidad.Location = New System.Drawing.Point(538, 12)
        Me.xEspecialidad.Name = "xEspecialidad"
        Me.xEspecialidad.Size = New System.Drawing.Size(198, 24)
        Me.xEspecialidad.TabIndex = 4
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(743, 15)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(59, 17)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "CLÍNICA"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(398, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(138, 17)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "EPECIALIDAD/GRAL"
        '
        'xNombre
        '
        Me.xNombre.Location = New System.Drawing.Point(82, 11)
        Me.xNombre.Name = "xNombre"
        Me.xNombre.Size = New System.Drawing.Size(311, 22)
        Me.xNombre.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(8, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(68, 17)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "NOMBRE"
        '
        'panel_Grid
        '
        Me.panel_Grid.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.panel_Grid.Controls.Add(Me.xLista)
        Me.panel_Grid.Location = New System.Drawing.Point(0, 215)
        Me.panel_Grid.Name = "panel_Grid"
        Me.panel_Grid.Size = New System.Drawing.Size(1324, 502)
        Me.panel_Grid.TabIndex = 66
        '
        'xLista
        '
        Me.xLista.AllowUserToAddRows = False
        Me.xLista.AllowUserToDeleteRows = False
        Me.xLista.AllowUserToResizeRows = False
        Me.xLista.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.xLista.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.DisplayedCells
        Me.xLista.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.xLista.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.xLista.Location = New System.Drawing.Point(3, 3)
        Me.xLista.MultiSelect = False
        Me.xLista.Name = "xLista"
        Me.xLista.ReadOnly = True
        Me.xLista.RowHeadersWidth = 51
        Me.xLista.RowTemplate.Height = 24
        Me.xLista.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.xLista.Size = New System.Drawing.Size(1321, 496)
        Me.xLista.TabIndex = 0
        '
        'xStatus
        '
        Me.xStatus.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.xStatus.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.xmsgTotalRens, Me.xmsgAccion})
        Me.xStatus.Location = New System.Drawing.Point(0, 720)
        Me.xStatus.Name = "xStatus"
        Me.xStatus.Size = New System.Drawing.Size(1324, 26)
        Me.xStatus.TabIndex = 67
        Me.xStatus.Text = "StatusStrip1"
        '
        'xmsgTotalRens
        '
        Me.xmsgTotalRens.Name = "xmsgTotalRens"
        Me.xmsgTotalRens.Size = New System.Drawing.Size(18, 20)
        Me.xmsgTotalRens.Text = "..."
        '
        'xmsgAccion
        '
        Me.xmsgAccion.Name = "xmsgAccion"
        Me.xmsgAccion.Size = New System.Drawing.Size(15, 20)
        Me.xmsgAccion.Text = "-"
        '
        'panel_Filtro
        '
        Me.panel_Filtro.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.panel_Filtro.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panel_Filtro.Controls.Add(Me.xFiltrar)
        Me.panel_Filtro.Controls.Add(Me.xFiltroClinica)
        Me.panel_Filtro.Controls.Add(Me.Label13)
        Me.panel_Filtro.Controls.Add(Me.xFiltroEspecialidad)
        Me.panel_Filtro.Controls.Add(Me.Label12)
        Me.panel_Filtro.Controls.Add(Me.xFiltroNombre)
        Me.panel_Filtro.Controls.Add(Me.Label11)
        Me.panel_Filtro.Location = New System.Drawing.Point(3, 158)
        Me.panel_Filtro.Name = "panel_Filtro"
        Me.panel_Filtro.Size = New System.Drawing.Size(1318, 51)
        Me.panel_Filtro.TabIndex = 66
        '
        'xFiltrar
        '
        Me.xFiltrar.Location = New System.Drawing.Point(957, 8)
        Me.xFiltrar.Name = "xFiltrar"
        Me.xFiltrar.Size = New System.Drawing.Size(166, 38)
        Me.xFiltrar.TabIndex = 20
        Me.xFiltrar.Text = "&Buscar"
        Me.xFiltrar.UseVisualStyleBackColor = True
        '
        'xFiltroClinica
        '
        Me.xFiltroClinica.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.xFiltroClinica.FormattingEnabled = True
        Me.xFiltroClinica.Items.AddRange(New Object() {"XOCHIMILCO", "LINDAVISTA", "CENTRO", "MIXCOAC", "IZTAPALAPA"})
        Me.xFiltroClinica.Location = New System.Drawing.Point(804, 4)
        Me.xFiltroClinica.Name = "xFiltroClinica"
        Me.xFiltroClinica.Size = New System.Drawing.Size(144, 24)
        Me.xFiltroClinica.TabIndex = 8
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(739, 7)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(59, 17)
        Me.Label13.TabIndex = 7
        Me.Label13.Text = "CLÍNICA"
        '
        'xFiltroEspecialidad
        '
        Me.xFiltroEspecialidad.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.xFiltroEspecialidad.FormattingEnabled = True
        Me.xFiltroEspecialidad.Items.AddRange(New Object() {"TODAS", "CX", "ENDODONCIA", "ORTODONCIA", "PATOLOGÍA", "PEDIATRIA", "PERIODONCIA", "PROTESIS", "AUDITORIA", "GENERAL"})
        Me.xFiltroEspecialidad.Location = New System.Drawing.Point(534, 3)
        Me.xFiltroEspecialidad.Name = "xFiltroEspecialidad"
        Me.xFiltroEspecialidad.Size = New System.Drawing.Size(198, 24)
        Me.xFiltroEspecialidad.TabIndex = 6
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(394, 7)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(138, 17)
        Me.Label12.TabIndex = 5
        Me.Label12.Text = "EPECIALIDAD/GRAL"
        '
        'xFiltroNombre
        '
        Me.xFiltroNombre.Location = New System.Drawing.Point(78, 3)
        Me.xFiltroNombre.Name = "xFiltroNombre"
        Me.xFiltroNombre.Size = New System.Drawing.Size(311, 22)
        Me.xFiltroNombre.TabIndex = 3
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(4, 8)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(68, 17)
        Me.Label11.TabIndex = 2
        Me.Label11.Text = "NOMBRE"
        '
        'CambiarSucursalToolStripMenuItem
        '
        Me.CambiarSucursalToolStripMenuItem.Name = "CambiarSucursalToolStripMenuItem"
        Me.CambiarSucursalToolStripMenuItem.Size = New System.Drawing.Size(137, 24)
        Me.CambiarSucursalToolStripMenuItem.Text = "Cambiar Sucursal"
        '
        'DesactivarToolStripMenuItem
        '
        Me.DesactivarToolStripMenuItem.Name = "DesactivarToolStripMenuItem"
        Me.DesactivarToolStripMenuItem.Size = New System.Drawing.Size(92, 24)
        Me.DesactivarToolStripMenuItem.Text = "Desactivar"
        '
        'FiltrarXNombreToolStripMenuItem
        '
        Me.FiltrarXNombreToolStripMenuItem.Name = "FiltrarXNombreToolStripMenuItem"
        Me.FiltrarXNombreToolStripMenuItem.Size = New System.Drawing.Size(78, 24)
        Me.FiltrarXNombreToolStripMenuItem.Text = "Filtrar X "
        '
        'FrmDoctoresCat
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DarkGray
        Me.ClientSize = New System.Drawing.Size(1324, 746)
        Me.Controls.Add(Me.panel_Filtro)
        Me.Controls.Add(Me.xStatus)
        Me.Controls.Add(Me.panel_Grid)
        Me.Controls.Add(Me.panel_Datos)
        Me.Controls.Add(Me.MenuStrip1)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "FrmDoctoresCat"
        Me.Text = "Catálogo de Doctores"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.panel_Datos.ResumeLayout(False)
        Me.panel_Datos.PerformLayout()
        Me.panel_Grid.ResumeLayout(False)
        CType(Me.xLista, System.ComponentModel.ISupportInitialize).EndInit()
        Me.xStatus.ResumeLayout(False)
        Me.xStatus.PerformLayout()
        Me.panel_Filtro.ResumeLayout(False)
        Me.panel_Filtro.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents MenuStrip1 As MenuStrip
    Friend WithEvents MnuSalir As ToolStripMenuItem
    Friend WithEvents MnuNuevo As ToolStripMenuItem
    Friend WithEvents xMnuEditar As ToolStripMenuItem
    Friend WithEvents panel_Datos As Panel
    Friend WithEvents panel_Grid As Panel
    Friend WithEvents xLista As DataGridView
    Friend WithEvents xStatus As StatusStrip
    Friend WithEvents panel_Filtro As Panel
    Friend WithEvents xmsgTotalRens As ToolStripStatusLabel
    Friend WithEvents xNombre As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents xGuardar As Button
    Friend WithEvents xActivo As ComboBox
    Friend WithEvents Label10 As Label
    Friend WithEvents xTurno As ComboBox
    Friend WithEvents Label9 As Label
    Friend WithEvents xCategoria As ComboBox
    Friend WithEvents Label8 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents xPorcentaje As TextBox
    Friend WithEvents Label6 As Label
    Friend WithEvents xTratamiento As TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents xCubiculo As ComboBox
    Friend WithEvents Label4 As Label
    Friend WithEvents xClinica As ComboBox
    Friend WithEvents xEspecialidad As ComboBox
    Friend WithEvents Label3 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents xFiltroEspecialidad As ComboBox
    Friend WithEvents Label12 As Label
    Friend WithEvents xFiltroNombre As TextBox
    Friend WithEvents Label11 As Label
    Friend WithEvents xFiltrar As Button
    Friend WithEvents xFiltroClinica As ComboBox
    Friend WithEvents Label13 As Label
    Friend WithEvents xmsgAccion As ToolStripStatusLabel
    Friend WithEvents xID As TextBox
    Friend WithEvents Label14 As Label
    Friend WithEvents CambiarSucursalToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents DesactivarToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents FiltrarXNombreToolStripMenuItem As ToolStripMenuItem
End Class
