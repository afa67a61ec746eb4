<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmSinCitaProx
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
        Me.components = New System.ComponentModel.Container()
        Me.xTabControl = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.xPeriodo = New System.Windows.Forms.TextBox()
        Me.xMostrar = New System.Windows.Forms.Button()
        Me.xListaBase = New System.Windows.Forms.DataGridView()
        Me.xGeneraBase = New System.Windows.Forms.Button()
        Me.xFechaHasta = New System.Windows.Forms.DateTimePicker()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.xFechaDesde = New System.Windows.Forms.DateTimePicker()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.xListaImagenes = New System.Windows.Forms.ImageList(Me.components)
        Me.xTabControl.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.xListaBase, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'xTabControl
        '
        Me.xTabControl.Appearance = System.Windows.Forms.TabAppearance.FlatButtons
        Me.xTabControl.Controls.Add(Me.TabPage1)
        Me.xTabControl.Controls.Add(Me.TabPage2)
        Me.xTabControl.HotTrack = True
        Me.xTabControl.Location = New System.Drawing.Point(0, 22)
        Me.xTabControl.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.xTabControl.Multiline = True
        Me.xTabControl.Name = "xTabControl"
        Me.xTabControl.SelectedIndex = 0
        Me.xTabControl.Size = New System.Drawing.Size(1006, 570)
        Me.xTabControl.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.DarkGray
        Me.TabPage1.Controls.Add(Me.xPeriodo)
        Me.TabPage1.Controls.Add(Me.xMostrar)
        Me.TabPage1.Controls.Add(Me.xListaBase)
        Me.TabPage1.Controls.Add(Me.xGeneraBase)
        Me.TabPage1.Controls.Add(Me.xFechaHasta)
        Me.TabPage1.Controls.Add(Me.Label2)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Controls.Add(Me.xFechaDesde)
        Me.TabPage1.Location = New System.Drawing.Point(4, 25)
        Me.TabPage1.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.TabPage1.Size = New System.Drawing.Size(998, 541)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Base de Pacientes"
        '
        'xPeriodo
        '
        Me.xPeriodo.Location = New System.Drawing.Point(191, 45)
        Me.xPeriodo.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.xPeriodo.Name = "xPeriodo"
        Me.xPeriodo.Size = New System.Drawing.Size(342, 20)
        Me.xPeriodo.TabIndex = 24
        '
        'xMostrar
        '
        Me.xMostrar.BackColor = System.Drawing.Color.DimGray
        Me.xMostrar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.xMostrar.ForeColor = System.Drawing.Color.AliceBlue
        Me.xMostrar.Location = New System.Drawing.Point(1, 1)
        Me.xMostrar.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.xMostrar.Name = "xMostrar"
        Me.xMostrar.Size = New System.Drawing.Size(152, 25)
        Me.xMostrar.TabIndex = 23
        Me.xMostrar.Text = "&Mostrar"
        Me.xMostrar.UseVisualStyleBackColor = False
        '
        'xListaBase
        '
        Me.xListaBase.AllowUserToAddRows = False
        Me.xListaBase.AllowUserToDeleteRows = False
        Me.xListaBase.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.DisplayedHeaders
        Me.xListaBase.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.xListaBase.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.xListaBase.Location = New System.Drawing.Point(8, 67)
        Me.xListaBase.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.xListaBase.Name = "xListaBase"
        Me.xListaBase.ReadOnly = True
        Me.xListaBase.RowHeadersWidth = 51
        Me.xListaBase.RowTemplate.Height = 24
        Me.xListaBase.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.xListaBase.Size = New System.Drawing.Size(908, 457)
        Me.xListaBase.TabIndex = 22
        '
        'xGeneraBase
        '
        Me.xGeneraBase.BackColor = System.Drawing.Color.DimGray
        Me.xGeneraBase.Enabled = False
        Me.xGeneraBase.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.xGeneraBase.ForeColor = System.Drawing.Color.AliceBlue
        Me.xGeneraBase.Location = New System.Drawing.Point(154, 0)
        Me.xGeneraBase.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.xGeneraBase.Name = "xGeneraBase"
        Me.xGeneraBase.Size = New System.Drawing.Size(146, 25)
        Me.xGeneraBase.TabIndex = 20
        Me.xGeneraBase.Text = "&Generar Base"
        Me.xGeneraBase.UseVisualStyleBackColor = False
        '
        'xFechaHasta
        '
        Me.xFechaHasta.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.xFechaHasta.Location = New System.Drawing.Point(98, 43)
        Me.xFechaHasta.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.xFechaHasta.Name = "xFechaHasta"
        Me.xFechaHasta.Size = New System.Drawing.Size(90, 20)
        Me.xFechaHasta.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(98, 27)
        Me.Label2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(35, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Hasta"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(4, 27)
        Me.Label1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(38, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Desde"
        '
        'xFechaDesde
        '
        Me.xFechaDesde.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.xFechaDesde.Location = New System.Drawing.Point(4, 43)
        Me.xFechaDesde.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.xFechaDesde.Name = "xFechaDesde"
        Me.xFechaDesde.Size = New System.Drawing.Size(90, 20)
        Me.xFechaDesde.TabIndex = 0
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.DarkGray
        Me.TabPage2.Location = New System.Drawing.Point(4, 25)
        Me.TabPage2.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.TabPage2.Size = New System.Drawing.Size(998, 541)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "TabPage2"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.Color.Silver
        Me.MenuStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Padding = New System.Windows.Forms.Padding(4, 2, 0, 2)
        Me.MenuStrip1.Size = New System.Drawing.Size(1006, 24)
        Me.MenuStrip1.TabIndex = 1
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'xListaImagenes
        '
        Me.xListaImagenes.ColorDepth = System.Windows.Forms.ColorDepth.Depth8Bit
        Me.xListaImagenes.ImageSize = New System.Drawing.Size(16, 16)
        Me.xListaImagenes.TransparentColor = System.Drawing.Color.Transparent
        '
        'FrmSinCitaProx
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DarkGray
        Me.ClientSize = New System.Drawing.Size(1006, 614)
        Me.Controls.Add(Me.xTabControl)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Name = "FrmSinCitaProx"
        Me.Text = "Pacientes Sin Cita Próxima"
        Me.xTabControl.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        CType(Me.xListaBase, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents xTabControl As TabControl
    Friend WithEvents TabPage1 As TabPage
    Friend WithEvents TabPage2 As TabPage
    Friend WithEvents MenuStrip1 As MenuStrip
    Friend WithEvents xFechaDesde As DateTimePicker
    Friend WithEvents xListaImagenes As ImageList
    Friend WithEvents Label1 As Label
    Friend WithEvents xFechaHasta As DateTimePicker
    Friend WithEvents Label2 As Label
    Friend WithEvents xGeneraBase As Button
    Friend WithEvents xListaBase As DataGridView
    Friend WithEvents xMostrar As Button
    Friend WithEvents xPeriodo As TextBox
End Class
