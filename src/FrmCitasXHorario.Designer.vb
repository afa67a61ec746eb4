<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmCitasXHorario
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
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.pScorePeriodo = New System.Windows.Forms.Panel()
        Me.xFiltroCubiculos = New System.Windows.Forms.CheckBox()
        Me.pCubiculos = New System.Windows.Forms.Panel()
        Me.xCub4 = New System.Windows.Forms.CheckBox()
        Me.xCub3 = New System.Windows.Forms.CheckBox()
        Me.xCub2 = New System.Windows.Forms.CheckBox()
        Me.xCub1 = New System.Windows.Forms.CheckBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.xSucursal = New System.Windows.Forms.ComboBox()
        Me.xMostrar = New System.Windows.Forms.Button()
        Me.xFecha_desde = New System.Windows.Forms.DateTimePicker()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.xFecha_Hasta = New System.Windows.Forms.DateTimePicker()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.xTabScore = New System.Windows.Forms.TabControl()
        Me.xScoreSolicitadas = New System.Windows.Forms.TabPage()
        Me.xListaSolicitadas = New System.Windows.Forms.DataGridView()
        Me.CLINICA_S = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CUBICULO_S = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RANGO1_S = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RANGO2_S = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RANGO3_S = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TOTAL_S = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.lblScoreMensajeCC = New System.Windows.Forms.Label()
        Me.pScorePeriodo.SuspendLayout()
        Me.pCubiculos.SuspendLayout()
        Me.xTabScore.SuspendLayout()
        Me.xScoreSolicitadas.SuspendLayout()
        CType(Me.xListaSolicitadas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pScorePeriodo
        '
        Me.pScorePeriodo.Controls.Add(Me.xFiltroCubiculos)
        Me.pScorePeriodo.Controls.Add(Me.pCubiculos)
        Me.pScorePeriodo.Controls.Add(Me.Label4)
        Me.pScorePeriodo.Controls.Add(Me.xSucursal)
        Me.pScorePeriodo.Controls.Add(Me.xMostrar)
        Me.pScorePeriodo.Controls.Add(Me.xFecha_desde)
        Me.pScorePeriodo.Controls.Add(Me.Label13)
        Me.pScorePeriodo.Controls.Add(Me.xFecha_Hasta)
        Me.pScorePeriodo.Controls.Add(Me.Label15)
        Me.pScorePeriodo.Dock = System.Windows.Forms.DockStyle.Top
        Me.pScorePeriodo.Location = New System.Drawing.Point(0, 0)
        Me.pScorePeriodo.Margin = New System.Windows.Forms.Padding(2)
        Me.pScorePeriodo.Name = "pScorePeriodo"
        Me.pScorePeriodo.Size = New System.Drawing.Size(576, 71)
        Me.pScorePeriodo.TabIndex = 26
        '
        'xFiltroCubiculos
        '
        Me.xFiltroCubiculos.AutoSize = True
        Me.xFiltroCubiculos.Location = New System.Drawing.Point(436, 5)
        Me.xFiltroCubiculos.Name = "xFiltroCubiculos"
        Me.xFiltroCubiculos.Size = New System.Drawing.Size(93, 17)
        Me.xFiltroCubiculos.TabIndex = 59
        Me.xFiltroCubiculos.Text = "Por Cubículos"
        Me.xFiltroCubiculos.UseVisualStyleBackColor = True
        '
        'pCubiculos
        '
        Me.pCubiculos.Controls.Add(Me.xCub4)
        Me.pCubiculos.Controls.Add(Me.xCub3)
        Me.pCubiculos.Controls.Add(Me.xCub2)
        Me.pCubiculos.Controls.Add(Me.xCub1)
        Me.pCubiculos.Location = New System.Drawing.Point(433, 28)
        Me.pCubiculos.Name = "pCubiculos"
        Me.pCubiculos.Size = New System.Drawing.Size(116, 40)
        Me.pCubiculos.TabIndex = 58
        Me.pCubiculos.Visible = False
        '
        'xCub4
        '
        Me.xCub4.AutoSize = True
        Me.xCub4.Location = New System.Drawing.Point(81, 20)
        Me.xCub4.Name = "xCub4"
        Me.xCub4.Size = New System.Drawing.Size(32, 17)
        Me.xCub4.TabIndex = 59
        Me.xCub4.Text = "4"
        Me.xCub4.UseVisualStyleBackColor = True
        '
        'xCub3
        '
        Me.xCub3.AutoSize = True
        Me.xCub3.Location = New System.Drawing.Point(81, 3)
        Me.xCub3.Name = "xCub3"
        Me.xCub3.Size = New System.Drawing.Size(32, 17)
        Me.xCub3.TabIndex = 58
        Me.xCub3.Text = "3"
        Me.xCub3.UseVisualStyleBackColor = True
        '
        'xCub2
        '
        Me.xCub2.AutoSize = True
        Me.xCub2.Location = New System.Drawing.Point(3, 19)
        Me.xCub2.Name = "xCub2"
        Me.xCub2.Size = New System.Drawing.Size(32, 17)
        Me.xCub2.TabIndex = 57
        Me.xCub2.Text = "2"
        Me.xCub2.UseVisualStyleBackColor = True
        '
        'xCub1
        '
        Me.xCub1.AutoSize = True
        Me.xCub1.Location = New System.Drawing.Point(3, 3)
        Me.xCub1.Name = "xCub1"
        Me.xCub1.Size = New System.Drawing.Size(32, 17)
        Me.xCub1.TabIndex = 56
        Me.xCub1.Text = "1"
        Me.xCub1.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(247, 8)
        Me.Label4.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(40, 13)
        Me.Label4.TabIndex = 53
        Me.Label4.Text = "Clínica"
        Me.Label4.Visible = False
        '
        'xSucursal
        '
        Me.xSucursal.BackColor = System.Drawing.Color.White
        Me.xSucursal.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.xSucursal.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xSucursal.FormattingEnabled = True
        Me.xSucursal.Items.AddRange(New Object() {"XOCHIMILCO", "LINDAVISTA", "CENTRO", "MIXCOAC", "IZTAPALAPA", "TODAS"})
        Me.xSucursal.Location = New System.Drawing.Point(290, 3)
        Me.xSucursal.Margin = New System.Windows.Forms.Padding(2)
        Me.xSucursal.Name = "xSucursal"
        Me.xSucursal.Size = New System.Drawing.Size(128, 21)
        Me.xSucursal.TabIndex = 52
        Me.xSucursal.Visible = False
        '
        'xMostrar
        '
        Me.xMostrar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.xMostrar.Location = New System.Drawing.Point(28, 28)
        Me.xMostrar.Margin = New System.Windows.Forms.Padding(2)
        Me.xMostrar.Name = "xMostrar"
        Me.xMostrar.Size = New System.Drawing.Size(390, 37)
        Me.xMostrar.TabIndex = 19
        Me.xMostrar.Text = "&Mostrar"
        Me.xMostrar.UseVisualStyleBackColor = True
        '
        'xFecha_desde
        '
        Me.xFecha_desde.CustomFormat = "dd-MM-yyyy"
        Me.xFecha_desde.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.xFecha_desde.Location = New System.Drawing.Point(28, 3)
        Me.xFecha_desde.Margin = New System.Windows.Forms.Padding(2)
        Me.xFecha_desde.Name = "xFecha_desde"
        Me.xFecha_desde.Size = New System.Drawing.Size(97, 20)
        Me.xFecha_desde.TabIndex = 15
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(5, 6)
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
        Me.xFecha_Hasta.Location = New System.Drawing.Point(145, 4)
        Me.xFecha_Hasta.Margin = New System.Windows.Forms.Padding(2)
        Me.xFecha_Hasta.Name = "xFecha_Hasta"
        Me.xFecha_Hasta.Size = New System.Drawing.Size(97, 20)
        Me.xFecha_Hasta.TabIndex = 17
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(128, 6)
        Me.Label15.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(16, 13)
        Me.Label15.TabIndex = 18
        Me.Label15.Text = "Al"
        '
        'xTabScore
        '
        Me.xTabScore.Controls.Add(Me.xScoreSolicitadas)
        Me.xTabScore.Location = New System.Drawing.Point(0, 75)
        Me.xTabScore.Margin = New System.Windows.Forms.Padding(2)
        Me.xTabScore.Name = "xTabScore"
        Me.xTabScore.SelectedIndex = 0
        Me.xTabScore.Size = New System.Drawing.Size(566, 658)
        Me.xTabScore.TabIndex = 27
        '
        'xScoreSolicitadas
        '
        Me.xScoreSolicitadas.Controls.Add(Me.xListaSolicitadas)
        Me.xScoreSolicitadas.Controls.Add(Me.lblScoreMensajeCC)
        Me.xScoreSolicitadas.Location = New System.Drawing.Point(4, 22)
        Me.xScoreSolicitadas.Margin = New System.Windows.Forms.Padding(2)
        Me.xScoreSolicitadas.Name = "xScoreSolicitadas"
        Me.xScoreSolicitadas.Padding = New System.Windows.Forms.Padding(2)
        Me.xScoreSolicitadas.Size = New System.Drawing.Size(558, 632)
        Me.xScoreSolicitadas.TabIndex = 1
        Me.xScoreSolicitadas.Text = "SOLICITADAS"
        Me.xScoreSolicitadas.UseVisualStyleBackColor = True
        '
        'xListaSolicitadas
        '
        Me.xListaSolicitadas.AllowUserToAddRows = False
        Me.xListaSolicitadas.AllowUserToDeleteRows = False
        Me.xListaSolicitadas.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.DisplayedCells
        Me.xListaSolicitadas.BackgroundColor = System.Drawing.Color.Silver
        Me.xListaSolicitadas.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.xListaSolicitadas.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.CLINICA_S, Me.CUBICULO_S, Me.RANGO1_S, Me.RANGO2_S, Me.RANGO3_S, Me.TOTAL_S})
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.xListaSolicitadas.DefaultCellStyle = DataGridViewCellStyle3
        Me.xListaSolicitadas.Dock = System.Windows.Forms.DockStyle.Top
        Me.xListaSolicitadas.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.xListaSolicitadas.GridColor = System.Drawing.Color.Gainsboro
        Me.xListaSolicitadas.Location = New System.Drawing.Point(2, 2)
        Me.xListaSolicitadas.Margin = New System.Windows.Forms.Padding(2)
        Me.xListaSolicitadas.MultiSelect = False
        Me.xListaSolicitadas.Name = "xListaSolicitadas"
        Me.xListaSolicitadas.ReadOnly = True
        Me.xListaSolicitadas.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.Sunken
        Me.xListaSolicitadas.RowHeadersVisible = False
        Me.xListaSolicitadas.RowHeadersWidth = 51
        Me.xListaSolicitadas.RowTemplate.Height = 24
        Me.xListaSolicitadas.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.xListaSolicitadas.Size = New System.Drawing.Size(554, 589)
        Me.xListaSolicitadas.TabIndex = 24
        '
        'CLINICA_S
        '
        Me.CLINICA_S.HeaderText = "CLINICA"
        Me.CLINICA_S.MinimumWidth = 6
        Me.CLINICA_S.Name = "CLINICA_S"
        Me.CLINICA_S.ReadOnly = True
        Me.CLINICA_S.Width = 73
        '
        'CUBICULO_S
        '
        Me.CUBICULO_S.HeaderText = "CUBICULO"
        Me.CUBICULO_S.Name = "CUBICULO_S"
        Me.CUBICULO_S.ReadOnly = True
        Me.CUBICULO_S.Width = 86
        '
        'RANGO1_S
        '
        Me.RANGO1_S.HeaderText = "7a9"
        Me.RANGO1_S.MinimumWidth = 6
        Me.RANGO1_S.Name = "RANGO1_S"
        Me.RANGO1_S.ReadOnly = True
        Me.RANGO1_S.Width = 50
        '
        'RANGO2_S
        '
        Me.RANGO2_S.HeaderText = "9a6"
        Me.RANGO2_S.Name = "RANGO2_S"
        Me.RANGO2_S.ReadOnly = True
        Me.RANGO2_S.Width = 50
        '
        'RANGO3_S
        '
        Me.RANGO3_S.HeaderText = "6a9"
        Me.RANGO3_S.Name = "RANGO3_S"
        Me.RANGO3_S.ReadOnly = True
        Me.RANGO3_S.Width = 50
        '
        'TOTAL_S
        '
        Me.TOTAL_S.HeaderText = "TOTAL"
        Me.TOTAL_S.MinimumWidth = 6
        Me.TOTAL_S.Name = "TOTAL_S"
        Me.TOTAL_S.ReadOnly = True
        Me.TOTAL_S.Width = 67
        '
        'lblScoreMensajeCC
        '
        Me.lblScoreMensajeCC.BackColor = System.Drawing.Color.Beige
        Me.lblScoreMensajeCC.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblScoreMensajeCC.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblScoreMensajeCC.Location = New System.Drawing.Point(2, 593)
        Me.lblScoreMensajeCC.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblScoreMensajeCC.Name = "lblScoreMensajeCC"
        Me.lblScoreMensajeCC.Size = New System.Drawing.Size(554, 37)
        Me.lblScoreMensajeCC.TabIndex = 23
        Me.lblScoreMensajeCC.Text = "Score de Citas"
        '
        'FrmCitasXHorario
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DarkGray
        Me.ClientSize = New System.Drawing.Size(576, 735)
        Me.Controls.Add(Me.xTabScore)
        Me.Controls.Add(Me.pScorePeriodo)
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.Name = "FrmCitasXHorario"
        Me.Text = "CITAS"
        Me.pScorePeriodo.ResumeLayout(False)
        Me.pScorePeriodo.PerformLayout()
        Me.pCubiculos.ResumeLayout(False)
        Me.pCubiculos.PerformLayout()
        Me.xTabScore.ResumeLayout(False)
        Me.xScoreSolicitadas.ResumeLayout(False)
        CType(Me.xListaSolicitadas, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pScorePeriodo As Panel
    Friend WithEvents xMostrar As Button
    Friend WithEvents xFecha_desde As DateTimePicker
    Friend WithEvents Label13 As Label
    Friend WithEvents xFecha_Hasta As DateTimePicker
    Friend WithEvents Label15 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents xSucursal As ComboBox
    Friend WithEvents xTabScore As TabControl
    Friend WithEvents xScoreSolicitadas As TabPage
    Friend WithEvents lblScoreMensajeCC As Label
    Friend WithEvents pCubiculos As Panel
    Friend WithEvents xCub4 As CheckBox
    Friend WithEvents xCub3 As CheckBox
    Friend WithEvents xCub2 As CheckBox
    Friend WithEvents xCub1 As CheckBox
    Friend WithEvents xFiltroCubiculos As CheckBox
    Friend WithEvents xListaSolicitadas As DataGridView
    Friend WithEvents CLINICA_S As DataGridViewTextBoxColumn
    Friend WithEvents CUBICULO_S As DataGridViewTextBoxColumn
    Friend WithEvents RANGO1_S As DataGridViewTextBoxColumn
    Friend WithEvents RANGO2_S As DataGridViewTextBoxColumn
    Friend WithEvents RANGO3_S As DataGridViewTextBoxColumn
    Friend WithEvents TOTAL_S As DataGridViewTextBoxColumn
End Class
