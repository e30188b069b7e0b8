' Maintains supplier records in a Windows Forms screen. Form fields are turned into quoted SQL
' argument lists for the sp_Provee_insert and sp_Provee_update procedures, sent through the clsBd
' instance, and the grid is then reloaded from V_Proveedor. The shared xnew flag decides between
' insert and update on save, and it also stops grid selection from overwriting the fields while a
' new supplier is being typed. Department, province and district combos fill one another in
' cascade from V_Ubigeo. The current grid contents can be exported to a new, visible Excel
' workbook.
Imports Excel = Microsoft.Office.Interop.Excel
Public Class FrmProveedor
    Private ctrl As New clsBd
    ''' <summary>
    ''' True only between Nuevo and a save; Modificar and a search click reset it to False.
    ''' </summary>
    Private xnew As Boolean
    Private busca As Boolean
    Public ruccliente As String
    Private Sub btncerrar_Click(sender As Object, e As EventArgs) Handles btncerrar.Click
        Me.Close()
    End Sub

    Private Sub DataGridView1_DoubleClick(sender As Object, e As EventArgs) Handles DataGridView1.DoubleClick
    End Sub

    ''' <summary>
    ''' Opens the edit group with empty fields in insert mode, so the next save runs the insert
    ''' procedure.
    ''' </summary>
    Private Sub btnnuevo_Click(sender As Object, e As EventArgs) Handles btnnuevo.Click
        GroupBox1.Enabled = True
        limpiargrupo1()
        xnew = True
        btnguardar.Enabled = True
        txtNombre.Focus()
    End Sub
    Sub limpiargrupo1()
        txtNombre.Clear()
        txtdoc.Clear()
        txtcontacto.Clear()
        txtdireccion.Clear()
        txttelefono.Clear()
        txtcorreo.Clear()
    End Sub


    ''' <summary>
    ''' Keeps the fields loaded from the selected grid row and switches save to update mode, which
    ''' needs a numeric id already in txtid.
    ''' </summary>
    Private Sub btnmodificar_Click(sender As Object, e As EventArgs) Handles btnmodificar.Click
        GroupBox1.Enabled = True
        btnguardar.Enabled = True
        txtNombre.Focus()
        xnew = False
    End Sub

    Private Sub btnguardar_Click(sender As Object, e As EventArgs) Handles btnguardar.Click
        Dim rs As String
        Dim xnomprov As String = txtNombre.Text
        ' Each single quote is doubled so the text stays one SQL string literal once wrapped in
        ' quotes below.
        xnomprov = xnomprov.Replace("'", "''")
        Dim xdoc As String = txtdoc.Text.Replace("'", "''")
        Dim xcontprov As String = txtcontacto.Text
        xcontprov = xcontprov.Replace("'", "''")
        Dim xdirprov As String = txtdireccion.Text
        xdirprov = xdirprov.Replace("'", "''")
        Dim xtelfprov As String = txttelefono.Text.Replace("'", "''")
        Dim xcorreoprov As String = txtcorreo.Text.Replace("'", "''")
        Dim xestado As String = cboestado.Text.Replace("'", "''")
        Dim dpago As String = CboDiaPago.Text
        Dim xcboidd As Byte
        ' Maps the weekday name to a number from 1 (Domingo) to 7 (Sábado), e.g. "Miércoles" gives
        ' 4. Any other text leaves xcboidd at 0.
        Select Case dpago
            Case "Domingo"
                xcboidd = 1
            Case "Lunes"
                xcboidd = 2
            Case "Martes"
                xcboidd = 3
            Case "Miércoles"
                xcboidd = 4
            Case "Jueves"
                xcboidd = 5
            Case "Viernes"
                xcboidd = 6
            Case "Sábado"
                xcboidd = 7
        End Select


        ' The three combo texts form the key looked up in V_Ubigeo, e.g. Cusco, Urubamba and Maras
        ' give "Cusco-Urubamba-Maras".
        Dim xubigeo As String = cbodepa.Text + "-" + cboprov.Text + "-" + cbodistrito.Text
        Dim xidubigeo As Int32 = ctrl.buscarid("Select ubigeo_id From V_Ubigeo Where Ubigeo='" + xubigeo.Replace("'", "''") + "'")
        Dim rssql As String = "select max(prov_id) from Proveedores"
        ' The generated code is only shown in txtid for a new record. The update branch replaces
        ' rs with the parsed id.
        rs = ctrl.generarCodigo(rssql)
        If xnew = True Then
            txtid.Text = rs
            Dim sql As String
            ' Builds the positional argument list: name, document, contact, ubigeo id (unquoted),
            ' address, phone, email, status (quoted), pay day (unquoted). The update list below is
            ' the same with the id put first.
            sql = "'" + xnomprov + "','" + xdoc + "','" + xcontprov + "',"
            sql &= xidubigeo & ",'" + xdirprov + "','" + xtelfprov + "','" + xcorreoprov + "','"
            sql &= xestado & "'," + xcboidd.ToString
            ctrl.actualizaDato("sp_Provee_insert " & sql)
        Else
            Dim xprovid As Long
            ' txtid still reads "Automatico" after load, or holds other text if no row was picked.
            ' The parse then fails, and the save stops before anything is sent.
            If Not Long.TryParse(txtid.Text.Trim(), xprovid) Then
                MsgBox("Codigo de proveedor no valido.", vbOKOnly + vbExclamation, "Proveedores")
                Exit Sub
            End If
            rs = xprovid.ToString()
            Dim sql As String
            sql = rs + ",'" + xnomprov + "','" + xdoc + "','" + xcontprov + "',"
            sql &= xidubigeo & ",'" + xdirprov + "','" + xtelfprov + "','" + xcorreoprov + "','"
            sql &= xestado & "'," + xcboidd.ToString

            ctrl.actualizaDato("sp_Provee_update " & sql)
        End If
        ' Leaves edit mode so that later grid selections load rows into the fields again.
        xnew = False
        GroupBox1.Enabled = False
        btnguardar.Enabled = False

        Dim sql2 As String
        ' Shows the 100 most recent suppliers, newest first. The column order must match the
        ' indexes read in DataGridView1_SelectionChanged.
        sql2 = "select top 100 Prov_id as Id,nROrUC,Proveedor,Contacto,Direccion,"
        sql2 &= "Telefono,Correo,Estado,Departamento,Provincia,Distrito,DiaPago from V_Proveedor Order by Prov_id desc"
        ctrl.verDatos(DataGridView1, sql2)
        btnnuevo.Focus()
    End Sub

    Private Sub txtdato_Click(sender As Object, e As EventArgs) Handles txtdato.Click
        xnew = False
        busca = True
    End Sub
    ''' <summary>
    ''' Enter moves focus from the search box to the grid so results can be browsed with the
    ''' keyboard.
    ''' </summary>
    Private Sub txtdato_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtdato.KeyPress
        If e.KeyChar = Chr(13) Then
            DataGridView1.Focus()
        End If
    End Sub

    Private Sub txtdato_LostFocus(sender As Object, e As EventArgs) Handles txtdato.LostFocus
        busca = False
    End Sub

    ''' <summary>
    ''' Refreshes the grid on every keystroke with up to 100 suppliers whose name starts with the
    ''' typed text.
    ''' </summary>
    Private Sub txtdato_TextChanged(sender As Object, e As EventArgs) Handles txtdato.TextChanged
        Dim xnomprov As String = txtdato.Text
        xnomprov = xnomprov.Replace("'", "''")
        Dim sql As String
        sql = "select top 100 Prov_id as Id,nROrUC,proveedor,Contacto,Direccion,"
        sql &= "Telefono,Correo,Estado,Departamento,Provincia,Distrito,DiaPago from v_Proveedor where Proveedor like '" + xnomprov + "%'"
        ctrl.verDatos(DataGridView1, sql)
    End Sub

    Private Sub DataGridView1_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick

    End Sub

    ''' <summary>
    ''' This handler and the KeyPress handlers after it chain Enter through the fields in entry
    ''' order, ending on the status combo.
    ''' </summary>
    Private Sub txtNombre_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtNombre.KeyPress
        If e.KeyChar = Chr(13) Then
            txtdoc.Focus()
        End If
    End Sub

    Private Sub txtdoc_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtdoc.KeyPress
        If e.KeyChar = Chr(13) Then
            txtcontacto.Focus()
        End If
    End Sub

    Private Sub txtcontacto_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtcontacto.KeyPress
        If e.KeyChar = Chr(13) Then
            txtdireccion.Focus()
        End If
    End Sub

    Private Sub txtdireccion_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtdireccion.KeyPress
        If e.KeyChar = Chr(13) Then
            txttelefono.Focus()
        End If
    End Sub

    Private Sub txttelefono_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txttelefono.KeyPress
        If e.KeyChar = Chr(13) Then
            txtcorreo.Focus()
        End If
    End Sub

    Private Sub txtcorreo_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtcorreo.KeyPress
        If e.KeyChar = Chr(13) Then
            cboestado.Focus()
        End If
    End Sub

    Private Sub cboestado_LostFocus(sender As Object, e As EventArgs) Handles cboestado.LostFocus
        btnnuevo.Focus()
    End Sub

    ''' <summary>
    ''' While a new supplier is being typed, the name is copied into the search box, which lists
    ''' existing suppliers with that prefix.
    ''' </summary>
    Private Sub txtNombre_TextChanged(sender As Object, e As EventArgs) Handles txtNombre.TextChanged
        If xnew = True Then
            txtdato.Text = txtNombre.Text
        End If
    End Sub

    ''' <summary>
    ''' Copies the current grid row into the edit fields by column position 0 to 11, matching the
    ''' SELECT lists used to fill the grid.
    ''' </summary>
    Private Sub DataGridView1_SelectionChanged(sender As Object, e As EventArgs) Handles DataGridView1.SelectionChanged
        Try
            ' In insert mode the grid refresh set off by typing the name must not replace the
            ' fields being entered.
            If xnew = True Then
                Exit Sub
            End If
            txtid.Text = DataGridView1.Item(0, DataGridView1.CurrentCell.RowIndex).Value
            txtdoc.Text = DataGridView1.Item(1, DataGridView1.CurrentCell.RowIndex).Value
            txtNombre.Text = DataGridView1.Item(2, DataGridView1.CurrentCell.RowIndex).Value
            ' Concatenating with "" turns a DBNull cell into an empty string. Columns 0 to 2 are
            ' assigned directly, and any exception ends the copy without a message.
            txtcontacto.Text = "" & DataGridView1.Item(3, DataGridView1.CurrentCell.RowIndex).Value
            txtdireccion.Text = "" & DataGridView1.Item(4, DataGridView1.CurrentCell.RowIndex).Value
            txttelefono.Text = "" & DataGridView1.Item(5, DataGridView1.CurrentCell.RowIndex).Value
            txtcorreo.Text = "" & DataGridView1.Item(6, DataGridView1.CurrentCell.RowIndex).Value
            cboestado.Text = "" & DataGridView1.Item(7, DataGridView1.CurrentCell.RowIndex).Value
            cbodepa.Text = "" & DataGridView1.Item(8, DataGridView1.CurrentCell.RowIndex).Value
            cboprov.Text = "" & DataGridView1.Item(9, DataGridView1.CurrentCell.RowIndex).Value
            cbodistrito.Text = "" & DataGridView1.Item(10, DataGridView1.CurrentCell.RowIndex).Value
            CboDiaPago.Text = "" & DataGridView1.Item(11, DataGridView1.CurrentCell.RowIndex).Value
        Catch ex As Exception
        End Try
    End Sub

    Private Sub cbodepa_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbodepa.SelectedIndexChanged


    End Sub

    ''' <summary>
    ''' Any department change empties and refills the province list with the distinct provinces of
    ''' that department.
    ''' </summary>
    Private Sub cbodepa_SelectedValueChanged(sender As Object, e As EventArgs) Handles cbodepa.SelectedValueChanged
        cboprov.Items.Clear()
        Dim sql As String
        sql = "Select distinct Provincia from V_Ubigeo Where Departamento='" + cbodepa.Text.Replace("'", "''") + "'"
        ctrl.LlenarCBO(Me.cboprov, sql)
    End Sub

    Private Sub cboprov_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboprov.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' The district list is filtered only by province name, not by department.
    ''' </summary>
    Private Sub cboprov_SelectedValueChanged(sender As Object, e As EventArgs) Handles cboprov.SelectedValueChanged
        cbodistrito.Items.Clear()
        Dim sql As String
        sql = "Select Distrito from V_Ubigeo Where Provincia='" + cboprov.Text.Replace("'", "''") + "'"
        ctrl.LlenarCBO(Me.cbodistrito, sql)
    End Sub

    Private Sub FrmProveedor_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        xnew = False
        ' Only departments with Dep_id below 25 are offered.
        ctrl.LlenarCBO(Me.cbodepa, "SELECT Departamento From V_Departamentos Where Dep_id<25 Order by 1")
        txtid.Text = "Automatico"
        GroupBox1.Enabled = False
        ' The pay-day combo is enabled only when xnivel is greater than 4.
        If xnivel > 4 Then
            CboDiaPago.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' Passes the selected row's id to the accounts form's label before showing it modally. With no
    ''' current cell, the exception is swallowed and nothing opens.
    ''' </summary>
    Private Sub btncuentas_Click(sender As Object, e As EventArgs) Handles btncuentas.Click
        Try
            frmCuentaproveedor.lbprov_id.Text = DataGridView1.Item(0, DataGridView1.CurrentCell.RowIndex).Value
            frmCuentaproveedor.ShowDialog()
            frmCuentaproveedor.Dispose()
        Catch ex As Exception

        End Try

    End Sub

    Private Sub BtnExportar_Click(sender As Object, e As EventArgs) Handles BtnExportar.Click
        ExportaExcel()
    End Sub
    ''' <summary>
    ''' Writes the grid to a new sheet: row 1 holds the bold column names, and each grid cell (row
    ''' r, column c) goes to sheet row r+2, column c+1, with a thin border. Grid row 0, column 0
    ''' therefore lands in A2.
    ''' </summary>
    Private Sub ExportaExcel()
        Dim i As Integer
        Dim appExcel As New Excel.Application
        Try
            Dim libro As Excel.Workbook = appExcel.Workbooks.Add
            Dim hoja As Excel.Worksheet = libro.Worksheets.Add()
            Dim NumCols As Integer = DataGridView1.ColumnCount
            Dim NumFilas As Integer = DataGridView1.RowCount
            Dim col, fil As Integer
            Me.Cursor = Cursors.WaitCursor
            For col = 1 To NumCols
                hoja.Cells(1, col) = DataGridView1.Columns(col - 1).Name.ToString()
                hoja.Cells(1, col).Font.Bold = 1
                hoja.Cells(1, col).HorizontalAlignment = 3
            Next
            For fil = 0 To NumFilas - 1
                For col = 0 To NumCols - 1
                    hoja.Cells(fil + 2, col + 1) = DataGridView1.Rows(fil).Cells(col).Value
                    ' A1 offset by (fil+1, col) is the same cell just written, so every data cell
                    ' gets its own border.
                    hoja.Range("A1").Offset(fil + 1, col).BorderAround2(1, Excel.XlBorderWeight.xlThin,
                        Excel.XlColorIndex.xlColorIndexAutomatic)
                Next
            Next
            For i = 1 To 10000
                Dim xcont As String = hoja.Range("N1").Offset(i, 0).Value
                If xcont = "" Then
                    Exit For
                End If
            Next
            hoja.Columns.AutoFit()
            ' The workbook is left open and visible for the user. Only the local references are
            ' dropped, and Excel is not closed.
            appExcel.Application.Visible = True
            hoja = Nothing
            libro = Nothing
            appExcel = Nothing
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            ' On failure Excel is quit with alerts off, so no save prompt appears for the
            ' unfinished workbook.
            appExcel.DisplayAlerts = False
            appExcel.Quit()
            MsgBox(ex.Message, vbOKOnly + vbCritical, "Error al exportar a Excel")
        End Try
    End Sub

    ''' <summary>
    ''' Loads every supplier without the 100-row limit, sorted by name instead of by id.
    ''' </summary>
    Private Sub BtnVerTodos_Click(sender As Object, e As EventArgs) Handles BtnVerTodos.Click
        Dim sql2 As String
        sql2 = "select Prov_id as Id,nROrUC,proveedor,Contacto,Direccion,"
        sql2 &= "Telefono,Correo,Estado,Departamento,Provincia,Distrito,DiaPago from v_Proveedor order by Proveedor asc"
        ctrl.verDatos(DataGridView1, sql2)
    End Sub
End Class
