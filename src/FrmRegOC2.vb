Imports System.ComponentModel
Imports System.Data.SqlClient

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmRegOC2
    Inherits System.Windows.Forms.Form

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend lets any code in the same assembly reach these controls directly, and WithEvents
    ''' means any method declared with Handles on one of these fields stays bound to whatever
    ''' control the field currently holds: assigning a new control moves those handlers to it, and
    ''' setting the field to Nothing detaches them.
    ''' </summary>
    Friend WithEvents btnActualizarped As Button
    Friend WithEvents txtobservaped As TextBox
    Friend WithEvents TxtObservOC As TextBox
    Friend WithEvents Label16 As Label
    Friend WithEvents BtnAgregar As Button
    Friend WithEvents BtnOrdenes As Button
    Friend WithEvents BtnCopiar As Button
    Friend WithEvents Label17 As Label
    Friend WithEvents TxtPSinIgv As TextBox
    ''' <summary>
    ''' The seven unsuffixed columns from here through importe share base names with the set
    ''' starting at dtp_id1. Because Visual Basic identifiers ignore case, CantComp and cantcomp1
    ''' differ only by the suffix.
    ''' </summary>
    Friend WithEvents dtp_id As DataGridViewTextBoxColumn
    Friend WithEvents articulo As DataGridViewTextBoxColumn
    Friend WithEvents cantsol As DataGridViewTextBoxColumn
    Friend WithEvents CantComp As DataGridViewTextBoxColumn
    Friend WithEvents precio As DataGridViewTextBoxColumn
    Friend WithEvents estadodetalle As DataGridViewTextBoxColumn
    Friend WithEvents importe As DataGridViewTextBoxColumn
    Friend WithEvents Label18 As Label
    Friend WithEvents TxtAdministrador As TextBox
    Friend WithEvents Label19 As Label
    Friend WithEvents TxtFin As TextBox
    Friend WithEvents TxtInicio As TextBox
    Friend WithEvents BtnEliminarArt As Button
    ''' <summary>
    ''' Declaring a grid field next to column fields does not link them. A column belongs to a grid
    ''' only once it has been added to that grid's Columns collection.
    ''' </summary>
    Friend WithEvents DgvDetallePedido As DataGridView
    ''' <summary>
    ''' This eleven-column set overlaps the oc_id and oc_id2 sets in fechasol, CCostos, Unidad,
    ''' NomTaller, Estado and importancia. Only this set carries nrocompra, Placa, EmpSol, TPedido
    ''' and DtFormaPago.
    ''' </summary>
    Friend WithEvents nrocompra As DataGridViewTextBoxColumn
    Friend WithEvents fechasol As DataGridViewTextBoxColumn
    Friend WithEvents CCostos As DataGridViewTextBoxColumn
    Friend WithEvents Unidad As DataGridViewTextBoxColumn
    Friend WithEvents Placa As DataGridViewTextBoxColumn
    Friend WithEvents EmpSol As DataGridViewTextBoxColumn
    Friend WithEvents NomTaller As DataGridViewTextBoxColumn
    Friend WithEvents Estado As DataGridViewTextBoxColumn
    Friend WithEvents importancia As DataGridViewTextBoxColumn
    Friend WithEvents TPedido As DataGridViewTextBoxColumn
    Friend WithEvents DtFormaPago As DataGridViewTextBoxColumn
    Friend WithEvents DgvCAutorizada As DataGridView
    Friend WithEvents Label20 As Label
    Friend WithEvents TxtDetPago As TextBox
    ''' <summary>
    ''' These twelve columns match the oc_id2 set one for one, except that this set has DescribeOC
    ''' where that one has usuarioLog2. The suffixes here are uneven: oc_id, NroPedido, Locallog and
    ''' Monto have none, and Estado11 has a double one. Appending a digit to an oc_id2 name
    ''' therefore does not reliably yield its counterpart here.
    ''' </summary>
    Friend WithEvents oc_id As DataGridViewTextBoxColumn
    Friend WithEvents NroPedido As DataGridViewTextBoxColumn
    Friend WithEvents fechasol1 As DataGridViewTextBoxColumn
    Friend WithEvents CCostos1 As DataGridViewTextBoxColumn
    Friend WithEvents Unidad1 As DataGridViewTextBoxColumn
    Friend WithEvents Proveedor1 As DataGridViewTextBoxColumn
    Friend WithEvents NomTaller1 As DataGridViewTextBoxColumn
    Friend WithEvents Estado11 As DataGridViewTextBoxColumn
    Friend WithEvents importancia1 As DataGridViewTextBoxColumn
    Friend WithEvents DescribeOC As DataGridViewTextBoxColumn
    Friend WithEvents Locallog As DataGridViewTextBoxColumn
    Friend WithEvents Monto As DataGridViewTextBoxColumn
    ''' <summary>
    ''' Column names repeat with a numeric suffix because every designer column is a field of this
    ''' one class, and field names must be unique within it.
    ''' </summary>
    Friend WithEvents oc_id2 As DataGridViewTextBoxColumn
    Friend WithEvents NroPedido2 As DataGridViewTextBoxColumn
    Friend WithEvents fechasol2 As DataGridViewTextBoxColumn
    Friend WithEvents CCostos2 As DataGridViewTextBoxColumn
    Friend WithEvents Unidad2 As DataGridViewTextBoxColumn
    Friend WithEvents Proveedor2 As DataGridViewTextBoxColumn
    Friend WithEvents NomTaller2 As DataGridViewTextBoxColumn
    Friend WithEvents Estado2 As DataGridViewTextBoxColumn
    Friend WithEvents importancia2 As DataGridViewTextBoxColumn
    Friend WithEvents usuarioLog2 As DataGridViewTextBoxColumn
    Friend WithEvents Locallog2 As DataGridViewTextBoxColumn
    Friend WithEvents Monto2 As DataGridViewTextBoxColumn
    ''' <summary>
    ''' This set has art_id1, which the unsuffixed set starting at dtp_id has no counterpart for.
    ''' </summary>
    Friend WithEvents dtp_id1 As DataGridViewTextBoxColumn
    Friend WithEvents Articulo1 As DataGridViewTextBoxColumn
    Friend WithEvents cantsol1 As DataGridViewTextBoxColumn
    Friend WithEvents cantcomp1 As DataGridViewTextBoxColumn
    Friend WithEvents precio1 As DataGridViewTextBoxColumn
    Friend WithEvents estadodetalle1 As DataGridViewTextBoxColumn
    Friend WithEvents importe1 As DataGridViewTextBoxColumn
    Friend WithEvents art_id1 As DataGridViewTextBoxColumn
    Friend WithEvents BtnVerPed As Button
    Friend WithEvents TxtVerPed As TextBox

    ''' <summary>
    ''' Dim at class level declares Private instance fields. They are visible to every part of this
    ''' partial class but not to other types, and each open form keeps its own copies. cad holds
    ''' Nothing until code assigns it.
    ''' </summary>
    Dim cad As String
    ''' <summary>
    ''' Both Booleans are declared in one statement with a shared type. They start as False on each
    ''' new form instance, so any read before an assignment sees False.
    ''' </summary>
    Dim xnew, asigna As Boolean

End Class
