<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmCapturar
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
        Me.xCita = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.xTelefono = New System.Windows.Forms.TextBox()
        Me.xBuscaPx = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.xNombre = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.xPxId = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.xEspecialidad = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.xPeriodos = New System.Windows.Forms.ComboBox()
        Me.ValOpcion = New System.Windows.Forms.RadioButton()
        Me.TxOpcion = New System.Windows.Forms.RadioButton()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.xMedioContacto = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.xNotas = New System.Windows.Forms.TextBox()
        Me.xGuardar = New System.Windows.Forms.Button()
        Me.xCancelar = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'xCita
        '
        Me.xCita.Location = New System.Drawing.Point(12, 12)
        Me.xCita.Name = "xCita"
        Me.xCita.Size = New System.Drawing.Size(520, 24)
        Me.xCita.BackColor = System.Drawing.Color.Beige
        Me.xCita.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.xCita.Text = ""
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(12, 48)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(100, 22)
        Me.Label1.Text = "Teléfono"
        '
        'xTelefono
        '
        Me.xTelefono.Location = New System.Drawing.Point(118, 45)
        Me.xTelefono.Name = "xTelefono"
        Me.xTelefono.Size = New System.Drawing.Size(160, 22)
        Me.xTelefono.TabIndex = 2
        Me.xTelefono.MaxLength = 20
        '
        'xBuscaPx
        '
        Me.xBuscaPx.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.xBuscaPx.Location = New System.Drawing.Point(290, 42)
        Me.xBuscaPx.Name = "xBuscaPx"
        Me.xBuscaPx.Size = New System.Drawing.Size(140, 30)
        Me.xBuscaPx.TabIndex = 3
        Me.xBuscaPx.Text = "Busca &Paciente"
        Me.xBuscaPx.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(12, 80)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(100, 22)
        Me.Label2.Text = "Paciente"
        '
        'xNombre
        '
        Me.xNombre.Location = New System.Drawing.Point(118, 77)
        Me.xNombre.Name = "xNombre"
        Me.xNombre.Size = New System.Drawing.Size(414, 22)
        Me.xNombre.TabIndex = 5
        Me.xNombre.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.xNombre.MaxLength = 200
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(12, 112)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(100, 22)
        Me.Label3.Text = "Clave"
        '
        'xPxId
        '
        Me.xPxId.Location = New System.Drawing.Point(118, 109)
        Me.xPxId.Name = "xPxId"
        Me.xPxId.Size = New System.Drawing.Size(100, 22)
        Me.xPxId.TabIndex = 7
        Me.xPxId.ReadOnly = True
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(12, 144)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(100, 22)
        Me.Label4.Text = "Especialidad"
        '
        'xEspecialidad
        '
        Me.xEspecialidad.Items.AddRange(New Object() {"CONSULTA GENERAL", "ENDODONCIA", "PEDIATRIA", "PERIODONCIA", "PROTESIS", "CX", "ORTODONCIA", "PATOLOGÍA", "AUDITORIA"})
        Me.xEspecialidad.Location = New System.Drawing.Point(118, 141)
        Me.xEspecialidad.Name = "xEspecialidad"
        Me.xEspecialidad.Size = New System.Drawing.Size(200, 24)
        Me.xEspecialidad.TabIndex = 9
        Me.xEspecialidad.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(330, 144)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(70, 22)
        Me.Label5.Text = "Periodos"
        '
        'xPeriodos
        '
        Me.xPeriodos.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8"})
        Me.xPeriodos.Location = New System.Drawing.Point(404, 141)
        Me.xPeriodos.Name = "xPeriodos"
        Me.xPeriodos.Size = New System.Drawing.Size(60, 24)
        Me.xPeriodos.TabIndex = 11
        Me.xPeriodos.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'ValOpcion
        '
        Me.ValOpcion.Location = New System.Drawing.Point(118, 176)
        Me.ValOpcion.Name = "ValOpcion"
        Me.ValOpcion.Size = New System.Drawing.Size(70, 24)
        Me.ValOpcion.TabIndex = 12
        Me.ValOpcion.Text = "VAL"
        Me.ValOpcion.UseVisualStyleBackColor = True
        '
        'TxOpcion
        '
        Me.TxOpcion.Location = New System.Drawing.Point(194, 176)
        Me.TxOpcion.Name = "TxOpcion"
        Me.TxOpcion.Size = New System.Drawing.Size(70, 24)
        Me.TxOpcion.TabIndex = 13
        Me.TxOpcion.Text = "TX"
        Me.TxOpcion.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(12, 210)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(100, 22)
        Me.Label6.Text = "Medio contacto"
        '
        'xMedioContacto
        '
        Me.xMedioContacto.Items.AddRange(New Object() {"TELEFONO", "FACEBOOK", "WHATSAPP", "RECEPCION", "PAGINA WEB"})
        Me.xMedioContacto.Location = New System.Drawing.Point(118, 207)
        Me.xMedioContacto.Name = "xMedioContacto"
        Me.xMedioContacto.Size = New System.Drawing.Size(200, 24)
        Me.xMedioContacto.TabIndex = 15
        Me.xMedioContacto.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(12, 242)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(100, 22)
        Me.Label7.Text = "Notas"
        '
        'xNotas
        '
        Me.xNotas.Location = New System.Drawing.Point(118, 239)
        Me.xNotas.Name = "xNotas"
        Me.xNotas.Size = New System.Drawing.Size(414, 60)
        Me.xNotas.TabIndex = 17
        Me.xNotas.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.xNotas.Multiline = True
        Me.xNotas.MaxLength = 1000
        '
        'xGuardar
        '
        Me.xGuardar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.xGuardar.Location = New System.Drawing.Point(118, 310)
        Me.xGuardar.Name = "xGuardar"
        Me.xGuardar.Size = New System.Drawing.Size(200, 40)
        Me.xGuardar.TabIndex = 18
        Me.xGuardar.Text = "&Guardar"
        Me.xGuardar.UseVisualStyleBackColor = True
        '
        'xCancelar
        '
        Me.xCancelar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.xCancelar.Location = New System.Drawing.Point(332, 310)
        Me.xCancelar.Name = "xCancelar"
        Me.xCancelar.Size = New System.Drawing.Size(200, 40)
        Me.xCancelar.TabIndex = 19
        Me.xCancelar.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.xCancelar.Text = "&Cancelar"
        Me.xCancelar.UseVisualStyleBackColor = True
        '
        'FrmCapturar
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(546, 362)
        Me.Controls.Add(Me.xCancelar)
        Me.Controls.Add(Me.xGuardar)
        Me.Controls.Add(Me.xNotas)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.xMedioContacto)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.TxOpcion)
        Me.Controls.Add(Me.ValOpcion)
        Me.Controls.Add(Me.xPeriodos)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.xEspecialidad)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.xPxId)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.xNombre)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.xBuscaPx)
        Me.Controls.Add(Me.xTelefono)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.xCita)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.CancelButton = Me.xCancelar
        Me.Name = "FrmCapturar"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Agendar Cita"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents xCita As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents xTelefono As TextBox
    Friend WithEvents xBuscaPx As Button
    Friend WithEvents Label2 As Label
    Friend WithEvents xNombre As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents xPxId As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents xEspecialidad As ComboBox
    Friend WithEvents Label5 As Label
    Friend WithEvents xPeriodos As ComboBox
    Friend WithEvents ValOpcion As RadioButton
    Friend WithEvents TxOpcion As RadioButton
    Friend WithEvents Label6 As Label
    Friend WithEvents xMedioContacto As ComboBox
    Friend WithEvents Label7 As Label
    Friend WithEvents xNotas As TextBox
    Friend WithEvents xGuardar As Button
    Friend WithEvents xCancelar As Button
End Class
