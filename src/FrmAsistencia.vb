' Declares the state of a Friend partial Windows Forms window: WithEvents fields for its labels,
' text boxes, combo boxes, date pickers, buttons and grid columns, plus plain fields that keep
' values between event handlers. Nothing is created here apart from one clsBd instance, so every
' control field stays Nothing until it is assigned. The Public string and integer fields let other
' code in the program read or set values on an open instance.
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports System.Math

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class FrmAsistencia
    Inherits System.Windows.Forms.Form

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents ties any Handles clause to the field rather than to one object, so assigning a
    ''' new control moves the handlers from the old control to the new one.
    ''' </summary>
    Friend WithEvents TxtDLTD As TextBox
    Friend WithEvents TxtS As TextBox
    Friend WithEvents lbld As Label
    Friend WithEvents lblf As Label
    Friend WithEvents Button3 As Button
    Friend WithEvents GroupBox2 As GroupBox
    ''' <summary>
    ''' Seven labels, D1 to D7, and seven text boxes, T1 to T7, form two numbered sets, so code that
    ''' builds these names from a number must stay within 1 to 7.
    ''' </summary>
    Friend WithEvents D7 As Label
    Friend WithEvents D6 As Label
    Friend WithEvents D5 As Label
    Friend WithEvents D4 As Label
    Friend WithEvents D3 As Label
    Friend WithEvents D2 As Label
    Friend WithEvents D1 As Label
    Friend WithEvents T7 As TextBox
    Friend WithEvents T6 As TextBox
    Friend WithEvents T5 As TextBox
    Friend WithEvents T4 As TextBox
    Friend WithEvents T3 As TextBox
    Friend WithEvents T2 As TextBox
    Friend WithEvents T1 As TextBox
    Friend WithEvents CboCargo As ComboBox
    Friend WithEvents CboConLaboral As ComboBox
    Friend WithEvents Label10 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents DtpUltDiaMesSelec As DateTimePicker
    Friend WithEvents DtpPrimDiaMesSelec As DateTimePicker
    Friend WithEvents BtnGuardarAsistencia As Button
    Friend WithEvents TxtCliente2 As TextBox
    Friend WithEvents TxtAdicional2 As TextBox
    Friend WithEvents BtnVerTodos As Button
    ''' <summary>
    ''' From id through Cargo1 the columns are declared as one group: the ten from asistio through
    ''' adfinmes are check box columns holding check states, and the rest hold text.
    ''' </summary>
    Friend WithEvents id As DataGridViewTextBoxColumn
    Friend WithEvents emp_id As DataGridViewTextBoxColumn
    Friend WithEvents dni As DataGridViewTextBoxColumn
    Friend WithEvents nombres As DataGridViewTextBoxColumn
    Friend WithEvents asistio As DataGridViewCheckBoxColumn
    Friend WithEvents dlt As DataGridViewCheckBoxColumn
    Friend WithEvents descanso As DataGridViewCheckBoxColumn
    Friend WithEvents falta As DataGridViewCheckBoxColumn
    Friend WithEvents descmedico As DataGridViewCheckBoxColumn
    Friend WithEvents permiso As DataGridViewCheckBoxColumn
    Friend WithEvents suspendido As DataGridViewCheckBoxColumn
    Friend WithEvents vacacion As DataGridViewCheckBoxColumn
    Friend WithEvents adfinsem As DataGridViewCheckBoxColumn
    Friend WithEvents adfinmes As DataGridViewCheckBoxColumn
    Friend WithEvents Estado1 As DataGridViewTextBoxColumn
    Friend WithEvents Justifica1 As DataGridViewTextBoxColumn
    Friend WithEvents Sede As DataGridViewTextBoxColumn
    Friend WithEvents Observa As DataGridViewTextBoxColumn
    Friend WithEvents Cargo1 As DataGridViewTextBoxColumn
    ''' <summary>
    ''' A second group begins with five text columns and ends with thirty-one numbered columns, D01
    ''' to D31, whose two-digit names keep string order equal to numeric order, so D09 sorts before
    ''' D10.
    ''' </summary>
    Friend WithEvents Ord As DataGridViewTextBoxColumn
    Friend WithEvents Doc As DataGridViewTextBoxColumn
    Friend WithEvents Nombre As DataGridViewTextBoxColumn
    Friend WithEvents Cargo As DataGridViewTextBoxColumn
    Friend WithEvents FecIng As DataGridViewTextBoxColumn
    Friend WithEvents D01 As DataGridViewTextBoxColumn
    Friend WithEvents D02 As DataGridViewTextBoxColumn
    Friend WithEvents D03 As DataGridViewTextBoxColumn
    Friend WithEvents D04 As DataGridViewTextBoxColumn
    Friend WithEvents D05 As DataGridViewTextBoxColumn
    Friend WithEvents D06 As DataGridViewTextBoxColumn
    Friend WithEvents D07 As DataGridViewTextBoxColumn
    Friend WithEvents D08 As DataGridViewTextBoxColumn
    Friend WithEvents D09 As DataGridViewTextBoxColumn
    Friend WithEvents D10 As DataGridViewTextBoxColumn
    Friend WithEvents D11 As DataGridViewTextBoxColumn
    Friend WithEvents D12 As DataGridViewTextBoxColumn
    Friend WithEvents D13 As DataGridViewTextBoxColumn
    Friend WithEvents D14 As DataGridViewTextBoxColumn
    Friend WithEvents D15 As DataGridViewTextBoxColumn
    Friend WithEvents D16 As DataGridViewTextBoxColumn
    Friend WithEvents D17 As DataGridViewTextBoxColumn
    Friend WithEvents D18 As DataGridViewTextBoxColumn
    Friend WithEvents D19 As DataGridViewTextBoxColumn
    Friend WithEvents D20 As DataGridViewTextBoxColumn
    Friend WithEvents D21 As DataGridViewTextBoxColumn
    Friend WithEvents D22 As DataGridViewTextBoxColumn
    Friend WithEvents D23 As DataGridViewTextBoxColumn
    Friend WithEvents D24 As DataGridViewTextBoxColumn
    Friend WithEvents D25 As DataGridViewTextBoxColumn
    Friend WithEvents D26 As DataGridViewTextBoxColumn
    Friend WithEvents D27 As DataGridViewTextBoxColumn
    Friend WithEvents D28 As DataGridViewTextBoxColumn
    Friend WithEvents D29 As DataGridViewTextBoxColumn
    Friend WithEvents D30 As DataGridViewTextBoxColumn
    Friend WithEvents D31 As DataGridViewTextBoxColumn

    ''' <summary>
    ''' The field initializer creates this object once per form instance, before any handler runs,
    ''' and every method of the form shares it.
    ''' </summary>
    Private ctrl As New clsBd
    ''' <summary>
    ''' Starts as False until some code sets it.
    ''' </summary>
    Private xnew As Boolean

    Private cad As String
    Private ubica As String
    ''' <summary>
    ''' Starts at 0 until assigned, as does posicion below.
    ''' </summary>
    Private empid As Long
    Private numdoc As String
    Private nomlocal As String

    ''' <summary>
    ''' These four Public strings start as Nothing, so code that reads them before they are assigned
    ''' must allow for Nothing.
    ''' </summary>
    Public EstAsis As String
    Public estado As String
    Public justifica As String
    Public tipodia As String

    ''' <summary>
    ''' Public Integer that starts at 0; other code can set it on the instance before or after the
    ''' form is shown.
    ''' </summary>
    Public nivlocal As Integer

    Private posicion As Long
    ''' <summary>
    ''' Integer, unlike the Long posicion above, so it holds values up to Integer.MaxValue only.
    ''' </summary>
    Private posy As Integer
End Class
