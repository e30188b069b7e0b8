Public Class Frmtoleranciacero
    ''' <summary>
    ''' Shared database helper; every query, lookup, insert and grid fill on this form goes through
    ''' it as SQL text.
    ''' </summary>
    Dim ctrl As New clsBd

    Private Sub Frmtoleranciacero_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Fills the list with control names only; btnguardar later turns the selected name back
        ' into its id with an exact-name query.
        ctrl.LlenarLST(lstCtrlMtc, "Select ctrlmtc_nombre from CtrlMTC")
    End Sub

    Private Sub Label3_Click(sender As Object, e As EventArgs) Handles lblregistro.Click

    End Sub

    Private Sub lblunidad_Click(sender As Object, e As EventArgs) Handles lblunidad.Click

    End Sub

    Private Sub btncancelar_Click(sender As Object, e As EventArgs) Handles btncancelar.Click
        GrupoNuevo.Visible = False
    End Sub

    Private Sub btnguardar_Click(sender As Object, e As EventArgs) Handles btnguardar.Click
        Dim unidad As String, nregistro As Integer, controlMtc As String, fechaini As String, fechafin As String
        Dim Idreg As String, idBus As Integer, idCtrlMtc As Byte
        Dim costo As Double, observacion As String
        unidad = lblunidad.Text
        ' Val reads leading digits, so the "000" set by btnagregar becomes 0.
        nregistro = CInt(Val(lblregistro.Text))
        ' With no control type selected, saving quietly does nothing.
        If lstCtrlMtc.SelectedItem Is Nothing Then Exit Sub
        controlMtc = lstCtrlMtc.SelectedItem.ToString

        ' Both dates become eight digits, year then month then day, and are sent as quoted string
        ' literals.
        fechaini = Format(dtfechaini.Value, "yyyyMMdd")
        fechafin = Format(dtFechafin.Value, "yyyyMMdd")

        ' Doubling single quotes keeps an apostrophe in the name inside the SQL literal; CByte
        ' throws if the id is outside 0 to 255.
        idCtrlMtc = CByte(ctrl.buscarDato("Select ctrlmtc_id From CtrlMtc Where ctrlmtc_nombre='" & Replace(controlMtc, "'", "''") & "'"))
        idBus = CInt(ctrl.buscarDato("Select bus_id From T_Buses Where bus_nro='" & Replace(unidad, "'", "''") & "'"))
        costo = Val(txtcosto.Text)
        observacion = txtobservacion.Text
        ' Argument order is register number, bus id, control id, start date, end date, cost,
        ' observation, status. Invariant culture always writes a period, while Val stops at a
        ' comma: "12,5" becomes 12.
        Idreg = nregistro & "," & idBus & "," & idCtrlMtc & ",'" & fechaini & "','" & fechafin & "'," & costo.ToString(System.Globalization.CultureInfo.InvariantCulture) & ",'" & Replace(observacion, "'", "''") & "','Activo'"
        ' The value returned by the insert call replaces the register label.
        lblregistro.Text = ctrl.actualizaDato2("spDocBuses_insert " & Idreg)
        GrupoNuevo.Visible = False
        VerDatos()
    End Sub

    Private Sub btnagregar_Click(sender As Object, e As EventArgs) Handles btnagregar.Click

        Dim contrlMtc As String
        contrlMtc = lstCtrlMtc.Text
        lblregistro.Text = "000"
        txtobservacion.Text = ""
        txtcosto.Text = ""
        dtfechaini.Value = Now.Date
        dtFechafin.Value = Now.Date
        GrupoNuevo.Visible = True

    End Sub

    Private Sub btncerrar_Click(sender As Object, e As EventArgs) Handles btncerrar.Click
        Me.Close()

    End Sub

    ''' <summary>
    ''' Reloads the grid with rows for the unit shown in lblunidad, ordered by FechaCaduca; any
    ''' exception is caught and ignored.
    ''' </summary>
    Private Sub VerDatos()
        Try
            Dim consulta As String, unidad As String
            unidad = lblunidad.Text
            consulta = "Select * from V_Tolerancia0 Where unidad='" & Replace(unidad, "'", "''") & "' Order by FechaCaduca"

            ctrl.LLenarGridview(DataGridView1, consulta)
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Columns are read by position: 0 register number, 5 start date, 6 end date.
    ''' </summary>
    Private Sub DataGridView1_SelectionChanged(sender As Object, e As EventArgs) Handles DataGridView1.SelectionChanged
        If DataGridView1.CurrentCell Is Nothing Then Exit Sub
        lblregistro.Text = DataGridView1.Item(0, DataGridView1.CurrentCell.RowIndex).Value
        dtfechaini.Value = DataGridView1.Item(5, DataGridView1.CurrentCell.RowIndex).Value
        dtFechafin.Value = DataGridView1.Item(6, DataGridView1.CurrentCell.RowIndex).Value
    End Sub

    ''' <summary>
    ''' Re-queries every time the form is activated.
    ''' </summary>
    Private Sub Frmtoleranciacero_Activated(sender As Object, e As EventArgs) Handles MyBase.Activated
        VerDatos()
    End Sub

    ''' <summary>
    ''' Copies the same columns as a selection change, plus column 3 into the control-type label,
    ''' then shows the entry panel; errors are swallowed.
    ''' </summary>
    Private Sub DataGridView1_DoubleClick(sender As Object, e As EventArgs) Handles DataGridView1.DoubleClick
        Try
            lblregistro.Text = DataGridView1.Item(0, DataGridView1.CurrentCell.RowIndex).Value
            lblTipoControl.Text = DataGridView1.Item(3, DataGridView1.CurrentCell.RowIndex).Value
            dtfechaini.Value = DataGridView1.Item(5, DataGridView1.CurrentCell.RowIndex).Value
            dtFechafin.Value = DataGridView1.Item(6, DataGridView1.CurrentCell.RowIndex).Value
            Dim ctrlmtc As String
            ctrlmtc = lstCtrlMtc.Text
            GrupoNuevo.Visible = True

        Catch ex As Exception

        End Try

    End Sub
End Class
