Option Strict Off
Option Explicit On

'''<summary>
'''Typed DataSet of the purchase order report (frmRepOC, Report2.rdlc): the lines of one order.
'''</summary>
Public Class DataSetOC
    Inherits Global.System.Data.DataSet

    Public Sub New()
        MyBase.New
        Me.DataSetName = "DataSetOC"
        ' The name "DataSetOC" is set first, and this is the only table added.
        MyBase.Tables.Add(New V_DTPedidosDataTable())
    End Sub

    Public ReadOnly Property V_DTPedidos() As V_DTPedidosDataTable
        Get
            ' This name must match "V_DTPedidos" passed to MyBase.New below. Otherwise Tables
            ' returns Nothing and so does this property.
            Return CType(MyBase.Tables("V_DTPedidos"), V_DTPedidosDataTable)
        End Get
    End Property

    Public Class V_DTPedidosDataTable
        Inherits Global.System.Data.DataTable

        Public Sub New()
            MyBase.New("V_DTPedidos")
            Me.Columns.Add("dtp_id", GetType(Integer))
            Me.Columns.Add("ped_id", GetType(Integer))
            Me.Columns.Add("NroOc", GetType(Integer))
            Me.Columns.Add("art_id", GetType(Integer))
            Me.Columns.Add("Articulo", GetType(String))
            Me.Columns.Add("cantsol", GetType(Decimal))
            Me.Columns.Add("cantcomp", GetType(Decimal))
            Me.Columns.Add("Precio", GetType(Decimal))
            ' Neither importe nor estadodetalle is computed here. Unlike cantsol, cantcomp and
            ' Precio, their values must be supplied by whatever fills the table.
            Me.Columns.Add("importe", GetType(Decimal))
            Me.Columns.Add("estadodetalle", GetType(String))
        End Sub
    End Class
End Class
