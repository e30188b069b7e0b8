' Employee maintenance form. On load it hands each combo box and the renewable-document list a
' lookup query through ctrl, then shows up to 50 active employees in dgvdatos. Selecting a grid
' row copies that row's cells, by column position, into the editing controls and then calls the
' other VerDatos routines. Nuevo clears the controls and sets xnew. Guardar resolves the
' document-type and cargo ids from their names, then runs the insert or the update stored
' procedure depending on xnew, and reloads the grid filtered by the saved document number. The
' shared connection Cn is opened only when closed and closed after each command.
Imports System.Data.SqlClient
Imports System.IO


Partial Public Class frmEmpleados
    Inherits System.Windows.Forms.Form
    '--------Formulario para el manejo de datos de Empleados-----

    Friend WithEvents Nrohijos As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents hijosmenores As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Fechanac As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Nacionalidad As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Cargo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LicenciaCategoria As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Licencia As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Estado As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents foto As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents puntoslic As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents listDoc As System.Windows.Forms.ListBox
    Friend WithEvents lblDocumento As System.Windows.Forms.Label
    Friend WithEvents chkvertodos As System.Windows.Forms.CheckBox
    Friend WithEvents cmdagregar As System.Windows.Forms.Button
    Friend WithEvents NroDoc As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TipoDocumento As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FechaIni As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Fechafin As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Observacion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Estadodoc As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TxtRefrigerio As System.Windows.Forms.TextBox
    Friend WithEvents txtMovilidad As System.Windows.Forms.TextBox
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents TxtAdePantado As System.Windows.Forms.TextBox
    Friend WithEvents txtProductividad As System.Windows.Forms.TextBox
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents ChkEstado As System.Windows.Forms.CheckBox

    ''' <summary>
    ''' Every date picker starts at 01/01/1900, the same placeholder the selection handler uses when
    ''' a row has no birth date. Because day and month are both 01, the culture-dependent CDate
    ''' parse gives the same date under either day/month order.
    ''' </summary>
    Private Sub frmEmpleados_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        picCopia.Visible = False
        dtfechaInduc1.Value = CDate("01/01/1900")
        dtfechaInduc2.Value = CDate("01/01/1900")
        dtfechaIng.Value = CDate("01/01/1900")
        dtfechanac.Value = CDate("01/01/1900")
        dtfechaSal.Value = CDate("01/01/1900")
        ' The two Ubigeo filters split on ubigeo_Dep. Values above 25 feed the nationality combo
        ' and values below 25 feed the department combo, which in turn drives the province and
        ' district cascade.
        ctrl.LlenarCBO(cbonacion, "Select distinct ubigeo_Provincia from Ubigeo Where ubigeo_Dep > 25")
        ctrl.LlenarCBO(cbocargo, "Select carg_nombre From t_Cargos Order by 1")
        ctrl.LlenarCBO(cbotpdoc, "Select tpdoc_nombre From TPDOCIDENT Order by 1")
        ctrl.LlenarCBO(cbodepa, "select distinct ubigeo_Departamento from Ubigeo where ubigeo_Dep< 25 order by 1")
        ' The responsible list holds employee names, taken from V_Empleados rows whose Cargo
        ' starts with Jefe or equals Administrador. The immediate-boss list below holds cargo
        ' names, not people.
        ctrl.LlenarCBO(Me.cboresponsable, "Select Emp_Datos from V_Empleados Where  Cargo like 'Jefe%' Or cargo= 'Administrador'  Order by 1")
        ctrl.LlenarCBO(Me.cboJefeinmediato, "Select carg_nombre from T_CARGOS Where carg_nombre like 'Jefe%' Or carg_nombre like 'Administrador%' Or carg_nombre like 'Gerente%' Order by 1")

        ctrl.LlenarCBO(Me.cbomodalidad, "Select modlab_nombre From MODLaboral Where mod_labestado='Activo' Order by  1")
        ctrl.LlenarCBO(Me.cboCcostos, "Select cc_nombre from CCostos Where cc_estado='Activo' order by 1")
        ctrl.LlenarCBO(Me.cboEstructuraPago, "Select estrucpag_nombre from ESTRUCTPAGOS Where estrucpag_estado='Activo' Order by 1")
        ctrl.LlenarCBO(Me.CboSituacionlab, "Select sitlab_nombre  from SITLaboral Where sitlab_estado='Activo' Order by 1")
        ctrl.LlenarCBO(Me.cboTipoServ, "Select classerv_nombre from CLASESERVICIO Where claserv_estado='Activo' Order by 1")
        ctrl.LlenarCBO(Me.CboEmpresa, "Select grpemp_nombre from GRPEmpresarial Where grpemp_estado='Activo' Order by 1")
        ctrl.LlenarCBO(Me.CboLocalasig, "Select Loc_Nombre from Locales Where loc_Vinculacion='RRHH'  Order by 1")
        ctrl.LlenarCBO(Me.cbobancocta, "Select ban_nombre from Bancos Where ban_estado='Activo' Order by 1")
        ' Both bank combos run the same query, and each fills its own list independently.
        ctrl.LlenarCBO(Me.cbobancocts, "Select ban_nombre from Bancos Where ban_estado='Activo' Order by 1")
        ctrl.LlenarCBO(Me.cboMotivocese, "Select mot_nombre from MotivoSalidaPersonal Where mot_estado='Activo' Order by 1")

        ctrl.LlenarLST(Me.listDoc, "Select doc_nombre from docRenovable Order by 1")
        ' An empty condition makes Verdatos show the default view of active employees only.
        Verdatos("")
    End Sub

    ''' <summary>
    ''' The chosen file is opened only to read its size and is closed before the image is loaded.
    ''' The 204800-byte limit is 200 × 1024, so a 250,000-byte photo is rejected while a
    ''' 150,000-byte one is shown in picFoto. mifoto is a String, and the comparison with 204800
    ''' converts it back to a number.
    ''' </summary>
    Private Sub btnfoto_Click(sender As Object, e As EventArgs) Handles btnfoto.Click
        Dim mifoto As String
        Dim fil As FileStream
        OpenFileDialog1.Filter = "Formato de Imagenes |*.jpg;*.Gif;*.png"
        If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            fil = New FileStream(OpenFileDialog1.FileName, FileMode.Open, FileAccess.Read, FileShare.Read)
            mifoto = fil.Length
            fil.Close()
            If mifoto > 204800 Then
                MsgBox("El tamaño excede los 200 KB, favor ajuste el tamaño de imagen",
                         MsgBoxStyle.Critical)
            Else
                picFoto.Image = Image.FromFile(OpenFileDialog1.FileName)

            End If
        End If
    End Sub



    ''' <summary>
    ''' All field values are read before any database work. Val returns 0 for empty or non-numeric
    ''' text. Assigning Val's result to a Byte raises an overflow for a child count above 255, for
    ''' example "300".
    ''' </summary>
    Private Sub btnguardar_Click(sender As Object, e As EventArgs) Handles btnguardar1.Click
        Dim foto() As Byte
        Dim cod As Long
        Dim v_ape As String = txtapellido.Text
        Dim v_nom As String = txtnombre.Text
        Dim v_tpdoc As String = cbotpdoc.Text.Trim
        Dim v_doc As String = txtdnrodoc.Text
        Dim v_ecivil As String = cboestadocivil.Text
        Dim v_nhijos As Byte = Val(txtnrohijos.Text)
        Dim v_nhijosmenor As Byte = Val(txthijosmenores.Text)
        ' Dates are sent as yyyyMMdd text, so 15 March 1985 becomes "19850315" regardless of the
        ' machine's culture settings.
        Dim v_Fechanac As String = Format(dtfechanac.Value, "yyyyMMdd")
        Dim v_nacion As String = cbonacion.Text
        Dim v_carg As String = cbocargo.Text.Trim
        Dim v_catlic As String = cbocatego.Text
        Dim v_puntoslic As Integer = Val(txtpuntoslic.Text)
        Dim v_nrolic As String = txtnrolicencia.Text
        Dim v_estado As String = cboestado.Text
        Dim v_fact As String = Format(Now, "yyyyMMdd HH:mm")
        Dim v_tpdocid As Integer
        Dim v_cargid As Integer
        '---------Recupera el id de Tp de documento de identidad
        v_tpdocid = ctrl.buscarid("select tpdoc_id From TPDOCIDENT Where tpdoc_nombre='" & Replace(v_tpdoc, "'", "''") & "'")
        v_cargid = ctrl.buscarid("Select carg_id From T_CArgos Where carg_nombre='" & Replace(v_carg, "'", "''") & "'")

        ' ----Prepara la imagen para guardar
        Dim ms As New IO.MemoryStream

        ' When there is no picture, foto stays Nothing, and both procedure calls below send @foto
        ' as a NULL instead.
        If picFoto.Image Is Nothing Then

            Dim emptyValue As Object = DBNull.Value
        Else
            ' The image is written to the stream in the format it was loaded in (RawFormat), and
            ' the stream's buffer becomes the @foto value.
            picFoto.Image.Save(ms, picFoto.Image.RawFormat)
            foto = ms.GetBuffer
        End If


        ' xnew selects between inserting a new employee and updating the one shown in txtID. Only
        ' btnnuevo sets it to True, and saving or selecting a row sets it back to False.
        If xnew Then
            ' The new id comes from ctrl.generarCodigo, which is given the max(emp_id) query. It
            ' is computed before the connection is opened.
            cod = ctrl.generarCodigo("Select max(emp_id) From T_Empleados")
            If Cn.State = ConnectionState.Closed Then Cn.Open()
            Dim cm As New SqlClient.SqlCommand("spEmpleadosInsert", Cn)
            cm.CommandType = CommandType.StoredProcedure
            With cm.Parameters
                .AddWithValue("@id", cod)
                .AddWithValue("@apellido", v_ape)
                .AddWithValue("@nomb", v_nom)
                .AddWithValue("@tpdoc_id", v_tpdocid)
                .AddWithValue("@docu", v_doc)
                .AddWithValue("@ECivil", v_ecivil)
                .AddWithValue("@nhijos", v_nhijos)
                .AddWithValue("@hijosmenores", v_nhijosmenor)
                .AddWithValue("@Fechanac", v_Fechanac)
                .AddWithValue("@nacion", v_nacion)
                .AddWithValue("@carg_id", v_cargid)
                .AddWithValue("@catLic_id", v_catlic)
                .AddWithValue("@NumLicencia", v_nrolic)
                .AddWithValue("@puntoslic", v_puntoslic)
                .AddWithValue("@estado", v_estado)
                If picFoto.Image Is Nothing Then
                    ' The parameter is typed explicitly as VarBinary with DBNull.Value so that the
                    ' procedure receives a SQL NULL for "no photo".
                    .Add("@foto", SqlDbType.VarBinary).Value = DBNull.Value
                Else
                    .AddWithValue("@foto", foto)
                End If

            End With
            cm.ExecuteNonQuery()
            Cn.Close()
            ' The new id is left-padded and cut to 8 characters. For example, cod 42 gives
            ' "00000000042", and Right keeps "00000042".
            txtID.Text = Microsoft.VisualBasic.Right("000000000" & cod, 8)
        Else
            ' Val ignores the leading zeros of the displayed id, so "00000042" becomes 42 for the
            ' update.
            cod = Val(txtID.Text)
            If Cn.State = ConnectionState.Closed Then Cn.Open()
            Dim cm As New SqlClient.SqlCommand("spEmpleadosUpdate", Cn)
            cm.CommandType = CommandType.StoredProcedure
            With cm.Parameters
                .AddWithValue("@id", cod)
                .AddWithValue("@apellido", v_ape)
                .AddWithValue("@nomb", v_nom)
                .AddWithValue("@tpdoc_id", v_tpdocid)
                .AddWithValue("@docu", v_doc)
                .AddWithValue("@ECivil", v_ecivil)
                .AddWithValue("@nhijos", v_nhijos)
                .AddWithValue("@hijosmenores", v_nhijosmenor)
                .AddWithValue("@Fechanac", v_Fechanac)
                .AddWithValue("@nacion", v_nacion)
                .AddWithValue("@carg_id", v_cargid)
                .AddWithValue("@catLic_id", v_catlic)
                .AddWithValue("@NumLicencia", v_nrolic)
                .AddWithValue("@puntoslic", v_puntoslic)
                .AddWithValue("@estado", v_estado)
                If picFoto.Image Is Nothing Then
                    .Add("@foto", SqlDbType.VarBinary).Value = DBNull.Value
                Else
                    .AddWithValue("@foto", foto)
                End If

            End With
            cm.ExecuteNonQuery()
            Cn.Close()
        End If

        Dim condi As String
        ' After saving, the grid is reloaded with only the rows whose Documento equals the saved
        ' document number, so the record just written stays visible. Clearing xnew makes the next
        ' Guardar an update.
        condi = " Where Documento='" & Replace(v_doc, "'", "''") & "'"
        Verdatos(condi)
        xnew = False
    End Sub

    ''' <summary>
    ''' The form goes into insert mode here. "(Automatico)" is a placeholder in txtID until Guardar
    ''' writes the generated code back into it.
    ''' </summary>
    Private Sub btnnuevo_Click(sender As Object, e As EventArgs) Handles btnnuevo.Click
        xnew = True
        grupo1.Enabled = True
        grupo2.Enabled = True
        txtID.Text = "(Automatico)"
        lblempleado.Text = "Nº | Anonimo"
        txtapellido.Text = ""
        txtnombre.Text = ""
        cbotpdoc.Text = ""
        txtdnrodoc.Text = ""
        cboestado.Text = ""
        cboestadocivil.Text = ""
        txtnrohijos.Text = ""
        txthijosmenores.Text = ""
        dtfechanac.Value = Now.Date
        cbonacion.Text = ""
        cbocargo.Text = ""
        cbocatego.Text = ""
        txtnrolicencia.Text = ""
        picFoto.Image = picFoto.InitialImage
        txtapellido.Focus()

    End Sub

    Private Sub btncerrar_Click(sender As Object, e As EventArgs) Handles btncerrar.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Changing the department refills the province list. Clearing its text leaves no stale
    ''' province from the previous department, and the province handler below does the same for
    ''' districts.
    ''' </summary>
    Private Sub cbodepa_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbodepa.SelectedIndexChanged
        ctrl.LlenarCBO(Me.cboprov, "select distinct Provincia from V_Ubigeo where Departamento='" & Replace(Me.cbodepa.Text, "'", "''") & "'")
        cboprov.Text = ""
    End Sub


    Private Sub cboprov_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboprov.SelectedIndexChanged
        ctrl.LlenarCBO(Me.cboDistrito, "select distinct Distrito from V_Ubigeo where Provincia='" & Replace(Me.cboprov.Text, "'", "''") & "'")
        cboDistrito.Text = ""
    End Sub

    Private Sub DataGridView1_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvdatos.CellContentClick

    End Sub

    ''' <summary>
    ''' With an empty condition, the query lists the first 50 active employees ordered by Apellidos,
    ''' the second column. Otherwise condi is appended as raw text right after the view name, so it
    ''' must begin with " Where", and it applies no Estado filter and no ordering. Both queries keep
    ''' the same 16 columns in the same order because the selection handler reads cells by index
    ''' 0–15.
    ''' </summary>
    Private Sub Verdatos(condi As String)
        Dim SQL As String

        If condi = "" Then
            SQL = "select Top 50 emp_id,Apellidos,Nombres,TpDocumento,Documento,estadocivil, nrohijos,hijosmenores,Fechanac,Nacionalidad,Cargo,LicenciaCategoria,Licencia," &
                       "puntoslic,Estado,foto From v_Empleados Where Estado='Activo' order by 2"
        Else
            SQL = "select Top 50 emp_id,Apellidos,Nombres,TpDocumento,Documento,estadocivil, nrohijos,hijosmenores,FechaNac,Nacionalidad,Cargo,LicenciaCategoria,Licencia," &
                      "puntoslic,Estado,Foto From v_Empleados"
            SQL = SQL & condi
        End If
        ctrl.LLenarGridview(Me.dgvdatos, SQL)
    End Sub

    ''' <summary>
    ''' Cells are read by position, so this handler depends on the column order in Verdatos.
    ''' Concatenating with "" turns a DBNull cell into an empty string rather than raising an error.
    ''' </summary>
    Private Sub dgvdatos_SelectionChanged(sender As Object, e As EventArgs) Handles dgvdatos.SelectionChanged
        Dim mifechanac As String
        If dgvdatos.CurrentCell Is Nothing Then Exit Sub
        ' emp_id is shown as 8 digits, matching the padding applied after an insert.
        txtID.Text = Microsoft.VisualBasic.Right("00000000" & dgvdatos.Item(0, dgvdatos.CurrentCell.RowIndex).Value, 8)
        txtapellido.Text = "" & dgvdatos.Item(1, dgvdatos.CurrentCell.RowIndex).Value
        txtnombre.Text = "" & dgvdatos.Item(2, dgvdatos.CurrentCell.RowIndex).Value
        cbotpdoc.Text = "" & dgvdatos.Item(3, dgvdatos.CurrentCell.RowIndex).Value
        txtdnrodoc.Text = "" & dgvdatos.Item(4, dgvdatos.CurrentCell.RowIndex).Value
        cboestadocivil.Text = "" & dgvdatos.Item(5, dgvdatos.CurrentCell.RowIndex).Value
        txtnrohijos.Text = "" & dgvdatos.Item(6, dgvdatos.CurrentCell.RowIndex).Value
        txthijosmenores.Text = "" & dgvdatos.Item(7, dgvdatos.CurrentCell.RowIndex).Value
        ' DBNull.ToString returns an empty string, so a null birth date takes the 1900 placeholder
        ' branch below.
        mifechanac = dgvdatos.Item(8, dgvdatos.CurrentCell.RowIndex).Value.ToString

        If mifechanac = "" Then
            dtfechanac.Value = "01/01/1900"
        Else
            Me.dtfechanac.Value = dgvdatos.Item(8, dgvdatos.CurrentCell.RowIndex).Value
        End If
        cbonacion.Text = "" & dgvdatos.Item(9, dgvdatos.CurrentCell.RowIndex).Value
        cbocargo.Text = "" & dgvdatos.Item(10, dgvdatos.CurrentCell.RowIndex).Value
        cbocatego.Text = "" & dgvdatos.Item(11, dgvdatos.CurrentCell.RowIndex).Value

        txtnrolicencia.Text = "" & dgvdatos.Item(12, dgvdatos.CurrentCell.RowIndex).Value
        txtpuntoslic.Text = "" & dgvdatos.Item(13, dgvdatos.CurrentCell.RowIndex).Value
        cboestado.Text = "" & dgvdatos.Item(14, dgvdatos.CurrentCell.RowIndex).Value
        lblempleado.Text = txtID.Text & "| " & txtapellido.Text & "," & txtnombre.Text
        ' Column 15 is the photo. Without one, both picture boxes fall back to their initial
        ' image. picCopia is hidden at load and mirrors picFoto.
        If IsDBNull(dgvdatos.Item(15, dgvdatos.CurrentCell.RowIndex).Value) Then
            picFoto.Image = picFoto.InitialImage : picCopia.Image = picCopia.InitialImage

        Else
            ' The image column's FormattedValue is already an Image, so it can be assigned
            ' directly.
            picFoto.Image = dgvdatos.CurrentRow.Cells.Item("Foto").FormattedValue
            picCopia.Image = dgvdatos.CurrentRow.Cells.Item("Foto").FormattedValue
        End If

        ' xnew is cleared so that Guardar updates the displayed employee. The following routines
        ' are called only after all fields, including txtID, have been filled from the row.
        xnew = False
        VerDatosUbicacion()     ' Muestra los datos de ubicacion
        VerDatosCronologicos()  'Muestra los datos de la longitud de servico
        VerDatosLaborales()
        VerDatosPlanilla()
        VerCtrlDocumentos() 'Controla los documentos renovables del empleado
    End Sub

End Class
