Partial Class FrmAgDetalle
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmAgDetalle))
        Me.xLista = New System.Windows.Forms.DataGridView()
        Me.MenuClick = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.COPIARTELEFONO = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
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
        Me.AMERICAATONALToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.KARLAMORENOToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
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
        Me.CONFIRMACITA_STATUS = New System.Windows.Forms.ToolStripMenuItem()
        Me.WHATSAPP_STATUS = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.CANCELARCITA_ACCION = New System.Windows.Forms.ToolStripMenuItem()
        Me.MOVERCITA_ACCION = New System.Windows.Forms.ToolStripMenuItem()
        Me.AGENDANUEVA_ACCION = New System.Windows.Forms.ToolStripMenuItem()
        Me.CAMBIARCITA_ACCION = New System.Windows.Forms.ToolStripMenuItem()
        Me.CALIFICACITA_ACCION = New System.Windows.Forms.ToolStripMenuItem()
        Me.NOASISTIO_CALIF = New System.Windows.Forms.ToolStripMenuItem()
        Me.ASISTIÓ_CALIF = New System.Windows.Forms.ToolStripMenuItem()
        Me.ASISTE_PAGA_NUEVACITA = New System.Windows.Forms.ToolStripMenuItem()
        Me.ASISTE_PAGA_NONUEVA = New System.Windows.Forms.ToolStripMenuItem()
        Me.ASISTE_NOPAGA_NUEVA = New System.Windows.Forms.ToolStripMenuItem()
        Me.ASISTE_NOPAGA_NONUEVA = New System.Windows.Forms.ToolStripMenuItem()
        Me.PXMOLESTO = New System.Windows.Forms.ToolStripMenuItem()
        Me.ENVIARMENSAJE = New System.Windows.Forms.ToolStripMenuItem()
        Me.MSG_CITAAGENDADA = New System.Windows.Forms.ToolStripMenuItem()
        Me.MSG_REAGENDACITA = New System.Windows.Forms.ToolStripMenuItem()
        Me.ENVIARCONFIRMACIÓNWAToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EN_SALADEESPERA = New System.Windows.Forms.ToolStripMenuItem()
        Me.EDITARPACIENTE_ACCION = New System.Windows.Forms.ToolStripMenuItem()
        Me.ENVIARAPENDIENTESToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SOLICITARCITASEGToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuCambiarDoctor = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuPromesadePago = New System.Windows.Forms.ToolStripMenuItem()
        Me.xFechaConsulta = New System.Windows.Forms.TextBox()
        Me.xDetalle = New System.Windows.Forms.TextBox()
        Me.MnuAgenda = New System.Windows.Forms.MenuStrip()
        Me.xMenuReportes = New System.Windows.Forms.ToolStripMenuItem()
        Me.xMenuCalificaciones = New System.Windows.Forms.ToolStripMenuItem()
        Me.OcupaciónToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.xDentistas = New System.Windows.Forms.ToolStripMenuItem()
        Me.xMenuVerConteo = New System.Windows.Forms.ToolStripMenuItem()
        Me.xMenuConteoSuc = New System.Windows.Forms.ToolStripMenuItem()
        Me.xMenuConteoTodos = New System.Windows.Forms.ToolStripMenuItem()
        Me.xMenuWhatsEnviados = New System.Windows.Forms.ToolStripMenuItem()
        Me.EspecsPendtesMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.CONSULTAGENERALToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ESPECIALIDADESToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.xMenuNoConfirmados = New System.Windows.Forms.ToolStripMenuItem()
        Me.CONSULTAGENERALToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ESPECIALIDADESToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HistóricoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuCitasSolic = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuScore = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuCitasXHorario = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuPorcentajeAsist = New System.Windows.Forms.ToolStripMenuItem()
        Me.SCOREMAXToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PromesasPagoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.VerDisponiblesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.xSucursal = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.p_CambiaFecha = New System.Windows.Forms.Panel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.xCancelaFecha = New System.Windows.Forms.Button()
        Me.xAceptaFecha = New System.Windows.Forms.Button()
        Me.xCalendario = New System.Windows.Forms.MonthCalendar()
        Me.CALIF_ASISTE = New System.Windows.Forms.ToolStripMenuItem()
        Me.CALIFICACITA_MENU = New System.Windows.Forms.ToolStripMenuItem()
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
        Me.pMensajecopiando = New System.Windows.Forms.Panel()
        Me.lblHabilitaPeriodos = New System.Windows.Forms.Label()
        Me.panelPeriodos = New System.Windows.Forms.Panel()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.xPeriodos = New System.Windows.Forms.ComboBox()
        Me.lblRecepcionLogin = New System.Windows.Forms.Label()
        Me.xMensajeCopia = New System.Windows.Forms.Label()
        Me.xConfirmaMover = New System.Windows.Forms.Button()
        Me.xCancelaCopia = New System.Windows.Forms.Button()
        Me.xStatusBar = New System.Windows.Forms.StatusStrip()
        Me.xMensajes = New System.Windows.Forms.ToolStripStatusLabel()
        Me.xVersion = New System.Windows.Forms.ToolStripStatusLabel()
        Me.PanelReportes = New System.Windows.Forms.Panel()
        Me.xReporteNoAsiste = New System.Windows.Forms.Button()
        Me.xReporteCitas = New System.Windows.Forms.Button()
        Me.xCitasFacebook = New System.Windows.Forms.Button()
        Me.xRepConfirmaEspecs = New System.Windows.Forms.Button()
        Me.xReporte_xConfirmar = New System.Windows.Forms.Button()
        Me.xRepMasivosEsp = New System.Windows.Forms.Button()
        Me.xCierraReportes = New System.Windows.Forms.Button()
        Me.xRepMasivos = New System.Windows.Forms.Button()
        Me.pResumenCalifs = New System.Windows.Forms.Panel()
        Me.xListaCalifs = New System.Windows.Forms.DataGridView()
        Me.NomCalif = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NumCalifs = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.xMensajepx = New System.Windows.Forms.Label()
        Me.xEncabezadoCalif = New System.Windows.Forms.Label()
        Me.pResumenOcupa = New System.Windows.Forms.Panel()
        Me.xCerrarOcupa = New System.Windows.Forms.Label()
        Me.xListaOcupacion = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.pClienteBuscar = New System.Windows.Forms.Panel()
        Me.xCampoaBuscar = New System.Windows.Forms.ComboBox()
        Me.xDatoBuscado = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.xCierraBuscar = New System.Windows.Forms.Button()
        Me.xBuscarSiguiente = New System.Windows.Forms.Button()
        Me.xBuscarPrimero = New System.Windows.Forms.Button()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.pInfo = New System.Windows.Forms.Panel()
        Me.xListaColores = New System.Windows.Forms.DataGridView()
        Me.Descripcion = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.codigocolor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Contador = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.xMesActual = New System.Windows.Forms.MonthCalendar()
        Me.pConteoCitas = New System.Windows.Forms.Panel()
        Me.xLConteoCitas = New System.Windows.Forms.DataGridView()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.pScore = New System.Windows.Forms.Panel()
        Me.pScorePeriodo = New System.Windows.Forms.Panel()
        Me.xScore = New System.Windows.Forms.Button()
        Me.xFecha_desde = New System.Windows.Forms.DateTimePicker()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.xFecha_Hasta = New System.Windows.Forms.DateTimePicker()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.lbltituloScore = New System.Windows.Forms.Label()
        Me.xTabScore = New System.Windows.Forms.TabControl()
        Me.xScoreRecep = New System.Windows.Forms.TabPage()
        Me.lblTopScore = New System.Windows.Forms.Label()
        Me.lblScoreMensaje = New System.Windows.Forms.Label()
        Me.xListaScore = New System.Windows.Forms.DataGridView()
        Me.RECEPCIONISTA = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NOMBRE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CITAS = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.HOY = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.xScoreCC = New System.Windows.Forms.TabPage()
        Me.lblScoreMensajeCC = New System.Windows.Forms.Label()
        Me.xListaScoreCC = New System.Windows.Forms.DataGridView()
        Me.xScoreXClinica = New System.Windows.Forms.TabPage()
        Me.lblTotalesXClinica = New System.Windows.Forms.Label()
        Me.xListaXClinica = New System.Windows.Forms.DataGridView()
        Me.clinica = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.numcitas = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.numhoy = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.xTipoVista = New System.Windows.Forms.ComboBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.xtimer = New System.Windows.Forms.Timer(Me.components)
        Me.TabMostrar = New System.Windows.Forms.TabControl()
        Me.PageScore = New System.Windows.Forms.TabPage()
        Me.PageEspecs = New System.Windows.Forms.TabPage()
        Me.xDisponiblesLista = New System.Windows.Forms.DataGridView()
        Me.pFiltros = New System.Windows.Forms.Panel()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.xDispEspecialidad = New System.Windows.Forms.ComboBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.xDispEspecialista = New System.Windows.Forms.ComboBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.xDispFechainicial = New System.Windows.Forms.DateTimePicker()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.xDispFechaFinal = New System.Windows.Forms.DateTimePicker()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.xMostrarDisp = New System.Windows.Forms.Button()
        Me.xDispClinica = New System.Windows.Forms.ComboBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.xSelFecha = New System.Windows.Forms.Button()
        Me.xRefresh = New System.Windows.Forms.Button()
        Me.xBuscaCte = New System.Windows.Forms.Button()
        Me.xSalir = New System.Windows.Forms.Button()
        Me.MenuSalir = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuRefrescar = New System.Windows.Forms.ToolStripMenuItem()
        Me.xMenuOtraFecha = New System.Windows.Forms.ToolStripMenuItem()
        Me.xMenuBuscaPx = New System.Windows.Forms.ToolStripMenuItem()
        Me.xMenuBuscaPaciente = New System.Windows.Forms.ToolStripMenuItem()
        Me.xMenuDiaAnterior = New System.Windows.Forms.ToolStripMenuItem()
        Me.xMenuDiaSiguiente = New System.Windows.Forms.ToolStripMenuItem()
        Me.xMenuListaEspera = New System.Windows.Forms.ToolStripMenuItem()
        Me.xMenuListaCancelados = New System.Windows.Forms.ToolStripMenuItem()
        Me.xMenuExcel = New System.Windows.Forms.ToolStripMenuItem()
        Me.CapacidadDisponiblesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        CType(Me.xLista, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuClick.SuspendLayout()
        Me.MnuAgenda.SuspendLayout()
        Me.p_CambiaFecha.SuspendLayout()
        Me.Datos_Cita.SuspendLayout()
        Me.pMensajecopiando.SuspendLayout()
        Me.panelPeriodos.SuspendLayout()
        Me.xStatusBar.SuspendLayout()
        Me.PanelReportes.SuspendLayout()
        Me.pResumenCalifs.SuspendLayout()
        CType(Me.xListaCalifs, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pResumenOcupa.SuspendLayout()
        CType(Me.xListaOcupacion, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pClienteBuscar.SuspendLayout()
        Me.pInfo.SuspendLayout()
        CType(Me.xListaColores, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pConteoCitas.SuspendLayout()
        CType(Me.xLConteoCitas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pScore.SuspendLayout()
        Me.pScorePeriodo.SuspendLayout()
        Me.xTabScore.SuspendLayout()
        Me.xScoreRecep.SuspendLayout()
        CType(Me.xListaScore, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.xScoreCC.SuspendLayout()
        CType(Me.xListaScoreCC, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.xScoreXClinica.SuspendLayout()
        CType(Me.xListaXClinica, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabMostrar.SuspendLayout()
        Me.PageScore.SuspendLayout()
        Me.PageEspecs.SuspendLayout()
        CType(Me.xDisponiblesLista, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pFiltros.SuspendLayout()
        Me.SuspendLayout()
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
        Me.xLista.Location = New System.Drawing.Point(5, 109)
        Me.xLista.Margin = New System.Windows.Forms.Padding(2)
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
        Me.xLista.Size = New System.Drawing.Size(904, 649)
        Me.xLista.TabIndex = 0
        '
        'MenuClick
        '
        Me.MenuClick.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.MenuClick.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.COPIARTELEFONO, Me.ToolStripSeparator2, Me.LIBRE_STATUS, Me.COMIDA_STATUS, Me.DESCANSO_STATUS, Me.VACANTE__MENU, Me.FESTIVO_STATUS, Me.VACACIONES_STATUS, Me.RESERVAR_STATUS, Me.BLOQUEARCELDAS_ACCION, Me.CONFIRMACITA_STATUS, Me.WHATSAPP_STATUS, Me.ToolStripSeparator1, Me.CANCELARCITA_ACCION, Me.MOVERCITA_ACCION, Me.AGENDANUEVA_ACCION, Me.CAMBIARCITA_ACCION, Me.CALIFICACITA_ACCION, Me.ENVIARMENSAJE, Me.ENVIARCONFIRMACIÓNWAToolStripMenuItem, Me.EN_SALADEESPERA, Me.EDITARPACIENTE_ACCION, Me.ENVIARAPENDIENTESToolStripMenuItem, Me.SOLICITARCITASEGToolStripMenuItem, Me.MnuCambiarDoctor, Me.MnuPromesadePago})
        Me.MenuClick.Name = "MenuClick"
        Me.MenuClick.Size = New System.Drawing.Size(260, 544)
        Me.MenuClick.Text = "Cambiar Estatus"
        '
        'COPIARTELEFONO
        '
        Me.COPIARTELEFONO.Name = "COPIARTELEFONO"
        Me.COPIARTELEFONO.Size = New System.Drawing.Size(259, 22)
        Me.COPIARTELEFONO.Text = "COPIAR TELEFONO"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(256, 6)
        '
        'LIBRE_STATUS
        '
        Me.LIBRE_STATUS.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OGSR_Menu, Me.OGJR_Menu})
        Me.LIBRE_STATUS.Name = "LIBRE_STATUS"
        Me.LIBRE_STATUS.Size = New System.Drawing.Size(259, 22)
        Me.LIBRE_STATUS.Text = "LIBRE"
        Me.LIBRE_STATUS.Visible = False
        '
        'OGSR_Menu
        '
        Me.OGSR_Menu.BackColor = System.Drawing.SystemColors.Control
        Me.OGSR_Menu.Name = "OGSR_Menu"
        Me.OGSR_Menu.Size = New System.Drawing.Size(107, 22)
        Me.OGSR_Menu.Text = "OG SR"
        '
        'OGJR_Menu
        '
        Me.OGJR_Menu.BackColor = System.Drawing.SystemColors.Control
        Me.OGJR_Menu.Name = "OGJR_Menu"
        Me.OGJR_Menu.Size = New System.Drawing.Size(107, 22)
        Me.OGJR_Menu.Text = "OG JR"
        '
        'COMIDA_STATUS
        '
        Me.COMIDA_STATUS.Name = "COMIDA_STATUS"
        Me.COMIDA_STATUS.Size = New System.Drawing.Size(259, 22)
        Me.COMIDA_STATUS.Text = "COMIDA"
        Me.COMIDA_STATUS.Visible = False
        '
        'DESCANSO_STATUS
        '
        Me.DESCANSO_STATUS.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DESCANSO_SR_Menu, Me.DESCANSO_JR_Menu})
        Me.DESCANSO_STATUS.Name = "DESCANSO_STATUS"
        Me.DESCANSO_STATUS.Size = New System.Drawing.Size(259, 22)
        Me.DESCANSO_STATUS.Text = "DESCANSO"
        Me.DESCANSO_STATUS.Visible = False
        '
        'DESCANSO_SR_Menu
        '
        Me.DESCANSO_SR_Menu.BackColor = System.Drawing.SystemColors.Control
        Me.DESCANSO_SR_Menu.Name = "DESCANSO_SR_Menu"
        Me.DESCANSO_SR_Menu.Size = New System.Drawing.Size(150, 22)
        Me.DESCANSO_SR_Menu.Text = "DESCANSO SR"
        '
        'DESCANSO_JR_Menu
        '
        Me.DESCANSO_JR_Menu.BackColor = System.Drawing.SystemColors.Control
        Me.DESCANSO_JR_Menu.Name = "DESCANSO_JR_Menu"
        Me.DESCANSO_JR_Menu.Size = New System.Drawing.Size(150, 22)
        Me.DESCANSO_JR_Menu.Text = "DESCANSO JR"
        '
        'VACANTE__MENU
        '
        Me.VACANTE__MENU.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.VACANTESR_Menu, Me.VACANTEJR_Menu})
        Me.VACANTE__MENU.Name = "VACANTE__MENU"
        Me.VACANTE__MENU.Size = New System.Drawing.Size(259, 22)
        Me.VACANTE__MENU.Text = "VACANTE"
        Me.VACANTE__MENU.Visible = False
        '
        'VACANTESR_Menu
        '
        Me.VACANTESR_Menu.BackColor = System.Drawing.SystemColors.Control
        Me.VACANTESR_Menu.Name = "VACANTESR_Menu"
        Me.VACANTESR_Menu.Size = New System.Drawing.Size(142, 22)
        Me.VACANTESR_Menu.Text = "VACANTE SR"
        '
        'VACANTEJR_Menu
        '
        Me.VACANTEJR_Menu.BackColor = System.Drawing.SystemColors.Control
        Me.VACANTEJR_Menu.Name = "VACANTEJR_Menu"
        Me.VACANTEJR_Menu.Size = New System.Drawing.Size(142, 22)
        Me.VACANTEJR_Menu.Text = "VACANTE JR"
        '
        'FESTIVO_STATUS
        '
        Me.FESTIVO_STATUS.Name = "FESTIVO_STATUS"
        Me.FESTIVO_STATUS.Size = New System.Drawing.Size(259, 22)
        Me.FESTIVO_STATUS.Text = "FESTIVO"
        Me.FESTIVO_STATUS.Visible = False
        '
        'VACACIONES_STATUS
        '
        Me.VACACIONES_STATUS.Name = "VACACIONES_STATUS"
        Me.VACACIONES_STATUS.Size = New System.Drawing.Size(259, 22)
        Me.VACACIONES_STATUS.Text = "VACACIONES"
        '
        'RESERVAR_STATUS
        '
        Me.RESERVAR_STATUS.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RESERVA_VACANTE, Me.RESERVA_ESPECIALIDAD, Me.RESERVA_ENDODONCIA, Me.RESERVA_PEDIATRIA, Me.RESERVA_PERIODONCIA, Me.RESERVA_PROTESIS, Me.RESERVA_CX, Me.RESERVA_ORTODONCIA, Me.RESERVA_PATOLOGÍA})
        Me.RESERVAR_STATUS.Name = "RESERVAR_STATUS"
        Me.RESERVAR_STATUS.Size = New System.Drawing.Size(259, 22)
        Me.RESERVAR_STATUS.Text = "RESERVAR"
        '
        'RESERVA_VACANTE
        '
        Me.RESERVA_VACANTE.Name = "RESERVA_VACANTE"
        Me.RESERVA_VACANTE.Size = New System.Drawing.Size(151, 22)
        Me.RESERVA_VACANTE.Text = "VACANTE"
        Me.RESERVA_VACANTE.Visible = False
        '
        'RESERVA_ESPECIALIDAD
        '
        Me.RESERVA_ESPECIALIDAD.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AMERICAATONALToolStripMenuItem, Me.KARLAMORENOToolStripMenuItem})
        Me.RESERVA_ESPECIALIDAD.Name = "RESERVA_ESPECIALIDAD"
        Me.RESERVA_ESPECIALIDAD.Size = New System.Drawing.Size(151, 22)
        Me.RESERVA_ESPECIALIDAD.Text = "AUDITORIA"
        Me.AMERICAATONALToolStripMenuItem.Name = "SOFIARUIZToolStripMenuItem"
        Me.AMERICAATONALToolStripMenuItem.Size = New System.Drawing.Size(173, 22)
        Me.AMERICAATONALToolStripMenuItem.Text = "SOFIA RUIZ"
        Me.AMERICAATONALToolStripMenuItem.Visible = False
        Me.KARLAMORENOToolStripMenuItem.Name = "LUCIADIAZToolStripMenuItem"
        Me.KARLAMORENOToolStripMenuItem.Size = New System.Drawing.Size(173, 22)
        Me.KARLAMORENOToolStripMenuItem.Text = "LUCIA DIAZ"
        Me.KARLAMORENOToolStripMenuItem.Visible = False
        '
        'RESERVA_ENDODONCIA
        '
        Me.RESERVA_ENDODONCIA.Name = "RESERVA_ENDODONCIA"
        Me.RESERVA_ENDODONCIA.Size = New System.Drawing.Size(151, 22)
        Me.RESERVA_ENDODONCIA.Text = "ENDODONCIA"
        '
        'RESERVA_PEDIATRIA
        '
        Me.RESERVA_PEDIATRIA.Name = "RESERVA_PEDIATRIA"
        Me.RESERVA_PEDIATRIA.Size = New System.Drawing.Size(151, 22)
        Me.RESERVA_PEDIATRIA.Text = "PEDIATRIA"
        '
        'RESERVA_PERIODONCIA
        '
        Me.RESERVA_PERIODONCIA.Name = "RESERVA_PERIODONCIA"
        Me.RESERVA_PERIODONCIA.Size = New System.Drawing.Size(151, 22)
        Me.RESERVA_PERIODONCIA.Text = "PERIODONCIA"
        '
        'RESERVA_PROTESIS
        '
        Me.RESERVA_PROTESIS.Name = "RESERVA_PROTESIS"
        Me.RESERVA_PROTESIS.Size = New System.Drawing.Size(151, 22)
        Me.RESERVA_PROTESIS.Text = "PRÓTESIS"
        '
        'RESERVA_CX
        '
        Me.RESERVA_CX.Name = "RESERVA_CX"
        Me.RESERVA_CX.Size = New System.Drawing.Size(151, 22)
        Me.RESERVA_CX.Text = "CX"
        '
        'RESERVA_ORTODONCIA
        '
        Me.RESERVA_ORTODONCIA.Name = "RESERVA_ORTODONCIA"
        Me.RESERVA_ORTODONCIA.Size = New System.Drawing.Size(151, 22)
        Me.RESERVA_ORTODONCIA.Text = "ORTODONCIA"
        '
        'RESERVA_PATOLOGÍA
        '
        Me.RESERVA_PATOLOGÍA.Name = "RESERVA_PATOLOGÍA"
        Me.RESERVA_PATOLOGÍA.Size = New System.Drawing.Size(151, 22)
        Me.RESERVA_PATOLOGÍA.Text = "PATOLOGÍA"
        '
        'BLOQUEARCELDAS_ACCION
        '
        Me.BLOQUEARCELDAS_ACCION.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BLOQUEARToolStripMenuItem, Me.DESBLOQUEARToolStripMenuItem})
        Me.BLOQUEARCELDAS_ACCION.Name = "BLOQUEARCELDAS_ACCION"
        Me.BLOQUEARCELDAS_ACCION.Size = New System.Drawing.Size(259, 22)
        Me.BLOQUEARCELDAS_ACCION.Text = "BLOQUEAR CELDAS"
        '
        'BLOQUEARToolStripMenuItem
        '
        Me.BLOQUEARToolStripMenuItem.Name = "BLOQUEARToolStripMenuItem"
        Me.BLOQUEARToolStripMenuItem.Size = New System.Drawing.Size(154, 22)
        Me.BLOQUEARToolStripMenuItem.Text = "BLOQUEAR"
        '
        'DESBLOQUEARToolStripMenuItem
        '
        Me.DESBLOQUEARToolStripMenuItem.Name = "DESBLOQUEARToolStripMenuItem"
        Me.DESBLOQUEARToolStripMenuItem.Size = New System.Drawing.Size(154, 22)
        Me.DESBLOQUEARToolStripMenuItem.Text = "DESBLOQUEAR"
        '
        'CONFIRMACITA_STATUS
        '
        Me.CONFIRMACITA_STATUS.Name = "CONFIRMACITA_STATUS"
        Me.CONFIRMACITA_STATUS.Size = New System.Drawing.Size(259, 22)
        Me.CONFIRMACITA_STATUS.Text = "PACIENTE CONFIRMÓ SU CITA"
        '
        'WHATSAPP_STATUS
        '
        Me.WHATSAPP_STATUS.Name = "WHATSAPP_STATUS"
        Me.WHATSAPP_STATUS.Size = New System.Drawing.Size(259, 22)
        Me.WHATSAPP_STATUS.Text = "PACIENTE SE LE ENVIÓ WHATSAPP"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(256, 6)
        '
        'CANCELARCITA_ACCION
        '
        Me.CANCELARCITA_ACCION.Name = "CANCELARCITA_ACCION"
        Me.CANCELARCITA_ACCION.Size = New System.Drawing.Size(259, 22)
        Me.CANCELARCITA_ACCION.Text = "CANCELAR CITA"
        '
        'MOVERCITA_ACCION
        '
        Me.MOVERCITA_ACCION.Name = "MOVERCITA_ACCION"
        Me.MOVERCITA_ACCION.Size = New System.Drawing.Size(259, 22)
        Me.MOVERCITA_ACCION.Text = "REAGENDAR CITA"
        '
        'AGENDANUEVA_ACCION
        '
        Me.AGENDANUEVA_ACCION.Name = "AGENDANUEVA_ACCION"
        Me.AGENDANUEVA_ACCION.Size = New System.Drawing.Size(259, 22)
        Me.AGENDANUEVA_ACCION.Text = "RECEPCIÓN REAGENDA"
        Me.AGENDANUEVA_ACCION.ToolTipText = "Asiste y Reagenda"
        Me.AGENDANUEVA_ACCION.Visible = False
        '
        'CAMBIARCITA_ACCION
        '
        Me.CAMBIARCITA_ACCION.Name = "CAMBIARCITA_ACCION"
        Me.CAMBIARCITA_ACCION.Size = New System.Drawing.Size(259, 22)
        Me.CAMBIARCITA_ACCION.Text = "CAMBIAR CITA"
        Me.CAMBIARCITA_ACCION.Visible = False
        '
        'CALIFICACITA_ACCION
        '
        Me.CALIFICACITA_ACCION.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NOASISTIO_CALIF, Me.ASISTIÓ_CALIF, Me.PXMOLESTO})
        Me.CALIFICACITA_ACCION.Name = "CALIFICACITA_ACCION"
        Me.CALIFICACITA_ACCION.Size = New System.Drawing.Size(259, 22)
        Me.CALIFICACITA_ACCION.Text = "CALIFICA CITA"
        '
        'NOASISTIO_CALIF
        '
        Me.NOASISTIO_CALIF.Name = "NOASISTIO_CALIF"
        Me.NOASISTIO_CALIF.Size = New System.Drawing.Size(144, 22)
        Me.NOASISTIO_CALIF.Text = "NO ASISTIÓ"
        '
        'ASISTIÓ_CALIF
        '
        Me.ASISTIÓ_CALIF.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ASISTE_PAGA_NUEVACITA, Me.ASISTE_PAGA_NONUEVA, Me.ASISTE_NOPAGA_NUEVA, Me.ASISTE_NOPAGA_NONUEVA})
        Me.ASISTIÓ_CALIF.Name = "ASISTIÓ_CALIF"
        Me.ASISTIÓ_CALIF.Size = New System.Drawing.Size(144, 22)
        Me.ASISTIÓ_CALIF.Text = "ASISTIÓ "
        '
        'ASISTE_PAGA_NUEVACITA
        '
        Me.ASISTE_PAGA_NUEVACITA.Name = "ASISTE_PAGA_NUEVACITA"
        Me.ASISTE_PAGA_NUEVACITA.Size = New System.Drawing.Size(226, 22)
        Me.ASISTE_PAGA_NUEVACITA.Text = "PAGÓ Y RE-AGENDÓ"
        '
        'ASISTE_PAGA_NONUEVA
        '
        Me.ASISTE_PAGA_NONUEVA.Name = "ASISTE_PAGA_NONUEVA"
        Me.ASISTE_PAGA_NONUEVA.Size = New System.Drawing.Size(226, 22)
        Me.ASISTE_PAGA_NONUEVA.Text = "PAGÓ Y NO REAGENDÓ"
        '
        'ASISTE_NOPAGA_NUEVA
        '
        Me.ASISTE_NOPAGA_NUEVA.Name = "ASISTE_NOPAGA_NUEVA"
        Me.ASISTE_NOPAGA_NUEVA.Size = New System.Drawing.Size(226, 22)
        Me.ASISTE_NOPAGA_NUEVA.Text = "NO PAGÓ Y RE-AGENDÓ"
        '
        'ASISTE_NOPAGA_NONUEVA
        '
        Me.ASISTE_NOPAGA_NONUEVA.Name = "ASISTE_NOPAGA_NONUEVA"
        Me.ASISTE_NOPAGA_NONUEVA.Size = New System.Drawing.Size(226, 22)
        Me.ASISTE_NOPAGA_NONUEVA.Text = "NO PAGÓ Y NO RE-AGENDÓ"
        '
        'PXMOLESTO
        '
        Me.PXMOLESTO.Name = "PXMOLESTO"
        Me.PXMOLESTO.Size = New System.Drawing.Size(144, 22)
        Me.PXMOLESTO.Text = "PX MOLESTO"
        '
        'ENVIARMENSAJE
        '
        Me.ENVIARMENSAJE.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MSG_CITAAGENDADA, Me.MSG_REAGENDACITA})
        Me.ENVIARMENSAJE.Name = "ENVIARMENSAJE"
        Me.ENVIARMENSAJE.Size = New System.Drawing.Size(259, 22)
        Me.ENVIARMENSAJE.Text = "ENVIAR MENSAJE"
        '
        'MSG_CITAAGENDADA
        '
        Me.MSG_CITAAGENDADA.Name = "MSG_CITAAGENDADA"
        Me.MSG_CITAAGENDADA.Size = New System.Drawing.Size(165, 22)
        Me.MSG_CITAAGENDADA.Text = "CITA AGENDADA"
        '
        'MSG_REAGENDACITA
        '
        Me.MSG_REAGENDACITA.Name = "MSG_REAGENDACITA"
        Me.MSG_REAGENDACITA.Size = New System.Drawing.Size(165, 22)
        Me.MSG_REAGENDACITA.Text = "REAGENDA CITA"
        '
        'ENVIARCONFIRMACIÓNWAToolStripMenuItem
        '
        Me.ENVIARCONFIRMACIÓNWAToolStripMenuItem.Name = "ENVIARCONFIRMACIÓNWAToolStripMenuItem"
        Me.ENVIARCONFIRMACIÓNWAToolStripMenuItem.Size = New System.Drawing.Size(259, 22)
        Me.ENVIARCONFIRMACIÓNWAToolStripMenuItem.Text = "ENVIAR CONFIRMACIÓN WA"
        '
        'EN_SALADEESPERA
        '
        Me.EN_SALADEESPERA.Name = "EN_SALADEESPERA"
        Me.EN_SALADEESPERA.Size = New System.Drawing.Size(259, 22)
        Me.EN_SALADEESPERA.Text = "PACIENTE EN SALA DE ESPERA"
        '
        'EDITARPACIENTE_ACCION
        '
        Me.EDITARPACIENTE_ACCION.Name = "EDITARPACIENTE_ACCION"
        Me.EDITARPACIENTE_ACCION.Size = New System.Drawing.Size(259, 22)
        Me.EDITARPACIENTE_ACCION.Text = "EDITAR PACIENTE"
        Me.EDITARPACIENTE_ACCION.Visible = False
        '
        'ENVIARAPENDIENTESToolStripMenuItem
        '
        Me.ENVIARAPENDIENTESToolStripMenuItem.Name = "ENVIARAPENDIENTESToolStripMenuItem"
        Me.ENVIARAPENDIENTESToolStripMenuItem.Size = New System.Drawing.Size(259, 22)
        Me.ENVIARAPENDIENTESToolStripMenuItem.Text = "ENVIAR A PENDIENTES"
        '
        'SOLICITARCITASEGToolStripMenuItem
        '
        Me.SOLICITARCITASEGToolStripMenuItem.Name = "SOLICITARCITASEGToolStripMenuItem"
        Me.SOLICITARCITASEGToolStripMenuItem.Size = New System.Drawing.Size(259, 22)
        Me.SOLICITARCITASEGToolStripMenuItem.Text = "SOLICITAR CITA SEG"
        '
        'MnuCambiarDoctor
        '
        Me.MnuCambiarDoctor.Name = "MnuCambiarDoctor"
        Me.MnuCambiarDoctor.Size = New System.Drawing.Size(259, 22)
        Me.MnuCambiarDoctor.Text = "CAMBIAR ODONTOLOGO/ESP"
        '
        'MnuPromesadePago
        '
        Me.MnuPromesadePago.Name = "MnuPromesadePago"
        Me.MnuPromesadePago.Size = New System.Drawing.Size(259, 22)
        Me.MnuPromesadePago.Text = "PROMESA DE PAGO"
        '
        'xFechaConsulta
        '
        Me.xFechaConsulta.BackColor = System.Drawing.Color.WhiteSmoke
        Me.xFechaConsulta.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.xFechaConsulta.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xFechaConsulta.Location = New System.Drawing.Point(308, 74)
        Me.xFechaConsulta.Margin = New System.Windows.Forms.Padding(2)
        Me.xFechaConsulta.Name = "xFechaConsulta"
        Me.xFechaConsulta.Size = New System.Drawing.Size(160, 24)
        Me.xFechaConsulta.TabIndex = 1
        '
        'xDetalle
        '
        Me.xDetalle.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.xDetalle.BackColor = System.Drawing.Color.Beige
        Me.xDetalle.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.xDetalle.Location = New System.Drawing.Point(5, 762)
        Me.xDetalle.Margin = New System.Windows.Forms.Padding(2)
        Me.xDetalle.Multiline = True
        Me.xDetalle.Name = "xDetalle"
        Me.xDetalle.ReadOnly = True
        Me.xDetalle.Size = New System.Drawing.Size(899, 73)
        Me.xDetalle.TabIndex = 3
        '
        'MnuAgenda
        '
        Me.MnuAgenda.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.MnuAgenda.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuSalir, Me.MenuRefrescar, Me.xMenuOtraFecha, Me.xMenuBuscaPx, Me.xMenuBuscaPaciente, Me.xMenuDiaAnterior, Me.xMenuDiaSiguiente, Me.xMenuListaEspera, Me.xMenuListaCancelados, Me.xMenuExcel, Me.xMenuReportes, Me.xMenuCalificaciones, Me.OcupaciónToolStripMenuItem, Me.xDentistas, Me.xMenuVerConteo, Me.xMenuWhatsEnviados, Me.EspecsPendtesMenu, Me.xMenuNoConfirmados, Me.HistóricoToolStripMenuItem, Me.MnuCitasSolic, Me.MnuScore, Me.MnuCitasXHorario, Me.MnuPorcentajeAsist, Me.SCOREMAXToolStripMenuItem, Me.PromesasPagoToolStripMenuItem, Me.VerDisponiblesToolStripMenuItem, Me.CapacidadDisponiblesToolStripMenuItem})
        Me.MnuAgenda.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.Flow
        Me.MnuAgenda.Location = New System.Drawing.Point(0, 0)
        Me.MnuAgenda.Name = "MnuAgenda"
        Me.MnuAgenda.Padding = New System.Windows.Forms.Padding(4, 2, 0, 2)
        Me.MnuAgenda.ShowItemToolTips = True
        Me.MnuAgenda.Size = New System.Drawing.Size(1307, 42)
        Me.MnuAgenda.TabIndex = 4
        Me.MnuAgenda.Text = "MenuStrip1"
        '
        'xMenuReportes
        '
        Me.xMenuReportes.Name = "xMenuReportes"
        Me.xMenuReportes.Size = New System.Drawing.Size(65, 19)
        Me.xMenuReportes.Text = "Reportes"
        '
        'xMenuCalificaciones
        '
        Me.xMenuCalificaciones.Name = "xMenuCalificaciones"
        Me.xMenuCalificaciones.Size = New System.Drawing.Size(92, 19)
        Me.xMenuCalificaciones.Text = "Calificaciones"
        '
        'OcupaciónToolStripMenuItem
        '
        Me.OcupaciónToolStripMenuItem.Name = "OcupaciónToolStripMenuItem"
        Me.OcupaciónToolStripMenuItem.Size = New System.Drawing.Size(77, 19)
        Me.OcupaciónToolStripMenuItem.Text = "Ocupación"
        '
        'xDentistas
        '
        Me.xDentistas.Name = "xDentistas"
        Me.xDentistas.Size = New System.Drawing.Size(67, 19)
        Me.xDentistas.Text = "Dentistas"
        '
        'xMenuVerConteo
        '
        Me.xMenuVerConteo.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.xMenuConteoSuc, Me.xMenuConteoTodos})
        Me.xMenuVerConteo.Name = "xMenuVerConteo"
        Me.xMenuVerConteo.Size = New System.Drawing.Size(61, 19)
        Me.xMenuVerConteo.Text = " Conteo"
        '
        'xMenuConteoSuc
        '
        Me.xMenuConteoSuc.Name = "xMenuConteoSuc"
        Me.xMenuConteoSuc.Size = New System.Drawing.Size(180, 22)
        Me.xMenuConteoSuc.Text = "De Esta Sucursal"
        '
        'xMenuConteoTodos
        '
        Me.xMenuConteoTodos.Name = "xMenuConteoTodos"
        Me.xMenuConteoTodos.Size = New System.Drawing.Size(180, 22)
        Me.xMenuConteoTodos.Text = "Todas las Sucursales"
        '
        'xMenuWhatsEnviados
        '
        Me.xMenuWhatsEnviados.Name = "xMenuWhatsEnviados"
        Me.xMenuWhatsEnviados.Size = New System.Drawing.Size(88, 19)
        Me.xMenuWhatsEnviados.Text = "WA Enviados"
        '
        'EspecsPendtesMenu
        '
        Me.EspecsPendtesMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CONSULTAGENERALToolStripMenuItem1, Me.ESPECIALIDADESToolStripMenuItem1})
        Me.EspecsPendtesMenu.Name = "EspecsPendtesMenu"
        Me.EspecsPendtesMenu.Size = New System.Drawing.Size(99, 19)
        Me.EspecsPendtesMenu.Text = "Especs Pendtes"
        '
        'CONSULTAGENERALToolStripMenuItem1
        '
        Me.CONSULTAGENERALToolStripMenuItem1.Name = "CONSULTAGENERALToolStripMenuItem1"
        Me.CONSULTAGENERALToolStripMenuItem1.Size = New System.Drawing.Size(186, 22)
        Me.CONSULTAGENERALToolStripMenuItem1.Text = "CONSULTA GENERAL"
        Me.CONSULTAGENERALToolStripMenuItem1.Visible = False
        '
        'ESPECIALIDADESToolStripMenuItem1
        '
        Me.ESPECIALIDADESToolStripMenuItem1.Name = "ESPECIALIDADESToolStripMenuItem1"
        Me.ESPECIALIDADESToolStripMenuItem1.Size = New System.Drawing.Size(186, 22)
        Me.ESPECIALIDADESToolStripMenuItem1.Text = "ESPECIALIDADES"
        '
        'xMenuNoConfirmados
        '
        Me.xMenuNoConfirmados.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CONSULTAGENERALToolStripMenuItem, Me.ESPECIALIDADESToolStripMenuItem})
        Me.xMenuNoConfirmados.Name = "xMenuNoConfirmados"
        Me.xMenuNoConfirmados.Size = New System.Drawing.Size(107, 19)
        Me.xMenuNoConfirmados.Text = "No Confirmados"
        '
        'CONSULTAGENERALToolStripMenuItem
        '
        Me.CONSULTAGENERALToolStripMenuItem.Name = "CONSULTAGENERALToolStripMenuItem"
        Me.CONSULTAGENERALToolStripMenuItem.Size = New System.Drawing.Size(186, 22)
        Me.CONSULTAGENERALToolStripMenuItem.Text = "CONSULTA GENERAL"
        '
        'ESPECIALIDADESToolStripMenuItem
        '
        Me.ESPECIALIDADESToolStripMenuItem.Name = "ESPECIALIDADESToolStripMenuItem"
        Me.ESPECIALIDADESToolStripMenuItem.Size = New System.Drawing.Size(186, 22)
        Me.ESPECIALIDADESToolStripMenuItem.Text = "ESPECIALIDADES"
        '
        'HistóricoToolStripMenuItem
        '
        Me.HistóricoToolStripMenuItem.Name = "HistóricoToolStripMenuItem"
        Me.HistóricoToolStripMenuItem.Size = New System.Drawing.Size(67, 19)
        Me.HistóricoToolStripMenuItem.Text = "Histórico"
        '
        'MnuCitasSolic
        '
        Me.MnuCitasSolic.Name = "MnuCitasSolic"
        Me.MnuCitasSolic.Size = New System.Drawing.Size(104, 19)
        Me.MnuCitasSolic.Text = "Citas Solicitadas"
        '
        'MnuScore
        '
        Me.MnuScore.Name = "MnuScore"
        Me.MnuScore.Size = New System.Drawing.Size(77, 19)
        Me.MnuScore.Text = "Score Citas"
        '
        'MnuCitasXHorario
        '
        Me.MnuCitasXHorario.Name = "MnuCitasXHorario"
        Me.MnuCitasXHorario.Size = New System.Drawing.Size(98, 19)
        Me.MnuCitasXHorario.Text = "Citas X Horario"
        '
        'MnuPorcentajeAsist
        '
        Me.MnuPorcentajeAsist.Name = "MnuPorcentajeAsist"
        Me.MnuPorcentajeAsist.Size = New System.Drawing.Size(103, 19)
        Me.MnuPorcentajeAsist.Text = "Porcentaje Asist"
        '
        'SCOREMAXToolStripMenuItem
        '
        Me.SCOREMAXToolStripMenuItem.Name = "SCOREMAXToolStripMenuItem"
        Me.SCOREMAXToolStripMenuItem.Size = New System.Drawing.Size(81, 19)
        Me.SCOREMAXToolStripMenuItem.Text = "SCOREMAX"
        '
        'PromesasPagoToolStripMenuItem
        '
        Me.PromesasPagoToolStripMenuItem.Name = "PromesasPagoToolStripMenuItem"
        Me.PromesasPagoToolStripMenuItem.Size = New System.Drawing.Size(97, 19)
        Me.PromesasPagoToolStripMenuItem.Text = "PromesasPago"
        '
        'VerDisponiblesToolStripMenuItem
        '
        Me.VerDisponiblesToolStripMenuItem.Name = "VerDisponiblesToolStripMenuItem"
        Me.VerDisponiblesToolStripMenuItem.Size = New System.Drawing.Size(115, 19)
        Me.VerDisponiblesToolStripMenuItem.Text = "EspecsDisponibles"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(3, 79)
        Me.Label1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(65, 13)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "SUCURSAL"
        '
        'xSucursal
        '
        Me.xSucursal.BackColor = System.Drawing.Color.White
        Me.xSucursal.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xSucursal.FormattingEnabled = True
        Me.xSucursal.Items.AddRange(New Object() {"XOCHIMILCO", "LINDAVISTA", "CENTRO", "MIXCOAC", "IZTAPALAPA"})
        Me.xSucursal.Location = New System.Drawing.Point(69, 75)
        Me.xSucursal.Margin = New System.Windows.Forms.Padding(2)
        Me.xSucursal.Name = "xSucursal"
        Me.xSucursal.Size = New System.Drawing.Size(190, 25)
        Me.xSucursal.TabIndex = 5
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(262, 76)
        Me.Label2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(42, 13)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "FECHA"
        '
        'p_CambiaFecha
        '
        Me.p_CambiaFecha.BackColor = System.Drawing.Color.Silver
        Me.p_CambiaFecha.Controls.Add(Me.Label3)
        Me.p_CambiaFecha.Controls.Add(Me.xCancelaFecha)
        Me.p_CambiaFecha.Controls.Add(Me.xAceptaFecha)
        Me.p_CambiaFecha.Controls.Add(Me.xCalendario)
        Me.p_CambiaFecha.Location = New System.Drawing.Point(649, 92)
        Me.p_CambiaFecha.Margin = New System.Windows.Forms.Padding(2)
        Me.p_CambiaFecha.Name = "p_CambiaFecha"
        Me.p_CambiaFecha.Size = New System.Drawing.Size(267, 366)
        Me.p_CambiaFecha.TabIndex = 9
        Me.p_CambiaFecha.Visible = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(74, 0)
        Me.Label3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(128, 13)
        Me.Label3.TabIndex = 10
        Me.Label3.Text = "SELECCIONE LA FECHA"
        '
        'xCancelaFecha
        '
        Me.xCancelaFecha.BackColor = System.Drawing.Color.DarkGray
        Me.xCancelaFecha.Location = New System.Drawing.Point(22, 281)
        Me.xCancelaFecha.Margin = New System.Windows.Forms.Padding(2)
        Me.xCancelaFecha.Name = "xCancelaFecha"
        Me.xCancelaFecha.Size = New System.Drawing.Size(218, 63)
        Me.xCancelaFecha.TabIndex = 9
        Me.xCancelaFecha.Text = "Cancelar"
        Me.xCancelaFecha.UseVisualStyleBackColor = False
        '
        'xAceptaFecha
        '
        Me.xAceptaFecha.BackColor = System.Drawing.Color.DarkGray
        Me.xAceptaFecha.Location = New System.Drawing.Point(22, 213)
        Me.xAceptaFecha.Margin = New System.Windows.Forms.Padding(2)
        Me.xAceptaFecha.Name = "xAceptaFecha"
        Me.xAceptaFecha.Size = New System.Drawing.Size(218, 63)
        Me.xAceptaFecha.TabIndex = 9
        Me.xAceptaFecha.Text = "Seleccionar Fecha"
        Me.xAceptaFecha.UseVisualStyleBackColor = False
        '
        'xCalendario
        '
        Me.xCalendario.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.xCalendario.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xCalendario.Location = New System.Drawing.Point(7, 20)
        Me.xCalendario.Margin = New System.Windows.Forms.Padding(7)
        Me.xCalendario.Name = "xCalendario"
        Me.xCalendario.TabIndex = 0
        '
        'CALIF_ASISTE
        '
        Me.CALIF_ASISTE.Name = "CALIF_ASISTE"
        Me.CALIF_ASISTE.Size = New System.Drawing.Size(116, 22)
        Me.CALIF_ASISTE.Text = "ASISTIÓ"
        '
        'CALIFICACITA_MENU
        '
        Me.CALIFICACITA_MENU.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CALIF_ASISTE})
        Me.CALIFICACITA_MENU.Name = "CALIFICACITA_MENU"
        Me.CALIFICACITA_MENU.Size = New System.Drawing.Size(309, 24)
        Me.CALIFICACITA_MENU.Text = "CALIFICA CITA"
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
        Me.Datos_Cita.Location = New System.Drawing.Point(833, 654)
        Me.Datos_Cita.Margin = New System.Windows.Forms.Padding(2)
        Me.Datos_Cita.Name = "Datos_Cita"
        Me.Datos_Cita.Size = New System.Drawing.Size(290, 266)
        Me.Datos_Cita.TabIndex = 14
        Me.Datos_Cita.Visible = False
        '
        'dato_orden
        '
        Me.dato_orden.Location = New System.Drawing.Point(136, 240)
        Me.dato_orden.Margin = New System.Windows.Forms.Padding(2)
        Me.dato_orden.Name = "dato_orden"
        Me.dato_orden.Size = New System.Drawing.Size(110, 20)
        Me.dato_orden.TabIndex = 20
        '
        'dato_reasignaciones
        '
        Me.dato_reasignaciones.Location = New System.Drawing.Point(136, 197)
        Me.dato_reasignaciones.Margin = New System.Windows.Forms.Padding(2)
        Me.dato_reasignaciones.Name = "dato_reasignaciones"
        Me.dato_reasignaciones.Size = New System.Drawing.Size(110, 20)
        Me.dato_reasignaciones.TabIndex = 19
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.LawnGreen
        Me.Label4.ForeColor = System.Drawing.Color.Red
        Me.Label4.Location = New System.Drawing.Point(15, 20)
        Me.Label4.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(39, 13)
        Me.Label4.TabIndex = 18
        Me.Label4.Text = "Label4"
        '
        'dato_mediocontacto
        '
        Me.dato_mediocontacto.Location = New System.Drawing.Point(136, 149)
        Me.dato_mediocontacto.Margin = New System.Windows.Forms.Padding(2)
        Me.dato_mediocontacto.Name = "dato_mediocontacto"
        Me.dato_mediocontacto.Size = New System.Drawing.Size(110, 20)
        Me.dato_mediocontacto.TabIndex = 17
        '
        'dato_idcita
        '
        Me.dato_idcita.Location = New System.Drawing.Point(136, 173)
        Me.dato_idcita.Margin = New System.Windows.Forms.Padding(2)
        Me.dato_idcita.Name = "dato_idcita"
        Me.dato_idcita.Size = New System.Drawing.Size(143, 20)
        Me.dato_idcita.TabIndex = 16
        '
        'dato_Calificacion
        '
        Me.dato_Calificacion.Location = New System.Drawing.Point(136, 126)
        Me.dato_Calificacion.Margin = New System.Windows.Forms.Padding(2)
        Me.dato_Calificacion.Name = "dato_Calificacion"
        Me.dato_Calificacion.Size = New System.Drawing.Size(110, 20)
        Me.dato_Calificacion.TabIndex = 15
        '
        'dato_TipoCita
        '
        Me.dato_TipoCita.Location = New System.Drawing.Point(136, 103)
        Me.dato_TipoCita.Margin = New System.Windows.Forms.Padding(2)
        Me.dato_TipoCita.Name = "dato_TipoCita"
        Me.dato_TipoCita.Size = New System.Drawing.Size(110, 20)
        Me.dato_TipoCita.TabIndex = 14
        '
        'dato_usuario
        '
        Me.dato_usuario.Location = New System.Drawing.Point(136, 80)
        Me.dato_usuario.Margin = New System.Windows.Forms.Padding(2)
        Me.dato_usuario.Name = "dato_usuario"
        Me.dato_usuario.Size = New System.Drawing.Size(110, 20)
        Me.dato_usuario.TabIndex = 13
        '
        'dato_telefono
        '
        Me.dato_telefono.Location = New System.Drawing.Point(136, 58)
        Me.dato_telefono.Margin = New System.Windows.Forms.Padding(2)
        Me.dato_telefono.Name = "dato_telefono"
        Me.dato_telefono.Size = New System.Drawing.Size(110, 20)
        Me.dato_telefono.TabIndex = 12
        '
        'dato_Duracion
        '
        Me.dato_Duracion.Location = New System.Drawing.Point(136, 35)
        Me.dato_Duracion.Margin = New System.Windows.Forms.Padding(2)
        Me.dato_Duracion.Name = "dato_Duracion"
        Me.dato_Duracion.Size = New System.Drawing.Size(110, 20)
        Me.dato_Duracion.TabIndex = 11
        '
        'dato_notas
        '
        Me.dato_notas.Location = New System.Drawing.Point(9, 262)
        Me.dato_notas.Margin = New System.Windows.Forms.Padding(2)
        Me.dato_notas.Multiline = True
        Me.dato_notas.Name = "dato_notas"
        Me.dato_notas.Size = New System.Drawing.Size(270, 54)
        Me.dato_notas.TabIndex = 10
        '
        'dato_Estado
        '
        Me.dato_Estado.Location = New System.Drawing.Point(9, 240)
        Me.dato_Estado.Margin = New System.Windows.Forms.Padding(2)
        Me.dato_Estado.Name = "dato_Estado"
        Me.dato_Estado.Size = New System.Drawing.Size(110, 20)
        Me.dato_Estado.TabIndex = 9
        '
        'dato_ClienteNombre
        '
        Me.dato_ClienteNombre.Location = New System.Drawing.Point(9, 217)
        Me.dato_ClienteNombre.Margin = New System.Windows.Forms.Padding(2)
        Me.dato_ClienteNombre.Name = "dato_ClienteNombre"
        Me.dato_ClienteNombre.Size = New System.Drawing.Size(110, 20)
        Me.dato_ClienteNombre.TabIndex = 8
        '
        'dato_clienteclave
        '
        Me.dato_clienteclave.Location = New System.Drawing.Point(9, 194)
        Me.dato_clienteclave.Margin = New System.Windows.Forms.Padding(2)
        Me.dato_clienteclave.Name = "dato_clienteclave"
        Me.dato_clienteclave.Size = New System.Drawing.Size(110, 20)
        Me.dato_clienteclave.TabIndex = 7
        '
        'dato_especialidad
        '
        Me.dato_especialidad.Location = New System.Drawing.Point(9, 171)
        Me.dato_especialidad.Margin = New System.Windows.Forms.Padding(2)
        Me.dato_especialidad.Name = "dato_especialidad"
        Me.dato_especialidad.Size = New System.Drawing.Size(110, 20)
        Me.dato_especialidad.TabIndex = 6
        '
        'dato_Rango
        '
        Me.dato_Rango.Location = New System.Drawing.Point(8, 149)
        Me.dato_Rango.Margin = New System.Windows.Forms.Padding(2)
        Me.dato_Rango.Name = "dato_Rango"
        Me.dato_Rango.Size = New System.Drawing.Size(110, 20)
        Me.dato_Rango.TabIndex = 5
        '
        'dato_Periodo
        '
        Me.dato_Periodo.Location = New System.Drawing.Point(9, 126)
        Me.dato_Periodo.Margin = New System.Windows.Forms.Padding(2)
        Me.dato_Periodo.Name = "dato_Periodo"
        Me.dato_Periodo.Size = New System.Drawing.Size(110, 20)
        Me.dato_Periodo.TabIndex = 4
        '
        'dato_Dentista
        '
        Me.dato_Dentista.Location = New System.Drawing.Point(9, 103)
        Me.dato_Dentista.Margin = New System.Windows.Forms.Padding(2)
        Me.dato_Dentista.Name = "dato_Dentista"
        Me.dato_Dentista.Size = New System.Drawing.Size(110, 20)
        Me.dato_Dentista.TabIndex = 3
        '
        'dato_Cubiculo
        '
        Me.dato_Cubiculo.Location = New System.Drawing.Point(9, 80)
        Me.dato_Cubiculo.Margin = New System.Windows.Forms.Padding(2)
        Me.dato_Cubiculo.Name = "dato_Cubiculo"
        Me.dato_Cubiculo.Size = New System.Drawing.Size(110, 20)
        Me.dato_Cubiculo.TabIndex = 2
        '
        'dato_Sucursal
        '
        Me.dato_Sucursal.Location = New System.Drawing.Point(9, 58)
        Me.dato_Sucursal.Margin = New System.Windows.Forms.Padding(2)
        Me.dato_Sucursal.Name = "dato_Sucursal"
        Me.dato_Sucursal.Size = New System.Drawing.Size(110, 20)
        Me.dato_Sucursal.TabIndex = 1
        '
        'dato_Fecha
        '
        Me.dato_Fecha.BackColor = System.Drawing.Color.DarkViolet
        Me.dato_Fecha.Location = New System.Drawing.Point(9, 35)
        Me.dato_Fecha.Margin = New System.Windows.Forms.Padding(2)
        Me.dato_Fecha.Name = "dato_Fecha"
        Me.dato_Fecha.Size = New System.Drawing.Size(110, 20)
        Me.dato_Fecha.TabIndex = 0
        '
        'pMensajecopiando
        '
        Me.pMensajecopiando.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.pMensajecopiando.BackColor = System.Drawing.Color.Transparent
        Me.pMensajecopiando.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pMensajecopiando.Controls.Add(Me.lblHabilitaPeriodos)
        Me.pMensajecopiando.Controls.Add(Me.panelPeriodos)
        Me.pMensajecopiando.Controls.Add(Me.lblRecepcionLogin)
        Me.pMensajecopiando.Controls.Add(Me.xMensajeCopia)
        Me.pMensajecopiando.Controls.Add(Me.xConfirmaMover)
        Me.pMensajecopiando.Controls.Add(Me.xCancelaCopia)
        Me.pMensajecopiando.Location = New System.Drawing.Point(594, 467)
        Me.pMensajecopiando.Name = "pMensajecopiando"
        Me.pMensajecopiando.Size = New System.Drawing.Size(268, 302)
        Me.pMensajecopiando.TabIndex = 15
        Me.pMensajecopiando.Visible = False
        '
        'lblHabilitaPeriodos
        '
        Me.lblHabilitaPeriodos.BackColor = System.Drawing.Color.Beige
        Me.lblHabilitaPeriodos.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblHabilitaPeriodos.Location = New System.Drawing.Point(0, 285)
        Me.lblHabilitaPeriodos.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblHabilitaPeriodos.Name = "lblHabilitaPeriodos"
        Me.lblHabilitaPeriodos.Size = New System.Drawing.Size(266, 15)
        Me.lblHabilitaPeriodos.TabIndex = 21
        Me.lblHabilitaPeriodos.Text = "Especificar Periodos"
        '
        'panelPeriodos
        '
        Me.panelPeriodos.BackColor = System.Drawing.Color.Silver
        Me.panelPeriodos.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panelPeriodos.Controls.Add(Me.Label12)
        Me.panelPeriodos.Controls.Add(Me.xPeriodos)
        Me.panelPeriodos.Location = New System.Drawing.Point(54, 134)
        Me.panelPeriodos.Margin = New System.Windows.Forms.Padding(2)
        Me.panelPeriodos.Name = "panelPeriodos"
        Me.panelPeriodos.Size = New System.Drawing.Size(144, 60)
        Me.panelPeriodos.TabIndex = 20
        Me.panelPeriodos.Visible = False
        '
        'Label12
        '
        Me.Label12.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label12.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label12.Location = New System.Drawing.Point(0, 0)
        Me.Label12.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(142, 14)
        Me.Label12.TabIndex = 13
        Me.Label12.Text = "Indique cuantos periodos "
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'xPeriodos
        '
        Me.xPeriodos.BackColor = System.Drawing.Color.DarkGray
        Me.xPeriodos.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.xPeriodos.FormattingEnabled = True
        Me.xPeriodos.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8"})
        Me.xPeriodos.Location = New System.Drawing.Point(45, 20)
        Me.xPeriodos.Margin = New System.Windows.Forms.Padding(2)
        Me.xPeriodos.Name = "xPeriodos"
        Me.xPeriodos.Size = New System.Drawing.Size(44, 21)
        Me.xPeriodos.TabIndex = 12
        '
        'lblRecepcionLogin
        '
        Me.lblRecepcionLogin.BackColor = System.Drawing.Color.SlateGray
        Me.lblRecepcionLogin.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblRecepcionLogin.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblRecepcionLogin.Location = New System.Drawing.Point(0, 113)
        Me.lblRecepcionLogin.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblRecepcionLogin.Name = "lblRecepcionLogin"
        Me.lblRecepcionLogin.Size = New System.Drawing.Size(266, 19)
        Me.lblRecepcionLogin.TabIndex = 12
        Me.lblRecepcionLogin.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'xMensajeCopia
        '
        Me.xMensajeCopia.Dock = System.Windows.Forms.DockStyle.Top
        Me.xMensajeCopia.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xMensajeCopia.ForeColor = System.Drawing.Color.Firebrick
        Me.xMensajeCopia.Location = New System.Drawing.Point(0, 0)
        Me.xMensajeCopia.Name = "xMensajeCopia"
        Me.xMensajeCopia.Size = New System.Drawing.Size(266, 113)
        Me.xMensajeCopia.TabIndex = 0
        Me.xMensajeCopia.Text = "Moviendo cita: Seleccione el lugar donde se asignará la cita y luego presione Mov" &
    "er Cita"
        '
        'xConfirmaMover
        '
        Me.xConfirmaMover.BackColor = System.Drawing.Color.Lime
        Me.xConfirmaMover.Location = New System.Drawing.Point(57, 194)
        Me.xConfirmaMover.Margin = New System.Windows.Forms.Padding(2)
        Me.xConfirmaMover.Name = "xConfirmaMover"
        Me.xConfirmaMover.Size = New System.Drawing.Size(138, 31)
        Me.xConfirmaMover.TabIndex = 11
        Me.xConfirmaMover.Text = "Asignar Cita"
        Me.xConfirmaMover.UseVisualStyleBackColor = False
        '
        'xCancelaCopia
        '
        Me.xCancelaCopia.BackColor = System.Drawing.Color.Red
        Me.xCancelaCopia.ForeColor = System.Drawing.Color.Yellow
        Me.xCancelaCopia.Location = New System.Drawing.Point(57, 225)
        Me.xCancelaCopia.Margin = New System.Windows.Forms.Padding(2)
        Me.xCancelaCopia.Name = "xCancelaCopia"
        Me.xCancelaCopia.Size = New System.Drawing.Size(138, 31)
        Me.xCancelaCopia.TabIndex = 10
        Me.xCancelaCopia.Text = "Cancelar"
        Me.xCancelaCopia.UseVisualStyleBackColor = False
        '
        'xStatusBar
        '
        Me.xStatusBar.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.xStatusBar.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.xMensajes, Me.xVersion})
        Me.xStatusBar.Location = New System.Drawing.Point(0, 837)
        Me.xStatusBar.Name = "xStatusBar"
        Me.xStatusBar.Padding = New System.Windows.Forms.Padding(1, 0, 10, 0)
        Me.xStatusBar.Size = New System.Drawing.Size(1307, 22)
        Me.xStatusBar.TabIndex = 16
        Me.xStatusBar.Text = "StatusStrip1"
        '
        'xMensajes
        '
        Me.xMensajes.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.xMensajes.Name = "xMensajes"
        Me.xMensajes.Size = New System.Drawing.Size(16, 17)
        Me.xMensajes.Text = "..."
        '
        'xVersion
        '
        Me.xVersion.Name = "xVersion"
        Me.xVersion.Size = New System.Drawing.Size(51, 17)
        Me.xVersion.Text = "Versión: "
        '
        'PanelReportes
        '
        Me.PanelReportes.Controls.Add(Me.xReporteNoAsiste)
        Me.PanelReportes.Controls.Add(Me.xReporteCitas)
        Me.PanelReportes.Controls.Add(Me.xCitasFacebook)
        Me.PanelReportes.Controls.Add(Me.xRepConfirmaEspecs)
        Me.PanelReportes.Controls.Add(Me.xReporte_xConfirmar)
        Me.PanelReportes.Controls.Add(Me.xRepMasivosEsp)
        Me.PanelReportes.Controls.Add(Me.xCierraReportes)
        Me.PanelReportes.Controls.Add(Me.xRepMasivos)
        Me.PanelReportes.Location = New System.Drawing.Point(190, 100)
        Me.PanelReportes.Margin = New System.Windows.Forms.Padding(2)
        Me.PanelReportes.Name = "PanelReportes"
        Me.PanelReportes.Size = New System.Drawing.Size(430, 159)
        Me.PanelReportes.TabIndex = 17
        Me.PanelReportes.Visible = False
        '
        'xReporteNoAsiste
        '
        Me.xReporteNoAsiste.Location = New System.Drawing.Point(79, 69)
        Me.xReporteNoAsiste.Margin = New System.Windows.Forms.Padding(2)
        Me.xReporteNoAsiste.Name = "xReporteNoAsiste"
        Me.xReporteNoAsiste.Size = New System.Drawing.Size(73, 56)
        Me.xReporteNoAsiste.TabIndex = 7
        Me.xReporteNoAsiste.Text = "Reporte No Asiste"
        Me.xReporteNoAsiste.UseVisualStyleBackColor = True
        '
        'xReporteCitas
        '
        Me.xReporteCitas.Location = New System.Drawing.Point(2, 67)
        Me.xReporteCitas.Margin = New System.Windows.Forms.Padding(2)
        Me.xReporteCitas.Name = "xReporteCitas"
        Me.xReporteCitas.Size = New System.Drawing.Size(73, 56)
        Me.xReporteCitas.TabIndex = 6
        Me.xReporteCitas.Text = "Reporte Citas "
        Me.xReporteCitas.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.xReporteCitas.UseVisualStyleBackColor = True
        '
        'xCitasFacebook
        '
        Me.xCitasFacebook.Location = New System.Drawing.Point(311, 8)
        Me.xCitasFacebook.Margin = New System.Windows.Forms.Padding(2)
        Me.xCitasFacebook.Name = "xCitasFacebook"
        Me.xCitasFacebook.Size = New System.Drawing.Size(73, 56)
        Me.xCitasFacebook.TabIndex = 5
        Me.xCitasFacebook.Text = "Reporte Citas Facebook"
        Me.xCitasFacebook.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.xCitasFacebook.UseVisualStyleBackColor = True
        '
        'xRepConfirmaEspecs
        '
        Me.xRepConfirmaEspecs.Location = New System.Drawing.Point(234, 8)
        Me.xRepConfirmaEspecs.Margin = New System.Windows.Forms.Padding(2)
        Me.xRepConfirmaEspecs.Name = "xRepConfirmaEspecs"
        Me.xRepConfirmaEspecs.Size = New System.Drawing.Size(73, 56)
        Me.xRepConfirmaEspecs.TabIndex = 4
        Me.xRepConfirmaEspecs.Text = "Confirmación especialidades"
        Me.xRepConfirmaEspecs.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.xRepConfirmaEspecs.UseVisualStyleBackColor = True
        '
        'xReporte_xConfirmar
        '
        Me.xReporte_xConfirmar.Location = New System.Drawing.Point(157, 8)
        Me.xReporte_xConfirmar.Margin = New System.Windows.Forms.Padding(2)
        Me.xReporte_xConfirmar.Name = "xReporte_xConfirmar"
        Me.xReporte_xConfirmar.Size = New System.Drawing.Size(73, 56)
        Me.xReporte_xConfirmar.TabIndex = 3
        Me.xReporte_xConfirmar.Text = "PX Sin confirmar"
        Me.xReporte_xConfirmar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.xReporte_xConfirmar.UseVisualStyleBackColor = True
        '
        'xRepMasivosEsp
        '
        Me.xRepMasivosEsp.Location = New System.Drawing.Point(80, 8)
        Me.xRepMasivosEsp.Margin = New System.Windows.Forms.Padding(2)
        Me.xRepMasivosEsp.Name = "xRepMasivosEsp"
        Me.xRepMasivosEsp.Size = New System.Drawing.Size(73, 56)
        Me.xRepMasivosEsp.TabIndex = 2
        Me.xRepMasivosEsp.Text = "Masivos Especialidades"
        Me.xRepMasivosEsp.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.xRepMasivosEsp.UseVisualStyleBackColor = True
        '
        'xCierraReportes
        '
        Me.xCierraReportes.Location = New System.Drawing.Point(0, 127)
        Me.xCierraReportes.Margin = New System.Windows.Forms.Padding(2)
        Me.xCierraReportes.Name = "xCierraReportes"
        Me.xCierraReportes.Size = New System.Drawing.Size(425, 26)
        Me.xCierraReportes.TabIndex = 1
        Me.xCierraReportes.Text = "Cerrar"
        Me.xCierraReportes.UseVisualStyleBackColor = True
        '
        'xRepMasivos
        '
        Me.xRepMasivos.Location = New System.Drawing.Point(2, 7)
        Me.xRepMasivos.Margin = New System.Windows.Forms.Padding(2)
        Me.xRepMasivos.Name = "xRepMasivos"
        Me.xRepMasivos.Size = New System.Drawing.Size(73, 56)
        Me.xRepMasivos.TabIndex = 0
        Me.xRepMasivos.Text = "Masivos Consulta General"
        Me.xRepMasivos.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.xRepMasivos.UseVisualStyleBackColor = True
        '
        'pResumenCalifs
        '
        Me.pResumenCalifs.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.pResumenCalifs.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pResumenCalifs.Controls.Add(Me.xListaCalifs)
        Me.pResumenCalifs.Controls.Add(Me.xMensajepx)
        Me.pResumenCalifs.Controls.Add(Me.xEncabezadoCalif)
        Me.pResumenCalifs.Location = New System.Drawing.Point(1135, 309)
        Me.pResumenCalifs.Margin = New System.Windows.Forms.Padding(2)
        Me.pResumenCalifs.Name = "pResumenCalifs"
        Me.pResumenCalifs.Size = New System.Drawing.Size(207, 350)
        Me.pResumenCalifs.TabIndex = 18
        Me.pResumenCalifs.Visible = False
        '
        'xListaCalifs
        '
        Me.xListaCalifs.AllowUserToAddRows = False
        Me.xListaCalifs.AllowUserToDeleteRows = False
        Me.xListaCalifs.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.xListaCalifs.ColumnHeadersVisible = False
        Me.xListaCalifs.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.NomCalif, Me.NumCalifs})
        Me.xListaCalifs.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.xListaCalifs.Location = New System.Drawing.Point(10, 35)
        Me.xListaCalifs.Margin = New System.Windows.Forms.Padding(2)
        Me.xListaCalifs.MultiSelect = False
        Me.xListaCalifs.Name = "xListaCalifs"
        Me.xListaCalifs.ReadOnly = True
        Me.xListaCalifs.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        Me.xListaCalifs.RowHeadersVisible = False
        Me.xListaCalifs.RowHeadersWidth = 51
        Me.xListaCalifs.RowTemplate.Height = 24
        Me.xListaCalifs.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.xListaCalifs.Size = New System.Drawing.Size(189, 280)
        Me.xListaCalifs.TabIndex = 3
        '
        'NomCalif
        '
        Me.NomCalif.Frozen = True
        Me.NomCalif.HeaderText = "Calificación"
        Me.NomCalif.MinimumWidth = 6
        Me.NomCalif.Name = "NomCalif"
        Me.NomCalif.ReadOnly = True
        Me.NomCalif.Width = 125
        '
        'NumCalifs
        '
        Me.NumCalifs.Frozen = True
        Me.NumCalifs.HeaderText = "Totales"
        Me.NumCalifs.MinimumWidth = 6
        Me.NumCalifs.Name = "NumCalifs"
        Me.NumCalifs.ReadOnly = True
        Me.NumCalifs.Width = 75
        '
        'xMensajepx
        '
        Me.xMensajepx.BackColor = System.Drawing.Color.Beige
        Me.xMensajepx.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.xMensajepx.Location = New System.Drawing.Point(0, 329)
        Me.xMensajepx.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.xMensajepx.Name = "xMensajepx"
        Me.xMensajepx.Size = New System.Drawing.Size(205, 19)
        Me.xMensajepx.TabIndex = 4
        Me.xMensajepx.Text = "De clic aquí para cerrar"
        '
        'xEncabezadoCalif
        '
        Me.xEncabezadoCalif.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.xEncabezadoCalif.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.xEncabezadoCalif.Dock = System.Windows.Forms.DockStyle.Top
        Me.xEncabezadoCalif.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xEncabezadoCalif.Location = New System.Drawing.Point(0, 0)
        Me.xEncabezadoCalif.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.xEncabezadoCalif.Name = "xEncabezadoCalif"
        Me.xEncabezadoCalif.Size = New System.Drawing.Size(205, 33)
        Me.xEncabezadoCalif.TabIndex = 2
        Me.xEncabezadoCalif.Text = "Resumen Calificaciones"
        Me.xEncabezadoCalif.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'pResumenOcupa
        '
        Me.pResumenOcupa.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.pResumenOcupa.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pResumenOcupa.Controls.Add(Me.xCerrarOcupa)
        Me.pResumenOcupa.Controls.Add(Me.xListaOcupacion)
        Me.pResumenOcupa.Controls.Add(Me.Label6)
        Me.pResumenOcupa.Location = New System.Drawing.Point(1863, 460)
        Me.pResumenOcupa.Margin = New System.Windows.Forms.Padding(2)
        Me.pResumenOcupa.Name = "pResumenOcupa"
        Me.pResumenOcupa.Size = New System.Drawing.Size(202, 334)
        Me.pResumenOcupa.TabIndex = 19
        Me.pResumenOcupa.Visible = False
        '
        'xCerrarOcupa
        '
        Me.xCerrarOcupa.BackColor = System.Drawing.Color.Beige
        Me.xCerrarOcupa.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.xCerrarOcupa.Location = New System.Drawing.Point(0, 317)
        Me.xCerrarOcupa.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.xCerrarOcupa.Name = "xCerrarOcupa"
        Me.xCerrarOcupa.Size = New System.Drawing.Size(200, 15)
        Me.xCerrarOcupa.TabIndex = 4
        Me.xCerrarOcupa.Text = "De clic aquí para cerrar"
        '
        'xListaOcupacion
        '
        Me.xListaOcupacion.AllowUserToAddRows = False
        Me.xListaOcupacion.AllowUserToDeleteRows = False
        Me.xListaOcupacion.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.xListaOcupacion.ColumnHeadersVisible = False
        Me.xListaOcupacion.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2})
        Me.xListaOcupacion.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.xListaOcupacion.Location = New System.Drawing.Point(2, 28)
        Me.xListaOcupacion.Margin = New System.Windows.Forms.Padding(2)
        Me.xListaOcupacion.MultiSelect = False
        Me.xListaOcupacion.Name = "xListaOcupacion"
        Me.xListaOcupacion.ReadOnly = True
        Me.xListaOcupacion.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        Me.xListaOcupacion.RowHeadersVisible = False
        Me.xListaOcupacion.RowHeadersWidth = 51
        Me.xListaOcupacion.RowTemplate.Height = 24
        Me.xListaOcupacion.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.xListaOcupacion.Size = New System.Drawing.Size(196, 280)
        Me.xListaOcupacion.TabIndex = 3
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.Frozen = True
        Me.DataGridViewTextBoxColumn1.HeaderText = "Calificación"
        Me.DataGridViewTextBoxColumn1.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Width = 125
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.Frozen = True
        Me.DataGridViewTextBoxColumn2.HeaderText = "Totales"
        Me.DataGridViewTextBoxColumn2.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Width = 75
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label6.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(0, 0)
        Me.Label6.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(200, 26)
        Me.Label6.TabIndex = 2
        Me.Label6.Text = "Resumen Ocupación"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'pClienteBuscar
        '
        Me.pClienteBuscar.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pClienteBuscar.Controls.Add(Me.xCampoaBuscar)
        Me.pClienteBuscar.Controls.Add(Me.xDatoBuscado)
        Me.pClienteBuscar.Controls.Add(Me.Label10)
        Me.pClienteBuscar.Controls.Add(Me.xCierraBuscar)
        Me.pClienteBuscar.Controls.Add(Me.xBuscarSiguiente)
        Me.pClienteBuscar.Controls.Add(Me.xBuscarPrimero)
        Me.pClienteBuscar.Controls.Add(Me.Label8)
        Me.pClienteBuscar.Controls.Add(Me.Label5)
        Me.pClienteBuscar.Controls.Add(Me.Label7)
        Me.pClienteBuscar.Location = New System.Drawing.Point(956, 85)
        Me.pClienteBuscar.Margin = New System.Windows.Forms.Padding(2)
        Me.pClienteBuscar.Name = "pClienteBuscar"
        Me.pClienteBuscar.Size = New System.Drawing.Size(261, 323)
        Me.pClienteBuscar.TabIndex = 20
        Me.pClienteBuscar.Visible = False
        '
        'xCampoaBuscar
        '
        Me.xCampoaBuscar.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xCampoaBuscar.FormattingEnabled = True
        Me.xCampoaBuscar.Items.AddRange(New Object() {"NOMBRE", "TELEFONO"})
        Me.xCampoaBuscar.Location = New System.Drawing.Point(14, 54)
        Me.xCampoaBuscar.Margin = New System.Windows.Forms.Padding(2)
        Me.xCampoaBuscar.Name = "xCampoaBuscar"
        Me.xCampoaBuscar.Size = New System.Drawing.Size(234, 25)
        Me.xCampoaBuscar.TabIndex = 13
        Me.xCampoaBuscar.Text = "NOMBRE"
        '
        'xDatoBuscado
        '
        Me.xDatoBuscado.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xDatoBuscado.Location = New System.Drawing.Point(16, 108)
        Me.xDatoBuscado.Margin = New System.Windows.Forms.Padding(2)
        Me.xDatoBuscado.Name = "xDatoBuscado"
        Me.xDatoBuscado.Size = New System.Drawing.Size(234, 23)
        Me.xDatoBuscado.TabIndex = 12
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(14, 83)
        Me.Label10.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(233, 21)
        Me.Label10.TabIndex = 11
        Me.Label10.Text = "Teclee el nombre/teléfono a buscar"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'xCierraBuscar
        '
        Me.xCierraBuscar.Location = New System.Drawing.Point(16, 229)
        Me.xCierraBuscar.Margin = New System.Windows.Forms.Padding(2)
        Me.xCierraBuscar.Name = "xCierraBuscar"
        Me.xCierraBuscar.Size = New System.Drawing.Size(233, 37)
        Me.xCierraBuscar.TabIndex = 10
        Me.xCierraBuscar.Text = "Salir"
        Me.xCierraBuscar.UseVisualStyleBackColor = True
        '
        'xBuscarSiguiente
        '
        Me.xBuscarSiguiente.Location = New System.Drawing.Point(16, 188)
        Me.xBuscarSiguiente.Margin = New System.Windows.Forms.Padding(2)
        Me.xBuscarSiguiente.Name = "xBuscarSiguiente"
        Me.xBuscarSiguiente.Size = New System.Drawing.Size(233, 37)
        Me.xBuscarSiguiente.TabIndex = 9
        Me.xBuscarSiguiente.Text = "Busca Siguiente"
        Me.xBuscarSiguiente.UseVisualStyleBackColor = True
        '
        'xBuscarPrimero
        '
        Me.xBuscarPrimero.Location = New System.Drawing.Point(16, 145)
        Me.xBuscarPrimero.Margin = New System.Windows.Forms.Padding(2)
        Me.xBuscarPrimero.Name = "xBuscarPrimero"
        Me.xBuscarPrimero.Size = New System.Drawing.Size(233, 37)
        Me.xBuscarPrimero.TabIndex = 8
        Me.xBuscarPrimero.Text = "Busca Primero"
        Me.xBuscarPrimero.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label8.Location = New System.Drawing.Point(2, 31)
        Me.Label8.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(256, 21)
        Me.Label8.TabIndex = 5
        Me.Label8.Text = "Indique que dato desea buscar..."
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Beige
        Me.Label5.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Label5.Location = New System.Drawing.Point(0, 306)
        Me.Label5.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(259, 15)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "De clic aquí para cerrar"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label7.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(0, 0)
        Me.Label7.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(259, 26)
        Me.Label7.TabIndex = 2
        Me.Label7.Text = "Buscar Paciente"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'pInfo
        '
        Me.pInfo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pInfo.Controls.Add(Me.xListaColores)
        Me.pInfo.Controls.Add(Me.xMesActual)
        Me.pInfo.Location = New System.Drawing.Point(833, 74)
        Me.pInfo.Name = "pInfo"
        Me.pInfo.Size = New System.Drawing.Size(242, 483)
        Me.pInfo.TabIndex = 21
        '
        'xListaColores
        '
        Me.xListaColores.AllowUserToAddRows = False
        Me.xListaColores.AllowUserToDeleteRows = False
        Me.xListaColores.AllowUserToResizeRows = False
        Me.xListaColores.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.xListaColores.BackgroundColor = System.Drawing.Color.Gray
        Me.xListaColores.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.Disable
        Me.xListaColores.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        Me.xListaColores.ColumnHeadersHeight = 30
        Me.xListaColores.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.xListaColores.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Descripcion, Me.codigocolor, Me.Contador})
        Me.xListaColores.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.xListaColores.EnableHeadersVisualStyles = False
        Me.xListaColores.GridColor = System.Drawing.Color.LightBlue
        Me.xListaColores.Location = New System.Drawing.Point(8, 184)
        Me.xListaColores.Margin = New System.Windows.Forms.Padding(2)
        Me.xListaColores.Name = "xListaColores"
        Me.xListaColores.ReadOnly = True
        Me.xListaColores.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.xListaColores.RowHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.xListaColores.RowHeadersVisible = False
        Me.xListaColores.RowHeadersWidth = 75
        Me.xListaColores.RowTemplate.Height = 24
        Me.xListaColores.RowTemplate.ReadOnly = True
        Me.xListaColores.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.xListaColores.Size = New System.Drawing.Size(218, 289)
        Me.xListaColores.TabIndex = 1
        '
        'Descripcion
        '
        Me.Descripcion.HeaderText = "Descripción"
        Me.Descripcion.MinimumWidth = 6
        Me.Descripcion.Name = "Descripcion"
        Me.Descripcion.ReadOnly = True
        Me.Descripcion.Width = 150
        '
        'codigocolor
        '
        Me.codigocolor.HeaderText = "Color"
        Me.codigocolor.MinimumWidth = 6
        Me.codigocolor.Name = "codigocolor"
        Me.codigocolor.ReadOnly = True
        Me.codigocolor.Width = 80
        '
        'Contador
        '
        Me.Contador.HeaderText = "Total"
        Me.Contador.MinimumWidth = 6
        Me.Contador.Name = "Contador"
        Me.Contador.ReadOnly = True
        Me.Contador.Visible = False
        Me.Contador.Width = 50
        '
        'xMesActual
        '
        Me.xMesActual.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.xMesActual.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.xMesActual.Enabled = False
        Me.xMesActual.ForeColor = System.Drawing.SystemColors.WindowText
        Me.xMesActual.Location = New System.Drawing.Point(3, 6)
        Me.xMesActual.MinDate = New Date(2023, 1, 1, 0, 0, 0, 0)
        Me.xMesActual.Name = "xMesActual"
        Me.xMesActual.TabIndex = 0
        '
        'pConteoCitas
        '
        Me.pConteoCitas.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.pConteoCitas.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pConteoCitas.Controls.Add(Me.xLConteoCitas)
        Me.pConteoCitas.Controls.Add(Me.Label9)
        Me.pConteoCitas.Controls.Add(Me.Label11)
        Me.pConteoCitas.Location = New System.Drawing.Point(1717, 287)
        Me.pConteoCitas.Margin = New System.Windows.Forms.Padding(2)
        Me.pConteoCitas.Name = "pConteoCitas"
        Me.pConteoCitas.Size = New System.Drawing.Size(399, 208)
        Me.pConteoCitas.TabIndex = 22
        Me.pConteoCitas.Visible = False
        '
        'xLConteoCitas
        '
        Me.xLConteoCitas.AllowUserToAddRows = False
        Me.xLConteoCitas.AllowUserToDeleteRows = False
        Me.xLConteoCitas.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.xLConteoCitas.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.DisplayedCells
        Me.xLConteoCitas.BackgroundColor = System.Drawing.Color.Silver
        Me.xLConteoCitas.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.xLConteoCitas.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.xLConteoCitas.GridColor = System.Drawing.Color.Gainsboro
        Me.xLConteoCitas.Location = New System.Drawing.Point(11, 44)
        Me.xLConteoCitas.Margin = New System.Windows.Forms.Padding(2)
        Me.xLConteoCitas.MultiSelect = False
        Me.xLConteoCitas.Name = "xLConteoCitas"
        Me.xLConteoCitas.ReadOnly = True
        Me.xLConteoCitas.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.Sunken
        Me.xLConteoCitas.RowHeadersVisible = False
        Me.xLConteoCitas.RowHeadersWidth = 51
        Me.xLConteoCitas.RowTemplate.Height = 24
        Me.xLConteoCitas.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.xLConteoCitas.Size = New System.Drawing.Size(378, 126)
        Me.xLConteoCitas.TabIndex = 14
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Beige
        Me.Label9.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Label9.Location = New System.Drawing.Point(0, 187)
        Me.Label9.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(397, 19)
        Me.Label9.TabIndex = 4
        Me.Label9.Text = "De clic aquí para cerrar"
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.Label11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label11.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(0, 0)
        Me.Label11.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(397, 22)
        Me.Label11.TabIndex = 2
        Me.Label11.Text = "Conteo de Citas"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'pScore
        '
        Me.pScore.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pScore.Controls.Add(Me.pScorePeriodo)
        Me.pScore.Controls.Add(Me.lbltituloScore)
        Me.pScore.Controls.Add(Me.xTabScore)
        Me.pScore.Location = New System.Drawing.Point(5, 11)
        Me.pScore.Margin = New System.Windows.Forms.Padding(2)
        Me.pScore.Name = "pScore"
        Me.pScore.Size = New System.Drawing.Size(462, 669)
        Me.pScore.TabIndex = 23
        '
        'pScorePeriodo
        '
        Me.pScorePeriodo.Controls.Add(Me.xScore)
        Me.pScorePeriodo.Controls.Add(Me.xFecha_desde)
        Me.pScorePeriodo.Controls.Add(Me.Label13)
        Me.pScorePeriodo.Controls.Add(Me.xFecha_Hasta)
        Me.pScorePeriodo.Controls.Add(Me.Label15)
        Me.pScorePeriodo.Dock = System.Windows.Forms.DockStyle.Top
        Me.pScorePeriodo.Location = New System.Drawing.Point(0, 29)
        Me.pScorePeriodo.Margin = New System.Windows.Forms.Padding(2)
        Me.pScorePeriodo.Name = "pScorePeriodo"
        Me.pScorePeriodo.Size = New System.Drawing.Size(460, 31)
        Me.pScorePeriodo.TabIndex = 22
        '
        'xScore
        '
        Me.xScore.Location = New System.Drawing.Point(262, 2)
        Me.xScore.Margin = New System.Windows.Forms.Padding(2)
        Me.xScore.Name = "xScore"
        Me.xScore.Size = New System.Drawing.Size(58, 22)
        Me.xScore.TabIndex = 19
        Me.xScore.Text = "&Refresh"
        Me.xScore.UseVisualStyleBackColor = True
        '
        'xFecha_desde
        '
        Me.xFecha_desde.CustomFormat = "dd-MM-yyyy"
        Me.xFecha_desde.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.xFecha_desde.Location = New System.Drawing.Point(44, 4)
        Me.xFecha_desde.Margin = New System.Windows.Forms.Padding(2)
        Me.xFecha_desde.Name = "xFecha_desde"
        Me.xFecha_desde.Size = New System.Drawing.Size(97, 20)
        Me.xFecha_desde.TabIndex = 15
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(22, 7)
        Me.Label13.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(23, 13)
        Me.Label13.TabIndex = 16
        Me.Label13.Text = "Del"
        '
        'xFecha_Hasta
        '
        Me.xFecha_Hasta.CustomFormat = "dd-MM-yyyy"
        Me.xFecha_Hasta.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.xFecha_Hasta.Location = New System.Drawing.Point(161, 6)
        Me.xFecha_Hasta.Margin = New System.Windows.Forms.Padding(2)
        Me.xFecha_Hasta.Name = "xFecha_Hasta"
        Me.xFecha_Hasta.Size = New System.Drawing.Size(97, 20)
        Me.xFecha_Hasta.TabIndex = 17
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(145, 8)
        Me.Label15.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(16, 13)
        Me.Label15.TabIndex = 18
        Me.Label15.Text = "Al"
        '
        'lbltituloScore
        '
        Me.lbltituloScore.BackColor = System.Drawing.Color.Black
        Me.lbltituloScore.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbltituloScore.Dock = System.Windows.Forms.DockStyle.Top
        Me.lbltituloScore.Font = New System.Drawing.Font("Microsoft Sans Serif", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbltituloScore.ForeColor = System.Drawing.Color.Azure
        Me.lbltituloScore.Location = New System.Drawing.Point(0, 0)
        Me.lbltituloScore.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lbltituloScore.Name = "lbltituloScore"
        Me.lbltituloScore.Size = New System.Drawing.Size(460, 29)
        Me.lbltituloScore.TabIndex = 2
        Me.lbltituloScore.Text = "SCORE"
        Me.lbltituloScore.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'xTabScore
        '
        Me.xTabScore.Controls.Add(Me.xScoreRecep)
        Me.xTabScore.Controls.Add(Me.xScoreCC)
        Me.xTabScore.Controls.Add(Me.xScoreXClinica)
        Me.xTabScore.Location = New System.Drawing.Point(11, 63)
        Me.xTabScore.Margin = New System.Windows.Forms.Padding(2)
        Me.xTabScore.Name = "xTabScore"
        Me.xTabScore.SelectedIndex = 0
        Me.xTabScore.Size = New System.Drawing.Size(435, 586)
        Me.xTabScore.TabIndex = 21
        '
        'xScoreRecep
        '
        Me.xScoreRecep.Controls.Add(Me.lblTopScore)
        Me.xScoreRecep.Controls.Add(Me.lblScoreMensaje)
        Me.xScoreRecep.Controls.Add(Me.xListaScore)
        Me.xScoreRecep.Location = New System.Drawing.Point(4, 22)
        Me.xScoreRecep.Margin = New System.Windows.Forms.Padding(2)
        Me.xScoreRecep.Name = "xScoreRecep"
        Me.xScoreRecep.Padding = New System.Windows.Forms.Padding(2)
        Me.xScoreRecep.Size = New System.Drawing.Size(427, 560)
        Me.xScoreRecep.TabIndex = 0
        Me.xScoreRecep.Text = "Recepcionistas"
        Me.xScoreRecep.UseVisualStyleBackColor = True
        '
        'lblTopScore
        '
        Me.lblTopScore.BackColor = System.Drawing.Color.Beige
        Me.lblTopScore.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblTopScore.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTopScore.ForeColor = System.Drawing.Color.DodgerBlue
        Me.lblTopScore.Location = New System.Drawing.Point(2, 510)
        Me.lblTopScore.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblTopScore.Name = "lblTopScore"
        Me.lblTopScore.Size = New System.Drawing.Size(423, 24)
        Me.lblTopScore.TabIndex = 21
        Me.lblTopScore.Text = "..."
        '
        'lblScoreMensaje
        '
        Me.lblScoreMensaje.BackColor = System.Drawing.Color.Beige
        Me.lblScoreMensaje.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblScoreMensaje.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblScoreMensaje.Location = New System.Drawing.Point(2, 534)
        Me.lblScoreMensaje.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblScoreMensaje.Name = "lblScoreMensaje"
        Me.lblScoreMensaje.Size = New System.Drawing.Size(423, 24)
        Me.lblScoreMensaje.TabIndex = 4
        Me.lblScoreMensaje.Text = "Score de Citas"
        '
        'xListaScore
        '
        Me.xListaScore.AllowUserToAddRows = False
        Me.xListaScore.AllowUserToDeleteRows = False
        Me.xListaScore.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.DisplayedCells
        Me.xListaScore.BackgroundColor = System.Drawing.Color.Silver
        Me.xListaScore.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.xListaScore.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.RECEPCIONISTA, Me.NOMBRE, Me.CITAS, Me.HOY})
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.xListaScore.DefaultCellStyle = DataGridViewCellStyle3
        Me.xListaScore.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.xListaScore.GridColor = System.Drawing.Color.Gainsboro
        Me.xListaScore.Location = New System.Drawing.Point(2, 5)
        Me.xListaScore.Margin = New System.Windows.Forms.Padding(2)
        Me.xListaScore.MultiSelect = False
        Me.xListaScore.Name = "xListaScore"
        Me.xListaScore.ReadOnly = True
        Me.xListaScore.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.Sunken
        Me.xListaScore.RowHeadersVisible = False
        Me.xListaScore.RowHeadersWidth = 51
        Me.xListaScore.RowTemplate.Height = 24
        Me.xListaScore.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.xListaScore.Size = New System.Drawing.Size(422, 479)
        Me.xListaScore.TabIndex = 14
        '
        'RECEPCIONISTA
        '
        Me.RECEPCIONISTA.HeaderText = "RECEPCIONISTA"
        Me.RECEPCIONISTA.MinimumWidth = 6
        Me.RECEPCIONISTA.Name = "RECEPCIONISTA"
        Me.RECEPCIONISTA.ReadOnly = True
        Me.RECEPCIONISTA.Width = 118
        '
        'NOMBRE
        '
        Me.NOMBRE.HeaderText = "NOMBRE"
        Me.NOMBRE.MinimumWidth = 6
        Me.NOMBRE.Name = "NOMBRE"
        Me.NOMBRE.ReadOnly = True
        Me.NOMBRE.Width = 79
        '
        'CITAS
        '
        Me.CITAS.HeaderText = "CITAS"
        Me.CITAS.MinimumWidth = 6
        Me.CITAS.Name = "CITAS"
        Me.CITAS.ReadOnly = True
        Me.CITAS.Width = 63
        '
        'HOY
        '
        Me.HOY.HeaderText = "HOY"
        Me.HOY.MinimumWidth = 6
        Me.HOY.Name = "HOY"
        Me.HOY.ReadOnly = True
        Me.HOY.Width = 55
        '
        'xScoreCC
        '
        Me.xScoreCC.Controls.Add(Me.lblScoreMensajeCC)
        Me.xScoreCC.Controls.Add(Me.xListaScoreCC)
        Me.xScoreCC.Location = New System.Drawing.Point(4, 22)
        Me.xScoreCC.Margin = New System.Windows.Forms.Padding(2)
        Me.xScoreCC.Name = "xScoreCC"
        Me.xScoreCC.Padding = New System.Windows.Forms.Padding(2)
        Me.xScoreCC.Size = New System.Drawing.Size(427, 560)
        Me.xScoreCC.TabIndex = 1
        Me.xScoreCC.Text = "Ejecutivos CC"
        Me.xScoreCC.UseVisualStyleBackColor = True
        '
        'lblScoreMensajeCC
        '
        Me.lblScoreMensajeCC.BackColor = System.Drawing.Color.Beige
        Me.lblScoreMensajeCC.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblScoreMensajeCC.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblScoreMensajeCC.Location = New System.Drawing.Point(2, 511)
        Me.lblScoreMensajeCC.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblScoreMensajeCC.Name = "lblScoreMensajeCC"
        Me.lblScoreMensajeCC.Size = New System.Drawing.Size(423, 47)
        Me.lblScoreMensajeCC.TabIndex = 23
        Me.lblScoreMensajeCC.Text = "Score de Citas"
        '
        'xListaScoreCC
        '
        Me.xListaScoreCC.AllowUserToAddRows = False
        Me.xListaScoreCC.AllowUserToDeleteRows = False
        Me.xListaScoreCC.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.xListaScoreCC.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.DisplayedCells
        Me.xListaScoreCC.BackgroundColor = System.Drawing.Color.Silver
        Me.xListaScoreCC.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.xListaScoreCC.DefaultCellStyle = DataGridViewCellStyle4
        Me.xListaScoreCC.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.xListaScoreCC.GridColor = System.Drawing.Color.Gainsboro
        Me.xListaScoreCC.Location = New System.Drawing.Point(3, 6)
        Me.xListaScoreCC.Margin = New System.Windows.Forms.Padding(2)
        Me.xListaScoreCC.MultiSelect = False
        Me.xListaScoreCC.Name = "xListaScoreCC"
        Me.xListaScoreCC.ReadOnly = True
        Me.xListaScoreCC.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.Sunken
        Me.xListaScoreCC.RowHeadersVisible = False
        Me.xListaScoreCC.RowHeadersWidth = 51
        Me.xListaScoreCC.RowTemplate.Height = 24
        Me.xListaScoreCC.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.xListaScoreCC.Size = New System.Drawing.Size(422, 439)
        Me.xListaScoreCC.TabIndex = 22
        '
        'xScoreXClinica
        '
        Me.xScoreXClinica.BackColor = System.Drawing.Color.LightGray
        Me.xScoreXClinica.Controls.Add(Me.lblTotalesXClinica)
        Me.xScoreXClinica.Controls.Add(Me.xListaXClinica)
        Me.xScoreXClinica.Location = New System.Drawing.Point(4, 22)
        Me.xScoreXClinica.Margin = New System.Windows.Forms.Padding(2)
        Me.xScoreXClinica.Name = "xScoreXClinica"
        Me.xScoreXClinica.Padding = New System.Windows.Forms.Padding(2)
        Me.xScoreXClinica.Size = New System.Drawing.Size(427, 560)
        Me.xScoreXClinica.TabIndex = 2
        Me.xScoreXClinica.Text = "Agenda X Clínica"
        '
        'lblTotalesXClinica
        '
        Me.lblTotalesXClinica.BackColor = System.Drawing.Color.DarkGray
        Me.lblTotalesXClinica.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalesXClinica.Location = New System.Drawing.Point(56, 401)
        Me.lblTotalesXClinica.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblTotalesXClinica.Name = "lblTotalesXClinica"
        Me.lblTotalesXClinica.Size = New System.Drawing.Size(284, 24)
        Me.lblTotalesXClinica.TabIndex = 16
        Me.lblTotalesXClinica.Text = "Score de Citas"
        '
        'xListaXClinica
        '
        Me.xListaXClinica.AllowUserToAddRows = False
        Me.xListaXClinica.AllowUserToDeleteRows = False
        Me.xListaXClinica.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.xListaXClinica.BackgroundColor = System.Drawing.Color.Silver
        Me.xListaXClinica.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.Sunken
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.ControlDark
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.ControlDark
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.xListaXClinica.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.xListaXClinica.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.xListaXClinica.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.clinica, Me.numcitas, Me.numhoy})
        Me.xListaXClinica.Cursor = System.Windows.Forms.Cursors.Default
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.Color.Gold
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.xListaXClinica.DefaultCellStyle = DataGridViewCellStyle6
        Me.xListaXClinica.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.xListaXClinica.GridColor = System.Drawing.Color.Silver
        Me.xListaXClinica.Location = New System.Drawing.Point(4, 21)
        Me.xListaXClinica.Margin = New System.Windows.Forms.Padding(2)
        Me.xListaXClinica.MultiSelect = False
        Me.xListaXClinica.Name = "xListaXClinica"
        Me.xListaXClinica.ReadOnly = True
        Me.xListaXClinica.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.Sunken
        Me.xListaXClinica.RowHeadersVisible = False
        Me.xListaXClinica.RowHeadersWidth = 51
        Me.xListaXClinica.RowTemplate.Height = 24
        Me.xListaXClinica.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.xListaXClinica.Size = New System.Drawing.Size(418, 292)
        Me.xListaXClinica.TabIndex = 15
        '
        'clinica
        '
        Me.clinica.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.clinica.DefaultCellStyle = DataGridViewCellStyle7
        Me.clinica.DividerWidth = 2
        Me.clinica.HeaderText = "CLINICA"
        Me.clinica.MinimumWidth = 170
        Me.clinica.Name = "clinica"
        Me.clinica.ReadOnly = True
        Me.clinica.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.clinica.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.clinica.Width = 170
        '
        'numcitas
        '
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numcitas.DefaultCellStyle = DataGridViewCellStyle8
        Me.numcitas.DividerWidth = 2
        Me.numcitas.HeaderText = "CITAS"
        Me.numcitas.MinimumWidth = 100
        Me.numcitas.Name = "numcitas"
        Me.numcitas.ReadOnly = True
        Me.numcitas.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.numcitas.Width = 125
        '
        'numhoy
        '
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numhoy.DefaultCellStyle = DataGridViewCellStyle9
        Me.numhoy.DividerWidth = 2
        Me.numhoy.HeaderText = "HOY"
        Me.numhoy.MinimumWidth = 100
        Me.numhoy.Name = "numhoy"
        Me.numhoy.ReadOnly = True
        Me.numhoy.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.numhoy.Width = 125
        '
        'xTipoVista
        '
        Me.xTipoVista.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.xTipoVista.FormattingEnabled = True
        Me.xTipoVista.Items.AddRange(New Object() {"POR ESTATUS", "POR CALIFICACION"})
        Me.xTipoVista.Location = New System.Drawing.Point(521, 77)
        Me.xTipoVista.Name = "xTipoVista"
        Me.xTipoVista.Size = New System.Drawing.Size(123, 21)
        Me.xTipoVista.TabIndex = 24
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(472, 77)
        Me.Label14.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(38, 13)
        Me.Label14.TabIndex = 25
        Me.Label14.Text = "VISTA"
        '
        'xtimer
        '
        Me.xtimer.Interval = 300000
        '
        'TabMostrar
        '
        Me.TabMostrar.Controls.Add(Me.PageScore)
        Me.TabMostrar.Controls.Add(Me.PageEspecs)
        Me.TabMostrar.Location = New System.Drawing.Point(931, 44)
        Me.TabMostrar.Margin = New System.Windows.Forms.Padding(2)
        Me.TabMostrar.Name = "TabMostrar"
        Me.TabMostrar.SelectedIndex = 0
        Me.TabMostrar.Size = New System.Drawing.Size(478, 713)
        Me.TabMostrar.TabIndex = 26
        '
        'PageScore
        '
        Me.PageScore.BackColor = System.Drawing.Color.DarkGray
        Me.PageScore.Controls.Add(Me.pScore)
        Me.PageScore.Location = New System.Drawing.Point(4, 22)
        Me.PageScore.Margin = New System.Windows.Forms.Padding(2)
        Me.PageScore.Name = "PageScore"
        Me.PageScore.Padding = New System.Windows.Forms.Padding(2)
        Me.PageScore.Size = New System.Drawing.Size(470, 687)
        Me.PageScore.TabIndex = 0
        Me.PageScore.Text = "Ver Score"
        '
        'PageEspecs
        '
        Me.PageEspecs.BackColor = System.Drawing.Color.DarkGray
        Me.PageEspecs.Controls.Add(Me.xDisponiblesLista)
        Me.PageEspecs.Controls.Add(Me.pFiltros)
        Me.PageEspecs.Location = New System.Drawing.Point(4, 22)
        Me.PageEspecs.Margin = New System.Windows.Forms.Padding(2)
        Me.PageEspecs.Name = "PageEspecs"
        Me.PageEspecs.Padding = New System.Windows.Forms.Padding(2)
        Me.PageEspecs.Size = New System.Drawing.Size(470, 687)
        Me.PageEspecs.TabIndex = 1
        Me.PageEspecs.Text = "Ver Disponibles"
        '
        'xDisponiblesLista
        '
        Me.xDisponiblesLista.AllowUserToAddRows = False
        Me.xDisponiblesLista.AllowUserToDeleteRows = False
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle10.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.xDisponiblesLista.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle10
        Me.xDisponiblesLista.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle11.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle11.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle11.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.xDisponiblesLista.DefaultCellStyle = DataGridViewCellStyle11
        Me.xDisponiblesLista.Location = New System.Drawing.Point(8, 125)
        Me.xDisponiblesLista.Margin = New System.Windows.Forms.Padding(2)
        Me.xDisponiblesLista.MultiSelect = False
        Me.xDisponiblesLista.Name = "xDisponiblesLista"
        Me.xDisponiblesLista.ReadOnly = True
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle12.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle12.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle12.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle12.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle12.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle12.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.xDisponiblesLista.RowHeadersDefaultCellStyle = DataGridViewCellStyle12
        Me.xDisponiblesLista.RowHeadersWidth = 51
        Me.xDisponiblesLista.RowTemplate.Height = 24
        Me.xDisponiblesLista.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.xDisponiblesLista.Size = New System.Drawing.Size(458, 535)
        Me.xDisponiblesLista.TabIndex = 3
        '
        'pFiltros
        '
        Me.pFiltros.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pFiltros.Controls.Add(Me.Label21)
        Me.pFiltros.Controls.Add(Me.xDispEspecialidad)
        Me.pFiltros.Controls.Add(Me.Label17)
        Me.pFiltros.Controls.Add(Me.xDispEspecialista)
        Me.pFiltros.Controls.Add(Me.Label20)
        Me.pFiltros.Controls.Add(Me.xDispFechainicial)
        Me.pFiltros.Controls.Add(Me.Label16)
        Me.pFiltros.Controls.Add(Me.xDispFechaFinal)
        Me.pFiltros.Controls.Add(Me.Label19)
        Me.pFiltros.Controls.Add(Me.xMostrarDisp)
        Me.pFiltros.Controls.Add(Me.xDispClinica)
        Me.pFiltros.Controls.Add(Me.Label18)
        Me.pFiltros.Dock = System.Windows.Forms.DockStyle.Top
        Me.pFiltros.Location = New System.Drawing.Point(2, 2)
        Me.pFiltros.Margin = New System.Windows.Forms.Padding(2)
        Me.pFiltros.Name = "pFiltros"
        Me.pFiltros.Size = New System.Drawing.Size(466, 119)
        Me.pFiltros.TabIndex = 2
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.MidnightBlue
        Me.Label21.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label21.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.Azure
        Me.Label21.Location = New System.Drawing.Point(0, 0)
        Me.Label21.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(464, 27)
        Me.Label21.TabIndex = 61
        Me.Label21.Text = "Disponibles"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'xDispEspecialidad
        '
        Me.xDispEspecialidad.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.xDispEspecialidad.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.xDispEspecialidad.FormattingEnabled = True
        Me.xDispEspecialidad.Items.AddRange(New Object() {"ENDODONCIA", "PEDIATRIA", "PERIODONCIA", "PROTESIS", "CX", "ORTODONCIA", "PATOLOGÍA"})
        Me.xDispEspecialidad.Location = New System.Drawing.Point(76, 56)
        Me.xDispEspecialidad.Margin = New System.Windows.Forms.Padding(2)
        Me.xDispEspecialidad.Name = "xDispEspecialidad"
        Me.xDispEspecialidad.Size = New System.Drawing.Size(121, 21)
        Me.xDispEspecialidad.TabIndex = 57
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(7, 56)
        Me.Label17.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(77, 18)
        Me.Label17.TabIndex = 58
        Me.Label17.Text = "Especialidad"
        '
        'xDispEspecialista
        '
        Me.xDispEspecialista.BackColor = System.Drawing.Color.Gainsboro
        Me.xDispEspecialista.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.xDispEspecialista.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.xDispEspecialista.ForeColor = System.Drawing.Color.Black
        Me.xDispEspecialista.FormattingEnabled = True
        Me.xDispEspecialista.Location = New System.Drawing.Point(267, 56)
        Me.xDispEspecialista.Margin = New System.Windows.Forms.Padding(2)
        Me.xDispEspecialista.Name = "xDispEspecialista"
        Me.xDispEspecialista.Size = New System.Drawing.Size(197, 21)
        Me.xDispEspecialista.TabIndex = 59
        Me.xDispEspecialista.Visible = False
        '
        'Label20
        '
        Me.Label20.Location = New System.Drawing.Point(200, 57)
        Me.Label20.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(62, 15)
        Me.Label20.TabIndex = 60
        Me.Label20.Text = "Especialista"
        Me.Label20.Visible = False
        '
        'xDispFechainicial
        '
        Me.xDispFechainicial.CustomFormat = "dd-MM-yyyy"
        Me.xDispFechainicial.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.xDispFechainicial.Location = New System.Drawing.Point(33, 32)
        Me.xDispFechainicial.Margin = New System.Windows.Forms.Padding(2)
        Me.xDispFechainicial.Name = "xDispFechainicial"
        Me.xDispFechainicial.Size = New System.Drawing.Size(83, 20)
        Me.xDispFechainicial.TabIndex = 19
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(7, 35)
        Me.Label16.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(23, 13)
        Me.Label16.TabIndex = 20
        Me.Label16.Text = "Del"
        '
        'xDispFechaFinal
        '
        Me.xDispFechaFinal.CustomFormat = "dd-MM-yyyy"
        Me.xDispFechaFinal.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.xDispFechaFinal.Location = New System.Drawing.Point(139, 32)
        Me.xDispFechaFinal.Margin = New System.Windows.Forms.Padding(2)
        Me.xDispFechaFinal.Name = "xDispFechaFinal"
        Me.xDispFechaFinal.Size = New System.Drawing.Size(84, 20)
        Me.xDispFechaFinal.TabIndex = 21
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(119, 35)
        Me.Label19.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(16, 13)
        Me.Label19.TabIndex = 22
        Me.Label19.Text = "Al"
        '
        'xMostrarDisp
        '
        Me.xMostrarDisp.BackColor = System.Drawing.Color.DarkGray
        Me.xMostrarDisp.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.xMostrarDisp.Location = New System.Drawing.Point(33, 80)
        Me.xMostrarDisp.Margin = New System.Windows.Forms.Padding(2)
        Me.xMostrarDisp.Name = "xMostrarDisp"
        Me.xMostrarDisp.Size = New System.Drawing.Size(390, 33)
        Me.xMostrarDisp.TabIndex = 15
        Me.xMostrarDisp.Text = "Mostrar"
        Me.xMostrarDisp.UseVisualStyleBackColor = False
        '
        'xDispClinica
        '
        Me.xDispClinica.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.xDispClinica.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.xDispClinica.FormattingEnabled = True
        Me.xDispClinica.Items.AddRange(New Object() {"XOCHIMILCO", "LINDAVISTA", "MIXCOAC", "CENTRO", "IZTAPALAPA", "TODAS"})
        Me.xDispClinica.Location = New System.Drawing.Point(268, 32)
        Me.xDispClinica.Margin = New System.Windows.Forms.Padding(2)
        Me.xDispClinica.Name = "xDispClinica"
        Me.xDispClinica.Size = New System.Drawing.Size(142, 21)
        Me.xDispClinica.TabIndex = 11
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(208, 31)
        Me.Label18.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(68, 19)
        Me.Label18.TabIndex = 12
        Me.Label18.Text = "Clínica"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'xSelFecha
        '
        Me.xSelFecha.BackColor = System.Drawing.Color.DarkGray
        Me.xSelFecha.BackgroundImage = CType(resources.GetObject("xSelFecha.BackgroundImage"), System.Drawing.Image)
        Me.xSelFecha.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.xSelFecha.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.xSelFecha.Location = New System.Drawing.Point(544, 42)
        Me.xSelFecha.Margin = New System.Windows.Forms.Padding(2)
        Me.xSelFecha.Name = "xSelFecha"
        Me.xSelFecha.Size = New System.Drawing.Size(40, 45)
        Me.xSelFecha.TabIndex = 10
        Me.xSelFecha.UseVisualStyleBackColor = False
        Me.xSelFecha.Visible = False
        '
        'xRefresh
        '
        Me.xRefresh.BackColor = System.Drawing.Color.DarkGray
        Me.xRefresh.BackgroundImage = CType(resources.GetObject("xRefresh.BackgroundImage"), System.Drawing.Image)
        Me.xRefresh.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.xRefresh.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.xRefresh.Location = New System.Drawing.Point(588, 40)
        Me.xRefresh.Margin = New System.Windows.Forms.Padding(2)
        Me.xRefresh.Name = "xRefresh"
        Me.xRefresh.Size = New System.Drawing.Size(40, 45)
        Me.xRefresh.TabIndex = 11
        Me.xRefresh.UseVisualStyleBackColor = False
        Me.xRefresh.Visible = False
        '
        'xBuscaCte
        '
        Me.xBuscaCte.BackgroundImage = CType(resources.GetObject("xBuscaCte.BackgroundImage"), System.Drawing.Image)
        Me.xBuscaCte.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.xBuscaCte.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.xBuscaCte.Location = New System.Drawing.Point(633, 42)
        Me.xBuscaCte.Margin = New System.Windows.Forms.Padding(2)
        Me.xBuscaCte.Name = "xBuscaCte"
        Me.xBuscaCte.Size = New System.Drawing.Size(41, 45)
        Me.xBuscaCte.TabIndex = 12
        Me.xBuscaCte.UseVisualStyleBackColor = True
        Me.xBuscaCte.Visible = False
        '
        'xSalir
        '
        Me.xSalir.BackColor = System.Drawing.Color.DarkGray
        Me.xSalir.BackgroundImage = CType(resources.GetObject("xSalir.BackgroundImage"), System.Drawing.Image)
        Me.xSalir.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.xSalir.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.xSalir.Location = New System.Drawing.Point(681, 44)
        Me.xSalir.Margin = New System.Windows.Forms.Padding(2)
        Me.xSalir.Name = "xSalir"
        Me.xSalir.Size = New System.Drawing.Size(40, 45)
        Me.xSalir.TabIndex = 11
        Me.xSalir.UseVisualStyleBackColor = False
        Me.xSalir.Visible = False
        '
        'MenuSalir
        '
        Me.MenuSalir.AutoToolTip = True
        Me.MenuSalir.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.MenuSalir.Image = CType(resources.GetObject("MenuSalir.Image"), System.Drawing.Image)
        Me.MenuSalir.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.MenuSalir.Name = "MenuSalir"
        Me.MenuSalir.Size = New System.Drawing.Size(41, 19)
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
        Me.MenuRefrescar.Size = New System.Drawing.Size(63, 19)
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
        Me.xMenuOtraFecha.Size = New System.Drawing.Size(55, 19)
        Me.xMenuOtraFecha.Text = "Fechas"
        Me.xMenuOtraFecha.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.xMenuOtraFecha.ToolTipText = "Cambiar la fecha"
        '
        'xMenuBuscaPx
        '
        Me.xMenuBuscaPx.AutoToolTip = True
        Me.xMenuBuscaPx.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.xMenuBuscaPx.Image = My.Resources.Resources.icons8_llamada_de_conferencia_50
        Me.xMenuBuscaPx.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.xMenuBuscaPx.Name = "xMenuBuscaPx"
        Me.xMenuBuscaPx.Size = New System.Drawing.Size(69, 19)
        Me.xMenuBuscaPx.Text = "Pacientes"
        Me.xMenuBuscaPx.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.xMenuBuscaPx.ToolTipText = "Buscar paciente"
        '
        'xMenuBuscaPaciente
        '
        Me.xMenuBuscaPaciente.AutoToolTip = True
        Me.xMenuBuscaPaciente.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.xMenuBuscaPaciente.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.xMenuBuscaPaciente.Image = My.Resources.Resources.icons8_find_user_male_50
        Me.xMenuBuscaPaciente.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.xMenuBuscaPaciente.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.xMenuBuscaPaciente.Name = "xMenuBuscaPaciente"
        Me.xMenuBuscaPaciente.ShortcutKeyDisplayString = "F3"
        Me.xMenuBuscaPaciente.ShortcutKeys = System.Windows.Forms.Keys.F3
        Me.xMenuBuscaPaciente.Size = New System.Drawing.Size(65, 19)
        Me.xMenuBuscaPaciente.Text = "Busca Px"
        Me.xMenuBuscaPaciente.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.xMenuBuscaPaciente.ToolTipText = "Buscar un paciente en pantalla"
        '
        'xMenuDiaAnterior
        '
        Me.xMenuDiaAnterior.AutoToolTip = True
        Me.xMenuDiaAnterior.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.xMenuDiaAnterior.Image = CType(resources.GetObject("xMenuDiaAnterior.Image"), System.Drawing.Image)
        Me.xMenuDiaAnterior.Name = "xMenuDiaAnterior"
        Me.xMenuDiaAnterior.Size = New System.Drawing.Size(75, 19)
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
        Me.xMenuDiaSiguiente.Size = New System.Drawing.Size(81, 19)
        Me.xMenuDiaSiguiente.Text = "Siguiente->"
        Me.xMenuDiaSiguiente.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.xMenuDiaSiguiente.ToolTipText = "Ir al día siguiente"
        '
        'xMenuListaEspera
        '
        Me.xMenuListaEspera.AutoToolTip = True
        Me.xMenuListaEspera.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.xMenuListaEspera.Image = CType(resources.GetObject("xMenuListaEspera.Image"), System.Drawing.Image)
        Me.xMenuListaEspera.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.xMenuListaEspera.Name = "xMenuListaEspera"
        Me.xMenuListaEspera.Size = New System.Drawing.Size(80, 19)
        Me.xMenuListaEspera.Text = "Lista Espera"
        Me.xMenuListaEspera.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.xMenuListaEspera.ToolTipText = "Ver Lista de Espera"
        '
        'xMenuListaCancelados
        '
        Me.xMenuListaCancelados.AutoToolTip = True
        Me.xMenuListaCancelados.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.xMenuListaCancelados.Image = CType(resources.GetObject("xMenuListaCancelados.Image"), System.Drawing.Image)
        Me.xMenuListaCancelados.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.xMenuListaCancelados.Name = "xMenuListaCancelados"
        Me.xMenuListaCancelados.Size = New System.Drawing.Size(79, 19)
        Me.xMenuListaCancelados.Text = "Canceladas"
        Me.xMenuListaCancelados.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.xMenuListaCancelados.ToolTipText = "Ver la lista de Cancelados"
        '
        'xMenuExcel
        '
        Me.xMenuExcel.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.xMenuExcel.Image = CType(resources.GetObject("xMenuExcel.Image"), System.Drawing.Image)
        Me.xMenuExcel.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.xMenuExcel.Name = "xMenuExcel"
        Me.xMenuExcel.Size = New System.Drawing.Size(62, 19)
        Me.xMenuExcel.Text = "Exportar"
        Me.xMenuExcel.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'CapacidadDisponiblesToolStripMenuItem
        '
        Me.CapacidadDisponiblesToolStripMenuItem.Name = "CapacidadDisponiblesToolStripMenuItem"
        Me.CapacidadDisponiblesToolStripMenuItem.Size = New System.Drawing.Size(141, 19)
        Me.CapacidadDisponiblesToolStripMenuItem.Text = "Capacidad/Disponibles"
        '
        'FrmAgDetalle
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DarkGray
        Me.ClientSize = New System.Drawing.Size(1307, 859)
        Me.Controls.Add(Me.xDetalle)
        Me.Controls.Add(Me.Datos_Cita)
        Me.Controls.Add(Me.PanelReportes)
        Me.Controls.Add(Me.pMensajecopiando)
        Me.Controls.Add(Me.TabMostrar)
        Me.Controls.Add(Me.pInfo)
        Me.Controls.Add(Me.p_CambiaFecha)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.xTipoVista)
        Me.Controls.Add(Me.xLista)
        Me.Controls.Add(Me.xStatusBar)
        Me.Controls.Add(Me.pConteoCitas)
        Me.Controls.Add(Me.pResumenCalifs)
        Me.Controls.Add(Me.pClienteBuscar)
        Me.Controls.Add(Me.pResumenOcupa)
        Me.Controls.Add(Me.xFechaConsulta)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.xSelFecha)
        Me.Controls.Add(Me.xRefresh)
        Me.Controls.Add(Me.xBuscaCte)
        Me.Controls.Add(Me.xSalir)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.xSucursal)
        Me.Controls.Add(Me.MnuAgenda)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MnuAgenda
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.Name = "FrmAgDetalle"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FrmAgDetalle"
        CType(Me.xLista, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuClick.ResumeLayout(False)
        Me.MnuAgenda.ResumeLayout(False)
        Me.MnuAgenda.PerformLayout()
        Me.p_CambiaFecha.ResumeLayout(False)
        Me.p_CambiaFecha.PerformLayout()
        Me.Datos_Cita.ResumeLayout(False)
        Me.Datos_Cita.PerformLayout()
        Me.pMensajecopiando.ResumeLayout(False)
        Me.panelPeriodos.ResumeLayout(False)
        Me.xStatusBar.ResumeLayout(False)
        Me.xStatusBar.PerformLayout()
        Me.PanelReportes.ResumeLayout(False)
        Me.pResumenCalifs.ResumeLayout(False)
        CType(Me.xListaCalifs, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pResumenOcupa.ResumeLayout(False)
        CType(Me.xListaOcupacion, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pClienteBuscar.ResumeLayout(False)
        Me.pClienteBuscar.PerformLayout()
        Me.pInfo.ResumeLayout(False)
        CType(Me.xListaColores, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pConteoCitas.ResumeLayout(False)
        CType(Me.xLConteoCitas, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pScore.ResumeLayout(False)
        Me.pScorePeriodo.ResumeLayout(False)
        Me.pScorePeriodo.PerformLayout()
        Me.xTabScore.ResumeLayout(False)
        Me.xScoreRecep.ResumeLayout(False)
        CType(Me.xListaScore, System.ComponentModel.ISupportInitialize).EndInit()
        Me.xScoreCC.ResumeLayout(False)
        CType(Me.xListaScoreCC, System.ComponentModel.ISupportInitialize).EndInit()
        Me.xScoreXClinica.ResumeLayout(False)
        CType(Me.xListaXClinica, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabMostrar.ResumeLayout(False)
        Me.PageScore.ResumeLayout(False)
        Me.PageEspecs.ResumeLayout(False)
        CType(Me.xDisponiblesLista, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pFiltros.ResumeLayout(False)
        Me.pFiltros.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
