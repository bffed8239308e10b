' Reads and writes rows of the SQLite table tblXRateD through a typed data table, with fill, get,
' insert, update and delete operations. A SQLiteDataAdapter, built on first use, holds the insert,
' update and delete commands. A three-command array, also built on first use, holds two select
' queries and a standalone delete, and the fill and get methods point the adapter's SelectCommand
' at one of those selects before filling. Every command shares one connection, created from
' Sw.cnnO's connection string or the cnnStr setting, and setting Connection or Transaction pushes
' the new value into every command. Methods that run a single command open the connection only
' when it is not open and close it only when it was closed before, so callers can keep one
' connection open across several calls.
Option Strict Off
Option Explicit On

Namespace dsXRateDTableAdapters
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.DesignerAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterDesigner, Microsoft.VSDesigner"& _ 
        ", Version=8.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class tblXRateDTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        ''' <summary>
        ''' Built by InitAdapter on the first read of Adapter. It holds the table mapping and the
        ''' insert, update and delete commands, while each fill or get call reassigns its
        ''' SelectCommand.
        ''' </summary>
        Private WithEvents _adapter As Global.System.Data.SQLite.SQLiteDataAdapter
        
        ''' <summary>
        ''' Every command built in this class uses this connection. It stays Nothing until
        ''' Connection is first read or set.
        ''' </summary>
        Private _connection As Global.System.Data.SQLite.SQLiteConnection
        
        ''' <summary>
        ''' Returned by Transaction. Setting Transaction reads both CommandCollection and Adapter,
        ''' which builds every command first, so each of them receives the value.
        ''' </summary>
        Private _transaction As Global.System.Data.SQLite.SQLiteTransaction
        
        ''' <summary>
        ''' Holds three commands, reached elsewhere in the class by fixed index: 0 selects every
        ''' row, 1 deletes one row by XRDID, and 2 selects the rows whose lnkXRID matches a value.
        ''' </summary>
        Private _commandCollection() As Global.System.Data.SQLite.SQLiteCommand
        
        ''' <summary>
        ''' Backing field for ClearBeforeFill.
        ''' </summary>
        Private _clearBeforeFill As Boolean
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            ' Fill and FillByP therefore empty the target table before loading, unless a caller
            ' sets this to false.
            Me.ClearBeforeFill = true
        End Sub
        
        ''' <summary>
        ''' Reading this builds the adapter on first use, and through InitAdapter's reads of
        ''' Connection it builds the connection as well.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Friend ReadOnly Property Adapter() As Global.System.Data.SQLite.SQLiteDataAdapter
            Get
                ' Building on first read means every command is created only once and then shared
                ' by all later calls.
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me._adapter
            End Get
        End Property
        
        ''' <summary>
        ''' Declared Friend, so only code in the same assembly can read or replace the shared
        ''' connection.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Property Connection() As Global.System.Data.SQLite.SQLiteConnection
            Get
                If (Me._connection Is Nothing) Then
                    Me.InitConnection
                End If
                Return Me._connection
            End Get
            Set
                ' The field is assigned before Adapter is read. If that read triggers InitAdapter,
                ' the new commands get value instead of a connection from InitConnection.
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
                ' Reading CommandCollection here builds the array if needed, after the field is
                ' set, so those three commands also receive value.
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
                ' Passing Nothing detaches every command from any transaction. Commands run later
                ' then go back to running outside a transaction.
                Me._transaction = value
                Dim i As Integer = 0
                Do While (i < Me.CommandCollection.Length)
                    Me.CommandCollection(i).Transaction = Me._transaction
                    i = (i + 1)
                Loop
                ' Only the adapter's delete, insert and update commands are set here. The fill and
                ' get methods only point SelectCommand at a CommandCollection entry, and the loop
                ' above has already covered those.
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
                ' Built once on first read. Later Connection or Transaction assignments update
                ' these same command objects.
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
            ' Reading Me.Connection in the steps below creates the connection through
            ' InitConnection if no connection exists yet.
            Me._adapter = New Global.System.Data.SQLite.SQLiteDataAdapter
            ' Fill results arrive under the default source table name Table. This mapping sends
            ' them into the typed tblXRateD table, with each column mapped to the same name.
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "tblXRateD"
            tableMapping.ColumnMappings.Add("XRDID", "XRDID")
            tableMapping.ColumnMappings.Add("lnkXRID", "lnkXRID")
            tableMapping.ColumnMappings.Add("lnkSourceID", "lnkSourceID")
            tableMapping.ColumnMappings.Add("XRSymbol", "XRSymbol")
            tableMapping.ColumnMappings.Add("Location", "Location")
            tableMapping.ColumnMappings.Add("LastUpdate", "LastUpdate")
            tableMapping.ColumnMappings.Add("Inverse", "Inverse")
            Me._adapter.TableMappings.Add(tableMapping)
            Me._adapter.DeleteCommand = New Global.System.Data.SQLite.SQLiteCommand
            Me._adapter.DeleteCommand.Connection = Me.Connection
            ' The WHERE clause matches on the row's original XRDID. A row whose key was edited in
            ' memory is therefore still found by the key the database holds.
            Me._adapter.DeleteCommand.CommandText = "DELETE FROM [tblXRateD] WHERE (([XRDID] = @Original_XRDID))"
            Me._adapter.DeleteCommand.CommandType = Global.System.Data.CommandType.Text
            Dim param As Global.System.Data.SQLite.SQLiteParameter = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@Original_XRDID"
            param.DbType = Global.System.Data.DbType.Int64
            param.DbType = Global.System.Data.DbType.Int64
            param.SourceColumn = "XRDID"
            ' Original makes Adapter.Update read the value the row had when loaded or last
            ' accepted, not its edited value.
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.DeleteCommand.Parameters.Add(param)
            ' The seven insert parameters are added in the order that the Insert method's indexes
            ' 0 to 6 expect. Reordering these adds would send values to the wrong columns.
            Me._adapter.InsertCommand = New Global.System.Data.SQLite.SQLiteCommand
            Me._adapter.InsertCommand.Connection = Me.Connection
            Me._adapter.InsertCommand.CommandText = "INSERT INTO [tblXRateD] ([XRDID], [lnkXRID], [lnkSourceID], [XRSymbol], [Location]"& _ 
                ", [LastUpdate], [Inverse]) VALUES (@XRDID, @lnkXRID, @lnkSourceID, @XRSymbol, @Lo"& _ 
                "cation, @LastUpdate, @Inverse)"
            Me._adapter.InsertCommand.CommandType = Global.System.Data.CommandType.Text
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@XRDID"
            param.DbType = Global.System.Data.DbType.Int64
            param.DbType = Global.System.Data.DbType.Int64
            ' SourceColumn ties each parameter to a data-table column, so Adapter.Update fills it
            ' from that row's current value.
            param.SourceColumn = "XRDID"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@lnkXRID"
            param.DbType = Global.System.Data.DbType.Int64
            param.DbType = Global.System.Data.DbType.Int64
            param.SourceColumn = "lnkXRID"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@lnkSourceID"
            param.DbType = Global.System.Data.DbType.Int64
            param.DbType = Global.System.Data.DbType.Int64
            param.SourceColumn = "lnkSourceID"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@XRSymbol"
            param.DbType = Global.System.Data.DbType.String
            param.SourceColumn = "XRSymbol"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@Location"
            param.DbType = Global.System.Data.DbType.String
            param.SourceColumn = "Location"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@LastUpdate"
            ' LastUpdate is bound as text, not as a date type, so any date format is stored
            ' exactly as the string given.
            param.DbType = Global.System.Data.DbType.String
            param.SourceColumn = "LastUpdate"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@Inverse"
            ' Inverse is bound as a boolean value.
            param.DbType = Global.System.Data.DbType.Boolean
            param.DbType = Global.System.Data.DbType.Boolean
            param.SourceColumn = "Inverse"
            Me._adapter.InsertCommand.Parameters.Add(param)
            Me._adapter.UpdateCommand = New Global.System.Data.SQLite.SQLiteCommand
            Me._adapter.UpdateCommand.Connection = Me.Connection
            ' The statement sets every column from the current values, XRDID included, and finds
            ' the row by its original XRDID. Changing a key in memory therefore rewrites that key
            ' in the database.
            Me._adapter.UpdateCommand.CommandText = "UPDATE [tblXRateD] SET [XRDID] = @XRDID, [lnkXRID] = @lnkXRID, [lnkSourceID] = @l"& _ 
                "nkSourceID, [XRSymbol] = @XRSymbol, [Location] = @Location, [LastUpdate] = @Last"& _ 
                "Update, [Inverse] = @Inverse WHERE (([XRDID] = @Original_XRDID))"
            Me._adapter.UpdateCommand.CommandType = Global.System.Data.CommandType.Text
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@XRDID"
            param.DbType = Global.System.Data.DbType.Int64
            param.DbType = Global.System.Data.DbType.Int64
            param.SourceColumn = "XRDID"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@lnkXRID"
            param.DbType = Global.System.Data.DbType.Int64
            param.DbType = Global.System.Data.DbType.Int64
            param.SourceColumn = "lnkXRID"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@lnkSourceID"
            param.DbType = Global.System.Data.DbType.Int64
            param.DbType = Global.System.Data.DbType.Int64
            param.SourceColumn = "lnkSourceID"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@XRSymbol"
            param.DbType = Global.System.Data.DbType.String
            param.SourceColumn = "XRSymbol"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@Location"
            param.DbType = Global.System.Data.DbType.String
            param.SourceColumn = "Location"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@LastUpdate"
            param.DbType = Global.System.Data.DbType.String
            param.SourceColumn = "LastUpdate"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@Inverse"
            param.DbType = Global.System.Data.DbType.Boolean
            param.DbType = Global.System.Data.DbType.Boolean
            param.SourceColumn = "Inverse"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            ' This parameter is added last, at index 7, which the eight-argument Update method
            ' relies on when it sets values by index.
            param = New Global.System.Data.SQLite.SQLiteParameter
            param.ParameterName = "@Original_XRDID"
            param.DbType = Global.System.Data.DbType.Int64
            param.DbType = Global.System.Data.DbType.Int64
            param.SourceColumn = "XRDID"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters.Add(param)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitConnection()
            ' The connection is only created and given a connection string here; it is not opened.
            Me._connection = New Global.System.Data.SQLite.SQLiteConnection()
            ' If reading Sw.cnnO's connection string throws for any reason, the Catch falls back
            ' to the cnnStr application setting.
            Try
                Me._connection.ConnectionString = Sw.cnnO.ConnectionString
            Catch ex As Exception
                Me._connection.ConnectionString = My.MySettings.Default.cnnStr
            End Try
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitCommandCollection()
            ' An upper bound of 2 gives the three slots, indexes 0 to 2.
            Me._commandCollection = New Global.System.Data.SQLite.SQLiteCommand(2) {}
            Me._commandCollection(0) = New Global.System.Data.SQLite.SQLiteCommand()
            Me._commandCollection(0).Connection = Me.Connection
            ' The CR LF between SELECT and FROM is ordinary whitespace to SQL. The asterisk
            ' returns whatever columns the table holds.
            Me._commandCollection(0).CommandText = "SELECT        tblXRateD.*"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"F"& _ 
                "ROM            tblXRateD"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1) = New Global.System.Data.SQLite.SQLiteCommand()
            Me._commandCollection(1).Connection = Me.Connection
            ' This is the same statement as the adapter's DeleteCommand but a separate command
            ' object. Only DeleteQuery uses it.
            Me._commandCollection(1).CommandText = "DELETE FROM [tblXRateD] WHERE (([XRDID] = @Original_XRDID))"
            Me._commandCollection(1).CommandType = Global.System.Data.CommandType.Text
            Dim param As Global.System.Data.SQLite.SQLiteParameter = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@Original_XRDID"
            param.DbType = Global.System.Data.DbType.Int64
            param.DbType = Global.System.Data.DbType.Int64
            ' A size of 8 matches the eight bytes of an Int64.
            param.Size = 8
            param.SourceColumn = "XRDID"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._commandCollection(1).Parameters.Add(param)
            Me._commandCollection(2) = New Global.System.Data.SQLite.SQLiteCommand()
            Me._commandCollection(2).Connection = Me.Connection
            ' Only the lnkXRID filter sets this query apart from the one at index 0.
            Me._commandCollection(2).CommandText = "SELECT        tblXRateD.*"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"F"& _ 
                "ROM            tblXRateD where lnkXRID=@lnkXRID"
            Me._commandCollection(2).CommandType = Global.System.Data.CommandType.Text
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@lnkXRID"
            param.DbType = Global.System.Data.DbType.Int64
            param.DbType = Global.System.Data.DbType.Int64
            param.Size = 8
            param.SourceColumn = "lnkXRID"
            ' FillByP and GetDataByP set the value of this only parameter through index 0.
            Me._commandCollection(2).Parameters.Add(param)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, true)>  _
        Public Overloads Overridable Function Fill(ByVal dataTable As dsXRateD.tblXRateDDataTable) As Integer
            ' SelectCommand is switched back to the all-rows query on every call, because FillByP
            ' or GetDataByP may have left it on the filtered query.
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            If (Me.ClearBeforeFill = true) Then
                ' With ClearBeforeFill false, the rows already in the table stay. The fetched rows
                ' are added to them, or merged with rows of the same primary key if the table
                ' defines one.
                dataTable.Clear
            End If
            ' DataAdapter.Fill opens a closed connection and restores its state afterward. It
            ' returns the number of rows added or refreshed, for example 5 for a database table
            ' holding five rows.
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], true)>  _
        Public Overloads Overridable Function GetData() As dsXRateD.tblXRateDDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            ' A new table is created, so ClearBeforeFill has no effect here, and the row count
            ' from Fill is not returned.
            Dim dataTable As dsXRateD.tblXRateDDataTable = New dsXRateD.tblXRateDDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, false)>  _
        Public Overloads Overridable Function FillByP(ByVal dataTable As dsXRateD.tblXRateDDataTable, ByVal lnkXRID As Long) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(2)
            ' The value is stored on the shared command and stays there after the call, until the
            ' next FillByP or GetDataByP overwrites it.
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(lnkXRID,Long)
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            ' With lnkXRID 3 and two matching rows, the return is 2. With no match it is 0, and
            ' the table is left empty if ClearBeforeFill is true.
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], false)>  _
        Public Overloads Overridable Function GetDataByP(ByVal lnkXRID As Long) As dsXRateD.tblXRateDDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(2)
            ' This sets the same shared parameter as FillByP, so the two methods overwrite each
            ' other's value.
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(lnkXRID,Long)
            Dim dataTable As dsXRateD.tblXRateDDataTable = New dsXRateD.tblXRateDDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataTable As dsXRateD.tblXRateDDataTable) As Integer
            ' DataAdapter.Update runs the insert, update or delete command for each added,
            ' modified or deleted row and returns how many rows were affected. A command that
            ' affects no row raises a DBConcurrencyException.
            Return Me.Adapter.Update(dataTable)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataSet As dsXRateD) As Integer
            ' Only the tblXRateD table of the data set is sent, matched through the adapter's
            ' table mapping.
            Return Me.Adapter.Update(dataSet, "tblXRateD")
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataRow As Global.System.Data.DataRow) As Integer
            ' The single row is wrapped in a one-element array so it goes through the same
            ' row-array Update path.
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
        Public Overloads Overridable Function Delete(ByVal Original_XRDID As Long) As Integer
            ' The value goes on the adapter's own delete command, the same object that Update uses
            ' for rows marked deleted.
            Me.Adapter.DeleteCommand.Parameters(0).Value = CType(Original_XRDID,Long)
            ' The state is saved so that the Finally block can restore it. A Closed connection is
            ' opened and then closed again, and an Open one is left open.
            Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.DeleteCommand.Connection.State
            If ((Me.Adapter.DeleteCommand.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                Me.Adapter.DeleteCommand.Connection.Open
            End If
            Try 
                ' Returns the number of rows deleted, which is 0 when no row has that XRDID.
                Dim returnValue As Integer = Me.Adapter.DeleteCommand.ExecuteNonQuery
                Return returnValue
            Finally
                ' Closing only when the connection was Closed before keeps a connection open that
                ' a caller opened, for example for a transaction.
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    Me.Adapter.DeleteCommand.Connection.Close
                End If
            End Try
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Insert, true)>  _
        Public Overloads Overridable Function Insert(ByVal XRDID As Long, ByVal lnkXRID As Long, ByVal lnkSourceID As Long, ByVal XRSymbol As String, ByVal Location As String, ByVal LastUpdate As String, ByVal Inverse As Boolean) As Integer
            ' These indexes follow the order in which InitAdapter added the insert parameters.
            Me.Adapter.InsertCommand.Parameters(0).Value = CType(XRDID,Long)
            Me.Adapter.InsertCommand.Parameters(1).Value = CType(lnkXRID,Long)
            Me.Adapter.InsertCommand.Parameters(2).Value = CType(lnkSourceID,Long)
            ' A Nothing XRSymbol throws before the connection is opened. Nothing for Location or
            ' LastUpdate is stored as SQL NULL instead.
            If (XRSymbol Is Nothing) Then
                Throw New Global.System.ArgumentNullException("XRSymbol")
            Else
                Me.Adapter.InsertCommand.Parameters(3).Value = CType(XRSymbol,String)
            End If
            If (Location Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(4).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(4).Value = CType(Location,String)
            End If
            If (LastUpdate Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(5).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(5).Value = CType(LastUpdate,String)
            End If
            ' Inverse cannot be Nothing, so it is always bound directly.
            Me.Adapter.InsertCommand.Parameters(6).Value = CType(Inverse,Boolean)
            Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.InsertCommand.Connection.State
            ' This tests the Open flag. For Closed, 0 And Open gives 0, so Open is called; a
            ' connection that is already open is left as it is.
            If ((Me.Adapter.InsertCommand.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                Me.Adapter.InsertCommand.Connection.Open
            End If
            Try 
                ' ExecuteNonQuery returns the number of rows inserted, normally 1. A failure such
                ' as a duplicate key throws, and the Finally block still restores the connection
                ' state.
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
        Public Overloads Overridable Function Update(ByVal XRDID As Long, ByVal lnkXRID As Long, ByVal lnkSourceID As Long, ByVal XRSymbol As String, ByVal Location As String, ByVal LastUpdate As String, ByVal Inverse As Boolean, ByVal Original_XRDID As Long) As Integer
            ' These indexes follow the order in which InitAdapter added the update parameters, 0
            ' to 7.
            Me.Adapter.UpdateCommand.Parameters(0).Value = CType(XRDID,Long)
            Me.Adapter.UpdateCommand.Parameters(1).Value = CType(lnkXRID,Long)
            Me.Adapter.UpdateCommand.Parameters(2).Value = CType(lnkSourceID,Long)
            ' A Nothing XRSymbol throws before the connection is opened. Nothing for Location or
            ' LastUpdate is written as SQL NULL.
            If (XRSymbol Is Nothing) Then
                Throw New Global.System.ArgumentNullException("XRSymbol")
            Else
                Me.Adapter.UpdateCommand.Parameters(3).Value = CType(XRSymbol,String)
            End If
            If (Location Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(4).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(4).Value = CType(Location,String)
            End If
            If (LastUpdate Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(5).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(5).Value = CType(LastUpdate,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(6).Value = CType(Inverse,Boolean)
            ' Original_XRDID selects the row, and XRDID at index 0 becomes its key. Passing 5 and
            ' 9 respectively moves row 9 to key 5.
            Me.Adapter.UpdateCommand.Parameters(7).Value = CType(Original_XRDID,Long)
            Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.UpdateCommand.Connection.State
            If ((Me.Adapter.UpdateCommand.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                Me.Adapter.UpdateCommand.Connection.Open
            End If
            Try 
                ' Returns the number of rows changed, which is 0 when no row has Original_XRDID.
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
        Public Overloads Overridable Function Update(ByVal lnkXRID As Long, ByVal lnkSourceID As Long, ByVal XRSymbol As String, ByVal Location As String, ByVal LastUpdate As String, ByVal Inverse As Boolean, ByVal Original_XRDID As Long) As Integer
            ' Original_XRDID is passed as both the new key and the original key, so the key stays
            ' unchanged. A call with 17 rewrites the other columns of row 17 and sets its XRDID to
            ' 17 again.
            Return Me.Update(Original_XRDID, lnkXRID, lnkSourceID, XRSymbol, Location, LastUpdate, Inverse, Original_XRDID)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Delete, false)>  _
        Public Overloads Overridable Function DeleteQuery(ByVal Original_XRDID As Long) As Integer
            ' This uses the separate delete in CommandCollection rather than the adapter's
            ' DeleteCommand. The Transaction and Connection setters update both, so the two
            ' deletes behave alike.
            Dim command As Global.System.Data.SQLite.SQLiteCommand = Me.CommandCollection(1)
            command.Parameters(0).Value = CType(Original_XRDID,Long)
            ' The same open-if-needed, close-if-opened pattern as Delete, applied to this
            ' command's connection.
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
            ' The count is returned after the Finally block has run, so a connection opened here
            ' is already closed by then.
            Return returnValue
        End Function
    End Class
    
End Namespace
