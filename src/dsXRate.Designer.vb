Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
 Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("dsXRate"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Public Class dsXRate
    Inherits Global.System.Data.DataSet
    
    Private tabletblXRate As tblXRateDataTable
    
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
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            If (Not (ds.Tables("tblXRate")) Is Nothing) Then
                MyBase.Tables.Add(New tblXRateDataTable(ds.Tables("tblXRate")))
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
    Public ReadOnly Property tblXRate() As tblXRateDataTable
        Get
            Return Me.tabletblXRate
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
        Dim cln As dsXRate = CType(MyBase.Clone,dsXRate)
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
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet
            ds.ReadXml(reader)
            If (Not (ds.Tables("tblXRate")) Is Nothing) Then
                MyBase.Tables.Add(New tblXRateDataTable(ds.Tables("tblXRate")))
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
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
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
        Me.tabletblXRate = CType(MyBase.Tables("tblXRate"),tblXRateDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletblXRate) Is Nothing) Then
                Me.tabletblXRate.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "dsXRate"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/dsXRate.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tabletblXRate = New tblXRateDataTable
        MyBase.Tables.Add(Me.tabletblXRate)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializetblXRate() As Boolean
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
        Dim ds As dsXRate = New dsXRate
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
        Dim any As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
        any.Namespace = ds.Namespace
        sequence.Items.Add(any)
        type.Particle = sequence
        Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
        If xs.Contains(dsSchema.TargetNamespace) Then
            Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
            Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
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
    
    Public Delegate Sub tblXRateRowChangeEventHandler(ByVal sender As Object, ByVal e As tblXRateRowChangeEvent)
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class tblXRateDataTable
        Inherits Global.System.Data.TypedTableBase(Of tblXRateRow)
        
        Private columnXRID As Global.System.Data.DataColumn
        
        Private columnXR As Global.System.Data.DataColumn
        
        Private columnCountry As Global.System.Data.DataColumn
        
        Private columnDescription As Global.System.Data.DataColumn
        
        Private columnXRUSD As Global.System.Data.DataColumn
        
        Private columnPriceFactor As Global.System.Data.DataColumn
        
        Private columnLastUpdate As Global.System.Data.DataColumn
        
        Private columnLastUpdateSrc As Global.System.Data.DataColumn
        
        Private columnlnkSourceID As Global.System.Data.DataColumn
        
        Private columnSymbolM As Global.System.Data.DataColumn
        
        Private columnMS_Date As Global.System.Data.DataColumn
        
        Private columnMS_Open As Global.System.Data.DataColumn
        
        Private columnMS_High As Global.System.Data.DataColumn
        
        Private columnMS_Low As Global.System.Data.DataColumn
        
        Private columnMS_Close As Global.System.Data.DataColumn
        
        Private columnMS_Periodicity As Global.System.Data.DataColumn
        
        Private columnMS_ForVal As Global.System.Data.DataColumn
        
        Private columnMS_Inverse As Global.System.Data.DataColumn
        
        Private columnMS_Location As Global.System.Data.DataColumn
        
        Private columnSymbolY As Global.System.Data.DataColumn
        
        Private columnY_Date As Global.System.Data.DataColumn
        
        Private columnY_Open As Global.System.Data.DataColumn
        
        Private columnY_High As Global.System.Data.DataColumn
        
        Private columnY_Low As Global.System.Data.DataColumn
        
        Private columnY_Close As Global.System.Data.DataColumn
        
        Private columnY_Inverse As Global.System.Data.DataColumn
        
        Private columnPriceStatus As Global.System.Data.DataColumn
        
        Private columnPriceS As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "tblXRate"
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
        Public ReadOnly Property XRIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnXRID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property XRColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnXR
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CountryColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCountry
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDescription
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property XRUSDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnXRUSD
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PriceFactorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPriceFactor
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LastUpdateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLastUpdate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LastUpdateSrcColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLastUpdateSrc
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property lnkSourceIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnlnkSourceID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SymbolMColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSymbolM
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MS_DateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMS_Date
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MS_OpenColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMS_Open
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MS_HighColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMS_High
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MS_LowColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMS_Low
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MS_CloseColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMS_Close
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MS_PeriodicityColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMS_Periodicity
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MS_ForValColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMS_ForVal
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MS_InverseColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMS_Inverse
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MS_LocationColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMS_Location
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SymbolYColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSymbolY
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Y_DateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnY_Date
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Y_OpenColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnY_Open
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Y_HighColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnY_High
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Y_LowColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnY_Low
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Y_CloseColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnY_Close
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Y_InverseColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnY_Inverse
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PriceStatusColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPriceStatus
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PriceSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPriceS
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As tblXRateRow
            Get
                Return CType(Me.Rows(index),tblXRateRow)
            End Get
        End Property
        
        Public Event tblXRateRowChanging As tblXRateRowChangeEventHandler
        
        Public Event tblXRateRowChanged As tblXRateRowChangeEventHandler
        
        Public Event tblXRateRowDeleting As tblXRateRowChangeEventHandler
        
        Public Event tblXRateRowDeleted As tblXRateRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddtblXRateRow(ByVal row As tblXRateRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddtblXRateRow(ByVal XR As String, ByVal Country As String, ByVal Description As String, ByVal XRUSD As Double, ByVal PriceFactor As Long, ByVal LastUpdate As String, ByVal LastUpdateSrc As String, ByVal lnkSourceID As Byte, ByVal SymbolM As String, ByVal MS_Date As String, ByVal MS_Open As Single, ByVal MS_High As Single, ByVal MS_Low As Single, ByVal MS_Close As Single, ByVal MS_Periodicity As String, ByVal MS_ForVal As Integer, ByVal MS_Inverse As Boolean, ByVal MS_Location As String, ByVal SymbolY As String, ByVal Y_Date As String, ByVal Y_Open As Single, ByVal Y_High As Single, ByVal Y_Low As Single, ByVal Y_Close As Single, ByVal Y_Inverse As Boolean, ByVal PriceStatus As Integer, ByVal PriceS As Single) As tblXRateRow
            Dim rowtblXRateRow As tblXRateRow = CType(Me.NewRow,tblXRateRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, XR, Country, Description, XRUSD, PriceFactor, LastUpdate, LastUpdateSrc, lnkSourceID, SymbolM, MS_Date, MS_Open, MS_High, MS_Low, MS_Close, MS_Periodicity, MS_ForVal, MS_Inverse, MS_Location, SymbolY, Y_Date, Y_Open, Y_High, Y_Low, Y_Close, Y_Inverse, PriceStatus, PriceS}
            rowtblXRateRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowtblXRateRow)
            Return rowtblXRateRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByXRID(ByVal XRID As Long) As tblXRateRow
            Return CType(Me.Rows.Find(New Object() {XRID}),tblXRateRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As tblXRateDataTable = CType(MyBase.Clone,tblXRateDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New tblXRateDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnXRID = MyBase.Columns("XRID")
            Me.columnXR = MyBase.Columns("XR")
            Me.columnCountry = MyBase.Columns("Country")
            Me.columnDescription = MyBase.Columns("Description")
            Me.columnXRUSD = MyBase.Columns("XRUSD")
            Me.columnPriceFactor = MyBase.Columns("PriceFactor")
            Me.columnLastUpdate = MyBase.Columns("LastUpdate")
            Me.columnLastUpdateSrc = MyBase.Columns("LastUpdateSrc")
            Me.columnlnkSourceID = MyBase.Columns("lnkSourceID")
            Me.columnSymbolM = MyBase.Columns("SymbolM")
            Me.columnMS_Date = MyBase.Columns("MS_Date")
            Me.columnMS_Open = MyBase.Columns("MS_Open")
            Me.columnMS_High = MyBase.Columns("MS_High")
            Me.columnMS_Low = MyBase.Columns("MS_Low")
            Me.columnMS_Close = MyBase.Columns("MS_Close")
            Me.columnMS_Periodicity = MyBase.Columns("MS_Periodicity")
            Me.columnMS_ForVal = MyBase.Columns("MS_ForVal")
            Me.columnMS_Inverse = MyBase.Columns("MS_Inverse")
            Me.columnMS_Location = MyBase.Columns("MS_Location")
            Me.columnSymbolY = MyBase.Columns("SymbolY")
            Me.columnY_Date = MyBase.Columns("Y_Date")
            Me.columnY_Open = MyBase.Columns("Y_Open")
            Me.columnY_High = MyBase.Columns("Y_High")
            Me.columnY_Low = MyBase.Columns("Y_Low")
            Me.columnY_Close = MyBase.Columns("Y_Close")
            Me.columnY_Inverse = MyBase.Columns("Y_Inverse")
            Me.columnPriceStatus = MyBase.Columns("PriceStatus")
            Me.columnPriceS = MyBase.Columns("PriceS")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnXRID = New Global.System.Data.DataColumn("XRID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnXRID)
            Me.columnXR = New Global.System.Data.DataColumn("XR", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnXR)
            Me.columnCountry = New Global.System.Data.DataColumn("Country", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCountry)
            Me.columnDescription = New Global.System.Data.DataColumn("Description", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescription)
            Me.columnXRUSD = New Global.System.Data.DataColumn("XRUSD", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnXRUSD)
            Me.columnPriceFactor = New Global.System.Data.DataColumn("PriceFactor", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPriceFactor)
            Me.columnLastUpdate = New Global.System.Data.DataColumn("LastUpdate", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastUpdate)
            Me.columnLastUpdateSrc = New Global.System.Data.DataColumn("LastUpdateSrc", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastUpdateSrc)
            Me.columnlnkSourceID = New Global.System.Data.DataColumn("lnkSourceID", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlnkSourceID)
            Me.columnSymbolM = New Global.System.Data.DataColumn("SymbolM", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSymbolM)
            Me.columnMS_Date = New Global.System.Data.DataColumn("MS_Date", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMS_Date)
            Me.columnMS_Open = New Global.System.Data.DataColumn("MS_Open", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMS_Open)
            Me.columnMS_High = New Global.System.Data.DataColumn("MS_High", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMS_High)
            Me.columnMS_Low = New Global.System.Data.DataColumn("MS_Low", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMS_Low)
            Me.columnMS_Close = New Global.System.Data.DataColumn("MS_Close", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMS_Close)
            Me.columnMS_Periodicity = New Global.System.Data.DataColumn("MS_Periodicity", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMS_Periodicity)
            Me.columnMS_ForVal = New Global.System.Data.DataColumn("MS_ForVal", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMS_ForVal)
            Me.columnMS_Inverse = New Global.System.Data.DataColumn("MS_Inverse", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMS_Inverse)
            Me.columnMS_Location = New Global.System.Data.DataColumn("MS_Location", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMS_Location)
            Me.columnSymbolY = New Global.System.Data.DataColumn("SymbolY", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSymbolY)
            Me.columnY_Date = New Global.System.Data.DataColumn("Y_Date", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnY_Date)
            Me.columnY_Open = New Global.System.Data.DataColumn("Y_Open", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnY_Open)
            Me.columnY_High = New Global.System.Data.DataColumn("Y_High", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnY_High)
            Me.columnY_Low = New Global.System.Data.DataColumn("Y_Low", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnY_Low)
            Me.columnY_Close = New Global.System.Data.DataColumn("Y_Close", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnY_Close)
            Me.columnY_Inverse = New Global.System.Data.DataColumn("Y_Inverse", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnY_Inverse)
            Me.columnPriceStatus = New Global.System.Data.DataColumn("PriceStatus", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPriceStatus)
            Me.columnPriceS = New Global.System.Data.DataColumn("PriceS", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPriceS)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnXRID}, true))
            Me.columnXRID.AutoIncrement = true
            Me.columnXRID.AutoIncrementSeed = -1
            Me.columnXRID.AutoIncrementStep = -1
            Me.columnXRID.AllowDBNull = false
            Me.columnXRID.Unique = true
            Me.columnXR.AllowDBNull = false
            Me.columnXR.MaxLength = 3
            Me.columnCountry.MaxLength = 50
            Me.columnDescription.MaxLength = 50
            Me.columnPriceFactor.AllowDBNull = false
            Me.columnLastUpdate.MaxLength = 20
            Me.columnLastUpdateSrc.MaxLength = 50
            Me.columnlnkSourceID.AllowDBNull = false
            Me.columnSymbolM.MaxLength = 10
            Me.columnMS_Date.MaxLength = 10
            Me.columnMS_Periodicity.MaxLength = 20
            Me.columnMS_Inverse.AllowDBNull = false
            Me.columnMS_Location.MaxLength = 500
            Me.columnSymbolY.MaxLength = 10
            Me.columnY_Date.MaxLength = 10
            Me.columnY_Inverse.AllowDBNull = false
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewtblXRateRow() As tblXRateRow
            Return CType(Me.NewRow,tblXRateRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New tblXRateRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(tblXRateRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent tblXRateRowChanged(Me, New tblXRateRowChangeEvent(CType(e.Row,tblXRateRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent tblXRateRowChanging(Me, New tblXRateRowChangeEvent(CType(e.Row,tblXRateRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent tblXRateRowDeleted(Me, New tblXRateRowChangeEvent(CType(e.Row,tblXRateRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent tblXRateRowDeleting(Me, New tblXRateRowChangeEvent(CType(e.Row,tblXRateRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemovetblXRateRow(ByVal row As tblXRateRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
            Dim ds As dsXRate = New dsXRate
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "tblXRateDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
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
    Public Class tblXRateRow
        Inherits Global.System.Data.DataRow
        
        Private tabletblXRate As tblXRateDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabletblXRate = CType(Me.Table,tblXRateDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property XRID() As Long
            Get
                Return CType(Me(Me.tabletblXRate.XRIDColumn),Long)
            End Get
            Set
                Me(Me.tabletblXRate.XRIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property XR() As String
            Get
                Return CType(Me(Me.tabletblXRate.XRColumn),String)
            End Get
            Set
                Me(Me.tabletblXRate.XRColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Country() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblXRate.CountryColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Country' in table 'tblXRate' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblXRate.CountryColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Description() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblXRate.DescriptionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Description' in table 'tblXRate' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblXRate.DescriptionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property XRUSD() As Double
            Get
                Try 
                    Return CType(Me(Me.tabletblXRate.XRUSDColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'XRUSD' in table 'tblXRate' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblXRate.XRUSDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PriceFactor() As Long
            Get
                Return CType(Me(Me.tabletblXRate.PriceFactorColumn),Long)
            End Get
            Set
                Me(Me.tabletblXRate.PriceFactorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LastUpdate() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblXRate.LastUpdateColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LastUpdate' in table 'tblXRate' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblXRate.LastUpdateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LastUpdateSrc() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblXRate.LastUpdateSrcColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LastUpdateSrc' in table 'tblXRate' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblXRate.LastUpdateSrcColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property lnkSourceID() As Byte
            Get
                Return CType(Me(Me.tabletblXRate.lnkSourceIDColumn),Byte)
            End Get
            Set
                Me(Me.tabletblXRate.lnkSourceIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SymbolM() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblXRate.SymbolMColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SymbolM' in table 'tblXRate' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblXRate.SymbolMColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MS_Date() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblXRate.MS_DateColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MS_Date' in table 'tblXRate' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblXRate.MS_DateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MS_Open() As Single
            Get
                Try 
                    Return CType(Me(Me.tabletblXRate.MS_OpenColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MS_Open' in table 'tblXRate' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblXRate.MS_OpenColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MS_High() As Single
            Get
                Try 
                    Return CType(Me(Me.tabletblXRate.MS_HighColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MS_High' in table 'tblXRate' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblXRate.MS_HighColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MS_Low() As Single
            Get
                Try 
                    Return CType(Me(Me.tabletblXRate.MS_LowColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MS_Low' in table 'tblXRate' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblXRate.MS_LowColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MS_Close() As Single
            Get
                Try 
                    Return CType(Me(Me.tabletblXRate.MS_CloseColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MS_Close' in table 'tblXRate' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblXRate.MS_CloseColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MS_Periodicity() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblXRate.MS_PeriodicityColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MS_Periodicity' in table 'tblXRate' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblXRate.MS_PeriodicityColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MS_ForVal() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblXRate.MS_ForValColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MS_ForVal' in table 'tblXRate' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblXRate.MS_ForValColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MS_Inverse() As Boolean
            Get
                Return CType(Me(Me.tabletblXRate.MS_InverseColumn),Boolean)
            End Get
            Set
                Me(Me.tabletblXRate.MS_InverseColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MS_Location() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblXRate.MS_LocationColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MS_Location' in table 'tblXRate' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblXRate.MS_LocationColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SymbolY() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblXRate.SymbolYColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SymbolY' in table 'tblXRate' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblXRate.SymbolYColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Y_Date() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblXRate.Y_DateColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Y_Date' in table 'tblXRate' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblXRate.Y_DateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Y_Open() As Single
            Get
                Try 
                    Return CType(Me(Me.tabletblXRate.Y_OpenColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Y_Open' in table 'tblXRate' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblXRate.Y_OpenColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Y_High() As Single
            Get
                Try 
                    Return CType(Me(Me.tabletblXRate.Y_HighColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Y_High' in table 'tblXRate' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblXRate.Y_HighColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Y_Low() As Single
            Get
                Try 
                    Return CType(Me(Me.tabletblXRate.Y_LowColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Y_Low' in table 'tblXRate' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblXRate.Y_LowColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Y_Close() As Single
            Get
                Try 
                    Return CType(Me(Me.tabletblXRate.Y_CloseColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Y_Close' in table 'tblXRate' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblXRate.Y_CloseColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Y_Inverse() As Boolean
            Get
                Return CType(Me(Me.tabletblXRate.Y_InverseColumn),Boolean)
            End Get
            Set
                Me(Me.tabletblXRate.Y_InverseColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PriceStatus() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblXRate.PriceStatusColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PriceStatus' in table 'tblXRate' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblXRate.PriceStatusColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PriceS() As Single
            Get
                Try 
                    Return CType(Me(Me.tabletblXRate.PriceSColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PriceS' in table 'tblXRate' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblXRate.PriceSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCountryNull() As Boolean
            Return Me.IsNull(Me.tabletblXRate.CountryColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCountryNull()
            Me(Me.tabletblXRate.CountryColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDescriptionNull() As Boolean
            Return Me.IsNull(Me.tabletblXRate.DescriptionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDescriptionNull()
            Me(Me.tabletblXRate.DescriptionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsXRUSDNull() As Boolean
            Return Me.IsNull(Me.tabletblXRate.XRUSDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetXRUSDNull()
            Me(Me.tabletblXRate.XRUSDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLastUpdateNull() As Boolean
            Return Me.IsNull(Me.tabletblXRate.LastUpdateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLastUpdateNull()
            Me(Me.tabletblXRate.LastUpdateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLastUpdateSrcNull() As Boolean
            Return Me.IsNull(Me.tabletblXRate.LastUpdateSrcColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLastUpdateSrcNull()
            Me(Me.tabletblXRate.LastUpdateSrcColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSymbolMNull() As Boolean
            Return Me.IsNull(Me.tabletblXRate.SymbolMColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSymbolMNull()
            Me(Me.tabletblXRate.SymbolMColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMS_DateNull() As Boolean
            Return Me.IsNull(Me.tabletblXRate.MS_DateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMS_DateNull()
            Me(Me.tabletblXRate.MS_DateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMS_OpenNull() As Boolean
            Return Me.IsNull(Me.tabletblXRate.MS_OpenColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMS_OpenNull()
            Me(Me.tabletblXRate.MS_OpenColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMS_HighNull() As Boolean
            Return Me.IsNull(Me.tabletblXRate.MS_HighColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMS_HighNull()
            Me(Me.tabletblXRate.MS_HighColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMS_LowNull() As Boolean
            Return Me.IsNull(Me.tabletblXRate.MS_LowColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMS_LowNull()
            Me(Me.tabletblXRate.MS_LowColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMS_CloseNull() As Boolean
            Return Me.IsNull(Me.tabletblXRate.MS_CloseColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMS_CloseNull()
            Me(Me.tabletblXRate.MS_CloseColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMS_PeriodicityNull() As Boolean
            Return Me.IsNull(Me.tabletblXRate.MS_PeriodicityColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMS_PeriodicityNull()
            Me(Me.tabletblXRate.MS_PeriodicityColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMS_ForValNull() As Boolean
            Return Me.IsNull(Me.tabletblXRate.MS_ForValColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMS_ForValNull()
            Me(Me.tabletblXRate.MS_ForValColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMS_LocationNull() As Boolean
            Return Me.IsNull(Me.tabletblXRate.MS_LocationColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMS_LocationNull()
            Me(Me.tabletblXRate.MS_LocationColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSymbolYNull() As Boolean
            Return Me.IsNull(Me.tabletblXRate.SymbolYColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSymbolYNull()
            Me(Me.tabletblXRate.SymbolYColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsY_DateNull() As Boolean
            Return Me.IsNull(Me.tabletblXRate.Y_DateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetY_DateNull()
            Me(Me.tabletblXRate.Y_DateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsY_OpenNull() As Boolean
            Return Me.IsNull(Me.tabletblXRate.Y_OpenColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetY_OpenNull()
            Me(Me.tabletblXRate.Y_OpenColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsY_HighNull() As Boolean
            Return Me.IsNull(Me.tabletblXRate.Y_HighColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetY_HighNull()
            Me(Me.tabletblXRate.Y_HighColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsY_LowNull() As Boolean
            Return Me.IsNull(Me.tabletblXRate.Y_LowColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetY_LowNull()
            Me(Me.tabletblXRate.Y_LowColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsY_CloseNull() As Boolean
            Return Me.IsNull(Me.tabletblXRate.Y_CloseColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetY_CloseNull()
            Me(Me.tabletblXRate.Y_CloseColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPriceStatusNull() As Boolean
            Return Me.IsNull(Me.tabletblXRate.PriceStatusColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPriceStatusNull()
            Me(Me.tabletblXRate.PriceStatusColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPriceSNull() As Boolean
            Return Me.IsNull(Me.tabletblXRate.PriceSColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPriceSNull()
            Me(Me.tabletblXRate.PriceSColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class tblXRateRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As tblXRateRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As tblXRateRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As tblXRateRow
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
