'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("dsR_Tax"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet"),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
Public Class dsR_Tax
    Inherits Global.System.Data.DataSet

    ''' <summary>
    ''' Holds an in-memory DataSet with one typed table, tblR_Tax, of 17 columns keyed by a
    ''' non-null, unique Long ID, and gives typed access to its rows. dsR_Tax owns the table and
    ''' keeps a reference to it in tabletblR_Tax. tblR_TaxDataTable defines the columns, keeps each
    ''' DataColumn in a field and raises typed row events. tblR_TaxRow reads and writes values
    ''' through those stored columns. Whenever the table or its columns are rebuilt outside the
    ''' default constructors (clone, binary or XML deserialization, removal of a table), InitVars
    ''' must run again so the stored references point at the live objects. The shared
    ''' schema-provider functions describe the set and the table to XML serialization, and add the
    ''' set's schema to a caller's XmlSchemaSet unless their byte comparison finds it already there.
    ''' </summary>
    Private tabletblR_Tax As tblR_TaxDataTable

    ''' <summary>
    ''' Backing field for the overridden SchemaSerializationMode property. It starts at
    ''' IncludeSchema, InitClass sets it to IncludeSchema again, and Clone copies it to the new
    ''' instance, because the value lives only in this class.
    ''' </summary>
    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public Sub New()
        MyBase.New()
        ' BeginInit and EndInit bracket the schema build, so the DataSet treats everything
        ' InitClass adds as one initialization.
        Me.BeginInit()
        Me.InitClass()
        ' One handler serves both the Tables and the Relations collections. SchemaChanged acts
        ' only on Remove, re-running InitVars so the tblR_Tax property returns Nothing rather than
        ' a table that has left the set.
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit()
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        ' Passing False leaves schema construction for the XML format to the steps below; the
        ' binary format is handled by the first branch.
        MyBase.New(info, context, False)
        ' In the binary format the base constructor has already rebuilt the tables, and the typed
        ' table's own serialization constructor has run its InitVars. Only the set-level reference
        ' needs rebinding, hence InitVars(False).
        If (Me.IsBinarySerialized(info, context) = True) Then
            Me.InitVars(False)
            Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
            ' Return skips the schema-string handling below, which applies only to the XML format.
            ' The handlers are attached first, just as on the other path.
            Return
        End If
        ' The XML format stores the schema as a string under the key XmlSchema.
        ' SerializationInfo.GetValue throws if that key is absent.
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)), String)
        ' With IncludeSchema, the schema is first read into a plain DataSet so the typed table can
        ' be built from it. The rest is then merged in; otherwise the schema is read straight into
        ' this set.
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            ' Only a table named tblR_Tax is converted to the typed class. Any other table in the
            ' schema arrives through the Merge below as a plain DataTable.
            If (Not (ds.Tables("tblR_Tax")) Is Nothing) Then
                ' The Friend constructor copies only table-level settings and no columns. The
                ' table added here stays empty until Merge supplies its columns.
                MyBase.Tables.Add(New tblR_TaxDataTable(ds.Tables("tblR_Tax")))
            End If
            ' Merge does not carry these DataSet-level settings, so each one is copied from the
            ' temporary set.
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            ' preserveChanges is False and MissingSchemaAction is Add, so columns, constraints and
            ' tables missing here are added from ds. This is what fills the empty typed table with
            ' its columns.
            Me.Merge(ds, False, Global.System.Data.MissingSchemaAction.Add)
            ' Binds tabletblR_Tax and then the table's column fields to the merged columns. Until
            ' this runs, the row accessors would find Nothing in those fields.
            Me.InitVars()
        Else
            ' Without an inline schema, the serialized schema string is read directly into this
            ' set.
            Me.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
        End If
        ' Loads the serialized row data. It must come after the schema steps above, since the rows
        ' need the columns to exist.
        Me.GetSerializationData(info, context)
        ' The handlers are attached only after the data is loaded, matching the order in the
        ' binary branch.
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property tblR_Tax() As tblR_TaxDataTable
        Get
            ' Returns the stored reference rather than looking the table up by name. It is Nothing
            ' if the table was removed or was missing from a deserialized schema.
            Return Me.tabletblR_Tax
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.BrowsableAttribute(True), _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Visible)> _
    Public Overrides Property SchemaSerializationMode() As Global.System.Data.SchemaSerializationMode
        Get
            Return Me._schemaSerializationMode
        End Get
        Set(ByVal value As Global.System.Data.SchemaSerializationMode)
            ' Only changes the field. The base DataSet consults this property the next time the
            ' set is serialized.
            Me._schemaSerializationMode = value
        End Set
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public Shadows ReadOnly Property Tables() As Global.System.Data.DataTableCollection
        Get
            ' Shadows only to mark the collection Hidden for designer serialization; it returns
            ' the same base collection.
            Return MyBase.Tables
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public Shadows ReadOnly Property Relations() As Global.System.Data.DataRelationCollection
        Get
            ' Same as Tables: the base collection, hidden from designer serialization.
            Return MyBase.Relations
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Protected Overrides Sub InitializeDerivedDataSet()
        ' Rebuilds the fixed schema through InitClass, bracketed by BeginInit and EndInit as in
        ' the default constructor.
        Me.BeginInit()
        Me.InitClass()
        Me.EndInit()
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        ' The base Clone copies structure, not rows, into a new dsR_Tax. InitVars then points the
        ' clone's stored field and column fields at the table inside the clone.
        Dim cln As dsR_Tax = CType(MyBase.Clone, dsR_Tax)
        cln.InitVars()
        ' Copied explicitly because the mode is held in this class's own field, not in the base.
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        ' False keeps the designer from writing the Tables collection out; the schema comes from
        ' InitClass instead.
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        ' Same as ShouldSerializeTables, for relations; this set defines none of its own.
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        ' DetermineSchemaSerializationMode inspects the reader to choose between reading an inline
        ' schema and reusing the typed schema already built.
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            ' Reset empties the set first, so the table created by InitClass is gone before the
            ' incoming one is added. Without it, two tables named tblR_Tax would clash with a
            ' duplicate-name error.
            Me.Reset()
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ' ReadXml loads schema and data together into the plain set; the rows then move into
            ' this set through Merge.
            ds.ReadXml(reader)
            If (Not (ds.Tables("tblR_Tax")) Is Nothing) Then
                ' As in the deserialization constructor, only tblR_Tax becomes the typed table,
                ' and Merge supplies its columns.
                MyBase.Tables.Add(New tblR_TaxDataTable(ds.Tables("tblR_Tax")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            ' Merge copies rows, adds any missing schema, and keeps the typed table created just
            ' above.
            Me.Merge(ds, False, Global.System.Data.MissingSchemaAction.Add)
            ' Rebinds the stored table and column fields to the merged objects.
            Me.InitVars()
        Else
            ' The existing typed schema is kept and the data is read straight into it. InitVars
            ' then refreshes the stored references in case reading changed the columns.
            Me.ReadXml(reader)
            Me.InitVars()
        End If
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        ' Builds an XmlSchema object from this set's current schema by writing it to memory and
        ' parsing it back.
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        ' Passing Nothing as the encoding lets XmlTextWriter write UTF-8.
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        ' Rewinds the stream; without this the reader would start at the end and find no schema to
        ' read.
        stream.Position = 0
        ' With Nothing as the validation handler, schema errors throw instead of being reported
        ' through a callback.
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Friend Overloads Sub InitVars()
        ' The default overload also rebinds the table's column fields.
        Me.InitVars(True)
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        ' Looks the table up by name. CType throws InvalidCastException if the table under that
        ' name is a plain DataTable; if no such table exists, the field becomes Nothing.
        Me.tabletblR_Tax = CType(MyBase.Tables("tblR_Tax"), tblR_TaxDataTable)
        ' initTable False skips the column rebind. It is used where the table has already rebound
        ' its columns in its own serialization constructor.
        If (initTable = True) Then
            If (Not (Me.tabletblR_Tax) Is Nothing) Then
                Me.tabletblR_Tax.InitVars()
            End If
        End If
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub InitClass()
        ' Fixed identity of the set. The namespace below is the one GetTypedDataSetSchema and
        ' GetTypedTableSchema publish.
        Me.DataSetName = "dsR_Tax"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/dsR_Tax.xsd"
        ' With EnforceConstraints True, the ID uniqueness rule set up by the table's InitClass is
        ' checked as rows are added or changed.
        Me.EnforceConstraints = True
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        ' The stored field refers to this instance until InitVars next looks the table up again.
        Me.tabletblR_Tax = New tblR_TaxDataTable()
        MyBase.Tables.Add(Me.tabletblR_Tax)
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function ShouldSerializetblR_Tax() As Boolean
        ' The component model looks for ShouldSerialize followed by a property name. Returning
        ' False keeps the tblR_Tax property from being written out by the designer.
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        ' Adds and refreshes are ignored. Only a Remove can leave the stored field pointing at a
        ' table outside the set, so only Remove triggers InitVars.
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars()
        End If
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        ' A throwaway instance supplies the namespace and the serialized schema.
        Dim ds As dsR_Tax = New dsR_Tax()
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
        ' The returned complex type is a sequence with a single any element in the set's
        ' namespace. The real element definitions travel in the schema added to xs.
        Dim any As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
        any.Namespace = ds.Namespace
        sequence.Items.Add(any)
        type.Particle = sequence
        Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
        ' A duplicate check is needed only when xs already holds schemas for this target
        ' namespace; otherwise the schema is added at once.
        If xs.Contains(dsSchema.TargetNamespace) Then
            Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
            Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
            Try
                Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                ' Writes this set's schema into s1 once, to compare against each existing schema
                ' in turn.
                dsSchema.Write(s1)
                Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                Do While schemas.MoveNext
                    schema = CType(schemas.Current, Global.System.Xml.Schema.XmlSchema)
                    ' SetLength(0) empties s2 before each candidate is written, so a longer
                    ' earlier candidate leaves no trailing bytes behind.
                    s2.SetLength(0)
                    schema.Write(s2)
                    ' Differing lengths rule a candidate out without reading it. For example, 5120
                    ' bytes against 5096 moves straight to the next schema.
                    If (s1.Length = s2.Length) Then
                        s1.Position = 0
                        s2.Position = 0

                        ' Reads both streams in step until a pair of bytes differs or s1 has no
                        ' bytes left. Each pass advances both positions by one.
                        Do While ((s1.Position <> s1.Length) _
                                    AndAlso (s1.ReadByte = s2.ReadByte))


                        Loop
                        ' s1 having reached its end is taken as a match. The type is then returned
                        ' without adding the schema again, and Finally still closes both streams.
                        If (s1.Position = s1.Length) Then
                            Return type
                        End If
                    End If

                Loop
            Finally
                ' Runs on every exit, including the early Return inside the loop.
                If (Not (s1) Is Nothing) Then
                    s1.Close()
                End If
                If (Not (s2) Is Nothing) Then
                    s2.Close()
                End If
            End Try
        End If
        ' Reached when the target namespace was absent or no candidate matched; the set's schema
        ' is then added to xs.
        xs.Add(dsSchema)
        Return type
    End Function

    ''' <summary>
    ''' Signature shared by the four typed row events that tblR_TaxDataTable raises.
    ''' </summary>
    Public Delegate Sub tblR_TaxRowChangeEventHandler(ByVal sender As Object, ByVal e As tblR_TaxRowChangeEvent)

    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(), _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema"), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")> _
    Public Class tblR_TaxDataTable
        Inherits Global.System.Data.TypedTableBase(Of tblR_TaxRow)

        ''' <summary>
        ''' Column fields are used by the public Column properties and by every tblR_TaxRow
        ''' accessor. InitClass creates them and InitVars finds them again by name. ID is the key
        ''' column: non-null, unique and the primary key.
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

        Private columnTaxAmt As Global.System.Data.DataColumn

        Private columnActionID As Global.System.Data.DataColumn

        Private columnCur As Global.System.Data.DataColumn

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub New()
            MyBase.New()
            ' The name is set before InitClass. It must stay tblR_Tax, the name dsR_Tax uses in
            ' InitVars and the deserialization paths.
            Me.TableName = "tblR_Tax"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New()
            Me.TableName = table.TableName
            ' Each setting is copied only where the source table differs from its DataSet, so
            ' values it merely inherited keep inheriting from whichever DataSet this table joins.
            ' table must already belong to a DataSet, since its DataSet's settings are read here.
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
            ' Prefix and MinimumCapacity are copied unconditionally. No columns are copied;
            ' callers merge them in and then run InitVars.
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            ' The base restores columns and rows from info. InitVars then finds those columns by
            ' name for the column fields.
            MyBase.New(info, context)
            Me.InitVars()
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property IDColumn() As Global.System.Data.DataColumn
            Get
                ' Each Column property returns its stored field, so it is Nothing until InitClass
                ' or InitVars has set it.
                Return Me.columnID
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property TDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTDate
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property PFColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPF
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property ActionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAction
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property SymbolColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSymbol
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property QtyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnQty
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property PriceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPrice
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property CommColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnComm
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property AccIntColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAccInt
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property OFeeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOFee
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property TaxColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTax
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property XRateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnXRate
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property AmtColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAmt
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property BaseAmtColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBaseAmt
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property TaxAmtColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTaxAmt
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property ActionIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnActionID
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property CurColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCur
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.Browsable(False)> _
        Public ReadOnly Property Count() As Integer
            Get
                ' Counts every row in the collection, including rows marked deleted whose changes
                ' have not been accepted yet.
                Return Me.Rows.Count
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Default ReadOnly Property Item(ByVal index As Integer) As tblR_TaxRow
            Get
                ' Rows(index) throws for an index outside 0 to Count minus 1. The cast succeeds
                ' because NewRowFromBuilder makes every row a tblR_TaxRow.
                Return CType(Me.Rows(index), tblR_TaxRow)
            End Get
        End Property

        ''' <summary>
        ''' The four events below are raised from the OnRow overrides, after the base table's own
        ''' handling.
        ''' </summary>
        Public Event tblR_TaxRowChanging As tblR_TaxRowChangeEventHandler

        Public Event tblR_TaxRowChanged As tblR_TaxRowChangeEventHandler

        Public Event tblR_TaxRowDeleting As tblR_TaxRowChangeEventHandler

        Public Event tblR_TaxRowDeleted As tblR_TaxRowChangeEventHandler

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overloads Sub AddtblR_TaxRow(ByVal row As tblR_TaxRow)
            ' row must be a detached row made by this table, for example through NewtblR_TaxRow. A
            ' row whose ID repeats an existing one is rejected by the primary-key constraint.
            Me.Rows.Add(row)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overloads Function AddtblR_TaxRow(ByVal ID As Long, ByVal TDate As Date, ByVal PF As String, ByVal Action As String, ByVal Symbol As String, ByVal Qty As Single, ByVal Price As Single, ByVal Comm As Single, ByVal AccInt As Single, ByVal OFee As Single, ByVal Tax As Single, ByVal XRate As Single, ByVal Amt As Single, ByVal BaseAmt As Single, ByVal TaxAmt As Single, ByVal ActionID As Long, ByVal Cur As String) As tblR_TaxRow
            ' NewRow goes through NewRowFromBuilder, so the cast to tblR_TaxRow holds.
            Dim rowtblR_TaxRow As tblR_TaxRow = CType(Me.NewRow, tblR_TaxRow)
            ' The array order must match the column order from InitClass: ID at index 0, Qty at
            ' index 5, Cur at index 16.
            Dim columnValuesArray() As Object = New Object() {ID, TDate, PF, Action, Symbol, Qty, Price, Comm, AccInt, OFee, Tax, XRate, Amt, BaseAmt, TaxAmt, ActionID, Cur}
            ' Assigns all 17 values in one call, each converted to its column's type.
            rowtblR_TaxRow.ItemArray = columnValuesArray
            ' This is the step that fails on a duplicate ID. On success the row is returned
            ' already attached to the table.
            Me.Rows.Add(rowtblR_TaxRow)
            Return rowtblR_TaxRow
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function FindByID(ByVal ID As Long) As tblR_TaxRow
            ' Rows.Find searches the primary key, which is ID through Constraint1. An ID with no
            ' row returns Nothing.
            Return CType(Me.Rows.Find(New Object() {ID}), tblR_TaxRow)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            ' The base Clone copies structure only. InitVars points the clone's column fields at
            ' its own columns, found by name.
            Dim cln As tblR_TaxDataTable = CType(MyBase.Clone, tblR_TaxDataTable)
            cln.InitVars()
            Return cln
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            ' The base calls this whenever it needs a fresh instance, so clones and copies remain
            ' tblR_TaxDataTable.
            Return New tblR_TaxDataTable()
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub InitVars()
            ' Lookups are by column name. A column missing from a deserialized schema leaves its
            ' field Nothing, and the matching row property then fails when used.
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
            Me.columnTaxAmt = MyBase.Columns("TaxAmt")
            Me.columnActionID = MyBase.Columns("ActionID")
            Me.columnCur = MyBase.Columns("Cur")
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Private Sub InitClass()
            ' Columns are added in this order, which is the order AddtblR_TaxRow's value array
            ' relies on.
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
            ' Qty and the other numeric columns except ID and ActionID are Single, holding about
            ' seven significant digits. For example, 12345678.9 is stored as 12345679.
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
            Me.columnTaxAmt = New Global.System.Data.DataColumn("TaxAmt", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTaxAmt)
            ' ActionID is a Long like ID but, unlike ID, it may be null and need not be unique.
            Me.columnActionID = New Global.System.Data.DataColumn("ActionID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnActionID)
            Me.columnCur = New Global.System.Data.DataColumn("Cur", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCur)
            ' The True argument makes Constraint1 the table's primary key, which FindByID depends
            ' on.
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnID}, True))
            ' A new row's ID starts as DBNull, so it must be set before the row is added. A
            ' repeated ID makes the add throw a ConstraintException.
            Me.columnID.AllowDBNull = False
            Me.columnID.Unique = True
            ' String lengths are capped: PF and Action at 50 characters, Symbol at 10 and Cur at
            ' 3. For example, a four-character Cur value is rejected.
            Me.columnPF.MaxLength = 50
            Me.columnAction.MaxLength = 50
            Me.columnSymbol.MaxLength = 10
            Me.columnCur.MaxLength = 3
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function NewtblR_TaxRow() As tblR_TaxRow
            ' Creates a detached row that stays out of the table until AddtblR_TaxRow or Rows.Add
            ' is called. ID must be set first, since the column forbids nulls.
            Return CType(Me.NewRow, tblR_TaxRow)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            ' Every row the base table creates is built here, so every row in this table is a
            ' tblR_TaxRow.
            Return New tblR_TaxRow(builder)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function GetRowType() As Global.System.Type
            ' Reports the typed row class to the base DataTable.
            Return GetType(tblR_TaxRow)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' The base handling runs first. tblR_TaxRowChangedEvent is the event's implicit
            ' backing field and is Nothing while no handler is attached, so no event object is
            ' built then.
            MyBase.OnRowChanged(e)
            If (Not (Me.tblR_TaxRowChangedEvent) Is Nothing) Then
                RaiseEvent tblR_TaxRowChanged(Me, New tblR_TaxRowChangeEvent(CType(e.Row, tblR_TaxRow), e.Action))
            End If
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' Same pattern as OnRowChanged, for the event raised before a change is applied.
            MyBase.OnRowChanging(e)
            If (Not (Me.tblR_TaxRowChangingEvent) Is Nothing) Then
                RaiseEvent tblR_TaxRowChanging(Me, New tblR_TaxRowChangeEvent(CType(e.Row, tblR_TaxRow), e.Action))
            End If
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' Same pattern, for the event raised after a row is deleted.
            MyBase.OnRowDeleted(e)
            If (Not (Me.tblR_TaxRowDeletedEvent) Is Nothing) Then
                RaiseEvent tblR_TaxRowDeleted(Me, New tblR_TaxRowChangeEvent(CType(e.Row, tblR_TaxRow), e.Action))
            End If
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' Same pattern, for the event raised before a row is deleted.
            MyBase.OnRowDeleting(e)
            If (Not (Me.tblR_TaxRowDeletingEvent) Is Nothing) Then
                RaiseEvent tblR_TaxRowDeleting(Me, New tblR_TaxRowChangeEvent(CType(e.Row, tblR_TaxRow), e.Action))
            End If
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub RemovetblR_TaxRow(ByVal row As tblR_TaxRow)
            ' Rows.Remove takes the row out of the table entirely rather than leaving it marked
            ' deleted.
            Me.Rows.Remove(row)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            ' Builds the complex type used for the table in XML serialization: a schema part, a
            ' data part, and two fixed attributes.
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As dsR_Tax = New dsR_Tax()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            ' First particle: an inline schema of zero to unbounded elements from the XML Schema
            ' namespace, with Decimal.MaxValue standing for unbounded. Contents are validated
            ' laxly.
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            ' Second particle: at least one element in the diffgram namespace, also processed
            ' laxly.
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            ' Fixed attributes name the set's namespace and the table type, so a reader can map
            ' the element back to this class.
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "tblR_TaxDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            ' The duplicate check below matches the one in GetTypedDataSetSchema. The whole set's
            ' schema, not only this table, is compared and added.
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current, Global.System.Xml.Schema.XmlSchema)
                        ' Empties s2 before each candidate so stale bytes from a longer earlier
                        ' schema cannot remain.
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0

                            ' Compares byte by byte until a difference or the end of s1; s1 at its
                            ' end is taken as a match.
                            Do While ((s1.Position <> s1.Length) _
                                        AndAlso (s1.ReadByte = s2.ReadByte))


                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If

                    Loop
                Finally
                    ' Both streams are closed on every exit, including the early Return.
                    If (Not (s1) Is Nothing) Then
                        s1.Close()
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close()
                    End If
                End Try
            End If
            ' Adds the set's schema when the namespace was absent or no candidate matched.
            xs.Add(dsSchema)
            Return type
        End Function
    End Class

    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")> _
    Public Class tblR_TaxRow
        Inherits Global.System.Data.DataRow

        ''' <summary>
        ''' The typed owning table, stored at construction so each property can reach its column
        ''' field without a cast.
        ''' </summary>
        Private tabletblR_Tax As tblR_TaxDataTable

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            ' Me.Table is already set by the row builder, so even a detached row knows its typed
            ' table.
            Me.tabletblR_Tax = CType(Me.Table, tblR_TaxDataTable)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property ID() As Long
            Get
                ' There is no StrongTypingException wrapper here, unlike the other columns,
                ' because the ID column forbids nulls.
                Return CType(Me(Me.tabletblR_Tax.IDColumn), Long)
            End Get
            Set(ByVal value As Long)
                ' On an attached row, setting an ID that another row already has fails the unique
                ' constraint.
                Me(Me.tabletblR_Tax.IDColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property TDate() As Date
            Get
                Try
                    ' A DBNull value makes the cast throw InvalidCastException, which is rethrown
                    ' as StrongTypingException. Call IsTDateNull first to avoid it.
                    Return CType(Me(Me.tabletblR_Tax.TDateColumn), Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TDate' in table 'tblR_Tax' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Date)
                Me(Me.tabletblR_Tax.TDateColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property PF() As String
            Get
                Try
                    ' String columns behave the same way: DBNull throws rather than returning
                    ' Nothing or an empty string.
                    Return CType(Me(Me.tabletblR_Tax.PFColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PF' in table 'tblR_Tax' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                ' Values longer than 50 characters are rejected by the column's MaxLength.
                Me(Me.tabletblR_Tax.PFColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Action() As String
            Get
                Try
                    Return CType(Me(Me.tabletblR_Tax.ActionColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Action' in table 'tblR_Tax' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tabletblR_Tax.ActionColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Symbol() As String
            Get
                Try
                    Return CType(Me(Me.tabletblR_Tax.SymbolColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Symbol' in table 'tblR_Tax' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                ' Values longer than 10 characters are rejected by the column's MaxLength.
                Me(Me.tabletblR_Tax.SymbolColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Qty() As Single
            Get
                Try
                    ' Like the other Single columns, a null value throws StrongTypingException
                    ' here instead of returning zero.
                    Return CType(Me(Me.tabletblR_Tax.QtyColumn), Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Qty' in table 'tblR_Tax' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Single)
                Me(Me.tabletblR_Tax.QtyColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Price() As Single
            Get
                Try
                    Return CType(Me(Me.tabletblR_Tax.PriceColumn), Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Price' in table 'tblR_Tax' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Single)
                Me(Me.tabletblR_Tax.PriceColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Comm() As Single
            Get
                Try
                    Return CType(Me(Me.tabletblR_Tax.CommColumn), Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Comm' in table 'tblR_Tax' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Single)
                Me(Me.tabletblR_Tax.CommColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property AccInt() As Single
            Get
                Try
                    Return CType(Me(Me.tabletblR_Tax.AccIntColumn), Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AccInt' in table 'tblR_Tax' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Single)
                Me(Me.tabletblR_Tax.AccIntColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property OFee() As Single
            Get
                Try
                    Return CType(Me(Me.tabletblR_Tax.OFeeColumn), Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OFee' in table 'tblR_Tax' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Single)
                Me(Me.tabletblR_Tax.OFeeColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Tax() As Single
            Get
                Try
                    Return CType(Me(Me.tabletblR_Tax.TaxColumn), Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Tax' in table 'tblR_Tax' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Single)
                Me(Me.tabletblR_Tax.TaxColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property XRate() As Single
            Get
                Try
                    ' Stored as Single, so digits beyond about seven significant ones are rounded
                    ' away on assignment.
                    Return CType(Me(Me.tabletblR_Tax.XRateColumn), Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'XRate' in table 'tblR_Tax' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Single)
                Me(Me.tabletblR_Tax.XRateColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Amt() As Single
            Get
                Try
                    Return CType(Me(Me.tabletblR_Tax.AmtColumn), Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Amt' in table 'tblR_Tax' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Single)
                Me(Me.tabletblR_Tax.AmtColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property BaseAmt() As Single
            Get
                Try
                    Return CType(Me(Me.tabletblR_Tax.BaseAmtColumn), Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BaseAmt' in table 'tblR_Tax' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Single)
                Me(Me.tabletblR_Tax.BaseAmtColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property TaxAmt() As Single
            Get
                Try
                    Return CType(Me(Me.tabletblR_Tax.TaxAmtColumn), Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TaxAmt' in table 'tblR_Tax' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Single)
                Me(Me.tabletblR_Tax.TaxAmtColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property ActionID() As Long
            Get
                Try
                    ' A Long column that may be null, so, unlike ID, it keeps the null check and
                    ' the exception wrapper.
                    Return CType(Me(Me.tabletblR_Tax.ActionIDColumn), Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ActionID' in table 'tblR_Tax' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Long)
                Me(Me.tabletblR_Tax.ActionIDColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Cur() As String
            Get
                Try
                    Return CType(Me(Me.tabletblR_Tax.CurColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Cur' in table 'tblR_Tax' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                ' Values over three characters are rejected by the column's MaxLength.
                Me(Me.tabletblR_Tax.CurColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsTDateNull() As Boolean
            ' The Is...Null methods let callers test a column before its getter would throw
            ' StrongTypingException.
            Return Me.IsNull(Me.tabletblR_Tax.TDateColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetTDateNull()
            ' The Set...Null methods write DBNull. There is no such pair for ID, which cannot hold
            ' null.
            Me(Me.tabletblR_Tax.TDateColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsPFNull() As Boolean
            Return Me.IsNull(Me.tabletblR_Tax.PFColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetPFNull()
            Me(Me.tabletblR_Tax.PFColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsActionNull() As Boolean
            Return Me.IsNull(Me.tabletblR_Tax.ActionColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetActionNull()
            Me(Me.tabletblR_Tax.ActionColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsSymbolNull() As Boolean
            Return Me.IsNull(Me.tabletblR_Tax.SymbolColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetSymbolNull()
            Me(Me.tabletblR_Tax.SymbolColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsQtyNull() As Boolean
            Return Me.IsNull(Me.tabletblR_Tax.QtyColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetQtyNull()
            Me(Me.tabletblR_Tax.QtyColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsPriceNull() As Boolean
            Return Me.IsNull(Me.tabletblR_Tax.PriceColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetPriceNull()
            Me(Me.tabletblR_Tax.PriceColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsCommNull() As Boolean
            Return Me.IsNull(Me.tabletblR_Tax.CommColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetCommNull()
            Me(Me.tabletblR_Tax.CommColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsAccIntNull() As Boolean
            Return Me.IsNull(Me.tabletblR_Tax.AccIntColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetAccIntNull()
            Me(Me.tabletblR_Tax.AccIntColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsOFeeNull() As Boolean
            Return Me.IsNull(Me.tabletblR_Tax.OFeeColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetOFeeNull()
            Me(Me.tabletblR_Tax.OFeeColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsTaxNull() As Boolean
            Return Me.IsNull(Me.tabletblR_Tax.TaxColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetTaxNull()
            Me(Me.tabletblR_Tax.TaxColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsXRateNull() As Boolean
            Return Me.IsNull(Me.tabletblR_Tax.XRateColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetXRateNull()
            Me(Me.tabletblR_Tax.XRateColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsAmtNull() As Boolean
            Return Me.IsNull(Me.tabletblR_Tax.AmtColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetAmtNull()
            Me(Me.tabletblR_Tax.AmtColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsBaseAmtNull() As Boolean
            Return Me.IsNull(Me.tabletblR_Tax.BaseAmtColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetBaseAmtNull()
            Me(Me.tabletblR_Tax.BaseAmtColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsTaxAmtNull() As Boolean
            Return Me.IsNull(Me.tabletblR_Tax.TaxAmtColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetTaxAmtNull()
            Me(Me.tabletblR_Tax.TaxAmtColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsActionIDNull() As Boolean
            Return Me.IsNull(Me.tabletblR_Tax.ActionIDColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetActionIDNull()
            Me(Me.tabletblR_Tax.ActionIDColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsCurNull() As Boolean
            Return Me.IsNull(Me.tabletblR_Tax.CurColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetCurNull()
            Me(Me.tabletblR_Tax.CurColumn) = Global.System.Convert.DBNull
        End Sub
    End Class

    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")> _
    Public Class tblR_TaxRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As tblR_TaxRow

        Private eventAction As Global.System.Data.DataRowAction

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub New(ByVal row As tblR_TaxRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            ' The row is held by reference, so a handler reads the row's values as they are when
            ' it runs.
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property Row() As tblR_TaxRow
            Get
                Return Me.eventRow
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                ' Tells handlers which change occurred, as a DataRowAction such as Add, Change or
                ' Delete.
                Return Me.eventAction
            End Get
        End Property
    End Class
End Class
