<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmCuentaEspacios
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.xBarraMenus = New System.Windows.Forms.MenuStrip()
        Me.MnuSalir = New System.Windows.Forms.ToolStripMenuItem()
        Me.pFiltros = New System.Windows.Forms.Panel()
        Me.xAnio = New System.Windows.Forms.ComboBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.xMostrarMes = New System.Windows.Forms.Button()
        Me.xEstatus = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.xClinica = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.xMes = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.pLista = New System.Windows.Forms.Panel()
        Me.xLista = New System.Windows.Forms.DataGridView()
        Me.Fecha = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Dia = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NombreDia = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.totalespacios = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Asignadas = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.disponibles = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.xBarraMenus.SuspendLayout()
        Me.pFiltros.SuspendLayout()
        Me.pLista.SuspendLayout()
        CType(Me.xLista, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'xBarraMenus
        '
        Me.xBarraMenus.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.xBarraMenus.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuSalir})
        Me.xBarraMenus.Location = New System.Drawing.Point(0, 0)
        Me.xBarraMenus.Name = "xBarraMenus"
        Me.xBarraMenus.Padding = New System.Windows.Forms.Padding(5, 2, 0, 2)
        Me.xBarraMenus.Size = New System.Drawing.Size(1640, 38)
        Me.xBarraMenus.TabIndex = 0
        Me.xBarraMenus.Text = "MenuStrip1"
        '
        'MnuSalir
        '
        Me.MnuSalir.Name = "MnuSalir"
        Me.MnuSalir.Size = New System.Drawing.Size(52, 24)
        Me.MnuSalir.Text = "&Salir"
        '
        'pFiltros
        '
        Me.pFiltros.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pFiltros.Controls.Add(Me.xAnio)
        Me.pFiltros.Controls.Add(Me.Label9)
        Me.pFiltros.Controls.Add(Me.xMostrarMes)
        Me.pFiltros.Controls.Add(Me.xEstatus)
        Me.pFiltros.Controls.Add(Me.Label1)
        Me.pFiltros.Controls.Add(Me.xClinica)
        Me.pFiltros.Controls.Add(Me.Label6)
        Me.pFiltros.Controls.Add(Me.xMes)
        Me.pFiltros.Controls.Add(Me.Label2)
        Me.pFiltros.Dock = System.Windows.Forms.DockStyle.Top
        Me.pFiltros.Location = New System.Drawing.Point(0, 48)
        Me.pFiltros.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.pFiltros.Name = "pFiltros"
        Me.pFiltros.Size = New System.Drawing.Size(1312, 124)
        Me.pFiltros.TabIndex = 1
        '
        'xAnio
        '
        Me.xAnio.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.xAnio.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.xAnio.FormattingEnabled = True
        Me.xAnio.Items.AddRange(New Object() {"2024", "2025", "2026"})
        Me.xAnio.Location = New System.Drawing.Point(11, 39)
        Me.xAnio.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.xAnio.Name = "xAnio"
        Me.xAnio.Size = New System.Drawing.Size(95, 24)
        Me.xAnio.TabIndex = 16
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(25, 7)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(60, 23)
        Me.Label9.TabIndex = 17
        Me.Label9.Text = "Año"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'xMostrarMes
        '
        Me.xMostrarMes.BackColor = System.Drawing.Color.DarkGray
        Me.xMostrarMes.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.xMostrarMes.Location = New System.Drawing.Point(11, 69)
        Me.xMostrarMes.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.xMostrarMes.Name = "xMostrarMes"
        Me.xMostrarMes.Size = New System.Drawing.Size(819, 41)
        Me.xMostrarMes.TabIndex = 15
        Me.xMostrarMes.Text = "Mostrar"
        Me.xMostrarMes.UseVisualStyleBackColor = False
        '
        'xEstatus
        '
        Me.xEstatus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.xEstatus.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.xEstatus.FormattingEnabled = True
        Me.xEstatus.Items.AddRange(New Object() {"OG", "DESCANSO", "VACANTE", "VACACIONES", "BLOQUEADA", "LIBRES", "TODO"})
        Me.xEstatus.Location = New System.Drawing.Point(673, 39)
        Me.xEstatus.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.xEstatus.Name = "xEstatus"
        Me.xEstatus.Size = New System.Drawing.Size(155, 24)
        Me.xEstatus.TabIndex = 13
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(673, 7)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(133, 23)
        Me.Label1.TabIndex = 14
        Me.Label1.Text = "Status"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'xClinica
        '
        Me.xClinica.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.xClinica.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.xClinica.FormattingEnabled = True
        Me.xClinica.Items.AddRange(New Object() {"XOCHIMILCO", "LINDAVISTA", "MIXCOAC", "CENTRO", "IZTAPALAPA", "TODAS"})
        Me.xClinica.Location = New System.Drawing.Point(293, 39)
        Me.xClinica.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.xClinica.Name = "xClinica"
        Me.xClinica.Size = New System.Drawing.Size(155, 24)
        Me.xClinica.TabIndex = 11
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(293, 7)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(133, 23)
        Me.Label6.TabIndex = 12
        Me.Label6.Text = "Clínica"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'xMes
        '
        Me.xMes.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.xMes.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.xMes.FormattingEnabled = True
        Me.xMes.Items.AddRange(New Object() {"ENERO", "FEBRERO", "MARZO", "ABRIL", "MAYO", "JUNIO", "JULIO", "AGOSTO", "SEPTIEMBRE", "OCTUBRE", "NOVIEMBRE", "DICIEMBRE"})
        Me.xMes.Location = New System.Drawing.Point(128, 39)
        Me.xMes.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.xMes.Name = "xMes"
        Me.xMes.Size = New System.Drawing.Size(155, 24)
        Me.xMes.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(128, 7)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(133, 23)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Mes"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pLista
        '
        Me.pLista.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.pLista.Controls.Add(Me.xLista)
        Me.pLista.Location = New System.Drawing.Point(4, 158)
        Me.pLista.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.pLista.Name = "pLista"
        Me.pLista.Size = New System.Drawing.Size(1308, 884)
        Me.pLista.TabIndex = 2
        '
        'xLista
        '
        Me.xLista.AllowUserToAddRows = False
        Me.xLista.AllowUserToDeleteRows = False
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.xLista.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.xLista.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.xLista.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Fecha, Me.Dia, Me.NombreDia, Me.totalespacios, Me.Asignadas, Me.disponibles})
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.xLista.DefaultCellStyle = DataGridViewCellStyle2
        Me.xLista.Location = New System.Drawing.Point(0, 0)
        Me.xLista.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.xLista.MultiSelect = False
        Me.xLista.Name = "xLista"
        Me.xLista.ReadOnly = True
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.xLista.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.xLista.RowHeadersWidth = 51
        Me.xLista.RowTemplate.Height = 24
        Me.xLista.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.xLista.Size = New System.Drawing.Size(803, 645)
        Me.xLista.TabIndex = 1
        '
        'Fecha
        '
        Me.Fecha.Frozen = True
        Me.Fecha.HeaderText = "Fecha"
        Me.Fecha.MinimumWidth = 6
        Me.Fecha.Name = "Fecha"
        Me.Fecha.ReadOnly = True
        Me.Fecha.Width = 125
        '
        'Dia
        '
        Me.Dia.Frozen = True
        Me.Dia.HeaderText = "dia"
        Me.Dia.MinimumWidth = 6
        Me.Dia.Name = "Dia"
        Me.Dia.ReadOnly = True
        Me.Dia.Width = 125
        '
        'NombreDia
        '
        Me.NombreDia.Frozen = True
        Me.NombreDia.HeaderText = "nombredia"
        Me.NombreDia.MinimumWidth = 6
        Me.NombreDia.Name = "NombreDia"
        Me.NombreDia.ReadOnly = True
        Me.NombreDia.Width = 125
        '
        'totalespacios
        '
        Me.totalespacios.Frozen = True
        Me.totalespacios.HeaderText = "Disponibles"
        Me.totalespacios.MinimumWidth = 6
        Me.totalespacios.Name = "totalespacios"
        Me.totalespacios.ReadOnly = True
        Me.totalespacios.Width = 125
        '
        'Asignadas
        '
        Me.Asignadas.Frozen = True
        Me.Asignadas.HeaderText = "asignadas"
        Me.Asignadas.MinimumWidth = 6
        Me.Asignadas.Name = "Asignadas"
        Me.Asignadas.ReadOnly = True
        Me.Asignadas.Width = 125
        '
        'disponibles
        '
        Me.disponibles.Frozen = True
        Me.disponibles.HeaderText = "libres"
        Me.disponibles.MinimumWidth = 6
        Me.disponibles.Name = "disponibles"
        Me.disponibles.ReadOnly = True
        Me.disponibles.Width = 125
        '
        'FrmCuentaEspacios
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DarkGray
        Me.ClientSize = New System.Drawing.Size(1312, 1054)
        Me.Controls.Add(Me.pLista)
        Me.Controls.Add(Me.pFiltros)
        Me.Controls.Add(Me.xBarraMenus)
        Me.MainMenuStrip = Me.xBarraMenus
        Me.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Name = "FrmCuentaEspacios"
        Me.Text = "Conteo de Espacios"
        Me.xBarraMenus.ResumeLayout(False)
        Me.xBarraMenus.PerformLayout()
        Me.pFiltros.ResumeLayout(False)
        Me.pLista.ResumeLayout(False)
        CType(Me.xLista, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents xBarraMenus As MenuStrip
    Friend WithEvents MnuSalir As ToolStripMenuItem
    Friend WithEvents pFiltros As Panel
    Friend WithEvents xMes As ComboBox
    Friend WithEvents Label2 As Label
    Friend WithEvents xClinica As ComboBox
    Friend WithEvents Label6 As Label
    Friend WithEvents xEstatus As ComboBox
    Friend WithEvents Label1 As Label
    Friend WithEvents xMostrarMes As Button
    Friend WithEvents pLista As Panel
    Friend WithEvents xLista As DataGridView
    Friend WithEvents xAnio As ComboBox
    Friend WithEvents Label9 As Label
    Friend WithEvents Fecha As DataGridViewTextBoxColumn
    Friend WithEvents Dia As DataGridViewTextBoxColumn
    Friend WithEvents NombreDia As DataGridViewTextBoxColumn
    Friend WithEvents totalespacios As DataGridViewTextBoxColumn
    Friend WithEvents Asignadas As DataGridViewTextBoxColumn
    Friend WithEvents disponibles As DataGridViewTextBoxColumn
End Class
