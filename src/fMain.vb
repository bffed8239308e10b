Imports QUAMENO.Business
Imports QUAMENO.Sw
Imports DevExpress.XtraBars

Public Class fMain

    ' Window moves and resizes are stored only once the stored placement has been applied.
    Dim xPlaced As Boolean = False
    ' Minutes since the last automatic copy of the data file.
    Dim xBackupMin As Integer = 0

    ''' <summary>
    ''' The start: agreement, data file, title, placement, licence, first setup and messages, in
    ''' that order. Declining the agreement or choosing no data file ends the program.
    ''' </summary>
    Private Sub fMain_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        If Not LicenseAgree() Then
            fAgreement.ShowDialog()
            If Not QUAMENO_Agree Then End
        End If

        If Not SwMain() Then
            If Not OpenNewFile() Then End
            If Not SwMain() Then End
        End If

        ChangeAppTitle(Me)
        frmSetPosition(Me)
        xPlaced = True

        ' The program stays in demo mode unless the product is registered or in its trial period.
        xQUAMENO_Registered = isProductRegistered()
        If Not xQUAMENO_Registered Then xQUAMENO_Trial = isProductEvaluation()
        QUAMENO_isDemo = Not (xQUAMENO_Registered Or xQUAMENO_Trial)
        If QUAMENO_isDemo Then fRegistration.ShowDialog()

        FirstSetupControl()
        MsgControl()
        tmrMsg.Interval = Math.Max(AU_Time, 1) * xMinuteFactor * 60
        tmrMsg.Start()
        tmrBackup.Interval = xMinuteFactor * 60
        tmrBackup.Start()
    End Sub

    Private Sub fMain_LocationChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.LocationChanged
        If xPlaced Then frmLocationChanged(Me)
    End Sub

    Private Sub fMain_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.SizeChanged
        If xPlaced Then frmSizeChanged(Me)
    End Sub

    ''' <summary>
    ''' True when cnn opens a data file of this program (one that holds sysPref).
    ''' </summary>
    Public Function TestConnection(ByVal cnn As String) As Boolean
        Try
            Using xCnn As New SQLite.SQLiteConnection(cnn)
                xCnn.Open()
                Using cmd As New SQLite.SQLiteCommand("SELECT count(*) FROM sysPref", xCnn)
                    cmd.ExecuteScalar()
                End Using
            End Using
            Return True
        Catch ex As Exception
            SwMsgE("The selected file is not a Visual Money Manager data file!")
            Return False
        End Try
    End Function

    Private Sub bbiOpen_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles bbiOpen.ItemClick
        If Not OpenNewFile() Then Exit Sub
        For Each xF As Form In Me.MdiChildren
            xF.Close()
        Next
        cnnO.Close()
        If Not SwMain() Then End
        ChangeAppTitle(Me)
        FirstSetupControl()
        MsgControl()
    End Sub

    Private Sub bbiBackup_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles bbiBackup.ItemClick
        If SwBackup() Then SwMsgI("Data file copied to " & BkpFile)
    End Sub

    ''' <summary>
    ''' Copies the data file every "Make a copy every N min" minutes unless "Don't make a copy" is
    ''' set; both are read again each minute, so changed preferences apply at once.
    ''' </summary>
    Private Sub tmrBackup_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmrBackup.Tick
        Try
            Dim xDt As DataTable = ExecSqlDT("SELECT Sec_SavePeriodbyMin, NoCopy FROM sysPref WHERE PrefID=1")
            xBackupMin += 1
            If xDt Is Nothing OrElse xDt.Rows.Count = 0 Then Exit Sub
            If CBool(xDt(0)("NoCopy")) OrElse xBackupMin < cIntX(xDt(0)("Sec_SavePeriodbyMin")) Then Exit Sub
            xBackupMin = 0
            SwBackup()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub tmrMsg_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmrMsg.Tick
        MsgControl()
    End Sub

    Private Sub AlertControl1_AlertClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.Alerter.AlertClickEventArgs) Handles AlertControl1.AlertClick
        SwOpenForm(fAlerts)
    End Sub

    Private Sub bbiExit_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles bbiExit.ItemClick
        Me.Close()
    End Sub

    Private Sub OpenForm_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles bbiPortFolio.ItemClick, bbiTransaction.ItemClick, bbiPosition.ItemClick, bbiRep.ItemClick, bbiSecurityList.ItemClick, bbiXRate.ItemClick, bbiSecurityChanges.ItemClick, bbiAlerts.ItemClick, bbiSecurityTypes.ItemClick, bbiSector.ItemClick, bbiRegion.ItemClick, bbiSize.ItemClick, bbiStyle.ItemClick, mnuImportS.ItemClick, mnuImportT.ItemClick
        Select Case True
            Case e.Item Is bbiPortFolio : SwOpenForm(fPortFolio)
            Case e.Item Is bbiTransaction : SwOpenForm(fTransaction)
            Case e.Item Is bbiPosition : SwOpenForm(fPosition)
            Case e.Item Is bbiRep : SwOpenForm(fRep)
            Case e.Item Is bbiSecurityList : SwOpenForm(fSecurityList)
            Case e.Item Is bbiXRate : SwOpenForm(fXRate)
            Case e.Item Is bbiSecurityChanges : SwOpenForm(fSecurityChanges)
            Case e.Item Is bbiAlerts : SwOpenForm(fAlerts)
            Case e.Item Is bbiSecurityTypes : SwOpenForm(fSecurityTypes)
            Case e.Item Is bbiSector : SwOpenForm(fSector)
            Case e.Item Is bbiRegion : SwOpenForm(fRegion)
            Case e.Item Is bbiSize : SwOpenForm(fSize)
            Case e.Item Is bbiStyle : SwOpenForm(fStyle)
            Case e.Item Is mnuImportS : SwOpenForm(fImportSecurities)
            Case e.Item Is mnuImportT : SwOpenForm(fImportTransactions)
        End Select
    End Sub

    Private Sub OpenDialog_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles bbiPreferences.ItemClick, bbiAbout.ItemClick, bbiRegistration.ItemClick
        Select Case True
            Case e.Item Is bbiPreferences : fPreferences.ShowDialog(Me)
            Case e.Item Is bbiAbout : fAbout.ShowDialog(Me)
            Case e.Item Is bbiRegistration : fRegistration.ShowDialog(Me)
        End Select
    End Sub

    ''' <summary>
    ''' Lists the saved snapshots (tblH), newest first; each opens a snapshot view of fPosition.
    ''' </summary>
    Private Sub mnuHistory_Popup(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuHistory.Popup
        mnuHistory.ItemLinks.Clear()
        Dim xDs As New dsH
        Dim xTA As New dsHTableAdapters.tblHTableAdapter
        xTA.Fill(xDs.tblH)
        For Each r As DataRow In xDs.tblH.Select("", "HDate DESC")
            Dim xItem As New BarButtonItem
            xItem.Caption = SwFormatDate(Format(r("HDate"), "yyyyMMdd")) & "  " & Format(r("BaseValue"), "n2")
            xItem.Tag = r("HID")
            AddHandler xItem.ItemClick, AddressOf History_ItemClick
            mnuHistory.AddItem(xItem)
        Next
    End Sub

    Private Sub History_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs)
        Dim xF As New fPosition
        xF.pHID = e.Item.Tag
        SwOpenForm(xF)
    End Sub

    ''' <summary>
    ''' Update All asks the active form to update every row; Update Selected only the focused one.
    ''' Source 1 is Yahoo Finance, 2 MetaStock (the forms ask the MetaStock date themselves).
    ''' </summary>
    Private Sub Update_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles bbiUAYahoo.ItemClick, bbiUAMetastock.ItemClick, bbiUSYahoo.ItemClick, bbiUSMetastock.ItemClick
        Dim xF As Object = Me.ActiveMdiChild
        If xF Is Nothing Then Exit Sub
        Dim xSrc As Integer = IIf(e.Item Is bbiUAMetastock Or e.Item Is bbiUSMetastock, 2, 1)
        If e.Item Is bbiUSYahoo Or e.Item Is bbiUSMetastock Then
            xF.UpdateCurrent(xSrc, 1)
        ElseIf TypeOf xF Is fPosition Or TypeOf xF Is fTransaction Then
            xF.UpdateAll(xSrc)
        Else
            xF.UpdateCurrent(xSrc, 2)
        End If
    End Sub
End Class
