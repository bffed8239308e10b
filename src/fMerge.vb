''' <summary>
''' On load, fills the two lookup editors cOld and cNew from the same security query ordered by
''' symbol, then gives both identical captions, widths, 15 drop-down rows and a 280-wide popup with
''' headers; any exception in this setup is passed to Sw.SwHata.
''' </summary>
Public Class fMerge

    Private Sub fMerge_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ComboData()
    End Sub

    Private Sub ComboData()
        Try
            'Load the Securities combo boxes
            Sw.SwFillLookup(cOld, "Select SID,Symbol,Description,TypeName from vSecurityCmb order by Symbol", _
                            "SID", "Symbol,Description,TypeName", False, "")
            ' Columns are set by position, so reordering the query's fields shifts which caption
            ' and width each column gets; 70+120+60 = 250 fits inside the 280 popup.
            With cOld.Properties
                .Columns(1).Width = 70
                .Columns(1).Caption = "Symbol"
                .Columns(2).Width = 120
                .Columns(2).Caption = "Description"
                .Columns(3).Width = 60
                .Columns(3).Caption = "Type"
                .DropDownRows = 15
                .PopupWidth = 280
                .ShowHeader = True
            End With
            'Load the Securities combo boxes
            Sw.SwFillLookup(cNew, "Select SID,Symbol,Description,TypeName from vSecurityCmb order by Symbol", _
                            "SID", "Symbol,Description,TypeName", False, "")
            ' Mirrors the cOld settings, so both pickers need to change together.
            With cNew.Properties
                .Columns(1).Width = 70
                .Columns(1).Caption = "Symbol"
                .Columns(2).Width = 120
                .Columns(2).Caption = "Description"
                .Columns(3).Width = 60
                .Columns(3).Caption = "Type"
                .DropDownRows = 15
                .PopupWidth = 280
                .ShowHeader = True
            End With
        Catch ex As Exception
            Sw.SwHata(ex)
        End Try
    End Sub
End Class
