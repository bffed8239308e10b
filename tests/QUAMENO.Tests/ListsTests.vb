Imports System.Drawing
Imports System.Reflection
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid

''' <summary>
''' The classification lists (Definitions menu): security types, sectors, regions, sizes, styles.
''' </summary>
Public Class ListsTests

    ''' <summary>
    ''' Expected text of the notice shown when a protected row is deleted; the protected-rows test
    ''' expects it exactly twice per row, once from the Del key and once from the navigator's
    ''' Remove.
    ''' </summary>
    Private Const SystemRow As String = "System based defined data can't be deleted!"

    ''' <summary>A key pressed in the grid, as its surface receives it.</summary>
    Private Shared Sub PressKey(ByVal grd As GridControl, ByVal k As Keys)
        ' The grid's first DataGridView child is the surface that takes key presses; First throws
        ' if the grid holds none.
        Dim xSurface As Control = grd.Controls.OfType(Of DataGridView)().First()
        ' OnKeyDown is protected on Control, so reflection calls it directly; this runs the grid's
        ' key handlers without the window needing focus or real keyboard input.
        GetType(Control).GetMethod("OnKeyDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(xSurface, New Object() {New KeyEventArgs(k)})
    End Sub

    ''' <summary>
    ''' Clicks a navigator button the way the user's click would, so the form's own button handlers
    ''' run.
    ''' </summary>
    Private Shared Sub Navigator(ByVal grd As GridControl, ByVal b As NavigatorButtonBase)
        grd.EmbeddedNavigator.PerformClick(b)
    End Sub

    ''' <summary>Types the values into the new-item row and clicks the navigator's save button.</summary>
    Private Shared Sub AddRow(ByVal grd As GridControl, ByVal ParamArray fieldsAndValues As Object())
        Dim gv As GridView = grd.MainView
        ' The arguments are pairs of field name and value, so the count must be even; for
        ' ("TypeName", "Crypto", "Color", argb) the loop runs with i = 0 and i = 2.
        For i As Integer = 0 To fieldsAndValues.Length - 1 Step 2
            ' Values go into the new-item row, never into an existing row; a value the form
            ' refuses stays in that row, so a later AddRow can complete it.
            gv.SetRowCellValue(GridControl.NewItemRowHandle, CStr(fieldsAndValues(i)), fieldsAndValues(i + 1))
        Next
        ' EndEdit ends the edit, which validates and saves the row; the tests check the table
        ' right after this.
        Navigator(grd, grd.EmbeddedNavigator.Buttons.EndEdit)
    End Sub

    Private Shared Sub Focus(ByVal grd As GridControl, ByVal field As String, ByVal value As Object)
        Dim gv As GridView = grd.MainView
        ' Searches from row 0 in the given column and focuses the first match; the tests always
        ' pass values that occur once.
        gv.FocusedRowHandle = gv.LocateByValue(0, field, value)
    End Sub

    ''' <summary>
    ''' A security type added in the new-item row keeps its colour and the Asset flag, an edit is
    ''' saved when the row is left, the Del key and the navigator's Remove delete after Yes, and the
    ''' open security list's type lookup follows.
    ''' </summary>
    <Fact>
    Public Sub SecurityTypesAreAddedEditedAndDeleted()
        ' Opens the main form; each test starts from the data this returns.
        Dim xMain As fMain = OpenMain()
        ' The security list is opened first so that its type lookup can be checked once a type is
        ' added.
        xMain.bbiSecurityList.PerformClick()
        xMain.bbiSecurityTypes.PerformClick()
        Dim f As fSecurityTypes = Forms.fSecurityTypes
        ' The 15 starting rows are the protected system types, IDs 1 to 15.
        Assert.Equal(15, f.gv.DataRowCount)

        ' The colour is typed as an ARGB integer; the check below reads it back from the table as
        ' HTML colour text, so the two are compared as ARGB values.
        AddRow(f.grd, "TypeName", "Crypto", "Color", Color.SeaGreen.ToArgb())
        ' Asset=1 and DefSys=0 are never typed, so this checks the values a new type gets by
        ' default.
        Assert.Equal(1L, Scalar("SELECT count(*) FROM tblSecurityTypes WHERE TypeName='Crypto' AND Asset=1 AND DefSys=0"))
        Assert.Equal(Color.SeaGreen.ToArgb(), ColorTranslator.FromHtml(CStr(Scalar("SELECT Color FROM tblSecurityTypes WHERE TypeName='Crypto'"))).ToArgb())
        Dim xID As Long = Scalar("SELECT ID FROM tblSecurityTypes WHERE TypeName='Crypto'")
        ' Column 1 of the security list is its type lookup; the new ID showing as "Crypto" proves
        ' the open list picked up the new type.
        Dim xTypes As Repository.RepositoryItemLookUpEdit = Forms.fSecurityList.gv.Columns(1).ColumnEdit
        Assert.Equal("Crypto", xTypes.GetDisplayText(xID))

        Focus(f.grd, "TypeName", "Crypto")
        f.gv.SetFocusedRowCellValue("TypeName", "Crypto Assets")
        ' Moving focus away from the edited row is what saves the edit; no navigator button is
        ' clicked.
        f.gv.FocusedRowHandle = 0
        Assert.Equal("Crypto Assets", Scalar("SELECT TypeName FROM tblSecurityTypes WHERE ID=" & xID))
        AddRow(f.grd, "TypeName", "Art")

        Focus(f.grd, "TypeName", "Crypto Assets")
        ' Each queued answer is given to the next message box in turn; Yes confirms the delete.
        XtraMessageBox.Answers.Enqueue(DialogResult.Yes)
        PressKey(f.grd, Keys.Delete)
        Focus(f.grd, "TypeName", "Art")
        XtraMessageBox.Answers.Enqueue(DialogResult.Yes)
        Navigator(f.grd, f.grd.EmbeddedNavigator.Buttons.Remove)
        ' No ID above 15 is left, so both user rows are gone and no system row was touched.
        Assert.Equal(0L, Scalar("SELECT count(*) FROM tblSecurityTypes WHERE ID>15"))
        Assert.Equal(15, f.gv.DataRowCount)

        ' the list goes on saving after a removal
        AddRow(f.grd, "TypeName", "Wine")
        Assert.Equal(1L, Scalar("SELECT count(*) FROM tblSecurityTypes WHERE TypeName='Wine'"))
        ' Only delete confirmations may have been shown; any error message makes this fail.
        Assert.Empty(XtraMessageBox.Shown.Where(Function(s) s <> "Confirm Delete?"))
        xMain.Close()
    End Sub

    ''' <summary>
    ''' Sectors, regions, sizes and styles: a row added in the new-item row is saved, and deleted by
    ''' the Del key or the navigator's Remove after Yes; No keeps it.
    ''' </summary>
    <Fact>
    Public Sub OtherListsAddAndDeleteRows()
        Dim xMain As fMain = OpenMain()
        ' Each entry names the menu item that opens the list, its table, and the code and name
        ' columns to fill in.
        Dim xLists = {New With {.Item = xMain.bbiSector, .Table = "tblSector", .Code = "SectorCode", .Name = "SectorName"},
                      New With {.Item = xMain.bbiRegion, .Table = "tblRegion", .Code = "RegionCode", .Name = "RegionName"},
                      New With {.Item = xMain.bbiSize, .Table = "tblSize", .Code = "Size", .Name = "SizeDescription"},
                      New With {.Item = xMain.bbiStyle, .Table = "tblStyle", .Code = "Style", .Name = "StyleDescription"}}
        For Each xL In xLists
            xL.Item.PerformClick()
            ' Each list opens as the active MDI child, and its grid is found by the control name
            ' "grd".
            Dim grd As GridControl = xMain.ActiveMdiChild.Controls("grd")
            ' The count is taken before adding, so the checks hold whatever rows the list starts
            ' with.
            Dim xCount As Long = Scalar("SELECT count(*) FROM " & xL.Table)
            AddRow(grd, xL.Code, "NEW1", xL.Name, "First new")
            AddRow(grd, xL.Code, "NEW2", xL.Name, "Second new")
            Assert.Equal(xCount + 2, Scalar("SELECT count(*) FROM " & xL.Table))
            Assert.Equal("First new", Scalar("SELECT " & xL.Name & " FROM " & xL.Table & " WHERE " & xL.Code & "='NEW1'"))

            Focus(grd, xL.Code, "NEW1")
            ' No must keep the row, so the count still includes both new rows.
            XtraMessageBox.Answers.Enqueue(DialogResult.No)
            PressKey(grd, Keys.Delete)
            Assert.Equal(xCount + 2, Scalar("SELECT count(*) FROM " & xL.Table))
            ' NEW1 is still focused after the refused delete, so this Yes deletes it.
            XtraMessageBox.Answers.Enqueue(DialogResult.Yes)
            PressKey(grd, Keys.Delete)
            Focus(grd, xL.Code, "NEW2")
            XtraMessageBox.Answers.Enqueue(DialogResult.Yes)
            Navigator(grd, grd.EmbeddedNavigator.Buttons.Remove)
            Assert.Equal(xCount, Scalar("SELECT count(*) FROM " & xL.Table))
            ' The grid must show exactly the rows left in the table.
            Assert.Equal(CInt(xCount), CType(grd.MainView, GridView).DataRowCount)
        Next
        Assert.Empty(XtraMessageBox.Shown.Where(Function(s) s <> "Confirm Delete?"))
        xMain.Close()
    End Sub

    ''' <summary>
    ''' The rows each list protects (security types 1-15, sectors 1-9, regions 1-15, sizes 0-12,
    ''' styles 1-7) open no editor and are refused by the Del key and by Remove; the first row past
    ''' them is free.
    ''' </summary>
    <Fact>
    Public Sub SystemRowsCanNeitherBeEditedNorDeleted()
        Dim xMain As fMain = OpenMain()
        ' One row per list is inserted just past its protected range, so that the first free ID
        ' can be shown to be editable.
        Sw.ExecSql("INSERT INTO tblSecurityTypes (ID, TypeName) VALUES (16, 'Mine')")
        Sw.ExecSql("INSERT INTO tblSector (SectorID, SectorCode) VALUES (10, 'MINE')")
        Sw.ExecSql("INSERT INTO tblRegion (RegID, RegionCode) VALUES (16, 'MINE')")
        Sw.ExecSql("INSERT INTO tblSize (SizeID, Size) VALUES (13, 'MINE')")
        Sw.ExecSql("INSERT INTO tblStyle (StyleID, Style) VALUES (8, 'MINE')")
        ' Protected holds only the two ends of each range; {0, 12} for sizes means IDs 0 and 12
        ' are tested. Free is the first ID after the range.
        Dim xLists = {New With {.Item = xMain.bbiSecurityTypes, .Table = "tblSecurityTypes", .ID = "ID", .Code = "TypeName", .Protected = {1, 15}, .Free = 16},
                      New With {.Item = xMain.bbiSector, .Table = "tblSector", .ID = "SectorID", .Code = "SectorCode", .Protected = {1, 9}, .Free = 10},
                      New With {.Item = xMain.bbiRegion, .Table = "tblRegion", .ID = "RegID", .Code = "RegionCode", .Protected = {1, 15}, .Free = 16},
                      New With {.Item = xMain.bbiSize, .Table = "tblSize", .ID = "SizeID", .Code = "Size", .Protected = {0, 12}, .Free = 13},
                      New With {.Item = xMain.bbiStyle, .Table = "tblStyle", .ID = "StyleID", .Code = "Style", .Protected = {1, 7}, .Free = 8}}
        For Each xL In xLists
            xL.Item.PerformClick()
            Dim grd As GridControl = xMain.ActiveMdiChild.Controls("grd")
            Dim gv As GridView = grd.MainView
            Dim xCount As Long = Scalar("SELECT count(*) FROM " & xL.Table)
            For Each xID As Integer In xL.Protected
                Focus(grd, xL.ID, xID)
                ' The editor is tried on the code column; IsEditing staying False means the form
                ' refused it.
                gv.FocusedColumn = gv.Columns(xL.Code)
                gv.ShowEditor()
                Assert.False(gv.IsEditing, xL.Table & " " & xID)
                ' The shown messages are cleared so that the check below sees only this row's two
                ' notices.
                XtraMessageBox.Shown.Clear()
                ' OK dismisses the system-row notice from the Del key; the next OK does the same
                ' for Remove.
                XtraMessageBox.Answers.Enqueue(DialogResult.OK)
                PressKey(grd, Keys.Delete)
                XtraMessageBox.Answers.Enqueue(DialogResult.OK)
                Navigator(grd, grd.EmbeddedNavigator.Buttons.Remove)
                Assert.Equal({SystemRow, SystemRow}, XtraMessageBox.Shown.ToArray)
                Assert.Equal(xCount, Scalar("SELECT count(*) FROM " & xL.Table))
                ' Neither refusal may remove the row from the grid.
                Assert.Equal(CInt(xCount), gv.DataRowCount)
            Next
            Focus(grd, xL.ID, xL.Free)
            gv.FocusedColumn = gv.Columns(xL.Code)
            gv.ShowEditor()
            Assert.True(gv.IsEditing, xL.Table & " " & xL.Free)
            ' Closes the free row's editor without changing its value.
            gv.HideEditor()
        Next
        xMain.Close()
    End Sub

    ''' <summary>
    ''' A row without its code or type name is not saved and the column says why; once filled in it is.
    ''' </summary>
    <Fact>
    Public Sub ARowWithoutItsNameIsNotSaved()
        Dim xMain As fMain = OpenMain()
        xMain.bbiSector.PerformClick()
        Dim f As fSector = Forms.fSector
        ' Only the name is typed, so the sector code is missing.
        AddRow(f.grd, "SectorName", "Without code")
        Assert.Equal("Sector field is required!", f.gv.GetColumnError(f.colSectorCode))
        Assert.Equal(0L, Scalar("SELECT count(*) FROM tblSector WHERE SectorName='Without code'"))
        ' The refused row is still in the new-item row with its name; adding the code completes
        ' it, and it is saved with both values.
        AddRow(f.grd, "SectorCode", "WOC")
        Assert.Equal("WOC", Scalar("SELECT SectorCode FROM tblSector WHERE SectorName='Without code'"))

        xMain.bbiSecurityTypes.PerformClick()
        Dim t As fSecurityTypes = Forms.fSecurityTypes
        ' An empty string counts as missing just as a missing value does.
        AddRow(t.grd, "TypeName", "", "Color", Color.Red.ToArgb())
        Assert.Equal("Type Name field is required!", t.gv.GetColumnError(t.colTypeName))
        ' No ID above the 15 system types was saved.
        Assert.Equal(0L, Scalar("SELECT count(*) FROM tblSecurityTypes WHERE ID>15"))
        Assert.Equal(15, t.gv.DataRowCount)
        xMain.Close()
    End Sub
End Class
