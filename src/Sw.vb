' Provides shared helpers for a WinForms desktop application built on DevExpress editors and grids
' over one SQLite data file. At startup SwMain calls GetCnnReg, which reads the data-file path
' from the registry, falls back to OpenNewFile's dialog when that file is missing, and opens the
' shared connection cnnO. The query helpers (Dlookup and its siblings, ExecSql, ExecSqlScalar,
' ExecSqlDT, SwCmd, the lookup fillers and the grid-layout store) all run on that connection, so
' it must be open before any of them is called. Other helpers format grids, editors and dates from
' the sysPref table, open forms as children of fMain, convert loose values with a zero or empty
' fallback, and keep each form's position and size in the registry.
Imports System.Data.Common
Imports System.Text
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors.Repository

Module Sw
    ''' <summary>
    ''' SwMain takes the registry path (GetCnnReg) only when this is 2; any other value goes to
    ''' GetCnn.
    ''' </summary>
    Public cnnType As Integer = 2 '0 - Access, 1 - SQLServer, 2 - SQLite
    Public UTable As String = "sysUser"
    Public MsPath As String
    ''' <summary>
    ''' Shared by every query helper in this module; GetCnnReg creates it with a "data
    ''' source=&lt;path&gt;" string, and SwBackup and ChangeAppTitle parse that exact form back into
    ''' a file path.
    ''' </summary>
    Public cnnO As SQLite.SQLiteConnection
    Public CurUserName As String
    Public CurUserID As Long
    Public CurUserNick As String
    ''' <summary>
    ''' Set to the timestamped copy's path before FileCopy runs, so it already holds the new name
    ''' even when the copy then fails.
    ''' </summary>
    Public BkpFile As String

    Public Function AppPath() As String
        ' The trailing separator lets callers append a bare file name directly, so a program in
        ' C:\App gives "C:\App\" and "C:\App\" & "x.txt" is a full path.
        Return System.IO.Path.GetDirectoryName(Application.ExecutablePath) + System.IO.Path.DirectorySeparatorChar
    End Function

    ''' <summary>
    ''' Walks a container's Controls and recurses into group boxes and tab controls and pages.
    ''' Passing True makes editors read-only, disables buttons and checked lists and stops grid
    ''' editing; passing False re-enables only buttons and checked lists, leaving editors and grids
    ''' as they are.
    ''' </summary>
    Friend Sub Inv_ReadOnly(ByVal xMainObj As Object, ByVal xStatus As Boolean)
        For Each msGBC As Object In xMainObj.Controls
            Debug.Print(msGBC.name)
            ' Controls are matched on their runtime type's simple name as text, so a subclass with
            ' a different class name falls through every Case; the members used below are resolved
            ' late because msGBC is Object.
            Select Case msGBC.GetType().Name
                Case "GroupControl", "XtraTabControl", "XtraTabPage"
                    Inv_ReadOnly(msGBC, xStatus)
                Case "SwLookUpEditControl", "MemoEdit", "DateEdit", "CheckEdit", "SwTextEdit", "TextEdit", "PopupContainerEdit", "GridLookUpEdit"
                    If xStatus Then
                        msGBC.Properties.ReadOnly = xStatus
                        ' The read-only background is copied from the normal one so locked editors
                        ' keep their usual colour instead of the greyed read-only look.
                        msGBC.Properties.AppearanceReadOnly.BackColor = msGBC.Properties.Appearance.BackColor
                    End If
                Case "SimpleButton", "CheckedListBoxControl"
                    msGBC.enabled = Not xStatus
                ' Labels get a Case of their own so they are matched and left unchanged.
                Case "Label", "LabelControl"

                Case "GridControl"
                    If xStatus Then
                        For Each msGVZ As GridView In CType(msGBC, GridControl).Views
                            msGVZ.OptionsBehavior.Editable = False
                        Next
                    End If
            End Select
        Next
    End Sub

    Function GetCnn() As Boolean
    End Function

    Private Function CheckUserSettings() As Boolean
    End Function

    Public Function ChangeConfig(DbFileName As String, DbFileLocation As String)
        Try
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Loops until the registry names a file that exists. The "DB" value is read first through
    ''' SwRegistry and then through My.Computer.Registry; if both are empty it returns False without
    ''' showing a dialog. Any exception, including a failed Open, also returns False.
    ''' </summary>
    Public Function GetCnnReg() As Boolean
        Try
            Dim cnn As String
            Dim msFile As String

            Do While True
                msFile = GetRegValue("DB")
                If msFile.Equals("") Then
                    msFile = GetRegValue2("DB")
                    If msFile.Equals("") Then
                        Return False
                    End If
                End If

                ' After OpenNewFile succeeds the loop reads the registry again, so it relies on
                ' ChangeDataFile having stored the chosen file there; otherwise the same missing
                ' path is reported again.
                If System.IO.File.Exists(msFile) Then Exit Do

                SwMsgE(msFile & " file does not exist!")
                ' Cancelling the dialog stops the whole application at once with End instead of
                ' returning to the caller.
                If Not OpenNewFile() Then End
            Loop


            cnn = "data source=" & msFile
            cnnO = New SQLite.SQLiteConnection(cnn)
            cnnO.Open()
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Shows an open-file dialog for the data-file extension until the user picks a file that
    ''' exists or cancels, and returns False on cancel. The chosen file is tested with
    ''' fMain.TestConnection and then passed to ChangeDataFile, whose result is returned.
    ''' </summary>
    Public Function OpenNewFile() As Boolean
        Try
            Dim cFile As New OpenFileDialog
            cFile.Filter = "QUAMENO Data Files (*.quameno)|*.quameno"
            cFile.FilterIndex = 1
            cFile.RestoreDirectory = True
            Do While True

                If cFile.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    If cFile.FileName.Equals("") Then
                        SwMsgE("Please select File")
                    Else
                        If Not System.IO.File.Exists(cFile.FileName) Then
                            SwMsgE("File not exists!")
                        Else
                            Exit Do
                        End If
                    End If

                Else
                    Return False
                End If
            Loop

            Dim cnn As String

            cnn = "data source=" & cFile.FileName
            ' When the test fails no branch returns, so the function ends with the Boolean default
            ' of False.
            If fMain.TestConnection(cnn) Then
                If ChangeDataFile(cFile.FileName, cFile.SafeFileName) Then
                    Return True
                Else
                    Return False
                End If
            End If

        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Passes the new path to Business.ChangeRegistryDB; if that reports failure the user is told
    ''' and the application ends with End, so a False result here comes only from an exception.
    ''' </summary>
    Private Function ChangeDataFile(newFile As String, newFileName As String) As Boolean
        Try
            Dim xDrv As String
            xDrv = System.IO.Path.GetDirectoryName(newFile) & "\"
            If Not Business.ChangeRegistryDB(newFile) Then
                SwMsgE("An error has occured while trying to establish a new connection. Application will be terminated!")
                End
            Else
                Return True
            End If

        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Returns False as soon as the chosen connection routine fails, so callers can stop startup
    ''' before any query runs on cnnO.
    ''' </summary>
    Public Function SwMain() As Boolean
        If cnnType = 2 Then
            If Not GetCnnReg() Then
                Return False
            End If
        Else
            If Not GetCnn() Then
                Return False
            End If
        End If
        Return True
    End Function

    ''' <summary>
    ''' Copies the open data file next to itself with a 14-digit yyyyMMddHHmmss stamp inserted
    ''' before the extension, and returns True once the copy is made.
    ''' </summary>
    Public Function SwBackup() As Boolean
        Try

            ' When cnnO was never created, reading ConnectionString throws; the Catch then shows
            ' the backup message and returns False.
            If cnnO.ConnectionString.Equals("") Then Return False
            ' Removing the "data source=" prefix built by GetCnnReg leaves the bare file path.
            Dim origFile As String = cnnO.ConnectionString.Replace("data source=", "")
            If Not System.IO.File.Exists(origFile) Then Return False

            '' QUAMENO.quameno --> QUAMENO20120131233942.quameno
            Dim fName As String = String.Format("{0:yyyyMMddHHmmss}", Date.Now)

            ' String.Replace is case-sensitive and replaces every occurrence of ".quameno" in the
            ' path, not only the extension at the end.
            BkpFile = origFile.Replace(".quameno", fName & ".quameno")
            FileCopy(origFile, BkpFile)
            Return True

        Catch ex As Exception
            SwMsgE("System can't backup data file!!")
            Return False
        End Try
    End Function

    ''' <summary>
    ''' The three message helpers share one caption and differ only in the icon; in WinForms Warning
    ''' and Exclamation have the same value, so SwMsgC and SwMsgE look the same.
    ''' </summary>
    Public Sub SwMsgC(ByVal m As String)
        XtraMessageBox.Show(m, "Visual Money Manager", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Warning)
    End Sub

    Public Sub SwMsgE(ByVal m As String)
        XtraMessageBox.Show(m, "Visual Money Manager", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation)
    End Sub

    Public Sub SwMsgI(ByVal m As String)
        XtraMessageBox.Show(m, "Visual Money Manager", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information)
    End Sub

    ''' <summary>
    ''' Removes every item link from fMain's layout menu and then sets whether the menu is enabled;
    ''' called without an argument it leaves the menu empty and disabled.
    ''' </summary>
    Public Sub MasterMenuUpdate(Optional ByVal xEnabled As Boolean = False)
        With fMain.mnuLayout
            .ItemLinks.Clear()
        End With
        fMain.mnuLayout.Enabled = xEnabled
    End Sub

    Public Sub SwFormClosing(ByVal xBS As BindingSource, ByVal xFrm As Form)
        ' The second button (No) is the default, so pressing Enter leaves the form open.
        If DevExpress.XtraEditors.XtraMessageBox.Show("Are you sure?", "", Windows.Forms.MessageBoxButtons.YesNo, Windows.Forms.MessageBoxIcon.Question, System.Windows.Forms.MessageBoxDefaultButton.Button2) = System.Windows.Forms.DialogResult.No Then Exit Sub
        ' Errors are ignored from here on, so a failing CancelEdit still lets the form close.
        On Error Resume Next
        xBS.CancelEdit()
        xFrm.Close()
    End Sub

    ''' <summary>
    ''' Checks that the named control's trimmed text is not empty. On an empty field it shows the
    ''' message and exits, which returns the Boolean default False; the control is given focus only
    ''' when it is looked up on the form, not inside a panel.
    ''' </summary>
    Public Function SwFFC(ByVal frm As Form, ByVal ctrl As String, ByVal cLbl As String, Optional ByVal x As Panel = Nothing) As Boolean
        'FFC-FocusForCheck
        If Not x Is Nothing Then
            If x.Controls(ctrl).Text.Trim.Equals("") Then
                ' cLbl is appended straight after "Please Type!", so the caller's label supplies
                ' any spacing.
                SwMsgE(" Please Type!" & cLbl)
                Exit Function
            End If
        Else
            If frm.Controls(ctrl).Text.Trim() = "" Then
                SwMsgE(" Please Type!" & cLbl)
                frm.Controls(ctrl).Focus()
                Exit Function
            End If
        End If

        Return True
    End Function

    ''' <summary>
    ''' Compares each open form's Name with the given string; when none matches the loop ends and
    ''' the Boolean default False is returned.
    ''' </summary>
    Public Function isLoaded(ByVal xFrmName As String) As Boolean
        Dim frm As Object
        For Each frm In My.Application.OpenForms
            If frm.Name = xFrmName Then
                Return True
            End If
        Next
    End Function

    ''' <summary>
    ''' Closes every open form with the given name and opens a new instance of the class with that
    ''' same name, so the string must be both the form's Name and its class name under the namespace
    ''' prefix LFDB adds.
    ''' </summary>
    Public Sub SwOpenerRefresh(ByVal xFrm As String)
        Dim xF As Form
checkAgain:
        For Each xF In My.Application.OpenForms
            If xF.Name = xFrm Then
                xF.Close()
                ' Closing a form changes OpenForms while it is being enumerated, so the scan
                ' starts over after each close until no form with that name is left.
                GoTo checkAgain
            End If
        Next

        Dim xo As New Form
        xo = LFDB(xFrm)
        xo.MdiParent = fMain
        xo.Show()
    End Sub

    ''' <summary>
    ''' sqlite_sequence holds the last AUTOINCREMENT value handed out for each table, so this
    ''' returns the highest id issued so far for xTbl, which is the new row's id right after an
    ''' insert.
    ''' </summary>
    Public Function SwTblID(ByVal xTbl As String) As Long
        Using xCmd As SQLite.SQLiteCommand = SwCmd("Select seq from sqlite_sequence where name=@p0", xTbl)
            Return CType(xCmd.ExecuteScalar().ToString, Long)
        End Using
    End Function

    ''' <summary>
    ''' Builds "SELECT fName from tName" plus " where tWhere" when a condition is given and returns
    ''' the first column of the first row; for example ("F_DateSeparator", "sysPref") runs "SELECT
    ''' F_DateSeparator from sysPref". tWhere is raw SQL text, so callers write and quote its values
    ''' themselves.
    ''' </summary>
    Public Function Dlookup(ByVal fName As String, ByVal tName As String, Optional ByVal tWhere As String = "") As String
        Dlookup = ""
        Dim sql As String = "SELECT " & fName & " from " & tName
        If Not tWhere = "" Then
            sql += " where " & tWhere
        End If
        ' ExecSqlScalar returns "" when the query throws, so that case reaches NZ the same way as
        ' a query result would.
        Dlookup = NZ(ExecSqlScalar(sql), "")
    End Function

    ''' <summary>
    ''' Same pattern as Dlookup with the field wrapped in max(), giving the largest value as text.
    ''' </summary>
    Public Function DMax(ByVal fName As String, ByVal tName As String, Optional ByVal tWhere As String = "") As String
        DMax = ""
        Dim sql As String = "SELECT max(" & fName & ") from " & tName
        If Not tWhere = "" Then
            sql += " where " & tWhere
        End If
        DMax = NZ(ExecSqlScalar(sql), "")
    End Function

    ''' <summary>
    ''' Same pattern with count(fName); because count() counts only non-null values, passing a
    ''' column name skips rows where it is NULL, while "*" counts all rows.
    ''' </summary>
    Public Function Dcount(ByVal fName As String, ByVal tName As String, Optional ByVal tWhere As String = "") As Integer
        Dcount = 0
        Dim sql As String = "SELECT count(" & fName & ") from " & tName
        If Not tWhere = "" Then
            sql += " where " & tWhere
        End If
        ' The scalar is turned into a string before NZ, and the result is converted to Integer
        ' when assigned.
        Dcount = NZ(ExecSqlScalar(sql).ToString, 0)
    End Function

    ''' <summary>
    ''' Same pattern with sum(); SQLite returns NULL for a sum over no rows, and the result is
    ''' converted to Decimal when assigned.
    ''' </summary>
    Public Function Dsum(ByVal fName As String, ByVal tName As String, Optional ByVal tWhere As String = "") As Decimal
        Dsum = 0
        Dim sql As String = "SELECT sum(" & fName & ") from " & tName
        If Not tWhere = "" Then
            sql += " where " & tWhere
        End If
        Dsum = NZ(ExecSqlScalar(sql).ToString, 0)
    End Function

    ''' <summary>
    ''' ForceInitialize makes the grid create its view before the new-item row is focused, and
    ''' ShowEditor then opens the editor in xCol so the user can type straight away.
    ''' </summary>
    Public Sub SetFocusToNewItemRow(ByVal xGrd As GridControl, ByVal xGV As GridView, ByVal xCol As GridColumn)
        xGrd.ForceInitialize()
        xGV.FocusedRowHandle = GridControl.NewItemRowHandle
        xGV.FocusedColumn = xCol
        xGV.ShowEditor()
    End Sub

    ''' <summary>
    ''' Sets up the grid's built-in navigator and row look. Navigator icons are taken by position
    ''' from iCol: 0 end edit, 1 edit, 3 remove, 4 cancel, 5 append, so the collection needs at
    ''' least six images in that order. With RO set the edit buttons are hidden, editing, adding and
    ''' deleting are turned off and the new-item row is removed; otherwise a new-item row is shown
    ''' at the bottom.
    ''' </summary>
    Public Sub SwFormatGrid(ByVal grd As GridControl, ByVal grdV As GridView, ByVal iCol As DevExpress.Utils.ImageCollection, Optional ByVal RO As Boolean = False)
        grd.UseEmbeddedNavigator = True
        With grd.EmbeddedNavigator
            .Visible = True
            .Buttons.NextPage.Visible = False
            .Buttons.PrevPage.Visible = False

            .Buttons.ImageList = iCol
            .Buttons.Append.ImageIndex = 5
            .Buttons.CancelEdit.ImageIndex = 4
            .Buttons.Edit.ImageIndex = 1
            .Buttons.Remove.ImageIndex = 3
            .Buttons.EndEdit.ImageIndex = 0

            .Buttons.Append.Visible = Not RO
            .Buttons.Remove.Visible = Not RO
            .Buttons.EndEdit.Visible = Not RO
            .Buttons.Edit.Visible = Not RO
            .Buttons.CancelEdit.Visible = Not RO

            ' {0} is the current record number and {1} the record count, giving text such as
            ' "Record: 3 / 40".
            .TextStringFormat = "Record: {0} / {1}"
        End With

        With grdV
            .Appearance.TopNewRow.BackColor = Color.LightYellow
            .OptionsView.ShowAutoFilterRow = True
            .OptionsView.EnableAppearanceEvenRow = True
            ' BestFitColumns sizes columns to their current contents, so columns filled after this
            ' call keep the widths set here.
            .BestFitColumns()
            If RO Then
                .OptionsBehavior.Editable = False
                .OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.False
                .OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.False
            End If

            If RO Then
                .OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.None
            Else
                .OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Bottom
            End If
        End With
    End Sub

    ''' <summary>
    ''' The type is looked up as "QUAMENO." plus the given name in this assembly. An unknown name
    ''' returns Nothing.
    ''' </summary>
    Public Function LFDB(ByVal objectName As String) As Object
        Dim retval As Object = Nothing
        Dim t As Type = System.Reflection.Assembly.GetExecutingAssembly.GetType("QUAMENO." & objectName)
        If Not t Is Nothing Then
            ' Activator.CreateInstance needs a public parameterless constructor and throws if the
            ' type has none.
            retval = Activator.CreateInstance(t)
        End If
        Return retval
    End Function

    ''' <summary>
    ''' Row-validation helper that marks a required column as missing. With the default itemID of
    ''' 999 the cell value is read from the view by field name, and both DBNull and an empty string
    ''' fail. Any other itemID reads that index from e.Row, and there only DBNull fails. On failure
    ''' e.Valid is set to False, the column error is shown and the Boolean default False is
    ''' returned.
    ''' </summary>
    Public Function SwGCC(ByVal field As String, ByVal fCaption As String, ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.ValidateRowEventArgs, Optional ByVal itemID As Integer = 999) As Boolean
        Dim msVal As String
        Dim msCol As GridColumn

        If itemID = 999 Then
            Dim msView As DevExpress.XtraGrid.Views.Base.ColumnView = sender
            msCol = msView.Columns(field)
            If Not IsDBNull(msView.GetRowCellValue(e.RowHandle, msCol)) Then
                ' The value is converted to String before the empty check, so a numeric 0 becomes
                ' "0" and passes.
                msVal = CType(msView.GetRowCellValue(e.RowHandle, msCol), String)
                If msVal = "" Then
                    e.Valid = False
                    msView.SetColumnError(msCol, fCaption & " field is required!")
                    Exit Function
                End If
            Else
                e.Valid = False
                msView.SetColumnError(msCol, fCaption & " field is required!")
                Exit Function
            End If
        Else
            If IsDBNull(e.Row.Item(itemID)) Then
                e.Valid = False
                Dim msView As DevExpress.XtraGrid.Views.Base.ColumnView = sender
                msCol = msView.Columns(field)
                msView.SetColumnError(msCol, fCaption & " field is required!")
                Exit Function
            End If
        End If

        Return True
    End Function

    ''' <summary>
    ''' Turns any value CDate accepts into yyyy-MM-dd text; Right("0" &amp; n, 2) pads single
    ''' digits, so month 3 gives "03" and day 12 stays "12". String input is parsed with the current
    ''' culture.
    ''' </summary>
    Public Function SqlTar(ByVal xTar As Object) As String
        Return Year(CDate(xTar)) & "-" & Right("0" & Month(CDate(xTar)), 2) & "-" & Right("0" & DatePart(DateInterval.Day, CDate(xTar)), 2)
    End Function

    ''' <summary>
    ''' Builds a lookup repository item, fills it through FillRepLookup, registers it in the grid's
    ''' RepositoryItems and assigns it to the column at index colInx. The item is named "Sw_" &amp;
    ''' grid name &amp; "_" &amp; value member and accepts a null value; its null text stays ""
    ''' unless xNullText is given.
    ''' </summary>
    Public Sub SwGrdCmb(ByVal grd As GridControl, ByVal grdV As GridView, ByVal colInx As Integer, ByVal sql As String, ByVal xValueMember As String, ByVal xDisplayMember As String, ByVal xDisplayMemberCaption As String, Optional ByVal VMVisible As Boolean = False, Optional ByVal xWidth As String = "", Optional ByVal xNullText As String = "")
        Dim rLU As New SwLookUpEdit
        rLU.Name = "Sw_" & grd.Name & "_" & xValueMember
        rLU.AllowNullInput = DevExpress.Utils.DefaultBoolean.True
        rLU.NullText = ""
        rLU.ValidateOnEnterKey = True
        rLU.TextEditStyle = Controls.TextEditStyles.Standard
        If Not xNullText.Equals("") Then
            rLU.NullText = xNullText
        End If
        FillRepLookup(rLU, sql, xValueMember, xDisplayMember, xDisplayMemberCaption, False, xWidth)
        grd.RepositoryItems.Add(rLU)
        grdV.Columns(colInx).ColumnEdit = rLU
    End Sub

    ''' <summary>
    ''' Runs sql on cnnO and binds the first result table, through a DataView, to the repository
    ''' lookup. xDisplayMember and xDisplayMemberCaption are parallel comma lists: "Code,Name" with
    ''' captions "Code,Account Name" displays Code and adds two popup columns. The caption list
    ''' needs at least as many items as the field list. Columns are added to whatever the collection
    ''' already holds, and the value member gets no column of its own here.
    ''' </summary>
    Public Sub FillRepLookup(ByVal xLookUp As RepositoryItemLookUpEdit, ByVal sql As String, ByVal xValueMember As String, ByVal xDisplayMember As String, ByVal xDisplayMemberCaption As String, Optional ByVal VMVisible As Boolean = False, Optional ByVal xWidth As String = "")
        Dim da = New SQLite.SQLiteDataAdapter(sql, cnnO)
        Dim ds As New System.Data.DataSet()
        da.Fill(ds)
        Dim dm = New System.Data.DataViewManager(ds)
        Dim dv As DataView
        dv = dm.CreateDataView(ds.Tables(0))

        xLookUp.DataSource = dv
        xLookUp.ValueMember = xValueMember

        If xDisplayMember.IndexOf(",") = -1 Then
            xLookUp.DisplayMember = xDisplayMember
        Else
            ' With several fields the first one is what the editor shows once a row is chosen; the
            ' others appear only as popup columns.
            xLookUp.DisplayMember = xDisplayMember.Split(",")(0)
        End If

        Dim msCols As LookUpColumnInfoCollection = xLookUp.Columns

        For i As Integer = 0 To xDisplayMember.Split(",").Length - 1
            msCols.Add(New LookUpColumnInfo(xDisplayMember.Split(",")(i), xDisplayMemberCaption.Split(",")(i), 0))
        Next

        If Not xWidth.Equals("") Then
            For i As Integer = 0 To xWidth.Split(",").Length - 1
                ' Widths are matched to columns by position and converted from text when assigned,
                ' so "80,200" sets the first column to 80 and the second to 200.
                msCols(i).Width = xWidth.Split(",")(i)
            Next
        End If
    End Sub

    ''' <summary>
    ''' Returns 0 for anything IsNumeric rejects after trimming, including "", and for any
    ''' conversion error; a Nothing argument throws at ToString and is caught the same way. "12.5"
    ''' gives 12.5 under a culture that uses "." as the decimal point.
    ''' </summary>
    Public Function cDecX(ByVal Sayi As Object) As Decimal
        Try
            If Not IsNumeric(Sayi.ToString.Trim()) Then Return 0.0

            Return CType(Sayi, Decimal)
        Catch ex As Exception
            Return 0.0
        End Try
    End Function

    ''' <summary>
    ''' Convert.ToString gives "" for both Nothing and DBNull, so callers can treat missing database
    ''' values as empty text.
    ''' </summary>
    Public Function cStrX(ByVal Deger As Object) As String
        Try
            Return Convert.ToString(Deger)
        Catch ex As Exception
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' Like cDecX but converting to Integer, where VB rounds halves to the even number: "2.5" gives
    ''' 2 and "3.5" gives 4; a value outside the Integer range throws and yields 0.
    ''' </summary>
    Public Function cIntX(ByVal Sayi As Object) As Integer
        Try
            If Not IsNumeric(Sayi.ToString.Trim().Trim()) Then Return 0.0

            Return CType(Sayi, Integer)
        Catch ex As Exception
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Fills a form-level lookup from sysCmbData rows keyed by the form's Name and the lookup's
    ''' Name, sorted by text. The lookup's direct Parent must be the form: inside a panel or tab
    ''' page TryCast gives Nothing and reading its Name throws.
    ''' </summary>
    Public Sub SwFillLookupHelper(ByVal xLookUp As SwLookUpEditControl)
        Dim msForm As Form = TryCast(xLookUp.Parent, Form)

        ' Single quotes in either name are doubled so the name stays inside its SQL string
        ' literal.
        Dim sql As String = "Select CmbValue,CmbText from sysCmbData where Frm='" & msForm.Name.Replace("'", "''") & "' and Cmb='" & xLookUp.Name.Replace("'", "''") & "' order by CmbText"

        SwFillLookup(xLookUp, sql, "CmbValue", "CmbText")
    End Sub

    ''' <summary>
    ''' Like FillRepLookup but for a standalone lookup editor, and it also adds the value member as
    ''' column 0, hidden unless VMVisible. Captions are the field names themselves. For display
    ''' "CmbText" the columns are [CmbValue, CmbText], so AutoSearchColumnIndex 1 searches the first
    ''' display field. Widths count from the value column, so the first width in xWidth applies to
    ''' it.
    ''' </summary>
    Public Sub SwFillLookup(ByVal xLookUp As SwLookUpEditControl, ByVal sql As String, ByVal xValueMember As String, ByVal xDisplayMember As String, Optional ByVal VMVisible As Boolean = False, Optional ByVal xWidth As String = "")
        Dim da = New SQLite.SQLiteDataAdapter(sql, cnnO)
        Dim ds As New System.Data.DataSet()
        da.Fill(ds)
        Dim dm = New System.Data.DataViewManager(ds)
        Dim dv As DataView
        dv = dm.CreateDataView(ds.Tables(0))

        xLookUp.Properties.DataSource = dv
        xLookUp.Properties.ValueMember = xValueMember

        If xDisplayMember.IndexOf(",") = -1 Then
            xLookUp.Properties.DisplayMember = xDisplayMember
        Else
            xLookUp.Properties.DisplayMember = xDisplayMember.Split(",")(0)
        End If

        Dim msCols As LookUpColumnInfoCollection = xLookUp.Properties.Columns
        msCols.Add(New LookUpColumnInfo(xValueMember, xValueMember, 0))

        For i As Integer = 0 To xDisplayMember.Split(",").Length - 1
            msCols.Add(New LookUpColumnInfo(xDisplayMember.Split(",")(i), xDisplayMember.Split(",")(i), 0))
        Next

        If Not xWidth.Equals("") Then
            For i As Integer = 0 To xWidth.Split(",").Length - 1
                msCols(i).Width = xWidth.Split(",")(i)
            Next
        End If

        ' Runs after the widths so a hidden value column keeps the width given, and is shown again
        ' only if VMVisible is True.
        msCols(0).Visible = VMVisible

        With xLookUp.Properties
            .ShowFooter = False
            .BestFit()
            .SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
            .AutoSearchColumnIndex = 1
            ' Unlike SwGrdCmb this editor does not accept a null value once the user has picked
            ' one.
            .AllowNullInput = DevExpress.Utils.DefaultBoolean.False
            .TextEditStyle = Controls.TextEditStyles.Standard
            .NullText = ""
            .ShowFooter = False
            .ShowHeader = False
            .ValidateOnEnterKey = True
        End With

    End Sub

    ''' <summary>
    ''' Copies each string column's MaxLength from the first table of the DataSet onto the
    ''' SwTextEdit whose Name equals the column name, looking first on the form itself and then on
    ''' the tab pages in xArrayList. A column with MaxLength 0 is skipped.
    ''' </summary>
    Public Sub SwFormDataFormat(ByVal xDs As Object, ByVal xFrm As Form, Optional ByVal xArrayList As ArrayList = Nothing)
        Dim ds As DataSet = CType(xDs, DataSet)
        Dim field As DataColumn

        For Each field In ds.Tables(0).Columns
            If field.DataType.Name = "String" Then
                If Not xFrm.Controls(field.ColumnName) Is Nothing Then
                    If TypeOf (xFrm.Controls(field.ColumnName)) Is SwTextEdit Then
                        If Not field.MaxLength = 0 Then
                            TryCast(xFrm.Controls(field.ColumnName), SwTextEdit).Properties.MaxLength = field.MaxLength
                        End If
                    End If
                Else
                    If Not xArrayList Is Nothing Then
                        For i As Integer = 0 To xArrayList.Count - 1
                            ' The first tab page holding a control of that name ends the search,
                            ' even when that control is not an SwTextEdit and nothing is set.
                            If Not TryCast(xArrayList(i), DevExpress.XtraTab.XtraTabPage).Controls(field.ColumnName) Is Nothing Then
                                If Not field.MaxLength = 0 AndAlso TypeOf (TryCast(xArrayList(i), DevExpress.XtraTab.XtraTabPage).Controls(field.ColumnName)) Is SwTextEdit Then
                                    TryCast(TryCast(xArrayList(i), DevExpress.XtraTab.XtraTabPage).Controls(field.ColumnName), SwTextEdit).Properties.MaxLength = field.MaxLength
                                End If
                                Exit For
                            End If
                        Next
                    End If
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Right-aligns a numeric editor and uses the same "n" format for display, editing and the
    ''' input mask; xDecimal is the digit count, so "" gives "n" (the culture's default decimals)
    ''' and "0" gives "n0" with no decimals. The editor is late-bound, so anything with these
    ''' Properties members works.
    ''' </summary>
    Public Sub SwEditorFormat_Num(ByVal xEditor As Object, Optional ByVal xDecimal As String = "")
        With xEditor.Properties
            .Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far

            .DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
            .EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
            .Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
            .Mask.EditMask = "n" & xDecimal

            .DisplayFormat.FormatString = "n" & xDecimal
            .EditFormat.FormatString = "n" & xDecimal
        End With
    End Sub

    ''' <summary>
    ''' Runs a statement that returns no rows; any exception is caught here, so the caller continues
    ''' either way.
    ''' </summary>
    Public Sub ExecSql(ByVal sql As String)
        Try
            Using SwC As New SQLite.SQLiteCommand(sql, cnnO)
                SwC.ExecuteNonQuery()
            End Using
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Returns the first column of the first row, or "" when the query throws.
    ''' </summary>
    Public Function ExecSqlScalar(ByVal sql As String) As Object
        Try
            Using SwC As New SQLite.SQLiteCommand(sql, cnnO)
                Return SwC.ExecuteScalar()
            End Using

        Catch ex As Exception
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' A command on cnnO whose values are bound to @p0, @p1, ... in order (Nothing is NULL).
    ''' </summary>
    Public Function SwCmd(ByVal sql As String, ByVal ParamArray vals() As Object) As SQLite.SQLiteCommand
        Dim c As New SQLite.SQLiteCommand(sql, cnnO)
        For i As Integer = 0 To vals.Length - 1
            ' Parameter names come from position only, so the SQL must use @p0, @p1, ... in the
            ' same order as the arguments; the caller owns the returned command and should dispose
            ' it, as SwTblID does with Using.
            c.Parameters.AddWithValue("@p" & i, If(vals(i) Is Nothing, DBNull.Value, vals(i)))
        Next
        Return c
    End Function

    ''' <summary>
    ''' Loads the whole result into a new DataTable and closes the reader before returning; on any
    ''' error it returns Nothing, so callers must check for it or rely on their own Try block, as
    ''' SwFormatDate does.
    ''' </summary>
    Public Function ExecSqlDT(ByVal sql As String) As DataTable
        Dim dt As DataTable
        Try
            Dim rdrO As SQLite.SQLiteDataReader = New SQLite.SQLiteCommand(sql, cnnO).ExecuteReader()
            dt = New DataTable
            dt.Load(rdrO)
            rdrO.Close()
            rdrO = Nothing
            Return dt
        Catch ex As Exception
            Return Nothing
        End Try
    End Function


    ''' <summary>
    ''' Reads a value under HKEY_USERS\.DEFAULT through SwRegistry; any exception gives "".
    ''' </summary>
    Public Function GetRegValue(ByVal xVal As String) As String
        Try
            Dim oReg As New SwRegistry
            Dim x As String
            x = oReg.ValueGet(Microsoft.Win32.RegistryHive.Users, ".DEFAULT\Software\QUAMENO\QUAMENO", xVal)

            Return x
        Catch ex As Exception
            Return ""
        End Try
    End Function

    Public Function SetRegValue(ByVal xVal As String, ByVal pVal As String) As Boolean
        Try
            Dim oReg As New SwRegistry
            Return oReg.ValueSet(Microsoft.Win32.RegistryHive.Users, ".DEFAULT\Software\QUAMENO\QUAMENO", xVal, pVal)
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Reads the same key path as GetRegValue through My.Computer.Registry, with "" as the default
    ''' when the value is missing.
    ''' </summary>
    Public Function GetRegValue2(ByVal xVal As String) As String
        Try
            Dim x As String
            x = My.Computer.Registry.GetValue("HKEY_USERS\.DEFAULT\Software\QUAMENO\QUAMENO", xVal, "")
            Return x
        Catch ex As Exception
            Return ""
        End Try
    End Function

    Public Function SetRegValue2(ByVal xVal As String, ByVal pVal As String) As Boolean
        Try
            My.Computer.Registry.SetValue("HKEY_USERS\.DEFAULT\Software\QUAMENO\QUAMENO", xVal, pVal)
            Dim msX As String = GetRegValue2(xVal)
            ' Reads the value back and returns True only if it matches what was written; on a
            ' mismatch the function ends with the Boolean default False.
            If msX.Equals(pVal) Then Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Shows the form as an MDI child of fMain, brings it forward and restores it if it is
    ''' minimized; any exception is caught inside.
    ''' </summary>
    Public Sub SwOpenFormWW(ByVal xFrm As Form)
        Try
            xFrm.MdiParent = fMain
            xFrm.Show()
            xFrm.Focus()
            If xFrm.WindowState = FormWindowState.Minimized Then xFrm.WindowState = FormWindowState.Normal
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Same steps as SwOpenFormWW with a wait dialog visible while the form loads; the Finally
    ''' closes the dialog whether or not Show succeeds.
    ''' </summary>
    Public Sub SwOpenForm(ByVal xFrm As Form)
        Dim msWD As New DevExpress.Utils.WaitDialogForm("Opening...", "Please wait..")
        Try
            xFrm.MdiParent = fMain
            xFrm.Show()
            xFrm.Focus()
            If xFrm.WindowState = FormWindowState.Minimized Then xFrm.WindowState = FormWindowState.Normal
        Catch ex As Exception
            msWD.Close()
        Finally
            msWD.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Positions and sizes the form by hand before showing it as an MDI child; StartPosition must
    ''' be Manual or Windows would move the form. The value returned is the form's Width read after
    ''' Show, not the argument.
    ''' </summary>
    Public Function SwOpenFormXY(ByVal xFrm As Form, ByVal xBoy As Long, ByVal xYukseklik As Long, ByVal xTop As Long, ByVal xLeft As Long) As Long
        xFrm.StartPosition = FormStartPosition.Manual
        xFrm.Left = xLeft
        xFrm.Top = xTop
        xFrm.Width = xBoy
        xFrm.Height = xYukseklik
        xFrm.MdiParent = fMain
        xFrm.Show()
        Return xFrm.Width
    End Function

    Public Function SwToday() As String
        Dim xDateSep As String = "."
        Dim msD As String

        ' The separator comes from sysPref.F_DateSeparator when it is not empty, else ".", so day
        ' 7 of month 4 gives "07.04." followed by the four-digit year.
        If Not Dlookup("F_DateSeparator", "sysPref", "").Equals("") Then xDateSep = Dlookup("F_DateSeparator", "sysPref", "")
        msD = Right("0" & Today.Day, 2) & xDateSep & Right("0" & Today.Month, 2) & xDateSep & Today.Year
        Return msD
    End Function

    ''' <summary>
    ''' Turns stored date text into display text using the preferences in sysPref. The first eight
    ''' characters must be year, month and day digits; anything after them is read as a time, either
    ''' with "am"/"pm" or as 24-hour "HH:mm" starting at index 9. An empty input returns "", and any
    ''' failure, such as a short string or an invalid date, returns the input unchanged.
    ''' </summary>
    Public Function SwFormatDate(ByVal x As String) As String
        Try
            If x.Equals("") Then Return ""
            Dim xFullDate As String
            Dim msDate As DateTime

            xFullDate = ""

            Dim xYear, xMonth, xDay, xHour, xMinute, xSecond, xAP As String

            xYear = x.Substring(0, 4)
            xMonth = x.Substring(4, 2)
            xDay = x.Substring(6, 2)

            xHour = ""
            xMinute = ""
            xAP = ""


            If x.Length > 8 Then
                ' For a suffix " 3:45 pm" the trimmed text is "3:45 pm": "pm" is found after index
                ' 0 and ":" is at index 1, so the hour is 3 + 12 = 15 and the minute "45". With a
                ' two-digit hour such as "11:30" the colon is at index 2 instead.
                Dim xT As String = x.Substring(8, x.Length - 8).Trim
                If xT.IndexOf("pm") > 0 Then
                    If xT.IndexOf(":") = 1 Then
                        xHour = CType(cIntX(xT.Substring(0, 1)) + 12, String)
                        xMinute = xT.Substring(2, 2)
                    ElseIf xT.IndexOf(":") = 2 Then
                        ' VB adds a numeric string and a number as numbers, so "11" + 12 gives 23
                        ' before the conversion back to text.
                        xHour = CType(xT.Substring(0, 2) + 12, String)
                        xMinute = xT.Substring(3, 2)
                    End If
                ElseIf xT.IndexOf("am") > 0 Then
                    If xT.IndexOf(":") = 1 Then
                        xHour = CType(cIntX(xT.Substring(0, 1)), String)
                        xMinute = xT.Substring(2, 2)
                    ElseIf xT.IndexOf(":") = 2 Then
                        xHour = xT.Substring(0, 2)
                        xMinute = xT.Substring(3, 2)
                    End If
                Else
                    ' Without am or pm the time is read at fixed positions, so it needs one
                    ' separator character after the date digits, as in "<date digits> 14:05".
                    xHour = x.Substring(9, 2)
                    xMinute = x.Substring(12, 2)
                End If
                ' A "12:xx pm" input yields hour 24, which is noon.
                If xHour = 24 Then xHour = 12
                ' Seconds are always 0, so any seconds in the input are dropped.
                Dim msDateX As DateTime = New Date(xYear, xMonth, xDay, xHour, xMinute, 0)
                msDate = msDateX
            Else
                Dim msDateX As DateTime = New Date(xYear, xMonth, xDay)
                msDate = msDateX
            End If

            ' These defaults apply when sysPref has no row or a field is empty or null. The strings
            ' must match the Case labels below exactly.
            Dim xDateFormat As String = "MM DD YY"
            Dim xDateRaw As String = "XX/XX/XX"
            Dim xDateSeparator As String = "."
            Dim xYearFormat As String = "4 Digit"
            Dim xTime_Pref As String = "12h (11:30 PM)"


            ' The columns map in order: F_DateOrder to xDateFormat, F_DateFormat to xDateRaw, then
            ' separator, year format and time preference; only the first row is used.
            Dim sql As String = "Select F_DateOrder,F_DateFormat,F_DateSeparator,F_YearFormat,F_Time from sysPref"
            Dim dt As DataTable

            dt = ExecSqlDT(sql)

            If dt.Rows.Count > 0 Then
                If Not dt.Rows(0).Item(0).ToString.Equals("") Then xDateFormat = dt.Rows(0).Item(0)
                If Not dt.Rows(0).Item(1).ToString.Equals("") Then xDateRaw = dt.Rows(0).Item(1)
                If Not dt.Rows(0).Item(2).ToString.Equals("") Then xDateSeparator = dt.Rows(0).Item(2)
                If Not dt.Rows(0).Item(3).ToString.Equals("") Then xYearFormat = dt.Rows(0).Item(3)
                If Not dt.Rows(0).Item(4).ToString.Equals("") Then xTime_Pref = dt.Rows(0).Item(4)
            End If


            Dim msFormat As String = ""

            ' A year format other than "4 Digit" selects the two-digit patterns. A date order or
            ' layout matching no Case leaves msFormat or xFullDate empty, so the result is then
            ' only the time or nothing.
            If xYearFormat = "4 Digit" Then
                Select Case xDateFormat
                    Case "MM DD YY"
                        msFormat = String.Format("{0:MM dd yyyy}", msDate)
                    Case "DD MM YY"
                        msFormat = String.Format("{0:dd MM yyyy}", msDate)
                    Case "YY MM DD"
                        msFormat = String.Format("{0:yyyy MM dd}", msDate)
                    Case "DD MMM YY"
                        msFormat = String.Format("{0:dd MMM yyyy}", msDate)
                End Select

                Select Case xDateRaw
                    Case "XX/XX/XX"
                        ' With the defaults the pattern "MM dd yyyy" has its spaces replaced by
                        ' ".", giving MM.dd.yyyy.
                        xFullDate = msFormat.Replace(" ", xDateSeparator)
                    Case "XX XX XX"
                        xFullDate = msFormat
                    Case "XXXXXX"
                        xFullDate = msFormat.Replace(" ", "")
                End Select
            Else
                Select Case xDateFormat
                    Case "MM DD YY"
                        msFormat = String.Format("{0:MM dd yy}", msDate)
                    Case "DD MM YY"
                        msFormat = String.Format("{0:dd MM yy}", msDate)
                    Case "YY MM DD"
                        msFormat = String.Format("{0:yy MM dd}", msDate)
                    Case "DD MMM YY"
                        msFormat = String.Format("{0:dd MMM yy}", msDate)
                End Select

                Select Case xDateRaw
                    Case "XX/XX/XX"
                        xFullDate = msFormat.Replace(" ", xDateSeparator)
                    Case "XX XX XX"
                        xFullDate = msFormat
                    Case "XXXXXX"
                        xFullDate = msFormat.Replace(" ", "")
                End Select

            End If
            ' A time is appended only when the input had one, in 12-hour "h:mm tt" with invariant
            ' AM/PM or in 24-hour "HH:mm", where ":" becomes the current culture's time separator.
            If Not xHour.Equals("") Then
                If xTime_Pref.Equals("12h (11:30 PM)") Then
                    xFullDate = xFullDate & " " & msDate.ToString("h:mm tt", Globalization.CultureInfo.InvariantCulture)
                Else
                    xFullDate = xFullDate & " " & msDate.ToString("HH:mm")
                End If
            End If
            ' Upper-casing turns month names from the "MMM" pattern into capitals, so the output
            ' does not depend on the case the culture gives them.
            Return xFullDate.ToUpper
        Catch exZ As Exception
            Return x
        End Try
    End Function

    ''' <summary>
    ''' Shows the exception's message on a new line under a fixed heading.
    ''' </summary>
    Public Function SwHata(ByVal ex As System.Exception)
        SwMsgE("Error occured!" & vbCrLf & ex.Message)
    End Function

    Public Sub ChangeAppTitle(ByVal x As System.Windows.Forms.Form)
        ' Any exception, including cnnO not having been created yet, falls back to the bare
        ' application title.
        Try
            If Not cnnO.ConnectionString.Equals("") Then
                Dim xDBstart As Integer
                ' The file name is taken after the last path separator with ".quameno" removed, so "data
                ' source=D:\Money\Home.quameno" titles the window "... - Home".
                xDBstart = cnnO.ConnectionString.LastIndexOfAny("\/".ToCharArray)
                Dim fName As String = cnnO.ConnectionString.Substring(xDBstart + 1).Replace(".quameno", "")
                If Not fName.Equals("") Then
                    x.Text = Business.xAppTitle & " - " & fName
                Else
                    x.Text = Business.xAppTitle
                End If
            Else
                x.Text = Business.xAppTitle
            End If
        Catch ex As Exception
            x.Text = Business.xAppTitle
        End Try
    End Sub

    ''' <summary>
    ''' Restores a form's saved left, top, width, height and window state from values named
    ''' "&lt;form name&gt;-Left" and so on under a key named after the assembly. Missing values read
    ''' as 0 through cDecX and Val. Width and height are applied only above 200 and 50, so a missing
    ''' size leaves the designed size, while position is applied and then clamped to zero or more.
    ''' </summary>
    Public Sub frmSetPosition(ByVal frm As System.Windows.Forms.Form)
        Try
            ' For strings, > "" is True for any non-empty name, so forms without a Name are
            ' skipped.
            If frm.Name > "" Then
                Dim oReg As New SwRegistry
                Dim xLeft, xTop, xWidth, xHeight, xWinState As String
                xLeft = oReg.ValueGet(Microsoft.Win32.RegistryHive.Users, ".DEFAULT\Software\QUAMENO\" & My.Application.Info.AssemblyName, frm.Name & "-Left")
                xTop = oReg.ValueGet(Microsoft.Win32.RegistryHive.Users, ".DEFAULT\Software\QUAMENO\" & My.Application.Info.AssemblyName, frm.Name & "-Top")
                xWidth = oReg.ValueGet(Microsoft.Win32.RegistryHive.Users, ".DEFAULT\Software\QUAMENO\" & My.Application.Info.AssemblyName, frm.Name & "-Width")
                xHeight = oReg.ValueGet(Microsoft.Win32.RegistryHive.Users, ".DEFAULT\Software\QUAMENO\" & My.Application.Info.AssemblyName, frm.Name & "-Height")
                xWinState = oReg.ValueGet(Microsoft.Win32.RegistryHive.Users, ".DEFAULT\Software\QUAMENO\" & My.Application.Info.AssemblyName, frm.Name & "-WindowsState")

                If cDecX(xLeft) <> frm.Left Then frm.Left = Val(xLeft)
                If cDecX(xTop) <> frm.Top Then frm.Top = Val(xTop)
                If cDecX(xWidth) <> frm.Width And cDecX(xWidth) > 200 Then frm.Width = cDecX(xWidth)
                If cDecX(xHeight) <> frm.Height And cDecX(xHeight) > 50 Then frm.Height = cDecX(xHeight)
                ' Val of the stored text gives the enum value: 0 Normal, 1 Minimized, 2 Maximized;
                ' a missing value gives 0.
                frm.WindowState = CType(Val(xWinState), System.Windows.Forms.FormWindowState)
                If frm.Left < 0 Then frm.Left = 0
                If frm.Top < 0 Then frm.Top = 0
            End If
        Catch ex As Exception
            ' On failure it is fMain, not the form passed in, that is maximized.
            fMain.WindowState = FormWindowState.Maximized
        End Try
    End Sub

    ''' <summary>
    ''' Saves left, top and window state under the same value names frmSetPosition reads; errors are
    ''' ignored.
    ''' </summary>
    Public Sub frmLocationChanged(ByVal frm As System.Windows.Forms.Form)
        Try
            If frm.Name > "" Then
                Dim oReg As New SwRegistry
                oReg.ValueSet(Microsoft.Win32.RegistryHive.Users, ".DEFAULT\Software\QUAMENO\" & My.Application.Info.AssemblyName, frm.Name & "-Left", frm.Left)
                oReg.ValueSet(Microsoft.Win32.RegistryHive.Users, ".DEFAULT\Software\QUAMENO\" & My.Application.Info.AssemblyName, frm.Name & "-Top", frm.Top)
                oReg.ValueSet(Microsoft.Win32.RegistryHive.Users, ".DEFAULT\Software\QUAMENO\" & My.Application.Info.AssemblyName, frm.Name & "-WindowsState", CInt(frm.WindowState))
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Saves width, height and window state under the same value names frmSetPosition reads; errors
    ''' are ignored.
    ''' </summary>
    Public Sub frmSizeChanged(ByVal frm As System.Windows.Forms.Form)
        Try
            If frm.Name > "" Then
                Dim oReg As New SwRegistry
                oReg.ValueSet(Microsoft.Win32.RegistryHive.Users, ".DEFAULT\Software\QUAMENO\" & My.Application.Info.AssemblyName, frm.Name & "-Width", frm.Width)
                oReg.ValueSet(Microsoft.Win32.RegistryHive.Users, ".DEFAULT\Software\QUAMENO\" & My.Application.Info.AssemblyName, frm.Name & "-Height", frm.Height)
                oReg.ValueSet(Microsoft.Win32.RegistryHive.Users, ".DEFAULT\Software\QUAMENO\" & My.Application.Info.AssemblyName, frm.Name & "-WindowsState", CInt(frm.WindowState))
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Saves a grid view's layout into a memory stream and returns it as text; the position is
    ''' reset to 0 first because writing leaves it at the end. The view is late-bound, so any object
    ''' with SaveLayoutToStream works.
    ''' </summary>
    Public Function SwParseLayout(ByVal gv As Object) As String
        Dim xLayout As String = ""
        Dim xStream As System.IO.Stream = New System.IO.MemoryStream()
        gv.SaveLayoutToStream(xStream)
        xStream.Position = 0
        Using xStreamReader As System.IO.StreamReader = New System.IO.StreamReader(xStream)
            xLayout = xStreamReader.ReadToEnd
        End Using
        Return xLayout
    End Function

    ''' <summary>
    ''' Reads the GrdLayout text stored under a GLID, turns it into UTF-8 bytes and restores the
    ''' view from them. It returns True whenever a row exists, even when the stored text is empty
    ''' and nothing is restored.
    ''' </summary>
    Public Function SwLoadGridLayoutByID(ByVal gv As Object, ByVal ID As Integer) As Boolean
        SwLoadGridLayoutByID = False
        Dim xLayoutRead As SQLite.SQLiteDataReader
        Dim xSql As String = "SELECT GrdLayout FROM sysGrdLyt WHERE GLID=" & ID

        xLayoutRead = New SQLite.SQLiteCommand(xSql, cnnO).ExecuteReader()

        If xLayoutRead.HasRows Then
            Dim xGrdLayout As String = ""
            Dim xStr As New System.Text.UTF8Encoding()
            ' If several rows share the GLID their texts are joined in the order the reader
            ' returns them.
            Do While xLayoutRead.Read()
                xGrdLayout += xLayoutRead(0).ToString
            Loop

            Dim xB As Byte() = xStr.GetBytes(xGrdLayout)

            Dim xLayout As New System.IO.MemoryStream(xB)
            xLayout.Position = 0
            If xLayout.Length > 0 Then
                gv.RestoreLayoutFromStream(xLayout)
            End If
            xLayout.Close()
            xLayout = Nothing
            SwLoadGridLayoutByID = True
        End If
        xLayoutRead.Close()
        xLayoutRead = Nothing
    End Function

    ''' <summary>
    ''' Saves the view's current layout as a new sysGrdLyt row labelled with UserLabel. Each call
    ''' inserts another row and never updates an old one. The grid's Parent must be the form,
    ''' because the cast below throws otherwise.
    ''' </summary>
    Public Sub SwSaveGridLayout(ByVal xGrd As Object, ByVal gv As Object, ByVal UserLabel As String)
        Dim xForm As Form = CType(TryCast(xGrd, DevExpress.XtraGrid.GridControl).Parent, Form)
        ' Validate commits the focused control's pending edit before the layout is captured.
        xForm.Validate()
        Dim xStream As System.IO.Stream = New System.IO.MemoryStream()
        CType(gv, DevExpress.XtraGrid.Views.Grid.GridView).SaveLayoutToStream(xStream)
        Dim xGrdLayout As String = ""
        xStream.Position = 0
        Using xStreamReader As System.IO.StreamReader = New System.IO.StreamReader(xStream)
            xGrdLayout = xStreamReader.ReadToEnd
        End Using

        Dim xSql As String = "Insert into sysGrdLyt (Frm,Grd,UserLabel,GrdLayout) values (@Frm,@Grd,@UserLabel,@GrdLayout)"

        Using xCmd As New SQLite.SQLiteCommand(xSql, cnnO)
            xCmd.Parameters.Add("@Frm", DbType.String).Value = xForm.Name
            xCmd.Parameters.Add("@Grd", DbType.String).Value = xGrd.Name
            xCmd.Parameters.Add("@UserLabel", DbType.String).Value = UserLabel
            xCmd.Parameters.Add("@GrdLayout", DbType.String).Value = xGrdLayout
            xCmd.ExecuteNonQuery()
        End Using
    End Sub

    Public Sub SwOpenFile(ByVal fileName As String)
        Try
            ' Dir returns "" when nothing matches the name with the Normal attribute; since Dir
            ' also accepts wildcards, a pattern that matches some file passes this check too.
            If FileSystem.Dir(fileName, FileAttribute.Normal).Equals("") Then
                SwMsgE("File not found!")
                Exit Sub
            End If

            Dim pro As System.Diagnostics.Process = New System.Diagnostics.Process()
            pro.StartInfo.FileName = fileName
            ' The "Open" verb starts the program the shell associates with the file's extension
            ' instead of running the file itself.
            pro.StartInfo.Verb = "Open"
            pro.StartInfo.WindowStyle = ProcessWindowStyle.Normal
            pro.Start()
        Catch ex As Exception
            SwHata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Shows a save dialog titled "Export - " plus the title, suggests as file name the part of
    ''' ProductName after its last "." ("A.B" gives "B", a name with no dot is kept whole), and
    ''' returns the chosen path or "" on cancel.
    ''' </summary>
    Public Function SwShowSaveFileDialog(ByVal title As String, ByVal filter As String) As String
        Dim saveFileDialog1 As New SaveFileDialog()
        Dim loc As Integer

        Dim fName As String = Application.ProductName
        loc = fName.LastIndexOf(".") + 1

        If loc > 0 Then
            fName = fName.Substring(loc, fName.Length - loc)
        End If

        saveFileDialog1.Title = "Export - " & title
        saveFileDialog1.FileName = fName
        saveFileDialog1.Filter = filter

        If saveFileDialog1.ShowDialog() = DialogResult.OK Then
            Return saveFileDialog1.FileName
        End If
        Return ""
    End Function

End Module
