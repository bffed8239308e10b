Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data: portfolios (tblPortFolio).
'''</summary>
<Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlRootAttribute("dsPortfolio"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Public Class dsPortfolio
    Inherits Global.System.Data.DataSet
    
    Private tabletblPortFolio As tblPortFolioDataTable
    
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
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property tblPortFolio() As tblPortFolioDataTable
        Get
            Return Me.tabletblPortFolio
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
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        ' The base clone copies the schema; the cached table field must be re-bound.
        Dim cln As dsPortfolio = CType(MyBase.Clone,dsPortfolio)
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
    Friend Overloads Sub InitVars()
        Me.InitVars(true)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tabletblPortFolio = CType(MyBase.Tables("tblPortFolio"),tblPortFolioDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletblPortFolio) Is Nothing) Then
                Me.tabletblPortFolio.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "dsPortfolio"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/dsPortfolio.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tabletblPortFolio = New tblPortFolioDataTable()
        MyBase.Tables.Add(Me.tabletblPortFolio)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    Public Class tblPortFolioDataTable
        Inherits Global.System.Data.TypedTableBase(Of tblPortFolioRow)
        
        Private columnPFID As Global.System.Data.DataColumn
        
        Private columnPortfolio As Global.System.Data.DataColumn
        
        Private columnlnkCurID As Global.System.Data.DataColumn
        
        Private columnPFBalance As Global.System.Data.DataColumn
        
        Private columnPFLastDate As Global.System.Data.DataColumn
        
        Private columnPFNote As Global.System.Data.DataColumn
        
        Private columnPFFirstDate As Global.System.Data.DataColumn
        
        Private columnDefSys As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "tblPortFolio"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PFIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPFID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PortfolioColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPortfolio
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property lnkCurIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnlnkCurID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PFBalanceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPFBalance
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PFLastDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPFLastDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PFNoteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPFNote
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PFFirstDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPFFirstDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DefSysColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDefSys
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As tblPortFolioRow
            Get
                Return CType(Me.Rows(index),tblPortFolioRow)
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As tblPortFolioDataTable = CType(MyBase.Clone,tblPortFolioDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New tblPortFolioDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnPFID = MyBase.Columns("PFID")
            Me.columnPortfolio = MyBase.Columns("Portfolio")
            Me.columnlnkCurID = MyBase.Columns("lnkCurID")
            Me.columnPFBalance = MyBase.Columns("PFBalance")
            Me.columnPFLastDate = MyBase.Columns("PFLastDate")
            Me.columnPFNote = MyBase.Columns("PFNote")
            Me.columnPFFirstDate = MyBase.Columns("PFFirstDate")
            Me.columnDefSys = MyBase.Columns("DefSys")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnPFID = New Global.System.Data.DataColumn("PFID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPFID)
            Me.columnPortfolio = New Global.System.Data.DataColumn("Portfolio", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPortfolio)
            Me.columnlnkCurID = New Global.System.Data.DataColumn("lnkCurID", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlnkCurID)
            Me.columnPFBalance = New Global.System.Data.DataColumn("PFBalance", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPFBalance)
            Me.columnPFLastDate = New Global.System.Data.DataColumn("PFLastDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPFLastDate)
            Me.columnPFNote = New Global.System.Data.DataColumn("PFNote", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPFNote)
            Me.columnPFFirstDate = New Global.System.Data.DataColumn("PFFirstDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPFFirstDate)
            Me.columnDefSys = New Global.System.Data.DataColumn("DefSys", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDefSys)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnPFID}, true))
            Me.columnPFID.AutoIncrement = true
            Me.columnPFID.AutoIncrementSeed = 1
            Me.columnPFID.AllowDBNull = false
            Me.columnPFID.Unique = true
            Me.columnPortfolio.AllowDBNull = false
            Me.columnPortfolio.MaxLength = 50
            Me.columnPFBalance.DefaultValue = CType(0,Double)
            Me.columnDefSys.AllowDBNull = false
            Me.columnDefSys.DefaultValue = CType(0,Byte)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewtblPortFolioRow() As tblPortFolioRow
            Return CType(Me.NewRow,tblPortFolioRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New tblPortFolioRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(tblPortFolioRow)
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class tblPortFolioRow
        Inherits Global.System.Data.DataRow
        
        Private tabletblPortFolio As tblPortFolioDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabletblPortFolio = CType(Me.Table,tblPortFolioDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PFID() As Long
            Get
                Return CType(Me(Me.tabletblPortFolio.PFIDColumn),Long)
            End Get
            Set
                Me(Me.tabletblPortFolio.PFIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Portfolio() As String
            Get
                Return CType(Me(Me.tabletblPortFolio.PortfolioColumn),String)
            End Get
            Set
                Me(Me.tabletblPortFolio.PortfolioColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property lnkCurID() As Byte
            Get
                Try 
                    Return CType(Me(Me.tabletblPortFolio.lnkCurIDColumn),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'lnkCurID' in table 'tblPortFolio' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblPortFolio.lnkCurIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PFBalance() As Double
            Get
                Try 
                    Return CType(Me(Me.tabletblPortFolio.PFBalanceColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PFBalance' in table 'tblPortFolio' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblPortFolio.PFBalanceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PFLastDate() As Date
            Get
                Try 
                    Return CType(Me(Me.tabletblPortFolio.PFLastDateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PFLastDate' in table 'tblPortFolio' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblPortFolio.PFLastDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PFNote() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblPortFolio.PFNoteColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PFNote' in table 'tblPortFolio' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblPortFolio.PFNoteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PFFirstDate() As Date
            Get
                Try 
                    Return CType(Me(Me.tabletblPortFolio.PFFirstDateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PFFirstDate' in table 'tblPortFolio' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblPortFolio.PFFirstDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DefSys() As Byte
            Get
                Return CType(Me(Me.tabletblPortFolio.DefSysColumn),Byte)
            End Get
            Set
                Me(Me.tabletblPortFolio.DefSysColumn) = value
            End Set
        End Property
    End Class
End Class
