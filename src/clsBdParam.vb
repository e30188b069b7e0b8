Imports System.Data.SqlClient
''' <summary>
''' Parameterised SQL helpers. pares holds name/value pairs: "@id", 5, "@nom", "x", ...
''' </summary>
Module BdParam
    Private Function Comando(sql As String, cn As SqlConnection, pares() As Object) As SqlCommand
        Dim cmd As New SqlCommand(sql, cn)
        For i As Integer = 0 To pares.Length - 2 Step 2
            cmd.Parameters.AddWithValue(pares(i), If(pares(i + 1), DBNull.Value))
        Next
        Return cmd
    End Function

    ''' <summary>Runs the statement; returns the first column of the first row, if any.</summary>
    Public Function EjecutarSql(sql As String, ParamArray pares() As Object) As Object
        Using cn As New SqlConnection(cadenasql)
            cn.Open()
            Return Comando(sql, cn, pares).ExecuteScalar()
        End Using
    End Function

    Public Function LlenarTabla(sql As String, ParamArray pares() As Object) As DataTable
        Dim dt As New DataTable
        Using cn As New SqlConnection(cadenasql)
            Dim adp As New SqlDataAdapter(Comando(sql, cn, pares))
            adp.Fill(dt)
        End Using
        Return dt
    End Function

    ''' <summary>Fills the combo with column 0 and keeps the text it already had.</summary>
    Public Sub LlenarCombo(cbo As ComboBox, sql As String, ParamArray pares() As Object)
        Dim texto As String = cbo.Text
        cbo.Items.Clear()
        For Each r As DataRow In LlenarTabla(sql, pares).Rows
            cbo.Items.Add("" & r(0))
        Next
        cbo.Text = texto
    End Sub
End Module
