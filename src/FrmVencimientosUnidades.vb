''' <summary>
''' Shows vehicle document records in the DataBuses grid for the document type picked with the SOAT,
''' Extintor or CITV options, lets the user edit one record in the GrupoNuevo panel and saves it
''' back. Picking an option stores the type in TipoDoc, then VerDocumentos refills the grid through
''' spTolerancia0 and colors each row by its state. Double-clicking a row or pressing Edit copies
''' the current row's id, plate, dates and cost into the panel. Save turns the type name and plate
''' into ids and calls spDocBuses_insert, then reloads the grid. TipoDoc is shared by the query, the
''' panel label and the save, so an option must be chosen before a save means anything.
''' </summary>
Public Class FrmVencimientosUnidades
    Dim ctrl As New clsBd
    ''' <summary>
    ''' Set only by the three option handlers; it is still unset when the form loads.
    ''' </summary>
    Dim TipoDoc As String
    Private Sub GrupoNuevo_Enter(sender As Object, e As EventArgs) Handles GrupoNuevo.Enter

    End Sub

    Private Sub lstCtrlMtc_SelectedIndexChanged(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' Columns 0 and 4 are shrunk to 2 pixels rather than removed because the edit handlers still
    ''' read the id from column 0 and the start date from column 4. Rows are not colored here, only
    ''' after an option is chosen.
    ''' </summary>
    Private Sub FrmVencimientosUnidades_Load(sender As Object, e As EventArgs) Handles Me.Load
        Dim ssql As String
        ssql = "spTolerancia0 '" & TipoDoc & "'"

        ctrl.LLenarGridview(DataBuses, ssql)
        DataBuses.Columns(0).MinimumWidth = 2
        DataBuses.Columns(0).Width = 2
        DataBuses.Columns(4).MinimumWidth = 2
        DataBuses.Columns(4).Width = 2
    End Sub
    ''' <summary>
    ''' Coloring runs after the refill because PintarEstados walks the rows that were just loaded.
    ''' </summary>
    Private Sub VerDocumentos()
        Dim ssql As String
        ssql = "spTolerancia0 '" & TipoDoc & "'"
        ctrl.LLenarGridview(DataBuses, ssql)
        PintarEstados()
    End Sub
    Private Sub optSoat_CheckedChanged(sender As Object, e As EventArgs) Handles optSoat.CheckedChanged
        TipoDoc = "SOAT"
        VerDocumentos()
    End Sub

    Private Sub optExtintor_CheckedChanged(sender As Object, e As EventArgs) Handles optExtintor.CheckedChanged
        TipoDoc = "Extintor"
        VerDocumentos()
    End Sub

    Private Sub optCITV_CheckedChanged(sender As Object, e As EventArgs) Handles optCITV.CheckedChanged
        TipoDoc = "CITV"
        VerDocumentos()
    End Sub


    Private Sub DataBuses_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataBuses.CellContentClick

    End Sub

    Private Sub DataBuses_DoubleClick(sender As Object, e As EventArgs) Handles DataBuses.DoubleClick
        GrupoNuevo.Visible = True
        dtfechaini.Value = CDate("01/01/1900")
        dtFechafin.Value = CDate("01/01/1900")
        txtobservacion.Text = ""



        ' The grid column layout is 0 for the id, 2 for the plate, 4 and 5 for the start and end
        ' dates.
        lblregistro.Text = DataBuses.Item(0, DataBuses.CurrentCell.RowIndex).Value
        lblPlaca.Text = DataBuses.Item(2, DataBuses.CurrentCell.RowIndex).Value
        lbltipoDoc.Text = TipoDoc

        dtfechaini.Value = CDate(DataBuses.Item(4, DataBuses.CurrentCell.RowIndex).Value)
        dtFechafin.Value = CDate(DataBuses.Item(5, DataBuses.CurrentCell.RowIndex).Value)


        txtobservacion.Text = ctrl.buscarDatostr("Select Docs_Observacion from Docs_Buses Where Docs_Id=" & CStr(Val(lblregistro.Text)))

    End Sub

    Private Sub btncancelar_Click(sender As Object, e As EventArgs) Handles btncancelar.Click
        GrupoNuevo.Visible = False

    End Sub

    Private Sub btnEditar_Click(sender As Object, e As EventArgs) Handles btnEditar.Click
        If DataBuses.CurrentCell Is Nothing Then Exit Sub
        GrupoNuevo.Visible = True
        txtobservacion.Text = ""
        ' Joining with "" turns a DBNull cost cell into an empty box instead of an error.
        txtcosto.Text = "" & DataBuses.Item(7, DataBuses.CurrentCell.RowIndex).Value

        lblregistro.Text = DataBuses.Item(0, DataBuses.CurrentCell.RowIndex).Value
        lblPlaca.Text = DataBuses.Item(2, DataBuses.CurrentCell.RowIndex).Value
        lbltipoDoc.Text = TipoDoc

        dtfechaini.Value = CDate(DataBuses.Item(4, DataBuses.CurrentCell.RowIndex).Value)
        dtFechafin.Value = CDate(DataBuses.Item(5, DataBuses.CurrentCell.RowIndex).Value)

        ' An id of 0 marks a row with no saved document, so no observation is looked up.
        If Val(lblregistro.Text) > 0 Then txtobservacion.Text = ctrl.buscarDatostr("Select Docs_Observacion from Docs_Buses Where Docs_Id=" & CStr(Val(lblregistro.Text)))
    End Sub

    Private Sub btnguardar_Click(sender As Object, e As EventArgs) Handles btnguardar.Click
        Dim Placa As String
        Dim Id As Integer
        Dim tipodocumento, fechaini, fechafin, observacion As String
        Dim cadena, ssql As String
        Dim costo As Double
        Dim m_controlMtc As Byte
        Dim m_UnidadTrans As Integer
        Placa = lblPlaca.Text
        Id = Val(lblregistro.Text)
        tipodocumento = TipoDoc

        ' The yyyyMMdd text keeps the dates independent of the machine's regional settings.
        fechaini = Format(dtfechaini.Value, "yyyyMMdd")
        fechafin = Format(dtFechafin.Value, "yyyyMMdd")
        m_controlMtc = ctrl.buscarDato("Select ctrlmtc_id From CtrlMtc Where ctrlmtc_nombre='" & tipodocumento & "'")
        m_UnidadTrans = ctrl.buscarDato("Select bus_id From T_Buses Where bus_placa='" & Placa.Replace("'", "''") & "'")

        ' Val reads the text up to the first character it cannot parse, so "150,5" gives 150.
        costo = Val(txtcosto.Text)

        observacion = txtobservacion.Text.Replace("'", "''")
        ' Invariant culture keeps a dot as the decimal mark; for example, 150.5 stays "150.5"
        ' rather than "150,5", whose comma would split it into two procedure arguments. A full
        ' string looks like 12,7,3,'start','end',150.5,'note','Activo'.
        cadena = Id & "," & m_UnidadTrans & "," & m_controlMtc & ",'" & fechaini & "','" & fechafin & "'," & costo.ToString(System.Globalization.CultureInfo.InvariantCulture) & ",'" & observacion & "','Activo'"
        ssql = "spDocBuses_insert " & cadena
        ' The value returned by the procedure replaces the id shown in the panel.
        lblregistro.Text = ctrl.actualizaDato2(ssql)
        GrupoNuevo.Visible = False
        VerDocumentos()

    End Sub

    Private Sub btncerrar_Click(sender As Object, e As EventArgs) Handles btncerrar.Click
        Close()
    End Sub
    Private Sub PintarEstados()
        Dim dgv As New DataGridViewRow
        For Each dgv In DataBuses.Rows
            ' Column 6 holds the state text: "Vigente" gets blue text, "Caducado" gets a red
            ' background with white text, and any other value gets red text.
            If (dgv.Cells(6).Value <> "Vigente") Then
                If (dgv.Cells(6).Value = "Caducado") Then
                    dgv.DefaultCellStyle.BackColor = Color.Red
                    dgv.DefaultCellStyle.ForeColor = Color.White
                Else
                    dgv.DefaultCellStyle.ForeColor = Color.Red
                End If
            Else
                dgv.DefaultCellStyle.ForeColor = Color.Blue
            End If
        Next
    End Sub
End Class
