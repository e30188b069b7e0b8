' Holds three in-memory tables, V_OTActividades, V_OTBusArticulos and V_OTServicios, behind a
' DataSet subclass that gives typed access to tables, columns, rows and change events. Each table
' class builds its columns in InitClass and re-binds its cached column fields by name in InitVars.
' Each row class reads and writes cells through those cached columns, and reports a DBNull cell as
' a StrongTypingException. The outer DataSetOT owns the three tables and keeps its cached table
' fields in step with the Tables collection, through InitVars and the SchemaChanged handler. It
' also rebuilds the typed tables whenever it is restored from binary or XML serialization, or
' handed to the XML serializer through its schema-provider methods.
Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("DataSetOT"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Public Class DataSetOT
    Inherits Global.System.Data.DataSet
    
    ''' <summary>
    ''' Cached typed reference to the V_OTActividades table. InitClass sets it on construction, and
    ''' InitVars re-reads it after cloning, deserialization or a table removal. It is Nothing
    ''' whenever Tables holds no table of that name, so callers of the V_OTActividades property
    ''' should expect Nothing on data that did not carry this table.
    ''' </summary>
    Private tableV_OTActividades As V_OTActividadesDataTable
    
    ''' <summary>
    ''' Cached reference to the V_OTBusArticulos table. It is kept in step with Tables the same way
    ''' as the field above: set in InitClass and refreshed by InitVars.
    ''' </summary>
    Private tableV_OTBusArticulos As V_OTBusArticulosDataTable
    
    ''' <summary>
    ''' Cached reference to the V_OTServicios table, refreshed by InitVars. It is the only table
    ''' here with a primary key, on Pedido.
    ''' </summary>
    Private tableV_OTServicios As V_OTServiciosDataTable
    
    ''' <summary>
    ''' Backing store for the overridden SchemaSerializationMode. It starts as IncludeSchema, and
    ''' InitClass assigns IncludeSchema again, so a new instance writes its schema together with its
    ''' data unless a caller changes it. Because the value lives in this private field rather than
    ''' in the base, Clone has to copy it to the new instance by hand.
    ''' </summary>
    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Sub New()
        ' Public constructor: it builds the empty schema of three typed tables and then starts
        ' watching the Tables and Relations collections.
        MyBase.New
        ' BeginInit and EndInit bracket InitClass, so the dataset settings and the three table
        ' additions are applied as a single initialization step.
        Me.BeginInit
        Me.InitClass
        ' The handler is attached only after InitClass, so adding the three tables does not run
        ' it. It reacts only to removals, by calling InitVars so the cached table fields never
        ' point at a table that has left the collection.
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        ' Deserialization constructor. False asks the base not to build the schema itself, because
        ' the code below chooses between the binary path and the two XML-schema paths and rebuilds
        ' the typed tables accordingly.
        MyBase.New(info, context, false)
        ' On the binary path the base has already restored the tables as their typed classes.
        ' InitVars(False) only binds the three cached table fields and skips each table's column
        ' binding, which the tables' own deserialization constructors have already done. The early
        ' Return skips the XML handling below.
        If (Me.IsBinarySerialized(info, context) = true) Then
            Me.InitVars(false)
            Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
            Return
        End If
        ' On the non-binary path the schema travels as a string under the key "XmlSchema". It is
        ' parsed here before any row data is read from info.
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)),String)
        ' With IncludeSchema, the schema is parsed into a scratch DataSet, each known table is
        ' wrapped in its typed class, and the rest is merged in. With ExcludeSchema, the string is
        ' read straight into this instance, whose typed tables already exist from InitClass.
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            ' The scratch DataSet only serves to parse the schema. Its tables supply names and
            ' settings to the typed copies and are then merged into this instance.
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            ' A typed table is added only if the serialized schema names it. A missing table is
            ' simply not created, and InitVars later leaves its cached field as Nothing.
            If (Not (ds.Tables("V_OTActividades")) Is Nothing) Then
                ' The copy constructor takes over the name and settings but no columns. The
                ' columns arrive with the Merge below, which is why the column fields must be
                ' bound afterwards.
                MyBase.Tables.Add(New V_OTActividadesDataTable(ds.Tables("V_OTActividades")))
            End If
            If (Not (ds.Tables("V_OTBusArticulos")) Is Nothing) Then
                MyBase.Tables.Add(New V_OTBusArticulosDataTable(ds.Tables("V_OTBusArticulos")))
            End If
            If (Not (ds.Tables("V_OTServicios")) Is Nothing) Then
                MyBase.Tables.Add(New V_OTServiciosDataTable(ds.Tables("V_OTServicios")))
            End If
            ' Dataset-level settings are copied from the parsed schema before the merge. This way
            ' naming, locale, case rules and constraint enforcement match the serialized form
            ' while the data is brought in.
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            ' Merge with preserveChanges False and MissingSchemaAction.Add adds to the empty typed
            ' tables every column and constraint they lack. It also adds, as plain tables, any
            ' tables the schema has beyond the three known ones.
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            ' The parameterless overload re-binds the cached table fields and then each table's
            ' column fields. This is needed because the typed tables were created without columns
            ' and only received them during Merge.
            Me.InitVars
        Else
            ' With ExcludeSchema the existing typed tables from InitClass receive the schema
            ' directly, so no wrapping or merging is needed.
            Me.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
        End If
        ' Reads the row data out of info. It must come after either schema branch, because rows
        ' can only be loaded into tables whose columns already exist.
        Me.GetSerializationData(info, context)
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property V_OTActividades() As V_OTActividadesDataTable
        Get
            ' Returns the cached field rather than looking the table up in Tables. After
            ' deserialization of data that lacked this table it returns Nothing.
            Return Me.tableV_OTActividades
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property V_OTBusArticulos() As V_OTBusArticulosDataTable
        Get
            ' Returns the cached V_OTBusArticulos field. It can be Nothing under the same
            ' conditions as the other table properties.
            Return Me.tableV_OTBusArticulos
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property V_OTServicios() As V_OTServiciosDataTable
        Get
            ' Returns the cached V_OTServicios field. FindByPedido on the returned table depends
            ' on the primary key that InitClass declares.
            Return Me.tableV_OTServicios
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.BrowsableAttribute(true),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Visible)>  _
    Public Overrides Property SchemaSerializationMode() As Global.System.Data.SchemaSerializationMode
        Get
            ' Returns the locally stored mode. Both the deserialization constructor and
            ' ReadXmlSerializable branch on the mode found in the incoming stream, not on this
            ' value.
            Return Me._schemaSerializationMode
        End Get
        Set
            ' Only records the mode. It affects how this instance is written later, not data that
            ' has already been loaded.
            Me._schemaSerializationMode = value
        End Set
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Tables() As Global.System.Data.DataTableCollection
        Get
            ' Shadows the base property only to change its designer serialization visibility to
            ' Hidden. It returns the same collection object as MyBase.Tables.
            Return MyBase.Tables
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Relations() As Global.System.Data.DataRelationCollection
        Get
            ' Same as Tables: the same base collection, hidden from designer serialization. No
            ' relations are created anywhere in this class.
            Return MyBase.Relations
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Sub InitializeDerivedDataSet()
        ' Base-class hook for building a derived dataset's schema. It runs the same BeginInit,
        ' InitClass and EndInit sequence as the public constructor, but it attaches no
        ' SchemaChanged handler.
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        ' MyBase.Clone copies the schema into a new instance of this type. The copy's cached
        ' fields must then be bound to the copy's own tables, or they would stay unset.
        Dim cln As DataSetOT = CType(MyBase.Clone,DataSetOT)
        ' Without this call the copy's V_OTActividades, V_OTBusArticulos and V_OTServicios
        ' properties would not return the copy's tables.
        cln.InitVars
        ' The mode lives in a private field that the base Clone does not know about, so it is
        ' carried over explicitly.
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        ' Tells component serialization to skip Tables, since every instance builds its own tables
        ' in InitClass.
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        ' Relations is likewise skipped; InitClass creates none.
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        ' XML counterpart of the deserialization constructor. With an embedded schema, current
        ' content is discarded and the XML is read into a scratch DataSet, wrapped into typed
        ' tables and merged. Otherwise the XML is read straight into the existing typed tables.
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            ' Reset clears the existing tables, so the typed copies below start from a clean
            ' collection instead of clashing by name with the InitClass tables.
            Me.Reset
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ' The scratch DataSet reads both schema and data from the reader. The steps below then
            ' move them into typed tables exactly as the deserialization constructor does.
            ds.ReadXml(reader)
            If (Not (ds.Tables("V_OTActividades")) Is Nothing) Then
                MyBase.Tables.Add(New V_OTActividadesDataTable(ds.Tables("V_OTActividades")))
            End If
            If (Not (ds.Tables("V_OTBusArticulos")) Is Nothing) Then
                MyBase.Tables.Add(New V_OTBusArticulosDataTable(ds.Tables("V_OTBusArticulos")))
            End If
            If (Not (ds.Tables("V_OTServicios")) Is Nothing) Then
                MyBase.Tables.Add(New V_OTServiciosDataTable(ds.Tables("V_OTServicios")))
            End If
            ' Dataset settings are taken from the XML before the merge, so constraint enforcement
            ' and naming follow the incoming document.
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            ' Merge brings in the columns, constraints and rows. MissingSchemaAction.Add lets
            ' columns be added to the typed tables, which start with none.
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            ' Binds the table fields and all column fields to the merged schema. Without it, the
            ' typed row properties would have no column objects to read through.
            Me.InitVars
        Else
            ' No embedded schema: rows are read into the InitClass tables, whose columns already
            ' exist.
            Me.ReadXml(reader)
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        ' Round-trips the schema through memory: the XSD is written into a stream and parsed back
        ' as an XmlSchema object for the schema-provider methods.
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        ' Rewinds to the start. Without this the reader would begin at the end of the stream and
        ' find no content to parse.
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Friend Overloads Sub InitVars()
        ' Default overload: it also re-binds every table's column fields. It is used after
        ' cloning, XML merges and table removals.
        Me.InitVars(true)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        ' A table name missing from Tables yields Nothing, and the null checks below keep InitVars
        ' from failing in that case. Each field is therefore either a live typed table or Nothing.
        Me.tableV_OTActividades = CType(MyBase.Tables("V_OTActividades"),V_OTActividadesDataTable)
        ' initTable is False only on the binary deserialization path, where each table has already
        ' bound its own column fields.
        If (initTable = true) Then
            If (Not (Me.tableV_OTActividades) Is Nothing) Then
                Me.tableV_OTActividades.InitVars
            End If
        End If
        Me.tableV_OTBusArticulos = CType(MyBase.Tables("V_OTBusArticulos"),V_OTBusArticulosDataTable)
        If (initTable = true) Then
            If (Not (Me.tableV_OTBusArticulos) Is Nothing) Then
                Me.tableV_OTBusArticulos.InitVars
            End If
        End If
        Me.tableV_OTServicios = CType(MyBase.Tables("V_OTServicios"),V_OTServiciosDataTable)
        If (initTable = true) Then
            If (Not (Me.tableV_OTServicios) Is Nothing) Then
                Me.tableV_OTServicios.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Sub InitClass()
        ' Sets the dataset's identity and adds three fresh typed tables. Each table constructor
        ' builds its columns, so after this every table field and every column field is bound.
        Me.DataSetName = "DataSetOT"
        Me.Prefix = ""
        ' This namespace is also written by the schema providers below, as the wildcard namespace
        ' and as a fixed attribute value, so changing it changes the schema they register.
        Me.Namespace = "http://tempuri.org/DataSetOT.xsd"
        ' Enforcing constraints means the primary key on V_OTServicios.Pedido is checked as rows
        ' are added or changed.
        Me.EnforceConstraints = true
        ' The private field already starts with IncludeSchema; assigning it here through the
        ' property makes InitializeDerivedDataSet apply it too.
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        ' Each table is created and added in turn. The order of addition is the order of Tables
        ' and of the tables in the written schema.
        Me.tableV_OTActividades = New V_OTActividadesDataTable()
        MyBase.Tables.Add(Me.tableV_OTActividades)
        Me.tableV_OTBusArticulos = New V_OTBusArticulosDataTable()
        MyBase.Tables.Add(Me.tableV_OTBusArticulos)
        Me.tableV_OTServicios = New V_OTServiciosDataTable()
        MyBase.Tables.Add(Me.tableV_OTServicios)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeV_OTActividades() As Boolean
        ' Found by name through the component-model ShouldSerialize convention for the
        ' V_OTActividades property. Returning False keeps that table from being written as a
        ' property value.
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeV_OTBusArticulos() As Boolean
        ' Same convention for V_OTBusArticulos: the property is never serialized as a value.
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeV_OTServicios() As Boolean
        ' Same convention for V_OTServicios: the property is never serialized as a value.
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        ' Only removals are handled, because a removed table would otherwise stay reachable
        ' through its cached field. InitVars re-reads all three names and sets a field to Nothing
        ' when its name is gone. Additions and refreshes are ignored, so a table added later under
        ' one of the names is not picked up until InitVars runs for another reason.
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        ' Schema provider named by the XmlSchemaProvider attribute on the class. It returns a
        ' complex type holding one wildcard element in this dataset's namespace, and it makes sure
        ' the full dataset schema is present in xs without adding a byte-identical duplicate.
        Dim ds As DataSetOT = New DataSetOT()
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
        ' The wildcard takes the dataset's namespace, so the serialized content is validated
        ' against the dataset schema registered in xs.
        Dim any As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
        any.Namespace = ds.Namespace
        sequence.Items.Add(any)
        type.Particle = sequence
        ' A fresh instance is created only to produce the schema. Its tables are empty and are
        ' discarded.
        Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
        ' If xs already holds schemas for this target namespace, each one is written out and
        ' compared byte for byte with the new one. A match returns early without calling xs.Add.
        If xs.Contains(dsSchema.TargetNamespace) Then
            Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
            Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
            Try 
                Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                ' The new schema is written once into s1 and is compared against every candidate.
                dsSchema.Write(s1)
                ' Only schemas sharing the target namespace are candidates. Schemas for other
                ' namespaces in xs are never compared.
                Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                Do While schemas.MoveNext
                    schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                    ' SetLength(0) empties s2, so each candidate is written into a clean buffer
                    ' rather than appended to the previous one.
                    s2.SetLength(0)
                    schema.Write(s2)
                    ' Streams of different length cannot match, so the byte loop runs only when
                    ' the lengths agree.
                    If (s1.Length = s2.Length) Then
                        s1.Position = 0
                        s2.Position = 0
                        
                        ' Reads both streams in step while their bytes agree. ReadByte advances
                        ' the position before comparing, so after a mismatch s1.Position stops
                        ' short of s1.Length. Example: two 2000-byte writes that first differ at
                        ' byte 1500 leave Position at 1500, and that candidate is rejected.
                        Do While ((s1.Position <> s1.Length)  _
                                    AndAlso (s1.ReadByte = s2.ReadByte))
                            
                            
                        Loop
                        ' Reaching the end of s1 means every byte matched: the schema is already
                        ' registered, so only the type is returned.
                        If (s1.Position = s1.Length) Then
                            Return type
                        End If
                    End If
                    
                Loop
            Finally
                ' The Finally block closes both buffers whether the loop returns early on a match
                ' or runs through every candidate.
                If (Not (s1) Is Nothing) Then
                    s1.Close
                End If
                If (Not (s2) Is Nothing) Then
                    s2.Close
                End If
            End Try
        End If
        ' Reached when the namespace was absent from xs or no candidate matched byte for byte, so
        ' the dataset schema is registered here.
        xs.Add(dsSchema)
        Return type
    End Function
    
    ''' <summary>
    ''' Handler signature for the four typed row events of V_OTActividadesDataTable. The argument
    ''' carries the row already cast to V_OTActividadesRow.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub V_OTActividadesRowChangeEventHandler(ByVal sender As Object, ByVal e As V_OTActividadesRowChangeEvent)
    
    ''' <summary>
    ''' Handler signature for the typed row events of V_OTBusArticulosDataTable, with the row cast
    ''' to V_OTBusArticulosRow.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub V_OTBusArticulosRowChangeEventHandler(ByVal sender As Object, ByVal e As V_OTBusArticulosRowChangeEvent)
    
    ''' <summary>
    ''' Handler signature for the typed row events of V_OTServiciosDataTable, with the row cast to
    ''' V_OTServiciosRow.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub V_OTServiciosRowChangeEventHandler(ByVal sender As Object, ByVal e As V_OTServiciosRowChangeEvent)
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class V_OTActividadesDataTable
        Inherits Global.System.Data.TypedTableBase(Of V_OTActividadesRow)
        
        ''' <summary>
        ''' Column fields: InitClass sets them when the table is new, and InitVars looks them up by
        ''' name after a clone, merge or deserialization. Every typed property of V_OTActividadesRow
        ''' reads its cell through one of these fields.
        ''' </summary>
        Private columnTipoPlan As Global.System.Data.DataColumn
        
        Private columnArea As Global.System.Data.DataColumn
        
        Private columnActividad As Global.System.Data.DataColumn
        
        Private columnSistema As Global.System.Data.DataColumn
        
        Private columnDifTiempo As Global.System.Data.DataColumn
        
        Private columnTiempo_Ejec As Global.System.Data.DataColumn
        
        Private columnTiempoEstimado As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            ' The table name is set before InitClass. The dataset's InitVars and the XML paths
            ' find this table under "V_OTActividades", so the name must stay in step with those
            ' lookups.
            MyBase.New
            Me.TableName = "V_OTActividades"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            ' Builds an empty typed shell from an untyped table parsed from a schema. The source
            ' table must belong to a DataSet, since its DataSet's settings are read. No columns
            ' are created here; they arrive when the caller merges data in.
            MyBase.New
            Me.TableName = table.TableName
            ' Case sensitivity, locale and namespace are copied only when the source table
            ' overrides its DataSet's value. Otherwise this table keeps inheriting them from
            ' whichever DataSet it joins.
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            ' Locales are compared by their culture name string rather than by object identity.
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            ' Prefix and MinimumCapacity are always copied, with no comparison against the
            ' DataSet.
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            ' The base restores columns, constraints and rows; InitVars then binds the cached
            ' column fields to the restored columns.
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TipoPlanColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTipoPlan
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property AreaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnArea
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ActividadColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnActividad
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property SistemaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSistema
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property DifTiempoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDifTiempo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Tiempo_EjecColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTiempo_Ejec
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TiempoEstimadoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTiempoEstimado
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                ' Counts every entry in Rows, including rows marked Deleted whose changes have not
                ' yet been accepted.
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As V_OTActividadesRow
            Get
                ' Indexes Rows by position and casts the result. The cast always succeeds, because
                ' NewRowFromBuilder makes every row of this table a V_OTActividadesRow.
                Return CType(Me.Rows(index),V_OTActividadesRow)
            End Get
        End Property
        
        ''' <summary>
        ''' Typed forms of the base row events. The OnRow overrides below raise them after the base
        ''' events, passing the typed row and its DataRowAction.
        ''' </summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event V_OTActividadesRowChanging As V_OTActividadesRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event V_OTActividadesRowChanged As V_OTActividadesRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event V_OTActividadesRowDeleting As V_OTActividadesRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event V_OTActividadesRowDeleted As V_OTActividadesRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddV_OTActividadesRow(ByVal row As V_OTActividadesRow)
            ' Adds an existing row, normally one made by NewV_OTActividadesRow. Rows.Add rejects a
            ' row that belongs to another table or is already in this one.
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddV_OTActividadesRow(ByVal TipoPlan As String, ByVal Area As String, ByVal Actividad As String, ByVal Sistema As String, ByVal DifTiempo As Decimal, ByVal Tiempo_Ejec As Integer, ByVal TiempoEstimado As Decimal) As V_OTActividadesRow
            ' The row comes from NewRow, so it is already a V_OTActividadesRow with every cell at
            ' its default.
            Dim rowV_OTActividadesRow As V_OTActividadesRow = CType(Me.NewRow,V_OTActividadesRow)
            ' Values are placed by position, so this order must match the column order in
            ' InitClass: TipoPlan, Area, Actividad, Sistema, DifTiempo, Tiempo_Ejec,
            ' TiempoEstimado. Reordering the columns without updating this array would store
            ' values under the wrong columns.
            Dim columnValuesArray() As Object = New Object() {TipoPlan, Area, Actividad, Sistema, DifTiempo, Tiempo_Ejec, TiempoEstimado}
            ' ItemArray applies all values while the row is still detached, so type and MaxLength
            ' checks happen before the row joins the table.
            rowV_OTActividadesRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowV_OTActividadesRow)
            Return rowV_OTActividadesRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            ' Base Clone copies the schema into a new instance made by CreateInstance. InitVars
            ' then points the copy's column fields at its own columns instead of leaving them
            ' unset.
            Dim cln As V_OTActividadesDataTable = CType(MyBase.Clone,V_OTActividadesDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            ' Used by base copy operations, so that clones and copies are this typed class rather
            ' than plain DataTables.
            Return New V_OTActividadesDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            ' Looks each column up by name. A name missing from the current schema leaves its
            ' field Nothing, and only then does the matching row property lose its column.
            Me.columnTipoPlan = MyBase.Columns("TipoPlan")
            Me.columnArea = MyBase.Columns("Area")
            Me.columnActividad = MyBase.Columns("Actividad")
            Me.columnSistema = MyBase.Columns("Sistema")
            Me.columnDifTiempo = MyBase.Columns("DifTiempo")
            Me.columnTiempo_Ejec = MyBase.Columns("Tiempo_Ejec")
            Me.columnTiempoEstimado = MyBase.Columns("TiempoEstimado")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            ' The order in which columns are added fixes the positional order used by
            ' AddV_OTActividadesRow and ItemArray. MappingType.Element writes each value as a
            ' child element in XML.
            Me.columnTipoPlan = New Global.System.Data.DataColumn("TipoPlan", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTipoPlan)
            Me.columnArea = New Global.System.Data.DataColumn("Area", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnArea)
            Me.columnActividad = New Global.System.Data.DataColumn("Actividad", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnActividad)
            Me.columnSistema = New Global.System.Data.DataColumn("Sistema", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSistema)
            Me.columnDifTiempo = New Global.System.Data.DataColumn("DifTiempo", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDifTiempo)
            Me.columnTiempo_Ejec = New Global.System.Data.DataColumn("Tiempo_Ejec", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTiempo_Ejec)
            Me.columnTiempoEstimado = New Global.System.Data.DataColumn("TiempoEstimado", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTiempoEstimado)
            ' MaxLength caps the string columns: TipoPlan 15, Area 35, Actividad 150 and Sistema
            ' 50 characters. A longer value is rejected when it is assigned, for example 16
            ' characters to TipoPlan.
            Me.columnTipoPlan.MaxLength = 15
            Me.columnArea.MaxLength = 35
            Me.columnActividad.MaxLength = 150
            Me.columnSistema.MaxLength = 50
            ' Read-only applies only to DifTiempo; the other columns keep their defaults.
            Me.columnDifTiempo.ReadOnly = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewV_OTActividadesRow() As V_OTActividadesRow
            ' Creates a detached row with this table's columns. It is not part of Rows until it is
            ' passed to AddV_OTActividadesRow.
            Return CType(Me.NewRow,V_OTActividadesRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            ' The base calls this whenever it makes a row, so every row here is a
            ' V_OTActividadesRow. The casts in Item and in the event overrides rely on that.
            Return New V_OTActividadesRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            ' Reports the row class to the base, matching the type that NewRowFromBuilder creates.
            Return GetType(V_OTActividadesRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' The base RowChanged event fires first, then the typed one. The null check on the
            ' hidden event field avoids building an argument object when no handler is attached.
            MyBase.OnRowChanged(e)
            If (Not (Me.V_OTActividadesRowChangedEvent) Is Nothing) Then
                RaiseEvent V_OTActividadesRowChanged(Me, New V_OTActividadesRowChangeEvent(CType(e.Row,V_OTActividadesRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' Runs before the change is committed. An exception thrown from a RowChanging handler
            ' propagates out of the operation that triggered it.
            MyBase.OnRowChanging(e)
            If (Not (Me.V_OTActividadesRowChangingEvent) Is Nothing) Then
                RaiseEvent V_OTActividadesRowChanging(Me, New V_OTActividadesRowChangeEvent(CType(e.Row,V_OTActividadesRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' Raised after a row has been marked deleted; the typed argument still refers to that
            ' row object.
            MyBase.OnRowDeleted(e)
            If (Not (Me.V_OTActividadesRowDeletedEvent) Is Nothing) Then
                RaiseEvent V_OTActividadesRowDeleted(Me, New V_OTActividadesRowChangeEvent(CType(e.Row,V_OTActividadesRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' Raised before deletion, while the row's current values can still be read through the
            ' typed properties.
            MyBase.OnRowDeleting(e)
            If (Not (Me.V_OTActividadesRowDeletingEvent) Is Nothing) Then
                RaiseEvent V_OTActividadesRowDeleting(Me, New V_OTActividadesRowChangeEvent(CType(e.Row,V_OTActividadesRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveV_OTActividadesRow(ByVal row As V_OTActividadesRow)
            ' Rows.Remove takes the row out of the table entirely, rather than marking it Deleted,
            ' so no pending deletion is left for this row.
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            ' Schema provider for the table type. The table's XML is described as zero or more
            ' elements of the XSD namespace followed by one required diffgram element, both
            ' processed laxly, with fixed attributes naming the dataset namespace and this class.
            ' The dataset schema is then registered in xs with the same duplicate check as
            ' GetTypedDataSetSchema.
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As DataSetOT = New DataSetOT()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            ' Decimal.MaxValue is how XmlSchemaParticle expresses an unbounded maximum, so the XSD
            ' wildcard may repeat any number of times.
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            ' MinOccurs 1 makes the diffgram element required, after any number of inline schema
            ' elements.
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            ' The fixed namespace attribute comes from a fresh DataSetOT, so it always equals the
            ' value set in InitClass.
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            ' The fixed tableTypeName attribute carries this class's name,
            ' V_OTActividadesDataTable.
            attribute2.FixedValue = "V_OTActividadesDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            ' Duplicate check as in GetTypedDataSetSchema: the dataset schema is added to xs only
            ' if no byte-identical schema already exists under its target namespace.
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            ' Reached when no identical schema was found, so the whole dataset schema, not just
            ' this table, is added to xs.
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class V_OTBusArticulosDataTable
        Inherits Global.System.Data.TypedTableBase(Of V_OTBusArticulosRow)
        
        ''' <summary>
        ''' Column fields for V_OTBusArticulos, set by InitClass and re-bound by name in InitVars.
        ''' V_OTBusArticulosRow reads through them.
        ''' </summary>
        Private columnFecha As Global.System.Data.DataColumn
        
        Private columnPlaca As Global.System.Data.DataColumn
        
        Private columnRepuestos As Global.System.Data.DataColumn
        
        Private columnCant As Global.System.Data.DataColumn
        
        Private columnPrecio As Global.System.Data.DataColumn
        
        Private columnImporte As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            ' The table is named "V_OTBusArticulos" before InitClass. This is the name the
            ' dataset's InitVars and the XML wrapping code look up.
            Me.TableName = "V_OTBusArticulos"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            ' As in the other tables, the locale is overridden only when its name differs from the
            ' owning DataSet's locale name.
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            ' The base restores the data, and InitVars binds Fecha, Placa, Repuestos, Cant, Precio
            ' and Importe to the restored columns.
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property FechaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFecha
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PlacaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPlaca
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property RepuestosColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRepuestos
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CantColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCant
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PrecioColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPrecio
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ImporteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnImporte
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                ' Includes rows marked Deleted but not yet accepted, since it counts Rows
                ' directly.
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As V_OTBusArticulosRow
            Get
                ' Positional access. An index outside 0 to Count minus 1 throws from Rows.
                Return CType(Me.Rows(index),V_OTBusArticulosRow)
            End Get
        End Property
        
        ''' <summary>
        ''' Typed row events, raised by the OnRow overrides after the matching base events.
        ''' </summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event V_OTBusArticulosRowChanging As V_OTBusArticulosRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event V_OTBusArticulosRowChanged As V_OTBusArticulosRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event V_OTBusArticulosRowDeleting As V_OTBusArticulosRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event V_OTBusArticulosRowDeleted As V_OTBusArticulosRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddV_OTBusArticulosRow(ByVal row As V_OTBusArticulosRow)
            ' Adds a row made by NewV_OTBusArticulosRow. Rows.Add refuses a row that already
            ' belongs to a table.
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddV_OTBusArticulosRow(ByVal Fecha As Date, ByVal Placa As String, ByVal Repuestos As String, ByVal Cant As Decimal, ByVal Precio As Decimal, ByVal Importe As Decimal) As V_OTBusArticulosRow
            Dim rowV_OTBusArticulosRow As V_OTBusArticulosRow = CType(Me.NewRow,V_OTBusArticulosRow)
            ' Positional order: Fecha, Placa, Repuestos, Cant, Precio, Importe. Importe is
            ' whatever the caller passes; nothing here derives it from Cant and Precio.
            Dim columnValuesArray() As Object = New Object() {Fecha, Placa, Repuestos, Cant, Precio, Importe}
            rowV_OTBusArticulosRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowV_OTBusArticulosRow)
            Return rowV_OTBusArticulosRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            ' InitVars makes the clone's column fields refer to the clone's columns, not this
            ' table's.
            Dim cln As V_OTBusArticulosDataTable = CType(MyBase.Clone,V_OTBusArticulosDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            ' Gives base copy operations an instance of this typed class.
            Return New V_OTBusArticulosDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            ' Name lookups. A column absent from merged or deserialized data leaves its field
            ' Nothing.
            Me.columnFecha = MyBase.Columns("Fecha")
            Me.columnPlaca = MyBase.Columns("Placa")
            Me.columnRepuestos = MyBase.Columns("Repuestos")
            Me.columnCant = MyBase.Columns("Cant")
            Me.columnPrecio = MyBase.Columns("Precio")
            Me.columnImporte = MyBase.Columns("Importe")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            ' Fecha is a Date column; Cant, Precio and Importe below are Decimal. None of them has
            ' a default value or an expression.
            Me.columnFecha = New Global.System.Data.DataColumn("Fecha", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFecha)
            Me.columnPlaca = New Global.System.Data.DataColumn("Placa", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPlaca)
            Me.columnRepuestos = New Global.System.Data.DataColumn("Repuestos", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRepuestos)
            Me.columnCant = New Global.System.Data.DataColumn("Cant", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCant)
            Me.columnPrecio = New Global.System.Data.DataColumn("Precio", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPrecio)
            Me.columnImporte = New Global.System.Data.DataColumn("Importe", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnImporte)
            ' Placa is capped at 10 characters and Repuestos at 150. A longer string is rejected
            ' on assignment, for example an 11-character Placa.
            Me.columnPlaca.MaxLength = 10
            Me.columnRepuestos.MaxLength = 150
            ' Importe is the read-only column in this table.
            Me.columnImporte.ReadOnly = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewV_OTBusArticulosRow() As V_OTBusArticulosRow
            ' Detached new row; it joins the table only through AddV_OTBusArticulosRow or
            ' Rows.Add.
            Return CType(Me.NewRow,V_OTBusArticulosRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            ' Ensures every row created by this table is a V_OTBusArticulosRow, which the casts in
            ' Item and the events depend on.
            Return New V_OTBusArticulosRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            ' Row type reported to the base, matching NewRowFromBuilder.
            Return GetType(V_OTBusArticulosRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.V_OTBusArticulosRowChangedEvent) Is Nothing) Then
                ' Base RowChanged first, then the typed event, and only when a handler is
                ' attached.
                RaiseEvent V_OTBusArticulosRowChanged(Me, New V_OTBusArticulosRowChangeEvent(CType(e.Row,V_OTBusArticulosRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.V_OTBusArticulosRowChangingEvent) Is Nothing) Then
                ' Typed changing event. A handler can still inspect the row before the change is
                ' committed.
                RaiseEvent V_OTBusArticulosRowChanging(Me, New V_OTBusArticulosRowChangeEvent(CType(e.Row,V_OTBusArticulosRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.V_OTBusArticulosRowDeletedEvent) Is Nothing) Then
                ' Typed deleted event, raised after the base deleted event.
                RaiseEvent V_OTBusArticulosRowDeleted(Me, New V_OTBusArticulosRowChangeEvent(CType(e.Row,V_OTBusArticulosRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.V_OTBusArticulosRowDeletingEvent) Is Nothing) Then
                ' Typed deleting event, raised while the row still holds its current values.
                RaiseEvent V_OTBusArticulosRowDeleting(Me, New V_OTBusArticulosRowChangeEvent(CType(e.Row,V_OTBusArticulosRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveV_OTBusArticulosRow(ByVal row As V_OTBusArticulosRow)
            ' Removes the row outright instead of marking it Deleted.
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            ' Same schema-provider layout as the other tables, differing only in the fixed
            ' tableTypeName value.
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As DataSetOT = New DataSetOT()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            ' The fixed tableTypeName attribute names this class, V_OTBusArticulosDataTable.
            attribute2.FixedValue = "V_OTBusArticulosDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            ' Registers the dataset schema once, comparing serialized bytes with any schema
            ' already under the same namespace.
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            ' No byte-identical schema was present, so the dataset schema is added.
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class V_OTServiciosDataTable
        Inherits Global.System.Data.TypedTableBase(Of V_OTServiciosRow)
        
        ''' <summary>
        ''' Column fields for V_OTServicios. Pedido's field also serves as the key column of the
        ''' primary-key constraint built in InitClass.
        ''' </summary>
        Private columnNroOt As Global.System.Data.DataColumn
        
        Private columnFecha As Global.System.Data.DataColumn
        
        Private columnPlaca As Global.System.Data.DataColumn
        
        Private columnPedido As Global.System.Data.DataColumn
        
        Private columnCliente As Global.System.Data.DataColumn
        
        Private columnServicio As Global.System.Data.DataColumn
        
        Private columnImporte As Global.System.Data.DataColumn
        
        Private columnPrecio As Global.System.Data.DataColumn
        
        Private columnCantidad As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            ' The table is named "V_OTServicios" before InitClass, matching the name the dataset
            ' looks up.
            Me.TableName = "V_OTServicios"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            ' Copy constructor for a parsed untyped table. The primary key and columns are not
            ' created here but arrive with the schema during Merge.
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            ' The base restores columns, constraints and rows; InitVars binds the nine column
            ' fields.
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property NroOtColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNroOt
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property FechaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFecha
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PlacaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPlaca
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PedidoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPedido
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ClienteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCliente
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ServicioColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnServicio
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ImporteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnImporte
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PrecioColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPrecio
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CantidadColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCantidad
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                ' Counts all entries of Rows, deleted-but-pending rows included.
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As V_OTServiciosRow
            Get
                ' Positional access with a cast that relies on NewRowFromBuilder.
                Return CType(Me.Rows(index),V_OTServiciosRow)
            End Get
        End Property
        
        ''' <summary>
        ''' Typed row events of V_OTServicios, raised by the OnRow overrides below.
        ''' </summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event V_OTServiciosRowChanging As V_OTServiciosRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event V_OTServiciosRowChanged As V_OTServiciosRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event V_OTServiciosRowDeleting As V_OTServiciosRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event V_OTServiciosRowDeleted As V_OTServiciosRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddV_OTServiciosRow(ByVal row As V_OTServiciosRow)
            ' Adds an existing typed row. The primary key on Pedido rejects it if another row
            ' already has the same Pedido.
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddV_OTServiciosRow(ByVal NroOt As Integer, ByVal Fecha As Date, ByVal Placa As String, ByVal Pedido As Integer, ByVal Cliente As String, ByVal Servicio As String, ByVal Importe As Decimal, ByVal Precio As Decimal, ByVal Cantidad As Decimal) As V_OTServiciosRow
            Dim rowV_OTServiciosRow As V_OTServiciosRow = CType(Me.NewRow,V_OTServiciosRow)
            ' Order must match InitClass: NroOt, Fecha, Placa, Pedido, Cliente, Servicio, Importe,
            ' Precio, Cantidad. Importe is taken as given and is not computed from Precio and
            ' Cantidad.
            Dim columnValuesArray() As Object = New Object() {NroOt, Fecha, Placa, Pedido, Cliente, Servicio, Importe, Precio, Cantidad}
            rowV_OTServiciosRow.ItemArray = columnValuesArray
            ' Adding checks the Pedido key: for example, a second row with Pedido 42 fails while a
            ' row with Pedido 42 is already present.
            Me.Rows.Add(rowV_OTServiciosRow)
            Return rowV_OTServiciosRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindByPedido(ByVal Pedido As Integer) As V_OTServiciosRow
            ' Rows.Find searches by primary key, which exists because InitClass marks the Pedido
            ' constraint as primary. It returns the row whose Pedido equals the argument, or
            ' Nothing when none does.
            Return CType(Me.Rows.Find(New Object() {Pedido}),V_OTServiciosRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            ' Cloning copies the schema, including the Pedido key, so FindByPedido also works on
            ' the clone after InitVars.
            Dim cln As V_OTServiciosDataTable = CType(MyBase.Clone,V_OTServiciosDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            ' Lets base copy operations build this typed class, keeping FindByPedido and the typed
            ' rows available on copies.
            Return New V_OTServiciosDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            ' Re-binds all nine column fields by name after a clone, merge or deserialization.
            Me.columnNroOt = MyBase.Columns("NroOt")
            Me.columnFecha = MyBase.Columns("Fecha")
            Me.columnPlaca = MyBase.Columns("Placa")
            Me.columnPedido = MyBase.Columns("Pedido")
            Me.columnCliente = MyBase.Columns("Cliente")
            Me.columnServicio = MyBase.Columns("Servicio")
            Me.columnImporte = MyBase.Columns("Importe")
            Me.columnPrecio = MyBase.Columns("Precio")
            Me.columnCantidad = MyBase.Columns("Cantidad")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            ' Column order here fixes the positional order of AddV_OTServiciosRow. NroOt and
            ' Pedido are Integer, Fecha is Date, and Importe, Precio and Cantidad are Decimal.
            Me.columnNroOt = New Global.System.Data.DataColumn("NroOt", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNroOt)
            Me.columnFecha = New Global.System.Data.DataColumn("Fecha", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFecha)
            Me.columnPlaca = New Global.System.Data.DataColumn("Placa", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPlaca)
            Me.columnPedido = New Global.System.Data.DataColumn("Pedido", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPedido)
            Me.columnCliente = New Global.System.Data.DataColumn("Cliente", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCliente)
            Me.columnServicio = New Global.System.Data.DataColumn("Servicio", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnServicio)
            Me.columnImporte = New Global.System.Data.DataColumn("Importe", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnImporte)
            Me.columnPrecio = New Global.System.Data.DataColumn("Precio", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPrecio)
            Me.columnCantidad = New Global.System.Data.DataColumn("Cantidad", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCantidad)
            ' The True argument makes this unique constraint on Pedido the table's primary key,
            ' which is what Rows.Find in FindByPedido requires. With EnforceConstraints on, a
            ' duplicate Pedido is refused.
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnPedido}, true))
            ' NroOt and, below, Importe are read-only in this table.
            Me.columnNroOt.ReadOnly = true
            ' Placa is capped at 10 characters, as in V_OTBusArticulos.
            Me.columnPlaca.MaxLength = 10
            ' Pedido must always hold a value, so a row left without one cannot be added. This is
            ' also why the Pedido getter has no DBNull handling.
            Me.columnPedido.AllowDBNull = false
            Me.columnPedido.Unique = true
            ' Cliente is capped at 25 characters and Servicio at 150. A longer value is rejected
            ' on assignment.
            Me.columnCliente.MaxLength = 25
            Me.columnServicio.MaxLength = 150
            Me.columnImporte.ReadOnly = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewV_OTServiciosRow() As V_OTServiciosRow
            ' Detached new row. Pedido must be set before the row is added, since the column
            ' disallows DBNull.
            Return CType(Me.NewRow,V_OTServiciosRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            ' Every row this table creates is a V_OTServiciosRow, which Item, FindByPedido and the
            ' events cast to.
            Return New V_OTServiciosRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            ' Row type reported to the base, in line with NewRowFromBuilder.
            Return GetType(V_OTServiciosRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.V_OTServiciosRowChangedEvent) Is Nothing) Then
                ' Base event first, then the typed event if a handler exists.
                RaiseEvent V_OTServiciosRowChanged(Me, New V_OTServiciosRowChangeEvent(CType(e.Row,V_OTServiciosRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.V_OTServiciosRowChangingEvent) Is Nothing) Then
                ' Typed changing event, raised before the change is committed.
                RaiseEvent V_OTServiciosRowChanging(Me, New V_OTServiciosRowChangeEvent(CType(e.Row,V_OTServiciosRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.V_OTServiciosRowDeletedEvent) Is Nothing) Then
                ' Typed deleted event, following the base event.
                RaiseEvent V_OTServiciosRowDeleted(Me, New V_OTServiciosRowChangeEvent(CType(e.Row,V_OTServiciosRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.V_OTServiciosRowDeletingEvent) Is Nothing) Then
                ' Typed deleting event, raised while the row's values can still be read.
                RaiseEvent V_OTServiciosRowDeleting(Me, New V_OTServiciosRowChangeEvent(CType(e.Row,V_OTServiciosRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveV_OTServiciosRow(ByVal row As V_OTServiciosRow)
            ' Removes the row entirely; its Pedido becomes free for another row at once.
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            ' Schema provider for this table: the same wildcard and diffgram layout as the other
            ' tables, with tableTypeName fixed to this class.
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As DataSetOT = New DataSetOT()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            ' The fixed tableTypeName attribute names this class, V_OTServiciosDataTable.
            attribute2.FixedValue = "V_OTServiciosDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            ' Skips registration when xs already holds a byte-identical copy of the dataset
            ' schema.
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            ' Reached when no identical schema was found, so the dataset schema is registered in
            ' xs.
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class V_OTActividadesRow
        Inherits Global.System.Data.DataRow
        
        ''' <summary>
        ''' The owning table, cast once in the constructor. Every property uses it to reach the
        ''' column objects it reads and writes.
        ''' </summary>
        Private tableV_OTActividades As V_OTActividadesDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            ' Me.Table is available only after MyBase.New has taken it from the builder. The cast
            ' cannot fail, because only V_OTActividadesDataTable creates this row type.
            Me.tableV_OTActividades = CType(Me.Table,V_OTActividadesDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TipoPlan() As String
            Get
                Try 
                    ' A DBNull cell cannot be cast to String, so the InvalidCastException is
                    ' rethrown as a StrongTypingException naming the column. Calling
                    ' IsTipoPlanNull first avoids the exception.
                    Return CType(Me(Me.tableV_OTActividades.TipoPlanColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TipoPlan' in table 'V_OTActividades' is DBNull.", e)
                End Try
            End Get
            Set
                ' Writes through the DataRow indexer, which applies the 15-character MaxLength and
                ' raises the table's changing and changed events.
                Me(Me.tableV_OTActividades.TipoPlanColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Area() As String
            Get
                Try 
                    ' Same DBNull handling as TipoPlan, for Area.
                    Return CType(Me(Me.tableV_OTActividades.AreaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Area' in table 'V_OTActividades' is DBNull.", e)
                End Try
            End Get
            Set
                ' Area values longer than 35 characters are refused by the column's MaxLength.
                Me(Me.tableV_OTActividades.AreaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Actividad() As String
            Get
                Try 
                    ' Returns Actividad, or throws StrongTypingException when the cell holds
                    ' DBNull.
                    Return CType(Me(Me.tableV_OTActividades.ActividadColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Actividad' in table 'V_OTActividades' is DBNull.", e)
                End Try
            End Get
            Set
                ' Actividad accepts up to 150 characters.
                Me(Me.tableV_OTActividades.ActividadColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Sistema() As String
            Get
                Try 
                    ' Returns Sistema, converting a DBNull read into StrongTypingException.
                    Return CType(Me(Me.tableV_OTActividades.SistemaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Sistema' in table 'V_OTActividades' is DBNull.", e)
                End Try
            End Get
            Set
                ' Sistema values are limited to 50 characters by its column.
                Me(Me.tableV_OTActividades.SistemaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DifTiempo() As Decimal
            Get
                Try 
                    ' Unboxes the Decimal. A DBNull cell fails the cast and is reported as
                    ' StrongTypingException; use IsDifTiempoNull first.
                    Return CType(Me(Me.tableV_OTActividades.DifTiempoColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DifTiempo' in table 'V_OTActividades' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableV_OTActividades.DifTiempoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Tiempo_Ejec() As Integer
            Get
                Try 
                    ' Integer read of Tiempo_Ejec with the same DBNull-to-StrongTypingException
                    ' conversion.
                    Return CType(Me(Me.tableV_OTActividades.Tiempo_EjecColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Tiempo_Ejec' in table 'V_OTActividades' is DBNull.", e)
                End Try
            End Get
            Set
                ' The value is stored as an Integer, matching the column type set in InitClass.
                Me(Me.tableV_OTActividades.Tiempo_EjecColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TiempoEstimado() As Decimal
            Get
                Try 
                    ' Decimal read of TiempoEstimado. A DBNull cell raises StrongTypingException.
                    Return CType(Me(Me.tableV_OTActividades.TiempoEstimadoColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TiempoEstimado' in table 'V_OTActividades' is DBNull.", e)
                End Try
            End Get
            Set
                ' Stores a Decimal through the row indexer, raising the table's change events.
                Me(Me.tableV_OTActividades.TiempoEstimadoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsTipoPlanNull() As Boolean
            ' The check to make before reading TipoPlan, whose getter throws on DBNull.
            Return Me.IsNull(Me.tableV_OTActividades.TipoPlanColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetTipoPlanNull()
            ' Stores DBNull rather than Nothing. Afterwards IsTipoPlanNull returns True and the
            ' TipoPlan getter throws.
            Me(Me.tableV_OTActividades.TipoPlanColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsAreaNull() As Boolean
            ' True when Area holds DBNull.
            Return Me.IsNull(Me.tableV_OTActividades.AreaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetAreaNull()
            ' Clears Area to DBNull.
            Me(Me.tableV_OTActividades.AreaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsActividadNull() As Boolean
            ' True when Actividad holds DBNull.
            Return Me.IsNull(Me.tableV_OTActividades.ActividadColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetActividadNull()
            ' Clears Actividad to DBNull.
            Me(Me.tableV_OTActividades.ActividadColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsSistemaNull() As Boolean
            ' True when Sistema holds DBNull.
            Return Me.IsNull(Me.tableV_OTActividades.SistemaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetSistemaNull()
            ' Clears Sistema to DBNull.
            Me(Me.tableV_OTActividades.SistemaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsDifTiempoNull() As Boolean
            ' True when DifTiempo holds DBNull, in which case its getter would throw.
            Return Me.IsNull(Me.tableV_OTActividades.DifTiempoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetDifTiempoNull()
            Me(Me.tableV_OTActividades.DifTiempoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsTiempo_EjecNull() As Boolean
            ' True when Tiempo_Ejec holds DBNull.
            Return Me.IsNull(Me.tableV_OTActividades.Tiempo_EjecColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetTiempo_EjecNull()
            ' Clears Tiempo_Ejec to DBNull.
            Me(Me.tableV_OTActividades.Tiempo_EjecColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsTiempoEstimadoNull() As Boolean
            ' True when TiempoEstimado holds DBNull.
            Return Me.IsNull(Me.tableV_OTActividades.TiempoEstimadoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetTiempoEstimadoNull()
            ' Clears TiempoEstimado to DBNull; its getter throws afterwards.
            Me(Me.tableV_OTActividades.TiempoEstimadoColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class V_OTBusArticulosRow
        Inherits Global.System.Data.DataRow
        
        ''' <summary>
        ''' Owning table, used to reach the column objects of V_OTBusArticulos.
        ''' </summary>
        Private tableV_OTBusArticulos As V_OTBusArticulosDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            ' The cast follows MyBase.New, which attaches the row to the table that built it.
            Me.tableV_OTBusArticulos = CType(Me.Table,V_OTBusArticulosDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Fecha() As Date
            Get
                Try 
                    ' Date read; a DBNull Fecha is reported as StrongTypingException.
                    Return CType(Me(Me.tableV_OTBusArticulos.FechaColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Fecha' in table 'V_OTBusArticulos' is DBNull.", e)
                End Try
            End Get
            Set
                ' Stores the Date through the row indexer.
                Me(Me.tableV_OTBusArticulos.FechaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Placa() As String
            Get
                Try 
                    ' String read of Placa with DBNull converted to StrongTypingException.
                    Return CType(Me(Me.tableV_OTBusArticulos.PlacaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Placa' in table 'V_OTBusArticulos' is DBNull.", e)
                End Try
            End Get
            Set
                ' Placa values over 10 characters are refused by the column's MaxLength.
                Me(Me.tableV_OTBusArticulos.PlacaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Repuestos() As String
            Get
                Try 
                    ' Returns Repuestos, or throws StrongTypingException for DBNull.
                    Return CType(Me(Me.tableV_OTBusArticulos.RepuestosColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Repuestos' in table 'V_OTBusArticulos' is DBNull.", e)
                End Try
            End Get
            Set
                ' Repuestos accepts up to 150 characters.
                Me(Me.tableV_OTBusArticulos.RepuestosColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Cant() As Decimal
            Get
                Try 
                    ' Decimal read of Cant with the usual DBNull handling.
                    Return CType(Me(Me.tableV_OTBusArticulos.CantColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Cant' in table 'V_OTBusArticulos' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableV_OTBusArticulos.CantColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Precio() As Decimal
            Get
                Try 
                    ' Decimal read of Precio with the usual DBNull handling.
                    Return CType(Me(Me.tableV_OTBusArticulos.PrecioColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Precio' in table 'V_OTBusArticulos' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableV_OTBusArticulos.PrecioColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Importe() As Decimal
            Get
                Try 
                    ' Decimal read of Importe. The value is whatever was stored and is not
                    ' recomputed from Cant and Precio.
                    Return CType(Me(Me.tableV_OTBusArticulos.ImporteColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Importe' in table 'V_OTBusArticulos' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableV_OTBusArticulos.ImporteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsFechaNull() As Boolean
            ' True when Fecha holds DBNull; check before reading Fecha.
            Return Me.IsNull(Me.tableV_OTBusArticulos.FechaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetFechaNull()
            ' Clears Fecha to DBNull.
            Me(Me.tableV_OTBusArticulos.FechaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPlacaNull() As Boolean
            ' True when Placa holds DBNull.
            Return Me.IsNull(Me.tableV_OTBusArticulos.PlacaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetPlacaNull()
            Me(Me.tableV_OTBusArticulos.PlacaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsRepuestosNull() As Boolean
            ' True when Repuestos holds DBNull.
            Return Me.IsNull(Me.tableV_OTBusArticulos.RepuestosColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetRepuestosNull()
            Me(Me.tableV_OTBusArticulos.RepuestosColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsCantNull() As Boolean
            ' True when Cant holds DBNull.
            Return Me.IsNull(Me.tableV_OTBusArticulos.CantColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetCantNull()
            Me(Me.tableV_OTBusArticulos.CantColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPrecioNull() As Boolean
            ' True when Precio holds DBNull.
            Return Me.IsNull(Me.tableV_OTBusArticulos.PrecioColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetPrecioNull()
            Me(Me.tableV_OTBusArticulos.PrecioColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsImporteNull() As Boolean
            ' True when Importe holds DBNull.
            Return Me.IsNull(Me.tableV_OTBusArticulos.ImporteColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetImporteNull()
            ' Clears Importe to DBNull.
            Me(Me.tableV_OTBusArticulos.ImporteColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class V_OTServiciosRow
        Inherits Global.System.Data.DataRow
        
        ''' <summary>
        ''' Owning table, giving access to the V_OTServicios columns, Pedido included.
        ''' </summary>
        Private tableV_OTServicios As V_OTServiciosDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            ' The cast happens after MyBase.New, which supplies Me.Table from the builder.
            Me.tableV_OTServicios = CType(Me.Table,V_OTServiciosDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NroOt() As Integer
            Get
                Try 
                    ' Integer read of NroOt; a DBNull cell is reported as StrongTypingException.
                    Return CType(Me(Me.tableV_OTServicios.NroOtColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NroOt' in table 'V_OTServicios' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableV_OTServicios.NroOtColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Fecha() As Date
            Get
                Try 
                    ' Date read of Fecha with the usual DBNull handling.
                    Return CType(Me(Me.tableV_OTServicios.FechaColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Fecha' in table 'V_OTServicios' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableV_OTServicios.FechaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Placa() As String
            Get
                Try 
                    ' String read of Placa with the usual DBNull handling.
                    Return CType(Me(Me.tableV_OTServicios.PlacaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Placa' in table 'V_OTServicios' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableV_OTServicios.PlacaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Pedido() As Integer
            Get
                ' Unlike the other getters, this one has no Try block, relying on the column's
                ' AllowDBNull False. A DBNull value, as in a new row before Pedido is set,
                ' surfaces here as a plain InvalidCastException.
                Return CType(Me(Me.tableV_OTServicios.PedidoColumn),Integer)
            End Get
            Set
                ' Pedido is the primary key, so assigning a value that another row in the table
                ' already has is refused while constraints are enforced.
                Me(Me.tableV_OTServicios.PedidoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Cliente() As String
            Get
                Try 
                    ' Returns Cliente, or throws StrongTypingException for DBNull.
                    Return CType(Me(Me.tableV_OTServicios.ClienteColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Cliente' in table 'V_OTServicios' is DBNull.", e)
                End Try
            End Get
            Set
                ' Cliente is limited to 25 characters.
                Me(Me.tableV_OTServicios.ClienteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Servicio() As String
            Get
                Try 
                    ' Returns Servicio, or throws StrongTypingException for DBNull.
                    Return CType(Me(Me.tableV_OTServicios.ServicioColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Servicio' in table 'V_OTServicios' is DBNull.", e)
                End Try
            End Get
            Set
                ' Servicio is limited to 150 characters.
                Me(Me.tableV_OTServicios.ServicioColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Importe() As Decimal
            Get
                Try 
                    ' Decimal read of Importe with the usual DBNull handling.
                    Return CType(Me(Me.tableV_OTServicios.ImporteColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Importe' in table 'V_OTServicios' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableV_OTServicios.ImporteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Precio() As Decimal
            Get
                Try 
                    ' Decimal read of Precio with the usual DBNull handling.
                    Return CType(Me(Me.tableV_OTServicios.PrecioColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Precio' in table 'V_OTServicios' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableV_OTServicios.PrecioColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Cantidad() As Decimal
            Get
                Try 
                    ' Decimal read of Cantidad with the usual DBNull handling.
                    Return CType(Me(Me.tableV_OTServicios.CantidadColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Cantidad' in table 'V_OTServicios' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableV_OTServicios.CantidadColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsNroOtNull() As Boolean
            ' True when NroOt holds DBNull.
            Return Me.IsNull(Me.tableV_OTServicios.NroOtColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetNroOtNull()
            Me(Me.tableV_OTServicios.NroOtColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsFechaNull() As Boolean
            ' True when Fecha holds DBNull.
            Return Me.IsNull(Me.tableV_OTServicios.FechaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetFechaNull()
            Me(Me.tableV_OTServicios.FechaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPlacaNull() As Boolean
            ' True when Placa holds DBNull.
            Return Me.IsNull(Me.tableV_OTServicios.PlacaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetPlacaNull()
            Me(Me.tableV_OTServicios.PlacaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsClienteNull() As Boolean
            ' True when Cliente holds DBNull.
            Return Me.IsNull(Me.tableV_OTServicios.ClienteColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetClienteNull()
            Me(Me.tableV_OTServicios.ClienteColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsServicioNull() As Boolean
            ' True when Servicio holds DBNull.
            Return Me.IsNull(Me.tableV_OTServicios.ServicioColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetServicioNull()
            Me(Me.tableV_OTServicios.ServicioColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsImporteNull() As Boolean
            ' True when Importe holds DBNull.
            Return Me.IsNull(Me.tableV_OTServicios.ImporteColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetImporteNull()
            Me(Me.tableV_OTServicios.ImporteColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPrecioNull() As Boolean
            ' True when Precio holds DBNull.
            Return Me.IsNull(Me.tableV_OTServicios.PrecioColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetPrecioNull()
            Me(Me.tableV_OTServicios.PrecioColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsCantidadNull() As Boolean
            ' True when Cantidad holds DBNull.
            Return Me.IsNull(Me.tableV_OTServicios.CantidadColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetCantidadNull()
            ' Clears Cantidad to DBNull; its getter throws afterwards.
            Me(Me.tableV_OTServicios.CantidadColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Class V_OTActividadesRowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' The row the event is about: the same object as the base event's row, cast to the typed
        ''' class by the raising table.
        ''' </summary>
        Private eventRow As V_OTActividadesRow
        
        ''' <summary>
        ''' Which change occurred, copied from the base event's Action, such as Add, Change or
        ''' Delete.
        ''' </summary>
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New(ByVal row As V_OTActividadesRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            ' Both values are stored as given and exposed read-only, so handlers cannot swap the
            ' row or action.
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Row() As V_OTActividadesRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Class V_OTBusArticulosRowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' The typed row that triggered the V_OTBusArticulos event.
        ''' </summary>
        Private eventRow As V_OTBusArticulosRow
        
        ''' <summary>
        ''' The DataRowAction passed on from the base event.
        ''' </summary>
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New(ByVal row As V_OTBusArticulosRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            ' Stores the row and action unchanged for the read-only properties.
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Row() As V_OTBusArticulosRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Class V_OTServiciosRowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' The typed row that triggered the V_OTServicios event.
        ''' </summary>
        Private eventRow As V_OTServiciosRow
        
        ''' <summary>
        ''' The DataRowAction passed on from the base event.
        ''' </summary>
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New(ByVal row As V_OTServiciosRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            ' Stores the row and action unchanged for the read-only properties.
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Row() As V_OTServiciosRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
End Class
