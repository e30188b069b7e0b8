''' <summary>
''' Reads the number, capacity and state typed into the form and saves them as a new Identificador
''' row, using an id one above the current maximum, then closes the form.
''' </summary>
Public Class frmIdentificador
    Private clasegen As New clsBd

    Private Sub btnaceptar_Click(sender As Object, e As EventArgs) Handles btnaceptar.Click
        Dim nro As String
        Dim capacidad As Long
        Dim estado As String
        nro = Trim(txtnro.Text)
        ' Val reads leading digits only, so "12abc" gives 12 and blank text gives 0.
        capacidad = Val(txtcapacidad.Text)
        estado = cboestado.Text
        Dim linea As String
        linea = "Select max(ident_id) From Identificador"
        Dim cod As Double
        cod = clasegen.buscarDato(linea)
        ' The new id is the stored maximum plus one; a maximum of 7 gives 8.
        cod = cod + 1
        ' Single quotes are doubled so that text containing an apostrophe stays inside its SQL
        ' literal. Capacity is numeric, so it is not quoted.
        linea = "INSERT INTO IDENTIFICADOR VALUES(" & cod & ",'" & Replace(nro, "'", "''") &
            "'," & capacidad & ",'" & Replace(estado, "'", "''") & "')"
        clasegen.GuardarDatos(linea)
        Me.Close()
    End Sub
End Class
