<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FrmEspecialidadesPdtes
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
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.xLista = New System.Windows.Forms.DataGridView()
        Me.xMenuContexto = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.CambiaEstatusToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AGENDADAToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PENDIENTEToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.xNOMOLESTAR = New System.Windows.Forms.ToolStripMenuItem()
        Me.xLLAMARDESPUES = New System.Windows.Forms.ToolStripMenuItem()
        Me.EditarComentarioToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MostrarDatosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RestaurarCitaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuAsignar = New System.Windows.Forms.ToolStripMenuItem()
        Me.CopiarTelefonoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.xBarraMenu = New System.Windows.Forms.MenuStrip()
        Me.SalirToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuAgregar = New System.Windows.Forms.ToolStripMenuItem()
        Me.RefrescarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BuscarCitasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DescargarListaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.xEstatusBar = New System.Windows.Forms.StatusStrip()
        Me.xBarraMsg = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.SalirToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AgregarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.panelBuscar = New System.Windows.Forms.Panel()
        Me.xFiltrar = New System.Windows.Forms.Button()
        Me.xLimpiar = New System.Windows.Forms.Button()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.xNombre = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.xTelefono = New System.Windows.Forms.TextBox()
        Me.xEspecialidad = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.xFecha = New System.Windows.Forms.DateTimePicker()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.xSucursal = New System.Windows.Forms.ComboBox()
        Me.lblFiltroStatus = New System.Windows.Forms.Label()
        Me.xFiltroStatus = New System.Windows.Forms.ComboBox()
        Me.panelComentario = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.xGuardarComentario = New System.Windows.Forms.Button()
        Me.xCancelarComentario = New System.Windows.Forms.Button()
        Me.xEditaComentario = New System.Windows.Forms.TextBox()
        Me.panelMesallamar = New System.Windows.Forms.Panel()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.xanioLlamada = New System.Windows.Forms.ComboBox()
        Me.xMesSeleccion = New System.Windows.Forms.Button()
        Me.xMesLlamada = New System.Windows.Forms.ComboBox()
        Me.panelPrincipal = New System.Windows.Forms.Panel()
        Me.panelEspecialidad = New System.Windows.Forms.Panel()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.xAsignaDentista = New System.Windows.Forms.ComboBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.xAsignaEspecialidad = New System.Windows.Forms.ComboBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.xCancelarEspec = New System.Windows.Forms.Button()
        Me.xAceptarEspecialidad = New System.Windows.Forms.Button()
        CType(Me.xLista, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.xMenuContexto.SuspendLayout()
        Me.xBarraMenu.SuspendLayout()
        Me.xEstatusBar.SuspendLayout()
        Me.panelBuscar.SuspendLayout()
        Me.panelComentario.SuspendLayout()
        Me.panelMesallamar.SuspendLayout()
        Me.panelPrincipal.SuspendLayout()
        Me.panelEspecialidad.SuspendLayout()
        Me.SuspendLayout()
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
        Me.xLista.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableAlwaysIncludeHeaderText
        Me.xLista.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.xLista.ContextMenuStrip = Me.xMenuContexto
        Me.xLista.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.xLista.Location = New System.Drawing.Point(4, 2)
        Me.xLista.Margin = New System.Windows.Forms.Padding(2)
        Me.xLista.Name = "xLista"
        Me.xLista.ReadOnly = True
        Me.xLista.RowHeadersVisible = False
        Me.xLista.RowHeadersWidth = 51
        Me.xLista.RowTemplate.Height = 24
        Me.xLista.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.xLista.Size = New System.Drawing.Size(957, 447)
        Me.xLista.TabIndex = 0
        '
        'xMenuContexto
        '
        Me.xMenuContexto.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.xMenuContexto.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CambiaEstatusToolStripMenuItem, Me.EditarComentarioToolStripMenuItem, Me.MostrarDatosToolStripMenuItem, Me.RestaurarCitaToolStripMenuItem, Me.MenuAsignar, Me.CopiarTelefonoToolStripMenuItem})
        Me.xMenuContexto.Name = "xMenuContexto"
        Me.xMenuContexto.Size = New System.Drawing.Size(171, 136)
        '
        'CambiaEstatusToolStripMenuItem
        '
        Me.CambiaEstatusToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AGENDADAToolStripMenuItem, Me.PENDIENTEToolStripMenuItem, Me.xNOMOLESTAR, Me.xLLAMARDESPUES})
        Me.CambiaEstatusToolStripMenuItem.Name = "CambiaEstatusToolStripMenuItem"
        Me.CambiaEstatusToolStripMenuItem.Size = New System.Drawing.Size(170, 22)
        Me.CambiaEstatusToolStripMenuItem.Text = "Cambia Estatus"
        '
        'AGENDADAToolStripMenuItem
        '
        Me.AGENDADAToolStripMenuItem.Name = "AGENDADAToolStripMenuItem"
        Me.AGENDADAToolStripMenuItem.Size = New System.Drawing.Size(170, 22)
        Me.AGENDADAToolStripMenuItem.Text = "AGENDADA"
        '
        'PENDIENTEToolStripMenuItem
        '
        Me.PENDIENTEToolStripMenuItem.Name = "PENDIENTEToolStripMenuItem"
        Me.PENDIENTEToolStripMenuItem.Size = New System.Drawing.Size(170, 22)
        Me.PENDIENTEToolStripMenuItem.Text = "PENDIENTE"
        '
        'xNOMOLESTAR
        '
        Me.xNOMOLESTAR.Name = "xNOMOLESTAR"
        Me.xNOMOLESTAR.Size = New System.Drawing.Size(170, 22)
        Me.xNOMOLESTAR.Text = "NO MOLESTAR"
        '
        'xLLAMARDESPUES
        '
        Me.xLLAMARDESPUES.Name = "xLLAMARDESPUES"
        Me.xLLAMARDESPUES.Size = New System.Drawing.Size(170, 22)
        Me.xLLAMARDESPUES.Text = "LLAMAR DESPUES"
        '
        'EditarComentarioToolStripMenuItem
        '
        Me.EditarComentarioToolStripMenuItem.Name = "EditarComentarioToolStripMenuItem"
        Me.EditarComentarioToolStripMenuItem.Size = New System.Drawing.Size(170, 22)
        Me.EditarComentarioToolStripMenuItem.Text = "Editar Comentario"
        '
        'MostrarDatosToolStripMenuItem
        '
        Me.MostrarDatosToolStripMenuItem.Name = "MostrarDatosToolStripMenuItem"
        Me.MostrarDatosToolStripMenuItem.Size = New System.Drawing.Size(170, 22)
        Me.MostrarDatosToolStripMenuItem.Text = "Mostrar Datos"
        '
        'RestaurarCitaToolStripMenuItem
        '
        Me.RestaurarCitaToolStripMenuItem.Name = "RestaurarCitaToolStripMenuItem"
        Me.RestaurarCitaToolStripMenuItem.Size = New System.Drawing.Size(170, 22)
        Me.RestaurarCitaToolStripMenuItem.Text = "RestaurarCita"
        '
        'MenuAsignar
        '
        Me.MenuAsignar.Name = "MenuAsignar"
        Me.MenuAsignar.Size = New System.Drawing.Size(170, 22)
        Me.MenuAsignar.Text = "Asignar Cita"
        '
        'CopiarTelefonoToolStripMenuItem
        '
        Me.CopiarTelefonoToolStripMenuItem.Name = "CopiarTelefonoToolStripMenuItem"
        Me.CopiarTelefonoToolStripMenuItem.Size = New System.Drawing.Size(170, 22)
        Me.CopiarTelefonoToolStripMenuItem.Text = "Copiar Telefono"
        '
        'xBarraMenu
        '
        Me.xBarraMenu.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.xBarraMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SalirToolStripMenuItem1, Me.MenuAgregar, Me.RefrescarToolStripMenuItem, Me.BuscarCitasToolStripMenuItem, Me.DescargarListaToolStripMenuItem})
        Me.xBarraMenu.Location = New System.Drawing.Point(0, 0)
        Me.xBarraMenu.Name = "xBarraMenu"
        Me.xBarraMenu.Padding = New System.Windows.Forms.Padding(4, 2, 0, 2)
        Me.xBarraMenu.Size = New System.Drawing.Size(976, 24)
        Me.xBarraMenu.TabIndex = 1
        Me.xBarraMenu.Text = "MenuStrip1"
        '
        'SalirToolStripMenuItem1
        '
        Me.SalirToolStripMenuItem1.Name = "SalirToolStripMenuItem1"
        Me.SalirToolStripMenuItem1.Size = New System.Drawing.Size(41, 20)
        Me.SalirToolStripMenuItem1.Text = "&Salir"
        '
        'MenuAgregar
        '
        Me.MenuAgregar.Name = "MenuAgregar"
        Me.MenuAgregar.Size = New System.Drawing.Size(61, 20)
        Me.MenuAgregar.Text = "&Agregar"
        '
        'RefrescarToolStripMenuItem
        '
        Me.RefrescarToolStripMenuItem.Name = "RefrescarToolStripMenuItem"
        Me.RefrescarToolStripMenuItem.Size = New System.Drawing.Size(67, 20)
        Me.RefrescarToolStripMenuItem.Text = "Refrescar"
        '
        'BuscarCitasToolStripMenuItem
        '
        Me.BuscarCitasToolStripMenuItem.Name = "BuscarCitasToolStripMenuItem"
        Me.BuscarCitasToolStripMenuItem.Size = New System.Drawing.Size(80, 20)
        Me.BuscarCitasToolStripMenuItem.Text = "BuscarCitas"
        '
        'DescargarListaToolStripMenuItem
        '
        Me.DescargarListaToolStripMenuItem.Name = "DescargarListaToolStripMenuItem"
        Me.DescargarListaToolStripMenuItem.Size = New System.Drawing.Size(95, 20)
        Me.DescargarListaToolStripMenuItem.Text = "DescargarLista"
        '
        'xEstatusBar
        '
        Me.xEstatusBar.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.xEstatusBar.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.xBarraMsg})
        Me.xEstatusBar.Location = New System.Drawing.Point(0, 602)
        Me.xEstatusBar.Name = "xEstatusBar"
        Me.xEstatusBar.Padding = New System.Windows.Forms.Padding(1, 0, 10, 0)
        Me.xEstatusBar.Size = New System.Drawing.Size(976, 22)
        Me.xEstatusBar.TabIndex = 2
        Me.xEstatusBar.Text = "StatusStrip1"
        '
        'xBarraMsg
        '
        Me.xBarraMsg.Name = "xBarraMsg"
        Me.xBarraMsg.Size = New System.Drawing.Size(16, 17)
        Me.xBarraMsg.Text = "..."
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(23, 24)
        Me.ToolStripMenuItem1.Text = "&"
        '
        'SalirToolStripMenuItem
        '
        Me.SalirToolStripMenuItem.Name = "SalirToolStripMenuItem"
        Me.SalirToolStripMenuItem.Size = New System.Drawing.Size(52, 24)
        Me.SalirToolStripMenuItem.Text = "&Salir"
        '
        'AgregarToolStripMenuItem
        '
        Me.AgregarToolStripMenuItem.Name = "AgregarToolStripMenuItem"
        Me.AgregarToolStripMenuItem.Size = New System.Drawing.Size(77, 24)
        Me.AgregarToolStripMenuItem.Text = "Agregar"
        '
        'panelBuscar
        '
        Me.panelBuscar.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panelBuscar.Controls.Add(Me.xFiltrar)
        Me.panelBuscar.Controls.Add(Me.xLimpiar)
        Me.panelBuscar.Controls.Add(Me.Label6)
        Me.panelBuscar.Controls.Add(Me.xNombre)
        Me.panelBuscar.Controls.Add(Me.Label10)
        Me.panelBuscar.Controls.Add(Me.xTelefono)
        Me.panelBuscar.Controls.Add(Me.xEspecialidad)
        Me.panelBuscar.Controls.Add(Me.Label7)
        Me.panelBuscar.Controls.Add(Me.Label5)
        Me.panelBuscar.Controls.Add(Me.xFecha)
        Me.panelBuscar.Controls.Add(Me.Label1)
        Me.panelBuscar.Controls.Add(Me.Label3)
        Me.panelBuscar.Controls.Add(Me.xSucursal)
        Me.panelBuscar.Controls.Add(Me.lblFiltroStatus)
        Me.panelBuscar.Controls.Add(Me.xFiltroStatus)
        Me.panelBuscar.Dock = System.Windows.Forms.DockStyle.Top
        Me.panelBuscar.Location = New System.Drawing.Point(0, 24)
        Me.panelBuscar.Margin = New System.Windows.Forms.Padding(2)
        Me.panelBuscar.Name = "panelBuscar"
        Me.panelBuscar.Size = New System.Drawing.Size(976, 108)
        Me.panelBuscar.TabIndex = 40
        '
        'xFiltrar
        '
        Me.xFiltrar.BackColor = System.Drawing.Color.Silver
        Me.xFiltrar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.xFiltrar.Location = New System.Drawing.Point(328, 67)
        Me.xFiltrar.Margin = New System.Windows.Forms.Padding(2)
        Me.xFiltrar.Name = "xFiltrar"
        Me.xFiltrar.Size = New System.Drawing.Size(320, 34)
        Me.xFiltrar.TabIndex = 39
        Me.xFiltrar.Text = "&Filtrar"
        Me.xFiltrar.UseVisualStyleBackColor = False
        '
        'xLimpiar
        '
        Me.xLimpiar.Location = New System.Drawing.Point(824, 25)
        Me.xLimpiar.Margin = New System.Windows.Forms.Padding(2)
        Me.xLimpiar.Name = "xLimpiar"
        Me.xLimpiar.Size = New System.Drawing.Size(149, 25)
        Me.xLimpiar.TabIndex = 54
        Me.xLimpiar.Text = "&Limpiar"
        Me.xLimpiar.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(9, 49)
        Me.Label6.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(49, 13)
        Me.Label6.TabIndex = 51
        Me.Label6.Text = "Teléfono"
        '
        'xNombre
        '
        Me.xNombre.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.xNombre.Location = New System.Drawing.Point(244, 48)
        Me.xNombre.Margin = New System.Windows.Forms.Padding(2)
        Me.xNombre.MaxLength = 350
        Me.xNombre.Name = "xNombre"
        Me.xNombre.Size = New System.Drawing.Size(325, 20)
        Me.xNombre.TabIndex = 52
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(196, 49)
        Me.Label10.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(44, 13)
        Me.Label10.TabIndex = 53
        Me.Label10.Text = "Nombre"
        '
        'xTelefono
        '
        Me.xTelefono.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.xTelefono.Location = New System.Drawing.Point(66, 47)
        Me.xTelefono.Margin = New System.Windows.Forms.Padding(2)
        Me.xTelefono.MaxLength = 10
        Me.xTelefono.Name = "xTelefono"
        Me.xTelefono.Size = New System.Drawing.Size(84, 20)
        Me.xTelefono.TabIndex = 50
        '
        'xEspecialidad
        '
        Me.xEspecialidad.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.xEspecialidad.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.xEspecialidad.FormattingEnabled = True
        Me.xEspecialidad.Items.AddRange(New Object() {"TODAS", "ENDODONCIA", "PEDIATRIA", "PERIODONCIA", "PROTESIS", "CX", "ORTODONCIA", "PATOLOGÍA"})
        Me.xEspecialidad.Location = New System.Drawing.Point(428, 25)
        Me.xEspecialidad.Margin = New System.Windows.Forms.Padding(2)
        Me.xEspecialidad.Name = "xEspecialidad"
        Me.xEspecialidad.Size = New System.Drawing.Size(141, 21)
        Me.xEspecialidad.TabIndex = 48
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(352, 28)
        Me.Label7.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(74, 16)
        Me.Label7.TabIndex = 49
        Me.Label7.Text = "Especialidad"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(200, 28)
        Me.Label5.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(37, 13)
        Me.Label5.TabIndex = 47
        Me.Label5.Text = "Fecha"
        '
        'xFecha
        '
        Me.xFecha.CalendarFont = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xFecha.Checked = False
        Me.xFecha.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xFecha.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.xFecha.Location = New System.Drawing.Point(244, 24)
        Me.xFecha.Margin = New System.Windows.Forms.Padding(2)
        Me.xFecha.Name = "xFecha"
        Me.xFecha.ShowCheckBox = True
        Me.xFecha.Size = New System.Drawing.Size(105, 23)
        Me.xFecha.TabIndex = 46
        '
        'Label1
        '
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Blue
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(974, 25)
        Me.Label1.TabIndex = 45
        Me.Label1.Text = "ESPECIALIDADES"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(10, 29)
        Me.Label3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(40, 13)
        Me.Label3.TabIndex = 44
        Me.Label3.Text = "Clínica"
        '
        'xSucursal
        '
        Me.xSucursal.BackColor = System.Drawing.Color.White
        Me.xSucursal.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.xSucursal.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xSucursal.FormattingEnabled = True
        Me.xSucursal.Items.AddRange(New Object() {"XOCHIMILCO", "LINDAVISTA", "CENTRO", "MIXCOAC", "IZTAPALAPA", "TODAS"})
        Me.xSucursal.Location = New System.Drawing.Point(68, 24)
        Me.xSucursal.Margin = New System.Windows.Forms.Padding(2)
        Me.xSucursal.Name = "xSucursal"
        Me.xSucursal.Size = New System.Drawing.Size(128, 21)
        Me.xSucursal.TabIndex = 43
        '
        'lblFiltroStatus
        '
        Me.lblFiltroStatus.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblFiltroStatus.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblFiltroStatus.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblFiltroStatus.Location = New System.Drawing.Point(582, 27)
        Me.lblFiltroStatus.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblFiltroStatus.Name = "lblFiltroStatus"
        Me.lblFiltroStatus.Size = New System.Drawing.Size(100, 18)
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
        Me.xFiltroStatus.Items.AddRange(New Object() {"PENDIENTES", "AGENDADAS", "RESTAURADAS", "NO MOLESTAR", "LLAMAR DESPUES", "TODAS"})
        Me.xFiltroStatus.Location = New System.Drawing.Point(694, 24)
        Me.xFiltroStatus.Margin = New System.Windows.Forms.Padding(2)
        Me.xFiltroStatus.Name = "xFiltroStatus"
        Me.xFiltroStatus.Size = New System.Drawing.Size(122, 21)
        Me.xFiltroStatus.TabIndex = 38
        '
        'panelComentario
        '
        Me.panelComentario.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panelComentario.Controls.Add(Me.Label2)
        Me.panelComentario.Controls.Add(Me.xGuardarComentario)
        Me.panelComentario.Controls.Add(Me.xCancelarComentario)
        Me.panelComentario.Controls.Add(Me.xEditaComentario)
        Me.panelComentario.Location = New System.Drawing.Point(313, 134)
        Me.panelComentario.Margin = New System.Windows.Forms.Padding(2)
        Me.panelComentario.Name = "panelComentario"
        Me.panelComentario.Size = New System.Drawing.Size(288, 182)
        Me.panelComentario.TabIndex = 10
        Me.panelComentario.Visible = False
        '
        'Label2
        '
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Blue
        Me.Label2.Location = New System.Drawing.Point(0, 0)
        Me.Label2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(286, 25)
        Me.Label2.TabIndex = 43
        Me.Label2.Text = "COMENTARIO"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'xGuardarComentario
        '
        Me.xGuardarComentario.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.xGuardarComentario.Location = New System.Drawing.Point(14, 92)
        Me.xGuardarComentario.Margin = New System.Windows.Forms.Padding(2)
        Me.xGuardarComentario.Name = "xGuardarComentario"
        Me.xGuardarComentario.Size = New System.Drawing.Size(256, 37)
        Me.xGuardarComentario.TabIndex = 44
        Me.xGuardarComentario.Text = "&Guardar"
        Me.xGuardarComentario.UseVisualStyleBackColor = True
        '
        'xCancelarComentario
        '
        Me.xCancelarComentario.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.xCancelarComentario.Location = New System.Drawing.Point(14, 131)
        Me.xCancelarComentario.Margin = New System.Windows.Forms.Padding(2)
        Me.xCancelarComentario.Name = "xCancelarComentario"
        Me.xCancelarComentario.Size = New System.Drawing.Size(256, 37)
        Me.xCancelarComentario.TabIndex = 45
        Me.xCancelarComentario.Text = "&Cancelar"
        Me.xCancelarComentario.UseVisualStyleBackColor = True
        '
        'xEditaComentario
        '
        Me.xEditaComentario.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.xEditaComentario.Location = New System.Drawing.Point(3, 28)
        Me.xEditaComentario.Margin = New System.Windows.Forms.Padding(2)
        Me.xEditaComentario.MaxLength = 250
        Me.xEditaComentario.Multiline = True
        Me.xEditaComentario.Name = "xEditaComentario"
        Me.xEditaComentario.Size = New System.Drawing.Size(279, 60)
        Me.xEditaComentario.TabIndex = 0
        '
        'panelMesallamar
        '
        Me.panelMesallamar.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panelMesallamar.Controls.Add(Me.Label4)
        Me.panelMesallamar.Controls.Add(Me.xanioLlamada)
        Me.panelMesallamar.Controls.Add(Me.xMesSeleccion)
        Me.panelMesallamar.Controls.Add(Me.xMesLlamada)
        Me.panelMesallamar.Location = New System.Drawing.Point(294, 47)
        Me.panelMesallamar.Margin = New System.Windows.Forms.Padding(2)
        Me.panelMesallamar.Name = "panelMesallamar"
        Me.panelMesallamar.Size = New System.Drawing.Size(202, 86)
        Me.panelMesallamar.TabIndex = 11
        Me.panelMesallamar.Visible = False
        '
        'Label4
        '
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Blue
        Me.Label4.Location = New System.Drawing.Point(0, 0)
        Me.Label4.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(200, 25)
        Me.Label4.TabIndex = 44
        Me.Label4.Text = "¿En que mes se le puede llamar?"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'xanioLlamada
        '
        Me.xanioLlamada.BackColor = System.Drawing.Color.Gainsboro
        Me.xanioLlamada.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.xanioLlamada.ForeColor = System.Drawing.Color.Black
        Me.xanioLlamada.FormattingEnabled = True
        Me.xanioLlamada.Items.AddRange(New Object() {"2024", "2025", "2026"})
        Me.xanioLlamada.Location = New System.Drawing.Point(15, 27)
        Me.xanioLlamada.Margin = New System.Windows.Forms.Padding(2)
        Me.xanioLlamada.Name = "xanioLlamada"
        Me.xanioLlamada.Size = New System.Drawing.Size(64, 21)
        Me.xanioLlamada.TabIndex = 47
        '
        'xMesSeleccion
        '
        Me.xMesSeleccion.BackColor = System.Drawing.Color.DarkGray
        Me.xMesSeleccion.Location = New System.Drawing.Point(14, 50)
        Me.xMesSeleccion.Margin = New System.Windows.Forms.Padding(2)
        Me.xMesSeleccion.Name = "xMesSeleccion"
        Me.xMesSeleccion.Size = New System.Drawing.Size(173, 32)
        Me.xMesSeleccion.TabIndex = 46
        Me.xMesSeleccion.Text = "&OK"
        Me.xMesSeleccion.UseVisualStyleBackColor = False
        '
        'xMesLlamada
        '
        Me.xMesLlamada.BackColor = System.Drawing.Color.Gainsboro
        Me.xMesLlamada.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.xMesLlamada.ForeColor = System.Drawing.Color.Black
        Me.xMesLlamada.FormattingEnabled = True
        Me.xMesLlamada.Items.AddRange(New Object() {"ENERO", "FEBRERO", "MARZO", "ABRIL", "MAYO", "JUNIO", "JULIO", "AGOSTO", "SEPTIEMBRE", "OCTUBRE", "NOVIEMBRE", "DICIEMBRE"})
        Me.xMesLlamada.Location = New System.Drawing.Point(82, 27)
        Me.xMesLlamada.Margin = New System.Windows.Forms.Padding(2)
        Me.xMesLlamada.Name = "xMesLlamada"
        Me.xMesLlamada.Size = New System.Drawing.Size(105, 21)
        Me.xMesLlamada.TabIndex = 45
        '
        'panelPrincipal
        '
        Me.panelPrincipal.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.panelPrincipal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panelPrincipal.Controls.Add(Me.panelMesallamar)
        Me.panelPrincipal.Controls.Add(Me.panelEspecialidad)
        Me.panelPrincipal.Controls.Add(Me.panelComentario)
        Me.panelPrincipal.Controls.Add(Me.xLista)
        Me.panelPrincipal.Location = New System.Drawing.Point(5, 136)
        Me.panelPrincipal.Margin = New System.Windows.Forms.Padding(2)
        Me.panelPrincipal.Name = "panelPrincipal"
        Me.panelPrincipal.Size = New System.Drawing.Size(972, 465)
        Me.panelPrincipal.TabIndex = 12
        '
        'panelEspecialidad
        '
        Me.panelEspecialidad.BackColor = System.Drawing.Color.Silver
        Me.panelEspecialidad.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panelEspecialidad.Controls.Add(Me.Label8)
        Me.panelEspecialidad.Controls.Add(Me.xAsignaDentista)
        Me.panelEspecialidad.Controls.Add(Me.Label11)
        Me.panelEspecialidad.Controls.Add(Me.xAsignaEspecialidad)
        Me.panelEspecialidad.Controls.Add(Me.Label9)
        Me.panelEspecialidad.Controls.Add(Me.xCancelarEspec)
        Me.panelEspecialidad.Controls.Add(Me.xAceptarEspecialidad)
        Me.panelEspecialidad.Location = New System.Drawing.Point(350, 15)
        Me.panelEspecialidad.Margin = New System.Windows.Forms.Padding(2)
        Me.panelEspecialidad.Name = "panelEspecialidad"
        Me.panelEspecialidad.Size = New System.Drawing.Size(268, 170)
        Me.panelEspecialidad.TabIndex = 22
        Me.panelEspecialidad.Visible = False
        '
        'Label8
        '
        Me.Label8.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label8.Location = New System.Drawing.Point(0, 0)
        Me.Label8.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(266, 14)
        Me.Label8.TabIndex = 13
        Me.Label8.Text = "Indique una Especialidad o C.General"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'xAsignaDentista
        '
        Me.xAsignaDentista.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.xAsignaDentista.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.xAsignaDentista.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xAsignaDentista.FormattingEnabled = True
        Me.xAsignaDentista.Location = New System.Drawing.Point(88, 64)
        Me.xAsignaDentista.Margin = New System.Windows.Forms.Padding(2)
        Me.xAsignaDentista.Name = "xAsignaDentista"
        Me.xAsignaDentista.Size = New System.Drawing.Size(157, 21)
        Me.xAsignaDentista.TabIndex = 58
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(12, 67)
        Me.Label11.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(74, 16)
        Me.Label11.TabIndex = 59
        Me.Label11.Text = "Especialista"
        '
        'xAsignaEspecialidad
        '
        Me.xAsignaEspecialidad.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.xAsignaEspecialidad.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.xAsignaEspecialidad.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xAsignaEspecialidad.FormattingEnabled = True
        Me.xAsignaEspecialidad.Items.AddRange(New Object() {"ENDODONCIA", "PEDIATRIA", "PERIODONCIA", "PROTESIS", "CX", "ORTODONCIA", "PATOLOGÍA"})
        Me.xAsignaEspecialidad.Location = New System.Drawing.Point(88, 25)
        Me.xAsignaEspecialidad.Margin = New System.Windows.Forms.Padding(2)
        Me.xAsignaEspecialidad.Name = "xAsignaEspecialidad"
        Me.xAsignaEspecialidad.Size = New System.Drawing.Size(157, 21)
        Me.xAsignaEspecialidad.TabIndex = 56
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(12, 28)
        Me.Label9.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(74, 16)
        Me.Label9.TabIndex = 57
        Me.Label9.Text = "Especialidad"
        '
        'xCancelarEspec
        '
        Me.xCancelarEspec.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.xCancelarEspec.Location = New System.Drawing.Point(15, 129)
        Me.xCancelarEspec.Margin = New System.Windows.Forms.Padding(2)
        Me.xCancelarEspec.Name = "xCancelarEspec"
        Me.xCancelarEspec.Size = New System.Drawing.Size(230, 24)
        Me.xCancelarEspec.TabIndex = 15
        Me.xCancelarEspec.Text = "Cancelar"
        Me.xCancelarEspec.UseVisualStyleBackColor = True
        '
        'xAceptarEspecialidad
        '
        Me.xAceptarEspecialidad.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.xAceptarEspecialidad.Location = New System.Drawing.Point(15, 102)
        Me.xAceptarEspecialidad.Margin = New System.Windows.Forms.Padding(2)
        Me.xAceptarEspecialidad.Name = "xAceptarEspecialidad"
        Me.xAceptarEspecialidad.Size = New System.Drawing.Size(230, 24)
        Me.xAceptarEspecialidad.TabIndex = 14
        Me.xAceptarEspecialidad.Text = "Aceptar"
        Me.xAceptarEspecialidad.UseVisualStyleBackColor = True
        '
        'FrmEspecialidadesPdtes
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DarkGray
        Me.ClientSize = New System.Drawing.Size(976, 624)
        Me.Controls.Add(Me.panelBuscar)
        Me.Controls.Add(Me.xEstatusBar)
        Me.Controls.Add(Me.xBarraMenu)
        Me.Controls.Add(Me.panelPrincipal)
        Me.MainMenuStrip = Me.xBarraMenu
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.Name = "FrmEspecialidadesPdtes"
        Me.Text = "Pendientes Especialidades"
        CType(Me.xLista, System.ComponentModel.ISupportInitialize).EndInit()
        Me.xMenuContexto.ResumeLayout(False)
        Me.xBarraMenu.ResumeLayout(False)
        Me.xBarraMenu.PerformLayout()
        Me.xEstatusBar.ResumeLayout(False)
        Me.xEstatusBar.PerformLayout()
        Me.panelBuscar.ResumeLayout(False)
        Me.panelBuscar.PerformLayout()
        Me.panelComentario.ResumeLayout(False)
        Me.panelComentario.PerformLayout()
        Me.panelMesallamar.ResumeLayout(False)
        Me.panelPrincipal.ResumeLayout(False)
        Me.panelEspecialidad.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents xLista As DataGridView
    Friend WithEvents xBarraMenu As MenuStrip
    Friend WithEvents xEstatusBar As StatusStrip
    Friend WithEvents ToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents SalirToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents AgregarToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents SalirToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents MenuAgregar As ToolStripMenuItem
    Friend WithEvents RefrescarToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents xFiltroStatus As ComboBox
    Friend WithEvents lblFiltroStatus As Label
    Friend WithEvents xFiltrar As Button
    Friend WithEvents BuscarCitasToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents DescargarListaToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents xMenuContexto As ContextMenuStrip
    Friend WithEvents CambiaEstatusToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents AGENDADAToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents PENDIENTEToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents panelBuscar As Panel
    Friend WithEvents xBarraMsg As ToolStripStatusLabel
    Friend WithEvents EditarComentarioToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents panelComentario As Panel
    Friend WithEvents Label2 As Label
    Friend WithEvents xEditaComentario As TextBox
    Friend WithEvents xGuardarComentario As Button
    Friend WithEvents xCancelarComentario As Button
    Friend WithEvents MostrarDatosToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents Label3 As Label
    Friend WithEvents xSucursal As ComboBox
    Friend WithEvents RestaurarCitaToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents xNOMOLESTAR As ToolStripMenuItem
    Friend WithEvents xLLAMARDESPUES As ToolStripMenuItem
    Friend WithEvents panelMesallamar As Panel
    Friend WithEvents xMesSeleccion As Button
    Friend WithEvents xMesLlamada As ComboBox
    Friend WithEvents Label4 As Label
    Friend WithEvents panelPrincipal As Panel
    Friend WithEvents MenuAsignar As ToolStripMenuItem
    Friend WithEvents CopiarTelefonoToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents Label1 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents xFecha As DateTimePicker
    Friend WithEvents xEspecialidad As ComboBox
    Friend WithEvents Label7 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents xNombre As TextBox
    Friend WithEvents Label10 As Label
    Friend WithEvents xTelefono As TextBox
    Friend WithEvents xLimpiar As Button
    Friend WithEvents xanioLlamada As ComboBox
    Friend WithEvents panelEspecialidad As Panel
    Friend WithEvents Label8 As Label
    Friend WithEvents xAsignaDentista As ComboBox
    Friend WithEvents Label11 As Label
    Friend WithEvents xAsignaEspecialidad As ComboBox
    Friend WithEvents Label9 As Label
    Friend WithEvents xCancelarEspec As Button
    Friend WithEvents xAceptarEspecialidad As Button
End Class
