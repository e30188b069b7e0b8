Imports System.Data.OleDb
Imports Excel = Microsoft.Office.Interop.Excel
Partial Public Class FrmRegPedidos
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs on every cell click in the detail grid. A click in the confirm column switches that
    ''' detail between Solicita and Pedido. After any click it reloads the detail grid and puts back
    ''' the selected row and the scroll position. The handler does nothing when xnivel is 1.
    ''' </summary>
    Private Sub DgvDetPedidos_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DgvDetPedidos.CellClick
        ' A click on the row header gives column -1.
        If xnivel = 1 Or e.ColumnIndex < 0 Then Exit Sub
        Dim xcampo As String = DgvDetPedidos.Columns(e.ColumnIndex).Name
        ' Column 0 of the current row holds the detail id used in the WHERE clause. The row comes
        ' from CurrentCell, not from e.RowIndex.
        Dim xcod As String = DgvDetPedidos.Item(0, DgvDetPedidos.CurrentCell.RowIndex).Value
        ' Only the two states below write; any other click leaves no statement to run.
        cad = ""
        ' The two Ifs run one after the other, but xestadord is read only once, so at most one of
        ' them matches. For example, a row in Solicita gets 'Pedido' and is not switched back by
        ' the second If.
        If xcampo = "confirm" Then
            Dim xestadord As String = DgvDetPedidos.Item("estadodetalle", DgvDetPedidos.CurrentCell.RowIndex).Value
            If xestadord = "Solicita" Then
                cad = "UPDATE DTPedidostaller  set dtp_estado='Pedido' WHERE DTP_ID=" & xcod
            End If
            If xestadord = "Pedido" Then
                cad = "UPDATE DTPedidostaller  set dtp_estado='Solicita' WHERE DTP_ID=" & xcod
            End If
        End If
        Try
            With DgvDetPedidos
                ' The first visible row and the current row index are saved before the reload, so
                ' the view can be restored afterwards.
                f = .FirstDisplayedScrollingRowIndex
                ' The row is picked again by its position, not by its id. If the reload changes
                ' the row order or the row count, the selection lands on whatever row now sits at
                ' that index. Any exception in the reload or the reselection goes to the empty
                ' Catch.
                Dim id_selected As Long = DgvDetPedidos.CurrentRow.Index
                If cad <> "" Then cls.actualizaDato(cad)
                cargardgvdetpedido()
                DgvDetPedidos.Rows(id_selected).Selected = True
                DgvDetPedidos.CurrentCell = DgvDetPedidos.Rows(id_selected).Cells(0)
                .FirstDisplayedScrollingRowIndex = f
            End With
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Double-clicking deletes the current detail row only while its state is Pedido, Cotizacion or
    ''' Solicita. In any other state the WHERE clause matches nothing and the row stays, but both
    ''' reloads still run.
    ''' </summary>
    Private Sub DgvDetPedidos_DoubleClick(sender As Object, e As EventArgs) Handles DgvDetPedidos.DoubleClick
        Dim idet As Long = DgvDetPedidos.Item(0, DgvDetPedidos.CurrentCell.RowIndex).Value
        cad = "DELETE dtpedidostaller  where  (dtp_estado='Pedido' or dtp_estado='Cotizacion' or dtp_estado='Solicita') and dTP_id=" & idet
        cls.actualizaDato(cad)
        cargardgvdetpedido()
        renewdtped()
    End Sub

    Private Sub OptMedio_Click(sender As Object, e As EventArgs) Handles OptMedio.Click
        ' Medio writes importance 2, Bajo writes 1 and Alto writes 3 for the order in the current
        ' row of DgvPedidos. The UPDATE runs before the Try, so only the reload and the
        ' reselection are guarded.
        Dim xid As Long = DgvPedidos.Item(0, DgvPedidos.CurrentCell.RowIndex).Value
        cad = "UPDATE pedidostaller set ped_importancia=2 where ped_id=" & xid
        cls.actualizaDato(cad)
        Try
            Dim id_selected As Long = DgvPedidos.CurrentRow.Index
            ' The reload uses the same xestado that the state buttons set, so the grid keeps its
            ' current filter.
            cargardata1(xestado)
            DgvPedidos.Rows(id_selected).Selected = True
            DgvPedidos.CurrentCell = DgvPedidos.Rows(id_selected).Cells(0)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub OptBajo_Click(sender As Object, e As EventArgs) Handles OptBajo.Click
        Dim xid As Long = DgvPedidos.Item(0, DgvPedidos.CurrentCell.RowIndex).Value
        cad = "UPDATE pedidostaller set ped_importancia=1 where ped_id=" & xid
        cls.actualizaDato(cad)
        Try
            Dim id_selected As Long = DgvPedidos.CurrentRow.Index
            cargardata1(xestado)
            DgvPedidos.Rows(id_selected).Selected = True
            DgvPedidos.CurrentCell = DgvPedidos.Rows(id_selected).Cells(0)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub OptAlto_Click(sender As Object, e As EventArgs) Handles OptAlto.Click
        Dim xid As Long = DgvPedidos.Item(0, DgvPedidos.CurrentCell.RowIndex).Value
        cad = "UPDATE pedidostaller set ped_importancia=3 where ped_id=" & xid
        cls.actualizaDato(cad)
        Try
            Dim id_selected As Long = DgvPedidos.CurrentRow.Index
            cargardata1(xestado)
            DgvPedidos.Rows(id_selected).Selected = True
            DgvPedidos.CurrentCell = DgvPedidos.Rows(id_selected).Cells(0)
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Colours every order row in two passes. The text colour follows the importance text in column
    ''' 8: Normal is black, Medio is green and Alto is red. Any other text keeps the row's existing
    ''' colour. The background is light cyan for rows whose TPedido is Servicio and white for all
    ''' others.
    ''' </summary>
    Private Sub pintarimportancia()
        For Each fila As DataGridViewRow In Me.DgvPedidos.Rows
            If fila.Cells(8).Value = "Normal" Then
                fila.DefaultCellStyle.ForeColor = Color.Black
            ElseIf fila.Cells(8).Value = "Medio" Then
                fila.DefaultCellStyle.ForeColor = Color.ForestGreen
            ElseIf fila.Cells(8).Value = "Alto" Then
                fila.DefaultCellStyle.ForeColor = Color.Red
            End If


            If fila.Cells("TPedido").Value = "Servicio" Then
                fila.DefaultCellStyle.BackColor = Color.LightCyan
            Else
                fila.DefaultCellStyle.BackColor = Color.White
            End If
        Next
    End Sub


    Private Sub BtnElimina_Click(sender As Object, e As EventArgs) Handles BtnElimina.Click
        renewin()
        renewdtped()
    End Sub

    Private Sub BtnPedidos_Click(sender As Object, e As EventArgs) Handles BtnPedidos.Click
        FrmEstadoOrden.Show()
    End Sub

    ''' <summary>
    ''' Enter in the OT box opens PanelOT with the open work orders (Estado starting with 'OT
    ''' Aperturada') for the plate in CboPlaca, newest first. Nothing happens while no plate is
    ''' chosen. Each item reads "ID | NROBUS | Placa", and the list handlers split it on '|'.
    ''' </summary>
    Private Sub TxtOT_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtOT.KeyPress
        If e.KeyChar = ChrW(13) Then
            Dim xplaca As String = CboPlaca.Text
            If xplaca = "" Then Exit Sub
            Me.PanelOT.Visible = True
            If xlocal = "Sistemas" Or xlocal = "Operaciones" Or xlocal = "Logistica" Then
                ' LstOTLoc is loaded from a query limited to id=0 in every branch. LstOTs gets the
                ' real results only in the first two branches.
                cad = "SELECT  cast(ID as Varchar) +' | '+NROBUS+' | '+Placa FROM V_ORDENTRABAJO Where id=0"
                cls.LlenarListView(LstOTLoc, cad)
                cad = "  SELECT  cast(ID as Varchar) +' | '+NROBUS+' | '+Placa FROM V_ORDENTRABAJO where Placa='" & xplaca.Replace("'", "''") & "'and Estado Like 'OT Aperturada%' ORDER BY ID DESC"
                cls.LlenarListView(LstOTs, cad)
            ElseIf Strings.Left(xlocal, 6) = "Taller" Then
                cad = "SELECT  cast(ID as Varchar) +' | '+NROBUS+' | '+Placa FROM V_ORDENTRABAJO Where id=0"
                cls.LlenarListView(LstOTLoc, cad)
                If xloc_id = 2 Then
                    ' When xloc_id is 2, the list also covers Taller-Lurin and Taller-PtePiedra. A
                    ' fourth field is added with SUBSTRING(Taller,8,9), which is 1-based and
                    ' starts after the 7-character "Taller-". For example, "Taller-Lurin" becomes
                    ' "Lurin". LstOTs_KeyPress maps this field back to CboCOperaciones.
                    cad = "  SELECT  cast(ID as Varchar) +' | '+NROBUS+' | '+Placa+' | '+Substring(Taller,8,9) FROM V_ORDENTRABAJO where Placa='" & xplaca.Replace("'", "''") & "'and (Estado Like 'OT Aperturada%'  AND (Taller ='" & xlocal & "' OR Taller='Taller-Lurin' OR Taller='Taller-PtePiedra')) ORDER BY ID DESC"
                Else
                    cad = "  SELECT  cast(ID as Varchar) +' | '+NROBUS+' | '+Placa FROM V_ORDENTRABAJO where Placa='" & xplaca.Replace("'", "''") & "'and (Estado Like 'OT Aperturada%'  AND Taller ='" & xlocal & "') ORDER BY ID DESC"
                End If
                cls.LlenarListView(LstOTs, cad)
            Else
                cad = "SELECT  cast(ID as Varchar) +' | '+NROBUS+' | '+Placa FROM V_ORDENTRABAJO Where id=0"
                cls.LlenarListView(LstOTLoc, cad)
            End If
            ' Focus moves to LstOTs so that the next key press there picks an order.
            LstOTs.Focus()
        End If
    End Sub

    Private Sub LstOTLoc_KeyPress(sender As Object, e As KeyPressEventArgs) Handles LstOTLoc.KeyPress
        ' When several items are selected, each one overwrites TxtOT, so the last one wins.
        ' verdatos runs once after the loop, even when nothing is selected.
        For Each i As Integer In LstOTLoc.SelectedIndices
            Dim xtexto As String = LstOTLoc.Items(i).Text
            Dim xpartes() As String = xtexto.Split("|"c)
            TxtOT.Text = xpartes(0).Trim()
        Next
        verdatos()
        LstOTLoc.Items.Clear()
        Me.PanelOT.Visible = False
        CboSolicita.Focus()
    End Sub

    Private Sub LstOTs_KeyPress(sender As Object, e As KeyPressEventArgs) Handles LstOTs.KeyPress
        For Each i As Integer In LstOTs.SelectedIndices
            Dim xtexto As String = LstOTs.Items(i).Text
            Dim xpartes() As String = xtexto.Split("|"c)
            TxtOT.Text = xpartes(0).Trim()
            Try
                ' Items built without the workshop field split into only three parts. Reading
                ' xpartes(3) then throws, the empty Catch swallows it, and CboCOperaciones keeps
                ' its value.
                Dim xtaller As String = xpartes(3).Trim()
                If xtaller = "Lima" Then
                    CboCOperaciones.Text = "Taller-Lima"
                ElseIf xtaller = "Lurin" Then
                    CboCOperaciones.Text = "Taller-Lurin"
                ElseIf xtaller = "PtePiedra" Then
                    CboCOperaciones.Text = "Taller-PtePiedra"
                End If
            Catch ex As Exception
            End Try
        Next
        verdatos()
        LstOTs.Items.Clear()
        Me.PanelOT.Visible = False
        CboSolicita.Focus()
    End Sub

    ''' <summary>
    ''' Fills the OT, bus number and plate from the selected item's parts, in the order ID | NROBUS
    ''' | Placa. It then runs the same closing steps as the key-press handlers.
    ''' </summary>
    Private Sub BntOk_Click(sender As Object, e As EventArgs) Handles BntOk.Click
        For Each i As Integer In LstOTs.SelectedIndices
            Dim xtexto As String = LstOTs.Items(i).Text
            Dim xpartes() As String = xtexto.Split("|"c)
            CboPlaca.Text = xpartes(2).Trim()
            CboUnidad.Text = xpartes(1).Trim()
            TxtOT.Text = xpartes(0).Trim()
        Next
        verdatos()
        LstOTs.Items.Clear()
        Me.PanelOT.Visible = False
        CboSolicita.Focus()
    End Sub

    Private Sub CboCOperaciones_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CboCOperaciones.SelectedIndexChanged
        CboSolicita.Focus()
    End Sub

    Private Sub CboSolicita_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CboSolicita.SelectedIndexChanged
        BtnGuarda.Focus()
    End Sub

    ''' <summary>
    ''' Counts orders in compras that are AUTORIZADO and paid (CANCELADO), from site sede, whose
    ''' Oc_FechaAbono lies between fecini and the server's current date minus ndias. For example,
    ''' with ndias = 5 the upper bound is the date five days before today. The parameters hide the
    ''' form fields of the same names.
    ''' </summary>
    Public Function Vencidos(sede As String, ndias As Integer, fecini As String) As Integer
        cad = "select count(oc_id) from compras where oc_estado='AUTORIZADO' AND Oc_estadopago ='CANCELADO' and ( Oc_FechaAbono Between '" & fecini.Replace("'", "''") & "' and DATEADD(DAY,-" & ndias & ",CONVERT (date, GETDATE()))  ) and  Oc_localsol ='" & sede.Replace("'", "''") & "'"
        Return CInt(cls.buscarDato(cad))
    End Function

    Private Sub MostrarVencidos(sede As String, ndias As Integer, fecini As String)
        ' Uses the same filter as Vencidos, but lists each order with its amount, currency and
        ' payment date (dd/MM/yyyy) in DgvPendientes. Button2_Click_1 hides the panel again.
        cad = "select Oc_Ped_id as Pedido,Oc_monto as  Importe,Oc_tipomoneda as Moneda ,Format(Oc_FechaAbono,'dd/MM/yyyy') as Cancelado from compras where oc_estado='AUTORIZADO' AND Oc_estadopago ='CANCELADO' and ( Oc_FechaAbono Between '" & fecini.Replace("'", "''") & "' and DATEADD(DAY,-" & ndias & ",CONVERT (date, GETDATE())) and Oc_Localsol='" & sede.Replace("'", "''") & "')"
        cls.LLenarGridview(DgvPendientes, cad)
        Me.PnlPendientes.Visible = True
    End Sub

    Private Sub TxtOT_TextChanged(sender As Object, e As EventArgs) Handles TxtOT.TextChanged
        ' Val reads the leading number and gives 0 for empty or non-numeric text. With no OT
        ' number, the cost centre must be chosen by hand.
        Dim xot As Integer = CInt(Val(TxtOT.Text))
        If xot = 0 Then
            CboCostos.Enabled = True
            Try
                ' The cost centres are filtered by the part of xlocal after the '-'. For example,
                ' "Taller-Lurin" keeps only the names containing "Lurin". A site name without '-'
                ' makes xsede(1) throw, and the Catch then loads every active cost centre.
                Dim xsede() As String = xlocal.Split("-"c)
                Dim xtaller As String = xsede(1).Trim()
                cad = "Select cc_nombre from CCostos where cc_estado='Activo' and cc_nombre like '%" & xtaller & "%'"
            Catch ex As Exception
                cad = "Select cc_nombre from CCostos where cc_estado='Activo' "
            End Try
            cls.LlenarCBO(CboCostos, cad)
        Else
            CboCostos.Enabled = False
        End If
    End Sub

    Private Sub LstOTLoc_SelectedIndexChanged(sender As Object, e As EventArgs) Handles LstOTLoc.SelectedIndexChanged
    End Sub

    Private Sub CboUnidad_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CboUnidad.SelectedIndexChanged
        Dim xunidad As String = CboUnidad.Text
        ' The lookup returns "plate|model id" for the bus number. It is split into the plate, the
        ' model id and, through a second lookup, the model name. verdatos runs after that.
        cad = "Select bus_placa+'|'+cast(bus_mod_id as varchar) from T_Buses where bus_nro='" & xunidad.Replace("'", "''") & "'"
        Dim xdato As String = cls.buscarDatostr(cad)
        Dim xpartes() As String = xdato.Split("|"c)
        CboPlaca.Text = xpartes(0).Trim()
        LblIdMod.Text = xpartes(1).Trim()
        cad = "select mod_nombre From ModeloBus where mod_id=" & Val(xpartes(1).Trim())
        LblModelo.Text = cls.buscarDatostr(cad)
        CboMoledo.Text = LblModelo.Text
        verdatos()
    End Sub

    Private Sub CboPlaca_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CboPlaca.SelectedIndexChanged
        Dim xplaca As String = CboPlaca.Text
        ' Mirrors CboUnidad_SelectedIndexChanged: the plate gives "bus number|model id".
        cad = "Select bus_nro+'|'+cast(bus_mod_id as varchar) from T_Buses where bus_placa='" & xplaca.Replace("'", "''") & "'"
        Dim xdato As String = cls.buscarDatostr(cad)
        Dim xpartes() As String = xdato.Split("|"c)
        CboUnidad.Text = xpartes(0).Trim()
        LblIdMod.Text = xpartes(1).Trim()
        cad = "select mod_nombre From ModeloBus where mod_id=" & Val(xpartes(1).Trim())
        LblModelo.Text = cls.buscarDatostr(cad)
        CboMoledo.Text = LblModelo.Text
        verdatos()
    End Sub

    Private Sub BtnExpRep_Click(sender As Object, e As EventArgs) Handles BtnExpRep.Click
        ' The range runs from the start of DtpDesde's day to 23:59 on DtpHasta's day. Both are
        ' passed as day-first text for the server to cast.
        Dim xdesde As String = Format(DtpDesde.Value, "dd/MM/yyyy 00:00")
        Dim xhasta As String = Format(DtpHasta.Value, "dd/MM/yyyy 23:59")
        Dim xsede As String = ""
        Dim xbus As String = ""
        ' Each filter fragment is either a single space or a condition ending in " and ", so that
        ' "Where" plus the fragments plus the date test is always valid. For example, with
        ' ChkTodos checked and ChkBuses unchecked the clause is "Where Placa='X' and Fechasol
        ' BETWEEN ...".
        If ChkTodos.Checked Then
            xsede = " "
        Else
            xsede = " NomTaller='" & CboRepSede.Text.Replace("'", "''") & "' and "
        End If
        If ChkBuses.Checked Then
            xbus = " "
        Else
            xbus = "Placa='" & CboRPlaca.Text.Replace("'", "''") & "' and "
        End If
        cad = "Select count(NroPedido) from V_RepEstPedido Where" & xsede & xbus & "Fechasol BETWEEN cast('" & xdesde & "' as datetime ) AND cast('" & xhasta & "' as datetime )"
        ' Rows are counted first. The grid is filled and exported only when the count is above
        ' zero. The panel closes in both cases.
        LblCantidad.Text = cls.buscarDatostr(cad)
        If CDbl(LblCantidad.Text) > 0 Then
            cad = "Select NroPedido,Fechasol,FechaOrden,FechaAutoriza,Estado, CCostos,Unidad,Placa,NomTaller,Cliente,Codigo,Cantidad,Articulo,Est_Articulo,Empsol from V_RepEstPedido Where" & xsede & xbus & "Fechasol BETWEEN cast('" & xdesde & "' as datetime ) AND cast('" & xhasta & "' as datetime )"
            cls.LLenarGridview(DgvConsulta, cad)
            ExportaExcel()
        Else
            MsgBox("No se encuentran coincidencias", MsgBoxStyle.Information, "Busqueda de Registros")
        End If
        Me.PnlExporta.Visible = False
    End Sub

    ''' <summary>
    ''' Opens a new Excel instance and adds a workbook and a sheet. Row 1 gets the grid's column
    ''' names as bold, aligned headers. Each grid row r goes to sheet row r+2 with a thin border.
    ''' Offset(r+1, c) from A1 is the same cell as Cells(r+2, c+1).
    ''' </summary>
    Private Sub ExportaExcel()
        Dim i As Integer
        Dim xlApp As New Excel.Application
        Try
            Dim xlBook As Excel.Workbook = xlApp.Workbooks.Add()
            Dim xlSheet As Excel.Worksheet = CType(xlBook.Worksheets.Add(), Excel.Worksheet)
            Dim fila As Integer
            Dim ncol As Integer = DgvConsulta.ColumnCount
            Dim nrow As Integer = DgvConsulta.RowCount
            Me.Cursor = Cursors.WaitCursor
            For i = 1 To ncol
                xlSheet.Cells(1, i) = DgvConsulta.Columns(i - 1).Name.ToString()
                xlSheet.Cells(1, i).Font.Bold = 1
                xlSheet.Cells(1, i).HorizontalAlignment = 3
            Next
            For r As Integer = 0 To nrow - 1
                For c As Integer = 0 To ncol - 1
                    xlSheet.Cells(r + 2, c + 1) = DgvConsulta.Rows(r).Cells(c).Value
                    xlSheet.Range("A1").Offset(r + 1, c).BorderAround2(1, Excel.XlBorderWeight.xlThin, Excel.XlColorIndex.xlColorIndexAutomatic)
                Next
                fila = r
            Next
            ' Walks down from row 2 until the first empty cell in column N, checking at most 10000
            ' rows. The matching cell in column M gets an accounting number format.
            For i = 1 To 10000
                Dim xvalor As String = xlSheet.Range("N1").Offset(i, 0).Value
                If xvalor = "" Then
                    Exit For
                End If
                xlSheet.Range("M1").Offset(i, 0).NumberFormat = "_(* #,##0_);_(* (#,##0);_(* ""-""??_);_(@_)"
            Next
            xlSheet.Columns.AutoFit()
            ' Excel is left open and visible for the user, and only the references are dropped. On
            ' an error the Catch closes Excel without prompts.
            xlApp.Application.Visible = True
            xlSheet = Nothing
            xlBook = Nothing
            xlApp = Nothing
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            xlApp.DisplayAlerts = False
            xlApp.Quit()
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error al exportar a Excel")
        End Try
    End Sub

    ''' <summary>
    ''' Fills the plate and workshop combos each time the report panel opens, so their lists are
    ''' current.
    ''' </summary>
    Private Sub BtnRepPedido_Click(sender As Object, e As EventArgs) Handles BtnRepPedido.Click
        cad = "select Placa From v_buses order by placa"
        cls.LlenarCBO(CboRPlaca, cad)
        cad = "select Loc_Nombre From Locales  WHERE Loc_TipoArea='Taller' AND LOC_aCTIVIDAD='Operaciones' order by Loc_Nombre"
        cls.LlenarCBO(CboRepSede, cad)
        Me.PnlExporta.Visible = True
    End Sub

    Private Sub BtnCloseRep_Click(sender As Object, e As EventArgs) Handles BtnCloseRep.Click
        Me.PnlExporta.Visible = False
    End Sub

    ''' <summary>
    ''' Choosing a workshop unchecks "all". Checking "all" clears the text, and unchecking it
    ''' selects the first workshop. A reset to index 0 fires this handler again, but ChkTodos is
    ''' already unchecked, so the two do not loop.
    ''' </summary>
    Private Sub CboRepSede_SelectedValueChanged(sender As Object, e As EventArgs) Handles CboRepSede.SelectedValueChanged
        If CboRepSede.SelectedIndex <> -1 Then ChkTodos.Checked = False
    End Sub

    Private Sub ChkTodos_CheckedChanged(sender As Object, e As EventArgs) Handles ChkTodos.CheckedChanged
        If ChkTodos.Checked Then
            CboRepSede.Text = ""
        Else
            CboRepSede.SelectedIndex = 0
        End If
    End Sub

    Private Sub BtnCloseOt_Click(sender As Object, e As EventArgs) Handles BtnCloseOt.Click
        Me.PanelOT.Visible = False
    End Sub

    Private Sub CboRPlaca_SelectedValueChanged(sender As Object, e As EventArgs) Handles CboRPlaca.SelectedValueChanged
        If CboRPlaca.SelectedIndex <> -1 Then ChkBuses.Checked = False
    End Sub

    Private Sub CboRPlaca_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CboRPlaca.SelectedIndexChanged
    End Sub

    ''' <summary>
    ''' Works the same way as ChkTodos for the plate filter.
    ''' </summary>
    Private Sub ChkBuses_CheckedChanged(sender As Object, e As EventArgs) Handles ChkBuses.CheckedChanged
        If ChkBuses.Checked Then
            CboRPlaca.Text = ""
        Else
            CboRPlaca.SelectedIndex = 0
        End If
    End Sub

    Private Sub DgvPedidos_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DgvPedidos.CellContentClick
    End Sub

    Private Sub TxtCodigo_TextChanged(sender As Object, e As EventArgs) Handles TxtCodigo.TextChanged
    End Sub

    ''' <summary>
    ''' Every state button follows one pattern. ColorBoton runs first, because it resets all the
    ''' buttons. Then xestado is set, the list is reloaded and the button is highlighted. Reversing
    ''' the order would undo the highlight.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles BtnCotiza.Click
        ColorBoton()
        xestado = "Cotizacion"
        cargardata1(xestado)
        Me.BtnCotiza.BackColor = System.Drawing.SystemColors.ActiveCaption
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles BtnPendiente.Click
        ColorBoton()
        xestado = "Pendiente"
        cargardata1(xestado)
        Me.BtnPendiente.BackColor = System.Drawing.SystemColors.ActiveCaption
    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles BtnAutoriza.Click
        ColorBoton()
        xestado = "Autorizado"
        cargardata1(xestado)
        Me.BtnAutoriza.BackColor = System.Drawing.SystemColors.ActiveCaption
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles BtnPedido.Click
        ColorBoton()
        xestado = "Pedido"
        cargardata1(xestado)
        Me.BtnPedido.BackColor = System.Drawing.SystemColors.ActiveCaption
    End Sub
    ''' <summary>
    ''' Besides resetting the colours, ColorBoton hides BtnAprobar. Only BtnRequiere_Click shows it
    ''' again.
    ''' </summary>
    Private Sub ColorBoton()
        BtnRequiere.BackColor = System.Drawing.SystemColors.Control
        BtnPedido.BackColor = System.Drawing.SystemColors.Control
        BtnAutoriza.BackColor = System.Drawing.SystemColors.Control
        BtnPendiente.BackColor = System.Drawing.SystemColors.Control
        BtnCotiza.BackColor = System.Drawing.SystemColors.Control
        BtnAnulado.BackColor = System.Drawing.SystemColors.Control
        BtnOC.BackColor = System.Drawing.SystemColors.Control
        BtnSolicita.BackColor = System.Drawing.SystemColors.Control
        BtnAprobar.Visible = False
    End Sub

    Private Sub BtnCancelaOT_Click(sender As Object, e As EventArgs) Handles BtnCancelaOT.Click
        Me.PanelOT.Visible = False
    End Sub

    Private Sub DgvDetPedidos_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DgvDetPedidos.CellContentClick

    End Sub

    Private Sub BtnOC_Click(sender As Object, e As EventArgs) Handles BtnOC.Click
        ColorBoton()
        xestado = "OC"
        cargardata1(xestado)
        Me.BtnOC.BackColor = System.Drawing.SystemColors.ActiveCaption
    End Sub

    Private Sub BtnRequiere_Click(sender As Object, e As EventArgs) Handles BtnRequiere.Click
        ColorBoton()
        xestado = "Solicita"
        cargardata1(xestado)
        Me.BtnRequiere.BackColor = System.Drawing.SystemColors.ActiveCaption
        ' BtnAprobar shows only when xnivel is not 1.
        If xnivel = 1 Then
        Else
            Me.BtnAprobar.Visible = True
        End If

    End Sub

    ''' <summary>
    ''' Only the Operaciones and Administracion sites may approve. Approval sets the order in TxtId
    ''' back to PREPEDIDO. An empty TxtId gives id 0. The list is then reloaded with "SOLICITA", not
    ''' the "Solicita" that BtnRequiere uses.
    ''' </summary>
    Private Sub BtnAprobar_Click(sender As Object, e As EventArgs) Handles BtnAprobar.Click
        Dim idRol As Integer = 5
        If xlocal = "Operaciones" Or xlocal = "Administracion" Then
            Dim xped_id As Integer = Val(TxtId.Text)
            cad = "UPDATE PedidosTaller set ped_estado='PREPEDIDO' WHERE PED_ID=" & xped_id
            cls.actualizaDato(cad)
            xestado = "SOLICITA"
            cargardata1(xestado)
        Else
            MsgBox("No tienes Autorizacion para Este Proceso", MsgBoxStyle.Information, "Sin Autorizacion")
        End If
    End Sub

    Private Sub Button2_Click_1(sender As Object, e As EventArgs) Handles Button2.Click
        Me.PnlPendientes.Visible = False
    End Sub

    Private Sub BtnAnulado_Click(sender As Object, e As EventArgs) Handles BtnAnulado.Click
        ColorBoton()
        xestado = "ANULADO OC"
        cargardata1(xestado)
        Me.BtnAnulado.BackColor = System.Drawing.SystemColors.ActiveCaption
    End Sub

    Private Sub DgvCompras_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DgvCompras.CellContentClick

    End Sub

    Private Sub DgvCompras_SelectionChanged(sender As Object, e As EventArgs) Handles DgvCompras.SelectionChanged
        ' The note in Oc_locallog is shown only for cancelled (ANULADO OC) purchase orders. For
        ' any other order, LblNotAdmin gets whatever buscarDatostr returns when no row matches.
        Dim xoc_ID As Long = DgvCompras.Item(0, DgvCompras.CurrentCell.RowIndex).Value
        cad = "Select Oc_locallog From COMPRAS where OC_ESTADO='ANULADO OC' and oc_id=" & xoc_ID
        LblNotAdmin.Text = cls.buscarDatostr(cad)
    End Sub

    Private Sub CboMoledo_DropDown(sender As Object, e As EventArgs) Handles CboMoledo.DropDown
        ' The list of active models is read again each time the drop-down opens.
        cad = "Select mod_nombre  From ModeloBus where mod_estado='Activo'"
        cls.LlenarCBO(CboMoledo, cad)
    End Sub

    Private Sub CboMant_DropDown(sender As Object, e As EventArgs) Handles CboMant.DropDown
        cad = "Select pm_nombre From PlanMantenimiento where pm_estado='Activo' and pm_prioridad>=1"
        cls.LlenarCBO(CboMant, cad)
    End Sub

    Private Sub CboMoledo_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CboMoledo.SelectedIndexChanged
        Dim xmodelo As String = CboMoledo.Text
        Dim xmant As String = CboMant.Text
        LblModelo.Text = xmodelo
        ' The model id is looked up by exact name among active models only.
        cad = "Select mod_id From ModeloBus where mod_estado='Activo' and mod_nombre='" & xmodelo.Replace("'", "''") & "'"
        LblIdMod.Text = cls.buscarCodigo(cad)
    End Sub

    Private Sub CboMant_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CboMant.SelectedIndexChanged
        LblPLan.Text = CboMant.Text
        ' When EjecutarSql yields Nothing, the concatenation gives an empty string and Val turns
        ' it into 0.
        LblIdPlan.Text = Val("" & EjecutarSql("Select pm_id From PlanMantenimiento where pm_nombre=@n", "@n", CboMant.Text))
    End Sub

    Private Sub BtnSolicita_Click(sender As Object, e As EventArgs) Handles BtnSolicita.Click
        ColorBoton()
        xestado = "PREPEDIDO"
        cargardata1(xestado)
        Me.BtnSolicita.BackColor = System.Drawing.SystemColors.ActiveCaption
    End Sub

    Private Sub BtnEnvPedido_Click(sender As Object, e As EventArgs) Handles BtnEnvPedido.Click
        ' The WHERE clause includes the state, so only an order still in PREPEDIDO moves to
        ' PEDIDO. For any other order no rows change, but the list still reloads.
        EjecutarSql("UPDATE PedidosTaller SET ped_estado='PEDIDO' WHERE ped_id=@id and ped_estado='PREPEDIDO'", "@id", Val(TxtId.Text))
        cargardata1(xestado)
    End Sub

End Class
