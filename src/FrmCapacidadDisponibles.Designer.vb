<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FrmCapacidadDisponibles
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
        Dim DataGridViewCellStyle39 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle40 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle41 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle85 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle86 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle87 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle88 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle89 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle90 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle91 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle92 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle93 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.xTabDatos = New System.Windows.Forms.TabControl()
        Me.TabCapacidadEspacios = New System.Windows.Forms.TabPage()
        Me.xCapacidadEspacios = New System.Windows.Forms.DataGridView()
        Me.TabCapacidadCitas = New System.Windows.Forms.TabPage()
        Me.xCapacidadCitas = New System.Windows.Forms.DataGridView()
        Me.TabDisponibleEspacios = New System.Windows.Forms.TabPage()
        Me.xDisponibleEspacios = New System.Windows.Forms.DataGridView()
        Me.TabDisponibleCitas = New System.Windows.Forms.TabPage()
        Me.xDisponibleCitas = New System.Windows.Forms.DataGridView()
        Me.pScorePeriodo = New System.Windows.Forms.Panel()
        Me.xMostrar = New System.Windows.Forms.Button()
        Me.xFecha_desde = New System.Windows.Forms.DateTimePicker()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.lbltituloForm = New System.Windows.Forms.Label()
        Me.xTabDatos.SuspendLayout()
        Me.TabCapacidadEspacios.SuspendLayout()
        CType(Me.xCapacidadEspacios, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabCapacidadCitas.SuspendLayout()
        CType(Me.xCapacidadCitas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabDisponibleEspacios.SuspendLayout()
        CType(Me.xDisponibleEspacios, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabDisponibleCitas.SuspendLayout()
        CType(Me.xDisponibleCitas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pScorePeriodo.SuspendLayout()
        Me.SuspendLayout()
        '
        'xTabDatos
        '
        Me.xTabDatos.Controls.Add(Me.TabCapacidadEspacios)
        Me.xTabDatos.Controls.Add(Me.TabCapacidadCitas)
        Me.xTabDatos.Controls.Add(Me.TabDisponibleEspacios)
        Me.xTabDatos.Controls.Add(Me.TabDisponibleCitas)
        Me.xTabDatos.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.xTabDatos.Location = New System.Drawing.Point(0, 79)
        Me.xTabDatos.Margin = New System.Windows.Forms.Padding(2)
        Me.xTabDatos.Name = "xTabDatos"
        Me.xTabDatos.SelectedIndex = 0
        Me.xTabDatos.Size = New System.Drawing.Size(595, 391)
        Me.xTabDatos.TabIndex = 30
        '
        'TabCapacidadEspacios
        '
        Me.TabCapacidadEspacios.BackColor = System.Drawing.Color.LightGray
        Me.TabCapacidadEspacios.Controls.Add(Me.xCapacidadEspacios)
        Me.TabCapacidadEspacios.Location = New System.Drawing.Point(4, 22)
        Me.TabCapacidadEspacios.Margin = New System.Windows.Forms.Padding(2)
        Me.TabCapacidadEspacios.Name = "TabCapacidadEspacios"
        Me.TabCapacidadEspacios.Padding = New System.Windows.Forms.Padding(2)
        Me.TabCapacidadEspacios.Size = New System.Drawing.Size(587, 365)
        Me.TabCapacidadEspacios.TabIndex = 2
        Me.TabCapacidadEspacios.Text = "Capacidad-Espacios"
        '
        'xCapacidadEspacios
        '
        Me.xCapacidadEspacios.AllowUserToAddRows = False
        Me.xCapacidadEspacios.AllowUserToDeleteRows = False
        Me.xCapacidadEspacios.AllowUserToResizeRows = False
        DataGridViewCellStyle39.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle39.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle39.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle39.SelectionBackColor = System.Drawing.Color.Transparent
        Me.xCapacidadEspacios.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle39
        Me.xCapacidadEspacios.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.xCapacidadEspacios.BackgroundColor = System.Drawing.Color.Silver
        Me.xCapacidadEspacios.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.Sunken
        DataGridViewCellStyle40.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle40.BackColor = System.Drawing.SystemColors.ControlDark
        DataGridViewCellStyle40.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle40.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle40.SelectionBackColor = System.Drawing.SystemColors.ControlDark
        DataGridViewCellStyle40.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle40.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.xCapacidadEspacios.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle40
        Me.xCapacidadEspacios.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.xCapacidadEspacios.Cursor = System.Windows.Forms.Cursors.Default
        DataGridViewCellStyle41.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle41.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle41.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle41.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle41.SelectionBackColor = System.Drawing.Color.Transparent
        DataGridViewCellStyle41.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle41.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.xCapacidadEspacios.DefaultCellStyle = DataGridViewCellStyle41
        Me.xCapacidadEspacios.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.xCapacidadEspacios.GridColor = System.Drawing.Color.Silver
        Me.xCapacidadEspacios.Location = New System.Drawing.Point(4, 4)
        Me.xCapacidadEspacios.Margin = New System.Windows.Forms.Padding(2)
        Me.xCapacidadEspacios.MultiSelect = False
        Me.xCapacidadEspacios.Name = "xCapacidadEspacios"
        Me.xCapacidadEspacios.ReadOnly = True
        Me.xCapacidadEspacios.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.Sunken
        Me.xCapacidadEspacios.RowHeadersVisible = False
        Me.xCapacidadEspacios.RowHeadersWidth = 51
        Me.xCapacidadEspacios.RowTemplate.Height = 24
        Me.xCapacidadEspacios.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.xCapacidadEspacios.Size = New System.Drawing.Size(580, 323)
        Me.xCapacidadEspacios.TabIndex = 15
        '
        'TabCapacidadCitas
        '
        Me.TabCapacidadCitas.Controls.Add(Me.xCapacidadCitas)
        Me.TabCapacidadCitas.Location = New System.Drawing.Point(4, 22)
        Me.TabCapacidadCitas.Name = "TabCapacidadCitas"
        Me.TabCapacidadCitas.Padding = New System.Windows.Forms.Padding(3)
        Me.TabCapacidadCitas.Size = New System.Drawing.Size(587, 365)
        Me.TabCapacidadCitas.TabIndex = 3
        Me.TabCapacidadCitas.Text = "Capacidad Citas"
        Me.TabCapacidadCitas.UseVisualStyleBackColor = True
        '
        'xCapacidadCitas
        '
        Me.xCapacidadCitas.AllowUserToAddRows = False
        Me.xCapacidadCitas.AllowUserToDeleteRows = False
        Me.xCapacidadCitas.AllowUserToResizeRows = False
        DataGridViewCellStyle85.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle85.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle85.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle85.SelectionBackColor = System.Drawing.Color.Transparent
        Me.xCapacidadCitas.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle85
        Me.xCapacidadCitas.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.xCapacidadCitas.BackgroundColor = System.Drawing.Color.Silver
        Me.xCapacidadCitas.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.Sunken
        DataGridViewCellStyle86.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle86.BackColor = System.Drawing.SystemColors.ControlDark
        DataGridViewCellStyle86.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle86.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle86.SelectionBackColor = System.Drawing.SystemColors.ControlDark
        DataGridViewCellStyle86.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle86.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.xCapacidadCitas.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle86
        Me.xCapacidadCitas.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.xCapacidadCitas.Cursor = System.Windows.Forms.Cursors.Default
        DataGridViewCellStyle87.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle87.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle87.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle87.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle87.SelectionBackColor = System.Drawing.Color.Transparent
        DataGridViewCellStyle87.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle87.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.xCapacidadCitas.DefaultCellStyle = DataGridViewCellStyle87
        Me.xCapacidadCitas.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.xCapacidadCitas.GridColor = System.Drawing.Color.Silver
        Me.xCapacidadCitas.Location = New System.Drawing.Point(3, 5)
        Me.xCapacidadCitas.Margin = New System.Windows.Forms.Padding(2)
        Me.xCapacidadCitas.MultiSelect = False
        Me.xCapacidadCitas.Name = "xCapacidadCitas"
        Me.xCapacidadCitas.ReadOnly = True
        Me.xCapacidadCitas.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.Sunken
        Me.xCapacidadCitas.RowHeadersVisible = False
        Me.xCapacidadCitas.RowHeadersWidth = 51
        Me.xCapacidadCitas.RowTemplate.Height = 24
        Me.xCapacidadCitas.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.xCapacidadCitas.Size = New System.Drawing.Size(580, 323)
        Me.xCapacidadCitas.TabIndex = 16
        '
        'TabDisponibleEspacios
        '
        Me.TabDisponibleEspacios.Controls.Add(Me.xDisponibleEspacios)
        Me.TabDisponibleEspacios.Location = New System.Drawing.Point(4, 22)
        Me.TabDisponibleEspacios.Name = "TabDisponibleEspacios"
        Me.TabDisponibleEspacios.Padding = New System.Windows.Forms.Padding(3)
        Me.TabDisponibleEspacios.Size = New System.Drawing.Size(587, 365)
        Me.TabDisponibleEspacios.TabIndex = 4
        Me.TabDisponibleEspacios.Text = "Disponible-Espacios"
        Me.TabDisponibleEspacios.UseVisualStyleBackColor = True
        '
        'xDisponibleEspacios
        '
        Me.xDisponibleEspacios.AllowUserToAddRows = False
        Me.xDisponibleEspacios.AllowUserToDeleteRows = False
        Me.xDisponibleEspacios.AllowUserToResizeRows = False
        DataGridViewCellStyle88.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle88.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle88.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle88.SelectionBackColor = System.Drawing.Color.Transparent
        Me.xDisponibleEspacios.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle88
        Me.xDisponibleEspacios.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.xDisponibleEspacios.BackgroundColor = System.Drawing.Color.Silver
        Me.xDisponibleEspacios.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.Sunken
        DataGridViewCellStyle89.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle89.BackColor = System.Drawing.SystemColors.ControlDark
        DataGridViewCellStyle89.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle89.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle89.SelectionBackColor = System.Drawing.SystemColors.ControlDark
        DataGridViewCellStyle89.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle89.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.xDisponibleEspacios.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle89
        Me.xDisponibleEspacios.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.xDisponibleEspacios.Cursor = System.Windows.Forms.Cursors.Default
        DataGridViewCellStyle90.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle90.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle90.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle90.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle90.SelectionBackColor = System.Drawing.Color.Transparent
        DataGridViewCellStyle90.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle90.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.xDisponibleEspacios.DefaultCellStyle = DataGridViewCellStyle90
        Me.xDisponibleEspacios.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.xDisponibleEspacios.GridColor = System.Drawing.Color.Silver
        Me.xDisponibleEspacios.Location = New System.Drawing.Point(3, 5)
        Me.xDisponibleEspacios.Margin = New System.Windows.Forms.Padding(2)
        Me.xDisponibleEspacios.MultiSelect = False
        Me.xDisponibleEspacios.Name = "xDisponibleEspacios"
        Me.xDisponibleEspacios.ReadOnly = True
        Me.xDisponibleEspacios.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.Sunken
        Me.xDisponibleEspacios.RowHeadersVisible = False
        Me.xDisponibleEspacios.RowHeadersWidth = 51
        Me.xDisponibleEspacios.RowTemplate.Height = 24
        Me.xDisponibleEspacios.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.xDisponibleEspacios.Size = New System.Drawing.Size(580, 323)
        Me.xDisponibleEspacios.TabIndex = 17
        '
        'TabDisponibleCitas
        '
        Me.TabDisponibleCitas.Controls.Add(Me.xDisponibleCitas)
        Me.TabDisponibleCitas.Location = New System.Drawing.Point(4, 22)
        Me.TabDisponibleCitas.Name = "TabDisponibleCitas"
        Me.TabDisponibleCitas.Padding = New System.Windows.Forms.Padding(3)
        Me.TabDisponibleCitas.Size = New System.Drawing.Size(587, 365)
        Me.TabDisponibleCitas.TabIndex = 5
        Me.TabDisponibleCitas.Text = "Disponible-Citas"
        Me.TabDisponibleCitas.UseVisualStyleBackColor = True
        '
        'xDisponibleCitas
        '
        Me.xDisponibleCitas.AllowUserToAddRows = False
        Me.xDisponibleCitas.AllowUserToDeleteRows = False
        Me.xDisponibleCitas.AllowUserToResizeRows = False
        DataGridViewCellStyle91.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle91.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle91.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle91.SelectionBackColor = System.Drawing.Color.Transparent
        Me.xDisponibleCitas.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle91
        Me.xDisponibleCitas.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.xDisponibleCitas.BackgroundColor = System.Drawing.Color.Silver
        Me.xDisponibleCitas.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.Sunken
        DataGridViewCellStyle92.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle92.BackColor = System.Drawing.SystemColors.ControlDark
        DataGridViewCellStyle92.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle92.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle92.SelectionBackColor = System.Drawing.SystemColors.ControlDark
        DataGridViewCellStyle92.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle92.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.xDisponibleCitas.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle92
        Me.xDisponibleCitas.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.xDisponibleCitas.Cursor = System.Windows.Forms.Cursors.Default
        DataGridViewCellStyle93.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle93.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle93.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle93.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle93.SelectionBackColor = System.Drawing.Color.Transparent
        DataGridViewCellStyle93.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle93.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.xDisponibleCitas.DefaultCellStyle = DataGridViewCellStyle93
        Me.xDisponibleCitas.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.xDisponibleCitas.GridColor = System.Drawing.Color.Silver
        Me.xDisponibleCitas.Location = New System.Drawing.Point(3, 5)
        Me.xDisponibleCitas.Margin = New System.Windows.Forms.Padding(2)
        Me.xDisponibleCitas.MultiSelect = False
        Me.xDisponibleCitas.Name = "xDisponibleCitas"
        Me.xDisponibleCitas.ReadOnly = True
        Me.xDisponibleCitas.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.Sunken
        Me.xDisponibleCitas.RowHeadersVisible = False
        Me.xDisponibleCitas.RowHeadersWidth = 51
        Me.xDisponibleCitas.RowTemplate.Height = 24
        Me.xDisponibleCitas.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.xDisponibleCitas.Size = New System.Drawing.Size(580, 323)
        Me.xDisponibleCitas.TabIndex = 17
        '
        'pScorePeriodo
        '
        Me.pScorePeriodo.Controls.Add(Me.xMostrar)
        Me.pScorePeriodo.Controls.Add(Me.xFecha_desde)
        Me.pScorePeriodo.Controls.Add(Me.Label13)
        Me.pScorePeriodo.Dock = System.Windows.Forms.DockStyle.Top
        Me.pScorePeriodo.Location = New System.Drawing.Point(0, 28)
        Me.pScorePeriodo.Margin = New System.Windows.Forms.Padding(2)
        Me.pScorePeriodo.Name = "pScorePeriodo"
        Me.pScorePeriodo.Size = New System.Drawing.Size(595, 47)
        Me.pScorePeriodo.TabIndex = 29
        '
        'xMostrar
        '
        Me.xMostrar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.xMostrar.Location = New System.Drawing.Point(135, 2)
        Me.xMostrar.Margin = New System.Windows.Forms.Padding(2)
        Me.xMostrar.Name = "xMostrar"
        Me.xMostrar.Size = New System.Drawing.Size(452, 34)
        Me.xMostrar.TabIndex = 19
        Me.xMostrar.Text = "&Mostrar"
        Me.xMostrar.UseVisualStyleBackColor = True
        '
        'xFecha_desde
        '
        Me.xFecha_desde.CustomFormat = "dd-MM-yyyy"
        Me.xFecha_desde.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.xFecha_desde.Location = New System.Drawing.Point(34, 2)
        Me.xFecha_desde.Margin = New System.Windows.Forms.Padding(2)
        Me.xFecha_desde.Name = "xFecha_desde"
        Me.xFecha_desde.Size = New System.Drawing.Size(97, 20)
        Me.xFecha_desde.TabIndex = 15
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(11, 5)
        Me.Label13.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(23, 13)
        Me.Label13.TabIndex = 16
        Me.Label13.Text = "Del"
        '
        'lbltituloForm
        '
        Me.lbltituloForm.BackColor = System.Drawing.Color.DimGray
        Me.lbltituloForm.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbltituloForm.Dock = System.Windows.Forms.DockStyle.Top
        Me.lbltituloForm.Font = New System.Drawing.Font("Microsoft Sans Serif", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbltituloForm.ForeColor = System.Drawing.Color.Azure
        Me.lbltituloForm.Location = New System.Drawing.Point(0, 0)
        Me.lbltituloForm.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lbltituloForm.Name = "lbltituloForm"
        Me.lbltituloForm.Size = New System.Drawing.Size(595, 28)
        Me.lbltituloForm.TabIndex = 28
        Me.lbltituloForm.Text = "Capacidad y Disponibilidad"
        Me.lbltituloForm.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'FrmCapacidadDisponibles
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DarkGray
        Me.ClientSize = New System.Drawing.Size(595, 470)
        Me.Controls.Add(Me.xTabDatos)
        Me.Controls.Add(Me.pScorePeriodo)
        Me.Controls.Add(Me.lbltituloForm)
        Me.Name = "FrmCapacidadDisponibles"
        Me.Text = "Capacidad y Disponibles"
        Me.xTabDatos.ResumeLayout(False)
        Me.TabCapacidadEspacios.ResumeLayout(False)
        CType(Me.xCapacidadEspacios, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabCapacidadCitas.ResumeLayout(False)
        CType(Me.xCapacidadCitas, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabDisponibleEspacios.ResumeLayout(False)
        CType(Me.xDisponibleEspacios, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabDisponibleCitas.ResumeLayout(False)
        CType(Me.xDisponibleCitas, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pScorePeriodo.ResumeLayout(False)
        Me.pScorePeriodo.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents xTabDatos As TabControl
    Friend WithEvents TabCapacidadEspacios As TabPage
    Friend WithEvents xCapacidadEspacios As DataGridView
    Friend WithEvents pScorePeriodo As Panel
    Friend WithEvents xMostrar As Button
    Friend WithEvents xFecha_desde As DateTimePicker
    Friend WithEvents Label13 As Label
    Friend WithEvents lbltituloForm As Label
    Friend WithEvents TabCapacidadCitas As TabPage
    Friend WithEvents xCapacidadCitas As DataGridView
    Friend WithEvents TabDisponibleEspacios As TabPage
    Friend WithEvents xDisponibleEspacios As DataGridView
    Friend WithEvents TabDisponibleCitas As TabPage
    Friend WithEvents xDisponibleCitas As DataGridView
End Class
