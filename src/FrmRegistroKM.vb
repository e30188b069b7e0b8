' A Windows Forms screen for recording bus odometer readings (KM) per plate, using a database
' helper for every lookup and write, and Excel interop for spreadsheet checks and export. Typing a
' plate in the first grid column raises a prefix-filtered plate list beside the row. Committing a
' plate fills its site, cost centre and previous KM. Committing a current KM saves it only if it
' exceeds the previous maximum, then reloads the second grid with the selected day's readings for
' the current user. The floating list boxes are moved next to the edited row while in use and to
' fixed points afterwards.
Imports Microsoft.Office.Interop

Public Class FrmRegistroKM
    ''' <summary>
    ''' Database helper shared by every handler on the form; all queries and stored-procedure calls
    ''' go through it.
    ''' </summary>
    Dim cls As New clsBd
    ''' <summary>
    ''' Scratch SQL text, overwritten before each query, so its value only matters between
    ''' assignment and the call that follows.
    ''' </summary>
    Dim cad As String
    ''' <summary>
    ''' Bus id from the most recent plate lookup in CellValueChanged or LstCcosto_Click, not
    ''' necessarily the row being edited.
    ''' </summary>
    Dim busid As Integer
    ''' <summary>
    ''' Highest KM stored for the last plate looked up in CellValueChanged; the import routine uses
    ''' its own local of the same name instead.
    ''' </summary>
    Dim kmanterior As Double
    ''' <summary>
    ''' Checks a chosen workbook row by row, reading the plate from column B and the KM from column
    ''' C from row 2 down. It stops at the first blank plate or after 10000 rows. On the first
    ''' unknown plate or non-increasing KM it shows a message, closes the workbook and quits Excel.
    ''' </summary>
    Private Sub btnImportar_Click(sender As Object, e As EventArgs) Handles btnImportar.Click
        Dim OFD As New OpenFileDialog
        Dim exApp As New Excel.Application
        Dim exLibro As Excel.Workbook = Nothing
        Dim exHoja As Excel.Worksheet
        Dim i As Integer
        Dim ruta As String
        Dim valor1, placa1 As String
        Dim valor4 As Double

        Try
        With OFD
            .Title = "Seleccionar archivos"
            .Filter = "Archivos Excel(*.xls;*.xlsx)|*.xls;*xlsx|Todos los archivos(*.*)|*.*"
            .Multiselect = False
            .InitialDirectory = My.Computer.FileSystem.SpecialDirectories.Desktop

            If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                exLibro = exApp.Workbooks.Open(.FileName)
                exHoja = exLibro.Worksheets.Item(1)
                'Verificar si la placa existe
                With exHoja
                    For i = 1 To 10000
                        ' Offset(i, 1) from A1 is row i+1, column B, so i = 1 reads B2 and skips
                        ' the header row.
                        If .Range("A1").Offset(i, 1).Value = "" Then
                            Exit For
                        Else
                            placa1 = .Range("a1").Offset(i, 1).Value
                            valor4 = .Range("a1").Offset(i, 2).Value

                            valor1 = cls.buscarDatostr("Select bus_placa From T_Buses Where isnull(bus_estado,'')<>'INACTIVO' And bus_placa='" & Replace(placa1, "'", "''") & "'")
                            ' A lookup result of "0" is taken to mean the plate is missing or its
                            ' state is INACTIVO; a null state counts as active.
                            If valor1 = "0" Then
                                MsgBox("La Placa :" & placa1 & " No existe o esta inactivo")
                                exLibro.Close()
                                exApp.Quit()
                                Return
                            End If
                            'ValiDAR kilometraje Mayor que el anterior
                            Dim kmanterior As Double
                            ' Assigns the local declared just above, which shadows the form field,
                            ' so this check leaves the field unchanged.
                            kmanterior = cls.buscarDato("Select max(medida) From v_ControlKM Where placa='" & Replace(placa1, "'", "''") & "'")
                            ' A zero or blank KM cell skips the comparison, so such rows pass.
                            ' Otherwise the KM must be strictly greater: with a stored maximum of
                            ' 15000, a sheet value of 15000 is rejected.
                            If valor4 <> 0 Then
                                If valor4 <= kmanterior Then
                                    MsgBox("El Kilometraje ingresado a la Placa :" & placa1 & " es inferior a la anterior medida")
                                    exLibro.Close()
                                    exApp.Quit()
                                    Return
                                End If
                            End If
                        End If
                    Next
                End With
                ruta = exHoja.Name
            End If
        End With
        exApp.Quit()
        Catch ex As Exception
            ' On any error the workbook is closed without saving and Excel quits before the
            ' exception is rethrown to the caller.
            If exLibro IsNot Nothing Then exLibro.Close(False)
            exApp.Quit()
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' After a plate cell is edited, the plate list is placed beside that row and refilled with
    ''' plates starting with the typed text. Any exception is discarded silently.
    ''' </summary>
    Private Sub DgvRegKM_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles DgvRegKM.CellEndEdit
        Try
            Dim index As Integer = Me.DgvRegKM.CurrentRow.Index
            Dim col As Integer = Me.DgvRegKM.CurrentCell.ColumnIndex
            Dim valor As String = Me.DgvRegKM.CurrentCell.Value

            If col = 0 Then
                ' Rows are taken as 21 pixels high starting at y = 90, so row index 2 puts the
                ' list at y = 132.
                LstPlaca.Location() = New Point(15, 90 + (index * 21))
                cad = "select bus_placa from T_BUSES where bus_placa like '" & Replace(valor, "'", "''") & "%'"
                cls.LlenarLST(LstPlaca, cad)
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub DgvRegKM_CellBeginEdit(sender As Object, e As DataGridViewCellCancelEventArgs) Handles DgvRegKM.CellBeginEdit

    End Sub

    ''' <summary>
    ''' Column 0 is the plate, column 1 the current KM; columns 2 to 4 receive the site, cost centre
    ''' and previous KM derived from the plate.
    ''' </summary>
    Private Sub DgvRegKM_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles DgvRegKM.CellValueChanged
        Try
            Dim index As Integer = Me.DgvRegKM.CurrentRow.Index
            Dim col As Integer = e.ColumnIndex
            Dim valor As String = Me.DgvRegKM.CurrentCell.EditedFormattedValue
            ' Entering a plate stores its busid and kmanterior in fields. A KM Actual edit looks
            ' them up again from the plate in its own row.
            If col = 0 Then
                cad = "select bus_id from T_BUSES where bus_placa='" & Replace(valor, "'", "''") & "'"
                busid = cls.buscarCodigo(cad)

                ' Moves the plate list out of the row to its fixed resting point once a plate is
                ' committed.
                LstPlaca.Location() = New Point(380, 495)

                cad = "Select Sede from V_BusCCostos where busid=" & busid
                Dim sede As String = cls.buscarDatostr(cad)
                Me.DgvRegKM(2, index).Value = sede
                ' Only a cost centre whose Estado is 'Activo' is shown, while the site lookup
                ' above ignores Estado.
                cad = "Select CCosto from V_BusCCostos where Estado='Activo' and  busid=" & busid
                Dim ccosto As String = cls.buscarDatostr(cad)
                Me.DgvRegKM(3, index).Value = ccosto
                'KM_Anterior
                cad = "Select mAX(ckm_km) from ControlKM where ckm_bus_id=" & busid
                kmanterior = cls.buscarDato(cad)
                ' Column 4 shows the highest KM stored for the bus, the floor a new reading must
                ' exceed.
                Me.DgvRegKM(4, index).Value = kmanterior
            End If
            If col = 1 Then
                LstPlaca.Location() = New Point(380, 495)
                Dim placa As String = Me.DgvRegKM(0, index).Value
                cad = "select bus_id from T_BUSES where bus_placa='" & Replace(placa, "'", "''") & "'"
                busid = cls.buscarCodigo(cad)
                cad = "Select mAX(ckm_km) from ControlKM where ckm_bus_id=" & busid
                kmanterior = cls.buscarDato(cad)
                Dim kml As Double = Me.DgvRegKM(1, index).Value
                ' Equal readings are rejected too: a previous 120500 with a new 120500 or 120480
                ' shows the error and saves nothing.
                If kml > kmanterior Then
                    Dim fecha As String = Me.DptFecReg.Value.Date
                    ' The stored timestamp combines the picker's date with the current clock time,
                    ' so back-dated entries still carry today's time of day.
                    Dim fec As String = Me.DptFecReg.Value.Date & Format(Date.Now, " hh:mm:ss tt")
                    cls.GuardarDatos("sp_KmInsert " & busid & ",'" & fec & "'," & kml & "," & xus_id)
                    ' The refresh covers the whole selected day (00:00:00 to 23:59:59) and only
                    ' rows of the current user id.
                    cad = "Select Placa,Medida from V_ControlKM where Fecha  Between '" & fecha & " 00:00:00' and '" & fecha & " 23:59:59' and usid=" & xus_id
                    cls.LLenarGridview(DgvRegistados, cad)
                Else
                    MsgBox("Revisar KM es menor que el anteior registrado", MsgBoxStyle.Critical, "Error en Registro de KM")
                    Exit Sub
                End If
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error en Registro de KM")
        End Try
    End Sub

    ''' <summary>
    ''' Clicking the site column opens the full site list beside the row. Clicking the cost-centre
    ''' column opens only cost centres for the site already in that row's column 2.
    ''' </summary>
    Private Sub DgvRegKM_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DgvRegKM.CellContentClick
        Dim index As Integer = Me.DgvRegKM.CurrentRow.Index
        Dim col As Integer = Me.DgvRegKM.CurrentCell.ColumnIndex

        If col = 2 Then
            LstSede.Location() = New Point(253, 90 + (index * 21))
            cad = "Select Distinct Loc_Terminal From V_CcostoClicorp "
            cls.LlenarLST(LstSede, cad)
        End If
        ' Read for every click, but used only when column 3 was clicked.
        Dim sede As String = Me.DgvRegKM(2, index).Value
        If col = 3 Then
            LstCcosto.Location() = New Point(403, 90 + (index * 21))

            cad = "Select CliCorp_Nombre,* From V_CcostoClicorp where Loc_Terminal='" & Replace(sede, "'", "''") & "'"
            cls.LlenarLST(LstCcosto, cad)
        End If
    End Sub

    ''' <summary>
    ''' The two lists start unfiltered, and the registered grid shows the current user's readings
    ''' for the picker's initial date.
    ''' </summary>
    Private Sub FrmRegistroKM_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim fecha As String = Me.DptFecReg.Value.Date
        cad = "Select Distinct Loc_Terminal From V_CcostoClicorp "
        cls.LlenarLST(LstSede, cad)
        cad = "Select Distinct CliCorp_Nombre From V_CcostoClicorp "
        cls.LlenarLST(LstCcosto, cad)
        cad = "Select Placa,Medida from V_ControlKM where Fecha  Between '" & fecha & " 00:00:00' and '" & fecha & " 23:59:59' and usid=" & xus_id
        cls.LLenarGridview(Me.DgvRegistados, cad)
    End Sub

    ''' <summary>
    ''' Copies the chosen site into column 2 only when that column is current, then moves the list
    ''' to its own resting point.
    ''' </summary>
    Private Sub LstSede_Click(sender As Object, e As EventArgs) Handles LstSede.Click
        Dim index As Integer = Me.DgvRegKM.CurrentRow.Index
        Dim col As Integer = Me.DgvRegKM.CurrentCell.ColumnIndex

        If col = 2 Then
            Me.DgvRegKM(2, index).Value = LstSede.SelectedItem.ToString
        End If
        LstSede.Location() = New Point(12, 495)
    End Sub

    ''' <summary>
    ''' Choosing a cost centre writes it into column 3. It then stores a link between that cost
    ''' centre, the row's bus and the selected date through sp_ccbus_insert.
    ''' </summary>
    Private Sub LstCcosto_Click(sender As Object, e As EventArgs) Handles LstCcosto.Click
        Dim index As Integer = Me.DgvRegKM.CurrentRow.Index
        Dim col As Integer = Me.DgvRegKM.CurrentCell.ColumnIndex
        Dim placa As String = Me.DgvRegKM(0, index).Value
        Dim ccostoc As String
        Dim fecha As String = Me.DptFecReg.Value.Date
        If col = 3 Then
            Me.DgvRegKM(3, index).Value = LstCcosto.SelectedItem.ToString
            ccostoc = Me.DgvRegKM(3, index).Value
            'busca id del ccosto
            cad = "select ccclicorp_id from V_CcostoClicorp where clicorp_nombre='" & Replace(ccostoc, "'", "''") & "'"
            Dim ccid As Integer = cls.buscarCodigo(cad)
            'Busca id de la placa
            cad = "select bus_id from T_BUSES where bus_placa='" & Replace(placa, "'", "''") & "'"
            busid = cls.buscarCodigo(cad)
            ' Builds the procedure's argument list in order: cost-centre id, bus id, then the
            ' quoted date.
            cad = ccid & "," & busid & ",'" & fecha & "'"
            cls.GuardarDatos("sp_ccbus_insert " & cad)

        End If
        LstCcosto.Location() = New Point(171, 495)
    End Sub

    ''' <summary>
    ''' Changing the date reloads the registered grid with the same per-day, per-user query used on
    ''' load and after saving.
    ''' </summary>
    Private Sub DptFecReg_ValueChanged(sender As Object, e As EventArgs) Handles DptFecReg.ValueChanged
        Dim fecha As String = Me.DptFecReg.Value.Date

        cad = "Select Placa,Medida from V_ControlKM where Fecha  Between '" & fecha & " 00:00:00' and '" & fecha & " 23:59:59' and usid=" & xus_id
        cls.LLenarGridview(Me.DgvRegistados, cad)
    End Sub

#Region "Busqueda Automatica DataGridView Placas"
    ''' <summary>
    ''' Assigned each time a grid editor appears, so its key events are those of the cell currently
    ''' being edited.
    ''' </summary>
    Private WithEvents cellTextBox As DataGridViewTextBoxEditingControl

    Private Sub cellTextBox_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles cellTextBox.KeyDown

    End Sub

    Private Sub cellTextBox_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles cellTextBox.KeyPress
        ' KeyPress fires before the typed character reaches Text, so the search is queued to run
        ' after the key has been applied.
        Me.BeginInvoke(New MethodInvoker(AddressOf muestraplaca))
    End Sub
    ''' <summary>
    ''' Uses the editor's live text rather than the cell value, which is not committed until editing
    ''' ends.
    ''' </summary>
    Sub muestraplaca()
        Dim index As Integer = Me.DgvRegKM.CurrentRow.Index
        Dim col As Integer = Me.DgvRegKM.CurrentCell.ColumnIndex
        If col = 0 Then
            LstPlaca.Location() = New Point(15, 90 + (index * 21))
            cad = "select bus_placa from T_BUSES where bus_placa like '" & Replace(cellTextBox.Text, "'", "''") & "%'"
            cls.LlenarLST(LstPlaca, cad)
        End If

    End Sub
    Private Sub cellTextBox_KeyUp(ByVal sender As Object, ByVal e As KeyEventArgs) Handles cellTextBox.KeyUp

    End Sub

    Private Sub DataGridView1_EditingControlShowing(sender As Object, e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles DgvRegKM.EditingControlShowing
        ' TryCast yields Nothing for non-text editors, which also detaches the key handlers from
        ' the previous editor.
        cellTextBox = TryCast(e.Control, DataGridViewTextBoxEditingControl)

        '---change the font and background color---
        With e.CellStyle
            .Font = New Font(e.CellStyle.Font.FontFamily, 10, FontStyle.Bold)
            .BackColor = Color.Beige
        End With
    End Sub

    ''' <summary>
    ''' Setting the cell value raises CellValueChanged for column 0, which fills that row's site,
    ''' cost centre and previous KM.
    ''' </summary>
    Private Sub LstPlaca_Click(sender As Object, e As EventArgs) Handles LstPlaca.Click
        Dim index As Integer = Me.DgvRegKM.CurrentRow.Index
        Dim col As Integer = Me.DgvRegKM.CurrentCell.ColumnIndex

        If col = 0 Then
            Me.DgvRegKM(0, index).Value = LstPlaca.SelectedItem.ToString
        End If
    End Sub

    Private Sub LstCcosto_SelectedIndexChanged(sender As Object, e As EventArgs) Handles LstCcosto.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Moves the plate list to its resting point when the grid loses focus.
    ''' </summary>
    Private Sub DgvRegKM_LostFocus(sender As Object, e As EventArgs) Handles DgvRegKM.LostFocus
        LstPlaca.Location() = New Point(380, 495)
    End Sub

    ''' <summary>
    ''' Copies the registered-readings grid into a new workbook: column names go in row 1 in bold,
    ''' and grid row i goes to sheet row i+2. The workbook is left open and visible in Excel.
    ''' </summary>
    Private Sub ExportaExcel()
        Dim exApp As New Excel.Application
        Dim exlibro As Excel.Workbook
        Dim exHoja As Excel.Worksheet
        Dim j As Integer
        Dim valor As String
        Dim i As Integer
        'excel en blanco
        Try
            exlibro = exApp.Workbooks.Add
            'Pestaña del libro
            exHoja = exlibro.Worksheets.Add()
            Dim NoFilas = DgvRegistados.RowCount
            Dim Nocols = DgvRegistados.ColumnCount
            Me.Cursor = Cursors.WaitCursor
            'para cabeceras
            For j = 1 To Nocols
                ' Excel cells are 1-based while grid columns are 0-based, hence j - 1 here and j +
                ' 1 in the data loop.
                exHoja.Cells.Item(1, j) = DgvRegistados.Columns(j - 1).Name.ToString
                exHoja.Cells.Item(1, j).Font.bold = 1
                exHoja.Cells.Item(1, j).HorizontalAlignment = 3
            Next
            'Con esta doble iteración relleno los datos
            For i = 0 To NoFilas - 1
                For j = 0 To Nocols - 1
                    exHoja.Cells.Item(i + 2, j + 1) = DgvRegistados.Rows(i).Cells(j).Value
                    ' Offset(i + 1, j) from A1 is the same cell written just above, so every data
                    ' cell gets its own border.
                    exHoja.Range("A1").Offset(i + 1, j).BorderAround2(1, Excel.XlBorderWeight.xlThin)
                Next
            Next
            'Formato numerico
            For i = 1 To 10000
                ' Walks down column E from row 2 and stops at the first blank cell, formatting
                ' columns H to J on each row visited.
                valor = exHoja.Range("E1").Offset(i, 0).Value
                If valor = "" Then
                    Exit For
                End If
                exHoja.Range("H1").Offset(i, 0).NumberFormat = "_(* #,##0_);_(* (#,##0);_(* ""-""??_);_(@_)"
                exHoja.Range("I1").Offset(i, 0).NumberFormat = "_(* #,##0_);_(* (#,##0);_(* ""-""??_);_(@_)"
                exHoja.Range("J1").Offset(i, 0).NumberFormat = "_(* #,##0_);_(* (#,##0);_(* ""-""??_);_(@_)"
            Next
            exHoja.Columns.AutoFit()
            exApp.Application.Visible = True
            ' Releases the references while leaving Excel running and visible, so the user can
            ' inspect or save the workbook.
            exHoja = Nothing
            exlibro = Nothing
            exApp = Nothing
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            ' Turning alerts off before Quit stops Excel from prompting to save the partly filled
            ' workbook.
            exApp.DisplayAlerts = False
            exApp.Quit()
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error al exportar a Excel")

        End Try
    End Sub

    ''' <summary>
    ''' Exports whatever the registered grid currently shows, i.e. the selected day's readings for
    ''' the current user.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ExportaExcel()
    End Sub
#End Region
End Class
