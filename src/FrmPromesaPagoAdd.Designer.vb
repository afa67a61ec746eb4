<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmPromesaPagoAdd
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
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.xRecepcionista = New System.Windows.Forms.ComboBox()
        Me.TipoCitaSel = New System.Windows.Forms.GroupBox()
        Me.ValOpcion = New System.Windows.Forms.RadioButton()
        Me.TxOpcion = New System.Windows.Forms.RadioButton()
        Me.xEspecialidad = New System.Windows.Forms.ComboBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.xFecha = New System.Windows.Forms.DateTimePicker()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.xDentista = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.xHorarios = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.xCubiculo = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.xPeriodos = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.xSucursal = New System.Windows.Forms.ComboBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.xLimpiar = New System.Windows.Forms.Button()
        Me.xGuardar = New System.Windows.Forms.Button()
        Me.xCancelar = New System.Windows.Forms.Button()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.xNotas = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.xTelefono = New System.Windows.Forms.TextBox()
        Me.xNombre = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.xPxId = New System.Windows.Forms.TextBox()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.xComentarios = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.xImporte = New System.Windows.Forms.TextBox()
        Me.Datos_Cita = New System.Windows.Forms.Panel()
        Me.dato_orden = New System.Windows.Forms.TextBox()
        Me.dato_reasignaciones = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.dato_mediocontacto = New System.Windows.Forms.TextBox()
        Me.dato_idcita = New System.Windows.Forms.TextBox()
        Me.dato_Calificacion = New System.Windows.Forms.TextBox()
        Me.dato_TipoCita = New System.Windows.Forms.TextBox()
        Me.dato_usuario = New System.Windows.Forms.TextBox()
        Me.dato_telefono = New System.Windows.Forms.TextBox()
        Me.dato_Duracion = New System.Windows.Forms.TextBox()
        Me.dato_notas = New System.Windows.Forms.TextBox()
        Me.dato_Estado = New System.Windows.Forms.TextBox()
        Me.dato_ClienteNombre = New System.Windows.Forms.TextBox()
        Me.dato_clienteclave = New System.Windows.Forms.TextBox()
        Me.dato_especialidad = New System.Windows.Forms.TextBox()
        Me.dato_Rango = New System.Windows.Forms.TextBox()
        Me.dato_Periodo = New System.Windows.Forms.TextBox()
        Me.dato_Dentista = New System.Windows.Forms.TextBox()
        Me.dato_Cubiculo = New System.Windows.Forms.TextBox()
        Me.dato_Sucursal = New System.Windows.Forms.TextBox()
        Me.dato_Fecha = New System.Windows.Forms.TextBox()
        Me.Panel2.SuspendLayout()
        Me.TipoCitaSel.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Datos_Cita.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Controls.Add(Me.xRecepcionista)
        Me.Panel2.Controls.Add(Me.TipoCitaSel)
        Me.Panel2.Controls.Add(Me.xEspecialidad)
        Me.Panel2.Controls.Add(Me.Label9)
        Me.Panel2.Controls.Add(Me.xFecha)
        Me.Panel2.Controls.Add(Me.Label7)
        Me.Panel2.Controls.Add(Me.xDentista)
        Me.Panel2.Controls.Add(Me.Label4)
        Me.Panel2.Controls.Add(Me.xHorarios)
        Me.Panel2.Controls.Add(Me.Label8)
        Me.Panel2.Controls.Add(Me.xCubiculo)
        Me.Panel2.Controls.Add(Me.Label6)
        Me.Panel2.Controls.Add(Me.Label5)
        Me.Panel2.Controls.Add(Me.xPeriodos)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Controls.Add(Me.xSucursal)
        Me.Panel2.Location = New System.Drawing.Point(379, 73)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(2)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(359, 206)
        Me.Panel2.TabIndex = 62
        Me.Panel2.Visible = False
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(21, 177)
        Me.Label2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(92, 17)
        Me.Label2.TabIndex = 61
        Me.Label2.Text = "Recepcionista"
        '
        'xRecepcionista
        '
        Me.xRecepcionista.BackColor = System.Drawing.Color.Gainsboro
        Me.xRecepcionista.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.xRecepcionista.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.xRecepcionista.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xRecepcionista.ForeColor = System.Drawing.Color.Black
        Me.xRecepcionista.FormattingEnabled = True
        Me.xRecepcionista.Location = New System.Drawing.Point(117, 175)
        Me.xRecepcionista.Margin = New System.Windows.Forms.Padding(2)
        Me.xRecepcionista.Name = "xRecepcionista"
        Me.xRecepcionista.Size = New System.Drawing.Size(195, 21)
        Me.xRecepcionista.TabIndex = 60
        '
        'TipoCitaSel
        '
        Me.TipoCitaSel.Controls.Add(Me.ValOpcion)
        Me.TipoCitaSel.Controls.Add(Me.TxOpcion)
        Me.TipoCitaSel.Location = New System.Drawing.Point(117, 131)
        Me.TipoCitaSel.Margin = New System.Windows.Forms.Padding(2)
        Me.TipoCitaSel.Name = "TipoCitaSel"
        Me.TipoCitaSel.Padding = New System.Windows.Forms.Padding(2)
        Me.TipoCitaSel.Size = New System.Drawing.Size(194, 41)
        Me.TipoCitaSel.TabIndex = 57
        Me.TipoCitaSel.TabStop = False
        Me.TipoCitaSel.Text = "Tipo de Cita"
        '
        'ValOpcion
        '
        Me.ValOpcion.AutoSize = True
        Me.ValOpcion.Location = New System.Drawing.Point(75, 15)
        Me.ValOpcion.Margin = New System.Windows.Forms.Padding(2)
        Me.ValOpcion.Name = "ValOpcion"
        Me.ValOpcion.Size = New System.Drawing.Size(45, 17)
        Me.ValOpcion.TabIndex = 5
        Me.ValOpcion.Text = "VAL"
        Me.ValOpcion.UseVisualStyleBackColor = True
        '
        'TxOpcion
        '
        Me.TxOpcion.AutoSize = True
        Me.TxOpcion.Checked = True
        Me.TxOpcion.Location = New System.Drawing.Point(16, 15)
        Me.TxOpcion.Margin = New System.Windows.Forms.Padding(2)
        Me.TxOpcion.Name = "TxOpcion"
        Me.TxOpcion.Size = New System.Drawing.Size(39, 17)
        Me.TxOpcion.TabIndex = 4
        Me.TxOpcion.TabStop = True
        Me.TxOpcion.Text = "TX"
        Me.TxOpcion.UseVisualStyleBackColor = True
        '
        'xEspecialidad
        '
        Me.xEspecialidad.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.xEspecialidad.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.xEspecialidad.FormattingEnabled = True
        Me.xEspecialidad.Items.AddRange(New Object() {"CONSULTA GENERAL", "ENDODONCIA", "PEDIATRIA", "PERIODONCIA", "PROTESIS", "CX", "ORTODONCIA", "PATOLOGÍA"})
        Me.xEspecialidad.Location = New System.Drawing.Point(117, 81)
        Me.xEspecialidad.Margin = New System.Windows.Forms.Padding(2)
        Me.xEspecialidad.Name = "xEspecialidad"
        Me.xEspecialidad.Size = New System.Drawing.Size(162, 21)
        Me.xEspecialidad.TabIndex = 44
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(25, 35)
        Me.Label9.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(40, 13)
        Me.Label9.TabIndex = 48
        Me.Label9.Text = "Fecha "
        '
        'xFecha
        '
        Me.xFecha.CustomFormat = "dd/MM/yyyy"
        Me.xFecha.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.xFecha.Location = New System.Drawing.Point(117, 30)
        Me.xFecha.Margin = New System.Windows.Forms.Padding(2)
        Me.xFecha.Name = "xFecha"
        Me.xFecha.Size = New System.Drawing.Size(72, 20)
        Me.xFecha.TabIndex = 59
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(22, 84)
        Me.Label7.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(100, 15)
        Me.Label7.TabIndex = 45
        Me.Label7.Text = "CG o Especialidad"
        '
        'xDentista
        '
        Me.xDentista.BackColor = System.Drawing.Color.Gainsboro
        Me.xDentista.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.xDentista.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.xDentista.ForeColor = System.Drawing.Color.Black
        Me.xDentista.FormattingEnabled = True
        Me.xDentista.Location = New System.Drawing.Point(117, 108)
        Me.xDentista.Margin = New System.Windows.Forms.Padding(2)
        Me.xDentista.Name = "xDentista"
        Me.xDentista.Size = New System.Drawing.Size(161, 21)
        Me.xDentista.TabIndex = 55
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(26, 56)
        Me.Label4.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(44, 13)
        Me.Label4.TabIndex = 49
        Me.Label4.Text = "Horario "
        Me.Label4.Visible = False
        '
        'xHorarios
        '
        Me.xHorarios.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.xHorarios.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.xHorarios.FormattingEnabled = True
        Me.xHorarios.Items.AddRange(New Object() {"07:00 - 07:15", "07:15 - 07:30", "07:30 - 07:45", "07:45 - 08:00", "08:00 - 08:15", "08:15 - 08:30", "08:30 - 08:45", "08:45 - 09:00", "09:00 -09:15", "09:15 - 09:30", "09:30 - 09:45", "09:45 - 10:00", "10:00 - 10:15", "10:15 - 10:30", "10:30 - 10:45", "10:45 - 11:00", "11:00 - 11:15", "11:15 - 11:30", "11:30 - 11:45", "11:45 - 12:00", "12:00 - 12:15", "12:15 - 12:30", "12:30 - 12:45", "12:45 - 1:00", "1:00 - 1:15", "1:15 - 1:30", "1:30 - 1:45", "1:45 - 2:00", "2:00 - 2:15", "2:15 - 2:30", "2:30 - 2:45", "2:45 - 3:00", "3:00 - 3:15", "3:15 - 3:30", "3:30 - 3:45", "3:45 - 4:00", "4:00 -4:15", "4:15 - 4:30", "4:30 -4:45", "4:45 -5:00", "5:00 - 5:15", "5:15 -5:30", "5:30 - 5:45", "5:45 - 6:00", "6:00 - 6:15", "6:15 - 6:30", "6:30 - 6:45", "6:45 - 7:00", "7:00 - 7:15", "7:15 - 7:30", "7:30 - 7:45", "7:45 - 8:00", "8:00 - 8:15", "8:15 - 8:30", "8:30 - 8:45", "8:45 - 9:00"})
        Me.xHorarios.Location = New System.Drawing.Point(117, 56)
        Me.xHorarios.Margin = New System.Windows.Forms.Padding(2)
        Me.xHorarios.Name = "xHorarios"
        Me.xHorarios.Size = New System.Drawing.Size(91, 21)
        Me.xHorarios.TabIndex = 50
        Me.xHorarios.Visible = False
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(22, 110)
        Me.Label8.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(100, 15)
        Me.Label8.TabIndex = 56
        Me.Label8.Text = "OG o Especialista"
        '
        'xCubiculo
        '
        Me.xCubiculo.FormattingEnabled = True
        Me.xCubiculo.Items.AddRange(New Object() {"1", "2", "3", "4"})
        Me.xCubiculo.Location = New System.Drawing.Point(257, 31)
        Me.xCubiculo.Margin = New System.Windows.Forms.Padding(2)
        Me.xCubiculo.Name = "xCubiculo"
        Me.xCubiculo.Size = New System.Drawing.Size(55, 21)
        Me.xCubiculo.TabIndex = 51
        Me.xCubiculo.Visible = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(210, 57)
        Me.Label6.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(48, 13)
        Me.Label6.TabIndex = 54
        Me.Label6.Text = "Periodos"
        Me.Label6.Visible = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(192, 34)
        Me.Label5.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(50, 13)
        Me.Label5.TabIndex = 52
        Me.Label5.Text = "Cubículo"
        Me.Label5.Visible = False
        '
        'xPeriodos
        '
        Me.xPeriodos.FormattingEnabled = True
        Me.xPeriodos.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8"})
        Me.xPeriodos.Location = New System.Drawing.Point(257, 57)
        Me.xPeriodos.Margin = New System.Windows.Forms.Padding(2)
        Me.xPeriodos.Name = "xPeriodos"
        Me.xPeriodos.Size = New System.Drawing.Size(55, 21)
        Me.xPeriodos.TabIndex = 53
        Me.xPeriodos.Visible = False
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(21, 8)
        Me.Label1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(67, 14)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "SUCURSAL"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'xSucursal
        '
        Me.xSucursal.BackColor = System.Drawing.Color.White
        Me.xSucursal.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xSucursal.FormattingEnabled = True
        Me.xSucursal.Items.AddRange(New Object() {"XOCHIMILCO", "LINDAVISTA", "CENTRO", "MIXCOAC", "IZTAPALAPA", "PENDIENTE"})
        Me.xSucursal.Location = New System.Drawing.Point(117, 2)
        Me.xSucursal.Margin = New System.Windows.Forms.Padding(2)
        Me.xSucursal.Name = "xSucursal"
        Me.xSucursal.Size = New System.Drawing.Size(195, 25)
        Me.xSucursal.TabIndex = 7
        '
        'Label12
        '
        Me.Label12.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label12.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Blue
        Me.Label12.Location = New System.Drawing.Point(0, 0)
        Me.Label12.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(377, 25)
        Me.Label12.TabIndex = 64
        Me.Label12.Text = "PROMESA DE PAGO"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel1
        '
        Me.Panel1.CausesValidation = False
        Me.Panel1.Controls.Add(Me.xLimpiar)
        Me.Panel1.Controls.Add(Me.xGuardar)
        Me.Panel1.Controls.Add(Me.xCancelar)
        Me.Panel1.Controls.Add(Me.Label11)
        Me.Panel1.Location = New System.Drawing.Point(4, 183)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(2)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(359, 108)
        Me.Panel1.TabIndex = 67
        '
        'xLimpiar
        '
        Me.xLimpiar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.xLimpiar.Location = New System.Drawing.Point(10, 128)
        Me.xLimpiar.Margin = New System.Windows.Forms.Padding(2)
        Me.xLimpiar.Name = "xLimpiar"
        Me.xLimpiar.Size = New System.Drawing.Size(256, 37)
        Me.xLimpiar.TabIndex = 28
        Me.xLimpiar.Text = "&Limpiar"
        Me.xLimpiar.UseVisualStyleBackColor = True
        '
        'xGuardar
        '
        Me.xGuardar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.xGuardar.Location = New System.Drawing.Point(33, 5)
        Me.xGuardar.Margin = New System.Windows.Forms.Padding(2)
        Me.xGuardar.Name = "xGuardar"
        Me.xGuardar.Size = New System.Drawing.Size(284, 37)
        Me.xGuardar.TabIndex = 11
        Me.xGuardar.Text = "&Guardar"
        Me.xGuardar.UseVisualStyleBackColor = True
        '
        'xCancelar
        '
        Me.xCancelar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.xCancelar.Location = New System.Drawing.Point(33, 50)
        Me.xCancelar.Margin = New System.Windows.Forms.Padding(2)
        Me.xCancelar.Name = "xCancelar"
        Me.xCancelar.Size = New System.Drawing.Size(284, 37)
        Me.xCancelar.TabIndex = 12
        Me.xCancelar.Text = "&Cancelar"
        Me.xCancelar.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(28, 209)
        Me.Label11.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(35, 13)
        Me.Label11.TabIndex = 27
        Me.Label11.Text = "Notas"
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.xNotas)
        Me.Panel3.Controls.Add(Me.Label3)
        Me.Panel3.Controls.Add(Me.xTelefono)
        Me.Panel3.Controls.Add(Me.xNombre)
        Me.Panel3.Controls.Add(Me.Label10)
        Me.Panel3.Controls.Add(Me.xPxId)
        Me.Panel3.Location = New System.Drawing.Point(379, 283)
        Me.Panel3.Margin = New System.Windows.Forms.Padding(2)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(359, 163)
        Me.Panel3.TabIndex = 66
        Me.Panel3.Visible = False
        '
        'xNotas
        '
        Me.xNotas.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.xNotas.Location = New System.Drawing.Point(14, 69)
        Me.xNotas.Margin = New System.Windows.Forms.Padding(2)
        Me.xNotas.MaxLength = 250
        Me.xNotas.Multiline = True
        Me.xNotas.Name = "xNotas"
        Me.xNotas.Size = New System.Drawing.Size(257, 60)
        Me.xNotas.TabIndex = 10
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(15, 15)
        Me.Label3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(49, 13)
        Me.Label3.TabIndex = 11
        Me.Label3.Text = "Teléfono"
        '
        'xTelefono
        '
        Me.xTelefono.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.xTelefono.Location = New System.Drawing.Point(68, 13)
        Me.xTelefono.Margin = New System.Windows.Forms.Padding(2)
        Me.xTelefono.MaxLength = 10
        Me.xTelefono.Name = "xTelefono"
        Me.xTelefono.Size = New System.Drawing.Size(130, 20)
        Me.xTelefono.TabIndex = 10
        '
        'xNombre
        '
        Me.xNombre.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.xNombre.Location = New System.Drawing.Point(14, 44)
        Me.xNombre.Margin = New System.Windows.Forms.Padding(2)
        Me.xNombre.MaxLength = 350
        Me.xNombre.Name = "xNombre"
        Me.xNombre.ReadOnly = True
        Me.xNombre.Size = New System.Drawing.Size(304, 20)
        Me.xNombre.TabIndex = 39
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(15, 28)
        Me.Label10.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(44, 13)
        Me.Label10.TabIndex = 40
        Me.Label10.Text = "Nombre"
        '
        'xPxId
        '
        Me.xPxId.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.xPxId.Enabled = False
        Me.xPxId.Location = New System.Drawing.Point(202, 12)
        Me.xPxId.Margin = New System.Windows.Forms.Padding(2)
        Me.xPxId.Name = "xPxId"
        Me.xPxId.Size = New System.Drawing.Size(42, 20)
        Me.xPxId.TabIndex = 41
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.xComentarios)
        Me.Panel4.Controls.Add(Me.Label15)
        Me.Panel4.Controls.Add(Me.Label14)
        Me.Panel4.Controls.Add(Me.Label13)
        Me.Panel4.Controls.Add(Me.xImporte)
        Me.Panel4.Location = New System.Drawing.Point(4, 35)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(359, 140)
        Me.Panel4.TabIndex = 68
        '
        'xComentarios
        '
        Me.xComentarios.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.xComentarios.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.xComentarios.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xComentarios.Location = New System.Drawing.Point(19, 73)
        Me.xComentarios.Multiline = True
        Me.xComentarios.Name = "xComentarios"
        Me.xComentarios.Size = New System.Drawing.Size(313, 50)
        Me.xComentarios.TabIndex = 1
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(80, 52)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(186, 13)
        Me.Label15.TabIndex = 3
        Me.Label15.Text = "Comentarios"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(145, 5)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(42, 13)
        Me.Label14.TabIndex = 2
        Me.Label14.Text = "Importe"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Blue
        Me.Label13.Location = New System.Drawing.Point(57, 24)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(18, 20)
        Me.Label13.TabIndex = 1
        Me.Label13.Text = "$"
        '
        'xImporte
        '
        Me.xImporte.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.xImporte.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xImporte.Location = New System.Drawing.Point(80, 21)
        Me.xImporte.Name = "xImporte"
        Me.xImporte.Size = New System.Drawing.Size(186, 26)
        Me.xImporte.TabIndex = 0
        '
        'Datos_Cita
        '
        Me.Datos_Cita.Controls.Add(Me.dato_orden)
        Me.Datos_Cita.Controls.Add(Me.dato_reasignaciones)
        Me.Datos_Cita.Controls.Add(Me.Label16)
        Me.Datos_Cita.Controls.Add(Me.dato_mediocontacto)
        Me.Datos_Cita.Controls.Add(Me.dato_idcita)
        Me.Datos_Cita.Controls.Add(Me.dato_Calificacion)
        Me.Datos_Cita.Controls.Add(Me.dato_TipoCita)
        Me.Datos_Cita.Controls.Add(Me.dato_usuario)
        Me.Datos_Cita.Controls.Add(Me.dato_telefono)
        Me.Datos_Cita.Controls.Add(Me.dato_Duracion)
        Me.Datos_Cita.Controls.Add(Me.dato_notas)
        Me.Datos_Cita.Controls.Add(Me.dato_Estado)
        Me.Datos_Cita.Controls.Add(Me.dato_ClienteNombre)
        Me.Datos_Cita.Controls.Add(Me.dato_clienteclave)
        Me.Datos_Cita.Controls.Add(Me.dato_especialidad)
        Me.Datos_Cita.Controls.Add(Me.dato_Rango)
        Me.Datos_Cita.Controls.Add(Me.dato_Periodo)
        Me.Datos_Cita.Controls.Add(Me.dato_Dentista)
        Me.Datos_Cita.Controls.Add(Me.dato_Cubiculo)
        Me.Datos_Cita.Controls.Add(Me.dato_Sucursal)
        Me.Datos_Cita.Controls.Add(Me.dato_Fecha)
        Me.Datos_Cita.Location = New System.Drawing.Point(393, 5)
        Me.Datos_Cita.Margin = New System.Windows.Forms.Padding(2)
        Me.Datos_Cita.Name = "Datos_Cita"
        Me.Datos_Cita.Size = New System.Drawing.Size(287, 318)
        Me.Datos_Cita.TabIndex = 69
        Me.Datos_Cita.Visible = False
        '
        'dato_orden
        '
        Me.dato_orden.Location = New System.Drawing.Point(136, 240)
        Me.dato_orden.Margin = New System.Windows.Forms.Padding(2)
        Me.dato_orden.Name = "dato_orden"
        Me.dato_orden.Size = New System.Drawing.Size(110, 20)
        Me.dato_orden.TabIndex = 20
        '
        'dato_reasignaciones
        '
        Me.dato_reasignaciones.Location = New System.Drawing.Point(136, 197)
        Me.dato_reasignaciones.Margin = New System.Windows.Forms.Padding(2)
        Me.dato_reasignaciones.Name = "dato_reasignaciones"
        Me.dato_reasignaciones.Size = New System.Drawing.Size(110, 20)
        Me.dato_reasignaciones.TabIndex = 19
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.LawnGreen
        Me.Label16.ForeColor = System.Drawing.Color.Red
        Me.Label16.Location = New System.Drawing.Point(15, 20)
        Me.Label16.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(45, 13)
        Me.Label16.TabIndex = 18
        Me.Label16.Text = "Label16"
        '
        'dato_mediocontacto
        '
        Me.dato_mediocontacto.Location = New System.Drawing.Point(136, 149)
        Me.dato_mediocontacto.Margin = New System.Windows.Forms.Padding(2)
        Me.dato_mediocontacto.Name = "dato_mediocontacto"
        Me.dato_mediocontacto.Size = New System.Drawing.Size(110, 20)
        Me.dato_mediocontacto.TabIndex = 17
        '
        'dato_idcita
        '
        Me.dato_idcita.Location = New System.Drawing.Point(136, 173)
        Me.dato_idcita.Margin = New System.Windows.Forms.Padding(2)
        Me.dato_idcita.Name = "dato_idcita"
        Me.dato_idcita.Size = New System.Drawing.Size(143, 20)
        Me.dato_idcita.TabIndex = 16
        '
        'dato_Calificacion
        '
        Me.dato_Calificacion.Location = New System.Drawing.Point(136, 126)
        Me.dato_Calificacion.Margin = New System.Windows.Forms.Padding(2)
        Me.dato_Calificacion.Name = "dato_Calificacion"
        Me.dato_Calificacion.Size = New System.Drawing.Size(110, 20)
        Me.dato_Calificacion.TabIndex = 15
        '
        'dato_TipoCita
        '
        Me.dato_TipoCita.Location = New System.Drawing.Point(136, 103)
        Me.dato_TipoCita.Margin = New System.Windows.Forms.Padding(2)
        Me.dato_TipoCita.Name = "dato_TipoCita"
        Me.dato_TipoCita.Size = New System.Drawing.Size(110, 20)
        Me.dato_TipoCita.TabIndex = 14
        '
        'dato_usuario
        '
        Me.dato_usuario.Location = New System.Drawing.Point(136, 80)
        Me.dato_usuario.Margin = New System.Windows.Forms.Padding(2)
        Me.dato_usuario.Name = "dato_usuario"
        Me.dato_usuario.Size = New System.Drawing.Size(110, 20)
        Me.dato_usuario.TabIndex = 13
        '
        'dato_telefono
        '
        Me.dato_telefono.Location = New System.Drawing.Point(136, 58)
        Me.dato_telefono.Margin = New System.Windows.Forms.Padding(2)
        Me.dato_telefono.Name = "dato_telefono"
        Me.dato_telefono.Size = New System.Drawing.Size(110, 20)
        Me.dato_telefono.TabIndex = 12
        '
        'dato_Duracion
        '
        Me.dato_Duracion.Location = New System.Drawing.Point(136, 35)
        Me.dato_Duracion.Margin = New System.Windows.Forms.Padding(2)
        Me.dato_Duracion.Name = "dato_Duracion"
        Me.dato_Duracion.Size = New System.Drawing.Size(110, 20)
        Me.dato_Duracion.TabIndex = 11
        '
        'dato_notas
        '
        Me.dato_notas.Location = New System.Drawing.Point(9, 262)
        Me.dato_notas.Margin = New System.Windows.Forms.Padding(2)
        Me.dato_notas.Multiline = True
        Me.dato_notas.Name = "dato_notas"
        Me.dato_notas.Size = New System.Drawing.Size(270, 54)
        Me.dato_notas.TabIndex = 10
        '
        'dato_Estado
        '
        Me.dato_Estado.Location = New System.Drawing.Point(9, 240)
        Me.dato_Estado.Margin = New System.Windows.Forms.Padding(2)
        Me.dato_Estado.Name = "dato_Estado"
        Me.dato_Estado.Size = New System.Drawing.Size(110, 20)
        Me.dato_Estado.TabIndex = 9
        '
        'dato_ClienteNombre
        '
        Me.dato_ClienteNombre.Location = New System.Drawing.Point(9, 217)
        Me.dato_ClienteNombre.Margin = New System.Windows.Forms.Padding(2)
        Me.dato_ClienteNombre.Name = "dato_ClienteNombre"
        Me.dato_ClienteNombre.Size = New System.Drawing.Size(110, 20)
        Me.dato_ClienteNombre.TabIndex = 8
        '
        'dato_clienteclave
        '
        Me.dato_clienteclave.Location = New System.Drawing.Point(9, 194)
        Me.dato_clienteclave.Margin = New System.Windows.Forms.Padding(2)
        Me.dato_clienteclave.Name = "dato_clienteclave"
        Me.dato_clienteclave.Size = New System.Drawing.Size(110, 20)
        Me.dato_clienteclave.TabIndex = 7
        '
        'dato_especialidad
        '
        Me.dato_especialidad.Location = New System.Drawing.Point(9, 171)
        Me.dato_especialidad.Margin = New System.Windows.Forms.Padding(2)
        Me.dato_especialidad.Name = "dato_especialidad"
        Me.dato_especialidad.Size = New System.Drawing.Size(110, 20)
        Me.dato_especialidad.TabIndex = 6
        '
        'dato_Rango
        '
        Me.dato_Rango.Location = New System.Drawing.Point(8, 149)
        Me.dato_Rango.Margin = New System.Windows.Forms.Padding(2)
        Me.dato_Rango.Name = "dato_Rango"
        Me.dato_Rango.Size = New System.Drawing.Size(110, 20)
        Me.dato_Rango.TabIndex = 5
        '
        'dato_Periodo
        '
        Me.dato_Periodo.Location = New System.Drawing.Point(9, 126)
        Me.dato_Periodo.Margin = New System.Windows.Forms.Padding(2)
        Me.dato_Periodo.Name = "dato_Periodo"
        Me.dato_Periodo.Size = New System.Drawing.Size(110, 20)
        Me.dato_Periodo.TabIndex = 4
        '
        'dato_Dentista
        '
        Me.dato_Dentista.Location = New System.Drawing.Point(9, 103)
        Me.dato_Dentista.Margin = New System.Windows.Forms.Padding(2)
        Me.dato_Dentista.Name = "dato_Dentista"
        Me.dato_Dentista.Size = New System.Drawing.Size(110, 20)
        Me.dato_Dentista.TabIndex = 3
        '
        'dato_Cubiculo
        '
        Me.dato_Cubiculo.Location = New System.Drawing.Point(9, 80)
        Me.dato_Cubiculo.Margin = New System.Windows.Forms.Padding(2)
        Me.dato_Cubiculo.Name = "dato_Cubiculo"
        Me.dato_Cubiculo.Size = New System.Drawing.Size(110, 20)
        Me.dato_Cubiculo.TabIndex = 2
        '
        'dato_Sucursal
        '
        Me.dato_Sucursal.Location = New System.Drawing.Point(9, 58)
        Me.dato_Sucursal.Margin = New System.Windows.Forms.Padding(2)
        Me.dato_Sucursal.Name = "dato_Sucursal"
        Me.dato_Sucursal.Size = New System.Drawing.Size(110, 20)
        Me.dato_Sucursal.TabIndex = 1
        '
        'dato_Fecha
        '
        Me.dato_Fecha.BackColor = System.Drawing.Color.DarkViolet
        Me.dato_Fecha.Location = New System.Drawing.Point(9, 35)
        Me.dato_Fecha.Margin = New System.Windows.Forms.Padding(2)
        Me.dato_Fecha.Name = "dato_Fecha"
        Me.dato_Fecha.Size = New System.Drawing.Size(110, 20)
        Me.dato_Fecha.TabIndex = 0
        '
        'FrmPromesaPagoAdd
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DarkGray
        Me.ClientSize = New System.Drawing.Size(377, 306)
        Me.Controls.Add(Me.Datos_Cita)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Panel2)
        Me.Name = "FrmPromesaPagoAdd"
        Me.Text = "Nueva Promesa de Pago"
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.TipoCitaSel.ResumeLayout(False)
        Me.TipoCitaSel.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Datos_Cita.ResumeLayout(False)
        Me.Datos_Cita.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel2 As Panel
    Friend WithEvents Label2 As Label
    Friend WithEvents xRecepcionista As ComboBox
    Friend WithEvents TipoCitaSel As GroupBox
    Friend WithEvents ValOpcion As RadioButton
    Friend WithEvents TxOpcion As RadioButton
    Friend WithEvents xEspecialidad As ComboBox
    Friend WithEvents Label9 As Label
    Friend WithEvents xFecha As DateTimePicker
    Friend WithEvents Label7 As Label
    Friend WithEvents xDentista As ComboBox
    Friend WithEvents Label4 As Label
    Friend WithEvents xHorarios As ComboBox
    Friend WithEvents Label8 As Label
    Friend WithEvents xCubiculo As ComboBox
    Friend WithEvents Label6 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents xPeriodos As ComboBox
    Friend WithEvents Label1 As Label
    Friend WithEvents xSucursal As ComboBox
    Friend WithEvents Label12 As Label
    Friend WithEvents Panel1 As Panel
    Friend WithEvents xLimpiar As Button
    Friend WithEvents xGuardar As Button
    Friend WithEvents xCancelar As Button
    Friend WithEvents Label11 As Label
    Friend WithEvents Panel3 As Panel
    Friend WithEvents xNotas As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents xTelefono As TextBox
    Friend WithEvents xNombre As TextBox
    Friend WithEvents Label10 As Label
    Friend WithEvents xPxId As TextBox
    Friend WithEvents Panel4 As Panel
    Friend WithEvents Label13 As Label
    Friend WithEvents xImporte As TextBox
    Friend WithEvents xComentarios As TextBox
    Friend WithEvents Label15 As Label
    Friend WithEvents Label14 As Label
    Friend WithEvents Datos_Cita As Panel
    Friend WithEvents dato_orden As TextBox
    Friend WithEvents dato_reasignaciones As TextBox
    Friend WithEvents Label16 As Label
    Friend WithEvents dato_mediocontacto As TextBox
    Friend WithEvents dato_idcita As TextBox
    Friend WithEvents dato_Calificacion As TextBox
    Friend WithEvents dato_TipoCita As TextBox
    Friend WithEvents dato_usuario As TextBox
    Friend WithEvents dato_telefono As TextBox
    Friend WithEvents dato_Duracion As TextBox
    Friend WithEvents dato_notas As TextBox
    Friend WithEvents dato_Estado As TextBox
    Friend WithEvents dato_ClienteNombre As TextBox
    Friend WithEvents dato_clienteclave As TextBox
    Friend WithEvents dato_especialidad As TextBox
    Friend WithEvents dato_Rango As TextBox
    Friend WithEvents dato_Periodo As TextBox
    Friend WithEvents dato_Dentista As TextBox
    Friend WithEvents dato_Cubiculo As TextBox
    Friend WithEvents dato_Sucursal As TextBox
    Friend WithEvents dato_Fecha As TextBox
End Class
