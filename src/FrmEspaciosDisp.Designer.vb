<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmEspaciosDisp
    Inherits System.Windows.Forms.Form

    'Form irremplaza a Dispose para limpiar la lista de componentes.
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
        Me.panelHeader = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.xSelecCG = New System.Windows.Forms.ComboBox()
        Me.xSelecVacantes = New System.Windows.Forms.ComboBox()
        Me.xSelecEspecialidades = New System.Windows.Forms.ComboBox()
        Me.xConsultar = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.xClinica = New System.Windows.Forms.ComboBox()
        Me.xGlobal = New System.Windows.Forms.RadioButton()
        Me.xporClinicas = New System.Windows.Forms.RadioButton()
        Me.xVacDesc = New System.Windows.Forms.CheckBox()
        Me.xEspecialidades = New System.Windows.Forms.CheckBox()
        Me.xCG = New System.Windows.Forms.CheckBox()
        Me.xParamXClinica = New System.Windows.Forms.CheckBox()
        Me.xParamGeneral = New System.Windows.Forms.CheckBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.xFecha_Hasta = New System.Windows.Forms.DateTimePicker()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.xFecha_desde = New System.Windows.Forms.DateTimePicker()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.xContenedor = New System.Windows.Forms.SplitContainer()
        Me.panelListaGral = New System.Windows.Forms.Panel()
        Me.lblGeneral = New System.Windows.Forms.Label()
        Me.xListaGral = New System.Windows.Forms.DataGridView()
        Me.xStatusGral = New System.Windows.Forms.StatusStrip()
        Me.EtiqTotal = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.EtiqTotal15 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.EtiqTotal30 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel4 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.etiqEspaciosTotales = New System.Windows.Forms.ToolStripStatusLabel()
        Me.panelListaDetalle = New System.Windows.Forms.Panel()
        Me.xlistaDetalle = New System.Windows.Forms.DataGridView()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.xCubiculo = New System.Windows.Forms.ComboBox()
        Me.xPorCubiculo = New System.Windows.Forms.CheckBox()
        Me.panelHeader.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.xContenedor, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.xContenedor.Panel1.SuspendLayout()
        Me.xContenedor.Panel2.SuspendLayout()
        Me.xContenedor.SuspendLayout()
        Me.panelListaGral.SuspendLayout()
        CType(Me.xListaGral, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.xStatusGral.SuspendLayout()
        Me.panelListaDetalle.SuspendLayout()
        CType(Me.xlistaDetalle, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'panelHeader
        '
        Me.panelHeader.Controls.Add(Me.Label1)
        Me.panelHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.panelHeader.Location = New System.Drawing.Point(0, 0)
        Me.panelHeader.Name = "panelHeader"
        Me.panelHeader.Size = New System.Drawing.Size(1370, 35)
        Me.panelHeader.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Blue
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(1370, 31)
        Me.Label1.TabIndex = 20
        Me.Label1.Text = "CITAS DISPONIBLES"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.xPorCubiculo)
        Me.Panel1.Controls.Add(Me.xCubiculo)
        Me.Panel1.Controls.Add(Me.xSelecCG)
        Me.Panel1.Controls.Add(Me.xSelecVacantes)
        Me.Panel1.Controls.Add(Me.xSelecEspecialidades)
        Me.Panel1.Controls.Add(Me.xConsultar)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.xClinica)
        Me.Panel1.Controls.Add(Me.xGlobal)
        Me.Panel1.Controls.Add(Me.xporClinicas)
        Me.Panel1.Controls.Add(Me.xVacDesc)
        Me.Panel1.Controls.Add(Me.xEspecialidades)
        Me.Panel1.Controls.Add(Me.xCG)
        Me.Panel1.Controls.Add(Me.xParamXClinica)
        Me.Panel1.Controls.Add(Me.xParamGeneral)
        Me.Panel1.Controls.Add(Me.Label15)
        Me.Panel1.Controls.Add(Me.xFecha_Hasta)
        Me.Panel1.Controls.Add(Me.Label13)
        Me.Panel1.Controls.Add(Me.xFecha_desde)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 35)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1370, 106)
        Me.Panel1.TabIndex = 1
        '
        'xSelecCG
        '
        Me.xSelecCG.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.xSelecCG.Enabled = False
        Me.xSelecCG.FormattingEnabled = True
        Me.xSelecCG.Items.AddRange(New Object() {"TODOS", "OG_SR", "OG_JR"})
        Me.xSelecCG.Location = New System.Drawing.Point(193, 32)
        Me.xSelecCG.Name = "xSelecCG"
        Me.xSelecCG.Size = New System.Drawing.Size(145, 24)
        Me.xSelecCG.TabIndex = 39
        '
        'xSelecVacantes
        '
        Me.xSelecVacantes.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.xSelecVacantes.Enabled = False
        Me.xSelecVacantes.FormattingEnabled = True
        Me.xSelecVacantes.Items.AddRange(New Object() {"TODAS", "VACANTE JR", "VACANTE SR", "VACANTE", "DESCANSO JR", "DESCANSO SR", "DESCANSO"})
        Me.xSelecVacantes.Location = New System.Drawing.Point(970, 33)
        Me.xSelecVacantes.Name = "xSelecVacantes"
        Me.xSelecVacantes.Size = New System.Drawing.Size(181, 24)
        Me.xSelecVacantes.TabIndex = 38
        '
        'xSelecEspecialidades
        '
        Me.xSelecEspecialidades.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.xSelecEspecialidades.Enabled = False
        Me.xSelecEspecialidades.FormattingEnabled = True
        Me.xSelecEspecialidades.Items.AddRange(New Object() {"TODAS", "AUDITORIA", "CX", "ENDODONCIA", "ORTODONCIA", "PATOLOGÍA", "PEDIATRIA", "PERIODONCIA", "PROTESIS"})
        Me.xSelecEspecialidades.Location = New System.Drawing.Point(550, 31)
        Me.xSelecEspecialidades.Name = "xSelecEspecialidades"
        Me.xSelecEspecialidades.Size = New System.Drawing.Size(181, 24)
        Me.xSelecEspecialidades.TabIndex = 37
        '
        'xConsultar
        '
        Me.xConsultar.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xConsultar.Location = New System.Drawing.Point(12, 58)
        Me.xConsultar.Name = "xConsultar"
        Me.xConsultar.Size = New System.Drawing.Size(1084, 45)
        Me.xConsultar.TabIndex = 29
        Me.xConsultar.Text = "&Consultar"
        Me.xConsultar.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Blue
        Me.Label4.Location = New System.Drawing.Point(756, 7)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(74, 20)
        Me.Label4.TabIndex = 36
        Me.Label4.Text = "CLÍNICA"
        '
        'xClinica
        '
        Me.xClinica.BackColor = System.Drawing.Color.White
        Me.xClinica.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.xClinica.Enabled = False
        Me.xClinica.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xClinica.FormattingEnabled = True
        Me.xClinica.Items.AddRange(New Object() {"TODAS", "XOCHIMILCO", "LINDAVISTA", "CENTRO", "MIXCOAC", "IZTAPALAPA"})
        Me.xClinica.Location = New System.Drawing.Point(844, 2)
        Me.xClinica.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.xClinica.Name = "xClinica"
        Me.xClinica.Size = New System.Drawing.Size(252, 30)
        Me.xClinica.TabIndex = 35
        '
        'xGlobal
        '
        Me.xGlobal.AutoSize = True
        Me.xGlobal.Checked = True
        Me.xGlobal.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xGlobal.ForeColor = System.Drawing.Color.Blue
        Me.xGlobal.Location = New System.Drawing.Point(470, 2)
        Me.xGlobal.Name = "xGlobal"
        Me.xGlobal.Size = New System.Drawing.Size(136, 24)
        Me.xGlobal.TabIndex = 34
        Me.xGlobal.TabStop = True
        Me.xGlobal.Text = "Conteo Global"
        Me.xGlobal.UseVisualStyleBackColor = True
        '
        'xporClinicas
        '
        Me.xporClinicas.AutoSize = True
        Me.xporClinicas.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xporClinicas.ForeColor = System.Drawing.Color.Blue
        Me.xporClinicas.Location = New System.Drawing.Point(621, 2)
        Me.xporClinicas.Name = "xporClinicas"
        Me.xporClinicas.Size = New System.Drawing.Size(121, 24)
        Me.xporClinicas.TabIndex = 33
        Me.xporClinicas.Text = "Por Clinicas"
        Me.xporClinicas.UseVisualStyleBackColor = True
        '
        'xVacDesc
        '
        Me.xVacDesc.AutoSize = True
        Me.xVacDesc.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xVacDesc.ForeColor = System.Drawing.Color.Blue
        Me.xVacDesc.Location = New System.Drawing.Point(756, 31)
        Me.xVacDesc.Name = "xVacDesc"
        Me.xVacDesc.Size = New System.Drawing.Size(208, 28)
        Me.xVacDesc.TabIndex = 32
        Me.xVacDesc.Text = "Vacantes/Descansos"
        Me.xVacDesc.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.xVacDesc.UseVisualStyleBackColor = True
        '
        'xEspecialidades
        '
        Me.xEspecialidades.AutoSize = True
        Me.xEspecialidades.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xEspecialidades.ForeColor = System.Drawing.Color.Blue
        Me.xEspecialidades.Location = New System.Drawing.Point(384, 33)
        Me.xEspecialidades.Name = "xEspecialidades"
        Me.xEspecialidades.Size = New System.Drawing.Size(160, 28)
        Me.xEspecialidades.TabIndex = 31
        Me.xEspecialidades.Text = "Especialidades"
        Me.xEspecialidades.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.xEspecialidades.UseVisualStyleBackColor = True
        '
        'xCG
        '
        Me.xCG.AutoSize = True
        Me.xCG.Checked = True
        Me.xCG.CheckState = System.Windows.Forms.CheckState.Checked
        Me.xCG.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xCG.ForeColor = System.Drawing.Color.Blue
        Me.xCG.Location = New System.Drawing.Point(5, 33)
        Me.xCG.Name = "xCG"
        Me.xCG.Size = New System.Drawing.Size(177, 28)
        Me.xCG.TabIndex = 30
        Me.xCG.Text = "Consulta General"
        Me.xCG.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.xCG.UseVisualStyleBackColor = True
        '
        'xParamXClinica
        '
        Me.xParamXClinica.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xParamXClinica.ForeColor = System.Drawing.Color.Blue
        Me.xParamXClinica.Location = New System.Drawing.Point(1295, 58)
        Me.xParamXClinica.Name = "xParamXClinica"
        Me.xParamXClinica.Size = New System.Drawing.Size(173, 29)
        Me.xParamXClinica.TabIndex = 28
        Me.xParamXClinica.Text = "Por Clinica"
        Me.xParamXClinica.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.xParamXClinica.UseVisualStyleBackColor = True
        Me.xParamXClinica.Visible = False
        '
        'xParamGeneral
        '
        Me.xParamGeneral.Checked = True
        Me.xParamGeneral.CheckState = System.Windows.Forms.CheckState.Checked
        Me.xParamGeneral.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xParamGeneral.ForeColor = System.Drawing.Color.Blue
        Me.xParamGeneral.Location = New System.Drawing.Point(1296, 84)
        Me.xParamGeneral.Name = "xParamGeneral"
        Me.xParamGeneral.Size = New System.Drawing.Size(173, 29)
        Me.xParamGeneral.TabIndex = 27
        Me.xParamGeneral.Text = "General"
        Me.xParamGeneral.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.xParamGeneral.UseVisualStyleBackColor = True
        Me.xParamGeneral.Visible = False
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(308, 5)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(20, 17)
        Me.Label15.TabIndex = 25
        Me.Label15.Text = "Al"
        '
        'xFecha_Hasta
        '
        Me.xFecha_Hasta.CustomFormat = "dd-MM-yyyy"
        Me.xFecha_Hasta.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.xFecha_Hasta.Location = New System.Drawing.Point(331, 4)
        Me.xFecha_Hasta.Name = "xFecha_Hasta"
        Me.xFecha_Hasta.Size = New System.Drawing.Size(128, 22)
        Me.xFecha_Hasta.TabIndex = 24
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(145, 4)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(29, 17)
        Me.Label13.TabIndex = 23
        Me.Label13.Text = "Del"
        '
        'xFecha_desde
        '
        Me.xFecha_desde.CustomFormat = "dd-MM-yyyy"
        Me.xFecha_desde.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.xFecha_desde.Location = New System.Drawing.Point(176, 3)
        Me.xFecha_desde.Name = "xFecha_desde"
        Me.xFecha_desde.Size = New System.Drawing.Size(128, 22)
        Me.xFecha_desde.TabIndex = 22
        '
        'Label2
        '
        Me.Label2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Blue
        Me.Label2.Location = New System.Drawing.Point(0, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(150, 30)
        Me.Label2.TabIndex = 21
        Me.Label2.Text = "PARAMETROS"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'xContenedor
        '
        Me.xContenedor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.xContenedor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.xContenedor.Location = New System.Drawing.Point(0, 141)
        Me.xContenedor.Name = "xContenedor"
        Me.xContenedor.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'xContenedor.Panel1
        '
        Me.xContenedor.Panel1.Controls.Add(Me.panelListaGral)
        Me.xContenedor.Panel1.Controls.Add(Me.xStatusGral)
        '
        'xContenedor.Panel2
        '
        Me.xContenedor.Panel2.Controls.Add(Me.panelListaDetalle)
        Me.xContenedor.Panel2.Controls.Add(Me.Label3)
        Me.xContenedor.Size = New System.Drawing.Size(1370, 688)
        Me.xContenedor.SplitterDistance = 638
        Me.xContenedor.TabIndex = 2
        '
        'panelListaGral
        '
        Me.panelListaGral.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.panelListaGral.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panelListaGral.Controls.Add(Me.lblGeneral)
        Me.panelListaGral.Controls.Add(Me.xListaGral)
        Me.panelListaGral.Location = New System.Drawing.Point(0, 2)
        Me.panelListaGral.Name = "panelListaGral"
        Me.panelListaGral.Size = New System.Drawing.Size(1365, 609)
        Me.panelListaGral.TabIndex = 24
        '
        'lblGeneral
        '
        Me.lblGeneral.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblGeneral.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGeneral.ForeColor = System.Drawing.Color.Blue
        Me.lblGeneral.Location = New System.Drawing.Point(2, 9)
        Me.lblGeneral.Name = "lblGeneral"
        Me.lblGeneral.Size = New System.Drawing.Size(1307, 34)
        Me.lblGeneral.TabIndex = 23
        Me.lblGeneral.Text = "Reporte General"
        Me.lblGeneral.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'xListaGral
        '
        Me.xListaGral.AllowUserToAddRows = False
        Me.xListaGral.AllowUserToDeleteRows = False
        Me.xListaGral.AllowUserToResizeRows = False
        Me.xListaGral.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.xListaGral.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.xListaGral.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.xListaGral.Location = New System.Drawing.Point(0, 46)
        Me.xListaGral.Name = "xListaGral"
        Me.xListaGral.ReadOnly = True
        Me.xListaGral.RowHeadersVisible = False
        Me.xListaGral.RowHeadersWidth = 51
        Me.xListaGral.RowTemplate.Height = 24
        Me.xListaGral.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.xListaGral.Size = New System.Drawing.Size(1356, 558)
        Me.xListaGral.TabIndex = 1
        '
        'xStatusGral
        '
        Me.xStatusGral.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.xStatusGral.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EtiqTotal, Me.ToolStripStatusLabel1, Me.ToolStripStatusLabel2, Me.EtiqTotal15, Me.ToolStripStatusLabel3, Me.EtiqTotal30, Me.ToolStripStatusLabel4, Me.etiqEspaciosTotales})
        Me.xStatusGral.Location = New System.Drawing.Point(0, 610)
        Me.xStatusGral.Name = "xStatusGral"
        Me.xStatusGral.Size = New System.Drawing.Size(1368, 26)
        Me.xStatusGral.TabIndex = 23
        Me.xStatusGral.Text = "StatusStrip2"
        '
        'EtiqTotal
        '
        Me.EtiqTotal.Name = "EtiqTotal"
        Me.EtiqTotal.Size = New System.Drawing.Size(66, 20)
        Me.EtiqTotal.Text = "TOTALES"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(113, 20)
        Me.ToolStripStatusLabel1.Text = "                          "
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(114, 20)
        Me.ToolStripStatusLabel2.Text = "TOTAL 15 MIN   "
        '
        'EtiqTotal15
        '
        Me.EtiqTotal15.Name = "EtiqTotal15"
        Me.EtiqTotal15.Size = New System.Drawing.Size(17, 20)
        Me.EtiqTotal15.Text = "0"
        '
        'ToolStripStatusLabel3
        '
        Me.ToolStripStatusLabel3.Name = "ToolStripStatusLabel3"
        Me.ToolStripStatusLabel3.Size = New System.Drawing.Size(154, 20)
        Me.ToolStripStatusLabel3.Text = "      TOTAL 30 MIN       "
        '
        'EtiqTotal30
        '
        Me.EtiqTotal30.Name = "EtiqTotal30"
        Me.EtiqTotal30.Size = New System.Drawing.Size(17, 20)
        Me.EtiqTotal30.Text = "0"
        '
        'ToolStripStatusLabel4
        '
        Me.ToolStripStatusLabel4.Name = "ToolStripStatusLabel4"
        Me.ToolStripStatusLabel4.Size = New System.Drawing.Size(223, 20)
        Me.ToolStripStatusLabel4.Text = "       ESPACIOS TOTALES ---->>   "
        '
        'etiqEspaciosTotales
        '
        Me.etiqEspaciosTotales.Name = "etiqEspaciosTotales"
        Me.etiqEspaciosTotales.Size = New System.Drawing.Size(17, 20)
        Me.etiqEspaciosTotales.Text = "0"
        '
        'panelListaDetalle
        '
        Me.panelListaDetalle.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panelListaDetalle.Controls.Add(Me.xlistaDetalle)
        Me.panelListaDetalle.Location = New System.Drawing.Point(0, 92)
        Me.panelListaDetalle.Name = "panelListaDetalle"
        Me.panelListaDetalle.Size = New System.Drawing.Size(1309, 127)
        Me.panelListaDetalle.TabIndex = 25
        '
        'xlistaDetalle
        '
        Me.xlistaDetalle.AllowUserToAddRows = False
        Me.xlistaDetalle.AllowUserToDeleteRows = False
        Me.xlistaDetalle.AllowUserToResizeRows = False
        Me.xlistaDetalle.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.DisplayedCells
        Me.xlistaDetalle.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.xlistaDetalle.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.xlistaDetalle.Location = New System.Drawing.Point(-3, 42)
        Me.xlistaDetalle.Name = "xlistaDetalle"
        Me.xlistaDetalle.ReadOnly = True
        Me.xlistaDetalle.RowHeadersWidth = 51
        Me.xlistaDetalle.RowTemplate.Height = 24
        Me.xlistaDetalle.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.xlistaDetalle.Size = New System.Drawing.Size(1307, 163)
        Me.xlistaDetalle.TabIndex = 2
        '
        'Label3
        '
        Me.Label3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Blue
        Me.Label3.Location = New System.Drawing.Point(-1, 63)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(1309, 26)
        Me.Label3.TabIndex = 23
        Me.Label3.Text = "Reporte General"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'xCubiculo
        '
        Me.xCubiculo.Enabled = False
        Me.xCubiculo.FormattingEnabled = True
        Me.xCubiculo.Items.AddRange(New Object() {"TODOS", "1", "2", "3", "4"})
        Me.xCubiculo.Location = New System.Drawing.Point(1292, 2)
        Me.xCubiculo.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.xCubiculo.Name = "xCubiculo"
        Me.xCubiculo.Size = New System.Drawing.Size(72, 24)
        Me.xCubiculo.TabIndex = 40
        '
        'xPorCubiculo
        '
        Me.xPorCubiculo.Enabled = False
        Me.xPorCubiculo.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xPorCubiculo.ForeColor = System.Drawing.Color.Blue
        Me.xPorCubiculo.Location = New System.Drawing.Point(1102, 2)
        Me.xPorCubiculo.Name = "xPorCubiculo"
        Me.xPorCubiculo.Size = New System.Drawing.Size(184, 29)
        Me.xPorCubiculo.TabIndex = 41
        Me.xPorCubiculo.Text = "Por Cubículo"
        Me.xPorCubiculo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.xPorCubiculo.UseVisualStyleBackColor = True
        '
        'FrmEspaciosDisp
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DarkGray
        Me.ClientSize = New System.Drawing.Size(1370, 829)
        Me.Controls.Add(Me.xContenedor)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.panelHeader)
        Me.Name = "FrmEspaciosDisp"
        Me.Text = "ESPACIOS DISPONIBLES"
        Me.panelHeader.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.xContenedor.Panel1.ResumeLayout(False)
        Me.xContenedor.Panel1.PerformLayout()
        Me.xContenedor.Panel2.ResumeLayout(False)
        CType(Me.xContenedor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.xContenedor.ResumeLayout(False)
        Me.panelListaGral.ResumeLayout(False)
        CType(Me.xListaGral, System.ComponentModel.ISupportInitialize).EndInit()
        Me.xStatusGral.ResumeLayout(False)
        Me.xStatusGral.PerformLayout()
        Me.panelListaDetalle.ResumeLayout(False)
        CType(Me.xlistaDetalle, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents panelHeader As Panel
    Friend WithEvents Label1 As Label
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Label2 As Label
    Friend WithEvents xParamXClinica As CheckBox
    Friend WithEvents xParamGeneral As CheckBox
    Friend WithEvents Label15 As Label
    Friend WithEvents xFecha_Hasta As DateTimePicker
    Friend WithEvents Label13 As Label
    Friend WithEvents xFecha_desde As DateTimePicker
    Friend WithEvents xContenedor As SplitContainer
    Friend WithEvents panelListaGral As Panel
    Friend WithEvents xListaGral As DataGridView
    Friend WithEvents xStatusGral As StatusStrip
    Friend WithEvents panelListaDetalle As Panel
    Friend WithEvents xlistaDetalle As DataGridView
    Friend WithEvents Label3 As Label
    Friend WithEvents xConsultar As Button
    Friend WithEvents xVacDesc As CheckBox
    Friend WithEvents xEspecialidades As CheckBox
    Friend WithEvents xCG As CheckBox
    Friend WithEvents lblGeneral As Label
    Friend WithEvents xGlobal As RadioButton
    Friend WithEvents xporClinicas As RadioButton
    Friend WithEvents Label4 As Label
    Friend WithEvents xClinica As ComboBox
    Friend WithEvents xSelecCG As ComboBox
    Friend WithEvents xSelecVacantes As ComboBox
    Friend WithEvents xSelecEspecialidades As ComboBox
    Friend WithEvents EtiqTotal As ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel1 As ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel2 As ToolStripStatusLabel
    Friend WithEvents EtiqTotal15 As ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel3 As ToolStripStatusLabel
    Friend WithEvents EtiqTotal30 As ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel4 As ToolStripStatusLabel
    Friend WithEvents etiqEspaciosTotales As ToolStripStatusLabel
    Friend WithEvents xCubiculo As ComboBox
    Friend WithEvents xPorCubiculo As CheckBox
End Class
