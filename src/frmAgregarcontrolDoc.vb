''' <summary>
''' Form that adds a renewable document for the employee in emp_id: it loads document names into the
''' combo, then on add resolves the chosen name to its id, saves dates and notes via a stored
''' procedure, and refreshes the employee form.
''' </summary>
Public Class frmAgregarcontrolDoc
    Dim ctrl As New clsBd

    ''' <summary>
    ''' Set by the caller before the add button is pressed, or 0 is sent.
    ''' </summary>
    Public emp_id As Long

    Private Sub frmAgregarcontrolDoc_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim sql As String
        sql = "Select doc_nombre from docRenovable Order by 1"
        Call ctrl.LlenarCBO(cbodoc, sql)
    End Sub

    Private Sub btnagregar_Click(sender As Object, e As EventArgs) Handles btnagregar.Click
        Dim sql As String
        Dim id As Integer
        ' Doubling single quotes keeps a name containing an apostrophe inside one SQL literal.
        id = ctrl.buscarid("Select doc_id from DocRenovable Where doc_nombre='" & Replace(cbodoc.Text, "'", "''") & "'")
        ' yyyyMMdd gives eight-digit year-month-day text that SQL Server reads regardless of
        ' language settings.
        Dim f1 As String = Format(dtfecha1.Value.Date, "yyyyMMdd")
        Dim f2 As String = Format(dtfecha2.Value.Date, "yyyyMMdd")
        Dim obs As String = Replace(txtobserva.Text, "'", "''")
        Dim estado As String = "Vigente"
        ' The argument order is employee, document id, first date, second date, notes.
        Dim param = emp_id & "," & id & ",'" & f1 & "','" & f2 & "','" & obs & "'"
        Call ctrl.GuardarDatos("spCtrlDocumentos_insert " & param)
        ' The list refreshes before closing so the new row shows at once.
        frmEmpleados.VerCtrlDocumentos()
        Me.Close()
    End Sub
End Class
