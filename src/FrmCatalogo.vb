''' <summary>
''' The plain list-and-save form of a catalogue table: code (max + 1), name and, where the table has one,
''' state. Each catalogue form of the program is this form over its own table.
''' </summary>
Public Class FrmCatalogo
    ''' <summary>
    ''' Table and column names are given by the subclass constructor and spliced into the SQL text.
    ''' Only the values the user types travel as parameters.
    ''' </summary>
    Private ReadOnly tabla, colId, colNombre, colEstado As String

    Protected Sub New(titulo As String, tabla As String, colId As String, colNombre As String, Optional colEstado As String = "")
        InitializeComponent()
        Text = titulo
        Me.tabla = tabla : Me.colId = colId : Me.colNombre = colNombre : Me.colEstado = colEstado
        ' An empty colEstado means the table has no state column. The label and combo are hidden,
        ' and every query below leaves the column out.
        Label3.Visible = colEstado <> ""
        CboEstado.Visible = colEstado <> ""
    End Sub

    Private Sub FrmCatalogo_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        VerDatos()
    End Sub

    Private Sub VerDatos()
        ' The aliases Codigo, Nombre and Estado keep cells 0, 1 and 2 in the same order for any
        ' table, which is what SelectionChanged reads. Rows are ordered by name.
        DgvDatos.DataSource = LlenarTabla("Select " & colId & " As Codigo, " & colNombre & " As Nombre" &
            If(colEstado = "", "", ", " & colEstado & " As Estado") & " From " & tabla & " Order by 2")
    End Sub

    Private Sub DgvDatos_SelectionChanged(sender As Object, e As EventArgs) Handles DgvDatos.SelectionChanged
        If DgvDatos.CurrentRow Is Nothing Then Exit Sub
        ' Concatenating with "" turns a DBNull cell into empty text.
        LblId.Text = "" & DgvDatos.CurrentRow.Cells(0).Value
        TxtNombre.Text = "" & DgvDatos.CurrentRow.Cells(1).Value
        If colEstado <> "" Then CboEstado.Text = "" & DgvDatos.CurrentRow.Cells(2).Value
    End Sub

    Private Sub BtnNuevo_Click(sender As Object, e As EventArgs) Handles BtnNuevo.Click
        ' An empty LblId marks a new record; BtnGuardar then inserts instead of updating.
        LblId.Text = ""
        TxtNombre.Text = ""
        CboEstado.Text = "Activo"
        TxtNombre.Focus()
    End Sub

    Private Sub BtnGuardar_Click(sender As Object, e As EventArgs) Handles BtnGuardar.Click
        If TxtNombre.Text.Trim = "" Or (colEstado <> "" And CboEstado.Text = "") Then
            MsgBox("Faltan Datos", MsgBoxStyle.Information, "Faltan Datos")
            Exit Sub
        End If
        Dim conEstado As String = If(colEstado = "", "", "," & colEstado)
        ' The next code is computed inside the insert itself. With codes 1 to 7 present, max is 7
        ' and the new row gets 8; an empty table gives isnull(null,0)+1 = 1.
        If LblId.Text = "" Then
            EjecutarSql("Insert Into " & tabla & " (" & colId & "," & colNombre & conEstado & ") Select isnull(max(" & colId & "),0)+1,@nom" &
                If(colEstado = "", "", ",@est") & " From " & tabla, "@nom", TxtNombre.Text.Trim, "@est", CboEstado.Text)
        Else
            EjecutarSql("Update " & tabla & " Set " & colNombre & "=@nom" & If(colEstado = "", "", "," & colEstado & "=@est") &
                " Where " & colId & "=@id", "@nom", TxtNombre.Text.Trim, "@est", CboEstado.Text, "@id", CInt(LblId.Text))
        End If
        ' Reload after either statement, so the grid shows the saved name and code.
        VerDatos()
    End Sub

    Private Sub BtnCerrar_Click(sender As Object, e As EventArgs) Handles BtnCerrar.Click
        Close()
    End Sub
End Class
