<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FrmSendMsg
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.lblMensaje = New System.Windows.Forms.Label()
        Me.lblEncabezado = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.xTelefono = New System.Windows.Forms.TextBox()
        Me.xMensaje = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.xCopiarTel = New System.Windows.Forms.Button()
        Me.xCopiarMsg = New System.Windows.Forms.Button()
        Me.xTelCopiado = New System.Windows.Forms.PictureBox()
        Me.xMsgCopiado = New System.Windows.Forms.PictureBox()
        Me.xCerrar = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.xEnviarWA = New System.Windows.Forms.Button()
        Me.xmediocontacto = New System.Windows.Forms.TextBox()
        CType(Me.xTelCopiado, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.xMsgCopiado, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblMensaje
        '
        Me.lblMensaje.BackColor = System.Drawing.Color.Beige
        Me.lblMensaje.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblMensaje.Location = New System.Drawing.Point(0, 594)
        Me.lblMensaje.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblMensaje.Name = "lblMensaje"
        Me.lblMensaje.Size = New System.Drawing.Size(657, 28)
        Me.lblMensaje.TabIndex = 20
        Me.lblMensaje.Text = "..."
        '
        'lblEncabezado
        '
        Me.lblEncabezado.BackColor = System.Drawing.Color.Beige
        Me.lblEncabezado.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblEncabezado.Location = New System.Drawing.Point(0, 0)
        Me.lblEncabezado.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblEncabezado.Name = "lblEncabezado"
        Me.lblEncabezado.Size = New System.Drawing.Size(657, 28)
        Me.lblEncabezado.TabIndex = 21
        Me.lblEncabezado.Text = "Mensaje Generado...  copie el número y luego el mensaje"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(18, 51)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(71, 20)
        Me.Label5.TabIndex = 23
        Me.Label5.Text = "Telefono"
        '
        'xTelefono
        '
        Me.xTelefono.Location = New System.Drawing.Point(22, 75)
        Me.xTelefono.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.xTelefono.MaxLength = 10
        Me.xTelefono.Name = "xTelefono"
        Me.xTelefono.Size = New System.Drawing.Size(198, 26)
        Me.xTelefono.TabIndex = 22
        '
        'xMensaje
        '
        Me.xMensaje.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.xMensaje.Location = New System.Drawing.Point(22, 158)
        Me.xMensaje.MaxLength = 250
        Me.xMensaje.Multiline = True
        Me.xMensaje.Name = "xMensaje"
        Me.xMensaje.Size = New System.Drawing.Size(338, 336)
        Me.xMensaje.TabIndex = 28
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(18, 135)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(51, 20)
        Me.Label11.TabIndex = 29
        Me.Label11.Text = "Notas"
        '
        'xCopiarTel
        '
        Me.xCopiarTel.BackColor = System.Drawing.Color.Gray
        Me.xCopiarTel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.xCopiarTel.Location = New System.Drawing.Point(369, 65)
        Me.xCopiarTel.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.xCopiarTel.Name = "xCopiarTel"
        Me.xCopiarTel.Size = New System.Drawing.Size(130, 42)
        Me.xCopiarTel.TabIndex = 30
        Me.xCopiarTel.Text = "Copiar"
        Me.xCopiarTel.UseVisualStyleBackColor = False
        '
        'xCopiarMsg
        '
        Me.xCopiarMsg.BackColor = System.Drawing.Color.Gray
        Me.xCopiarMsg.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.xCopiarMsg.Location = New System.Drawing.Point(369, 158)
        Me.xCopiarMsg.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.xCopiarMsg.Name = "xCopiarMsg"
        Me.xCopiarMsg.Size = New System.Drawing.Size(130, 54)
        Me.xCopiarMsg.TabIndex = 31
        Me.xCopiarMsg.Text = "Copiar"
        Me.xCopiarMsg.UseVisualStyleBackColor = False
        '
        'xTelCopiado
        '
        Me.xTelCopiado.BackgroundImage = My.Resources.Resources.cheque
        Me.xTelCopiado.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.xTelCopiado.Location = New System.Drawing.Point(507, 65)
        Me.xTelCopiado.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.xTelCopiado.Name = "xTelCopiado"
        Me.xTelCopiado.Size = New System.Drawing.Size(45, 42)
        Me.xTelCopiado.TabIndex = 32
        Me.xTelCopiado.TabStop = False
        Me.xTelCopiado.Visible = False
        '
        'xMsgCopiado
        '
        Me.xMsgCopiado.BackgroundImage = My.Resources.Resources.cheque
        Me.xMsgCopiado.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.xMsgCopiado.Location = New System.Drawing.Point(508, 158)
        Me.xMsgCopiado.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.xMsgCopiado.Name = "xMsgCopiado"
        Me.xMsgCopiado.Size = New System.Drawing.Size(45, 42)
        Me.xMsgCopiado.TabIndex = 33
        Me.xMsgCopiado.TabStop = False
        Me.xMsgCopiado.Visible = False
        '
        'xCerrar
        '
        Me.xCerrar.BackColor = System.Drawing.Color.Gray
        Me.xCerrar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.xCerrar.Location = New System.Drawing.Point(22, 503)
        Me.xCerrar.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.xCerrar.Name = "xCerrar"
        Me.xCerrar.Size = New System.Drawing.Size(339, 66)
        Me.xCerrar.TabIndex = 34
        Me.xCerrar.Text = "Cerrar"
        Me.xCerrar.UseVisualStyleBackColor = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImage = My.Resources.Resources.cheque
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox1.Location = New System.Drawing.Point(561, 528)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(45, 42)
        Me.PictureBox1.TabIndex = 36
        Me.PictureBox1.TabStop = False
        Me.PictureBox1.Visible = False
        '
        'xEnviarWA
        '
        Me.xEnviarWA.BackColor = System.Drawing.Color.Gray
        Me.xEnviarWA.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.xEnviarWA.Location = New System.Drawing.Point(370, 515)
        Me.xEnviarWA.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.xEnviarWA.Name = "xEnviarWA"
        Me.xEnviarWA.Size = New System.Drawing.Size(182, 54)
        Me.xEnviarWA.TabIndex = 35
        Me.xEnviarWA.Text = "Enviar WhatsApp"
        Me.xEnviarWA.UseVisualStyleBackColor = False
        '
        'xmediocontacto
        '
        Me.xmediocontacto.Location = New System.Drawing.Point(22, 111)
        Me.xmediocontacto.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.xmediocontacto.MaxLength = 10
        Me.xmediocontacto.Name = "xmediocontacto"
        Me.xmediocontacto.Size = New System.Drawing.Size(198, 26)
        Me.xmediocontacto.TabIndex = 37
        Me.xmediocontacto.Visible = False
        '
        'FrmSendMsg
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Gray
        Me.ClientSize = New System.Drawing.Size(657, 622)
        Me.ControlBox = False
        Me.Controls.Add(Me.xmediocontacto)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.xEnviarWA)
        Me.Controls.Add(Me.xCerrar)
        Me.Controls.Add(Me.xMsgCopiado)
        Me.Controls.Add(Me.xTelCopiado)
        Me.Controls.Add(Me.xCopiarMsg)
        Me.Controls.Add(Me.xCopiarTel)
        Me.Controls.Add(Me.xMensaje)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.xTelefono)
        Me.Controls.Add(Me.lblEncabezado)
        Me.Controls.Add(Me.lblMensaje)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Name = "FrmSendMsg"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FrmSendMsg"
        CType(Me.xTelCopiado, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.xMsgCopiado, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents lblMensaje As Label
    Friend WithEvents lblEncabezado As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents xTelefono As TextBox
    Friend WithEvents xMensaje As TextBox
    Friend WithEvents Label11 As Label
    Friend WithEvents xCopiarTel As Button
    Friend WithEvents xCopiarMsg As Button
    Friend WithEvents xTelCopiado As PictureBox
    Friend WithEvents xMsgCopiado As PictureBox
    Friend WithEvents xCerrar As Button
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents xEnviarWA As Button
    Friend WithEvents xmediocontacto As TextBox
End Class
