<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fMain
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.barMain = New DevExpress.XtraBars.Bar(Me.BarManager1)
        Me.barStatus = New DevExpress.XtraBars.Bar(Me.BarManager1)
        Me.mnuFile = New DevExpress.XtraBars.BarSubItem
        Me.bbiOpen = New DevExpress.XtraBars.BarButtonItem
        Me.bbiBackup = New DevExpress.XtraBars.BarButtonItem
        Me.bbiPreferences = New DevExpress.XtraBars.BarButtonItem
        Me.bbiExit = New DevExpress.XtraBars.BarButtonItem
        Me.mnuPortfolio = New DevExpress.XtraBars.BarSubItem
        Me.bbiPortFolio = New DevExpress.XtraBars.BarButtonItem
        Me.bbiTransaction = New DevExpress.XtraBars.BarButtonItem
        Me.bbiPosition = New DevExpress.XtraBars.BarButtonItem
        Me.mnuHistory = New DevExpress.XtraBars.BarSubItem
        Me.bbiRep = New DevExpress.XtraBars.BarButtonItem
        Me.mnuSecurity = New DevExpress.XtraBars.BarSubItem
        Me.bbiSecurityList = New DevExpress.XtraBars.BarButtonItem
        Me.bbiXRate = New DevExpress.XtraBars.BarButtonItem
        Me.bbiSecurityChanges = New DevExpress.XtraBars.BarButtonItem
        Me.bbiAlerts = New DevExpress.XtraBars.BarButtonItem
        Me.mnuDefinitions = New DevExpress.XtraBars.BarSubItem
        Me.bbiSecurityTypes = New DevExpress.XtraBars.BarButtonItem
        Me.bbiSector = New DevExpress.XtraBars.BarButtonItem
        Me.bbiRegion = New DevExpress.XtraBars.BarButtonItem
        Me.bbiSize = New DevExpress.XtraBars.BarButtonItem
        Me.bbiStyle = New DevExpress.XtraBars.BarButtonItem
        Me.mnuImportS = New DevExpress.XtraBars.BarButtonItem
        Me.mnuImportT = New DevExpress.XtraBars.BarButtonItem
        Me.mnuExport = New DevExpress.XtraBars.BarSubItem
        Me.bbiXLS = New DevExpress.XtraBars.BarButtonItem
        Me.bbixlsx = New DevExpress.XtraBars.BarButtonItem
        Me.bbiPdf = New DevExpress.XtraBars.BarButtonItem
        Me.bbiHtml = New DevExpress.XtraBars.BarButtonItem
        Me.bbiCSV = New DevExpress.XtraBars.BarButtonItem
        Me.mnuLayout = New DevExpress.XtraBars.BarSubItem
        Me.mnuHelp = New DevExpress.XtraBars.BarSubItem
        Me.bbiRegistration = New DevExpress.XtraBars.BarButtonItem
        Me.bbiAbout = New DevExpress.XtraBars.BarButtonItem
        Me.bsiUA = New DevExpress.XtraBars.BarSubItem
        Me.bbiUAYahoo = New DevExpress.XtraBars.BarButtonItem
        Me.bbiUAMetastock = New DevExpress.XtraBars.BarButtonItem
        Me.bsiUS = New DevExpress.XtraBars.BarSubItem
        Me.bbiUSYahoo = New DevExpress.XtraBars.BarButtonItem
        Me.bbiUSMetastock = New DevExpress.XtraBars.BarButtonItem
        Me.bsiStart = New DevExpress.XtraBars.BarStaticItem
        Me.bsiStop = New DevExpress.XtraBars.BarStaticItem
        Me.bsiTime = New DevExpress.XtraBars.BarStaticItem
        Me.bsiDownload = New DevExpress.XtraBars.BarStaticItem
        Me.bsiTransXR = New DevExpress.XtraBars.BarStaticItem
        Me.AlertControl1 = New DevExpress.XtraBars.Alerter.AlertControl(Me.components)
        Me.tmrMsg = New System.Windows.Forms.Timer(Me.components)
        Me.tmrBackup = New System.Windows.Forms.Timer(Me.components)
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarManager1
        '
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.mnuFile, Me.bbiOpen, Me.bbiBackup, Me.bbiPreferences, Me.bbiExit, Me.mnuPortfolio, Me.bbiPortFolio, Me.bbiTransaction, Me.bbiPosition, Me.mnuHistory, Me.bbiRep, Me.mnuSecurity, Me.bbiSecurityList, Me.bbiXRate, Me.bbiSecurityChanges, Me.bbiAlerts, Me.mnuDefinitions, Me.bbiSecurityTypes, Me.bbiSector, Me.bbiRegion, Me.bbiSize, Me.bbiStyle, Me.mnuImportS, Me.mnuImportT, Me.mnuExport, Me.bbiXLS, Me.bbixlsx, Me.bbiPdf, Me.bbiHtml, Me.bbiCSV, Me.mnuLayout, Me.mnuHelp, Me.bbiRegistration, Me.bbiAbout, Me.bsiUA, Me.bbiUAYahoo, Me.bbiUAMetastock, Me.bsiUS, Me.bbiUSYahoo, Me.bbiUSMetastock, Me.bsiStart, Me.bsiStop, Me.bsiTime, Me.bsiDownload, Me.bsiTransXR})
        Me.barMain.BarName = "Main Menu"
        Me.barMain.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.barStatus.BarName = "Status Bar"
        Me.barStatus.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        '
        'mnuFile
        '
        Me.mnuFile.Caption = "File"
        Me.barMain.AddItem(Me.mnuFile)
        '
        'bbiOpen
        '
        Me.bbiOpen.Caption = "Open Data File..."
        Me.mnuFile.AddItem(Me.bbiOpen)
        '
        'bbiBackup
        '
        Me.bbiBackup.Caption = "Backup Data File"
        Me.mnuFile.AddItem(Me.bbiBackup)
        '
        'bbiPreferences
        '
        Me.bbiPreferences.Caption = "Preferences"
        Me.mnuFile.AddItem(Me.bbiPreferences)
        '
        'bbiExit
        '
        Me.bbiExit.Caption = "Exit"
        Me.mnuFile.AddItem(Me.bbiExit)
        '
        'mnuPortfolio
        '
        Me.mnuPortfolio.Caption = "Portfolio"
        Me.barMain.AddItem(Me.mnuPortfolio)
        '
        'bbiPortFolio
        '
        Me.bbiPortFolio.Caption = "Portfolios"
        Me.mnuPortfolio.AddItem(Me.bbiPortFolio)
        '
        'bbiTransaction
        '
        Me.bbiTransaction.Caption = "Transactions"
        Me.mnuPortfolio.AddItem(Me.bbiTransaction)
        '
        'bbiPosition
        '
        Me.bbiPosition.Caption = "Asset Allocation"
        Me.mnuPortfolio.AddItem(Me.bbiPosition)
        '
        'mnuHistory
        '
        Me.mnuHistory.Caption = "Snapshots"
        Me.mnuPortfolio.AddItem(Me.mnuHistory)
        '
        'bbiRep
        '
        Me.bbiRep.Caption = "Statements"
        Me.mnuPortfolio.AddItem(Me.bbiRep)
        '
        'mnuSecurity
        '
        Me.mnuSecurity.Caption = "Securities"
        Me.barMain.AddItem(Me.mnuSecurity)
        '
        'bbiSecurityList
        '
        Me.bbiSecurityList.Caption = "Security(s)"
        Me.mnuSecurity.AddItem(Me.bbiSecurityList)
        '
        'bbiXRate
        '
        Me.bbiXRate.Caption = "X-Rates"
        Me.mnuSecurity.AddItem(Me.bbiXRate)
        '
        'bbiSecurityChanges
        '
        Me.bbiSecurityChanges.Caption = "Symbol Changes"
        Me.mnuSecurity.AddItem(Me.bbiSecurityChanges)
        '
        'bbiAlerts
        '
        Me.bbiAlerts.Caption = "System Alerts"
        Me.mnuSecurity.AddItem(Me.bbiAlerts)
        '
        'mnuDefinitions
        '
        Me.mnuDefinitions.Caption = "Definitions"
        Me.barMain.AddItem(Me.mnuDefinitions)
        '
        'bbiSecurityTypes
        '
        Me.bbiSecurityTypes.Caption = "Security Types"
        Me.mnuDefinitions.AddItem(Me.bbiSecurityTypes)
        '
        'bbiSector
        '
        Me.bbiSector.Caption = "Sectors"
        Me.mnuDefinitions.AddItem(Me.bbiSector)
        '
        'bbiRegion
        '
        Me.bbiRegion.Caption = "Regions"
        Me.mnuDefinitions.AddItem(Me.bbiRegion)
        '
        'bbiSize
        '
        Me.bbiSize.Caption = "Sizes"
        Me.mnuDefinitions.AddItem(Me.bbiSize)
        '
        'bbiStyle
        '
        Me.bbiStyle.Caption = "Styles"
        Me.mnuDefinitions.AddItem(Me.bbiStyle)
        '
        'mnuImportS
        '
        Me.mnuImportS.Caption = "Import Securities"
        Me.barMain.AddItem(Me.mnuImportS)
        '
        'mnuImportT
        '
        Me.mnuImportT.Caption = "Import Transactions"
        Me.barMain.AddItem(Me.mnuImportT)
        '
        'mnuExport
        '
        Me.mnuExport.Caption = "Export"
        Me.barMain.AddItem(Me.mnuExport)
        '
        'bbiXLS
        '
        Me.bbiXLS.Caption = "XLS"
        Me.mnuExport.AddItem(Me.bbiXLS)
        '
        'bbixlsx
        '
        Me.bbixlsx.Caption = "XLSX"
        Me.mnuExport.AddItem(Me.bbixlsx)
        '
        'bbiPdf
        '
        Me.bbiPdf.Caption = "PDF"
        Me.mnuExport.AddItem(Me.bbiPdf)
        '
        'bbiHtml
        '
        Me.bbiHtml.Caption = "HTML"
        Me.mnuExport.AddItem(Me.bbiHtml)
        '
        'bbiCSV
        '
        Me.bbiCSV.Caption = "CSV"
        Me.mnuExport.AddItem(Me.bbiCSV)
        '
        'mnuLayout
        '
        Me.mnuLayout.Caption = "Layout"
        Me.barMain.AddItem(Me.mnuLayout)
        '
        'mnuHelp
        '
        Me.mnuHelp.Caption = "Help"
        Me.barMain.AddItem(Me.mnuHelp)
        '
        'bbiRegistration
        '
        Me.bbiRegistration.Caption = "Registration"
        Me.mnuHelp.AddItem(Me.bbiRegistration)
        '
        'bbiAbout
        '
        Me.bbiAbout.Caption = "About"
        Me.mnuHelp.AddItem(Me.bbiAbout)
        '
        'bsiUA
        '
        Me.bsiUA.Caption = "Update All"
        Me.barStatus.AddItem(Me.bsiUA)
        Me.bsiUA.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'bbiUAYahoo
        '
        Me.bbiUAYahoo.Caption = "Yahoo Finance"
        Me.bsiUA.AddItem(Me.bbiUAYahoo)
        '
        'bbiUAMetastock
        '
        Me.bbiUAMetastock.Caption = "MetaStock"
        Me.bsiUA.AddItem(Me.bbiUAMetastock)
        '
        'bsiUS
        '
        Me.bsiUS.Caption = "Update Selected"
        Me.barStatus.AddItem(Me.bsiUS)
        Me.bsiUS.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'bbiUSYahoo
        '
        Me.bbiUSYahoo.Caption = "Yahoo Finance"
        Me.bsiUS.AddItem(Me.bbiUSYahoo)
        '
        'bbiUSMetastock
        '
        Me.bbiUSMetastock.Caption = "MetaStock"
        Me.bsiUS.AddItem(Me.bbiUSMetastock)
        '
        'bsiStart
        '
        Me.bsiStart.Caption = "Auto Update: On"
        Me.barStatus.AddItem(Me.bsiStart)
        Me.bsiStart.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'bsiStop
        '
        Me.bsiStop.Caption = "Auto Update: Off"
        Me.barStatus.AddItem(Me.bsiStop)
        Me.bsiStop.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'bsiTime
        '
        Me.bsiTime.Caption = ""
        Me.barStatus.AddItem(Me.bsiTime)
        Me.bsiTime.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'bsiDownload
        '
        Me.bsiDownload.Caption = ""
        Me.barStatus.AddItem(Me.bsiDownload)
        Me.bsiDownload.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'bsiTransXR
        '
        Me.bsiTransXR.Caption = ""
        Me.barStatus.AddItem(Me.bsiTransXR)
        Me.bsiTransXR.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        Me.mnuImportS.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        Me.mnuImportT.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        Me.mnuExport.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        Me.mnuLayout.Enabled = False
        '
        'tmrMsg
        '
        Me.tmrMsg.Interval = 60000
        '
        'fMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1000, 700)
        Me.IsMdiContainer = True
        Me.Name = "fMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Visual Money Manager (Lite)"
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents barMain As DevExpress.XtraBars.Bar
    Friend WithEvents barStatus As DevExpress.XtraBars.Bar
    Friend WithEvents mnuFile As DevExpress.XtraBars.BarSubItem
    Friend WithEvents bbiOpen As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBackup As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiPreferences As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiExit As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents mnuPortfolio As DevExpress.XtraBars.BarSubItem
    Friend WithEvents bbiPortFolio As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiTransaction As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiPosition As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents mnuHistory As DevExpress.XtraBars.BarSubItem
    Friend WithEvents bbiRep As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents mnuSecurity As DevExpress.XtraBars.BarSubItem
    Friend WithEvents bbiSecurityList As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiXRate As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiSecurityChanges As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiAlerts As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents mnuDefinitions As DevExpress.XtraBars.BarSubItem
    Friend WithEvents bbiSecurityTypes As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiSector As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiRegion As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiSize As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiStyle As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents mnuImportS As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents mnuImportT As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents mnuExport As DevExpress.XtraBars.BarSubItem
    Friend WithEvents bbiXLS As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbixlsx As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiPdf As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiHtml As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiCSV As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents mnuLayout As DevExpress.XtraBars.BarSubItem
    Friend WithEvents mnuHelp As DevExpress.XtraBars.BarSubItem
    Friend WithEvents bbiRegistration As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiAbout As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bsiUA As DevExpress.XtraBars.BarSubItem
    Friend WithEvents bbiUAYahoo As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiUAMetastock As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bsiUS As DevExpress.XtraBars.BarSubItem
    Friend WithEvents bbiUSYahoo As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiUSMetastock As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bsiStart As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents bsiStop As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents bsiTime As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents bsiDownload As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents bsiTransXR As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents AlertControl1 As DevExpress.XtraBars.Alerter.AlertControl
    Friend WithEvents tmrMsg As System.Windows.Forms.Timer
    Friend WithEvents tmrBackup As System.Windows.Forms.Timer
End Class
