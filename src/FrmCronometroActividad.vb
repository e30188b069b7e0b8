''' <summary>
''' Times one OT activity (LblID = Act_id). Iniciar stores the start in Act_HoraInicio; Pausa and
''' Terminar add the elapsed time, in hours, to Act_TiempoEjec. Act_EstadoTiempo takes the states
''' FrmOTActividad checks: En Proceso, Pausado, Terminado.
''' </summary>
Public Class FrmCronometroActividad
    ''' <summary>
    ''' Local moment the display counts from, set so that Now - inicio equals the time elapsed in
    ''' the current run.
    ''' </summary>
    Private inicio As Date

    Private Sub FrmCronometroActividad_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' A run started earlier keeps counting from its stored start (server clock).
        Dim seg As Object = EjecutarSql("Select DATEDIFF(SECOND,Act_HoraInicio,GETDATE()) From OTActividades Where Act_id=@id", "@id", Val(LblID.Text))
        ' Nothing or DBNull means there is no row or Act_HoraInicio is null. Registrar clears it
        ' for every state except En Proceso, so the clock only resumes for a running activity.
        If seg IsNot Nothing AndAlso Not IsDBNull(seg) Then
            ' Shifting back by the server's elapsed seconds keeps local and server time in step.
            ' If 90 s have elapsed, inicio becomes Now minus 90 s, and the first tick shows
            ' 0:01:30.
            inicio = Now.AddSeconds(-seg)
            Timer1.Start()
        End If
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Dim t As TimeSpan = Now - inicio
        ' Hours are printed as a whole number with no 24 cap, so 26 h 5 m 3 s reads 26:05:03. The
        ' "mm\:ss" format supplies only minutes and seconds.
        LblCrono.Text = Int(t.TotalHours) & ":" & t.ToString("mm\:ss")
    End Sub

    Private Sub Registrar(estadoTiempo As String, estado As String, Optional fin As String = "")
        ' One batch adds the seconds since Act_HoraInicio divided by 3600.0 (5400 s adds 1.50 h).
        ' It then sets the start to now only for En Proceso and to null otherwise. When starting
        ' after a pause the start is null, so isnull adds 0.
        LblTiempo.Text = Format(EjecutarSql("Update OTActividades Set Act_TiempoEjec=isnull(Act_TiempoEjec,0)+isnull(DATEDIFF(SECOND,Act_HoraInicio,GETDATE()),0)/3600.0," &
            "Act_HoraInicio=Case When @et='En Proceso' Then GETDATE() End,Act_EstadoTiempo=@et,Act_Estado=@est" & fin &
            " Where Act_id=@id;Select Act_TiempoEjec From OTActividades Where Act_id=@id", "@et", estadoTiempo, "@est", estado, "@id", Val(LblID.Text)), "0.00")
        ' Reloads FrmOTActividad's grid so its EstadoTiempo column shows the new state.
        FrmOTActividad.DgvDatos.DataSource = LlenarTabla("Select Act_id,Actividad,Tiempo_Ejec,NroDias,FechaInicio,FechaTermino,Observacion,Estado,TipoPlan," &
            "Km_Rev,Fec_Rev,EstadoTiempo from V_OTActividades where OT=@ot Order by Act_id", "@ot", Val(FrmOTActividad.lblot.Text))
    End Sub

    Private Sub btnIniciar_Click(sender As Object, e As EventArgs) Handles btnIniciar.Click
        Registrar("En Proceso", "Proceso")
        inicio = Now
        Timer1.Start()
        btnIniciar.Enabled = False
        BtnPause.Enabled = True
        BtnStop.Enabled = True
    End Sub

    Private Sub BtnPause_Click(sender As Object, e As EventArgs) Handles BtnPause.Click
        Registrar("Pausado", "Proceso")
        Timer1.Stop()
        btnIniciar.Enabled = True
        BtnPause.Enabled = False
    End Sub

    Private Sub BtnStop_Click(sender As Object, e As EventArgs) Handles BtnStop.Click
        If MsgBox("Terminar la actividad?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Terminar") <> MsgBoxResult.Yes Then Exit Sub
        ' fin appends the end date to the same Set clause, so it is written in the same update as
        ' the final time.
        Registrar("Terminado", "FINALIZADO", ",Act_FecTermino=GETDATE()")
        Timer1.Stop()
        btnIniciar.Enabled = False
        BtnPause.Enabled = False
        BtnStop.Enabled = False
    End Sub

    Private Sub BtnCerrar_Click(sender As Object, e As EventArgs) Handles BtnCerrar.Click
        Close()
    End Sub
End Class
