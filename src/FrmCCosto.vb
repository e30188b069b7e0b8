Public Class FrmCCosto
    Private Sub FrmCCosto_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        VerDatos()
    End Sub

    Private Sub VerDatos()
        DgvDatos.DataSource = LlenarTabla("Select cc_id As Codigo, cc_nombre As Nombre, cc_estado As Estado From CCostos Order by 2")
    End Sub

    Private Sub DgvDatos_SelectionChanged(sender As Object, e As EventArgs) Handles DgvDatos.SelectionChanged
        If DgvDatos.CurrentRow Is Nothing Then Exit Sub
        LblId.Text = "" & DgvDatos.CurrentRow.Cells(0).Value
        TxtNombre.Text = "" & DgvDatos.CurrentRow.Cells(1).Value
        CboEstado.Text = "" & DgvDatos.CurrentRow.Cells(2).Value
    End Sub

    Private Sub BtnNuevo_Click(sender As Object, e As EventArgs) Handles BtnNuevo.Click
        LblId.Text = ""
        TxtNombre.Text = ""
        CboEstado.Text = "Activo"
        TxtNombre.Focus()
    End Sub

    Private Sub BtnGuardar_Click(sender As Object, e As EventArgs) Handles BtnGuardar.Click
        If TxtNombre.Text.Trim = "" Or CboEstado.Text = "" Then
            MsgBox("Faltan Datos", MsgBoxStyle.Information, "Faltan Datos")
            Exit Sub
        End If
        ' An empty code means a new row; its id is the next one (max + 1), as in the other catalogues.
        If LblId.Text = "" Then
            EjecutarSql("Insert Into CCostos (cc_id,cc_nombre,cc_estado) Select isnull(max(cc_id),0)+1,@nom,@est From CCostos", "@nom", TxtNombre.Text.Trim, "@est", CboEstado.Text)
        Else
            EjecutarSql("Update CCostos Set cc_nombre=@nom,cc_estado=@est Where cc_id=@id", "@nom", TxtNombre.Text.Trim, "@est", CboEstado.Text, "@id", CInt(LblId.Text))
        End If
        VerDatos()
    End Sub

    Private Sub BtnCerrar_Click(sender As Object, e As EventArgs) Handles BtnCerrar.Click
        Close()
    End Sub
End Class
