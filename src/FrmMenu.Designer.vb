<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmMenu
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmMenu))
        Me.xContieneMenu = New System.Windows.Forms.ToolStripContainer()
        Me.xMenu = New System.Windows.Forms.ToolStrip()
        Me.xMnuLogin = New System.Windows.Forms.ToolStripButton()
        Me.xMnuInicio = New System.Windows.Forms.ToolStripButton()
        Me.xMnuTratamientos = New System.Windows.Forms.ToolStripButton()
        Me.xMnuReportes = New System.Windows.Forms.ToolStripButton()
        Me.xMnuCatalogos = New System.Windows.Forms.ToolStripButton()
        Me.xMenuTickets = New System.Windows.Forms.ToolStripButton()
        Me.xMenuAsignaEspecs = New System.Windows.Forms.ToolStripButton()
        Me.xMnuSalir = New System.Windows.Forms.ToolStripButton()
        Me.xPanel = New System.Windows.Forms.Panel()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.xStatus = New System.Windows.Forms.StatusStrip()
        Me.xUserLogin = New System.Windows.Forms.ToolStripStatusLabel()
        Me.xStatus_Cartera = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.xVersion = New System.Windows.Forms.ToolStripStatusLabel()
        Me.xContieneMenu.ContentPanel.SuspendLayout()
        Me.xContieneMenu.SuspendLayout()
        Me.xMenu.SuspendLayout()
        Me.xPanel.SuspendLayout()
        Me.xStatus.SuspendLayout()
        Me.SuspendLayout()
        '
        'xContieneMenu
        '
        Me.xContieneMenu.BottomToolStripPanelVisible = False
        '
        'xContieneMenu.ContentPanel
        '
        Me.xContieneMenu.ContentPanel.Controls.Add(Me.xMenu)
        Me.xContieneMenu.ContentPanel.Margin = New System.Windows.Forms.Padding(2)
        Me.xContieneMenu.ContentPanel.Size = New System.Drawing.Size(194, 505)
        Me.xContieneMenu.Dock = System.Windows.Forms.DockStyle.Left
        Me.xContieneMenu.Location = New System.Drawing.Point(0, 0)
        Me.xContieneMenu.Margin = New System.Windows.Forms.Padding(2)
        Me.xContieneMenu.Name = "xContieneMenu"
        Me.xContieneMenu.RightToolStripPanelVisible = False
        Me.xContieneMenu.Size = New System.Drawing.Size(194, 505)
        Me.xContieneMenu.TabIndex = 0
        Me.xContieneMenu.Text = "ToolStripContainer1"
        Me.xContieneMenu.TopToolStripPanelVisible = False
        '
        'xMenu
        '
        Me.xMenu.BackColor = System.Drawing.Color.DarkGray
        Me.xMenu.Dock = System.Windows.Forms.DockStyle.Fill
        Me.xMenu.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.xMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.xMnuLogin, Me.xMnuInicio, Me.xMnuTratamientos, Me.xMnuReportes, Me.xMnuCatalogos, Me.xMenuTickets, Me.xMenuAsignaEspecs, Me.xMnuSalir})
        Me.xMenu.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.VerticalStackWithOverflow
        Me.xMenu.Location = New System.Drawing.Point(0, 0)
        Me.xMenu.Name = "xMenu"
        Me.xMenu.Size = New System.Drawing.Size(194, 505)
        Me.xMenu.TabIndex = 0
        '
        'xMnuLogin
        '
        Me.xMnuLogin.Image = My.Resources.Resources.icons8_seguridad_comprobado_50
        Me.xMnuLogin.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.xMnuLogin.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.xMnuLogin.Name = "xMnuLogin"
        Me.xMnuLogin.Size = New System.Drawing.Size(192, 24)
        Me.xMnuLogin.Text = "Login"
        Me.xMnuLogin.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'xMnuInicio
        '
        Me.xMnuInicio.Enabled = False
        Me.xMnuInicio.Image = My.Resources.Resources.icons8_planificador_50
        Me.xMnuInicio.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.xMnuInicio.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.xMnuInicio.Name = "xMnuInicio"
        Me.xMnuInicio.Size = New System.Drawing.Size(192, 24)
        Me.xMnuInicio.Text = "Agenda"
        Me.xMnuInicio.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'xMnuTratamientos
        '
        Me.xMnuTratamientos.Enabled = False
        Me.xMnuTratamientos.Image = CType(resources.GetObject("xMnuTratamientos.Image"), System.Drawing.Image)
        Me.xMnuTratamientos.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.xMnuTratamientos.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.xMnuTratamientos.Name = "xMnuTratamientos"
        Me.xMnuTratamientos.Size = New System.Drawing.Size(192, 24)
        Me.xMnuTratamientos.Text = "Tratamientos"
        Me.xMnuTratamientos.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'xMnuReportes
        '
        Me.xMnuReportes.Enabled = False
        Me.xMnuReportes.Image = My.Resources.Resources.icons8_documento_50
        Me.xMnuReportes.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.xMnuReportes.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.xMnuReportes.Name = "xMnuReportes"
        Me.xMnuReportes.Size = New System.Drawing.Size(192, 24)
        Me.xMnuReportes.Text = "Reportes"
        '
        'xMnuCatalogos
        '
        Me.xMnuCatalogos.Enabled = False
        Me.xMnuCatalogos.Image = My.Resources.Resources.icons8_llamada_de_conferencia_50
        Me.xMnuCatalogos.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.xMnuCatalogos.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.xMnuCatalogos.Name = "xMnuCatalogos"
        Me.xMnuCatalogos.Size = New System.Drawing.Size(192, 24)
        Me.xMnuCatalogos.Text = "Catálogos"
        Me.xMnuCatalogos.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'xMenuTickets
        '
        Me.xMenuTickets.Enabled = False
        Me.xMenuTickets.Image = My.Resources.Resources.icons8_atención_al_cliente_50
        Me.xMenuTickets.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.xMenuTickets.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.xMenuTickets.Name = "xMenuTickets"
        Me.xMenuTickets.Size = New System.Drawing.Size(192, 24)
        Me.xMenuTickets.Text = "Tickets de Servicio"
        Me.xMenuTickets.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'xMenuAsignaEspecs
        '
        Me.xMenuAsignaEspecs.Enabled = False
        Me.xMenuAsignaEspecs.Image = CType(resources.GetObject("xMenuAsignaEspecs.Image"), System.Drawing.Image)
        Me.xMenuAsignaEspecs.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.xMenuAsignaEspecs.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.xMenuAsignaEspecs.Name = "xMenuAsignaEspecs"
        Me.xMenuAsignaEspecs.Size = New System.Drawing.Size(192, 24)
        Me.xMenuAsignaEspecs.Text = "AgendaEspecialistas"
        '
        'xMnuSalir
        '
        Me.xMnuSalir.Image = My.Resources.Resources.icons8_salida_50
        Me.xMnuSalir.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.xMnuSalir.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.xMnuSalir.Name = "xMnuSalir"
        Me.xMnuSalir.Size = New System.Drawing.Size(192, 24)
        Me.xMnuSalir.Text = "Salir"
        '
        'xPanel
        '
        Me.xPanel.BackColor = System.Drawing.Color.DarkGray
        Me.xPanel.BackgroundImage = My.Resources.Resources.FMS_3
        Me.xPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.xPanel.Controls.Add(Me.Button1)
        Me.xPanel.Controls.Add(Me.xStatus)
        Me.xPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.xPanel.Location = New System.Drawing.Point(194, 0)
        Me.xPanel.Margin = New System.Windows.Forms.Padding(2)
        Me.xPanel.Name = "xPanel"
        Me.xPanel.Size = New System.Drawing.Size(589, 505)
        Me.xPanel.TabIndex = 1
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(566, 464)
        Me.Button1.Margin = New System.Windows.Forms.Padding(2)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(56, 19)
        Me.Button1.TabIndex = 4
        Me.Button1.Text = "Button1"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'xStatus
        '
        Me.xStatus.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.xStatus.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.xUserLogin, Me.xStatus_Cartera, Me.ToolStripStatusLabel1, Me.xVersion})
        Me.xStatus.Location = New System.Drawing.Point(0, 483)
        Me.xStatus.Name = "xStatus"
        Me.xStatus.Size = New System.Drawing.Size(589, 22)
        Me.xStatus.TabIndex = 3
        Me.xStatus.Text = "StatusStrip1"
        '
        'xUserLogin
        '
        Me.xUserLogin.Name = "xUserLogin"
        Me.xUserLogin.Size = New System.Drawing.Size(49, 17)
        Me.xUserLogin.Text = "No User"
        '
        'xStatus_Cartera
        '
        Me.xStatus_Cartera.Name = "xStatus_Cartera"
        Me.xStatus_Cartera.Size = New System.Drawing.Size(56, 17)
        Me.xStatus_Cartera.Text = "CARTERA"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(0, 17)
        Me.ToolStripStatusLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'xVersion
        '
        Me.xVersion.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.xVersion.Name = "xVersion"
        Me.xVersion.Size = New System.Drawing.Size(109, 17)
        Me.xVersion.Text = "Exe: 2020.1229.1308"
        '
        'FrmMenu
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.LightBlue
        Me.ClientSize = New System.Drawing.Size(783, 505)
        Me.Controls.Add(Me.xPanel)
        Me.Controls.Add(Me.xContieneMenu)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.IsMdiContainer = True
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.Name = "FrmMenu"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Sistema de Gestión de Consultorios"
        Me.xContieneMenu.ContentPanel.ResumeLayout(False)
        Me.xContieneMenu.ContentPanel.PerformLayout()
        Me.xContieneMenu.ResumeLayout(False)
        Me.xContieneMenu.PerformLayout()
        Me.xMenu.ResumeLayout(False)
        Me.xMenu.PerformLayout()
        Me.xPanel.ResumeLayout(False)
        Me.xPanel.PerformLayout()
        Me.xStatus.ResumeLayout(False)
        Me.xStatus.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents xPanel As System.Windows.Forms.Panel
    Friend WithEvents xContieneMenu As System.Windows.Forms.ToolStripContainer
    Friend WithEvents xMenu As System.Windows.Forms.ToolStrip
    Friend WithEvents xMnuLogin As System.Windows.Forms.ToolStripButton
    Friend WithEvents xMnuInicio As System.Windows.Forms.ToolStripButton
    Friend WithEvents xMnuCatalogos As System.Windows.Forms.ToolStripButton
    Friend WithEvents xMnuSalir As System.Windows.Forms.ToolStripButton
    Friend WithEvents xStatus As System.Windows.Forms.StatusStrip
    Friend WithEvents xUserLogin As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents xStatus_Cartera As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents xVersion As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents xMnuReportes As System.Windows.Forms.ToolStripButton
    Friend WithEvents Button1 As Button
    Friend WithEvents xMnuTratamientos As ToolStripButton
    Friend WithEvents xMenuTickets As ToolStripButton
    Friend WithEvents xMenuAsignaEspecs As ToolStripButton
End Class
