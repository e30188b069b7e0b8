''' <summary>
''' Warehouse entry hub: lists the purchase orders waiting for their goods (AUTORIZADO) or their
''' invoice (REGISTRADO). FrmIngGuia, FrmIngFact and FrmValidacionPedido read the selected row:
''' column 0 Oc_id, column 1 NroPedido, and Proveedor, Monto, Tipomoneda by name.
''' </summary>
Public Class FrmIngAlmacen
    Private est1 As String = "AUTORIZADO", est2 As String = "REGISTRADO", est3 As String = "REGISTRADO"

    Private Sub FrmIngAlmacen_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        VerPedido(est1, est2, est3)
    End Sub

    Public Sub VerPedido(estado1 As String, estado2 As String, estado3 As String)
        est1 = estado1 : est2 = estado2 : est3 = estado3
        DgvPedidos.DataSource = LlenarTabla("Select Oc_id,NroPedido,FechaAutoriza,Proveedor,RucProv,Monto,Tipomoneda,FormaPago,Unidad,Placa,NomTaller,Guia,Estado" &
            " From V_Compras Where Estado In (@e1,@e2,@e3) Order by Oc_id desc", "@e1", estado1, "@e2", estado2, "@e3", estado3)
    End Sub

    ' True when the selected order is in the state the button works on.
    Private Function FilaEn(estado As String) As Boolean
        If DgvPedidos.CurrentRow IsNot Nothing AndAlso UCase("" & DgvPedidos.CurrentRow.Cells("Estado").Value) = estado Then Return True
        MsgBox("Seleccione una orden en estado " & estado, MsgBoxStyle.Information, "Ingreso a Almacen")
        Return False
    End Function

    Private Sub Abrir(frm As Form)
        frm.ShowDialog()
        ' Forms the dialog opened as its own (FrmIngFact's new list) go with it, as on Windows.
        For Each propia As Form In frm.OwnedForms
            propia.Dispose()
        Next
        frm.Dispose()
        VerPedido(est1, est2, est3)
    End Sub

    Private Sub BtnIngAlmacen_Click(sender As Object, e As EventArgs) Handles BtnIngAlmacen.Click
        If FilaEn("AUTORIZADO") Then Abrir(FrmIngGuia)
    End Sub

    Private Sub BtnIngFacturacion_Click(sender As Object, e As EventArgs) Handles BtnIngFacturacion.Click
        If FilaEn("REGISTRADO") Then Abrir(FrmIngFact)
    End Sub

    Private Sub BtnSustentar_Click(sender As Object, e As EventArgs) Handles BtnSustentar.Click
        If FilaEn("AUTORIZADO") Then Abrir(FrmValidacionPedido)
    End Sub

    Private Sub BtnActualizar_Click(sender As Object, e As EventArgs) Handles BtnActualizar.Click
        VerPedido(est1, est2, est3)
    End Sub

    Private Sub BtnCerrar_Click(sender As Object, e As EventArgs) Handles BtnCerrar.Click
        Close()
    End Sub
End Class
