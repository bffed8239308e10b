' Holds the rows of one table, tblR_FT, in memory as a DataSet subclass and gives typed access to
' its 17 columns. dsR_FT builds the table in InitClass and keeps a reference to it. InitVars
' re-reads that reference after deserialization, cloning, XML reads or removal of a table.
' tblR_FTDataTable defines the columns, makes ID the primary key, and re-raises base row events as
' typed events. tblR_FTRow reads and writes each column through the table's cached column fields,
' and turns a DBNull read into a StrongTypingException. Schema-provider methods let XML
' serialization describe both the set and the table by adding the set's schema to a schema set.
Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("dsR_FT"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Public Class dsR_FT
    Inherits Global.System.Data.DataSet
    
    ''' <summary>
    ''' Cached reference to the only table this set defines. InitClass creates and assigns it, and
    ''' InitVars refreshes it by looking up the name "tblR_FT" in Tables. It is Nothing whenever no
    ''' table of that name is present, for example after the table has been removed or after
    ''' deserializing a schema that lacks it.
    ''' </summary>
    Private tabletblR_FT As tblR_FTDataTable
    
    ''' <summary>
    ''' Backing store for the overridden SchemaSerializationMode property; it starts as
    ''' IncludeSchema, InitClass sets it to IncludeSchema again, and Clone copies it to the new set.
    ''' </summary>
    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
    
    ''' <summary>
    ''' Builds an empty set with the fixed schema; the table is created inside BeginInit/EndInit so
    ''' the base defers initialization work until the whole schema is in place.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        ' One handler serves both the table and relation collections; it is attached only after
        ' InitClass, so adding the table during construction does not invoke SchemaChanged.
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler Me.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit
    End Sub
    
    ''' <summary>
    ''' Deserialization constructor. Passing false to the base means the base does not build the
    ''' schema itself, so each branch below must produce the tables before row data or handlers are
    ''' attached.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context, false)
        ' Binary form: the base has already restored the tables, so only the cached table
        ' reference is picked up; InitVars(false) leaves the table's own column fields as its own
        ' serialization constructor set them.
        If (Me.IsBinarySerialized(info, context) = true) Then
            Me.InitVars(false)
            Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
            Return
        End If
        ' The schema travels as an XML string under the entry "XmlSchema"; both branches below
        ' parse it from that string.
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)),String)
        ' With IncludeSchema, the schema is parsed into a plain DataSet first, so its table can be
        ' re-created here as the typed tblR_FTDataTable rather than as a plain DataTable.
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            ' If the parsed schema has no tblR_FT table, nothing typed is added, and the later
            ' InitVars leaves tabletblR_FT as Nothing.
            If (Not (ds.Tables("tblR_FT")) Is Nothing) Then
                ' The Friend constructor copies only table-level settings, so this typed table
                ' starts with no columns; the Merge below supplies them.
                Me.Tables.Add(New tblR_FTDataTable(ds.Tables("tblR_FT")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            ' Merge with MissingSchemaAction.Add copies into the typed table the columns and
            ' constraints it lacks; false means existing values are not preserved over incoming
            ' ones.
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            ' Runs after Merge, so the cached table reference and, through InitVars(True), the
            ' table's column fields point at the merged columns.
            Me.InitVars
        Else
            ' Without an included schema, the schema string is read straight into this instance
            ' instead of going through a copy.
            Me.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
        End If
        ' Row data is loaded only after a schema exists in either branch, because the rows need
        ' their columns in place.
        Me.GetSerializationData(info, context)
        ' Handlers go on last, so the table additions made while rebuilding the schema above never
        ' reach SchemaChanged.
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler Me.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub
    
    ''' <summary>
    ''' Typed entry point to the table; it returns the cached field, so after a table removal it
    ''' yields Nothing until a table named tblR_FT is present and InitVars runs again.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property tblR_FT() As tblR_FTDataTable
        Get
            Return Me.tabletblR_FT
        End Get
    End Property
    
    ''' <summary>
    ''' The mode is kept in a local field rather than in the base; InitClass sets it, Clone copies
    ''' it, and serialization code reads it through this override.
    ''' </summary>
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
    ''' Shadowed only to carry the Hidden designer attribute; it returns the same base collection,
    ''' so adds and removes here still fire SchemaChanged.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Tables() As Global.System.Data.DataTableCollection
        Get
            Return MyBase.Tables
        End Get
    End Property
    
    ''' <summary>
    ''' Shadowed for the same designer reason as Tables; the relation collection returned is the
    ''' base one, and its handler also refreshes the cached table on removals.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Relations() As Global.System.Data.DataRelationCollection
        Get
            Return MyBase.Relations
        End Get
    End Property
    
    ''' <summary>
    ''' Rebuilds this type's fixed schema through the same InitClass path the public constructor
    ''' uses, bracketed by BeginInit/EndInit.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    ''' <summary>
    ''' The base Clone copies the schema without rows into a new dsR_FT, whose cached table field
    ''' must then be re-pointed at its own table by InitVars. The mode is copied explicitly because
    ''' it lives in a field of this class.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As dsR_FT = CType(MyBase.Clone,dsR_FT)
        cln.InitVars
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function
    
    ''' <summary>
    ''' Returning false keeps designer serialization from writing out table contents; the schema
    ''' comes from InitClass instead.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return false
    End Function
    
    ''' <summary>
    ''' Same as ShouldSerializeTables, for relations; this set defines no relations in InitClass.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return false
    End Function
    
    ''' <summary>
    ''' Reads the set from XML. With an included schema, it uses the same copy-into-typed-table and
    ''' merge sequence as the deserialization constructor; otherwise it reads in place and then
    ''' refreshes the cached fields.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            ' Reset clears the existing tables first. That removal fires SchemaChanged and sets
            ' tabletblR_FT to Nothing until the InitVars at the end of this branch.
            Me.Reset
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet
            ' Reading into a scratch DataSet yields plain tables; only the tblR_FT table is
            ' rebuilt as the typed class below, and any other tables arrive through Merge.
            ds.ReadXml(reader)
            If (Not (ds.Tables("tblR_FT")) Is Nothing) Then
                Me.Tables.Add(New tblR_FTDataTable(ds.Tables("tblR_FT")))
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
            ' The XML is read into the existing typed schema, so InitVars afterwards re-binds the
            ' cached table and its column fields.
            Me.ReadXml(reader)
            Me.InitVars
        End If
    End Sub
    
    ''' <summary>
    ''' Produces the set's schema as an XmlSchema object by writing it out and parsing it back; both
    ''' schema-provider methods below call this to get the schema they add.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        ' The writer leaves the stream positioned at its end; rewinding to 0 lets the reader parse
        ' what was just written instead of seeing an empty stream.
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function
    
    ''' <summary>
    ''' Convenience overload that also refreshes the table's column fields; used after merges,
    ''' reads, clones and table removals.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars()
        Me.InitVars(true)
    End Sub
    
    ''' <summary>
    ''' Looks up the table by name, so it works whether the table came from InitClass,
    ''' deserialization or Merge. Passing false skips refreshing the column fields.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        ' Yields Nothing when no table named tblR_FT exists; a table of that name that is not a
        ' tblR_FTDataTable makes the cast throw InvalidCastException.
        Me.tabletblR_FT = CType(MyBase.Tables("tblR_FT"),tblR_FTDataTable)
        If (initTable = true) Then
            ' Guards the column refresh, because after a removal or a schema without the table the
            ' cached reference is Nothing.
            If (Not (Me.tabletblR_FT) Is Nothing) Then
                Me.tabletblR_FT.InitVars
            End If
        End If
    End Sub
    
    ''' <summary>
    ''' Sets the set-level names and rules, then creates and adds the single typed table; every
    ''' fresh instance and InitializeDerivedDataSet go through here.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "dsR_FT"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/dsR_FT.xsd"
        ' With constraints enforced, the ID uniqueness and non-null rules defined by the table
        ' apply as soon as rows are added.
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        ' The table's own constructor runs its InitClass, so all 17 columns and the ID constraint
        ' exist before the table joins the set.
        Me.tabletblR_FT = New tblR_FTDataTable
        MyBase.Tables.Add(Me.tabletblR_FT)
    End Sub
    
    ''' <summary>
    ''' Keeps designer serialization from writing the table property; the table is always recreated
    ''' by InitClass.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializetblR_FT() As Boolean
        Return false
    End Function
    
    ''' <summary>
    ''' Only removals matter: after any table or relation is removed, InitVars re-reads the cached
    ''' table, which becomes Nothing if tblR_FT itself was removed. Additions are ignored because
    ''' the paths that add tables call InitVars themselves.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub
    
    ''' <summary>
    ''' Schema provider named by XmlSchemaProviderAttribute on the class. It returns a complex type
    ''' holding one wildcard element in the set's namespace, and ensures the set's full schema is in
    ''' xs, adding it unless an identical schema is already registered under the same target
    ''' namespace.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        ' A fresh instance supplies the namespace and, through GetSchemaSerializable, the schema
        ' from InitClass.
        Dim ds As dsR_FT = New dsR_FT
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
        Dim any As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
        any.Namespace = ds.Namespace
        sequence.Items.Add(any)
        type.Particle = sequence
        Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
        ' Only when xs already has schemas for this target namespace is a duplicate check needed;
        ' otherwise the code falls through to the Add at the end.
        If xs.Contains(dsSchema.TargetNamespace) Then
            Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
            Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
            Try 
                Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                ' The set's schema is serialized once into s1 and then compared with each
                ' registered schema serialized into s2.
                dsSchema.Write(s1)
                Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                Do While schemas.MoveNext
                    schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                    ' Truncating s2 before each write keeps bytes from an earlier, longer
                    ' candidate from remaining in the comparison.
                    s2.SetLength(0)
                    schema.Write(s2)
                    ' Schemas of different lengths cannot match, so the byte comparison runs only
                    ' on equal lengths.
                    If (s1.Length = s2.Length) Then
                        s1.Position = 0
                        s2.Position = 0
                        
                        ' Advances both streams one byte at a time while the bytes agree. For two
                        ' 500-byte schemas that first differ at the 120th byte, the loop stops
                        ' with s1.Position at 120, not 500, so the next candidate is tried.
                        Do While ((s1.Position <> s1.Length)  _
                                    AndAlso (s1.ReadByte = s2.ReadByte))
                            
                            
                        Loop
                        ' s1 reaching its end means every byte matched, so the schema is already
                        ' registered and the type is returned without adding it again.
                        If (s1.Position = s1.Length) Then
                            Return type
                        End If
                    End If
                    
                Loop
            Finally
                ' Runs on every exit, including the early return on a match, so both memory
                ' streams are closed.
                If (Not (s1) Is Nothing) Then
                    s1.Close
                End If
                If (Not (s2) Is Nothing) Then
                    s2.Close
                End If
            End Try
        End If
        ' Reached when no registered schema under the namespace matched byte for byte, or none
        ' existed; the set's schema is added so the returned type can be resolved.
        xs.Add(dsSchema)
        Return type
    End Function
    
    ''' <summary>
    ''' Signature shared by the four typed row events of tblR_FTDataTable; the argument carries the
    ''' typed row and the row action.
    ''' </summary>
    Public Delegate Sub tblR_FTRowChangeEventHandler(ByVal sender As Object, ByVal e As tblR_FTRowChangeEvent)
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class tblR_FTDataTable
        Inherits Global.System.Data.TypedTableBase(Of tblR_FTRow)
        
        ''' <summary>
        ''' tblR_FTDataTable is the typed table; each column field below is set by InitClass when
        ''' built from scratch or by InitVars when columns came from elsewhere, and the typed row
        ''' properties read every value through these fields.
        ''' </summary>
        Private columnID As Global.System.Data.DataColumn
        
        Private columnTDate As Global.System.Data.DataColumn
        
        Private columnPF As Global.System.Data.DataColumn
        
        Private columnAction As Global.System.Data.DataColumn
        
        Private columnSymbol As Global.System.Data.DataColumn
        
        Private columnQty As Global.System.Data.DataColumn
        
        Private columnPrice As Global.System.Data.DataColumn
        
        Private columnComm As Global.System.Data.DataColumn
        
        Private columnAccInt As Global.System.Data.DataColumn
        
        Private columnOFee As Global.System.Data.DataColumn
        
        Private columnTax As Global.System.Data.DataColumn
        
        Private columnXRate As Global.System.Data.DataColumn
        
        Private columnAmt As Global.System.Data.DataColumn
        
        Private columnBaseAmt As Global.System.Data.DataColumn
        
        Private columnFTAmt As Global.System.Data.DataColumn
        
        Private columnActionID As Global.System.Data.DataColumn
        
        Private columnCur As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Builds the table from scratch: the name is set first, then all columns and the ID
        ''' constraint are created inside BeginInit/EndInit.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "tblR_FT"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        ''' <summary>
        ''' Creates an empty typed table that takes only table-level settings from table, with no
        ''' columns or rows; the set's deserialization and XML paths then Merge the columns in.
        ''' table must belong to a DataSet, because its DataSet's settings are read.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            ' CaseSensitive, Locale and Namespace are copied only when the source differs from its
            ' own set, so otherwise the new table keeps following the set it joins. Locales are
            ' compared by their string names.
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
        
        ''' <summary>
        ''' Used when the table is deserialized on its own; the base restores the columns, and
        ''' InitVars then binds the column fields to them.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        ''' <summary>
        ''' Column accessors return the cached fields; the typed row properties use them, and each
        ''' is Nothing if no column of that name exists when InitVars runs.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PFColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPF
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ActionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAction
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SymbolColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSymbol
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property QtyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnQty
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PriceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPrice
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CommColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnComm
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AccIntColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAccInt
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property OFeeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOFee
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TaxColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTax
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property XRateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnXRate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AmtColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAmt
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property BaseAmtColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBaseAmt
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FTAmtColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFTAmt
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ActionIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnActionID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CurColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCur
            End Get
        End Property
        
        ''' <summary>
        ''' Equals Rows.Count, so rows marked Deleted but not yet accepted are still counted.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        ''' <summary>
        ''' Returns the row at position index cast to the typed row; an index outside 0 to Count - 1
        ''' throws from the Rows collection.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As tblR_FTRow
            Get
                Return CType(Me.Rows(index),tblR_FTRow)
            End Get
        End Property
        
        ''' <summary>
        ''' The four typed events below are raised by the OnRow overrides after the base handlers
        ''' have run, each with a tblR_FTRowChangeEvent wrapping the same row and action.
        ''' </summary>
        Public Event tblR_FTRowChanging As tblR_FTRowChangeEventHandler
        
        Public Event tblR_FTRowChanged As tblR_FTRowChangeEventHandler
        
        Public Event tblR_FTRowDeleting As tblR_FTRowChangeEventHandler
        
        Public Event tblR_FTRowDeleted As tblR_FTRowChangeEventHandler
        
        ''' <summary>
        ''' Adds a row made by NewtblR_FTRow; a row already in a table, or one whose ID duplicates
        ''' an existing one, is rejected by the Rows collection.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddtblR_FTRow(ByVal row As tblR_FTRow)
            Me.Rows.Add(row)
        End Sub
        
        ''' <summary>
        ''' Builds, fills and adds a row in one call. The values must follow the column order of
        ''' InitClass, because ItemArray assigns them by position. A duplicate ID fails at Rows.Add
        ''' under the unique constraint, and strings longer than the MaxLength limits fail during
        ''' the ItemArray assignment.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddtblR_FTRow(ByVal ID As Long, ByVal TDate As Date, ByVal PF As String, ByVal Action As String, ByVal Symbol As String, ByVal Qty As Single, ByVal Price As Single, ByVal Comm As Single, ByVal AccInt As Single, ByVal OFee As Single, ByVal Tax As Single, ByVal XRate As Single, ByVal Amt As Single, ByVal BaseAmt As Single, ByVal FTAmt As Single, ByVal ActionID As Long, ByVal Cur As String) As tblR_FTRow
            Dim rowtblR_FTRow As tblR_FTRow = CType(Me.NewRow,tblR_FTRow)
            Dim columnValuesArray() As Object = New Object() {ID, TDate, PF, Action, Symbol, Qty, Price, Comm, AccInt, OFee, Tax, XRate, Amt, BaseAmt, FTAmt, ActionID, Cur}
            rowtblR_FTRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowtblR_FTRow)
            Return rowtblR_FTRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByID(ByVal ID As Long) As tblR_FTRow
            ' Rows.Find works because InitClass makes ID the primary key; it returns Nothing when
            ' no row has that ID.
            Return CType(Me.Rows.Find(New Object() {ID}),tblR_FTRow)
        End Function
        
        ''' <summary>
        ''' The base copies the schema into a new instance from CreateInstance; InitVars then points
        ''' that copy's column fields at its own columns.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As tblR_FTDataTable = CType(MyBase.Clone,tblR_FTDataTable)
            cln.InitVars
            Return cln
        End Function
        
        ''' <summary>
        ''' Lets base operations that need a new empty table, such as Clone, produce this typed
        ''' class with its full column set.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New tblR_FTDataTable
        End Function
        
        ''' <summary>
        ''' Re-binds each column field by name after columns were supplied by Merge, deserialization
        ''' or cloning; a name that is missing leaves its field Nothing.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnID = MyBase.Columns("ID")
            Me.columnTDate = MyBase.Columns("TDate")
            Me.columnPF = MyBase.Columns("PF")
            Me.columnAction = MyBase.Columns("Action")
            Me.columnSymbol = MyBase.Columns("Symbol")
            Me.columnQty = MyBase.Columns("Qty")
            Me.columnPrice = MyBase.Columns("Price")
            Me.columnComm = MyBase.Columns("Comm")
            Me.columnAccInt = MyBase.Columns("AccInt")
            Me.columnOFee = MyBase.Columns("OFee")
            Me.columnTax = MyBase.Columns("Tax")
            Me.columnXRate = MyBase.Columns("XRate")
            Me.columnAmt = MyBase.Columns("Amt")
            Me.columnBaseAmt = MyBase.Columns("BaseAmt")
            Me.columnFTAmt = MyBase.Columns("FTAmt")
            Me.columnActionID = MyBase.Columns("ActionID")
            Me.columnCur = MyBase.Columns("Cur")
        End Sub
        
        ''' <summary>
        ''' Defines the 17 columns in a fixed order that AddtblR_FTRow's value array and ItemArray
        ''' depend on: Long for ID and ActionID, Date for TDate, String for PF, Action, Symbol and
        ''' Cur, and Single for the ten amount-style columns.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnID = New Global.System.Data.DataColumn("ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID)
            Me.columnTDate = New Global.System.Data.DataColumn("TDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTDate)
            Me.columnPF = New Global.System.Data.DataColumn("PF", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPF)
            Me.columnAction = New Global.System.Data.DataColumn("Action", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAction)
            Me.columnSymbol = New Global.System.Data.DataColumn("Symbol", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSymbol)
            Me.columnQty = New Global.System.Data.DataColumn("Qty", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQty)
            Me.columnPrice = New Global.System.Data.DataColumn("Price", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPrice)
            Me.columnComm = New Global.System.Data.DataColumn("Comm", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnComm)
            Me.columnAccInt = New Global.System.Data.DataColumn("AccInt", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAccInt)
            Me.columnOFee = New Global.System.Data.DataColumn("OFee", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOFee)
            Me.columnTax = New Global.System.Data.DataColumn("Tax", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTax)
            Me.columnXRate = New Global.System.Data.DataColumn("XRate", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnXRate)
            Me.columnAmt = New Global.System.Data.DataColumn("Amt", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAmt)
            Me.columnBaseAmt = New Global.System.Data.DataColumn("BaseAmt", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBaseAmt)
            Me.columnFTAmt = New Global.System.Data.DataColumn("FTAmt", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFTAmt)
            Me.columnActionID = New Global.System.Data.DataColumn("ActionID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnActionID)
            Me.columnCur = New Global.System.Data.DataColumn("Cur", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCur)
            ' Passing True makes this constraint the primary key on ID, which FindByID relies on;
            ' AllowDBNull False and Unique True also require every row to carry a distinct,
            ' non-null ID.
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnID}, true))
            Me.columnID.AllowDBNull = false
            Me.columnID.Unique = true
            ' String lengths are limited per column: 50 for PF and Action, 10 for Symbol and 3 for
            ' Cur. For example, a four-character Cur value is rejected when assigned.
            Me.columnPF.MaxLength = 50
            Me.columnAction.MaxLength = 50
            Me.columnSymbol.MaxLength = 10
            Me.columnCur.MaxLength = 3
        End Sub
        
        ''' <summary>
        ''' Returns a detached row with this table's schema; it is not part of Rows until it is
        ''' passed to AddtblR_FTRow or Rows.Add.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewtblR_FTRow() As tblR_FTRow
            Return CType(Me.NewRow,tblR_FTRow)
        End Function
        
        ''' <summary>
        ''' Makes every row created for this table a tblR_FTRow, which keeps the casts in Item,
        ''' NewtblR_FTRow and the event overrides valid.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New tblR_FTRow(builder)
        End Function
        
        ''' <summary>
        ''' Tells the base which row class this table uses, matching the rows created in
        ''' NewRowFromBuilder.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(tblR_FTRow)
        End Function
        
        ''' <summary>
        ''' Base handlers run first; the typed event then carries the same row and action, with the
        ''' row cast to tblR_FTRow.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent tblR_FTRowChanged(Me, New tblR_FTRowChangeEvent(CType(e.Row,tblR_FTRow), e.Action))
        End Sub
        
        ''' <summary>
        ''' Fires before a change is committed, after the base RowChanging handlers; an exception
        ''' thrown by a typed handler propagates to the code making the change.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent tblR_FTRowChanging(Me, New tblR_FTRowChangeEvent(CType(e.Row,tblR_FTRow), e.Action))
        End Sub
        
        ''' <summary>
        ''' Raised after a row is deleted; the row object is still passed, although its current
        ''' values can no longer be read while it is in the Deleted state.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent tblR_FTRowDeleted(Me, New tblR_FTRowChangeEvent(CType(e.Row,tblR_FTRow), e.Action))
        End Sub
        
        ''' <summary>
        ''' Raised before deletion, after the base RowDeleting handlers, with the typed row that is
        ''' about to be deleted.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent tblR_FTRowDeleting(Me, New tblR_FTRowChangeEvent(CType(e.Row,tblR_FTRow), e.Action))
        End Sub
        
        ''' <summary>
        ''' Rows.Remove takes the row out of the table entirely rather than marking it Deleted, so
        ''' no pending deletion remains in the table's change tracking.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemovetblR_FTRow(ByVal row As tblR_FTRow)
            Me.Rows.Remove(row)
        End Sub
        
        ''' <summary>
        ''' Schema provider for the table alone. The returned type allows any number of elements
        ''' from the XML Schema namespace followed by one element from the diffgram namespace, and
        ''' fixes two attributes naming the set's namespace and this table type; the set's schema is
        ''' then added to xs with the same duplicate check as GetTypedDataSetSchema.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
            Dim ds As dsR_FT = New dsR_FT
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            ' MinOccurs 0 with MaxOccurs Decimal.MaxValue lets the schema part be absent or
            ' repeated; Lax validates those elements only when a definition is available.
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            ' Exactly one diffgram element is required after the schema elements, and it too is
            ' validated only where a definition exists.
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute1.Name = "namespace"
            ' A fresh set supplies the namespace, so the attribute always carries the namespace
            ' InitClass assigns.
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "tblR_FTDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            ' As in the set's provider, an existing schema under the same target namespace is
            ' looked for first, and the schema is added only when no byte-identical one is found.
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        ' s2 is cleared before each candidate so leftovers from a longer earlier
                        ' schema cannot affect the comparison.
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            ' Stops at the first differing byte; only when s1 is read to its end
                            ' does the existing schema count as identical.
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    ' Closes both streams on every exit path, including the early return when a
                    ' match is found.
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            ' Adds the set's schema when nothing matching is registered, so the type's content can
            ' be resolved against it.
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class tblR_FTRow
        Inherits Global.System.Data.DataRow
        
        ''' <summary>
        ''' tblR_FTRow is the typed row; this field caches its owning table as the typed class, so
        ''' every property reaches its column through the table's column fields.
        ''' </summary>
        Private tabletblR_FT As tblR_FTDataTable
        
        ''' <summary>
        ''' Rows are created only through the table's NewRowFromBuilder, so the cast of Me.Table to
        ''' tblR_FTDataTable holds for every instance.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabletblR_FT = CType(Me.Table,tblR_FTDataTable)
        End Sub
        
        ''' <summary>
        ''' ID has no DBNull wrapper because the column disallows nulls; reading it on a detached
        ''' row whose ID was never set raises a plain InvalidCastException instead.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID() As Long
            Get
                Return CType(Me(Me.tabletblR_FT.IDColumn),Long)
            End Get
            Set
                Me(Me.tabletblR_FT.IDColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' A DBNull value fails the cast to Date, and that failure is rethrown as
        ''' StrongTypingException naming the column; callers check IsTDateNull before reading.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TDate() As Date
            Get
                Try 
                    Return CType(Me(Me.tabletblR_FT.TDateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TDate' in table 'tblR_FT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblR_FT.TDateColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Reading PF on a null value throws StrongTypingException; setting it is subject to the
        ''' 50-character limit from InitClass.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PF() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblR_FT.PFColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PF' in table 'tblR_FT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblR_FT.PFColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Same DBNull rule as PF; values are also limited to 50 characters by the column.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Action() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblR_FT.ActionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Action' in table 'tblR_FT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblR_FT.ActionColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' The Symbol column allows at most 10 characters, so a longer value is rejected when
        ''' assigned.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Symbol() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblR_FT.SymbolColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Symbol' in table 'tblR_FT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblR_FT.SymbolColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Stored as Single, so values keep only about seven significant digits; a null value read
        ''' here throws StrongTypingException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Qty() As Single
            Get
                Try 
                    Return CType(Me(Me.tabletblR_FT.QtyColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Qty' in table 'tblR_FT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblR_FT.QtyColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Reading a DBNull Price throws StrongTypingException; use IsPriceNull or SetPriceNull for
        ''' the null case.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Price() As Single
            Get
                Try 
                    Return CType(Me(Me.tabletblR_FT.PriceColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Price' in table 'tblR_FT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblR_FT.PriceColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Same pattern as the other Single columns: the value is cast from the stored object, and
        ''' DBNull becomes StrongTypingException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Comm() As Single
            Get
                Try 
                    Return CType(Me(Me.tabletblR_FT.CommColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Comm' in table 'tblR_FT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblR_FT.CommColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AccInt() As Single
            Get
                Try 
                    Return CType(Me(Me.tabletblR_FT.AccIntColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AccInt' in table 'tblR_FT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblR_FT.AccIntColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property OFee() As Single
            Get
                Try 
                    Return CType(Me(Me.tabletblR_FT.OFeeColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OFee' in table 'tblR_FT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblR_FT.OFeeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Tax() As Single
            Get
                Try 
                    Return CType(Me(Me.tabletblR_FT.TaxColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Tax' in table 'tblR_FT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblR_FT.TaxColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' XRate is another nullable Single; a null value must be tested with IsXRateNull before
        ''' reading.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property XRate() As Single
            Get
                Try 
                    Return CType(Me(Me.tabletblR_FT.XRateColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'XRate' in table 'tblR_FT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblR_FT.XRateColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Amt, BaseAmt and FTAmt are independent nullable Single columns; nothing here computes
        ''' one from another.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Amt() As Single
            Get
                Try 
                    Return CType(Me(Me.tabletblR_FT.AmtColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Amt' in table 'tblR_FT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblR_FT.AmtColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property BaseAmt() As Single
            Get
                Try 
                    Return CType(Me(Me.tabletblR_FT.BaseAmtColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BaseAmt' in table 'tblR_FT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblR_FT.BaseAmtColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FTAmt() As Single
            Get
                Try 
                    Return CType(Me(Me.tabletblR_FT.FTAmtColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FTAmt' in table 'tblR_FT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblR_FT.FTAmtColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Unlike ID, ActionID may hold DBNull, so its getter wraps the failed cast in
        ''' StrongTypingException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ActionID() As Long
            Get
                Try 
                    Return CType(Me(Me.tabletblR_FT.ActionIDColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ActionID' in table 'tblR_FT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblR_FT.ActionIDColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Cur is limited to 3 characters by the column; a null value read here throws
        ''' StrongTypingException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Cur() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblR_FT.CurColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Cur' in table 'tblR_FT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblR_FT.CurColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Each column except ID has an Is…Null and Set…Null pair. IsNull tests the current value,
        ''' and Set…Null stores DBNull, which the getters then reject with StrongTypingException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTDateNull() As Boolean
            Return Me.IsNull(Me.tabletblR_FT.TDateColumn)
        End Function
        
        ''' <summary>
        ''' Writing DBNull goes through the normal row indexer, so it raises the same changing and
        ''' changed events as any other assignment.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTDateNull()
            Me(Me.tabletblR_FT.TDateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPFNull() As Boolean
            Return Me.IsNull(Me.tabletblR_FT.PFColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPFNull()
            Me(Me.tabletblR_FT.PFColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsActionNull() As Boolean
            Return Me.IsNull(Me.tabletblR_FT.ActionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetActionNull()
            Me(Me.tabletblR_FT.ActionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSymbolNull() As Boolean
            Return Me.IsNull(Me.tabletblR_FT.SymbolColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSymbolNull()
            Me(Me.tabletblR_FT.SymbolColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsQtyNull() As Boolean
            Return Me.IsNull(Me.tabletblR_FT.QtyColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetQtyNull()
            Me(Me.tabletblR_FT.QtyColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPriceNull() As Boolean
            Return Me.IsNull(Me.tabletblR_FT.PriceColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPriceNull()
            Me(Me.tabletblR_FT.PriceColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCommNull() As Boolean
            Return Me.IsNull(Me.tabletblR_FT.CommColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCommNull()
            Me(Me.tabletblR_FT.CommColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAccIntNull() As Boolean
            Return Me.IsNull(Me.tabletblR_FT.AccIntColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAccIntNull()
            Me(Me.tabletblR_FT.AccIntColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsOFeeNull() As Boolean
            Return Me.IsNull(Me.tabletblR_FT.OFeeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetOFeeNull()
            Me(Me.tabletblR_FT.OFeeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTaxNull() As Boolean
            Return Me.IsNull(Me.tabletblR_FT.TaxColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTaxNull()
            Me(Me.tabletblR_FT.TaxColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsXRateNull() As Boolean
            Return Me.IsNull(Me.tabletblR_FT.XRateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetXRateNull()
            Me(Me.tabletblR_FT.XRateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAmtNull() As Boolean
            Return Me.IsNull(Me.tabletblR_FT.AmtColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAmtNull()
            Me(Me.tabletblR_FT.AmtColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsBaseAmtNull() As Boolean
            Return Me.IsNull(Me.tabletblR_FT.BaseAmtColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetBaseAmtNull()
            Me(Me.tabletblR_FT.BaseAmtColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFTAmtNull() As Boolean
            Return Me.IsNull(Me.tabletblR_FT.FTAmtColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFTAmtNull()
            Me(Me.tabletblR_FT.FTAmtColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Lets callers test ActionID before reading it, because its getter throws on DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsActionIDNull() As Boolean
            Return Me.IsNull(Me.tabletblR_FT.ActionIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetActionIDNull()
            Me(Me.tabletblR_FT.ActionIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Reading Cur after SetCurNull throws, so this check is the way to tell whether the row
        ''' has a value.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCurNull() As Boolean
            Return Me.IsNull(Me.tabletblR_FT.CurColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCurNull()
            Me(Me.tabletblR_FT.CurColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class tblR_FTRowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' tblR_FTRowChangeEvent is the argument for the four typed row events; it holds the typed
        ''' row and the action passed in by the table's OnRow overrides.
        ''' </summary>
        Private eventRow As tblR_FTRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        ''' <summary>
        ''' Both values are stored as given, and the read-only properties below return them
        ''' unchanged.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As tblR_FTRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As tblR_FTRow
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
