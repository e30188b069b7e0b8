Public Class FrmUnidadMedida
    Private Sub FrmUnidadMedida_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        VerDatos()
    End Sub

    Private Sub VerDatos()
        DgvDatos.DataSource = LlenarTabla("Select um_id As Codigo, um_nombre As Nombre From UnidadMedida Order by 2")
    End Sub

    Private Sub DgvDatos_SelectionChanged(sender As Object, e As EventArgs) Handles DgvDatos.SelectionChanged
        If DgvDatos.CurrentRow Is Nothing Then Exit Sub
        LblId.Text = "" & DgvDatos.CurrentRow.Cells(0).Value
        TxtNombre.Text = "" & DgvDatos.CurrentRow.Cells(1).Value
    End Sub

    Private Sub BtnNuevo_Click(sender As Object, e As EventArgs) Handles BtnNuevo.Click
        LblId.Text = ""
        TxtNombre.Text = ""
        TxtNombre.Focus()
    End Sub

    Private Sub BtnGuardar_Click(sender As Object, e As EventArgs) Handles BtnGuardar.Click
        If TxtNombre.Text.Trim = "" Then
            MsgBox("Faltan Datos", MsgBoxStyle.Information, "Faltan Datos")
            Exit Sub
        End If
        ' An empty code means a new row; its id is the next one (max + 1), as in the other catalogues.
        If LblId.Text = "" Then
            EjecutarSql("Insert Into UnidadMedida (um_id,um_nombre) Select isnull(max(um_id),0)+1,@nom From UnidadMedida", "@nom", TxtNombre.Text.Trim)
        Else
            EjecutarSql("Update UnidadMedida Set um_nombre=@nom Where um_id=@id", "@nom", TxtNombre.Text.Trim, "@id", CInt(LblId.Text))
        End If
        VerDatos()
    End Sub

    Private Sub BtnCerrar_Click(sender As Object, e As EventArgs) Handles BtnCerrar.Click
        Close()
    End Sub
End Class
