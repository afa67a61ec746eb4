<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FrmReporteCitas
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
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.xFecha = New System.Windows.Forms.DateTimePicker()
        Me.xMenuBar = New System.Windows.Forms.MenuStrip()
        Me.MnuSalir = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuConsultar = New System.Windows.Forms.ToolStripMenuItem()
        Me.xTabs = New System.Windows.Forms.TabControl()
        Me.xCCFB_CG = New System.Windows.Forms.TabPage()
        Me.xLista = New System.Windows.Forms.DataGridView()
        Me.xCCFB_ESP = New System.Windows.Forms.TabPage()
        Me.xLista2 = New System.Windows.Forms.DataGridView()
        Me.xCitasSucs = New System.Windows.Forms.TabPage()
        Me.xStatusBar = New System.Windows.Forms.StatusStrip()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.Panel1.SuspendLayout()
        Me.xMenuBar.SuspendLayout()
        Me.xTabs.SuspendLayout()
        Me.xCCFB_CG.SuspendLayout()
        CType(Me.xLista, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.xCCFB_ESP.SuspendLayout()
        CType(Me.xLista2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.xCitasSucs.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.xFecha)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 30)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1322, 78)
        Me.Panel1.TabIndex = 0
        '
        'xFecha
        '
        Me.xFecha.CustomFormat = "dd-MM-yyyy"
        Me.xFecha.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.xFecha.Location = New System.Drawing.Point(150, 23)
        Me.xFecha.Name = "xFecha"
        Me.xFecha.Size = New System.Drawing.Size(128, 22)
        Me.xFecha.TabIndex = 0
        '
        'xMenuBar
        '
        Me.xMenuBar.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.xMenuBar.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuSalir, Me.MnuConsultar})
        Me.xMenuBar.Location = New System.Drawing.Point(0, 0)
        Me.xMenuBar.Name = "xMenuBar"
        Me.xMenuBar.Size = New System.Drawing.Size(1322, 30)
        Me.xMenuBar.TabIndex = 1
        Me.xMenuBar.Text = "MenuStrip1"
        '
        'MnuSalir
        '
        Me.MnuSalir.Name = "MnuSalir"
        Me.MnuSalir.Size = New System.Drawing.Size(52, 24)
        Me.MnuSalir.Text = "&Salir"
        '
        'MnuConsultar
        '
        Me.MnuConsultar.Name = "MnuConsultar"
        Me.MnuConsultar.Size = New System.Drawing.Size(85, 24)
        Me.MnuConsultar.Text = "Consultar"
        '
        'xTabs
        '
        Me.xTabs.Appearance = System.Windows.Forms.TabAppearance.Buttons
        Me.xTabs.Controls.Add(Me.xCCFB_CG)
        Me.xTabs.Controls.Add(Me.xCCFB_ESP)
        Me.xTabs.Controls.Add(Me.xCitasSucs)
        Me.xTabs.Dock = System.Windows.Forms.DockStyle.Fill
        Me.xTabs.Location = New System.Drawing.Point(0, 108)
        Me.xTabs.Name = "xTabs"
        Me.xTabs.SelectedIndex = 0
        Me.xTabs.Size = New System.Drawing.Size(1322, 652)
        Me.xTabs.TabIndex = 2
        '
        'xCCFB_CG
        '
        Me.xCCFB_CG.BackColor = System.Drawing.Color.DarkGray
        Me.xCCFB_CG.Controls.Add(Me.xLista)
        Me.xCCFB_CG.Location = New System.Drawing.Point(4, 28)
        Me.xCCFB_CG.Name = "xCCFB_CG"
        Me.xCCFB_CG.Padding = New System.Windows.Forms.Padding(3)
        Me.xCCFB_CG.Size = New System.Drawing.Size(1314, 622)
        Me.xCCFB_CG.TabIndex = 0
        Me.xCCFB_CG.Text = "CC-FB Consulta Gral"
        '
        'xLista
        '
        Me.xLista.AllowUserToAddRows = False
        Me.xLista.AllowUserToDeleteRows = False
        Me.xLista.AllowUserToResizeColumns = False
        Me.xLista.AllowUserToResizeRows = False
        Me.xLista.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.xLista.BackgroundColor = System.Drawing.Color.DarkGray
        Me.xLista.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.xLista.Dock = System.Windows.Forms.DockStyle.Fill
        Me.xLista.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.xLista.Location = New System.Drawing.Point(3, 3)
        Me.xLista.Name = "xLista"
        Me.xLista.ReadOnly = True
        Me.xLista.RowHeadersVisible = False
        Me.xLista.RowHeadersWidth = 51
        Me.xLista.RowTemplate.Height = 24
        Me.xLista.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.xLista.Size = New System.Drawing.Size(1308, 616)
        Me.xLista.TabIndex = 12
        '
        'xCCFB_ESP
        '
        Me.xCCFB_ESP.BackColor = System.Drawing.Color.DarkGray
        Me.xCCFB_ESP.Controls.Add(Me.xLista2)
        Me.xCCFB_ESP.Location = New System.Drawing.Point(4, 28)
        Me.xCCFB_ESP.Name = "xCCFB_ESP"
        Me.xCCFB_ESP.Padding = New System.Windows.Forms.Padding(3)
        Me.xCCFB_ESP.Size = New System.Drawing.Size(1314, 622)
        Me.xCCFB_ESP.TabIndex = 1
        Me.xCCFB_ESP.Text = "CC-FF Especialidades"
        '
        'xLista2
        '
        Me.xLista2.AllowUserToAddRows = False
        Me.xLista2.AllowUserToDeleteRows = False
        Me.xLista2.AllowUserToResizeColumns = False
        Me.xLista2.AllowUserToResizeRows = False
        Me.xLista2.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.xLista2.BackgroundColor = System.Drawing.Color.DarkGray
        Me.xLista2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.xLista2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.xLista2.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.xLista2.Location = New System.Drawing.Point(3, 3)
        Me.xLista2.Name = "xLista2"
        Me.xLista2.ReadOnly = True
        Me.xLista2.RowHeadersVisible = False
        Me.xLista2.RowHeadersWidth = 51
        Me.xLista2.RowTemplate.Height = 24
        Me.xLista2.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.xLista2.Size = New System.Drawing.Size(1308, 616)
        Me.xLista2.TabIndex = 13
        '
        'xCitasSucs
        '
        Me.xCitasSucs.BackColor = System.Drawing.Color.DarkGray
        Me.xCitasSucs.Controls.Add(Me.DataGridView1)
        Me.xCitasSucs.Location = New System.Drawing.Point(4, 28)
        Me.xCitasSucs.Name = "xCitasSucs"
        Me.xCitasSucs.Size = New System.Drawing.Size(1314, 620)
        Me.xCitasSucs.TabIndex = 2
        Me.xCitasSucs.Text = "Citas por Sucursal"
        '
        'xStatusBar
        '
        Me.xStatusBar.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.xStatusBar.Location = New System.Drawing.Point(0, 738)
        Me.xStatusBar.Name = "xStatusBar"
        Me.xStatusBar.Size = New System.Drawing.Size(1322, 22)
        Me.xStatusBar.TabIndex = 3
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.AllowUserToResizeColumns = False
        Me.DataGridView1.AllowUserToResizeRows = False
        Me.DataGridView1.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.DataGridView1.BackgroundColor = System.Drawing.Color.DarkGray
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView1.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.DataGridView1.Location = New System.Drawing.Point(0, 0)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.RowHeadersVisible = False
        Me.DataGridView1.RowHeadersWidth = 51
        Me.DataGridView1.RowTemplate.Height = 24
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1.Size = New System.Drawing.Size(1314, 620)
        Me.DataGridView1.TabIndex = 14
        '
        'FrmReporteCitas
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DarkGray
        Me.ClientSize = New System.Drawing.Size(1322, 760)
        Me.Controls.Add(Me.xStatusBar)
        Me.Controls.Add(Me.xTabs)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.xMenuBar)
        Me.MainMenuStrip = Me.xMenuBar
        Me.Name = "FrmReporteCitas"
        Me.Text = "SCORE"
        Me.Panel1.ResumeLayout(False)
        Me.xMenuBar.ResumeLayout(False)
        Me.xMenuBar.PerformLayout()
        Me.xTabs.ResumeLayout(False)
        Me.xCCFB_CG.ResumeLayout(False)
        CType(Me.xLista, System.ComponentModel.ISupportInitialize).EndInit()
        Me.xCCFB_ESP.ResumeLayout(False)
        CType(Me.xLista2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.xCitasSucs.ResumeLayout(False)
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents xMenuBar As MenuStrip
    Friend WithEvents Panel1 As Panel
    Friend WithEvents xTabs As TabControl
    Friend WithEvents xCCFB_CG As TabPage
    Friend WithEvents xCCFB_ESP As TabPage
    Friend WithEvents xCitasSucs As TabPage
    Friend WithEvents xStatusBar As StatusStrip
    Friend WithEvents xLista As DataGridView
    Friend WithEvents xLista2 As DataGridView
    Friend WithEvents xFecha As DateTimePicker
    Friend WithEvents MnuSalir As ToolStripMenuItem
    Friend WithEvents MnuConsultar As ToolStripMenuItem
    Friend WithEvents DataGridView1 As DataGridView
End Class
