''' <summary>
''' Looks up rows of the HistoricoBSA table and shows them in DgvHistorico. On load, the three combo
''' boxes are filled with the distinct sede, ccostos and proveedor values. Each text box or combo
''' change then builds one single-column LIKE query in the shared cad string and hands it to cls to
''' refill the grid. Each search replaces the grid's contents, so filters on different controls
''' never combine.
''' </summary>
Public Class FrmHistorico

    ''' <summary>
    ''' Scratch SQL text that every handler overwrites just before passing it to cls.
    ''' </summary>
    Dim cad As String
    Dim cls As New clsBd

    Private Sub FrmHistorico_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' DISTINCT gives each sede value one entry in the list.
        cad = "Select Distinct(sede) from HistoricoBSA"
        cls.LlenarCBO(CboSede, cad)

        cad = "Select Distinct(ccostos) from HistoricoBSA"
        cls.LlenarCBO(CboCcosto, cad)

        cad = "Select Distinct(proveedor) from HistoricoBSA"
        cls.LlenarCBO(CboProvedor, cad)
    End Sub

    Private Sub TxtRepuesto_TextChanged(sender As Object, e As EventArgs) Handles TxtRepuesto.TextChanged
        ' Querying starts at three characters: "fil" runs a search but "fi" does not, which skips
        ' the first keystrokes.
        If TxtRepuesto.TextLength > 2 Then
            ' Single quotes are doubled so that O'Brien becomes O''Brien and stays inside the SQL
            ' literal. The % on both sides matches the text anywhere in DESCRIPCION.
            cad = "Select cant,descripcion,bus,placa,sede,ccostos,proveedor,fecautorizacion from HistoricoBSA WHERE DESCRIPCION LIKE '%" & Replace(Me.TxtRepuesto.Text, "'", "''") & "%'"
            cls.LLenarGridview(DgvHistorico, cad)
        End If
    End Sub

    Private Sub TxtPlaca_TextChanged(sender As Object, e As EventArgs) Handles TxtPlaca.TextChanged
        ' Plates need only two characters before searching.
        If TxtPlaca.TextLength > 1 Then
            cad = "Select cant,descripcion,bus,placa,sede,ccostos,proveedor,fecautorizacion from HistoricoBSA WHERE PLACA LIKE '%" & Replace(Me.TxtPlaca.Text, "'", "''") & "%'"
            cls.LLenarGridview(DgvHistorico, cad)
        End If

    End Sub

    Private Sub CboSede_SelectedValueChanged(sender As Object, e As EventArgs) Handles CboSede.SelectedValueChanged
        ' The selected text is also wrapped in %, so any sede containing it matches, not only an
        ' exact match.
        cad = "Select cant,descripcion,bus,placa,sede,ccostos,proveedor,fecautorizacion from HistoricoBSA WHERE sede LIKE '%" & Replace(Me.CboSede.Text, "'", "''") & "%'"
        cls.LLenarGridview(DgvHistorico, cad)
    End Sub

    Private Sub CboCcosto_SelectedValueChanged(sender As Object, e As EventArgs) Handles CboCcosto.SelectedValueChanged
        cad = "Select cant,descripcion,bus,placa,sede,ccostos,proveedor,fecautorizacion from HistoricoBSA WHERE ccostos LIKE '%" & Replace(Me.CboCcosto.Text, "'", "''") & "%'"
        cls.LLenarGridview(DgvHistorico, cad)
    End Sub

    Private Sub CboProvedor_SelectedValueChanged(sender As Object, e As EventArgs) Handles CboProvedor.SelectedValueChanged
        cad = "Select cant,descripcion,bus,placa,sede,ccostos,proveedor,fecautorizacion from HistoricoBSA WHERE proveedor LIKE '%" & Replace(Me.CboProvedor.Text, "'", "''") & "%'"
        cls.LLenarGridview(DgvHistorico, cad)
    End Sub

    Private Sub DgvHistorico_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DgvHistorico.CellContentClick

    End Sub

    Private Sub BtnLimpia_Click(sender As Object, e As EventArgs) Handles BtnLimpia.Click
        ' Setting the text boxes to "" raises TextChanged, but the length checks fail, so those
        ' handlers run no query.
        TxtRepuesto.Text = ""
        TxtPlaca.Text = ""
        CboSede.Text = ""
        CboProvedor.Text = ""
        CboCcosto.Text = ""
    End Sub

    Private Sub buscarresultado(prod As String, placa As String, sede As String, ccosto As String, prov As String)
        Dim cadena As String
        If prod <> "" Then
            cadena = "DESCRIPCION LIKE '%" & Me.TxtRepuesto.Text & "%'"
        End If
        If placa <> "" Then
            cadena = "PLACA LIKE '%" & Me.TxtPlaca.Text & "%'"
        End If
        If sede <> "" Then
            cadena = "sede LIKE '%" & Me.CboSede.Text & "%'"
        End If
        If ccosto <> "" Then
            cadena = "ccostos LIKE '%" & Me.CboCcosto.Text & "%'"
        End If
        If prov <> "" Then
            cadena = "proveedor LIKE '%" & Me.CboProvedor.Text & "%'"
        End If

    End Sub
End Class
