' Loads and saves an employee's detail sections (location, chronology, labour terms, payroll) and
' lists the employee's tracked documents. Each Ver* reader takes the id from txtID, reads one row
' of v_Empleados with ISNULL defaults, and copies its columns in order into the controls. Each
' save handler takes the id from the part of lblempleado before the first "|", turns combo texts
' into ids through ctrl.buscarCodigo lookups, and sends one UPDATE on T_EMPLEADOS through
' ctrl.GuardarDatos. The pension system combo refills the AFP combo, and the AFP combo refills the
' commission combo, so they must be chosen in that order. Every query goes through the shared
' clsBd instance ctrl.
Partial Public Class frmEmpleados
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shared by every reader, lookup and save in this class.
    ''' </summary>
    Private ctrl As New clsBd
    ''' <summary>
    ''' Cleared when editing starts in btnmodificar_Click.
    ''' </summary>
    Private xnew As Boolean
    Private Cn As New SqlClient.SqlConnection(cadenasql)

    ''' <summary>
    ''' Joins six columns into one "|"-separated string so a single scalar fetch fills six controls;
    ''' ISNULL to '' keeps every slot, so "a|b|c|d||" still splits into six parts.
    ''' </summary>
    Private Sub VerDatosUbicacion()
        Dim Sql As String
        Dim datos As String, Datovec() As String
        Dim emp_id As Long
        'Datos generales
        emp_id = Val(txtID.Text)
        Sql = "Select isnull(dirDomicilio,'') + '|' + isnull(Departamento,'') + '|' + isnull(Provincia,'') + '|' + isnull(Distrito,'') + '|' + isnull(Telefonos,'') + '|' + isnull(Correo,'') from v_Empleados Where emp_id=" & emp_id

        datos = ctrl.buscarDatostr(Sql)

        ' Parts are used by position and must follow the order of the concatenation above:
        ' address, department, province, district, phones, mail.
        Datovec = datos.Split("|"c)
        txtdireccion.Text = Datovec(0)
        cbodepa.Text = Datovec(1)
        cboprov.Text = Datovec(2)
        cboDistrito.Text = Datovec(3)
        txttelefono.Text = Datovec(4)
        txtcorreo.Text = Datovec(5)
    End Sub

    Private Sub VerDatosCronologicos()
        Dim Sql As String
        Dim tb As DataTable = New DataTable
        Dim emp_id As Long
        'Datos generales
        emp_id = Val(txtID.Text)
        ' A null date becomes 01/01/1900 so CDate never receives DBNull; an employee with no date
        ' shows that day in the picker.
        Sql = "Select isnull(FechaInducIni,'01/01/1900'),isnull(FechaInducFin,'01/01/1900'),isnull(respInduccion,''),isnull(Fechaing,'01/01/1900'),isnull(FechaSalida,'01/01/1900'),isnull(MotivoSalida,''),isnull(DetalleSalida,'') from v_Empleados Where emp_id = " & emp_id

        tb = ctrl.LlenarDT(Sql)
        ' tb(0) assumes the query returned a row; with no row, indexing throws.
        dtfechaInduc1.Value = CDate(tb(0)(0))
        dtfechaInduc2.Value = CDate(tb(0)(1))
        cboresponsable.Text = CStr(tb(0)(2))
        dtfechaIng.Value = CDate(tb(0)(3))
        dtfechaSal.Value = CDate(tb(0)(4))
        cboMotivocese.Text = CStr(tb(0)(5))
        txtMotivo.Text = CStr(tb(0)(6))
    End Sub

    Private Sub VerDatosLaborales()
        Dim Sql As String
        Dim tb As DataTable = New DataTable
        Dim emp_id As Long
        'Datos generales
        emp_id = Val(txtID.Text)
        ' Column order here fixes which combo gets which value below.
        Sql = "Select isnull(jefeInmediato,''),isnull(Modalidad,''),isnull(AreaCostos,''),isnull(EstructPagos,''),isnull(SitLaboral,''),isnull(TpServicio,''),isnull(GrpEmpresa,''),isnull(Nomlocal,'') from v_Empleados Where emp_id = " & emp_id

        tb = ctrl.LlenarDT(Sql)
        cboJefeinmediato.Text = CStr(tb(0)(0))
        cbomodalidad.Text = CStr(tb(0)(1))
        cboCcostos.Text = CStr(tb(0)(2))
        cboEstructuraPago.Text = CStr(tb(0)(3))
        CboSituacionlab.Text = CStr(tb(0)(4))
        cboTipoServ.Text = CStr(tb(0)(5))
        CboEmpresa.Text = CStr(tb(0)(6))
        CboLocalasig.Text = CStr(tb(0)(7))
    End Sub

    Private Sub VerDatosPlanilla()
        Dim Sql As String
        Dim tb As DataTable = New DataTable
        Dim emp_id As Long
        'Datos generales
        emp_id = Val(txtID.Text)
        ' Text columns default to '' and money columns to 0, so a missing amount shows as "0" in
        ' its box.
        Sql = "Select isnull(BancoCta,''),isnull(NroCta,''),isnull(BancoCts,''),isnull(NroCts,''),isnull(SistPensionario,''),isnull(Afp,''),isnull(TipoComisionAfp,''),isnull(MontoComisionAfp,0),isnull(CodigoDocAfp,''),isnull(SueldoBasico,0),isnull(SueldoPactado,0),isnull(movilidad,0),isnull(refrigerio,0),isnull(produccion,0),isnull(condtrabajo,0) from v_Empleados Where emp_id = " & emp_id

        tb = ctrl.LlenarDT(Sql)
        cbobancocta.Text = CStr(tb(0)(0))
        txtNroCta.Text = CStr(tb(0)(1))
        cbobancocts.Text = CStr(tb(0)(2))
        txtNroCts.Text = CStr(tb(0)(3))
        cboSistemaPension.Text = CStr(tb(0)(4))
        cboAfp.Text = CStr(tb(0)(5))
        cboTipoComi.Text = CStr(tb(0)(6))
        txtMontocomi.Text = CStr(tb(0)(7))
        txtcodigoAfp.Text = CStr(tb(0)(8))

        txtSueldoBasico.Text = CStr(tb(0)(9))
        txtSueldoPactado.Text = CStr(tb(0)(10))
        txtMovilidad.Text = CStr(tb(0)(11))
        TxtRefrigerio.Text = CStr(tb(0)(12))
        txtProductividad.Text = CStr(tb(0)(13))
        ' Column 14 (condtrabajo) goes to TxtAdePantado, the same box btnguardarDP_Click writes
        ' back as emp_codntrabajo.
        TxtAdePantado.Text = CStr(tb(0)(14))
    End Sub

    Public Sub VerCtrlDocumentos()
        Dim Sql As String
        Dim doc As String, emp_id As Long
        emp_id = Val(txtID.Text)

        ' With nothing selected, doc is empty and the LIKE below becomes '%', which matches every
        ' document of the employee.
        If listDoc.SelectedItems.Count = 0 Then
            doc = ""
        Else
            doc = listDoc.SelectedItems(0).ToString()
        End If

        If chkvertodos.Checked = True Then
            Sql = "Select ncd_id,Documento,FechaInicio,FechaFinal,Observacion,Estado from v_ControlDocumentos Where emp_id = " & emp_id
        Else
            ' Quotes are doubled so the name stays a single SQL string literal; the trailing %
            ' makes it a prefix match.
            Sql = "Select ncd_id,Documento,FechaInicio,FechaFinal,Observacion,Estado from v_ControlDocumentos Where Documento like '" & doc.Replace("'", "''") & "%' And emp_id = " & emp_id
        End If

        ctrl.LLenarGridview(datagridDocs, Sql)
    End Sub


    ''' <summary>
    ''' Unlocks both field groups for editing.
    ''' </summary>
    Private Sub btnmodificar_Click(sender As Object, e As EventArgs) Handles btnmodificar.Click
        xnew = False
        grupo1.Enabled = True
        grupo2.Enabled = True
        txtapellido.Focus()
    End Sub

    Private Sub txtdato_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtdato.KeyPress
        ' Runs only on Enter (character 13).
        If e.KeyChar = Chr(13) Then
            Dim condition As String = ""

            ' The DNI option compares the document number exactly.
            If optdni.Checked = True Then
                condition = " Where documento='" & txtdato.Text.Replace("'", "''") & "'"
            Else
                ' A name search needs at least two characters: one character returns without
                ' querying, and an empty box lists all active employees.
                If txtdato.TextLength >= 2 Then
                    ' Unchecked ChkEstado restricts to 'Activo'; checked also includes 'Inactivo'.
                    If ChkEstado.Checked = False Then
                        condition = " Where Emp_Datos like '%" & txtdato.Text.Replace("'", "''") & "%' AND Estado='Activo' order by 2 "
                    Else
                        condition = " Where Emp_Datos like '%" & txtdato.Text.Replace("'", "''") & "%' AND (Estado='Activo' or Estado='Inactivo') order by 2 "
                    End If
                Else
                    If txtdato.TextLength = 0 Then
                        condition = " Where Estado='Activo' order by 2 "
                    Else
                        Exit Sub
                    End If
                End If
            End If
            ' The built WHERE/ORDER BY fragment is handed to Verdatos.
            Verdatos(condition)
        End If
    End Sub

    Private Sub txtdato_TextChanged(sender As Object, e As EventArgs) Handles txtdato.TextChanged

    End Sub

    Private Sub btnGuardarDU_Click(sender As Object, e As EventArgs) Handles btnGuardarDU.Click
        'Guardar datos de ubicacion de empleados

        Dim emp_id As Integer, emp_direccion As String, telefono As String
        Dim Sql As String, dirubi_id As Integer
        Dim Correo As String, ubica As String

        'Datos generales
        emp_id = Microsoft.VisualBasic.Left(lblempleado.Text, InStr(1, lblempleado.Text, "|") - 1)
        emp_direccion = txtdireccion.Text
        telefono = txttelefono.Text
        Correo = txtcorreo.Text
        ' Builds "department-province-district", which must equal V_Ubigeo.Ubigeo exactly for the
        ' lookup to find a code.
        ubica = cbodepa.Text + "-" + cboprov.Text + "-" + cboDistrito.Text

        Sql = "Select * from V_Ubigeo Where Ubigeo='" & ubica.Replace("'", "''") & "'"
        dirubi_id = ctrl.buscarCodigo(Sql)
        ' A code of 0 is treated as no match, and the update is skipped after a message.
        If dirubi_id = 0 Then
            MsgBox("Los datos de ubicacion no son correctas", vbCritical, "Error")
            Exit Sub
        End If

        Sql = "UPDATE T_EMPLEADOS set emp_dirubi_id=" & dirubi_id & ",emp_direccion='" & emp_direccion.Replace("'", "''") & "',emp_telefono='" & telefono.Replace("'", "''") & "',emp_correo='" & Correo.Replace("'", "''") & "' WHERE emp_id=" & emp_id
        ctrl.GuardarDatos(Sql)
    End Sub

    Private Sub btnGuardarDC_Click(sender As Object, e As EventArgs) Handles btnGuardarDC.Click
        Dim emp_id As Integer, FechaInduc1 As String, FechaInduc2 As String
        Dim FechaIng As String, FechaSal As String, Motivosalida_id As Integer
        Dim detallesalida As String, Responsable As Integer
        Dim Sql As String

        'Datos generales
        emp_id = Microsoft.VisualBasic.Left(lblempleado.Text, InStr(1, lblempleado.Text, "|") - 1)
        ' The yyyyMMdd form is read by SQL Server the same way whatever the session date settings
        ' are.
        FechaInduc1 = Format(dtfechaInduc1.Value, "yyyyMMdd")
        FechaInduc2 = Format(dtfechaInduc2.Value, "yyyyMMdd")
        FechaIng = Format(dtfechaIng.Value, "yyyyMMdd")
        FechaSal = Format(dtfechaSal.Value, "yyyyMMdd")
        ' Names are turned into ids; the returned value is stored as-is, with no not-found check
        ' as in btnGuardarDU_Click.
        Motivosalida_id = ctrl.buscarCodigo("Select mot_id From MotivoSalidaPersonal Where mot_nombre='" & cboMotivocese.Text.Replace("'", "''") & "'")
        detallesalida = txtMotivo.Text

        ' The responsible person is matched by the full emp_datos text shown in the combo.
        Responsable = ctrl.buscarCodigo("Select emp_id From V_Empleados Where emp_datos='" & cboresponsable.Text.Replace("'", "''") & "'")

        Sql = "UPDATE T_EMPLEADOS SET emp_respinduc_id=" & Responsable & ",emp_fecini_induc='" & FechaInduc1 & "',emp_fecfin_induc='" & FechaInduc2 & "',emp_fechaing='" & FechaIng & "',emp_fechasal='" & FechaSal & "',emp_motivoSal_id=" & Motivosalida_id & ", emp_motivosal='" & detallesalida.Replace("'", "''") & "' Where emp_id=" & emp_id

        ctrl.GuardarDatos(Sql)
    End Sub

    Private Sub cboSistemaPension_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboSistemaPension.SelectedIndexChanged
        Dim sq As String, grp As String
        grp = cboSistemaPension.Text
        ' Refills the AFP list with active AFPs of the chosen system; that change in turn refills
        ' the commission list below.
        sq = "select afp_nombre  from Afps Where afp_estado='Activo'  And afp_sistema='" & grp.Replace("'", "''") & "' Order by 1"
        ctrl.LlenarCBO(cboAfp, sq)
    End Sub

    Private Sub cboAfp_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboAfp.SelectedIndexChanged
        Dim sql As String, grp As String
        grp = cboAfp.Text
        ' Commission types shown depend on the selected AFP name.
        sql = "select NombreComision from V_AfpComision Where afp='" & grp.Replace("'", "''") & "' Order by 1"
        ctrl.LlenarCBO(cboTipoComi, sql)
    End Sub

    Private Sub btnGuardarDL_Click(sender As Object, e As EventArgs) Handles btnGuardarDL.Click
        Dim Sql As String
        Dim emp_id As Long, Jefeinmede_id As Long, ModLab_id As Long, cc_id As Long, estrucpag_id As Long, sitlab_id As Long
        Dim tpserv_id As Long, grpemp_id As Long, loc_id As Long

        'Datos generales
        emp_id = Microsoft.VisualBasic.Left(lblempleado.Text, InStr(1, lblempleado.Text, "|") - 1)
        ' The immediate-boss id comes from T_cargos by position name, not from an employee.
        Jefeinmede_id = ctrl.buscarCodigo("Select carg_id From T_cargos Where carg_Nombre='" & Me.cboJefeinmediato.Text.Replace("'", "''") & "'")
        ModLab_id = ctrl.buscarCodigo("Select modlab_id From MODLaboral Where modlab_nombre='" & Me.cbomodalidad.Text.Replace("'", "''") & "'")
        cc_id = ctrl.buscarCodigo("Select cc_id From CCostos Where cc_nombre='" & Me.cboCcostos.Text.Replace("'", "''") & "'")
        estrucpag_id = ctrl.buscarCodigo("Select estrucpag_id From ESTRUCTPAGOS Where estrucpag_nombre='" & Me.cboEstructuraPago.Text.Replace("'", "''") & "'")
        sitlab_id = ctrl.buscarCodigo("Select sitlab_id from SITLaboral Where sitlab_nombre='" & Me.CboSituacionlab.Text.Replace("'", "''") & "'")
        tpserv_id = ctrl.buscarCodigo("Select classerv_id From CLASESERVICIO Where classerv_nombre='" & Me.cboTipoServ.Text.Replace("'", "''") & "'")
        grpemp_id = ctrl.buscarCodigo("select grpemp_id from GRPEmpresarial Where grpemp_nombre='" & Me.CboEmpresa.Text.Replace("'", "''") & "'")
        loc_id = ctrl.buscarCodigo("Select Loc_id from Locales  Where loc_nombre='" & Me.CboLocalasig.Text.Replace("'", "''") & "'")
        ' All eight looked-up ids are written in one statement.
        Sql = "UPDATE T_EMPLEADOS SET emp_jefeinmed_id=" & Jefeinmede_id & ",emp_modlab_id=" & ModLab_id & ",emp_areacost_id=" & cc_id & ",emp_estrucpag_id=" & estrucpag_id & ",emp_sitlab_id=" & sitlab_id & ",emp_tpserv_id=" & tpserv_id & ",emp_grpemp_id=" & grpemp_id & ",emp_local_id=" & loc_id & " Where emp_id=" & emp_id

        ctrl.GuardarDatos(Sql)
    End Sub

    Private Sub btnguardarDP_Click(sender As Object, e As EventArgs) Handles btnguardarDP.Click
        Dim Sql As String
        Dim emp_id As Integer, bancuenta_id As Integer, nrocuenta As String, bancts_id As Integer, nrocts As String
        Dim sistPensionario As String, afp_id As Integer, tpcomiAfp_id As Integer, montocomi As Double, codigoDocAfp As String
        Dim sueldobasico As Double, sueldopactado As Double

        'Datos generales
        emp_id = Microsoft.VisualBasic.Left(lblempleado.Text, InStr(1, lblempleado.Text, "|") - 1)
        bancuenta_id = ctrl.buscarCodigo("Select ban_id From Bancos Where ban_nombre='" & cbobancocta.Text.Replace("'", "''") & "'")
        nrocuenta = txtNroCta.Text

        bancts_id = ctrl.buscarCodigo("Select ban_id From Bancos Where ban_nombre='" & cbobancocts.Text.Replace("'", "''") & "'")
        nrocts = txtNroCts.Text
        sistPensionario = cboSistemaPension.Text
        afp_id = ctrl.buscarCodigo("Select afp_id From Afps Where afp_Nombre='" & cboAfp.Text.Replace("'", "''") & "'")
        ' The commission is matched on both its name and the AFP, so the same commission name
        ' under another AFP is not picked.
        tpcomiAfp_id = ctrl.buscarCodigo("Select afpcomi_id From V_AfpComision Where NombreComision='" & cboTipoComi.Text.Replace("'", "''") & "' And afp='" & cboAfp.Text.Replace("'", "''") & "'")

        ' CDbl follows the current culture and throws on empty or non-numeric text, while Val
        ' below returns 0 for blanks and reads only a dot decimal point: Val("1,500") gives 1.
        montocomi = CDbl(txtMontocomi.Text)
        codigoDocAfp = txtcodigoAfp.Text
        sueldopactado = Val(txtSueldoPactado.Text)
        sueldobasico = Val(txtSueldoBasico.Text)

        Dim movilidad = Val(txtMovilidad.Text)
        Dim refrigerio = Val(TxtRefrigerio.Text)
        Dim produccion = Val(txtProductividad.Text)
        Dim condicion = Val(TxtAdePantado.Text)

        ' InvariantCulture keeps a dot as the decimal mark in the SQL text, so 1500.5 is written
        ' "1500.5" even where the culture uses commas.
        Dim inv As System.Globalization.CultureInfo = System.Globalization.CultureInfo.InvariantCulture
        Sql = "UPDATE T_EMPLEADOS SET emp_bancuenta_id=" & bancuenta_id & ",emp_nrocuenta='" & nrocuenta.Replace("'", "''") & "',emp_bancts_id=" & bancts_id & ",emp_nrocts='" & nrocts.Replace("'", "''") & "',emp_sistPensionario='" & sistPensionario.Replace("'", "''") & "',emp_afp_id=" & afp_id & ",emp_tpcomiafp_id=" & tpcomiAfp_id & ",emp_montocomiafp=" & Convert.ToString(montocomi, inv) & ",emp_codigodocafp='" & codigoDocAfp.Replace("'", "''") & "',emp_sueldoPactado=" & Convert.ToString(sueldopactado, inv) & ",emp_sueldobasico=" & Convert.ToString(sueldobasico, inv) & ",emp_Movilidad=" & Convert.ToString(movilidad, inv) & ",emp_refrigerio=" & Convert.ToString(refrigerio, inv) & ",emp_produccion=" & Convert.ToString(produccion, inv) & ",emp_codntrabajo=" & Convert.ToString(condicion, inv) & " Where emp_id=" & emp_id
        ctrl.GuardarDatos(Sql)
    End Sub

    Private Sub cboJefeinmediato_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboJefeinmediato.SelectedIndexChanged

    End Sub

    Private Sub TabControl1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TabControl1.SelectedIndexChanged
        ' picCopia is hidden only on the first tab.
        If TabControl1.SelectedIndex = 0 Then
            picCopia.Visible = False
        Else
            picCopia.Visible = True
        End If
    End Sub

    Private Sub cmdagregar_Click(sender As Object, e As EventArgs) Handles cmdagregar.Click
        ' The id is set on the form's default instance before it opens modally; disposing after it
        ' closes makes the next access create a fresh instance.
        frmAgregarcontrolDoc.emp_id = Val(txtID.Text)
        frmAgregarcontrolDoc.ShowDialog()
        frmAgregarcontrolDoc.Dispose()
    End Sub

    Private Sub chkvertodos_CheckedChanged(sender As Object, e As EventArgs) Handles chkvertodos.CheckedChanged
        ' Only checking reloads; unchecking leaves the grid until a document is selected.
        If chkvertodos.Checked = True Then
            VerCtrlDocumentos()
        End If
    End Sub

    Private Sub listDoc_SelectedIndexChanged(sender As Object, e As EventArgs) Handles listDoc.SelectedIndexChanged
        ' Unchecking first raises CheckedChanged, which does nothing when unchecked, so the grid
        ' reloads once, filtered by the selected document.
        chkvertodos.Checked = False
        VerCtrlDocumentos()
    End Sub

    Private Sub ChkEstado_CheckedChanged(sender As Object, e As EventArgs) Handles ChkEstado.CheckedChanged
        Dim condition As String
        ' Checked lists active and inactive employees with no name filter; unchecked passes an
        ' empty condition to Verdatos.
        If ChkEstado.Checked = True Then
            condition = " Where Estado='Activo' OR Estado='Inactivo' order by 2"
            Verdatos(condition)
        Else
            condition = ""
            Verdatos(condition)
        End If
    End Sub

End Class
