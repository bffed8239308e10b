Option Strict Off
Option Explicit On

Namespace dsSecurityTableAdapters
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save securities.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Public Class tblSecurityTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        Private WithEvents _adapter As Global.System.Data.SQLite.SQLiteDataAdapter
        
        Private _connection As Global.System.Data.SQLite.SQLiteConnection
        
        Private _commandCollection() As Global.System.Data.SQLite.SQLiteCommand
        
        Private _clearBeforeFill As Boolean
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.ClearBeforeFill = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Friend ReadOnly Property Adapter() As Global.System.Data.SQLite.SQLiteDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me._adapter
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend ReadOnly Property Connection() As Global.System.Data.SQLite.SQLiteConnection
            Get
                If (Me._connection Is Nothing) Then
                    Me.InitConnection
                End If
                Return Me._connection
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected ReadOnly Property CommandCollection() As Global.System.Data.SQLite.SQLiteCommand()
            Get
                If (Me._commandCollection Is Nothing) Then
                    Me.InitCommandCollection
                End If
                Return Me._commandCollection
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set
                Me._clearBeforeFill = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitAdapter()
            Me._adapter = New Global.System.Data.SQLite.SQLiteDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "tblSecurity"
            tableMapping.ColumnMappings.Add("SID", "SID")
            tableMapping.ColumnMappings.Add("Description", "Description")
            tableMapping.ColumnMappings.Add("Price", "Price")
            tableMapping.ColumnMappings.Add("Note", "Note")
            tableMapping.ColumnMappings.Add("LastUpdate", "LastUpdate")
            tableMapping.ColumnMappings.Add("Location", "Location")
            tableMapping.ColumnMappings.Add("lnkSectorID", "lnkSectorID")
            tableMapping.ColumnMappings.Add("lnkTypeID", "lnkTypeID")
            tableMapping.ColumnMappings.Add("lnkCurrencyID", "lnkCurrencyID")
            tableMapping.ColumnMappings.Add("lnkSourceID", "lnkSourceID")
            tableMapping.ColumnMappings.Add("Symbol", "Symbol")
            tableMapping.ColumnMappings.Add("SymbolM", "SymbolM")
            tableMapping.ColumnMappings.Add("SymbolY", "SymbolY")
            tableMapping.ColumnMappings.Add("LastPrice", "LastPrice")
            tableMapping.ColumnMappings.Add("lnkRegID", "lnkRegID")
            tableMapping.ColumnMappings.Add("lnkFreqID", "lnkFreqID")
            tableMapping.ColumnMappings.Add("lnkStyleID", "lnkStyleID")
            tableMapping.ColumnMappings.Add("FixPrice", "FixPrice")
            tableMapping.ColumnMappings.Add("PriceFactor", "PriceFactor")
            tableMapping.ColumnMappings.Add("PaymentDate", "PaymentDate")
            tableMapping.ColumnMappings.Add("ExpirationDate", "ExpirationDate")
            tableMapping.ColumnMappings.Add("Interest", "Interest")
            tableMapping.ColumnMappings.Add("TargetPrice", "TargetPrice")
            tableMapping.ColumnMappings.Add("DescriptionM", "DescriptionM")
            tableMapping.ColumnMappings.Add("DescriptionY", "DescriptionY")
            tableMapping.ColumnMappings.Add("lnkSizeID", "lnkSizeID")
            tableMapping.ColumnMappings.Add("PriceStatus", "PriceStatus")
            tableMapping.ColumnMappings.Add("AlertH", "AlertH")
            tableMapping.ColumnMappings.Add("MS_Date", "MS_Date")
            tableMapping.ColumnMappings.Add("MS_Open", "MS_Open")
            tableMapping.ColumnMappings.Add("MS_High", "MS_High")
            tableMapping.ColumnMappings.Add("MS_Low", "MS_Low")
            tableMapping.ColumnMappings.Add("MS_Close", "MS_Close")
            tableMapping.ColumnMappings.Add("MS_Volume", "MS_Volume")
            tableMapping.ColumnMappings.Add("MS_Periodicity", "MS_Periodicity")
            tableMapping.ColumnMappings.Add("MS_ForVal", "MS_ForVal")
            tableMapping.ColumnMappings.Add("Y_Price", "Y_Price")
            tableMapping.ColumnMappings.Add("Y_Change", "Y_Change")
            tableMapping.ColumnMappings.Add("Y_ChangeP", "Y_ChangeP")
            tableMapping.ColumnMappings.Add("Y_Volume", "Y_Volume")
            tableMapping.ColumnMappings.Add("Y_Bid", "Y_Bid")
            tableMapping.ColumnMappings.Add("Y_Ask", "Y_Ask")
            tableMapping.ColumnMappings.Add("Y_BidSize", "Y_BidSize")
            tableMapping.ColumnMappings.Add("Y_Open", "Y_Open")
            tableMapping.ColumnMappings.Add("Y_OpenInterest", "Y_OpenInterest")
            tableMapping.ColumnMappings.Add("Y_Updated", "Y_Updated")
            tableMapping.ColumnMappings.Add("Y_Exchange", "Y_Exchange")
            tableMapping.ColumnMappings.Add("Y_AvgVolume", "Y_AvgVolume")
            tableMapping.ColumnMappings.Add("Y_PrevClose", "Y_PrevClose")
            tableMapping.ColumnMappings.Add("Y_TodaysHigh", "Y_TodaysHigh")
            tableMapping.ColumnMappings.Add("Y_TodaysLow", "Y_TodaysLow")
            tableMapping.ColumnMappings.Add("Y_52WeekHigh", "Y_52WeekHigh")
            tableMapping.ColumnMappings.Add("Y_52WeekLow", "Y_52WeekLow")
            tableMapping.ColumnMappings.Add("Y_PERatio", "Y_PERatio")
            tableMapping.ColumnMappings.Add("Y_EPS", "Y_EPS")
            tableMapping.ColumnMappings.Add("Y_Dividend", "Y_Dividend")
            tableMapping.ColumnMappings.Add("Y_Yield", "Y_Yield")
            tableMapping.ColumnMappings.Add("Y_LastTrade", "Y_LastTrade")
            tableMapping.ColumnMappings.Add("Y_LastTradeSize", "Y_LastTradeSize")
            tableMapping.ColumnMappings.Add("Y_MktCap", "Y_MktCap")
            tableMapping.ColumnMappings.Add("Y_QuoteCurrency", "Y_QuoteCurrency")
            tableMapping.ColumnMappings.Add("Y_EPSEstCurYear", "Y_EPSEstCurYear")
            tableMapping.ColumnMappings.Add("Y_EPSEstNextYear", "Y_EPSEstNextYear")
            tableMapping.ColumnMappings.Add("Y_TrgPrice1yr", "Y_TrgPrice1yr")
            tableMapping.ColumnMappings.Add("Y_PEGRatio", "Y_PEGRatio")
            tableMapping.ColumnMappings.Add("Y_EBITDA", "Y_EBITDA")
            tableMapping.ColumnMappings.Add("Y_ShortRatio", "Y_ShortRatio")
            tableMapping.ColumnMappings.Add("Y_PriceSales", "Y_PriceSales")
            tableMapping.ColumnMappings.Add("Y_BookValue", "Y_BookValue")
            tableMapping.ColumnMappings.Add("LastUpdateSrc", "LastUpdateSrc")
            tableMapping.ColumnMappings.Add("GrID", "GrID")
            Me._adapter.TableMappings.Add(tableMapping)
            Me._adapter.DeleteCommand = New Global.System.Data.SQLite.SQLiteCommand()
            Me._adapter.DeleteCommand.Connection = Me.Connection
            Me._adapter.DeleteCommand.CommandText = "DELETE FROM [tblSecurity] WHERE ([SID] = @Original_SID)"
            Me._adapter.DeleteCommand.CommandType = Global.System.Data.CommandType.Text
            Dim param As Global.System.Data.SQLite.SQLiteParameter = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@Original_SID"
            param.DbType = Global.System.Data.DbType.Int64
            param.SourceColumn = "SID"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.DeleteCommand.Parameters.Add(param)
            Me._adapter.InsertCommand = New Global.System.Data.SQLite.SQLiteCommand()
            Me._adapter.InsertCommand.Connection = Me.Connection
            Me._adapter.InsertCommand.CommandText = "INSERT INTO [tblSecurity] ([Description], [Price], [Note], [LastUpdate], [Locati"& _ 
                "on], [lnkSectorID], [lnkTypeID], [lnkCurrencyID], [lnkSourceID], [Symbol], [Symb"& _ 
                "olM], [SymbolY], [LastPrice], [lnkRegID], [lnkFreqID], [lnkStyleID], [FixPrice],"& _ 
                " [PriceFactor], [PaymentDate], [ExpirationDate], [Interest], [TargetPrice], [Des"& _ 
                "criptionM], [DescriptionY], [lnkSizeID], [PriceStatus], [AlertH], [MS_Date], [MS"& _ 
                "_Open], [MS_High], [MS_Low], [MS_Close], [MS_Volume], [MS_Periodicity], [MS_ForV"& _ 
                "al], [Y_Price], [Y_Change], [Y_ChangeP], [Y_Volume], [Y_Bid], [Y_Ask], [Y_BidSiz"& _ 
                "e], [Y_Open], [Y_OpenInterest], [Y_Updated], [Y_Exchange], [Y_AvgVolume], [Y_Pre"& _ 
                "vClose], [Y_TodaysHigh], [Y_TodaysLow], [Y_52WeekHigh], [Y_52WeekLow], [Y_PERati"& _ 
                "o], [Y_EPS], [Y_Dividend], [Y_Yield], [Y_LastTrade], [Y_LastTradeSize], [Y_MktCa"& _ 
                "p], [Y_QuoteCurrency], [Y_EPSEstCurYear], [Y_EPSEstNextYear], [Y_TrgPrice1yr], ["& _ 
                "Y_PEGRatio], [Y_EBITDA], [Y_ShortRatio], [Y_PriceSales], [Y_BookValue], [LastUpd"& _ 
                "ateSrc], [GrID]) VALUES (@Description, @Price, @Note, @LastUpdate, @Location, @l"& _ 
                "nkSectorID, @lnkTypeID, @lnkCurrencyID, @lnkSourceID, @Symbol, @SymbolM, @Symbol"& _ 
                "Y, @LastPrice, @lnkRegID, @lnkFreqID, @lnkStyleID, @FixPrice, @PriceFactor, @Pay"& _ 
                "mentDate, @ExpirationDate, @Interest, @TargetPrice, @DescriptionM, @DescriptionY"& _ 
                ", @lnkSizeID, @PriceStatus, @AlertH, @MS_Date, @MS_Open, @MS_High, @MS_Low, @MS_"& _ 
                "Close, @MS_Volume, @MS_Periodicity, @MS_ForVal, @Y_Price, @Y_Change, @Y_ChangeP,"& _ 
                " @Y_Volume, @Y_Bid, @Y_Ask, @Y_BidSize, @Y_Open, @Y_OpenInterest, @Y_Updated, @Y"& _ 
                "_Exchange, @Y_AvgVolume, @Y_PrevClose, @Y_TodaysHigh, @Y_TodaysLow, @Y_52WeekHig"& _ 
                "h, @Y_52WeekLow, @Y_PERatio, @Y_EPS, @Y_Dividend, @Y_Yield, @Y_LastTrade, @Y_Las"& _ 
                "tTradeSize, @Y_MktCap, @Y_QuoteCurrency, @Y_EPSEstCurYear, @Y_EPSEstNextYear, @Y"& _ 
                "_TrgPrice1yr, @Y_PEGRatio, @Y_EBITDA, @Y_ShortRatio, @Y_PriceSales, @Y_BookValue"& _ 
                ", @LastUpdateSrc, @GrID)"
            Me._adapter.InsertCommand.CommandType = Global.System.Data.CommandType.Text
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@Description"
            param.DbType = Global.System.Data.DbType.String
            param.SourceColumn = "Description"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@Price"
            param.DbType = Global.System.Data.DbType.Single
            param.SourceColumn = "Price"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@Note"
            param.DbType = Global.System.Data.DbType.String
            param.SourceColumn = "Note"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@LastUpdate"
            param.DbType = Global.System.Data.DbType.String
            param.SourceColumn = "LastUpdate"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@Location"
            param.DbType = Global.System.Data.DbType.String
            param.SourceColumn = "Location"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@lnkSectorID"
            param.DbType = Global.System.Data.DbType.Int64
            param.SourceColumn = "lnkSectorID"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@lnkTypeID"
            param.DbType = Global.System.Data.DbType.Int64
            param.SourceColumn = "lnkTypeID"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@lnkCurrencyID"
            param.DbType = Global.System.Data.DbType.Int64
            param.SourceColumn = "lnkCurrencyID"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@lnkSourceID"
            param.DbType = Global.System.Data.DbType.Int64
            param.SourceColumn = "lnkSourceID"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@Symbol"
            param.DbType = Global.System.Data.DbType.String
            param.SourceColumn = "Symbol"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@SymbolM"
            param.DbType = Global.System.Data.DbType.String
            param.SourceColumn = "SymbolM"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@SymbolY"
            param.DbType = Global.System.Data.DbType.String
            param.SourceColumn = "SymbolY"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@LastPrice"
            param.DbType = Global.System.Data.DbType.Single
            param.SourceColumn = "LastPrice"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@lnkRegID"
            param.DbType = Global.System.Data.DbType.Int64
            param.SourceColumn = "lnkRegID"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@lnkFreqID"
            param.DbType = Global.System.Data.DbType.Int64
            param.SourceColumn = "lnkFreqID"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@lnkStyleID"
            param.DbType = Global.System.Data.DbType.Int64
            param.SourceColumn = "lnkStyleID"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@FixPrice"
            param.DbType = Global.System.Data.DbType.Boolean
            param.SourceColumn = "FixPrice"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@PriceFactor"
            param.DbType = Global.System.Data.DbType.Single
            param.SourceColumn = "PriceFactor"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@PaymentDate"
            param.DbType = Global.System.Data.DbType.DateTime
            param.SourceColumn = "PaymentDate"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@ExpirationDate"
            param.DbType = Global.System.Data.DbType.DateTime
            param.SourceColumn = "ExpirationDate"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@Interest"
            param.DbType = Global.System.Data.DbType.Single
            param.SourceColumn = "Interest"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@TargetPrice"
            param.DbType = Global.System.Data.DbType.Single
            param.SourceColumn = "TargetPrice"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@DescriptionM"
            param.DbType = Global.System.Data.DbType.String
            param.SourceColumn = "DescriptionM"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@DescriptionY"
            param.DbType = Global.System.Data.DbType.String
            param.SourceColumn = "DescriptionY"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@lnkSizeID"
            param.DbType = Global.System.Data.DbType.Int64
            param.SourceColumn = "lnkSizeID"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@PriceStatus"
            param.DbType = Global.System.Data.DbType.Int32
            param.SourceColumn = "PriceStatus"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@AlertH"
            param.DbType = Global.System.Data.DbType.Int32
            param.SourceColumn = "AlertH"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@MS_Date"
            param.DbType = Global.System.Data.DbType.String
            param.SourceColumn = "MS_Date"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@MS_Open"
            param.DbType = Global.System.Data.DbType.Single
            param.SourceColumn = "MS_Open"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@MS_High"
            param.DbType = Global.System.Data.DbType.Single
            param.SourceColumn = "MS_High"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@MS_Low"
            param.DbType = Global.System.Data.DbType.Single
            param.SourceColumn = "MS_Low"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@MS_Close"
            param.DbType = Global.System.Data.DbType.Single
            param.SourceColumn = "MS_Close"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@MS_Volume"
            param.DbType = Global.System.Data.DbType.Single
            param.SourceColumn = "MS_Volume"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@MS_Periodicity"
            param.DbType = Global.System.Data.DbType.String
            param.SourceColumn = "MS_Periodicity"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@MS_ForVal"
            param.DbType = Global.System.Data.DbType.Int32
            param.SourceColumn = "MS_ForVal"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@Y_Price"
            param.DbType = Global.System.Data.DbType.String
            param.SourceColumn = "Y_Price"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@Y_Change"
            param.DbType = Global.System.Data.DbType.String
            param.SourceColumn = "Y_Change"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@Y_ChangeP"
            param.DbType = Global.System.Data.DbType.String
            param.SourceColumn = "Y_ChangeP"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@Y_Volume"
            param.DbType = Global.System.Data.DbType.String
            param.SourceColumn = "Y_Volume"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@Y_Bid"
            param.DbType = Global.System.Data.DbType.String
            param.SourceColumn = "Y_Bid"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@Y_Ask"
            param.DbType = Global.System.Data.DbType.String
            param.SourceColumn = "Y_Ask"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@Y_BidSize"
            param.DbType = Global.System.Data.DbType.String
            param.SourceColumn = "Y_BidSize"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@Y_Open"
            param.DbType = Global.System.Data.DbType.String
            param.SourceColumn = "Y_Open"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@Y_OpenInterest"
            param.DbType = Global.System.Data.DbType.String
            param.SourceColumn = "Y_OpenInterest"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@Y_Updated"
            param.DbType = Global.System.Data.DbType.String
            param.SourceColumn = "Y_Updated"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@Y_Exchange"
            param.DbType = Global.System.Data.DbType.String
            param.SourceColumn = "Y_Exchange"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@Y_AvgVolume"
            param.DbType = Global.System.Data.DbType.String
            param.SourceColumn = "Y_AvgVolume"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@Y_PrevClose"
            param.DbType = Global.System.Data.DbType.String
            param.SourceColumn = "Y_PrevClose"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@Y_TodaysHigh"
            param.DbType = Global.System.Data.DbType.String
            param.SourceColumn = "Y_TodaysHigh"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@Y_TodaysLow"
            param.DbType = Global.System.Data.DbType.String
            param.SourceColumn = "Y_TodaysLow"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@Y_52WeekHigh"
            param.DbType = Global.System.Data.DbType.String
            param.SourceColumn = "Y_52WeekHigh"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@Y_52WeekLow"
            param.DbType = Global.System.Data.DbType.String
            param.SourceColumn = "Y_52WeekLow"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@Y_PERatio"
            param.DbType = Global.System.Data.DbType.String
            param.SourceColumn = "Y_PERatio"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@Y_EPS"
            param.DbType = Global.System.Data.DbType.String
            param.SourceColumn = "Y_EPS"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@Y_Dividend"
            param.DbType = Global.System.Data.DbType.String
            param.SourceColumn = "Y_Dividend"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@Y_Yield"
            param.DbType = Global.System.Data.DbType.String
            param.SourceColumn = "Y_Yield"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@Y_LastTrade"
            param.DbType = Global.System.Data.DbType.String
            param.SourceColumn = "Y_LastTrade"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@Y_LastTradeSize"
            param.DbType = Global.System.Data.DbType.String
            param.SourceColumn = "Y_LastTradeSize"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@Y_MktCap"
            param.DbType = Global.System.Data.DbType.String
            param.SourceColumn = "Y_MktCap"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@Y_QuoteCurrency"
            param.DbType = Global.System.Data.DbType.String
            param.SourceColumn = "Y_QuoteCurrency"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@Y_EPSEstCurYear"
            param.DbType = Global.System.Data.DbType.String
            param.SourceColumn = "Y_EPSEstCurYear"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@Y_EPSEstNextYear"
            param.DbType = Global.System.Data.DbType.String
            param.SourceColumn = "Y_EPSEstNextYear"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@Y_TrgPrice1yr"
            param.DbType = Global.System.Data.DbType.String
            param.SourceColumn = "Y_TrgPrice1yr"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@Y_PEGRatio"
            param.DbType = Global.System.Data.DbType.String
            param.SourceColumn = "Y_PEGRatio"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@Y_EBITDA"
            param.DbType = Global.System.Data.DbType.String
            param.SourceColumn = "Y_EBITDA"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@Y_ShortRatio"
            param.DbType = Global.System.Data.DbType.String
            param.SourceColumn = "Y_ShortRatio"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@Y_PriceSales"
            param.DbType = Global.System.Data.DbType.String
            param.SourceColumn = "Y_PriceSales"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@Y_BookValue"
            param.DbType = Global.System.Data.DbType.String
            param.SourceColumn = "Y_BookValue"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@LastUpdateSrc"
            param.DbType = Global.System.Data.DbType.String
            param.SourceColumn = "LastUpdateSrc"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@GrID"
            param.DbType = Global.System.Data.DbType.Int32
            param.SourceColumn = "GrID"
            Me._adapter.InsertCommand.Parameters.Add(param)
            Me._adapter.UpdateCommand = New Global.System.Data.SQLite.SQLiteCommand()
            Me._adapter.UpdateCommand.Connection = Me.Connection
            Me._adapter.UpdateCommand.CommandText = "UPDATE [tblSecurity] SET [Description] = @Description, [Price] = @Price, [Note] "& _ 
                "= @Note, [LastUpdate] = @LastUpdate, [Location] = @Location, [lnkSectorID] = @ln"& _ 
                "kSectorID, [lnkTypeID] = @lnkTypeID, [lnkCurrencyID] = @lnkCurrencyID, [lnkSourc"& _ 
                "eID] = @lnkSourceID, [Symbol] = @Symbol, [SymbolM] = @SymbolM, [SymbolY] = @Symb"& _ 
                "olY, [LastPrice] = @LastPrice, [lnkRegID] = @lnkRegID, [lnkFreqID] = @lnkFreqID,"& _ 
                " [lnkStyleID] = @lnkStyleID, [FixPrice] = @FixPrice, [PriceFactor] = @PriceFacto"& _ 
                "r, [PaymentDate] = @PaymentDate, [ExpirationDate] = @ExpirationDate, [Interest] "& _ 
                "= @Interest, [TargetPrice] = @TargetPrice, [DescriptionM] = @DescriptionM, [Desc"& _ 
                "riptionY] = @DescriptionY, [lnkSizeID] = @lnkSizeID, [PriceStatus] = @PriceStatu"& _ 
                "s, [AlertH] = @AlertH, [MS_Date] = @MS_Date, [MS_Open] = @MS_Open, [MS_High] = @"& _ 
                "MS_High, [MS_Low] = @MS_Low, [MS_Close] = @MS_Close, [MS_Volume] = @MS_Volume, ["& _ 
                "MS_Periodicity] = @MS_Periodicity, [MS_ForVal] = @MS_ForVal, [Y_Price] = @Y_Pric"& _ 
                "e, [Y_Change] = @Y_Change, [Y_ChangeP] = @Y_ChangeP, [Y_Volume] = @Y_Volume, [Y_"& _ 
                "Bid] = @Y_Bid, [Y_Ask] = @Y_Ask, [Y_BidSize] = @Y_BidSize, [Y_Open] = @Y_Open, ["& _ 
                "Y_OpenInterest] = @Y_OpenInterest, [Y_Updated] = @Y_Updated, [Y_Exchange] = @Y_E"& _ 
                "xchange, [Y_AvgVolume] = @Y_AvgVolume, [Y_PrevClose] = @Y_PrevClose, [Y_TodaysHi"& _ 
                "gh] = @Y_TodaysHigh, [Y_TodaysLow] = @Y_TodaysLow, [Y_52WeekHigh] = @Y_52WeekHig"& _ 
                "h, [Y_52WeekLow] = @Y_52WeekLow, [Y_PERatio] = @Y_PERatio, [Y_EPS] = @Y_EPS, [Y_"& _ 
                "Dividend] = @Y_Dividend, [Y_Yield] = @Y_Yield, [Y_LastTrade] = @Y_LastTrade, [Y_"& _ 
                "LastTradeSize] = @Y_LastTradeSize, [Y_MktCap] = @Y_MktCap, [Y_QuoteCurrency] = @"& _ 
                "Y_QuoteCurrency, [Y_EPSEstCurYear] = @Y_EPSEstCurYear, [Y_EPSEstNextYear] = @Y_E"& _ 
                "PSEstNextYear, [Y_TrgPrice1yr] = @Y_TrgPrice1yr, [Y_PEGRatio] = @Y_PEGRatio, [Y_"& _ 
                "EBITDA] = @Y_EBITDA, [Y_ShortRatio] = @Y_ShortRatio, [Y_PriceSales] = @Y_PriceSa"& _ 
                "les, [Y_BookValue] = @Y_BookValue, [LastUpdateSrc] = @LastUpdateSrc, [GrID] = @G"& _ 
                "rID WHERE ([SID] = @Original_SID)"
            Me._adapter.UpdateCommand.CommandType = Global.System.Data.CommandType.Text
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@Description"
            param.DbType = Global.System.Data.DbType.String
            param.SourceColumn = "Description"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@Price"
            param.DbType = Global.System.Data.DbType.Single
            param.SourceColumn = "Price"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@Note"
            param.DbType = Global.System.Data.DbType.String
            param.SourceColumn = "Note"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@LastUpdate"
            param.DbType = Global.System.Data.DbType.String
            param.SourceColumn = "LastUpdate"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@Location"
            param.DbType = Global.System.Data.DbType.String
            param.SourceColumn = "Location"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@lnkSectorID"
            param.DbType = Global.System.Data.DbType.Int64
            param.SourceColumn = "lnkSectorID"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@lnkTypeID"
            param.DbType = Global.System.Data.DbType.Int64
            param.SourceColumn = "lnkTypeID"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@lnkCurrencyID"
            param.DbType = Global.System.Data.DbType.Int64
            param.SourceColumn = "lnkCurrencyID"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@lnkSourceID"
            param.DbType = Global.System.Data.DbType.Int64
            param.SourceColumn = "lnkSourceID"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@Symbol"
            param.DbType = Global.System.Data.DbType.String
            param.SourceColumn = "Symbol"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@SymbolM"
            param.DbType = Global.System.Data.DbType.String
            param.SourceColumn = "SymbolM"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@SymbolY"
            param.DbType = Global.System.Data.DbType.String
            param.SourceColumn = "SymbolY"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@LastPrice"
            param.DbType = Global.System.Data.DbType.Single
            param.SourceColumn = "LastPrice"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@lnkRegID"
            param.DbType = Global.System.Data.DbType.Int64
            param.SourceColumn = "lnkRegID"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@lnkFreqID"
            param.DbType = Global.System.Data.DbType.Int64
            param.SourceColumn = "lnkFreqID"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@lnkStyleID"
            param.DbType = Global.System.Data.DbType.Int64
            param.SourceColumn = "lnkStyleID"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@FixPrice"
            param.DbType = Global.System.Data.DbType.Boolean
            param.SourceColumn = "FixPrice"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@PriceFactor"
            param.DbType = Global.System.Data.DbType.Single
            param.SourceColumn = "PriceFactor"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@PaymentDate"
            param.DbType = Global.System.Data.DbType.DateTime
            param.SourceColumn = "PaymentDate"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@ExpirationDate"
            param.DbType = Global.System.Data.DbType.DateTime
            param.SourceColumn = "ExpirationDate"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@Interest"
            param.DbType = Global.System.Data.DbType.Single
            param.SourceColumn = "Interest"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@TargetPrice"
            param.DbType = Global.System.Data.DbType.Single
            param.SourceColumn = "TargetPrice"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@DescriptionM"
            param.DbType = Global.System.Data.DbType.String
            param.SourceColumn = "DescriptionM"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@DescriptionY"
            param.DbType = Global.System.Data.DbType.String
            param.SourceColumn = "DescriptionY"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@lnkSizeID"
            param.DbType = Global.System.Data.DbType.Int64
            param.SourceColumn = "lnkSizeID"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@PriceStatus"
            param.DbType = Global.System.Data.DbType.Int32
            param.SourceColumn = "PriceStatus"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@AlertH"
            param.DbType = Global.System.Data.DbType.Int32
            param.SourceColumn = "AlertH"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@MS_Date"
            param.DbType = Global.System.Data.DbType.String
            param.SourceColumn = "MS_Date"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@MS_Open"
            param.DbType = Global.System.Data.DbType.Single
            param.SourceColumn = "MS_Open"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@MS_High"
            param.DbType = Global.System.Data.DbType.Single
            param.SourceColumn = "MS_High"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@MS_Low"
            param.DbType = Global.System.Data.DbType.Single
            param.SourceColumn = "MS_Low"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@MS_Close"
            param.DbType = Global.System.Data.DbType.Single
            param.SourceColumn = "MS_Close"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@MS_Volume"
            param.DbType = Global.System.Data.DbType.Single
            param.SourceColumn = "MS_Volume"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@MS_Periodicity"
            param.DbType = Global.System.Data.DbType.String
            param.SourceColumn = "MS_Periodicity"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@MS_ForVal"
            param.DbType = Global.System.Data.DbType.Int32
            param.SourceColumn = "MS_ForVal"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@Y_Price"
            param.DbType = Global.System.Data.DbType.String
            param.SourceColumn = "Y_Price"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@Y_Change"
            param.DbType = Global.System.Data.DbType.String
            param.SourceColumn = "Y_Change"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@Y_ChangeP"
            param.DbType = Global.System.Data.DbType.String
            param.SourceColumn = "Y_ChangeP"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@Y_Volume"
            param.DbType = Global.System.Data.DbType.String
            param.SourceColumn = "Y_Volume"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@Y_Bid"
            param.DbType = Global.System.Data.DbType.String
            param.SourceColumn = "Y_Bid"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@Y_Ask"
            param.DbType = Global.System.Data.DbType.String
            param.SourceColumn = "Y_Ask"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@Y_BidSize"
            param.DbType = Global.System.Data.DbType.String
            param.SourceColumn = "Y_BidSize"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@Y_Open"
            param.DbType = Global.System.Data.DbType.String
            param.SourceColumn = "Y_Open"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@Y_OpenInterest"
            param.DbType = Global.System.Data.DbType.String
            param.SourceColumn = "Y_OpenInterest"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@Y_Updated"
            param.DbType = Global.System.Data.DbType.String
            param.SourceColumn = "Y_Updated"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@Y_Exchange"
            param.DbType = Global.System.Data.DbType.String
            param.SourceColumn = "Y_Exchange"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@Y_AvgVolume"
            param.DbType = Global.System.Data.DbType.String
            param.SourceColumn = "Y_AvgVolume"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@Y_PrevClose"
            param.DbType = Global.System.Data.DbType.String
            param.SourceColumn = "Y_PrevClose"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@Y_TodaysHigh"
            param.DbType = Global.System.Data.DbType.String
            param.SourceColumn = "Y_TodaysHigh"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@Y_TodaysLow"
            param.DbType = Global.System.Data.DbType.String
            param.SourceColumn = "Y_TodaysLow"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@Y_52WeekHigh"
            param.DbType = Global.System.Data.DbType.String
            param.SourceColumn = "Y_52WeekHigh"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@Y_52WeekLow"
            param.DbType = Global.System.Data.DbType.String
            param.SourceColumn = "Y_52WeekLow"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@Y_PERatio"
            param.DbType = Global.System.Data.DbType.String
            param.SourceColumn = "Y_PERatio"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@Y_EPS"
            param.DbType = Global.System.Data.DbType.String
            param.SourceColumn = "Y_EPS"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@Y_Dividend"
            param.DbType = Global.System.Data.DbType.String
            param.SourceColumn = "Y_Dividend"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@Y_Yield"
            param.DbType = Global.System.Data.DbType.String
            param.SourceColumn = "Y_Yield"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@Y_LastTrade"
            param.DbType = Global.System.Data.DbType.String
            param.SourceColumn = "Y_LastTrade"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@Y_LastTradeSize"
            param.DbType = Global.System.Data.DbType.String
            param.SourceColumn = "Y_LastTradeSize"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@Y_MktCap"
            param.DbType = Global.System.Data.DbType.String
            param.SourceColumn = "Y_MktCap"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@Y_QuoteCurrency"
            param.DbType = Global.System.Data.DbType.String
            param.SourceColumn = "Y_QuoteCurrency"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@Y_EPSEstCurYear"
            param.DbType = Global.System.Data.DbType.String
            param.SourceColumn = "Y_EPSEstCurYear"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@Y_EPSEstNextYear"
            param.DbType = Global.System.Data.DbType.String
            param.SourceColumn = "Y_EPSEstNextYear"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@Y_TrgPrice1yr"
            param.DbType = Global.System.Data.DbType.String
            param.SourceColumn = "Y_TrgPrice1yr"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@Y_PEGRatio"
            param.DbType = Global.System.Data.DbType.String
            param.SourceColumn = "Y_PEGRatio"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@Y_EBITDA"
            param.DbType = Global.System.Data.DbType.String
            param.SourceColumn = "Y_EBITDA"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@Y_ShortRatio"
            param.DbType = Global.System.Data.DbType.String
            param.SourceColumn = "Y_ShortRatio"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@Y_PriceSales"
            param.DbType = Global.System.Data.DbType.String
            param.SourceColumn = "Y_PriceSales"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@Y_BookValue"
            param.DbType = Global.System.Data.DbType.String
            param.SourceColumn = "Y_BookValue"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@LastUpdateSrc"
            param.DbType = Global.System.Data.DbType.String
            param.SourceColumn = "LastUpdateSrc"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@GrID"
            param.DbType = Global.System.Data.DbType.Int32
            param.SourceColumn = "GrID"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@Original_SID"
            param.DbType = Global.System.Data.DbType.Int64
            param.SourceColumn = "SID"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters.Add(param)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitConnection()
            Me._connection = New Global.System.Data.SQLite.SQLiteConnection()
            Try
                Me._connection.ConnectionString = Sw.cnnO.ConnectionString
            Catch ex As Exception
                Me._connection.ConnectionString = My.MySettings.Default.cnnStr
            End Try
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub _adapter_RowUpdated(ByVal sender As Object, ByVal e As Global.System.Data.Common.RowUpdatedEventArgs) Handles _adapter.RowUpdated
            ' SQLite gives an inserted row its SID; the row takes it in place of the DataSet's
            ' temporary (negative) one, so later updates and deletes of that row find it.
            If ((e.StatementType = Global.System.Data.StatementType.Insert)  _
                        AndAlso (e.Status = Global.System.Data.UpdateStatus.Continue)) Then
                Using idCommand As Global.System.Data.SQLite.SQLiteCommand = New Global.System.Data.SQLite.SQLiteCommand("SELECT last_insert_rowid()", CType(e.Command.Connection,Global.System.Data.SQLite.SQLiteConnection))
                    e.Row("SID") = idCommand.ExecuteScalar
                End Using
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SQLite.SQLiteCommand(1) {}
            Me._commandCollection(0) = New Global.System.Data.SQLite.SQLiteCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT SID, Description, Price, Note, LastUpdate, Location, lnkSectorID, lnkType"& _ 
                "ID, lnkCurrencyID, lnkSourceID, Symbol, SymbolM, SymbolY, LastPrice, lnkRegID, l"& _ 
                "nkFreqID, lnkStyleID, FixPrice, PriceFactor, PaymentDate, ExpirationDate, Intere"& _ 
                "st, TargetPrice, DescriptionM, DescriptionY, lnkSizeID, PriceStatus, AlertH, MS_"& _ 
                "Date, MS_Open, MS_High, MS_Low, MS_Close, MS_Volume, MS_Periodicity, MS_ForVal, "& _ 
                "Y_Price, Y_Change, Y_ChangeP, Y_Volume, Y_Bid, Y_Ask, Y_BidSize, Y_Open, Y_OpenI"& _ 
                "nterest, Y_Updated, Y_Exchange, Y_AvgVolume, Y_PrevClose, Y_TodaysHigh, Y_Todays"& _ 
                "Low, Y_52WeekHigh, Y_52WeekLow, Y_PERatio, Y_EPS, Y_Dividend, Y_Yield, Y_LastTra"& _ 
                "de, Y_LastTradeSize, Y_MktCap, Y_QuoteCurrency, Y_EPSEstCurYear, Y_EPSEstNextYea"& _ 
                "r, Y_TrgPrice1yr, Y_PEGRatio, Y_EBITDA, Y_ShortRatio, Y_PriceSales, Y_BookValue,"& _ 
                " LastUpdateSrc, GrID FROM tblSecurity"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1) = New Global.System.Data.SQLite.SQLiteCommand()
            Me._commandCollection(1).Connection = Me.Connection
            Me._commandCollection(1).CommandText = "DELETE FROM [tblSecurity] WHERE [SID] = @SID"
            Me._commandCollection(1).CommandType = Global.System.Data.CommandType.Text
            Dim param As Global.System.Data.SQLite.SQLiteParameter = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@SID"
            param.DbType = Global.System.Data.DbType.Int64
            param.SourceColumn = "SID"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._commandCollection(1).Parameters.Add(param)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, true)>  _
        Public Overloads Overridable Function Fill(ByVal dataTable As dsSecurity.tblSecurityDataTable) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataSet As dsSecurity) As Integer
            Return Me.Adapter.Update(dataSet, "tblSecurity")
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Delete, false)>  _
        Public Overloads Overridable Function DeleteQuery(ByVal SID As Long) As Integer
            Dim command As Global.System.Data.SQLite.SQLiteCommand = Me.CommandCollection(1)
            command.Parameters(0).Value = CType(SID,Long)
            Dim previousConnectionState As Global.System.Data.ConnectionState = command.Connection.State
            If ((command.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                command.Connection.Open
            End If
            Dim returnValue As Integer
            Try 
                returnValue = command.ExecuteNonQuery
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    command.Connection.Close
                End If
            End Try
            Return returnValue
        End Function
    End Class
    
End Namespace
