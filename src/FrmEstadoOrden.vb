''' <summary>
''' Shows up to 100 of the newest orders from the v_Pedidos view in DgvPedidos and lets the user
''' filter them by status, a request-date range, an order number or a plate. Every handler builds a
''' SELECT into the shared cad field and passes it to cls.LLenarGridview to fill the grid. Listings
''' with the full 18-column layout are then recoloured by pintarimportancia, which reads cells by
''' position. The order-number and plate searches use different column layouts and skip the
''' recolouring.
''' </summary>
Public Class FrmEstadoOrden
    ''' <summary>
    ''' Database helper that every query on this form goes through to fill DgvPedidos.
    ''' </summary>
    Private cls As New clsBd
    Dim cad As String
    Dim xnew As Boolean

    Dim finicio As String
    Dim ffin As String
    Dim frango As String

#Region "Procedimientos"
    ''' <summary>
    ''' Initial unfiltered listing, run from Load. The sort puts the newest request date first and
    ''' uses column 1 (ped_id) descending to break ties within the same date.
    ''' </summary>
    Private Sub cargarpedidos()
        ' Orden 
        '-descendente
        cad = "Select top 100 ped_id," &
            "fechasol,ccostos,unidad,placa,nomtaller,empsol,estado,importancia,usuariosol, fechaorden," &
            "Proveedor, RucProv, FormaPago, Tipomoneda, DTFormapago,NroCompra,TPedido from v_Pedidos order by fechasol desc,1 desc"

        cls.LLenarGridview(DgvPedidos, cad)

        pintarimportancia()
    End Sub

    Private Sub pintarimportancia()
        For Each fila As DataGridViewRow In DgvPedidos.Rows
            ' Index 8 is importancia. Any value other than the three listed leaves the row's text
            ' colour as it is.
            If fila.Cells(8).Value = "Normal" Then
                fila.DefaultCellStyle.ForeColor = Color.Black
            ElseIf fila.Cells(8).Value = "Medio" Then
                fila.DefaultCellStyle.ForeColor = Color.ForestGreen
            ElseIf fila.Cells(8).Value = "Alto" Then
                fila.DefaultCellStyle.ForeColor = Color.Red
            End If
            ' Index 17 is TPedido. Every non-"Servicio" row is explicitly reset to white.
            If fila.Cells(17).Value = "Servicio" Then

                fila.DefaultCellStyle.BackColor = Color.LightCyan
            Else
                fila.DefaultCellStyle.BackColor = Color.White
            End If
        Next
    End Sub
#End Region

    Private Sub FrmEstadoOrden_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        cargarpedidos()
    End Sub

    ''' <summary>
    ''' The status filter always applies. The date range is added only while ChkFecha is ticked.
    ''' </summary>
    Private Sub VerPedido(estado As String)
        'Cargar Pedidos
        If ChkFecha.Checked = True Then
            finicio = Format(DtpInicio.Value, "yyyyMMdd")
            ffin = Format(DtpFin.Value, "yyyyMMdd")
            ' Both bounds are inclusive yyyyMMdd strings. For example, 5 to 12 March 2024 gives
            ' fechasol>='20240305' and fechasol<='20240312'.
            frango = "(fechasol>='" & finicio & "' and fechasol<='" & ffin & "')"
            cad = "Select top 100 ped_id," &
            "fechasol,ccostos,unidad,placa,nomtaller,empsol,estado,importancia,usuariosol, fechaorden," &
                "Proveedor, RucProv, FormaPago, Tipomoneda, DTFormapago,NroCompra,TPedido from v_Pedidos where estado='" & estado & "' and " & frango & " order by fechasol desc,1 desc"

        Else
            cad = "Select top 100 ped_id," &
                "fechasol,ccostos,unidad,placa,nomtaller,empsol,estado,importancia,usuariosol, fechaorden," &
                "Proveedor, RucProv, FormaPago, Tipomoneda, DTFormapago,NroCompra,TPedido from v_Pedidos where estado='" & estado & "' order by fechasol desc,1 desc"

        End If

        cls.LLenarGridview(DgvPedidos, cad)
        pintarimportancia()
    End Sub

    Private Sub BtnPedido_Click(sender As Object, e As EventArgs) Handles BtnPedido.Click
        VerPedido("PEDIDO")
    End Sub

    Private Sub BtnCotizado_Click(sender As Object, e As EventArgs) Handles BtnCotizado.Click
        VerPedido("COTIZACION")
    End Sub

    Private Sub BtnOC_Click(sender As Object, e As EventArgs) Handles BtnOC.Click
        VerPedido("OC")
    End Sub

    Private Sub BtnAutorizado_Click(sender As Object, e As EventArgs) Handles BtnAutorizado.Click
        VerPedido("AUTORIZADO")
    End Sub

    Private Sub BtnAnulado_Click(sender As Object, e As EventArgs) Handles BtnAnulado.Click
        ' LIKE with wildcards matches any status that contains ANULADO, not only an exact match.
        cad = "Select top 100 ped_id," &
                "fechasol,ccostos,unidad,placa,nomtaller,empsol,estado,importancia,usuariosol, fechaorden," &
                "Proveedor, RucProv, FormaPago, Tipomoneda, DTFormapago,NroCompra,TPedido from v_Pedidos where estado LIKE '%ANULADO%' order by fechasol desc,1 desc"

        cls.LLenarGridview(DgvPedidos, cad)
        pintarimportancia()
    End Sub

    Private Sub BtnTodos_Click(sender As Object, e As EventArgs) Handles BtnTodos.Click
        cad = "Select top 100 ped_id," &
            "fechasol,ccostos,unidad,placa,nomtaller,empsol,estado,importancia,usuariosol, fechaorden," &
            "Proveedor, RucProv, FormaPago, Tipomoneda, DTFormapago,NroCompra,TPedido from v_Pedidos order by fechasol desc,1 desc"

        cls.LLenarGridview(DgvPedidos, cad)
        pintarimportancia()
    End Sub

    ''' <summary>
    ''' The date pickers are usable only while ChkFecha is ticked, which matches when VerPedido
    ''' reads them.
    ''' </summary>
    Private Sub ChkFecha_CheckedChanged(sender As Object, e As EventArgs) Handles ChkFecha.CheckedChanged
        If ChkFecha.Checked = True Then
            DtpInicio.Enabled = True
            DtpFin.Enabled = True
        Else
            DtpInicio.Enabled = False
            DtpFin.Enabled = False
        End If
    End Sub

    Private Sub BtnBusPedido_Click(sender As Object, e As EventArgs) Handles BtnBusPedido.Click
        ' Val reads leading digits, so "12abc" gives 12 and non-numeric text gives 0, which shows
        ' the message instead of querying.
        Dim np As Integer = Val(TxtNPedido.Text)
        If np >= 1 Then

            ' Only AUTORIZADO orders are matched. The column order differs from the main listing,
            ' so pintarimportancia is not called here.
            cad = "Select top 100 ped_id,fechasol,NroCompra,fechaorden,estado,DTFormapago,Ccostos,unidad,placa,nomtaller,empsol,importancia,usuariosol,TPedido" &
                " from v_Pedidos where estado='AUTORIZADO' AND ped_id=" & np & " order by fechasol desc,1 desc"
            cls.LLenarGridview(DgvPedidos, cad)
        Else
            MsgBox("PEDIDO no Existe para su registro, Verifique sus Datos", MsgBoxStyle.Information, "Aviso de Advertencia")
        End If
    End Sub

    Private Sub BtnPlaca_Click(sender As Object, e As EventArgs) Handles BtnPlaca.Click
        Dim plac As String = TxtPlaca.Text.ToUpper
        Dim re As Integer = plac.ToString.IndexOf("-")

        ' A hyphen anywhere after the first character leaves the plate unchanged. Otherwise a
        ' hyphen is inserted after three characters, so "abc123" becomes "ABC-123". Shorter text
        ' is only uppercased.
        If re > 0 Then
            plac = plac.ToString
            TxtPlaca.Text = plac.ToString
        ElseIf plac.Length >= 3 Then
            plac = plac.ToString.Insert(3, "-")
            TxtPlaca.Text = plac.ToString
        Else
            TxtPlaca.Text = plac.ToString
        End If
        ' Single quotes in the plate are doubled so they stay inside the SQL string literal.
        cad = "Select top 100 ped_id,fechasol,estado,Ccostos,unidad,placa,nomtaller,empsol,importancia,usuariosol,TPedido,DTFormapago" &
             " from v_Pedidos where  placa='" & plac.Replace("'", "''") & "' order by fechasol desc,1 desc"
        cls.LLenarGridview(DgvPedidos, cad)
    End Sub
End Class
