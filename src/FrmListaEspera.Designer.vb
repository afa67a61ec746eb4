<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FrmListaEspera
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
        Me.xPaterno = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.xMaterno = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.xNombre = New System.Windows.Forms.TextBox()
        Me.xTelefono = New System.Windows.Forms.TextBox()
        Me.xLista = New System.Windows.Forms.DataGridView()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.MenuBar = New System.Windows.Forms.ToolStrip()
        Me.Menu_Cancelar = New System.Windows.Forms.ToolStripButton()
        Me.Mnu_AgregaCliente = New System.Windows.Forms.ToolStripButton()
        Me.Mnu_RetirarCliente = New System.Windows.Forms.ToolStripButton()
        Me.Mnu_AsignarCita = New System.Windows.Forms.ToolStripButton()
        Me.xAceptar = New System.Windows.Forms.Button()
        Me.PanelAgregar = New System.Windows.Forms.Panel()
        Me.pClienteSel = New System.Windows.Forms.Panel()
        Me.xMensajepx = New System.Windows.Forms.Label()
        Me.xSeleccionaCliente = New System.Windows.Forms.DataGridView()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.xFechaDeseada = New System.Windows.Forms.DateTimePicker()
        Me.xSucursal = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.xCancelaAgregar = New System.Windows.Forms.Button()
        Me.xAgregaPaciente = New System.Windows.Forms.Button()
        Me.xBuscar = New System.Windows.Forms.Button()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.xBuscaPaterno = New System.Windows.Forms.TextBox()
        Me.xBuscaTel = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.xBuscaNombre = New System.Windows.Forms.TextBox()
        Me.xRefrescar = New System.Windows.Forms.ToolStripButton()
        CType(Me.xLista, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuBar.SuspendLayout()
        Me.PanelAgregar.SuspendLayout()
        Me.pClienteSel.SuspendLayout()
        CType(Me.xSeleccionaCliente, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'xPaterno
        '
        Me.xPaterno.Location = New System.Drawing.Point(319, 96)
        Me.xPaterno.Margin = New System.Windows.Forms.Padding(2)
        Me.xPaterno.Name = "xPaterno"
        Me.xPaterno.Size = New System.Drawing.Size(200, 20)
        Me.xPaterno.TabIndex = 31
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(521, 80)
        Me.Label4.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(202, 13)
        Me.Label4.TabIndex = 37
        Me.Label4.Text = "Apellido Materno"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'xMaterno
        '
        Me.xMaterno.Location = New System.Drawing.Point(523, 96)
        Me.xMaterno.Margin = New System.Windows.Forms.Padding(2)
        Me.xMaterno.Name = "xMaterno"
        Me.xMaterno.Size = New System.Drawing.Size(200, 20)
        Me.xMaterno.TabIndex = 32
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(113, 80)
        Me.Label2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(202, 13)
        Me.Label2.TabIndex = 35
        Me.Label2.Text = "Nombre"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(15, 80)
        Me.Label1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(100, 14)
        Me.Label1.TabIndex = 34
        Me.Label1.Text = "Teléfono"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'xNombre
        '
        Me.xNombre.Location = New System.Drawing.Point(115, 96)
        Me.xNombre.Margin = New System.Windows.Forms.Padding(2)
        Me.xNombre.Name = "xNombre"
        Me.xNombre.Size = New System.Drawing.Size(200, 20)
        Me.xNombre.TabIndex = 30
        '
        'xTelefono
        '
        Me.xTelefono.Location = New System.Drawing.Point(11, 96)
        Me.xTelefono.Margin = New System.Windows.Forms.Padding(2)
        Me.xTelefono.Name = "xTelefono"
        Me.xTelefono.Size = New System.Drawing.Size(101, 20)
        Me.xTelefono.TabIndex = 28
        '
        'xLista
        '
        Me.xLista.AllowUserToAddRows = False
        Me.xLista.AllowUserToDeleteRows = False
        Me.xLista.AllowUserToResizeRows = False
        Me.xLista.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.xLista.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.DisplayedCells
        Me.xLista.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.xLista.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.xLista.Location = New System.Drawing.Point(11, 120)
        Me.xLista.Margin = New System.Windows.Forms.Padding(2)
        Me.xLista.Name = "xLista"
        Me.xLista.ReadOnly = True
        Me.xLista.RowHeadersWidth = 51
        Me.xLista.RowTemplate.Height = 24
        Me.xLista.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.xLista.Size = New System.Drawing.Size(712, 400)
        Me.xLista.TabIndex = 29
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(317, 79)
        Me.Label3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(202, 15)
        Me.Label3.TabIndex = 36
        Me.Label3.Text = "Apellido Paterno"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'MenuBar
        '
        Me.MenuBar.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.MenuBar.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.MenuBar.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Menu_Cancelar, Me.Mnu_AgregaCliente, Me.Mnu_RetirarCliente, Me.Mnu_AsignarCita, Me.xRefrescar})
        Me.MenuBar.Location = New System.Drawing.Point(0, 0)
        Me.MenuBar.Name = "MenuBar"
        Me.MenuBar.Size = New System.Drawing.Size(800, 72)
        Me.MenuBar.TabIndex = 38
        Me.MenuBar.Text = "ToolStrip1"
        '
        'Menu_Cancelar
        '
        Me.Menu_Cancelar.Checked = True
        Me.Menu_Cancelar.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Menu_Cancelar.Image = My.Resources.Resources.icons8_salida_50
        Me.Menu_Cancelar.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Menu_Cancelar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Menu_Cancelar.Name = "Menu_Cancelar"
        Me.Menu_Cancelar.Size = New System.Drawing.Size(54, 69)
        Me.Menu_Cancelar.Text = "Salida"
        Me.Menu_Cancelar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Menu_Cancelar.ToolTipText = "Cerrar esta ventana"
        '
        'Mnu_AgregaCliente
        '
        Me.Mnu_AgregaCliente.Image = My.Resources.Resources.icons8_añadir_usuario_masculino_50
        Me.Mnu_AgregaCliente.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Mnu_AgregaCliente.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Mnu_AgregaCliente.Name = "Mnu_AgregaCliente"
        Me.Mnu_AgregaCliente.Size = New System.Drawing.Size(65, 69)
        Me.Mnu_AgregaCliente.Text = "Agrega Px"
        Me.Mnu_AgregaCliente.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Mnu_AgregaCliente.ToolTipText = "Agregar un cliente a la Lista de Espera"
        '
        'Mnu_RetirarCliente
        '
        Me.Mnu_RetirarCliente.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Mnu_RetirarCliente.Image = My.Resources.Resources.icons8_denied_50
        Me.Mnu_RetirarCliente.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Mnu_RetirarCliente.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Mnu_RetirarCliente.Name = "Mnu_RetirarCliente"
        Me.Mnu_RetirarCliente.Size = New System.Drawing.Size(54, 69)
        Me.Mnu_RetirarCliente.Text = "Quitar"
        Me.Mnu_RetirarCliente.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Mnu_RetirarCliente.ToolTipText = "Eliminar de la lista"
        '
        'Mnu_AsignarCita
        '
        Me.Mnu_AsignarCita.Image = My.Resources.Resources.icons8_apply_50
        Me.Mnu_AsignarCita.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Mnu_AsignarCita.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Mnu_AsignarCita.Name = "Mnu_AsignarCita"
        Me.Mnu_AsignarCita.Size = New System.Drawing.Size(71, 69)
        Me.Mnu_AsignarCita.Text = "Asigna Cita"
        Me.Mnu_AsignarCita.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Mnu_AsignarCita.ToolTipText = "Asignar una cita"
        '
        'xAceptar
        '
        Me.xAceptar.BackgroundImage = My.Resources.Resources.icons8_marca_de_verificación_50
        Me.xAceptar.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.xAceptar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.xAceptar.Location = New System.Drawing.Point(727, 96)
        Me.xAceptar.Margin = New System.Windows.Forms.Padding(2)
        Me.xAceptar.Name = "xAceptar"
        Me.xAceptar.Size = New System.Drawing.Size(40, 20)
        Me.xAceptar.TabIndex = 33
        Me.xAceptar.UseVisualStyleBackColor = True
        '
        'PanelAgregar
        '
        Me.PanelAgregar.Controls.Add(Me.pClienteSel)
        Me.PanelAgregar.Controls.Add(Me.Label10)
        Me.PanelAgregar.Controls.Add(Me.Label9)
        Me.PanelAgregar.Controls.Add(Me.xFechaDeseada)
        Me.PanelAgregar.Controls.Add(Me.xSucursal)
        Me.PanelAgregar.Controls.Add(Me.Label8)
        Me.PanelAgregar.Controls.Add(Me.xCancelaAgregar)
        Me.PanelAgregar.Controls.Add(Me.xAgregaPaciente)
        Me.PanelAgregar.Controls.Add(Me.xBuscar)
        Me.PanelAgregar.Controls.Add(Me.Label7)
        Me.PanelAgregar.Controls.Add(Me.xBuscaPaterno)
        Me.PanelAgregar.Controls.Add(Me.xBuscaTel)
        Me.PanelAgregar.Controls.Add(Me.Label5)
        Me.PanelAgregar.Controls.Add(Me.Label6)
        Me.PanelAgregar.Controls.Add(Me.xBuscaNombre)
        Me.PanelAgregar.Location = New System.Drawing.Point(11, 80)
        Me.PanelAgregar.Name = "PanelAgregar"
        Me.PanelAgregar.Size = New System.Drawing.Size(629, 279)
        Me.PanelAgregar.TabIndex = 39
        Me.PanelAgregar.Visible = False
        '
        'pClienteSel
        '
        Me.pClienteSel.Controls.Add(Me.xMensajepx)
        Me.pClienteSel.Controls.Add(Me.xSeleccionaCliente)
        Me.pClienteSel.Location = New System.Drawing.Point(130, 77)
        Me.pClienteSel.Margin = New System.Windows.Forms.Padding(2)
        Me.pClienteSel.Name = "pClienteSel"
        Me.pClienteSel.Size = New System.Drawing.Size(406, 137)
        Me.pClienteSel.TabIndex = 31
        Me.pClienteSel.Visible = False
        '
        'xMensajepx
        '
        Me.xMensajepx.BackColor = System.Drawing.Color.Beige
        Me.xMensajepx.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.xMensajepx.Location = New System.Drawing.Point(0, 122)
        Me.xMensajepx.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.xMensajepx.Name = "xMensajepx"
        Me.xMensajepx.Size = New System.Drawing.Size(406, 15)
        Me.xMensajepx.TabIndex = 1
        Me.xMensajepx.Text = "De doble clic al paciente o clic aquí para cancelar"
        '
        'xSeleccionaCliente
        '
        Me.xSeleccionaCliente.AllowUserToAddRows = False
        Me.xSeleccionaCliente.AllowUserToDeleteRows = False
        Me.xSeleccionaCliente.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.xSeleccionaCliente.Location = New System.Drawing.Point(0, 4)
        Me.xSeleccionaCliente.Margin = New System.Windows.Forms.Padding(2)
        Me.xSeleccionaCliente.Name = "xSeleccionaCliente"
        Me.xSeleccionaCliente.ReadOnly = True
        Me.xSeleccionaCliente.RowHeadersVisible = False
        Me.xSeleccionaCliente.RowHeadersWidth = 51
        Me.xSeleccionaCliente.RowTemplate.Height = 24
        Me.xSeleccionaCliente.Size = New System.Drawing.Size(404, 118)
        Me.xSeleccionaCliente.TabIndex = 0
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.LightGray
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(4, 1)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(622, 26)
        Me.Label10.TabIndex = 39
        Me.Label10.Text = "Busque y seleccione el paciente que desea agregar a lista de espera"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(344, 79)
        Me.Label9.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(83, 13)
        Me.Label9.TabIndex = 38
        Me.Label9.Text = "Fecha Deseada"
        '
        'xFechaDeseada
        '
        Me.xFechaDeseada.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.xFechaDeseada.Location = New System.Drawing.Point(335, 100)
        Me.xFechaDeseada.Name = "xFechaDeseada"
        Me.xFechaDeseada.Size = New System.Drawing.Size(109, 20)
        Me.xFechaDeseada.TabIndex = 37
        '
        'xSucursal
        '
        Me.xSucursal.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xSucursal.FormattingEnabled = True
        Me.xSucursal.Items.AddRange(New Object() {"CENTRO", "IZTAPALAPA", "LINDAVISTA", "MIXCOAC", "XOCHIMILCO"})
        Me.xSucursal.Location = New System.Drawing.Point(30, 100)
        Me.xSucursal.Margin = New System.Windows.Forms.Padding(2)
        Me.xSucursal.Name = "xSucursal"
        Me.xSucursal.Size = New System.Drawing.Size(236, 25)
        Me.xSucursal.TabIndex = 36
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(32, 79)
        Me.Label8.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(48, 13)
        Me.Label8.TabIndex = 35
        Me.Label8.Text = "Sucursal"
        '
        'xCancelaAgregar
        '
        Me.xCancelaAgregar.Location = New System.Drawing.Point(544, 131)
        Me.xCancelaAgregar.Name = "xCancelaAgregar"
        Me.xCancelaAgregar.Size = New System.Drawing.Size(71, 23)
        Me.xCancelaAgregar.TabIndex = 33
        Me.xCancelaAgregar.Text = "Cancelar"
        Me.xCancelaAgregar.UseVisualStyleBackColor = True
        '
        'xAgregaPaciente
        '
        Me.xAgregaPaciente.Location = New System.Drawing.Point(544, 79)
        Me.xAgregaPaciente.Name = "xAgregaPaciente"
        Me.xAgregaPaciente.Size = New System.Drawing.Size(71, 46)
        Me.xAgregaPaciente.TabIndex = 32
        Me.xAgregaPaciente.Text = "Agregar a la lista"
        Me.xAgregaPaciente.UseVisualStyleBackColor = True
        '
        'xBuscar
        '
        Me.xBuscar.Location = New System.Drawing.Point(544, 49)
        Me.xBuscar.Name = "xBuscar"
        Me.xBuscar.Size = New System.Drawing.Size(71, 23)
        Me.xBuscar.TabIndex = 17
        Me.xBuscar.Text = "Buscar"
        Me.xBuscar.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(344, 38)
        Me.Label7.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(84, 13)
        Me.Label7.TabIndex = 16
        Me.Label7.Text = "Apellido Paterno"
        '
        'xBuscaPaterno
        '
        Me.xBuscaPaterno.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.xBuscaPaterno.Location = New System.Drawing.Point(335, 53)
        Me.xBuscaPaterno.Margin = New System.Windows.Forms.Padding(2)
        Me.xBuscaPaterno.MaxLength = 350
        Me.xBuscaPaterno.Name = "xBuscaPaterno"
        Me.xBuscaPaterno.ReadOnly = True
        Me.xBuscaPaterno.Size = New System.Drawing.Size(201, 20)
        Me.xBuscaPaterno.TabIndex = 15
        '
        'xBuscaTel
        '
        Me.xBuscaTel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.xBuscaTel.Location = New System.Drawing.Point(30, 53)
        Me.xBuscaTel.Margin = New System.Windows.Forms.Padding(2)
        Me.xBuscaTel.Name = "xBuscaTel"
        Me.xBuscaTel.Size = New System.Drawing.Size(96, 20)
        Me.xBuscaTel.TabIndex = 11
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(139, 38)
        Me.Label5.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(44, 13)
        Me.Label5.TabIndex = 14
        Me.Label5.Text = "Nombre"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(27, 38)
        Me.Label6.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(49, 13)
        Me.Label6.TabIndex = 12
        Me.Label6.Text = "Teléfono"
        '
        'xBuscaNombre
        '
        Me.xBuscaNombre.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.xBuscaNombre.Location = New System.Drawing.Point(130, 53)
        Me.xBuscaNombre.Margin = New System.Windows.Forms.Padding(2)
        Me.xBuscaNombre.MaxLength = 350
        Me.xBuscaNombre.Name = "xBuscaNombre"
        Me.xBuscaNombre.ReadOnly = True
        Me.xBuscaNombre.Size = New System.Drawing.Size(201, 20)
        Me.xBuscaNombre.TabIndex = 13
        '
        'xRefrescar
        '
        Me.xRefrescar.Image = My.Resources.Resources.icons8_actualizaciones_disponibles_50
        Me.xRefrescar.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.xRefrescar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.xRefrescar.Name = "xRefrescar"
        Me.xRefrescar.Size = New System.Drawing.Size(59, 69)
        Me.xRefrescar.Text = "Refrescar"
        Me.xRefrescar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'FrmListaEspera
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Gray
        Me.ClientSize = New System.Drawing.Size(800, 531)
        Me.Controls.Add(Me.PanelAgregar)
        Me.Controls.Add(Me.MenuBar)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.xMaterno)
        Me.Controls.Add(Me.xAceptar)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.xLista)
        Me.Controls.Add(Me.xPaterno)
        Me.Controls.Add(Me.xNombre)
        Me.Controls.Add(Me.xTelefono)
        Me.Name = "FrmListaEspera"
        Me.Text = "Lista de Espera"
        CType(Me.xLista, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuBar.ResumeLayout(False)
        Me.MenuBar.PerformLayout()
        Me.PanelAgregar.ResumeLayout(False)
        Me.PanelAgregar.PerformLayout()
        Me.pClienteSel.ResumeLayout(False)
        CType(Me.xSeleccionaCliente, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents xPaterno As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents xMaterno As TextBox
    Friend WithEvents xAceptar As Button
    Friend WithEvents Label2 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents xNombre As TextBox
    Friend WithEvents xTelefono As TextBox
    Friend WithEvents xLista As DataGridView
    Friend WithEvents Label3 As Label
    Friend WithEvents MenuBar As ToolStrip
    Friend WithEvents Menu_Cancelar As ToolStripButton
    Friend WithEvents Mnu_AgregaCliente As ToolStripButton
    Friend WithEvents Mnu_RetirarCliente As ToolStripButton
    Friend WithEvents Mnu_AsignarCita As ToolStripButton
    Friend WithEvents PanelAgregar As Panel
    Friend WithEvents xBuscaTel As TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents xBuscaNombre As TextBox
    Friend WithEvents xBuscar As Button
    Friend WithEvents Label7 As Label
    Friend WithEvents xBuscaPaterno As TextBox
    Friend WithEvents xCancelaAgregar As Button
    Friend WithEvents xAgregaPaciente As Button
    Friend WithEvents pClienteSel As Panel
    Friend WithEvents xMensajepx As Label
    Friend WithEvents xSeleccionaCliente As DataGridView
    Friend WithEvents Label8 As Label
    Friend WithEvents xSucursal As ComboBox
    Friend WithEvents Label9 As Label
    Friend WithEvents xFechaDeseada As DateTimePicker
    Friend WithEvents Label10 As Label
    Friend WithEvents xRefrescar As ToolStripButton
End Class
