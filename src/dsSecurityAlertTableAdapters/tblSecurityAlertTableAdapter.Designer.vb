Namespace dsSecurityAlertTableAdapters
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.DesignerAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterDesigner, Microsoft.VSDesigner"& _ 
        ", Version=8.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Partial Public Class tblSecurityAlertTableAdapter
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
            Me._adapter = New Global.System.Data.SQLite.SQLiteDataAdapter
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "tblSecurityAlert"
            tableMapping.ColumnMappings.Add("AlertID", "AlertID")
            tableMapping.ColumnMappings.Add("lnkSID", "lnkSID")
            tableMapping.ColumnMappings.Add("XField", "XField")
            tableMapping.ColumnMappings.Add("XOp", "XOp")
            tableMapping.ColumnMappings.Add("XValue", "XValue")
            tableMapping.ColumnMappings.Add("XAction", "XAction")
            Me._adapter.TableMappings.Add(tableMapping)
            Me._adapter.DeleteCommand = New Global.System.Data.SQLite.SQLiteCommand
            Me._adapter.DeleteCommand.Connection = Me.Connection
            Me._adapter.DeleteCommand.CommandText = "DELETE FROM [tblSecurityAlert] WHERE (([AlertID] = @Original_AlertID) AND ([lnkS"& _ 
                "ID] = @Original_lnkSID) AND ([XField] = @Original_XField) AND ([XOp] = @Original_"& _ 
                "XOp) AND ([XValue] = @Original_XValue) AND ([XAction] = @Original_XAction))"
            Me._adapter.DeleteCommand.CommandType = Global.System.Data.CommandType.Text
            Dim param As Global.System.Data.SQLite.SQLiteParameter
            param = New Global.System.Data.SQLite.SQLiteParameter("@Original_AlertID", Global.System.Data.DbType.Int64, 0)
            param.DbType = Global.System.Data.DbType.Int64
            param.SourceColumn = "AlertID"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter("@Original_lnkSID", Global.System.Data.DbType.Int64, 0)
            param.DbType = Global.System.Data.DbType.Int64
            param.SourceColumn = "lnkSID"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter("@Original_XField", Global.System.Data.DbType.String, 0)
            param.SourceColumn = "XField"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter("@Original_XOp", Global.System.Data.DbType.String, 0)
            param.SourceColumn = "XOp"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter("@Original_XValue", Global.System.Data.DbType.Double, 0)
            param.DbType = Global.System.Data.DbType.Double
            param.SourceColumn = "XValue"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter("@Original_XAction", Global.System.Data.DbType.Int32, 0)
            param.DbType = Global.System.Data.DbType.Int32
            param.SourceColumn = "XAction"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.DeleteCommand.Parameters.Add(param)
            Me._adapter.InsertCommand = New Global.System.Data.SQLite.SQLiteCommand
            Me._adapter.InsertCommand.Connection = Me.Connection
            Me._adapter.InsertCommand.CommandText = "INSERT INTO [tblSecurityAlert] ([AlertID], [lnkSID], [XField], [XOp], [XValue], "& _ 
                "[XAction]) VALUES (@AlertID, @lnkSID, @XField, @XOp, @XValue, @XAction)"
            Me._adapter.InsertCommand.CommandType = Global.System.Data.CommandType.Text
            param = New Global.System.Data.SQLite.SQLiteParameter("@AlertID", Global.System.Data.DbType.Int64, 0)
            param.DbType = Global.System.Data.DbType.Int64
            param.SourceColumn = "AlertID"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter("@lnkSID", Global.System.Data.DbType.Int64, 0)
            param.DbType = Global.System.Data.DbType.Int64
            param.SourceColumn = "lnkSID"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter("@XField", Global.System.Data.DbType.String, 0)
            param.SourceColumn = "XField"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter("@XOp", Global.System.Data.DbType.String, 0)
            param.SourceColumn = "XOp"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter("@XValue", Global.System.Data.DbType.Double, 0)
            param.DbType = Global.System.Data.DbType.Double
            param.SourceColumn = "XValue"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter("@XAction", Global.System.Data.DbType.Int32, 0)
            param.DbType = Global.System.Data.DbType.Int32
            param.SourceColumn = "XAction"
            Me._adapter.InsertCommand.Parameters.Add(param)
            Me._adapter.UpdateCommand = New Global.System.Data.SQLite.SQLiteCommand
            Me._adapter.UpdateCommand.Connection = Me.Connection
            Me._adapter.UpdateCommand.CommandText = "UPDATE [tblSecurityAlert] SET [AlertID] = @AlertID, [lnkSID] = @lnkSID, [XField]"& _ 
                " = @XField, [XOp] = @XOp, [XValue] = @XValue, [XAction] = @XAction WHERE (([Aler"& _ 
                "tID] = @Original_AlertID) AND ([lnkSID] = @Original_lnkSID) AND ([XField] = @Ori"& _ 
                "ginal_XField) AND ([XOp] = @Original_XOp) AND ([XValue] = @Original_XValue) AND "& _ 
                "([XAction] = @Original_XAction))"
            Me._adapter.UpdateCommand.CommandType = Global.System.Data.CommandType.Text
            param = New Global.System.Data.SQLite.SQLiteParameter("@AlertID", Global.System.Data.DbType.Int64, 0)
            param.DbType = Global.System.Data.DbType.Int64
            param.SourceColumn = "AlertID"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter("@lnkSID", Global.System.Data.DbType.Int64, 0)
            param.DbType = Global.System.Data.DbType.Int64
            param.SourceColumn = "lnkSID"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter("@XField", Global.System.Data.DbType.String, 0)
            param.SourceColumn = "XField"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter("@XOp", Global.System.Data.DbType.String, 0)
            param.SourceColumn = "XOp"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter("@XValue", Global.System.Data.DbType.Double, 0)
            param.DbType = Global.System.Data.DbType.Double
            param.SourceColumn = "XValue"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter("@XAction", Global.System.Data.DbType.Int32, 0)
            param.DbType = Global.System.Data.DbType.Int32
            param.SourceColumn = "XAction"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter("@Original_AlertID", Global.System.Data.DbType.Int64, 0)
            param.DbType = Global.System.Data.DbType.Int64
            param.SourceColumn = "AlertID"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter("@Original_lnkSID", Global.System.Data.DbType.Int64, 0)
            param.DbType = Global.System.Data.DbType.Int64
            param.SourceColumn = "lnkSID"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter("@Original_XField", Global.System.Data.DbType.String, 0)
            param.SourceColumn = "XField"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter("@Original_XOp", Global.System.Data.DbType.String, 0)
            param.SourceColumn = "XOp"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter("@Original_XValue", Global.System.Data.DbType.Double, 0)
            param.DbType = Global.System.Data.DbType.Double
            param.SourceColumn = "XValue"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter("@Original_XAction", Global.System.Data.DbType.Int32, 0)
            param.DbType = Global.System.Data.DbType.Int32
            param.SourceColumn = "XAction"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters.Add(param)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitConnection()
            Me._connection = New Global.System.Data.SQLite.SQLiteConnection
            Try
                Me._connection.ConnectionString = Sw.cnnO.ConnectionString()
            Catch ex As Exception
                Me._connection.ConnectionString = My.MySettings.Default.cnnStr
            End Try
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SQLite.SQLiteCommand(1) {}
            Me._commandCollection(0) = New Global.System.Data.SQLite.SQLiteCommand
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT [AlertID], [lnkSID], [XField], [XOp], [XValue], [XAction] FROM [tblSecuri"& _ 
                "tyAlert]"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1) = New Global.System.Data.SQLite.SQLiteCommand
            Me._commandCollection(1).Connection = Me.Connection
            Me._commandCollection(1).CommandText = "SELECT [AlertID], [lnkSID], [XField], [XOp], [XValue], [XAction] FROM [tblSecuri"& _ 
                "tyAlert] where lnkSID=@lnkSID"
            Me._commandCollection(1).CommandType = Global.System.Data.CommandType.Text
            Dim param As Global.System.Data.SQLite.SQLiteParameter
            param = New Global.System.Data.SQLite.SQLiteParameter("@lnkSID", Global.System.Data.DbType.Int64, 8)
            param.DbType = Global.System.Data.DbType.Int64
            param.Size = 8
            param.SourceColumn = "lnkSID"
            Me._commandCollection(1).Parameters.Add(param)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, true)>  _
        Public Overloads Overridable Function Fill(ByVal dataTable As dsSecurityAlert.tblSecurityAlertDataTable) As Integer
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
        Public Overloads Overridable Function GetData() As dsSecurityAlert.tblSecurityAlertDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Dim dataTable As dsSecurityAlert.tblSecurityAlertDataTable = New dsSecurityAlert.tblSecurityAlertDataTable
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, false)>  _
        Public Overloads Overridable Function FillByP(ByVal dataTable As dsSecurityAlert.tblSecurityAlertDataTable, ByVal lnkSID As Long) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(1)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(lnkSID,Long)
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], false)>  _
        Public Overloads Overridable Function GetDataByP(ByVal lnkSID As Long) As dsSecurityAlert.tblSecurityAlertDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(1)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(lnkSID,Long)
            Dim dataTable As dsSecurityAlert.tblSecurityAlertDataTable = New dsSecurityAlert.tblSecurityAlertDataTable
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataTable As dsSecurityAlert.tblSecurityAlertDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataSet As dsSecurityAlert) As Integer
            Return Me.Adapter.Update(dataSet, "tblSecurityAlert")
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
        Public Overloads Overridable Function Delete(ByVal Original_AlertID As Long, ByVal Original_lnkSID As Long, ByVal Original_XField As String, ByVal Original_XOp As String, ByVal Original_XValue As Double, ByVal Original_XAction As Integer) As Integer
            Me.Adapter.DeleteCommand.Parameters(0).Value = CType(Original_AlertID,Long)
            Me.Adapter.DeleteCommand.Parameters(1).Value = CType(Original_lnkSID,Long)
            If (Original_XField Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_XField")
            Else
                Me.Adapter.DeleteCommand.Parameters(2).Value = CType(Original_XField,String)
            End If
            If (Original_XOp Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_XOp")
            Else
                Me.Adapter.DeleteCommand.Parameters(3).Value = CType(Original_XOp,String)
            End If
            Me.Adapter.DeleteCommand.Parameters(4).Value = CType(Original_XValue,Double)
            Me.Adapter.DeleteCommand.Parameters(5).Value = CType(Original_XAction,Integer)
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
        Public Overloads Overridable Function Insert(ByVal AlertID As Long, ByVal lnkSID As Long, ByVal XField As String, ByVal XOp As String, ByVal XValue As Double, ByVal XAction As Integer) As Integer
            Me.Adapter.InsertCommand.Parameters(0).Value = CType(AlertID,Long)
            Me.Adapter.InsertCommand.Parameters(1).Value = CType(lnkSID,Long)
            If (XField Is Nothing) Then
                Throw New Global.System.ArgumentNullException("XField")
            Else
                Me.Adapter.InsertCommand.Parameters(2).Value = CType(XField,String)
            End If
            If (XOp Is Nothing) Then
                Throw New Global.System.ArgumentNullException("XOp")
            Else
                Me.Adapter.InsertCommand.Parameters(3).Value = CType(XOp,String)
            End If
            Me.Adapter.InsertCommand.Parameters(4).Value = CType(XValue,Double)
            Me.Adapter.InsertCommand.Parameters(5).Value = CType(XAction,Integer)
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
        Public Overloads Overridable Function Update(ByVal AlertID As Long, ByVal lnkSID As Long, ByVal XField As String, ByVal XOp As String, ByVal XValue As Double, ByVal XAction As Integer, ByVal Original_AlertID As Long, ByVal Original_lnkSID As Long, ByVal Original_XField As String, ByVal Original_XOp As String, ByVal Original_XValue As Double, ByVal Original_XAction As Integer) As Integer
            Me.Adapter.UpdateCommand.Parameters(0).Value = CType(AlertID,Long)
            Me.Adapter.UpdateCommand.Parameters(1).Value = CType(lnkSID,Long)
            If (XField Is Nothing) Then
                Throw New Global.System.ArgumentNullException("XField")
            Else
                Me.Adapter.UpdateCommand.Parameters(2).Value = CType(XField,String)
            End If
            If (XOp Is Nothing) Then
                Throw New Global.System.ArgumentNullException("XOp")
            Else
                Me.Adapter.UpdateCommand.Parameters(3).Value = CType(XOp,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(4).Value = CType(XValue,Double)
            Me.Adapter.UpdateCommand.Parameters(5).Value = CType(XAction,Integer)
            Me.Adapter.UpdateCommand.Parameters(6).Value = CType(Original_AlertID,Long)
            Me.Adapter.UpdateCommand.Parameters(7).Value = CType(Original_lnkSID,Long)
            If (Original_XField Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_XField")
            Else
                Me.Adapter.UpdateCommand.Parameters(8).Value = CType(Original_XField,String)
            End If
            If (Original_XOp Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_XOp")
            Else
                Me.Adapter.UpdateCommand.Parameters(9).Value = CType(Original_XOp,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(10).Value = CType(Original_XValue,Double)
            Me.Adapter.UpdateCommand.Parameters(11).Value = CType(Original_XAction,Integer)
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
        Public Overloads Overridable Function Update(ByVal lnkSID As Long, ByVal XField As String, ByVal XOp As String, ByVal XValue As Double, ByVal XAction As Integer, ByVal Original_AlertID As Long, ByVal Original_lnkSID As Long, ByVal Original_XField As String, ByVal Original_XOp As String, ByVal Original_XValue As Double, ByVal Original_XAction As Integer) As Integer
            Return Me.Update(Original_AlertID, lnkSID, XField, XOp, XValue, XAction, Original_AlertID, Original_lnkSID, Original_XField, Original_XOp, Original_XValue, Original_XAction)
        End Function
    End Class
    
End Namespace
