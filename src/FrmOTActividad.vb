''' <summary>
''' Lists the activities of one work order in a grid and lets the user filter them by status, add
''' one, delete one, edit its details, or open a timer for it. The order number comes from lblot's
''' text, and every reload goes through veractividades, which builds a query on V_OTActividades and
''' fills DgvDatos through clsBd. SelectionChanged keeps LblActId in step with the current row, and
''' deletion reads that label. Other forms are filled through their default instances before they
''' are shown.
''' </summary>
Public Class FrmOTActividad
    Dim cls As New clsBd
    ''' <summary>
    ''' Shared by veractividades and BtnEliminar_Click, and rebuilt before each use.
    ''' </summary>
    Dim cad As String
    Dim xnew As Boolean

    Private Sub btnagregar_Click(sender As Object, e As EventArgs) Handles btnagregar.Click
        FrmBuscarActividad.modelo = lblmodelo.Text
        ' CLng throws if lblot holds non-numeric text, whereas the other handlers use Val, which
        ' yields 0 instead.
        FrmBuscarActividad.otid = CLng(lblot.Text)
        FrmBuscarActividad.lblbusid.Text = lblbusid.Text
        ' The search form is shown modelessly, so nothing here reloads this grid when it closes.
        FrmBuscarActividad.Show()

    End Sub
    Private Sub FrmOTActividad_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' An empty status lists every activity, the same as checking RdbTodos.
        veractividades(Val(lblot.Text), "")
    End Sub

    Private Sub DgvDatos_DoubleClick(sender As Object, e As EventArgs) Handles DgvDatos.DoubleClick
        FrmOTdetalleAct.lblot.Text = lblot.Text
        FrmOTdetalleAct.Lblunidad.Text = lblunidad.Text
        FrmOTdetalleAct.Lblplaca.Text = Lblplaca.Text
        ' Each value is read by column name from the current cell's row, so the grid must expose
        ' these names as the query returns them.
        FrmOTdetalleAct.lblactividad.Text = DgvDatos.Item("Act_id", DgvDatos.CurrentCell.RowIndex).Value
        FrmOTdetalleAct.LblPlan.Text = DgvDatos.Item("TipoPlan", DgvDatos.CurrentCell.RowIndex).Value
        FrmOTdetalleAct.txtactividad.Text = DgvDatos.Item("Actividad", DgvDatos.CurrentCell.RowIndex).Value
        FrmOTdetalleAct.txtdias.Text = DgvDatos.Item("NroDias", DgvDatos.CurrentCell.RowIndex).Value
        FrmOTdetalleAct.DtFechaini.Value = DgvDatos.Item("FechaInicio", DgvDatos.CurrentCell.RowIndex).Value
        FrmOTdetalleAct.dtfechafin.Value = DgvDatos.Item("FechaTermino", DgvDatos.CurrentCell.RowIndex).Value
        FrmOTdetalleAct.TxtObserva.Text = DgvDatos.Item("Observacion", DgvDatos.CurrentCell.RowIndex).Value
        ' The leading "" forces string concatenation, so these two cells become text even when
        ' they are empty.
        FrmOTdetalleAct.TxtHoras.Text = "" & DgvDatos.Item("Tiempo_Ejec", DgvDatos.CurrentCell.RowIndex).Value
        FrmOTdetalleAct.txtkmprog.Text = "" & DgvDatos.Item("Km_Rev", DgvDatos.CurrentCell.RowIndex).Value
        FrmOTdetalleAct.Show()
    End Sub

    Private Sub RdbFinalizado_CheckedChanged(sender As Object, e As EventArgs) Handles RdbFinalizado.CheckedChanged
        ' CheckedChanged also fires on the option being unchecked; this guard lets only the newly
        ' checked one reload.
        If RdbFinalizado.Checked = True Then
            veractividades(Val(lblot.Text), "FINALIZADO")
        End If
    End Sub

    Private Sub RdbProceso_CheckedChanged(sender As Object, e As EventArgs) Handles RdbProceso.CheckedChanged
        If RdbProceso.Checked = True Then
            veractividades(Val(lblot.Text), "PROCESO")
        End If
    End Sub

    Private Sub RdbPendiente_CheckedChanged(sender As Object, e As EventArgs) Handles RdbPendiente.CheckedChanged
        If RdbPendiente.Checked = True Then
            ' The Pendiente option maps to the stored status PROGRAMADO.
            veractividades(Val(lblot.Text), "PROGRAMADO")
        End If
    End Sub

    Private Sub RdbTodos_CheckedChanged(sender As Object, e As EventArgs) Handles RdbTodos.CheckedChanged
        If RdbTodos.Checked = True Then
            veractividades(Val(lblot.Text), "")
        End If
    End Sub
    ''' <summary>
    ''' Val's Double result is converted to this Integer. Both queries select the same columns
    ''' ordered by Act_id and differ only in the status condition; for example, ot 15 and "PROCESO"
    ''' add "AND Estado='PROCESO'" after "OT=15".
    ''' </summary>
    Private Sub veractividades(ot As Integer, estado As String)
        If estado = "" Then
            cad = "Select Act_id,Actividad,Tiempo_Ejec,NroDias,FechaInicio,FechaTermino,Observacion,Estado,TipoPlan,Km_Rev,Fec_Rev,Estadotiempo from V_OTActividades where OT=" & ot & "  Order by Act_id"
        Else
            cad = "Select Act_id,Actividad,Tiempo_Ejec,NroDias,FechaInicio,FechaTermino,Observacion,Estado,TipoPlan,Km_Rev,Fec_Rev,EstadoTiempo from V_OTActividades where OT=" & ot & " AND Estado='" & estado & "' Order by Act_id"
        End If
        cls.LLenarGridview(DgvDatos, cad)
    End Sub

    Private Sub BtnEliminar_Click(sender As Object, e As EventArgs) Handles BtnEliminar.Click
        If DgvDatos.CurrentCell Is Nothing Then Exit Sub
        ' The id comes from LblActId, which SelectionChanged fills; Val gives 0 when the label is
        ' empty.
        Dim actid As Integer = CInt(Val(LblActId.Text))
        Dim respu As Integer

        respu = MsgBox("Desea Elminar Actividad Seleccionada?", MsgBoxStyle.Question + MsgBoxStyle.YesNo,
                          "Eliminar Actividad")
        If respu = vbYes Then
            cad = "DELETE OTActividades WHERE Act_id=" & actid
            cls.actualizaDato(cad)
            MsgBox("Actividad Eliminada", MsgBoxStyle.Information, "")
            ' The reload keeps the filter option that is still checked.
            Dim filtro As String = ""
            ' When RdbTodos is the checked option, no branch matches and filtro stays empty, so
            ' all activities return.
            If RdbFinalizado.Checked Then filtro = "FINALIZADO"
            If RdbProceso.Checked Then filtro = "PROCESO"
            If RdbPendiente.Checked Then filtro = "PROGRAMADO"
            veractividades(Val(lblot.Text), filtro)
        End If
    End Sub

    Private Sub DgvDatos_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DgvDatos.CellContentClick
        Dim strCol, Estado As String
        Dim horas As Integer
        strCol = DgvDatos.Columns.Item(e.ColumnIndex).Name
        ' Only clicks in the EstadoT column open the timer; clicks in other columns are ignored.
        If strCol = "EstadoT" Then
            FrmCronometroActividad.LblID.Text = DgvDatos.Item("Act_id", DgvDatos.CurrentCell.RowIndex).Value
            Estado = DgvDatos.Item("EstadoT", DgvDatos.CurrentCell.RowIndex).Value
            ' Val turns an empty or non-numeric Tiempo_Ejec into 0, so the timer starts from 0.
            horas = 0 + Val(DgvDatos.Item("Tiempo_Ejec", DgvDatos.CurrentCell.RowIndex).Value)
            FrmCronometroActividad.LblTiempo.Text = horas
            ' For example, "Terminado" disables all three buttons, while any state not listed
            ' leaves them all enabled.
            Select Case Estado
                Case "En Proceso"
                    FrmCronometroActividad.btnIniciar.Enabled = False
                Case "Pausado"
                    FrmCronometroActividad.BtnPause.Enabled = False
                Case "Terminado"
                    FrmCronometroActividad.btnIniciar.Enabled = False
                    FrmCronometroActividad.BtnPause.Enabled = False
                    FrmCronometroActividad.BtnStop.Enabled = False
            End Select
            ' ShowDialog blocks until the timer closes. Disposing the default instance makes the
            ' next access create a fresh form, so buttons disabled here do not carry over.
            FrmCronometroActividad.ShowDialog()
            FrmCronometroActividad.Dispose()
        End If
    End Sub

    Private Sub DgvDatos_SelectionChanged(sender As Object, e As EventArgs) Handles DgvDatos.SelectionChanged
        If DgvDatos.CurrentCell IsNot Nothing Then
            ' Keeps LblActId pointing at the current row for BtnEliminar_Click.
            LblActId.Text = DgvDatos.Item("Act_id", DgvDatos.CurrentCell.RowIndex).Value
        End If
    End Sub

    Private Sub btncerrar_Click(sender As Object, e As EventArgs) Handles btncerrar.Click
        Me.Close()
    End Sub
End Class
