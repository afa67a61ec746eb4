<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmBuscaCte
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
        Me.xLista = New System.Windows.Forms.DataGridView()
        Me.xTelefono = New System.Windows.Forms.TextBox()
        Me.xNombre = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.xPaterno = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.xMaterno = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.xID = New System.Windows.Forms.TextBox()
        Me.xAgregaFam = New System.Windows.Forms.Button()
        Me.xEditaCliente = New System.Windows.Forms.Button()
        Me.xBuscaHistorial = New System.Windows.Forms.Button()
        Me.xAgregar = New System.Windows.Forms.Button()
        Me.xCancelar = New System.Windows.Forms.Button()
        Me.xAceptar = New System.Windows.Forms.Button()
        Me.xBuscaCte = New System.Windows.Forms.Button()
        Me.xHistorico = New System.Windows.Forms.Button()
        CType(Me.xLista, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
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
        Me.xLista.Location = New System.Drawing.Point(4, 115)
        Me.xLista.Margin = New System.Windows.Forms.Padding(2)
        Me.xLista.Name = "xLista"
        Me.xLista.ReadOnly = True
        Me.xLista.RowHeadersWidth = 51
        Me.xLista.RowTemplate.Height = 24
        Me.xLista.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.xLista.Size = New System.Drawing.Size(753, 445)
        Me.xLista.TabIndex = 0
        '
        'xTelefono
        '
        Me.xTelefono.AllowDrop = True
        Me.xTelefono.Location = New System.Drawing.Point(56, 92)
        Me.xTelefono.Margin = New System.Windows.Forms.Padding(2)
        Me.xTelefono.MaxLength = 15
        Me.xTelefono.Name = "xTelefono"
        Me.xTelefono.Size = New System.Drawing.Size(101, 20)
        Me.xTelefono.TabIndex = 0
        '
        'xNombre
        '
        Me.xNombre.Location = New System.Drawing.Point(161, 91)
        Me.xNombre.Margin = New System.Windows.Forms.Padding(2)
        Me.xNombre.Name = "xNombre"
        Me.xNombre.Size = New System.Drawing.Size(190, 20)
        Me.xNombre.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(60, 77)
        Me.Label1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(100, 15)
        Me.Label1.TabIndex = 19
        Me.Label1.Text = "Teléfono"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(161, 78)
        Me.Label2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(190, 12)
        Me.Label2.TabIndex = 20
        Me.Label2.Text = "Nombre"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(355, 77)
        Me.Label3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(180, 12)
        Me.Label3.TabIndex = 25
        Me.Label3.Text = "Apellido Paterno"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'xPaterno
        '
        Me.xPaterno.Location = New System.Drawing.Point(355, 92)
        Me.xPaterno.Margin = New System.Windows.Forms.Padding(2)
        Me.xPaterno.Name = "xPaterno"
        Me.xPaterno.Size = New System.Drawing.Size(180, 20)
        Me.xPaterno.TabIndex = 2
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(539, 77)
        Me.Label4.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(180, 12)
        Me.Label4.TabIndex = 27
        Me.Label4.Text = "Apellido Materno"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'xMaterno
        '
        Me.xMaterno.Location = New System.Drawing.Point(539, 92)
        Me.xMaterno.Margin = New System.Windows.Forms.Padding(2)
        Me.xMaterno.Name = "xMaterno"
        Me.xMaterno.Size = New System.Drawing.Size(180, 20)
        Me.xMaterno.TabIndex = 3
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(8, 76)
        Me.Label5.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(44, 15)
        Me.Label5.TabIndex = 30
        Me.Label5.Text = "ID"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'xID
        '
        Me.xID.Location = New System.Drawing.Point(4, 91)
        Me.xID.Margin = New System.Windows.Forms.Padding(2)
        Me.xID.Name = "xID"
        Me.xID.Size = New System.Drawing.Size(48, 20)
        Me.xID.TabIndex = 29
        '
        'xAgregaFam
        '
        Me.xAgregaFam.BackgroundImage = My.Resources.Resources.icons8_llamada_de_conferencia_50
        Me.xAgregaFam.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.xAgregaFam.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.xAgregaFam.Location = New System.Drawing.Point(256, 9)
        Me.xAgregaFam.Margin = New System.Windows.Forms.Padding(2)
        Me.xAgregaFam.Name = "xAgregaFam"
        Me.xAgregaFam.Size = New System.Drawing.Size(58, 61)
        Me.xAgregaFam.TabIndex = 32
        Me.xAgregaFam.Text = "Agregar"
        Me.xAgregaFam.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.xAgregaFam.UseVisualStyleBackColor = True
        '
        'xEditaCliente
        '
        Me.xEditaCliente.BackgroundImage = My.Resources.Resources.icons8_editar_50
        Me.xEditaCliente.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.xEditaCliente.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.xEditaCliente.Location = New System.Drawing.Point(194, 9)
        Me.xEditaCliente.Margin = New System.Windows.Forms.Padding(2)
        Me.xEditaCliente.Name = "xEditaCliente"
        Me.xEditaCliente.Size = New System.Drawing.Size(58, 61)
        Me.xEditaCliente.TabIndex = 31
        Me.xEditaCliente.Text = "Editar"
        Me.xEditaCliente.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.xEditaCliente.UseVisualStyleBackColor = True
        '
        'xBuscaHistorial
        '
        Me.xBuscaHistorial.BackgroundImage = My.Resources.Resources.icons8_abrir_vista_en_una_pestaña_nueva_50
        Me.xBuscaHistorial.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.xBuscaHistorial.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.xBuscaHistorial.Location = New System.Drawing.Point(132, 9)
        Me.xBuscaHistorial.Margin = New System.Windows.Forms.Padding(2)
        Me.xBuscaHistorial.Name = "xBuscaHistorial"
        Me.xBuscaHistorial.Size = New System.Drawing.Size(58, 61)
        Me.xBuscaHistorial.TabIndex = 28
        Me.xBuscaHistorial.UseVisualStyleBackColor = True
        Me.xBuscaHistorial.Visible = False
        '
        'xAgregar
        '
        Me.xAgregar.BackgroundImage = My.Resources.Resources.icons8_añadir_usuario_masculino_50
        Me.xAgregar.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.xAgregar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.xAgregar.Location = New System.Drawing.Point(9, 9)
        Me.xAgregar.Margin = New System.Windows.Forms.Padding(2)
        Me.xAgregar.Name = "xAgregar"
        Me.xAgregar.Size = New System.Drawing.Size(56, 61)
        Me.xAgregar.TabIndex = 6
        Me.xAgregar.UseVisualStyleBackColor = True
        '
        'xCancelar
        '
        Me.xCancelar.BackgroundImage = My.Resources.Resources.icons8_eliminar_50
        Me.xCancelar.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.xCancelar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.xCancelar.Location = New System.Drawing.Point(712, 9)
        Me.xCancelar.Margin = New System.Windows.Forms.Padding(2)
        Me.xCancelar.Name = "xCancelar"
        Me.xCancelar.Size = New System.Drawing.Size(40, 30)
        Me.xCancelar.TabIndex = 7
        Me.xCancelar.UseVisualStyleBackColor = True
        Me.xCancelar.Visible = False
        '
        'xAceptar
        '
        Me.xAceptar.BackgroundImage = My.Resources.Resources.icons8_marca_de_verificación_50
        Me.xAceptar.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.xAceptar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.xAceptar.Location = New System.Drawing.Point(723, 92)
        Me.xAceptar.Margin = New System.Windows.Forms.Padding(2)
        Me.xAceptar.Name = "xAceptar"
        Me.xAceptar.Size = New System.Drawing.Size(40, 19)
        Me.xAceptar.TabIndex = 5
        Me.xAceptar.UseVisualStyleBackColor = True
        '
        'xBuscaCte
        '
        Me.xBuscaCte.BackgroundImage = My.Resources.Resources.icons8_búsqueda_50
        Me.xBuscaCte.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.xBuscaCte.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.xBuscaCte.Location = New System.Drawing.Point(70, 9)
        Me.xBuscaCte.Margin = New System.Windows.Forms.Padding(2)
        Me.xBuscaCte.Name = "xBuscaCte"
        Me.xBuscaCte.Size = New System.Drawing.Size(58, 61)
        Me.xBuscaCte.TabIndex = 4
        Me.xBuscaCte.UseVisualStyleBackColor = True
        '
        'xHistorico
        '
        Me.xHistorico.BackgroundImage = My.Resources.Resources.icons8_horas_extras_50
        Me.xHistorico.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.xHistorico.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.xHistorico.Location = New System.Drawing.Point(319, 9)
        Me.xHistorico.Margin = New System.Windows.Forms.Padding(2)
        Me.xHistorico.Name = "xHistorico"
        Me.xHistorico.Size = New System.Drawing.Size(58, 61)
        Me.xHistorico.TabIndex = 33
        Me.xHistorico.Text = "Histórico"
        Me.xHistorico.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.xHistorico.UseVisualStyleBackColor = True
        Me.xHistorico.Visible = False
        '
        'FrmBuscaCte
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DarkGray
        Me.ClientSize = New System.Drawing.Size(766, 563)
        Me.Controls.Add(Me.xHistorico)
        Me.Controls.Add(Me.xAgregaFam)
        Me.Controls.Add(Me.xEditaCliente)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.xID)
        Me.Controls.Add(Me.xBuscaHistorial)
        Me.Controls.Add(Me.xPaterno)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.xMaterno)
        Me.Controls.Add(Me.xAgregar)
        Me.Controls.Add(Me.xCancelar)
        Me.Controls.Add(Me.xAceptar)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.xBuscaCte)
        Me.Controls.Add(Me.xNombre)
        Me.Controls.Add(Me.xTelefono)
        Me.Controls.Add(Me.xLista)
        Me.Controls.Add(Me.Label3)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.Name = "FrmBuscaCte"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Consulta de Pacientes"
        CType(Me.xLista, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents xLista As DataGridView
    Friend WithEvents xTelefono As TextBox
    Friend WithEvents xNombre As TextBox
    Friend WithEvents xBuscaCte As Button
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents xAceptar As Button
    Friend WithEvents xCancelar As Button
    Friend WithEvents xAgregar As Button
    Friend WithEvents Label3 As Label
    Friend WithEvents xPaterno As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents xMaterno As TextBox
    Friend WithEvents xBuscaHistorial As Button
    Friend WithEvents Label5 As Label
    Friend WithEvents xID As TextBox
    Friend WithEvents xEditaCliente As Button
    Friend WithEvents xAgregaFam As Button
    Friend WithEvents xHistorico As Button
End Class
