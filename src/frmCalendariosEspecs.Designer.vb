<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmCalendariosEspecs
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
        Me.xMenuPrincipal = New System.Windows.Forms.MenuStrip()
        Me.SalirToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.PorClínicaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AgendaEspejoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.xMenuPrincipal.SuspendLayout()
        Me.SuspendLayout()
        '
        'xMenuPrincipal
        '
        Me.xMenuPrincipal.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SalirToolStripMenuItem, Me.ToolStripMenuItem1, Me.PorClínicaToolStripMenuItem, Me.AgendaEspejoToolStripMenuItem})
        Me.xMenuPrincipal.Location = New System.Drawing.Point(0, 0)
        Me.xMenuPrincipal.Name = "xMenuPrincipal"
        Me.xMenuPrincipal.Size = New System.Drawing.Size(800, 24)
        Me.xMenuPrincipal.TabIndex = 1
        Me.xMenuPrincipal.Text = "MenuStrip2"
        '
        'SalirToolStripMenuItem
        '
        Me.SalirToolStripMenuItem.Name = "SalirToolStripMenuItem"
        Me.SalirToolStripMenuItem.Size = New System.Drawing.Size(41, 20)
        Me.SalirToolStripMenuItem.Text = "&Salir"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(106, 20)
        Me.ToolStripMenuItem1.Text = "Mensual x Espec"
        '
        'PorClínicaToolStripMenuItem
        '
        Me.PorClínicaToolStripMenuItem.Name = "PorClínicaToolStripMenuItem"
        Me.PorClínicaToolStripMenuItem.Size = New System.Drawing.Size(76, 20)
        Me.PorClínicaToolStripMenuItem.Text = "Por Clínica"
        '
        'AgendaEspejoToolStripMenuItem
        '
        Me.AgendaEspejoToolStripMenuItem.Name = "AgendaEspejoToolStripMenuItem"
        Me.AgendaEspejoToolStripMenuItem.Size = New System.Drawing.Size(96, 20)
        Me.AgendaEspejoToolStripMenuItem.Text = "Agenda Espejo"
        '
        'FrmCalendariosEspecs
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 450)
        Me.Controls.Add(Me.xMenuPrincipal)
        Me.Name = "FrmCalendariosEspecs"
        Me.Text = "FrmCalendarioEspecs"
        Me.xMenuPrincipal.ResumeLayout(False)
        Me.xMenuPrincipal.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents xMenuPrincipal As MenuStrip
    Friend WithEvents SalirToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents PorClínicaToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents AgendaEspejoToolStripMenuItem As ToolStripMenuItem
End Class
