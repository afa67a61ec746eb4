<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmPacienteAdd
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
        Me.xMensajepx = New System.Windows.Forms.Label()
        Me.xAltaPx = New System.Windows.Forms.RadioButton()
        Me.xConsultaPx = New System.Windows.Forms.RadioButton()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.xPacienteID = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.xTelefono = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.xNombre = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.xPaterno = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.xMaterno = New System.Windows.Forms.TextBox()
        Me.xGuardar = New System.Windows.Forms.Button()
        Me.xCancelar = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'xMensajepx
        '
        Me.xMensajepx.Location = New System.Drawing.Point(0, 0)
        Me.xMensajepx.Name = "xMensajepx"
        Me.xMensajepx.Size = New System.Drawing.Size(420, 24)
        Me.xMensajepx.BackColor = System.Drawing.Color.Beige
        Me.xMensajepx.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.xMensajepx.Dock = System.Windows.Forms.DockStyle.Top
        Me.xMensajepx.Text = "..."
        '
        'xAltaPx
        '
        Me.xAltaPx.Location = New System.Drawing.Point(118, 32)
        Me.xAltaPx.Name = "xAltaPx"
        Me.xAltaPx.Size = New System.Drawing.Size(90, 24)
        Me.xAltaPx.TabIndex = 1
        Me.xAltaPx.Text = "Alta"
        Me.xAltaPx.UseVisualStyleBackColor = True
        '
        'xConsultaPx
        '
        Me.xConsultaPx.Location = New System.Drawing.Point(214, 32)
        Me.xConsultaPx.Name = "xConsultaPx"
        Me.xConsultaPx.Size = New System.Drawing.Size(100, 24)
        Me.xConsultaPx.TabIndex = 2
        Me.xConsultaPx.Text = "Consulta"
        Me.xConsultaPx.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(12, 64)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(100, 22)
        Me.Label5.Text = "Clave"
        '
        'xPacienteID
        '
        Me.xPacienteID.Location = New System.Drawing.Point(118, 61)
        Me.xPacienteID.Name = "xPacienteID"
        Me.xPacienteID.Size = New System.Drawing.Size(100, 22)
        Me.xPacienteID.TabIndex = 4
        Me.xPacienteID.ReadOnly = True
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(12, 96)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(100, 22)
        Me.Label1.Text = "Teléfono"
        '
        'xTelefono
        '
        Me.xTelefono.Location = New System.Drawing.Point(118, 93)
        Me.xTelefono.Name = "xTelefono"
        Me.xTelefono.Size = New System.Drawing.Size(160, 22)
        Me.xTelefono.TabIndex = 6
        Me.xTelefono.MaxLength = 20
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(12, 128)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(100, 22)
        Me.Label2.Text = "Nombre"
        '
        'xNombre
        '
        Me.xNombre.Location = New System.Drawing.Point(118, 125)
        Me.xNombre.Name = "xNombre"
        Me.xNombre.Size = New System.Drawing.Size(290, 22)
        Me.xNombre.TabIndex = 8
        Me.xNombre.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.xNombre.MaxLength = 100
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(12, 160)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(100, 22)
        Me.Label3.Text = "Ap. Paterno"
        '
        'xPaterno
        '
        Me.xPaterno.Location = New System.Drawing.Point(118, 157)
        Me.xPaterno.Name = "xPaterno"
        Me.xPaterno.Size = New System.Drawing.Size(290, 22)
        Me.xPaterno.TabIndex = 10
        Me.xPaterno.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.xPaterno.MaxLength = 100
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(12, 192)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(100, 22)
        Me.Label4.Text = "Ap. Materno"
        '
        'xMaterno
        '
        Me.xMaterno.Location = New System.Drawing.Point(118, 189)
        Me.xMaterno.Name = "xMaterno"
        Me.xMaterno.Size = New System.Drawing.Size(290, 22)
        Me.xMaterno.TabIndex = 12
        Me.xMaterno.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.xMaterno.MaxLength = 100
        '
        'xGuardar
        '
        Me.xGuardar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.xGuardar.Location = New System.Drawing.Point(12, 226)
        Me.xGuardar.Name = "xGuardar"
        Me.xGuardar.Size = New System.Drawing.Size(190, 40)
        Me.xGuardar.TabIndex = 13
        Me.xGuardar.Text = "&Guardar"
        Me.xGuardar.UseVisualStyleBackColor = True
        '
        'xCancelar
        '
        Me.xCancelar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.xCancelar.Location = New System.Drawing.Point(218, 226)
        Me.xCancelar.Name = "xCancelar"
        Me.xCancelar.Size = New System.Drawing.Size(190, 40)
        Me.xCancelar.TabIndex = 14
        Me.xCancelar.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.xCancelar.Text = "&Cancelar"
        Me.xCancelar.UseVisualStyleBackColor = True
        '
        'FrmPacienteAdd
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(420, 278)
        Me.Controls.Add(Me.xCancelar)
        Me.Controls.Add(Me.xGuardar)
        Me.Controls.Add(Me.xMaterno)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.xPaterno)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.xNombre)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.xTelefono)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.xPacienteID)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.xConsultaPx)
        Me.Controls.Add(Me.xAltaPx)
        Me.Controls.Add(Me.xMensajepx)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.CancelButton = Me.xCancelar
        Me.Name = "FrmPacienteAdd"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Paciente"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents xMensajepx As Label
    Friend WithEvents xAltaPx As RadioButton
    Friend WithEvents xConsultaPx As RadioButton
    Friend WithEvents Label5 As Label
    Friend WithEvents xPacienteID As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents xTelefono As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents xNombre As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents xPaterno As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents xMaterno As TextBox
    Friend WithEvents xGuardar As Button
    Friend WithEvents xCancelar As Button
End Class
