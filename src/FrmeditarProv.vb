''' <summary>
''' Loads the provision-payment rows for the order in Lbloc into DgvDetProv, then writes each edited
''' cell straight back to the provisionpagos table. Selecting a row copies its Prov_id into LblProv,
''' and every UPDATE targets whatever id LblProv holds then, so the selection handler must run
''' before an edit is saved. Percentage edits also recompute the amount from LblImpOC.
''' </summary>
Public Class FrmeditarProv
    Private cls As New clsBd
    Private cad As String = ""
    Private Sub FrmeditarProv_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        'CARGAR LOS CONCEPTOSE DETALLE PROVISION PARA LOS RENGLONES SELECCIONADOS
        Dim sql = "Select id,nrocuota,formapago,Porcentaje,monto,fechavcto from V_ProvisionPagos where origenid='" & Replace(Lbloc.Text, "'", "''") & "'"
        cls.LLenarGridview(DgvDetProv, sql)

    End Sub

    Private Sub DgvDetProv_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles DgvDetProv.CellValueChanged
        Dim dato As String
        Dim tdo As Double
        Dim fecha As String
        Dim tipopago As String
        ' The branch is chosen by the bound query field name, not the header text; "Porcentaje"
        ' and "formapago" match case-sensitively, the date field case-insensitively.
        dato = DgvDetProv.Columns(e.ColumnIndex).DataPropertyName

        Try
            If dato = "Porcentaje" Then
                '1000 / 100 = 10
                tdo = Val(LblImpOC.Text) * (DgvDetProv.CurrentCell.Value / 100)
                ' With LblImpOC at 2000 and 25 entered, tdo is 500; InvariantCulture keeps a dot
                ' decimal, so 500.5 never becomes 500,5 inside the SQL.
                cad = "UPDATE provisionpagos set prov_monto=" & tdo.ToString(System.Globalization.CultureInfo.InvariantCulture) & " where prov_id=" & Val(LblProv.Text)
                cls.actualizaDato(cad)
                'Actualiza la grilla
                DgvDetProv.Item("Monto", DgvDetProv.CurrentCell.RowIndex).Value = tdo
            ElseIf UCase(dato) = "FECHAVCTO" Then
                ' Stored as eight-digit year-month-day text.
                fecha = Format(DgvDetProv.CurrentCell.Value, "yyyyMMdd")
                cad = "UPDATE provisionpagos set prov_fechavence='" & fecha & "' where prov_id=" & Val(LblProv.Text)
                cls.actualizaDato(cad)
            ElseIf dato = "formapago" Then
                tipopago = DgvDetProv.CurrentCell.Value
                cad = "UPDATE provisionpagos set prov_formapago='" & Replace(tipopago, "'", "''") & "' where prov_id=" & Val(LblProv.Text)
                cls.actualizaDato(cad)
            End If
        Catch ex As Exception
            ' On failure the grid keeps the edited value.
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub DgvDetProv_SelectionChanged(sender As Object, e As EventArgs) Handles DgvDetProv.SelectionChanged
        Try
            ' With no current cell the error is swallowed and LblProv keeps the previous id.
            LblProv.Text = DgvDetProv.Item("Prov_id", DgvDetProv.CurrentCell.RowIndex).Value
        Catch ex As Exception

        End Try

    End Sub

    Private Sub BtnCerrar_Click(sender As Object, e As EventArgs) Handles BtnCerrar.Click
        FrmRegOC.grpOC.Enabled = False
        Me.Close()
    End Sub

    Private Sub DgvDetProv_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DgvDetProv.CellContentClick

    End Sub
End Class
