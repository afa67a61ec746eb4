<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmClinicasCat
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.xSucursal = New System.Windows.Forms.ComboBox()
        Me.xMostrar = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.xNuevaSuc = New System.Windows.Forms.TextBox()
        Me.lblNueva = New System.Windows.Forms.Label()
        Me.xURLServer = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.xInstancia = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.xApiKey = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.xGuardar = New System.Windows.Forms.Button()
        Me.xSalir = New System.Windows.Forms.Button()
        Me.xAgregar = New System.Windows.Forms.Button()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(65, 13)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "SUCURSAL"
        '
        'xSucursal
        '
        Me.xSucursal.BackColor = System.Drawing.Color.White
        Me.xSucursal.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xSucursal.FormattingEnabled = True
        Me.xSucursal.Location = New System.Drawing.Point(15, 24)
        Me.xSucursal.Margin = New System.Windows.Forms.Padding(2)
        Me.xSucursal.Name = "xSucursal"
        Me.xSucursal.Size = New System.Drawing.Size(190, 25)
        Me.xSucursal.TabIndex = 0
        '
        'xMostrar
        '
        Me.xMostrar.BackColor = System.Drawing.Color.DarkGray
        Me.xMostrar.Location = New System.Drawing.Point(265, 24)
        Me.xMostrar.Margin = New System.Windows.Forms.Padding(2)
        Me.xMostrar.Name = "xMostrar"
        Me.xMostrar.Size = New System.Drawing.Size(168, 25)
        Me.xMostrar.TabIndex = 1
        Me.xMostrar.Text = "Mostrar"
        Me.xMostrar.UseVisualStyleBackColor = False
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.xNuevaSuc)
        Me.Panel1.Controls.Add(Me.lblNueva)
        Me.Panel1.Controls.Add(Me.xURLServer)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.xInstancia)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.xApiKey)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Location = New System.Drawing.Point(3, 80)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(493, 218)
        Me.Panel1.TabIndex = 11
        '
        'xNuevaSuc
        '
        Me.xNuevaSuc.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.xNuevaSuc.Location = New System.Drawing.Point(10, 23)
        Me.xNuevaSuc.Name = "xNuevaSuc"
        Me.xNuevaSuc.Size = New System.Drawing.Size(243, 20)
        Me.xNuevaSuc.TabIndex = 3
        '
        'lblNueva
        '
        Me.lblNueva.AutoSize = True
        Me.lblNueva.Location = New System.Drawing.Point(9, 7)
        Me.lblNueva.Name = "lblNueva"
        Me.lblNueva.Size = New System.Drawing.Size(105, 13)
        Me.lblNueva.TabIndex = 12
        Me.lblNueva.Text = "NUEVA SUCURSAL"
        '
        'xURLServer
        '
        Me.xURLServer.CharacterCasing = System.Windows.Forms.CharacterCasing.Lower
        Me.xURLServer.Location = New System.Drawing.Point(10, 64)
        Me.xURLServer.Name = "xURLServer"
        Me.xURLServer.Size = New System.Drawing.Size(438, 20)
        Me.xURLServer.TabIndex = 4
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(8, 48)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(76, 13)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "URL SERVER"
        '
        'xInstancia
        '
        Me.xInstancia.Location = New System.Drawing.Point(10, 111)
        Me.xInstancia.Name = "xInstancia"
        Me.xInstancia.Size = New System.Drawing.Size(438, 20)
        Me.xInstancia.TabIndex = 5
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(9, 95)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(85, 13)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "INSTANCIA WA"
        '
        'xApiKey
        '
        Me.xApiKey.Location = New System.Drawing.Point(10, 158)
        Me.xApiKey.Name = "xApiKey"
        Me.xApiKey.Size = New System.Drawing.Size(438, 20)
        Me.xApiKey.TabIndex = 6
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(8, 142)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(48, 13)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "API KEY"
        '
        'xGuardar
        '
        Me.xGuardar.BackColor = System.Drawing.Color.DarkGray
        Me.xGuardar.Location = New System.Drawing.Point(70, 375)
        Me.xGuardar.Margin = New System.Windows.Forms.Padding(2)
        Me.xGuardar.Name = "xGuardar"
        Me.xGuardar.Size = New System.Drawing.Size(186, 54)
        Me.xGuardar.TabIndex = 11
        Me.xGuardar.Text = "Guardar"
        Me.xGuardar.UseVisualStyleBackColor = False
        '
        'xSalir
        '
        Me.xSalir.BackColor = System.Drawing.Color.DarkGray
        Me.xSalir.Location = New System.Drawing.Point(265, 375)
        Me.xSalir.Margin = New System.Windows.Forms.Padding(2)
        Me.xSalir.Name = "xSalir"
        Me.xSalir.Size = New System.Drawing.Size(186, 54)
        Me.xSalir.TabIndex = 12
        Me.xSalir.Text = "Cerrar"
        Me.xSalir.UseVisualStyleBackColor = False
        '
        'xAgregar
        '
        Me.xAgregar.BackColor = System.Drawing.Color.DarkGray
        Me.xAgregar.Location = New System.Drawing.Point(437, 24)
        Me.xAgregar.Margin = New System.Windows.Forms.Padding(2)
        Me.xAgregar.Name = "xAgregar"
        Me.xAgregar.Size = New System.Drawing.Size(59, 25)
        Me.xAgregar.TabIndex = 2
        Me.xAgregar.Text = "Agregar"
        Me.xAgregar.UseVisualStyleBackColor = False
        '
        'FrmClinicasCat
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DarkGray
        Me.ClientSize = New System.Drawing.Size(498, 450)
        Me.Controls.Add(Me.xAgregar)
        Me.Controls.Add(Me.xSalir)
        Me.Controls.Add(Me.xGuardar)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.xMostrar)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.xSucursal)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "FrmClinicasCat"
        Me.Text = "FrmCatalogoClinicas"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As Label
    Friend WithEvents xSucursal As ComboBox
    Friend WithEvents xMostrar As Button
    Friend WithEvents Panel1 As Panel
    Friend WithEvents xGuardar As Button
    Friend WithEvents xURLServer As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents xInstancia As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents xApiKey As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents xSalir As System.Windows.Forms.Button
    Friend WithEvents xNuevaSuc As System.Windows.Forms.TextBox
    Friend WithEvents lblNueva As System.Windows.Forms.Label
    Friend WithEvents xAgregar As System.Windows.Forms.Button
End Class
