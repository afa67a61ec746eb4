<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmTrattAdd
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
        Me.PanelSuperior = New System.Windows.Forms.Panel()
        Me.xPacienteSel = New System.Windows.Forms.Button()
        Me.xEspecialista = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.xFecha = New System.Windows.Forms.DateTimePicker()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.xClinica = New System.Windows.Forms.ComboBox()
        Me.PanelLista = New System.Windows.Forms.Panel()
        Me.xDetalle = New System.Windows.Forms.DataGridView()
        Me.xTelefono = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.xNombre = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.xPxId = New System.Windows.Forms.TextBox()
        Me.pClienteSel = New System.Windows.Forms.Panel()
        Me.xMensajepx = New System.Windows.Forms.Label()
        Me.xSeleccionaCliente = New System.Windows.Forms.DataGridView()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.pxID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.pxllave = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PxTelefono = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PxNombre = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PanelSuperior.SuspendLayout()
        Me.PanelLista.SuspendLayout()
        CType(Me.xDetalle, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pClienteSel.SuspendLayout()
        CType(Me.xSeleccionaCliente, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelSuperior
        '
        Me.PanelSuperior.Controls.Add(Me.xTelefono)
        Me.PanelSuperior.Controls.Add(Me.Label4)
        Me.PanelSuperior.Controls.Add(Me.Label3)
        Me.PanelSuperior.Controls.Add(Me.xNombre)
        Me.PanelSuperior.Controls.Add(Me.Label10)
        Me.PanelSuperior.Controls.Add(Me.xPxId)
        Me.PanelSuperior.Controls.Add(Me.xPacienteSel)
        Me.PanelSuperior.Controls.Add(Me.xEspecialista)
        Me.PanelSuperior.Controls.Add(Me.Label2)
        Me.PanelSuperior.Controls.Add(Me.xFecha)
        Me.PanelSuperior.Controls.Add(Me.Label13)
        Me.PanelSuperior.Controls.Add(Me.Label1)
        Me.PanelSuperior.Controls.Add(Me.xClinica)
        Me.PanelSuperior.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelSuperior.Location = New System.Drawing.Point(0, 0)
        Me.PanelSuperior.Margin = New System.Windows.Forms.Padding(4)
        Me.PanelSuperior.Name = "PanelSuperior"
        Me.PanelSuperior.Size = New System.Drawing.Size(915, 149)
        Me.PanelSuperior.TabIndex = 0
        '
        'xPacienteSel
        '
        Me.xPacienteSel.Location = New System.Drawing.Point(563, 71)
        Me.xPacienteSel.Name = "xPacienteSel"
        Me.xPacienteSel.Size = New System.Drawing.Size(170, 33)
        Me.xPacienteSel.TabIndex = 23
        Me.xPacienteSel.Text = "Busca &Paciente"
        Me.xPacienteSel.UseVisualStyleBackColor = True
        '
        'xEspecialista
        '
        Me.xEspecialista.Location = New System.Drawing.Point(418, 30)
        Me.xEspecialista.Name = "xEspecialista"
        Me.xEspecialista.Size = New System.Drawing.Size(315, 24)
        Me.xEspecialista.TabIndex = 22
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(420, 7)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(110, 18)
        Me.Label2.TabIndex = 21
        Me.Label2.Text = "ESPECIALISTA"
        '
        'xFecha
        '
        Me.xFecha.CustomFormat = "dd-MM-yyyy"
        Me.xFecha.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xFecha.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.xFecha.Location = New System.Drawing.Point(292, 29)
        Me.xFecha.Name = "xFecha"
        Me.xFecha.Size = New System.Drawing.Size(112, 24)
        Me.xFecha.TabIndex = 19
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(315, 7)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(58, 18)
        Me.Label13.TabIndex = 20
        Me.Label13.Text = "FECHA"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(3, 7)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(64, 18)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "CLÍNICA"
        '
        'xClinica
        '
        Me.xClinica.BackColor = System.Drawing.Color.White
        Me.xClinica.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xClinica.FormattingEnabled = True
        Me.xClinica.Items.AddRange(New Object() {"XOCHIMILCO", "LINDAVISTA", "CENTRO", "MIXCOAC", "IZTAPALAPA"})
        Me.xClinica.Location = New System.Drawing.Point(3, 28)
        Me.xClinica.Name = "xClinica"
        Me.xClinica.Size = New System.Drawing.Size(283, 25)
        Me.xClinica.TabIndex = 7
        '
        'PanelLista
        '
        Me.PanelLista.Controls.Add(Me.xDetalle)
        Me.PanelLista.Location = New System.Drawing.Point(6, 213)
        Me.PanelLista.Name = "PanelLista"
        Me.PanelLista.Size = New System.Drawing.Size(897, 500)
        Me.PanelLista.TabIndex = 5
        '
        'xDetalle
        '
        Me.xDetalle.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.xDetalle.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.xDetalle.Location = New System.Drawing.Point(3, 53)
        Me.xDetalle.Name = "xDetalle"
        Me.xDetalle.Size = New System.Drawing.Size(724, 335)
        Me.xDetalle.TabIndex = 0
        '
        'xTelefono
        '
        Me.xTelefono.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.xTelefono.Location = New System.Drawing.Point(3, 99)
        Me.xTelefono.Margin = New System.Windows.Forms.Padding(2)
        Me.xTelefono.MaxLength = 10
        Me.xTelefono.Name = "xTelefono"
        Me.xTelefono.Size = New System.Drawing.Size(98, 24)
        Me.xTelefono.TabIndex = 54
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label4.Location = New System.Drawing.Point(103, 63)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(81, 18)
        Me.Label4.TabIndex = 59
        Me.Label4.Text = "PACIENTE"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(9, 78)
        Me.Label3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(93, 18)
        Me.Label3.TabIndex = 55
        Me.Label3.Text = "TELÉFONO"
        '
        'xNombre
        '
        Me.xNombre.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.xNombre.Location = New System.Drawing.Point(106, 99)
        Me.xNombre.Margin = New System.Windows.Forms.Padding(2)
        Me.xNombre.MaxLength = 350
        Me.xNombre.Name = "xNombre"
        Me.xNombre.ReadOnly = True
        Me.xNombre.Size = New System.Drawing.Size(304, 24)
        Me.xNombre.TabIndex = 56
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(177, 78)
        Me.Label10.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(80, 21)
        Me.Label10.TabIndex = 57
        Me.Label10.Text = "NOMBRE"
        '
        'xPxId
        '
        Me.xPxId.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.xPxId.Enabled = False
        Me.xPxId.Location = New System.Drawing.Point(270, 68)
        Me.xPxId.Margin = New System.Windows.Forms.Padding(2)
        Me.xPxId.Name = "xPxId"
        Me.xPxId.Size = New System.Drawing.Size(42, 24)
        Me.xPxId.TabIndex = 58
        '
        'pClienteSel
        '
        Me.pClienteSel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pClienteSel.Controls.Add(Me.Label7)
        Me.pClienteSel.Controls.Add(Me.TextBox1)
        Me.pClienteSel.Controls.Add(Me.Label5)
        Me.pClienteSel.Controls.Add(Me.TextBox2)
        Me.pClienteSel.Controls.Add(Me.Label6)
        Me.pClienteSel.Controls.Add(Me.xMensajepx)
        Me.pClienteSel.Controls.Add(Me.xSeleccionaCliente)
        Me.pClienteSel.Location = New System.Drawing.Point(279, 127)
        Me.pClienteSel.Margin = New System.Windows.Forms.Padding(2)
        Me.pClienteSel.Name = "pClienteSel"
        Me.pClienteSel.Size = New System.Drawing.Size(504, 223)
        Me.pClienteSel.TabIndex = 61
        Me.pClienteSel.Visible = False
        '
        'xMensajepx
        '
        Me.xMensajepx.BackColor = System.Drawing.Color.Beige
        Me.xMensajepx.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.xMensajepx.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.xMensajepx.Location = New System.Drawing.Point(0, 199)
        Me.xMensajepx.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.xMensajepx.Name = "xMensajepx"
        Me.xMensajepx.Size = New System.Drawing.Size(502, 22)
        Me.xMensajepx.TabIndex = 1
        Me.xMensajepx.Text = "De doble clic al paciente o clic aquí para cancelar"
        '
        'xSeleccionaCliente
        '
        Me.xSeleccionaCliente.AllowUserToAddRows = False
        Me.xSeleccionaCliente.AllowUserToDeleteRows = False
        Me.xSeleccionaCliente.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.xSeleccionaCliente.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.pxID, Me.pxllave, Me.PxTelefono, Me.PxNombre})
        Me.xSeleccionaCliente.Location = New System.Drawing.Point(2, 65)
        Me.xSeleccionaCliente.Margin = New System.Windows.Forms.Padding(2)
        Me.xSeleccionaCliente.Name = "xSeleccionaCliente"
        Me.xSeleccionaCliente.ReadOnly = True
        Me.xSeleccionaCliente.RowHeadersVisible = False
        Me.xSeleccionaCliente.RowHeadersWidth = 51
        Me.xSeleccionaCliente.RowTemplate.Height = 24
        Me.xSeleccionaCliente.Size = New System.Drawing.Size(454, 132)
        Me.xSeleccionaCliente.TabIndex = 0
        '
        'TextBox1
        '
        Me.TextBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.Location = New System.Drawing.Point(2, 41)
        Me.TextBox1.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBox1.MaxLength = 10
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(98, 20)
        Me.TextBox1.TabIndex = 58
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(8, 20)
        Me.Label5.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(93, 18)
        Me.Label5.TabIndex = 59
        Me.Label5.Text = "TELÉFONO"
        '
        'TextBox2
        '
        Me.TextBox2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox2.Location = New System.Drawing.Point(105, 41)
        Me.TextBox2.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBox2.MaxLength = 350
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.ReadOnly = True
        Me.TextBox2.Size = New System.Drawing.Size(304, 20)
        Me.TextBox2.TabIndex = 60
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(176, 20)
        Me.Label6.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(80, 21)
        Me.Label6.TabIndex = 61
        Me.Label6.Text = "NOMBRE"
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.LightBlue
        Me.Label7.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label7.Location = New System.Drawing.Point(0, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(502, 18)
        Me.Label7.TabIndex = 62
        Me.Label7.Text = "BUSCA PACIENTE"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'pxID
        '
        Me.pxID.HeaderText = "ID"
        Me.pxID.MinimumWidth = 6
        Me.pxID.Name = "pxID"
        Me.pxID.ReadOnly = True
        Me.pxID.Visible = False
        Me.pxID.Width = 75
        '
        'pxllave
        '
        Me.pxllave.HeaderText = "Clave"
        Me.pxllave.MinimumWidth = 6
        Me.pxllave.Name = "pxllave"
        Me.pxllave.ReadOnly = True
        Me.pxllave.Visible = False
        Me.pxllave.Width = 125
        '
        'PxTelefono
        '
        Me.PxTelefono.HeaderText = "Teléfono"
        Me.PxTelefono.Name = "PxTelefono"
        Me.PxTelefono.ReadOnly = True
        '
        'PxNombre
        '
        Me.PxNombre.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.PxNombre.HeaderText = "Nombre"
        Me.PxNombre.MinimumWidth = 6
        Me.PxNombre.Name = "PxNombre"
        Me.PxNombre.ReadOnly = True
        Me.PxNombre.Width = 250
        '
        'FrmTrattAdd
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 18.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DarkGray
        Me.ClientSize = New System.Drawing.Size(915, 770)
        Me.Controls.Add(Me.pClienteSel)
        Me.Controls.Add(Me.PanelLista)
        Me.Controls.Add(Me.PanelSuperior)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "FrmTrattAdd"
        Me.Text = "Consulta de Tratamientos"
        Me.PanelSuperior.ResumeLayout(False)
        Me.PanelSuperior.PerformLayout()
        Me.PanelLista.ResumeLayout(False)
        CType(Me.xDetalle, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pClienteSel.ResumeLayout(False)
        Me.pClienteSel.PerformLayout()
        CType(Me.xSeleccionaCliente, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PanelSuperior As Panel
    Friend WithEvents Label1 As Label
    Friend WithEvents xClinica As ComboBox
    Friend WithEvents xPacienteSel As Button
    Friend WithEvents xEspecialista As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents xFecha As DateTimePicker
    Friend WithEvents Label13 As Label
    Friend WithEvents PanelLista As Panel
    Friend WithEvents xDetalle As DataGridView
    Friend WithEvents xTelefono As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents xNombre As TextBox
    Friend WithEvents Label10 As Label
    Friend WithEvents xPxId As TextBox
    Friend WithEvents pClienteSel As Panel
    Friend WithEvents xMensajepx As Label
    Friend WithEvents xSeleccionaCliente As DataGridView
    Friend WithEvents Label7 As Label
    Friend WithEvents TextBox1 As TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents TextBox2 As TextBox
    Friend WithEvents Label6 As Label
    Friend WithEvents pxID As DataGridViewTextBoxColumn
    Friend WithEvents pxllave As DataGridViewTextBoxColumn
    Friend WithEvents PxTelefono As DataGridViewTextBoxColumn
    Friend WithEvents PxNombre As DataGridViewTextBoxColumn
End Class
