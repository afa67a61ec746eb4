<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmPorcentajeAsiste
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
        Me.xFechaIni = New System.Windows.Forms.DateTimePicker()
        Me.xFechaFin = New System.Windows.Forms.DateTimePicker()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.xSucursal = New System.Windows.Forms.ComboBox()
        Me.xConsultar = New System.Windows.Forms.Button()
        Me.xLista = New System.Windows.Forms.DataGridView()
        Me.xPorcentaje = New System.Windows.Forms.Label()
        CType(Me.xLista, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(60, 22)
        Me.Label1.Text = "Fechas"
        '
        'xFechaIni
        '
        Me.xFechaIni.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.xFechaIni.Location = New System.Drawing.Point(78, 12)
        Me.xFechaIni.Name = "xFechaIni"
        Me.xFechaIni.Size = New System.Drawing.Size(120, 22)
        Me.xFechaIni.TabIndex = 0
        '
        'xFechaFin
        '
        Me.xFechaFin.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.xFechaFin.Location = New System.Drawing.Point(204, 12)
        Me.xFechaFin.Name = "xFechaFin"
        Me.xFechaFin.Size = New System.Drawing.Size(120, 22)
        Me.xFechaFin.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(336, 15)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(70, 22)
        Me.Label2.Text = "Sucursal"
        '
        'xSucursal
        '
        Me.xSucursal.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.xSucursal.Items.AddRange(New Object() {"XOCHIMILCO", "LINDAVISTA", "CENTRO", "MIXCOAC", "IZTAPALAPA"})
        Me.xSucursal.Location = New System.Drawing.Point(410, 12)
        Me.xSucursal.Name = "xSucursal"
        Me.xSucursal.Size = New System.Drawing.Size(140, 24)
        Me.xSucursal.TabIndex = 2
        '
        'xConsultar
        '
        Me.xConsultar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.xConsultar.Location = New System.Drawing.Point(562, 9)
        Me.xConsultar.Name = "xConsultar"
        Me.xConsultar.Size = New System.Drawing.Size(110, 30)
        Me.xConsultar.TabIndex = 3
        Me.xConsultar.Text = "&Consultar"
        Me.xConsultar.UseVisualStyleBackColor = True
        '
        'xLista
        '
        Me.xLista.AllowUserToAddRows = False
        Me.xLista.AllowUserToDeleteRows = False
        Me.xLista.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.xLista.Location = New System.Drawing.Point(12, 48)
        Me.xLista.Name = "xLista"
        Me.xLista.ReadOnly = True
        Me.xLista.RowHeadersVisible = False
        Me.xLista.Size = New System.Drawing.Size(660, 260)
        Me.xLista.TabIndex = 4
        '
        'xPorcentaje
        '
        Me.xPorcentaje.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold)
        Me.xPorcentaje.Location = New System.Drawing.Point(12, 316)
        Me.xPorcentaje.Name = "xPorcentaje"
        Me.xPorcentaje.Size = New System.Drawing.Size(660, 28)
        '
        'FrmPorcentajeAsiste
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(684, 354)
        Me.Controls.Add(Me.xPorcentaje)
        Me.Controls.Add(Me.xLista)
        Me.Controls.Add(Me.xConsultar)
        Me.Controls.Add(Me.xSucursal)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.xFechaFin)
        Me.Controls.Add(Me.xFechaIni)
        Me.Controls.Add(Me.Label1)
        Me.Name = "FrmPorcentajeAsiste"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Porcentaje de Asistencia"
        CType(Me.xLista, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Label1 As Label
    Friend WithEvents xFechaIni As DateTimePicker
    Friend WithEvents xFechaFin As DateTimePicker
    Friend WithEvents Label2 As Label
    Friend WithEvents xSucursal As ComboBox
    Friend WithEvents xConsultar As Button
    Friend WithEvents xLista As DataGridView
    Friend WithEvents xPorcentaje As Label
End Class
