' Holds records of security types in one in-memory table with ten typed columns, inside a DataSet
' that can be bound, serialized and described in XML Schema. The outer set owns one instance of
' the nested table class and keeps a cached reference to it. The table caches its DataColumn
' objects, and each typed row reads and writes through those cached columns. Whenever cloning,
' deserialization or XML reading rebuilds the tables, InitVars must run afterwards to rebind the
' cached references; otherwise the typed properties point at stale or missing objects. Row changes
' in the base DataTable are passed on as typed events that carry the typed row.
Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("dsSecTypes"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet"),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
Public Class dsSecTypes
    Inherits Global.System.Data.DataSet
    
    ''' <summary>
    ''' Cached reference to the one table in the base Tables collection. InitVars rebinds it, and it
    ''' becomes Nothing once that table has been removed.
    ''' </summary>
    Private tabletblSecurityTypes As tblSecurityTypesDataTable
    
    ''' <summary>
    ''' Backing value for the SchemaSerializationMode override. InitClass and Clone both use it, and
    ''' it starts as IncludeSchema.
    ''' </summary>
    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub New()
        MyBase.New
        ' BeginInit and EndInit bracket the schema build. The removal handlers are attached before
        ' EndInit, so any later removal of a table or relation refreshes the cached table field.
        Me.BeginInit
        Me.InitClass
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        ' The final False asks the base class not to build the schema itself, because this
        ' constructor decides below how to rebuild it.
        MyBase.New(info, context, false)
        ' A binary payload already has its tables restored by the base class, so only the cached
        ' field is rebound. Passing False skips the table's own InitVars, which the table's
        ' serialization constructor has already run.
        If (Me.IsBinarySerialized(info, context) = true) Then
            Me.InitVars(false)
            Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
            Return
        End If
        ' On the XML path the schema text is read from the "XmlSchema" entry of the serialization
        ' info.
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)),String)
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            ' The schema is first parsed into a plain DataSet. A typed table is then built from
            ' the matching plain table and added before Merge, so Merge fills the typed table
            ' instead of adding an untyped one. That copied table starts with no columns;
            ' MissingSchemaAction.Add lets Merge add them, and InitVars then binds the column
            ' fields.
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            If (Not (ds.Tables("tblSecurityTypes")) Is Nothing) Then
                MyBase.Tables.Add(New tblSecurityTypesDataTable(ds.Tables("tblSecurityTypes")))
            End If
            ' Set-level properties are taken from the parsed copy so that this instance matches
            ' the serialized one in name, prefix, namespace, locale, case sensitivity and
            ' constraint checking.
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
        End If
        ' Rows are restored only after the schema is in place, because GetSerializationData loads
        ' data into the tables that already exist.
        Me.GetSerializationData(info, context)
        ' From here on, removing a table or relation runs InitVars. That call resets the cached
        ' field to Nothing when the table is gone.
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property tblSecurityTypes() As tblSecurityTypesDataTable
        Get
            ' Returns the cached field rather than looking the table up by name, so the result
            ' reflects the most recent InitVars call.
            Return Me.tabletblSecurityTypes
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.BrowsableAttribute(true),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Visible)>  _
    Public Overrides Property SchemaSerializationMode() As Global.System.Data.SchemaSerializationMode
        Get
            Return Me._schemaSerializationMode
        End Get
        Set
            Me._schemaSerializationMode = value
        End Set
    End Property
    
    ''' <summary>
    ''' Shadows the base property only to hide it from designer serialization; it returns the same
    ''' base collection. Relations below works the same way.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Tables() As Global.System.Data.DataTableCollection
        Get
            Return MyBase.Tables
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Relations() As Global.System.Data.DataRelationCollection
        Get
            Return MyBase.Relations
        End Get
    End Property
    
    ''' <summary>
    ''' Rebuilds the fixed schema through the same InitClass path the public constructor uses, when
    ''' the base class asks the derived set to initialise itself.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        ' After the base Clone, InitVars rebinds the clone's cached table field to the clone's own
        ' table. The serialization mode is copied explicitly so the clone keeps this instance's
        ' setting.
        Dim cln As dsSecTypes = CType(MyBase.Clone,dsSecTypes)
        cln.InitVars
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        ' Returning False stops designers from persisting the tables, which InitClass recreates on
        ' construction; relations below are treated the same way.
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        ' When the XML carries its own schema, the set is cleared with Reset and rebuilt through a
        ' plain DataSet in the same order as the deserialization constructor: typed table, then
        ' properties, then Merge, then InitVars. Otherwise the XML is read straight into the
        ' existing typed schema and only the cached references are rebound.
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Me.Reset
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXml(reader)
            If (Not (ds.Tables("tblSecurityTypes")) Is Nothing) Then
                MyBase.Tables.Add(New tblSecurityTypesDataTable(ds.Tables("tblSecurityTypes")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXml(reader)
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        ' Writes the schema to memory, rewinds to position 0 and parses it back. Without the
        ' rewind, XmlSchema.Read would start at the end of the stream and find no content.
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars()
        ' Rebinds both the set's table field and, through the table's InitVars, its column fields.
        Me.InitVars(true)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        ' A lookup by name returns Nothing when no table has that name, for example after removal.
        ' The null check keeps the table's InitVars from being called on Nothing.
        Me.tabletblSecurityTypes = CType(MyBase.Tables("tblSecurityTypes"),tblSecurityTypesDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletblSecurityTypes) Is Nothing) Then
                Me.tabletblSecurityTypes.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        ' Fixed schema: set name, namespace, enforced constraints and schema-inclusive
        ' serialization, then one new typed table whose own constructor builds the columns.
        Me.DataSetName = "dsSecTypes"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/dsSecTypes.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tabletblSecurityTypes = New tblSecurityTypesDataTable()
        MyBase.Tables.Add(Me.tabletblSecurityTypes)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializetblSecurityTypes() As Boolean
        ' ShouldSerialize method for the tblSecurityTypes property. It returns False, so designers
        ' skip persisting the property.
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        ' Reacts only to removals. A table added later under the same name is not picked up until
        ' some other path calls InitVars.
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        ' Builds an element type that accepts any element in the set's namespace. It registers the
        ' set's full schema with xs unless an identical schema is already present there under the
        ' same target namespace.
        Dim ds As dsSecTypes = New dsSecTypes()
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
        Dim any As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
        any.Namespace = ds.Namespace
        sequence.Items.Add(any)
        type.Particle = sequence
        Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
        ' Duplicate check: the new schema and each existing schema for the same target namespace
        ' are written to memory streams. Their bytes are compared only when the two lengths match.
        If xs.Contains(dsSchema.TargetNamespace) Then
            Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
            Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
            Try 
                Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                dsSchema.Write(s1)
                Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                Do While schemas.MoveNext
                    schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                    ' s2 is truncated before each write so that it holds only the schema currently
                    ' being compared.
                    s2.SetLength(0)
                    schema.Write(s2)
                    If (s1.Length = s2.Length) Then
                        s1.Position = 0
                        s2.Position = 0
                        
                        ' Reads both streams in step until s1 ends or a byte differs. Take two
                        ' 120-byte schemas that differ at the 38th byte: the loop stops with
                        ' s1.Position at 38, not 120, so the next schema is tried. If every byte
                        ' matches, Position reaches 120 and the type is returned without adding
                        ' anything.
                        Do While ((s1.Position <> s1.Length)  _
                                    AndAlso (s1.ReadByte = s2.ReadByte))
                            
                            
                        Loop
                        If (s1.Position = s1.Length) Then
                            Return type
                        End If
                    End If
                    
                Loop
            Finally
                ' Both streams are closed even when the method returns early on a match.
                If (Not (s1) Is Nothing) Then
                    s1.Close
                End If
                If (Not (s2) Is Nothing) Then
                    s2.Close
                End If
            End Try
        End If
        ' Reached only when no identical schema was found, so the set's schema is added to xs
        ' before the type is returned.
        xs.Add(dsSchema)
        Return type
    End Function
    
    ''' <summary>
    ''' Signature shared by the four typed row events that the table raises.
    ''' </summary>
    Public Delegate Sub tblSecurityTypesRowChangeEventHandler(ByVal sender As Object, ByVal e As tblSecurityTypesRowChangeEvent)
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class tblSecurityTypesDataTable
        Inherits Global.System.Data.TypedTableBase(Of tblSecurityTypesRow)
        
        ''' <summary>
        ''' The column fields below are filled by InitClass for a new table and rebound by InitVars
        ''' after cloning or deserialization. Every typed row property reads through them.
        ''' </summary>
        Private columnID As Global.System.Data.DataColumn
        
        Private columnTypeName As Global.System.Data.DataColumn
        
        Private columnDefSys As Global.System.Data.DataColumn
        
        Private columnColor As Global.System.Data.DataColumn
        
        Private columnTargetPrice As Global.System.Data.DataColumn
        
        Private columnInterestRate As Global.System.Data.DataColumn
        
        Private columnExpirationDate As Global.System.Data.DataColumn
        
        Private columnPaymentDate As Global.System.Data.DataColumn
        
        Private columnFrequency As Global.System.Data.DataColumn
        
        Private columnAsset As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            ' The name is set before InitClass so that the columns and the key constraint are
            ' built on a table that is already named.
            Me.TableName = "tblSecurityTypes"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            ' Used while rebuilding from a parsed schema. It copies name, prefix and minimum
            ' capacity, but copies case sensitivity, locale and namespace only where they differ
            ' from the source's DataSet, leaving matching values to follow the parent set. The
            ' source must belong to a DataSet, since table.DataSet is read without a check.
            ' InitClass is not called, so the table starts without columns.
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            ' Locales are compared by their string names.
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            ' The base class restores the columns from the serialized data, and InitVars then
            ' binds the column fields to them.
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TypeNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTypeName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DefSysColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDefSys
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ColorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnColor
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TargetPriceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTargetPrice
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property InterestRateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnInterestRate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ExpirationDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnExpirationDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PaymentDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPaymentDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FrequencyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFrequency
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AssetColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAsset
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                ' Counts every entry in Rows, which includes rows marked deleted until their
                ' changes are accepted.
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As tblSecurityTypesRow
            Get
                ' Rows(index) throws for an index outside 0 to Count-1. The cast succeeds because
                ' NewRowFromBuilder makes every row a tblSecurityTypesRow.
                Return CType(Me.Rows(index),tblSecurityTypesRow)
            End Get
        End Property
        
        Public Event tblSecurityTypesRowChanging As tblSecurityTypesRowChangeEventHandler
        
        Public Event tblSecurityTypesRowChanged As tblSecurityTypesRowChangeEventHandler
        
        Public Event tblSecurityTypesRowDeleting As tblSecurityTypesRowChangeEventHandler
        
        Public Event tblSecurityTypesRowDeleted As tblSecurityTypesRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddtblSecurityTypesRow(ByVal row As tblSecurityTypesRow)
            ' The row should come from this table's NewRow and must not already belong to a table.
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddtblSecurityTypesRow(ByVal TypeName As String, ByVal DefSys As Byte, ByVal Color As String, ByVal TargetPrice As Boolean, ByVal InterestRate As Boolean, ByVal ExpirationDate As Boolean, ByVal PaymentDate As Boolean, ByVal Frequency As Boolean, ByVal Asset As Boolean) As tblSecurityTypesRow
            Dim rowtblSecurityTypesRow As tblSecurityTypesRow = CType(Me.NewRow,tblSecurityTypesRow)
            ' Values are assigned by position, so this array must follow the column order set in
            ' InitClass. Nothing in the first slot leaves ID to auto-increment: in a fresh table
            ' the first row gets 1 and the next gets 2. The row is returned so callers can read
            ' the ID it was given.
            Dim columnValuesArray() As Object = New Object() {Nothing, TypeName, DefSys, Color, TargetPrice, InterestRate, ExpirationDate, PaymentDate, Frequency, Asset}
            rowtblSecurityTypesRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowtblSecurityTypesRow)
            Return rowtblSecurityTypesRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByID(ByVal ID As Long) As tblSecurityTypesRow
            ' Searches the primary key set by the constraint in InitClass and returns Nothing when
            ' no row has that ID.
            Return CType(Me.Rows.Find(New Object() {ID}),tblSecurityTypesRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            ' The base Clone builds an empty instance through CreateInstance and copies the
            ' schema. InitVars then binds the clone's column fields to the clone's own columns.
            Dim cln As tblSecurityTypesDataTable = CType(MyBase.Clone,tblSecurityTypesDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            ' The base class calls this whenever it needs an empty table of this type, such as
            ' during Clone.
            Return New tblSecurityTypesDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            ' Each lookup by name returns Nothing for a missing column. If a schema is loaded only
            ' in part, some fields are Nothing and the matching row properties fail.
            Me.columnID = MyBase.Columns("ID")
            Me.columnTypeName = MyBase.Columns("TypeName")
            Me.columnDefSys = MyBase.Columns("DefSys")
            Me.columnColor = MyBase.Columns("Color")
            Me.columnTargetPrice = MyBase.Columns("TargetPrice")
            Me.columnInterestRate = MyBase.Columns("InterestRate")
            Me.columnExpirationDate = MyBase.Columns("ExpirationDate")
            Me.columnPaymentDate = MyBase.Columns("PaymentDate")
            Me.columnFrequency = MyBase.Columns("Frequency")
            Me.columnAsset = MyBase.Columns("Asset")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            ' Columns are added in the order that the value array in AddtblSecurityTypesRow
            ' expects.
            Me.columnID = New Global.System.Data.DataColumn("ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID)
            Me.columnTypeName = New Global.System.Data.DataColumn("TypeName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTypeName)
            Me.columnDefSys = New Global.System.Data.DataColumn("DefSys", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDefSys)
            Me.columnColor = New Global.System.Data.DataColumn("Color", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnColor)
            Me.columnTargetPrice = New Global.System.Data.DataColumn("TargetPrice", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTargetPrice)
            Me.columnInterestRate = New Global.System.Data.DataColumn("InterestRate", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInterestRate)
            Me.columnExpirationDate = New Global.System.Data.DataColumn("ExpirationDate", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExpirationDate)
            Me.columnPaymentDate = New Global.System.Data.DataColumn("PaymentDate", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPaymentDate)
            Me.columnFrequency = New Global.System.Data.DataColumn("Frequency", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFrequency)
            Me.columnAsset = New Global.System.Data.DataColumn("Asset", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAsset)
            ' The True argument makes ID the primary key, which FindByID's Rows.Find needs.
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnID}, true))
            ' ID starts at 1 and, with the default step, rises by one for each new row.
            Me.columnID.AutoIncrement = true
            Me.columnID.AutoIncrementSeed = 1
            Me.columnID.AllowDBNull = false
            Me.columnID.Unique = true
            Me.columnTypeName.AllowDBNull = false
            ' A TypeName longer than 50 characters, or a Color longer than 20, is rejected when
            ' assigned.
            Me.columnTypeName.MaxLength = 50
            Me.columnDefSys.AllowDBNull = false
            ' NewRow fills these defaults: DefSys 0 and the flag columns False.
            Me.columnDefSys.DefaultValue = CType(0,Byte)
            Me.columnColor.MaxLength = 20
            Me.columnTargetPrice.AllowDBNull = false
            Me.columnTargetPrice.DefaultValue = CType(false,Boolean)
            Me.columnInterestRate.AllowDBNull = false
            Me.columnInterestRate.DefaultValue = CType(false,Boolean)
            Me.columnExpirationDate.AllowDBNull = false
            Me.columnExpirationDate.DefaultValue = CType(false,Boolean)
            Me.columnPaymentDate.AllowDBNull = false
            Me.columnPaymentDate.DefaultValue = CType(false,Boolean)
            Me.columnFrequency.AllowDBNull = false
            Me.columnFrequency.DefaultValue = CType(false,Boolean)
            ' Asset rejects DBNull but has no default. A row from NewtblSecurityTypesRow must
            ' therefore have Asset assigned before it is added.
            Me.columnAsset.AllowDBNull = false
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewtblSecurityTypesRow() As tblSecurityTypesRow
            ' The row is detached with defaults filled in. It joins the table only through
            ' AddtblSecurityTypesRow or Rows.Add.
            Return CType(Me.NewRow,tblSecurityTypesRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            ' Makes every row this table creates a tblSecurityTypesRow, which all the row casts in
            ' this class rely on.
            Return New tblSecurityTypesRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(tblSecurityTypesRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' Base handlers run first and the typed event second; the other three overrides keep
            ' the same order.
            MyBase.OnRowChanged(e)
            RaiseEvent tblSecurityTypesRowChanged(Me, New tblSecurityTypesRowChangeEvent(CType(e.Row,tblSecurityTypesRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent tblSecurityTypesRowChanging(Me, New tblSecurityTypesRowChangeEvent(CType(e.Row,tblSecurityTypesRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent tblSecurityTypesRowDeleted(Me, New tblSecurityTypesRowChangeEvent(CType(e.Row,tblSecurityTypesRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent tblSecurityTypesRowDeleting(Me, New tblSecurityTypesRowChangeEvent(CType(e.Row,tblSecurityTypesRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemovetblSecurityTypesRow(ByVal row As tblSecurityTypesRow)
            ' Rows.Remove takes the row out of the collection at once instead of marking it
            ' deleted, so no deleted version remains for later change tracking.
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            ' Describes the table as any number of elements from the XML Schema namespace followed
            ' by exactly one diffgram element, both checked laxly. Fixed attributes name the set's
            ' namespace and the table type. The set's schema is then registered with xs using the
            ' same byte-by-byte duplicate check as GetTypedDataSetSchema.
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As dsSecTypes = New dsSecTypes()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            ' Decimal.MaxValue stands for an unbounded upper limit on repetitions.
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
            attribute2.FixedValue = "tblSecurityTypesDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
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
            ' Reached only when xs holds no byte-identical schema for this namespace.
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class tblSecurityTypesRow
        Inherits Global.System.Data.DataRow
        
        ''' <summary>
        ''' The owning table is cached at construction, so each property reads its column without
        ''' casting Me.Table on every access.
        ''' </summary>
        Private tabletblSecurityTypes As tblSecurityTypesDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabletblSecurityTypes = CType(Me.Table,tblSecurityTypesDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID() As Long
            Get
                ' Apart from Color, every column rejects DBNull, so these plain casts succeed for
                ' rows that satisfy the column rules.
                Return CType(Me(Me.tabletblSecurityTypes.IDColumn),Long)
            End Get
            Set
                Me(Me.tabletblSecurityTypes.IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TypeName() As String
            Get
                Return CType(Me(Me.tabletblSecurityTypes.TypeNameColumn),String)
            End Get
            Set
                Me(Me.tabletblSecurityTypes.TypeNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DefSys() As Byte
            Get
                Return CType(Me(Me.tabletblSecurityTypes.DefSysColumn),Byte)
            End Get
            Set
                Me(Me.tabletblSecurityTypes.DefSysColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Color() As String
            Get
                Try 
                    ' Color allows DBNull. Casting DBNull to String throws InvalidCastException,
                    ' which is rethrown as StrongTypingException; call IsColorNull first to avoid
                    ' it.
                    Return CType(Me(Me.tabletblSecurityTypes.ColorColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Color' in table 'tblSecurityTypes' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSecurityTypes.ColorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TargetPrice() As Boolean
            Get
                Return CType(Me(Me.tabletblSecurityTypes.TargetPriceColumn),Boolean)
            End Get
            Set
                Me(Me.tabletblSecurityTypes.TargetPriceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property InterestRate() As Boolean
            Get
                Return CType(Me(Me.tabletblSecurityTypes.InterestRateColumn),Boolean)
            End Get
            Set
                Me(Me.tabletblSecurityTypes.InterestRateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ExpirationDate() As Boolean
            Get
                Return CType(Me(Me.tabletblSecurityTypes.ExpirationDateColumn),Boolean)
            End Get
            Set
                Me(Me.tabletblSecurityTypes.ExpirationDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PaymentDate() As Boolean
            Get
                Return CType(Me(Me.tabletblSecurityTypes.PaymentDateColumn),Boolean)
            End Get
            Set
                Me(Me.tabletblSecurityTypes.PaymentDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Frequency() As Boolean
            Get
                Return CType(Me(Me.tabletblSecurityTypes.FrequencyColumn),Boolean)
            End Get
            Set
                Me(Me.tabletblSecurityTypes.FrequencyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Asset() As Boolean
            Get
                Return CType(Me(Me.tabletblSecurityTypes.AssetColumn),Boolean)
            End Get
            Set
                Me(Me.tabletblSecurityTypes.AssetColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsColorNull() As Boolean
            Return Me.IsNull(Me.tabletblSecurityTypes.ColorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetColorNull()
            ' Use this, not the Color setter, to store a null Color. IsColorNull then returns
            ' True.
            Me(Me.tabletblSecurityTypes.ColorColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class tblSecurityTypesRowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' The row and action are captured in the constructor and exposed read-only to event
        ''' handlers.
        ''' </summary>
        Private eventRow As tblSecurityTypesRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As tblSecurityTypesRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As tblSecurityTypesRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
End Class
