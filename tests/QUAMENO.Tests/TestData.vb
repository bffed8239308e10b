Imports System.IO

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Makes a fresh data file from src/QUAMENO.sql and points the program at it the way the start
''' does (registry value DB, agreement accepted, Sw.cnnO opened).
''' </summary>
Friend Module TestData

    ''' <summary>The program's default form instances (My.Forms), which its forms refresh each other through.</summary>
    Friend ReadOnly Property Forms As Global.QUAMENO.My.MyProject.MyForms
        Get
            Return Global.QUAMENO.My.MyProject.Forms
        End Get
    End Property

    ReadOnly xUIErrors As New List(Of Exception)
    Dim xHooked As Boolean

    ''' <summary>
    ''' Without Application.Run, Mono leaves a closed message box as the thread's main form, and a
    ''' drop-down created later fails on it; that one error is passed over. Any other error of the
    ''' UI thread fails the next test (Mono would otherwise end the process on it).
    ''' </summary>
    Private Sub HookUIErrors()
        If xHooked Then Assert.Empty(xUIErrors) : Exit Sub
        xHooked = True
        AddHandler Application.ThreadException, Sub(s, e)
                                                     Dim xOd = TryCast(e.Exception, ObjectDisposedException)
                                                     If xOd Is Nothing OrElse Not xOd.ObjectName.EndsWith("MessageBoxForm") Then xUIErrors.Add(e.Exception)
                                                 End Sub
    End Sub

    Public Function NewDataFile() As String
        HookUIErrors()
        For Each xF As Form In Application.OpenForms.Cast(Of Form).ToList
            xF.Dispose()
        Next
        Pump()
        ' The last test's drawing objects are finalized here, not while the next one draws.
        GC.Collect()
        GC.WaitForPendingFinalizers()
        Dim xFile As String = Path.Combine(Path.GetTempPath(), "quameno-tests", Guid.NewGuid.ToString("N"), "Test.quameno")
        Directory.CreateDirectory(Path.GetDirectoryName(xFile))
        Using xCnn As New SQLite.SQLiteConnection("data source=" & xFile)
            xCnn.Open()
            Using xCmd As New SQLite.SQLiteCommand(File.ReadAllText(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "QUAMENO.sql")), xCnn)
                xCmd.ExecuteNonQuery()
            End Using
        End Using
        Business.ChangeRegistryDB(xFile)
        Business.MakeLicenseAgree()
        If Sw.cnnO IsNot Nothing Then Sw.cnnO.Close()
        Assert.True(Sw.SwMain())
        DevExpress.XtraEditors.XtraMessageBox.Shown.Clear()
        DevExpress.XtraEditors.XtraMessageBox.Answers.Clear()
        Return xFile
    End Function

    ''' <summary>
    ''' A fresh data file past first setup, and the main window started on it (its registration
    ''' dialog closed), ready for its menus.
    ''' </summary>
    Public Function OpenMain() As fMain
        NewDataFile()
        Sw.ExecSql("UPDATE sysPref SET FirstSetup=1 WHERE PrefID=1")
        WithDialogs(Sub(f) f.Close(), Sub() Forms.fMain.Show())
        Pump()
        Return Forms.fMain
    End Function

    Public Function Scalar(ByVal sql As String) As Object
        Return Sw.ExecSqlDT(sql).Rows(0)(0)
    End Function

    ''' <summary>
    ''' Runs body; every modal form it opens meanwhile is handed to onDialog (which closes it).
    ''' </summary>
    Public Sub WithDialogs(ByVal onDialog As Action(Of Form), ByVal body As Action)
        Dim xTimer As New Timer With {.Interval = 100}
        AddHandler xTimer.Tick, Sub()
                                    For Each xF As Form In Application.OpenForms
                                        If xF.Modal AndAlso xF.Visible Then onDialog(xF) : Exit For
                                    Next
                                End Sub
        xTimer.Start()
        Try
            body()
        Finally
            xTimer.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Answers an open or save file dialog (the window Mono shows for it) with a file name.
    ''' </summary>
    Public Sub AnswerFileDialog(ByVal f As Form, ByVal fileName As String)
        Dim xControls As New List(Of Control)
        Dim xAdd As Action(Of Control) = Sub(c)
                                              xControls.Add(c)
                                              For Each xC As Control In c.Controls
                                                  xAdd(xC)
                                              Next
                                          End Sub
        xAdd(f)
        xControls.OfType(Of ComboBox).First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = fileName
        xControls.OfType(Of Button).First(Function(b) b.Text.Replace("&", "") = "Open" Or b.Text.Replace("&", "") = "Save").PerformClick()
    End Sub

    Public Sub Pump()
        For i As Integer = 1 To 5
            Application.DoEvents()
        Next
    End Sub
End Module
