<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmAgendaEspejo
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmAgendaEspejo))
        Me.panelHeader = New System.Windows.Forms.Panel()
        Me.xFechaConsulta = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.xSucursal = New System.Windows.Forms.ComboBox()
        Me.xLista = New System.Windows.Forms.DataGridView()
        Me.MenuClick = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.LIBRE_STATUS = New System.Windows.Forms.ToolStripMenuItem()
        Me.OGSR_Menu = New System.Windows.Forms.ToolStripMenuItem()
        Me.OGJR_Menu = New System.Windows.Forms.ToolStripMenuItem()
        Me.COMIDA_STATUS = New System.Windows.Forms.ToolStripMenuItem()
        Me.DESCANSO_STATUS = New System.Windows.Forms.ToolStripMenuItem()
        Me.DESCANSO_SR_Menu = New System.Windows.Forms.ToolStripMenuItem()
        Me.DESCANSO_JR_Menu = New System.Windows.Forms.ToolStripMenuItem()
        Me.VACANTE__MENU = New System.Windows.Forms.ToolStripMenuItem()
        Me.VACANTESR_Menu = New System.Windows.Forms.ToolStripMenuItem()
        Me.VACANTEJR_Menu = New System.Windows.Forms.ToolStripMenuItem()
        Me.FESTIVO_STATUS = New System.Windows.Forms.ToolStripMenuItem()
        Me.VACACIONES_STATUS = New System.Windows.Forms.ToolStripMenuItem()
        Me.RESERVAR_STATUS = New System.Windows.Forms.ToolStripMenuItem()
        Me.RESERVA_VACANTE = New System.Windows.Forms.ToolStripMenuItem()
        Me.RESERVA_ESPECIALIDAD = New System.Windows.Forms.ToolStripMenuItem()
        Me.ROSATORRESToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LUCIAVEGAToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RESERVA_ENDODONCIA = New System.Windows.Forms.ToolStripMenuItem()
        Me.RESERVA_PEDIATRIA = New System.Windows.Forms.ToolStripMenuItem()
        Me.RESERVA_PERIODONCIA = New System.Windows.Forms.ToolStripMenuItem()
        Me.RESERVA_PROTESIS = New System.Windows.Forms.ToolStripMenuItem()
        Me.RESERVA_CX = New System.Windows.Forms.ToolStripMenuItem()
        Me.RESERVA_ORTODONCIA = New System.Windows.Forms.ToolStripMenuItem()
        Me.RESERVA_PATOLOGÍA = New System.Windows.Forms.ToolStripMenuItem()
        Me.BLOQUEARCELDAS_ACCION = New System.Windows.Forms.ToolStripMenuItem()
        Me.BLOQUEARToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DESBLOQUEARToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuCambiarDoctor = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuAgenda = New System.Windows.Forms.MenuStrip()
        Me.MenuSalir = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuRefrescar = New System.Windows.Forms.ToolStripMenuItem()
        Me.xMenuOtraFecha = New System.Windows.Forms.ToolStripMenuItem()
        Me.xMenuDiaAnterior = New System.Windows.Forms.ToolStripMenuItem()
        Me.xMenuDiaSiguiente = New System.Windows.Forms.ToolStripMenuItem()
        Me.OcupaciónToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.xDentistas = New System.Windows.Forms.ToolStripMenuItem()
        Me.xMenuVerConteo = New System.Windows.Forms.ToolStripMenuItem()
        Me.xMenuConteoSuc = New System.Windows.Forms.ToolStripMenuItem()
        Me.xMenuConteoTodos = New System.Windows.Forms.ToolStripMenuItem()
        Me.SCOREMAXToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.p_CambiaFecha = New System.Windows.Forms.Panel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.xCancelaFecha = New System.Windows.Forms.Button()
        Me.xAceptaFecha = New System.Windows.Forms.Button()
        Me.xCalendario = New System.Windows.Forms.MonthCalendar()
        Me.Datos_Cita = New System.Windows.Forms.Panel()
        Me.dato_orden = New System.Windows.Forms.TextBox()
        Me.dato_reasignaciones = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.dato_mediocontacto = New System.Windows.Forms.TextBox()
        Me.dato_idcita = New System.Windows.Forms.TextBox()
        Me.dato_Calificacion = New System.Windows.Forms.TextBox()
        Me.dato_TipoCita = New System.Windows.Forms.TextBox()
        Me.dato_usuario = New System.Windows.Forms.TextBox()
        Me.dato_telefono = New System.Windows.Forms.TextBox()
        Me.dato_Duracion = New System.Windows.Forms.TextBox()
        Me.dato_notas = New System.Windows.Forms.TextBox()
        Me.dato_Estado = New System.Windows.Forms.TextBox()
        Me.dato_ClienteNombre = New System.Windows.Forms.TextBox()
        Me.dato_clienteclave = New System.Windows.Forms.TextBox()
        Me.dato_especialidad = New System.Windows.Forms.TextBox()
        Me.dato_Rango = New System.Windows.Forms.TextBox()
        Me.dato_Periodo = New System.Windows.Forms.TextBox()
        Me.dato_Dentista = New System.Windows.Forms.TextBox()
        Me.dato_Cubiculo = New System.Windows.Forms.TextBox()
        Me.dato_Sucursal = New System.Windows.Forms.TextBox()
        Me.dato_Fecha = New System.Windows.Forms.TextBox()
        Me.EspecsDisponiblesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.panelHeader.SuspendLayout()
        CType(Me.xLista, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuClick.SuspendLayout()
        Me.MnuAgenda.SuspendLayout()
        Me.p_CambiaFecha.SuspendLayout()
        Me.Datos_Cita.SuspendLayout()
        Me.SuspendLayout()
        '
        'panelHeader
        '
        Me.panelHeader.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panelHeader.Controls.Add(Me.xFechaConsulta)
        Me.panelHeader.Controls.Add(Me.Label2)
        Me.panelHeader.Controls.Add(Me.Label1)
        Me.panelHeader.Controls.Add(Me.xSucursal)
        Me.panelHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.panelHeader.Location = New System.Drawing.Point(0, 28)
        Me.panelHeader.Name = "panelHeader"
        Me.panelHeader.Size = New System.Drawing.Size(1800, 59)
        Me.panelHeader.TabIndex = 0
        '
        'xFechaConsulta
        '
        Me.xFechaConsulta.BackColor = System.Drawing.Color.WhiteSmoke
        Me.xFechaConsulta.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.xFechaConsulta.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xFechaConsulta.Location = New System.Drawing.Point(426, 18)
        Me.xFechaConsulta.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.xFechaConsulta.Name = "xFechaConsulta"
        Me.xFechaConsulta.Size = New System.Drawing.Size(213, 28)
        Me.xFechaConsulta.TabIndex = 17
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(351, 18)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(53, 17)
        Me.Label2.TabIndex = 10
        Me.Label2.Text = "FECHA"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(6, 21)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(82, 17)
        Me.Label1.TabIndex = 9
        Me.Label1.Text = "SUCURSAL"
        '
        'xSucursal
        '
        Me.xSucursal.BackColor = System.Drawing.Color.White
        Me.xSucursal.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xSucursal.FormattingEnabled = True
        Me.xSucursal.Items.AddRange(New Object() {"XOCHIMILCO", "LINDAVISTA", "CENTRO", "MIXCOAC", "IZTAPALAPA"})
        Me.xSucursal.Location = New System.Drawing.Point(94, 16)
        Me.xSucursal.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.xSucursal.Name = "xSucursal"
        Me.xSucursal.Size = New System.Drawing.Size(252, 30)
        Me.xSucursal.TabIndex = 8
        '
        'xLista
        '
        Me.xLista.AllowUserToAddRows = False
        Me.xLista.AllowUserToDeleteRows = False
        Me.xLista.AllowUserToResizeRows = False
        Me.xLista.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.xLista.BackgroundColor = System.Drawing.Color.Gray
        Me.xLista.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.Disable
        Me.xLista.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        Me.xLista.ColumnHeadersHeight = 50
        Me.xLista.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.xLista.ContextMenuStrip = Me.MenuClick
        Me.xLista.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.xLista.EnableHeadersVisualStyles = False
        Me.xLista.GridColor = System.Drawing.Color.LightBlue
        Me.xLista.Location = New System.Drawing.Point(0, 111)
        Me.xLista.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.xLista.Name = "xLista"
        Me.xLista.ReadOnly = True
        Me.xLista.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.Black
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.xLista.RowHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.xLista.RowHeadersVisible = False
        Me.xLista.RowHeadersWidth = 75
        Me.xLista.RowTemplate.Height = 24
        Me.xLista.RowTemplate.ReadOnly = True
        Me.xLista.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.xLista.Size = New System.Drawing.Size(1130, 659)
        Me.xLista.TabIndex = 1
        '
        'MenuClick
        '
        Me.MenuClick.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.MenuClick.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LIBRE_STATUS, Me.COMIDA_STATUS, Me.DESCANSO_STATUS, Me.VACANTE__MENU, Me.FESTIVO_STATUS, Me.VACACIONES_STATUS, Me.RESERVAR_STATUS, Me.BLOQUEARCELDAS_ACCION, Me.ToolStripSeparator1, Me.MnuCambiarDoctor})
        Me.MenuClick.Name = "MenuClick"
        Me.MenuClick.Size = New System.Drawing.Size(277, 226)
        Me.MenuClick.Text = "Cambiar Estatus"
        '
        'LIBRE_STATUS
        '
        Me.LIBRE_STATUS.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OGSR_Menu, Me.OGJR_Menu})
        Me.LIBRE_STATUS.Name = "LIBRE_STATUS"
        Me.LIBRE_STATUS.Size = New System.Drawing.Size(276, 24)
        Me.LIBRE_STATUS.Text = "LIBRE"
        Me.LIBRE_STATUS.Visible = False
        '
        'OGSR_Menu
        '
        Me.OGSR_Menu.BackColor = System.Drawing.SystemColors.Control
        Me.OGSR_Menu.Name = "OGSR_Menu"
        Me.OGSR_Menu.Size = New System.Drawing.Size(134, 26)
        Me.OGSR_Menu.Text = "OG SR"
        '
        'OGJR_Menu
        '
        Me.OGJR_Menu.BackColor = System.Drawing.SystemColors.Control
        Me.OGJR_Menu.Name = "OGJR_Menu"
        Me.OGJR_Menu.Size = New System.Drawing.Size(134, 26)
        Me.OGJR_Menu.Text = "OG JR"
        '
        'COMIDA_STATUS
        '
        Me.COMIDA_STATUS.Name = "COMIDA_STATUS"
        Me.COMIDA_STATUS.Size = New System.Drawing.Size(276, 24)
        Me.COMIDA_STATUS.Text = "COMIDA"
        Me.COMIDA_STATUS.Visible = False
        '
        'DESCANSO_STATUS
        '
        Me.DESCANSO_STATUS.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DESCANSO_SR_Menu, Me.DESCANSO_JR_Menu})
        Me.DESCANSO_STATUS.Name = "DESCANSO_STATUS"
        Me.DESCANSO_STATUS.Size = New System.Drawing.Size(276, 24)
        Me.DESCANSO_STATUS.Text = "DESCANSO"
        Me.DESCANSO_STATUS.Visible = False
        '
        'DESCANSO_SR_Menu
        '
        Me.DESCANSO_SR_Menu.BackColor = System.Drawing.SystemColors.Control
        Me.DESCANSO_SR_Menu.Name = "DESCANSO_SR_Menu"
        Me.DESCANSO_SR_Menu.Size = New System.Drawing.Size(189, 26)
        Me.DESCANSO_SR_Menu.Text = "DESCANSO SR"
        '
        'DESCANSO_JR_Menu
        '
        Me.DESCANSO_JR_Menu.BackColor = System.Drawing.SystemColors.Control
        Me.DESCANSO_JR_Menu.Name = "DESCANSO_JR_Menu"
        Me.DESCANSO_JR_Menu.Size = New System.Drawing.Size(189, 26)
        Me.DESCANSO_JR_Menu.Text = "DESCANSO JR"
        '
        'VACANTE__MENU
        '
        Me.VACANTE__MENU.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.VACANTESR_Menu, Me.VACANTEJR_Menu})
        Me.VACANTE__MENU.Name = "VACANTE__MENU"
        Me.VACANTE__MENU.Size = New System.Drawing.Size(276, 24)
        Me.VACANTE__MENU.Text = "VACANTE"
        Me.VACANTE__MENU.Visible = False
        '
        'VACANTESR_Menu
        '
        Me.VACANTESR_Menu.BackColor = System.Drawing.SystemColors.Control
        Me.VACANTESR_Menu.Name = "VACANTESR_Menu"
        Me.VACANTESR_Menu.Size = New System.Drawing.Size(177, 26)
        Me.VACANTESR_Menu.Text = "VACANTE SR"
        '
        'VACANTEJR_Menu
        '
        Me.VACANTEJR_Menu.BackColor = System.Drawing.SystemColors.Control
        Me.VACANTEJR_Menu.Name = "VACANTEJR_Menu"
        Me.VACANTEJR_Menu.Size = New System.Drawing.Size(177, 26)
        Me.VACANTEJR_Menu.Text = "VACANTE JR"
        '
        'FESTIVO_STATUS
        '
        Me.FESTIVO_STATUS.Name = "FESTIVO_STATUS"
        Me.FESTIVO_STATUS.Size = New System.Drawing.Size(276, 24)
        Me.FESTIVO_STATUS.Text = "FESTIVO"
        Me.FESTIVO_STATUS.Visible = False
        '
        'VACACIONES_STATUS
        '
        Me.VACACIONES_STATUS.Name = "VACACIONES_STATUS"
        Me.VACACIONES_STATUS.Size = New System.Drawing.Size(276, 24)
        Me.VACACIONES_STATUS.Text = "VACACIONES"
        '
        'RESERVAR_STATUS
        '
        Me.RESERVAR_STATUS.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RESERVA_VACANTE, Me.RESERVA_ESPECIALIDAD, Me.RESERVA_ENDODONCIA, Me.RESERVA_PEDIATRIA, Me.RESERVA_PERIODONCIA, Me.RESERVA_PROTESIS, Me.RESERVA_CX, Me.RESERVA_ORTODONCIA, Me.RESERVA_PATOLOGÍA})
        Me.RESERVAR_STATUS.Name = "RESERVAR_STATUS"
        Me.RESERVAR_STATUS.Size = New System.Drawing.Size(276, 24)
        Me.RESERVAR_STATUS.Text = "RESERVAR"
        '
        'RESERVA_VACANTE
        '
        Me.RESERVA_VACANTE.Name = "RESERVA_VACANTE"
        Me.RESERVA_VACANTE.Size = New System.Drawing.Size(189, 26)
        Me.RESERVA_VACANTE.Text = "VACANTE"
        Me.RESERVA_VACANTE.Visible = False
        '
        'RESERVA_ESPECIALIDAD
        '
        Me.RESERVA_ESPECIALIDAD.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ROSATORRESToolStripMenuItem, Me.LUCIAVEGAToolStripMenuItem})
        Me.RESERVA_ESPECIALIDAD.Name = "RESERVA_ESPECIALIDAD"
        Me.RESERVA_ESPECIALIDAD.Size = New System.Drawing.Size(189, 26)
        Me.RESERVA_ESPECIALIDAD.Text = "AUDITORIA"
        '
        'ROSATORRESToolStripMenuItem
        '
        Me.ROSATORRESToolStripMenuItem.Name = "ROSATORRESToolStripMenuItem"
        Me.ROSATORRESToolStripMenuItem.Size = New System.Drawing.Size(214, 26)
        Me.ROSATORRESToolStripMenuItem.Text = "ROSA TORRES"
        Me.ROSATORRESToolStripMenuItem.Visible = False
        '
        'LUCIAVEGAToolStripMenuItem
        '
        Me.LUCIAVEGAToolStripMenuItem.Name = "LUCIAVEGAToolStripMenuItem"
        Me.LUCIAVEGAToolStripMenuItem.Size = New System.Drawing.Size(214, 26)
        Me.LUCIAVEGAToolStripMenuItem.Text = "LUCIA VEGA"
        Me.LUCIAVEGAToolStripMenuItem.Visible = False
        '
        'RESERVA_ENDODONCIA
        '
        Me.RESERVA_ENDODONCIA.Name = "RESERVA_ENDODONCIA"
        Me.RESERVA_ENDODONCIA.Size = New System.Drawing.Size(189, 26)
        Me.RESERVA_ENDODONCIA.Text = "ENDODONCIA"
        '
        'RESERVA_PEDIATRIA
        '
        Me.RESERVA_PEDIATRIA.Name = "RESERVA_PEDIATRIA"
        Me.RESERVA_PEDIATRIA.Size = New System.Drawing.Size(189, 26)
        Me.RESERVA_PEDIATRIA.Text = "PEDIATRIA"
        '
        'RESERVA_PERIODONCIA
        '
        Me.RESERVA_PERIODONCIA.Name = "RESERVA_PERIODONCIA"
        Me.RESERVA_PERIODONCIA.Size = New System.Drawing.Size(189, 26)
        Me.RESERVA_PERIODONCIA.Text = "PERIODONCIA"
        '
        'RESERVA_PROTESIS
        '
        Me.RESERVA_PROTESIS.Name = "RESERVA_PROTESIS"
        Me.RESERVA_PROTESIS.Size = New System.Drawing.Size(189, 26)
        Me.RESERVA_PROTESIS.Text = "PRÓTESIS"
        '
        'RESERVA_CX
        '
        Me.RESERVA_CX.Name = "RESERVA_CX"
        Me.RESERVA_CX.Size = New System.Drawing.Size(189, 26)
        Me.RESERVA_CX.Text = "CX"
        '
        'RESERVA_ORTODONCIA
        '
        Me.RESERVA_ORTODONCIA.Name = "RESERVA_ORTODONCIA"
        Me.RESERVA_ORTODONCIA.Size = New System.Drawing.Size(189, 26)
        Me.RESERVA_ORTODONCIA.Text = "ORTODONCIA"
        '
        'RESERVA_PATOLOGÍA
        '
        Me.RESERVA_PATOLOGÍA.Name = "RESERVA_PATOLOGÍA"
        Me.RESERVA_PATOLOGÍA.Size = New System.Drawing.Size(189, 26)
        Me.RESERVA_PATOLOGÍA.Text = "PATOLOGÍA"
        '
        'BLOQUEARCELDAS_ACCION
        '
        Me.BLOQUEARCELDAS_ACCION.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BLOQUEARToolStripMenuItem, Me.DESBLOQUEARToolStripMenuItem})
        Me.BLOQUEARCELDAS_ACCION.Name = "BLOQUEARCELDAS_ACCION"
        Me.BLOQUEARCELDAS_ACCION.Size = New System.Drawing.Size(276, 24)
        Me.BLOQUEARCELDAS_ACCION.Text = "BLOQUEAR CELDAS"
        '
        'BLOQUEARToolStripMenuItem
        '
        Me.BLOQUEARToolStripMenuItem.Name = "BLOQUEARToolStripMenuItem"
        Me.BLOQUEARToolStripMenuItem.Size = New System.Drawing.Size(193, 26)
        Me.BLOQUEARToolStripMenuItem.Text = "BLOQUEAR"
        '
        'DESBLOQUEARToolStripMenuItem
        '
        Me.DESBLOQUEARToolStripMenuItem.Name = "DESBLOQUEARToolStripMenuItem"
        Me.DESBLOQUEARToolStripMenuItem.Size = New System.Drawing.Size(193, 26)
        Me.DESBLOQUEARToolStripMenuItem.Text = "DESBLOQUEAR"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(273, 6)
        '
        'MnuCambiarDoctor
        '
        Me.MnuCambiarDoctor.Name = "MnuCambiarDoctor"
        Me.MnuCambiarDoctor.Size = New System.Drawing.Size(276, 24)
        Me.MnuCambiarDoctor.Text = "CAMBIAR ODONTOLOGO/ESP"
        '
        'MnuAgenda
        '
        Me.MnuAgenda.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.MnuAgenda.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuSalir, Me.MenuRefrescar, Me.xMenuOtraFecha, Me.xMenuDiaAnterior, Me.xMenuDiaSiguiente, Me.OcupaciónToolStripMenuItem, Me.xDentistas, Me.xMenuVerConteo, Me.SCOREMAXToolStripMenuItem, Me.EspecsDisponiblesToolStripMenuItem})
        Me.MnuAgenda.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.Flow
        Me.MnuAgenda.Location = New System.Drawing.Point(0, 0)
        Me.MnuAgenda.Name = "MnuAgenda"
        Me.MnuAgenda.Padding = New System.Windows.Forms.Padding(5, 2, 0, 2)
        Me.MnuAgenda.ShowItemToolTips = True
        Me.MnuAgenda.Size = New System.Drawing.Size(1800, 28)
        Me.MnuAgenda.TabIndex = 5
        Me.MnuAgenda.Text = "MenuStrip1"
        '
        'MenuSalir
        '
        Me.MenuSalir.AutoToolTip = True
        Me.MenuSalir.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.MenuSalir.Image = CType(resources.GetObject("MenuSalir.Image"), System.Drawing.Image)
        Me.MenuSalir.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.MenuSalir.Name = "MenuSalir"
        Me.MenuSalir.Size = New System.Drawing.Size(52, 24)
        Me.MenuSalir.Text = "Salir"
        Me.MenuSalir.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.MenuSalir.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.MenuSalir.ToolTipText = "Salir del programa"
        '
        'MenuRefrescar
        '
        Me.MenuRefrescar.AutoToolTip = True
        Me.MenuRefrescar.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.MenuRefrescar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.MenuRefrescar.Image = CType(resources.GetObject("MenuRefrescar.Image"), System.Drawing.Image)
        Me.MenuRefrescar.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.MenuRefrescar.Name = "MenuRefrescar"
        Me.MenuRefrescar.Size = New System.Drawing.Size(79, 24)
        Me.MenuRefrescar.Text = "Refresca"
        Me.MenuRefrescar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.MenuRefrescar.ToolTipText = "Refrescar Datos"
        '
        'xMenuOtraFecha
        '
        Me.xMenuOtraFecha.AutoToolTip = True
        Me.xMenuOtraFecha.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.xMenuOtraFecha.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.xMenuOtraFecha.Image = CType(resources.GetObject("xMenuOtraFecha.Image"), System.Drawing.Image)
        Me.xMenuOtraFecha.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.xMenuOtraFecha.Name = "xMenuOtraFecha"
        Me.xMenuOtraFecha.Size = New System.Drawing.Size(67, 24)
        Me.xMenuOtraFecha.Text = "Fechas"
        Me.xMenuOtraFecha.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.xMenuOtraFecha.ToolTipText = "Cambiar la fecha"
        '
        'xMenuDiaAnterior
        '
        Me.xMenuDiaAnterior.AutoToolTip = True
        Me.xMenuDiaAnterior.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.xMenuDiaAnterior.Image = CType(resources.GetObject("xMenuDiaAnterior.Image"), System.Drawing.Image)
        Me.xMenuDiaAnterior.Name = "xMenuDiaAnterior"
        Me.xMenuDiaAnterior.Size = New System.Drawing.Size(93, 24)
        Me.xMenuDiaAnterior.Text = "<-Anterior"
        Me.xMenuDiaAnterior.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.xMenuDiaAnterior.ToolTipText = "Ir al día anterior"
        '
        'xMenuDiaSiguiente
        '
        Me.xMenuDiaSiguiente.AutoToolTip = True
        Me.xMenuDiaSiguiente.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.xMenuDiaSiguiente.Image = CType(resources.GetObject("xMenuDiaSiguiente.Image"), System.Drawing.Image)
        Me.xMenuDiaSiguiente.Name = "xMenuDiaSiguiente"
        Me.xMenuDiaSiguiente.Size = New System.Drawing.Size(101, 24)
        Me.xMenuDiaSiguiente.Text = "Siguiente->"
        Me.xMenuDiaSiguiente.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.xMenuDiaSiguiente.ToolTipText = "Ir al día siguiente"
        '
        'OcupaciónToolStripMenuItem
        '
        Me.OcupaciónToolStripMenuItem.Name = "OcupaciónToolStripMenuItem"
        Me.OcupaciónToolStripMenuItem.Size = New System.Drawing.Size(94, 24)
        Me.OcupaciónToolStripMenuItem.Text = "Ocupación"
        '
        'xDentistas
        '
        Me.xDentistas.Name = "xDentistas"
        Me.xDentistas.Size = New System.Drawing.Size(84, 24)
        Me.xDentistas.Text = "Dentistas"
        '
        'xMenuVerConteo
        '
        Me.xMenuVerConteo.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.xMenuConteoSuc, Me.xMenuConteoTodos})
        Me.xMenuVerConteo.Name = "xMenuVerConteo"
        Me.xMenuVerConteo.Size = New System.Drawing.Size(75, 24)
        Me.xMenuVerConteo.Text = " Conteo"
        '
        'xMenuConteoSuc
        '
        Me.xMenuConteoSuc.Name = "xMenuConteoSuc"
        Me.xMenuConteoSuc.Size = New System.Drawing.Size(225, 26)
        Me.xMenuConteoSuc.Text = "De Esta Sucursal"
        '
        'xMenuConteoTodos
        '
        Me.xMenuConteoTodos.Name = "xMenuConteoTodos"
        Me.xMenuConteoTodos.Size = New System.Drawing.Size(225, 26)
        Me.xMenuConteoTodos.Text = "Todas las Sucursales"
        '
        'SCOREMAXToolStripMenuItem
        '
        Me.SCOREMAXToolStripMenuItem.Name = "SCOREMAXToolStripMenuItem"
        Me.SCOREMAXToolStripMenuItem.Size = New System.Drawing.Size(100, 24)
        Me.SCOREMAXToolStripMenuItem.Text = "SCOREMAX"
        '
        'p_CambiaFecha
        '
        Me.p_CambiaFecha.BackColor = System.Drawing.Color.Silver
        Me.p_CambiaFecha.Controls.Add(Me.Label3)
        Me.p_CambiaFecha.Controls.Add(Me.xCancelaFecha)
        Me.p_CambiaFecha.Controls.Add(Me.xAceptaFecha)
        Me.p_CambiaFecha.Controls.Add(Me.xCalendario)
        Me.p_CambiaFecha.Location = New System.Drawing.Point(955, 92)
        Me.p_CambiaFecha.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.p_CambiaFecha.Name = "p_CambiaFecha"
        Me.p_CambiaFecha.Size = New System.Drawing.Size(356, 450)
        Me.p_CambiaFecha.TabIndex = 10
        Me.p_CambiaFecha.Visible = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(99, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(164, 17)
        Me.Label3.TabIndex = 10
        Me.Label3.Text = "SELECCIONE LA FECHA"
        '
        'xCancelaFecha
        '
        Me.xCancelaFecha.BackColor = System.Drawing.Color.DarkGray
        Me.xCancelaFecha.Location = New System.Drawing.Point(29, 346)
        Me.xCancelaFecha.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.xCancelaFecha.Name = "xCancelaFecha"
        Me.xCancelaFecha.Size = New System.Drawing.Size(291, 78)
        Me.xCancelaFecha.TabIndex = 9
        Me.xCancelaFecha.Text = "Cancelar"
        Me.xCancelaFecha.UseVisualStyleBackColor = False
        '
        'xAceptaFecha
        '
        Me.xAceptaFecha.BackColor = System.Drawing.Color.DarkGray
        Me.xAceptaFecha.Location = New System.Drawing.Point(29, 262)
        Me.xAceptaFecha.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.xAceptaFecha.Name = "xAceptaFecha"
        Me.xAceptaFecha.Size = New System.Drawing.Size(291, 78)
        Me.xAceptaFecha.TabIndex = 9
        Me.xAceptaFecha.Text = "Seleccionar Fecha"
        Me.xAceptaFecha.UseVisualStyleBackColor = False
        '
        'xCalendario
        '
        Me.xCalendario.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.xCalendario.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xCalendario.Location = New System.Drawing.Point(9, 25)
        Me.xCalendario.Name = "xCalendario"
        Me.xCalendario.TabIndex = 0
        '
        'Datos_Cita
        '
        Me.Datos_Cita.Controls.Add(Me.dato_orden)
        Me.Datos_Cita.Controls.Add(Me.dato_reasignaciones)
        Me.Datos_Cita.Controls.Add(Me.Label4)
        Me.Datos_Cita.Controls.Add(Me.dato_mediocontacto)
        Me.Datos_Cita.Controls.Add(Me.dato_idcita)
        Me.Datos_Cita.Controls.Add(Me.dato_Calificacion)
        Me.Datos_Cita.Controls.Add(Me.dato_TipoCita)
        Me.Datos_Cita.Controls.Add(Me.dato_usuario)
        Me.Datos_Cita.Controls.Add(Me.dato_telefono)
        Me.Datos_Cita.Controls.Add(Me.dato_Duracion)
        Me.Datos_Cita.Controls.Add(Me.dato_notas)
        Me.Datos_Cita.Controls.Add(Me.dato_Estado)
        Me.Datos_Cita.Controls.Add(Me.dato_ClienteNombre)
        Me.Datos_Cita.Controls.Add(Me.dato_clienteclave)
        Me.Datos_Cita.Controls.Add(Me.dato_especialidad)
        Me.Datos_Cita.Controls.Add(Me.dato_Rango)
        Me.Datos_Cita.Controls.Add(Me.dato_Periodo)
        Me.Datos_Cita.Controls.Add(Me.dato_Dentista)
        Me.Datos_Cita.Controls.Add(Me.dato_Cubiculo)
        Me.Datos_Cita.Controls.Add(Me.dato_Sucursal)
        Me.Datos_Cita.Controls.Add(Me.dato_Fecha)
        Me.Datos_Cita.Location = New System.Drawing.Point(1317, 92)
        Me.Datos_Cita.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Datos_Cita.Name = "Datos_Cita"
        Me.Datos_Cita.Size = New System.Drawing.Size(387, 327)
        Me.Datos_Cita.TabIndex = 15
        Me.Datos_Cita.Visible = False
        '
        'dato_orden
        '
        Me.dato_orden.Location = New System.Drawing.Point(181, 295)
        Me.dato_orden.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.dato_orden.Name = "dato_orden"
        Me.dato_orden.Size = New System.Drawing.Size(145, 22)
        Me.dato_orden.TabIndex = 20
        '
        'dato_reasignaciones
        '
        Me.dato_reasignaciones.Location = New System.Drawing.Point(181, 242)
        Me.dato_reasignaciones.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.dato_reasignaciones.Name = "dato_reasignaciones"
        Me.dato_reasignaciones.Size = New System.Drawing.Size(145, 22)
        Me.dato_reasignaciones.TabIndex = 19
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.LawnGreen
        Me.Label4.ForeColor = System.Drawing.Color.Red
        Me.Label4.Location = New System.Drawing.Point(20, 25)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(51, 17)
        Me.Label4.TabIndex = 18
        Me.Label4.Text = "Label4"
        '
        'dato_mediocontacto
        '
        Me.dato_mediocontacto.Location = New System.Drawing.Point(181, 183)
        Me.dato_mediocontacto.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.dato_mediocontacto.Name = "dato_mediocontacto"
        Me.dato_mediocontacto.Size = New System.Drawing.Size(145, 22)
        Me.dato_mediocontacto.TabIndex = 17
        '
        'dato_idcita
        '
        Me.dato_idcita.Location = New System.Drawing.Point(181, 213)
        Me.dato_idcita.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.dato_idcita.Name = "dato_idcita"
        Me.dato_idcita.Size = New System.Drawing.Size(189, 22)
        Me.dato_idcita.TabIndex = 16
        '
        'dato_Calificacion
        '
        Me.dato_Calificacion.Location = New System.Drawing.Point(181, 155)
        Me.dato_Calificacion.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.dato_Calificacion.Name = "dato_Calificacion"
        Me.dato_Calificacion.Size = New System.Drawing.Size(145, 22)
        Me.dato_Calificacion.TabIndex = 15
        '
        'dato_TipoCita
        '
        Me.dato_TipoCita.Location = New System.Drawing.Point(181, 127)
        Me.dato_TipoCita.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.dato_TipoCita.Name = "dato_TipoCita"
        Me.dato_TipoCita.Size = New System.Drawing.Size(145, 22)
        Me.dato_TipoCita.TabIndex = 14
        '
        'dato_usuario
        '
        Me.dato_usuario.Location = New System.Drawing.Point(181, 98)
        Me.dato_usuario.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.dato_usuario.Name = "dato_usuario"
        Me.dato_usuario.Size = New System.Drawing.Size(145, 22)
        Me.dato_usuario.TabIndex = 13
        '
        'dato_telefono
        '
        Me.dato_telefono.Location = New System.Drawing.Point(181, 71)
        Me.dato_telefono.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.dato_telefono.Name = "dato_telefono"
        Me.dato_telefono.Size = New System.Drawing.Size(145, 22)
        Me.dato_telefono.TabIndex = 12
        '
        'dato_Duracion
        '
        Me.dato_Duracion.Location = New System.Drawing.Point(181, 43)
        Me.dato_Duracion.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.dato_Duracion.Name = "dato_Duracion"
        Me.dato_Duracion.Size = New System.Drawing.Size(145, 22)
        Me.dato_Duracion.TabIndex = 11
        '
        'dato_notas
        '
        Me.dato_notas.Location = New System.Drawing.Point(12, 322)
        Me.dato_notas.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.dato_notas.Multiline = True
        Me.dato_notas.Name = "dato_notas"
        Me.dato_notas.Size = New System.Drawing.Size(359, 66)
        Me.dato_notas.TabIndex = 10
        '
        'dato_Estado
        '
        Me.dato_Estado.Location = New System.Drawing.Point(12, 295)
        Me.dato_Estado.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.dato_Estado.Name = "dato_Estado"
        Me.dato_Estado.Size = New System.Drawing.Size(145, 22)
        Me.dato_Estado.TabIndex = 9
        '
        'dato_ClienteNombre
        '
        Me.dato_ClienteNombre.Location = New System.Drawing.Point(12, 267)
        Me.dato_ClienteNombre.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.dato_ClienteNombre.Name = "dato_ClienteNombre"
        Me.dato_ClienteNombre.Size = New System.Drawing.Size(145, 22)
        Me.dato_ClienteNombre.TabIndex = 8
        '
        'dato_clienteclave
        '
        Me.dato_clienteclave.Location = New System.Drawing.Point(12, 239)
        Me.dato_clienteclave.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.dato_clienteclave.Name = "dato_clienteclave"
        Me.dato_clienteclave.Size = New System.Drawing.Size(145, 22)
        Me.dato_clienteclave.TabIndex = 7
        '
        'dato_especialidad
        '
        Me.dato_especialidad.Location = New System.Drawing.Point(12, 210)
        Me.dato_especialidad.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.dato_especialidad.Name = "dato_especialidad"
        Me.dato_especialidad.Size = New System.Drawing.Size(145, 22)
        Me.dato_especialidad.TabIndex = 6
        '
        'dato_Rango
        '
        Me.dato_Rango.Location = New System.Drawing.Point(11, 183)
        Me.dato_Rango.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.dato_Rango.Name = "dato_Rango"
        Me.dato_Rango.Size = New System.Drawing.Size(145, 22)
        Me.dato_Rango.TabIndex = 5
        '
        'dato_Periodo
        '
        Me.dato_Periodo.Location = New System.Drawing.Point(12, 155)
        Me.dato_Periodo.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.dato_Periodo.Name = "dato_Periodo"
        Me.dato_Periodo.Size = New System.Drawing.Size(145, 22)
        Me.dato_Periodo.TabIndex = 4
        '
        'dato_Dentista
        '
        Me.dato_Dentista.Location = New System.Drawing.Point(12, 127)
        Me.dato_Dentista.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.dato_Dentista.Name = "dato_Dentista"
        Me.dato_Dentista.Size = New System.Drawing.Size(145, 22)
        Me.dato_Dentista.TabIndex = 3
        '
        'dato_Cubiculo
        '
        Me.dato_Cubiculo.Location = New System.Drawing.Point(12, 98)
        Me.dato_Cubiculo.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.dato_Cubiculo.Name = "dato_Cubiculo"
        Me.dato_Cubiculo.Size = New System.Drawing.Size(145, 22)
        Me.dato_Cubiculo.TabIndex = 2
        '
        'dato_Sucursal
        '
        Me.dato_Sucursal.Location = New System.Drawing.Point(12, 71)
        Me.dato_Sucursal.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.dato_Sucursal.Name = "dato_Sucursal"
        Me.dato_Sucursal.Size = New System.Drawing.Size(145, 22)
        Me.dato_Sucursal.TabIndex = 1
        '
        'dato_Fecha
        '
        Me.dato_Fecha.BackColor = System.Drawing.Color.DarkViolet
        Me.dato_Fecha.Location = New System.Drawing.Point(12, 43)
        Me.dato_Fecha.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.dato_Fecha.Name = "dato_Fecha"
        Me.dato_Fecha.Size = New System.Drawing.Size(145, 22)
        Me.dato_Fecha.TabIndex = 0
        '
        'EspecsDisponiblesToolStripMenuItem
        '
        Me.EspecsDisponiblesToolStripMenuItem.Name = "EspecsDisponiblesToolStripMenuItem"
        Me.EspecsDisponiblesToolStripMenuItem.Size = New System.Drawing.Size(145, 24)
        Me.EspecsDisponiblesToolStripMenuItem.Text = "EspecsDisponibles"
        '
        'FrmAgendaEspejo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DarkGray
        Me.ClientSize = New System.Drawing.Size(1800, 1055)
        Me.Controls.Add(Me.Datos_Cita)
        Me.Controls.Add(Me.p_CambiaFecha)
        Me.Controls.Add(Me.panelHeader)
        Me.Controls.Add(Me.MnuAgenda)
        Me.Controls.Add(Me.xLista)
        Me.Name = "FrmAgendaEspejo"
        Me.Text = "FrmAgendaEspejo"
        Me.panelHeader.ResumeLayout(False)
        Me.panelHeader.PerformLayout()
        CType(Me.xLista, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuClick.ResumeLayout(False)
        Me.MnuAgenda.ResumeLayout(False)
        Me.MnuAgenda.PerformLayout()
        Me.p_CambiaFecha.ResumeLayout(False)
        Me.p_CambiaFecha.PerformLayout()
        Me.Datos_Cita.ResumeLayout(False)
        Me.Datos_Cita.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents panelHeader As Panel
    Friend WithEvents Label2 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents xSucursal As ComboBox
    Friend WithEvents xLista As DataGridView
    Friend WithEvents MenuClick As ContextMenuStrip
    Friend WithEvents LIBRE_STATUS As ToolStripMenuItem
    Friend WithEvents OGSR_Menu As ToolStripMenuItem
    Friend WithEvents OGJR_Menu As ToolStripMenuItem
    Friend WithEvents COMIDA_STATUS As ToolStripMenuItem
    Friend WithEvents DESCANSO_STATUS As ToolStripMenuItem
    Friend WithEvents DESCANSO_SR_Menu As ToolStripMenuItem
    Friend WithEvents DESCANSO_JR_Menu As ToolStripMenuItem
    Friend WithEvents VACANTE__MENU As ToolStripMenuItem
    Friend WithEvents VACANTESR_Menu As ToolStripMenuItem
    Friend WithEvents VACANTEJR_Menu As ToolStripMenuItem
    Friend WithEvents FESTIVO_STATUS As ToolStripMenuItem
    Friend WithEvents VACACIONES_STATUS As ToolStripMenuItem
    Friend WithEvents RESERVAR_STATUS As ToolStripMenuItem
    Friend WithEvents RESERVA_VACANTE As ToolStripMenuItem
    Friend WithEvents RESERVA_ESPECIALIDAD As ToolStripMenuItem
    Friend WithEvents ROSATORRESToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents LUCIAVEGAToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents RESERVA_ENDODONCIA As ToolStripMenuItem
    Friend WithEvents RESERVA_PEDIATRIA As ToolStripMenuItem
    Friend WithEvents RESERVA_PERIODONCIA As ToolStripMenuItem
    Friend WithEvents RESERVA_PROTESIS As ToolStripMenuItem
    Friend WithEvents RESERVA_CX As ToolStripMenuItem
    Friend WithEvents RESERVA_ORTODONCIA As ToolStripMenuItem
    Friend WithEvents RESERVA_PATOLOGÍA As ToolStripMenuItem
    Friend WithEvents BLOQUEARCELDAS_ACCION As ToolStripMenuItem
    Friend WithEvents BLOQUEARToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents DESBLOQUEARToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As ToolStripSeparator
    Friend WithEvents MnuCambiarDoctor As ToolStripMenuItem
    Friend WithEvents MnuAgenda As MenuStrip
    Friend WithEvents MenuSalir As ToolStripMenuItem
    Friend WithEvents MenuRefrescar As ToolStripMenuItem
    Friend WithEvents xMenuOtraFecha As ToolStripMenuItem
    Friend WithEvents xMenuDiaAnterior As ToolStripMenuItem
    Friend WithEvents xMenuDiaSiguiente As ToolStripMenuItem
    Friend WithEvents OcupaciónToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents xDentistas As ToolStripMenuItem
    Friend WithEvents xMenuVerConteo As ToolStripMenuItem
    Friend WithEvents xMenuConteoSuc As ToolStripMenuItem
    Friend WithEvents xMenuConteoTodos As ToolStripMenuItem
    Friend WithEvents SCOREMAXToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents xFechaConsulta As TextBox
    Friend WithEvents p_CambiaFecha As Panel
    Friend WithEvents Label3 As Label
    Friend WithEvents xCancelaFecha As Button
    Friend WithEvents xAceptaFecha As Button
    Friend WithEvents xCalendario As MonthCalendar
    Friend WithEvents Datos_Cita As Panel
    Friend WithEvents dato_orden As TextBox
    Friend WithEvents dato_reasignaciones As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents dato_mediocontacto As TextBox
    Friend WithEvents dato_idcita As TextBox
    Friend WithEvents dato_Calificacion As TextBox
    Friend WithEvents dato_TipoCita As TextBox
    Friend WithEvents dato_usuario As TextBox
    Friend WithEvents dato_telefono As TextBox
    Friend WithEvents dato_Duracion As TextBox
    Friend WithEvents dato_notas As TextBox
    Friend WithEvents dato_Estado As TextBox
    Friend WithEvents dato_ClienteNombre As TextBox
    Friend WithEvents dato_clienteclave As TextBox
    Friend WithEvents dato_especialidad As TextBox
    Friend WithEvents dato_Rango As TextBox
    Friend WithEvents dato_Periodo As TextBox
    Friend WithEvents dato_Dentista As TextBox
    Friend WithEvents dato_Cubiculo As TextBox
    Friend WithEvents dato_Sucursal As TextBox
    Friend WithEvents dato_Fecha As TextBox
    Friend WithEvents EspecsDisponiblesToolStripMenuItem As ToolStripMenuItem
End Class
