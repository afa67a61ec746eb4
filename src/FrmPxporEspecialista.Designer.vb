<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmPxporEspecialista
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
        Me.panelFiltro = New System.Windows.Forms.Panel()
        Me.xLista = New System.Windows.Forms.DataGridView()
        Me.StatusBar = New System.Windows.Forms.StatusStrip()
        Me.xMensaje = New System.Windows.Forms.ToolStripStatusLabel()
        Me.xMostrar = New System.Windows.Forms.Button()
        Me.xEspecialista = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.xEspecialidad = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.xFecha_desde = New System.Windows.Forms.DateTimePicker()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.xFecha_Hasta = New System.Windows.Forms.DateTimePicker()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.panelFiltro.SuspendLayout()
        CType(Me.xLista, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StatusBar.SuspendLayout()
        Me.SuspendLayout()
        '
        'panelFiltro
        '
        Me.panelFiltro.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panelFiltro.Controls.Add(Me.xFecha_desde)
        Me.panelFiltro.Controls.Add(Me.Label13)
        Me.panelFiltro.Controls.Add(Me.xFecha_Hasta)
        Me.panelFiltro.Controls.Add(Me.Label15)
        Me.panelFiltro.Controls.Add(Me.xMostrar)
        Me.panelFiltro.Controls.Add(Me.xEspecialista)
        Me.panelFiltro.Controls.Add(Me.Label4)
        Me.panelFiltro.Controls.Add(Me.xEspecialidad)
        Me.panelFiltro.Controls.Add(Me.Label3)
        Me.panelFiltro.Dock = System.Windows.Forms.DockStyle.Top
        Me.panelFiltro.Location = New System.Drawing.Point(0, 0)
        Me.panelFiltro.Name = "panelFiltro"
        Me.panelFiltro.Size = New System.Drawing.Size(1493, 103)
        Me.panelFiltro.TabIndex = 0
        '
        'xLista
        '
        Me.xLista.AllowUserToAddRows = False
        Me.xLista.AllowUserToDeleteRows = False
        Me.xLista.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.xLista.BackgroundColor = System.Drawing.Color.DarkGray
        Me.xLista.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.xLista.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.xLista.GridColor = System.Drawing.Color.Gray
        Me.xLista.Location = New System.Drawing.Point(4, 109)
        Me.xLista.Name = "xLista"
        Me.xLista.RowHeadersWidth = 25
        Me.xLista.RowTemplate.Height = 24
        Me.xLista.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.xLista.Size = New System.Drawing.Size(1477, 841)
        Me.xLista.TabIndex = 1
        '
        'StatusBar
        '
        Me.StatusBar.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.StatusBar.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.xMensaje})
        Me.StatusBar.Location = New System.Drawing.Point(0, 953)
        Me.StatusBar.Name = "StatusBar"
        Me.StatusBar.Size = New System.Drawing.Size(1493, 26)
        Me.StatusBar.TabIndex = 2
        Me.StatusBar.Text = "StatusStrip1"
        '
        'xMensaje
        '
        Me.xMensaje.Name = "xMensaje"
        Me.xMensaje.Size = New System.Drawing.Size(18, 20)
        Me.xMensaje.Text = "..."
        '
        'xMostrar
        '
        Me.xMostrar.BackColor = System.Drawing.Color.DarkGray
        Me.xMostrar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.xMostrar.Location = New System.Drawing.Point(720, 33)
        Me.xMostrar.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.xMostrar.Name = "xMostrar"
        Me.xMostrar.Size = New System.Drawing.Size(181, 41)
        Me.xMostrar.TabIndex = 21
        Me.xMostrar.Text = "Mostrar"
        Me.xMostrar.UseVisualStyleBackColor = False
        '
        'xEspecialista
        '
        Me.xEspecialista.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.xEspecialista.FormattingEnabled = True
        Me.xEspecialista.Location = New System.Drawing.Point(170, 40)
        Me.xEspecialista.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.xEspecialista.Name = "xEspecialista"
        Me.xEspecialista.Size = New System.Drawing.Size(276, 24)
        Me.xEspecialista.TabIndex = 19
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(170, 8)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(259, 23)
        Me.Label4.TabIndex = 20
        Me.Label4.Text = "Especialista"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'xEspecialidad
        '
        Me.xEspecialidad.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.xEspecialidad.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.xEspecialidad.FormattingEnabled = True
        Me.xEspecialidad.Items.AddRange(New Object() {"ENDODONCIA", "PEDIATRIA", "PERIODONCIA", "PROTESIS", "CX", "ORTODONCIA", "PATOLOGÍA"})
        Me.xEspecialidad.Location = New System.Drawing.Point(6, 40)
        Me.xEspecialidad.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.xEspecialidad.Name = "xEspecialidad"
        Me.xEspecialidad.Size = New System.Drawing.Size(155, 24)
        Me.xEspecialidad.TabIndex = 17
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(6, 8)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(133, 23)
        Me.Label3.TabIndex = 18
        Me.Label3.Text = "Especialidad"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'xFecha_desde
        '
        Me.xFecha_desde.CustomFormat = "dd-MM-yyyy"
        Me.xFecha_desde.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.xFecha_desde.Location = New System.Drawing.Point(452, 40)
        Me.xFecha_desde.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.xFecha_desde.Name = "xFecha_desde"
        Me.xFecha_desde.Size = New System.Drawing.Size(128, 22)
        Me.xFecha_desde.TabIndex = 22
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(468, 14)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(29, 17)
        Me.Label13.TabIndex = 23
        Me.Label13.Text = "Del"
        '
        'xFecha_Hasta
        '
        Me.xFecha_Hasta.CustomFormat = "dd-MM-yyyy"
        Me.xFecha_Hasta.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.xFecha_Hasta.Location = New System.Drawing.Point(586, 40)
        Me.xFecha_Hasta.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.xFecha_Hasta.Name = "xFecha_Hasta"
        Me.xFecha_Hasta.Size = New System.Drawing.Size(128, 22)
        Me.xFecha_Hasta.TabIndex = 24
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(607, 11)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(20, 17)
        Me.Label15.TabIndex = 25
        Me.Label15.Text = "Al"
        '
        'FrmPxporEspecialista
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DarkGray
        Me.ClientSize = New System.Drawing.Size(1493, 979)
        Me.Controls.Add(Me.StatusBar)
        Me.Controls.Add(Me.xLista)
        Me.Controls.Add(Me.panelFiltro)
        Me.Name = "FrmPxporEspecialista"
        Me.Text = "Reporte de Pacientes por Especialista"
        Me.panelFiltro.ResumeLayout(False)
        Me.panelFiltro.PerformLayout()
        CType(Me.xLista, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StatusBar.ResumeLayout(False)
        Me.StatusBar.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents panelFiltro As Panel
    Friend WithEvents xLista As DataGridView
    Friend WithEvents StatusBar As StatusStrip
    Friend WithEvents xMensaje As ToolStripStatusLabel
    Friend WithEvents xMostrar As Button
    Friend WithEvents xEspecialista As ComboBox
    Friend WithEvents Label4 As Label
    Friend WithEvents xEspecialidad As ComboBox
    Friend WithEvents Label3 As Label
    Friend WithEvents xFecha_desde As DateTimePicker
    Friend WithEvents Label13 As Label
    Friend WithEvents xFecha_Hasta As DateTimePicker
    Friend WithEvents Label15 As Label
End Class
