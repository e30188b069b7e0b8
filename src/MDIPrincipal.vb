Imports System.Drawing.Printing
Imports System.ComponentModel
Imports System
Imports System.Data.SqlClient

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class MDIPrincipal
    Inherits System.Windows.Forms.Form

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Declares, for the main MDI form, the controls that the rest of the class builds and handles:
    ''' five text columns for a DataGridView, two buttons and a set of menu items. Each field is
    ''' Friend WithEvents. Any method in the class with a matching Handles clause is therefore
    ''' attached to a control's events when code of the class assigns the field, and detached again
    ''' if the field is reassigned or set to Nothing. All fields stay Nothing until that assignment
    ''' runs, so reading them earlier fails.
    ''' </summary>
    Friend WithEvents Comentario As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' A text box column shows each cell's formatted value as text, and it edits the cell in a text
    ''' box.
    ''' </summary>
    Friend WithEvents Diagnostico As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LocalTaller As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Modelo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Estado As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' Clicks reach only Handles clauses that name this field. If a new Button is assigned here,
    ''' those handlers move to the new instance, and the old button no longer calls them.
    ''' </summary>
    Friend WithEvents btnImprimirOT As System.Windows.Forms.Button
    ''' <summary>
    ''' Friend lets other code in the same assembly read or toggle these items, for example through
    ''' Enabled or Visible. Only this class's Handles clauses attach to their events through
    ''' WithEvents.
    ''' </summary>
    Friend WithEvents LogísticaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents KardexPromedioToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClientesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CostosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents KardexSaldosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MovimientoInventarioToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CuentasSistContableToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents KardexCostoDeVentaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ConsultaComprasToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TipoDeCambioToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SalidaDeRepuestoEnGeneralToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Tolerancia0ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LocalesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UsuariosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ConsultasToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RegistrarComprasToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RegistrosDeGastosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AdministracionToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReporteDeGatosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReporteDeComprasTallerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToleranciaCeroToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RegLiquidacionesAgenciaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnDespacho As System.Windows.Forms.Button
    Friend WithEvents ComprasPorUnidadToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CostoDeMantenimientoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' The order of these declarations does not set the order of the menu entries. That order comes
    ''' from the order in which the items are added to their parent's item collection.
    ''' </summary>
    Friend WithEvents GastosMensualesXUnidadToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Dim at class level is Private, so only code of this class, in any of its partial files, can
    ''' reach this table. It is Nothing until the class assigns it, so any read before that
    ''' assignment fails with a null reference.
    ''' </summary>
    Dim dbDataSet As DataTable

End Class
