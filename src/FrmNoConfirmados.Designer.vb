<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmNoConfirmados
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
        Me.xLista = New System.Windows.Forms.DataGridView()
        Me.xMenus = New System.Windows.Forms.MenuStrip()
        Me.SalirToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LiberarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ConsultarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.pProcesar = New System.Windows.Forms.Panel()
        Me.xLimpiar = New System.Windows.Forms.Button()
        Me.xFiltrar = New System.Windows.Forms.Button()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.xNombre = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.xTelefono = New System.Windows.Forms.TextBox()
        Me.lblFiltroStatus = New System.Windows.Forms.Label()
        Me.xFiltroStatus = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.xSucursal = New System.Windows.Forms.ComboBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.xFecha = New System.Windows.Forms.DateTimePicker()
        Me.xStatusBar = New System.Windows.Forms.StatusStrip()
        Me.xTotalRens = New System.Windows.Forms.ToolStripStatusLabel()
        Me.xNumRens = New System.Windows.Forms.ToolStripStatusLabel()
        Me.RevivirCitaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        CType(Me.xLista, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.xMenus.SuspendLayout()
        Me.pProcesar.SuspendLayout()
        Me.xStatusBar.SuspendLayout()
        Me.SuspendLayout()
        '
        'xLista
        '
        Me.xLista.AllowUserToAddRows = False
        Me.xLista.AllowUserToDeleteRows = False
        Me.xLista.AllowUserToResizeRows = False
        Me.xLista.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.xLista.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.ColumnHeader
        Me.xLista.BackgroundColor = System.Drawing.Color.DarkGray
        Me.xLista.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.xLista.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.xLista.Location = New System.Drawing.Point(4, 129)
        Me.xLista.Name = "xLista"
        Me.xLista.ReadOnly = True
        Me.xLista.RowHeadersVisible = False
        Me.xLista.RowHeadersWidth = 51
        Me.xLista.RowTemplate.Height = 24
        Me.xLista.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.xLista.Size = New System.Drawing.Size(1303, 570)
        Me.xLista.TabIndex = 1
        '
        'xMenus
        '
        Me.xMenus.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.xMenus.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SalirToolStripMenuItem, Me.LiberarToolStripMenuItem, Me.ConsultarToolStripMenuItem, Me.RevivirCitaToolStripMenuItem})
        Me.xMenus.Location = New System.Drawing.Point(0, 0)
        Me.xMenus.Name = "xMenus"
        Me.xMenus.Size = New System.Drawing.Size(1319, 28)
        Me.xMenus.TabIndex = 2
        Me.xMenus.Text = "MenuStrip1"
        '
        'SalirToolStripMenuItem
        '
        Me.SalirToolStripMenuItem.Name = "SalirToolStripMenuItem"
        Me.SalirToolStripMenuItem.Size = New System.Drawing.Size(52, 24)
        Me.SalirToolStripMenuItem.Text = "&Salir"
        '
        'LiberarToolStripMenuItem
        '
        Me.LiberarToolStripMenuItem.Name = "LiberarToolStripMenuItem"
        Me.LiberarToolStripMenuItem.Size = New System.Drawing.Size(69, 24)
        Me.LiberarToolStripMenuItem.Text = "Liberar"
        '
        'ConsultarToolStripMenuItem
        '
        Me.ConsultarToolStripMenuItem.Name = "ConsultarToolStripMenuItem"
        Me.ConsultarToolStripMenuItem.Size = New System.Drawing.Size(85, 24)
        Me.ConsultarToolStripMenuItem.Text = "Consultar"
        '
        'pProcesar
        '
        Me.pProcesar.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pProcesar.Controls.Add(Me.xLimpiar)
        Me.pProcesar.Controls.Add(Me.xFiltrar)
        Me.pProcesar.Controls.Add(Me.Label6)
        Me.pProcesar.Controls.Add(Me.xNombre)
        Me.pProcesar.Controls.Add(Me.Label10)
        Me.pProcesar.Controls.Add(Me.xTelefono)
        Me.pProcesar.Controls.Add(Me.lblFiltroStatus)
        Me.pProcesar.Controls.Add(Me.xFiltroStatus)
        Me.pProcesar.Controls.Add(Me.Label3)
        Me.pProcesar.Controls.Add(Me.xSucursal)
        Me.pProcesar.Controls.Add(Me.Button1)
        Me.pProcesar.Controls.Add(Me.xFecha)
        Me.pProcesar.Dock = System.Windows.Forms.DockStyle.Top
        Me.pProcesar.Location = New System.Drawing.Point(0, 28)
        Me.pProcesar.Name = "pProcesar"
        Me.pProcesar.Size = New System.Drawing.Size(1319, 95)
        Me.pProcesar.TabIndex = 3
        '
        'xLimpiar
        '
        Me.xLimpiar.Location = New System.Drawing.Point(994, 12)
        Me.xLimpiar.Name = "xLimpiar"
        Me.xLimpiar.Size = New System.Drawing.Size(199, 31)
        Me.xLimpiar.TabIndex = 59
        Me.xLimpiar.Text = "&Limpiar"
        Me.xLimpiar.UseVisualStyleBackColor = True
        '
        'xFiltrar
        '
        Me.xFiltrar.BackColor = System.Drawing.Color.Silver
        Me.xFiltrar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.xFiltrar.Location = New System.Drawing.Point(767, 45)
        Me.xFiltrar.Name = "xFiltrar"
        Me.xFiltrar.Size = New System.Drawing.Size(426, 42)
        Me.xFiltrar.TabIndex = 58
        Me.xFiltrar.Text = "&Filtrar"
        Me.xFiltrar.UseVisualStyleBackColor = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(0, 44)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(64, 17)
        Me.Label6.TabIndex = 55
        Me.Label6.Text = "Teléfono"
        '
        'xNombre
        '
        Me.xNombre.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.xNombre.Location = New System.Drawing.Point(313, 43)
        Me.xNombre.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.xNombre.MaxLength = 350
        Me.xNombre.Name = "xNombre"
        Me.xNombre.Size = New System.Drawing.Size(433, 22)
        Me.xNombre.TabIndex = 56
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(250, 44)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(58, 17)
        Me.Label10.TabIndex = 57
        Me.Label10.Text = "Nombre"
        '
        'xTelefono
        '
        Me.xTelefono.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.xTelefono.Location = New System.Drawing.Point(71, 42)
        Me.xTelefono.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.xTelefono.MaxLength = 10
        Me.xTelefono.Name = "xTelefono"
        Me.xTelefono.Size = New System.Drawing.Size(112, 22)
        Me.xTelefono.TabIndex = 54
        '
        'lblFiltroStatus
        '
        Me.lblFiltroStatus.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblFiltroStatus.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblFiltroStatus.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblFiltroStatus.Location = New System.Drawing.Point(556, 12)
        Me.lblFiltroStatus.Name = "lblFiltroStatus"
        Me.lblFiltroStatus.Size = New System.Drawing.Size(112, 22)
        Me.lblFiltroStatus.TabIndex = 47
        Me.lblFiltroStatus.Text = "Estatus"
        Me.lblFiltroStatus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'xFiltroStatus
        '
        Me.xFiltroStatus.BackColor = System.Drawing.Color.Gainsboro
        Me.xFiltroStatus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.xFiltroStatus.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.xFiltroStatus.ForeColor = System.Drawing.Color.Black
        Me.xFiltroStatus.FormattingEnabled = True
        Me.xFiltroStatus.Items.AddRange(New Object() {"EN PENDIENTES", "NOCONFIRMADAS", "TODAS"})
        Me.xFiltroStatus.Location = New System.Drawing.Point(682, 9)
        Me.xFiltroStatus.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.xFiltroStatus.Name = "xFiltroStatus"
        Me.xFiltroStatus.Size = New System.Drawing.Size(161, 24)
        Me.xFiltroStatus.TabIndex = 48
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(320, 9)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(49, 17)
        Me.Label3.TabIndex = 46
        Me.Label3.Text = "Clínica"
        '
        'xSucursal
        '
        Me.xSucursal.BackColor = System.Drawing.Color.White
        Me.xSucursal.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.xSucursal.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xSucursal.FormattingEnabled = True
        Me.xSucursal.Items.AddRange(New Object() {"XOCHIMILCO", "LINDAVISTA", "CENTRO", "MIXCOAC", "IZTAPALAPA", "TODAS"})
        Me.xSucursal.Location = New System.Drawing.Point(381, 6)
        Me.xSucursal.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.xSucursal.Name = "xSucursal"
        Me.xSucursal.Size = New System.Drawing.Size(170, 24)
        Me.xSucursal.TabIndex = 45
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(213, 4)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(95, 27)
        Me.Button1.TabIndex = 1
        Me.Button1.Text = "xProcesar"
        Me.Button1.UseVisualStyleBackColor = True
        Me.Button1.Visible = False
        '
        'xFecha
        '
        Me.xFecha.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xFecha.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.xFecha.Location = New System.Drawing.Point(42, 4)
        Me.xFecha.Name = "xFecha"
        Me.xFecha.ShowCheckBox = True
        Me.xFecha.Size = New System.Drawing.Size(165, 27)
        Me.xFecha.TabIndex = 0
        '
        'xStatusBar
        '
        Me.xStatusBar.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.xStatusBar.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.xTotalRens, Me.xNumRens})
        Me.xStatusBar.Location = New System.Drawing.Point(0, 725)
        Me.xStatusBar.Name = "xStatusBar"
        Me.xStatusBar.Size = New System.Drawing.Size(1319, 26)
        Me.xStatusBar.TabIndex = 8
        Me.xStatusBar.Text = "StatusStrip1"
        '
        'xTotalRens
        '
        Me.xTotalRens.Name = "xTotalRens"
        Me.xTotalRens.Size = New System.Drawing.Size(0, 20)
        '
        'xNumRens
        '
        Me.xNumRens.Name = "xNumRens"
        Me.xNumRens.Size = New System.Drawing.Size(18, 20)
        Me.xNumRens.Text = "..."
        '
        'RevivirCitaToolStripMenuItem
        '
        Me.RevivirCitaToolStripMenuItem.Name = "RevivirCitaToolStripMenuItem"
        Me.RevivirCitaToolStripMenuItem.Size = New System.Drawing.Size(97, 24)
        Me.RevivirCitaToolStripMenuItem.Text = "Revivir Cita"
        '
        'FrmNoConfirmados
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DarkGray
        Me.ClientSize = New System.Drawing.Size(1319, 751)
        Me.Controls.Add(Me.xStatusBar)
        Me.Controls.Add(Me.pProcesar)
        Me.Controls.Add(Me.xLista)
        Me.Controls.Add(Me.xMenus)
        Me.MainMenuStrip = Me.xMenus
        Me.Name = "FrmNoConfirmados"
        Me.Text = "Citas no confirmadas OG"
        CType(Me.xLista, System.ComponentModel.ISupportInitialize).EndInit()
        Me.xMenus.ResumeLayout(False)
        Me.xMenus.PerformLayout()
        Me.pProcesar.ResumeLayout(False)
        Me.pProcesar.PerformLayout()
        Me.xStatusBar.ResumeLayout(False)
        Me.xStatusBar.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents xLista As DataGridView
    Friend WithEvents xMenus As MenuStrip
    Friend WithEvents SalirToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents LiberarToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents pProcesar As Panel
    Friend WithEvents Button1 As Button
    Friend WithEvents xFecha As DateTimePicker
    Friend WithEvents ConsultarToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents xStatusBar As StatusStrip
    Friend WithEvents xTotalRens As ToolStripStatusLabel
    Friend WithEvents xNumRens As ToolStripStatusLabel
    Friend WithEvents Label3 As Label
    Friend WithEvents xSucursal As ComboBox
    Friend WithEvents lblFiltroStatus As Label
    Friend WithEvents xFiltroStatus As ComboBox
    Friend WithEvents Label6 As Label
    Friend WithEvents xNombre As TextBox
    Friend WithEvents Label10 As Label
    Friend WithEvents xTelefono As TextBox
    Friend WithEvents xFiltrar As Button
    Friend WithEvents xLimpiar As Button
    Friend WithEvents RevivirCitaToolStripMenuItem As ToolStripMenuItem
End Class
