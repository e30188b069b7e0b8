' Holds the form's shared fields, builds its designer controls on construction, and on disposal
' releases the designer component container before the base form cleans up.
Partial Public Class FrmRegOC2
    Inherits System.Windows.Forms.Form

    'Requerido por el Diseñador de Windows Forms

    Dim cls As New clsBd, buscaunica As Boolean = False
    Dim pedunico As Integer = 0, estunico As String = "", xboton As String = "PEDIDO"
    Dim igv As Double = 0.18

    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Sitting in Finally, base disposal still runs even if disposing the components
            ' throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
