<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmPasswordAutoriza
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
        Me.txtUsuario = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtPassword = New System.Windows.Forms.TextBox()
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
        'txtUsuario
        '
        Me.txtUsuario.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtUsuario.Location = New System.Drawing.Point(118, 20)
        Me.txtUsuario.MaxLength = 50
        Me.txtUsuario.Name = "txtUsuario"
        Me.txtUsuario.Size = New System.Drawing.Size(180, 22)
        Me.txtUsuario.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(12, 54)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(100, 22)
        Me.Label2.Text = "Contraseña"
        '
        'txtPassword
        '
        Me.txtPassword.Location = New System.Drawing.Point(118, 54)
        Me.txtPassword.MaxLength = 50
        Me.txtPassword.Name = "txtPassword"
        Me.txtPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPassword.Size = New System.Drawing.Size(180, 22)
        Me.txtPassword.TabIndex = 1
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
        'FrmPasswordAutoriza
        '
        Me.AcceptButton = Me.xAceptar
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.xCancelar
        Me.ClientSize = New System.Drawing.Size(314, 143)
        Me.Controls.Add(Me.xCancelar)
        Me.Controls.Add(Me.xAceptar)
        Me.Controls.Add(Me.txtPassword)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtUsuario)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmPasswordAutoriza"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Autorización del Supervisor"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label1 As Label
    Friend WithEvents txtUsuario As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents txtPassword As TextBox
    Friend WithEvents xAceptar As Button
    Friend WithEvents xCancelar As Button
End Class
