<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmEspaciosOcupados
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.pScorePeriodo = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.xClinica = New System.Windows.Forms.ComboBox()
        Me.xEspecialidad = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.xDentista = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.xScore = New System.Windows.Forms.Button()
        Me.xFecha_desde = New System.Windows.Forms.DateTimePicker()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.xFecha_Hasta = New System.Windows.Forms.DateTimePicker()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.xLista = New System.Windows.Forms.DataGridView()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lblEncabezado = New System.Windows.Forms.Label()
        Me.Fecha = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clinica = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Especialidad = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Especialista = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.totalespacios = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.pScorePeriodo.SuspendLayout()
        CType(Me.xLista, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pScorePeriodo
        '
        Me.pScorePeriodo.Controls.Add(Me.lblEncabezado)
        Me.pScorePeriodo.Controls.Add(Me.Label2)
        Me.pScorePeriodo.Controls.Add(Me.Label1)
        Me.pScorePeriodo.Controls.Add(Me.xClinica)
        Me.pScorePeriodo.Controls.Add(Me.xEspecialidad)
        Me.pScorePeriodo.Controls.Add(Me.Label7)
        Me.pScorePeriodo.Controls.Add(Me.xDentista)
        Me.pScorePeriodo.Controls.Add(Me.Label8)
        Me.pScorePeriodo.Controls.Add(Me.xScore)
        Me.pScorePeriodo.Controls.Add(Me.xFecha_desde)
        Me.pScorePeriodo.Controls.Add(Me.Label13)
        Me.pScorePeriodo.Controls.Add(Me.xFecha_Hasta)
        Me.pScorePeriodo.Controls.Add(Me.Label15)
        Me.pScorePeriodo.Dock = System.Windows.Forms.DockStyle.Top
        Me.pScorePeriodo.Location = New System.Drawing.Point(0, 0)
        Me.pScorePeriodo.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.pScorePeriodo.Name = "pScorePeriodo"
        Me.pScorePeriodo.Size = New System.Drawing.Size(1018, 152)
        Me.pScorePeriodo.TabIndex = 23
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(398, 35)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(85, 19)
        Me.Label1.TabIndex = 62
        Me.Label1.Text = "Clínica"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'xClinica
        '
        Me.xClinica.BackColor = System.Drawing.Color.White
        Me.xClinica.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.xClinica.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.xClinica.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xClinica.FormattingEnabled = True
        Me.xClinica.Items.AddRange(New Object() {"XOCHIMILCO", "LINDAVISTA", "CENTRO", "MIXCOAC", "IZTAPALAPA", "TODAS"})
        Me.xClinica.Location = New System.Drawing.Point(351, 56)
        Me.xClinica.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.xClinica.Name = "xClinica"
        Me.xClinica.Size = New System.Drawing.Size(203, 26)
        Me.xClinica.TabIndex = 61
        '
        'xEspecialidad
        '
        Me.xEspecialidad.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.xEspecialidad.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.xEspecialidad.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xEspecialidad.FormattingEnabled = True
        Me.xEspecialidad.Items.AddRange(New Object() {"ENDODONCIA", "PEDIATRIA", "PERIODONCIA", "PROTESIS", "CX", "ORTODONCIA", "PATOLOGÍA", "TODAS"})
        Me.xEspecialidad.Location = New System.Drawing.Point(560, 56)
        Me.xEspecialidad.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.xEspecialidad.Name = "xEspecialidad"
        Me.xEspecialidad.Size = New System.Drawing.Size(215, 26)
        Me.xEspecialidad.TabIndex = 57
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(600, 36)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(101, 18)
        Me.Label7.TabIndex = 58
        Me.Label7.Text = "Especialidad"
        '
        'xDentista
        '
        Me.xDentista.BackColor = System.Drawing.Color.Gainsboro
        Me.xDentista.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.xDentista.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.xDentista.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xDentista.ForeColor = System.Drawing.Color.Black
        Me.xDentista.FormattingEnabled = True
        Me.xDentista.Location = New System.Drawing.Point(789, 56)
        Me.xDentista.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.xDentista.Name = "xDentista"
        Me.xDentista.Size = New System.Drawing.Size(213, 26)
        Me.xDentista.TabIndex = 59
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(846, 36)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(93, 18)
        Me.Label8.TabIndex = 60
        Me.Label8.Text = "Especialista"
        '
        'xScore
        '
        Me.xScore.BackColor = System.Drawing.Color.Silver
        Me.xScore.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.xScore.Location = New System.Drawing.Point(145, 92)
        Me.xScore.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.xScore.Name = "xScore"
        Me.xScore.Size = New System.Drawing.Size(746, 47)
        Me.xScore.TabIndex = 19
        Me.xScore.Text = "&Refresh"
        Me.xScore.UseVisualStyleBackColor = False
        '
        'xFecha_desde
        '
        Me.xFecha_desde.CustomFormat = "dd-MM-yyyy"
        Me.xFecha_desde.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xFecha_desde.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.xFecha_desde.Location = New System.Drawing.Point(57, 58)
        Me.xFecha_desde.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.xFecha_desde.Name = "xFecha_desde"
        Me.xFecha_desde.Size = New System.Drawing.Size(127, 24)
        Me.xFecha_desde.TabIndex = 15
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(12, 63)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(30, 18)
        Me.Label13.TabIndex = 16
        Me.Label13.Text = "Del"
        '
        'xFecha_Hasta
        '
        Me.xFecha_Hasta.CustomFormat = "dd-MM-yyyy"
        Me.xFecha_Hasta.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xFecha_Hasta.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.xFecha_Hasta.Location = New System.Drawing.Point(216, 58)
        Me.xFecha_Hasta.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.xFecha_Hasta.Name = "xFecha_Hasta"
        Me.xFecha_Hasta.Size = New System.Drawing.Size(129, 24)
        Me.xFecha_Hasta.TabIndex = 17
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(190, 59)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(20, 18)
        Me.Label15.TabIndex = 18
        Me.Label15.Text = "Al"
        '
        'xLista
        '
        Me.xLista.AllowUserToAddRows = False
        Me.xLista.AllowUserToDeleteRows = False
        Me.xLista.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.DisplayedCells
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.xLista.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.xLista.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.xLista.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Fecha, Me.clinica, Me.Especialidad, Me.Especialista, Me.totalespacios})
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.xLista.DefaultCellStyle = DataGridViewCellStyle2
        Me.xLista.Location = New System.Drawing.Point(0, 156)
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
        Me.xLista.Size = New System.Drawing.Size(1014, 817)
        Me.xLista.TabIndex = 24
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(158, 35)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(85, 19)
        Me.Label2.TabIndex = 63
        Me.Label2.Text = "Periodo"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblEncabezado
        '
        Me.lblEncabezado.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblEncabezado.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblEncabezado.Font = New System.Drawing.Font("Microsoft Sans Serif", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEncabezado.ForeColor = System.Drawing.Color.Blue
        Me.lblEncabezado.Location = New System.Drawing.Point(0, 0)
        Me.lblEncabezado.Name = "lblEncabezado"
        Me.lblEncabezado.Size = New System.Drawing.Size(1018, 36)
        Me.lblEncabezado.TabIndex = 64
        Me.lblEncabezado.Text = "CONSULTANDO"
        Me.lblEncabezado.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Fecha
        '
        Me.Fecha.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells
        DataGridViewCellStyle4.Format = "D"
        DataGridViewCellStyle4.NullValue = Nothing
        Me.Fecha.DefaultCellStyle = DataGridViewCellStyle4
        Me.Fecha.Frozen = True
        Me.Fecha.HeaderText = "Fecha"
        Me.Fecha.MinimumWidth = 6
        Me.Fecha.Name = "Fecha"
        Me.Fecha.ReadOnly = True
        Me.Fecha.Width = 76
        '
        'clinica
        '
        Me.clinica.Frozen = True
        Me.clinica.HeaderText = "Clínica"
        Me.clinica.MinimumWidth = 6
        Me.clinica.Name = "clinica"
        Me.clinica.ReadOnly = True
        Me.clinica.Width = 78
        '
        'Especialidad
        '
        Me.Especialidad.Frozen = True
        Me.Especialidad.HeaderText = "Especialidad"
        Me.Especialidad.MinimumWidth = 6
        Me.Especialidad.Name = "Especialidad"
        Me.Especialidad.ReadOnly = True
        Me.Especialidad.Width = 117
        '
        'Especialista
        '
        Me.Especialista.Frozen = True
        Me.Especialista.HeaderText = "Especialista"
        Me.Especialista.MinimumWidth = 6
        Me.Especialista.Name = "Especialista"
        Me.Especialista.ReadOnly = True
        Me.Especialista.Width = 112
        '
        'totalespacios
        '
        Me.totalespacios.Frozen = True
        Me.totalespacios.HeaderText = "Disponibles"
        Me.totalespacios.MinimumWidth = 6
        Me.totalespacios.Name = "totalespacios"
        Me.totalespacios.ReadOnly = True
        Me.totalespacios.Width = 110
        '
        'FrmEspaciosOcupados
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DarkGray
        Me.ClientSize = New System.Drawing.Size(1018, 984)
        Me.Controls.Add(Me.xLista)
        Me.Controls.Add(Me.pScorePeriodo)
        Me.Name = "FrmEspaciosOcupados"
        Me.Text = "FrmEspaciosOcupados"
        Me.pScorePeriodo.ResumeLayout(False)
        Me.pScorePeriodo.PerformLayout()
        CType(Me.xLista, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents pScorePeriodo As Panel
    Friend WithEvents xScore As Button
    Friend WithEvents xFecha_desde As DateTimePicker
    Friend WithEvents Label13 As Label
    Friend WithEvents xFecha_Hasta As DateTimePicker
    Friend WithEvents Label15 As Label
    Friend WithEvents xEspecialidad As ComboBox
    Friend WithEvents Label7 As Label
    Friend WithEvents xDentista As ComboBox
    Friend WithEvents Label8 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents xClinica As ComboBox
    Friend WithEvents xLista As DataGridView
    Friend WithEvents Label2 As Label
    Friend WithEvents lblEncabezado As Label
    Friend WithEvents Fecha As DataGridViewTextBoxColumn
    Friend WithEvents clinica As DataGridViewTextBoxColumn
    Friend WithEvents Especialidad As DataGridViewTextBoxColumn
    Friend WithEvents Especialista As DataGridViewTextBoxColumn
    Friend WithEvents totalespacios As DataGridViewTextBoxColumn
End Class
