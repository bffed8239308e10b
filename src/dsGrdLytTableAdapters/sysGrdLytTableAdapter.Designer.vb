Namespace dsGrdLytTableAdapters
    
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
    Public Class sysGrdLytTableAdapter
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
            tableMapping.DataSetTable = "sysGrdLyt"
            tableMapping.ColumnMappings.Add("GLID", "GLID")
            tableMapping.ColumnMappings.Add("Frm", "Frm")
            tableMapping.ColumnMappings.Add("Grd", "Grd")
            tableMapping.ColumnMappings.Add("UserLabel", "UserLabel")
            tableMapping.ColumnMappings.Add("GrdLayout", "GrdLayout")
            Me._adapter.TableMappings.Add(tableMapping)
            Me._adapter.DeleteCommand = New Global.System.Data.SQLite.SQLiteCommand()
            Me._adapter.DeleteCommand.Connection = Me.Connection
            Me._adapter.DeleteCommand.CommandText = "DELETE FROM [sysGrdLyt] WHERE (([GLID] = @Original_GLID) AND ([Frm] = @Original_F"& _ 
                "rm) AND ([Grd] = @Original_Grd) AND ([UserLabel] = @Original_UserLabel) AND ([Gr"& _ 
                "dLayout] = @Original_GrdLayout))"
            Me._adapter.DeleteCommand.CommandType = Global.System.Data.CommandType.Text
            Dim param As Global.System.Data.SQLite.SQLiteParameter = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@Original_GLID"
            param.DbType = Global.System.Data.DbType.Int64
            param.DbType = Global.System.Data.DbType.Int64
            param.SourceColumn = "GLID"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@Original_Frm"
            param.DbType = Global.System.Data.DbType.String
            param.SourceColumn = "Frm"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@Original_Grd"
            param.DbType = Global.System.Data.DbType.String
            param.SourceColumn = "Grd"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@Original_UserLabel"
            param.DbType = Global.System.Data.DbType.String
            param.SourceColumn = "UserLabel"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@Original_GrdLayout"
            param.DbType = Global.System.Data.DbType.String
            param.SourceColumn = "GrdLayout"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.DeleteCommand.Parameters.Add(param)
            Me._adapter.InsertCommand = New Global.System.Data.SQLite.SQLiteCommand()
            Me._adapter.InsertCommand.Connection = Me.Connection
            Me._adapter.InsertCommand.CommandText = "INSERT INTO [sysGrdLyt] ([GLID], [Frm], [Grd], [UserLabel], [GrdLayout]) VALUES ("& _ 
                "@GLID, @Frm, @Grd, @UserLabel, @GrdLayout)"
            Me._adapter.InsertCommand.CommandType = Global.System.Data.CommandType.Text
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@GLID"
            param.DbType = Global.System.Data.DbType.Int64
            param.DbType = Global.System.Data.DbType.Int64
            param.SourceColumn = "GLID"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@Frm"
            param.DbType = Global.System.Data.DbType.String
            param.SourceColumn = "Frm"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@Grd"
            param.DbType = Global.System.Data.DbType.String
            param.SourceColumn = "Grd"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@UserLabel"
            param.DbType = Global.System.Data.DbType.String
            param.SourceColumn = "UserLabel"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@GrdLayout"
            param.DbType = Global.System.Data.DbType.String
            param.SourceColumn = "GrdLayout"
            Me._adapter.InsertCommand.Parameters.Add(param)
            Me._adapter.UpdateCommand = New Global.System.Data.SQLite.SQLiteCommand()
            Me._adapter.UpdateCommand.Connection = Me.Connection
            Me._adapter.UpdateCommand.CommandText = "UPDATE [sysGrdLyt] SET [GLID] = @GLID, [Frm] = @Frm, [Grd] = @Grd, [UserLabel] = "& _ 
                "@UserLabel, [GrdLayout] = @GrdLayout WHERE (([GLID] = @Original_GLID) AND ([Frm]"& _ 
                " = @Original_Frm) AND ([Grd] = @Original_Grd) AND ([UserLabel] = @Original_UserL"& _ 
                "abel) AND ([GrdLayout] = @Original_GrdLayout))"
            Me._adapter.UpdateCommand.CommandType = Global.System.Data.CommandType.Text
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@GLID"
            param.DbType = Global.System.Data.DbType.Int64
            param.DbType = Global.System.Data.DbType.Int64
            param.SourceColumn = "GLID"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@Frm"
            param.DbType = Global.System.Data.DbType.String
            param.SourceColumn = "Frm"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@Grd"
            param.DbType = Global.System.Data.DbType.String
            param.SourceColumn = "Grd"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@UserLabel"
            param.DbType = Global.System.Data.DbType.String
            param.SourceColumn = "UserLabel"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@GrdLayout"
            param.DbType = Global.System.Data.DbType.String
            param.SourceColumn = "GrdLayout"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@Original_GLID"
            param.DbType = Global.System.Data.DbType.Int64
            param.DbType = Global.System.Data.DbType.Int64
            param.SourceColumn = "GLID"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@Original_Frm"
            param.DbType = Global.System.Data.DbType.String
            param.SourceColumn = "Frm"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@Original_Grd"
            param.DbType = Global.System.Data.DbType.String
            param.SourceColumn = "Grd"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@Original_UserLabel"
            param.DbType = Global.System.Data.DbType.String
            param.SourceColumn = "UserLabel"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@Original_GrdLayout"
            param.DbType = Global.System.Data.DbType.String
            param.SourceColumn = "GrdLayout"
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
        Private Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SQLite.SQLiteCommand(1) {}
            Me._commandCollection(0) = New Global.System.Data.SQLite.SQLiteCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT        sysGrdLyt.*"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"FROM            sysGrdLyt"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1) = New Global.System.Data.SQLite.SQLiteCommand()
            Me._commandCollection(1).Connection = Me.Connection
            Me._commandCollection(1).CommandText = "SELECT        GLID, Frm, Grd, UserLabel, GrdLayout"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"FROM       "& _ 
                "     sysGrdLyt"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"WHERE        (Frm = @xFrm) AND (Grd = @xGrd)"
            Me._commandCollection(1).CommandType = Global.System.Data.CommandType.Text
            Dim param As Global.System.Data.SQLite.SQLiteParameter = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@xFrm"
            param.DbType = Global.System.Data.DbType.String
            param.Size = 50
            param.SourceColumn = "Frm"
            Me._commandCollection(1).Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@xGrd"
            param.DbType = Global.System.Data.DbType.String
            param.Size = 50
            param.SourceColumn = "Grd"
            Me._commandCollection(1).Parameters.Add(param)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, true)>  _
        Public Overloads Overridable Function Fill(ByVal dataTable As dsGrdLyt.sysGrdLytDataTable) As Integer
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
        Public Overloads Overridable Function GetData() As dsGrdLyt.sysGrdLytDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Dim dataTable As dsGrdLyt.sysGrdLytDataTable = New dsGrdLyt.sysGrdLytDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, false)>  _
        Public Overloads Overridable Function FillByP(ByVal dataTable As dsGrdLyt.sysGrdLytDataTable, ByVal xFrm As String, ByVal xGrd As String) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(1)
            If (xFrm Is Nothing) Then
                Throw New Global.System.ArgumentNullException("xFrm")
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(xFrm,String)
            End If
            If (xGrd Is Nothing) Then
                Throw New Global.System.ArgumentNullException("xGrd")
            Else
                Me.Adapter.SelectCommand.Parameters(1).Value = CType(xGrd,String)
            End If
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], false)>  _
        Public Overloads Overridable Function GetDataByP(ByVal xFrm As String, ByVal xGrd As String) As dsGrdLyt.sysGrdLytDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(1)
            If (xFrm Is Nothing) Then
                Throw New Global.System.ArgumentNullException("xFrm")
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(xFrm,String)
            End If
            If (xGrd Is Nothing) Then
                Throw New Global.System.ArgumentNullException("xGrd")
            Else
                Me.Adapter.SelectCommand.Parameters(1).Value = CType(xGrd,String)
            End If
            Dim dataTable As dsGrdLyt.sysGrdLytDataTable = New dsGrdLyt.sysGrdLytDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataTable As dsGrdLyt.sysGrdLytDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataSet As dsGrdLyt) As Integer
            Return Me.Adapter.Update(dataSet, "sysGrdLyt")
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
        Public Overloads Overridable Function Delete(ByVal Original_GLID As Long, ByVal Original_Frm As String, ByVal Original_Grd As String, ByVal Original_UserLabel As String, ByVal Original_GrdLayout As String) As Integer
            Me.Adapter.DeleteCommand.Parameters(0).Value = CType(Original_GLID,Long)
            If (Original_Frm Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_Frm")
            Else
                Me.Adapter.DeleteCommand.Parameters(1).Value = CType(Original_Frm,String)
            End If
            If (Original_Grd Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_Grd")
            Else
                Me.Adapter.DeleteCommand.Parameters(2).Value = CType(Original_Grd,String)
            End If
            If (Original_UserLabel Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_UserLabel")
            Else
                Me.Adapter.DeleteCommand.Parameters(3).Value = CType(Original_UserLabel,String)
            End If
            If (Original_GrdLayout Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_GrdLayout")
            Else
                Me.Adapter.DeleteCommand.Parameters(4).Value = CType(Original_GrdLayout,String)
            End If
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
        Public Overloads Overridable Function Insert(ByVal GLID As Long, ByVal Frm As String, ByVal Grd As String, ByVal UserLabel As String, ByVal GrdLayout As String) As Integer
            Me.Adapter.InsertCommand.Parameters(0).Value = CType(GLID,Long)
            If (Frm Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Frm")
            Else
                Me.Adapter.InsertCommand.Parameters(1).Value = CType(Frm,String)
            End If
            If (Grd Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Grd")
            Else
                Me.Adapter.InsertCommand.Parameters(2).Value = CType(Grd,String)
            End If
            If (UserLabel Is Nothing) Then
                Throw New Global.System.ArgumentNullException("UserLabel")
            Else
                Me.Adapter.InsertCommand.Parameters(3).Value = CType(UserLabel,String)
            End If
            If (GrdLayout Is Nothing) Then
                Throw New Global.System.ArgumentNullException("GrdLayout")
            Else
                Me.Adapter.InsertCommand.Parameters(4).Value = CType(GrdLayout,String)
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
        Public Overloads Overridable Function Update(ByVal GLID As Long, ByVal Frm As String, ByVal Grd As String, ByVal UserLabel As String, ByVal GrdLayout As String, ByVal Original_GLID As Long, ByVal Original_Frm As String, ByVal Original_Grd As String, ByVal Original_UserLabel As String, ByVal Original_GrdLayout As String) As Integer
            Me.Adapter.UpdateCommand.Parameters(0).Value = CType(GLID,Long)
            If (Frm Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Frm")
            Else
                Me.Adapter.UpdateCommand.Parameters(1).Value = CType(Frm,String)
            End If
            If (Grd Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Grd")
            Else
                Me.Adapter.UpdateCommand.Parameters(2).Value = CType(Grd,String)
            End If
            If (UserLabel Is Nothing) Then
                Throw New Global.System.ArgumentNullException("UserLabel")
            Else
                Me.Adapter.UpdateCommand.Parameters(3).Value = CType(UserLabel,String)
            End If
            If (GrdLayout Is Nothing) Then
                Throw New Global.System.ArgumentNullException("GrdLayout")
            Else
                Me.Adapter.UpdateCommand.Parameters(4).Value = CType(GrdLayout,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(5).Value = CType(Original_GLID,Long)
            If (Original_Frm Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_Frm")
            Else
                Me.Adapter.UpdateCommand.Parameters(6).Value = CType(Original_Frm,String)
            End If
            If (Original_Grd Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_Grd")
            Else
                Me.Adapter.UpdateCommand.Parameters(7).Value = CType(Original_Grd,String)
            End If
            If (Original_UserLabel Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_UserLabel")
            Else
                Me.Adapter.UpdateCommand.Parameters(8).Value = CType(Original_UserLabel,String)
            End If
            If (Original_GrdLayout Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_GrdLayout")
            Else
                Me.Adapter.UpdateCommand.Parameters(9).Value = CType(Original_GrdLayout,String)
            End If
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
        Public Overloads Overridable Function Update(ByVal Frm As String, ByVal Grd As String, ByVal UserLabel As String, ByVal GrdLayout As String, ByVal Original_GLID As Long, ByVal Original_Frm As String, ByVal Original_Grd As String, ByVal Original_UserLabel As String, ByVal Original_GrdLayout As String) As Integer
            Return Me.Update(Original_GLID, Frm, Grd, UserLabel, GrdLayout, Original_GLID, Original_Frm, Original_Grd, Original_UserLabel, Original_GrdLayout)
        End Function
    End Class
    
End Namespace
