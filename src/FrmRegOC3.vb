Imports System.Data.SqlClient
<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class FrmRegOC3
    Inherits System.Windows.Forms.Form

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Holds the form's control references: text boxes for order and payment data, a payment-method
    ''' combo box, two currency radio buttons, a detail panel, several buttons, three grids with
    ''' their text columns, and a few private state fields. Every control field is declared
    ''' WithEvents, so any handler whose Handles clause names a field is wired to whatever object
    ''' that field currently holds. Assigning a new control to such a field moves those handlers
    ''' onto the new object. Friend access lets any code in the same assembly reach these controls
    ''' directly.
    ''' </summary>
    Friend WithEvents TxtNroCuotas As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TxtDetFrmPago As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    ''' <summary>
    ''' A TextBox's Text is a String and reads as an empty string when the box is empty, so code
    ''' that turns TxtNroPedido into a number must handle that case first, because CInt and
    ''' Integer.Parse throw on it.
    ''' </summary>
    Friend WithEvents TxtNroPedido As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' RadioButtons that share one parent container act as a group, so checking OptSoles clears
    ''' OptDolar and the reverse; moving either into a different container breaks that pairing.
    ''' </summary>
    Friend WithEvents OptSoles As System.Windows.Forms.RadioButton
    Friend WithEvents OptDolar As System.Windows.Forms.RadioButton
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents CboFormaPago As System.Windows.Forms.ComboBox
    Friend WithEvents PnlDetalle1 As System.Windows.Forms.Panel
    Friend WithEvents BtnEliminarArt As System.Windows.Forms.Button
    Friend WithEvents LblDTPID As System.Windows.Forms.Label
    Friend WithEvents BtnCerrarPnl As System.Windows.Forms.Button
    Friend WithEvents DgvDetPedTotal As System.Windows.Forms.DataGridView
    ''' <summary>
    ''' These columns are separate objects from the unnumbered and suffix-2 ones above, even where
    ''' the header text matches. Renaming one does not rename its counterparts.
    ''' </summary>
    Friend WithEvents dtp_id1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Articulo1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cantsol1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cantcomp1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents precio1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents estadodetalle1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents importe1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents art_id1 As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' A Handles clause must name the field exactly as spelled, so renaming BtnResgistrados or any
    ''' sibling button means updating every Handles clause that refers to it, or the build fails.
    ''' </summary>
    Friend WithEvents BtnFacturados As System.Windows.Forms.Button
    Friend WithEvents BtnResgistrados As System.Windows.Forms.Button
    Friend WithEvents BtnAutorizados As System.Windows.Forms.Button
    Friend WithEvents BtnOC As System.Windows.Forms.Button
    Friend WithEvents BtnCotizados As System.Windows.Forms.Button
    Friend WithEvents BtnPedidos As System.Windows.Forms.Button
    Friend WithEvents BtnTodos As System.Windows.Forms.Button
    ''' <summary>
    ''' The column fields that follow are only references, and the order of these declarations does
    ''' not set the order in which DgvCompras shows its columns; that order comes from the grid's
    ''' Columns collection and each column's DisplayIndex.
    ''' </summary>
    Friend WithEvents DgvCompras As System.Windows.Forms.DataGridView
    Friend WithEvents oc_id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NroPedido As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents fechasol1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CCostos1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Unidad1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Proveedor1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NomTaller1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Estado11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents importancia1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DescribeOC As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Locallog As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Monto As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' Like DgvCompras, DgvPedidos is declared WithEvents, so cell or selection handlers attach
    ''' through a Handles clause that names it. The column fields nrocompra through DtFormaPago are
    ''' separate objects from the DgvCompras columns, so changing one grid's columns leaves the
    ''' other grid unchanged.
    ''' </summary>
    Friend WithEvents DgvPedidos As System.Windows.Forms.DataGridView
    Friend WithEvents nrocompra As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents fechasol As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CCostos As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Unidad As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Placa As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EmpSol As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NomTaller As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Estado As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents importancia As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TPedido As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DtFormaPago As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgvDetallePedido As System.Windows.Forms.DataGridView

    ''' <summary>
    ''' A String field starts as Nothing, not "". The = operator treats Nothing as equal to "", but
    ''' a member call such as Length or Trim on it throws NullReferenceException.
    ''' </summary>
    Dim cad As String
    ''' <summary>
    ''' In VB.NET all three names take the Boolean type, not only the last one, and each starts as
    ''' False until code sets it.
    ''' </summary>
    Dim xnew As Boolean
    Dim asigna As Boolean
End Class
