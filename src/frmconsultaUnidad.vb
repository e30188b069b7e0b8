''' <summary>
''' Form for browsing bus units from the V_buses view. btnMenu toggles the control panel between a
''' tall and a short layout, and the filter buttons build temporary controls inside grupoFiltro.
''' Clicking one of those generated buttons runs a query through clsBd and fills dgvUnidad. The code
''' filter depends on btnCodigo_Click first clearing the panel and then adding its button and text
''' box in that order.
''' </summary>
Public Class frmconsultaUnidad
    ''' <summary>
    ''' Database helper that both query handlers use to run their SQL and load the results into the
    ''' grid.
    ''' </summary>
    Dim Ctrl As New clsBd
    Private Sub btnMenu_Click(sender As Object, e As EventArgs) Handles btnMenu.Click
        LimpiarFiltro()
        ' ">>" marks the short 62-pixel layout. Switching to "<<" grows the panel to 305 and hides
        ' the filter area.
        If btnMenu.Text = ">>" Then
            btnMenu.Text = "<<"
            GrupoControl.Height = 305

            grupoFiltro.Visible = False
        Else
            GrupoControl.Height = 62
            grupoFiltro.Visible = True
            btnMenu.Text = ">>"

        End If
    End Sub
    Private Sub btntodos_Click(sender As Object, e As EventArgs) Handles btntodos.Click
        GrupoControl.Height = 62
        grupoFiltro.Visible = True
        btnMenu.Text = ">>"
        Dim btn As New Button
        btn.Text = "Consultar"
        btn.BackgroundImage = btntodos.BackgroundImage
        btn.Top = 9
        btn.Height = 32
        btn.Left = 10
        grupoFiltro.Controls.Add(btn)
        AddHandler btn.Click, AddressOf VerTodos
    End Sub
    Private Sub VerTodos(sender As Object, e As EventArgs)
        Dim Sql As String
        Sql = "Select * from V_buses order by unidad"
        GrupoControl.Height = 62
        btnMenu.Text = ">>"
        Ctrl.LLenarGridview(dgvUnidad, Sql)
    End Sub
    Private Sub frmconsultaUnidad_Load(sender As Object, e As EventArgs) Handles MyBase.Load
    End Sub
    Private Sub btnCodigo_Click(sender As Object, e As EventArgs) Handles btnCodigo.Click
        GrupoControl.Height = 62
        grupoFiltro.Visible = True
        btnMenu.Text = ">>"
        LimpiarFiltro()

        Dim btn As New Button
        Dim txt As New TextBox
        btn.Text = "Mostrar"
        btn.BackgroundImage = btntodos.BackgroundImage
        btn.Top = 10
        btn.Left = 10
        btn.Height = 32

        txt.Left = 10
        txt.Top = 45

        grupoFiltro.Controls.Add(btn)
        grupoFiltro.Controls.Add(txt)

        AddHandler btn.Click, AddressOf VerCodigos
    End Sub
    Private Sub VerCodigos(sender As Object, e As EventArgs)
        Dim Sql, codigo As String
        ' The text box sits at index 1 because the panel was cleared and the button was added
        ' before it.
        codigo = grupoFiltro.Controls.Item(1).Text
        ' Quotes are doubled so the typed code stays inside the SQL literal. LIKE still honours
        ' typed wildcards, so "1%" matches every unit that starts with 1.
        Sql = "Select * from V_buses Where Unidad like '" & codigo.Replace("'", "''") & "' order by unidad"
        GrupoControl.Height = 62
        btnMenu.Text = ">>"
        Ctrl.LLenarGridview(dgvUnidad, Sql)
    End Sub

    Private Sub LimpiarFiltro()
        Do While grupoFiltro.Controls.Count > 0
            ' Disposing a control also removes it from grupoFiltro, so index 0 moves on to the
            ' next control until none remain.
            grupoFiltro.Controls(0).Dispose()
        Loop
    End Sub

    Private Sub btncerrar_Click(sender As Object, e As EventArgs) Handles btncerrar.Click
        Me.Close()
    End Sub

    Private Sub btnexportar_Click(sender As Object, e As EventArgs) Handles btnexportar.Click

    End Sub
End Class
