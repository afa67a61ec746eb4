<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmLogin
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.xUsuario = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.xPassword = New System.Windows.Forms.TextBox()
        Me.xAceptar = New System.Windows.Forms.Button()
        Me.xCancelar = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(12, 20)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(100, 22)
        Me.Label1.Text = "Usuario"
        '
        'xUsuario
        '
        Me.xUsuario.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.xUsuario.Location = New System.Drawing.Point(118, 20)
        Me.xUsuario.MaxLength = 50
        Me.xUsuario.Name = "xUsuario"
        Me.xUsuario.Size = New System.Drawing.Size(180, 22)
        Me.xUsuario.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(12, 54)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(100, 22)
        Me.Label2.Text = "Contraseña"
        '
        'xPassword
        '
        Me.xPassword.Location = New System.Drawing.Point(118, 54)
        Me.xPassword.MaxLength = 50
        Me.xPassword.Name = "xPassword"
        Me.xPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.xPassword.Size = New System.Drawing.Size(180, 22)
        Me.xPassword.TabIndex = 1
        '
        'xAceptar
        '
        Me.xAceptar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.xAceptar.Location = New System.Drawing.Point(15, 92)
        Me.xAceptar.Name = "xAceptar"
        Me.xAceptar.Size = New System.Drawing.Size(135, 36)
        Me.xAceptar.TabIndex = 2
        Me.xAceptar.Text = "&Aceptar"
        Me.xAceptar.UseVisualStyleBackColor = True
        '
        'xCancelar
        '
        Me.xCancelar.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.xCancelar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.xCancelar.Location = New System.Drawing.Point(163, 92)
        Me.xCancelar.Name = "xCancelar"
        Me.xCancelar.Size = New System.Drawing.Size(135, 36)
        Me.xCancelar.TabIndex = 3
        Me.xCancelar.Text = "&Cancelar"
        Me.xCancelar.UseVisualStyleBackColor = True
        '
        'FrmLogin
        '
        Me.AcceptButton = Me.xAceptar
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.xCancelar
        Me.ClientSize = New System.Drawing.Size(314, 143)
        Me.Controls.Add(Me.xCancelar)
        Me.Controls.Add(Me.xAceptar)
        Me.Controls.Add(Me.xPassword)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.xUsuario)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmLogin"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Acceso al Sistema"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label1 As Label
    Friend WithEvents xUsuario As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents xPassword As TextBox
    Friend WithEvents xAceptar As Button
    Friend WithEvents xCancelar As Button
End Class
