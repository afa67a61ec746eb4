<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FrmTicket_Agregar
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.SalirToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.xSolicitante = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.xServicio = New System.Windows.Forms.ComboBox()
        Me.xPrioridad = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.xDescripcion = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.xDetalle = New System.Windows.Forms.TextBox()
        Me.xGuardar = New System.Windows.Forms.Button()
        Me.xCancelar = New System.Windows.Forms.Button()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SalirToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(623, 24)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'SalirToolStripMenuItem
        '
        Me.SalirToolStripMenuItem.Name = "SalirToolStripMenuItem"
        Me.SalirToolStripMenuItem.Size = New System.Drawing.Size(41, 20)
        Me.SalirToolStripMenuItem.Text = "&Salir"
        '
        'xSolicitante
        '
        Me.xSolicitante.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.xSolicitante.Location = New System.Drawing.Point(49, 66)
        Me.xSolicitante.Margin = New System.Windows.Forms.Padding(2)
        Me.xSolicitante.MaxLength = 350
        Me.xSolicitante.Name = "xSolicitante"
        Me.xSolicitante.ReadOnly = True
        Me.xSolicitante.Size = New System.Drawing.Size(141, 20)
        Me.xSolicitante.TabIndex = 58
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(56, 51)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(56, 13)
        Me.Label1.TabIndex = 57
        Me.Label1.Text = "Solicitante"
        '
        'Label2
        '
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label2.Location = New System.Drawing.Point(0, 24)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(623, 23)
        Me.Label2.TabIndex = 59
        Me.Label2.Text = "ABRIR TICKET"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(56, 88)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(45, 13)
        Me.Label3.TabIndex = 60
        Me.Label3.Text = "Servicio"
        '
        'xServicio
        '
        Me.xServicio.FormattingEnabled = True
        Me.xServicio.Items.AddRange(New Object() {"HARDWARE", "SOFTWARE", "CAMARAS", "CRM", "PROYECTOS", "OTRO"})
        Me.xServicio.Location = New System.Drawing.Point(49, 104)
        Me.xServicio.Name = "xServicio"
        Me.xServicio.Size = New System.Drawing.Size(141, 21)
        Me.xServicio.TabIndex = 61
        '
        'xPrioridad
        '
        Me.xPrioridad.FormattingEnabled = True
        Me.xPrioridad.Items.AddRange(New Object() {"NORMAL", "MEDIA", "ALTA"})
        Me.xPrioridad.Location = New System.Drawing.Point(49, 153)
        Me.xPrioridad.Name = "xPrioridad"
        Me.xPrioridad.Size = New System.Drawing.Size(141, 21)
        Me.xPrioridad.TabIndex = 63
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(56, 137)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(48, 13)
        Me.Label4.TabIndex = 62
        Me.Label4.Text = "Prioridad"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(56, 185)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(103, 13)
        Me.Label5.TabIndex = 64
        Me.Label5.Text = "Descripción Rápida:"
        '
        'xDescripcion
        '
        Me.xDescripcion.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.xDescripcion.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.xDescripcion.Location = New System.Drawing.Point(49, 201)
        Me.xDescripcion.Margin = New System.Windows.Forms.Padding(2)
        Me.xDescripcion.MaxLength = 75
        Me.xDescripcion.Name = "xDescripcion"
        Me.xDescripcion.Size = New System.Drawing.Size(511, 20)
        Me.xDescripcion.TabIndex = 65
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(56, 237)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(43, 13)
        Me.Label6.TabIndex = 66
        Me.Label6.Text = "Detalle:"
        '
        'xDetalle
        '
        Me.xDetalle.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.xDetalle.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.xDetalle.Location = New System.Drawing.Point(49, 252)
        Me.xDetalle.Margin = New System.Windows.Forms.Padding(2)
        Me.xDetalle.MaxLength = 350
        Me.xDetalle.Multiline = True
        Me.xDetalle.Name = "xDetalle"
        Me.xDetalle.Size = New System.Drawing.Size(511, 68)
        Me.xDetalle.TabIndex = 67
        '
        'xGuardar
        '
        Me.xGuardar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.xGuardar.Location = New System.Drawing.Point(195, 335)
        Me.xGuardar.Name = "xGuardar"
        Me.xGuardar.Size = New System.Drawing.Size(239, 39)
        Me.xGuardar.TabIndex = 68
        Me.xGuardar.Text = "&Guardar"
        Me.xGuardar.UseVisualStyleBackColor = True
        '
        'xCancelar
        '
        Me.xCancelar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.xCancelar.Location = New System.Drawing.Point(195, 380)
        Me.xCancelar.Name = "xCancelar"
        Me.xCancelar.Size = New System.Drawing.Size(239, 39)
        Me.xCancelar.TabIndex = 69
        Me.xCancelar.Text = "&Cancelar"
        Me.xCancelar.UseVisualStyleBackColor = True
        '
        'FrmTicket_Agregar
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DarkGray
        Me.ClientSize = New System.Drawing.Size(623, 450)
        Me.Controls.Add(Me.xCancelar)
        Me.Controls.Add(Me.xGuardar)
        Me.Controls.Add(Me.xDetalle)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.xDescripcion)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.xPrioridad)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.xServicio)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.xSolicitante)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.MenuStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "FrmTicket_Agregar"
        Me.Text = "Abrir Ticket"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents MenuStrip1 As MenuStrip
    Friend WithEvents SalirToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents xSolicitante As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents xServicio As ComboBox
    Friend WithEvents xPrioridad As ComboBox
    Friend WithEvents Label4 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents xDescripcion As TextBox
    Friend WithEvents Label6 As Label
    Friend WithEvents xDetalle As TextBox
    Friend WithEvents xGuardar As Button
    Friend WithEvents xCancelar As Button
End Class
