<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmTicketsSoporte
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
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.SalirToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.xLista = New System.Windows.Forms.DataGridView()
        Me.PanelSuperior = New System.Windows.Forms.Panel()
        Me.xFiltrar = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.MenuAbrirTicket = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuAtender = New System.Windows.Forms.ToolStripMenuItem()
        Me.xSolicitante = New System.Windows.Forms.TextBox()
        Me.xRespondiente = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.xTicketStatus = New System.Windows.Forms.ComboBox()
        Me.xStatusBand = New System.Windows.Forms.StatusStrip()
        Me.MenuStrip1.SuspendLayout()
        CType(Me.xLista, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelSuperior.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SalirToolStripMenuItem, Me.MenuAbrirTicket, Me.MenuAtender})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1006, 24)
        Me.MenuStrip1.TabIndex = 4
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'SalirToolStripMenuItem
        '
        Me.SalirToolStripMenuItem.Name = "SalirToolStripMenuItem"
        Me.SalirToolStripMenuItem.Size = New System.Drawing.Size(41, 20)
        Me.SalirToolStripMenuItem.Text = "&Salir"
        '
        'xLista
        '
        Me.xLista.AllowUserToAddRows = False
        Me.xLista.AllowUserToDeleteRows = False
        Me.xLista.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.xLista.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.xLista.Location = New System.Drawing.Point(10, 93)
        Me.xLista.Name = "xLista"
        Me.xLista.ReadOnly = True
        Me.xLista.RowHeadersVisible = False
        Me.xLista.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.xLista.Size = New System.Drawing.Size(984, 468)
        Me.xLista.TabIndex = 5
        '
        'PanelSuperior
        '
        Me.PanelSuperior.Controls.Add(Me.xTicketStatus)
        Me.PanelSuperior.Controls.Add(Me.Label3)
        Me.PanelSuperior.Controls.Add(Me.xRespondiente)
        Me.PanelSuperior.Controls.Add(Me.Label2)
        Me.PanelSuperior.Controls.Add(Me.xSolicitante)
        Me.PanelSuperior.Controls.Add(Me.xFiltrar)
        Me.PanelSuperior.Controls.Add(Me.Label1)
        Me.PanelSuperior.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelSuperior.Location = New System.Drawing.Point(0, 24)
        Me.PanelSuperior.Margin = New System.Windows.Forms.Padding(4)
        Me.PanelSuperior.Name = "PanelSuperior"
        Me.PanelSuperior.Size = New System.Drawing.Size(1006, 62)
        Me.PanelSuperior.TabIndex = 6
        '
        'xFiltrar
        '
        Me.xFiltrar.Location = New System.Drawing.Point(837, 0)
        Me.xFiltrar.Name = "xFiltrar"
        Me.xFiltrar.Size = New System.Drawing.Size(169, 53)
        Me.xFiltrar.TabIndex = 54
        Me.xFiltrar.Text = "&Buscar"
        Me.xFiltrar.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(7, 4)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(56, 13)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "Solicitante"
        '
        'MenuAbrirTicket
        '
        Me.MenuAbrirTicket.Name = "MenuAbrirTicket"
        Me.MenuAbrirTicket.Size = New System.Drawing.Size(79, 20)
        Me.MenuAbrirTicket.Text = "&Abrir Ticket"
        '
        'MenuAtender
        '
        Me.MenuAtender.Name = "MenuAtender"
        Me.MenuAtender.Size = New System.Drawing.Size(61, 20)
        Me.MenuAtender.Text = "A&tender"
        '
        'xSolicitante
        '
        Me.xSolicitante.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.xSolicitante.Location = New System.Drawing.Point(2, 19)
        Me.xSolicitante.Margin = New System.Windows.Forms.Padding(2)
        Me.xSolicitante.MaxLength = 350
        Me.xSolicitante.Name = "xSolicitante"
        Me.xSolicitante.ReadOnly = True
        Me.xSolicitante.Size = New System.Drawing.Size(116, 20)
        Me.xSolicitante.TabIndex = 56
        '
        'xRespondiente
        '
        Me.xRespondiente.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.xRespondiente.Location = New System.Drawing.Point(127, 19)
        Me.xRespondiente.Margin = New System.Windows.Forms.Padding(2)
        Me.xRespondiente.MaxLength = 350
        Me.xRespondiente.Name = "xRespondiente"
        Me.xRespondiente.ReadOnly = True
        Me.xRespondiente.Size = New System.Drawing.Size(144, 20)
        Me.xRespondiente.TabIndex = 58
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(132, 4)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(73, 13)
        Me.Label2.TabIndex = 57
        Me.Label2.Text = "Respondiente"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(289, 4)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(37, 13)
        Me.Label3.TabIndex = 59
        Me.Label3.Text = "Status"
        '
        'xTicketStatus
        '
        Me.xTicketStatus.FormattingEnabled = True
        Me.xTicketStatus.Items.AddRange(New Object() {"ABIERTOS", "CERRADOS"})
        Me.xTicketStatus.Location = New System.Drawing.Point(290, 18)
        Me.xTicketStatus.Name = "xTicketStatus"
        Me.xTicketStatus.Size = New System.Drawing.Size(129, 21)
        Me.xTicketStatus.TabIndex = 60
        '
        'xStatusBand
        '
        Me.xStatusBand.Location = New System.Drawing.Point(0, 589)
        Me.xStatusBand.Name = "xStatusBand"
        Me.xStatusBand.Size = New System.Drawing.Size(1006, 22)
        Me.xStatusBand.TabIndex = 7
        Me.xStatusBand.Text = "StatusStrip1"
        '
        'FrmTicketsSoporte
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DarkGray
        Me.ClientSize = New System.Drawing.Size(1006, 611)
        Me.Controls.Add(Me.xStatusBand)
        Me.Controls.Add(Me.PanelSuperior)
        Me.Controls.Add(Me.xLista)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Name = "FrmTicketsSoporte"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Tickets de soporte Técnico"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        CType(Me.xLista, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelSuperior.ResumeLayout(False)
        Me.PanelSuperior.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents MenuStrip1 As MenuStrip
    Friend WithEvents SalirToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents xLista As DataGridView
    Friend WithEvents MenuAbrirTicket As ToolStripMenuItem
    Friend WithEvents MenuAtender As ToolStripMenuItem
    Friend WithEvents PanelSuperior As Panel
    Friend WithEvents xTicketStatus As ComboBox
    Friend WithEvents Label3 As Label
    Friend WithEvents xRespondiente As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents xSolicitante As TextBox
    Friend WithEvents xFiltrar As Button
    Friend WithEvents Label1 As Label
    Friend WithEvents xStatusBand As StatusStrip
End Class
