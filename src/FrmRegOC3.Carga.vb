' Fills the supplier combo with active suppliers sorted by name when the form loads, then lists
' the current user's orders in state PEDIDO. VerPedido picks one of six query texts by the
' form-level xlocal and the requested state. It stores the text in the shared field cad and hands
' it to cls to fill DgvPedidos, then calls pintarimportancia. Because cad is overwritten by each
' query, a query must be used before the next one is built.
Partial Public Class FrmRegOC3
    Inherits System.Windows.Forms.Form

    Private Sub FrmRegOC3_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        cad = ("Select prov_nombre from Proveedores where prov_estado='Activo' ORDER BY PROV_NOMBRE")
        cls.LlenarCBO(CboProveedor, cad)
        Call VerPedido("PEDIDO", xlocal)
    End Sub
    Private Sub VerPedido(estado As String, local As String)
        buscaunica = False
        ' Logistica sees the user's orders from every workshop, while any other xlocal value
        ' limits rows to NomTaller equal to it.
        If xlocal = "Logistica" Then
            Select Case estado
                Case Is = "PEDIDO"
                    ' PEDIDO also matches any estado that begins with PENDIENTE. Single quotes in
                    ' the user name are doubled so the literal stays closed.
                    cad = ("Select top 1000 ped_id, fechasol, CCostos, Unidad, Placa, NomTaller, EmpSol, estado, importancia, TPedido, DTFormaPago from v_Pedidos where UsuarioSol='" & Replace(Xus, "'", "''") & "' and (estado='" & estado & "' or estado LIKE 'PENDIENTE%') order by 1 desc")

                Case Is = "AUTORIZADO"
                    ' The second column becomes FechaAutoriza, newest first, with ties broken by
                    ' ped_id descending.
                    cad = ("Select top 1000 ped_id, FechaAutoriza, CCostos, Unidad, Placa, NomTaller, EmpSol, estado, importancia, TPedido, DTFormaPago from v_Pedidos where UsuarioSol='" & Replace(Xus, "'", "''") & "' and  estado='" & estado & "' order by FechaAutoriza desc,1 desc")

                Case Else
                    ' Other states match exactly, and every variant returns at most 1000 rows.
                    cad = ("Select top 1000 ped_id, fechasol, CCostos, Unidad, Placa, NomTaller, EmpSol, estado, importancia, TPedido, DTFormaPago from v_Pedidos where UsuarioSol='" & Replace(Xus, "'", "''") & "' and  estado='" & estado & "' order by 1 desc")
            End Select
        Else
            Select Case estado
                Case Is = "PEDIDO"
                    cad = ("Select top 1000 ped_id, fechasol, CCostos, Unidad, Placa, NomTaller, EmpSol, estado, importancia, TPedido, DTFormaPago from v_Pedidos where UsuarioSol='" & Replace(Xus, "'", "''") & "' and NomTaller='" & Replace(xlocal, "'", "''") & "' and (estado='" & estado & "' or estado LIKE 'PENDIENTE%') order by 1 desc")

                Case Is = "AUTORIZADO"
                    cad = ("Select top 1000 ped_id, FechaAutoriza, CCostos, Unidad, Placa, NomTaller, EmpSol, estado, importancia, TPedido, DTFormaPago from v_Pedidos where UsuarioSol='" & Replace(Xus, "'", "''") & "' and NomTaller='" & Replace(xlocal, "'", "''") & "' and estado='" & estado & "' order by FechaAutoriza desc,1 desc")

                Case Else
                    cad = ("Select top 1000 ped_id, fechasol, CCostos, Unidad, Placa, NomTaller, EmpSol, estado, importancia, TPedido, DTFormaPago from v_Pedidos where UsuarioSol='" & Replace(Xus, "'", "''") & "' and NomTaller='" & Replace(xlocal, "'", "''") & "' and estado='" & estado & "' order by 1 desc")
            End Select
        End If
        cls.LLenarGridview(DgvPedidos, cad)

        ' Runs after each grid refill.
        Call pintarimportancia()
    End Sub
End Class
