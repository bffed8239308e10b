Option Strict Off
Option Explicit On

Namespace dsXRateTableAdapters
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.ComponentModel.DesignerAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterDesigner, Microsoft.VSDesigner"& _ 
        ", Version=8.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Public Class tblXRateTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        Private WithEvents _adapter As Global.System.Data.SQLite.SQLiteDataAdapter
        
        Private _connection As Global.System.Data.SQLite.SQLiteConnection
        
        Private _transaction As Global.System.Data.SQLite.SQLiteTransaction
        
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
        Friend Property Connection() As Global.System.Data.SQLite.SQLiteConnection
            Get
                If (Me._connection Is Nothing) Then
                    Me.InitConnection
                End If
                Return Me._connection
            End Get
            Set
                Me._connection = value
                If (Not (Me.Adapter.InsertCommand) Is Nothing) Then
                    Me.Adapter.InsertCommand.Connection = value
                End If
                If (Not (Me.Adapter.DeleteCommand) Is Nothing) Then
                    Me.Adapter.DeleteCommand.Connection = value
                End If
                If (Not (Me.Adapter.UpdateCommand) Is Nothing) Then
                    Me.Adapter.UpdateCommand.Connection = value
                End If
                Dim i As Integer = 0
                Do While (i < Me.CommandCollection.Length)
                    If (Not (Me.CommandCollection(i)) Is Nothing) Then
                        CType(Me.CommandCollection(i),Global.System.Data.SQLite.SQLiteCommand).Connection = value
                    End If
                    i = (i + 1)
                Loop
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Property Transaction() As Global.System.Data.SQLite.SQLiteTransaction
            Get
                Return Me._transaction
            End Get
            Set
                Me._transaction = value
                Dim i As Integer = 0
                Do While (i < Me.CommandCollection.Length)
                    Me.CommandCollection(i).Transaction = Me._transaction
                    i = (i + 1)
                Loop
                If ((Not (Me.Adapter) Is Nothing)  _
                            AndAlso (Not (Me.Adapter.DeleteCommand) Is Nothing)) Then
                    Me.Adapter.DeleteCommand.Transaction = Me._transaction
                End If
                If ((Not (Me.Adapter) Is Nothing)  _
                            AndAlso (Not (Me.Adapter.InsertCommand) Is Nothing)) Then
                    Me.Adapter.InsertCommand.Transaction = Me._transaction
                End If
                If ((Not (Me.Adapter) Is Nothing)  _
                            AndAlso (Not (Me.Adapter.UpdateCommand) Is Nothing)) Then
                    Me.Adapter.UpdateCommand.Transaction = Me._transaction
                End If
            End Set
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
            tableMapping.DataSetTable = "tblXRate"
            tableMapping.ColumnMappings.Add("XRID", "XRID")
            tableMapping.ColumnMappings.Add("XR", "XR")
            tableMapping.ColumnMappings.Add("Country", "Country")
            tableMapping.ColumnMappings.Add("Description", "Description")
            tableMapping.ColumnMappings.Add("XRUSD", "XRUSD")
            tableMapping.ColumnMappings.Add("PriceFactor", "PriceFactor")
            tableMapping.ColumnMappings.Add("LastUpdate", "LastUpdate")
            tableMapping.ColumnMappings.Add("LastUpdateSrc", "LastUpdateSrc")
            tableMapping.ColumnMappings.Add("lnkSourceID", "lnkSourceID")
            tableMapping.ColumnMappings.Add("SymbolM", "SymbolM")
            tableMapping.ColumnMappings.Add("MS_Date", "MS_Date")
            tableMapping.ColumnMappings.Add("MS_Open", "MS_Open")
            tableMapping.ColumnMappings.Add("MS_High", "MS_High")
            tableMapping.ColumnMappings.Add("MS_Low", "MS_Low")
            tableMapping.ColumnMappings.Add("MS_Close", "MS_Close")
            tableMapping.ColumnMappings.Add("MS_Periodicity", "MS_Periodicity")
            tableMapping.ColumnMappings.Add("MS_ForVal", "MS_ForVal")
            tableMapping.ColumnMappings.Add("MS_Inverse", "MS_Inverse")
            tableMapping.ColumnMappings.Add("MS_Location", "MS_Location")
            tableMapping.ColumnMappings.Add("SymbolY", "SymbolY")
            tableMapping.ColumnMappings.Add("Y_Date", "Y_Date")
            tableMapping.ColumnMappings.Add("Y_Open", "Y_Open")
            tableMapping.ColumnMappings.Add("Y_High", "Y_High")
            tableMapping.ColumnMappings.Add("Y_Low", "Y_Low")
            tableMapping.ColumnMappings.Add("Y_Close", "Y_Close")
            tableMapping.ColumnMappings.Add("Y_Inverse", "Y_Inverse")
            tableMapping.ColumnMappings.Add("PriceStatus", "PriceStatus")
            tableMapping.ColumnMappings.Add("PriceS", "PriceS")
            Me._adapter.TableMappings.Add(tableMapping)
            Me._adapter.DeleteCommand = New Global.System.Data.SQLite.SQLiteCommand()
            Me._adapter.DeleteCommand.Connection = Me.Connection
            Me._adapter.DeleteCommand.CommandText = "DELETE FROM [tblXRate] WHERE (([XRID] = @Original_XRID))"
            Me._adapter.DeleteCommand.CommandType = Global.System.Data.CommandType.Text
            Dim param As Global.System.Data.SQLite.SQLiteParameter = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@Original_XRID"
            param.DbType = Global.System.Data.DbType.Int64
            param.DbType = Global.System.Data.DbType.Int64
            param.SourceColumn = "XRID"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.DeleteCommand.Parameters.Add(param)
            Me._adapter.InsertCommand = New Global.System.Data.SQLite.SQLiteCommand()
            Me._adapter.InsertCommand.Connection = Me.Connection
            Me._adapter.InsertCommand.CommandText = "INSERT INTO [tblXRate] ([XRID], [XR], [Country], [Description], [XRUSD], [PriceF"& _ 
                "actor], [LastUpdate], [LastUpdateSrc], [lnkSourceID], [SymbolM], [MS_Date], [MS_"& _ 
                "Open], [MS_High], [MS_Low], [MS_Close], [MS_Periodicity], [MS_ForVal], [MS_Inver"& _ 
                "se], [MS_Location], [SymbolY], [Y_Date], [Y_Open], [Y_High], [Y_Low], [Y_Close],"& _ 
                " [Y_Inverse], [PriceStatus], [PriceS]) VALUES (@XRID, @XR, @Country, @Descriptio"& _ 
                "n, @XRUSD, @PriceFactor, @LastUpdate, @LastUpdateSrc, @lnkSourceID, @SymbolM, @M"& _ 
                "S_Date, @MS_Open, @MS_High, @MS_Low, @MS_Close, @MS_Periodicity, @MS_ForVal, @MS"& _ 
                "_Inverse, @MS_Location, @SymbolY, @Y_Date, @Y_Open, @Y_High, @Y_Low, @Y_Close, @"& _ 
                "Y_Inverse, @PriceStatus, @PriceS)"
            Me._adapter.InsertCommand.CommandType = Global.System.Data.CommandType.Text
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@XRID"
            param.DbType = Global.System.Data.DbType.Int64
            param.DbType = Global.System.Data.DbType.Int64
            param.SourceColumn = "XRID"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@XR"
            param.DbType = Global.System.Data.DbType.[String]
            param.SourceColumn = "XR"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@Country"
            param.DbType = Global.System.Data.DbType.[String]
            param.SourceColumn = "Country"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@Description"
            param.DbType = Global.System.Data.DbType.[String]
            param.SourceColumn = "Description"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@XRUSD"
            param.DbType = Global.System.Data.DbType.[Double]
            param.DbType = Global.System.Data.DbType.[Double]
            param.SourceColumn = "XRUSD"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@PriceFactor"
            param.DbType = Global.System.Data.DbType.Int64
            param.DbType = Global.System.Data.DbType.Int64
            param.SourceColumn = "PriceFactor"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@LastUpdate"
            param.DbType = Global.System.Data.DbType.[String]
            param.SourceColumn = "LastUpdate"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@LastUpdateSrc"
            param.DbType = Global.System.Data.DbType.[String]
            param.SourceColumn = "LastUpdateSrc"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@lnkSourceID"
            param.DbType = Global.System.Data.DbType.[Byte]
            param.DbType = Global.System.Data.DbType.[Byte]
            param.SourceColumn = "lnkSourceID"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@SymbolM"
            param.DbType = Global.System.Data.DbType.[String]
            param.SourceColumn = "SymbolM"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@MS_Date"
            param.DbType = Global.System.Data.DbType.[String]
            param.SourceColumn = "MS_Date"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@MS_Open"
            param.DbType = Global.System.Data.DbType.[Single]
            param.DbType = Global.System.Data.DbType.[Single]
            param.SourceColumn = "MS_Open"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@MS_High"
            param.DbType = Global.System.Data.DbType.[Single]
            param.DbType = Global.System.Data.DbType.[Single]
            param.SourceColumn = "MS_High"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@MS_Low"
            param.DbType = Global.System.Data.DbType.[Single]
            param.DbType = Global.System.Data.DbType.[Single]
            param.SourceColumn = "MS_Low"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@MS_Close"
            param.DbType = Global.System.Data.DbType.[Single]
            param.DbType = Global.System.Data.DbType.[Single]
            param.SourceColumn = "MS_Close"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@MS_Periodicity"
            param.DbType = Global.System.Data.DbType.[String]
            param.SourceColumn = "MS_Periodicity"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@MS_ForVal"
            param.DbType = Global.System.Data.DbType.Int32
            param.DbType = Global.System.Data.DbType.Int32
            param.SourceColumn = "MS_ForVal"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@MS_Inverse"
            param.DbType = Global.System.Data.DbType.[Boolean]
            param.DbType = Global.System.Data.DbType.[Boolean]
            param.SourceColumn = "MS_Inverse"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@MS_Location"
            param.DbType = Global.System.Data.DbType.[String]
            param.SourceColumn = "MS_Location"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@SymbolY"
            param.DbType = Global.System.Data.DbType.[String]
            param.SourceColumn = "SymbolY"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@Y_Date"
            param.DbType = Global.System.Data.DbType.[String]
            param.SourceColumn = "Y_Date"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@Y_Open"
            param.DbType = Global.System.Data.DbType.[Single]
            param.DbType = Global.System.Data.DbType.[Single]
            param.SourceColumn = "Y_Open"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@Y_High"
            param.DbType = Global.System.Data.DbType.[Single]
            param.DbType = Global.System.Data.DbType.[Single]
            param.SourceColumn = "Y_High"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@Y_Low"
            param.DbType = Global.System.Data.DbType.[Single]
            param.DbType = Global.System.Data.DbType.[Single]
            param.SourceColumn = "Y_Low"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@Y_Close"
            param.DbType = Global.System.Data.DbType.[Single]
            param.DbType = Global.System.Data.DbType.[Single]
            param.SourceColumn = "Y_Close"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@Y_Inverse"
            param.DbType = Global.System.Data.DbType.[Boolean]
            param.DbType = Global.System.Data.DbType.[Boolean]
            param.SourceColumn = "Y_Inverse"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@PriceStatus"
            param.DbType = Global.System.Data.DbType.Int32
            param.DbType = Global.System.Data.DbType.Int32
            param.SourceColumn = "PriceStatus"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@PriceS"
            param.DbType = Global.System.Data.DbType.[Single]
            param.DbType = Global.System.Data.DbType.[Single]
            param.SourceColumn = "PriceS"
            Me._adapter.InsertCommand.Parameters.Add(param)
            Me._adapter.UpdateCommand = New Global.System.Data.SQLite.SQLiteCommand()
            Me._adapter.UpdateCommand.Connection = Me.Connection
            Me._adapter.UpdateCommand.CommandText = "UPDATE [tblXRate] SET [XRID] = @XRID, [XR] = @XR, [Country] = @Country, [Descrip"& _ 
                "tion] = @Description, [XRUSD] = @XRUSD, [PriceFactor] = @PriceFactor, [LastUpdat"& _ 
                "e] = @LastUpdate, [LastUpdateSrc] = @LastUpdateSrc, [lnkSourceID] = @lnkSourceID"& _ 
                ", [SymbolM] = @SymbolM, [MS_Date] = @MS_Date, [MS_Open] = @MS_Open, [MS_High] = "& _ 
                "@MS_High, [MS_Low] = @MS_Low, [MS_Close] = @MS_Close, [MS_Periodicity] = @MS_Per"& _ 
                "iodicity, [MS_ForVal] = @MS_ForVal, [MS_Inverse] = @MS_Inverse, [MS_Location] = "& _ 
                "@MS_Location, [SymbolY] = @SymbolY, [Y_Date] = @Y_Date, [Y_Open] = @Y_Open, [Y_H"& _ 
                "igh] = @Y_High, [Y_Low] = @Y_Low, [Y_Close] = @Y_Close, [Y_Inverse] = @Y_Inverse"& _ 
                ", [PriceStatus] = @PriceStatus, [PriceS] = @PriceS WHERE (([XRID] = @Original_XR"& _ 
                "ID))"
            Me._adapter.UpdateCommand.CommandType = Global.System.Data.CommandType.Text
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@XRID"
            param.DbType = Global.System.Data.DbType.Int64
            param.DbType = Global.System.Data.DbType.Int64
            param.SourceColumn = "XRID"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@XR"
            param.DbType = Global.System.Data.DbType.[String]
            param.SourceColumn = "XR"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@Country"
            param.DbType = Global.System.Data.DbType.[String]
            param.SourceColumn = "Country"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@Description"
            param.DbType = Global.System.Data.DbType.[String]
            param.SourceColumn = "Description"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@XRUSD"
            param.DbType = Global.System.Data.DbType.[Double]
            param.DbType = Global.System.Data.DbType.[Double]
            param.SourceColumn = "XRUSD"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@PriceFactor"
            param.DbType = Global.System.Data.DbType.Int64
            param.DbType = Global.System.Data.DbType.Int64
            param.SourceColumn = "PriceFactor"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@LastUpdate"
            param.DbType = Global.System.Data.DbType.[String]
            param.SourceColumn = "LastUpdate"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@LastUpdateSrc"
            param.DbType = Global.System.Data.DbType.[String]
            param.SourceColumn = "LastUpdateSrc"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@lnkSourceID"
            param.DbType = Global.System.Data.DbType.[Byte]
            param.DbType = Global.System.Data.DbType.[Byte]
            param.SourceColumn = "lnkSourceID"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@SymbolM"
            param.DbType = Global.System.Data.DbType.[String]
            param.SourceColumn = "SymbolM"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@MS_Date"
            param.DbType = Global.System.Data.DbType.[String]
            param.SourceColumn = "MS_Date"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@MS_Open"
            param.DbType = Global.System.Data.DbType.[Single]
            param.DbType = Global.System.Data.DbType.[Single]
            param.SourceColumn = "MS_Open"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@MS_High"
            param.DbType = Global.System.Data.DbType.[Single]
            param.DbType = Global.System.Data.DbType.[Single]
            param.SourceColumn = "MS_High"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@MS_Low"
            param.DbType = Global.System.Data.DbType.[Single]
            param.DbType = Global.System.Data.DbType.[Single]
            param.SourceColumn = "MS_Low"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@MS_Close"
            param.DbType = Global.System.Data.DbType.[Single]
            param.DbType = Global.System.Data.DbType.[Single]
            param.SourceColumn = "MS_Close"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@MS_Periodicity"
            param.DbType = Global.System.Data.DbType.[String]
            param.SourceColumn = "MS_Periodicity"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@MS_ForVal"
            param.DbType = Global.System.Data.DbType.Int32
            param.DbType = Global.System.Data.DbType.Int32
            param.SourceColumn = "MS_ForVal"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@MS_Inverse"
            param.DbType = Global.System.Data.DbType.[Boolean]
            param.DbType = Global.System.Data.DbType.[Boolean]
            param.SourceColumn = "MS_Inverse"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@MS_Location"
            param.DbType = Global.System.Data.DbType.[String]
            param.SourceColumn = "MS_Location"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@SymbolY"
            param.DbType = Global.System.Data.DbType.[String]
            param.SourceColumn = "SymbolY"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@Y_Date"
            param.DbType = Global.System.Data.DbType.[String]
            param.SourceColumn = "Y_Date"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@Y_Open"
            param.DbType = Global.System.Data.DbType.[Single]
            param.DbType = Global.System.Data.DbType.[Single]
            param.SourceColumn = "Y_Open"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@Y_High"
            param.DbType = Global.System.Data.DbType.[Single]
            param.DbType = Global.System.Data.DbType.[Single]
            param.SourceColumn = "Y_High"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@Y_Low"
            param.DbType = Global.System.Data.DbType.[Single]
            param.DbType = Global.System.Data.DbType.[Single]
            param.SourceColumn = "Y_Low"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@Y_Close"
            param.DbType = Global.System.Data.DbType.[Single]
            param.DbType = Global.System.Data.DbType.[Single]
            param.SourceColumn = "Y_Close"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@Y_Inverse"
            param.DbType = Global.System.Data.DbType.[Boolean]
            param.DbType = Global.System.Data.DbType.[Boolean]
            param.SourceColumn = "Y_Inverse"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@PriceStatus"
            param.DbType = Global.System.Data.DbType.Int32
            param.DbType = Global.System.Data.DbType.Int32
            param.SourceColumn = "PriceStatus"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@PriceS"
            param.DbType = Global.System.Data.DbType.[Single]
            param.DbType = Global.System.Data.DbType.[Single]
            param.SourceColumn = "PriceS"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@Original_XRID"
            param.DbType = Global.System.Data.DbType.Int64
            param.DbType = Global.System.Data.DbType.Int64
            param.SourceColumn = "XRID"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters.Add(param)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitConnection()
            Me._connection = New Global.System.Data.SQLite.SQLiteConnection()
            Try
                Me._connection.ConnectionString = Sw.cnnO.ConnectionString
            Catch ex As System.Exception
                Me._connection.ConnectionString = My.MySettings.Default.cnnStr
            End Try
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SQLite.SQLiteCommand(1) {}
            Me._commandCollection(0) = New Global.System.Data.SQLite.SQLiteCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT        XRID, XR, Country, Description, XRUSD, PriceFactor, LastUpdate"& _ 
                ", LastUpdateSrc, lnkSourceID, SymbolM, MS_Date, MS_Open, MS_High, MS_Low, MS_Clo"& _ 
                "se, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                         MS_Periodicity, MS_ForVal, MS"& _ 
                "_Inverse, MS_Location, SymbolY, Y_Date, Y_Open, Y_High, Y_Low, Y_Close, Y_Invers"& _ 
                "e, PriceStatus,PriceS"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"FROM            tblXRate"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1) = New Global.System.Data.SQLite.SQLiteCommand()
            Me._commandCollection(1).Connection = Me.Connection
            Me._commandCollection(1).CommandText = "DELETE FROM [tblXRate] WHERE (([XRID] = @Original_XRID))"
            Me._commandCollection(1).CommandType = Global.System.Data.CommandType.Text
            Dim param As Global.System.Data.SQLite.SQLiteParameter = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@Original_XRID"
            param.DbType = Global.System.Data.DbType.Int64
            param.DbType = Global.System.Data.DbType.Int64
            param.Size = 8
            param.SourceColumn = "XRID"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._commandCollection(1).Parameters.Add(param)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, true)>  _
        Public Overloads Overridable Function Fill(ByVal dataTable As dsXRate.tblXRateDataTable) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], true)>  _
        Public Overloads Overridable Function GetData() As dsXRate.tblXRateDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Dim dataTable As dsXRate.tblXRateDataTable = New dsXRate.tblXRateDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataTable As dsXRate.tblXRateDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataSet As dsXRate) As Integer
            Return Me.Adapter.Update(dataSet, "tblXRate")
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataRow As Global.System.Data.DataRow) As Integer
            Return Me.Adapter.Update(New Global.System.Data.DataRow() {dataRow})
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataRows() As Global.System.Data.DataRow) As Integer
            Return Me.Adapter.Update(dataRows)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Delete, true)>  _
        Public Overloads Overridable Function Delete(ByVal Original_XRID As Long) As Integer
            Me.Adapter.DeleteCommand.Parameters(0).Value = CType(Original_XRID,Long)
            Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.DeleteCommand.Connection.State
            If ((Me.Adapter.DeleteCommand.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                Me.Adapter.DeleteCommand.Connection.Open
            End If
            Try 
                Dim returnValue As Integer = Me.Adapter.DeleteCommand.ExecuteNonQuery
                Return returnValue
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    Me.Adapter.DeleteCommand.Connection.Close
                End If
            End Try
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Insert, true)>  _
        Public Overloads Overridable Function Insert(ByVal XRID As Long, ByVal XR As String, ByVal Country As String, ByVal Description As String, ByVal XRUSD As Global.System.Nullable(Of Double), ByVal PriceFactor As Long, ByVal LastUpdate As String, ByVal LastUpdateSrc As String, ByVal lnkSourceID As Byte, ByVal SymbolM As String, ByVal MS_Date As String, ByVal MS_Open As Global.System.Nullable(Of Single), ByVal MS_High As Global.System.Nullable(Of Single), ByVal MS_Low As Global.System.Nullable(Of Single), ByVal MS_Close As Global.System.Nullable(Of Single), ByVal MS_Periodicity As String, ByVal MS_ForVal As Global.System.Nullable(Of Integer), ByVal MS_Inverse As Boolean, ByVal MS_Location As String, ByVal SymbolY As String, ByVal Y_Date As String, ByVal Y_Open As Global.System.Nullable(Of Single), ByVal Y_High As Global.System.Nullable(Of Single), ByVal Y_Low As Global.System.Nullable(Of Single), ByVal Y_Close As Global.System.Nullable(Of Single), ByVal Y_Inverse As Boolean, ByVal PriceStatus As Global.System.Nullable(Of Integer), ByVal PriceS As Global.System.Nullable(Of Single)) As Integer
            Me.Adapter.InsertCommand.Parameters(0).Value = CType(XRID,Long)
            If (XR Is Nothing) Then
                Throw New Global.System.ArgumentNullException("XR")
            Else
                Me.Adapter.InsertCommand.Parameters(1).Value = CType(XR,String)
            End If
            If (Country Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(2).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(2).Value = CType(Country,String)
            End If
            If (Description Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(3).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(3).Value = CType(Description,String)
            End If
            If (XRUSD.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(4).Value = CType(XRUSD.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(4).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.InsertCommand.Parameters(5).Value = CType(PriceFactor,Long)
            If (LastUpdate Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(6).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(6).Value = CType(LastUpdate,String)
            End If
            If (LastUpdateSrc Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(7).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(7).Value = CType(LastUpdateSrc,String)
            End If
            Me.Adapter.InsertCommand.Parameters(8).Value = CType(lnkSourceID,Byte)
            If (SymbolM Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(9).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(9).Value = CType(SymbolM,String)
            End If
            If (MS_Date Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(10).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(10).Value = CType(MS_Date,String)
            End If
            If (MS_Open.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(11).Value = CType(MS_Open.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(11).Value = Global.System.DBNull.Value
            End If
            If (MS_High.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(12).Value = CType(MS_High.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(12).Value = Global.System.DBNull.Value
            End If
            If (MS_Low.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(13).Value = CType(MS_Low.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(13).Value = Global.System.DBNull.Value
            End If
            If (MS_Close.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(14).Value = CType(MS_Close.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(14).Value = Global.System.DBNull.Value
            End If
            If (MS_Periodicity Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(15).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(15).Value = CType(MS_Periodicity,String)
            End If
            If (MS_ForVal.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(16).Value = CType(MS_ForVal.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(16).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.InsertCommand.Parameters(17).Value = CType(MS_Inverse,Boolean)
            If (MS_Location Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(18).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(18).Value = CType(MS_Location,String)
            End If
            If (SymbolY Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(19).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(19).Value = CType(SymbolY,String)
            End If
            If (Y_Date Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(20).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(20).Value = CType(Y_Date,String)
            End If
            If (Y_Open.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(21).Value = CType(Y_Open.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(21).Value = Global.System.DBNull.Value
            End If
            If (Y_High.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(22).Value = CType(Y_High.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(22).Value = Global.System.DBNull.Value
            End If
            If (Y_Low.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(23).Value = CType(Y_Low.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(23).Value = Global.System.DBNull.Value
            End If
            If (Y_Close.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(24).Value = CType(Y_Close.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(24).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.InsertCommand.Parameters(25).Value = CType(Y_Inverse,Boolean)
            If (PriceStatus.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(26).Value = CType(PriceStatus.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(26).Value = Global.System.DBNull.Value
            End If
            If (PriceS.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(27).Value = CType(PriceS.Value,Single)
            Else
                Me.Adapter.InsertCommand.Parameters(27).Value = Global.System.DBNull.Value
            End If
            Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.InsertCommand.Connection.State
            If ((Me.Adapter.InsertCommand.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                Me.Adapter.InsertCommand.Connection.Open
            End If
            Try 
                Dim returnValue As Integer = Me.Adapter.InsertCommand.ExecuteNonQuery
                Return returnValue
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    Me.Adapter.InsertCommand.Connection.Close
                End If
            End Try
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Update, true)>  _
        Public Overloads Overridable Function Update(ByVal XRID As Long, ByVal XR As String, ByVal Country As String, ByVal Description As String, ByVal XRUSD As Global.System.Nullable(Of Double), ByVal PriceFactor As Long, ByVal LastUpdate As String, ByVal LastUpdateSrc As String, ByVal lnkSourceID As Byte, ByVal SymbolM As String, ByVal MS_Date As String, ByVal MS_Open As Global.System.Nullable(Of Single), ByVal MS_High As Global.System.Nullable(Of Single), ByVal MS_Low As Global.System.Nullable(Of Single), ByVal MS_Close As Global.System.Nullable(Of Single), ByVal MS_Periodicity As String, ByVal MS_ForVal As Global.System.Nullable(Of Integer), ByVal MS_Inverse As Boolean, ByVal MS_Location As String, ByVal SymbolY As String, ByVal Y_Date As String, ByVal Y_Open As Global.System.Nullable(Of Single), ByVal Y_High As Global.System.Nullable(Of Single), ByVal Y_Low As Global.System.Nullable(Of Single), ByVal Y_Close As Global.System.Nullable(Of Single), ByVal Y_Inverse As Boolean, ByVal PriceStatus As Global.System.Nullable(Of Integer), ByVal PriceS As Global.System.Nullable(Of Single), ByVal Original_XRID As Long) As Integer
            Me.Adapter.UpdateCommand.Parameters(0).Value = CType(XRID,Long)
            If (XR Is Nothing) Then
                Throw New Global.System.ArgumentNullException("XR")
            Else
                Me.Adapter.UpdateCommand.Parameters(1).Value = CType(XR,String)
            End If
            If (Country Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(2).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(2).Value = CType(Country,String)
            End If
            If (Description Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(3).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(3).Value = CType(Description,String)
            End If
            If (XRUSD.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(4).Value = CType(XRUSD.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(4).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.UpdateCommand.Parameters(5).Value = CType(PriceFactor,Long)
            If (LastUpdate Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(6).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(6).Value = CType(LastUpdate,String)
            End If
            If (LastUpdateSrc Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(7).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(7).Value = CType(LastUpdateSrc,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(8).Value = CType(lnkSourceID,Byte)
            If (SymbolM Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(9).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(9).Value = CType(SymbolM,String)
            End If
            If (MS_Date Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(10).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(10).Value = CType(MS_Date,String)
            End If
            If (MS_Open.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(11).Value = CType(MS_Open.Value,Single)
            Else
                Me.Adapter.UpdateCommand.Parameters(11).Value = Global.System.DBNull.Value
            End If
            If (MS_High.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(12).Value = CType(MS_High.Value,Single)
            Else
                Me.Adapter.UpdateCommand.Parameters(12).Value = Global.System.DBNull.Value
            End If
            If (MS_Low.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(13).Value = CType(MS_Low.Value,Single)
            Else
                Me.Adapter.UpdateCommand.Parameters(13).Value = Global.System.DBNull.Value
            End If
            If (MS_Close.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(14).Value = CType(MS_Close.Value,Single)
            Else
                Me.Adapter.UpdateCommand.Parameters(14).Value = Global.System.DBNull.Value
            End If
            If (MS_Periodicity Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(15).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(15).Value = CType(MS_Periodicity,String)
            End If
            If (MS_ForVal.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(16).Value = CType(MS_ForVal.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(16).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.UpdateCommand.Parameters(17).Value = CType(MS_Inverse,Boolean)
            If (MS_Location Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(18).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(18).Value = CType(MS_Location,String)
            End If
            If (SymbolY Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(19).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(19).Value = CType(SymbolY,String)
            End If
            If (Y_Date Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(20).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(20).Value = CType(Y_Date,String)
            End If
            If (Y_Open.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(21).Value = CType(Y_Open.Value,Single)
            Else
                Me.Adapter.UpdateCommand.Parameters(21).Value = Global.System.DBNull.Value
            End If
            If (Y_High.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(22).Value = CType(Y_High.Value,Single)
            Else
                Me.Adapter.UpdateCommand.Parameters(22).Value = Global.System.DBNull.Value
            End If
            If (Y_Low.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(23).Value = CType(Y_Low.Value,Single)
            Else
                Me.Adapter.UpdateCommand.Parameters(23).Value = Global.System.DBNull.Value
            End If
            If (Y_Close.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(24).Value = CType(Y_Close.Value,Single)
            Else
                Me.Adapter.UpdateCommand.Parameters(24).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.UpdateCommand.Parameters(25).Value = CType(Y_Inverse,Boolean)
            If (PriceStatus.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(26).Value = CType(PriceStatus.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(26).Value = Global.System.DBNull.Value
            End If
            If (PriceS.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(27).Value = CType(PriceS.Value,Single)
            Else
                Me.Adapter.UpdateCommand.Parameters(27).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.UpdateCommand.Parameters(28).Value = CType(Original_XRID,Long)
            Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.UpdateCommand.Connection.State
            If ((Me.Adapter.UpdateCommand.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                Me.Adapter.UpdateCommand.Connection.Open
            End If
            Try 
                Dim returnValue As Integer = Me.Adapter.UpdateCommand.ExecuteNonQuery
                Return returnValue
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    Me.Adapter.UpdateCommand.Connection.Close
                End If
            End Try
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Update, true)>  _
        Public Overloads Overridable Function Update(ByVal XR As String, ByVal Country As String, ByVal Description As String, ByVal XRUSD As Global.System.Nullable(Of Double), ByVal PriceFactor As Long, ByVal LastUpdate As String, ByVal LastUpdateSrc As String, ByVal lnkSourceID As Byte, ByVal SymbolM As String, ByVal MS_Date As String, ByVal MS_Open As Global.System.Nullable(Of Single), ByVal MS_High As Global.System.Nullable(Of Single), ByVal MS_Low As Global.System.Nullable(Of Single), ByVal MS_Close As Global.System.Nullable(Of Single), ByVal MS_Periodicity As String, ByVal MS_ForVal As Global.System.Nullable(Of Integer), ByVal MS_Inverse As Boolean, ByVal MS_Location As String, ByVal SymbolY As String, ByVal Y_Date As String, ByVal Y_Open As Global.System.Nullable(Of Single), ByVal Y_High As Global.System.Nullable(Of Single), ByVal Y_Low As Global.System.Nullable(Of Single), ByVal Y_Close As Global.System.Nullable(Of Single), ByVal Y_Inverse As Boolean, ByVal PriceStatus As Global.System.Nullable(Of Integer), ByVal PriceS As Global.System.Nullable(Of Single), ByVal Original_XRID As Long) As Integer
            Return Me.Update(Original_XRID, XR, Country, Description, XRUSD, PriceFactor, LastUpdate, LastUpdateSrc, lnkSourceID, SymbolM, MS_Date, MS_Open, MS_High, MS_Low, MS_Close, MS_Periodicity, MS_ForVal, MS_Inverse, MS_Location, SymbolY, Y_Date, Y_Open, Y_High, Y_Low, Y_Close, Y_Inverse, PriceStatus, PriceS, Original_XRID)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Delete, false)>  _
        Public Overloads Overridable Function DeleteQuery(ByVal Original_XRID As Long) As Integer
            Dim command As Global.System.Data.SQLite.SQLiteCommand = Me.CommandCollection(1)
            command.Parameters(0).Value = CType(Original_XRID,Long)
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
