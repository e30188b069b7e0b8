Option Strict Off
Option Explicit On

'''<summary>
'''Typed DataSet of the daily parts issue report of one warehouse (FrmSalidarepuestos, RepSalidaRptos.rdlc).
'''</summary>
Public Class DSetSalidaRptos
    Inherits Global.System.Data.DataSet

    Public Sub New()
        MyBase.New
        ' The name is set before the single table is added. The table can then be reached through
        ' Tables or through the typed property.
        Me.DataSetName = "DSetSalidaRptos"
        MyBase.Tables.Add(New V_SalidaRepuestosDataTable())
    End Sub

    Public ReadOnly Property V_SalidaRepuestos() As V_SalidaRepuestosDataTable
        Get
            ' The lookup is by name, so this string must equal the one given to MyBase.New in the
            ' table constructor. With a mismatch, Tables returns Nothing and so does the property.
            Return CType(MyBase.Tables("V_SalidaRepuestos"), V_SalidaRepuestosDataTable)
        End Get
    End Property

    Public Class V_SalidaRepuestosDataTable
        Inherits Global.System.Data.DataTable

        Public Sub New()
            MyBase.New("V_SalidaRepuestos")
            Me.Columns.Add("doc_id", GetType(Integer))
            Me.Columns.Add("Almacen", GetType(String))
            Me.Columns.Add("Fecha", GetType(Date))
            Me.Columns.Add("Bus", GetType(String))
            Me.Columns.Add("Placa", GetType(String))
            Me.Columns.Add("Cantidad", GetType(Decimal))
            Me.Columns.Add("Repuesto", GetType(String))
            Me.Columns.Add("Precio", GetType(Decimal))
            ' Importe is a plain column, not an expression over Cantidad and Precio, so whatever
            ' fills the table must supply it.
            Me.Columns.Add("Importe", GetType(Decimal))
        End Sub
    End Class
End Class
