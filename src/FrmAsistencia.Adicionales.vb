' Records extra-service amounts and client links in the ServicioAdicional table when rows are
' clicked in the extras and client grids, and filters the attendance grid by cargo or modality for
' the chosen sede and date. The EstAsis value picks the path: "adfinsem" and "adfinmes" add the
' clicked amount to the amount already stored for the attendance id and fill the second set of
' textboxes. Any other value overwrites or inserts a row keyed by attendance id plus the Estado1
' or Estado text. SQL text is built in the shared cad field and run through ctrl, with dates as
' yyyyMMdd strings. The file also exports DgvVistaAsistencia to Excel and warns about attendance
' rows with no status.
Imports System.Data.SqlClient
Imports System.Math
Imports Newtonsoft.Json
Imports Microsoft.Office.Interop
Imports System.Runtime.InteropServices
Partial Friend Class FrmAsistencia
    Inherits System.Windows.Forms.Form

    Private Sub DgvAdicional_Click(sender As Object, e As EventArgs) Handles DgvAdicional.Click
        Dim idasi, idemp As Integer
        Dim Imp, Verimporte As Double
        ' Val turns an empty or non-numeric value into 0, so a missing id reaches the SQL below as
        ' 0.
        idasi = Val(detectadato("id"))
        idemp = Val(detectadato("emp_id"))
        Dim ObserVa As String = ""
        Dim fecha As String = Format(DtpAsistencia.Value, "yyyyMMdd")
        Dim sede As String = detectadato("sede")
        Dim id As Long

        ' The ids, sede and date above are read before this guard, so those reads run even when no
        ' row is current.
        If DgvAdicional.CurrentRow Is Nothing Then Exit Sub
        Dim fila As Integer = DgvAdicional.CurrentRow.Index
        Select Case EstAsis
            Case "adfinsem"
                ObserVa = detectadato("Observa")
                Imp = DgvAdicional.Rows(fila).Cells("ServAdd").Value
                cad = "Select SerAdd_importe From ServicioAdicional where SerAdd_asis_id=" & idasi
                Verimporte = ctrl.buscarDato(cad)
                ' Example: a stored amount of 50 and a clicked cell of 20 save 70. When no row is
                ' found or the stored amount is 0 or less, the insert path runs instead.
                If Verimporte > 0 Then
                    Imp += Verimporte
                    cad = "UPDATE ServicioAdicional Set SerAdd_Importe=" &
                            Imp & ",SerAdd_addasis='" & Replace(ObserVa, "'", "''") & "' where SerAdd_asis_id=" & idasi
                    ctrl.actualizaDato(cad)
                Else
                    ' The isnull wrapper makes the query return 1 on an empty table. The id itself
                    ' is whatever ctrl.generarCodigo returns for that query.
                    id = ctrl.generarCodigo("Select isnull(Max(SerAdd_id),1) From ServicioAdicional")
                    ' The insert is positional: id, attendance id, employee id, date, amount,
                    ' sede, the fixed 35, observation. It depends on the table's column order.
                    cad = "INSERT INTO ServicioAdicional Values (" & id & "," & idasi & "," & idemp & ",'" & fecha & "'," &
                    Imp & ",'" & Replace(sede, "'", "''") & "',35,'" & Replace(ObserVa, "'", "''") & "')"
                    ctrl.GuardarDatos(cad)
                End If
                ' Exit Sub below skips the panel moves at the end, so in this branch PnlCliente
                ' stays where it is.
                PnlImportes.Location = New Point(10, 580)
                TxtAdicional2.Text = Imp
                TxtCliente2.Text = buscacliente(ObserVa)
                Exit Sub
            ' Same steps as "adfinsem"; only the EstAsis value that selects it differs.
            Case "adfinmes"
                ObserVa = detectadato("Observa")
                Imp = DgvAdicional.Rows(fila).Cells("ServAdd").Value
                cad = "Select SerAdd_importe From ServicioAdicional where SerAdd_asis_id=" & idasi
                Verimporte = ctrl.buscarDato(cad)
                If Verimporte > 0 Then
                    Imp += Verimporte
                    cad = "UPDATE ServicioAdicional Set SerAdd_Importe=" &
                            Imp & ",SerAdd_addasis='" & Replace(ObserVa, "'", "''") & "' where SerAdd_asis_id=" & idasi
                    ctrl.actualizaDato(cad)
                Else
                    id = ctrl.generarCodigo("Select isnull(Max(SerAdd_id),1) From ServicioAdicional")
                    cad = "INSERT INTO ServicioAdicional Values (" & id & "," & idasi & "," & idemp & ",'" & fecha & "'," &
                    Imp & ",'" & Replace(sede, "'", "''") & "',35,'" & Replace(ObserVa, "'", "''") & "')"
                    ctrl.GuardarDatos(cad)
                End If
                PnlImportes.Location = New Point(10, 580)
                TxtAdicional2.Text = Imp
                TxtCliente2.Text = buscacliente(ObserVa)
                Exit Sub
            Case Else
                Dim adic As String
                ' Any failure in this branch is reported, and the panels below are left where they are.
                Try
                    ' When reading Estado1 throws, for example because the column is absent, the
                    ' Estado value is used instead.
                    Try
                        adic = detectadato("Estado1")
                    Catch ex As Exception
                        adic = detectadato("Estado")
                    End Try
                    ' Unlike the two branches above, an existing row gets the clicked amount as
                    ' is, not added to the old amount. The match uses both the status text and the
                    ' attendance id.
                    If buscaadicional(adic) > 0 Then
                        Imp = DgvAdicional.Rows(fila).Cells("ServAdd").Value
                        cad = "UPDATE  ServicioAdicional SET SerAdd_importe=" & Imp & " where SerAdd_addasis='" & Replace(adic, "'", "''") & "' and SerAdd_asis_id=" & idasi
                        ctrl.GuardarDatos(cad)
                    Else
                        Imp = DgvAdicional.Rows(fila).Cells("ServAdd").Value
                        id = ctrl.generarCodigo("Select isnull(Max(SerAdd_id),1) From ServicioAdicional")
                        cad = "INSERT INTO ServicioAdicional Values (" & id & "," & idasi & "," & idemp & ",'" & fecha & "'," &
                        Imp & ",'" & Replace(sede, "'", "''") & "',0,'" & Replace(adic, "'", "''") & "')"
                        ctrl.GuardarDatos(cad)
                    End If
                    TxtAdicional.Text = Imp
                Catch ex As Exception
                    MsgBox(ex.Message, 16, "Error al guardar el importe")
                    Exit Sub
                End Try
        End Select
        ' Only the Case Else path reaches this line, and only when it did not fail. The client
        ' panel is brought to (360, posy) so a client can be picked next.
        PnlImportes.Location = New Point(10, 580)
        PnlCliente.Location = New Point(360, posy)
    End Sub
    Private Sub DgvCliente_Click(sender As Object, e As EventArgs) Handles DgvCliente.Click
        Dim idcli As Long
        Dim Client As String = ""
        Dim idemp As Integer
        Dim Imporcliente As String = ""

        ' The "id" column is read here, which DgvAdicional_Click stores as SerAdd_asis_id. That
        ' makes the update below hit the rows written there.
        idemp = Val(detectadato("id"))
        Try
            ' With no current row this throws. The outer Catch reports it, and the panel still
            ' moves afterwards.
            Dim Fla As Integer = DgvCliente.CurrentRow.Index
            Select Case EstAsis
                Case "adfinsem"
                    Imporcliente = detectadato("Observa")
                Case "adfinmes"
                    Imporcliente = detectadato("Observa")
                Case Else
                    Try
                        Imporcliente = detectadato("Estado1")
                    Catch ex As Exception
                        Imporcliente = detectadato("Estado")
                    End Try
            End Select

            ' A client is saved only when a matching extra row already exists. Otherwise Client
            ' stays empty and the textbox below is cleared.
            If buscaadicional(Imporcliente) > 0 Then
                idcli = DgvCliente.Rows(Fla).Cells("ccclicorp_id").Value
                Client = DgvCliente.Rows(Fla).Cells("clicorp_nombre").Value
                cad = "UPDATE  ServicioAdicional SET SerAdd_cliente=" & idcli & " where SerAdd_addasis='" & Replace(Imporcliente, "'", "''") & "' and SerAdd_asis_id=" & idemp
                ctrl.GuardarDatos(cad)

            End If
            ' Writes to the same textbox set that DgvAdicional_Click filled for the current
            ' EstAsis.
            If EstAsis = "adfinsem" Or EstAsis = "adfinmes" Then
                TxtCliente2.Text = Client
            Else
                TxtCliente.Text = Client
            End If

        Catch ex As Exception
            MsgBox(ex.Message, 16, "Error al guardar el cliente")
        End Try
        ' Runs after success or error and puts the client panel back at (130, 580), the same place
        ' Button1 uses.
        PnlCliente.Location = New Point(130, 580)

    End Sub
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        PnlCliente.Location = New Point(130, 580)
    End Sub
    Private Sub Button3_Click_1(sender As Object, e As EventArgs) Handles Button3.Click
        Dim Sede As String = CboLocal.Text
        ContarMarcas(Sede, DtpAsistencia.Value.Date)
    End Sub
    ''' <summary>
    ''' Fills seven day/count label pairs for the dates from three days before to three days after
    ''' the picked date. Only day numbers are shown, so a picked 2 March in a non-leap year gives
    ''' 27, 28, 1, 2, 3, 4, 5.
    ''' </summary>
    Private Sub personalsemanal()

        D1.Text = DtpAsistencia.Value.AddDays(-3).Day
        T1.Text = contarpersonal(DtpAsistencia.Value.AddDays(-3).Date, CboLocal.Text)
        D2.Text = DtpAsistencia.Value.AddDays(-2).Day
        T2.Text = contarpersonal(DtpAsistencia.Value.AddDays(-2).Date, CboLocal.Text)
        D3.Text = DtpAsistencia.Value.AddDays(-1).Day
        T3.Text = contarpersonal(DtpAsistencia.Value.AddDays(-1).Date, CboLocal.Text)
        D4.Text = DtpAsistencia.Value.Day
        T4.Text = contarpersonal(DtpAsistencia.Value.Date, CboLocal.Text)
        D5.Text = DtpAsistencia.Value.AddDays(+1).Day
        T5.Text = contarpersonal(DtpAsistencia.Value.AddDays(+1).Date, CboLocal.Text)

        D6.Text = DtpAsistencia.Value.AddDays(+2).Day
        T6.Text = contarpersonal(DtpAsistencia.Value.AddDays(+2).Date, CboLocal.Text)
        D7.Text = DtpAsistencia.Value.AddDays(+3).Day
        T7.Text = contarpersonal(DtpAsistencia.Value.AddDays(+3).Date, CboLocal.Text)


    End Sub
    ''' <summary>
    ''' Reloads the list on every mouse press, so it always reflects the current sede and date.
    ''' </summary>
    Private Sub CboCargo_MouseDown(sender As Object, e As MouseEventArgs) Handles CboCargo.MouseDown
        Dim fecha As String = Format(DtpAsistencia.Value, "yyyyMMdd")
        cad = "select Distinct(Cargo) from V_Asistencia where Sede ='" & Replace(CboLocal.Text, "'", "''") & "' and FEntrada='" & fecha & "'"
        ctrl.LlenarCBO(CboCargo, cad)
    End Sub
    Private Sub CboConLaboral_MouseDown(sender As Object, e As MouseEventArgs) Handles CboConLaboral.MouseDown
        Dim fecha As String = Format(DtpAsistencia.Value, "yyyyMMdd")
        cad = "Select Distinct(Modalidad) from V_Asistencia where Sede ='" & Replace(CboLocal.Text, "'", "''") & "' and FEntrada='" & fecha & "'"
        ctrl.LlenarCBO(CboConLaboral, cad)
    End Sub
    ''' <summary>
    ''' Clears the cargo box and lists only employees of the chosen modality for the sede and date.
    ''' </summary>
    Private Sub CboConLaboral_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CboConLaboral.SelectedIndexChanged
        Dim fecha As String = Format(DtpAsistencia.Value, "yyyyMMdd")
        Dim cargo As String = CboConLaboral.Text
        CboCargo.Text = ""
        cad = "Select id,emp_id,Documento,Nombres,Estado,Justifica,Sede,Observa,Cargo " &
            " From v_Asistencia where Sede ='" & Replace(CboLocal.Text, "'", "''") & "' and FEntrada='" & fecha & "' and Modalidad='" & Replace(cargo, "'", "''") & "'  ORDER BY Nombres ASC"
        ctrl.LLenarGridview(DgvAsistencias, cad)
        ' Runs after the grid reload so it works on the newly loaded rows.
        verselecion()
        ' The alternating colours are set again after each reload.
        DgvAsistencias.RowsDefaultCellStyle.BackColor = Color.LightGray
        DgvAsistencias.AlternatingRowsDefaultCellStyle.BackColor = Color.White
    End Sub
    ''' <summary>
    ''' Mirror of the modality filter: clears the modality box and filters on Cargo instead.
    ''' </summary>
    Private Sub CboCargo_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CboCargo.SelectedIndexChanged
        Dim fecha As String = Format(DtpAsistencia.Value, "yyyyMMdd")
        Dim cargo As String = CboCargo.Text
        CboConLaboral.Text = ""
        cad = "Select id,emp_id,Documento,Nombres,Estado,Justifica,Sede,Observa,Cargo " &
            " From v_Asistencia where Sede ='" & Replace(CboLocal.Text, "'", "''") & "' and FEntrada='" & fecha & "' and Cargo='" & Replace(cargo, "'", "''") & "'  ORDER BY Nombres ASC"
        ctrl.LLenarGridview(DgvAsistencias, cad)
        verselecion()
        DgvAsistencias.RowsDefaultCellStyle.BackColor = Color.LightGray
        DgvAsistencias.AlternatingRowsDefaultCellStyle.BackColor = Color.White
    End Sub
    ''' <summary>
    ''' Row 1 gets the grid's column names in bold with an alignment setting, and grid rows go from
    ''' row 2 down.
    ''' </summary>
    Private Sub ExportaExcel()
        Dim aplicacion As New Microsoft.Office.Interop.Excel.Application
        Try
            Dim libro As Microsoft.Office.Interop.Excel.Workbook = aplicacion.Workbooks.Add
            Dim hoja As Microsoft.Office.Interop.Excel.Worksheet
            hoja = libro.Worksheets.Add()
            Dim colum, fil As Integer
            Dim i, NumCol, NumRows As Integer
            NumCol = Me.DgvVistaAsistencia.ColumnCount
            NumRows = Me.DgvVistaAsistencia.RowCount
            Me.Cursor = Cursors.WaitCursor
            For i = 1 To NumCol
                hoja.Cells(1, i) = DgvVistaAsistencia.Columns(i - 1).Name.ToString
                hoja.Cells(1, i).Font.Bold = 1
                hoja.Cells(1, i).HorizontalAlignment = 3
            Next
            For fil = 0 To NumRows - 1
                For colum = 0 To NumCol - 1
                    hoja.Cells(fil + 2, colum + 1) = DgvVistaAsistencia.Rows(fil).Cells(colum).Value
                    ' Offset(fil + 1, colum) from A1 is the same cell as Cells(fil + 2, colum +
                    ' 1). For example, fil 0 and colum 0 both give A2, so each data cell gets a
                    ' thin border.
                    hoja.Range("A1").Offset(fil + 1, colum).BorderAround2(1, Microsoft.Office.Interop.Excel.XlBorderWeight.xlThin, Microsoft.Office.Interop.Excel.XlColorIndex.xlColorIndexAutomatic)
                Next
            Next
            ' Walks down from row 2 until column N is empty, stopping after at most 10000 rows. On
            ' each of those rows it gives column M an accounting number format.
            For i = 1 To 10000
                Dim Desc As String = CStr(hoja.Range("N1").Offset(i, 0).Value)
                If Desc = "" Then
                    Exit For
                End If
                hoja.Range("M1").Offset(i, 0).NumberFormat = "_(* #,##0_);_(* (#,##0);_(* ""-""??_);_(@_)"
            Next
            hoja.Columns.AutoFit()
            ' On success Excel is shown with the workbook open, and the local references are
            ' dropped without closing it.
            aplicacion.Application.Visible = True
            hoja = Nothing
            libro = Nothing
            aplicacion = Nothing
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            ' On error the Excel instance is closed without save prompts before the message is
            ' shown.
            If aplicacion IsNot Nothing Then
                aplicacion.DisplayAlerts = False
                aplicacion.Quit()
            End If
            MsgBox(ex.Message, 16, "Error al exportar a Excel")
        End Try
    End Sub
    ''' <summary>
    ''' Clears both filters first so the full list for the sede and date is loaded.
    ''' </summary>
    Private Sub BtnVerTodos_Click(sender As Object, e As EventArgs) Handles BtnVerTodos.Click
        CboCargo.Text = ""
        CboConLaboral.Text = ""
        Dim sede As String = CboLocal.Text
        Dim fecha As String = Format(DtpAsistencia.Value, "yyyyMMdd")
        cargarasistenciaexistente(sede, fecha)
        verselecion()
    End Sub
    Private Sub VerificarAsistencia()
        Dim sede As String = CboLocal.Text
        ' The date comes from DtpFecIng, not DtpAsistencia, which the other queries in this file
        ' use.
        Dim fecha As String = Format(DtpFecIng.Value, "yyyyMMdd")
        ' Counts attendance rows for the sede and date whose Asis_Estado is an empty string.
        cad = " SELECT Count(Asis_Estado) FROM   asistencia where Asis_Estado=''  and  asis_sede='" & Replace(sede, "'", "''") & "' and Asis_fecentrada ='" & fecha & "'"
        Dim noexis As Integer = ctrl.buscarDato(cad)
        If noexis > 0 Then
            MsgBox("Tiene " & noexis & " Persona(s) que aún no tienen registro de asistencia" & vbCrLf &
           "Verifique su registro y complete la información. ", 16, "Falta Completar Registros")
        End If
    End Sub
    Private Sub BtnGuardarAsistencia_Click(sender As Object, e As EventArgs) Handles BtnGuardarAsistencia.Click
        ' The click runs only the empty-status check above.
        VerificarAsistencia()
    End Sub
    Private Sub DgvAdicional_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DgvAdicional.CellContentClick

    End Sub

    Private Sub DgvCliente_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DgvCliente.CellContentClick

    End Sub
End Class
