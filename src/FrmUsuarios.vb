''' <summary>
''' The users of the program (the table behind V_Usuarios that the login reads): user, password, site,
''' level and state.
''' </summary>
Public Class FrmUsuarios
    ''' <summary>
    ''' The local combo is filled before the grid. Binding the grid raises SelectionChanged, which
    ''' writes the row's site into CboLocal.
    ''' </summary>
    Private Sub FrmUsuarios_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LlenarCombo(CboLocal, "Select loc_nombre From Locales Where loc_estado='Activo' Order by 1")
        VerDatos()
    End Sub

    Private Sub VerDatos()
        DgvDatos.DataSource = LlenarTabla("Select us_id As Codigo, Usuario, Clave, Area, nivel As Nivel, Estado From V_Usuarios Order by 1")
    End Sub

    ''' <summary>
    ''' The cells are read by position, in the same order as the columns in VerDatos: id, user,
    ''' password, site, level, state. Concatenating with "" turns Nothing into empty text.
    ''' </summary>
    Private Sub DgvDatos_SelectionChanged(sender As Object, e As EventArgs) Handles DgvDatos.SelectionChanged
        If DgvDatos.CurrentRow Is Nothing Then Exit Sub
        With DgvDatos.CurrentRow
            LblId.Text = "" & .Cells(0).Value
            TxtUsuario.Text = "" & .Cells(1).Value
            TxtClave.Text = "" & .Cells(2).Value
            CboLocal.Text = "" & .Cells(3).Value
            CboNivel.Text = "" & .Cells(4).Value
            CboEstado.Text = "" & .Cells(5).Value
        End With
    End Sub

    ''' <summary>
    ''' An empty LblId tells BtnGuardar to insert a new user instead of updating one.
    ''' </summary>
    Private Sub BtnNuevo_Click(sender As Object, e As EventArgs) Handles BtnNuevo.Click
        LblId.Text = ""
        TxtUsuario.Text = ""
        TxtClave.Text = ""
        CboLocal.SelectedIndex = -1
        CboNivel.SelectedIndex = -1
        CboEstado.Text = "Activo"
        TxtUsuario.Focus()
    End Sub

    Private Sub BtnGuardar_Click(sender As Object, e As EventArgs) Handles BtnGuardar.Click
        ' Gives Nothing when the site name is not in Locales, which fails the check below.
        Dim loc_id = EjecutarSql("Select loc_id From Locales Where loc_nombre=@loc", "@loc", CboLocal.Text)
        If TxtUsuario.Text.Trim = "" Or TxtClave.Text = "" Or loc_id Is Nothing Or CboNivel.Text = "" Or CboEstado.Text = "" Then
            MsgBox("Faltan Datos", MsgBoxStyle.Information, "Faltan Datos")
            Exit Sub
        End If
        ' The same user name may exist once per site. The current id is excluded, and for a new
        ' user Val("") gives 0.
        If EjecutarSql("Select count(*) From Usuarios Where us_usuario=@us And us_loc_id=@loc And us_id<>@id", "@us", TxtUsuario.Text.Trim, "@loc", loc_id, "@id", Val(LblId.Text)) > 0 Then
            MsgBox("El usuario ya existe en ese local", MsgBoxStyle.Exclamation, "Usuarios")
            Exit Sub
        End If
        If LblId.Text = "" Then
            ' The new id is max(us_id)+1, computed inside the INSERT itself. An empty table gives
            ' 1.
            EjecutarSql("Insert Into Usuarios (us_id,us_usuario,us_clave,us_loc_id,us_nivel,us_estado) Select isnull(max(us_id),0)+1,@us,@clave,@loc,@nivel,@est From Usuarios",
                        "@us", TxtUsuario.Text.Trim, "@clave", TxtClave.Text, "@loc", loc_id, "@nivel", CInt(CboNivel.Text), "@est", CboEstado.Text)
        Else
            EjecutarSql("Update Usuarios Set us_usuario=@us,us_clave=@clave,us_loc_id=@loc,us_nivel=@nivel,us_estado=@est Where us_id=@id",
                        "@us", TxtUsuario.Text.Trim, "@clave", TxtClave.Text, "@loc", loc_id, "@nivel", CInt(CboNivel.Text), "@est", CboEstado.Text, "@id", CInt(LblId.Text))
        End If
        VerDatos()
    End Sub

    Private Sub BtnCerrar_Click(sender As Object, e As EventArgs) Handles BtnCerrar.Click
        Close()
    End Sub
End Class
