<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmCitaSolicNueva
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
        Me.Label2 = New System.Windows.Forms.Label()
        Me.xNombre = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.xPxId = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.xFecha = New System.Windows.Forms.DateTimePicker()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.xSucursal = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.xCubiculo = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.xHorarios = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.xPeriodos = New System.Windows.Forms.ComboBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.xEspecialidad = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.xDentista = New System.Windows.Forms.TextBox()
        Me.ValOpcion = New System.Windows.Forms.RadioButton()
        Me.TxOpcion = New System.Windows.Forms.RadioButton()
        Me.Label11 = New System.Windows.Forms.Label()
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
        Me.Label1.Size = New System.Drawing.Size(110, 22)
        Me.Label1.Text = "Teléfono"
        '
        'xTelefono
        '
        Me.xTelefono.Location = New System.Drawing.Point(128, 45)
        Me.xTelefono.Name = "xTelefono"
        Me.xTelefono.Size = New System.Drawing.Size(160, 22)
        Me.xTelefono.TabIndex = 2
        Me.xTelefono.MaxLength = 20
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(12, 80)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(110, 22)
        Me.Label2.Text = "Paciente"
        '
        'xNombre
        '
        Me.xNombre.Location = New System.Drawing.Point(128, 77)
        Me.xNombre.Name = "xNombre"
        Me.xNombre.Size = New System.Drawing.Size(404, 22)
        Me.xNombre.TabIndex = 4
        Me.xNombre.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.xNombre.MaxLength = 200
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(12, 112)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(110, 22)
        Me.Label3.Text = "Clave"
        '
        'xPxId
        '
        Me.xPxId.Location = New System.Drawing.Point(128, 109)
        Me.xPxId.Name = "xPxId"
        Me.xPxId.Size = New System.Drawing.Size(100, 22)
        Me.xPxId.TabIndex = 6
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(12, 144)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(110, 22)
        Me.Label4.Text = "Fecha deseada"
        '
        'xFecha
        '
        Me.xFecha.Location = New System.Drawing.Point(128, 141)
        Me.xFecha.Name = "xFecha"
        Me.xFecha.Size = New System.Drawing.Size(200, 22)
        Me.xFecha.TabIndex = 8
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(12, 176)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(110, 22)
        Me.Label5.Text = "Sucursal"
        '
        'xSucursal
        '
        Me.xSucursal.Items.AddRange(New Object() {"XOCHIMILCO", "LINDAVISTA", "CENTRO", "MIXCOAC", "IZTAPALAPA"})
        Me.xSucursal.Location = New System.Drawing.Point(128, 173)
        Me.xSucursal.Name = "xSucursal"
        Me.xSucursal.Size = New System.Drawing.Size(200, 24)
        Me.xSucursal.TabIndex = 10
        Me.xSucursal.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(340, 176)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(70, 22)
        Me.Label6.Text = "Cubículo"
        '
        'xCubiculo
        '
        Me.xCubiculo.Items.AddRange(New Object() {"1", "2", "3", "4"})
        Me.xCubiculo.Location = New System.Drawing.Point(414, 173)
        Me.xCubiculo.Name = "xCubiculo"
        Me.xCubiculo.Size = New System.Drawing.Size(60, 24)
        Me.xCubiculo.TabIndex = 12
        Me.xCubiculo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(12, 208)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(110, 22)
        Me.Label7.Text = "Horario"
        '
        'xHorarios
        '
        Me.xHorarios.Items.AddRange(New Object() {"07:00-07:15", "07:15-07:30", "07:30-07:45", "07:45-08:00", "08:00-08:15", "08:15-08:30", "08:30-08:45", "08:45-09:00", "09:00-09:15", "09:15-09:30", "09:30-09:45", "09:45-10:00", "10:00-10:15", "10:15-10:30", "10:30-10:45", "10:45-11:00", "11:00-11:15", "11:15-11:30", "11:30-11:45", "11:45-12:00", "12:00-12:15", "12:15-12:30", "12:30-12:45", "12:45-13:00", "13:00-13:15", "13:15-13:30", "13:30-13:45", "13:45-14:00", "14:00-14:15", "14:15-14:30", "14:30-14:45", "14:45-15:00", "15:00-15:15", "15:15-15:30", "15:30-15:45", "15:45-16:00", "16:00-16:15", "16:15-16:30", "16:30-16:45", "16:45-17:00", "17:00-17:15", "17:15-17:30", "17:30-17:45", "17:45-18:00", "18:00-18:15", "18:15-18:30", "18:30-18:45", "18:45-19:00", "19:00-19:15", "19:15-19:30", "19:30-19:45", "19:45-20:00", "20:00-20:15", "20:15-20:30", "20:30-20:45", "20:45-21:00"})
        Me.xHorarios.Location = New System.Drawing.Point(128, 205)
        Me.xHorarios.Name = "xHorarios"
        Me.xHorarios.Size = New System.Drawing.Size(200, 24)
        Me.xHorarios.TabIndex = 14
        Me.xHorarios.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(340, 208)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(70, 22)
        Me.Label8.Text = "Periodos"
        '
        'xPeriodos
        '
        Me.xPeriodos.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8"})
        Me.xPeriodos.Location = New System.Drawing.Point(414, 205)
        Me.xPeriodos.Name = "xPeriodos"
        Me.xPeriodos.Size = New System.Drawing.Size(60, 24)
        Me.xPeriodos.TabIndex = 16
        Me.xPeriodos.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(12, 240)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(110, 22)
        Me.Label9.Text = "Especialidad"
        '
        'xEspecialidad
        '
        Me.xEspecialidad.Items.AddRange(New Object() {"CONSULTA GENERAL", "ENDODONCIA", "PEDIATRIA", "PERIODONCIA", "PROTESIS", "CX", "ORTODONCIA", "PATOLOGÍA", "AUDITORIA"})
        Me.xEspecialidad.Location = New System.Drawing.Point(128, 237)
        Me.xEspecialidad.Name = "xEspecialidad"
        Me.xEspecialidad.Size = New System.Drawing.Size(200, 24)
        Me.xEspecialidad.TabIndex = 18
        Me.xEspecialidad.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(12, 272)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(110, 22)
        Me.Label10.Text = "Dentista"
        '
        'xDentista
        '
        Me.xDentista.Location = New System.Drawing.Point(128, 269)
        Me.xDentista.Name = "xDentista"
        Me.xDentista.Size = New System.Drawing.Size(300, 22)
        Me.xDentista.TabIndex = 20
        Me.xDentista.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.xDentista.MaxLength = 250
        '
        'ValOpcion
        '
        Me.ValOpcion.Location = New System.Drawing.Point(128, 300)
        Me.ValOpcion.Name = "ValOpcion"
        Me.ValOpcion.Size = New System.Drawing.Size(70, 24)
        Me.ValOpcion.TabIndex = 21
        Me.ValOpcion.Text = "VAL"
        Me.ValOpcion.UseVisualStyleBackColor = True
        '
        'TxOpcion
        '
        Me.TxOpcion.Location = New System.Drawing.Point(204, 300)
        Me.TxOpcion.Name = "TxOpcion"
        Me.TxOpcion.Size = New System.Drawing.Size(70, 24)
        Me.TxOpcion.TabIndex = 22
        Me.TxOpcion.Text = "TX"
        Me.TxOpcion.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(12, 334)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(110, 22)
        Me.Label11.Text = "Notas"
        '
        'xNotas
        '
        Me.xNotas.Location = New System.Drawing.Point(128, 331)
        Me.xNotas.Name = "xNotas"
        Me.xNotas.Size = New System.Drawing.Size(404, 50)
        Me.xNotas.TabIndex = 24
        Me.xNotas.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.xNotas.Multiline = True
        Me.xNotas.MaxLength = 1000
        '
        'xGuardar
        '
        Me.xGuardar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.xGuardar.Location = New System.Drawing.Point(128, 392)
        Me.xGuardar.Name = "xGuardar"
        Me.xGuardar.Size = New System.Drawing.Size(195, 40)
        Me.xGuardar.TabIndex = 25
        Me.xGuardar.Text = "&Guardar"
        Me.xGuardar.UseVisualStyleBackColor = True
        '
        'xCancelar
        '
        Me.xCancelar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.xCancelar.Location = New System.Drawing.Point(337, 392)
        Me.xCancelar.Name = "xCancelar"
        Me.xCancelar.Size = New System.Drawing.Size(195, 40)
        Me.xCancelar.TabIndex = 26
        Me.xCancelar.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.xCancelar.Text = "&Cancelar"
        Me.xCancelar.UseVisualStyleBackColor = True
        '
        'FrmCitaSolicNueva
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(546, 444)
        Me.Controls.Add(Me.xCancelar)
        Me.Controls.Add(Me.xGuardar)
        Me.Controls.Add(Me.xNotas)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.TxOpcion)
        Me.Controls.Add(Me.ValOpcion)
        Me.Controls.Add(Me.xDentista)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.xEspecialidad)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.xPeriodos)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.xHorarios)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.xCubiculo)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.xSucursal)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.xFecha)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.xPxId)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.xNombre)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.xTelefono)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.xCita)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.CancelButton = Me.xCancelar
        Me.Name = "FrmCitaSolicNueva"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Solicitud de Cita"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents xCita As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents xTelefono As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents xNombre As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents xPxId As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents xFecha As DateTimePicker
    Friend WithEvents Label5 As Label
    Friend WithEvents xSucursal As ComboBox
    Friend WithEvents Label6 As Label
    Friend WithEvents xCubiculo As ComboBox
    Friend WithEvents Label7 As Label
    Friend WithEvents xHorarios As ComboBox
    Friend WithEvents Label8 As Label
    Friend WithEvents xPeriodos As ComboBox
    Friend WithEvents Label9 As Label
    Friend WithEvents xEspecialidad As ComboBox
    Friend WithEvents Label10 As Label
    Friend WithEvents xDentista As TextBox
    Friend WithEvents ValOpcion As RadioButton
    Friend WithEvents TxOpcion As RadioButton
    Friend WithEvents Label11 As Label
    Friend WithEvents xNotas As TextBox
    Friend WithEvents xGuardar As Button
    Friend WithEvents xCancelar As Button
End Class
