' Declares the form's menu items, timer, tabs, filter controls, grid and buttons as WithEvents
' fields, so handlers in the rest of the partial class can attach with Handles clauses.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmAgDetalle
    Inherits System.Windows.Forms.Form

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' Friend WithEvents fields can be reached from anywhere in the assembly, and assigning a new
    ''' control to one moves its Handles-bound handlers to that control.
    ''' </summary>
    Friend WithEvents PromesasPagoToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents xtimer As Timer
    Friend WithEvents VerDisponiblesToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents TabMostrar As TabControl
    Friend WithEvents PageScore As TabPage
    Friend WithEvents PageEspecs As TabPage
    Friend WithEvents pFiltros As Panel
    Friend WithEvents xMostrarDisp As Button
    Friend WithEvents xDispClinica As ComboBox
    Friend WithEvents Label18 As Label
    Friend WithEvents xDisponiblesLista As DataGridView
    Friend WithEvents xDispFechainicial As DateTimePicker
    Friend WithEvents Label16 As Label
    Friend WithEvents xDispFechaFinal As DateTimePicker
    Friend WithEvents Label19 As Label
    Friend WithEvents Label21 As Label
    Friend WithEvents xDispEspecialidad As ComboBox
    Friend WithEvents Label17 As Label
    Friend WithEvents xDispEspecialista As ComboBox
    Friend WithEvents Label20 As Label
    Friend WithEvents xReporteNoAsiste As Button
    Friend WithEvents ENVIARCONFIRMACIÓNWAToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents CapacidadDisponiblesToolStripMenuItem As ToolStripMenuItem

    ''' <summary>
    ''' These public fields have no initializer, so vFecha starts as Date.MinValue and gsEditando as
    ''' Nothing until code assigns them.
    ''' </summary>
    Public vFecha As Date
    Public gsEditando As String
    ''' <summary>
    ''' Dim at class level makes this field private, and it starts as False.
    ''' </summary>
    Dim UsaTimer As Boolean

End Class
