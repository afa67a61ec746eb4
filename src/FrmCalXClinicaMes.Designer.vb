<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmCalXClinicaMes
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.xClinica = New System.Windows.Forms.ComboBox()
        Me.xMesSel = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.xAñoSel = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.xDiasSemana = New System.Windows.Forms.DataGridView()
        Me.LUNES = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MARTES = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MIERCOLES = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.JUEVES = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.VIERNES = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SABADO = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DOMINGO = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.xCalendarioSemanal = New System.Windows.Forms.DataGridView()
        Me.LUNES_1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LUNES_2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MARTES_1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MARTES_2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MIERCOLES_1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MIERCOLES_2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.JUEVES_1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.JUEVES_2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.VIERNES_1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.VIERNES_2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SABADO_1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SABADO_2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DOMINGO_1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DOMINGO_2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.xMostrar = New System.Windows.Forms.Button()
        CType(Me.xDiasSemana, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.xCalendarioSemanal, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(11, 25)
        Me.Label1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(40, 13)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "Clínica"
        '
        'xClinica
        '
        Me.xClinica.BackColor = System.Drawing.Color.White
        Me.xClinica.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xClinica.FormattingEnabled = True
        Me.xClinica.Items.AddRange(New Object() {"XOCHIMILCO", "LINDAVISTA", "CENTRO", "MIXCOAC", "IZTAPALAPA"})
        Me.xClinica.Location = New System.Drawing.Point(77, 21)
        Me.xClinica.Margin = New System.Windows.Forms.Padding(2)
        Me.xClinica.Name = "xClinica"
        Me.xClinica.Size = New System.Drawing.Size(190, 25)
        Me.xClinica.TabIndex = 7
        '
        'xMesSel
        '
        Me.xMesSel.BackColor = System.Drawing.Color.Gainsboro
        Me.xMesSel.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.xMesSel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.xMesSel.ForeColor = System.Drawing.Color.Black
        Me.xMesSel.FormattingEnabled = True
        Me.xMesSel.Items.AddRange(New Object() {"ENERO", "FEBRERO", "MARZO", "ABRIL", "MAYO", "JUNIO", "JULIO", "AGOSTO", "SEPTIEMBRE", "OCTUBRE", "NOVIEMBRE", "DICIEMBRE"})
        Me.xMesSel.Location = New System.Drawing.Point(459, 21)
        Me.xMesSel.Margin = New System.Windows.Forms.Padding(2)
        Me.xMesSel.Name = "xMesSel"
        Me.xMesSel.Size = New System.Drawing.Size(161, 21)
        Me.xMesSel.TabIndex = 67
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(429, 27)
        Me.Label2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(73, 15)
        Me.Label2.TabIndex = 68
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
        Me.xAñoSel.Location = New System.Drawing.Point(317, 21)
        Me.xAñoSel.Margin = New System.Windows.Forms.Padding(2)
        Me.xAñoSel.Name = "xAñoSel"
        Me.xAñoSel.Size = New System.Drawing.Size(111, 21)
        Me.xAñoSel.TabIndex = 65
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(289, 27)
        Me.Label3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(36, 15)
        Me.Label3.TabIndex = 66
        Me.Label3.Text = "Año"
        '
        'xDiasSemana
        '
        Me.xDiasSemana.AllowUserToAddRows = False
        Me.xDiasSemana.AllowUserToDeleteRows = False
        Me.xDiasSemana.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.SingleVertical
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.Black
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Gainsboro
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.xDiasSemana.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.xDiasSemana.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.xDiasSemana.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.LUNES, Me.MARTES, Me.MIERCOLES, Me.JUEVES, Me.VIERNES, Me.SABADO, Me.DOMINGO})
        Me.xDiasSemana.Location = New System.Drawing.Point(3, 73)
        Me.xDiasSemana.MultiSelect = False
        Me.xDiasSemana.Name = "xDiasSemana"
        Me.xDiasSemana.ReadOnly = True
        Me.xDiasSemana.RowHeadersVisible = False
        Me.xDiasSemana.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.xDiasSemana.Size = New System.Drawing.Size(1033, 22)
        Me.xDiasSemana.TabIndex = 69
        '
        'LUNES
        '
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Gainsboro
        Me.LUNES.DefaultCellStyle = DataGridViewCellStyle2
        Me.LUNES.Frozen = True
        Me.LUNES.HeaderText = "LUNES"
        Me.LUNES.MinimumWidth = 150
        Me.LUNES.Name = "LUNES"
        Me.LUNES.ReadOnly = True
        Me.LUNES.Width = 150
        '
        'MARTES
        '
        Me.MARTES.Frozen = True
        Me.MARTES.HeaderText = "MARTES"
        Me.MARTES.MinimumWidth = 150
        Me.MARTES.Name = "MARTES"
        Me.MARTES.ReadOnly = True
        Me.MARTES.Width = 150
        '
        'MIERCOLES
        '
        Me.MIERCOLES.Frozen = True
        Me.MIERCOLES.HeaderText = "MIÉRCOLES"
        Me.MIERCOLES.MinimumWidth = 150
        Me.MIERCOLES.Name = "MIERCOLES"
        Me.MIERCOLES.ReadOnly = True
        Me.MIERCOLES.Width = 150
        '
        'JUEVES
        '
        Me.JUEVES.Frozen = True
        Me.JUEVES.HeaderText = "JUEVES"
        Me.JUEVES.MinimumWidth = 150
        Me.JUEVES.Name = "JUEVES"
        Me.JUEVES.ReadOnly = True
        Me.JUEVES.Width = 150
        '
        'VIERNES
        '
        Me.VIERNES.Frozen = True
        Me.VIERNES.HeaderText = "VIERNES"
        Me.VIERNES.MinimumWidth = 150
        Me.VIERNES.Name = "VIERNES"
        Me.VIERNES.ReadOnly = True
        Me.VIERNES.Width = 150
        '
        'SABADO
        '
        Me.SABADO.Frozen = True
        Me.SABADO.HeaderText = "SÁBADO"
        Me.SABADO.MinimumWidth = 150
        Me.SABADO.Name = "SABADO"
        Me.SABADO.ReadOnly = True
        Me.SABADO.Width = 150
        '
        'DOMINGO
        '
        Me.DOMINGO.Frozen = True
        Me.DOMINGO.HeaderText = "DOMINGO"
        Me.DOMINGO.MinimumWidth = 150
        Me.DOMINGO.Name = "DOMINGO"
        Me.DOMINGO.ReadOnly = True
        Me.DOMINGO.Width = 150
        '
        'xCalendarioSemanal
        '
        Me.xCalendarioSemanal.AllowUserToAddRows = False
        Me.xCalendarioSemanal.AllowUserToDeleteRows = False
        Me.xCalendarioSemanal.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.xCalendarioSemanal.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.LUNES_1, Me.LUNES_2, Me.MARTES_1, Me.MARTES_2, Me.MIERCOLES_1, Me.MIERCOLES_2, Me.JUEVES_1, Me.JUEVES_2, Me.VIERNES_1, Me.VIERNES_2, Me.SABADO_1, Me.SABADO_2, Me.DOMINGO_1, Me.DOMINGO_2})
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.xCalendarioSemanal.DefaultCellStyle = DataGridViewCellStyle3
        Me.xCalendarioSemanal.Location = New System.Drawing.Point(3, 101)
        Me.xCalendarioSemanal.Name = "xCalendarioSemanal"
        Me.xCalendarioSemanal.ReadOnly = True
        Me.xCalendarioSemanal.RowHeadersVisible = False
        Me.xCalendarioSemanal.Size = New System.Drawing.Size(1036, 711)
        Me.xCalendarioSemanal.TabIndex = 70
        '
        'LUNES_1
        '
        Me.LUNES_1.Frozen = True
        Me.LUNES_1.HeaderText = ""
        Me.LUNES_1.MinimumWidth = 80
        Me.LUNES_1.Name = "LUNES_1"
        Me.LUNES_1.ReadOnly = True
        Me.LUNES_1.Width = 80
        '
        'LUNES_2
        '
        Me.LUNES_2.Frozen = True
        Me.LUNES_2.HeaderText = ""
        Me.LUNES_2.MinimumWidth = 80
        Me.LUNES_2.Name = "LUNES_2"
        Me.LUNES_2.ReadOnly = True
        Me.LUNES_2.Width = 80
        '
        'MARTES_1
        '
        Me.MARTES_1.Frozen = True
        Me.MARTES_1.HeaderText = ""
        Me.MARTES_1.MinimumWidth = 80
        Me.MARTES_1.Name = "MARTES_1"
        Me.MARTES_1.ReadOnly = True
        Me.MARTES_1.Width = 80
        '
        'MARTES_2
        '
        Me.MARTES_2.Frozen = True
        Me.MARTES_2.HeaderText = ""
        Me.MARTES_2.MinimumWidth = 80
        Me.MARTES_2.Name = "MARTES_2"
        Me.MARTES_2.ReadOnly = True
        Me.MARTES_2.Width = 80
        '
        'MIERCOLES_1
        '
        Me.MIERCOLES_1.Frozen = True
        Me.MIERCOLES_1.HeaderText = ""
        Me.MIERCOLES_1.MinimumWidth = 80
        Me.MIERCOLES_1.Name = "MIERCOLES_1"
        Me.MIERCOLES_1.ReadOnly = True
        Me.MIERCOLES_1.Width = 80
        '
        'MIERCOLES_2
        '
        Me.MIERCOLES_2.Frozen = True
        Me.MIERCOLES_2.HeaderText = ""
        Me.MIERCOLES_2.MinimumWidth = 80
        Me.MIERCOLES_2.Name = "MIERCOLES_2"
        Me.MIERCOLES_2.ReadOnly = True
        Me.MIERCOLES_2.Width = 80
        '
        'JUEVES_1
        '
        Me.JUEVES_1.Frozen = True
        Me.JUEVES_1.HeaderText = ""
        Me.JUEVES_1.MinimumWidth = 80
        Me.JUEVES_1.Name = "JUEVES_1"
        Me.JUEVES_1.ReadOnly = True
        Me.JUEVES_1.Width = 80
        '
        'JUEVES_2
        '
        Me.JUEVES_2.Frozen = True
        Me.JUEVES_2.HeaderText = ""
        Me.JUEVES_2.MinimumWidth = 80
        Me.JUEVES_2.Name = "JUEVES_2"
        Me.JUEVES_2.ReadOnly = True
        Me.JUEVES_2.Width = 80
        '
        'VIERNES_1
        '
        Me.VIERNES_1.Frozen = True
        Me.VIERNES_1.HeaderText = ""
        Me.VIERNES_1.MinimumWidth = 80
        Me.VIERNES_1.Name = "VIERNES_1"
        Me.VIERNES_1.ReadOnly = True
        Me.VIERNES_1.Width = 80
        '
        'VIERNES_2
        '
        Me.VIERNES_2.Frozen = True
        Me.VIERNES_2.HeaderText = ""
        Me.VIERNES_2.MinimumWidth = 80
        Me.VIERNES_2.Name = "VIERNES_2"
        Me.VIERNES_2.ReadOnly = True
        Me.VIERNES_2.Width = 80
        '
        'SABADO_1
        '
        Me.SABADO_1.Frozen = True
        Me.SABADO_1.HeaderText = ""
        Me.SABADO_1.MinimumWidth = 80
        Me.SABADO_1.Name = "SABADO_1"
        Me.SABADO_1.ReadOnly = True
        Me.SABADO_1.Width = 80
        '
        'SABADO_2
        '
        Me.SABADO_2.Frozen = True
        Me.SABADO_2.HeaderText = ""
        Me.SABADO_2.MinimumWidth = 80
        Me.SABADO_2.Name = "SABADO_2"
        Me.SABADO_2.ReadOnly = True
        Me.SABADO_2.Width = 80
        '
        'DOMINGO_1
        '
        Me.DOMINGO_1.Frozen = True
        Me.DOMINGO_1.HeaderText = ""
        Me.DOMINGO_1.MinimumWidth = 80
        Me.DOMINGO_1.Name = "DOMINGO_1"
        Me.DOMINGO_1.ReadOnly = True
        Me.DOMINGO_1.Width = 80
        '
        'DOMINGO_2
        '
        Me.DOMINGO_2.Frozen = True
        Me.DOMINGO_2.HeaderText = ""
        Me.DOMINGO_2.MinimumWidth = 80
        Me.DOMINGO_2.Name = "DOMINGO_2"
        Me.DOMINGO_2.ReadOnly = True
        Me.DOMINGO_2.Width = 80
        '
        'xMostrar
        '
        Me.xMostrar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.xMostrar.Location = New System.Drawing.Point(639, 15)
        Me.xMostrar.Margin = New System.Windows.Forms.Padding(2)
        Me.xMostrar.Name = "xMostrar"
        Me.xMostrar.Size = New System.Drawing.Size(284, 37)
        Me.xMostrar.TabIndex = 71
        Me.xMostrar.Text = "&Mostrar"
        Me.xMostrar.UseVisualStyleBackColor = True
        '
        'FrmCalXClinicaMes
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DarkGray
        Me.ClientSize = New System.Drawing.Size(1048, 931)
        Me.Controls.Add(Me.xMostrar)
        Me.Controls.Add(Me.xCalendarioSemanal)
        Me.Controls.Add(Me.xDiasSemana)
        Me.Controls.Add(Me.xMesSel)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.xAñoSel)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.xClinica)
        Me.Name = "FrmCalXClinicaMes"
        Me.Text = "FrmCalXClinicaMes"
        CType(Me.xDiasSemana, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.xCalendarioSemanal, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label1 As Label
    Friend WithEvents xClinica As ComboBox
    Friend WithEvents xMesSel As ComboBox
    Friend WithEvents Label2 As Label
    Friend WithEvents xAñoSel As ComboBox
    Friend WithEvents Label3 As Label
    Friend WithEvents xDiasSemana As DataGridView
    Friend WithEvents LUNES As DataGridViewTextBoxColumn
    Friend WithEvents MARTES As DataGridViewTextBoxColumn
    Friend WithEvents MIERCOLES As DataGridViewTextBoxColumn
    Friend WithEvents JUEVES As DataGridViewTextBoxColumn
    Friend WithEvents VIERNES As DataGridViewTextBoxColumn
    Friend WithEvents SABADO As DataGridViewTextBoxColumn
    Friend WithEvents DOMINGO As DataGridViewTextBoxColumn
    Friend WithEvents xCalendarioSemanal As DataGridView
    Friend WithEvents LUNES_1 As DataGridViewTextBoxColumn
    Friend WithEvents LUNES_2 As DataGridViewTextBoxColumn
    Friend WithEvents MARTES_1 As DataGridViewTextBoxColumn
    Friend WithEvents MARTES_2 As DataGridViewTextBoxColumn
    Friend WithEvents MIERCOLES_1 As DataGridViewTextBoxColumn
    Friend WithEvents MIERCOLES_2 As DataGridViewTextBoxColumn
    Friend WithEvents JUEVES_1 As DataGridViewTextBoxColumn
    Friend WithEvents JUEVES_2 As DataGridViewTextBoxColumn
    Friend WithEvents VIERNES_1 As DataGridViewTextBoxColumn
    Friend WithEvents VIERNES_2 As DataGridViewTextBoxColumn
    Friend WithEvents SABADO_1 As DataGridViewTextBoxColumn
    Friend WithEvents SABADO_2 As DataGridViewTextBoxColumn
    Friend WithEvents DOMINGO_1 As DataGridViewTextBoxColumn
    Friend WithEvents DOMINGO_2 As DataGridViewTextBoxColumn
    Friend WithEvents xMostrar As Button
End Class
