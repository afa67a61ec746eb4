<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmPxHistorico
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
        Me.Label5 = New System.Windows.Forms.Label()
        Me.xID = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.xNombre = New System.Windows.Forms.TextBox()
        Me.xTelefono = New System.Windows.Forms.TextBox()
        Me.xLista_Agenda = New System.Windows.Forms.DataGridView()
        Me.xMenu = New System.Windows.Forms.MenuStrip()
        Me.xMenuSalir = New System.Windows.Forms.ToolStripMenuItem()
        Me.xMenuRefrescar = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuComentario = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuEditaNota = New System.Windows.Forms.ToolStripMenuItem()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.xBuscar = New System.Windows.Forms.Button()
        Me.Panel_Agenda = New System.Windows.Forms.Panel()
        Me.xRensAgenda = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Panel_Logs = New System.Windows.Forms.Panel()
        Me.xRensLog = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.xLista_Log = New System.Windows.Forms.DataGridView()
        Me.panelComentarios = New System.Windows.Forms.Panel()
        Me.xRensComents = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.xLista_Coment = New System.Windows.Forms.DataGridView()
        Me.MnuComentEdit = New System.Windows.Forms.ToolStripMenuItem()
        CType(Me.xLista_Agenda, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.xMenu.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel_Agenda.SuspendLayout()
        Me.Panel_Logs.SuspendLayout()
        CType(Me.xLista_Log, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panelComentarios.SuspendLayout()
        CType(Me.xLista_Coment, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(863, 8)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(59, 18)
        Me.Label5.TabIndex = 36
        Me.Label5.Text = "ID"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label5.Visible = False
        '
        'xID
        '
        Me.xID.Location = New System.Drawing.Point(928, 6)
        Me.xID.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.xID.Name = "xID"
        Me.xID.Size = New System.Drawing.Size(63, 22)
        Me.xID.TabIndex = 35
        Me.xID.Visible = False
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(442, 6)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(87, 18)
        Me.Label2.TabIndex = 34
        Me.Label2.Text = "Nombre"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label2.Visible = False
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(17, 10)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(83, 20)
        Me.Label1.TabIndex = 33
        Me.Label1.Text = "Teléfono"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'xNombre
        '
        Me.xNombre.Location = New System.Drawing.Point(535, 4)
        Me.xNombre.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.xNombre.Name = "xNombre"
        Me.xNombre.Size = New System.Drawing.Size(252, 22)
        Me.xNombre.TabIndex = 32
        Me.xNombre.Visible = False
        '
        'xTelefono
        '
        Me.xTelefono.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.xTelefono.Location = New System.Drawing.Point(106, 8)
        Me.xTelefono.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.xTelefono.MaxLength = 10
        Me.xTelefono.Name = "xTelefono"
        Me.xTelefono.Size = New System.Drawing.Size(133, 22)
        Me.xTelefono.TabIndex = 31
        '
        'xLista_Agenda
        '
        Me.xLista_Agenda.AllowUserToAddRows = False
        Me.xLista_Agenda.AllowUserToDeleteRows = False
        Me.xLista_Agenda.AllowUserToResizeRows = False
        Me.xLista_Agenda.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.xLista_Agenda.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.DisplayedCells
        Me.xLista_Agenda.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.xLista_Agenda.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.xLista_Agenda.Location = New System.Drawing.Point(9, 33)
        Me.xLista_Agenda.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.xLista_Agenda.Name = "xLista_Agenda"
        Me.xLista_Agenda.ReadOnly = True
        Me.xLista_Agenda.RowHeadersWidth = 51
        Me.xLista_Agenda.RowTemplate.Height = 24
        Me.xLista_Agenda.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.xLista_Agenda.Size = New System.Drawing.Size(1216, 246)
        Me.xLista_Agenda.TabIndex = 37
        '
        'xMenu
        '
        Me.xMenu.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.xMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.xMenuSalir, Me.xMenuRefrescar, Me.MnuComentario, Me.MnuComentEdit, Me.MnuEditaNota})
        Me.xMenu.Location = New System.Drawing.Point(0, 0)
        Me.xMenu.Name = "xMenu"
        Me.xMenu.Size = New System.Drawing.Size(1232, 28)
        Me.xMenu.TabIndex = 39
        Me.xMenu.Text = "MenuStrip1"
        '
        'xMenuSalir
        '
        Me.xMenuSalir.Name = "xMenuSalir"
        Me.xMenuSalir.Size = New System.Drawing.Size(52, 24)
        Me.xMenuSalir.Text = "&Salir"
        '
        'xMenuRefrescar
        '
        Me.xMenuRefrescar.Name = "xMenuRefrescar"
        Me.xMenuRefrescar.Size = New System.Drawing.Size(66, 24)
        Me.xMenuRefrescar.Text = "&Buscar"
        Me.xMenuRefrescar.Visible = False
        '
        'MnuComentario
        '
        Me.MnuComentario.Name = "MnuComentario"
        Me.MnuComentario.Size = New System.Drawing.Size(111, 24)
        Me.MnuComentario.Text = "Comentario+"
        '
        'MnuEditaNota
        '
        Me.MnuEditaNota.Name = "MnuEditaNota"
        Me.MnuEditaNota.Size = New System.Drawing.Size(103, 24)
        Me.MnuEditaNota.Text = "Editar Nota "
        Me.MnuEditaNota.Visible = False
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.xBuscar)
        Me.Panel1.Controls.Add(Me.xNombre)
        Me.Panel1.Controls.Add(Me.xTelefono)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.xID)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 28)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1232, 35)
        Me.Panel1.TabIndex = 40
        '
        'xBuscar
        '
        Me.xBuscar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.xBuscar.Location = New System.Drawing.Point(245, 3)
        Me.xBuscar.Name = "xBuscar"
        Me.xBuscar.Size = New System.Drawing.Size(116, 28)
        Me.xBuscar.TabIndex = 37
        Me.xBuscar.Text = "&Buscar"
        Me.xBuscar.UseVisualStyleBackColor = True
        '
        'Panel_Agenda
        '
        Me.Panel_Agenda.Controls.Add(Me.xRensAgenda)
        Me.Panel_Agenda.Controls.Add(Me.Label3)
        Me.Panel_Agenda.Controls.Add(Me.xLista_Agenda)
        Me.Panel_Agenda.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel_Agenda.Location = New System.Drawing.Point(0, 63)
        Me.Panel_Agenda.Name = "Panel_Agenda"
        Me.Panel_Agenda.Size = New System.Drawing.Size(1232, 300)
        Me.Panel_Agenda.TabIndex = 44
        '
        'xRensAgenda
        '
        Me.xRensAgenda.BackColor = System.Drawing.Color.Beige
        Me.xRensAgenda.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.xRensAgenda.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.xRensAgenda.Location = New System.Drawing.Point(0, 282)
        Me.xRensAgenda.Name = "xRensAgenda"
        Me.xRensAgenda.Size = New System.Drawing.Size(1232, 18)
        Me.xRensAgenda.TabIndex = 45
        Me.xRensAgenda.Text = "Registros Agenda"
        '
        'Label3
        '
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Blue
        Me.Label3.Location = New System.Drawing.Point(0, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(1232, 31)
        Me.Label3.TabIndex = 44
        Me.Label3.Text = "AGENDA"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel_Logs
        '
        Me.Panel_Logs.Controls.Add(Me.xRensLog)
        Me.Panel_Logs.Controls.Add(Me.Label6)
        Me.Panel_Logs.Controls.Add(Me.xLista_Log)
        Me.Panel_Logs.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel_Logs.Location = New System.Drawing.Point(0, 363)
        Me.Panel_Logs.Name = "Panel_Logs"
        Me.Panel_Logs.Size = New System.Drawing.Size(1232, 300)
        Me.Panel_Logs.TabIndex = 45
        '
        'xRensLog
        '
        Me.xRensLog.BackColor = System.Drawing.Color.Beige
        Me.xRensLog.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.xRensLog.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.xRensLog.Location = New System.Drawing.Point(0, 282)
        Me.xRensLog.Name = "xRensLog"
        Me.xRensLog.Size = New System.Drawing.Size(1232, 18)
        Me.xRensLog.TabIndex = 45
        Me.xRensLog.Text = "Registros Movtos"
        '
        'Label6
        '
        Me.Label6.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Blue
        Me.Label6.Location = New System.Drawing.Point(0, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(1232, 31)
        Me.Label6.TabIndex = 44
        Me.Label6.Text = "MOVIMIENTOS"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'xLista_Log
        '
        Me.xLista_Log.AllowUserToAddRows = False
        Me.xLista_Log.AllowUserToDeleteRows = False
        Me.xLista_Log.AllowUserToResizeRows = False
        Me.xLista_Log.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.xLista_Log.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.DisplayedCells
        Me.xLista_Log.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.xLista_Log.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.xLista_Log.Location = New System.Drawing.Point(9, 33)
        Me.xLista_Log.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.xLista_Log.Name = "xLista_Log"
        Me.xLista_Log.ReadOnly = True
        Me.xLista_Log.RowHeadersWidth = 51
        Me.xLista_Log.RowTemplate.Height = 24
        Me.xLista_Log.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.xLista_Log.Size = New System.Drawing.Size(1216, 246)
        Me.xLista_Log.TabIndex = 37
        '
        'panelComentarios
        '
        Me.panelComentarios.Controls.Add(Me.xRensComents)
        Me.panelComentarios.Controls.Add(Me.Label7)
        Me.panelComentarios.Controls.Add(Me.xLista_Coment)
        Me.panelComentarios.Dock = System.Windows.Forms.DockStyle.Top
        Me.panelComentarios.Location = New System.Drawing.Point(0, 663)
        Me.panelComentarios.Name = "panelComentarios"
        Me.panelComentarios.Size = New System.Drawing.Size(1232, 280)
        Me.panelComentarios.TabIndex = 46
        '
        'xRensComents
        '
        Me.xRensComents.BackColor = System.Drawing.Color.Beige
        Me.xRensComents.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.xRensComents.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.xRensComents.Location = New System.Drawing.Point(0, 262)
        Me.xRensComents.Name = "xRensComents"
        Me.xRensComents.Size = New System.Drawing.Size(1232, 18)
        Me.xRensComents.TabIndex = 45
        Me.xRensComents.Text = "Registros Comentarios"
        '
        'Label7
        '
        Me.Label7.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Blue
        Me.Label7.Location = New System.Drawing.Point(0, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(1232, 31)
        Me.Label7.TabIndex = 44
        Me.Label7.Text = "COMENTARIOS"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'xLista_Coment
        '
        Me.xLista_Coment.AllowUserToAddRows = False
        Me.xLista_Coment.AllowUserToDeleteRows = False
        Me.xLista_Coment.AllowUserToResizeRows = False
        Me.xLista_Coment.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.xLista_Coment.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.DisplayedCells
        Me.xLista_Coment.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.xLista_Coment.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.xLista_Coment.Location = New System.Drawing.Point(9, 33)
        Me.xLista_Coment.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.xLista_Coment.Name = "xLista_Coment"
        Me.xLista_Coment.ReadOnly = True
        Me.xLista_Coment.RowHeadersWidth = 51
        Me.xLista_Coment.RowTemplate.Height = 24
        Me.xLista_Coment.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.xLista_Coment.Size = New System.Drawing.Size(1216, 226)
        Me.xLista_Coment.TabIndex = 37
        '
        'MnuComentEdit
        '
        Me.MnuComentEdit.Name = "MnuComentEdit"
        Me.MnuComentEdit.Size = New System.Drawing.Size(113, 24)
        Me.MnuComentEdit.Text = "Edita Coment"
        '
        'FrmPxHistorico
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DarkGray
        Me.ClientSize = New System.Drawing.Size(1232, 953)
        Me.Controls.Add(Me.panelComentarios)
        Me.Controls.Add(Me.Panel_Logs)
        Me.Controls.Add(Me.Panel_Agenda)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.xMenu)
        Me.MainMenuStrip = Me.xMenu
        Me.Name = "FrmPxHistorico"
        Me.Text = "FrmPxHistorico"
        CType(Me.xLista_Agenda, System.ComponentModel.ISupportInitialize).EndInit()
        Me.xMenu.ResumeLayout(False)
        Me.xMenu.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel_Agenda.ResumeLayout(False)
        Me.Panel_Logs.ResumeLayout(False)
        CType(Me.xLista_Log, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panelComentarios.ResumeLayout(False)
        CType(Me.xLista_Coment, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label5 As Label
    Friend WithEvents xID As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents xNombre As TextBox
    Friend WithEvents xTelefono As TextBox
    Friend WithEvents xLista_Agenda As DataGridView
    Friend WithEvents xMenu As MenuStrip
    Friend WithEvents xMenuSalir As ToolStripMenuItem
    Friend WithEvents xMenuRefrescar As ToolStripMenuItem
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Panel_Agenda As Panel
    Friend WithEvents Label3 As Label
    Friend WithEvents xRensAgenda As Label
    Friend WithEvents Panel_Logs As Panel
    Friend WithEvents xRensLog As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents xLista_Log As DataGridView
    Friend WithEvents xBuscar As Button
    Friend WithEvents panelComentarios As Panel
    Friend WithEvents xRensComents As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents xLista_Coment As DataGridView
    Friend WithEvents MnuComentario As ToolStripMenuItem
    Friend WithEvents MnuEditaNota As ToolStripMenuItem
    Friend WithEvents MnuComentEdit As ToolStripMenuItem
End Class
