<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmPlantillasMsj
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
        Me.xMenuBar = New System.Windows.Forms.MenuStrip()
        Me.xListaMensajes = New System.Windows.Forms.ComboBox()
        Me.xStatusBar = New System.Windows.Forms.StatusStrip()
        Me.xEstatus = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.xNueva = New System.Windows.Forms.Button()
        Me.xMensajePlantilla = New System.Windows.Forms.TextBox()
        Me.xAgregaCampo = New System.Windows.Forms.Button()
        Me.xMostrar = New System.Windows.Forms.Button()
        Me.pAgregar = New System.Windows.Forms.Panel()
        Me.xCancelar = New System.Windows.Forms.Button()
        Me.xGuardaNueva = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.xNombreNueva = New System.Windows.Forms.TextBox()
        Me.xGuardaPlantilla = New System.Windows.Forms.Button()
        Me.xCampos = New System.Windows.Forms.ComboBox()
        Me.xStatusBar.SuspendLayout()
        Me.pAgregar.SuspendLayout()
        Me.SuspendLayout()
        '
        'xMenuBar
        '
        Me.xMenuBar.Location = New System.Drawing.Point(0, 0)
        Me.xMenuBar.Name = "xMenuBar"
        Me.xMenuBar.Size = New System.Drawing.Size(571, 24)
        Me.xMenuBar.TabIndex = 0
        Me.xMenuBar.Text = "MenuStrip1"
        '
        'xListaMensajes
        '
        Me.xListaMensajes.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xListaMensajes.FormattingEnabled = True
        Me.xListaMensajes.Location = New System.Drawing.Point(12, 56)
        Me.xListaMensajes.Name = "xListaMensajes"
        Me.xListaMensajes.Size = New System.Drawing.Size(306, 24)
        Me.xListaMensajes.TabIndex = 1
        '
        'xStatusBar
        '
        Me.xStatusBar.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.xEstatus})
        Me.xStatusBar.Location = New System.Drawing.Point(0, 537)
        Me.xStatusBar.Name = "xStatusBar"
        Me.xStatusBar.Size = New System.Drawing.Size(571, 22)
        Me.xStatusBar.TabIndex = 2
        Me.xStatusBar.Text = "StatusStrip1"
        '
        'xEstatus
        '
        Me.xEstatus.Name = "xEstatus"
        Me.xEstatus.Size = New System.Drawing.Size(16, 17)
        Me.xEstatus.Text = "..."
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 35)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(65, 16)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Plantillas;"
        '
        'xNueva
        '
        Me.xNueva.Location = New System.Drawing.Point(324, 56)
        Me.xNueva.Name = "xNueva"
        Me.xNueva.Size = New System.Drawing.Size(111, 26)
        Me.xNueva.TabIndex = 4
        Me.xNueva.Text = "Agregar Nueva"
        Me.xNueva.UseVisualStyleBackColor = True
        '
        'xMensajePlantilla
        '
        Me.xMensajePlantilla.Location = New System.Drawing.Point(12, 113)
        Me.xMensajePlantilla.Multiline = True
        Me.xMensajePlantilla.Name = "xMensajePlantilla"
        Me.xMensajePlantilla.Size = New System.Drawing.Size(306, 367)
        Me.xMensajePlantilla.TabIndex = 5
        '
        'xAgregaCampo
        '
        Me.xAgregaCampo.Location = New System.Drawing.Point(457, 139)
        Me.xAgregaCampo.Name = "xAgregaCampo"
        Me.xAgregaCampo.Size = New System.Drawing.Size(84, 33)
        Me.xAgregaCampo.TabIndex = 8
        Me.xAgregaCampo.Text = "+"
        Me.xAgregaCampo.UseVisualStyleBackColor = True
        '
        'xMostrar
        '
        Me.xMostrar.Location = New System.Drawing.Point(12, 84)
        Me.xMostrar.Name = "xMostrar"
        Me.xMostrar.Size = New System.Drawing.Size(306, 23)
        Me.xMostrar.TabIndex = 9
        Me.xMostrar.Text = "Mostrar Plantilla"
        Me.xMostrar.UseVisualStyleBackColor = True
        '
        'pAgregar
        '
        Me.pAgregar.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pAgregar.Controls.Add(Me.xCancelar)
        Me.pAgregar.Controls.Add(Me.xGuardaNueva)
        Me.pAgregar.Controls.Add(Me.Label2)
        Me.pAgregar.Controls.Add(Me.Label16)
        Me.pAgregar.Controls.Add(Me.xNombreNueva)
        Me.pAgregar.Location = New System.Drawing.Point(12, 143)
        Me.pAgregar.Name = "pAgregar"
        Me.pAgregar.Size = New System.Drawing.Size(537, 261)
        Me.pAgregar.TabIndex = 10
        Me.pAgregar.Visible = False
        '
        'xCancelar
        '
        Me.xCancelar.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.xCancelar.Location = New System.Drawing.Point(270, 71)
        Me.xCancelar.Name = "xCancelar"
        Me.xCancelar.Size = New System.Drawing.Size(180, 36)
        Me.xCancelar.TabIndex = 13
        Me.xCancelar.Text = "Cancelar"
        Me.xCancelar.UseVisualStyleBackColor = True
        '
        'xGuardaNueva
        '
        Me.xGuardaNueva.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.xGuardaNueva.Location = New System.Drawing.Point(3, 71)
        Me.xGuardaNueva.Name = "xGuardaNueva"
        Me.xGuardaNueva.Size = New System.Drawing.Size(180, 36)
        Me.xGuardaNueva.TabIndex = 12
        Me.xGuardaNueva.Text = "&Guardar"
        Me.xGuardaNueva.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Silver
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label2.Location = New System.Drawing.Point(0, 0)
        Me.Label2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(535, 13)
        Me.Label2.TabIndex = 11
        Me.Label2.Text = "Nueva Plantilla"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label16
        '
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(27, 19)
        Me.Label16.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(95, 13)
        Me.Label16.TabIndex = 10
        Me.Label16.Text = "NOMBRE"
        '
        'xNombreNueva
        '
        Me.xNombreNueva.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.xNombreNueva.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.xNombreNueva.Location = New System.Drawing.Point(3, 37)
        Me.xNombreNueva.Margin = New System.Windows.Forms.Padding(2)
        Me.xNombreNueva.MaxLength = 100
        Me.xNombreNueva.Name = "xNombreNueva"
        Me.xNombreNueva.Size = New System.Drawing.Size(447, 20)
        Me.xNombreNueva.TabIndex = 9
        '
        'xGuardaPlantilla
        '
        Me.xGuardaPlantilla.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.xGuardaPlantilla.Location = New System.Drawing.Point(15, 486)
        Me.xGuardaPlantilla.Name = "xGuardaPlantilla"
        Me.xGuardaPlantilla.Size = New System.Drawing.Size(303, 36)
        Me.xGuardaPlantilla.TabIndex = 13
        Me.xGuardaPlantilla.Text = "&Guardar"
        Me.xGuardaPlantilla.UseVisualStyleBackColor = True
        '
        'xCampos
        '
        Me.xCampos.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xCampos.FormattingEnabled = True
        Me.xCampos.Items.AddRange(New Object() {"FECHA", "SUCURSAL", "CUBICULO", "DENTISTA", "PERIODO", "RANGO", "ESPECIALIDAD", "CLIENTE_CLAVE", "CLIENTE_NOMBRE", "TELEFONO"})
        Me.xCampos.Location = New System.Drawing.Point(324, 113)
        Me.xCampos.Name = "xCampos"
        Me.xCampos.Size = New System.Drawing.Size(217, 24)
        Me.xCampos.TabIndex = 14
        '
        'FrmPlantillasMsj
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DarkGray
        Me.ClientSize = New System.Drawing.Size(571, 559)
        Me.Controls.Add(Me.xCampos)
        Me.Controls.Add(Me.xGuardaPlantilla)
        Me.Controls.Add(Me.pAgregar)
        Me.Controls.Add(Me.xMostrar)
        Me.Controls.Add(Me.xAgregaCampo)
        Me.Controls.Add(Me.xMensajePlantilla)
        Me.Controls.Add(Me.xNueva)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.xStatusBar)
        Me.Controls.Add(Me.xListaMensajes)
        Me.Controls.Add(Me.xMenuBar)
        Me.MainMenuStrip = Me.xMenuBar
        Me.Name = "FrmPlantillasMsj"
        Me.Text = "PLANTILLAS DE MENSAJES WA"
        Me.xStatusBar.ResumeLayout(False)
        Me.xStatusBar.PerformLayout()
        Me.pAgregar.ResumeLayout(False)
        Me.pAgregar.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents xMenuBar As MenuStrip
    Friend WithEvents xListaMensajes As ComboBox
    Friend WithEvents xStatusBar As StatusStrip
    Friend WithEvents xEstatus As ToolStripStatusLabel
    Friend WithEvents Label1 As Label
    Friend WithEvents xNueva As Button
    Friend WithEvents xMensajePlantilla As TextBox
    Friend WithEvents xAgregaCampo As Button
    Friend WithEvents xMostrar As Button
    Friend WithEvents pAgregar As Panel
    Friend WithEvents xCancelar As Button
    Friend WithEvents xGuardaNueva As Button
    Friend WithEvents Label2 As Label
    Friend WithEvents Label16 As Label
    Friend WithEvents xNombreNueva As TextBox
    Friend WithEvents xGuardaPlantilla As Button
    Friend WithEvents xCampos As ComboBox
End Class
