Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("dsSecurity"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet"),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
Partial Public Class dsSecurity
    Inherits Global.System.Data.DataSet
    
    Private tabletblSecurity As tblSecurityDataTable
    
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
            If (Not (ds.Tables("tblSecurity")) Is Nothing) Then
                MyBase.Tables.Add(New tblSecurityDataTable(ds.Tables("tblSecurity")))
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
    Public ReadOnly Property tblSecurity() As tblSecurityDataTable
        Get
            Return Me.tabletblSecurity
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
        Dim cln As dsSecurity = CType(MyBase.Clone,dsSecurity)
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
            If (Not (ds.Tables("tblSecurity")) Is Nothing) Then
                MyBase.Tables.Add(New tblSecurityDataTable(ds.Tables("tblSecurity")))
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
        Me.tabletblSecurity = CType(MyBase.Tables("tblSecurity"),tblSecurityDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletblSecurity) Is Nothing) Then
                Me.tabletblSecurity.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "dsSecurity"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/dsSecurity.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tabletblSecurity = New tblSecurityDataTable
        MyBase.Tables.Add(Me.tabletblSecurity)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializetblSecurity() As Boolean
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
        Dim ds As dsSecurity = New dsSecurity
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
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Delegate Sub tblSecurityRowChangeEventHandler(ByVal sender As Object, ByVal e As tblSecurityRowChangeEvent)
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema"),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class tblSecurityDataTable
        Inherits Global.System.Data.TypedTableBase(Of tblSecurityRow)
        
        Private columnSID As Global.System.Data.DataColumn
        
        Private columnDescription As Global.System.Data.DataColumn
        
        Private columnPrice As Global.System.Data.DataColumn
        
        Private columnNote As Global.System.Data.DataColumn
        
        Private columnLastUpdate As Global.System.Data.DataColumn
        
        Private columnLocation As Global.System.Data.DataColumn
        
        Private columnlnkSectorID As Global.System.Data.DataColumn
        
        Private columnlnkTypeID As Global.System.Data.DataColumn
        
        Private columnlnkCurrencyID As Global.System.Data.DataColumn
        
        Private columnlnkSourceID As Global.System.Data.DataColumn
        
        Private columnSymbol As Global.System.Data.DataColumn
        
        Private columnSymbolM As Global.System.Data.DataColumn
        
        Private columnSymbolY As Global.System.Data.DataColumn
        
        Private columnLastPrice As Global.System.Data.DataColumn
        
        Private columnlnkRegID As Global.System.Data.DataColumn
        
        Private columnlnkFreqID As Global.System.Data.DataColumn
        
        Private columnlnkStyleID As Global.System.Data.DataColumn
        
        Private columnFixPrice As Global.System.Data.DataColumn
        
        Private columnPriceFactor As Global.System.Data.DataColumn
        
        Private columnPaymentDate As Global.System.Data.DataColumn
        
        Private columnExpirationDate As Global.System.Data.DataColumn
        
        Private columnInterest As Global.System.Data.DataColumn
        
        Private columnTargetPrice As Global.System.Data.DataColumn
        
        Private columnDescriptionM As Global.System.Data.DataColumn
        
        Private columnDescriptionY As Global.System.Data.DataColumn
        
        Private columnlnkSizeID As Global.System.Data.DataColumn
        
        Private columnPriceStatus As Global.System.Data.DataColumn
        
        Private columnAlertH As Global.System.Data.DataColumn
        
        Private columnMS_Date As Global.System.Data.DataColumn
        
        Private columnMS_Open As Global.System.Data.DataColumn
        
        Private columnMS_High As Global.System.Data.DataColumn
        
        Private columnMS_Low As Global.System.Data.DataColumn
        
        Private columnMS_Close As Global.System.Data.DataColumn
        
        Private columnMS_Volume As Global.System.Data.DataColumn
        
        Private columnMS_Periodicity As Global.System.Data.DataColumn
        
        Private columnMS_ForVal As Global.System.Data.DataColumn
        
        Private columnY_Price As Global.System.Data.DataColumn
        
        Private columnY_Change As Global.System.Data.DataColumn
        
        Private columnY_ChangeP As Global.System.Data.DataColumn
        
        Private columnY_Volume As Global.System.Data.DataColumn
        
        Private columnY_Bid As Global.System.Data.DataColumn
        
        Private columnY_Ask As Global.System.Data.DataColumn
        
        Private columnY_BidSize As Global.System.Data.DataColumn
        
        Private columnY_Open As Global.System.Data.DataColumn
        
        Private columnY_OpenInterest As Global.System.Data.DataColumn
        
        Private columnY_Updated As Global.System.Data.DataColumn
        
        Private columnY_Exchange As Global.System.Data.DataColumn
        
        Private columnY_AvgVolume As Global.System.Data.DataColumn
        
        Private columnY_PrevClose As Global.System.Data.DataColumn
        
        Private columnY_TodaysHigh As Global.System.Data.DataColumn
        
        Private columnY_TodaysLow As Global.System.Data.DataColumn
        
        Private columnY_52WeekHigh As Global.System.Data.DataColumn
        
        Private columnY_52WeekLow As Global.System.Data.DataColumn
        
        Private columnY_PERatio As Global.System.Data.DataColumn
        
        Private columnY_EPS As Global.System.Data.DataColumn
        
        Private columnY_Dividend As Global.System.Data.DataColumn
        
        Private columnY_Yield As Global.System.Data.DataColumn
        
        Private columnY_LastTrade As Global.System.Data.DataColumn
        
        Private columnY_LastTradeSize As Global.System.Data.DataColumn
        
        Private columnY_MktCap As Global.System.Data.DataColumn
        
        Private columnY_QuoteCurrency As Global.System.Data.DataColumn
        
        Private columnY_EPSEstCurYear As Global.System.Data.DataColumn
        
        Private columnY_EPSEstNextYear As Global.System.Data.DataColumn
        
        Private columnY_TrgPrice1yr As Global.System.Data.DataColumn
        
        Private columnY_PEGRatio As Global.System.Data.DataColumn
        
        Private columnY_EBITDA As Global.System.Data.DataColumn
        
        Private columnY_ShortRatio As Global.System.Data.DataColumn
        
        Private columnY_PriceSales As Global.System.Data.DataColumn
        
        Private columnY_BookValue As Global.System.Data.DataColumn
        
        Private columnLastUpdateSrc As Global.System.Data.DataColumn
        
        Private columnGrID As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "tblSecurity"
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
        Public ReadOnly Property SIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDescription
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PriceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPrice
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NoteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNote
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LastUpdateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLastUpdate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LocationColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLocation
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property lnkSectorIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnlnkSectorID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property lnkTypeIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnlnkTypeID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property lnkCurrencyIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnlnkCurrencyID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property lnkSourceIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnlnkSourceID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SymbolColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSymbol
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SymbolMColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSymbolM
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SymbolYColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSymbolY
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LastPriceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLastPrice
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property lnkRegIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnlnkRegID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property lnkFreqIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnlnkFreqID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property lnkStyleIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnlnkStyleID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FixPriceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFixPrice
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PriceFactorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPriceFactor
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PaymentDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPaymentDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ExpirationDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnExpirationDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property InterestColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnInterest
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TargetPriceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTargetPrice
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DescriptionMColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDescriptionM
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DescriptionYColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDescriptionY
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property lnkSizeIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnlnkSizeID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PriceStatusColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPriceStatus
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AlertHColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAlertH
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
        Public ReadOnly Property MS_VolumeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMS_Volume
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
        Public ReadOnly Property Y_PriceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnY_Price
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Y_ChangeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnY_Change
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Y_ChangePColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnY_ChangeP
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Y_VolumeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnY_Volume
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Y_BidColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnY_Bid
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Y_AskColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnY_Ask
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Y_BidSizeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnY_BidSize
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Y_OpenColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnY_Open
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Y_OpenInterestColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnY_OpenInterest
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Y_UpdatedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnY_Updated
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Y_ExchangeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnY_Exchange
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Y_AvgVolumeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnY_AvgVolume
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Y_PrevCloseColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnY_PrevClose
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Y_TodaysHighColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnY_TodaysHigh
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Y_TodaysLowColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnY_TodaysLow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Y_52WeekHighColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnY_52WeekHigh
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Y_52WeekLowColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnY_52WeekLow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Y_PERatioColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnY_PERatio
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Y_EPSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnY_EPS
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Y_DividendColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnY_Dividend
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Y_YieldColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnY_Yield
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Y_LastTradeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnY_LastTrade
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Y_LastTradeSizeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnY_LastTradeSize
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Y_MktCapColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnY_MktCap
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Y_QuoteCurrencyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnY_QuoteCurrency
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Y_EPSEstCurYearColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnY_EPSEstCurYear
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Y_EPSEstNextYearColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnY_EPSEstNextYear
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Y_TrgPrice1yrColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnY_TrgPrice1yr
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Y_PEGRatioColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnY_PEGRatio
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Y_EBITDAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnY_EBITDA
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Y_ShortRatioColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnY_ShortRatio
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Y_PriceSalesColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnY_PriceSales
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Y_BookValueColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnY_BookValue
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LastUpdateSrcColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLastUpdateSrc
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property GrIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGrID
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As tblSecurityRow
            Get
                Return CType(Me.Rows(index),tblSecurityRow)
            End Get
        End Property
        
        Public Event tblSecurityRowChanging As tblSecurityRowChangeEventHandler
        
        Public Event tblSecurityRowChanged As tblSecurityRowChangeEventHandler
        
        Public Event tblSecurityRowDeleting As tblSecurityRowChangeEventHandler
        
        Public Event tblSecurityRowDeleted As tblSecurityRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddtblSecurityRow(ByVal row As tblSecurityRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddtblSecurityRow( _
                    ByVal Description As String,  _
                    ByVal Price As Single,  _
                    ByVal Note As String,  _
                    ByVal LastUpdate As String,  _
                    ByVal Location As String,  _
                    ByVal lnkSectorID As Long,  _
                    ByVal lnkTypeID As Long,  _
                    ByVal lnkCurrencyID As Long,  _
                    ByVal lnkSourceID As Long,  _
                    ByVal Symbol As String,  _
                    ByVal SymbolM As String,  _
                    ByVal SymbolY As String,  _
                    ByVal LastPrice As Single,  _
                    ByVal lnkRegID As Long,  _
                    ByVal lnkFreqID As Long,  _
                    ByVal lnkStyleID As Long,  _
                    ByVal FixPrice As Boolean,  _
                    ByVal PriceFactor As Single,  _
                    ByVal PaymentDate As Date,  _
                    ByVal ExpirationDate As Date,  _
                    ByVal Interest As Single,  _
                    ByVal TargetPrice As Single,  _
                    ByVal DescriptionM As String,  _
                    ByVal DescriptionY As String,  _
                    ByVal lnkSizeID As Long,  _
                    ByVal PriceStatus As Integer,  _
                    ByVal AlertH As Integer,  _
                    ByVal MS_Date As String,  _
                    ByVal MS_Open As Single,  _
                    ByVal MS_High As Single,  _
                    ByVal MS_Low As Single,  _
                    ByVal MS_Close As Single,  _
                    ByVal MS_Volume As Single,  _
                    ByVal MS_Periodicity As String,  _
                    ByVal MS_ForVal As Integer,  _
                    ByVal Y_Price As String,  _
                    ByVal Y_Change As String,  _
                    ByVal Y_ChangeP As String,  _
                    ByVal Y_Volume As String,  _
                    ByVal Y_Bid As String,  _
                    ByVal Y_Ask As String,  _
                    ByVal Y_BidSize As String,  _
                    ByVal Y_Open As String,  _
                    ByVal Y_OpenInterest As String,  _
                    ByVal Y_Updated As String,  _
                    ByVal Y_Exchange As String,  _
                    ByVal Y_AvgVolume As String,  _
                    ByVal Y_PrevClose As String,  _
                    ByVal Y_TodaysHigh As String,  _
                    ByVal Y_TodaysLow As String,  _
                    ByVal Y_52WeekHigh As String,  _
                    ByVal Y_52WeekLow As String,  _
                    ByVal Y_PERatio As String,  _
                    ByVal Y_EPS As String,  _
                    ByVal Y_Dividend As String,  _
                    ByVal Y_Yield As String,  _
                    ByVal Y_LastTrade As String,  _
                    ByVal Y_LastTradeSize As String,  _
                    ByVal Y_MktCap As String,  _
                    ByVal Y_QuoteCurrency As String,  _
                    ByVal Y_EPSEstCurYear As String,  _
                    ByVal Y_EPSEstNextYear As String,  _
                    ByVal Y_TrgPrice1yr As String,  _
                    ByVal Y_PEGRatio As String,  _
                    ByVal Y_EBITDA As String,  _
                    ByVal Y_ShortRatio As String,  _
                    ByVal Y_PriceSales As String,  _
                    ByVal Y_BookValue As String,  _
                    ByVal LastUpdateSrc As String,  _
                    ByVal GrID As Integer) As tblSecurityRow
            Dim rowtblSecurityRow As tblSecurityRow = CType(Me.NewRow,tblSecurityRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, Description, Price, Note, LastUpdate, Location, lnkSectorID, lnkTypeID, lnkCurrencyID, lnkSourceID, Symbol, SymbolM, SymbolY, LastPrice, lnkRegID, lnkFreqID, lnkStyleID, FixPrice, PriceFactor, PaymentDate, ExpirationDate, Interest, TargetPrice, DescriptionM, DescriptionY, lnkSizeID, PriceStatus, AlertH, MS_Date, MS_Open, MS_High, MS_Low, MS_Close, MS_Volume, MS_Periodicity, MS_ForVal, Y_Price, Y_Change, Y_ChangeP, Y_Volume, Y_Bid, Y_Ask, Y_BidSize, Y_Open, Y_OpenInterest, Y_Updated, Y_Exchange, Y_AvgVolume, Y_PrevClose, Y_TodaysHigh, Y_TodaysLow, Y_52WeekHigh, Y_52WeekLow, Y_PERatio, Y_EPS, Y_Dividend, Y_Yield, Y_LastTrade, Y_LastTradeSize, Y_MktCap, Y_QuoteCurrency, Y_EPSEstCurYear, Y_EPSEstNextYear, Y_TrgPrice1yr, Y_PEGRatio, Y_EBITDA, Y_ShortRatio, Y_PriceSales, Y_BookValue, LastUpdateSrc, GrID}
            rowtblSecurityRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowtblSecurityRow)
            Return rowtblSecurityRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindBySID(ByVal SID As Long) As tblSecurityRow
            Return CType(Me.Rows.Find(New Object() {SID}),tblSecurityRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As tblSecurityDataTable = CType(MyBase.Clone,tblSecurityDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New tblSecurityDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnSID = MyBase.Columns("SID")
            Me.columnDescription = MyBase.Columns("Description")
            Me.columnPrice = MyBase.Columns("Price")
            Me.columnNote = MyBase.Columns("Note")
            Me.columnLastUpdate = MyBase.Columns("LastUpdate")
            Me.columnLocation = MyBase.Columns("Location")
            Me.columnlnkSectorID = MyBase.Columns("lnkSectorID")
            Me.columnlnkTypeID = MyBase.Columns("lnkTypeID")
            Me.columnlnkCurrencyID = MyBase.Columns("lnkCurrencyID")
            Me.columnlnkSourceID = MyBase.Columns("lnkSourceID")
            Me.columnSymbol = MyBase.Columns("Symbol")
            Me.columnSymbolM = MyBase.Columns("SymbolM")
            Me.columnSymbolY = MyBase.Columns("SymbolY")
            Me.columnLastPrice = MyBase.Columns("LastPrice")
            Me.columnlnkRegID = MyBase.Columns("lnkRegID")
            Me.columnlnkFreqID = MyBase.Columns("lnkFreqID")
            Me.columnlnkStyleID = MyBase.Columns("lnkStyleID")
            Me.columnFixPrice = MyBase.Columns("FixPrice")
            Me.columnPriceFactor = MyBase.Columns("PriceFactor")
            Me.columnPaymentDate = MyBase.Columns("PaymentDate")
            Me.columnExpirationDate = MyBase.Columns("ExpirationDate")
            Me.columnInterest = MyBase.Columns("Interest")
            Me.columnTargetPrice = MyBase.Columns("TargetPrice")
            Me.columnDescriptionM = MyBase.Columns("DescriptionM")
            Me.columnDescriptionY = MyBase.Columns("DescriptionY")
            Me.columnlnkSizeID = MyBase.Columns("lnkSizeID")
            Me.columnPriceStatus = MyBase.Columns("PriceStatus")
            Me.columnAlertH = MyBase.Columns("AlertH")
            Me.columnMS_Date = MyBase.Columns("MS_Date")
            Me.columnMS_Open = MyBase.Columns("MS_Open")
            Me.columnMS_High = MyBase.Columns("MS_High")
            Me.columnMS_Low = MyBase.Columns("MS_Low")
            Me.columnMS_Close = MyBase.Columns("MS_Close")
            Me.columnMS_Volume = MyBase.Columns("MS_Volume")
            Me.columnMS_Periodicity = MyBase.Columns("MS_Periodicity")
            Me.columnMS_ForVal = MyBase.Columns("MS_ForVal")
            Me.columnY_Price = MyBase.Columns("Y_Price")
            Me.columnY_Change = MyBase.Columns("Y_Change")
            Me.columnY_ChangeP = MyBase.Columns("Y_ChangeP")
            Me.columnY_Volume = MyBase.Columns("Y_Volume")
            Me.columnY_Bid = MyBase.Columns("Y_Bid")
            Me.columnY_Ask = MyBase.Columns("Y_Ask")
            Me.columnY_BidSize = MyBase.Columns("Y_BidSize")
            Me.columnY_Open = MyBase.Columns("Y_Open")
            Me.columnY_OpenInterest = MyBase.Columns("Y_OpenInterest")
            Me.columnY_Updated = MyBase.Columns("Y_Updated")
            Me.columnY_Exchange = MyBase.Columns("Y_Exchange")
            Me.columnY_AvgVolume = MyBase.Columns("Y_AvgVolume")
            Me.columnY_PrevClose = MyBase.Columns("Y_PrevClose")
            Me.columnY_TodaysHigh = MyBase.Columns("Y_TodaysHigh")
            Me.columnY_TodaysLow = MyBase.Columns("Y_TodaysLow")
            Me.columnY_52WeekHigh = MyBase.Columns("Y_52WeekHigh")
            Me.columnY_52WeekLow = MyBase.Columns("Y_52WeekLow")
            Me.columnY_PERatio = MyBase.Columns("Y_PERatio")
            Me.columnY_EPS = MyBase.Columns("Y_EPS")
            Me.columnY_Dividend = MyBase.Columns("Y_Dividend")
            Me.columnY_Yield = MyBase.Columns("Y_Yield")
            Me.columnY_LastTrade = MyBase.Columns("Y_LastTrade")
            Me.columnY_LastTradeSize = MyBase.Columns("Y_LastTradeSize")
            Me.columnY_MktCap = MyBase.Columns("Y_MktCap")
            Me.columnY_QuoteCurrency = MyBase.Columns("Y_QuoteCurrency")
            Me.columnY_EPSEstCurYear = MyBase.Columns("Y_EPSEstCurYear")
            Me.columnY_EPSEstNextYear = MyBase.Columns("Y_EPSEstNextYear")
            Me.columnY_TrgPrice1yr = MyBase.Columns("Y_TrgPrice1yr")
            Me.columnY_PEGRatio = MyBase.Columns("Y_PEGRatio")
            Me.columnY_EBITDA = MyBase.Columns("Y_EBITDA")
            Me.columnY_ShortRatio = MyBase.Columns("Y_ShortRatio")
            Me.columnY_PriceSales = MyBase.Columns("Y_PriceSales")
            Me.columnY_BookValue = MyBase.Columns("Y_BookValue")
            Me.columnLastUpdateSrc = MyBase.Columns("LastUpdateSrc")
            Me.columnGrID = MyBase.Columns("GrID")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnSID = New Global.System.Data.DataColumn("SID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSID)
            Me.columnDescription = New Global.System.Data.DataColumn("Description", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescription)
            Me.columnPrice = New Global.System.Data.DataColumn("Price", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPrice)
            Me.columnNote = New Global.System.Data.DataColumn("Note", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNote)
            Me.columnLastUpdate = New Global.System.Data.DataColumn("LastUpdate", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastUpdate)
            Me.columnLocation = New Global.System.Data.DataColumn("Location", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLocation)
            Me.columnlnkSectorID = New Global.System.Data.DataColumn("lnkSectorID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlnkSectorID)
            Me.columnlnkTypeID = New Global.System.Data.DataColumn("lnkTypeID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlnkTypeID)
            Me.columnlnkCurrencyID = New Global.System.Data.DataColumn("lnkCurrencyID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlnkCurrencyID)
            Me.columnlnkSourceID = New Global.System.Data.DataColumn("lnkSourceID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlnkSourceID)
            Me.columnSymbol = New Global.System.Data.DataColumn("Symbol", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSymbol)
            Me.columnSymbolM = New Global.System.Data.DataColumn("SymbolM", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSymbolM)
            Me.columnSymbolY = New Global.System.Data.DataColumn("SymbolY", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSymbolY)
            Me.columnLastPrice = New Global.System.Data.DataColumn("LastPrice", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastPrice)
            Me.columnlnkRegID = New Global.System.Data.DataColumn("lnkRegID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlnkRegID)
            Me.columnlnkFreqID = New Global.System.Data.DataColumn("lnkFreqID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlnkFreqID)
            Me.columnlnkStyleID = New Global.System.Data.DataColumn("lnkStyleID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlnkStyleID)
            Me.columnFixPrice = New Global.System.Data.DataColumn("FixPrice", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFixPrice)
            Me.columnPriceFactor = New Global.System.Data.DataColumn("PriceFactor", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPriceFactor)
            Me.columnPaymentDate = New Global.System.Data.DataColumn("PaymentDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPaymentDate)
            Me.columnExpirationDate = New Global.System.Data.DataColumn("ExpirationDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExpirationDate)
            Me.columnInterest = New Global.System.Data.DataColumn("Interest", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInterest)
            Me.columnTargetPrice = New Global.System.Data.DataColumn("TargetPrice", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTargetPrice)
            Me.columnDescriptionM = New Global.System.Data.DataColumn("DescriptionM", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescriptionM)
            Me.columnDescriptionY = New Global.System.Data.DataColumn("DescriptionY", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescriptionY)
            Me.columnlnkSizeID = New Global.System.Data.DataColumn("lnkSizeID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlnkSizeID)
            Me.columnPriceStatus = New Global.System.Data.DataColumn("PriceStatus", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPriceStatus)
            Me.columnAlertH = New Global.System.Data.DataColumn("AlertH", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAlertH)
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
            Me.columnMS_Volume = New Global.System.Data.DataColumn("MS_Volume", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMS_Volume)
            Me.columnMS_Periodicity = New Global.System.Data.DataColumn("MS_Periodicity", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMS_Periodicity)
            Me.columnMS_ForVal = New Global.System.Data.DataColumn("MS_ForVal", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMS_ForVal)
            Me.columnY_Price = New Global.System.Data.DataColumn("Y_Price", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnY_Price)
            Me.columnY_Change = New Global.System.Data.DataColumn("Y_Change", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnY_Change)
            Me.columnY_ChangeP = New Global.System.Data.DataColumn("Y_ChangeP", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnY_ChangeP)
            Me.columnY_Volume = New Global.System.Data.DataColumn("Y_Volume", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnY_Volume)
            Me.columnY_Bid = New Global.System.Data.DataColumn("Y_Bid", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnY_Bid)
            Me.columnY_Ask = New Global.System.Data.DataColumn("Y_Ask", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnY_Ask)
            Me.columnY_BidSize = New Global.System.Data.DataColumn("Y_BidSize", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnY_BidSize)
            Me.columnY_Open = New Global.System.Data.DataColumn("Y_Open", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnY_Open)
            Me.columnY_OpenInterest = New Global.System.Data.DataColumn("Y_OpenInterest", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnY_OpenInterest)
            Me.columnY_Updated = New Global.System.Data.DataColumn("Y_Updated", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnY_Updated)
            Me.columnY_Exchange = New Global.System.Data.DataColumn("Y_Exchange", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnY_Exchange)
            Me.columnY_AvgVolume = New Global.System.Data.DataColumn("Y_AvgVolume", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnY_AvgVolume)
            Me.columnY_PrevClose = New Global.System.Data.DataColumn("Y_PrevClose", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnY_PrevClose)
            Me.columnY_TodaysHigh = New Global.System.Data.DataColumn("Y_TodaysHigh", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnY_TodaysHigh)
            Me.columnY_TodaysLow = New Global.System.Data.DataColumn("Y_TodaysLow", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnY_TodaysLow)
            Me.columnY_52WeekHigh = New Global.System.Data.DataColumn("Y_52WeekHigh", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnY_52WeekHigh)
            Me.columnY_52WeekLow = New Global.System.Data.DataColumn("Y_52WeekLow", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnY_52WeekLow)
            Me.columnY_PERatio = New Global.System.Data.DataColumn("Y_PERatio", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnY_PERatio)
            Me.columnY_EPS = New Global.System.Data.DataColumn("Y_EPS", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnY_EPS)
            Me.columnY_Dividend = New Global.System.Data.DataColumn("Y_Dividend", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnY_Dividend)
            Me.columnY_Yield = New Global.System.Data.DataColumn("Y_Yield", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnY_Yield)
            Me.columnY_LastTrade = New Global.System.Data.DataColumn("Y_LastTrade", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnY_LastTrade)
            Me.columnY_LastTradeSize = New Global.System.Data.DataColumn("Y_LastTradeSize", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnY_LastTradeSize)
            Me.columnY_MktCap = New Global.System.Data.DataColumn("Y_MktCap", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnY_MktCap)
            Me.columnY_QuoteCurrency = New Global.System.Data.DataColumn("Y_QuoteCurrency", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnY_QuoteCurrency)
            Me.columnY_EPSEstCurYear = New Global.System.Data.DataColumn("Y_EPSEstCurYear", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnY_EPSEstCurYear)
            Me.columnY_EPSEstNextYear = New Global.System.Data.DataColumn("Y_EPSEstNextYear", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnY_EPSEstNextYear)
            Me.columnY_TrgPrice1yr = New Global.System.Data.DataColumn("Y_TrgPrice1yr", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnY_TrgPrice1yr)
            Me.columnY_PEGRatio = New Global.System.Data.DataColumn("Y_PEGRatio", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnY_PEGRatio)
            Me.columnY_EBITDA = New Global.System.Data.DataColumn("Y_EBITDA", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnY_EBITDA)
            Me.columnY_ShortRatio = New Global.System.Data.DataColumn("Y_ShortRatio", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnY_ShortRatio)
            Me.columnY_PriceSales = New Global.System.Data.DataColumn("Y_PriceSales", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnY_PriceSales)
            Me.columnY_BookValue = New Global.System.Data.DataColumn("Y_BookValue", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnY_BookValue)
            Me.columnLastUpdateSrc = New Global.System.Data.DataColumn("LastUpdateSrc", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastUpdateSrc)
            Me.columnGrID = New Global.System.Data.DataColumn("GrID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGrID)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnSID}, true))
            Me.columnSID.AutoIncrement = true
            Me.columnSID.AutoIncrementSeed = -1
            Me.columnSID.AutoIncrementStep = -1
            Me.columnSID.AllowDBNull = false
            Me.columnSID.Unique = true
            Me.columnDescription.MaxLength = 50
            Me.columnPrice.AllowDBNull = false
            Me.columnNote.MaxLength = 2147483647
            Me.columnLastUpdate.MaxLength = 20
            Me.columnLocation.MaxLength = 500
            Me.columnSymbol.AllowDBNull = false
            Me.columnSymbol.MaxLength = 10
            Me.columnSymbolM.MaxLength = 10
            Me.columnSymbolY.MaxLength = 10
            Me.columnFixPrice.AllowDBNull = false
            Me.columnPriceFactor.AllowDBNull = false
            Me.columnDescriptionM.MaxLength = 50
            Me.columnDescriptionY.MaxLength = 50
            Me.columnPriceStatus.AllowDBNull = false
            Me.columnAlertH.AllowDBNull = false
            Me.columnMS_Date.MaxLength = 10
            Me.columnMS_Periodicity.MaxLength = 20
            Me.columnMS_ForVal.AllowDBNull = false
            Me.columnY_Price.MaxLength = 50
            Me.columnY_Change.MaxLength = 50
            Me.columnY_ChangeP.MaxLength = 50
            Me.columnY_Volume.MaxLength = 50
            Me.columnY_Bid.MaxLength = 50
            Me.columnY_Ask.MaxLength = 50
            Me.columnY_BidSize.MaxLength = 50
            Me.columnY_Open.MaxLength = 50
            Me.columnY_OpenInterest.MaxLength = 50
            Me.columnY_Updated.MaxLength = 50
            Me.columnY_Exchange.MaxLength = 50
            Me.columnY_AvgVolume.MaxLength = 50
            Me.columnY_PrevClose.MaxLength = 50
            Me.columnY_TodaysHigh.MaxLength = 50
            Me.columnY_TodaysLow.MaxLength = 50
            Me.columnY_52WeekHigh.MaxLength = 50
            Me.columnY_52WeekLow.MaxLength = 50
            Me.columnY_PERatio.MaxLength = 50
            Me.columnY_EPS.MaxLength = 50
            Me.columnY_Dividend.MaxLength = 50
            Me.columnY_Yield.MaxLength = 50
            Me.columnY_LastTrade.MaxLength = 50
            Me.columnY_LastTradeSize.MaxLength = 50
            Me.columnY_MktCap.MaxLength = 50
            Me.columnY_QuoteCurrency.MaxLength = 50
            Me.columnY_EPSEstCurYear.MaxLength = 50
            Me.columnY_EPSEstNextYear.MaxLength = 50
            Me.columnY_TrgPrice1yr.MaxLength = 50
            Me.columnY_PEGRatio.MaxLength = 50
            Me.columnY_EBITDA.MaxLength = 50
            Me.columnY_ShortRatio.MaxLength = 50
            Me.columnY_PriceSales.MaxLength = 50
            Me.columnY_BookValue.MaxLength = 50
            Me.columnLastUpdateSrc.MaxLength = 50
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewtblSecurityRow() As tblSecurityRow
            Return CType(Me.NewRow,tblSecurityRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New tblSecurityRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(tblSecurityRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent tblSecurityRowChanged(Me, New tblSecurityRowChangeEvent(CType(e.Row,tblSecurityRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent tblSecurityRowChanging(Me, New tblSecurityRowChangeEvent(CType(e.Row,tblSecurityRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent tblSecurityRowDeleted(Me, New tblSecurityRowChangeEvent(CType(e.Row,tblSecurityRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent tblSecurityRowDeleting(Me, New tblSecurityRowChangeEvent(CType(e.Row,tblSecurityRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemovetblSecurityRow(ByVal row As tblSecurityRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
            Dim ds As dsSecurity = New dsSecurity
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
            attribute2.FixedValue = "tblSecurityDataTable"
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
    Partial Public Class tblSecurityRow
        Inherits Global.System.Data.DataRow
        
        Private tabletblSecurity As tblSecurityDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabletblSecurity = CType(Me.Table,tblSecurityDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SID() As Long
            Get
                Return CType(Me(Me.tabletblSecurity.SIDColumn),Long)
            End Get
            Set
                Me(Me.tabletblSecurity.SIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Description() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblSecurity.DescriptionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Description' in table 'tblSecurity' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSecurity.DescriptionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Price() As Single
            Get
                Return CType(Me(Me.tabletblSecurity.PriceColumn),Single)
            End Get
            Set
                Me(Me.tabletblSecurity.PriceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Note() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblSecurity.NoteColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Note' in table 'tblSecurity' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSecurity.NoteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LastUpdate() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblSecurity.LastUpdateColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LastUpdate' in table 'tblSecurity' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSecurity.LastUpdateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Location() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblSecurity.LocationColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Location' in table 'tblSecurity' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSecurity.LocationColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property lnkSectorID() As Long
            Get
                Try 
                    Return CType(Me(Me.tabletblSecurity.lnkSectorIDColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'lnkSectorID' in table 'tblSecurity' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSecurity.lnkSectorIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property lnkTypeID() As Long
            Get
                Try 
                    Return CType(Me(Me.tabletblSecurity.lnkTypeIDColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'lnkTypeID' in table 'tblSecurity' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSecurity.lnkTypeIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property lnkCurrencyID() As Long
            Get
                Try 
                    Return CType(Me(Me.tabletblSecurity.lnkCurrencyIDColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'lnkCurrencyID' in table 'tblSecurity' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSecurity.lnkCurrencyIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property lnkSourceID() As Long
            Get
                Try 
                    Return CType(Me(Me.tabletblSecurity.lnkSourceIDColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'lnkSourceID' in table 'tblSecurity' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSecurity.lnkSourceIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Symbol() As String
            Get
                Return CType(Me(Me.tabletblSecurity.SymbolColumn),String)
            End Get
            Set
                Me(Me.tabletblSecurity.SymbolColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SymbolM() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblSecurity.SymbolMColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SymbolM' in table 'tblSecurity' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSecurity.SymbolMColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SymbolY() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblSecurity.SymbolYColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SymbolY' in table 'tblSecurity' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSecurity.SymbolYColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LastPrice() As Single
            Get
                Try 
                    Return CType(Me(Me.tabletblSecurity.LastPriceColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LastPrice' in table 'tblSecurity' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSecurity.LastPriceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property lnkRegID() As Long
            Get
                Try 
                    Return CType(Me(Me.tabletblSecurity.lnkRegIDColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'lnkRegID' in table 'tblSecurity' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSecurity.lnkRegIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property lnkFreqID() As Long
            Get
                Try 
                    Return CType(Me(Me.tabletblSecurity.lnkFreqIDColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'lnkFreqID' in table 'tblSecurity' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSecurity.lnkFreqIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property lnkStyleID() As Long
            Get
                Try 
                    Return CType(Me(Me.tabletblSecurity.lnkStyleIDColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'lnkStyleID' in table 'tblSecurity' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSecurity.lnkStyleIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FixPrice() As Boolean
            Get
                Return CType(Me(Me.tabletblSecurity.FixPriceColumn),Boolean)
            End Get
            Set
                Me(Me.tabletblSecurity.FixPriceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PriceFactor() As Single
            Get
                Return CType(Me(Me.tabletblSecurity.PriceFactorColumn),Single)
            End Get
            Set
                Me(Me.tabletblSecurity.PriceFactorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PaymentDate() As Date
            Get
                Try 
                    Return CType(Me(Me.tabletblSecurity.PaymentDateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PaymentDate' in table 'tblSecurity' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSecurity.PaymentDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ExpirationDate() As Date
            Get
                Try 
                    Return CType(Me(Me.tabletblSecurity.ExpirationDateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ExpirationDate' in table 'tblSecurity' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSecurity.ExpirationDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Interest() As Single
            Get
                Try 
                    Return CType(Me(Me.tabletblSecurity.InterestColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Interest' in table 'tblSecurity' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSecurity.InterestColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TargetPrice() As Single
            Get
                Try 
                    Return CType(Me(Me.tabletblSecurity.TargetPriceColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TargetPrice' in table 'tblSecurity' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSecurity.TargetPriceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DescriptionM() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblSecurity.DescriptionMColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DescriptionM' in table 'tblSecurity' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSecurity.DescriptionMColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DescriptionY() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblSecurity.DescriptionYColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DescriptionY' in table 'tblSecurity' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSecurity.DescriptionYColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property lnkSizeID() As Long
            Get
                Try 
                    Return CType(Me(Me.tabletblSecurity.lnkSizeIDColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'lnkSizeID' in table 'tblSecurity' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSecurity.lnkSizeIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PriceStatus() As Integer
            Get
                Return CType(Me(Me.tabletblSecurity.PriceStatusColumn),Integer)
            End Get
            Set
                Me(Me.tabletblSecurity.PriceStatusColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AlertH() As Integer
            Get
                Return CType(Me(Me.tabletblSecurity.AlertHColumn),Integer)
            End Get
            Set
                Me(Me.tabletblSecurity.AlertHColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MS_Date() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblSecurity.MS_DateColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MS_Date' in table 'tblSecurity' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSecurity.MS_DateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MS_Open() As Single
            Get
                Try 
                    Return CType(Me(Me.tabletblSecurity.MS_OpenColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MS_Open' in table 'tblSecurity' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSecurity.MS_OpenColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MS_High() As Single
            Get
                Try 
                    Return CType(Me(Me.tabletblSecurity.MS_HighColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MS_High' in table 'tblSecurity' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSecurity.MS_HighColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MS_Low() As Single
            Get
                Try 
                    Return CType(Me(Me.tabletblSecurity.MS_LowColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MS_Low' in table 'tblSecurity' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSecurity.MS_LowColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MS_Close() As Single
            Get
                Try 
                    Return CType(Me(Me.tabletblSecurity.MS_CloseColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MS_Close' in table 'tblSecurity' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSecurity.MS_CloseColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MS_Volume() As Single
            Get
                Try 
                    Return CType(Me(Me.tabletblSecurity.MS_VolumeColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MS_Volume' in table 'tblSecurity' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSecurity.MS_VolumeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MS_Periodicity() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblSecurity.MS_PeriodicityColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MS_Periodicity' in table 'tblSecurity' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSecurity.MS_PeriodicityColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MS_ForVal() As Integer
            Get
                Return CType(Me(Me.tabletblSecurity.MS_ForValColumn),Integer)
            End Get
            Set
                Me(Me.tabletblSecurity.MS_ForValColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Y_Price() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblSecurity.Y_PriceColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Y_Price' in table 'tblSecurity' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSecurity.Y_PriceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Y_Change() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblSecurity.Y_ChangeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Y_Change' in table 'tblSecurity' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSecurity.Y_ChangeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Y_ChangeP() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblSecurity.Y_ChangePColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Y_ChangeP' in table 'tblSecurity' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSecurity.Y_ChangePColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Y_Volume() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblSecurity.Y_VolumeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Y_Volume' in table 'tblSecurity' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSecurity.Y_VolumeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Y_Bid() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblSecurity.Y_BidColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Y_Bid' in table 'tblSecurity' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSecurity.Y_BidColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Y_Ask() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblSecurity.Y_AskColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Y_Ask' in table 'tblSecurity' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSecurity.Y_AskColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Y_BidSize() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblSecurity.Y_BidSizeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Y_BidSize' in table 'tblSecurity' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSecurity.Y_BidSizeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Y_Open() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblSecurity.Y_OpenColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Y_Open' in table 'tblSecurity' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSecurity.Y_OpenColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Y_OpenInterest() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblSecurity.Y_OpenInterestColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Y_OpenInterest' in table 'tblSecurity' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSecurity.Y_OpenInterestColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Y_Updated() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblSecurity.Y_UpdatedColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Y_Updated' in table 'tblSecurity' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSecurity.Y_UpdatedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Y_Exchange() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblSecurity.Y_ExchangeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Y_Exchange' in table 'tblSecurity' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSecurity.Y_ExchangeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Y_AvgVolume() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblSecurity.Y_AvgVolumeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Y_AvgVolume' in table 'tblSecurity' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSecurity.Y_AvgVolumeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Y_PrevClose() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblSecurity.Y_PrevCloseColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Y_PrevClose' in table 'tblSecurity' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSecurity.Y_PrevCloseColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Y_TodaysHigh() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblSecurity.Y_TodaysHighColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Y_TodaysHigh' in table 'tblSecurity' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSecurity.Y_TodaysHighColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Y_TodaysLow() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblSecurity.Y_TodaysLowColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Y_TodaysLow' in table 'tblSecurity' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSecurity.Y_TodaysLowColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Y_52WeekHigh() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblSecurity.Y_52WeekHighColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Y_52WeekHigh' in table 'tblSecurity' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSecurity.Y_52WeekHighColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Y_52WeekLow() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblSecurity.Y_52WeekLowColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Y_52WeekLow' in table 'tblSecurity' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSecurity.Y_52WeekLowColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Y_PERatio() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblSecurity.Y_PERatioColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Y_PERatio' in table 'tblSecurity' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSecurity.Y_PERatioColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Y_EPS() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblSecurity.Y_EPSColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Y_EPS' in table 'tblSecurity' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSecurity.Y_EPSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Y_Dividend() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblSecurity.Y_DividendColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Y_Dividend' in table 'tblSecurity' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSecurity.Y_DividendColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Y_Yield() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblSecurity.Y_YieldColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Y_Yield' in table 'tblSecurity' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSecurity.Y_YieldColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Y_LastTrade() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblSecurity.Y_LastTradeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Y_LastTrade' in table 'tblSecurity' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSecurity.Y_LastTradeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Y_LastTradeSize() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblSecurity.Y_LastTradeSizeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Y_LastTradeSize' in table 'tblSecurity' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSecurity.Y_LastTradeSizeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Y_MktCap() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblSecurity.Y_MktCapColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Y_MktCap' in table 'tblSecurity' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSecurity.Y_MktCapColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Y_QuoteCurrency() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblSecurity.Y_QuoteCurrencyColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Y_QuoteCurrency' in table 'tblSecurity' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSecurity.Y_QuoteCurrencyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Y_EPSEstCurYear() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblSecurity.Y_EPSEstCurYearColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Y_EPSEstCurYear' in table 'tblSecurity' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSecurity.Y_EPSEstCurYearColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Y_EPSEstNextYear() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblSecurity.Y_EPSEstNextYearColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Y_EPSEstNextYear' in table 'tblSecurity' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSecurity.Y_EPSEstNextYearColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Y_TrgPrice1yr() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblSecurity.Y_TrgPrice1yrColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Y_TrgPrice1yr' in table 'tblSecurity' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSecurity.Y_TrgPrice1yrColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Y_PEGRatio() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblSecurity.Y_PEGRatioColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Y_PEGRatio' in table 'tblSecurity' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSecurity.Y_PEGRatioColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Y_EBITDA() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblSecurity.Y_EBITDAColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Y_EBITDA' in table 'tblSecurity' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSecurity.Y_EBITDAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Y_ShortRatio() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblSecurity.Y_ShortRatioColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Y_ShortRatio' in table 'tblSecurity' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSecurity.Y_ShortRatioColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Y_PriceSales() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblSecurity.Y_PriceSalesColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Y_PriceSales' in table 'tblSecurity' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSecurity.Y_PriceSalesColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Y_BookValue() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblSecurity.Y_BookValueColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Y_BookValue' in table 'tblSecurity' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSecurity.Y_BookValueColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LastUpdateSrc() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblSecurity.LastUpdateSrcColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LastUpdateSrc' in table 'tblSecurity' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSecurity.LastUpdateSrcColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property GrID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblSecurity.GrIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'GrID' in table 'tblSecurity' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSecurity.GrIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDescriptionNull() As Boolean
            Return Me.IsNull(Me.tabletblSecurity.DescriptionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDescriptionNull()
            Me(Me.tabletblSecurity.DescriptionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNoteNull() As Boolean
            Return Me.IsNull(Me.tabletblSecurity.NoteColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNoteNull()
            Me(Me.tabletblSecurity.NoteColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLastUpdateNull() As Boolean
            Return Me.IsNull(Me.tabletblSecurity.LastUpdateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLastUpdateNull()
            Me(Me.tabletblSecurity.LastUpdateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLocationNull() As Boolean
            Return Me.IsNull(Me.tabletblSecurity.LocationColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLocationNull()
            Me(Me.tabletblSecurity.LocationColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IslnkSectorIDNull() As Boolean
            Return Me.IsNull(Me.tabletblSecurity.lnkSectorIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetlnkSectorIDNull()
            Me(Me.tabletblSecurity.lnkSectorIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IslnkTypeIDNull() As Boolean
            Return Me.IsNull(Me.tabletblSecurity.lnkTypeIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetlnkTypeIDNull()
            Me(Me.tabletblSecurity.lnkTypeIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IslnkCurrencyIDNull() As Boolean
            Return Me.IsNull(Me.tabletblSecurity.lnkCurrencyIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetlnkCurrencyIDNull()
            Me(Me.tabletblSecurity.lnkCurrencyIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IslnkSourceIDNull() As Boolean
            Return Me.IsNull(Me.tabletblSecurity.lnkSourceIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetlnkSourceIDNull()
            Me(Me.tabletblSecurity.lnkSourceIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSymbolMNull() As Boolean
            Return Me.IsNull(Me.tabletblSecurity.SymbolMColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSymbolMNull()
            Me(Me.tabletblSecurity.SymbolMColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSymbolYNull() As Boolean
            Return Me.IsNull(Me.tabletblSecurity.SymbolYColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSymbolYNull()
            Me(Me.tabletblSecurity.SymbolYColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLastPriceNull() As Boolean
            Return Me.IsNull(Me.tabletblSecurity.LastPriceColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLastPriceNull()
            Me(Me.tabletblSecurity.LastPriceColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IslnkRegIDNull() As Boolean
            Return Me.IsNull(Me.tabletblSecurity.lnkRegIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetlnkRegIDNull()
            Me(Me.tabletblSecurity.lnkRegIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IslnkFreqIDNull() As Boolean
            Return Me.IsNull(Me.tabletblSecurity.lnkFreqIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetlnkFreqIDNull()
            Me(Me.tabletblSecurity.lnkFreqIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IslnkStyleIDNull() As Boolean
            Return Me.IsNull(Me.tabletblSecurity.lnkStyleIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetlnkStyleIDNull()
            Me(Me.tabletblSecurity.lnkStyleIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPaymentDateNull() As Boolean
            Return Me.IsNull(Me.tabletblSecurity.PaymentDateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPaymentDateNull()
            Me(Me.tabletblSecurity.PaymentDateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsExpirationDateNull() As Boolean
            Return Me.IsNull(Me.tabletblSecurity.ExpirationDateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetExpirationDateNull()
            Me(Me.tabletblSecurity.ExpirationDateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsInterestNull() As Boolean
            Return Me.IsNull(Me.tabletblSecurity.InterestColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetInterestNull()
            Me(Me.tabletblSecurity.InterestColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTargetPriceNull() As Boolean
            Return Me.IsNull(Me.tabletblSecurity.TargetPriceColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTargetPriceNull()
            Me(Me.tabletblSecurity.TargetPriceColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDescriptionMNull() As Boolean
            Return Me.IsNull(Me.tabletblSecurity.DescriptionMColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDescriptionMNull()
            Me(Me.tabletblSecurity.DescriptionMColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDescriptionYNull() As Boolean
            Return Me.IsNull(Me.tabletblSecurity.DescriptionYColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDescriptionYNull()
            Me(Me.tabletblSecurity.DescriptionYColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IslnkSizeIDNull() As Boolean
            Return Me.IsNull(Me.tabletblSecurity.lnkSizeIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetlnkSizeIDNull()
            Me(Me.tabletblSecurity.lnkSizeIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMS_DateNull() As Boolean
            Return Me.IsNull(Me.tabletblSecurity.MS_DateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMS_DateNull()
            Me(Me.tabletblSecurity.MS_DateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMS_OpenNull() As Boolean
            Return Me.IsNull(Me.tabletblSecurity.MS_OpenColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMS_OpenNull()
            Me(Me.tabletblSecurity.MS_OpenColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMS_HighNull() As Boolean
            Return Me.IsNull(Me.tabletblSecurity.MS_HighColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMS_HighNull()
            Me(Me.tabletblSecurity.MS_HighColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMS_LowNull() As Boolean
            Return Me.IsNull(Me.tabletblSecurity.MS_LowColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMS_LowNull()
            Me(Me.tabletblSecurity.MS_LowColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMS_CloseNull() As Boolean
            Return Me.IsNull(Me.tabletblSecurity.MS_CloseColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMS_CloseNull()
            Me(Me.tabletblSecurity.MS_CloseColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMS_VolumeNull() As Boolean
            Return Me.IsNull(Me.tabletblSecurity.MS_VolumeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMS_VolumeNull()
            Me(Me.tabletblSecurity.MS_VolumeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMS_PeriodicityNull() As Boolean
            Return Me.IsNull(Me.tabletblSecurity.MS_PeriodicityColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMS_PeriodicityNull()
            Me(Me.tabletblSecurity.MS_PeriodicityColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsY_PriceNull() As Boolean
            Return Me.IsNull(Me.tabletblSecurity.Y_PriceColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetY_PriceNull()
            Me(Me.tabletblSecurity.Y_PriceColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsY_ChangeNull() As Boolean
            Return Me.IsNull(Me.tabletblSecurity.Y_ChangeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetY_ChangeNull()
            Me(Me.tabletblSecurity.Y_ChangeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsY_ChangePNull() As Boolean
            Return Me.IsNull(Me.tabletblSecurity.Y_ChangePColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetY_ChangePNull()
            Me(Me.tabletblSecurity.Y_ChangePColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsY_VolumeNull() As Boolean
            Return Me.IsNull(Me.tabletblSecurity.Y_VolumeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetY_VolumeNull()
            Me(Me.tabletblSecurity.Y_VolumeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsY_BidNull() As Boolean
            Return Me.IsNull(Me.tabletblSecurity.Y_BidColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetY_BidNull()
            Me(Me.tabletblSecurity.Y_BidColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsY_AskNull() As Boolean
            Return Me.IsNull(Me.tabletblSecurity.Y_AskColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetY_AskNull()
            Me(Me.tabletblSecurity.Y_AskColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsY_BidSizeNull() As Boolean
            Return Me.IsNull(Me.tabletblSecurity.Y_BidSizeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetY_BidSizeNull()
            Me(Me.tabletblSecurity.Y_BidSizeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsY_OpenNull() As Boolean
            Return Me.IsNull(Me.tabletblSecurity.Y_OpenColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetY_OpenNull()
            Me(Me.tabletblSecurity.Y_OpenColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsY_OpenInterestNull() As Boolean
            Return Me.IsNull(Me.tabletblSecurity.Y_OpenInterestColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetY_OpenInterestNull()
            Me(Me.tabletblSecurity.Y_OpenInterestColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsY_UpdatedNull() As Boolean
            Return Me.IsNull(Me.tabletblSecurity.Y_UpdatedColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetY_UpdatedNull()
            Me(Me.tabletblSecurity.Y_UpdatedColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsY_ExchangeNull() As Boolean
            Return Me.IsNull(Me.tabletblSecurity.Y_ExchangeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetY_ExchangeNull()
            Me(Me.tabletblSecurity.Y_ExchangeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsY_AvgVolumeNull() As Boolean
            Return Me.IsNull(Me.tabletblSecurity.Y_AvgVolumeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetY_AvgVolumeNull()
            Me(Me.tabletblSecurity.Y_AvgVolumeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsY_PrevCloseNull() As Boolean
            Return Me.IsNull(Me.tabletblSecurity.Y_PrevCloseColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetY_PrevCloseNull()
            Me(Me.tabletblSecurity.Y_PrevCloseColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsY_TodaysHighNull() As Boolean
            Return Me.IsNull(Me.tabletblSecurity.Y_TodaysHighColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetY_TodaysHighNull()
            Me(Me.tabletblSecurity.Y_TodaysHighColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsY_TodaysLowNull() As Boolean
            Return Me.IsNull(Me.tabletblSecurity.Y_TodaysLowColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetY_TodaysLowNull()
            Me(Me.tabletblSecurity.Y_TodaysLowColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsY_52WeekHighNull() As Boolean
            Return Me.IsNull(Me.tabletblSecurity.Y_52WeekHighColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetY_52WeekHighNull()
            Me(Me.tabletblSecurity.Y_52WeekHighColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsY_52WeekLowNull() As Boolean
            Return Me.IsNull(Me.tabletblSecurity.Y_52WeekLowColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetY_52WeekLowNull()
            Me(Me.tabletblSecurity.Y_52WeekLowColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsY_PERatioNull() As Boolean
            Return Me.IsNull(Me.tabletblSecurity.Y_PERatioColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetY_PERatioNull()
            Me(Me.tabletblSecurity.Y_PERatioColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsY_EPSNull() As Boolean
            Return Me.IsNull(Me.tabletblSecurity.Y_EPSColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetY_EPSNull()
            Me(Me.tabletblSecurity.Y_EPSColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsY_DividendNull() As Boolean
            Return Me.IsNull(Me.tabletblSecurity.Y_DividendColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetY_DividendNull()
            Me(Me.tabletblSecurity.Y_DividendColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsY_YieldNull() As Boolean
            Return Me.IsNull(Me.tabletblSecurity.Y_YieldColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetY_YieldNull()
            Me(Me.tabletblSecurity.Y_YieldColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsY_LastTradeNull() As Boolean
            Return Me.IsNull(Me.tabletblSecurity.Y_LastTradeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetY_LastTradeNull()
            Me(Me.tabletblSecurity.Y_LastTradeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsY_LastTradeSizeNull() As Boolean
            Return Me.IsNull(Me.tabletblSecurity.Y_LastTradeSizeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetY_LastTradeSizeNull()
            Me(Me.tabletblSecurity.Y_LastTradeSizeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsY_MktCapNull() As Boolean
            Return Me.IsNull(Me.tabletblSecurity.Y_MktCapColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetY_MktCapNull()
            Me(Me.tabletblSecurity.Y_MktCapColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsY_QuoteCurrencyNull() As Boolean
            Return Me.IsNull(Me.tabletblSecurity.Y_QuoteCurrencyColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetY_QuoteCurrencyNull()
            Me(Me.tabletblSecurity.Y_QuoteCurrencyColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsY_EPSEstCurYearNull() As Boolean
            Return Me.IsNull(Me.tabletblSecurity.Y_EPSEstCurYearColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetY_EPSEstCurYearNull()
            Me(Me.tabletblSecurity.Y_EPSEstCurYearColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsY_EPSEstNextYearNull() As Boolean
            Return Me.IsNull(Me.tabletblSecurity.Y_EPSEstNextYearColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetY_EPSEstNextYearNull()
            Me(Me.tabletblSecurity.Y_EPSEstNextYearColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsY_TrgPrice1yrNull() As Boolean
            Return Me.IsNull(Me.tabletblSecurity.Y_TrgPrice1yrColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetY_TrgPrice1yrNull()
            Me(Me.tabletblSecurity.Y_TrgPrice1yrColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsY_PEGRatioNull() As Boolean
            Return Me.IsNull(Me.tabletblSecurity.Y_PEGRatioColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetY_PEGRatioNull()
            Me(Me.tabletblSecurity.Y_PEGRatioColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsY_EBITDANull() As Boolean
            Return Me.IsNull(Me.tabletblSecurity.Y_EBITDAColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetY_EBITDANull()
            Me(Me.tabletblSecurity.Y_EBITDAColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsY_ShortRatioNull() As Boolean
            Return Me.IsNull(Me.tabletblSecurity.Y_ShortRatioColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetY_ShortRatioNull()
            Me(Me.tabletblSecurity.Y_ShortRatioColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsY_PriceSalesNull() As Boolean
            Return Me.IsNull(Me.tabletblSecurity.Y_PriceSalesColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetY_PriceSalesNull()
            Me(Me.tabletblSecurity.Y_PriceSalesColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsY_BookValueNull() As Boolean
            Return Me.IsNull(Me.tabletblSecurity.Y_BookValueColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetY_BookValueNull()
            Me(Me.tabletblSecurity.Y_BookValueColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLastUpdateSrcNull() As Boolean
            Return Me.IsNull(Me.tabletblSecurity.LastUpdateSrcColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLastUpdateSrcNull()
            Me(Me.tabletblSecurity.LastUpdateSrcColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsGrIDNull() As Boolean
            Return Me.IsNull(Me.tabletblSecurity.GrIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetGrIDNull()
            Me(Me.tabletblSecurity.GrIDColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class tblSecurityRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As tblSecurityRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As tblSecurityRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As tblSecurityRow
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
