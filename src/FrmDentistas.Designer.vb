<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmDentistas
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
        Me.Label3 = New System.Windows.Forms.Label()
        Me.xCubiculo = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.xDentista = New System.Windows.Forms.TextBox()
        Me.xBuscar = New System.Windows.Forms.Button()
        Me.xGuardar = New System.Windows.Forms.Button()
        Me.xCerrar = New System.Windows.Forms.Button()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(12, 48)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(258, 28)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "SUCURSAL"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'xSucursal
        '
        Me.xSucursal.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xSucursal.FormattingEnabled = True
        Me.xSucursal.Items.AddRange(New Object() {"CENTRO", "IZTAPALAPA", "LINDAVISTA", "MIXCOAC", "XOCHIMILCO"})
        Me.xSucursal.Location = New System.Drawing.Point(9, 78)
        Me.xSucursal.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.xSucursal.Name = "xSucursal"
        Me.xSucursal.Size = New System.Drawing.Size(257, 30)
        Me.xSucursal.TabIndex = 7
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(285, 54)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(62, 17)
        Me.Label3.TabIndex = 17
        Me.Label3.Text = "Cubículo"
        '
        'xCubiculo
        '
        Me.xCubiculo.Enabled = False
        Me.xCubiculo.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xCubiculo.FormattingEnabled = True
        Me.xCubiculo.Items.AddRange(New Object() {"1", "2", "3", "4"})
        Me.xCubiculo.Location = New System.Drawing.Point(275, 80)
        Me.xCubiculo.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.xCubiculo.Name = "xCubiculo"
        Me.xCubiculo.Size = New System.Drawing.Size(72, 28)
        Me.xCubiculo.TabIndex = 18
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 167)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(60, 17)
        Me.Label2.TabIndex = 19
        Me.Label2.Text = "Dentista"
        '
        'xDentista
        '
        Me.xDentista.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xDentista.Location = New System.Drawing.Point(9, 187)
        Me.xDentista.Name = "xDentista"
        Me.xDentista.Size = New System.Drawing.Size(338, 27)
        Me.xDentista.TabIndex = 20
        '
        'xBuscar
        '
        Me.xBuscar.Location = New System.Drawing.Point(9, 123)
        Me.xBuscar.Name = "xBuscar"
        Me.xBuscar.Size = New System.Drawing.Size(338, 41)
        Me.xBuscar.TabIndex = 21
        Me.xBuscar.Text = "&Buscar"
        Me.xBuscar.UseVisualStyleBackColor = True
        '
        'xGuardar
        '
        Me.xGuardar.Location = New System.Drawing.Point(9, 238)
        Me.xGuardar.Name = "xGuardar"
        Me.xGuardar.Size = New System.Drawing.Size(338, 41)
        Me.xGuardar.TabIndex = 22
        Me.xGuardar.Text = "&Guardar"
        Me.xGuardar.UseVisualStyleBackColor = True
        '
        'xCerrar
        '
        Me.xCerrar.Location = New System.Drawing.Point(12, 300)
        Me.xCerrar.Name = "xCerrar"
        Me.xCerrar.Size = New System.Drawing.Size(335, 41)
        Me.xCerrar.TabIndex = 23
        Me.xCerrar.Text = "&Salir"
        Me.xCerrar.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label7.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(0, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(413, 31)
        Me.Label7.TabIndex = 24
        Me.Label7.Text = "Editar Dentista"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FrmDentistas
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DarkGray
        Me.ClientSize = New System.Drawing.Size(413, 399)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.xCerrar)
        Me.Controls.Add(Me.xGuardar)
        Me.Controls.Add(Me.xBuscar)
        Me.Controls.Add(Me.xDentista)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.xCubiculo)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.xSucursal)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "FrmDentistas"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Dentistas"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As Label
    Friend WithEvents xSucursal As ComboBox
    Friend WithEvents Label3 As Label
    Friend WithEvents xCubiculo As ComboBox
    Friend WithEvents Label2 As Label
    Friend WithEvents xDentista As TextBox
    Friend WithEvents xBuscar As Button
    Friend WithEvents xGuardar As Button
    Friend WithEvents xCerrar As Button
    Friend WithEvents Label7 As Label
End Class
