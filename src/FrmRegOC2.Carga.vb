' Loading the form passes two queries to cls.LlenarCBO for the supplier and payment-method combos,
' then calls VerPedido with "PEDIDO".
Imports System.Data.SqlClient
Imports Newtonsoft.Json
Imports System.Drawing.Printing
Imports Microsoft.Reporting.WinForms
Imports System.Net.Mail
Imports System.Data.OleDb
Imports System.Math
Partial Public Class FrmRegOC2
    Inherits System.Windows.Forms.Form

    Private Sub FrmRegCompra_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Only suppliers marked 'Activo' are selected; cad is reused, so each query must be set
        ' just before its own LlenarCBO call.
        cad = "Select prov_nombre from Proveedores where prov_estado='Activo' ORDER BY PROV_NOMBRE"
        cls.LlenarCBO(CboProveedor, cad)
        cad = "Select forma_nombre from FormaPago"
        cls.LlenarCBO(CboFormaPago, cad)
        VerPedido("PEDIDO")

    End Sub


End Class
