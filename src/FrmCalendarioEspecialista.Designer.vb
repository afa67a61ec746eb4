<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FrmCalendarioEspecialista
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.panelFiltro = New System.Windows.Forms.Panel()
        Me.xMostrar = New System.Windows.Forms.Button()
        Me.xMesSel = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.xAñoSel = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.xEspecialidad = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.xEspecialista = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.panelCalendario = New System.Windows.Forms.Panel()
        Me.xCalendarioSemanal = New System.Windows.Forms.DataGridView()
        Me.xDiasSemana = New System.Windows.Forms.DataGridView()
        Me.LUNES = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MARTES = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MIERCOLES = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.JUEVES = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.VIERNES = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SABADO = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DOMINGO = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.panelFiltro.SuspendLayout()
        Me.panelCalendario.SuspendLayout()
        CType(Me.xCalendarioSemanal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.xDiasSemana, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'panelFiltro
        '
        Me.panelFiltro.Controls.Add(Me.xMostrar)
        Me.panelFiltro.Controls.Add(Me.xMesSel)
        Me.panelFiltro.Controls.Add(Me.Label2)
        Me.panelFiltro.Controls.Add(Me.xAñoSel)
        Me.panelFiltro.Controls.Add(Me.Label1)
        Me.panelFiltro.Controls.Add(Me.xEspecialidad)
        Me.panelFiltro.Controls.Add(Me.Label7)
        Me.panelFiltro.Controls.Add(Me.xEspecialista)
        Me.panelFiltro.Controls.Add(Me.Label8)
        Me.panelFiltro.Dock = System.Windows.Forms.DockStyle.Top
        Me.panelFiltro.Location = New System.Drawing.Point(0, 0)
        Me.panelFiltro.Name = "panelFiltro"
        Me.panelFiltro.Size = New System.Drawing.Size(1470, 68)
        Me.panelFiltro.TabIndex = 0
        '
        'xMostrar
        '
        Me.xMostrar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.xMostrar.Location = New System.Drawing.Point(836, 11)
        Me.xMostrar.Margin = New System.Windows.Forms.Padding(2)
        Me.xMostrar.Name = "xMostrar"
        Me.xMostrar.Size = New System.Drawing.Size(284, 37)
        Me.xMostrar.TabIndex = 65
        Me.xMostrar.Text = "&Mostrar"
        Me.xMostrar.UseVisualStyleBackColor = True
        '
        'xMesSel
        '
        Me.xMesSel.BackColor = System.Drawing.Color.Gainsboro
        Me.xMesSel.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.xMesSel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.xMesSel.ForeColor = System.Drawing.Color.Black
        Me.xMesSel.FormattingEnabled = True
        Me.xMesSel.Items.AddRange(New Object() {"ENERO", "FEBRERO", "MARZO", "ABRIL", "MAYO", "JUNIO", "JULIO", "AGOSTO", "SEPTIEMBRE", "OCTUBRE", "NOVIEMBRE", "DICIEMBRE"})
        Me.xMesSel.Location = New System.Drawing.Point(656, 19)
        Me.xMesSel.Margin = New System.Windows.Forms.Padding(2)
        Me.xMesSel.Name = "xMesSel"
        Me.xMesSel.Size = New System.Drawing.Size(161, 21)
        Me.xMesSel.TabIndex = 63
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(626, 25)
        Me.Label2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(73, 15)
        Me.Label2.TabIndex = 64
        Me.Label2.Text = "Mes"
        '
        'xAñoSel
        '
        Me.xAñoSel.BackColor = System.Drawing.Color.Gainsboro
        Me.xAñoSel.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.xAñoSel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.xAñoSel.ForeColor = System.Drawing.Color.Black
        Me.xAñoSel.FormattingEnabled = True
        Me.xAñoSel.Items.AddRange(New Object() {"2024", "2025", "2026"})
        Me.xAñoSel.Location = New System.Drawing.Point(514, 19)
        Me.xAñoSel.Margin = New System.Windows.Forms.Padding(2)
        Me.xAñoSel.Name = "xAñoSel"
        Me.xAñoSel.Size = New System.Drawing.Size(111, 21)
        Me.xAñoSel.TabIndex = 61
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(486, 25)
        Me.Label1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(36, 15)
        Me.Label1.TabIndex = 62
        Me.Label1.Text = "Año"
        '
        'xEspecialidad
        '
        Me.xEspecialidad.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.xEspecialidad.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.xEspecialidad.FormattingEnabled = True
        Me.xEspecialidad.Items.AddRange(New Object() {"ENDODONCIA", "PEDIATRIA", "PERIODONCIA", "PROTESIS", "CX", "ORTODONCIA"})
        Me.xEspecialidad.Location = New System.Drawing.Point(74, 19)
        Me.xEspecialidad.Margin = New System.Windows.Forms.Padding(2)
        Me.xEspecialidad.Name = "xEspecialidad"
        Me.xEspecialidad.Size = New System.Drawing.Size(162, 21)
        Me.xEspecialidad.TabIndex = 57
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(2, 25)
        Me.Label7.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(100, 15)
        Me.Label7.TabIndex = 58
        Me.Label7.Text = "Especialidad"
        '
        'xEspecialista
        '
        Me.xEspecialista.BackColor = System.Drawing.Color.Gainsboro
        Me.xEspecialista.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.xEspecialista.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.xEspecialista.ForeColor = System.Drawing.Color.Black
        Me.xEspecialista.FormattingEnabled = True
        Me.xEspecialista.Location = New System.Drawing.Point(318, 19)
        Me.xEspecialista.Margin = New System.Windows.Forms.Padding(2)
        Me.xEspecialista.Name = "xEspecialista"
        Me.xEspecialista.Size = New System.Drawing.Size(161, 21)
        Me.xEspecialista.TabIndex = 59
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(250, 25)
        Me.Label8.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(73, 15)
        Me.Label8.TabIndex = 60
        Me.Label8.Text = "Especialista"
        '
        'panelCalendario
        '
        Me.panelCalendario.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.panelCalendario.Controls.Add(Me.xCalendarioSemanal)
        Me.panelCalendario.Controls.Add(Me.xDiasSemana)
        Me.panelCalendario.Location = New System.Drawing.Point(0, 74)
        Me.panelCalendario.Name = "panelCalendario"
        Me.panelCalendario.Size = New System.Drawing.Size(1470, 758)
        Me.panelCalendario.TabIndex = 1
        '
        'xCalendarioSemanal
        '
        Me.xCalendarioSemanal.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.xCalendarioSemanal.DefaultCellStyle = DataGridViewCellStyle1
        Me.xCalendarioSemanal.Location = New System.Drawing.Point(2, 26)
        Me.xCalendarioSemanal.Name = "xCalendarioSemanal"
        Me.xCalendarioSemanal.Size = New System.Drawing.Size(1465, 711)
        Me.xCalendarioSemanal.TabIndex = 1
        '
        'xDiasSemana
        '
        Me.xDiasSemana.AllowUserToAddRows = False
        Me.xDiasSemana.AllowUserToDeleteRows = False
        Me.xDiasSemana.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.SingleVertical
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Gainsboro
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.xDiasSemana.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.xDiasSemana.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.xDiasSemana.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.LUNES, Me.MARTES, Me.MIERCOLES, Me.JUEVES, Me.VIERNES, Me.SABADO, Me.DOMINGO})
        Me.xDiasSemana.Location = New System.Drawing.Point(2, 3)
        Me.xDiasSemana.MultiSelect = False
        Me.xDiasSemana.Name = "xDiasSemana"
        Me.xDiasSemana.ReadOnly = True
        Me.xDiasSemana.RowHeadersVisible = False
        Me.xDiasSemana.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.xDiasSemana.Size = New System.Drawing.Size(1459, 22)
        Me.xDiasSemana.TabIndex = 0
        '
        'LUNES
        '
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.Black
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.Gainsboro
        Me.LUNES.DefaultCellStyle = DataGridViewCellStyle3
        Me.LUNES.Frozen = True
        Me.LUNES.HeaderText = "LUNES"
        Me.LUNES.MinimumWidth = 210
        Me.LUNES.Name = "LUNES"
        Me.LUNES.ReadOnly = True
        Me.LUNES.Width = 210
        '
        'MARTES
        '
        Me.MARTES.Frozen = True
        Me.MARTES.HeaderText = "MARTES"
        Me.MARTES.MinimumWidth = 210
        Me.MARTES.Name = "MARTES"
        Me.MARTES.ReadOnly = True
        Me.MARTES.Width = 210
        '
        'MIERCOLES
        '
        Me.MIERCOLES.Frozen = True
        Me.MIERCOLES.HeaderText = "MIÉRCOLES"
        Me.MIERCOLES.MinimumWidth = 210
        Me.MIERCOLES.Name = "MIERCOLES"
        Me.MIERCOLES.ReadOnly = True
        Me.MIERCOLES.Width = 210
        '
        'JUEVES
        '
        Me.JUEVES.Frozen = True
        Me.JUEVES.HeaderText = "JUEVES"
        Me.JUEVES.MinimumWidth = 210
        Me.JUEVES.Name = "JUEVES"
        Me.JUEVES.ReadOnly = True
        Me.JUEVES.Width = 210
        '
        'VIERNES
        '
        Me.VIERNES.Frozen = True
        Me.VIERNES.HeaderText = "VIERNES"
        Me.VIERNES.MinimumWidth = 210
        Me.VIERNES.Name = "VIERNES"
        Me.VIERNES.ReadOnly = True
        Me.VIERNES.Width = 210
        '
        'SABADO
        '
        Me.SABADO.Frozen = True
        Me.SABADO.HeaderText = "SÁBADO"
        Me.SABADO.MinimumWidth = 210
        Me.SABADO.Name = "SABADO"
        Me.SABADO.ReadOnly = True
        Me.SABADO.Width = 210
        '
        'DOMINGO
        '
        Me.DOMINGO.Frozen = True
        Me.DOMINGO.HeaderText = "DOMINGO"
        Me.DOMINGO.MinimumWidth = 210
        Me.DOMINGO.Name = "DOMINGO"
        Me.DOMINGO.ReadOnly = True
        Me.DOMINGO.Width = 210
        '
        'FrmCalendarioEspecialista
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DarkGray
        Me.ClientSize = New System.Drawing.Size(1470, 835)
        Me.Controls.Add(Me.panelCalendario)
        Me.Controls.Add(Me.panelFiltro)
        Me.Name = "FrmCalendarioEspecialista"
        Me.Text = "FrmCalendarioEspecialista"
        Me.panelFiltro.ResumeLayout(False)
        Me.panelCalendario.ResumeLayout(False)
        CType(Me.xCalendarioSemanal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.xDiasSemana, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents panelFiltro As Panel
    Friend WithEvents xEspecialidad As ComboBox
    Friend WithEvents Label7 As Label
    Friend WithEvents xEspecialista As ComboBox
    Friend WithEvents Label8 As Label
    Friend WithEvents xMesSel As ComboBox
    Friend WithEvents Label2 As Label
    Friend WithEvents xAñoSel As ComboBox
    Friend WithEvents Label1 As Label
    Friend WithEvents panelCalendario As Panel
    Friend WithEvents xCalendarioSemanal As DataGridView
    Friend WithEvents xDiasSemana As DataGridView
    Friend WithEvents xMostrar As Button
    Friend WithEvents LUNES As DataGridViewTextBoxColumn
    Friend WithEvents MARTES As DataGridViewTextBoxColumn
    Friend WithEvents MIERCOLES As DataGridViewTextBoxColumn
    Friend WithEvents JUEVES As DataGridViewTextBoxColumn
    Friend WithEvents VIERNES As DataGridViewTextBoxColumn
    Friend WithEvents SABADO As DataGridViewTextBoxColumn
    Friend WithEvents DOMINGO As DataGridViewTextBoxColumn
End Class
