''' <summary>
''' Edits a single client record. Looking up a document number loads the fields from the CLIENTES2
''' table. Saving calls an insert or an update stored procedure through the clsBd helper, then
''' refreshes the grid. The id label holds the shared state: "0" means a new record, and after an
''' insert it holds the value that actualizaDatos2 returns. Pressing Enter in the document box runs
''' the lookup, and the new button clears the form for the next insert.
''' </summary>
Public Class FrmClienteNew
    Dim Ctrl As New clsBd
    Private Sub Btncerrar_Click(sender As Object, e As EventArgs) Handles Btncerrar.Click
        Close()
    End Sub

    ''' <summary>
    ''' Doubles single quotes so that text can sit inside the quoted literals built into the SQL
    ''' strings below.
    ''' </summary>
    Private Function EscaparSql(ByVal valor As String) As String
        Return Replace(valor, "'", "''")
    End Function

    Private Sub btnguardar_Click(sender As Object, e As EventArgs) Handles btnguardar.Click
        Dim sql As String
        Dim rucdni As String = txtRucDni.Text
        Dim nombres As String = txtnombre.Text
        Dim razon As String = txtCliente.Text
        Dim direccion As String = txtdir.Text
        Dim telefono As String = txtTelf.Text
        Dim correo As String = txtcorreo.Text
        Dim estado As String = cboestado.Text
        Dim tipodoc As Byte
        ' Val turns a blank or non-numeric label into 0, which sends the save down the insert
        ' branch.
        Dim codigo As Integer = Val(lblcli_id.Text)


        ' Only the document length picks the type code: 11 characters gives 6, and any other
        ' length, including empty, gives 1.
        If Len(rucdni) = 11 Then
            tipodoc = 6
        Else
            tipodoc = 1
        End If
        If codigo = 0 Then
            ' The procedure arguments are positional. The update list is the same as this one with
            ' the id added at the front, so a change to one list must be made in the other too.
            sql = "'" & EscaparSql(nombres) & "','" & EscaparSql(razon) & "','" & EscaparSql(rucdni) & "','" & EscaparSql(direccion) & "','" & EscaparSql(telefono) & "','" & EscaparSql(estado) & "'," & 1001 & ",'" & tipodoc & "','" & EscaparSql(correo) & "'"
            ' Keeping the returned value in the label makes a second save update this record
            ' instead of inserting it again.
            lblcli_id.Text = Ctrl.actualizaDatos2("spClienteInsert " & sql)
        Else
            sql = codigo & ",'" & EscaparSql(nombres) & "','" & EscaparSql(razon) & "','" & EscaparSql(rucdni) & "','" & EscaparSql(direccion) & "','" & EscaparSql(telefono) & "','" & EscaparSql(estado) & "'," & 1001 & ",'" & tipodoc & "','" & EscaparSql(correo) & "'"
            Ctrl.actualizaDatos2("spClienteUpdate " & sql)

        End If
        ' The grid reload filters by the typed document, not by the id.
        sql = "Select cli_id,Cli_doc,cli_Apellidos,Cli_Nombres,cli_dir,cli_telefono,cli_correo,cli_estado " &
       "FRom CLIENTES2  Where cli_doc='" & EscaparSql(rucdni) & "'"
        VerDatos(sql)
    End Sub
    Private Sub BuscarRuc(ByVal rucdni As String)
        Dim sql = "Select cli_id,Cli_doc,cli_Apellidos,Cli_Nombres,cli_dir,cli_telefono,cli_correo,cli_estado " &
       "FRom CLIENTES2  Where cli_doc='" & EscaparSql(rucdni) & "'"
        Dim dt As New DataTable
        dt = Ctrl.LlenarDT(sql)
        If dt.Rows.Count > 0 Then
            ' Only the first matching row is loaded, and concatenating with "" turns a null column
            ' into an empty string.
            lblcli_id.Text = dt(0)(0)
            txtRucDni.Text = "" & dt(0)(1)
            txtCliente.Text = dt(0)(2)
            txtnombre.Text = "" & dt(0)(3)
            txtdir.Text = "" & dt(0)(4)
            txtTelf.Text = "" & dt(0)(5)
            txtcorreo.Text = "" & dt(0)(6)
            cboestado.Text = ("" & dt(0)(7))
        End If
    End Sub
    Private Sub BuscarRucSunat(ByVal rucdni As String)
        Dim sql = "Select cli_id,Cli_doc,cli_Apellidos,Cli_Nombres,cli_dir,cli_telefono,cli_correo,cli_estado " &
       "FRom CLIENTES2  Where cli_doc='" & EscaparSql(rucdni) & "'"
        Dim dt As New DataTable
        dt = Ctrl.LlenarDT(sql)
        If dt.Rows.Count > 0 Then
            lblcli_id.Text = dt(0)(0)
            txtRucDni.Text = "" & dt(0)(1)
            txtCliente.Text = dt(0)(2)
            txtnombre.Text = "" & dt(0)(3)
            txtdir.Text = "" & dt(0)(4)
            txtTelf.Text = "" & dt(0)(5)
            txtcorreo.Text = "" & dt(0)(6)
            cboestado.Text = ("" & dt(0)(7))
        End If
    End Sub
    Private Sub VerDatos(ByVal cad As String)
        Ctrl.LLenarGridview(dgvDatos, cad)
    End Sub

    Private Sub txtTelf_KeyDown(sender As Object, e As KeyEventArgs) Handles txtTelf.KeyDown

    End Sub

    Private Sub FrmClienteNew_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    Private Sub txtTelf_TextChanged(sender As Object, e As EventArgs) Handles txtTelf.TextChanged

    End Sub

    Private Sub txtRucDni_KeyDown(sender As Object, e As KeyEventArgs) Handles txtRucDni.KeyDown
        ' Key code 13 is Enter. An 11-character document locks the names box with "0", and other
        ' lengths clear and unlock it before the lookup runs.
        If e.KeyCode = 13 Then
            If Len(txtRucDni.Text) = 11 Then
                txtnombre.Text = "0"
                txtnombre.Enabled = False
            Else
                txtnombre.Text = ""
                txtnombre.Enabled = True
            End If
            BuscarRuc(txtRucDni.Text)

        End If
    End Sub

    Private Sub txtRucDni_TextChanged(sender As Object, e As EventArgs) Handles txtRucDni.TextChanged

    End Sub

    Private Sub btnNuevo_Click(sender As Object, e As EventArgs) Handles btnNuevo.Click
        ' Resetting the id to "0" makes the next save insert; the status combo keeps its value.
        lblcli_id.Text = "0"
        txtRucDni.Text = ""
        txtCliente.Text = ""
        txtnombre.Text = ""
        txtdir.Text = ""
        txtTelf.Text = ""
        txtcorreo.Text = ""
        txtRucDni.Focus()
    End Sub
End Class
