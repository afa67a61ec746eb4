<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmConcentraEspec_Gen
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
        Me.BarraMenus = New System.Windows.Forms.MenuStrip()
        Me.pControl = New System.Windows.Forms.Panel()
        Me.SuspendLayout()
        '
        'BarraMenus
        '
        Me.BarraMenus.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.BarraMenus.Location = New System.Drawing.Point(0, 0)
        Me.BarraMenus.Name = "BarraMenus"
        Me.BarraMenus.Size = New System.Drawing.Size(1487, 24)
        Me.BarraMenus.TabIndex = 0
        Me.BarraMenus.Text = "MenuStrip1"
        '
        'pControl
        '
        Me.pControl.Dock = System.Windows.Forms.DockStyle.Top
        Me.pControl.Location = New System.Drawing.Point(0, 24)
        Me.pControl.Name = "pControl"
        Me.pControl.Size = New System.Drawing.Size(1487, 74)
        Me.pControl.TabIndex = 1
        '
        'FrmConcentraEspec_Gen
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DarkGray
        Me.ClientSize = New System.Drawing.Size(1487, 1197)
        Me.Controls.Add(Me.pControl)
        Me.Controls.Add(Me.BarraMenus)
        Me.MainMenuStrip = Me.BarraMenus
        Me.Name = "FrmConcentraEspec_Gen"
        Me.Text = "FrmConcentraEspec_Gen"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BarraMenus As MenuStrip
    Friend WithEvents pControl As Panel
End Class
