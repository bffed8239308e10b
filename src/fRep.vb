<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class fRep
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' gvTF is a GridView, the layer through which a GridControl draws rows. Its columns are the
    ''' GridColumn objects in its Columns collection. Being declared near other fields links it to
    ''' nothing.
    ''' </summary>
    Friend WithEvents gvTF As DevExpress.XtraGrid.Views.Grid.GridView
    ''' <summary>
    ''' Each report grid is fed by three pieces: a typed DataSet, a BindingSource over one of its
    ''' tables, and a TableAdapter that fills that table. The grid shows whatever the BindingSource
    ''' exposes. The same trio repeats for Div, Int, OI, Exp, Fee, FT, Tax, Comm, OF, CG, CGU,
    ''' AccInt and CBA. A new report grid needs all three, plus its own GridControl, GridView and
    ''' columns.
    ''' </summary>
    Friend WithEvents DsR_Transfer As QUAMENO.dsR_Transfer
    ''' <summary>
    ''' A BindingSource sits between a grid and a table. Setting its Filter or Sort changes which
    ''' rows the grid shows and in what order, without altering the table. Rows added to the table
    ''' reach the grid through the BindingSource's change notifications, with no re-binding.
    ''' </summary>
    Friend WithEvents TblRTransferBindingSource As System.Windows.Forms.BindingSource
    ''' <summary>
    ''' A typed TableAdapter's Fill runs its query into the table passed to it and returns the
    ''' number of rows loaded. ClearBeforeFill defaults to True, so a second Fill replaces the
    ''' table's rows instead of appending duplicates. Fill opens a closed connection itself and
    ''' closes it again afterwards.
    ''' </summary>
    Friend WithEvents TblR_TransferTableAdapter As QUAMENO.dsR_TransferTableAdapters.tblR_TransferTableAdapter
    Friend WithEvents colTDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPF As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' WithEvents turns each of these fields into a property. Assigning a different object to one
    ''' unhooks any Handles-clause handlers from the old object and hooks them to the new one. Until
    ''' an object is assigned, the field is Nothing, and any member access throws
    ''' NullReferenceException.
    ''' </summary>
    Friend WithEvents colAction As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSymbol As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colQty As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' Renaming one of these Friend fields breaks every reference to it in the assembly at compile
    ''' time. Editing a column's FieldName breaks nothing at compile time. It only shows at run
    ''' time, as an empty column when the bound table has no such field.
    ''' </summary>
    Friend WithEvents colPrice As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colComm As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAccInt As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colOFee As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTax As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colXRate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAmt As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colBaseAmt As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTrAmt As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' tPFCur is a TextEdit, not a SpinEdit like the amount fields around it, so its value is text
    ''' rather than a number.
    ''' </summary>
    Friend WithEvents tPFCur As DevExpress.XtraEditors.TextEdit
    ''' <summary>
    ''' A LabelControl has no link to the editor it sits beside. Moving, hiding or deleting an
    ''' editor leaves its label in place. The number in LabelControl26 says nothing about which
    ''' editor it captions.
    ''' </summary>
    Friend WithEvents LabelControl26 As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' colCur is declared apart from the other col columns, but declaration order sets neither a
    ''' column's grid nor its place on screen. A DevExpress column's display position comes from its
    ''' VisibleIndex, and its grid from the Columns collection that holds it.
    ''' </summary>
    Friend WithEvents colCur As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' An XtraTabPage shows its controls only while it is the selected page of its tab control.
    ''' On-screen order follows the TabPages collection, so tp3 need not be the third tab shown.
    ''' </summary>
    Friend WithEvents tp3 As DevExpress.XtraTab.XtraTabPage
    ''' <summary>
    ''' grdDiv and gvDiv are the only grid and view here with descriptive names. The others use
    ''' numbered GridControlN and GridViewN names. The numbers of a grid and a view need not match
    ''' each other or any tab number.
    ''' </summary>
    Friend WithEvents grdDiv As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvDiv As DevExpress.XtraGrid.Views.Grid.GridView
    ''' <summary>
    ''' These numbered column names say nothing about content. In the DevExpress grid, the data
    ''' field a column shows comes from its FieldName property, so identify a column by that and not
    ''' by its number.
    ''' </summary>
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn6 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn7 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn8 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn9 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn10 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn11 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn12 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn13 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn14 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn15 As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' Numbered columns come in runs of fifteen, each declared just before a trio: GridColumn1 to
    ''' 15 before Div, 16 to 30 before Int, 31 to 45 before OI, 46 to 60 before Exp and 61 to 75
    ''' before Fee. The run order proves no pairing, because a column belongs to whichever
    ''' GridView's Columns collection holds it.
    ''' </summary>
    Friend WithEvents DsR_Div As QUAMENO.dsR_Div
    Friend WithEvents TblRDivBindingSource As System.Windows.Forms.BindingSource
    ''' <summary>
    ''' Like the Transfer adapter, this one fills only the table it is given. Calling Fill on a
    ''' different dsR_Div instance leaves the one bound through TblRDivBindingSource unchanged.
    ''' </summary>
    Friend WithEvents TblR_DivTableAdapter As QUAMENO.dsR_DivTableAdapters.tblR_DivTableAdapter
    Friend WithEvents tp4 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn16 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn17 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn18 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn19 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn20 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn21 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn22 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn23 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn24 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn25 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn26 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn27 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn28 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn29 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn30 As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' A typed DataSet keeps its rows in memory. Rows loaded here stay until cleared or filled
    ''' again, so the grid goes on showing them after the database changes until the next Fill.
    ''' </summary>
    Friend WithEvents DsR_Int As QUAMENO.dsR_Int
    Friend WithEvents TblRIntBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents TblR_IntTableAdapter As QUAMENO.dsR_IntTableAdapters.tblR_IntTableAdapter
    ''' <summary>
    ''' tp5 to tp13 are declared as one block with no grids between them. Which controls a page
    ''' shows is set by that page's Controls collection, not by where fields are declared.
    ''' </summary>
    Friend WithEvents tp5 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents tp6 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents tp7 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents tp8 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents tp9 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents tp10 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents tp11 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents tp12 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents tp13 As DevExpress.XtraTab.XtraTabPage
    ''' <summary>
    ''' GridControl2 and GridView2 sit between tp13 and the OI trio in this list. That placement
    ''' gives no proof that they show OI rows or live on tp13.
    ''' </summary>
    Friend WithEvents GridControl2 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn31 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn32 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn33 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn34 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn35 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn36 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn37 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn38 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn39 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn40 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn41 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn42 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn43 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn44 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn45 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents DsR_OI As QUAMENO.dsR_OI
    Friend WithEvents TblROIBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents TblR_OITableAdapter As QUAMENO.dsR_OITableAdapters.tblR_OITableAdapter
    ''' <summary>
    ''' GridControl3 is followed by fifteen columns, GridColumn46 to 60, and then the Exp trio. The
    ''' same caution applies: only the DataSource set on the control decides what it shows.
    ''' </summary>
    Friend WithEvents GridControl3 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView3 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn46 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn47 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn48 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn49 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn50 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn51 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn52 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn53 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn54 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn55 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn56 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn57 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn58 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn59 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn60 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents DsR_Exp As QUAMENO.dsR_Exp
    Friend WithEvents TblRExpBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents TblR_ExpTableAdapter As QUAMENO.dsR_ExpTableAdapters.tblR_ExpTableAdapter
    Friend WithEvents GridControl4 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView4 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn61 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn62 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn63 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn64 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn65 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn66 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn67 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn68 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn69 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn70 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn71 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn72 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn73 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn74 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn75 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents DsR_Fee As QUAMENO.dsR_Fee
    Friend WithEvents TblRFeeBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents TblR_FeeTableAdapter As QUAMENO.dsR_FeeTableAdapters.tblR_FeeTableAdapter
    ''' <summary>
    ''' GridControl5's view has eleven columns declared beside it: GridColumn76 to 84, then
    ''' GridColumn150 and GridColumn152. Gaps in the numbering carry no meaning, since the grid
    ''' finds columns by object or FieldName, never by their field number.
    ''' </summary>
    Friend WithEvents GridControl5 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView5 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn76 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn77 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn78 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn79 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn80 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn81 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn82 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn83 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn84 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn150 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn152 As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' A SplitContainerControl divides its area into Panel1 and Panel2 with a movable splitter.
    ''' Child controls belong in one of the two panels rather than on the container itself.
    ''' </summary>
    Friend WithEvents SplitContainerControl1 As DevExpress.XtraEditors.SplitContainerControl
    ''' <summary>
    ''' tPPUCG is a SpinEdit, whose Value property is a Decimal. Amounts read from it keep exact
    ''' decimal digits, where a Double could round them, and need no text parsing.
    ''' </summary>
    Friend WithEvents tPPUCG As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents LabelControl29 As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' tCBA shares a name with the CBA trio but holds a single value. An editor's value and a
    ''' table's rows stay separate unless a data binding joins them.
    ''' </summary>
    Friend WithEvents tCBA As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents LabelControl30 As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' tp14 is declared just before GridControl9 and GridView9. GridView9's fifteen columns,
    ''' GridColumn153 to 167, come right before the CBA trio, matching the run length of the Div to
    ''' Fee groups.
    ''' </summary>
    Friend WithEvents tp14 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents GridControl9 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView9 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn153 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn154 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn155 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn156 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn157 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn158 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn159 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn160 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn161 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn162 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn163 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn164 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn165 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn166 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn167 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents DsR_CBA As QUAMENO.dsR_CBA
    Friend WithEvents TblRCBABindingSource As System.Windows.Forms.BindingSource
    ''' <summary>
    ''' This adapter follows the same Fill rules as the Transfer adapter. The CBA rows shown depend
    ''' on which dsR_CBA instance TblRCBABindingSource points to when Fill runs.
    ''' </summary>
    Friend WithEvents TblR_CBATableAdapter As QUAMENO.dsR_CBATableAdapters.tblR_CBATableAdapter
    ''' <summary>
    ''' Together with PrintableComponentLink1 to PrintableComponentLink13, this makes fourteen
    ''' links, the same count as tab pages tp1 to tp14.
    ''' </summary>
    Friend WithEvents PrintableComponentLink14 As DevExpress.XtraPrinting.PrintableComponentLink
    ''' <summary>
    ''' tUCG is the third SpinEdit here, after tPPUCG and tCBA. Like them, its Value is a Decimal,
    ''' unlike the text held by tPFCur.
    ''' </summary>
    Friend WithEvents tUCG As DevExpress.XtraEditors.SpinEdit
    ''' <summary>
    ''' LabelControl31 is declared next to tUCG, but nothing in a LabelControl ties it to that
    ''' editor. Only its placement on the form suggests the pairing.
    ''' </summary>
    Friend WithEvents LabelControl31 As DevExpress.XtraEditors.LabelControl

    ''' <summary>
    ''' Dim at class level declares Private fields. StartDate and EndDate are therefore visible to
    ''' every part of the partial class fRep and to nothing outside it. Until assigned they are
    ''' Nothing, not empty strings. Being Strings, they carry no date checking of their own. SQLite
    ''' has no separate date type and compares such values as text, so only year-first, fixed-width
    ''' text sorts in the same order as the dates it represents.
    ''' </summary>
    Dim StartDate As String, EndDate As String
End Class
