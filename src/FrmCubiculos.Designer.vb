<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FrmCubiculos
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
        Me.MenuBar = New System.Windows.Forms.MenuStrip()
        Me.Status = New System.Windows.Forms.StatusStrip()
        Me.MenuSalir = New System.Windows.Forms.ToolStripMenuItem()
        Me.xLista = New System.Windows.Forms.DataGridView()
        Me.MenuAgregar = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuModificar = New System.Windows.Forms.ToolStripMenuItem()
        Me.pCapturar = New System.Windows.Forms.Panel()
        Me.lblAccion = New System.Windows.Forms.Label()
        Me.xSelClinicas = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.xSelCubiculo = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.xSelTurno = New System.Windows.Forms.ComboBox()
        Me.xHoraInicio = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.xHoraFin = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.xHoraUltima = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.xSelOG = New System.Windows.Forms.ComboBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.xOGid = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.xSelDescanso = New System.Windows.Forms.ComboBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.xSelHoraComida = New System.Windows.Forms.ComboBox()
        Me.xGuardar = New System.Windows.Forms.Button()
        Me.xCancelar = New System.Windows.Forms.Button()
        Me.MenuBar.SuspendLayout()
        CType(Me.xLista, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pCapturar.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuBar
        '
        Me.MenuBar.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.MenuBar.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuSalir, Me.MenuAgregar, Me.MenuModificar})
        Me.MenuBar.Location = New System.Drawing.Point(0, 0)
        Me.MenuBar.Name = "MenuBar"
        Me.MenuBar.Size = New System.Drawing.Size(1342, 28)
        Me.MenuBar.TabIndex = 0
        Me.MenuBar.Text = "MenuStrip1"
        '
        'Status
        '
        Me.Status.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.Status.Location = New System.Drawing.Point(0, 623)
        Me.Status.Name = "Status"
        Me.Status.Size = New System.Drawing.Size(1342, 22)
        Me.Status.TabIndex = 1
        Me.Status.Text = "StatusStrip1"
        '
        'MenuSalir
        '
        Me.MenuSalir.Name = "MenuSalir"
        Me.MenuSalir.Size = New System.Drawing.Size(52, 24)
        Me.MenuSalir.Text = "&Salir"
        '
        'xLista
        '
        Me.xLista.AllowUserToAddRows = False
        Me.xLista.AllowUserToDeleteRows = False
        Me.xLista.AllowUserToResizeRows = False
        Me.xLista.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.DisplayedCells
        Me.xLista.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.xLista.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.xLista.Location = New System.Drawing.Point(12, 89)
        Me.xLista.MultiSelect = False
        Me.xLista.Name = "xLista"
        Me.xLista.ReadOnly = True
        Me.xLista.RowHeadersWidth = 51
        Me.xLista.RowTemplate.Height = 24
        Me.xLista.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.xLista.Size = New System.Drawing.Size(1318, 531)
        Me.xLista.TabIndex = 2
        '
        'MenuAgregar
        '
        Me.MenuAgregar.Name = "MenuAgregar"
        Me.MenuAgregar.Size = New System.Drawing.Size(77, 24)
        Me.MenuAgregar.Text = "&Agregar"
        '
        'MenuModificar
        '
        Me.MenuModificar.Name = "MenuModificar"
        Me.MenuModificar.Size = New System.Drawing.Size(87, 24)
        Me.MenuModificar.Text = "&Modificar"
        '
        'pCapturar
        '
        Me.pCapturar.BackColor = System.Drawing.Color.Silver
        Me.pCapturar.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pCapturar.Controls.Add(Me.xCancelar)
        Me.pCapturar.Controls.Add(Me.xGuardar)
        Me.pCapturar.Controls.Add(Me.Label11)
        Me.pCapturar.Controls.Add(Me.xSelHoraComida)
        Me.pCapturar.Controls.Add(Me.Label10)
        Me.pCapturar.Controls.Add(Me.xSelDescanso)
        Me.pCapturar.Controls.Add(Me.Label9)
        Me.pCapturar.Controls.Add(Me.xOGid)
        Me.pCapturar.Controls.Add(Me.Label8)
        Me.pCapturar.Controls.Add(Me.xSelOG)
        Me.pCapturar.Controls.Add(Me.Label7)
        Me.pCapturar.Controls.Add(Me.xHoraUltima)
        Me.pCapturar.Controls.Add(Me.Label6)
        Me.pCapturar.Controls.Add(Me.xHoraFin)
        Me.pCapturar.Controls.Add(Me.Label5)
        Me.pCapturar.Controls.Add(Me.xHoraInicio)
        Me.pCapturar.Controls.Add(Me.Label4)
        Me.pCapturar.Controls.Add(Me.xSelTurno)
        Me.pCapturar.Controls.Add(Me.Label3)
        Me.pCapturar.Controls.Add(Me.xSelCubiculo)
        Me.pCapturar.Controls.Add(Me.Label2)
        Me.pCapturar.Controls.Add(Me.xSelClinicas)
        Me.pCapturar.Controls.Add(Me.lblAccion)
        Me.pCapturar.Location = New System.Drawing.Point(212, 221)
        Me.pCapturar.Name = "pCapturar"
        Me.pCapturar.Size = New System.Drawing.Size(911, 327)
        Me.pCapturar.TabIndex = 3
        Me.pCapturar.Visible = False
        '
        'lblAccion
        '
        Me.lblAccion.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblAccion.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblAccion.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblAccion.Font = New System.Drawing.Font("Microsoft Sans Serif", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAccion.ForeColor = System.Drawing.Color.Blue
        Me.lblAccion.Location = New System.Drawing.Point(0, 0)
        Me.lblAccion.Name = "lblAccion"
        Me.lblAccion.Size = New System.Drawing.Size(909, 31)
        Me.lblAccion.TabIndex = 19
        Me.lblAccion.Text = "AGREGAR"
        Me.lblAccion.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'xSelClinicas
        '
        Me.xSelClinicas.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.xSelClinicas.FormattingEnabled = True
        Me.xSelClinicas.Items.AddRange(New Object() {"1-XOCHIMILCO", "2-LINDAVISTA", "3-CENTRO", "4-MIXCOAC", "5-IZTAPALAPA"})
        Me.xSelClinicas.Location = New System.Drawing.Point(18, 59)
        Me.xSelClinicas.Name = "xSelClinicas"
        Me.xSelClinicas.Size = New System.Drawing.Size(176, 24)
        Me.xSelClinicas.TabIndex = 20
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(74, 40)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(49, 17)
        Me.Label2.TabIndex = 21
        Me.Label2.Text = "Clínica"
        '
        'xSelCubiculo
        '
        Me.xSelCubiculo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.xSelCubiculo.FormattingEnabled = True
        Me.xSelCubiculo.Items.AddRange(New Object() {"1", "2", "3", "4"})
        Me.xSelCubiculo.Location = New System.Drawing.Point(200, 59)
        Me.xSelCubiculo.Name = "xSelCubiculo"
        Me.xSelCubiculo.Size = New System.Drawing.Size(78, 24)
        Me.xSelCubiculo.TabIndex = 22
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(206, 39)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(62, 17)
        Me.Label3.TabIndex = 23
        Me.Label3.Text = "Cubículo"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(335, 39)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(46, 17)
        Me.Label4.TabIndex = 25
        Me.Label4.Text = "Turno"
        '
        'xSelTurno
        '
        Me.xSelTurno.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.xSelTurno.FormattingEnabled = True
        Me.xSelTurno.Items.AddRange(New Object() {"MATUTINO", "VESPERTINO", "COMPLETO"})
        Me.xSelTurno.Location = New System.Drawing.Point(298, 59)
        Me.xSelTurno.Name = "xSelTurno"
        Me.xSelTurno.Size = New System.Drawing.Size(128, 24)
        Me.xSelTurno.TabIndex = 24
        '
        'xHoraInicio
        '
        Me.xHoraInicio.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.xHoraInicio.Location = New System.Drawing.Point(431, 60)
        Me.xHoraInicio.Name = "xHoraInicio"
        Me.xHoraInicio.ReadOnly = True
        Me.xHoraInicio.Size = New System.Drawing.Size(117, 22)
        Me.xHoraInicio.TabIndex = 26
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(449, 40)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(75, 17)
        Me.Label5.TabIndex = 27
        Me.Label5.Text = "Hora Inicio"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(572, 40)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(62, 17)
        Me.Label6.TabIndex = 29
        Me.Label6.Text = "Hora Fin"
        '
        'xHoraFin
        '
        Me.xHoraFin.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.xHoraFin.Location = New System.Drawing.Point(554, 60)
        Me.xHoraFin.Name = "xHoraFin"
        Me.xHoraFin.ReadOnly = True
        Me.xHoraFin.Size = New System.Drawing.Size(117, 22)
        Me.xHoraFin.TabIndex = 28
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(695, 39)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(75, 17)
        Me.Label7.TabIndex = 31
        Me.Label7.Text = "Última Cita"
        '
        'xHoraUltima
        '
        Me.xHoraUltima.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.xHoraUltima.Location = New System.Drawing.Point(677, 59)
        Me.xHoraUltima.Name = "xHoraUltima"
        Me.xHoraUltima.ReadOnly = True
        Me.xHoraUltima.Size = New System.Drawing.Size(117, 22)
        Me.xHoraUltima.TabIndex = 30
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(60, 104)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(102, 17)
        Me.Label8.TabIndex = 33
        Me.Label8.Text = "OG Designado"
        '
        'xSelOG
        '
        Me.xSelOG.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.xSelOG.FormattingEnabled = True
        Me.xSelOG.Location = New System.Drawing.Point(18, 124)
        Me.xSelOG.Name = "xSelOG"
        Me.xSelOG.Size = New System.Drawing.Size(176, 24)
        Me.xSelOG.TabIndex = 32
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(206, 106)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(45, 17)
        Me.Label9.TabIndex = 35
        Me.Label9.Text = "OG id"
        Me.Label9.Visible = False
        '
        'xOGid
        '
        Me.xOGid.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.xOGid.Location = New System.Drawing.Point(200, 126)
        Me.xOGid.Name = "xOGid"
        Me.xOGid.ReadOnly = True
        Me.xOGid.Size = New System.Drawing.Size(78, 22)
        Me.xOGid.TabIndex = 34
        Me.xOGid.Visible = False
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(315, 106)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(96, 17)
        Me.Label10.TabIndex = 37
        Me.Label10.Text = "Dia Descanso"
        '
        'xSelDescanso
        '
        Me.xSelDescanso.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.xSelDescanso.FormattingEnabled = True
        Me.xSelDescanso.Items.AddRange(New Object() {"DOMINGO", "LUNES", "MARTES", "MIÉRCOLES", "JUEVES", "VIERNES", "SÁBADO"})
        Me.xSelDescanso.Location = New System.Drawing.Point(298, 126)
        Me.xSelDescanso.Name = "xSelDescanso"
        Me.xSelDescanso.Size = New System.Drawing.Size(128, 24)
        Me.xSelDescanso.TabIndex = 36
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(449, 106)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(90, 17)
        Me.Label11.TabIndex = 39
        Me.Label11.Text = "Hora Comida"
        '
        'xSelHoraComida
        '
        Me.xSelHoraComida.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.xSelHoraComida.FormattingEnabled = True
        Me.xSelHoraComida.Items.AddRange(New Object() {"", "09:00", "10:00", "11:00", "12:00", "1:00", "2:00"})
        Me.xSelHoraComida.Location = New System.Drawing.Point(431, 126)
        Me.xSelHoraComida.Name = "xSelHoraComida"
        Me.xSelHoraComida.Size = New System.Drawing.Size(128, 24)
        Me.xSelHoraComida.TabIndex = 38
        '
        'xGuardar
        '
        Me.xGuardar.BackColor = System.Drawing.Color.DarkGray
        Me.xGuardar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.xGuardar.Location = New System.Drawing.Point(237, 183)
        Me.xGuardar.Name = "xGuardar"
        Me.xGuardar.Size = New System.Drawing.Size(433, 81)
        Me.xGuardar.TabIndex = 40
        Me.xGuardar.Text = "&Guardar"
        Me.xGuardar.UseVisualStyleBackColor = False
        '
        'xCancelar
        '
        Me.xCancelar.BackColor = System.Drawing.Color.Gainsboro
        Me.xCancelar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.xCancelar.Location = New System.Drawing.Point(237, 270)
        Me.xCancelar.Name = "xCancelar"
        Me.xCancelar.Size = New System.Drawing.Size(432, 46)
        Me.xCancelar.TabIndex = 41
        Me.xCancelar.Text = "&Cancelar"
        Me.xCancelar.UseVisualStyleBackColor = False
        '
        'FrmCubiculos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DarkGray
        Me.ClientSize = New System.Drawing.Size(1342, 645)
        Me.Controls.Add(Me.pCapturar)
        Me.Controls.Add(Me.xLista)
        Me.Controls.Add(Me.Status)
        Me.Controls.Add(Me.MenuBar)
        Me.MainMenuStrip = Me.MenuBar
        Me.Name = "FrmCubiculos"
        Me.Text = "FrmCubiculos"
        Me.MenuBar.ResumeLayout(False)
        Me.MenuBar.PerformLayout()
        CType(Me.xLista, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pCapturar.ResumeLayout(False)
        Me.pCapturar.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents MenuBar As MenuStrip
    Friend WithEvents MenuSalir As ToolStripMenuItem
    Friend WithEvents MenuAgregar As ToolStripMenuItem
    Friend WithEvents MenuModificar As ToolStripMenuItem
    Friend WithEvents Status As StatusStrip
    Friend WithEvents xLista As DataGridView
    Friend WithEvents pCapturar As Panel
    Friend WithEvents xGuardar As Button
    Friend WithEvents Label11 As Label
    Friend WithEvents xSelHoraComida As ComboBox
    Friend WithEvents Label10 As Label
    Friend WithEvents xSelDescanso As ComboBox
    Friend WithEvents Label9 As Label
    Friend WithEvents xOGid As TextBox
    Friend WithEvents Label8 As Label
    Friend WithEvents xSelOG As ComboBox
    Friend WithEvents Label7 As Label
    Friend WithEvents xHoraUltima As TextBox
    Friend WithEvents Label6 As Label
    Friend WithEvents xHoraFin As TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents xHoraInicio As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents xSelTurno As ComboBox
    Friend WithEvents Label3 As Label
    Friend WithEvents xSelCubiculo As ComboBox
    Friend WithEvents Label2 As Label
    Friend WithEvents xSelClinicas As ComboBox
    Friend WithEvents lblAccion As Label
    Friend WithEvents xCancelar As Button
End Class
