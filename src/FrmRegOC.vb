' Declares the fields of a Windows Forms form: its labels, text boxes, buttons, panels, date
' picker and data grids with their text columns, plus a few plain state fields. Every control
' field is Friend WithEvents, so other code in the same assembly can reach the controls, and
' handlers can bind to their events through Handles clauses. The Dim fields at the end are private
' to the form and live as long as the form instance does.
Imports System.Runtime.InteropServices
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmRegOC
    Inherits System.Windows.Forms.Form

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' A WithEvents field raises nothing until a control is assigned to it, and assigning a
    ''' different control moves any Handles bindings over to that new control.
    ''' </summary>
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents TxtCorreOC As System.Windows.Forms.TextBox
    Friend WithEvents BtnCorreOC As System.Windows.Forms.Button
    Friend WithEvents BtnNroCotiza As System.Windows.Forms.Button
    Friend WithEvents BtnContado As System.Windows.Forms.Button
    Friend WithEvents BtnCredito As System.Windows.Forms.Button
    Friend WithEvents TxtSerie As System.Windows.Forms.TextBox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents BtnExp As System.Windows.Forms.Button
    Friend WithEvents DgvRegMov As System.Windows.Forms.DataGridView
    Friend WithEvents DgvDetConsulta As System.Windows.Forms.DataGridView
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents BtnExporta As System.Windows.Forms.Button
    Friend WithEvents TxtPlaca As System.Windows.Forms.TextBox
    Friend WithEvents BtnXPlaca As System.Windows.Forms.Button
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents DtpHasta As System.Windows.Forms.DateTimePicker
    Friend WithEvents DgvRegMovDet As System.Windows.Forms.DataGridView
    Friend WithEvents lblformapago As System.Windows.Forms.Label
    Friend WithEvents lblestado As System.Windows.Forms.Label
    Friend WithEvents lblusuario As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents BtnLetras As System.Windows.Forms.Button
    Friend WithEvents PnlFechaCambio As System.Windows.Forms.Panel
    Friend WithEvents btnCierra As System.Windows.Forms.Button
    Friend WithEvents DgvProPagos As System.Windows.Forms.DataGridView
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents LblProveedor As System.Windows.Forms.Label
    ''' <summary>
    ''' The six columns from ID through Proveedor are fields so that they can be placed in a grid's
    ''' column collection and still be reached by name from code.
    ''' </summary>
    Friend WithEvents ID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FechaVcto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Monto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NroCuota As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FormaPago As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Proveedor As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents TxtDescribe As System.Windows.Forms.TextBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents TxtReg As System.Windows.Forms.TextBox
    Friend WithEvents ChkReg As System.Windows.Forms.CheckBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents BtnOCD As System.Windows.Forms.Button
    Friend WithEvents DgvDetPedidos2 As System.Windows.Forms.DataGridView
    ''' <summary>
    ''' These numbered columns are likewise fields, reachable by name like any other control.
    ''' </summary>
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BtnAnulado As System.Windows.Forms.Button

    ''' <summary>
    ''' Created by New as part of field initialization, so each form instance owns its own clsBd
    ''' object from construction onward.
    ''' </summary>
    Dim cls As New clsBd
    ''' <summary>
    ''' With this form of Dim, both cad and cad1 are typed String, and both start as Nothing.
    ''' </summary>
    Dim cad, cad1 As String
    ''' <summary>
    ''' Starts as False until some code sets it.
    ''' </summary>
    Dim xnew As Boolean
    ''' <summary>
    ''' Starts as Nothing until some code assigns it.
    ''' </summary>
    Dim xestado As String
End Class
