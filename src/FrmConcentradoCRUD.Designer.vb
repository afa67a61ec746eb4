<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FrmConcentradoCRUD
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.xAnio = New System.Windows.Forms.ComboBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.xMes = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.pCapturar = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.xComentario = New System.Windows.Forms.TextBox()
        Me.xCancelar = New System.Windows.Forms.Button()
        Me.xGrabar = New System.Windows.Forms.Button()
        Me.xHoraFin = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.xHoraInicio = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.xClinica = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.xDia = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.xEspecialista = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.xEspecialidad = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lblEncabezado = New System.Windows.Forms.Label()
        Me.xRenID = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.xHoras = New System.Windows.Forms.TextBox()
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker()
        Me.pCapturar.SuspendLayout()
        Me.SuspendLayout()
        '
        'xAnio
        '
        Me.xAnio.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.xAnio.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.xAnio.FormattingEnabled = True
        Me.xAnio.Items.AddRange(New Object() {"2024", "2025", "2026"})
        Me.xAnio.Location = New System.Drawing.Point(179, 9)
        Me.xAnio.Margin = New System.Windows.Forms.Padding(2)
        Me.xAnio.Name = "xAnio"
        Me.xAnio.Size = New System.Drawing.Size(72, 21)
        Me.xAnio.TabIndex = 0
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(116, 9)
        Me.Label9.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(45, 19)
        Me.Label9.TabIndex = 14
        Me.Label9.Text = "Año"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'xMes
        '
        Me.xMes.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.xMes.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.xMes.FormattingEnabled = True
        Me.xMes.Items.AddRange(New Object() {"ENERO", "FEBRERO", "MARZO", "ABRIL", "MAYO", "JUNIO", "JULIO", "AGOSTO", "SEPTIEMBRE", "OCTUBRE", "NOVIEMBRE", "DICIEMBRE"})
        Me.xMes.Location = New System.Drawing.Point(306, 10)
        Me.xMes.Margin = New System.Windows.Forms.Padding(2)
        Me.xMes.Name = "xMes"
        Me.xMes.Size = New System.Drawing.Size(117, 21)
        Me.xMes.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(255, 10)
        Me.Label2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(55, 19)
        Me.Label2.TabIndex = 12
        Me.Label2.Text = "Mes"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pCapturar
        '
        Me.pCapturar.BackColor = System.Drawing.Color.DarkGray
        Me.pCapturar.Controls.Add(Me.DateTimePicker1)
        Me.pCapturar.Controls.Add(Me.xHoras)
        Me.pCapturar.Controls.Add(Me.Label10)
        Me.pCapturar.Controls.Add(Me.xRenID)
        Me.pCapturar.Controls.Add(Me.Label1)
        Me.pCapturar.Controls.Add(Me.xComentario)
        Me.pCapturar.Controls.Add(Me.Label2)
        Me.pCapturar.Controls.Add(Me.xMes)
        Me.pCapturar.Controls.Add(Me.xAnio)
        Me.pCapturar.Controls.Add(Me.xCancelar)
        Me.pCapturar.Controls.Add(Me.Label9)
        Me.pCapturar.Controls.Add(Me.xGrabar)
        Me.pCapturar.Controls.Add(Me.xHoraFin)
        Me.pCapturar.Controls.Add(Me.Label8)
        Me.pCapturar.Controls.Add(Me.xHoraInicio)
        Me.pCapturar.Controls.Add(Me.Label7)
        Me.pCapturar.Controls.Add(Me.xClinica)
        Me.pCapturar.Controls.Add(Me.Label6)
        Me.pCapturar.Controls.Add(Me.xDia)
        Me.pCapturar.Controls.Add(Me.Label5)
        Me.pCapturar.Controls.Add(Me.xEspecialista)
        Me.pCapturar.Controls.Add(Me.Label4)
        Me.pCapturar.Controls.Add(Me.xEspecialidad)
        Me.pCapturar.Controls.Add(Me.Label3)
        Me.pCapturar.Location = New System.Drawing.Point(6, 32)
        Me.pCapturar.Margin = New System.Windows.Forms.Padding(2)
        Me.pCapturar.Name = "pCapturar"
        Me.pCapturar.Size = New System.Drawing.Size(550, 200)
        Me.pCapturar.TabIndex = 11
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(5, 85)
        Me.Label1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(194, 19)
        Me.Label1.TabIndex = 18
        Me.Label1.Text = "Lista"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'xComentario
        '
        Me.xComentario.Location = New System.Drawing.Point(5, 107)
        Me.xComentario.Name = "xComentario"
        Me.xComentario.Size = New System.Drawing.Size(284, 20)
        Me.xComentario.TabIndex = 6
        '
        'xCancelar
        '
        Me.xCancelar.BackColor = System.Drawing.Color.DarkGray
        Me.xCancelar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.xCancelar.Location = New System.Drawing.Point(275, 159)
        Me.xCancelar.Margin = New System.Windows.Forms.Padding(2)
        Me.xCancelar.Name = "xCancelar"
        Me.xCancelar.Size = New System.Drawing.Size(136, 33)
        Me.xCancelar.TabIndex = 10
        Me.xCancelar.Text = "Cancelar"
        Me.xCancelar.UseVisualStyleBackColor = False
        '
        'xGrabar
        '
        Me.xGrabar.BackColor = System.Drawing.Color.DarkGray
        Me.xGrabar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.xGrabar.Location = New System.Drawing.Point(128, 159)
        Me.xGrabar.Margin = New System.Windows.Forms.Padding(2)
        Me.xGrabar.Name = "xGrabar"
        Me.xGrabar.Size = New System.Drawing.Size(136, 33)
        Me.xGrabar.TabIndex = 9
        Me.xGrabar.Text = "Guardar"
        Me.xGrabar.UseVisualStyleBackColor = False
        '
        'xHoraFin
        '
        Me.xHoraFin.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.xHoraFin.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.xHoraFin.FormattingEnabled = True
        Me.xHoraFin.Items.AddRange(New Object() {"08:00", "09:00", "10:00", "11:00", "12:00", "13:00", "14:00", "15:00", "16:00", "17:00", "18:00", "19:00", "20:00", "21:00"})
        Me.xHoraFin.Location = New System.Drawing.Point(421, 107)
        Me.xHoraFin.Margin = New System.Windows.Forms.Padding(2)
        Me.xHoraFin.Name = "xHoraFin"
        Me.xHoraFin.Size = New System.Drawing.Size(117, 21)
        Me.xHoraFin.TabIndex = 8
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(421, 82)
        Me.Label8.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(100, 19)
        Me.Label8.TabIndex = 14
        Me.Label8.Text = "Hora Fin"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'xHoraInicio
        '
        Me.xHoraInicio.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.xHoraInicio.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.xHoraInicio.FormattingEnabled = True
        Me.xHoraInicio.Items.AddRange(New Object() {"07:00", "08:00", "09:00", "10:00", "11:00", "12:00", "13:00", "14:00", "15:00", "16:00", "17:00", "18:00", "19:00", "20:00"})
        Me.xHoraInicio.Location = New System.Drawing.Point(294, 107)
        Me.xHoraInicio.Margin = New System.Windows.Forms.Padding(2)
        Me.xHoraInicio.Name = "xHoraInicio"
        Me.xHoraInicio.Size = New System.Drawing.Size(117, 21)
        Me.xHoraInicio.TabIndex = 7
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(294, 82)
        Me.Label7.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(100, 19)
        Me.Label7.TabIndex = 12
        Me.Label7.Text = "Hora Inicio"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'xClinica
        '
        Me.xClinica.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.xClinica.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.xClinica.FormattingEnabled = True
        Me.xClinica.Items.AddRange(New Object() {"XOCHIMILCO", "LINDAVISTA", "MIXCOAC", "CENTRO", "IZTAPALAPA"})
        Me.xClinica.Location = New System.Drawing.Point(421, 58)
        Me.xClinica.Margin = New System.Windows.Forms.Padding(2)
        Me.xClinica.Name = "xClinica"
        Me.xClinica.Size = New System.Drawing.Size(117, 21)
        Me.xClinica.TabIndex = 5
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(421, 33)
        Me.Label6.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(100, 19)
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "Clínica"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'xDia
        '
        Me.xDia.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.xDia.FormattingEnabled = True
        Me.xDia.Location = New System.Drawing.Point(351, 58)
        Me.xDia.Margin = New System.Windows.Forms.Padding(2)
        Me.xDia.Name = "xDia"
        Me.xDia.Size = New System.Drawing.Size(54, 21)
        Me.xDia.TabIndex = 4
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(351, 33)
        Me.Label5.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(58, 19)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "Día"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'xEspecialista
        '
        Me.xEspecialista.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.xEspecialista.FormattingEnabled = True
        Me.xEspecialista.Location = New System.Drawing.Point(128, 58)
        Me.xEspecialista.Margin = New System.Windows.Forms.Padding(2)
        Me.xEspecialista.Name = "xEspecialista"
        Me.xEspecialista.Size = New System.Drawing.Size(208, 21)
        Me.xEspecialista.TabIndex = 3
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(125, 37)
        Me.Label4.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(194, 19)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Especialista"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'xEspecialidad
        '
        Me.xEspecialidad.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.xEspecialidad.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.xEspecialidad.FormattingEnabled = True
        Me.xEspecialidad.Items.AddRange(New Object() {"ENDODONCIA", "PEDIATRIA", "PERIODONCIA", "PROTESIS", "CX", "ORTODONCIA", "PATOLOGÍA"})
        Me.xEspecialidad.Location = New System.Drawing.Point(5, 58)
        Me.xEspecialidad.Margin = New System.Windows.Forms.Padding(2)
        Me.xEspecialidad.Name = "xEspecialidad"
        Me.xEspecialidad.Size = New System.Drawing.Size(117, 21)
        Me.xEspecialidad.TabIndex = 2
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(5, 33)
        Me.Label3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(100, 19)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Especialidad"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblEncabezado
        '
        Me.lblEncabezado.BackColor = System.Drawing.Color.LightGray
        Me.lblEncabezado.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblEncabezado.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEncabezado.ForeColor = System.Drawing.Color.MediumBlue
        Me.lblEncabezado.Location = New System.Drawing.Point(0, 0)
        Me.lblEncabezado.Name = "lblEncabezado"
        Me.lblEncabezado.Size = New System.Drawing.Size(563, 28)
        Me.lblEncabezado.TabIndex = 12
        Me.lblEncabezado.Text = "Modificando"
        Me.lblEncabezado.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'xRenID
        '
        Me.xRenID.Location = New System.Drawing.Point(18, 11)
        Me.xRenID.Name = "xRenID"
        Me.xRenID.Size = New System.Drawing.Size(69, 20)
        Me.xRenID.TabIndex = 19
        Me.xRenID.Visible = False
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(499, 138)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(35, 13)
        Me.Label10.TabIndex = 20
        Me.Label10.Text = "Horas"
        '
        'xHoras
        '
        Me.xHoras.Location = New System.Drawing.Point(421, 134)
        Me.xHoras.Name = "xHoras"
        Me.xHoras.ReadOnly = True
        Me.xHoras.Size = New System.Drawing.Size(72, 20)
        Me.xHoras.TabIndex = 21
        '
        'DateTimePicker1
        '
        Me.DateTimePicker1.CustomFormat = "hh:mm"
        Me.DateTimePicker1.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker1.Location = New System.Drawing.Point(425, 165)
        Me.DateTimePicker1.Name = "DateTimePicker1"
        Me.DateTimePicker1.Size = New System.Drawing.Size(95, 20)
        Me.DateTimePicker1.TabIndex = 22
        Me.DateTimePicker1.Visible = False
        '
        'FrmConcentradoCRUD
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BackColor = System.Drawing.Color.DarkGray
        Me.ClientSize = New System.Drawing.Size(563, 236)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblEncabezado)
        Me.Controls.Add(Me.pCapturar)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.Name = "FrmConcentradoCRUD"
        Me.Text = "FrmConcentradoCRUD"
        Me.pCapturar.ResumeLayout(False)
        Me.pCapturar.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents xAnio As ComboBox
    Friend WithEvents Label9 As Label
    Friend WithEvents xMes As ComboBox
    Friend WithEvents Label2 As Label
    Friend WithEvents pCapturar As Panel
    Friend WithEvents xCancelar As Button
    Friend WithEvents xGrabar As Button
    Friend WithEvents xHoraFin As ComboBox
    Friend WithEvents Label8 As Label
    Friend WithEvents xHoraInicio As ComboBox
    Friend WithEvents Label7 As Label
    Friend WithEvents xClinica As ComboBox
    Friend WithEvents Label6 As Label
    Friend WithEvents xDia As ComboBox
    Friend WithEvents Label5 As Label
    Friend WithEvents xEspecialista As ComboBox
    Friend WithEvents Label4 As Label
    Friend WithEvents xEspecialidad As ComboBox
    Friend WithEvents Label3 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents xComentario As TextBox
    Friend WithEvents lblEncabezado As Label
    Friend WithEvents xHoras As TextBox
    Friend WithEvents Label10 As Label
    Friend WithEvents xRenID As TextBox
    Friend WithEvents DateTimePicker1 As DateTimePicker
End Class
