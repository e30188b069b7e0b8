''' <summary>
''' Maintains bus unit records. Lookup combos are filled on load, units are listed in a grid, and
''' the selected row's columns are copied into the edit controls. Nuevo and Modificar set the shared
''' xnew flag, which Guardar reads to choose between the insert and update stored procedures. The
''' shared cad field holds whichever SQL text is sent next to the clsBd helper. Saving turns brand,
''' model and body-type names into ids and then reloads the grid. A search box filters by unit code
''' or plate, and Exportar copies a separate export view into a new Excel workbook.
''' </summary>
Public Class FrmRegUnidades
    ''' <summary>
    ''' Single database helper; every query on this form goes through it.
    ''' </summary>
    Dim cls As New clsBd
    ''' <summary>
    ''' Scratch SQL text shared by all methods; each one overwrites it before use, so no value is
    ''' meant to carry over between methods.
    ''' </summary>
    Dim cad As String
    ''' <summary>
    ''' True makes the next Guardar insert a new bus; false makes it update the id in TxtID. Nuevo
    ''' sets it true; Modificar and any grid selection set it false.
    ''' </summary>
    Dim xnew As Boolean

    Private Sub FrmRegUnidades_GotFocus(sender As Object, e As EventArgs) Handles Me.GotFocus
        ' Reloads the unit's cost-centre name each time the form regains focus, taking the row
        ' with the latest Fec_Ingreso; quotes are doubled so the typed code stays a single SQL
        ' literal.
        cad = "Select top 1 CCosto from V_BusCCostos where Unidad='" & TxtCodigo.Text.Replace("'", "''") & "' order by Fec_Ingreso desc"
        TxtCCBus.Text = cls.buscarDatostr(cad)
    End Sub

    Private Sub FrmRegUnidades_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        CargaCombos()
    End Sub
    ''' <summary>
    ''' Each combo is filled from its own lookup table. This runs on load and again from Nuevo, so
    ''' entries added in the maintenance forms opened by the buttons below show up.
    ''' </summary>
    Private Sub CargaCombos()
        cad = "Select Mar_Nombre from Marcas order by Mar_nombre"
        cls.LlenarCBO(cbomarca, cad)
        cad = "Select mod_Nombre from ModeloBus order by mod_nombre"
        cls.LlenarCBO(CboModelo, cad)
        cad = "Select classerv_Nombre from CLASESERVICIO"
        cls.LlenarCBO(CboServicio, cad)
        ' Owners have no table of their own; the choices are the distinct owners already stored on
        ' T_BUSES, with blanks excluded.
        cad = "Select distinct bus_propietario from T_BUSES where bus_propietario<>''"
        cls.LlenarCBO(CboPropietario, cad)
        cad = "Select distinct estuni_nombre from EstadoUnidad where estuni_nombre<>''"
        cls.LlenarCBO(CboEstado, cad)
        ' Only active terminals with the Operaciones activity are offered; the sede is filled from
        ' the cost-centre lookup on selection and is not sent by Guardar.
        cad = "Select distinct Loc_Terminal from Locales where loc_Actividad='Operaciones' and Loc_Estado='Activo'"
        cls.LlenarCBO(CboSedes, cad)
        cad = "Select tpcarr_nombre From TipoCarroceria Where tpcarr_estado='Activo' "
        cls.LlenarCBO(CboCarroceria, cad)
    End Sub
    ''' <summary>
    ''' Clears the edit controls and enables the group so a new unit can be typed; the next Guardar
    ''' inserts because xnew is set below.
    ''' </summary>
    Private Sub BtnNuevo_Click(sender As Object, e As EventArgs) Handles BtnNuevo.Click
        GroupBox1.Enabled = True
        TxtID.Text = ""
        TxtCodigo.Text = ""
        TxtPlaca.Text = ""
        TxtChasis.Text = ""
        TxtMotor.Text = ""
        txtejes.Text = ""
        TxtColor.Text = ""
        TxtTUC.Text = ""
        TxtAsientos.Text = ""
        TxtPax.Text = ""
        TxtGPS.Text = ""
        TxtGalonaje.Text = ""
        TxtRendimiento.Text = ""
        TxtCCBus.Text = ""
        TxtCodCCBus.Text = ""
        TxtObs.Text = ""
        cbomarca.Text = ""
        CboModelo.Text = ""
        CboServicio.Text = ""
        CboPropietario.Text = ""
        CboEstado.Text = ""
        TxtAFab.Text = ""
        DtReg.Text = ""
        TxtCodCCBus.Text = ""
        xnew = True
        TxtCodigo.Focus()
        BtnGuardar.Enabled = True
        ' Reloaded here so lookup values added since the form loaded can be chosen.
        CargaCombos()
    End Sub

    Private Sub BtnModificar_Click(sender As Object, e As EventArgs) Handles BtnModificar.Click
        ' Guardar edits the unit whose id is shown, so one must be picked first.
        If TxtID.Text = "" Then
            MsgBox("Seleccione la Unidad a Modificar", MsgBoxStyle.Information, "Modificar")
            Exit Sub
        End If
        GroupBox1.Enabled = True
        ' The next Guardar will call the update procedure with the id already in TxtID.
        xnew = False
        TxtCodigo.Focus()
        BtnGuardar.Enabled = True

    End Sub
    ''' <summary>
    ''' Text values have quotes doubled because they are spliced into SQL literals. Numeric fields
    ''' go through Val, which reads only leading digits, so "12a" becomes 12 and text with no
    ''' leading digits becomes 0.
    ''' </summary>
    Private Sub BtnGuardar_Click(sender As Object, e As EventArgs) Handles BtnGuardar.Click
        Dim cod As Integer
        Dim codigo As String = TxtCodigo.Text.Replace("'", "''")
        Dim nroplaca As String = TxtPlaca.Text.Replace("'", "''")
        Dim nrochasis As String = TxtChasis.Text.Replace("'", "''")
        Dim nromotor As String = TxtMotor.Text.Replace("'", "''")
        Dim ejes As String = txtejes.Text.Replace("'", "''")
        Dim color As String = TxtColor.Text.Replace("'", "''")
        Dim tuc As String = TxtTUC.Text.Replace("'", "''")
        ' Seat and passenger counts are held as Byte, so a value outside 0 to 255 makes this
        ' assignment throw.
        Dim nroasientos As Byte = Val(TxtAsientos.Text)
        Dim nropax As Byte = Val(TxtPax.Text)
        Dim nrogps As String = TxtGPS.Text.Replace("'", "''")
        Dim galonaje As Double = Val(TxtGalonaje.Text)
        Dim rendimiento As Double = Val(TxtRendimiento.Text)
        Dim nomcc As String = TxtCCBus.Text
        Dim codcc As String = TxtCodCCBus.Text
        Dim obs As String = TxtObs.Text.Replace("'", "''")
        ' Brand and model names are turned into ids; the check below treats an id of 0 as a
        ' missing or unmatched choice.
        Dim idmarca As Integer = cls.buscarCodigo("Select mar_id from Marcas Where mar_nombre='" & cbomarca.Text.Replace("'", "''") & "'")
        Dim idmodelo As Integer = cls.buscarCodigo("Select mod_id from Modelobus Where mod_nombre='" & CboModelo.Text.Replace("'", "''") & "'")
        Dim anfab As String = TxtAFab.Text.Replace("'", "''")
        ' The registration date is sent as a digits-only yyyyMMdd string, which does not depend on
        ' the regional date format.
        Dim fec As String = Format(DtReg.Value, "yyyyMMdd")
        Dim servicio As String = CboServicio.Text.Replace("'", "''")
        Dim propietario As String = CboPropietario.Text.Replace("'", "''")
        Dim estadobus As String = CboEstado.Text.Replace("'", "''")
        ' The body type is resolved from its name in the same way as brand and model.
        Dim carroceria As Integer = cls.buscarCodigo("Select tpcarr_id from TipoCarroceria Where tpcarr_nombre='" & CboCarroceria.Text.Replace("'", "''") & "'")
        Dim capacidadbus As String = TxtCapacidad.Text.Replace("'", "''")
        Dim codigocc As String = TxtCodCCBus.Text.Replace("'", "''")
        ' Only brand and model are required before anything is written.
        If idmodelo = 0 Or idmarca = 0 Then
            MsgBox("Campos incompletos ", vbCritical, "ERROR")
            Exit Sub
        End If


        If xnew = True Then
            ' The new id comes from generarCodigo, given the current highest bus_id; isnull makes
            ' that 0 when T_Buses is empty.
            cod = cls.generarCodigo("Select isnull(max(bus_id),0) From T_Buses")
            ' Arguments are passed by position, so this order must match spBuses_insert's
            ' parameter list. Text values are quoted and numbers are left bare.
            cad = cod & ",'" & fec & "','" & codigo & "','" & nroplaca & "'," & idmarca & "," & idmodelo & ",'" & nrochasis & "','" & nromotor & "','" & anfab & "','" & color & "'," & nroasientos & "," & nropax & ",'" & servicio & "','" & obs & "'," & galonaje & "," & rendimiento & ",'" & nrogps & "','" & tuc & "','" & ejes & "','" & estadobus & "','" & propietario & "'," & carroceria & ",'" & capacidadbus & "','" & codigocc & "'"
            cls.GuardarDatos("spBuses_insert " & cad)
            ' Showing the new id means a later Modificar updates this same unit.
            TxtID.Text = cod
            ' Each inserted bus also gets a starting CCBUS row with state 'Activo'.
            cad = "INSERT INTO CCBUS VALUES (1," & cod & ",'20220101','19000101','Activo')"
            cls.actualizaDato(cad)
        Else
            ' Same argument list as the insert, so both strings must change together when a column
            ' is added.
            cod = TxtID.Text
            cad = cod & ",'" & fec & "','" & codigo & "','" & nroplaca & "'," & idmarca & "," & idmodelo & ",'" & nrochasis & "','" & nromotor & "','" & anfab & "','" & color & "'," & nroasientos & "," & nropax & ",'" & servicio & "','" & obs & "'," & galonaje & "," & rendimiento & ",'" & nrogps & "','" & tuc & "','" & ejes & "','" & estadobus & "','" & propietario & "'," & carroceria & ",'" & capacidadbus & "','" & codigocc & "'"
            cls.GuardarDatos("spBuses_update " & cad)
        End If
        ' Guardar stays disabled until Nuevo or Modificar enables it again.
        BtnGuardar.Enabled = False
        verdatos()
    End Sub
    Private Sub verdatos()
        cad = "Select * from V_buses order by unidad"
        cls.LLenarGridview(DataGridView1, cad)
    End Sub

    ''' <summary>
    ''' Fills the edit controls from the selected row. Columns 0 to 12 are read by position, so
    ''' V_buses must keep that order; later columns are read by name.
    ''' </summary>
    Private Sub DataGridView1_SelectionChanged(sender As Object, e As EventArgs) Handles DataGridView1.SelectionChanged

        Try
            If DataGridView1.CurrentCell Is Nothing Then Exit Sub
            ' Reads the first row's first cell only to confirm the grid holds data before any row
            ' is read.
            Dim p As Object = DataGridView1.Item(0, 0).Value
            If IsDBNull(p) Then Exit Sub
            If p Is Nothing Then Exit Sub
            TxtID.Text = DataGridView1.Item(0, DataGridView1.CurrentCell.RowIndex).Value
            DtReg.Value = "" & DataGridView1.Item(1, DataGridView1.CurrentCell.RowIndex).Value
            TxtCodigo.Text = "" & DataGridView1.Item(2, DataGridView1.CurrentCell.RowIndex).Value
            TxtPlaca.Text = "" & DataGridView1.Item(3, DataGridView1.CurrentCell.RowIndex).Value
            cbomarca.Text = "" & DataGridView1.Item(4, DataGridView1.CurrentCell.RowIndex).Value
            CboModelo.Text = "" & DataGridView1.Item(5, DataGridView1.CurrentCell.RowIndex).Value
            TxtChasis.Text = "" & DataGridView1.Item(6, DataGridView1.CurrentCell.RowIndex).Value
            TxtMotor.Text = "" & DataGridView1.Item(7, DataGridView1.CurrentCell.RowIndex).Value
            TxtAFab.Text = "" & DataGridView1.Item(8, DataGridView1.CurrentCell.RowIndex).Value
            TxtColor.Text = "" & DataGridView1.Item(9, DataGridView1.CurrentCell.RowIndex).Value
            TxtAsientos.Text = "" & DataGridView1.Item(10, DataGridView1.CurrentCell.RowIndex).Value
            TxtPax.Text = "" & DataGridView1.Item(11, DataGridView1.CurrentCell.RowIndex).Value
            CboServicio.Text = "" & DataGridView1.Item(12, DataGridView1.CurrentCell.RowIndex).Value
            TxtObs.Text = "" & DataGridView1.Item("Observaciones", DataGridView1.CurrentCell.RowIndex).Value
            TxtGalonaje.Text = "" & DataGridView1.Item("galonaje", DataGridView1.CurrentCell.RowIndex).Value
            TxtRendimiento.Text = DataGridView1.Item("tanqueo", DataGridView1.CurrentCell.RowIndex).Value
            TxtGPS.Text = "" & DataGridView1.Item("ReceptorGps", DataGridView1.CurrentCell.RowIndex).Value
            CboEstado.Text = DataGridView1.Item("Estado", DataGridView1.CurrentCell.RowIndex).Value
            TxtTUC.Text = "" & DataGridView1.Item("TUC", DataGridView1.CurrentCell.RowIndex).Value
            txtejes.Text = "" & DataGridView1.Item("Ejes", DataGridView1.CurrentCell.RowIndex).Value
            CboPropietario.Text = "" & DataGridView1.Item("Propietario", DataGridView1.CurrentCell.RowIndex).Value
            CboCarroceria.Text = "" & DataGridView1.Item("Carroceria", DataGridView1.CurrentCell.RowIndex).Value
            TxtCapacidad.Text = "" & DataGridView1.Item("Capacidad", DataGridView1.CurrentCell.RowIndex).Value
            TxtCodCCBus.Text = "" & DataGridView1.Item("CodCCbus", DataGridView1.CurrentCell.RowIndex).Value
            ' Latest Fec_Ingreso wins, and among rows with the same date the highest id is taken.
            cad = "Select top 1 CCosto from V_BusCCostos where Unidad='" & TxtCodigo.Text.Replace("'", "''") & "' order by Fec_Ingreso DESC, id DESC"
            TxtCCBus.Text = cls.buscarDatostr(cad)
            ' The sede combo is derived from the cost-centre name just found, not from a grid
            ' column.
            cad = "Select Loc_Terminal FROM V_CCostoClicorp Where clicorp_nombre='" & TxtCCBus.Text.Replace("'", "''") & "'"
            CboSedes.Text = cls.buscarDatostr(cad) & ""


        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message)
        End Try
        ' Set even after Nuevo, so picking a row turns the next Guardar into an update of that
        ' row.
        xnew = False
    End Sub

    ''' <summary>
    ''' Prefix match on either unit code or plate, chosen by the radio button; typing "A1" matches
    ''' "A1" and "A10".
    ''' </summary>
    Private Sub TxtBusca_TextChanged(sender As Object, e As EventArgs) Handles TxtBusca.TextChanged
        If RdBCodigo.Checked Then
            cad = "select * From v_buses Where Unidad like '" & TxtBusca.Text.Replace("'", "''") & "%'"
        Else
            cad = "select * From V_Buses Where placa like '" & TxtBusca.Text.Replace("'", "''") & "%'"
        End If

        cls.LLenarGridview(DataGridView1, cad)
    End Sub

    Private Sub Button1_Click_1(sender As Object, e As EventArgs) Handles Button1.Click
        ' Opens the brand maintenance form without waiting for it; its additions reach the combo
        ' when Nuevo reloads the lists.
        FrmMarca.Show()
    End Sub
    Private Sub BtnModelo_Click(sender As Object, e As EventArgs) Handles BtnModelo.Click
        FrmModelo.Show()
    End Sub
    Private Sub BtnServicios_Click(sender As Object, e As EventArgs) Handles BtnServicios.Click
        FrmServicios.Show()
    End Sub

    Private Sub BtnCC_Click(sender As Object, e As EventArgs) Handles BtnCC.Click
        FrmCCBus.Show()
    End Sub

    Private Sub BtnCerrar_Click(sender As Object, e As EventArgs) Handles BtnCerrar.Click
        Me.Close()
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        FrmEstUnidad.Show()
    End Sub

    Private Sub BtnExportar_Click(sender As Object, e As EventArgs) Handles BtnExportar.Click
        ' The export uses its own view and grid, so the columns exported can differ from those
        ' shown in the main list.
        cad = "select * From V_BusesExport order by bus_placa "
        cls.LLenarGridview(DgvExportUnidades, cad)
        ExportaExcel()
    End Sub
    ''' <summary>
    ''' Excel cells are 1-based while grid indexes are 0-based. Headers therefore go in row 1, and
    ''' grid row fil goes to sheet row fil + 2, column j + 1.
    ''' </summary>
    Private Sub ExportaExcel()
        Dim ExApp As New Microsoft.Office.Interop.Excel.Application
        Try
            Dim ExLibro As Microsoft.Office.Interop.Excel.Workbook = ExApp.Workbooks.Add
            Dim ExHoja As Microsoft.Office.Interop.Excel.Worksheet = ExLibro.Worksheets.Add
            Dim fil, col As Integer
            Dim filas, columnas As Integer

            columnas = DgvExportUnidades.ColumnCount
            filas = DgvExportUnidades.RowCount
            Me.Cursor = Cursors.WaitCursor
            For col = 1 To columnas
                ExHoja.Cells.Item(1, col) = DgvExportUnidades.Columns(col - 1).Name.ToString
                ExHoja.Cells.Item(1, col).Font.Bold = 1
                ExHoja.Cells.Item(1, col).HorizontalAlignment = 3
            Next
            For fil = 0 To filas - 1 Step 1

                For j As Integer = 0 To columnas - 1 Step 1
                    ExHoja.Cells.Item(fil + 2, j + 1) = DgvExportUnidades.Rows(fil).Cells(j).Value
                    ' The offset from A1 by (fil + 1, j) is the same cell just written, so every
                    ' data cell gets its own border.
                    ExHoja.Range("A1").Offset(fil + 1, j).BorderAround2(1)
                Next
            Next
            For col = 1 To 10000
                Dim n2 As String = ExHoja.Range("A1").Offset(col, 0).Value
                If n2 = "" Then Exit For
            Next
            ' Widths are fitted after all values are in place.
            ExHoja.Columns.AutoFit()
            ' The workbook is left open and visible for the user to save; only the local
            ' references are released.
            ExApp.Application.Visible = True
            ExHoja = Nothing
            ExLibro = Nothing
            ExApp = Nothing
            Me.Cursor = Cursors.Arrow
        Catch ex As Exception
            ' On failure Excel is closed without save prompts and the cursor is restored before
            ' the message is shown.
            Me.Cursor = Cursors.Default
            ExApp.DisplayAlerts = False
            ExApp.Quit()
            MsgBox(ex.Message, vbCritical, "Error al exportar a Excel")
        End Try
    End Sub
    Private Sub TxtCC_TextChanged(sender As Object, e As EventArgs) Handles TxtCCBus.TextChanged

    End Sub

    Private Sub Label5_Click(sender As Object, e As EventArgs) Handles Label5.Click

    End Sub

    Private Sub Label21_Click(sender As Object, e As EventArgs) Handles Label21.Click

    End Sub

    Private Sub BtnCarroc_Click(sender As Object, e As EventArgs) Handles BtnCarroc.Click
        FrmCarroceria.Show()
    End Sub

    Private Sub DataGridView1_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick

    End Sub

    Private Sub BtnCta_Click(sender As Object, e As EventArgs) Handles BtnCta.Click

    End Sub

    ''' <summary>
    ''' Passes the selected row's unit code and plate to the tolerance form, shows it modally and
    ''' disposes it afterwards. Any error, such as having no current cell, is silently ignored.
    ''' </summary>
    Private Sub btntolerancia0_Click(sender As Object, e As EventArgs) Handles btntolerancia0.Click
        Try
            Frmtoleranciacero.lblunidad.Text = DataGridView1.Item("Unidad", DataGridView1.CurrentCell.RowIndex).Value
            Frmtoleranciacero.lblplaca.Text = DataGridView1.Item("Placa", DataGridView1.CurrentCell.RowIndex).Value
            Frmtoleranciacero.ShowDialog()
            Frmtoleranciacero.Dispose()
        Catch ex As Exception
        End Try

    End Sub
End Class
