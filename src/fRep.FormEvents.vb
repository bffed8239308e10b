' Sets up the report form: it fills its pickers when the form loads and applies the number format
' for its exchange-rate columns each time the form is activated. The decimal precision and the
' base currency symbol both come from the sysPref row with PrefID=1, read through Sw.Dlookup.
' Errors in LoadPref are swallowed, while errors in FillCombos pass up to fRep_Load, which shows
' them through Sw.SwHata.
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors
Imports DevExpress.Utils

Partial Public Class fRep
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Reports Global Subs.."
    ''' <summary>
    ''' LoadPref runs again on every activation, so a precision changed in sysPref while the form is
    ''' open shows up the next time the form gets focus. Any error here is ignored.
    ''' </summary>
    Private Sub fRep_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Try
            LoadPref()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Sets the same number format on a fixed set of fourteen columns. Any exception leaves the
    ''' columns with whatever format they had before.
    ''' </summary>
    Public Sub LoadPref()
        Try
            ' FormatType is set to Numeric first, so the "n" format strings below are applied as
            ' numeric formats.
            colXRate.DisplayFormat.FormatType = FormatType.Numeric
            colXRate1.DisplayFormat.FormatType = FormatType.Numeric
            GridColumn12.DisplayFormat.FormatType = FormatType.Numeric
            GridColumn27.DisplayFormat.FormatType = FormatType.Numeric
            GridColumn42.DisplayFormat.FormatType = FormatType.Numeric
            GridColumn57.DisplayFormat.FormatType = FormatType.Numeric
            GridColumn72.DisplayFormat.FormatType = FormatType.Numeric
            GridColumn87.DisplayFormat.FormatType = FormatType.Numeric
            GridColumn102.DisplayFormat.FormatType = FormatType.Numeric
            GridColumn117.DisplayFormat.FormatType = FormatType.Numeric
            GridColumn132.DisplayFormat.FormatType = FormatType.Numeric
            GridColumn149.DisplayFormat.FormatType = FormatType.Numeric
            GridColumn150.DisplayFormat.FormatType = FormatType.Numeric
            GridColumn164.DisplayFormat.FormatType = FormatType.Numeric
            Dim strXRD As String = Sw.Dlookup("XR_DisplayDecPresion", "sysPref", "PrefID=1").ToString
            ' An empty precision setting falls back to four decimals.
            If strXRD.Equals("") Then
                colXRate.DisplayFormat.FormatString = "n4"
                colXRate1.DisplayFormat.FormatString = "n4"
                GridColumn12.DisplayFormat.FormatString = "n4"
                GridColumn27.DisplayFormat.FormatString = "n4"
                GridColumn42.DisplayFormat.FormatString = "n4"
                GridColumn57.DisplayFormat.FormatString = "n4"
                GridColumn72.DisplayFormat.FormatString = "n4"
                GridColumn87.DisplayFormat.FormatString = "n4"
                GridColumn102.DisplayFormat.FormatString = "n4"
                GridColumn117.DisplayFormat.FormatString = "n4"
                GridColumn132.DisplayFormat.FormatString = "n4"
                GridColumn149.DisplayFormat.FormatString = "n4"
                GridColumn150.DisplayFormat.FormatString = "n4"
                GridColumn164.DisplayFormat.FormatString = "n4"
            Else
                ' The stored precision is appended to "n". For example, a value of 2 gives "n2",
                ' so 1234.5 shows as 1,234.50. The value is not range-checked before use.
                colXRate.DisplayFormat.FormatString = "n" & strXRD
                colXRate1.DisplayFormat.FormatString = "n" & strXRD
                GridColumn12.DisplayFormat.FormatString = "n" & strXRD
                GridColumn27.DisplayFormat.FormatString = "n" & strXRD
                GridColumn42.DisplayFormat.FormatString = "n" & strXRD
                GridColumn57.DisplayFormat.FormatString = "n" & strXRD
                GridColumn72.DisplayFormat.FormatString = "n" & strXRD
                GridColumn87.DisplayFormat.FormatString = "n" & strXRD
                GridColumn102.DisplayFormat.FormatString = "n" & strXRD
                GridColumn117.DisplayFormat.FormatString = "n" & strXRD
                GridColumn132.DisplayFormat.FormatString = "n" & strXRD
                GridColumn149.DisplayFormat.FormatString = "n" & strXRD
                GridColumn150.DisplayFormat.FormatString = "n" & strXRD
                GridColumn164.DisplayFormat.FormatString = "n" & strXRD
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Shows the base currency symbol, then fills the list and the two date pickers, with a wait
    ''' cursor for the whole load.
    ''' </summary>
    Private Sub fRep_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Cursor = Cursors.WaitCursor
            tPFCur.Text = Sw.Dlookup("XR_BaseCurSymbol", "sysPref", "PrefID=1")
            lstPF_Fill()
            FillCombos()
        Catch ex As Exception
            ' The Finally block also resets the cursor. Resetting it here as well means the error
            ' message from SwHata appears with a normal cursor.
            Cursor = Cursors.Default
            Sw.SwHata(ex)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub
    ''' <summary>
    ''' Both lookups are cleared first so a repeated call starts from an empty column list. Any
    ''' error is passed on to the caller, so a failure on tStart also leaves tEnd unfilled.
    ''' </summary>
    Public Sub FillCombos()
        Try
            tStart.Properties.Columns.Clear()
            tEnd.Properties.Columns.Clear()
            ' Only tblH rows with HChange=0 are offered, in date order. HID is the key, and HDate
            ' and BaseValue are the values shown in the list.
            Sw.SwFillLookup(tStart, "Select HID,HDate,BaseValue from tblH where HChange=0 order by HDate", "HID", "HDate,BaseValue", False, "")
            With tStart.Properties
                ' The third column gets two decimals. If the lookup has fewer than three columns,
                ' the index error goes to the caller.
                .Columns(2).FormatType = FormatType.Numeric
                .Columns(2).FormatString = "n2"
            End With
            Sw.SwFillLookup(tEnd, "Select HID,HDate,BaseValue from tblH where HChange=0 order by HDate", "HID", "HDate,BaseValue", False, "")
            With tEnd.Properties
                .Columns(2).FormatType = FormatType.Numeric
                .Columns(2).FormatString = "n2"
            End With
            ' The text editor is disabled, so the user can only pick an existing row and cannot
            ' type a value.
            tStart.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
            tEnd.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Catch ex As Exception
            ' A bare Throw keeps the original stack trace when the error is passed up to
            ' fRep_Load.
            Throw
        End Try
    End Sub
#End Region

End Class
