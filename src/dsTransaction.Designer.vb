'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
 Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("dsTransaction"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Public Class dsTransaction
    Inherits Global.System.Data.DataSet
    
    Private tabletblTransaction As tblTransactionDataTable
    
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
            If (Not (ds.Tables("tblTransaction")) Is Nothing) Then
                MyBase.Tables.Add(New tblTransactionDataTable(ds.Tables("tblTransaction")))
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
    Public ReadOnly Property tblTransaction() As tblTransactionDataTable
        Get
            Return Me.tabletblTransaction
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
        Dim cln As dsTransaction = CType(MyBase.Clone,dsTransaction)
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
            If (Not (ds.Tables("tblTransaction")) Is Nothing) Then
                MyBase.Tables.Add(New tblTransactionDataTable(ds.Tables("tblTransaction")))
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
        Me.tabletblTransaction = CType(MyBase.Tables("tblTransaction"),tblTransactionDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletblTransaction) Is Nothing) Then
                Me.tabletblTransaction.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "dsTransaction"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/dsTransaction.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tabletblTransaction = New tblTransactionDataTable()
        MyBase.Tables.Add(Me.tabletblTransaction)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializetblTransaction() As Boolean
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
        Dim ds As dsTransaction = New dsTransaction()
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
    
    Public Delegate Sub tblTransactionRowChangeEventHandler(ByVal sender As Object, ByVal e As tblTransactionRowChangeEvent)
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class tblTransactionDataTable
        Inherits Global.System.Data.TypedTableBase(Of tblTransactionRow)
        
        Private columnTID As Global.System.Data.DataColumn
        
        Private columnlnkPFID As Global.System.Data.DataColumn
        
        Private columnTDate As Global.System.Data.DataColumn
        
        Private columnlnkSID As Global.System.Data.DataColumn
        
        Private columnQuantity As Global.System.Data.DataColumn
        
        Private columnPrice As Global.System.Data.DataColumn
        
        Private columnFee As Global.System.Data.DataColumn
        
        Private columnAccruedInt As Global.System.Data.DataColumn
        
        Private columnTaxWithHeld As Global.System.Data.DataColumn
        
        Private columnAmount As Global.System.Data.DataColumn
        
        Private columnBalance As Global.System.Data.DataColumn
        
        Private columnlnkCurID As Global.System.Data.DataColumn
        
        Private columnShareBal As Global.System.Data.DataColumn
        
        Private columnXRate As Global.System.Data.DataColumn
        
        Private columnAmountBase As Global.System.Data.DataColumn
        
        Private columnXRateUpDate As Global.System.Data.DataColumn
        
        Private columnNote As Global.System.Data.DataColumn
        
        Private columnlnkActionID As Global.System.Data.DataColumn
        
        Private columnlnkStatusID As Global.System.Data.DataColumn
        
        Private columnlnkLotID As Global.System.Data.DataColumn
        
        Private columnlnkSourceID As Global.System.Data.DataColumn
        
        Private columnTDescription As Global.System.Data.DataColumn
        
        Private columnOtherFee As Global.System.Data.DataColumn
        
        Private columnsPriceFactor As Global.System.Data.DataColumn
        
        Private columnAmtBal As Global.System.Data.DataColumn
        
        Private columnAvgCost As Global.System.Data.DataColumn
        
        Private columnAmtBalB As Global.System.Data.DataColumn
        
        Private columnAvgCostB As Global.System.Data.DataColumn
        
        Private columnOrderNo As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "tblTransaction"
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
        Public ReadOnly Property TIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property lnkPFIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnlnkPFID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property lnkSIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnlnkSID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property QuantityColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnQuantity
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PriceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPrice
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FeeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFee
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AccruedIntColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAccruedInt
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TaxWithHeldColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTaxWithHeld
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AmountColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAmount
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property BalanceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBalance
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property lnkCurIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnlnkCurID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ShareBalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShareBal
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property XRateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnXRate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AmountBaseColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAmountBase
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property XRateUpDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnXRateUpDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NoteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNote
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property lnkActionIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnlnkActionID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property lnkStatusIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnlnkStatusID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property lnkLotIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnlnkLotID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property lnkSourceIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnlnkSourceID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TDescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTDescription
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property OtherFeeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOtherFee
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property sPriceFactorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsPriceFactor
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AmtBalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAmtBal
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AvgCostColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAvgCost
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AmtBalBColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAmtBalB
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AvgCostBColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAvgCostB
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property OrderNoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOrderNo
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As tblTransactionRow
            Get
                Return CType(Me.Rows(index),tblTransactionRow)
            End Get
        End Property
        
        Public Event tblTransactionRowChanging As tblTransactionRowChangeEventHandler
        
        Public Event tblTransactionRowChanged As tblTransactionRowChangeEventHandler
        
        Public Event tblTransactionRowDeleting As tblTransactionRowChangeEventHandler
        
        Public Event tblTransactionRowDeleted As tblTransactionRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddtblTransactionRow(ByVal row As tblTransactionRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddtblTransactionRow( _
                    ByVal TID As Long,  _
                    ByVal lnkPFID As Long,  _
                    ByVal TDate As Date,  _
                    ByVal lnkSID As Long,  _
                    ByVal Quantity As Long,  _
                    ByVal Price As Decimal,  _
                    ByVal Fee As Decimal,  _
                    ByVal AccruedInt As Decimal,  _
                    ByVal TaxWithHeld As Decimal,  _
                    ByVal Amount As Decimal,  _
                    ByVal Balance As Decimal,  _
                    ByVal lnkCurID As Long,  _
                    ByVal ShareBal As Long,  _
                    ByVal XRate As Decimal,  _
                    ByVal AmountBase As Decimal,  _
                    ByVal XRateUpDate As Date,  _
                    ByVal Note As String,  _
                    ByVal lnkActionID As Long,  _
                    ByVal lnkStatusID As Long,  _
                    ByVal lnkLotID As Long,  _
                    ByVal lnkSourceID As Long,  _
                    ByVal TDescription As String,  _
                    ByVal OtherFee As Decimal,  _
                    ByVal sPriceFactor As Decimal,  _
                    ByVal AmtBal As Decimal,  _
                    ByVal AvgCost As Decimal,  _
                    ByVal AmtBalB As Decimal,  _
                    ByVal AvgCostB As Decimal,  _
                    ByVal OrderNo As Long) As tblTransactionRow
            Dim rowtblTransactionRow As tblTransactionRow = CType(Me.NewRow,tblTransactionRow)
            Dim columnValuesArray() As Object = New Object() {TID, lnkPFID, TDate, lnkSID, Quantity, Price, Fee, AccruedInt, TaxWithHeld, Amount, Balance, lnkCurID, ShareBal, XRate, AmountBase, XRateUpDate, Note, lnkActionID, lnkStatusID, lnkLotID, lnkSourceID, TDescription, OtherFee, sPriceFactor, AmtBal, AvgCost, AmtBalB, AvgCostB, OrderNo}
            rowtblTransactionRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowtblTransactionRow)
            Return rowtblTransactionRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByTID(ByVal TID As Long) As tblTransactionRow
            Return CType(Me.Rows.Find(New Object() {TID}),tblTransactionRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As tblTransactionDataTable = CType(MyBase.Clone,tblTransactionDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New tblTransactionDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnTID = MyBase.Columns("TID")
            Me.columnlnkPFID = MyBase.Columns("lnkPFID")
            Me.columnTDate = MyBase.Columns("TDate")
            Me.columnlnkSID = MyBase.Columns("lnkSID")
            Me.columnQuantity = MyBase.Columns("Quantity")
            Me.columnPrice = MyBase.Columns("Price")
            Me.columnFee = MyBase.Columns("Fee")
            Me.columnAccruedInt = MyBase.Columns("AccruedInt")
            Me.columnTaxWithHeld = MyBase.Columns("TaxWithHeld")
            Me.columnAmount = MyBase.Columns("Amount")
            Me.columnBalance = MyBase.Columns("Balance")
            Me.columnlnkCurID = MyBase.Columns("lnkCurID")
            Me.columnShareBal = MyBase.Columns("ShareBal")
            Me.columnXRate = MyBase.Columns("XRate")
            Me.columnAmountBase = MyBase.Columns("AmountBase")
            Me.columnXRateUpDate = MyBase.Columns("XRateUpDate")
            Me.columnNote = MyBase.Columns("Note")
            Me.columnlnkActionID = MyBase.Columns("lnkActionID")
            Me.columnlnkStatusID = MyBase.Columns("lnkStatusID")
            Me.columnlnkLotID = MyBase.Columns("lnkLotID")
            Me.columnlnkSourceID = MyBase.Columns("lnkSourceID")
            Me.columnTDescription = MyBase.Columns("TDescription")
            Me.columnOtherFee = MyBase.Columns("OtherFee")
            Me.columnsPriceFactor = MyBase.Columns("sPriceFactor")
            Me.columnAmtBal = MyBase.Columns("AmtBal")
            Me.columnAvgCost = MyBase.Columns("AvgCost")
            Me.columnAmtBalB = MyBase.Columns("AmtBalB")
            Me.columnAvgCostB = MyBase.Columns("AvgCostB")
            Me.columnOrderNo = MyBase.Columns("OrderNo")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnTID = New Global.System.Data.DataColumn("TID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTID)
            Me.columnlnkPFID = New Global.System.Data.DataColumn("lnkPFID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlnkPFID)
            Me.columnTDate = New Global.System.Data.DataColumn("TDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTDate)
            Me.columnlnkSID = New Global.System.Data.DataColumn("lnkSID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlnkSID)
            Me.columnQuantity = New Global.System.Data.DataColumn("Quantity", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQuantity)
            Me.columnPrice = New Global.System.Data.DataColumn("Price", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPrice)
            Me.columnFee = New Global.System.Data.DataColumn("Fee", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFee)
            Me.columnAccruedInt = New Global.System.Data.DataColumn("AccruedInt", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAccruedInt)
            Me.columnTaxWithHeld = New Global.System.Data.DataColumn("TaxWithHeld", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTaxWithHeld)
            Me.columnAmount = New Global.System.Data.DataColumn("Amount", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAmount)
            Me.columnBalance = New Global.System.Data.DataColumn("Balance", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBalance)
            Me.columnlnkCurID = New Global.System.Data.DataColumn("lnkCurID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlnkCurID)
            Me.columnShareBal = New Global.System.Data.DataColumn("ShareBal", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShareBal)
            Me.columnXRate = New Global.System.Data.DataColumn("XRate", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnXRate)
            Me.columnAmountBase = New Global.System.Data.DataColumn("AmountBase", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAmountBase)
            Me.columnXRateUpDate = New Global.System.Data.DataColumn("XRateUpDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnXRateUpDate)
            Me.columnNote = New Global.System.Data.DataColumn("Note", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNote)
            Me.columnlnkActionID = New Global.System.Data.DataColumn("lnkActionID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlnkActionID)
            Me.columnlnkStatusID = New Global.System.Data.DataColumn("lnkStatusID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlnkStatusID)
            Me.columnlnkLotID = New Global.System.Data.DataColumn("lnkLotID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlnkLotID)
            Me.columnlnkSourceID = New Global.System.Data.DataColumn("lnkSourceID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlnkSourceID)
            Me.columnTDescription = New Global.System.Data.DataColumn("TDescription", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTDescription)
            Me.columnOtherFee = New Global.System.Data.DataColumn("OtherFee", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOtherFee)
            Me.columnsPriceFactor = New Global.System.Data.DataColumn("sPriceFactor", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsPriceFactor)
            Me.columnAmtBal = New Global.System.Data.DataColumn("AmtBal", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAmtBal)
            Me.columnAvgCost = New Global.System.Data.DataColumn("AvgCost", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAvgCost)
            Me.columnAmtBalB = New Global.System.Data.DataColumn("AmtBalB", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAmtBalB)
            Me.columnAvgCostB = New Global.System.Data.DataColumn("AvgCostB", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAvgCostB)
            Me.columnOrderNo = New Global.System.Data.DataColumn("OrderNo", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrderNo)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnTID}, true))
            Me.columnTID.AutoIncrementSeed = 30
            Me.columnTID.AllowDBNull = false
            Me.columnTID.Unique = true
            Me.columnlnkPFID.AllowDBNull = false
            Me.columnTDate.AllowDBNull = false
            Me.columnNote.MaxLength = 2147483647
            Me.columnlnkActionID.AllowDBNull = false
            Me.columnlnkStatusID.AllowDBNull = false
            Me.columnTDescription.MaxLength = 50
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewtblTransactionRow() As tblTransactionRow
            Return CType(Me.NewRow,tblTransactionRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New tblTransactionRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(tblTransactionRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent tblTransactionRowChanged(Me, New tblTransactionRowChangeEvent(CType(e.Row,tblTransactionRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent tblTransactionRowChanging(Me, New tblTransactionRowChangeEvent(CType(e.Row,tblTransactionRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent tblTransactionRowDeleted(Me, New tblTransactionRowChangeEvent(CType(e.Row,tblTransactionRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent tblTransactionRowDeleting(Me, New tblTransactionRowChangeEvent(CType(e.Row,tblTransactionRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemovetblTransactionRow(ByVal row As tblTransactionRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As dsTransaction = New dsTransaction()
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
            attribute2.FixedValue = "tblTransactionDataTable"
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
    Public Class tblTransactionRow
        Inherits Global.System.Data.DataRow
        
        Private tabletblTransaction As tblTransactionDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabletblTransaction = CType(Me.Table,tblTransactionDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TID() As Long
            Get
                Return CType(Me(Me.tabletblTransaction.TIDColumn),Long)
            End Get
            Set
                Me(Me.tabletblTransaction.TIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property lnkPFID() As Long
            Get
                Return CType(Me(Me.tabletblTransaction.lnkPFIDColumn),Long)
            End Get
            Set
                Me(Me.tabletblTransaction.lnkPFIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TDate() As Date
            Get
                Return CType(Me(Me.tabletblTransaction.TDateColumn),Date)
            End Get
            Set
                Me(Me.tabletblTransaction.TDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property lnkSID() As Long
            Get
                Try 
                    Return CType(Me(Me.tabletblTransaction.lnkSIDColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'lnkSID' in table 'tblTransaction' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTransaction.lnkSIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Quantity() As Long
            Get
                Try 
                    Return CType(Me(Me.tabletblTransaction.QuantityColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Quantity' in table 'tblTransaction' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTransaction.QuantityColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Price() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletblTransaction.PriceColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Price' in table 'tblTransaction' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTransaction.PriceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Fee() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletblTransaction.FeeColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Fee' in table 'tblTransaction' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTransaction.FeeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AccruedInt() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletblTransaction.AccruedIntColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AccruedInt' in table 'tblTransaction' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTransaction.AccruedIntColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TaxWithHeld() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletblTransaction.TaxWithHeldColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TaxWithHeld' in table 'tblTransaction' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTransaction.TaxWithHeldColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Amount() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletblTransaction.AmountColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Amount' in table 'tblTransaction' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTransaction.AmountColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Balance() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletblTransaction.BalanceColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Balance' in table 'tblTransaction' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTransaction.BalanceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property lnkCurID() As Long
            Get
                Try 
                    Return CType(Me(Me.tabletblTransaction.lnkCurIDColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'lnkCurID' in table 'tblTransaction' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTransaction.lnkCurIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ShareBal() As Long
            Get
                Try 
                    Return CType(Me(Me.tabletblTransaction.ShareBalColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ShareBal' in table 'tblTransaction' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTransaction.ShareBalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property XRate() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletblTransaction.XRateColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'XRate' in table 'tblTransaction' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTransaction.XRateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AmountBase() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletblTransaction.AmountBaseColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AmountBase' in table 'tblTransaction' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTransaction.AmountBaseColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property XRateUpDate() As Date
            Get
                Try 
                    Return CType(Me(Me.tabletblTransaction.XRateUpDateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'XRateUpDate' in table 'tblTransaction' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTransaction.XRateUpDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Note() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblTransaction.NoteColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Note' in table 'tblTransaction' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTransaction.NoteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property lnkActionID() As Long
            Get
                Return CType(Me(Me.tabletblTransaction.lnkActionIDColumn),Long)
            End Get
            Set
                Me(Me.tabletblTransaction.lnkActionIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property lnkStatusID() As Long
            Get
                Return CType(Me(Me.tabletblTransaction.lnkStatusIDColumn),Long)
            End Get
            Set
                Me(Me.tabletblTransaction.lnkStatusIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property lnkLotID() As Long
            Get
                Try 
                    Return CType(Me(Me.tabletblTransaction.lnkLotIDColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'lnkLotID' in table 'tblTransaction' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTransaction.lnkLotIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property lnkSourceID() As Long
            Get
                Try 
                    Return CType(Me(Me.tabletblTransaction.lnkSourceIDColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'lnkSourceID' in table 'tblTransaction' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTransaction.lnkSourceIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TDescription() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblTransaction.TDescriptionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TDescription' in table 'tblTransaction' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTransaction.TDescriptionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property OtherFee() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletblTransaction.OtherFeeColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OtherFee' in table 'tblTransaction' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTransaction.OtherFeeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property sPriceFactor() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletblTransaction.sPriceFactorColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'sPriceFactor' in table 'tblTransaction' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTransaction.sPriceFactorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AmtBal() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletblTransaction.AmtBalColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AmtBal' in table 'tblTransaction' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTransaction.AmtBalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AvgCost() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletblTransaction.AvgCostColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AvgCost' in table 'tblTransaction' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTransaction.AvgCostColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AmtBalB() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletblTransaction.AmtBalBColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AmtBalB' in table 'tblTransaction' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTransaction.AmtBalBColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AvgCostB() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletblTransaction.AvgCostBColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AvgCostB' in table 'tblTransaction' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTransaction.AvgCostBColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property OrderNo() As Long
            Get
                Try 
                    Return CType(Me(Me.tabletblTransaction.OrderNoColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OrderNo' in table 'tblTransaction' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblTransaction.OrderNoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IslnkSIDNull() As Boolean
            Return Me.IsNull(Me.tabletblTransaction.lnkSIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetlnkSIDNull()
            Me(Me.tabletblTransaction.lnkSIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsQuantityNull() As Boolean
            Return Me.IsNull(Me.tabletblTransaction.QuantityColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetQuantityNull()
            Me(Me.tabletblTransaction.QuantityColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPriceNull() As Boolean
            Return Me.IsNull(Me.tabletblTransaction.PriceColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPriceNull()
            Me(Me.tabletblTransaction.PriceColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFeeNull() As Boolean
            Return Me.IsNull(Me.tabletblTransaction.FeeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFeeNull()
            Me(Me.tabletblTransaction.FeeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAccruedIntNull() As Boolean
            Return Me.IsNull(Me.tabletblTransaction.AccruedIntColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAccruedIntNull()
            Me(Me.tabletblTransaction.AccruedIntColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTaxWithHeldNull() As Boolean
            Return Me.IsNull(Me.tabletblTransaction.TaxWithHeldColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTaxWithHeldNull()
            Me(Me.tabletblTransaction.TaxWithHeldColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAmountNull() As Boolean
            Return Me.IsNull(Me.tabletblTransaction.AmountColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAmountNull()
            Me(Me.tabletblTransaction.AmountColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsBalanceNull() As Boolean
            Return Me.IsNull(Me.tabletblTransaction.BalanceColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetBalanceNull()
            Me(Me.tabletblTransaction.BalanceColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IslnkCurIDNull() As Boolean
            Return Me.IsNull(Me.tabletblTransaction.lnkCurIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetlnkCurIDNull()
            Me(Me.tabletblTransaction.lnkCurIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsShareBalNull() As Boolean
            Return Me.IsNull(Me.tabletblTransaction.ShareBalColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetShareBalNull()
            Me(Me.tabletblTransaction.ShareBalColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsXRateNull() As Boolean
            Return Me.IsNull(Me.tabletblTransaction.XRateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetXRateNull()
            Me(Me.tabletblTransaction.XRateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAmountBaseNull() As Boolean
            Return Me.IsNull(Me.tabletblTransaction.AmountBaseColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAmountBaseNull()
            Me(Me.tabletblTransaction.AmountBaseColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsXRateUpDateNull() As Boolean
            Return Me.IsNull(Me.tabletblTransaction.XRateUpDateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetXRateUpDateNull()
            Me(Me.tabletblTransaction.XRateUpDateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNoteNull() As Boolean
            Return Me.IsNull(Me.tabletblTransaction.NoteColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNoteNull()
            Me(Me.tabletblTransaction.NoteColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IslnkLotIDNull() As Boolean
            Return Me.IsNull(Me.tabletblTransaction.lnkLotIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetlnkLotIDNull()
            Me(Me.tabletblTransaction.lnkLotIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IslnkSourceIDNull() As Boolean
            Return Me.IsNull(Me.tabletblTransaction.lnkSourceIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetlnkSourceIDNull()
            Me(Me.tabletblTransaction.lnkSourceIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTDescriptionNull() As Boolean
            Return Me.IsNull(Me.tabletblTransaction.TDescriptionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTDescriptionNull()
            Me(Me.tabletblTransaction.TDescriptionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsOtherFeeNull() As Boolean
            Return Me.IsNull(Me.tabletblTransaction.OtherFeeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetOtherFeeNull()
            Me(Me.tabletblTransaction.OtherFeeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IssPriceFactorNull() As Boolean
            Return Me.IsNull(Me.tabletblTransaction.sPriceFactorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetsPriceFactorNull()
            Me(Me.tabletblTransaction.sPriceFactorColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAmtBalNull() As Boolean
            Return Me.IsNull(Me.tabletblTransaction.AmtBalColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAmtBalNull()
            Me(Me.tabletblTransaction.AmtBalColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAvgCostNull() As Boolean
            Return Me.IsNull(Me.tabletblTransaction.AvgCostColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAvgCostNull()
            Me(Me.tabletblTransaction.AvgCostColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAmtBalBNull() As Boolean
            Return Me.IsNull(Me.tabletblTransaction.AmtBalBColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAmtBalBNull()
            Me(Me.tabletblTransaction.AmtBalBColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAvgCostBNull() As Boolean
            Return Me.IsNull(Me.tabletblTransaction.AvgCostBColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAvgCostBNull()
            Me(Me.tabletblTransaction.AvgCostBColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsOrderNoNull() As Boolean
            Return Me.IsNull(Me.tabletblTransaction.OrderNoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetOrderNoNull()
            Me(Me.tabletblTransaction.OrderNoColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class tblTransactionRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As tblTransactionRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As tblTransactionRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As tblTransactionRow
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
