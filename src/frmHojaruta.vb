''' <summary>
''' Windows Forms screen for recording trips with an outbound and a return leg, read from and
''' written to a database through the shared ctrl helper. On load it fills the location, cost-centre
''' and driver lists. Picking a location refills both route lists, and picking a cost centre refills
''' the unit list. Clicking New sets the xnew flag, and Save then inserts one row per filled route
''' through a stored procedure. Selecting a grid row copies that trip back into the controls, and
''' the departure and finish buttons update the selected trip by its id, then reload the grid.
''' </summary>
Public Class frmHojaruta
    ''' <summary>
    ''' Only btnnuevo_Click sets this to True and nothing here resets it. Save inserts only while it
    ''' is True.
    ''' </summary>
    Dim xnew As Boolean
    ''' <summary>
    ''' Every lookup, list fill, grid load and write on this form goes through this one instance.
    ''' </summary>
    Dim ctrl As New clsBd

    Private Function xsqltexto(ByVal xtexto As String) As String
        ' Doubles each single quote so the text can sit inside a single-quoted SQL literal, for
        ' example it's becomes it''s.
        Return Replace(xtexto, "'", "''")
    End Function

    Private Sub btnguardar_Click(sender As Object, e As EventArgs) Handles btnguardar.Click
        Dim xdata As String
        Dim xnrodoc As String = txtnrohr.Text
        Dim xfecha As String
        Dim xhrasalida As String
        Dim xhrallegada As String
        Dim xunidad As String
        Dim xbus_id As Integer
        Dim xtptransp_id As Long = 1
        Dim xtram_id As Integer
        Dim xccostoid As Byte
        Dim xempbus_id As Integer
        Dim xrecorrido As String = "Ida"
        Dim xobserva As String = txtobserva.Text
        Dim xlocoori_id As Integer
        Dim xEstado As String = "Iniciado"

        ' The date becomes eight digits, year then month then day. The two times add a space and a
        ' 24-hour HH:mm, so the database receives fixed-format text rather than a
        ' culture-dependent date.
        xfecha = Format(dtfecha.Value, "yyyyMMdd")
        xhrasalida = Format(dthrasalida.Value, "yyyyMMdd HH:mm")
        xhrallegada = Format(dthrallegada.Value, "yyyyMMdd HH:mm")
        ' The unit list shows "Placa| (Unidad)", so only the first seven characters are kept as
        ' the plate used for the bus lookup.
        xunidad = Microsoft.VisualBasic.Left(Me.cbounidad.Text, 7)
        xbus_id = ctrl.buscarCodigo("Select bus_id from T_BUSES Where bus_placa='" & xsqltexto(xunidad) & "'")

        ' Replaces the initial value of 1 with the id of the service type named 'Normal'.
        xtptransp_id = ctrl.buscarCodigo("Select tiposerv_id From TIPOSERVICIO Where tiposerv_nombre='Normal'")
        xtram_id = ctrl.buscarCodigo("Select tram_id From Tramos Where tram_nombre='" & xsqltexto(Me.cboruta1.Text) & "'")
        ' The result is stored in a Byte, so the cost-centre id must fit in 0 to 255.
        xccostoid = ctrl.buscarCodigo("Select cc_id from CCostos Where cc_nombre='" & xsqltexto(Me.cboccostos.Text) & "'")
        xempbus_id = ctrl.buscarCodigo("Select emp_id from V_Empleado  WHERE Emp_datos='" & xsqltexto(Me.cboconductor.Text) & "'")
        xrecorrido = "Ida"
        xobserva = txtobserva.Text
        xlocoori_id = ctrl.buscarCodigo("Select loc_id From Locales Where loc_actividad='Operaciones' And loc_nombre='" & xsqltexto(cbolocopera.Text) & "'")
        xEstado = "Iniciado"

        ' When xnew is False nothing is inserted, but the grid is still reloaded below.
        If xnew Then
            'IDA
            If Not Me.cboruta1.Text = "" Then
                xrecorrido = "Ida"
                ' The arguments are positional and must follow the stored procedure's parameter
                ' order. Text values are quoted and ids are left bare.
                xdata = "'" & xsqltexto(xnrodoc) & "','" & xfecha & "','" & xhrasalida & "','" & xhrallegada & "'," &
                xbus_id & "," & xtptransp_id & "," & xtram_id & "," & xccostoid & "," & xempbus_id & ",'" & xrecorrido & "','" & xsqltexto(xobserva) & "'," & xus_id &
                "," & xlocoori_id & ",'" & xEstado & "'"
                ctrl.GuardarDatos("spHojaRuta_insert " & xdata)
            End If
            '*******************************************************
            'VUELTA
            If Not Me.cboruta2.Text = "" Then
                xrecorrido = "Vuelta"
                ' The return leg reuses every value from the outbound leg except the direction and
                ' the route id. The route id is looked up again from cboruta2, so both rows share
                ' the same document number and times.
                xtram_id = ctrl.buscarCodigo("Select tram_id From Tramos Where tram_nombre='" & xsqltexto(Me.cboruta2.Text) & "'")
                xdata = "'" & xsqltexto(xnrodoc) & "','" & xfecha & "','" & xhrasalida & "','" & xhrallegada & "'," &
                xbus_id & "," & xtptransp_id & "," & xtram_id & "," & xccostoid & "," & xempbus_id & ",'" & xrecorrido & "','" & xsqltexto(xobserva) & "'," & xus_id &
                "," & xlocoori_id & ",'" & xEstado & "'"
                ctrl.GuardarDatos("spHojaruta_insert " & xdata)

            End If
        Else

        End If
        ' Reloads the grid so the new rows appear.
        Call Verdatos()
    End Sub

    Private Sub dtfecha_ValueChanged(sender As Object, e As EventArgs) Handles dtfecha.ValueChanged

    End Sub

    Private Sub frmHojaruta_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The location list is limited to the 'Operaciones' activity, the same filter Save uses
        ' when it looks up loc_id.
        ctrl.LlenarCBO(Me.cbolocopera, "Select loc_nombre From Locales Where loc_Actividad='Operaciones' Order by 1")
        ctrl.LlenarCBO(Me.cboccostos, "Select cc_nombre From CCostos Order by 1")
        ctrl.LlenarCBO(Me.cboconductor, "select emp_datos from V_Empleados Where Cargo='Conductor' And Estado='Activo' Order by 1")
        Call Verdatos()
    End Sub

    Private Sub btnnuevo_Click(sender As Object, e As EventArgs) Handles btnnuevo.Click
        xnew = True
        Me.txtid.Text = "(Automatico)"
        ' Both time pickers start from a fixed base value so the user enters the real times.
        Me.dthrasalida.Value = "01/01/1900 00:00:00"
        Me.dthrallegada.Value = "01/01/1900 00:00:00"
        Me.cboruta1.Enabled = True
        Me.cboruta2.Enabled = True
    End Sub

    Private Sub cbolocopera_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbolocopera.SelectedIndexChanged
    End Sub

    Private Sub cbolocopera_SelectedValueChanged(sender As Object, e As EventArgs) Handles cbolocopera.SelectedValueChanged
        ' Both route lists are filled with the routes that start at the chosen location. Their
        ' text is cleared so a route from the previous location is not kept.
        ctrl.LlenarCBO(Me.cboruta1, "Select Tram_nombre from TRAMOS Where tram_localOrigen='" & xsqltexto(Me.cbolocopera.Text) & "' Order by 1")
        Me.cboruta1.Text = ""
        ctrl.LlenarCBO(Me.cboruta2, "Select Tram_nombre from TRAMOS Where tram_localOrigen='" & xsqltexto(Me.cbolocopera.Text) & "' Order by 1")
        Me.cboruta2.Text = ""
    End Sub

    Private Sub cboccostos_SelectedValueChanged(sender As Object, e As EventArgs) Handles cboccostos.SelectedValueChanged
        ' Builds the same "Placa| (Unidad)" text as the grid's Unidad column, so text copied from
        ' the grid matches an entry in this list.
        ctrl.LlenarCBO(Me.cbounidad, "Select Placa + '| (' + Unidad + ')' From V_BusCCostos Where CCosto='" & xsqltexto(Me.cboccostos.Text) & "'")
        Me.cbounidad.Text = ""
    End Sub

    Private Sub chkvuelta_CheckedChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub cboruta1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboruta1.SelectedIndexChanged
    End Sub
    ''' <summary>
    ''' Loads the whole view. The column order matters because dgvdatos_SelectionChanged reads
    ''' columns 3 to 11 by position.
    ''' </summary>
    Sub Verdatos()
        Dim sql As String
        sql = "Select viaje,NroDoc,Fecha,HraSalida,HraLlegada,LocOperacion,RutaTramo, CCostos, Placa + '| (' + Unidad + ')' as Unidad,Conductor,Recorrido,Observa,Estado,TpServicio,Usuario " &
            "from V_HojaRuta"
        ctrl.LLenarGridview(Me.dgvdatos, sql)
    End Sub

    Private Sub dgvdatos_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvdatos.CellContentClick
    End Sub

    Private Sub dgvdatos_SelectionChanged(sender As Object, e As EventArgs) Handles dgvdatos.SelectionChanged
        Dim xrecorrido As String
        ' The grid can have no current cell, for example while it is empty or being refilled.
        If Me.dgvdatos.CurrentCell Is Nothing Then Exit Sub
        Try
            Me.txtid.Text = Me.dgvdatos.Item("Viaje", Me.dgvdatos.CurrentCell.RowIndex).Value
            Me.txtnrohr.Text = Me.dgvdatos.Item("NroDoc", Me.dgvdatos.CurrentCell.RowIndex).Value
            Me.dtfecha.Value = Me.dgvdatos.Item("HoraSalida", Me.dgvdatos.CurrentCell.RowIndex).Value
            Me.dthrasalida.Value = Me.dgvdatos.Item(3, Me.dgvdatos.CurrentCell.RowIndex).Value
            Me.dthrallegada.Value = Me.dgvdatos.Item(4, Me.dgvdatos.CurrentCell.RowIndex).Value
            ' Setting the location text can fire cbolocopera_SelectedValueChanged, which clears
            ' both route boxes. The routes are therefore set after this line.
            Me.cbolocopera.Text = Me.dgvdatos.Item(5, Me.dgvdatos.CurrentCell.RowIndex).Value
            xrecorrido = Me.dgvdatos.Item("Recorrido", Me.dgvdatos.CurrentCell.RowIndex).Value
            ' Only the route box for the stored direction is filled and enabled. The other box is
            ' cleared and disabled, so the form shows a single leg.
            If UCase(xrecorrido) = "IDA" Then
                Me.cboruta1.Enabled = True
                Me.cboruta1.Text = Me.dgvdatos.Item(6, Me.dgvdatos.CurrentCell.RowIndex).Value
                Me.cboruta2.Text = ""
                Me.cboruta2.Enabled = False
            ElseIf UCase(xrecorrido) = "VUELTA" Then
                Me.cboruta2.Enabled = True
                Me.cboruta2.Text = Me.dgvdatos.Item(6, Me.dgvdatos.CurrentCell.RowIndex).Value
                Me.cboruta1.Text = ""
                Me.cboruta1.Enabled = False
            End If
            Me.cboccostos.Text = Me.dgvdatos.Item(7, Me.dgvdatos.CurrentCell.RowIndex).Value
            Me.cbounidad.Text = Me.dgvdatos.Item(8, Me.dgvdatos.CurrentCell.RowIndex).Value
            Me.cboconductor.Text = Me.dgvdatos.Item(9, Me.dgvdatos.CurrentCell.RowIndex).Value
            Me.txtobserva.Text = Me.dgvdatos.Item(11, Me.dgvdatos.CurrentCell.RowIndex).Value
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub

    Private Sub btnoksalida_Click(sender As Object, e As EventArgs) Handles btnoksalida.Click
        Dim xid As Long
        Dim xhrasalida As String
        Dim xsql As String
        ' After New, txtid holds "(Automatico)", which Val turns into 0. So an unsaved trip is
        ' rejected here.
        xid = Val(Me.txtid.Text)
        If xid = 0 Then
            MsgBox("No Existe aun el viaje seleccionado")
            Exit Sub
        End If

        xhrasalida = Format(dthrasalida.Value, "yyyyMMdd HH:mm")
        ' Writes the departure time into hr_HoraViaje for the selected trip id.
        xsql = "UPDATE HOJARUTA SET hr_HoraViaje='" & xhrasalida & "' Where hr_id=" & xid
        ctrl.actualizaDato(xsql)
        Verdatos()
    End Sub

    Private Sub btnfinalizar_Click(sender As Object, e As EventArgs) Handles btnfinalizar.Click
        Dim xid As Long
        Dim xobserva As String
        Dim xsql As String
        Dim xhrallegada As String

        xid = Val(txtid.Text)
        xobserva = txtobserva.Text
        If xid = 0 Then
            MsgBox("No Existe aun el viaje seleccionado")
            Exit Sub
        End If

        xhrallegada = Format(dthrallegada.Value, "yyyyMMdd HH:mm")
        ' Finishing writes the arrival time into the same hr_HoraViaje column, saves the
        ' quote-escaped observation and sets the state to 'Finalizado'.
        xsql = "UPDATE HOJARUTA SET hr_observacion='" & xsqltexto(txtobserva.Text) & "', hr_HoraViaje='" & xhrallegada & "',hr_estado='Finalizado' Where hr_id=" & xid
        ctrl.actualizaDato(xsql)
        Verdatos()
    End Sub

    Private Sub btncerrar_Click(sender As Object, e As EventArgs) Handles btncerrar.Click
        Me.Close()
    End Sub
End Class
