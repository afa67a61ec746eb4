<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmReportes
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmReportes))
        Me.MenuBar = New System.Windows.Forms.ToolStrip()
        Me.Menu_Cancelar = New System.Windows.Forms.ToolStripButton()
        Me.Mnu_Reportes = New System.Windows.Forms.ToolStripButton()
        Me.Mnu_EspaciosDisp = New System.Windows.Forms.ToolStripButton()
        Me.Mnu_EspecialidadesConc = New System.Windows.Forms.ToolStripButton()
        Me.MenuProyeccion = New System.Windows.Forms.ToolStripButton()
        Me.MnuPxSinCitaP = New System.Windows.Forms.ToolStripButton()
        Me.MnuReporteCitasxHorario = New System.Windows.Forms.ToolStripButton()
        Me.MnuPxXEspec = New System.Windows.Forms.ToolStripButton()
        Me.xLista = New System.Windows.Forms.DataGridView()
        Me.FCondiciones = New System.Windows.Forms.GroupBox()
        Me.xFechaMovto = New System.Windows.Forms.CheckBox()
        Me.MnuReportes = New System.Windows.Forms.ToolStrip()
        Me.RepMovimientos = New System.Windows.Forms.ToolStripButton()
        Me.RepCitasdeldia = New System.Windows.Forms.ToolStripButton()
        Me.xSucursal = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.xFechaFin = New System.Windows.Forms.DateTimePicker()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.xFechaInicio = New System.Windows.Forms.DateTimePicker()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.xTituloReporte = New System.Windows.Forms.Label()
        Me.MenuBar.SuspendLayout()
        CType(Me.xLista, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FCondiciones.SuspendLayout()
        Me.MnuReportes.SuspendLayout()
        Me.SuspendLayout()
        'MenuBar
        Me.MenuBar.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.MenuBar.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.MenuBar.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Menu_Cancelar, Me.Mnu_Reportes, Me.Mnu_EspaciosDisp, Me.Mnu_EspecialidadesConc, Me.MenuProyeccion, Me.MnuPxSinCitaP, Me.MnuReporteCitasxHorario, Me.MnuPxXEspec})
        Me.MenuBar.Location = New System.Drawing.Point(0, 0)
        Me.MenuBar.Name = "MenuBar"
        Me.MenuBar.Size = New System.Drawing.Size(953, 27)
        Me.MenuBar.TabIndex = 4
        Me.MenuBar.Text = "ToolStrip1"
        'Menu_Cancelar
        Me.Menu_Cancelar.Checked = True
        Me.Menu_Cancelar.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Menu_Cancelar.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Menu_Cancelar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Menu_Cancelar.Name = "Menu_Cancelar"
        Me.Menu_Cancelar.Size = New System.Drawing.Size(42, 24)
        Me.Menu_Cancelar.Text = "Salir"
        Me.Menu_Cancelar.ToolTipText = "Cerrar esta ventana"
        'Mnu_Reportes
        Me.Mnu_Reportes.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Mnu_Reportes.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Mnu_Reportes.Name = "Mnu_Reportes"
        Me.Mnu_Reportes.Size = New System.Drawing.Size(72, 24)
        Me.Mnu_Reportes.Text = "Reportes"
        Me.Mnu_Reportes.ToolTipText = "Pasar la cita a otra fecha"
        'Mnu_EspaciosDisp
        Me.Mnu_EspaciosDisp.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.Mnu_EspaciosDisp.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Mnu_EspaciosDisp.Name = "Mnu_EspaciosDisp"
        Me.Mnu_EspaciosDisp.Size = New System.Drawing.Size(152, 24)
        Me.Mnu_EspaciosDisp.Text = "Espacios Disponibles"
        Me.Mnu_EspaciosDisp.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        'Mnu_EspecialidadesConc
        Me.Mnu_EspecialidadesConc.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.Mnu_EspecialidadesConc.Image = CType(resources.GetObject("Mnu_EspecialidadesConc.Image"), System.Drawing.Image)
        Me.Mnu_EspecialidadesConc.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Mnu_EspecialidadesConc.Name = "Mnu_EspecialidadesConc"
        Me.Mnu_EspecialidadesConc.Size = New System.Drawing.Size(139, 24)
        Me.Mnu_EspecialidadesConc.Text = "Concentrado Espes"
        'MenuProyeccion
        Me.MenuProyeccion.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.MenuProyeccion.Image = CType(resources.GetObject("MenuProyeccion.Image"), System.Drawing.Image)
        Me.MenuProyeccion.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.MenuProyeccion.Name = "MenuProyeccion"
        Me.MenuProyeccion.Size = New System.Drawing.Size(107, 24)
        Me.MenuProyeccion.Text = "Px Fidelizados"
        'MnuPxSinCitaP
        Me.MnuPxSinCitaP.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.MnuPxSinCitaP.Image = CType(resources.GetObject("MnuPxSinCitaP.Image"), System.Drawing.Image)
        Me.MnuPxSinCitaP.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.MnuPxSinCitaP.Name = "MnuPxSinCitaP"
        Me.MnuPxSinCitaP.Size = New System.Drawing.Size(103, 24)
        Me.MnuPxSinCitaP.Text = "PxSinCitaProx"
        'MnuReporteCitasxHorario
        Me.MnuReporteCitasxHorario.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.MnuReporteCitasxHorario.Image = CType(resources.GetObject("MnuReporteCitasxHorario.Image"), System.Drawing.Image)
        Me.MnuReporteCitasxHorario.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.MnuReporteCitasxHorario.Name = "MnuReporteCitasxHorario"
        Me.MnuReporteCitasxHorario.Size = New System.Drawing.Size(105, 24)
        Me.MnuReporteCitasxHorario.Text = "CitasXHorario"
        Me.MnuReporteCitasxHorario.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        'MnuPxXEspec
        Me.MnuPxXEspec.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.MnuPxXEspec.Image = CType(resources.GetObject("MnuPxXEspec.Image"), System.Drawing.Image)
        Me.MnuPxXEspec.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.MnuPxXEspec.Name = "MnuPxXEspec"
        Me.MnuPxXEspec.Size = New System.Drawing.Size(130, 24)
        Me.MnuPxXEspec.Text = "PxPor Especialista"
        'xLista
        Me.xLista.AllowUserToAddRows = False
        Me.xLista.AllowUserToDeleteRows = False
        Me.xLista.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.xLista.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.xLista.Location = New System.Drawing.Point(12, 121)
        Me.xLista.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.xLista.Name = "xLista"
        Me.xLista.ReadOnly = True
        Me.xLista.RowHeadersWidth = 51
        Me.xLista.RowTemplate.Height = 24
        Me.xLista.Size = New System.Drawing.Size(929, 341)
        Me.xLista.TabIndex = 5
        'FCondiciones
        Me.FCondiciones.Controls.Add(Me.xFechaMovto)
        Me.FCondiciones.Controls.Add(Me.MnuReportes)
        Me.FCondiciones.Controls.Add(Me.xSucursal)
        Me.FCondiciones.Controls.Add(Me.Label3)
        Me.FCondiciones.Controls.Add(Me.xFechaFin)
        Me.FCondiciones.Controls.Add(Me.Label2)
        Me.FCondiciones.Controls.Add(Me.xFechaInicio)
        Me.FCondiciones.Controls.Add(Me.Label1)
        Me.FCondiciones.Location = New System.Drawing.Point(123, 98)
        Me.FCondiciones.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.FCondiciones.Name = "FCondiciones"
        Me.FCondiciones.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.FCondiciones.Size = New System.Drawing.Size(536, 231)
        Me.FCondiciones.TabIndex = 6
        Me.FCondiciones.TabStop = False
        Me.FCondiciones.Visible = False
        'xFechaMovto
        Me.xFechaMovto.AutoSize = True
        Me.xFechaMovto.Location = New System.Drawing.Point(19, 78)
        Me.xFechaMovto.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.xFechaMovto.Name = "xFechaMovto"
        Me.xFechaMovto.Size = New System.Drawing.Size(164, 21)
        Me.xFechaMovto.TabIndex = 7
        Me.xFechaMovto.Text = "Fecha de Movimiento"
        Me.xFechaMovto.UseVisualStyleBackColor = True
        'MnuReportes
        Me.MnuReportes.Dock = System.Windows.Forms.DockStyle.Right
        Me.MnuReportes.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.MnuReportes.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.MnuReportes.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RepMovimientos, Me.RepCitasdeldia})
        Me.MnuReportes.Location = New System.Drawing.Point(376, 17)
        Me.MnuReportes.Name = "MnuReportes"
        Me.MnuReportes.Size = New System.Drawing.Size(157, 212)
        Me.MnuReportes.TabIndex = 6
        'RepMovimientos
        Me.RepMovimientos.Checked = True
        Me.RepMovimientos.CheckState = System.Windows.Forms.CheckState.Checked
        Me.RepMovimientos.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.RepMovimientos.Image = My.Resources.Resources.icons8_salida_50
        Me.RepMovimientos.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.RepMovimientos.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.RepMovimientos.Name = "RepMovimientos"
        Me.RepMovimientos.Size = New System.Drawing.Size(154, 24)
        Me.RepMovimientos.Text = "Reporte Movimientos"
        Me.RepMovimientos.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.RepMovimientos.ToolTipText = "Cerrar esta ventana"
        'RepCitasdeldia
        Me.RepCitasdeldia.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.RepCitasdeldia.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.RepCitasdeldia.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.RepCitasdeldia.Name = "RepCitasdeldia"
        Me.RepCitasdeldia.Size = New System.Drawing.Size(154, 24)
        Me.RepCitasdeldia.Text = "Citas del día"
        Me.RepCitasdeldia.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.RepCitasdeldia.ToolTipText = "Pasar la cita a otra fecha"
        'xSucursal
        Me.xSucursal.FormattingEnabled = True
        Me.xSucursal.Items.AddRange(New Object() {"TODOS", "CENTRO", "IZTAPALAPA", "LINDAVISTA", "MIXCOAC", "XOCHIMILCO"})
        Me.xSucursal.Location = New System.Drawing.Point(20, 156)
        Me.xSucursal.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.xSucursal.Name = "xSucursal"
        Me.xSucursal.Size = New System.Drawing.Size(204, 24)
        Me.xSucursal.TabIndex = 5
        'Label3
        Me.Label3.Location = New System.Drawing.Point(19, 129)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(205, 25)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Sucursal"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'xFechaFin
        Me.xFechaFin.CalendarMonthBackground = System.Drawing.Color.DodgerBlue
        Me.xFechaFin.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.xFechaFin.Location = New System.Drawing.Point(149, 49)
        Me.xFechaFin.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.xFechaFin.Name = "xFechaFin"
        Me.xFechaFin.Size = New System.Drawing.Size(120, 22)
        Me.xFechaFin.TabIndex = 2
        'Label2
        Me.Label2.Location = New System.Drawing.Point(147, 22)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(125, 25)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Fecha Final"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'xFechaInicio
        Me.xFechaInicio.CalendarMonthBackground = System.Drawing.Color.DodgerBlue
        Me.xFechaInicio.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.xFechaInicio.Location = New System.Drawing.Point(19, 49)
        Me.xFechaInicio.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.xFechaInicio.Name = "xFechaInicio"
        Me.xFechaInicio.Size = New System.Drawing.Size(120, 22)
        Me.xFechaInicio.TabIndex = 0
        'Label1
        Me.Label1.Location = New System.Drawing.Point(16, 22)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(125, 25)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Fecha Inicial"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'xTituloReporte
        Me.xTituloReporte.BackColor = System.Drawing.Color.Gray
        Me.xTituloReporte.Dock = System.Windows.Forms.DockStyle.Top
        Me.xTituloReporte.Font = New System.Drawing.Font("Microsoft Sans Serif", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xTituloReporte.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.xTituloReporte.Location = New System.Drawing.Point(0, 27)
        Me.xTituloReporte.Name = "xTituloReporte"
        Me.xTituloReporte.Size = New System.Drawing.Size(953, 39)
        Me.xTituloReporte.TabIndex = 7
        Me.xTituloReporte.Text = "REPORTES"
        Me.xTituloReporte.TextAlign = System.Drawing.ContentAlignment.TopCenter
        'FrmReportes
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DarkGray
        Me.ClientSize = New System.Drawing.Size(953, 527)
        Me.Controls.Add(Me.xTituloReporte)
        Me.Controls.Add(Me.FCondiciones)
        Me.Controls.Add(Me.xLista)
        Me.Controls.Add(Me.MenuBar)
        Me.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Name = "FrmReportes"
        Me.Text = "FrmReportes"
        Me.MenuBar.ResumeLayout(False)
        Me.MenuBar.PerformLayout()
        CType(Me.xLista, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FCondiciones.ResumeLayout(False)
        Me.FCondiciones.PerformLayout()
        Me.MnuReportes.ResumeLayout(False)
        Me.MnuReportes.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents MenuBar As ToolStrip
    Friend WithEvents Menu_Cancelar As ToolStripButton
    Friend WithEvents Mnu_Reportes As ToolStripButton
    Friend WithEvents xLista As DataGridView
    Friend WithEvents FCondiciones As GroupBox
    Friend WithEvents xFechaFin As DateTimePicker
    Friend WithEvents Label2 As Label
    Friend WithEvents xFechaInicio As DateTimePicker
    Friend WithEvents Label1 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents xSucursal As ComboBox
    Friend WithEvents MnuReportes As ToolStrip
    Friend WithEvents RepMovimientos As ToolStripButton
    Friend WithEvents RepCitasdeldia As ToolStripButton
    Friend WithEvents xFechaMovto As CheckBox
    Friend WithEvents xTituloReporte As Label
    Friend WithEvents Mnu_EspaciosDisp As ToolStripButton
    Friend WithEvents Mnu_EspecialidadesConc As ToolStripButton
    Friend WithEvents MenuProyeccion As ToolStripButton
    Friend WithEvents MnuPxSinCitaP As ToolStripButton
    Friend WithEvents MnuReporteCitasxHorario As ToolStripButton
    Friend WithEvents MnuPxXEspec As ToolStripButton
End Class
