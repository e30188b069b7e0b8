' Builds the form's designer-created controls on construction, frees the designer's component
' container on disposal, and holds a database helper plus a few per-form defaults.
Imports System.Windows.Forms.ComboBox
Imports System.Drawing.Printing
Imports Microsoft.Reporting.WinForms
Partial Public Class FrmRegOC3
    Inherits System.Windows.Forms.Form

    'Requerido por el Diseñador de Windows Forms

    Dim cls As New clsBd
    Dim buscaunica As Boolean = False, pedunico As Integer = 0, estunico As String = "", xboton As String = "PEDIDO", igv As Double = 0.18

    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Managed components are released only on explicit disposal, and only if the designer
            ' created the container.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Placed in Finally so the base form is disposed even if releasing the components
            ' throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
