''' <summary>
''' Shows one record from V_Letras and its detail rows from V_DetalleLetra, using the id read from
''' LblIDLet on load. Selecting the header row copies its fields into editable controls. Saving
''' writes those fields back to LETRAS with status PROVISION and then inserts a positional
''' ProvisionPagos row built from the same values. Double-clicking a detail row deletes it, lowers
''' Let_Importe by its Monto, refreshes FrmFacLetras and reloads both grids. IdLet and cad are
''' shared by all handlers, and cls runs every SQL statement.
''' </summary>
Public Class FrmLetras
    Dim cls As New clsBd
    Dim cad As String
    Dim xnew As Boolean
    Dim IdLet As Integer
    Private Sub FrmLetras_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' LblIDLet.Text must hold an integer before Load runs, because the implicit conversion
        ' throws on empty or non-numeric text; IdLet is then concatenated into every query.
        IdLet = LblIDLet.Text
        cad = "Select ID,NroPedido,Factura,Tipomoneda,Monto from V_DetalleLetra where LetID=" & IdLet
        cls.LLenarGridview(DgvLetras2, cad)
        cad = "Select Id,Proveedor,Numero,Referencia,FGiro,LGiro,Vencimiento,Moneda,Importe,FPago,IPago from V_Letras Where Id=" & IdLet
        cls.LLenarGridview(DgvLetras, cad)
    End Sub

    Private Sub DgvLetras_SelectionChanged(sender As Object, e As EventArgs) Handles DgvLetras.SelectionChanged
        Try
            ' Cells are read by name, so "Numero", "Referencia", "LGiro" and "FGiro" must stay as
            ' column names in the V_Letras query. A letter not yet drawn has no FGiro. With no row,
            ' CurrentRow is Nothing and the Catch leaves the fields unchanged and Guardar disabled.
            LblProveedor.Text = "" & DgvLetras.Rows(DgvLetras.CurrentRow.Index).Cells("Proveedor").Value
            ' A DBNull Vencimiento becomes an empty string, whose conversion to Date throws and
            ' sends control to the Catch.
            DtpFVence.Value = "" & DgvLetras.Rows(DgvLetras.CurrentRow.Index).Cells("Vencimiento").Value
            LblMI.Text = "" & DgvLetras.Rows(DgvLetras.CurrentRow.Index).Cells("Importe").Value & " " & DgvLetras.Rows(DgvLetras.CurrentRow.Index).Cells("Moneda").Value

            TxtNumLet.Text = "" & DgvLetras.Rows(DgvLetras.CurrentRow.Index).Cells("Numero").Value
            TxtRefGirador.Text = "" & DgvLetras.Rows(DgvLetras.CurrentRow.Index).Cells("Referencia").Value
            TxtLGiro.Text = "" & DgvLetras.Rows(DgvLetras.CurrentRow.Index).Cells("LGiro").Value
            If Not IsDBNull(DgvLetras.Rows(DgvLetras.CurrentRow.Index).Cells("FGiro").Value) Then DtpFGiro.Value = DgvLetras.Rows(DgvLetras.CurrentRow.Index).Cells("FGiro").Value
            BtnGuarda.Enabled = True

        Catch ex As Exception
            BtnGuarda.Enabled = False
            If DgvLetras.CurrentRow IsNot Nothing Then MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Mensaje de Advertencia")
        End Try
    End Sub

    Private Sub DgvLetras_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DgvLetras.CellContentClick

    End Sub

    Private Sub BtnGuarda_Click(sender As Object, e As EventArgs) Handles BtnGuarda.Click
        Dim numero As String = TxtNumLet.Text
        Dim referencia As String = TxtRefGirador.Text
        ' When the row had no FGiro, the picker's previous value is saved as the draw date.
        Dim fgiro As Date = DtpFGiro.Value
        Dim lgiro As String = TxtLGiro.Text
        Dim vencimiento As Date = CDate(DtpFVence.Text)
        Dim estado As String = "PROVISION"
        If MsgBox("Desea Programar el Documento para su Pago?", MsgBoxStyle.Question + MsgBoxStyle.OkCancel, "Confirmar Registro") <> MsgBoxResult.Ok Then Exit Sub
        ' Single quotes in the typed text are doubled so it stays inside each SQL literal, while
        ' the two dates are concatenated with the default Date-to-String conversion of the current
        ' culture.
        cad = "UPDATE LETRAS SET Let_Numero='" & numero.Replace("'", "''") & "', Let_Referencia='" & referencia.Replace("'", "''") & "', Let_FecGiro='" & fgiro & "', Let_Lugar='" & lgiro.Replace("'", "''") & "', Let_FecVence='" & vencimiento & "', Let_Estado='" & estado & "' Where Let_id=" & IdLet
        cls.actualizaDato(cad)
        ' CurrentRow is set here because Guardar is enabled only after SelectionChanged reads a
        ' row without error.
        Dim lmonto As Double = DgvLetras.Rows(DgvLetras.CurrentRow.Index).Cells("Importe").Value
        Dim lmoneda As String = DgvLetras.Rows(DgvLetras.CurrentRow.Index).Cells("Moneda").Value
        Dim lcontador As Long = cls.generarCodigo("Select isnull( max(prov_id),0) from ProvisionPagos")
        ' Both dates become eight digits in year, month, day order, independent of the culture.
        Dim linicio As String = Format(fgiro, "yyyyMMdd")
        Dim lfin As String = Format(vencimiento, "yyyyMMdd")
        Dim ltipo As Integer = 0
        Dim lprov As Integer = cls.buscarCodigo("Select Let_Prov_id From Letras Where Let_id= " & IdLet)
        Dim lestado As String = "AUTORIZADO"
        Dim lcondi As Integer = 0
        Dim lobs As String = ""

        Dim lpago As String = "0"
        ' Values are positional, so their order must match the ProvisionPagos columns; the amount
        ' uses the invariant culture, so 1250.5 is written as "1250.5" rather than "1250,5".
        cad = "INSERT ProvisionPagos vALUES (" & lcontador & " , '" & linicio & "' , 0 , '" & IdLet & "' , " & lprov & " , " & ltipo & " ,'', '" & lpago & "' , '" & lfin & "' , '" & ("" & lmoneda).Replace("'", "''") & "' , " & lmonto.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", '" & lestado & "' , " & lcondi & " ,'" & lobs & "','PENDIENTE',1,'Letras','Compra',0)"
        cls.actualizaDato(cad)
        MsgBox("Se Programo el Documento para su Pago", MsgBoxStyle.Information, "Se Guardo Registro")
        Me.Close()
    End Sub

    Private Sub DgvLetras2_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DgvLetras2.CellContentClick

    End Sub


    Private Sub DgvLetras2_DoubleClick(sender As Object, e As EventArgs) Handles DgvLetras2.DoubleClick
        ' Column 0 of the detail grid is the ID that the DELETE matches against OcLet_id.
        Dim ID As Long = DgvLetras2.Item(0, DgvLetras2.CurrentCell.RowIndex).Value
        Dim Respuesta As Object
        Dim Importe As Double = DgvLetras.Rows(DgvLetras.CurrentRow.Index).Cells("Importe").Value
        Respuesta = MsgBox("Desea Eliminar Documento Selecionado?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Mensaje de Advertencia")
        If Respuesta = MsgBoxResult.Yes Then
            Dim importe1 As Double = DgvLetras2.Item("Monto", DgvLetras2.CurrentCell.RowIndex).Value
            ' The new total comes from the header grid, not the database; with Importe 1000 and
            ' Monto 250, Let_Importe is set to 750.
            Importe -= importe1
            cad = "DELETE DetalleOcLetras where OcLet_id=" & ID
            cls.actualizaDato(cad)
            cad = "UPDATE LETRAS SET Let_Importe=" & Importe.ToString(System.Globalization.CultureInfo.InvariantCulture) & " where Let_id= " & IdLet
            cls.actualizaDato(cad)
            ' Calls the other form's handler directly so its list shows the changed total.
            FrmFacLetras.BtnMostrar_Click(sender, e)
        End If
        ' Both grids are reloaded even when the user answers No.
        cad = "Select ID,NroPedido,Factura,Tipomoneda,Monto from V_DetalleLetra where LetID=" & IdLet
        cls.LLenarGridview(DgvLetras2, cad)
        cad = "Select Id,Proveedor,Numero,Referencia,FGiro,LGiro,Vencimiento,Moneda,Importe,FPago,IPago from V_Letras Where Id=" & IdLet
        cls.LLenarGridview(DgvLetras, cad)
    End Sub

    Private Sub BtnCancelar_Click(sender As Object, e As EventArgs) Handles BtnCancelar.Click
        Me.Close()
    End Sub

    Private Sub BtnEdita_Click(sender As Object, e As EventArgs)

    End Sub
End Class
