<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmListaCanceladas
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
        Me.MenuBar = New System.Windows.Forms.ToolStrip()
        Me.xLista = New System.Windows.Forms.DataGridView()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.xSucursal = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.xFechaConsulta = New System.Windows.Forms.TextBox()
        Me.xAceptar = New System.Windows.Forms.Button()
        Me.Menu_Cancelar = New System.Windows.Forms.ToolStripButton()
        Me.Mnu_EnviarExcel = New System.Windows.Forms.ToolStripButton()
        Me.MenuBar.SuspendLayout()
        CType(Me.xLista, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MenuBar
        '
        Me.MenuBar.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.MenuBar.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.MenuBar.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Menu_Cancelar, Me.Mnu_EnviarExcel})
        Me.MenuBar.Location = New System.Drawing.Point(0, 0)
        Me.MenuBar.Name = "MenuBar"
        Me.MenuBar.Size = New System.Drawing.Size(748, 72)
        Me.MenuBar.TabIndex = 39
        Me.MenuBar.Text = "ToolStrip1"
        '
        'xLista
        '
        Me.xLista.AllowUserToAddRows = False
        Me.xLista.AllowUserToDeleteRows = False
        Me.xLista.AllowUserToResizeRows = False
        Me.xLista.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.xLista.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.DisplayedCells
        Me.xLista.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.xLista.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.xLista.Location = New System.Drawing.Point(5, 107)
        Me.xLista.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.xLista.Name = "xLista"
        Me.xLista.ReadOnly = True
        Me.xLista.RowHeadersWidth = 51
        Me.xLista.RowTemplate.Height = 24
        Me.xLista.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.xLista.Size = New System.Drawing.Size(732, 452)
        Me.xLista.TabIndex = 41
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(26, 87)
        Me.Label5.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(76, 13)
        Me.Label5.TabIndex = 51
        Me.Label5.Text = "SUCURSAL"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'xSucursal
        '
        Me.xSucursal.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xSucursal.Location = New System.Drawing.Point(106, 82)
        Me.xSucursal.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.xSucursal.Name = "xSucursal"
        Me.xSucursal.ReadOnly = True
        Me.xSucursal.Size = New System.Drawing.Size(154, 23)
        Me.xSucursal.TabIndex = 50
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(278, 84)
        Me.Label6.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(76, 13)
        Me.Label6.TabIndex = 52
        Me.Label6.Text = "FECHA"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'xFechaConsulta
        '
        Me.xFechaConsulta.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xFechaConsulta.Location = New System.Drawing.Point(348, 82)
        Me.xFechaConsulta.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.xFechaConsulta.Name = "xFechaConsulta"
        Me.xFechaConsulta.ReadOnly = True
        Me.xFechaConsulta.Size = New System.Drawing.Size(154, 23)
        Me.xFechaConsulta.TabIndex = 53
        '
        'xAceptar
        '
        Me.xAceptar.BackgroundImage = My.Resources.Resources.icons8_marca_de_verificación_50
        Me.xAceptar.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.xAceptar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.xAceptar.Location = New System.Drawing.Point(674, 82)
        Me.xAceptar.Margin = New System.Windows.Forms.Padding(2)
        Me.xAceptar.Name = "xAceptar"
        Me.xAceptar.Size = New System.Drawing.Size(40, 15)
        Me.xAceptar.TabIndex = 45
        Me.xAceptar.UseVisualStyleBackColor = True
        Me.xAceptar.Visible = False
        '
        'Menu_Cancelar
        '
        Me.Menu_Cancelar.Checked = True
        Me.Menu_Cancelar.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Menu_Cancelar.Image = My.Resources.Resources.icons8_salida_50
        Me.Menu_Cancelar.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Menu_Cancelar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Menu_Cancelar.Name = "Menu_Cancelar"
        Me.Menu_Cancelar.Size = New System.Drawing.Size(54, 69)
        Me.Menu_Cancelar.Text = "Salir"
        Me.Menu_Cancelar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Menu_Cancelar.ToolTipText = "Cerrar esta ventana"
        '
        'Mnu_EnviarExcel
        '
        Me.Mnu_EnviarExcel.Image = My.Resources.Resources.icons8_añadir_usuario_masculino_50
        Me.Mnu_EnviarExcel.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Mnu_EnviarExcel.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Mnu_EnviarExcel.Name = "Mnu_EnviarExcel"
        Me.Mnu_EnviarExcel.Size = New System.Drawing.Size(54, 69)
        Me.Mnu_EnviarExcel.Text = " Excel"
        Me.Mnu_EnviarExcel.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Mnu_EnviarExcel.ToolTipText = "Agregar un cliente a la Lista de Espera"
        '
        'FrmListaCanceladas
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Gray
        Me.ClientSize = New System.Drawing.Size(748, 565)
        Me.Controls.Add(Me.xFechaConsulta)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.xSucursal)
        Me.Controls.Add(Me.xAceptar)
        Me.Controls.Add(Me.xLista)
        Me.Controls.Add(Me.MenuBar)
        Me.Name = "FrmListaCanceladas"
        Me.Text = "Lista de Citas Canceladas"
        Me.MenuBar.ResumeLayout(False)
        Me.MenuBar.PerformLayout()
        CType(Me.xLista, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuBar As ToolStrip
    Friend WithEvents Menu_Cancelar As ToolStripButton
    Friend WithEvents Mnu_EnviarExcel As ToolStripButton
    Friend WithEvents xAceptar As Button
    Friend WithEvents xLista As DataGridView
    Friend WithEvents Label5 As Label
    Friend WithEvents xSucursal As TextBox
    Friend WithEvents Label6 As Label
    Friend WithEvents xFechaConsulta As TextBox
End Class
