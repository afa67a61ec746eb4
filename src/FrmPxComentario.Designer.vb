<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmPxComentario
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
        Me.xTelefono = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.xComentario = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.xGuardar = New System.Windows.Forms.Button()
        Me.xCancelar = New System.Windows.Forms.Button()
        Me.xMensajepx = New System.Windows.Forms.Label()
        Me.xID = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'xTelefono
        '
        Me.xTelefono.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.xTelefono.Location = New System.Drawing.Point(92, 5)
        Me.xTelefono.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.xTelefono.MaxLength = 10
        Me.xTelefono.Name = "xTelefono"
        Me.xTelefono.ReadOnly = True
        Me.xTelefono.Size = New System.Drawing.Size(133, 22)
        Me.xTelefono.TabIndex = 3
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(-7, 5)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(83, 20)
        Me.Label1.TabIndex = 35
        Me.Label1.Text = "Teléfono"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'xComentario
        '
        Me.xComentario.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.xComentario.Location = New System.Drawing.Point(2, 46)
        Me.xComentario.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.xComentario.MaxLength = 250
        Me.xComentario.Multiline = True
        Me.xComentario.Name = "xComentario"
        Me.xComentario.Size = New System.Drawing.Size(342, 73)
        Me.xComentario.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(2, 26)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(83, 20)
        Me.Label2.TabIndex = 37
        Me.Label2.Text = "Comentario"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'xGuardar
        '
        Me.xGuardar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.xGuardar.Location = New System.Drawing.Point(2, 123)
        Me.xGuardar.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.xGuardar.Name = "xGuardar"
        Me.xGuardar.Size = New System.Drawing.Size(341, 46)
        Me.xGuardar.TabIndex = 1
        Me.xGuardar.Text = "&Guardar"
        Me.xGuardar.UseVisualStyleBackColor = True
        '
        'xCancelar
        '
        Me.xCancelar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.xCancelar.Location = New System.Drawing.Point(2, 171)
        Me.xCancelar.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.xCancelar.Name = "xCancelar"
        Me.xCancelar.Size = New System.Drawing.Size(341, 46)
        Me.xCancelar.TabIndex = 2
        Me.xCancelar.Text = "&Salir"
        Me.xCancelar.UseVisualStyleBackColor = True
        '
        'xMensajepx
        '
        Me.xMensajepx.BackColor = System.Drawing.Color.Beige
        Me.xMensajepx.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.xMensajepx.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.xMensajepx.Location = New System.Drawing.Point(0, 221)
        Me.xMensajepx.Name = "xMensajepx"
        Me.xMensajepx.Size = New System.Drawing.Size(345, 18)
        Me.xMensajepx.TabIndex = 40
        Me.xMensajepx.Text = "..."
        '
        'xID
        '
        Me.xID.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.xID.Location = New System.Drawing.Point(264, 20)
        Me.xID.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.xID.MaxLength = 10
        Me.xID.Name = "xID"
        Me.xID.Size = New System.Drawing.Size(81, 22)
        Me.xID.TabIndex = 41
        Me.xID.Visible = False
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(264, -2)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(79, 20)
        Me.Label3.TabIndex = 42
        Me.Label3.Text = "NumReg"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label3.Visible = False
        '
        'FrmPxComentario
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DarkGray
        Me.ClientSize = New System.Drawing.Size(345, 239)
        Me.Controls.Add(Me.xID)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.xMensajepx)
        Me.Controls.Add(Me.xGuardar)
        Me.Controls.Add(Me.xCancelar)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.xComentario)
        Me.Controls.Add(Me.xTelefono)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "FrmPxComentario"
        Me.Text = "Comentario"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents xTelefono As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents xComentario As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents xGuardar As Button
    Friend WithEvents xCancelar As Button
    Friend WithEvents xMensajepx As Label
    Friend WithEvents xID As TextBox
    Friend WithEvents Label3 As Label
End Class
