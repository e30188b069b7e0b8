''' <summary>
''' Drives a purchase-order console with a master/detail flow. A status button, or the form load,
''' fills DgvPedidos with requests through the shared cad buffer and the cls helper. Selecting a
''' request fills DgvCompras with its orders, filtered by the mode in xprocompra. Selecting an order
''' fills the text boxes and DgvDetPedidos. Authorize, verify and void/restore buttons only record
''' the chosen action in xproceso and open PnlNotas, and BtnAceptar runs that action. Each action
''' updates Compras, PedidosTaller, ProvisionPagos and DTPEDIDOSTALLER and then reloads the pending
''' list. A second panel lists vehicles by days since their last fuel record and can export that
''' list to Excel.
''' </summary>
Public Class FrmConsultaOC
    ''' <summary>
    ''' Every query goes through this one cls instance, with the SQL text built in cad just before
    ''' each call.
    ''' </summary>
    Dim cls As New clsBd
    ''' <summary>
    ''' Shared SQL buffer that every method overwrites, so its value only matters between the
    ''' assignment and the cls call right after it.
    ''' </summary>
    Dim cad As String
    Dim xnew As Boolean
    ''' <summary>
    ''' Set by the three action buttons and read only by BtnAceptar_Click to pick Autorizar,
    ''' Verificar or Anulacion.
    ''' </summary>
    Dim xproceso As String = "AUTORIZAR"
    ''' <summary>
    ''' Chooses which estado DgvPedidos_SelectionChanged loads into DgvCompras: PENDIENTE maps to
    ''' 'OC', AUTORIZADO to 'AUTORIZADO' and ANULADO to 'ANULADO OC'.
    ''' </summary>
    Dim xprocompra As String = "PENDIENTE"
    ''' <summary>
    ''' True means Anulacion voids the order, and False means it restores one; only
    ''' BtnAnuladas_Click sets it to False.
    ''' </summary>
    Dim anular As Boolean
    Private Sub FrmConsultaOC_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Starts in pending mode, matching the initial xprocompra value of PENDIENTE.
        cargardgvpedido("OC", "PENDIENTE_OC")
        BtnAutorizar.Enabled = True
        BtnAnular.Enabled = True
        BtnVerificarOC.Enabled = True
        anular = True
        ' The 4 and 365 here match BtnVer_Click_1 and the export query, so all three use the same
        ' day window.
        vercombustible(4, 365)
        ' vercombustible already wrote this count to the label; it is read again here to decide
        ' the button's warning look.
        Dim cant As Integer = DgvCombustible.RowCount
        LblNroUnidades.Text = cant
        If cant > 0 Then
            BtnCombustible.BackColor = Color.Red
            BtnCombustible.ForeColor = Color.White
            BtnCombustible.Text = "Combustible Incompletos"
            ' The bounds are copied to TxtMin and TxtMax only when some vehicle is overdue;
            ' otherwise those boxes keep their designer values.
            TxtMin.Text = 4
            TxtMax.Text = 365
        Else
            BtnCombustible.BackColor = SystemColors.Control
            BtnCombustible.ForeColor = SystemColors.ControlText
            BtnCombustible.Text = "Ver Registros Combustible"
        End If


    End Sub
    ''' <summary>
    ''' Loads requests in either of two states. Passing the same value twice, as BtnAnuladas_Click
    ''' does with 'ANULADO OC', filters on a single state.
    ''' </summary>
    Private Sub cargardgvpedido(estado1 As String, estado2 As String)

        ' Rows with no amount or no installments are left out. The aliases ped_id and
        ' Observaciones are the column names that DgvPedidos_SelectionChanged reads back.
        cad = "select DISTINCT NroPedido as ped_id,Fechasol,FechaAutoriza,Sede as CCOSTOS,Unidad,Placa,NomTaller,usuarioLog  as Observaciones,Importancia,TPedido,NroCompra,Estado,Ccostos as Cliente from v_PedidosAutoriza where Monto > 0 and  NroCuotas > 0  and (estado='" & estado1 & "' OR estado='" & estado2 & "') order by fechasol desc"
        cls.LLenarGridview(DgvPedidos, cad)
    End Sub

    ''' <summary>
    ''' Lists each plate whose fuel records fall inside the inicio..fin day window, inclusive. It
    ''' shows the latest date in that window and how many days ago it was.
    ''' </summary>
    Private Sub vercombustible(inicio As Integer, fin As Integer)
        '' Cargar Combustible
        cad = "Select Placa,FORMAT(max(fecha),'dd/MM/yyyy') AS Fecha,DATEDIFF (DAY, max(fecha) ,SYSDATETIME() )  as Dias from V_Petroleo " & " Where DATEDIFF (DAY, fecha ,SYSDATETIME() ) between " & inicio & " and " & fin & " group by Placa order by dias"
        cls.LLenarGridview(DgvCombustible, cad)
        Dim ncant As Integer = DgvCombustible.RowCount
        LblNroUnidades.Text = ncant

    End Sub

    ''' <summary>
    ''' Like cargardgvpedido, but it also needs non-empty Sede and CCostos. The third state counts
    ''' only when FechaAutoriza is later than 1900-01-01.
    ''' </summary>
    Private Sub cargardgvpedidoauto(estado1 As String, estado2 As String, estado3 As String)
        cad = "select DISTINCT NroPedido as ped_id,Fechasol,FechaAutoriza,Sede as CCOSTOS,Unidad,Placa,NomTaller,usuarioLog  as Observaciones,Importancia,TPedido,NroCompra,Estado,Ccostos as Cliente from v_PedidosAutoriza where  Monto > 0 and  NroCuotas > 0 and Sede<>'' and CCostos<>'' and (estado='" & estado1 & "' OR estado='" & estado2 & "'   OR ( estado='" & estado3 & "' AND FechaAutoriza > '19000101'))  order by fechasol desc"
        cls.LLenarGridview(DgvPedidos, cad)
    End Sub


    ''' <summary>
    ''' Authorized view: authorizing again is disabled, but voiding and verifying stay available.
    ''' </summary>
    Private Sub BtnAutorizadas_Click(sender As Object, e As EventArgs) Handles BtnAutorizadas.Click
        BtnAnular.Text = "Anular OC:::"
        BtnAutorizar.Enabled = False
        BtnAnular.Enabled = True
        BtnVerificarOC.Enabled = True
        anular = True
        xprocompra = "AUTORIZADO"
        ' This query matches AUTORIZADO, PENDIENTE and dated PENDIENTE_OC requests. DgvCompras for
        ' a selected request will show only its AUTORIZADO orders, because xprocompra was set
        ' above.
        cargardgvpedidoauto("AUTORIZADO", "PENDIENTE", "PENDIENTE_OC")
    End Sub
    ''' <summary>
    ''' Authorizes either every order of the current request or only the selected order. It then
    ''' moves the request's state forward and reloads the lists. The note typed in PnlNotas reaches
    ''' it through TxtAdministrador.
    ''' </summary>
    Private Sub Autorizar()
        ''Validar si ya fue autorizado  en una consulta anterior
        If DgvCompras("Estado", DgvCompras.CurrentCell.RowIndex).Value = "AUTORIZADO" Then Exit Sub
        '' vALIDmE EL ROL PARA AUTORIZAR
        Dim xfechaautoriza As String = Format(DTFecOC.Value, "yyyyMMdd HH:mm")
        ' Quotes are doubled so the note can sit inside a SQL string literal.
        Dim xadministrador As String = Replace(TxtAdministrador.Text, "'", "''")
        ' Only these four uppercased xlocal values may authorize. Anulacion accepts the same list
        ' minus OPERACIONES.
        If UCase(xlocal) = "SISTEMAS" Or UCase(xlocal) = "GERENCIA" Or UCase(xlocal) = "ADMINISTRACION" Or UCase(xlocal) = "OPERACIONES" Then
            Dim rpta As MsgBoxResult
            ' OK/Cancel (1) Or Abort/Retry/Ignore (2) gives 3, which is the Yes/No/Cancel button
            ' set; 16 adds the critical icon. So the answer is vbYes, vbNo or vbCancel.
            rpta = MsgBox("Para autorizar todas las ordenes del pedido elija (SI)," + vbCrLf + vbCrLf + " Para solo autorizar la orden selecionada elija (NO) " _
                     + vbCrLf + vbCrLf + " Si aún no lo ha decido use (Cancelar) ", vbOKCancel Or vbAbortRetryIgnore Or vbCritical, "MENSAJE DE AUTORIZACION")
            If rpta = vbCancel Then Exit Sub
            If rpta = vbYes Then '' Autorizar todas las ordenes pendientes
                ' Walks every row in DgvCompras. The WHERE on OC_PED_ID = TxtNroPedido limits each
                ' update to orders of the displayed request.
                For Each row As DataGridViewRow In DgvCompras.Rows


                    Dim nocompra = CLng(row.Cells("oc_id").Value)
                    Dim xnovacion = CStr(row.Cells("formapago").Value)

                    ' The order's series is looked up first, because the correlative is assigned
                    ' per series from that series' current maximum.
                    Dim proveedor = cls.buscarDatostr("Select Oc_Serie From Compras where oc_id=" & nocompra)

                    ''Grabar datos del Admin para autorizar
                    Dim xusuario As Integer = xus_id
                    ' generarCodigo receives the series maximum. The number it returns is written
                    ' as OC_CORRELATIVO, so orders in one series share one sequence.
                    Dim nro As Integer = cls.generarCodigo("Select Max(Oc_Correlativo) from Compras where Oc_Serie='" & Replace(proveedor, "'", "''") & "'")
                    ' Writes state, note, authorization time, correlative and the authorizing user
                    ' in one statement. The three related tables follow with the same state.
                    cad = "UPDATE COMPRAS SET oc_ESTADO='AUTORIZADO',oc_locallog='" & xadministrador & "', oc_fechaautoriza='" & xfechaautoriza & "', OC_CORRELATIVO=" & nro & ", OC_empautoriza_id=" & xusuario & "  WHERE OC_PED_ID=" & Val(TxtNroPedido.Text) & " AND  oc_id=" & nocompra
                    cls.actualizaDato(cad)
                    ' The provision rows tied to this order through prov_origen_id take the same
                    ' AUTORIZADO state as the order.
                    cad = "UPDATE ProvisionPagos set prov_estado='AUTORIZADO' where prov_origen_id IN (SELECT OC_ID  FROM COMPRAS WHERE Oc_Id =" & nocompra & ")"
                    cls.actualizaDato(cad)
                    cad = "UPDATE DTPEDIDOSTALLER SET dtp_estado='AUTORIZADO' where dtp_oc=" & nocompra
                    cls.actualizaDato(cad)

                Next
            End If
            ' Same updates as the Yes branch, applied only to the order in the current row.
            If rpta = vbNo Then     '' Autorizar solo la OC selecionada 

                Dim nocompra = CLng(DgvCompras.CurrentRow.Cells("oc_id").Value)
                Dim xnovacion = CStr(DgvCompras.CurrentRow.Cells("formapago").Value)
                Dim proveedor = cls.buscarDatostr("Select Oc_Serie From Compras where oc_id=" & nocompra)
                ''Grabar datos del Admin para autorizar
                Dim xusuario As Integer = xus_id
                Dim nro As Integer = cls.generarCodigo("Select Max(Oc_Correlativo) from Compras where Oc_Serie='" & Replace(proveedor, "'", "''") & "'")
                cad = "UPDATE COMPRAS SET oc_ESTADO='AUTORIZADO',oc_locallog='" & xadministrador & "', oc_fechaautoriza='" & xfechaautoriza & "', OC_CORRELATIVO=" & nro & ", OC_empautoriza_id=" & xusuario & "  WHERE OC_PED_ID=" & Val(TxtNroPedido.Text) & " AND  oc_id=" & nocompra
                cls.actualizaDato(cad)
                cad = "UPDATE ProvisionPagos set prov_estado='AUTORIZADO' where prov_origen_id IN (SELECT OC_ID  FROM COMPRAS WHERE Oc_Id =" & nocompra & ")"
                cls.actualizaDato(cad)
                cad = "UPDATE DTPEDIDOSTALLER SET dtp_estado='AUTORIZADO' where dtp_oc=" & nocompra
                cls.actualizaDato(cad)
            End If
            '' Todos los casos continuar 
            ''
            cad = "Select Ped_Estado From PedidosTaller Where Ped_id=" & Val(TxtNroPedido.Text)
            Dim estped As String = cls.buscarDatostr(cad)
            ''actualizar pedidos
            If estped = "PENDIENTE_OC" Or estped = "PENDIENTE" Then
                ' PED_MONTO takes the request total shown in TxtMontoPedido, which Val reads up to
                ' its first non-numeric character.
                cad = "UPDATE PEDIDOSTALLER SET PED_ESTADO='PENDIENTE', PED_fechaautoriza='" & xfechaautoriza & "', PED_MONTO=" & Val(TxtMontoPedido.Text) & " WHERE PED_ID=" & Val(TxtNroPedido.Text)

            ElseIf estped = "OC" Then
                cad = "UPDATE PEDIDOSTALLER SET PED_ESTADO='AUTORIZADO', PED_fechaautoriza='" & xfechaautoriza & "', PED_MONTO=" & Val(TxtMontoPedido.Text) & " WHERE PED_ID=" & Val(TxtNroPedido.Text)


            End If
            cls.actualizaDato(cad)
            '' Grabar fechaaprobacion  compras
            Dim idx As Long = DgvCompras.CurrentRow.Index

            ' Reloading DgvPedidos fires its SelectionChanged, which rebuilds DgvCompras, so the
            ' saved index may no longer exist.
            cargardgvpedido("OC", "PENDIENTE_OC")
            ' An out-of-range index throws here, and the empty Catch leaves the default selection
            ' in place.
            Try
                DgvCompras.Rows(idx).Selected = True
                DgvCompras.CurrentCell = DgvCompras.Rows(idx).Cells(0)
            Catch ex As Exception

            End Try

            cargardgvdetpedido()
        Else
            MsgBox("USUARIO NO PERMITIDO PARA AUTORIZAR OC", vbCritical, "MENSAJE DE SEGURIDAD")
        End If

    End Sub
    ''' <summary>
    ''' Fills DgvDetPedidos with the lines of the order in DgvCompras' current cell, with price and
    ''' amount formatted using en-us number formatting.
    ''' </summary>
    Private Sub cargardgvdetpedido()
        Dim nronot As Long
        Try
            ' With no current cell, or an oc_id that cannot convert, this throws and control goes
            ' to the Catch.
            nronot = CLng(DgvCompras("oc_id", DgvCompras.CurrentCell.RowIndex).Value)
            cad = "Select cantcomp,Articulo,format(Precio,'N','en-us') as Precio,format(importe,'N','en-us') as importe from v_Dtpedidos where NroOc=" & nronot
            cls.LLenarGridview(DgvDetPedidos, cad)
            ''formato de tablas

            DgvDetPedidos.Columns("precio").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            DgvDetPedidos.Columns("importe").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

        Catch ex As Exception
            ' The fallback query keeps the same columns but selects only rows with a NULL order
            ' number, so the alignment lines below still find precio and importe.
            cad = "Select cantcomp,Articulo,format(Precio,'N','en-us') as Precio,format(importe,'N','en-us') as importe from v_Dtpedidos where NroOc IS NULL"

            cls.LLenarGridview(DgvDetPedidos, cad)
            ''formato de tablas

            DgvDetPedidos.Columns("precio").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            DgvDetPedidos.Columns("importe").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        End Try

    End Sub
    ''' <summary>
    ''' Inserts a PENDIENTE provision row for the current request. The header values come from the
    ''' first Compras row of that request.
    ''' </summary>
    Private Sub actualizaprovisionpagos(monto As Double)
        Dim idp As Long
        Dim fecha As String = Format(Now.Date, "yyyyMMdd")
        Dim oz As Long
        Dim nropedido = CLng(Val(TxtNroPedido.Text))
        ' The request number, turned into text, is stored as the provision's series value.
        Dim oser As String = nropedido
        Dim idproveedor As Long
        Dim formapago As Integer = 0
        Dim obs As String = ""
        Dim fverch As String = Format(Now.Date, "yyyyMMdd")
        Dim moneda As String
        Dim tipo As String = "Activo"
        Dim analitico As Integer = 0
        Dim canalitico As String = ""
        Dim dtsv As New DataTable
        cad = "SELECT oc_Ped_id, oc_tipomoneda, oc_prov_id,Oc_dtformapago FROM Compras where oc_ped_id=" & nropedido
        dtsv = cls.LlenarDT(cad)
        ' Columns are read by position in the order of the SELECT above. If the request has no
        ' Compras rows, Rows(0) throws.
        oz = dtsv.Rows(0).Item(0)
        moneda = dtsv.Rows(0).Item(1)
        idproveedor = dtsv.Rows(0).Item(2)
        obs = dtsv.Rows(0).Item(3)
        ' ISNULL makes an empty table give 0. generarCodigo turns that maximum into the id for the
        ' new row.
        cad = "Select ISNULL(Max(prov_id),0) from ProvisionPagos"
        idp = cls.generarCodigo(cad)
        ' The VALUES list is positional, so its order must match ProvisionPagos' column order
        ' exactly; text fields have their quotes doubled first.
        cad = "INSERT ProvisionPagos vALUES (" & idp & " , '" & fecha & "' , " & oz & " , '" & oser & "' , " & idproveedor & " , " & formapago & " ,'', '" & Replace(obs, "'", "''") & "' , '" & fverch & "' , '" & Replace(moneda, "'", "''") & "' , " & monto & ", '" & tipo & "' , " & analitico & " ,'" & canalitico & "','" & "PENDIENTE" & "',0,'','',0)"
        cls.actualizaDato(cad)


    End Sub

    ''' <summary>
    ''' Colors each DgvCompras row by the text in its ninth cell: Normal in black, Medio in orange,
    ''' Alto in red. Any other value leaves the row color unchanged.
    ''' </summary>
    Private Sub pintarimportancia()
        ''Pintarfila con text rojo

        For Each row As DataGridViewRow In DgvCompras.Rows

            If row.Cells(8).Value = "Normal" Then
                row.DefaultCellStyle.ForeColor = Color.Black
            ElseIf row.Cells(8).Value = "Medio" Then
                row.DefaultCellStyle.ForeColor = Color.Orange
            ElseIf row.Cells(8).Value = "Alto" Then
                row.DefaultCellStyle.ForeColor = Color.Red

            End If
        Next


    End Sub
    ''' <summary>
    ''' Pending view: all three actions are enabled, and voiding is restored as the default after
    ''' the voided view.
    ''' </summary>
    Private Sub BtnPendiente_Click(sender As Object, e As EventArgs) Handles BtnPendiente.Click
        BtnAnular.Text = "Anular OC:::"
        BtnAutorizar.Enabled = True
        BtnAnular.Enabled = True
        BtnVerificarOC.Enabled = True
        anular = True
        xprocompra = "PENDIENTE"
        cargardgvpedido("OC", "PENDIENTE_OC")

    End Sub

    ''' <summary>
    ''' Shows requests in OC, any state containing PENDIENTE, or AUTORIZADO, with every action
    ''' disabled. xprocompra is not changed, so DgvCompras keeps the last mode's filter.
    ''' </summary>
    Private Sub BtnTodas_Click(sender As Object, e As EventArgs) Handles BtnTodas.Click
        BtnAnular.Enabled = False
        BtnVerificarOC.Enabled = False
        BtnAutorizar.Enabled = False
        anular = True
        cad = " select DISTINCT NroPedido as ped_id,Fechasol,FechaAutoriza,Sede as CCOSTOS,Unidad,Placa,NomTaller,usuarioLog  as Observaciones,Importancia,TPedido,NroCompra,Estado,Ccostos as Cliente from v_PedidosAutoriza where  Monto > 0 and  NroCuotas > 0 and Sede<>'' and CCostos<>'' and ( estado='OC' OR estado LIKE '%PENDIENTE%' OR estado='AUTORIZADO') order by fechasol desc"
        cls.LLenarGridview(DgvPedidos, cad)
    End Sub

    Private Sub BtnCerrar_Click(sender As Object, e As EventArgs) Handles BtnCerrar.Click
        Close()
    End Sub

    ''' <summary>
    ''' Rebuilds the request-level fields and DgvCompras for the selected request. Any error is only
    ''' shown in a message box.
    ''' </summary>
    Private Sub DgvPedidos_SelectionChanged(sender As Object, e As EventArgs) Handles DgvPedidos.SelectionChanged
        Try
            TxtMontoPedido.Text = ""
            LblOT.Text = ""
            TxtDetalleOT.Text = ""
            TxtObservaciones.Text = ""
            ' Rebinding the grid can leave no current cell, and then all the cleared fields stay
            ' empty.
            If DgvPedidos.CurrentCell Is Nothing Then Exit Sub
            Dim xdato As Long = CLng(DgvPedidos("ped_id", DgvPedidos.CurrentCell.RowIndex).Value)
            Dim monto As Double
            Dim nroot As Long = CLng(DgvPedidos("nroot", DgvPedidos.CurrentCell.RowIndex).Value)
            ' The amount shown is the sum of every order of the request, whatever state each order
            ' is in.
            monto = cls.buscarDato("Select sum(oc_monto) from Compras where oc_ped_id=" & xdato)
            TxtMontoPedido.Text = FormatNumber(monto, 2, TriState.True, TriState.True)
            TxtObservaciones.Text = TxtObservaciones.Text + vbCrLf + DgvPedidos("Observaciones", DgvPedidos.CurrentCell.RowIndex).Value
            cad = "Select ot_Comentario from OrdenTrabajo where ot_id=" & nroot
            TxtDetalleOT.Text = cls.buscarDatostr(cad)
            ''Rellenar el gridview de ordendes compra

            Select Case xprocompra
                Case "PENDIENTE"
                    ' The three queries differ only in the estado filter. Sorting by column 2
                    ' breaks ties between equal request dates by order number, descending.
                    cad = " Select Oc_id,NroOrden , FechaAutoriza,Proveedor, RucProv, FormaPago,Tipomoneda, DTFormapago,Format(monto,'N','en-us') as monto,TPedido,NroPedido,usuariolog,locallog,Estado  from v_Compras where estado='OC' AND nropedido=" & xdato & " order by fechasol desc,2 desc"
                Case "AUTORIZADO"
                    cad = " Select Oc_id,NroOrden , FechaAutoriza,Proveedor, RucProv, FormaPago,Tipomoneda, DTFormapago,Format(monto,'N','en-us') as monto,TPedido,NroPedido,usuariolog,locallog,Estado  from v_Compras where  estado='AUTORIZADO'  AND nropedido=" & xdato & " order by fechasol desc,2 desc"
                Case "ANULADO"
                    cad = " Select Oc_id,NroOrden , FechaAutoriza,Proveedor, RucProv, FormaPago,Tipomoneda, DTFormapago,Format(monto,'N','en-us') as monto,TPedido,NroPedido,usuariolog,locallog,Estado  from v_Compras where estado='ANULADO OC' AND nropedido=" & xdato & " order by fechasol desc,2 desc"

            End Select
            cls.LLenarGridview(DgvCompras, cad)
            DgvCompras.Columns("monto").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            ' The observation text above is replaced by the first order's usuariolog when the grid
            ' has a current row.
            If DgvCompras.CurrentCell IsNot Nothing Then TxtObservaciones.Text = "" & DgvCompras("usuariolog", DgvCompras.CurrentCell.RowIndex).Value
            LblOT.Text = "OT: " & nroot


        Catch ex As Exception
            MsgBox(ex.Message)
        End Try


    End Sub

    Private Sub DgvCompras_DragEnter(sender As Object, e As DragEventArgs) Handles DgvCompras.DragEnter

    End Sub

    Private Sub DgvCompras_SelectionChanged(sender As Object, e As EventArgs) Handles DgvCompras.SelectionChanged
        ' Rebinding the list clears the current cell before the new rows come; closing the form clears the selection.
        If Disposing OrElse DgvCompras.CurrentCell Is Nothing Then Exit Sub
        Try
            ' TxtNroPedido is filled only here. Autorizar and Anulacion use it as the PED_ID of
            ' the request they update.
            TxtNroPedido.Text = DgvCompras("NroPedido", DgvCompras.CurrentCell.RowIndex).Value
            LblNroComp.Text = DgvCompras(0, DgvCompras.CurrentCell.RowIndex).Value
            TxtProveedor.Text = "" & DgvCompras("Proveedor", DgvCompras.CurrentCell.RowIndex).Value
            TxtRuc.Text = "" & DgvCompras("rucprov", DgvCompras.CurrentCell.RowIndex).Value
            TxtCondicion.Text = "" & DgvCompras("DTFormapago", DgvCompras.CurrentCell.RowIndex).Value
            TxtMoneda.Text = "" & DgvCompras("Tipomoneda", DgvCompras.CurrentCell.RowIndex).Value
            ' Concatenating with "" turns a DBNull into empty text before the conversion to
            ' Double. Text that cannot convert throws and is reported below.
            Dim monto As Double = "" & DgvCompras("monto", DgvCompras.CurrentCell.RowIndex).Value
            TxtMontoOC.Text = FormatNumber(monto, 2, TriState.True, TriState.True)
            TxtAdministrador.Text = "" & DgvCompras("locallog", DgvCompras.CurrentCell.RowIndex).Value
            ' A DBNull FechaAutoriza cannot be assigned to the picker; it throws and the detail
            ' grid below is not reloaded.
            DtpFecAprov.Value = DgvCompras("FechaAutoriza", DgvCompras.CurrentCell.RowIndex).Value
            TxtObservaciones.Text = "" & DgvCompras("usuariolog", DgvCompras.CurrentCell.RowIndex).Value

            cargardgvdetpedido()
        Catch EX As Exception
            MsgBox(EX.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Voids or restores the selected order, depending on anular. Each branch sets Compras,
    ''' PedidosTaller, ProvisionPagos and DTPEDIDOSTALLER to the same state.
    ''' </summary>
    Private Sub Anulacion()
        Dim ocid As Integer = CInt(DgvCompras.CurrentRow.Cells("oc_id").Value)
        Dim xadministrador As String = Replace(TxtAdministrador.Text, "'", "''")
        If anular Then ''Anular una OC
            Dim xfechaautoriza As String = Format(DTFecOC.Value, "yyyyMMdd HH:mm")

            ' OPERACIONES may authorize, but it is not in this list, so it cannot void or restore.
            If UCase(xlocal) = "SISTEMAS" Or UCase(xlocal) = "GERENCIA" Or UCase(xlocal) = "ADMINISTRACION" Then
                Dim rpta As MsgBoxResult
                rpta = MsgBox("CONFIRME LA ANULACION  DE LA OC", vbYesNo + vbCritical, "MENSAJE DE AUTORIZACION")
                If rpta = vbNo Then Exit Sub
                ''Grabar datos del Admin
                cad = "UPDATE COMPRAS SET oc_ESTADO='ANULADO OC',oc_locallog='" & xadministrador & "', oc_fechaautoriza='" & xfechaautoriza & "' WHERE OC_ID=" & ocid
                cls.actualizaDato(cad)
                ''Actualizar estado del pedido
                cad = "UPDATE PEDIDOSTALLER SET PED_ESTADO='ANULADO OC', PED_fechaautoriza='" & xfechaautoriza & "', PED_MONTO=" & Val(TxtMontoPedido.Text) & " WHERE PED_ID=" & Val(TxtNroPedido.Text)
                cls.actualizaDato(cad)
                ''Actualizar estado Provision pagos
                cad = "UPDATE ProvisionPagos set prov_estado='ANULADO OC' where prov_origen_id IN (SELECT OC_ID  FROM COMPRAS WHERE Oc_Id =" & ocid & ")"
                cls.actualizaDato(cad)
                ''Actualizar dt pedidos
                cad = "UPDATE DTPEDIDOSTALLER SET dtp_estado='ANULADO OC' where dtp_oc=" & ocid
                cls.actualizaDato(cad)
                Try
                    Dim idx As Long = DgvCompras.CurrentRow.Index
                    ' As in Autorizar, reloading the pending list rebuilds DgvCompras, and a
                    ' reselect that fails is ignored.
                    cargardgvpedido("OC", "PENDIENTE_OC")
                    DgvCompras.Rows(idx).Selected = True
                    DgvCompras.CurrentCell = DgvCompras.Rows(idx).Cells(0)

                Catch ex As Exception

                End Try

                cargardgvdetpedido()
            Else
                MsgBox("USUARIO NO PERMITIDO PARA ANULAR OC", vbCritical, "MENSAJE DE SEGURIDAD")
            End If

        Else ''Recuperar una OC anulada
            Dim xfechaautoriza As String = Format(DTFecOC.Value, "yyyyMMdd HH:mm")
            If UCase(xlocal) = "SISTEMAS" Or UCase(xlocal) = "GERENCIA" Or UCase(xlocal) = "ADMINISTRACION" Then
                Dim rpta As MsgBoxResult
                rpta = MsgBox("CONFIRME LA RECUPERACION  DE LA OC ANULADA", vbYesNo + vbCritical, "MENSAJE DE AUTORIZACION")
                If rpta = vbNo Then Exit Sub
                ''Grabar datos del Admin
                cad = "UPDATE COMPRAS SET oc_ESTADO='OC',oc_locallog='" & xadministrador & "', oc_fechaautoriza='" & xfechaautoriza & "' WHERE OC_ID=" & ocid
                cls.actualizaDato(cad)
                ''Actualizar estado del pedido
                cad = "UPDATE PEDIDOSTALLER SET PED_ESTADO='OC', PED_fechaautoriza='" & xfechaautoriza & "', PED_MONTO=" & Val(TxtMontoPedido.Text) & " WHERE PED_ID=" & Val(TxtNroPedido.Text)
                cls.actualizaDato(cad)
                ''Actualizar estado Provision pagos
                cad = "UPDATE ProvisionPagos set prov_estado='OC' where prov_origen_id IN (SELECT OC_ID  FROM COMPRAS WHERE Oc_Id =" & ocid & ")"
                cls.actualizaDato(cad)
                ''Actualizar dt pedidos
                cad = "UPDATE DTPEDIDOSTALLER SET dtp_estado='OC' where dtp_oc=" & ocid
                cls.actualizaDato(cad)
                Try
                    Dim idx As Long = DgvCompras.CurrentRow.Index
                    cargardgvpedido("OC", "PENDIENTE_OC")
                    DgvCompras.Rows(idx).Selected = True
                    DgvCompras.CurrentCell = DgvCompras.Rows(idx).Cells(0)

                Catch ex As Exception

                End Try
                ' After a restore the form returns to void mode, so a second confirm would void
                ' rather than restore.
                BtnAnular.Text = "Anular OC:::"
                anular = True
                cargardgvpedido("OC", "PENDIENTE_OC")
            Else
                MsgBox("USUARIO NO PERMITIDO PARA RECUPERAR OC", vbCritical, "MENSAJE DE SEGURIDAD")
            End If

        End If


    End Sub

    ''' <summary>
    ''' Voided view: the void button becomes a restore action, and authorizing is disabled.
    ''' </summary>
    Private Sub BtnAnuladas_Click(sender As Object, e As EventArgs) Handles BtnAnuladas.Click
        BtnAnular.Text = "Recuperar OC:::"
        BtnAutorizar.Enabled = False
        BtnAnular.Enabled = True
        BtnVerificarOC.Enabled = True
        anular = False
        xprocompra = "ANULADO"
        cargardgvpedido("ANULADO OC", "ANULADO OC")
    End Sub
    ''' <summary>
    ''' Records only the admin note on the selected order, without changing any state, and then
    ''' reloads the pending list.
    ''' </summary>
    Private Sub Verificar()
        Dim ocid As Integer = CInt(DgvCompras.CurrentRow.Cells("oc_id").Value)
        ''Validar si ya fue autorizado  en una consulta anterior
        If DgvCompras("Estado", DgvCompras.CurrentCell.RowIndex).Value = "AUTORIZADO" Then Exit Sub
        ''Grabar datos del Admin
        Dim xadministrador As String = Replace(TxtAdministrador.Text, "'", "''")
        cad = "UPDATE COMPRAS SET oc_locallog='" & xadministrador & "' WHERE OC_ID=" & ocid
        cls.actualizaDato(cad)
        cargardgvpedido("OC", "PENDIENTE_OC")
    End Sub

    Private Sub BtnAceptar_Click(sender As Object, e As EventArgs) Handles BtnAceptar.Click
        ' The note must reach TxtAdministrador before the dispatch, because each action reads the
        ' note from that box.
        TxtAdministrador.Text = TxtNotasAdmin.Text
        ' With no current order no action runs, but the panel is still cleared and closed.
        If DgvCompras.CurrentCell IsNot Nothing Then
            Select Case xproceso
                Case "AUTORIZAR"
                    Autorizar()
                Case "VERIFICAR"
                    Verificar()
                Case "ANULAR"
                    Anulacion()
            End Select
        End If
        TxtNotasAdmin.Text = ""
        PnlNotas.Visible = False

    End Sub

    ''' <summary>
    ''' Opens the note panel only; the authorization itself runs from BtnAceptar_Click.
    ''' </summary>
    Private Sub BtnAutorizar_Click(sender As Object, e As EventArgs) Handles BtnAutorizar.Click

        xproceso = "AUTORIZAR"
        PnlNotas.Visible = True


    End Sub

    Private Sub BtnVerificarOC_Click(sender As Object, e As EventArgs) Handles BtnVerificarOC.Click

        xproceso = "VERIFICAR"
        PnlNotas.Visible = True

    End Sub

    Private Sub BtnAnular_Click(sender As Object, e As EventArgs) Handles BtnAnular.Click

        xproceso = "ANULAR"
        PnlNotas.Visible = True

    End Sub

    Private Sub DgvPedidos_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DgvPedidos.CellContentClick

    End Sub

    ''' <summary>
    ''' Closes the note panel without running the pending action. xproceso keeps its value until
    ''' another action button is pressed.
    ''' </summary>
    Private Sub BtnCancelar_Click(sender As Object, e As EventArgs) Handles BtnCancelar.Click
        TxtNotasAdmin.Text = ""
        PnlNotas.Visible = False
    End Sub

    Private Sub BtnCombustible_Click(sender As Object, e As EventArgs) Handles BtnCombustible.Click
        GrpCombustible.Visible = True
    End Sub

    Private Sub Button3_Click_1(sender As Object, e As EventArgs) Handles Button3.Click
        GrpCombustible.Visible = False
    End Sub

    Private Sub BtnVer_Click_1(sender As Object, e As EventArgs) Handles BtnVer.Click
        ' Refreshes the fuel list with the fixed 4..365 window; the values in TxtMin and TxtMax
        ' are not read.
        vercombustible(4, 365)
    End Sub

    ''' <summary>
    ''' Export uses the same fixed window as the fuel list but groups by cost center and plate and
    ''' adds the highest KM. It fills the hidden DgvExpPet first, because ExportaExcel reads from
    ''' that grid.
    ''' </summary>
    Private Sub BtnExport_Click(sender As Object, e As EventArgs) Handles BtnExport.Click
        ''Exportar a la hoja de excel los actuales
        cad = "  Select Ccostos,Placa,FORMAT(max(fecha),'dd/MM/yyyy') AS Fecha_Abast,DATEDIFF (DAY, max(fecha) ,SYSDATETIME() )  as Dias_Transc,MAX(KM) AS KM from V_Petroleo " & " Where DATEDIFF (DAY, fecha ,SYSDATETIME() ) between 4 and 365 group by CCOSTOS,Placa order by Dias_Transc"
        cls.LLenarGridview(DgvExpPet, cad)
        ExportaExcel()
    End Sub
    ''' <summary>
    ''' Copies DgvExpPet into a new worksheet of a new Excel instance and leaves Excel visible for
    ''' the user to save.
    ''' </summary>
    Private Sub ExportaExcel()
        Dim aplic As New Microsoft.Office.Interop.Excel.Application
        Dim fila, columna, i, j As Integer
        Try
            Dim libro As Microsoft.Office.Interop.Excel.Workbook
            Dim hoja As Microsoft.Office.Interop.Excel.Worksheet
            libro = aplic.Workbooks.Add
            hoja = libro.Worksheets.Add
            Dim col As Integer = DgvExpPet.ColumnCount
            Dim row As Integer = DgvExpPet.RowCount
            Me.Cursor = Cursors.WaitCursor
            ' Row 1 holds the grid's column names in bold; Excel cells are 1-based, so grid column
            ' i - 1 goes to sheet column i.
            For i = 1 To col
                hoja.Cells(1, i) = DgvExpPet.Columns(i - 1).Name.ToString
                hoja.Cells(1, i).Font.Bold = 1
                hoja.Cells(1, i).HorizontalAlignment = 3
            Next
            For i = 0 To row - 1
                For j = 0 To col - 1
                    ' Data starts on sheet row 2. Grid row 0, column 0 goes to Cells(2, 1), which
                    ' is the same cell as A1 offset by (1, 0), so the border below lands on the
                    ' cell just written.
                    hoja.Cells(i + 2, j + 1) = DgvExpPet.Rows(i).Cells(j).Value
                    hoja.Range("A1").Offset(i + 1, j).BorderAround2(1, Microsoft.Office.Interop.Excel.XlBorderWeight.xlThin)
                Next
            Next
            For z = 1 To 10000
                Dim _v = hoja.Range("N1").Offset(z, 0).Value
                If _v = "" Then
                    fila = z 'Indica que si la columna N esta vacia la fila será z
                    Exit For 'termina el Bucle
                End If
            Next
            hoja.Columns.AutoFit()
            ' Excel is shown before the references are released, so the instance stays open for
            ' the user.
            aplic.Application.Visible = True
            hoja = Nothing
            libro = Nothing
            aplic = Nothing
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            ' On any failure the unsaved workbook is discarded without a prompt, and the Excel
            ' instance is closed before the error is shown.
            aplic.DisplayAlerts = False
            aplic.Quit()
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error al exportar a Excel")
        End Try
    End Sub


End Class
