''' <summary>
''' Assigns a client cost centre (V_CcostoClicorp) to the unit selected in FrmRegUnidades through
''' sp_ccbus_insert, as FrmRegistroKM does. FrmRegUnidades rereads TxtCCBus when it gets focus back.
''' </summary>
Public Class FrmCCBus
    ''' <summary>
    ''' Unit id read from FrmRegUnidades at load. Val gives 0 for empty or non-numeric text, and
    ''' BtnGuardar refuses to save while it is 0.
    ''' </summary>
    Private busId As Integer

    Private Sub FrmCCBus_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        busId = Val(FrmRegUnidades.TxtID.Text)
        LblUnidad.Text = FrmRegUnidades.TxtCodigo.Text
        LblPlaca.Text = FrmRegUnidades.TxtPlaca.Text
        LlenarCombo(CboCCosto, "Select Distinct clicorp_nombre From V_CcostoClicorp Order by 1")
        VerHistorial()
    End Sub

    Private Sub VerHistorial()
        ' Newest assignment first, so the row saved by BtnGuardar appears at the top when this is
        ' called again after the insert.
        DgvHistorial.DataSource = LlenarTabla("Select CCosto,Sede,Fec_Ingreso,Estado From V_BusCCostos Where busid=@bus Order by Fec_Ingreso desc", "@bus", busId)
    End Sub

    Private Sub BtnGuardar_Click(sender As Object, e As EventArgs) Handles BtnGuardar.Click
        If busId = 0 Or CboCCosto.Text = "" Then
            MsgBox("Seleccione la unidad y el centro de costo", MsgBoxStyle.Information, "Faltan Datos")
            Exit Sub
        End If
        ' The combo holds names only, so the id is looked up by name here. EjecutarSql's returned
        ' value is passed straight to the procedure.
        Dim cc As Object = EjecutarSql("Select ccclicorp_id From V_CcostoClicorp Where clicorp_nombre=@n", "@n", CboCCosto.Text)
        EjecutarSql("Exec sp_ccbus_insert @cc,@bus,@fec", "@cc", cc, "@bus", busId, "@fec", DtFecha.Value.Date)
        VerHistorial()
    End Sub

    Private Sub BtnCerrar_Click(sender As Object, e As EventArgs) Handles BtnCerrar.Click
        Close()
    End Sub
End Class
