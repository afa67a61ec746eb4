<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmEspecsPdtesAgregar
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
        Me.xSucursal = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.xRecepcionista = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.xTelefono = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.xNombre = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.xEspecialidad = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.xEspecialista = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.xProcedimiento = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.xComentarios = New System.Windows.Forms.TextBox()
        Me.xGuardar = New System.Windows.Forms.Button()
        Me.xCancelar = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(110, 22)
        Me.Label1.Text = "Sucursal"
        '
        'xSucursal
        '
        Me.xSucursal.Items.AddRange(New Object() {"XOCHIMILCO", "LINDAVISTA", "CENTRO", "MIXCOAC", "IZTAPALAPA"})
        Me.xSucursal.Location = New System.Drawing.Point(128, 12)
        Me.xSucursal.Name = "xSucursal"
        Me.xSucursal.Size = New System.Drawing.Size(200, 24)
        Me.xSucursal.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(12, 47)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(110, 22)
        Me.Label2.Text = "Recepcionista"
        '
        'xRecepcionista
        '
        Me.xRecepcionista.Location = New System.Drawing.Point(128, 44)
        Me.xRecepcionista.Name = "xRecepcionista"
        Me.xRecepcionista.Size = New System.Drawing.Size(300, 24)
        Me.xRecepcionista.TabIndex = 3
        Me.xRecepcionista.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(12, 79)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(110, 22)
        Me.Label3.Text = "Teléfono"
        '
        'xTelefono
        '
        Me.xTelefono.Location = New System.Drawing.Point(128, 76)
        Me.xTelefono.Name = "xTelefono"
        Me.xTelefono.Size = New System.Drawing.Size(160, 22)
        Me.xTelefono.TabIndex = 5
        Me.xTelefono.MaxLength = 20
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(12, 111)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(110, 22)
        Me.Label4.Text = "Paciente"
        '
        'xNombre
        '
        Me.xNombre.Location = New System.Drawing.Point(128, 108)
        Me.xNombre.Name = "xNombre"
        Me.xNombre.Size = New System.Drawing.Size(300, 22)
        Me.xNombre.TabIndex = 7
        Me.xNombre.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.xNombre.MaxLength = 200
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(12, 143)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(110, 22)
        Me.Label5.Text = "Especialidad"
        '
        'xEspecialidad
        '
        Me.xEspecialidad.Items.AddRange(New Object() {"ENDODONCIA", "PEDIATRIA", "PERIODONCIA", "PROTESIS", "CX", "ORTODONCIA", "PATOLOGÍA", "AUDITORIA"})
        Me.xEspecialidad.Location = New System.Drawing.Point(128, 140)
        Me.xEspecialidad.Name = "xEspecialidad"
        Me.xEspecialidad.Size = New System.Drawing.Size(200, 24)
        Me.xEspecialidad.TabIndex = 9
        Me.xEspecialidad.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(12, 175)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(110, 22)
        Me.Label6.Text = "Especialista"
        '
        'xEspecialista
        '
        Me.xEspecialista.Location = New System.Drawing.Point(128, 172)
        Me.xEspecialista.Name = "xEspecialista"
        Me.xEspecialista.Size = New System.Drawing.Size(300, 22)
        Me.xEspecialista.TabIndex = 11
        Me.xEspecialista.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.xEspecialista.MaxLength = 250
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(12, 207)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(110, 22)
        Me.Label7.Text = "Procedimiento"
        '
        'xProcedimiento
        '
        Me.xProcedimiento.Items.AddRange(New Object() {"VAL", "TX"})
        Me.xProcedimiento.Location = New System.Drawing.Point(128, 204)
        Me.xProcedimiento.Name = "xProcedimiento"
        Me.xProcedimiento.Size = New System.Drawing.Size(100, 24)
        Me.xProcedimiento.TabIndex = 13
        Me.xProcedimiento.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(12, 239)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(110, 22)
        Me.Label8.Text = "Comentarios"
        '
        'xComentarios
        '
        Me.xComentarios.Location = New System.Drawing.Point(128, 236)
        Me.xComentarios.Name = "xComentarios"
        Me.xComentarios.Size = New System.Drawing.Size(300, 60)
        Me.xComentarios.TabIndex = 15
        Me.xComentarios.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.xComentarios.Multiline = True
        Me.xComentarios.MaxLength = 1000
        '
        'xGuardar
        '
        Me.xGuardar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.xGuardar.Location = New System.Drawing.Point(128, 306)
        Me.xGuardar.Name = "xGuardar"
        Me.xGuardar.Size = New System.Drawing.Size(145, 40)
        Me.xGuardar.TabIndex = 16
        Me.xGuardar.Text = "&Guardar"
        Me.xGuardar.UseVisualStyleBackColor = True
        '
        'xCancelar
        '
        Me.xCancelar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.xCancelar.Location = New System.Drawing.Point(283, 306)
        Me.xCancelar.Name = "xCancelar"
        Me.xCancelar.Size = New System.Drawing.Size(145, 40)
        Me.xCancelar.TabIndex = 17
        Me.xCancelar.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.xCancelar.Text = "&Cancelar"
        Me.xCancelar.UseVisualStyleBackColor = True
        '
        'FrmEspecsPdtesAgregar
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(442, 358)
        Me.Controls.Add(Me.xCancelar)
        Me.Controls.Add(Me.xGuardar)
        Me.Controls.Add(Me.xComentarios)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.xProcedimiento)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.xEspecialista)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.xEspecialidad)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.xNombre)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.xTelefono)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.xRecepcionista)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.xSucursal)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.CancelButton = Me.xCancelar
        Me.Name = "FrmEspecsPdtesAgregar"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Agregar Pendiente de Especialidad"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label1 As Label
    Friend WithEvents xSucursal As ComboBox
    Friend WithEvents Label2 As Label
    Friend WithEvents xRecepcionista As ComboBox
    Friend WithEvents Label3 As Label
    Friend WithEvents xTelefono As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents xNombre As TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents xEspecialidad As ComboBox
    Friend WithEvents Label6 As Label
    Friend WithEvents xEspecialista As TextBox
    Friend WithEvents Label7 As Label
    Friend WithEvents xProcedimiento As ComboBox
    Friend WithEvents Label8 As Label
    Friend WithEvents xComentarios As TextBox
    Friend WithEvents xGuardar As Button
    Friend WithEvents xCancelar As Button
End Class
