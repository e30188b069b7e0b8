' Stands in for Microsoft's ReportViewer WinForms control (Microsoft.ReportViewer.WinForms, namespace
' Microsoft.Reporting.WinForms): only the members the program calls. It reads the .rdlc named by
' ReportEmbeddedResource and shows the parameters and the data source rows as plain text.
Imports System.Collections.ObjectModel
Imports System.Reflection
Imports System.Windows.Forms

Namespace Microsoft.Reporting.WinForms

    Public Class ReportViewer
        Inherits UserControl

        Private ReadOnly cuadro As New TextBox With {.Multiline = True, .ReadOnly = True, .Dock = DockStyle.Fill,
            .ScrollBars = ScrollBars.Both, .WordWrap = False, .Font = New Drawing.Font(Drawing.FontFamily.GenericMonospace, 9)}

        Public Sub New()
            Controls.Add(cuadro)
        End Sub

        Public ReadOnly Property LocalReport As New LocalReport

        ''' <summary>
        ''' Only BearerToken is held and nothing reads it; RefreshReport renders LocalReport alone,
        ''' unlike the real viewer, which renders ServerReport in remote processing mode.
        ''' </summary>
        Public ReadOnly Property ServerReport As New ServerReport

        ''' <summary>What the viewer shows: the rendered report or the error text.</summary>
        Public Overrides Property Text As String
            Get
                Return cuadro.Text
            End Get
            Set(value As String)
                cuadro.Text = value
            End Set
        End Property

        ''' <summary>Renders at once; errors are shown in the viewer area, as the real control does.</summary>
        Public Sub RefreshReport()
            Try
                cuadro.Text = LocalReport.Renderizar()
            Catch ex As Exception
                cuadro.Text = ex.Message & If(ex.InnerException Is Nothing, "", vbCrLf & ex.InnerException.Message)
            End Try
        End Sub
    End Class

    Public Class ServerReport
        Public Property BearerToken As String
    End Class

    Public Class ReportDataSourceCollection
        Inherits Collection(Of ReportDataSource)
    End Class

    Public NotInheritable Class ReportDataSource
        Public Property Name As String
        Public Property Value As Object
        Public Sub New()
        End Sub
        Public Sub New(name As String, value As Object)
            Me.Name = name : Me.Value = value
        End Sub
    End Class

    Public NotInheritable Class ReportParameter
        Public Property Name As String
        Public Property Value As String
        Public Sub New(name As String, value As String)
            Me.Name = name : Me.Value = value
        End Sub
    End Class

    Public Class LocalProcessingException
        Inherits Exception
        Public Sub New(detalle As String)
            MyBase.New("An error occurred during local report processing.", New Exception(detalle))
        End Sub
    End Class

    Public Class LocalReport
        Private recurso As String
        Private definicion As XDocument
        Private ReadOnly valores As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)

        Public ReadOnly Property DataSources As New ReportDataSourceCollection

        Public Property ReportEmbeddedResource As String
            Get
                Return recurso
            End Get
            Set(value As String)
                recurso = value : definicion = Nothing : valores.Clear()
            End Set
        End Property

        Public Sub SetParameters(parameter As ReportParameter)
            If Not Declarados().Contains(parameter.Name, StringComparer.OrdinalIgnoreCase) Then
                Throw New LocalProcessingException("An attempt was made to set a report parameter '" & parameter.Name & "' that is not defined in this report.")
            End If
            valores(parameter.Name) = parameter.Value
        End Sub

        ''' <summary>Looks for the resource in the program's assembly first, then in every loaded one.</summary>
        Private Function Definir() As XDocument
            If definicion IsNot Nothing Then Return definicion
            Dim ensamblados = AppDomain.CurrentDomain.GetAssemblies().Where(Function(a) Not a.IsDynamic).ToList()
            Dim principal = Assembly.GetEntryAssembly()
            If principal IsNot Nothing Then ensamblados.Insert(0, principal)
            For Each a In ensamblados
                If recurso <> "" AndAlso a.GetManifestResourceNames().Contains(recurso) Then
                    Using s = a.GetManifestResourceStream(recurso)
                        definicion = XDocument.Load(s)
                    End Using
                    Return definicion
                End If
            Next
            Throw New LocalProcessingException("The report definition for report '" & recurso & "' has not been specified")
        End Function

        Private Function Elementos(nombre As String) As IEnumerable(Of XElement)
            Return Definir().Descendants().Where(Function(e) e.Name.LocalName = nombre)
        End Function

        Private Function Hijo(e As XElement, nombre As String) As String
            Return e.Elements().Where(Function(x) x.Name.LocalName = nombre).Select(Function(x) x.Value).FirstOrDefault()
        End Function

        Private Function Declarados() As List(Of String)
            Return Elementos("ReportParameter").Select(Function(p) p.Attribute("Name").Value).ToList()
        End Function

        Friend Function Renderizar() As String
            Dim sb As New Text.StringBuilder
            sb.AppendLine("Informe: " & recurso)
            sb.AppendLine("Parámetros:")
            For Each p In Declarados()
                ' A parameter that was never set prints empty, and the DefaultValue in the .rdlc
                ' is not read; the real LocalReport applies that default and fails when a required
                ' parameter has no value.
                sb.AppendLine("  " & p & " = " & If(valores.ContainsKey(p), valores(p), ""))
            Next
            For Each ds In Elementos("DataSet")
                Dim nombre = ds.Attribute("Name").Value
                Dim fuente = DataSources.FirstOrDefault(Function(d) String.Equals(d.Name, nombre, StringComparison.OrdinalIgnoreCase))
                If fuente Is Nothing Then Throw New LocalProcessingException("A data source instance has not been supplied for the data source '" & nombre & "'.")
                Dim campos = ds.Descendants().Where(Function(e) e.Name.LocalName = "Field").Select(Function(f) Hijo(f, "DataField")).ToList()
                Dim props = ListBindingHelper.GetListItemProperties(fuente.Value)
                Dim filas = If(TryCast(ListBindingHelper.GetList(fuente.Value), IEnumerable), New Object() {})
                Dim lineas As New List(Of String)
                For Each fila In filas
                    lineas.Add(String.Join(" | ", campos.Select(Function(c) If(props.Find(c, True) Is Nothing, "#Error", Convert.ToString(props.Find(c, True).GetValue(fila))))))
                Next
                sb.AppendLine(nombre & " (" & lineas.Count & " filas)")
                sb.AppendLine("  " & String.Join(" | ", campos))
                lineas.ForEach(Sub(l) sb.AppendLine("  " & l))
            Next
            Return sb.ToString().Replace(Environment.NewLine, vbCrLf)
        End Function
    End Class
End Namespace
