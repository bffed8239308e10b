' Loads a delimited text file chosen by the user into a DataTable shown in a grid, and offers the
' file's columns as choices in mapping combos, one per transaction field. A click on btnLocation
' resets the shared table dt and passes the path to ImportData, which rebuilds the combo items and
' the table's columns and rows from the file. The form's Load fills the lookup editors that supply
' fixed values. Four of the mapping combos also get a "Fill with ..." item, and selecting it shows
' the matching fill editor through their SelectedIndexChanged handlers.
Imports System.Text.RegularExpressions
Imports System.Windows.Forms.VisualStyles.VisualStyleElement.TextBox
Imports System.IO
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors

Partial Public Class fImportTransactions
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' A new DataTable is made before each import, so columns and rows from an earlier file never
    ''' mix with the new ones.
    ''' </summary>
    Private Sub btnLocation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLocation.Click
        dt = New DataTable
        Dim dialog As New OpenFileDialog

        If dialog.ShowDialog = Windows.Forms.DialogResult.OK Then
            Location.Text = dialog.FileName
            ImportData(Location.Text)
        End If
    End Sub

    ''' <summary>
    ''' Each call starts from empty combos and an empty table. An exception only shows its message
    ''' and leaves whatever was filled before it.
    ''' </summary>
    Private Sub ImportData(ByVal xFileName As String)
        Try
            cmbAction.Properties.Items.Clear()
            cmbCurrency.Properties.Items.Clear()
            cmbDate.Properties.Items.Clear()
            cmbDescription.Properties.Items.Clear()
            cmbFee.Properties.Items.Clear()
            cmbInterest.Properties.Items.Clear()
            cmbLot.Properties.Items.Clear()
            cmbNote.Properties.Items.Clear()
            cmbXRate.Properties.Items.Clear()
            cmbPrice.Properties.Items.Clear()
            cmbQuantity.Properties.Items.Clear()
            cmbStatus.Properties.Items.Clear()
            cmbSymbol.Properties.Items.Clear()
            cmbTax.Properties.Items.Clear()
            cmbOtherFee.Properties.Items.Clear()
            cmbAmount.Properties.Items.Clear()

            Dim Reader As New StreamReader(xFileName)
            Dim TRow As String = Reader.ReadToEnd
            ' Removes each carriage return that is not followed by a line feed, together with the
            ' one character after it, so only CR LF pairs mark rows.
            TRow = Regex.Replace(TRow, "\r[^\n]", "")
            ' A last row without a line break gets one, so the loop below takes it too.
            If Not TRow.EndsWith(ControlChars.Lf) Then TRow &= ControlChars.CrLf

            ' With a string argument this split uses only the carriage return, so every piece
            ' after the first starts with the line feed that followed it.
            Dim Lines() As String = TRow.Split(ControlChars.CrLf) 'SPLIT ROWS

            ''GET COLUMN NAMES
            Dim Cols() As String = Lines(0).Split(CType(cFieldSeparator.EditValue, Char)) 'GET COLUMN NAMES

            ' These four fields can take one fixed value for every row instead of a column. The
            ' item sits at index 0, ahead of the column names.
            cmbCurrency.Properties.Items.Add("Fill with ...")
            cmbLot.Properties.Items.Add("Fill with ...")
            cmbStatus.Properties.Items.Add("Fill with ...")
            cmbXRate.Properties.Items.Add("Fill with ...")

            'CREATE DATATABLE COLUMNS AND CONBOS

            dt.Columns.Clear()

            ' Headers come from the first line when cFirst is checked; otherwise they are numbered
            ' from 1, as "Column 1", "Column 2".
            For I As Integer = 1 To Cols.Length
                Dim H As String
                If cFirst.Checked = True Then H = Cols(I - 1) Else H = "Column " & CType(I, String)
                dt.Columns.Add(H)
                cmbAction.Properties.Items.Add(H)
                cmbCurrency.Properties.Items.Add(H)
                cmbDate.Properties.Items.Add(H)
                cmbDescription.Properties.Items.Add(H)
                cmbFee.Properties.Items.Add(H)
                cmbInterest.Properties.Items.Add(H)
                cmbLot.Properties.Items.Add(H)
                cmbNote.Properties.Items.Add(H)
                cmbXRate.Properties.Items.Add(H)
                cmbPrice.Properties.Items.Add(H)
                cmbQuantity.Properties.Items.Add(H)
                cmbStatus.Properties.Items.Add(H)
                cmbSymbol.Properties.Items.Add(H)
                cmbTax.Properties.Items.Add(H)
                cmbOtherFee.Properties.Items.Add(H)
                cmbAmount.Properties.Items.Add(H)
            Next

            dt.Clear()
            Dim y As Integer = 0
            ' When the first line is a header, reading starts at the second line.
            If cFirst.Checked = True Then y = 1

            ' Stops one short of the end, so the last split piece, the line feed after the final
            ' line break, is never added.
            For I As Integer = y To Lines.Length - 2
                Dim Line As String
                Line = Lines(I)

                Debug.Print(Line)
                ' Drops only one leading control character (code below 32), the line feed left by
                ' the split, before the quote check; on an empty line Asc throws and the import
                ' ends in the catch.
                If Asc(Line) < 32 Then Line = Line.Remove(0, 1)
                ' A line wrapped in quotes is split on quote-separator-quote. For example,
                ' "AAPL","10" becomes AAPL~10 after the replace and the removal of the outer
                ' quotes, then splits into {AAPL, 10}. A field holding a tilde would split in two.
                If Line.StartsWith("""") And Line.EndsWith("""") Then
                    Line = Line.Replace("""" & cFieldSeparator.EditValue & """", "~"c)
                    Line = Line.Remove(0, 1)
                    Line = Line.Remove(Line.Length - 1, 1)
                    Dim aLine() As String = Line.Split("~"c)
                    ' Rows.Add fills columns in order. Fewer values leave the remaining columns
                    ' empty, while more values than columns throw and end the import.
                    dt.Rows.Add(aLine)
                Else
                    ' Unquoted lines are split on the plain separator, so any quotes stay in the
                    ' values.
                    Dim aLine() As String = Line.Split(CType(cFieldSeparator.EditValue, Char))
                    dt.Rows.Add(aLine)
                End If
            Next
            Reader.Close()

            DataGridView1.DataSource = dt
            SimpleButton2.Enabled = True

            ' The first row is selected and SimpleButton1 shown only when at least one data row
            ' was read.
            If DataGridView1.RowCount > 0 Then
                DataGridView1.Rows(0).Selected = True
                SimpleButton1.Visible = True
            End If
            ' Runs only after a successful import and deletes all rows of tblActMap.
            Sw.ExecSql("Delete from tblActMap")
        Catch ex As Exception
            Sw.SwMsgE("Error occured!" & ControlChars.CrLf & ex.Message())
        End Try

    End Sub

    Private Sub fImportTransactions_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ComboData()
        Catch ex As Exception
            Sw.SwHata(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Clears the lookup columns first so that repeated calls don't stack columns, then loads each
    ''' lookup from its query with the given key and display fields. The empty catch means a failing
    ''' query leaves that lookup and the later ones unfilled, with no message.
    ''' </summary>
    Public Sub ComboData()
        Try
            cmbPortfolio.Properties.Columns.Clear()
            cmbCurrencyFill.Properties.Columns.Clear()
            cmbLotFill.Properties.Columns.Clear()
            cmbStatusFill.Properties.Columns.Clear()
            cmbTemplate.Properties.Columns.Clear()

            Sw.SwFillLookup(cmbPortfolio, "Select PFID,Portfolio,XR from tblPortfolio p left join tblXRate x on p.lnkCurID = x.XRID order by Portfolio", "PFID", "Portfolio,XR", False, "")
            Sw.SwFillLookup(cmbCurrencyFill, "Select CurID,Currency,Description from vCurrency order by Currency", "CurID", "Currency,Description", False, "")
            ' Only the lot with LotID 1 is offered as a fill value.
            Sw.SwFillLookup(cmbLotFill, "Select LotID,LotName,LotDescription from tblLot where LotID=1 order by LotName", "LotID", "LotName", False, "")
            Sw.SwFillLookup(cmbStatusFill, "Select STID,Status from tblStatus order by Status", "STID", "Status", False, "")
            Sw.SwFillLookup(cmbTemplate, "Select ID,Name from tblTransImportTemp order by Name", "ID", "Name", False, "")

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' The fill editor is visible only while "Fill with ..." is the selected item, and the three
    ''' handlers below follow the same rule.
    ''' </summary>
    Private Sub cmbLot_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbLot.SelectedIndexChanged
        If cmbLot.SelectedItem = "Fill with ..." Then
            cmbLotFill.Visible = True
        Else
            cmbLotFill.Visible = False
        End If
    End Sub

    Private Sub cmbStatus_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbStatus.SelectedIndexChanged
        If cmbStatus.SelectedItem = "Fill with ..." Then
            cmbStatusFill.Visible = True
        Else
            cmbStatusFill.Visible = False
        End If
    End Sub

    Private Sub cmbCurrency_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbCurrency.SelectedIndexChanged
        If cmbCurrency.SelectedItem = "Fill with ..." Then
            cmbCurrencyFill.Visible = True
        Else
            cmbCurrencyFill.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' The exchange rate fill uses the text editor tXRfill rather than a lookup.
    ''' </summary>
    Private Sub cmbXRate_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbXRate.SelectedIndexChanged
        If cmbXRate.SelectedItem = "Fill with ..." Then
            tXRfill.Visible = True
        Else
            tXRfill.Visible = False
        End If
    End Sub


End Class
