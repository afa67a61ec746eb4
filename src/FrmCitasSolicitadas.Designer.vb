<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmCitasSolicitadas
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
        Me.components = New System.ComponentModel.Container()
        Me.xLista = New System.Windows.Forms.DataGridView()
        Me.xMenuContextual = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.MnuAsignaCita = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuEnviarPendientes = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuEliminarSolicitud = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuMarcarComoAsignada = New System.Windows.Forms.ToolStripMenuItem()
        Me.xEstatusBar = New System.Windows.Forms.StatusStrip()
        Me.xBarraMsg = New System.Windows.Forms.ToolStripStatusLabel()
        Me.xBarraMenu = New System.Windows.Forms.MenuStrip()
        Me.SalirToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuAgregar = New System.Windows.Forms.ToolStripMenuItem()
        Me.RefrescarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.panelPeriodos = New System.Windows.Forms.Panel()
        Me.xPeriodosCancelar = New System.Windows.Forms.Button()
        Me.xPeriodosAceptar = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.xPeriodos = New System.Windows.Forms.ComboBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.xFiltrar = New System.Windows.Forms.Button()
        Me.xLimpiar = New System.Windows.Forms.Button()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.xNombre = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.xTelefono = New System.Windows.Forms.TextBox()
        Me.xEspecialidad = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.xFecha = New System.Windows.Forms.DateTimePicker()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.xSucursal = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.xFiltroStatus = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.panelEspecialidad = New System.Windows.Forms.Panel()
        Me.xAsignaDentista = New System.Windows.Forms.ComboBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.xAsignaEspecialidad = New System.Windows.Forms.ComboBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.xCancelarEspec = New System.Windows.Forms.Button()
        Me.xAceptarEspecialidad = New System.Windows.Forms.Button()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.IndicarEspecialidadToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        CType(Me.xLista, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.xMenuContextual.SuspendLayout()
        Me.xEstatusBar.SuspendLayout()
        Me.xBarraMenu.SuspendLayout()
        Me.panelPeriodos.SuspendLayout()
        Me.Panel1.SuspendLayout()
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
        Me.xLista.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.DisplayedCells
        Me.xLista.BackgroundColor = System.Drawing.Color.DarkGray
        Me.xLista.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.xLista.ContextMenuStrip = Me.xMenuContextual
        Me.xLista.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.xLista.Location = New System.Drawing.Point(1, 145)
        Me.xLista.Margin = New System.Windows.Forms.Padding(2)
        Me.xLista.Name = "xLista"
        Me.xLista.ReadOnly = True
        Me.xLista.RowHeadersVisible = False
        Me.xLista.RowHeadersWidth = 51
        Me.xLista.RowTemplate.Height = 24
        Me.xLista.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.xLista.Size = New System.Drawing.Size(781, 395)
        Me.xLista.TabIndex = 11
        '
        'xMenuContextual
        '
        Me.xMenuContextual.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.xMenuContextual.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuAsignaCita, Me.MenuEnviarPendientes, Me.MnuEliminarSolicitud, Me.MnuMarcarComoAsignada, Me.IndicarEspecialidadToolStripMenuItem})
        Me.xMenuContextual.Name = "xMenuContextual"
        Me.xMenuContextual.Size = New System.Drawing.Size(198, 136)
        '
        'MnuAsignaCita
        '
        Me.MnuAsignaCita.Name = "MnuAsignaCita"
        Me.MnuAsignaCita.Size = New System.Drawing.Size(197, 22)
        Me.MnuAsignaCita.Text = "AsignarCita"
        '
        'MenuEnviarPendientes
        '
        Me.MenuEnviarPendientes.Name = "MenuEnviarPendientes"
        Me.MenuEnviarPendientes.Size = New System.Drawing.Size(197, 22)
        Me.MenuEnviarPendientes.Text = "Enviar a Pendientes"
        '
        'MnuEliminarSolicitud
        '
        Me.MnuEliminarSolicitud.Name = "MnuEliminarSolicitud"
        Me.MnuEliminarSolicitud.Size = New System.Drawing.Size(197, 22)
        Me.MnuEliminarSolicitud.Text = "Eliminar"
        '
        'MnuMarcarComoAsignada
        '
        Me.MnuMarcarComoAsignada.Name = "MnuMarcarComoAsignada"
        Me.MnuMarcarComoAsignada.Size = New System.Drawing.Size(197, 22)
        Me.MnuMarcarComoAsignada.Text = "Marcar como Asignada"
        '
        'xEstatusBar
        '
        Me.xEstatusBar.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.xEstatusBar.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.xBarraMsg})
        Me.xEstatusBar.Location = New System.Drawing.Point(0, 550)
        Me.xEstatusBar.Name = "xEstatusBar"
        Me.xEstatusBar.Padding = New System.Windows.Forms.Padding(1, 0, 10, 0)
        Me.xEstatusBar.Size = New System.Drawing.Size(782, 22)
        Me.xEstatusBar.TabIndex = 13
        Me.xEstatusBar.Text = "StatusStrip1"
        '
        'xBarraMsg
        '
        Me.xBarraMsg.Name = "xBarraMsg"
        Me.xBarraMsg.Size = New System.Drawing.Size(16, 17)
        Me.xBarraMsg.Text = "..."
        '
        'xBarraMenu
        '
        Me.xBarraMenu.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.xBarraMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SalirToolStripMenuItem1, Me.MenuAgregar, Me.RefrescarToolStripMenuItem})
        Me.xBarraMenu.Location = New System.Drawing.Point(0, 0)
        Me.xBarraMenu.Name = "xBarraMenu"
        Me.xBarraMenu.Padding = New System.Windows.Forms.Padding(4, 2, 0, 2)
        Me.xBarraMenu.Size = New System.Drawing.Size(782, 24)
        Me.xBarraMenu.TabIndex = 16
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
        'panelPeriodos
        '
        Me.panelPeriodos.BackColor = System.Drawing.Color.Silver
        Me.panelPeriodos.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panelPeriodos.Controls.Add(Me.xPeriodosCancelar)
        Me.panelPeriodos.Controls.Add(Me.xPeriodosAceptar)
        Me.panelPeriodos.Controls.Add(Me.Label5)
        Me.panelPeriodos.Controls.Add(Me.xPeriodos)
        Me.panelPeriodos.Location = New System.Drawing.Point(266, 161)
        Me.panelPeriodos.Margin = New System.Windows.Forms.Padding(2)
        Me.panelPeriodos.Name = "panelPeriodos"
        Me.panelPeriodos.Size = New System.Drawing.Size(144, 109)
        Me.panelPeriodos.TabIndex = 19
        Me.panelPeriodos.Visible = False
        '
        'xPeriodosCancelar
        '
        Me.xPeriodosCancelar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.xPeriodosCancelar.Location = New System.Drawing.Point(2, 80)
        Me.xPeriodosCancelar.Margin = New System.Windows.Forms.Padding(2)
        Me.xPeriodosCancelar.Name = "xPeriodosCancelar"
        Me.xPeriodosCancelar.Size = New System.Drawing.Size(138, 24)
        Me.xPeriodosCancelar.TabIndex = 15
        Me.xPeriodosCancelar.Text = "Cancelar"
        Me.xPeriodosCancelar.UseVisualStyleBackColor = True
        '
        'xPeriodosAceptar
        '
        Me.xPeriodosAceptar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.xPeriodosAceptar.Location = New System.Drawing.Point(2, 54)
        Me.xPeriodosAceptar.Margin = New System.Windows.Forms.Padding(2)
        Me.xPeriodosAceptar.Name = "xPeriodosAceptar"
        Me.xPeriodosAceptar.Size = New System.Drawing.Size(138, 24)
        Me.xPeriodosAceptar.TabIndex = 14
        Me.xPeriodosAceptar.Text = "Aceptar"
        Me.xPeriodosAceptar.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label5.Location = New System.Drawing.Point(0, 0)
        Me.Label5.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(142, 14)
        Me.Label5.TabIndex = 13
        Me.Label5.Text = "Indique cuantos periodos "
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'xPeriodos
        '
        Me.xPeriodos.FormattingEnabled = True
        Me.xPeriodos.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8"})
        Me.xPeriodos.Location = New System.Drawing.Point(44, 30)
        Me.xPeriodos.Margin = New System.Windows.Forms.Padding(2)
        Me.xPeriodos.Name = "xPeriodos"
        Me.xPeriodos.Size = New System.Drawing.Size(55, 21)
        Me.xPeriodos.TabIndex = 12
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.xFiltrar)
        Me.Panel1.Controls.Add(Me.xLimpiar)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.xNombre)
        Me.Panel1.Controls.Add(Me.Label10)
        Me.Panel1.Controls.Add(Me.xTelefono)
        Me.Panel1.Controls.Add(Me.xEspecialidad)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.xFecha)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.xSucursal)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.xFiltroStatus)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 24)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(2)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(782, 110)
        Me.Panel1.TabIndex = 20
        '
        'xFiltrar
        '
        Me.xFiltrar.BackColor = System.Drawing.Color.Silver
        Me.xFiltrar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.xFiltrar.Location = New System.Drawing.Point(222, 73)
        Me.xFiltrar.Margin = New System.Windows.Forms.Padding(2)
        Me.xFiltrar.Name = "xFiltrar"
        Me.xFiltrar.Size = New System.Drawing.Size(320, 34)
        Me.xFiltrar.TabIndex = 60
        Me.xFiltrar.Text = "&Filtrar"
        Me.xFiltrar.UseVisualStyleBackColor = False
        '
        'xLimpiar
        '
        Me.xLimpiar.Location = New System.Drawing.Point(596, 53)
        Me.xLimpiar.Margin = New System.Windows.Forms.Padding(2)
        Me.xLimpiar.Name = "xLimpiar"
        Me.xLimpiar.Size = New System.Drawing.Size(149, 25)
        Me.xLimpiar.TabIndex = 61
        Me.xLimpiar.Text = "&Limpiar"
        Me.xLimpiar.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(32, 50)
        Me.Label6.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(49, 13)
        Me.Label6.TabIndex = 57
        Me.Label6.Text = "Teléfono"
        '
        'xNombre
        '
        Me.xNombre.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.xNombre.Location = New System.Drawing.Point(222, 51)
        Me.xNombre.Margin = New System.Windows.Forms.Padding(2)
        Me.xNombre.MaxLength = 350
        Me.xNombre.Name = "xNombre"
        Me.xNombre.Size = New System.Drawing.Size(217, 20)
        Me.xNombre.TabIndex = 58
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(177, 53)
        Me.Label10.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(44, 13)
        Me.Label10.TabIndex = 59
        Me.Label10.Text = "Nombre"
        '
        'xTelefono
        '
        Me.xTelefono.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.xTelefono.Location = New System.Drawing.Point(88, 49)
        Me.xTelefono.Margin = New System.Windows.Forms.Padding(2)
        Me.xTelefono.MaxLength = 10
        Me.xTelefono.Name = "xTelefono"
        Me.xTelefono.Size = New System.Drawing.Size(84, 20)
        Me.xTelefono.TabIndex = 56
        '
        'xEspecialidad
        '
        Me.xEspecialidad.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.xEspecialidad.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.xEspecialidad.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xEspecialidad.FormattingEnabled = True
        Me.xEspecialidad.Items.AddRange(New Object() {"TODAS", "ENDODONCIA", "PEDIATRIA", "PERIODONCIA", "PROTESIS", "CX", "ORTODONCIA", "PATOLOGÍA"})
        Me.xEspecialidad.Location = New System.Drawing.Point(411, 27)
        Me.xEspecialidad.Margin = New System.Windows.Forms.Padding(2)
        Me.xEspecialidad.Name = "xEspecialidad"
        Me.xEspecialidad.Size = New System.Drawing.Size(141, 21)
        Me.xEspecialidad.TabIndex = 54
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(335, 30)
        Me.Label7.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(74, 16)
        Me.Label7.TabIndex = 55
        Me.Label7.Text = "Especialidad"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(178, 30)
        Me.Label3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(37, 13)
        Me.Label3.TabIndex = 53
        Me.Label3.Text = "Fecha"
        '
        'xFecha
        '
        Me.xFecha.CalendarFont = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xFecha.Checked = False
        Me.xFecha.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xFecha.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.xFecha.Location = New System.Drawing.Point(222, 26)
        Me.xFecha.Margin = New System.Windows.Forms.Padding(2)
        Me.xFecha.Name = "xFecha"
        Me.xFecha.ShowCheckBox = True
        Me.xFecha.Size = New System.Drawing.Size(105, 19)
        Me.xFecha.TabIndex = 52
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(4, 31)
        Me.Label4.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(40, 13)
        Me.Label4.TabIndex = 51
        Me.Label4.Text = "Clínica"
        '
        'xSucursal
        '
        Me.xSucursal.BackColor = System.Drawing.Color.White
        Me.xSucursal.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.xSucursal.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xSucursal.FormattingEnabled = True
        Me.xSucursal.Items.AddRange(New Object() {"XOCHIMILCO", "LINDAVISTA", "CENTRO", "MIXCOAC", "IZTAPALAPA", "TODAS"})
        Me.xSucursal.Location = New System.Drawing.Point(46, 26)
        Me.xSucursal.Margin = New System.Windows.Forms.Padding(2)
        Me.xSucursal.Name = "xSucursal"
        Me.xSucursal.Size = New System.Drawing.Size(128, 21)
        Me.xSucursal.TabIndex = 50
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(556, 32)
        Me.Label2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(37, 13)
        Me.Label2.TabIndex = 20
        Me.Label2.Text = "Status"
        '
        'xFiltroStatus
        '
        Me.xFiltroStatus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.xFiltroStatus.FormattingEnabled = True
        Me.xFiltroStatus.Items.AddRange(New Object() {"TODO", "AGENDADAS", "PENDIENTES", "ELIMINADAS"})
        Me.xFiltroStatus.Location = New System.Drawing.Point(596, 29)
        Me.xFiltroStatus.Margin = New System.Windows.Forms.Padding(2)
        Me.xFiltroStatus.Name = "xFiltroStatus"
        Me.xFiltroStatus.Size = New System.Drawing.Size(114, 21)
        Me.xFiltroStatus.TabIndex = 19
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
        Me.Label1.Size = New System.Drawing.Size(782, 25)
        Me.Label1.TabIndex = 18
        Me.Label1.Text = "CITAS POR ASIGNAR"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'panelEspecialidad
        '
        Me.panelEspecialidad.BackColor = System.Drawing.Color.Silver
        Me.panelEspecialidad.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panelEspecialidad.Controls.Add(Me.xAsignaDentista)
        Me.panelEspecialidad.Controls.Add(Me.Label11)
        Me.panelEspecialidad.Controls.Add(Me.xAsignaEspecialidad)
        Me.panelEspecialidad.Controls.Add(Me.Label9)
        Me.panelEspecialidad.Controls.Add(Me.xCancelarEspec)
        Me.panelEspecialidad.Controls.Add(Me.xAceptarEspecialidad)
        Me.panelEspecialidad.Controls.Add(Me.Label8)
        Me.panelEspecialidad.Location = New System.Drawing.Point(295, 274)
        Me.panelEspecialidad.Margin = New System.Windows.Forms.Padding(2)
        Me.panelEspecialidad.Name = "panelEspecialidad"
        Me.panelEspecialidad.Size = New System.Drawing.Size(268, 170)
        Me.panelEspecialidad.TabIndex = 21
        Me.panelEspecialidad.Visible = False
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
        'IndicarEspecialidadToolStripMenuItem
        '
        Me.IndicarEspecialidadToolStripMenuItem.Name = "IndicarEspecialidadToolStripMenuItem"
        Me.IndicarEspecialidadToolStripMenuItem.Size = New System.Drawing.Size(197, 22)
        Me.IndicarEspecialidadToolStripMenuItem.Text = "Indicar Especialidad"
        '
        'FrmCitasSolicitadas
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DarkGray
        Me.ClientSize = New System.Drawing.Size(782, 572)
        Me.Controls.Add(Me.panelEspecialidad)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.panelPeriodos)
        Me.Controls.Add(Me.xBarraMenu)
        Me.Controls.Add(Me.xEstatusBar)
        Me.Controls.Add(Me.xLista)
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.Name = "FrmCitasSolicitadas"
        Me.Text = "FrmCitasSolicitadas"
        CType(Me.xLista, System.ComponentModel.ISupportInitialize).EndInit()
        Me.xMenuContextual.ResumeLayout(False)
        Me.xEstatusBar.ResumeLayout(False)
        Me.xEstatusBar.PerformLayout()
        Me.xBarraMenu.ResumeLayout(False)
        Me.xBarraMenu.PerformLayout()
        Me.panelPeriodos.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.panelEspecialidad.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents xLista As DataGridView
    Friend WithEvents xEstatusBar As StatusStrip
    Friend WithEvents xBarraMsg As ToolStripStatusLabel
    Friend WithEvents xBarraMenu As MenuStrip
    Friend WithEvents SalirToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents MenuAgregar As ToolStripMenuItem
    Friend WithEvents RefrescarToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents xMenuContextual As ContextMenuStrip
    Friend WithEvents MnuAsignaCita As ToolStripMenuItem
    Friend WithEvents panelPeriodos As Panel
    Friend WithEvents xPeriodosCancelar As Button
    Friend WithEvents xPeriodosAceptar As Button
    Friend WithEvents Label5 As Label
    Friend WithEvents xPeriodos As ComboBox
    Friend WithEvents MenuEnviarPendientes As ToolStripMenuItem
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Label2 As Label
    Friend WithEvents xFiltroStatus As ComboBox
    Friend WithEvents Label1 As Label
    Friend WithEvents MnuEliminarSolicitud As ToolStripMenuItem
    Friend WithEvents MnuMarcarComoAsignada As ToolStripMenuItem
    Friend WithEvents xEspecialidad As ComboBox
    Friend WithEvents Label7 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents xFecha As DateTimePicker
    Friend WithEvents Label4 As Label
    Friend WithEvents xSucursal As ComboBox
    Friend WithEvents Label6 As Label
    Friend WithEvents xNombre As TextBox
    Friend WithEvents Label10 As Label
    Friend WithEvents xTelefono As TextBox
    Friend WithEvents xFiltrar As Button
    Friend WithEvents xLimpiar As Button
    Friend WithEvents panelEspecialidad As Panel
    Friend WithEvents xAsignaDentista As ComboBox
    Friend WithEvents Label11 As Label
    Friend WithEvents xAsignaEspecialidad As ComboBox
    Friend WithEvents Label9 As Label
    Friend WithEvents xCancelarEspec As Button
    Friend WithEvents xAceptarEspecialidad As Button
    Friend WithEvents Label8 As Label
    Friend WithEvents IndicarEspecialidadToolStripMenuItem As ToolStripMenuItem
End Class
