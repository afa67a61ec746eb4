<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmCanceladasNvo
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
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.SALIRToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.xSucursal = New System.Windows.Forms.ComboBox()
        Me.pEncabezado = New System.Windows.Forms.Panel()
        Me.xMostrar = New System.Windows.Forms.Button()
        Me.xFecha = New System.Windows.Forms.DateTimePicker()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.xLista = New System.Windows.Forms.DataGridView()
        Me.MenuStrip1.SuspendLayout()
        Me.pEncabezado.SuspendLayout()
        CType(Me.xLista, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SALIRToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(773, 24)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'SALIRToolStripMenuItem
        '
        Me.SALIRToolStripMenuItem.Name = "SALIRToolStripMenuItem"
        Me.SALIRToolStripMenuItem.Size = New System.Drawing.Size(41, 20)
        Me.SALIRToolStripMenuItem.Text = "Salir"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(2, 6)
        Me.Label1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(65, 13)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "SUCURSAL"
        '
        'xSucursal
        '
        Me.xSucursal.BackColor = System.Drawing.Color.White
        Me.xSucursal.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xSucursal.FormattingEnabled = True
        Me.xSucursal.Items.AddRange(New Object() {"XOCHIMILCO", "LINDAVISTA", "CENTRO", "MIXCOAC", "IZTAPALAPA"})
        Me.xSucursal.Location = New System.Drawing.Point(68, 2)
        Me.xSucursal.Margin = New System.Windows.Forms.Padding(2)
        Me.xSucursal.Name = "xSucursal"
        Me.xSucursal.Size = New System.Drawing.Size(190, 25)
        Me.xSucursal.TabIndex = 7
        '
        'pEncabezado
        '
        Me.pEncabezado.Controls.Add(Me.xMostrar)
        Me.pEncabezado.Controls.Add(Me.xFecha)
        Me.pEncabezado.Controls.Add(Me.Label13)
        Me.pEncabezado.Controls.Add(Me.xSucursal)
        Me.pEncabezado.Controls.Add(Me.Label1)
        Me.pEncabezado.Dock = System.Windows.Forms.DockStyle.Top
        Me.pEncabezado.Location = New System.Drawing.Point(0, 24)
        Me.pEncabezado.Name = "pEncabezado"
        Me.pEncabezado.Size = New System.Drawing.Size(773, 44)
        Me.pEncabezado.TabIndex = 9
        '
        'xMostrar
        '
        Me.xMostrar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.xMostrar.Location = New System.Drawing.Point(447, 3)
        Me.xMostrar.Margin = New System.Windows.Forms.Padding(2)
        Me.xMostrar.Name = "xMostrar"
        Me.xMostrar.Size = New System.Drawing.Size(189, 32)
        Me.xMostrar.TabIndex = 20
        Me.xMostrar.Text = "&Mostrar"
        Me.xMostrar.UseVisualStyleBackColor = True
        '
        'xFecha
        '
        Me.xFecha.CustomFormat = "dd-MM-yyyy"
        Me.xFecha.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xFecha.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.xFecha.Location = New System.Drawing.Point(338, 3)
        Me.xFecha.Margin = New System.Windows.Forms.Padding(2)
        Me.xFecha.Name = "xFecha"
        Me.xFecha.Size = New System.Drawing.Size(105, 24)
        Me.xFecha.TabIndex = 17
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(272, 5)
        Me.Label13.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(58, 18)
        Me.Label13.TabIndex = 18
        Me.Label13.Text = "FECHA"
        '
        'xLista
        '
        Me.xLista.AllowUserToAddRows = False
        Me.xLista.AllowUserToDeleteRows = False
        Me.xLista.AllowUserToResizeColumns = False
        Me.xLista.AllowUserToResizeRows = False
        Me.xLista.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.xLista.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.DisplayedCells
        Me.xLista.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.xLista.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.xLista.Location = New System.Drawing.Point(5, 73)
        Me.xLista.Margin = New System.Windows.Forms.Padding(2)
        Me.xLista.Name = "xLista"
        Me.xLista.ReadOnly = True
        Me.xLista.RowHeadersWidth = 51
        Me.xLista.RowTemplate.Height = 24
        Me.xLista.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.xLista.Size = New System.Drawing.Size(757, 572)
        Me.xLista.TabIndex = 42
        '
        'FrmCanceladasNvo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DarkGray
        Me.ClientSize = New System.Drawing.Size(773, 656)
        Me.Controls.Add(Me.xLista)
        Me.Controls.Add(Me.pEncabezado)
        Me.Controls.Add(Me.MenuStrip1)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "FrmCanceladasNvo"
        Me.Text = "CITAS CANCELADAS"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.pEncabezado.ResumeLayout(False)
        Me.pEncabezado.PerformLayout()
        CType(Me.xLista, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As MenuStrip
    Friend WithEvents SALIRToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents Label1 As Label
    Friend WithEvents xSucursal As ComboBox
    Friend WithEvents pEncabezado As Panel
    Friend WithEvents xFecha As DateTimePicker
    Friend WithEvents Label13 As Label
    Friend WithEvents xMostrar As Button
    Friend WithEvents xLista As DataGridView
End Class
