''' <summary>
''' Detail of one OT activity; FrmOTActividad fills it from its grid row. Saving writes dates,
''' days, hours worked and the remark to OTActividades and reloads FrmOTActividad's list.
''' </summary>
Public Class FrmOTdetalleAct
    Private Sub BtnGuardar_Click(sender As Object, e As EventArgs) Handles BtnGuardar.Click
        EjecutarSql("Update OTActividades Set Act_FecInicio=@ini,Act_FecTermino=@fin,Act_Cantidad=@dias,Act_TiempoEjec=@hrs,Act_Observacion=@obs Where Act_id=@id",
            "@ini", DtFechaini.Value.Date, "@fin", dtfechafin.Value.Date, "@dias", Val(txtdias.Text), "@hrs", Val(TxtHoras.Text),
            "@obs", TxtObserva.Text, "@id", Val(lblactividad.Text))
        FrmOTActividad.DgvDatos.DataSource = LlenarTabla("Select Act_id,Actividad,Tiempo_Ejec,NroDias,FechaInicio,FechaTermino,Observacion,Estado,TipoPlan," &
            "Km_Rev,Fec_Rev,EstadoTiempo from V_OTActividades where OT=@ot Order by Act_id", "@ot", Val(lblot.Text))
        Close()
    End Sub

    Private Sub BtnCerrar_Click(sender As Object, e As EventArgs) Handles BtnCerrar.Click
        Close()
    End Sub
End Class
