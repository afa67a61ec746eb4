<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmConsultasPx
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
        Me.xLista = New System.Windows.Forms.DataGridView()
        Me.MenuBar = New System.Windows.Forms.ToolStrip()
        Me.Menu_Cancelar = New System.Windows.Forms.ToolStripButton()
        Me.Mnu_CambiarFechaCita = New System.Windows.Forms.ToolStripButton()
        Me.Mnu_CancelaCita = New System.Windows.Forms.ToolStripButton()
        Me.Mnu_CambiaDatosCita = New System.Windows.Forms.ToolStripButton()
        Me.xPaterno = New System.Windows.Forms.TextBox()
        Me.xMaterno = New System.Windows.Forms.TextBox()
        Me.xNombre = New System.Windows.Forms.TextBox()
        Me.xTelefono = New System.Windows.Forms.TextBox()
        Me.Datos_Cita = New System.Windows.Forms.Panel()
        Me.dato_id = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.dato_Calificacion = New System.Windows.Forms.TextBox()
        Me.dato_TipoCita = New System.Windows.Forms.TextBox()
        Me.dato_usuario = New System.Windows.Forms.TextBox()
        Me.dato_telefono = New System.Windows.Forms.TextBox()
        Me.dato_Dentista = New System.Windows.Forms.TextBox()
        Me.dato_Duracion = New System.Windows.Forms.TextBox()
        Me.dato_notas = New System.Windows.Forms.TextBox()
        Me.dato_Estado = New System.Windows.Forms.TextBox()
        Me.dato_ClienteNombre = New System.Windows.Forms.TextBox()
        Me.dato_clienteclave = New System.Windows.Forms.TextBox()
        Me.dato_especialidad = New System.Windows.Forms.TextBox()
        Me.dato_Rango = New System.Windows.Forms.TextBox()
        Me.dato_Periodo = New System.Windows.Forms.TextBox()
        Me.dato_Cubiculo = New System.Windows.Forms.TextBox()
        Me.dato_Sucursal = New System.Windows.Forms.TextBox()
        Me.dato_Fecha = New System.Windows.Forms.TextBox()
        Me.dato_idcita = New System.Windows.Forms.TextBox()
        CType(Me.xLista, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuBar.SuspendLayout()
        Me.Datos_Cita.SuspendLayout()
        Me.SuspendLayout()
        '
        'xLista
        '
        Me.xLista.AllowUserToAddRows = False
        Me.xLista.AllowUserToDeleteRows = False
        Me.xLista.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.xLista.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.xLista.Location = New System.Drawing.Point(2, 97)
        Me.xLista.Margin = New System.Windows.Forms.Padding(2)
        Me.xLista.Name = "xLista"
        Me.xLista.ReadOnly = True
        Me.xLista.RowHeadersWidth = 51
        Me.xLista.RowTemplate.Height = 24
        Me.xLista.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.xLista.Size = New System.Drawing.Size(634, 356)
        Me.xLista.TabIndex = 2
        '
        'MenuBar
        '
        Me.MenuBar.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.MenuBar.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.MenuBar.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Menu_Cancelar, Me.Mnu_CambiarFechaCita, Me.Mnu_CancelaCita, Me.Mnu_CambiaDatosCita})
        Me.MenuBar.Location = New System.Drawing.Point(0, 0)
        Me.MenuBar.Name = "MenuBar"
        Me.MenuBar.Size = New System.Drawing.Size(769, 57)
        Me.MenuBar.TabIndex = 3
        Me.MenuBar.Text = "ToolStrip1"
        '
        'Menu_Cancelar
        '
        Me.Menu_Cancelar.Checked = True
        Me.Menu_Cancelar.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Menu_Cancelar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Menu_Cancelar.Image = My.Resources.Resources.icons8_salida_50
        Me.Menu_Cancelar.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Menu_Cancelar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Menu_Cancelar.Name = "Menu_Cancelar"
        Me.Menu_Cancelar.Size = New System.Drawing.Size(54, 54)
        Me.Menu_Cancelar.Text = "ToolStripButton1"
        Me.Menu_Cancelar.ToolTipText = "Cerrar esta ventana"
        '
        'Mnu_CambiarFechaCita
        '
        Me.Mnu_CambiarFechaCita.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Mnu_CambiarFechaCita.Image = My.Resources.Resources.icons8_planificador_501
        Me.Mnu_CambiarFechaCita.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Mnu_CambiarFechaCita.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Mnu_CambiarFechaCita.Name = "Mnu_CambiarFechaCita"
        Me.Mnu_CambiarFechaCita.Size = New System.Drawing.Size(54, 54)
        Me.Mnu_CambiarFechaCita.Text = "ToolStripButton1"
        Me.Mnu_CambiarFechaCita.ToolTipText = "Clic aquí para pasar la cita a otra fecha"
        '
        'Mnu_CancelaCita
        '
        Me.Mnu_CancelaCita.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Mnu_CancelaCita.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Mnu_CancelaCita.Image = My.Resources.Resources.icons8_eliminar_501
        Me.Mnu_CancelaCita.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Mnu_CancelaCita.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Mnu_CancelaCita.Name = "Mnu_CancelaCita"
        Me.Mnu_CancelaCita.Size = New System.Drawing.Size(54, 54)
        Me.Mnu_CancelaCita.Text = "ToolStripButton1"
        Me.Mnu_CancelaCita.ToolTipText = "Cancelar Cita"
        '
        'Mnu_CambiaDatosCita
        '
        Me.Mnu_CambiaDatosCita.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Mnu_CambiaDatosCita.Image = My.Resources.Resources.icons8_editar_50
        Me.Mnu_CambiaDatosCita.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Mnu_CambiaDatosCita.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Mnu_CambiaDatosCita.Name = "Mnu_CambiaDatosCita"
        Me.Mnu_CambiaDatosCita.Size = New System.Drawing.Size(54, 54)
        Me.Mnu_CambiaDatosCita.Text = "ToolStripButton1"
        Me.Mnu_CambiaDatosCita.ToolTipText = "Modificar datos de la cita"
        '
        'xPaterno
        '
        Me.xPaterno.Location = New System.Drawing.Point(283, 73)
        Me.xPaterno.Margin = New System.Windows.Forms.Padding(2)
        Me.xPaterno.Name = "xPaterno"
        Me.xPaterno.Size = New System.Drawing.Size(174, 20)
        Me.xPaterno.TabIndex = 6
        '
        'xMaterno
        '
        Me.xMaterno.Location = New System.Drawing.Point(460, 73)
        Me.xMaterno.Margin = New System.Windows.Forms.Padding(2)
        Me.xMaterno.Name = "xMaterno"
        Me.xMaterno.Size = New System.Drawing.Size(174, 20)
        Me.xMaterno.TabIndex = 7
        '
        'xNombre
        '
        Me.xNombre.Location = New System.Drawing.Point(105, 73)
        Me.xNombre.Margin = New System.Windows.Forms.Padding(2)
        Me.xNombre.Name = "xNombre"
        Me.xNombre.Size = New System.Drawing.Size(174, 20)
        Me.xNombre.TabIndex = 5
        '
        'xTelefono
        '
        Me.xTelefono.Location = New System.Drawing.Point(2, 73)
        Me.xTelefono.Margin = New System.Windows.Forms.Padding(2)
        Me.xTelefono.Name = "xTelefono"
        Me.xTelefono.Size = New System.Drawing.Size(101, 20)
        Me.xTelefono.TabIndex = 4
        '
        'Datos_Cita
        '
        Me.Datos_Cita.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Datos_Cita.Controls.Add(Me.dato_idcita)
        Me.Datos_Cita.Controls.Add(Me.dato_id)
        Me.Datos_Cita.Controls.Add(Me.Label1)
        Me.Datos_Cita.Controls.Add(Me.dato_Calificacion)
        Me.Datos_Cita.Controls.Add(Me.dato_TipoCita)
        Me.Datos_Cita.Controls.Add(Me.dato_usuario)
        Me.Datos_Cita.Controls.Add(Me.dato_telefono)
        Me.Datos_Cita.Controls.Add(Me.dato_Dentista)
        Me.Datos_Cita.Controls.Add(Me.dato_Duracion)
        Me.Datos_Cita.Controls.Add(Me.dato_notas)
        Me.Datos_Cita.Controls.Add(Me.dato_Estado)
        Me.Datos_Cita.Controls.Add(Me.dato_ClienteNombre)
        Me.Datos_Cita.Controls.Add(Me.dato_clienteclave)
        Me.Datos_Cita.Controls.Add(Me.dato_especialidad)
        Me.Datos_Cita.Controls.Add(Me.dato_Rango)
        Me.Datos_Cita.Controls.Add(Me.dato_Periodo)
        Me.Datos_Cita.Controls.Add(Me.dato_Cubiculo)
        Me.Datos_Cita.Controls.Add(Me.dato_Sucursal)
        Me.Datos_Cita.Controls.Add(Me.dato_Fecha)
        Me.Datos_Cita.Location = New System.Drawing.Point(639, 97)
        Me.Datos_Cita.Margin = New System.Windows.Forms.Padding(2)
        Me.Datos_Cita.Name = "Datos_Cita"
        Me.Datos_Cita.Size = New System.Drawing.Size(126, 356)
        Me.Datos_Cita.TabIndex = 15
        '
        'dato_id
        '
        Me.dato_id.Location = New System.Drawing.Point(178, 307)
        Me.dato_id.Margin = New System.Windows.Forms.Padding(2)
        Me.dato_id.Name = "dato_id"
        Me.dato_id.Size = New System.Drawing.Size(110, 20)
        Me.dato_id.TabIndex = 17
        Me.dato_id.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(18, 5)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(86, 13)
        Me.Label1.TabIndex = 16
        Me.Label1.Text = "Detalle de la cita"
        '
        'dato_Calificacion
        '
        Me.dato_Calificacion.Location = New System.Drawing.Point(178, 283)
        Me.dato_Calificacion.Margin = New System.Windows.Forms.Padding(2)
        Me.dato_Calificacion.Name = "dato_Calificacion"
        Me.dato_Calificacion.Size = New System.Drawing.Size(110, 20)
        Me.dato_Calificacion.TabIndex = 15
        '
        'dato_TipoCita
        '
        Me.dato_TipoCita.Location = New System.Drawing.Point(178, 259)
        Me.dato_TipoCita.Margin = New System.Windows.Forms.Padding(2)
        Me.dato_TipoCita.Name = "dato_TipoCita"
        Me.dato_TipoCita.Size = New System.Drawing.Size(110, 20)
        Me.dato_TipoCita.TabIndex = 14
        '
        'dato_usuario
        '
        Me.dato_usuario.Location = New System.Drawing.Point(178, 235)
        Me.dato_usuario.Margin = New System.Windows.Forms.Padding(2)
        Me.dato_usuario.Name = "dato_usuario"
        Me.dato_usuario.Size = New System.Drawing.Size(110, 20)
        Me.dato_usuario.TabIndex = 13
        '
        'dato_telefono
        '
        Me.dato_telefono.Location = New System.Drawing.Point(178, 211)
        Me.dato_telefono.Margin = New System.Windows.Forms.Padding(2)
        Me.dato_telefono.Name = "dato_telefono"
        Me.dato_telefono.Size = New System.Drawing.Size(110, 20)
        Me.dato_telefono.TabIndex = 12
        '
        'dato_Dentista
        '
        Me.dato_Dentista.Location = New System.Drawing.Point(178, 187)
        Me.dato_Dentista.Margin = New System.Windows.Forms.Padding(2)
        Me.dato_Dentista.Name = "dato_Dentista"
        Me.dato_Dentista.Size = New System.Drawing.Size(110, 20)
        Me.dato_Dentista.TabIndex = 3
        '
        'dato_Duracion
        '
        Me.dato_Duracion.Location = New System.Drawing.Point(178, 187)
        Me.dato_Duracion.Margin = New System.Windows.Forms.Padding(2)
        Me.dato_Duracion.Name = "dato_Duracion"
        Me.dato_Duracion.Size = New System.Drawing.Size(110, 20)
        Me.dato_Duracion.TabIndex = 11
        '
        'dato_notas
        '
        Me.dato_notas.Location = New System.Drawing.Point(5, 211)
        Me.dato_notas.Margin = New System.Windows.Forms.Padding(2)
        Me.dato_notas.Multiline = True
        Me.dato_notas.Name = "dato_notas"
        Me.dato_notas.Size = New System.Drawing.Size(109, 105)
        Me.dato_notas.TabIndex = 10
        '
        'dato_Estado
        '
        Me.dato_Estado.Location = New System.Drawing.Point(4, 178)
        Me.dato_Estado.Margin = New System.Windows.Forms.Padding(2)
        Me.dato_Estado.Name = "dato_Estado"
        Me.dato_Estado.Size = New System.Drawing.Size(110, 20)
        Me.dato_Estado.TabIndex = 9
        '
        'dato_ClienteNombre
        '
        Me.dato_ClienteNombre.Location = New System.Drawing.Point(4, 154)
        Me.dato_ClienteNombre.Margin = New System.Windows.Forms.Padding(2)
        Me.dato_ClienteNombre.Name = "dato_ClienteNombre"
        Me.dato_ClienteNombre.Size = New System.Drawing.Size(110, 20)
        Me.dato_ClienteNombre.TabIndex = 8
        '
        'dato_clienteclave
        '
        Me.dato_clienteclave.Location = New System.Drawing.Point(178, 139)
        Me.dato_clienteclave.Margin = New System.Windows.Forms.Padding(2)
        Me.dato_clienteclave.Name = "dato_clienteclave"
        Me.dato_clienteclave.Size = New System.Drawing.Size(110, 20)
        Me.dato_clienteclave.TabIndex = 7
        '
        'dato_especialidad
        '
        Me.dato_especialidad.Location = New System.Drawing.Point(4, 130)
        Me.dato_especialidad.Margin = New System.Windows.Forms.Padding(2)
        Me.dato_especialidad.Name = "dato_especialidad"
        Me.dato_especialidad.Size = New System.Drawing.Size(110, 20)
        Me.dato_especialidad.TabIndex = 6
        '
        'dato_Rango
        '
        Me.dato_Rango.Location = New System.Drawing.Point(5, 106)
        Me.dato_Rango.Margin = New System.Windows.Forms.Padding(2)
        Me.dato_Rango.Name = "dato_Rango"
        Me.dato_Rango.Size = New System.Drawing.Size(110, 20)
        Me.dato_Rango.TabIndex = 5
        '
        'dato_Periodo
        '
        Me.dato_Periodo.Location = New System.Drawing.Point(178, 163)
        Me.dato_Periodo.Margin = New System.Windows.Forms.Padding(2)
        Me.dato_Periodo.Name = "dato_Periodo"
        Me.dato_Periodo.Size = New System.Drawing.Size(110, 20)
        Me.dato_Periodo.TabIndex = 4
        '
        'dato_Cubiculo
        '
        Me.dato_Cubiculo.Location = New System.Drawing.Point(5, 82)
        Me.dato_Cubiculo.Margin = New System.Windows.Forms.Padding(2)
        Me.dato_Cubiculo.Name = "dato_Cubiculo"
        Me.dato_Cubiculo.Size = New System.Drawing.Size(110, 20)
        Me.dato_Cubiculo.TabIndex = 2
        '
        'dato_Sucursal
        '
        Me.dato_Sucursal.Location = New System.Drawing.Point(5, 58)
        Me.dato_Sucursal.Margin = New System.Windows.Forms.Padding(2)
        Me.dato_Sucursal.Name = "dato_Sucursal"
        Me.dato_Sucursal.Size = New System.Drawing.Size(110, 20)
        Me.dato_Sucursal.TabIndex = 1
        '
        'dato_Fecha
        '
        Me.dato_Fecha.Location = New System.Drawing.Point(5, 35)
        Me.dato_Fecha.Margin = New System.Windows.Forms.Padding(2)
        Me.dato_Fecha.Name = "dato_Fecha"
        Me.dato_Fecha.Size = New System.Drawing.Size(110, 20)
        Me.dato_Fecha.TabIndex = 0
        '
        'dato_idcita
        '
        Me.dato_idcita.Location = New System.Drawing.Point(4, 320)
        Me.dato_idcita.Margin = New System.Windows.Forms.Padding(2)
        Me.dato_idcita.Name = "dato_idcita"
        Me.dato_idcita.Size = New System.Drawing.Size(143, 20)
        Me.dato_idcita.TabIndex = 18
        Me.dato_idcita.Visible = False
        '
        'FrmConsultasPx
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Gray
        Me.ClientSize = New System.Drawing.Size(769, 462)
        Me.Controls.Add(Me.Datos_Cita)
        Me.Controls.Add(Me.xPaterno)
        Me.Controls.Add(Me.xMaterno)
        Me.Controls.Add(Me.xNombre)
        Me.Controls.Add(Me.xTelefono)
        Me.Controls.Add(Me.MenuBar)
        Me.Controls.Add(Me.xLista)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.Name = "FrmConsultasPx"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FrmConsultasPx"
        CType(Me.xLista, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuBar.ResumeLayout(False)
        Me.MenuBar.PerformLayout()
        Me.Datos_Cita.ResumeLayout(False)
        Me.Datos_Cita.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents xLista As DataGridView
    Friend WithEvents MenuBar As ToolStrip
    Friend WithEvents Menu_Cancelar As ToolStripButton
    Friend WithEvents Mnu_CancelaCita As ToolStripButton
    Friend WithEvents Mnu_CambiarFechaCita As ToolStripButton
    Friend WithEvents Mnu_CambiaDatosCita As ToolStripButton
    Friend WithEvents xPaterno As TextBox
    Friend WithEvents xMaterno As TextBox
    Friend WithEvents xNombre As TextBox
    Friend WithEvents xTelefono As TextBox
    Friend WithEvents Datos_Cita As Panel
    Friend WithEvents Label1 As Label
    Friend WithEvents dato_Calificacion As TextBox
    Friend WithEvents dato_TipoCita As TextBox
    Friend WithEvents dato_usuario As TextBox
    Friend WithEvents dato_telefono As TextBox
    Friend WithEvents dato_Duracion As TextBox
    Friend WithEvents dato_notas As TextBox
    Friend WithEvents dato_Estado As TextBox
    Friend WithEvents dato_ClienteNombre As TextBox
    Friend WithEvents dato_clienteclave As TextBox
    Friend WithEvents dato_especialidad As TextBox
    Friend WithEvents dato_Rango As TextBox
    Friend WithEvents dato_Periodo As TextBox
    Friend WithEvents dato_Dentista As TextBox
    Friend WithEvents dato_Cubiculo As TextBox
    Friend WithEvents dato_Sucursal As TextBox
    Friend WithEvents dato_Fecha As TextBox
    Friend WithEvents dato_id As TextBox
    Friend WithEvents dato_idcita As TextBox
End Class
