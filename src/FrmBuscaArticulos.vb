''' <summary>
''' Article picker: typing at least three characters fills the grid with articles whose description
''' contains the text, and double-clicking a row sends that row to the form named by xfrom and then
''' closes this one. Callers set xfrom, and for AGREGART also pedid and ocid, before the user picks
''' a row. The double-click handler reads grid columns by position, so it depends on the query's
''' column order: 0 art_id, 1 Descripcion, 2 stock, 3 precioCompra. For AGREGART the row is not
''' copied into fields; it is inserted through a stored procedure, and the caller's detail grid is
''' reloaded.
''' </summary>
Public Class FrmBuscaArticulos
    Dim cls As New clsBd
    Dim cad As String
    Dim xnew As Boolean
    ''' <summary>
    ''' xfrom picks the receiving form; the handlers act on PEDIDOS, TRASLADO, DESPACHO, ASIGNA and
    ''' AGREGART.
    ''' </summary>
    Public xfrom, almao As String
    ''' <summary>
    ''' Read only by AGREGART, as the first and last stored procedure arguments.
    ''' </summary>
    Public pedid, ocid As Long

    Private Sub TxtBuscar_TextChanged(sender As Object, e As EventArgs) Handles TxtBuscar.TextChanged
        Dim txt As String = TxtBuscar.Text
        Dim XAlm As String = almao

        ' Shorter text leaves the grid unchanged: "to" does nothing, while "tor" runs the search.
        Select Case txt.Length
            Case Is >= 3
                ' Doubling quotes keeps an apostrophe inside the SQL literal, so O'Neil becomes
                ' O''Neil.
                txt = txt.Replace("'", "''")
                Select Case xfrom
                    Case "PEDIDOS"
                        cad = "Select art_id,Descripcion,stock,precioCompra from V_Articulos where Descripcion like '%" + txt + "%'"

                    Case "DESPACHO"
                        cad = "Select art_id,Descripcion,stock,precioCompra from V_Articulos where Descripcion like '%" + txt + "%'"
                    Case "ASIGNA"
                        cad = "Select art_id,Descripcion,stock,precioCompra from V_Articulos where Descripcion like '%" + txt + "%'"
                    Case Else
                        cad = "Select art_id,Descripcion,stock,precioCompra from V_Articulos where Descripcion like '%" + txt + "%'"
                End Select


                cls.LLenarGridview(DgvArticulos, cad)
        End Select
    End Sub
   
    Private Sub BtnNewArt_Click(sender As Object, e As EventArgs) Handles BtnNewArt.Click
        FrmRegistraArticulos.Show()
    End Sub

    Private Sub DgvArticulos_DoubleClick(sender As Object, e As EventArgs) Handles DgvArticulos.DoubleClick
        Dim xfr As String = xfrom
        ' With no current cell there is no row to read, so nothing happens.
        If DgvArticulos.CurrentCell Is Nothing Then Exit Sub
        Select Case xfr
            Case "PEDIDOS"
                FrmRegPedidos.TxtCodigo.Text = DgvArticulos.Item(0, DgvArticulos.CurrentCell.RowIndex).Value
                FrmRegPedidos.TxtArticulos.Text = DgvArticulos.Item(1, DgvArticulos.CurrentCell.RowIndex).Value
                ' PEDIDOS takes the price from column 3 but not the stock.
                FrmRegPedidos.TxtPrecio.Text = DgvArticulos.Item(3, DgvArticulos.CurrentCell.RowIndex).Value
                FrmRegPedidos.TxtCantidad.Focus()
                ' Closed once the grid has finished its double-click, which still uses the grid.
                BeginInvoke(New MethodInvoker(AddressOf Close))
            Case "TRASLADO"
                FrmGuiaTraslado.TxtArtId.Text = DgvArticulos.Item(0, DgvArticulos.CurrentCell.RowIndex).Value
                FrmGuiaTraslado.TxtArticulo.Text = DgvArticulos.Item(1, DgvArticulos.CurrentCell.RowIndex).Value
                ' TRASLADO takes the stock from column 2 but not the price.
                FrmGuiaTraslado.TxtStkAct.Text = DgvArticulos.Item(2, DgvArticulos.CurrentCell.RowIndex).Value
                FrmGuiaTraslado.TxtCantidad.Focus()
                BeginInvoke(New MethodInvoker(AddressOf Close))
            Case "DESPACHO"
                FrmGuiaDespacho.Txtart_id.Text = DgvArticulos.Item(0, DgvArticulos.CurrentCell.RowIndex).Value
                FrmGuiaDespacho.TxtArticulo.Text = DgvArticulos.Item(1, DgvArticulos.CurrentCell.RowIndex).Value
                FrmGuiaDespacho.txtcosto.Text = DgvArticulos.Item(3, DgvArticulos.CurrentCell.RowIndex).Value
                FrmGuiaDespacho.txtstock.Text = DgvArticulos.Item(2, DgvArticulos.CurrentCell.RowIndex).Value
                FrmGuiaDespacho.TxtCantidad.Focus()
                BeginInvoke(New MethodInvoker(AddressOf Close))
            Case "ASIGNA"
                FrmAsignacionArticulos.Txtart_id.Text = DgvArticulos.Item(0, DgvArticulos.CurrentCell.RowIndex).Value
                FrmAsignacionArticulos.TxtArticulo.Text = DgvArticulos.Item(1, DgvArticulos.CurrentCell.RowIndex).Value
                FrmAsignacionArticulos.txtcosto.Text = DgvArticulos.Item(3, DgvArticulos.CurrentCell.RowIndex).Value
                FrmAsignacionArticulos.txtstock.Text = DgvArticulos.Item(2, DgvArticulos.CurrentCell.RowIndex).Value
                FrmAsignacionArticulos.TxtCantidad.Focus()
                BeginInvoke(New MethodInvoker(AddressOf Close))
            Case "AGREGART"
                Dim xped As Long = pedid
                Dim xoc As Long = ocid
                Dim art_id As Long = DgvArticulos.Item(0, DgvArticulos.CurrentCell.RowIndex).Value
                Dim pcom As Double = DgvArticulos.Item(3, DgvArticulos.CurrentCell.RowIndex).Value
                Dim slm As Integer = 1
                Dim eta As Integer = 1
                ' For pedid 12, article 305, price 4.5 and ocid 7 this gives "12,305,4.5,1,1,7".
                ' Invariant culture writes the decimal point, because a comma would split the
                ' price into two arguments.
                cad = xped & "," & art_id & "," & pcom.ToString(System.Globalization.CultureInfo.InvariantCulture) & "," & slm & "," & eta & "," & xoc
                cls.GuardarDatos("spDtCotizacion_insert " + cad)
                ' Reloading after the insert shows the new line in the caller's grid.
                FrmRegOC2.cargardgvdetcomprasf()
                FrmRegOC2.TxtCanCom.Focus()
                BeginInvoke(New MethodInvoker(AddressOf Close))
        End Select

    End Sub
End Class
