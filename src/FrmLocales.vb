''' <summary>
''' Edits one row of Locales. FrmConsultaLocales sets editor and, for an edit, the fields before
''' ShowDialog; FrmLiquidaciones and FrmRegLiquidacion open it empty to add a site.
''' </summary>
Public Class FrmLocales
    ''' <summary>
    ''' True when editing the row whose loc_id is in TxtNroReg. False inserts a new row and clears
    ''' the fields each time the form is shown.
    ''' </summary>
    Public editor As Boolean

    Private Sub FrmLocales_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Each combo lists values already used in Locales, with blanks left out. The lists are
        ' filled only on Load.
        LlenarCombo(CboLocalidad, "Select Distinct loc_Terminal From Locales Where loc_Terminal<>'' Order by 1")
        LlenarCombo(CboDependencia, "Select Distinct loc_Vinculacion From Locales Where loc_Vinculacion<>'' Order by 1")
        LlenarCombo(CboCOperaciones, "Select Distinct loc_COperaciones From Locales Where loc_COperaciones<>'' Order by 1")
    End Sub

    ' FrmConsultaLocales keeps this instance between openings, so a new record starts empty here.
    Private Sub FrmLocales_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        ' Skipped when hiding or when editing, so the fields the caller set before ShowDialog are
        ' kept.
        If Not Visible Or editor Then Exit Sub
        ' Only direct children of the form are cleared; controls placed inside containers keep
        ' their text.
        For Each c As Control In Controls
            If TypeOf c Is TextBox Or TypeOf c Is ComboBox Then c.Text = ""
        Next
        CboEstado.Text = "Activo"
    End Sub

    Private Sub BtnGuardar_Click(sender As Object, e As EventArgs) Handles BtnGuardar.Click
        If TxtNombre.Text.Trim = "" Or CboAlcance.Text = "" Or CboEstado.Text = "" Then
            MsgBox("Faltan Datos", MsgBoxStyle.Information, "Faltan Datos")
            Exit Sub
        End If
        ' One parameter list serves both statements. The insert does not use @id.
        Dim pares() As Object = {"@nom", TxtNombre.Text.Trim, "@ter", CboLocalidad.Text, "@tip", CboAlcance.Text, "@act", CboArea.Text,
            "@vin", CboDependencia.Text, "@cop", CboCOperaciones.Text, "@est", CboEstado.Text, "@id", Val(TxtNroReg.Text)}
        If editor Then
            EjecutarSql("Update Locales Set loc_nombre=@nom,loc_Terminal=@ter,loc_tipoArea=@tip,loc_Actividad=@act,loc_Vinculacion=@vin," &
                "loc_COperaciones=@cop,loc_estado=@est Where loc_id=@id", pares)
        Else
            ' The new loc_id is max + 1, computed in the same statement; with 40 as the highest,
            ' the row gets 41.
            EjecutarSql("Insert Into Locales (loc_id,loc_nombre,loc_Terminal,loc_tipoArea,loc_Actividad,loc_Vinculacion,loc_COperaciones,loc_estado)" &
                " Select isnull(max(loc_id),0)+1,@nom,@ter,@tip,@act,@vin,@cop,@est From Locales", pares)
        End If
        ' Every open FrmConsultaLocales is refreshed before closing, so its list already shows the
        ' change.
        For Each f As Form In Application.OpenForms
            If TypeOf f Is FrmConsultaLocales Then CType(f, FrmConsultaLocales).llenardatos()
        Next
        Close()
    End Sub

    Private Sub BtnCancelar_Click(sender As Object, e As EventArgs) Handles BtnCancelar.Click
        Close()
    End Sub
End Class
