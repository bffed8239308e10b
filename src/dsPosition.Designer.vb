Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("dsPosition"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet"),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
Partial Public Class dsPosition
    Inherits Global.System.Data.DataSet
    
    Private tablevPosition As vPositionDataTable
    
    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context, false)
        If (Me.IsBinarySerialized(info, context) = true) Then
            Me.InitVars(false)
            Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
            Return
        End If
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)),String)
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            If (Not (ds.Tables("vPosition")) Is Nothing) Then
                MyBase.Tables.Add(New vPositionDataTable(ds.Tables("vPosition")))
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
            Me.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
        End If
        Me.GetSerializationData(info, context)
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property vPosition() As vPositionDataTable
        Get
            Return Me.tablevPosition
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
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As dsPosition = CType(MyBase.Clone,dsPosition)
        cln.InitVars
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Me.Reset
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXml(reader)
            If (Not (ds.Tables("vPosition")) Is Nothing) Then
                MyBase.Tables.Add(New vPositionDataTable(ds.Tables("vPosition")))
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
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars()
        Me.InitVars(true)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tablevPosition = CType(MyBase.Tables("vPosition"),vPositionDataTable)
        If (initTable = true) Then
            If (Not (Me.tablevPosition) Is Nothing) Then
                Me.tablevPosition.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "dsPosition"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/dsPosition.xsd"
        Me.EnforceConstraints = false
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tablevPosition = New vPositionDataTable()
        MyBase.Tables.Add(Me.tablevPosition)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializevPosition() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        Dim ds As dsPosition = New dsPosition()
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
        Dim any As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
        any.Namespace = ds.Namespace
        sequence.Items.Add(any)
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
        xs.Add(dsSchema)
        Return type
    End Function
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Delegate Sub vPositionRowChangeEventHandler(ByVal sender As Object, ByVal e As vPositionRowChangeEvent)
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema"),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class vPositionDataTable
        Inherits Global.System.Data.TypedTableBase(Of vPositionRow)
        
        Private _column_Portfolio_ As Global.System.Data.DataColumn
        
        Private _column_Type_ As Global.System.Data.DataColumn
        
        Private _column_Sector_ As Global.System.Data.DataColumn
        
        Private _column_Size_ As Global.System.Data.DataColumn
        
        Private _column_Symbol_ As Global.System.Data.DataColumn
        
        Private _column_PriceStatus_ As Global.System.Data.DataColumn
        
        Private _column_Description_ As Global.System.Data.DataColumn
        
        Private _column_Quantity_ As Global.System.Data.DataColumn
        
        Private _column_Cost_ As Global.System.Data.DataColumn
        
        Private _column_Price_ As Global.System.Data.DataColumn
        
        Private _column_Value_ As Global.System.Data.DataColumn
        
        Private _column_AccruedInt_ As Global.System.Data.DataColumn
        
        Private _column_Currency_ As Global.System.Data.DataColumn
        
        Private _column_XRate_ As Global.System.Data.DataColumn
        
        Private _column_ValueUSD_ As Global.System.Data.DataColumn
        
        Private _column_Gain_ As Global.System.Data.DataColumn
        
        Private _column_AvgAge_ As Global.System.Data.DataColumn
        
        Private _column_PCurrent_ As Global.System.Data.DataColumn
        
        Private _column_PTarget_ As Global.System.Data.DataColumn
        
        Private _column_XRateSource_ As Global.System.Data.DataColumn
        
        Private _column_XRateUpDate_ As Global.System.Data.DataColumn
        
        Private _column_PxSource_ As Global.System.Data.DataColumn
        
        Private _column_PxUpdate_ As Global.System.Data.DataColumn
        
        Private _column_AlertH_ As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "vPosition"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property __Portfolio_Column() As Global.System.Data.DataColumn
            Get
                Return Me._column_Portfolio_
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property __Type_Column() As Global.System.Data.DataColumn
            Get
                Return Me._column_Type_
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property __Sector_Column() As Global.System.Data.DataColumn
            Get
                Return Me._column_Sector_
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property __Size_Column() As Global.System.Data.DataColumn
            Get
                Return Me._column_Size_
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property __Symbol_Column() As Global.System.Data.DataColumn
            Get
                Return Me._column_Symbol_
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property __PriceStatus_Column() As Global.System.Data.DataColumn
            Get
                Return Me._column_PriceStatus_
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property __Description_Column() As Global.System.Data.DataColumn
            Get
                Return Me._column_Description_
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property __Quantity_Column() As Global.System.Data.DataColumn
            Get
                Return Me._column_Quantity_
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property __Cost_Column() As Global.System.Data.DataColumn
            Get
                Return Me._column_Cost_
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property __Price_Column() As Global.System.Data.DataColumn
            Get
                Return Me._column_Price_
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property __Value_Column() As Global.System.Data.DataColumn
            Get
                Return Me._column_Value_
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property __AccruedInt_Column() As Global.System.Data.DataColumn
            Get
                Return Me._column_AccruedInt_
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property __Currency_Column() As Global.System.Data.DataColumn
            Get
                Return Me._column_Currency_
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property __XRate_Column() As Global.System.Data.DataColumn
            Get
                Return Me._column_XRate_
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property __ValueUSD_Column() As Global.System.Data.DataColumn
            Get
                Return Me._column_ValueUSD_
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property __Gain_Column() As Global.System.Data.DataColumn
            Get
                Return Me._column_Gain_
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property __AvgAge_Column() As Global.System.Data.DataColumn
            Get
                Return Me._column_AvgAge_
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property __PCurrent_Column() As Global.System.Data.DataColumn
            Get
                Return Me._column_PCurrent_
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property __PTarget_Column() As Global.System.Data.DataColumn
            Get
                Return Me._column_PTarget_
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property __XRateSource_Column() As Global.System.Data.DataColumn
            Get
                Return Me._column_XRateSource_
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property __XRateUpDate_Column() As Global.System.Data.DataColumn
            Get
                Return Me._column_XRateUpDate_
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property __PxSource_Column() As Global.System.Data.DataColumn
            Get
                Return Me._column_PxSource_
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property __PxUpdate_Column() As Global.System.Data.DataColumn
            Get
                Return Me._column_PxUpdate_
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property __AlertH_Column() As Global.System.Data.DataColumn
            Get
                Return Me._column_AlertH_
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As vPositionRow
            Get
                Return CType(Me.Rows(index),vPositionRow)
            End Get
        End Property
        
        Public Event vPositionRowChanging As vPositionRowChangeEventHandler
        
        Public Event vPositionRowChanged As vPositionRowChangeEventHandler
        
        Public Event vPositionRowDeleting As vPositionRowChangeEventHandler
        
        Public Event vPositionRowDeleted As vPositionRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddvPositionRow(ByVal row As vPositionRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddvPositionRow( _
                    ByVal Portfolio As String,  _
                    ByVal Type As String,  _
                    ByVal Sector As String,  _
                    ByVal Size As String,  _
                    ByVal Symbol As String,  _
                    ByVal PriceStatus As Integer,  _
                    ByVal Description As String,  _
                    ByVal Quantity As Long,  _
                    ByVal Cost As Object,  _
                    ByVal Price As Single,  _
                    ByVal Value As Object,  _
                    ByVal AccruedInt As Single,  _
                    ByVal Currency As String,  _
                    ByVal XRate As Single,  _
                    ByVal ValueUSD As Object,  _
                    ByVal Gain As Object,  _
                    ByVal AvgAge As Object,  _
                    ByVal PCurrent As Object,  _
                    ByVal PTarget As Object,  _
                    ByVal XRateSource As String,  _
                    ByVal XRateUpDate As Date,  _
                    ByVal PxSource As Object,  _
                    ByVal PxUpdate As Object,  _
                    ByVal AlertH As Integer) As vPositionRow
            Dim rowvPositionRow As vPositionRow = CType(Me.NewRow,vPositionRow)
            Dim columnValuesArray() As Object = New Object() {Portfolio, Type, Sector, Size, Symbol, PriceStatus, Description, Quantity, Cost, Price, Value, AccruedInt, Currency, XRate, ValueUSD, Gain, AvgAge, PCurrent, PTarget, XRateSource, XRateUpDate, PxSource, PxUpdate, AlertH}
            rowvPositionRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowvPositionRow)
            Return rowvPositionRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As vPositionDataTable = CType(MyBase.Clone,vPositionDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New vPositionDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me._column_Portfolio_ = MyBase.Columns("[Portfolio]")
            Me._column_Type_ = MyBase.Columns("[Type]")
            Me._column_Sector_ = MyBase.Columns("[Sector]")
            Me._column_Size_ = MyBase.Columns("[Size]")
            Me._column_Symbol_ = MyBase.Columns("[Symbol]")
            Me._column_PriceStatus_ = MyBase.Columns("[PriceStatus]")
            Me._column_Description_ = MyBase.Columns("[Description]")
            Me._column_Quantity_ = MyBase.Columns("[Quantity]")
            Me._column_Cost_ = MyBase.Columns("[Cost]")
            Me._column_Price_ = MyBase.Columns("[Price]")
            Me._column_Value_ = MyBase.Columns("[Value]")
            Me._column_AccruedInt_ = MyBase.Columns("[AccruedInt]")
            Me._column_Currency_ = MyBase.Columns("[Currency]")
            Me._column_XRate_ = MyBase.Columns("[XRate]")
            Me._column_ValueUSD_ = MyBase.Columns("[ValueUSD]")
            Me._column_Gain_ = MyBase.Columns("[Gain]")
            Me._column_AvgAge_ = MyBase.Columns("[AvgAge]")
            Me._column_PCurrent_ = MyBase.Columns("[PCurrent]")
            Me._column_PTarget_ = MyBase.Columns("[PTarget]")
            Me._column_XRateSource_ = MyBase.Columns("[XRateSource]")
            Me._column_XRateUpDate_ = MyBase.Columns("[XRateUpDate]")
            Me._column_PxSource_ = MyBase.Columns("[PxSource]")
            Me._column_PxUpdate_ = MyBase.Columns("[PxUpdate]")
            Me._column_AlertH_ = MyBase.Columns("[AlertH]")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me._column_Portfolio_ = New Global.System.Data.DataColumn("[Portfolio]", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._column_Portfolio_)
            Me._column_Type_ = New Global.System.Data.DataColumn("[Type]", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._column_Type_)
            Me._column_Sector_ = New Global.System.Data.DataColumn("[Sector]", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._column_Sector_)
            Me._column_Size_ = New Global.System.Data.DataColumn("[Size]", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._column_Size_)
            Me._column_Symbol_ = New Global.System.Data.DataColumn("[Symbol]", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._column_Symbol_)
            Me._column_PriceStatus_ = New Global.System.Data.DataColumn("[PriceStatus]", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._column_PriceStatus_)
            Me._column_Description_ = New Global.System.Data.DataColumn("[Description]", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._column_Description_)
            Me._column_Quantity_ = New Global.System.Data.DataColumn("[Quantity]", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._column_Quantity_)
            Me._column_Cost_ = New Global.System.Data.DataColumn("[Cost]", GetType(Object), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._column_Cost_)
            Me._column_Price_ = New Global.System.Data.DataColumn("[Price]", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._column_Price_)
            Me._column_Value_ = New Global.System.Data.DataColumn("[Value]", GetType(Object), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._column_Value_)
            Me._column_AccruedInt_ = New Global.System.Data.DataColumn("[AccruedInt]", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._column_AccruedInt_)
            Me._column_Currency_ = New Global.System.Data.DataColumn("[Currency]", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._column_Currency_)
            Me._column_XRate_ = New Global.System.Data.DataColumn("[XRate]", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._column_XRate_)
            Me._column_ValueUSD_ = New Global.System.Data.DataColumn("[ValueUSD]", GetType(Object), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._column_ValueUSD_)
            Me._column_Gain_ = New Global.System.Data.DataColumn("[Gain]", GetType(Object), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._column_Gain_)
            Me._column_AvgAge_ = New Global.System.Data.DataColumn("[AvgAge]", GetType(Object), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._column_AvgAge_)
            Me._column_PCurrent_ = New Global.System.Data.DataColumn("[PCurrent]", GetType(Object), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._column_PCurrent_)
            Me._column_PTarget_ = New Global.System.Data.DataColumn("[PTarget]", GetType(Object), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._column_PTarget_)
            Me._column_XRateSource_ = New Global.System.Data.DataColumn("[XRateSource]", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._column_XRateSource_)
            Me._column_XRateUpDate_ = New Global.System.Data.DataColumn("[XRateUpDate]", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._column_XRateUpDate_)
            Me._column_PxSource_ = New Global.System.Data.DataColumn("[PxSource]", GetType(Object), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._column_PxSource_)
            Me._column_PxUpdate_ = New Global.System.Data.DataColumn("[PxUpdate]", GetType(Object), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._column_PxUpdate_)
            Me._column_AlertH_ = New Global.System.Data.DataColumn("[AlertH]", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._column_AlertH_)
            Me._column_Portfolio_.AllowDBNull = false
            Me._column_Portfolio_.MaxLength = 50
            Me._column_Type_.AllowDBNull = false
            Me._column_Type_.MaxLength = 50
            Me._column_Sector_.AllowDBNull = false
            Me._column_Sector_.MaxLength = 4
            Me._column_Size_.AllowDBNull = false
            Me._column_Size_.MaxLength = 10
            Me._column_Symbol_.AllowDBNull = false
            Me._column_Symbol_.MaxLength = 10
            Me._column_PriceStatus_.AllowDBNull = false
            Me._column_Description_.MaxLength = 50
            Me._column_Quantity_.AllowDBNull = false
            Me._column_Price_.AllowDBNull = false
            Me._column_Currency_.AllowDBNull = false
            Me._column_Currency_.MaxLength = 3
            Me._column_XRate_.AllowDBNull = false
            Me._column_XRateSource_.AllowDBNull = false
            Me._column_XRateSource_.MaxLength = 50
            Me._column_AlertH_.AllowDBNull = false
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewvPositionRow() As vPositionRow
            Return CType(Me.NewRow,vPositionRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New vPositionRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(vPositionRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent vPositionRowChanged(Me, New vPositionRowChangeEvent(CType(e.Row,vPositionRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent vPositionRowChanging(Me, New vPositionRowChangeEvent(CType(e.Row,vPositionRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent vPositionRowDeleted(Me, New vPositionRowChangeEvent(CType(e.Row,vPositionRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent vPositionRowDeleting(Me, New vPositionRowChangeEvent(CType(e.Row,vPositionRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemovevPositionRow(ByVal row As vPositionRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As dsPosition = New dsPosition()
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
            attribute2.FixedValue = "vPositionDataTable"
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
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class vPositionRow
        Inherits Global.System.Data.DataRow
        
        Private tablevPosition As vPositionDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablevPosition = CType(Me.Table,vPositionDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Portfolio() As String
            Get
                Return CType(Me(Me.tablevPosition.__Portfolio_Column),String)
            End Get
            Set
                Me(Me.tablevPosition.__Portfolio_Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Type() As String
            Get
                Return CType(Me(Me.tablevPosition.__Type_Column),String)
            End Get
            Set
                Me(Me.tablevPosition.__Type_Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Sector() As String
            Get
                Return CType(Me(Me.tablevPosition.__Sector_Column),String)
            End Get
            Set
                Me(Me.tablevPosition.__Sector_Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Size() As String
            Get
                Return CType(Me(Me.tablevPosition.__Size_Column),String)
            End Get
            Set
                Me(Me.tablevPosition.__Size_Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Symbol() As String
            Get
                Return CType(Me(Me.tablevPosition.__Symbol_Column),String)
            End Get
            Set
                Me(Me.tablevPosition.__Symbol_Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PriceStatus() As Integer
            Get
                Return CType(Me(Me.tablevPosition.__PriceStatus_Column),Integer)
            End Get
            Set
                Me(Me.tablevPosition.__PriceStatus_Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Description() As String
            Get
                Try 
                    Return CType(Me(Me.tablevPosition.__Description_Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column '[Description]' in table 'vPosition' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevPosition.__Description_Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Quantity() As Long
            Get
                Return CType(Me(Me.tablevPosition.__Quantity_Column),Long)
            End Get
            Set
                Me(Me.tablevPosition.__Quantity_Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Cost() As Object
            Get
                Try 
                    Return CType(Me(Me.tablevPosition.__Cost_Column),Object)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column '[Cost]' in table 'vPosition' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevPosition.__Cost_Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Price() As Single
            Get
                Return CType(Me(Me.tablevPosition.__Price_Column),Single)
            End Get
            Set
                Me(Me.tablevPosition.__Price_Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Value() As Object
            Get
                Try 
                    Return CType(Me(Me.tablevPosition.__Value_Column),Object)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column '[Value]' in table 'vPosition' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevPosition.__Value_Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AccruedInt() As Single
            Get
                Try 
                    Return CType(Me(Me.tablevPosition.__AccruedInt_Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column '[AccruedInt]' in table 'vPosition' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevPosition.__AccruedInt_Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Currency() As String
            Get
                Return CType(Me(Me.tablevPosition.__Currency_Column),String)
            End Get
            Set
                Me(Me.tablevPosition.__Currency_Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property XRate() As Single
            Get
                Return CType(Me(Me.tablevPosition.__XRate_Column),Single)
            End Get
            Set
                Me(Me.tablevPosition.__XRate_Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ValueUSD() As Object
            Get
                Try 
                    Return CType(Me(Me.tablevPosition.__ValueUSD_Column),Object)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column '[ValueUSD]' in table 'vPosition' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevPosition.__ValueUSD_Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Gain() As Object
            Get
                Try 
                    Return CType(Me(Me.tablevPosition.__Gain_Column),Object)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column '[Gain]' in table 'vPosition' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevPosition.__Gain_Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AvgAge() As Object
            Get
                Try 
                    Return CType(Me(Me.tablevPosition.__AvgAge_Column),Object)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column '[AvgAge]' in table 'vPosition' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevPosition.__AvgAge_Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PCurrent() As Object
            Get
                Try 
                    Return CType(Me(Me.tablevPosition.__PCurrent_Column),Object)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column '[PCurrent]' in table 'vPosition' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevPosition.__PCurrent_Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PTarget() As Object
            Get
                Try 
                    Return CType(Me(Me.tablevPosition.__PTarget_Column),Object)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column '[PTarget]' in table 'vPosition' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevPosition.__PTarget_Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property XRateSource() As String
            Get
                Return CType(Me(Me.tablevPosition.__XRateSource_Column),String)
            End Get
            Set
                Me(Me.tablevPosition.__XRateSource_Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property XRateUpDate() As Date
            Get
                Try 
                    Return CType(Me(Me.tablevPosition.__XRateUpDate_Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column '[XRateUpDate]' in table 'vPosition' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevPosition.__XRateUpDate_Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PxSource() As Object
            Get
                Try 
                    Return CType(Me(Me.tablevPosition.__PxSource_Column),Object)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column '[PxSource]' in table 'vPosition' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevPosition.__PxSource_Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PxUpdate() As Object
            Get
                Try 
                    Return CType(Me(Me.tablevPosition.__PxUpdate_Column),Object)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column '[PxUpdate]' in table 'vPosition' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevPosition.__PxUpdate_Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AlertH() As Integer
            Get
                Return CType(Me(Me.tablevPosition.__AlertH_Column),Integer)
            End Get
            Set
                Me(Me.tablevPosition.__AlertH_Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function _Is_Description_Null() As Boolean
            Return Me.IsNull(Me.tablevPosition.__Description_Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub _Set_Description_Null()
            Me(Me.tablevPosition.__Description_Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function _Is_Cost_Null() As Boolean
            Return Me.IsNull(Me.tablevPosition.__Cost_Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub _Set_Cost_Null()
            Me(Me.tablevPosition.__Cost_Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function _Is_Value_Null() As Boolean
            Return Me.IsNull(Me.tablevPosition.__Value_Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub _Set_Value_Null()
            Me(Me.tablevPosition.__Value_Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function _Is_AccruedInt_Null() As Boolean
            Return Me.IsNull(Me.tablevPosition.__AccruedInt_Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub _Set_AccruedInt_Null()
            Me(Me.tablevPosition.__AccruedInt_Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function _Is_ValueUSD_Null() As Boolean
            Return Me.IsNull(Me.tablevPosition.__ValueUSD_Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub _Set_ValueUSD_Null()
            Me(Me.tablevPosition.__ValueUSD_Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function _Is_Gain_Null() As Boolean
            Return Me.IsNull(Me.tablevPosition.__Gain_Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub _Set_Gain_Null()
            Me(Me.tablevPosition.__Gain_Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function _Is_AvgAge_Null() As Boolean
            Return Me.IsNull(Me.tablevPosition.__AvgAge_Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub _Set_AvgAge_Null()
            Me(Me.tablevPosition.__AvgAge_Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function _Is_PCurrent_Null() As Boolean
            Return Me.IsNull(Me.tablevPosition.__PCurrent_Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub _Set_PCurrent_Null()
            Me(Me.tablevPosition.__PCurrent_Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function _Is_PTarget_Null() As Boolean
            Return Me.IsNull(Me.tablevPosition.__PTarget_Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub _Set_PTarget_Null()
            Me(Me.tablevPosition.__PTarget_Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function _Is_XRateUpDate_Null() As Boolean
            Return Me.IsNull(Me.tablevPosition.__XRateUpDate_Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub _Set_XRateUpDate_Null()
            Me(Me.tablevPosition.__XRateUpDate_Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function _Is_PxSource_Null() As Boolean
            Return Me.IsNull(Me.tablevPosition.__PxSource_Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub _Set_PxSource_Null()
            Me(Me.tablevPosition.__PxSource_Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function _Is_PxUpdate_Null() As Boolean
            Return Me.IsNull(Me.tablevPosition.__PxUpdate_Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub _Set_PxUpdate_Null()
            Me(Me.tablevPosition.__PxUpdate_Column) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class vPositionRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As vPositionRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As vPositionRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As vPositionRow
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
