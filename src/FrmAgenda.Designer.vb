<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmAgenda
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.xSucursal = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.xSelAnio = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.xSelMes = New System.Windows.Forms.ComboBox()
        Me.xMesAgenda = New System.Windows.Forms.MonthCalendar()
        Me.xDetalleDia = New System.Windows.Forms.Button()
        Me.xBarraEstado = New System.Windows.Forms.StatusStrip()
        Me.SuspendLayout()
        '
        'xSucursal
        '
        Me.xSucursal.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xSucursal.FormattingEnabled = True
        Me.xSucursal.Items.AddRange(New Object() {"CENTRO", "IZTAPALAPA", "LINDAVISTA", "MIXCOAC", "XOCHIMILCO"})
        Me.xSucursal.Location = New System.Drawing.Point(3, 60)
        Me.xSucursal.Name = "xSucursal"
        Me.xSucursal.Size = New System.Drawing.Size(269, 33)
        Me.xSucursal.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(11, 39)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(82, 17)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "SUCURSAL"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(20, -9)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(38, 17)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "AÑO"
        Me.Label2.Visible = False
        '
        'xSelAnio
        '
        Me.xSelAnio.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.xSelAnio.FormattingEnabled = True
        Me.xSelAnio.Items.AddRange(New Object() {"2021", "2022", "2023", "2024", "2025", "2026", "2027", "2028", "2029", "2030"})
        Me.xSelAnio.Location = New System.Drawing.Point(12, 12)
        Me.xSelAnio.Name = "xSelAnio"
        Me.xSelAnio.Size = New System.Drawing.Size(144, 24)
        Me.xSelAnio.TabIndex = 2
        Me.xSelAnio.Visible = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(170, -27)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(37, 17)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "MES"
        Me.Label3.Visible = False
        '
        'xSelMes
        '
        Me.xSelMes.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xSelMes.FormattingEnabled = True
        Me.xSelMes.Items.AddRange(New Object() {"ENERO", "FEBRERO", "MARZO", "ABRIL", "MAYO", "JUNIO", "JULIO", "AGOSTO", "SEPTIEMBRE", "OCTUBRE", "NOVIEMBRE", "DICIEMBRE"})
        Me.xSelMes.Location = New System.Drawing.Point(162, 5)
        Me.xSelMes.Name = "xSelMes"
        Me.xSelMes.Size = New System.Drawing.Size(293, 33)
        Me.xSelMes.TabIndex = 4
        Me.xSelMes.Visible = False
        '
        'xMesAgenda
        '
        Me.xMesAgenda.BackColor = System.Drawing.Color.PaleTurquoise
        Me.xMesAgenda.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xMesAgenda.Location = New System.Drawing.Point(3, 95)
        Me.xMesAgenda.Name = "xMesAgenda"
        Me.xMesAgenda.TabIndex = 6
        Me.xMesAgenda.TrailingForeColor = System.Drawing.Color.PaleTurquoise
        '
        'xDetalleDia
        '
        Me.xDetalleDia.Location = New System.Drawing.Point(3, 314)
        Me.xDetalleDia.Name = "xDetalleDia"
        Me.xDetalleDia.Size = New System.Drawing.Size(290, 113)
        Me.xDetalleDia.TabIndex = 8
        Me.xDetalleDia.Text = "Ir a Detalle"
        Me.xDetalleDia.UseVisualStyleBackColor = True
        '
        'xBarraEstado
        '
        Me.xBarraEstado.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.xBarraEstado.Location = New System.Drawing.Point(0, 494)
        Me.xBarraEstado.Name = "xBarraEstado"
        Me.xBarraEstado.Size = New System.Drawing.Size(301, 22)
        Me.xBarraEstado.TabIndex = 9
        Me.xBarraEstado.Text = "StatusStrip1"
        '
        'FrmAgenda
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Gainsboro
        Me.ClientSize = New System.Drawing.Size(301, 516)
        Me.Controls.Add(Me.xSelMes)
        Me.Controls.Add(Me.xBarraEstado)
        Me.Controls.Add(Me.xDetalleDia)
        Me.Controls.Add(Me.xMesAgenda)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.xSelAnio)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.xSucursal)
        Me.Name = "FrmAgenda"
        Me.Text = "FrmAgenda"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents xSucursal As ComboBox
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents xSelAnio As ComboBox
    Friend WithEvents Label3 As Label
    Friend WithEvents xSelMes As ComboBox
    Friend WithEvents xMesAgenda As MonthCalendar
    Friend WithEvents xDetalleDia As Button
    Friend WithEvents xBarraEstado As StatusStrip
End Class
