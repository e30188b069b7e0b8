''' <summary>
''' Groups purchase orders paid by "Letras" for one supplier into a bill (letra) header with one
''' detail row per order. On load it fills the supplier and branch lists, shows bills in GENERADA
''' state and deletes leftover CREADA drafts. BtnMostrar lists eligible orders; ticking rows keeps a
''' running total in ImpDoc, which is shown in LblMonto. BtnGenLetra first calls crearletra to
''' insert a CREADA draft, whose id comes back through LblIDLet, then promotes it to GENERADA and
''' inserts the ticked orders. The status buttons filter the bill grid, and BtnExportar copies that
''' grid into a new Excel workbook.
''' </summary>
Public Class FrmFacLetras
    Dim cls As New clsBd
    ''' <summary>
    ''' Shared SQL buffer: every method overwrites it just before passing it to cls, so its value is
    ''' never carried between methods.
    ''' </summary>
    Dim cad As String
    Dim xnew As Boolean
    ''' <summary>
    ''' Running sum of the Monto of ticked rows in DgvFac. BtnMostrar and Limpiar reset it to 0, and
    ''' BtnGenLetra reads it back through LblMonto.
    ''' </summary>
    Dim ImpDoc As Double
    Dim ImpSust As Double


    Private Sub FrmFacLetras_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        cad = "Select Distinct(Proveedor)   from V_Compras Where FormaPago='Letras'"
        cls.LlenarCBO(CboProveedor, cad)

        cad = "Select Distinct(Sede)   from V_Compras Where FormaPago='Letras'"
        cls.LlenarCBO(CboSede, cad)


        cad = "Select Id,Proveedor,Importe,Moneda,Format(Vencimiento, 'dd/MM/yyyy', 'en-US' ) AS Vencimiento,Sede from V_Letras Where EstLet='GENERADA'  ORDER BY 1 DESC"
        cls.LLenarGridview(DgvLetras, cad)

        ' Removes drafts left in CREADA state, which is the state crearletra gives a header before
        ' BtnGenLetra promotes it to GENERADA.
        Depura()
    End Sub

    Private Sub Depura()
        cad = "DELETE LETRAS WHERE Let_Estado='CREADA'"
        cls.actualizaDato(cad)
    End Sub
    Public Sub BtnMostrar_Click(sender As Object, e As EventArgs) Handles BtnMostrar.Click
        Dim dDesde As Date
        Dim dHasta As Date

        Dim Prov As String
        Dim Sede As String

        dDesde = DtpDesde.Value
        dHasta = DtpHasta.Value

        Prov = CboProveedor.Text
        Sede = CboSede.Text
        ' With no supplier nothing is listed. If a branch is required but left blank, the query
        ' filters on Sede='' instead.
        If Prov = "" Then Exit Sub

        ' When ChkTodos is unchecked, the list is limited to the chosen branch. Both queries skip
        ' orders already in DetalleOcLetras, so an order placed in a bill no longer appears here.
        If ChkTodos.Checked = False Then
            cad = "Select NroPedido,NroOrden,Format(FechaAutoriza, 'dd/MM/yyyy', 'en-US' ) AS FechaAutoriza,Factura, Monto,TipoMoneda,Sede,Oc_id   from V_Compras Where  FormaPago='Letras' AND (FechaAutoriza BETWEEN '" & dDesde & "' AND '" & dHasta & "') AND ( Estado='AUTORIZADO' OR Estado='REGISTRADO' OR Estado='FACTURADO') and Proveedor= '" & Replace(Prov, "'", "''") & "' AND Sede='" & Replace(Sede, "'", "''") & "' and Oc_ID not in (Select Oclet_OcID From DetalleOcLetras ) order by FechaAutoriza"
        Else

            cad = "Select NroPedido,NroOrden,Format(FechaAutoriza, 'dd/MM/yyyy', 'en-US' ) AS FechaAutoriza,Factura,Monto,TipoMoneda,Sede,Oc_id   from V_Compras Where FormaPago='Letras' AND (FechaAutoriza BETWEEN '" & dDesde & "' AND '" & dHasta & "') AND ( Estado='AUTORIZADO' OR Estado='REGISTRADO' OR Estado='FACTURADO') and Proveedor= '" & Replace(Prov, "'", "''") & "' and Oc_ID not in (Select Oclet_OcID From DetalleOcLetras ) order by FechaAutoriza"

        End If
        cls.LLenarGridview(DgvFac, cad)
        ImpDoc = 0
        LblMonto.Text = ""

        CboMoneda.Items.Clear()
        ' The currency list is filtered by supplier and date range but not by branch.
        cad = "Select Distinct(TipoMoneda) From  V_Compras Where FormaPago='Letras' AND (FechaAutoriza BETWEEN '" & dDesde & "' AND '" & dHasta & "') AND ( Estado='AUTORIZADO' OR Estado='REGISTRADO' OR Estado='FACTURADO') and Proveedor= '" & Replace(Prov, "'", "''") & "'"
        cls.LlenarCBO(CboMoneda, cad)
        ' Setting SelectedIndex throws when the currency list is empty. The exception is swallowed
        ' and the currency is left blank.
        Try
            CboMoneda.SelectedIndex = 0
        Catch ex As Exception
        End Try

        PnlGenera.Enabled = True

        'LISTAR GRIDVIEW LETRAS
        cad = "Select Id,Proveedor,Importe, Moneda,Format(Vencimiento, 'dd/MM/yyyy', 'en-US' ) AS Vencimiento,Sede from V_Letras Where EstLet='GENERADA' or EstLet='CREADA' ORDER BY 1 DESC"
        cls.LLenarGridview(DgvLetras, cad)

        PnlOcs.Enabled = True
        BtnGenLetra.Enabled = True
    End Sub

    ''' <summary>
    ''' ChkTodos and CboSede exclude each other: ticking "all" clears the branch, and picking a
    ''' branch unticks "all".
    ''' </summary>
    Private Sub ChkTodos_CheckedChanged(sender As Object, e As EventArgs) Handles ChkTodos.CheckedChanged
        If ChkTodos.Checked = True Then CboSede.Text = ""
    End Sub


    Private Sub CboSede_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CboSede.SelectedIndexChanged
        If CboSede.Text <> "" Then
            ChkTodos.Checked = False
        End If
    End Sub


    ''' <summary>
    ''' Column 0 is the tick column. Because of the commit in CurrentCellDirtyStateChanged, this
    ''' runs as soon as a box is clicked. Each toggle writes the row's Factura back to COMPRAS, then
    ''' adds or subtracts Monto. Example: ticking rows of 100 and 250 gives 350, and unticking the
    ''' 100 row leaves 250.
    ''' </summary>
    Private Sub DgvFac_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles DgvFac.CellValueChanged
        Dim ConFac As String
        Dim IdOc As Integer

        Dim vF As Boolean

        If e.ColumnIndex = 0 Then
            Try
                ConFac = "" & DgvFac.Rows(DgvFac.CurrentRow.Index).Cells("Factura").Value
                ' The value is converted implicitly to Integer. A blank id throws here, and the
                ' empty Catch ends the handler without changing the total.
                IdOc = "" & DgvFac.Rows(DgvFac.CurrentRow.Index).Cells("Oc_Id").Value

                cad = "UPDATE COMPRAS SET  Oc_factura='" & Replace(ConFac, "'", "''") & "' where oc_id=" & IdOc
                cls.actualizaDato(cad)

                vF = DgvFac.Item("Check", DgvFac.CurrentCell.RowIndex).Value
                If vF = True Then
                    ImpDoc = Val(ImpDoc) + Val(DgvFac.Item("Monto", DgvFac.CurrentCell.RowIndex).Value)
                    ' The branch follows the last ticked row. On untick, the loop picks the last
                    ' still-ticked row in grid order, and if none remain the branch is left
                    ' unchanged.
                    CboSede.Text = DgvFac.Item("Sede", DgvFac.CurrentCell.RowIndex).Value
                Else
                    ImpDoc = Val(ImpDoc) - Val(DgvFac.Item("Monto", DgvFac.CurrentCell.RowIndex).Value)
                    For Each fila As DataGridViewRow In DgvFac.Rows
                        If CBool(fila.Cells("Check").Value) Then CboSede.Text = fila.Cells("Sede").Value
                    Next
                End If

                LblMonto.Text = ImpDoc

            Catch ex As Exception
            End Try
        End If
    End Sub


    ''' <summary>
    ''' Commits the checkbox edit at once, so CellValueChanged fires on the click instead of when
    ''' the cell loses focus.
    ''' </summary>
    Private Sub DgvFac_CurrentCellDirtyStateChanged(sender As Object, e As EventArgs) Handles DgvFac.CurrentCellDirtyStateChanged
        If DgvFac.IsCurrentCellDirty Then
            DgvFac.CommitEdit(DataGridViewDataErrorContexts.Commit)
        End If
    End Sub

    Private Sub CboProveedor_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CboProveedor.SelectedIndexChanged
        LblProveedor.Text = CboProveedor.Text
    End Sub

    ''' <summary>
    ''' Inserts the draft header. The id comes from generarCodigo over max(Let_id), with an empty
    ''' table giving 0, and the supplier id is looked up by the name shown in CboProveedor. The new
    ''' id is returned to BtnGenLetra only through LblIDLet.
    ''' </summary>
    Private Sub crearletra()
        Dim idLetra As Integer

        Dim vest As String

        Dim Idprov As Integer ''ID PROVEEDOR

        vest = "CREADA"
        idLetra = cls.generarCodigo("Select isnull(max(Let_id),0) from Letras")

        Idprov = cls.buscarDatostr("Select prov_id from Proveedores where prov_nombre ='" & Replace(CboProveedor.Text, "'", "''") & "'")
        cad = "INSERT INTO Letras (Let_id,Let_Prov_id,Let_Estado) Values (" & idLetra & "," & Idprov & ",'" & vest & "')"
        cls.actualizaDato(cad)
        LblIDLet.Text = idLetra
    End Sub

    Private Sub BtnGenLetra_Click(sender As Object, e As EventArgs) Handles BtnGenLetra.Click
        Dim idLet As Integer
        Dim impLet As Double
        Dim monLet As String
        Dim VenLet As Date
        Dim idDetalle As Integer
        Dim ImpDetalle As Double
        Dim IdOc As Integer
        Dim sedeLet As String

        ''ENCABEZADO DE LA LETRA
        ''----------------------------
        impLet = Val(LblMonto.Text)
        monLet = CboMoneda.Text
        VenLet = DtpVence.Value
        sedeLet = CboSede.Text

        Dim vest As String

        ''FIN ENCABEZADO LETRAS
        ''-----------------------------------
        ''
        If impLet = 0 Then
            MsgBox("SELECCIONE POR LO MENOS UNA FACTURA", MsgBoxStyle.Information, "MENSAJE DE ADVERTENCIA")
            Exit Sub

        End If

        ' The draft is inserted before the update. If a later step fails, the CREADA row remains
        ' until Depura runs on load or cancel.
        crearletra()

        idLet = LblIDLet.Text

        vest = "GENERADA"
        ''---------inserta encabezados-------------------------------------

        cad = "UPDATE LETRAS SET Let_Importe=" & impLet.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", Let_Moneda='" & Replace(monLet, "'", "''") & "' , Let_FecVence='" & VenLet & "', Let_Estado='" & vest & "', Let_Sede='" & Replace(sedeLet, "'", "''") & "' Where Let_id=" & idLet
        cls.actualizaDato(cad)

        '------------DETALLE COMPRAS A LETRAS --------------------------

        Dim fils As Integer
        Dim checks As Boolean

        ' RowCount - 1 is an inclusive upper bound, so every grid row is visited. Only rows whose
        ' check cell is True become detail lines.
        fils = DgvFac.RowCount - 1
        For j As Integer = 0 To fils
            checks = DgvFac.Rows.Item(j).Cells("check").Value
            If checks = True Then
                IdOc = DgvFac.Rows(j).Cells("Oc_id").Value
                ImpDetalle = DgvFac.Rows(j).Cells("Monto").Value

                ' Each detail id is generated from max(OcLet_id), with an empty table giving 1.
                ' The id is regenerated per row so each inserted line sees the previous insert.
                idDetalle = cls.generarCodigo("Select isnull(max(OcLet_id),1) from DetalleOcLetras")
                cad = "INSERT INTO DetalleOcLetras (OcLet_Id,OCLet_LetId,OcLet_OcId,OcLet_Importe) Values (" & idDetalle & "," & idLet & "," & IdOc & "," & ImpDetalle.ToString(System.Globalization.CultureInfo.InvariantCulture) & ")"
                cls.actualizaDato(cad)
            End If
        Next

        ''LISTAR GRIDVIEW LETRAS
        cad = "Select Id,Proveedor,Importe, Moneda,Format(Vencimiento, 'dd/MM/yyyy', 'en-US' ) AS Vencimiento, Sede from V_Letras Where EstLet='GENERADA' ORDER BY 1 DESC"
        cls.LLenarGridview(DgvLetras, cad)

        ' Limpiar clears ImpDoc and the labels. Re-running BtnMostrar reloads the orders, and the
        ' ones just billed drop out because they are now in DetalleOcLetras. LblProveedor is
        ' restored afterwards because Limpiar blanked it.
        Limpiar()

        DgvFac.DataSource = Nothing
        BtnMostrar_Click(sender, e)
        LblProveedor.Text = CboProveedor.Text

    End Sub


    ''' <summary>
    ''' Cancelling deletes any CREADA drafts, re-enables the header panel and locks the order panel.
    ''' </summary>
    Private Sub BtnCancelar_Click(sender As Object, e As EventArgs) Handles BtnCancelar.Click
        PnlEncLetras.Enabled = True
        PnlOcs.Enabled = False
        Depura()
        Limpiar()
    End Sub
    Private Sub Limpiar()
        CboMoneda.Text = ""
        LblProveedor.Text = ""
        LblMonto.Text = ""
        LblIDLet.Text = ""

        PnlEncLetras.Enabled = True
        PnlOcs.Enabled = False

        ImpDoc = 0
    End Sub

    Private Sub DgvLetras_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DgvLetras.CellContentClick

    End Sub

    Private Sub DgvLetras_DoubleClick(sender As Object, e As EventArgs) Handles DgvLetras.DoubleClick

        ' Column 0 of DgvLetras is the bill Id. It is handed to the FrmLetras default instance
        ' through its label before the form is shown.
        FrmLetras.LblIDLet.Text = DgvLetras.Item(0, DgvLetras.CurrentCell.RowIndex).Value
        FrmLetras.Show()
    End Sub

    ''' <summary>
    ''' The four status buttons share a pattern: ColorBoton resets all of them, the pressed one is
    ''' highlighted, and the grid is reloaded with that status filter.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles BtnLetPropuesta.Click
        ColorBoton()
        BtnLetPropuesta.BackColor = SystemColors.ActiveCaption

        'LISTAR GRIDVIEW LETRAS
        cad = "Select Id,Proveedor,Importe, Moneda,Format(Vencimiento, 'dd/MM/yyyy', 'en-US' ) AS Vencimiento,Sede from V_Letras Where EstLet='GENERADA' ORDER BY 1 DESC"
        cls.LLenarGridview(DgvLetras, cad)
    End Sub

    Private Sub BtnLetGenerada_Click(sender As Object, e As EventArgs) Handles BtnLetGenerada.Click
        ColorBoton()
        BtnLetGenerada.BackColor = SystemColors.ActiveCaption

        'LISTAR GRIDVIEW LETRAS
        cad = "Select Id,Proveedor,Importe, Moneda,Format(Vencimiento, 'dd/MM/yyyy', 'en-US' ) AS Vencimiento,Sede from V_Letras Where EstLet='PROVISION'  ORDER BY 1 DESC"
        cls.LLenarGridview(DgvLetras, cad)
    End Sub

    Private Sub BtnLetVencida_Click(sender As Object, e As EventArgs) Handles BtnLetVencida.Click
        ColorBoton()
        BtnLetVencida.BackColor = SystemColors.ActiveCaption

        'LISTAR GRIDVIEW LETRAS
        cad = "Select Id,Proveedor,Importe, Moneda,Format(Vencimiento, 'dd/MM/yyyy', 'en-US' ) AS Vencimiento,Sede from V_Letras Where EstLet='PROVISION' and VEncimiento< sysdatetime()  ORDER BY 1 DESC"
        cls.LLenarGridview(DgvLetras, cad)
    End Sub

    Private Sub BtnLetCancelada_Click(sender As Object, e As EventArgs) Handles BtnLetCancelada.Click
        ColorBoton()
        BtnLetCancelada.BackColor = SystemColors.ActiveCaption

        'LISTAR GRIDVIEW LETRAS
        cad = "Select Id,Proveedor,Importe, Moneda,Format(Vencimiento, 'dd/MM/yyyy', 'en-US' ) AS Vencimiento,Sede from V_Letras Where EstLet='CANCELADA'  ORDER BY 1 DESC"
        cls.LLenarGridview(DgvLetras, cad)
    End Sub

    Private Sub ColorBoton()
        BtnLetPropuesta.BackColor = SystemColors.Control
        BtnLetGenerada.BackColor = SystemColors.Control
        BtnLetVencida.BackColor = SystemColors.Control
        BtnLetCancelada.BackColor = SystemColors.Control
    End Sub

    Private Sub BtnExportar_Click(sender As Object, e As EventArgs) Handles BtnExportar.Click
        ' Grid column names go in sheet row 1 in bold and centred. Cell values start at row 2, and
        ' each data cell gets a thin border through an offset from A1.
        Dim excel As New Microsoft.Office.Interop.Excel.Application
        Dim i As Integer
        Dim j As Integer
        Dim cont As Integer

        Try
            Dim libros_trabajo As Microsoft.Office.Interop.Excel.Workbook = excel.Workbooks.Add()
            Dim hoja_trabajo As Microsoft.Office.Interop.Excel.Worksheet = libros_trabajo.Worksheets.Add

            Dim CC As Integer = DgvLetras.ColumnCount
            Dim FC As Integer = DgvLetras.RowCount

            Me.Cursor = Cursors.WaitCursor
            For i = 1 To CC
                hoja_trabajo.Cells.Item(1, i) = DgvLetras.Columns.Item(i - 1).Name.ToString
                hoja_trabajo.Cells.Item(1, i).Font.Bold = 1
                hoja_trabajo.Cells.Item(1, i).HorizontalAlignment = 3
            Next
            cont = 0
            For k As Integer = 0 To FC - 1
                For l As Integer = 0 To CC - 1
                    hoja_trabajo.Cells.Item(k + 2, l + 1) = DgvLetras.Rows(k).Cells(l).Value
                    hoja_trabajo.Range("A1").Offset(k + 1, l).BorderAround2(1, Microsoft.Office.Interop.Excel.XlBorderWeight.xlThin)
                Next
                cont = k
            Next

            ' Scans column F (Sede, the sixth grid column) from row 2 and applies an accounting
            ' format to column C (Importe) on the same row. It stops at the first empty Sede or
            ' after 10000 rows.
            For j = 1 To 10000
                Dim vv As String

                vv = hoja_trabajo.Range("F1").Offset(j, 0).Value
                If vv = "" Then Exit For

                hoja_trabajo.Range("C1").Offset(j, 0).NumberFormat = "_(* #,##0.00_);_(* (#,##0.00);_(* ""-""??_);_(@_)"

            Next j


            hoja_trabajo.Columns.AutoFit()

            ' The workbook is left open and visible for the user, and only the local references
            ' are dropped.
            excel.Application.Visible = True
            hoja_trabajo = Nothing
            libros_trabajo = Nothing
            excel = Nothing

            Me.Cursor = Cursors.Default
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            ' On failure, Excel is closed so no hidden instance stays running, and the error text
            ' is shown.
            If excel IsNot Nothing Then
                excel.Quit()
            End If
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error al exportar a Excel")
        End Try
    End Sub
    Private Sub DgvFac_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DgvFac.CellContentClick

    End Sub
End Class
