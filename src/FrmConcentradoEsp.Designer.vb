<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmConcentradoEsp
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmConcentradoEsp))
        Me.pFiltrar = New System.Windows.Forms.Panel()
        Me.xAnio = New System.Windows.Forms.ComboBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.xPegar = New System.Windows.Forms.Button()
        Me.zSubirExcel = New System.Windows.Forms.Button()
        Me.xGeneraMes = New System.Windows.Forms.Button()
        Me.xMostrarMes = New System.Windows.Forms.Button()
        Me.xMes = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.SalirToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CopiarExcelToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LimpiarListaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ValidarListaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SubirABDToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.pCapturar = New System.Windows.Forms.Panel()
        Me.xFiltrar = New System.Windows.Forms.Button()
        Me.xGrabar = New System.Windows.Forms.Button()
        Me.xHoraFin = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.xHoraInicio = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.xClinica = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.xDia = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.xEspecialista = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.xEspecialidad = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.pLista = New System.Windows.Forms.Panel()
        Me.xElimina_Actual = New System.Windows.Forms.Button()
        Me.xModifica_Actual = New System.Windows.Forms.Button()
        Me.xListaConsulta = New System.Windows.Forms.DataGridView()
        Me.panelAvisos = New System.Windows.Forms.Panel()
        Me.xCancelarPegar = New System.Windows.Forms.Button()
        Me.xPegarExcel = New System.Windows.Forms.Button()
        Me.xMensaje = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.xWaiting = New System.Windows.Forms.PictureBox()
        Me.xLista = New System.Windows.Forms.DataGridView()
        Me.MES = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DIA = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ESPECIALIDAD = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ESPECIALISTA = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LISTA = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CLINICA = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.INICIO = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FIN = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.STATUS = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.pListaAnterior = New System.Windows.Forms.Panel()
        Me.xCopiar = New System.Windows.Forms.Button()
        Me.xListaAnterior = New System.Windows.Forms.DataGridView()
        Me.xAgregar = New System.Windows.Forms.Button()
        Me.pFiltrar.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.pCapturar.SuspendLayout()
        Me.pLista.SuspendLayout()
        CType(Me.xListaConsulta, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panelAvisos.SuspendLayout()
        CType(Me.xWaiting, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.xLista, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pListaAnterior.SuspendLayout()
        CType(Me.xListaAnterior, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pFiltrar
        '
        Me.pFiltrar.BackColor = System.Drawing.Color.Silver
        Me.pFiltrar.Controls.Add(Me.xAnio)
        Me.pFiltrar.Controls.Add(Me.Label9)
        Me.pFiltrar.Controls.Add(Me.xPegar)
        Me.pFiltrar.Controls.Add(Me.zSubirExcel)
        Me.pFiltrar.Controls.Add(Me.xGeneraMes)
        Me.pFiltrar.Controls.Add(Me.xMostrarMes)
        Me.pFiltrar.Controls.Add(Me.xMes)
        Me.pFiltrar.Controls.Add(Me.Label2)
        Me.pFiltrar.Controls.Add(Me.Label1)
        Me.pFiltrar.Controls.Add(Me.MenuStrip1)
        Me.pFiltrar.Dock = System.Windows.Forms.DockStyle.Top
        Me.pFiltrar.Location = New System.Drawing.Point(0, 0)
        Me.pFiltrar.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.pFiltrar.Name = "pFiltrar"
        Me.pFiltrar.Size = New System.Drawing.Size(1268, 95)
        Me.pFiltrar.TabIndex = 0
        '
        'xAnio
        '
        Me.xAnio.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.xAnio.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.xAnio.FormattingEnabled = True
        Me.xAnio.Items.AddRange(New Object() {"2024", "2025", "2026"})
        Me.xAnio.Location = New System.Drawing.Point(9, 59)
        Me.xAnio.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.xAnio.Name = "xAnio"
        Me.xAnio.Size = New System.Drawing.Size(72, 21)
        Me.xAnio.TabIndex = 8
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(20, 34)
        Me.Label9.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(45, 19)
        Me.Label9.TabIndex = 9
        Me.Label9.Text = "Año"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'xPegar
        '
        Me.xPegar.BackColor = System.Drawing.Color.DarkGray
        Me.xPegar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.xPegar.Location = New System.Drawing.Point(687, 48)
        Me.xPegar.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.xPegar.Name = "xPegar"
        Me.xPegar.Size = New System.Drawing.Size(136, 33)
        Me.xPegar.TabIndex = 7
        Me.xPegar.Text = "Pegar desde Excel"
        Me.xPegar.UseVisualStyleBackColor = False
        Me.xPegar.Visible = False
        '
        'zSubirExcel
        '
        Me.zSubirExcel.BackColor = System.Drawing.Color.DarkGray
        Me.zSubirExcel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.zSubirExcel.Location = New System.Drawing.Point(536, 48)
        Me.zSubirExcel.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.zSubirExcel.Name = "zSubirExcel"
        Me.zSubirExcel.Size = New System.Drawing.Size(136, 33)
        Me.zSubirExcel.TabIndex = 6
        Me.zSubirExcel.Text = "Subir desde Excel"
        Me.zSubirExcel.UseVisualStyleBackColor = False
        Me.zSubirExcel.Visible = False
        '
        'xGeneraMes
        '
        Me.xGeneraMes.BackColor = System.Drawing.Color.DarkGray
        Me.xGeneraMes.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.xGeneraMes.Location = New System.Drawing.Point(374, 48)
        Me.xGeneraMes.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.xGeneraMes.Name = "xGeneraMes"
        Me.xGeneraMes.Size = New System.Drawing.Size(136, 33)
        Me.xGeneraMes.TabIndex = 5
        Me.xGeneraMes.Text = "Generar"
        Me.xGeneraMes.UseVisualStyleBackColor = False
        Me.xGeneraMes.Visible = False
        '
        'xMostrarMes
        '
        Me.xMostrarMes.BackColor = System.Drawing.Color.DarkGray
        Me.xMostrarMes.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.xMostrarMes.Location = New System.Drawing.Point(220, 48)
        Me.xMostrarMes.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.xMostrarMes.Name = "xMostrarMes"
        Me.xMostrarMes.Size = New System.Drawing.Size(136, 33)
        Me.xMostrarMes.TabIndex = 4
        Me.xMostrarMes.Text = "Mostrar"
        Me.xMostrarMes.UseVisualStyleBackColor = False
        '
        'xMes
        '
        Me.xMes.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.xMes.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.xMes.FormattingEnabled = True
        Me.xMes.Items.AddRange(New Object() {"ENERO", "FEBRERO", "MARZO", "ABRIL", "MAYO", "JUNIO", "JULIO", "AGOSTO", "SEPTIEMBRE", "OCTUBRE", "NOVIEMBRE", "DICIEMBRE"})
        Me.xMes.Location = New System.Drawing.Point(95, 59)
        Me.xMes.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.xMes.Name = "xMes"
        Me.xMes.Size = New System.Drawing.Size(117, 21)
        Me.xMes.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(95, 34)
        Me.Label2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(100, 19)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Mes"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Blue
        Me.Label1.Location = New System.Drawing.Point(0, 30)
        Me.Label1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(1268, 23)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "CONCENTRADO"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.Color.DarkGray
        Me.MenuStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SalirToolStripMenuItem, Me.CopiarExcelToolStripMenuItem, Me.LimpiarListaToolStripMenuItem, Me.ValidarListaToolStripMenuItem, Me.SubirABDToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Padding = New System.Windows.Forms.Padding(4, 2, 0, 2)
        Me.MenuStrip1.Size = New System.Drawing.Size(1268, 30)
        Me.MenuStrip1.TabIndex = 10
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'SalirToolStripMenuItem
        '
        Me.SalirToolStripMenuItem.AutoSize = False
        Me.SalirToolStripMenuItem.AutoToolTip = True
        Me.SalirToolStripMenuItem.Name = "SalirToolStripMenuItem"
        Me.SalirToolStripMenuItem.Size = New System.Drawing.Size(125, 26)
        Me.SalirToolStripMenuItem.Text = "&Salir"
        '
        'CopiarExcelToolStripMenuItem
        '
        Me.CopiarExcelToolStripMenuItem.AutoSize = False
        Me.CopiarExcelToolStripMenuItem.AutoToolTip = True
        Me.CopiarExcelToolStripMenuItem.Name = "CopiarExcelToolStripMenuItem"
        Me.CopiarExcelToolStripMenuItem.Size = New System.Drawing.Size(125, 26)
        Me.CopiarExcelToolStripMenuItem.Text = "Copiar Excel"
        Me.CopiarExcelToolStripMenuItem.Visible = False
        '
        'LimpiarListaToolStripMenuItem
        '
        Me.LimpiarListaToolStripMenuItem.AutoSize = False
        Me.LimpiarListaToolStripMenuItem.AutoToolTip = True
        Me.LimpiarListaToolStripMenuItem.Name = "LimpiarListaToolStripMenuItem"
        Me.LimpiarListaToolStripMenuItem.Size = New System.Drawing.Size(125, 26)
        Me.LimpiarListaToolStripMenuItem.Text = "Limpiar Lista"
        '
        'ValidarListaToolStripMenuItem
        '
        Me.ValidarListaToolStripMenuItem.AutoSize = False
        Me.ValidarListaToolStripMenuItem.AutoToolTip = True
        Me.ValidarListaToolStripMenuItem.Name = "ValidarListaToolStripMenuItem"
        Me.ValidarListaToolStripMenuItem.Size = New System.Drawing.Size(125, 26)
        Me.ValidarListaToolStripMenuItem.Text = "Validar Lista"
        '
        'SubirABDToolStripMenuItem
        '
        Me.SubirABDToolStripMenuItem.AutoSize = False
        Me.SubirABDToolStripMenuItem.AutoToolTip = True
        Me.SubirABDToolStripMenuItem.Name = "SubirABDToolStripMenuItem"
        Me.SubirABDToolStripMenuItem.Size = New System.Drawing.Size(125, 26)
        Me.SubirABDToolStripMenuItem.Text = "Subir a BD"
        '
        'pCapturar
        '
        Me.pCapturar.BackColor = System.Drawing.Color.DarkGray
        Me.pCapturar.Controls.Add(Me.xFiltrar)
        Me.pCapturar.Controls.Add(Me.xGrabar)
        Me.pCapturar.Controls.Add(Me.xHoraFin)
        Me.pCapturar.Controls.Add(Me.Label8)
        Me.pCapturar.Controls.Add(Me.xHoraInicio)
        Me.pCapturar.Controls.Add(Me.Label7)
        Me.pCapturar.Controls.Add(Me.xClinica)
        Me.pCapturar.Controls.Add(Me.Label6)
        Me.pCapturar.Controls.Add(Me.xDia)
        Me.pCapturar.Controls.Add(Me.Label5)
        Me.pCapturar.Controls.Add(Me.xEspecialista)
        Me.pCapturar.Controls.Add(Me.Label4)
        Me.pCapturar.Controls.Add(Me.xEspecialidad)
        Me.pCapturar.Controls.Add(Me.Label3)
        Me.pCapturar.Dock = System.Windows.Forms.DockStyle.Top
        Me.pCapturar.Location = New System.Drawing.Point(0, 95)
        Me.pCapturar.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.pCapturar.Name = "pCapturar"
        Me.pCapturar.Size = New System.Drawing.Size(1268, 69)
        Me.pCapturar.TabIndex = 1
        '
        'xFiltrar
        '
        Me.xFiltrar.BackColor = System.Drawing.Color.DarkGray
        Me.xFiltrar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.xFiltrar.Location = New System.Drawing.Point(822, 17)
        Me.xFiltrar.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.xFiltrar.Name = "xFiltrar"
        Me.xFiltrar.Size = New System.Drawing.Size(136, 33)
        Me.xFiltrar.TabIndex = 16
        Me.xFiltrar.Text = "Filtrar"
        Me.xFiltrar.UseVisualStyleBackColor = False
        '
        'xGrabar
        '
        Me.xGrabar.BackColor = System.Drawing.Color.DarkGray
        Me.xGrabar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.xGrabar.Location = New System.Drawing.Point(963, 17)
        Me.xGrabar.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.xGrabar.Name = "xGrabar"
        Me.xGrabar.Size = New System.Drawing.Size(136, 33)
        Me.xGrabar.TabIndex = 15
        Me.xGrabar.Text = "Guardar"
        Me.xGrabar.UseVisualStyleBackColor = False
        Me.xGrabar.Visible = False
        '
        'xHoraFin
        '
        Me.xHoraFin.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.xHoraFin.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.xHoraFin.FormattingEnabled = True
        Me.xHoraFin.Items.AddRange(New Object() {"08:00", "09:00", "10:00", "11:00", "12:00", "13:00", "14:00", "15:00", "16:00", "17:00", "18:00", "19:00", "20:00", "21:00"})
        Me.xHoraFin.Location = New System.Drawing.Point(692, 28)
        Me.xHoraFin.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.xHoraFin.Name = "xHoraFin"
        Me.xHoraFin.Size = New System.Drawing.Size(117, 21)
        Me.xHoraFin.TabIndex = 13
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(692, 2)
        Me.Label8.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(100, 19)
        Me.Label8.TabIndex = 14
        Me.Label8.Text = "Hora Fin"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'xHoraInicio
        '
        Me.xHoraInicio.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.xHoraInicio.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.xHoraInicio.FormattingEnabled = True
        Me.xHoraInicio.Items.AddRange(New Object() {"07:00", "08:00", "09:00", "10:00", "11:00", "12:00", "13:00", "14:00", "15:00", "16:00", "17:00", "18:00", "19:00", "20:00"})
        Me.xHoraInicio.Location = New System.Drawing.Point(565, 28)
        Me.xHoraInicio.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.xHoraInicio.Name = "xHoraInicio"
        Me.xHoraInicio.Size = New System.Drawing.Size(117, 21)
        Me.xHoraInicio.TabIndex = 11
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(565, 2)
        Me.Label7.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(100, 19)
        Me.Label7.TabIndex = 12
        Me.Label7.Text = "Hora Inicio"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'xClinica
        '
        Me.xClinica.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.xClinica.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.xClinica.FormattingEnabled = True
        Me.xClinica.Items.AddRange(New Object() {"XOCHIMILCO", "LINDAVISTA", "MIXCOAC", "CENTRO", "IZTAPALAPA"})
        Me.xClinica.Location = New System.Drawing.Point(440, 28)
        Me.xClinica.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.xClinica.Name = "xClinica"
        Me.xClinica.Size = New System.Drawing.Size(117, 21)
        Me.xClinica.TabIndex = 9
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(440, 2)
        Me.Label6.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(100, 19)
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "Clínica"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'xDia
        '
        Me.xDia.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.xDia.FormattingEnabled = True
        Me.xDia.Location = New System.Drawing.Point(370, 28)
        Me.xDia.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.xDia.Name = "xDia"
        Me.xDia.Size = New System.Drawing.Size(54, 21)
        Me.xDia.TabIndex = 7
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(370, 2)
        Me.Label5.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(58, 19)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "Día"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'xEspecialista
        '
        Me.xEspecialista.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.xEspecialista.FormattingEnabled = True
        Me.xEspecialista.Location = New System.Drawing.Point(148, 28)
        Me.xEspecialista.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.xEspecialista.Name = "xEspecialista"
        Me.xEspecialista.Size = New System.Drawing.Size(208, 21)
        Me.xEspecialista.TabIndex = 5
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(148, 2)
        Me.Label4.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(194, 19)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Especialista"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'xEspecialidad
        '
        Me.xEspecialidad.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.xEspecialidad.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.xEspecialidad.FormattingEnabled = True
        Me.xEspecialidad.Items.AddRange(New Object() {"ENDODONCIA", "PEDIATRIA", "PERIODONCIA", "PROTESIS", "CX", "ORTODONCIA", "PATOLOGÍA"})
        Me.xEspecialidad.Location = New System.Drawing.Point(25, 28)
        Me.xEspecialidad.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.xEspecialidad.Name = "xEspecialidad"
        Me.xEspecialidad.Size = New System.Drawing.Size(117, 21)
        Me.xEspecialidad.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(25, 2)
        Me.Label3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(100, 19)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Especialidad"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pLista
        '
        Me.pLista.Controls.Add(Me.xAgregar)
        Me.pLista.Controls.Add(Me.xElimina_Actual)
        Me.pLista.Controls.Add(Me.xModifica_Actual)
        Me.pLista.Controls.Add(Me.xListaConsulta)
        Me.pLista.Controls.Add(Me.panelAvisos)
        Me.pLista.Controls.Add(Me.xWaiting)
        Me.pLista.Controls.Add(Me.xLista)
        Me.pLista.Location = New System.Drawing.Point(0, 170)
        Me.pLista.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.pLista.Name = "pLista"
        Me.pLista.Size = New System.Drawing.Size(1207, 370)
        Me.pLista.TabIndex = 2
        '
        'xElimina_Actual
        '
        Me.xElimina_Actual.BackColor = System.Drawing.Color.DarkGray
        Me.xElimina_Actual.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.xElimina_Actual.Location = New System.Drawing.Point(1054, 158)
        Me.xElimina_Actual.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.xElimina_Actual.Name = "xElimina_Actual"
        Me.xElimina_Actual.Size = New System.Drawing.Size(136, 63)
        Me.xElimina_Actual.TabIndex = 28
        Me.xElimina_Actual.Text = "Eliminar"
        Me.xElimina_Actual.UseVisualStyleBackColor = False
        '
        'xModifica_Actual
        '
        Me.xModifica_Actual.BackColor = System.Drawing.Color.DarkGray
        Me.xModifica_Actual.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.xModifica_Actual.Location = New System.Drawing.Point(1054, 24)
        Me.xModifica_Actual.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.xModifica_Actual.Name = "xModifica_Actual"
        Me.xModifica_Actual.Size = New System.Drawing.Size(136, 63)
        Me.xModifica_Actual.TabIndex = 27
        Me.xModifica_Actual.Text = "Modificar"
        Me.xModifica_Actual.UseVisualStyleBackColor = False
        '
        'xListaConsulta
        '
        Me.xListaConsulta.AllowUserToAddRows = False
        Me.xListaConsulta.AllowUserToDeleteRows = False
        Me.xListaConsulta.AllowUserToResizeRows = False
        Me.xListaConsulta.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.xListaConsulta.Location = New System.Drawing.Point(2, 5)
        Me.xListaConsulta.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.xListaConsulta.MultiSelect = False
        Me.xListaConsulta.Name = "xListaConsulta"
        Me.xListaConsulta.RowHeadersWidth = 51
        Me.xListaConsulta.RowTemplate.Height = 24
        Me.xListaConsulta.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.xListaConsulta.Size = New System.Drawing.Size(1037, 362)
        Me.xListaConsulta.TabIndex = 25
        '
        'panelAvisos
        '
        Me.panelAvisos.Controls.Add(Me.xCancelarPegar)
        Me.panelAvisos.Controls.Add(Me.xPegarExcel)
        Me.panelAvisos.Controls.Add(Me.xMensaje)
        Me.panelAvisos.Controls.Add(Me.Label10)
        Me.panelAvisos.Location = New System.Drawing.Point(304, 144)
        Me.panelAvisos.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.panelAvisos.Name = "panelAvisos"
        Me.panelAvisos.Size = New System.Drawing.Size(551, 199)
        Me.panelAvisos.TabIndex = 24
        Me.panelAvisos.Visible = False
        '
        'xCancelarPegar
        '
        Me.xCancelarPegar.BackColor = System.Drawing.Color.DarkGray
        Me.xCancelarPegar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.xCancelarPegar.Location = New System.Drawing.Point(278, 145)
        Me.xCancelarPegar.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.xCancelarPegar.Name = "xCancelarPegar"
        Me.xCancelarPegar.Size = New System.Drawing.Size(264, 33)
        Me.xCancelarPegar.TabIndex = 9
        Me.xCancelarPegar.Text = "Cancelar"
        Me.xCancelarPegar.UseVisualStyleBackColor = False
        '
        'xPegarExcel
        '
        Me.xPegarExcel.BackColor = System.Drawing.Color.DarkGray
        Me.xPegarExcel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.xPegarExcel.Location = New System.Drawing.Point(8, 145)
        Me.xPegarExcel.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.xPegarExcel.Name = "xPegarExcel"
        Me.xPegarExcel.Size = New System.Drawing.Size(266, 33)
        Me.xPegarExcel.TabIndex = 8
        Me.xPegarExcel.Text = "&Pegar desde Excel"
        Me.xPegarExcel.UseVisualStyleBackColor = False
        '
        'xMensaje
        '
        Me.xMensaje.BackColor = System.Drawing.Color.LightGray
        Me.xMensaje.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.xMensaje.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xMensaje.Location = New System.Drawing.Point(8, 33)
        Me.xMensaje.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.xMensaje.Multiline = True
        Me.xMensaje.Name = "xMensaje"
        Me.xMensaje.ReadOnly = True
        Me.xMensaje.Size = New System.Drawing.Size(535, 108)
        Me.xMensaje.TabIndex = 2
        Me.xMensaje.Text = resources.GetString("xMensaje.Text")
        '
        'Label10
        '
        Me.Label10.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Blue
        Me.Label10.Location = New System.Drawing.Point(0, 0)
        Me.Label10.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(551, 23)
        Me.Label10.TabIndex = 1
        Me.Label10.Text = "ATENCIÓN"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'xWaiting
        '
        Me.xWaiting.BackColor = System.Drawing.Color.Transparent
        Me.xWaiting.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.xWaiting.Image = Global.SIGC.My.Resources.Resources.cargando_jywebsites
        Me.xWaiting.Location = New System.Drawing.Point(370, 98)
        Me.xWaiting.Name = "xWaiting"
        Me.xWaiting.Size = New System.Drawing.Size(189, 140)
        Me.xWaiting.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.xWaiting.TabIndex = 23
        Me.xWaiting.TabStop = False
        Me.xWaiting.Visible = False
        '
        'xLista
        '
        Me.xLista.AllowUserToAddRows = False
        Me.xLista.AllowUserToDeleteRows = False
        Me.xLista.AllowUserToResizeColumns = False
        Me.xLista.AllowUserToResizeRows = False
        Me.xLista.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.xLista.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.MES, Me.DIA, Me.ESPECIALIDAD, Me.ESPECIALISTA, Me.LISTA, Me.CLINICA, Me.INICIO, Me.FIN, Me.STATUS})
        Me.xLista.Location = New System.Drawing.Point(0, 0)
        Me.xLista.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.xLista.MultiSelect = False
        Me.xLista.Name = "xLista"
        Me.xLista.RowHeadersWidth = 51
        Me.xLista.RowTemplate.Height = 24
        Me.xLista.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.xLista.Size = New System.Drawing.Size(986, 368)
        Me.xLista.TabIndex = 0
        Me.xLista.Visible = False
        '
        'MES
        '
        Me.MES.Frozen = True
        Me.MES.HeaderText = "MES"
        Me.MES.MinimumWidth = 6
        Me.MES.Name = "MES"
        Me.MES.ReadOnly = True
        Me.MES.Width = 125
        '
        'DIA
        '
        Me.DIA.Frozen = True
        Me.DIA.HeaderText = "DIA"
        Me.DIA.MinimumWidth = 6
        Me.DIA.Name = "DIA"
        Me.DIA.ReadOnly = True
        Me.DIA.Width = 125
        '
        'ESPECIALIDAD
        '
        Me.ESPECIALIDAD.Frozen = True
        Me.ESPECIALIDAD.HeaderText = "ESPECIALIDAD"
        Me.ESPECIALIDAD.MinimumWidth = 6
        Me.ESPECIALIDAD.Name = "ESPECIALIDAD"
        Me.ESPECIALIDAD.ReadOnly = True
        Me.ESPECIALIDAD.Width = 125
        '
        'ESPECIALISTA
        '
        Me.ESPECIALISTA.Frozen = True
        Me.ESPECIALISTA.HeaderText = "ESPECIALISTA"
        Me.ESPECIALISTA.MinimumWidth = 6
        Me.ESPECIALISTA.Name = "ESPECIALISTA"
        Me.ESPECIALISTA.ReadOnly = True
        Me.ESPECIALISTA.Width = 125
        '
        'LISTA
        '
        Me.LISTA.Frozen = True
        Me.LISTA.HeaderText = "LISTA"
        Me.LISTA.MinimumWidth = 6
        Me.LISTA.Name = "LISTA"
        Me.LISTA.ReadOnly = True
        Me.LISTA.Width = 125
        '
        'CLINICA
        '
        Me.CLINICA.Frozen = True
        Me.CLINICA.HeaderText = "CLINICA"
        Me.CLINICA.MinimumWidth = 6
        Me.CLINICA.Name = "CLINICA"
        Me.CLINICA.ReadOnly = True
        Me.CLINICA.Width = 125
        '
        'INICIO
        '
        Me.INICIO.Frozen = True
        Me.INICIO.HeaderText = "INICIO"
        Me.INICIO.MinimumWidth = 6
        Me.INICIO.Name = "INICIO"
        Me.INICIO.ReadOnly = True
        Me.INICIO.Width = 125
        '
        'FIN
        '
        Me.FIN.Frozen = True
        Me.FIN.HeaderText = "FIN"
        Me.FIN.MinimumWidth = 6
        Me.FIN.Name = "FIN"
        Me.FIN.ReadOnly = True
        Me.FIN.Width = 125
        '
        'STATUS
        '
        Me.STATUS.Frozen = True
        Me.STATUS.HeaderText = "STATUS"
        Me.STATUS.MinimumWidth = 6
        Me.STATUS.Name = "STATUS"
        Me.STATUS.ReadOnly = True
        Me.STATUS.Width = 125
        '
        'pListaAnterior
        '
        Me.pListaAnterior.Controls.Add(Me.xCopiar)
        Me.pListaAnterior.Controls.Add(Me.xListaAnterior)
        Me.pListaAnterior.Location = New System.Drawing.Point(0, 544)
        Me.pListaAnterior.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.pListaAnterior.Name = "pListaAnterior"
        Me.pListaAnterior.Size = New System.Drawing.Size(1207, 362)
        Me.pListaAnterior.TabIndex = 3
        '
        'xCopiar
        '
        Me.xCopiar.BackColor = System.Drawing.Color.DarkGray
        Me.xCopiar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.xCopiar.Location = New System.Drawing.Point(1054, 24)
        Me.xCopiar.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.xCopiar.Name = "xCopiar"
        Me.xCopiar.Size = New System.Drawing.Size(136, 63)
        Me.xCopiar.TabIndex = 26
        Me.xCopiar.Text = "Copiar"
        Me.xCopiar.UseVisualStyleBackColor = False
        '
        'xListaAnterior
        '
        Me.xListaAnterior.AllowUserToAddRows = False
        Me.xListaAnterior.AllowUserToDeleteRows = False
        Me.xListaAnterior.AllowUserToResizeRows = False
        Me.xListaAnterior.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.xListaAnterior.Location = New System.Drawing.Point(2, 5)
        Me.xListaAnterior.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.xListaAnterior.Name = "xListaAnterior"
        Me.xListaAnterior.RowHeadersWidth = 51
        Me.xListaAnterior.RowTemplate.Height = 24
        Me.xListaAnterior.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.xListaAnterior.Size = New System.Drawing.Size(1037, 355)
        Me.xListaAnterior.TabIndex = 25
        '
        'xAgregar
        '
        Me.xAgregar.BackColor = System.Drawing.Color.DarkGray
        Me.xAgregar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.xAgregar.Location = New System.Drawing.Point(1054, 91)
        Me.xAgregar.Margin = New System.Windows.Forms.Padding(2)
        Me.xAgregar.Name = "xAgregar"
        Me.xAgregar.Size = New System.Drawing.Size(136, 63)
        Me.xAgregar.TabIndex = 29
        Me.xAgregar.Text = "Agregar"
        Me.xAgregar.UseVisualStyleBackColor = False
        '
        'FrmConcentradoEsp
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DarkGray
        Me.ClientSize = New System.Drawing.Size(1268, 936)
        Me.Controls.Add(Me.pLista)
        Me.Controls.Add(Me.pCapturar)
        Me.Controls.Add(Me.pFiltrar)
        Me.Controls.Add(Me.pListaAnterior)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Name = "FrmConcentradoEsp"
        Me.Text = "Concentrado Especialidades"
        Me.pFiltrar.ResumeLayout(False)
        Me.pFiltrar.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.pCapturar.ResumeLayout(False)
        Me.pLista.ResumeLayout(False)
        CType(Me.xListaConsulta, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panelAvisos.ResumeLayout(False)
        Me.panelAvisos.PerformLayout()
        CType(Me.xWaiting, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.xLista, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pListaAnterior.ResumeLayout(False)
        CType(Me.xListaAnterior, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents pFiltrar As Panel
    Friend WithEvents Label1 As Label
    Friend WithEvents xMes As ComboBox
    Friend WithEvents Label2 As Label
    Friend WithEvents pCapturar As Panel
    Friend WithEvents xGeneraMes As Button
    Friend WithEvents xMostrarMes As Button
    Friend WithEvents pLista As Panel
    Friend WithEvents xEspecialidad As ComboBox
    Friend WithEvents Label3 As Label
    Friend WithEvents xLista As DataGridView
    Friend WithEvents xGrabar As Button
    Friend WithEvents xHoraFin As ComboBox
    Friend WithEvents Label8 As Label
    Friend WithEvents xHoraInicio As ComboBox
    Friend WithEvents Label7 As Label
    Friend WithEvents xClinica As ComboBox
    Friend WithEvents Label6 As Label
    Friend WithEvents xDia As ComboBox
    Friend WithEvents Label5 As Label
    Friend WithEvents xEspecialista As ComboBox
    Friend WithEvents Label4 As Label
    Friend WithEvents zSubirExcel As Button
    Friend WithEvents xFiltrar As Button
    Friend WithEvents xPegar As Button
    Friend WithEvents xWaiting As PictureBox
    Friend WithEvents xAnio As ComboBox
    Friend WithEvents Label9 As Label
    Friend WithEvents MenuStrip1 As MenuStrip
    Friend WithEvents SalirToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents CopiarExcelToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents LimpiarListaToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ValidarListaToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents SubirABDToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents MES As DataGridViewTextBoxColumn
    Friend WithEvents DIA As DataGridViewTextBoxColumn
    Friend WithEvents ESPECIALIDAD As DataGridViewTextBoxColumn
    Friend WithEvents ESPECIALISTA As DataGridViewTextBoxColumn
    Friend WithEvents LISTA As DataGridViewTextBoxColumn
    Friend WithEvents CLINICA As DataGridViewTextBoxColumn
    Friend WithEvents INICIO As DataGridViewTextBoxColumn
    Friend WithEvents FIN As DataGridViewTextBoxColumn
    Friend WithEvents STATUS As DataGridViewTextBoxColumn
    Friend WithEvents panelAvisos As Panel
    Friend WithEvents xCancelarPegar As Button
    Friend WithEvents xPegarExcel As Button
    Friend WithEvents xMensaje As TextBox
    Friend WithEvents Label10 As Label
    Friend WithEvents xListaConsulta As DataGridView
    Friend WithEvents pListaAnterior As Panel
    Friend WithEvents xListaAnterior As DataGridView
    Friend WithEvents xCopiar As Button
    Friend WithEvents xElimina_Actual As Button
    Friend WithEvents xModifica_Actual As Button
    Friend WithEvents xAgregar As Button
End Class
