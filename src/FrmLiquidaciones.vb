''' <summary>
''' Shows records from the v_Liquidaciones view in a grid and lets the user add, edit or reload them
''' through the FrmRegLiquidacion dialog. All database work goes through the clsBd instance in cls,
''' and the cad field is reused to hold each query before it is passed on. The cboagencia choices
''' are active locales whose area type is Terminal, loaded when the form opens and again after
''' FrmLocales closes. Each dialog is shown modally and then disposed, so its default instance is
''' rebuilt empty on next use, and the grid is reloaded afterwards.
''' </summary>
Public Class FrmLiquidaciones
    Dim cls As New clsBd
    Dim cad As String
    Private Sub btncerrar_Click(sender As Object, e As EventArgs) Handles btncerrar.Click
        Close()
    End Sub

    Private Sub FrmLiquidaciones_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        cad = "Select loc_Nombre From Locales Where loc_tipoArea='Terminal' and loc_estado='Activo'"
        cls.LlenarCBO(cboagencia, cad)
    End Sub

    Private Sub btnagregar_Click(sender As Object, e As EventArgs) Handles btnagregar.Click
        FrmRegLiquidacion.ShowDialog()
        ' Disposing the default instance means the next FrmRegLiquidacion reference creates a new
        ' form, so values from this add do not carry into a later edit.
        FrmRegLiquidacion.Dispose()
        VerLiquidacion()
    End Sub

    Private Sub btnNuevaAgencia_Click(sender As Object, e As EventArgs) Handles btnNuevaAgencia.Click
        FrmLocales.ShowDialog()
        FrmLocales.Dispose()
        cad = "Select loc_Nombre From Locales Where loc_tipoArea='Terminal' and loc_estado='Activo'"
        cls.LlenarCBO(cboagencia, cad)
        cboagencia.Items.Add("Todos")
    End Sub


    Private Sub btnConsultar_Click(sender As Object, e As EventArgs) Handles btnConsultar.Click
        VerLiquidacion()
    End Sub
    Sub VerLiquidacion()
        cad = "Select * from v_Liquidaciones"
        cls.LLenarGridview(gridLiquidacion, cad)
    End Sub

    Private Sub GroupBox1_Enter(sender As Object, e As EventArgs) Handles GroupBox1.Enter

    End Sub

    Private Sub btnEditar_Click(sender As Object, e As EventArgs) Handles btnEditar.Click
        ' Any failure here, including no current cell, is reported and the dialog below is not
        ' opened.
        Try

            ' Val gives 0 for an empty or non-numeric cell. With no current cell this line throws,
            ' and the Catch below handles it.
            Dim idLiq As Long = Val(gridLiquidacion.Item("liq_id", gridLiquidacion.CurrentCell.RowIndex).Value)
            Dim Sql As String
            Dim tblEditar As New DataTable
            Sql = "Select liq_id,Fecha,Agencia,VentaTotal,Depositos,Tarjetas,Efectivo,Gastos,Neto from v_Liquidaciones Where liq_id=" & idLiq
            tblEditar = cls.LlenarDT(Sql)
            If tblEditar.Rows.Count > 0 Then
                With FrmRegLiquidacion
                    ' The default instance's controls are filled before ShowDialog below, so the
                    ' dialog opens with these values. Items 0 to 8 follow the column order of the
                    ' Select above, so the two must stay in step.
                    .lbl_id.Text = tblEditar(0).Item(0)
                    .Dtfecha.Value = tblEditar(0).Item(1)
                    .cboAgencia.Text = tblEditar(0).Item(2)
                    .txtventabruta.Text = tblEditar(0).Item(3)
                    .txtdepositos.Text = tblEditar(0).Item(4)
                    .txtTarjetas.Text = tblEditar(0).Item(5)
                    .txtefectivo.Text = tblEditar(0).Item(6)
                    .txtgastos.Text = tblEditar(0).Item(7)
                    .txtNeto.Text = tblEditar(0).Item(8)


                End With

            Else
                MessageBox.Show("No se encontró la liquidación seleccionada.", "Editar", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If
        Catch ex As Exception
            ' Discards a partly filled default instance, so a later add starts from a new form.
            FrmRegLiquidacion.Dispose()
            MessageBox.Show("No se pudo cargar la liquidación seleccionada: " & ex.Message, "Editar", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End Try
        FrmRegLiquidacion.ShowDialog()
        FrmRegLiquidacion.Dispose()
        VerLiquidacion()
    End Sub

    Private Sub gridLiquidacion_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles gridLiquidacion.CellContentClick

    End Sub

    Private Sub gridLiquidacion_SelectionChanged(sender As Object, e As EventArgs) Handles gridLiquidacion.SelectionChanged
        If gridLiquidacion.CurrentCell Is Nothing Then Exit Sub
        ' Copies the selected row's liq_id into lblLiq_id. The guard above skips the moments when
        ' the grid has no current cell.
        lblLiq_id.Text = gridLiquidacion.Item("liq_id", gridLiquidacion.CurrentCell.RowIndex).Value.ToString
    End Sub
End Class
