<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmConcentradoCargar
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
        Me.pLista = New System.Windows.Forms.Panel()
        Me.xLista = New System.Windows.Forms.DataGridView()
        Me.xNombreArchivo = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.xBuscar = New System.Windows.Forms.Button()
        Me.pArchivo = New System.Windows.Forms.Panel()
        Me.xListaFile = New System.Windows.Forms.DataGridView()
        Me.pTabla = New System.Windows.Forms.Panel()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.pLista.SuspendLayout()
        CType(Me.xLista, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pArchivo.SuspendLayout()
        CType(Me.xListaFile, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pTabla.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pLista
        '
        Me.pLista.Controls.Add(Me.xLista)
        Me.pLista.Location = New System.Drawing.Point(1, 494)
        Me.pLista.Name = "pLista"
        Me.pLista.Size = New System.Drawing.Size(1475, 262)
        Me.pLista.TabIndex = 3
        '
        'xLista
        '
        Me.xLista.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.xLista.Location = New System.Drawing.Point(0, 47)
        Me.xLista.MultiSelect = False
        Me.xLista.Name = "xLista"
        Me.xLista.RowHeadersWidth = 51
        Me.xLista.RowTemplate.Height = 24
        Me.xLista.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.xLista.Size = New System.Drawing.Size(1475, 653)
        Me.xLista.TabIndex = 0
        '
        'xNombreArchivo
        '
        Me.xNombreArchivo.Location = New System.Drawing.Point(12, 61)
        Me.xNombreArchivo.Name = "xNombreArchivo"
        Me.xNombreArchivo.Size = New System.Drawing.Size(395, 22)
        Me.xNombreArchivo.TabIndex = 4
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 41)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(55, 17)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "Archivo"
        '
        'xBuscar
        '
        Me.xBuscar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.xBuscar.Location = New System.Drawing.Point(413, 53)
        Me.xBuscar.Name = "xBuscar"
        Me.xBuscar.Size = New System.Drawing.Size(184, 30)
        Me.xBuscar.TabIndex = 15
        Me.xBuscar.Text = "Buscar"
        Me.xBuscar.UseVisualStyleBackColor = True
        '
        'pArchivo
        '
        Me.pArchivo.Controls.Add(Me.Label2)
        Me.pArchivo.Controls.Add(Me.xListaFile)
        Me.pArchivo.Location = New System.Drawing.Point(15, 107)
        Me.pArchivo.Name = "pArchivo"
        Me.pArchivo.Size = New System.Drawing.Size(392, 326)
        Me.pArchivo.TabIndex = 16
        '
        'xListaFile
        '
        Me.xListaFile.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.xListaFile.Location = New System.Drawing.Point(-3, 39)
        Me.xListaFile.Name = "xListaFile"
        Me.xListaFile.RowHeadersWidth = 51
        Me.xListaFile.RowTemplate.Height = 24
        Me.xListaFile.Size = New System.Drawing.Size(395, 284)
        Me.xListaFile.TabIndex = 0
        '
        'pTabla
        '
        Me.pTabla.Controls.Add(Me.Label3)
        Me.pTabla.Controls.Add(Me.DataGridView1)
        Me.pTabla.Location = New System.Drawing.Point(597, 107)
        Me.pTabla.Name = "pTabla"
        Me.pTabla.Size = New System.Drawing.Size(392, 326)
        Me.pTabla.TabIndex = 17
        '
        'DataGridView1
        '
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Location = New System.Drawing.Point(-3, 39)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.RowHeadersWidth = 51
        Me.DataGridView1.RowTemplate.Height = 24
        Me.DataGridView1.Size = New System.Drawing.Size(395, 284)
        Me.DataGridView1.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(126, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(132, 17)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "Campos del archivo"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(134, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(134, 17)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "Campos de la Tabla"
        '
        'Button1
        '
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Location = New System.Drawing.Point(413, 167)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(175, 30)
        Me.Button1.TabIndex = 18
        Me.Button1.Text = "Asignar"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Location = New System.Drawing.Point(416, 203)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(175, 30)
        Me.Button2.TabIndex = 19
        Me.Button2.Text = "Quitar"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'FrmConcentradoCargar
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1362, 759)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.pTabla)
        Me.Controls.Add(Me.pArchivo)
        Me.Controls.Add(Me.xBuscar)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.xNombreArchivo)
        Me.Controls.Add(Me.pLista)
        Me.Name = "FrmConcentradoCargar"
        Me.Text = "FrmConcentradoCargar"
        Me.pLista.ResumeLayout(False)
        CType(Me.xLista, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pArchivo.ResumeLayout(False)
        Me.pArchivo.PerformLayout()
        CType(Me.xListaFile, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pTabla.ResumeLayout(False)
        Me.pTabla.PerformLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents pLista As Panel
    Friend WithEvents xLista As DataGridView
    Friend WithEvents xNombreArchivo As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents xBuscar As Button
    Friend WithEvents pArchivo As Panel
    Friend WithEvents Label2 As Label
    Friend WithEvents xListaFile As DataGridView
    Friend WithEvents pTabla As Panel
    Friend WithEvents Label3 As Label
    Friend WithEvents DataGridView1 As DataGridView
    Friend WithEvents Button1 As Button
    Friend WithEvents Button2 As Button
    Friend WithEvents OpenFileDialog1 As OpenFileDialog
End Class
