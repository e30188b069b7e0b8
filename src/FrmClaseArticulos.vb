''' <summary>
''' Maintains article class records (name, debit account, credit account, a SI/NO flag and a tax
''' code) through edit fields and a grid. Loading the form and every save refill the grid via
''' verdatos, and selecting a row copies its six columns into the fields. The xnew flag, set by the
''' new or modify button, decides whether saving calls the insert or the update stored procedure, so
''' one of those buttons should be pressed before saving. The field cad is shared scratch text for
''' the procedure arguments and the grid query.
''' </summary>
Public Class FrmClaseArticulos
    Dim cls As New clsBd
    Dim cad As String
    Dim xnew As Boolean

    Private Sub FrmClaseArticulos_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        verdatos()
    End Sub

    Private Sub BtnNuevo_Click(sender As Object, e As EventArgs) Handles BtnNuevo.Click
        TxtId.Text = ""
        TxtClase.Text = ""
        TxtBusqueda.Text = ""
        TxtDebe.Text = ""
        TxtHaber.Text = ""
        TxtCodTrib.Text = ""
        ChkReport.Checked = False
        xnew = True
        TxtClase.Focus()
        BtnGuardar.Enabled = True
    End Sub

    Private Sub BtnGuardar_Click(sender As Object, e As EventArgs) Handles BtnGuardar.Click
        Dim cod, nombre, debe, haber, report, codTributo As String
        Dim idUnico As Integer
        ' Single quotes are doubled so typed text can sit inside the quoted SQL literals built
        ' below; for example, O'Neil becomes O''Neil.
        nombre = TxtClase.Text.Replace("'", "''")
        debe = TxtDebe.Text.Replace("'", "''")
        haber = TxtHaber.Text.Replace("'", "''")
        codTributo = TxtCodTrib.Text.Replace("'", "''")
        'si report es verdadero poner true caso contreio poner false
        If ChkReport.Checked Then
            report = "SI"
        Else
            report = "NO"
        End If

        If xnew = True Then
            ' The id is whatever cls.generarCodigo returns for the max clas_id query, and it is
            ' shown in TxtId afterwards.
            idUnico = cls.generarCodigo("Select max(clas_id) From ClasesArt")
            ' Argument order is id, name, debit, credit, flag, tax code; the update call reuses
            ' the same order.
            cad = idUnico & ",'" & nombre & "','" & debe & "','" & haber & "','" & report & "','" & codTributo & "'"
            cls.GuardarDatos("spClases_insert " & cad)
            TxtId.Text = idUnico
        Else
            ' The key comes from the row loaded into TxtId; Val gives 0 for empty or non-numeric
            ' text.
            idUnico = Val(TxtId.Text)
            cad = idUnico & ",'" & nombre & "','" & debe & "','" & haber & "','" & report & "','" & codTributo & "'"
            cls.GuardarDatos("spClases_update " & cad)
        End If
        'cerramos y actualizamos el grid
        BtnGuardar.Enabled = False
        verdatos()
    End Sub
    Private Sub verdatos()
        ' The column order here fixes the indexes 0 to 5 read in the SelectionChanged handler, so
        ' reordering columns breaks that mapping.
        cad = "Select clas_id,clas_nombre,clas_ctaDebe,clas_ctaHaber,clas_sistcont,clas_CodTributo from ClasesArt"
        cls.LLenarGridview(DgvClaseArticulo, cad)
    End Sub

    Private Sub BtnModifica_Click(sender As Object, e As EventArgs) Handles BtnModifica.Click
        GroupBox1.Enabled = True
        ' Modify edits the record already loaded from the selected row.
        xnew = False
        TxtClase.Focus()
        BtnGuardar.Enabled = True
    End Sub

    Private Sub BtnCerrar_Click(sender As Object, e As EventArgs) Handles BtnCerrar.Click
        Close()
    End Sub

    Private Sub DgvClaseArticulo_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DgvClaseArticulo.CellContentClick

    End Sub

    Private Sub DgvClaseArticulo_SelectionChanged(sender As Object, e As EventArgs) Handles DgvClaseArticulo.SelectionChanged
        Try
            ' Any exception, such as CurrentCell being Nothing while the grid refills, is
            ' swallowed, and fields set before it keep their new values.
            TxtId.Text = DgvClaseArticulo.Item(0, DgvClaseArticulo.CurrentCell.RowIndex).Value
            TxtClase.Text = DgvClaseArticulo.Item(1, DgvClaseArticulo.CurrentCell.RowIndex).Value
            TxtDebe.Text = DgvClaseArticulo.Item(2, DgvClaseArticulo.CurrentCell.RowIndex).Value
            TxtHaber.Text = DgvClaseArticulo.Item(3, DgvClaseArticulo.CurrentCell.RowIndex).Value
            ' Only the exact text SI checks the box, matching what saving writes.
            If DgvClaseArticulo.Item(4, DgvClaseArticulo.CurrentCell.RowIndex).Value = "SI" Then
                ChkReport.Checked = True
            Else
                ChkReport.Checked = False
            End If
            TxtCodTrib.Text = DgvClaseArticulo.Item(5, DgvClaseArticulo.CurrentCell.RowIndex).Value
        Catch ex As Exception

        End Try
    End Sub
End Class
