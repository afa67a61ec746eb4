<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmCatalogos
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
        Me.xClinicas = New System.Windows.Forms.Button()
        Me.xDoctores = New System.Windows.Forms.Button()
        Me.xTratamientos = New System.Windows.Forms.Button()
        Me.xTiposTx = New System.Windows.Forms.Button()
        Me.xCubiculos = New System.Windows.Forms.Button()
        Me.xPlantillas = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'xClinicas
        '
        Me.xClinicas.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.xClinicas.Location = New System.Drawing.Point(12, 12)
        Me.xClinicas.Name = "xClinicas"
        Me.xClinicas.Size = New System.Drawing.Size(290, 40)
        Me.xClinicas.TabIndex = 0
        Me.xClinicas.Text = "&Clínicas"
        Me.xClinicas.UseVisualStyleBackColor = True
        '
        'xDoctores
        '
        Me.xDoctores.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.xDoctores.Location = New System.Drawing.Point(12, 58)
        Me.xDoctores.Name = "xDoctores"
        Me.xDoctores.Size = New System.Drawing.Size(290, 40)
        Me.xDoctores.TabIndex = 1
        Me.xDoctores.Text = "&Doctores"
        Me.xDoctores.UseVisualStyleBackColor = True
        '
        'xTratamientos
        '
        Me.xTratamientos.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.xTratamientos.Location = New System.Drawing.Point(12, 104)
        Me.xTratamientos.Name = "xTratamientos"
        Me.xTratamientos.Size = New System.Drawing.Size(290, 40)
        Me.xTratamientos.TabIndex = 2
        Me.xTratamientos.Text = "&Tratamientos y Estudios"
        Me.xTratamientos.UseVisualStyleBackColor = True
        '
        'xTiposTx
        '
        Me.xTiposTx.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.xTiposTx.Location = New System.Drawing.Point(12, 150)
        Me.xTiposTx.Name = "xTiposTx"
        Me.xTiposTx.Size = New System.Drawing.Size(290, 40)
        Me.xTiposTx.TabIndex = 3
        Me.xTiposTx.Text = "Tipos de Tratamiento y &Estudio"
        Me.xTiposTx.UseVisualStyleBackColor = True
        '
        'xCubiculos
        '
        Me.xCubiculos.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.xCubiculos.Location = New System.Drawing.Point(12, 196)
        Me.xCubiculos.Name = "xCubiculos"
        Me.xCubiculos.Size = New System.Drawing.Size(290, 40)
        Me.xCubiculos.TabIndex = 4
        Me.xCubiculos.Text = "C&ubículos y Turnos"
        Me.xCubiculos.UseVisualStyleBackColor = True
        '
        'xPlantillas
        '
        Me.xPlantillas.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.xPlantillas.Location = New System.Drawing.Point(12, 242)
        Me.xPlantillas.Name = "xPlantillas"
        Me.xPlantillas.Size = New System.Drawing.Size(290, 40)
        Me.xPlantillas.TabIndex = 5
        Me.xPlantillas.Text = "&Plantillas de Mensajes"
        Me.xPlantillas.UseVisualStyleBackColor = True
        '
        'FrmCatalogos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(314, 294)
        Me.Controls.Add(Me.xPlantillas)
        Me.Controls.Add(Me.xCubiculos)
        Me.Controls.Add(Me.xTiposTx)
        Me.Controls.Add(Me.xTratamientos)
        Me.Controls.Add(Me.xDoctores)
        Me.Controls.Add(Me.xClinicas)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmCatalogos"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Catálogos"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents xClinicas As Button
    Friend WithEvents xDoctores As Button
    Friend WithEvents xTratamientos As Button
    Friend WithEvents xTiposTx As Button
    Friend WithEvents xCubiculos As Button
    Friend WithEvents xPlantillas As Button
End Class
