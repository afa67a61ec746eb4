<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmEditarNotas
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
        Me.xID = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.xMensajepx = New System.Windows.Forms.Label()
        Me.xGuardar = New System.Windows.Forms.Button()
        Me.xCancelar = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.xNotas = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'xID
        '
        Me.xID.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.xID.Location = New System.Drawing.Point(262, 32)
        Me.xID.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.xID.MaxLength = 10
        Me.xID.Name = "xID"
        Me.xID.Size = New System.Drawing.Size(81, 22)
        Me.xID.TabIndex = 48
        Me.xID.Visible = False
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(177, 32)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(79, 20)
        Me.Label3.TabIndex = 49
        Me.Label3.Text = "NumReg"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label3.Visible = False
        '
        'xMensajepx
        '
        Me.xMensajepx.BackColor = System.Drawing.Color.Beige
        Me.xMensajepx.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.xMensajepx.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.xMensajepx.Location = New System.Drawing.Point(0, 254)
        Me.xMensajepx.Name = "xMensajepx"
        Me.xMensajepx.Size = New System.Drawing.Size(345, 18)
        Me.xMensajepx.TabIndex = 47
        Me.xMensajepx.Text = "..."
        '
        'xGuardar
        '
        Me.xGuardar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.xGuardar.Location = New System.Drawing.Point(2, 135)
        Me.xGuardar.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.xGuardar.Name = "xGuardar"
        Me.xGuardar.Size = New System.Drawing.Size(341, 46)
        Me.xGuardar.TabIndex = 45
        Me.xGuardar.Text = "&Guardar"
        Me.xGuardar.UseVisualStyleBackColor = True
        '
        'xCancelar
        '
        Me.xCancelar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.xCancelar.Location = New System.Drawing.Point(2, 183)
        Me.xCancelar.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.xCancelar.Name = "xCancelar"
        Me.xCancelar.Size = New System.Drawing.Size(341, 46)
        Me.xCancelar.TabIndex = 46
        Me.xCancelar.Text = "&Salir"
        Me.xCancelar.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(2, 38)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(83, 20)
        Me.Label2.TabIndex = 44
        Me.Label2.Text = "Notas"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'xNotas
        '
        Me.xNotas.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.xNotas.Location = New System.Drawing.Point(2, 58)
        Me.xNotas.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.xNotas.MaxLength = 250
        Me.xNotas.Multiline = True
        Me.xNotas.Name = "xNotas"
        Me.xNotas.Size = New System.Drawing.Size(342, 73)
        Me.xNotas.TabIndex = 43
        '
        'Label1
        '
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Blue
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(345, 31)
        Me.Label1.TabIndex = 50
        Me.Label1.Text = "EDITANDO NOTAS"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FrmEditarNotas
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DarkGray
        Me.ClientSize = New System.Drawing.Size(345, 272)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.xID)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.xMensajepx)
        Me.Controls.Add(Me.xGuardar)
        Me.Controls.Add(Me.xCancelar)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.xNotas)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "FrmEditarNotas"
        Me.Text = "FrmEditarNotas"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents xID As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents xMensajepx As Label
    Friend WithEvents xGuardar As Button
    Friend WithEvents xCancelar As Button
    Friend WithEvents Label2 As Label
    Friend WithEvents xNotas As TextBox
    Friend WithEvents Label1 As Label
End Class
