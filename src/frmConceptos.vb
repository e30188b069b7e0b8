''' <summary>
''' Form for maintaining concepts: it lists rows from V_Conceptos in a grid, filters them by name as
''' the user types, and edits one concept in the GrpDatos group. Selecting a grid row copies its
''' seven columns into the fields. cmdNuevo or btnModificar set the shared xnew flag and unlock the
''' group, and btnGuardar then calls the insert or update stored procedure. Each save clears the
''' fields, reloads the grid and locks the group again. All database work goes through the clsBd
''' instance ctrl.
''' </summary>
Public Class frmConceptos
    Dim ctrl As New clsBd
    ''' <summary>
    ''' Set to True by cmdNuevo and False by btnModificar; btnGuardar reads it to choose insert or
    ''' update.
    ''' </summary>
    Dim xnew As Boolean

    Private Sub frmConceptos_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        '********************Llenar Combos
        Dim sSql As String = "Select area_nombre From AreasTaller Order by 1"
        ctrl.LlenarCBO(cboArea, sSql)

        sSql = "Select sist_nombre From BusSistemas Order by 1"
        ctrl.LlenarCBO(cboSistema, sSql)

        sSql = "Select Tipoman_nombre From TipoMantenimiento Order by 1"
        ctrl.LlenarCBO(CboTMante, sSql)
        '********************
        VerDatos()
        GrpDatos.Enabled = False

    End Sub
    Private Sub VerDatos()
        Dim sSql As String
        sSql = "Select concepto_id,Nombre,AreaTaller,Sistema,Notas,Mantenimiento,Estado From V_Conceptos"
        ' The column order here matters because DataGridView1_SelectionChanged reads the cells by
        ' index 0 to 6.
        ctrl.LLenarGridview(DataGridView1, sSql)
    End Sub
    Private Sub txtdato_TextChanged(sender As Object, e As EventArgs) Handles txtdato.TextChanged
        ' Doubling single quotes keeps a typed apostrophe from ending the LIKE literal early.
        Dim valor As String = Replace(txtdato.Text, "'", "''")
        Dim Sql As String = "Select * from V_Conceptos where Nombre like '%" & valor & "%'"
        ctrl.LLenarGridview(DataGridView1, Sql)
    End Sub
    Private Sub cboBuscarTPM_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub DataGridView1_SelectionChanged(sender As Object, e As EventArgs) Handles DataGridView1.SelectionChanged
        ' On an empty grid CurrentCell is Nothing, so the exception is swallowed and the fields
        ' stay cleared.
        Try
            limpiar()
            ' Concatenating with "" turns a DBNull cell into an empty string instead of failing.
            lblId.Text = "" & DataGridView1(0, DataGridView1.CurrentCell.RowIndex).Value
            txtnombre.Text = "" & DataGridView1(1, DataGridView1.CurrentCell.RowIndex).Value
            cboArea.Text = "" & DataGridView1(2, DataGridView1.CurrentCell.RowIndex).Value
            cboSistema.Text = "" & DataGridView1(3, DataGridView1.CurrentCell.RowIndex).Value
            txtnotas.Text = "" & DataGridView1(4, DataGridView1.CurrentCell.RowIndex).Value
            CboTMante.Text = "" & DataGridView1(5, DataGridView1.CurrentCell.RowIndex).Value
            cboEstado.Text = "" & DataGridView1(6, DataGridView1.CurrentCell.RowIndex).Value
        Catch ex As Exception

        End Try

    End Sub

    Private Sub btncerrar_Click(sender As Object, e As EventArgs) Handles btncerrar.Click
        Me.Close()
    End Sub

    Private Sub btnGuardar_Click(sender As Object, e As EventArgs) Handles btnGuardar.Click
        Dim id As Long
        Dim Area_ID, sistema_ID As Integer
        Dim Sql As String
        Dim TMante, concep_nombre, SqlCad, Notas, Estado As String
        Dim tpersonal As Integer

        concep_nombre = Replace(Trim(txtnombre.Text), "'", "''")
        ' Val yields 0 for non-numeric text, and leading digits otherwise, so "45min" gives 45.
        tpersonal = Val(TxtTmpEjec.Text)

        Sql = "Select area_id From AreasTaller Where area_Nombre='" & Replace(cboArea.Text, "'", "''") & "'"
        ' The ids are resolved from the names shown in the combos, so the stored values depend on
        ' the exact combo text.
        Area_ID = ctrl.buscarCodigo(Sql)

        Sql = "Select sist_id From BusSistemas Where sist_Nombre='" & Replace(cboSistema.Text, "'", "''") & "'"
        sistema_ID = ctrl.buscarCodigo(Sql)

        Sql = "Select tipoman_ncorto From TipoMantenimiento Where tipoman_Nombre='" & Replace(CboTMante.Text, "'", "''") & "'"
        TMante = ctrl.buscarDatostr(Sql)

        Notas = Replace(txtnotas.Text, "'", "''")
        Estado = Replace(cboEstado.Text, "'", "''")

        If xnew = True Then     'invocando al sp_concepto_insert
            ' Arguments are positional. The insert sends tpersonal before TMante, while the update
            ' below sends the id first and no tpersonal.
            SqlCad = "'" & concep_nombre & "'," & Area_ID & "," & sistema_ID & ",'" & Notas & "','" & Estado & "'," & tpersonal & ",'" & TMante & "'"
            ' The value returned by the insert procedure is shown in lblId, which limpiar does not
            ' clear.
            lblId.Text = ctrl.actualizaDato2("sp_concepto_insert " & SqlCad)
        Else                    'Invocando al sp_concepto_update
            id = Val(lblId.Text)
            SqlCad = id & ",'" & concep_nombre & "'," & Area_ID & "," & sistema_ID & ",'" & Notas & "','" & Estado & "','" & TMante & "'"
            ctrl.actualizaDato2("sp_concepto_Update " & SqlCad)
        End If
        limpiar()
        VerDatos()
        GrpDatos.Enabled = False
    End Sub

    Private Sub cmdNuevo_Click(sender As Object, e As EventArgs) Handles cmdNuevo.Click
        limpiar()
        xnew = True
        GrpDatos.Enabled = True
    End Sub

    Private Sub limpiar()
        txtnombre.Text = ""
        cboArea.Text = ""
        cboSistema.Text = ""
        cboEstado.Text = ""
        txtnotas.Text = ""
        ' CboTMante must hold at least one item, otherwise setting index 0 throws.
        CboTMante.SelectedIndex = 0
    End Sub

    Private Sub btnModificar_Click(sender As Object, e As EventArgs) Handles btnModificar.Click
        xnew = False
        GrpDatos.Enabled = True
    End Sub

    Private Sub TxtTmpEjec_TextChanged(sender As Object, e As EventArgs) Handles TxtTmpEjec.TextChanged
        Dim tiempo As TimeSpan
        Dim MesBase As Double
        MesBase = Val(TxtTmpEjec.Text)
        ' The text is read as minutes, so 90 shows "01:30:00" and 1500 shows "1.01:00:00".
        tiempo = TimeSpan.FromMinutes(MesBase)
        LblHoras.Text = tiempo.ToString()
    End Sub
End Class
