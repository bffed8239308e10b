' Drives a position form's lifecycle and its main "show" action. Load picks one of two modes from
' xHID, which pHID must set beforehand: a read-only history layout, or a live setup that fills
' lists, builds data and starts in a stopped state. Each time the form is activated, number and
' date display formats are reapplied from sysPref. btnShowMe checks the inputs, starts or stops
' the timers, then rebuilds the data. Deactivate and FormClosing hide the status-bar items on
' fMain that this form shows, and vFormLoad, set at the end of loading, gates the button.
Imports QUAMENO.Business
Imports QUAMENO.Sw
Imports DevExpress.Utils.Menu
Partial Public Class fPosition
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Write-only. The value is stored in xHID, which fPosition_Load reads to choose history mode,
    ''' so it has to be set before the form loads.
    ''' </summary>
    Public WriteOnly Property pHID() As Int64
        Set(ByVal value As Int64)
            xHID = value
        End Set
    End Property

    ''' <summary>
    ''' Checks that a source and a transaction status are chosen. It then picks a timer mode from
    ''' the source and from which of pStart or pStop is visible. Last, it rebuilds the data through
    ''' CreateData and shows btnMoveT.
    ''' </summary>
    Private Sub btnShowMe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShowMe.Click
        Try

            ' vFormLoad becomes True only in the Finally block of fPosition_Load, so a click that
            ' arrives before loading finishes does nothing.
            If Not vFormLoad Then Exit Sub 'Form kendini au

            If pSource.Text.Equals("") Then
                SwMsgE("Please Select Source")
                pSource.Focus()
                Exit Sub
            ElseIf pTransaction.Text.Equals("") Then
                SwMsgE("Please Select Transaction Status")
                pTransaction.Focus()
                Exit Sub
            End If

            ' For this source a date is required, and the periodic timer is shut off: both
            ' indicators are hidden, Timer1 stops and the countdown on fMain is hidden.
            If pSource.Text.Equals("MetaStock") Then
                If pDate.Text.Equals("") Then
                    SwMsgE("Please Type Date")
                    pDate.Focus()
                    Exit Sub
                Else
                    pStart.Visible = False
                    pStop.Visible = False
                    Timer1.Enabled = False
                    fMain.bsiTime.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
                End If
            ElseIf Not pStop.Visible Then

                ' Reached only when pStop is hidden. If pStart is hidden too, no timer is running
                ' yet, so one is started after an internet check.
                If Not pStart.Visible Then 'Timer Kapalı

                    If Not GotInternet() Then
                        SwMsgE("Please check your internet connection!")
                        Exit Sub
                    Else
                        pStart.Visible = True

                        ' Timer1's interval is AU_Time times xMinuteFactor. Timer2 ticks every
                        ' xMinuteFactor, with KalanSure seeded to AU_Time*60; for example, an
                        ' AU_Time of 5 gives 300.
                        Timer1.Interval = AU_Time * xMinuteFactor
                        Timer1.Enabled = True

                        fMain.bsiTime.Caption = ""
                        Timer2.Interval = xMinuteFactor
                        KalanSure = AU_Time * 60
                        Timer2.Enabled = True

                        ' On fMain this shows the countdown and the start item and hides the stop
                        ' item.
                        fMain.bsiTime.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
                        fMain.bsiStop.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
                        fMain.bsiStart.Visibility = DevExpress.XtraBars.BarItemVisibility.Always

                    End If
                End If

            Else
                ' Reached when pStop is visible. Timer1 is disabled, and the data is then
                ' recreated once below.
                Timer1.Enabled = False
            End If

            ' Finally restores the cursor on both success and failure. The reset in Catch also
            ' applies before SwHata reports the error.
            Cursor = Cursors.WaitCursor
            CreateData()
            btnMoveT.Visible = True
        Catch ex As Exception
            Cursor = Cursors.Default
            SwHata(ex)
        Finally
            Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' Reads decimal counts from the sysPref row with PrefID=1 and builds "n&lt;digits&gt;"
    ''' strings; for example, a DP_SharePrice of 2 gives "n2". The quantity columns use the
    ''' share-quantity digits, and all price, cost, value, accrued and base columns copy the price
    ''' format.
    ''' </summary>
    Public Sub LoadPref()
        Try
            Dim PriceF As String
            ' Any exception is swallowed by the empty Catch, so the columns after the step that
            ' fails keep their previous format.
            colQuantity.DisplayFormat.FormatString = "n" & ExecSqlScalar("Select DP_ShareQty from sysPref where PrefID=1").ToString
            colQuantity1.DisplayFormat.FormatString = colQuantity.DisplayFormat.FormatString
            colPrice.DisplayFormat.FormatString = "n" & ExecSqlScalar("Select DP_SharePrice from sysPref where PrefID=1").ToString
            colPrice1.DisplayFormat.FormatString = colPrice.DisplayFormat.FormatString
            colCost.DisplayFormat.FormatString = colPrice.DisplayFormat.FormatString
            colCostT.DisplayFormat.FormatString = colPrice.DisplayFormat.FormatString

            colValue.DisplayFormat.FormatString = colPrice.DisplayFormat.FormatString
            colValue1.DisplayFormat.FormatString = colPrice.DisplayFormat.FormatString
            colAccInt.DisplayFormat.FormatString = colPrice.DisplayFormat.FormatString
            colAccInt1.DisplayFormat.FormatString = colPrice.DisplayFormat.FormatString

            colBaseCost.DisplayFormat.FormatString = colPrice.DisplayFormat.FormatString
            colBaseCost1.DisplayFormat.FormatString = colPrice.DisplayFormat.FormatString
            colBaseValue.DisplayFormat.FormatString = colPrice.DisplayFormat.FormatString
            colBaseValue1.DisplayFormat.FormatString = colPrice.DisplayFormat.FormatString

            PriceF = Dlookup("XR_DisplayDecPresion", "sysPref", "PrefID=1").ToString

            ' The exchange-rate columns default to four decimals when the preference is empty; a
            ' value of 6 gives "n6".
            If PriceF.Equals("") Then
                colXRate.DisplayFormat.FormatString = "n4"
                colXRate1.DisplayFormat.FormatString = "n4"
            Else
                colXRate.DisplayFormat.FormatString = "n" & PriceF
                colXRate1.DisplayFormat.FormatString = "n" & PriceF
            End If

        Catch ex As Exception
        End Try

    End Sub
    ''' <summary>
    ''' Builds a .NET custom date format for pDate. It starts from defaults and replaces each one
    ''' with the matching column of the first sysPref row when that column is not empty.
    ''' </summary>
    Private Sub TDate_Format()
        Try
            Dim DateOrder, DateFormat, DateSeparator, DateYear As String
            Dim sDFormat As String
            Dim sSQL As String = "Select F_DateOrder,F_DateFormat,F_DateSeparator,F_YearFormat from sysPref"
            Dim DTT As DataTable = ExecSqlDT(sSQL)
            'Format Getir
            DateOrder = "MM DD YY"
            DateFormat = "XX/XX/XX"
            DateSeparator = "."
            DateYear = "4 Digit"

            If DTT.Rows.Count > 0 Then
                If Not DTT.Rows(0).Item(0).ToString.Equals("") Then DateOrder = DTT.Rows(0).Item(0)
                If Not DTT.Rows(0).Item(1).ToString.Equals("") Then DateFormat = DTT.Rows(0).Item(1)
                If Not DTT.Rows(0).Item(2).ToString.Equals("") Then DateSeparator = DTT.Rows(0).Item(2)
                If Not DTT.Rows(0).Item(3).ToString.Equals("") Then DateYear = DTT.Rows(0).Item(3)
            End If

            ' In a .NET custom date format, "/" stands for the culture's date separator. Escaping
            ' it as "\/" forces a literal slash.
            If DateSeparator.Equals("/") Then
                DateSeparator = "\/"
            End If

            'Format Oluştur Year
            sDFormat = ""
            ' The order fixes the token sequence, with spaces as placeholders. The style then
            ' swaps each space for the separator, keeps it or removes it. For example, "DD MM YY"
            ' with "XX/XX/XX", separator "-" and "4 Digit" gives "dd-MM-yyyy". An order value not
            ' listed leaves sDFormat empty.
            If DateYear = "4 Digit" Then 'YYYY
                Select Case DateOrder
                    Case "MM DD YY" : sDFormat = "MM dd yyyy"
                    Case "DD MM YY" : sDFormat = "dd MM yyyy"
                    Case "YY MM DD" : sDFormat = "yyyy MM dd"
                    Case "DD MMM YY" : sDFormat = "dd MMM yyyy"
                End Select

                'Format Oluştur Date
                Select Case DateFormat
                    Case "XX/XX/XX"
                        sDFormat = sDFormat.Replace(" ", DateSeparator)
                    Case "XX XX XX"
                        sDFormat = sDFormat
                    Case "XXXXXX"
                        sDFormat = sDFormat.Replace(" ", "")
                End Select
            Else  'Çift Hane
                Select Case DateOrder
                    Case "MM DD YY" : sDFormat = "MM dd yy"
                    Case "DD MM YY" : sDFormat = "dd MM yy"
                    Case "YY MM DD" : sDFormat = "yy MM dd"
                    Case "DD MMM YY" : sDFormat = "dd MMM yy"
                End Select

                'Format Oluştur Date
                Select Case DateFormat
                    Case "XX/XX/XX"
                        sDFormat = sDFormat.Replace(" ", DateSeparator)
                    Case "XX XX XX"
                        sDFormat = sDFormat
                    Case "XXXXXX"
                        sDFormat = sDFormat.Replace(" ", "")
                End Select
            End If
            ' The display and edit formats are set the same, so a typed date and a shown date read
            ' alike.
            pDate.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
            pDate.Properties.DisplayFormat.FormatString = sDFormat
            pDate.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
            pDate.Properties.EditFormat.FormatString = sDFormat
        Catch ex As Exception
            SwHata(ex)
        End Try
    End Sub

#Region "pFormActivated_"

    ''' <summary>
    ''' Reapplies the preferences and the date format every time the form gains focus, so sysPref
    ''' changes made elsewhere show up on return. It also shows bsiUA, which Deactivate hides again.
    ''' </summary>
    Private Sub fPosition_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Try
            fMain.bsiUA.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
            LoadPref()  'fPosition_Activated 
            TDate_Format()
        Catch ex As Exception
            SwHata(ex)
        End Try
    End Sub

#End Region

#Region "Public_PortFoy_Deactivate"

    Private Sub fPosition_Deactivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Deactivate
        Try
            fMain.bsiUA.Visibility = DevExpress.XtraBars.BarItemVisibility.Never

            ' When focus leaves while pStart is visible for this source, pStart_Click is run with
            ' the same arguments.
            If pSource.Text.Equals("Yahoo Finance") And pStart.Visible Then
                pStart_Click(sender, e)
            End If

        Catch ex As Exception
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Clears and hides every fMain status-bar item this form uses, so none of them stay visible
    ''' after it closes.
    ''' </summary>
    Private Sub fPosition_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        fMain.bsiTime.Caption = ""
        fMain.bsiDownload.Caption = ""
        fMain.bsiTime.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        fMain.bsiDownload.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        fMain.bsiStop.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        fMain.bsiStart.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
    End Sub

#Region "pFormLoad_"

    Private Sub fPosition_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

            ' A nonzero xHID counts as True here and selects the history layout. Zero runs the
            ' live setup, which ends with pStop shown as the starting stopped state.
            If xHID Then
                FromHistory()
                FillHistory()
            Else
                FormatTAT()

                lstPF_Fill()
                pCur_Fill()
                ' The base currency symbol from sysPref is copied into tPFCur, so both controls
                ' start out with the same value.
                pCur.Text = Dlookup("XR_BaseCurSymbol", "sysPref", "PrefID=1")
                tPFCur.Text = pCur.Text
                CreateData()

                pStop.Visible = True

                gvPX.OptionsView.EnableAppearanceEvenRow = True
                gvPXS.OptionsView.EnableAppearanceEvenRow = True

            End If

        Catch ex As Exception
            SwHata(ex)
        Finally
            ' Set in Finally, so btnShowMe becomes usable even if loading threw.
            vFormLoad = True

        End Try

    End Sub

#End Region
    ''' <summary>
    ''' Reloads each dataset from its table adapter. The three charts are refreshed only after their
    ''' source tables are filled, and then xtc is shown.
    ''' </summary>
    Private Sub FillAdapter()
        Try
            TblPositionGTableAdapter.Fill(DsPos.tblPositionG)
            TblPositionGTableAdapter1.Fill(DsPos.tblPosition)
            TblTAATableAdapter.Fill(DsTAA.tblTAA)
            VMCATableAdapter.Fill(DsMCA.vMCA)
            VGraph1TableAdapter.Fill(DsG1.vGraph1)
            VG2TableAdapter.Fill(DsG2.vG2)
            ChartControl1.RefreshData()
            ChartControl2.RefreshData()
            ChartControl3.RefreshData()
            TblTargetsTableAdapter.Fill(DsTargets.tblTargets)
            xtc.Visible = True
        Catch ex As Exception
            SwHata(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Hides the selection inputs, action buttons, timer indicators and grdTAT, so the history view
    ''' offers no editing or refresh controls; errors here are ignored.
    ''' </summary>
    Private Sub FromHistory()
        Try
            GroupControl2.ShowCaption = False
            lstPF.Visible = False
            LabelControl1.Visible = False
            LabelControl2.Visible = False
            LabelControl3.Visible = False
            LabelControl4.Visible = False
            pSource.Visible = False
            pDate.Visible = False
            pTransaction.Visible = False
            pCur.Visible = False
            tPFCur.Visible = False
            btnMoveT.Visible = False
            btnSave.Visible = False
            pStop.Visible = False
            pStart.Visible = False
            grdTAT.Visible = False
            btnSH_PF.Visible = False
            btnMoveT.Visible = False
            btnCopyC2T.Visible = False
        Catch ex As Exception
        End Try


    End Sub

End Class
