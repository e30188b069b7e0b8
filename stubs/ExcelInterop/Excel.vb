' Stands in for Microsoft's Excel interop assembly (Microsoft.Office.Interop.Excel); Excel itself,
' a host program, is not rebuilt. Only the members the program calls: it keeps cell values, styling
' is ignored, and SaveAs or making the Application visible writes each sheet as a CSV file (UTF-8)
' into the folder named by EXCEL_EXPORT_DIR (else the temp folder), as <Libro>_<Hoja>.csv; a shown
' workbook that was never saved takes the first Libro<n> that no file there holds yet.
Imports System.Globalization
Imports System.IO
Imports System.Runtime.InteropServices
Imports System.Text

Namespace Microsoft.Office.Interop.Excel

    Public Enum XlBorderWeight
        xlThin = 2
    End Enum

    Public Enum XlColorIndex
        xlColorIndexAutomatic = -4105
    End Enum

    Public Enum XlLineStyle
        xlContinuous = 1
    End Enum

    Public Enum Constants
        xlCenter = -4108
    End Enum

    <ComVisible(True), ProgId("Excel.Application")>
    Public Class Application
        Private ReadOnly _libros As Workbooks
        Private _visible As Boolean

        Public Sub New()
            _libros = New Workbooks(Me)
        End Sub

        Public ReadOnly Property Application As Application
            Get
                Return Me
            End Get
        End Property

        Public ReadOnly Property Workbooks As Workbooks
            Get
                Return _libros
            End Get
        End Property

        ' Excel shows the workbooks to the user; here they are written out instead.
        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                _visible = value
                If value Then
                    Dim carpeta As String = Environment.GetEnvironmentVariable("EXCEL_EXPORT_DIR")
                    If String.IsNullOrEmpty(carpeta) Then carpeta = Path.GetTempPath()
                    For Each wb As Workbook In _libros.Lista
                        ' Each unnamed workbook is a window of its own: it takes the first Libro<n> no file holds yet.
                        If wb.SinNombre Then wb.Name = LibroLibre(carpeta) : wb.SinNombre = False
                        wb.Exportar(carpeta, wb.Name, False)
                    Next
                End If
            End Set
        End Property

        Private Shared Function LibroLibre(carpeta As String) As String
            Directory.CreateDirectory(carpeta)
            Dim n As Integer = 1
            While Directory.GetFiles(carpeta, "Libro" & n & "_*.csv").Length > 0
                n += 1
            End While
            Return "Libro" & n
        End Function

        ' Excel's prompts (save changes on Quit and the like); none is shown here.
        Public Property DisplayAlerts As Boolean = True

        Public Sub Quit()
            _libros.Lista.Clear()
        End Sub
    End Class

    Public Class Workbooks
        Friend ReadOnly Lista As New List(Of Workbook)
        Private ReadOnly _app As Application
        Private _creados As Integer

        Friend Sub New(app As Application)
            _app = app
        End Sub

        Public Function Add(Optional Template As Object = Nothing) As Workbook
            _creados += 1
            Dim wb As New Workbook(Me, "Libro" & _creados) With {.SinNombre = True}
            wb.Worksheets.Add()
            Lista.Add(wb)
            Return wb
        End Function

        ' Reads a CSV file (comma separated, UTF-8) as the only sheet, named after the file.
        Public Function Open(Filename As String) As Workbook
            Dim nombre As String = Path.GetFileNameWithoutExtension(Filename)
            Dim wb As New Workbook(Me, nombre)
            Dim ws As Worksheet = wb.Worksheets.Add()
            ws.Name = nombre
            ' A file that does not exist ends in the FileNotFoundException of File.ReadAllText,
            ' unlike Excel, which raises a COMException.
            Dim texto As String = File.ReadAllText(Filename, Encoding.UTF8)
            Dim fila As Integer = 1, col As Integer = 1, campo As New StringBuilder, comillas As Boolean, i As Integer
            While i < texto.Length
                Dim ch As Char = texto(i)
                If comillas Then
                    If ch = """"c AndAlso i + 1 < texto.Length AndAlso texto(i + 1) = """"c Then
                        campo.Append(ch) : i += 1
                    ElseIf ch = """"c Then
                        comillas = False
                    Else
                        campo.Append(ch)
                    End If
                ElseIf ch = """"c Then
                    comillas = True
                ElseIf ch = ","c OrElse ch = ControlChars.Lf Then
                    ws.Celda(fila, col) = Leer(campo.ToString())
                    campo.Clear()
                    If ch = ","c Then col += 1 Else fila += 1 : col = 1
                ElseIf ch <> ControlChars.Cr Then
                    campo.Append(ch)
                End If
                i += 1
            End While
            ws.Celda(fila, col) = Leer(campo.ToString())
            Lista.Add(wb)
            Return wb
        End Function

        Private Shared Function Leer(s As String) As Object
            Dim d As Double
            If s = "" Then Return Nothing
            If Double.TryParse(s, NumberStyles.Float, CultureInfo.InvariantCulture, d) Then Return d
            Return s
        End Function

        Friend Sub Quitar(wb As Workbook)
            Lista.Remove(wb)
        End Sub
    End Class

    Public Class Workbook
        Private ReadOnly _libros As Workbooks
        Private ReadOnly _hojas As Sheets
        Public Property Name As String
        Friend SinNombre As Boolean

        Friend Sub New(libros As Workbooks, nombre As String)
            _libros = libros
            Name = nombre
            _hojas = New Sheets()
        End Sub

        Public ReadOnly Property Worksheets As Sheets
            Get
                Return _hojas
            End Get
        End Property

        Public ReadOnly Property Sheets As Sheets
            Get
                Return _hojas
            End Get
        End Property

        ' Writes <name>.csv for the first sheet and <name>_<sheet>.csv for any other.
        Public Sub SaveAs(Optional Filename As Object = Nothing)
            Dim ruta As String = CStr(Filename)
            Dim carpeta As String = Path.GetDirectoryName(Path.GetFullPath(ruta))
            Name = Path.GetFileNameWithoutExtension(ruta)
            SinNombre = False
            Exportar(carpeta, Name, True)
        End Sub

        Public Sub Close(Optional SaveChanges As Object = Nothing)
            ' SaveChanges is ignored and nothing is written, unlike Excel, which saves the
            ' workbook first when SaveChanges is True.
            _libros.Quitar(Me)
        End Sub

        Friend Sub Exportar(carpeta As String, nombre As String, primeraSinHoja As Boolean)
            Directory.CreateDirectory(carpeta)
            For n As Integer = 0 To _hojas.Lista.Count - 1
                Dim ws As Worksheet = _hojas.Lista(n)
                Dim archivo As String = If(n = 0 AndAlso primeraSinHoja, nombre, nombre & "_" & ws.Name)
                File.WriteAllText(Path.Combine(carpeta, archivo & ".csv"), ws.Csv(), New UTF8Encoding(False))
            Next
        End Sub
    End Class

    Public Class Sheets
        Friend ReadOnly Lista As New List(Of Worksheet)
        Private _creadas As Integer

        ' As in Excel, the new sheet goes before the active one, which is the first here.
        Public Function Add(Optional Before As Object = Nothing, Optional After As Object = Nothing, Optional Count As Object = Nothing, Optional Type As Object = Nothing) As Worksheet
            ' Before, After, Count and Type are ignored, so exactly one sheet is always put first,
            ' unlike Excel, which places the new sheet next to the sheet given and adds Count
            ' sheets.
            _creadas += 1
            Dim ws As New Worksheet With {.Name = "Hoja" & _creadas}
            Lista.Insert(0, ws)
            Return ws
        End Function

        Default Public ReadOnly Property Item(Index As Object) As Object
            Get
                If TypeOf Index Is String Then
                    Dim ws As Worksheet = Lista.Find(Function(h) String.Equals(h.Name, CStr(Index), StringComparison.OrdinalIgnoreCase))
                    If ws Is Nothing Then Throw New COMException("No se encuentra la hoja " & CStr(Index))
                    Return ws
                End If
                Dim i As Integer = CInt(Index)
                If i < 1 OrElse i > Lista.Count Then Throw New COMException("Índice no válido.")
                Return Lista(i - 1)
            End Get
        End Property
    End Class

    Public Class Worksheet
        Private ReadOnly _celdas As New Dictionary(Of Long, Object)
        Public Property Name As String
        Public ReadOnly Property PageSetup As New PageSetup

        Friend Property Celda(fila As Integer, col As Integer) As Object
            Get
                Dim v As Object = Nothing
                _celdas.TryGetValue(fila * 100000L + col, v)
                Return v
            End Get
            Set(value As Object)
                If TypeOf value Is Range Then value = CType(value, Range).Value
                If value Is Nothing OrElse TypeOf value Is DBNull Then
                    _celdas.Remove(fila * 100000L + col)
                Else
                    _celdas(fila * 100000L + col) = value
                End If
            End Set
        End Property

        Public ReadOnly Property Cells As Range
            Get
                Return New Range(Me, 1, 1, 1048576, 16384)
            End Get
        End Property

        Public ReadOnly Property Rows As Range
            Get
                Return Cells
            End Get
        End Property

        Public ReadOnly Property Columns As Range
            Get
                ' Columns is the same whole-sheet range as Cells and Rows, so Columns(1) gives row
                ' 1 here, while in Excel it is column A.
                Return Cells
            End Get
        End Property

        ' "A1" or "A1:D1".
        Public ReadOnly Property Range(Cell1 As Object, Optional Cell2 As Object = Nothing) As Range
            Get
                ' Cell1 and Cell2 must be address strings, because CStr fails on a Range object;
                ' Excel also accepts two Range objects, as in Range(Cells(1, 1), Cells(2, 2)).
                Dim partes() As String = CStr(Cell1).Split(":"c)
                Dim a() As Integer = Direccion(partes(0))
                Dim b() As Integer = If(Cell2 IsNot Nothing, Direccion(CStr(Cell2)), If(partes.Length > 1, Direccion(partes(1)), a))
                Return New Range(Me, a(0), a(1), b(0), b(1))
            End Get
        End Property

        Private Shared Function Direccion(dir As String) As Integer()
            Dim col As Integer, fila As Integer
            For Each ch As Char In dir.Trim().ToUpperInvariant().Replace("$", "")
                If Char.IsLetter(ch) Then col = col * 26 + AscW(ch) - 64 Else fila = fila * 10 + AscW(ch) - 48
            Next
            If col < 1 OrElse fila < 1 Then Throw New COMException("Referencia no válida: " & dir)
            Return {fila, col}
        End Function

        Friend Function Csv() As String
            Dim ultF As Integer, ultC As Integer
            For Each k As Long In _celdas.Keys
                ultF = Math.Max(ultF, CInt(k \ 100000L))
                ultC = Math.Max(ultC, CInt(k Mod 100000L))
            Next
            Dim sb As New StringBuilder
            For f As Integer = 1 To ultF
                For c As Integer = 1 To ultC
                    If c > 1 Then sb.Append(","c)
                    Dim s As String = Texto(Celda(f, c))
                    If s.IndexOfAny({","c, """"c, ControlChars.Cr, ControlChars.Lf}) >= 0 Then s = """" & s.Replace("""", """""") & """"
                    sb.Append(s)
                Next
                sb.Append(ControlChars.CrLf)
            Next
            Return sb.ToString()
        End Function

        Private Shared Function Texto(v As Object) As String
            If v Is Nothing Then Return ""
            If TypeOf v Is Date Then
                Dim d As Date = CDate(v)
                Return If(d.TimeOfDay = TimeSpan.Zero, d.ToString("dd/MM/yyyy"), d.ToString("dd/MM/yyyy HH:mm:ss"))
            End If
            If TypeOf v Is IFormattable Then Return CType(v, IFormattable).ToString(Nothing, CultureInfo.InvariantCulture)
            Return v.ToString()
        End Function
    End Class

    Public Class Range
        Private ReadOnly _hoja As Worksheet, _f As Integer, _c As Integer, _f2 As Integer, _c2 As Integer

        Friend Sub New(hoja As Worksheet, f As Integer, c As Integer, f2 As Integer, c2 As Integer)
            _hoja = hoja : _f = f : _c = c : _f2 = f2 : _c2 = c2
        End Sub

        ' Value of a range is that of its first cell.
        Public Property Value As Object
            Get
                Return _hoja.Celda(_f, _c)
            End Get
            Set(value As Object)
                ' Only the first cell is written, unlike Excel, which puts the value into every
                ' cell of the range and reads a multi-cell range back as a two-dimensional array.
                _hoja.Celda(_f, _c) = value
            End Set
        End Property

        ' Item(row, col) is a cell relative to this range; Item(row) alone is a row (Rows(1)).
        Default Public Property Item(RowIndex As Object, Optional ColumnIndex As Object = Nothing) As Object
            Get
                Dim f As Integer = _f + CInt(RowIndex) - 1
                ' On Cells, a single index gives a whole row here, so Cells(5) is row 5; in Excel
                ' it counts cells along the first row, so Cells(5) is E1.
                If ColumnIndex Is Nothing Then Return New Range(_hoja, f, _c, f, _c2)
                Dim c As Integer = _c + CInt(ColumnIndex) - 1
                Return New Range(_hoja, f, c, f, c)
            End Get
            Set(value As Object)
                CType(Item(RowIndex, ColumnIndex), Range).Value = value
            End Set
        End Property

        Public ReadOnly Property Offset(Optional RowOffset As Object = Nothing, Optional ColumnOffset As Object = Nothing) As Range
            Get
                Dim df As Integer = If(RowOffset Is Nothing, 0, CInt(RowOffset)), dc As Integer = If(ColumnOffset Is Nothing, 0, CInt(ColumnOffset))
                Return New Range(_hoja, _f + df, _c + dc, _f2 + df, _c2 + dc)
            End Get
        End Property

        ' Styling: kept nowhere.
        Public ReadOnly Property Font As New Font
        Public Property HorizontalAlignment As Object
        Public Property NumberFormat As Object

        Public Sub AutoFit()
        End Sub

        Public Sub [Select]()
        End Sub

        Public Sub BorderAround(Optional LineStyle As Object = Nothing, Optional Weight As Object = Nothing, Optional ColorIndex As Object = Nothing)
        End Sub

        Public Sub BorderAround2(Optional LineStyle As Object = Nothing, Optional Weight As Object = Nothing, Optional ColorIndex As Object = Nothing)
        End Sub
    End Class

    Public Class Font
        Public Property Bold As Object
    End Class

    Public Class PageSetup
        Public Property ScaleWithDocHeaderFooter As Object
        Public Property AlignMarginsHeaderFooter As Object
        Public Property Zoom As Object
    End Class

End Namespace
