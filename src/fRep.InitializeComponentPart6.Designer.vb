Partial Class fRep
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()

        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(fRep))
        PrintableComponentLink4.ImageCollection.ImageStream = CType(resources.GetObject("PrintableComponentLink4.ImageCollection.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        PrintableComponentLink4.Landscape = True
        PrintableComponentLink4.PaperKind = System.Drawing.Printing.PaperKind.A4
        PrintableComponentLink4.PrintingSystem = Me.PrintingSystem1
        PrintableComponentLink4.PrintingSystemBase = Me.PrintingSystem1
        PrintableComponentLink5.Component = Me.grdCGR
        PrintableComponentLink5.ImageCollection.ImageStream = CType(resources.GetObject("PrintableComponentLink5.ImageCollection.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        PrintableComponentLink5.Landscape = True
        PrintableComponentLink5.PaperKind = System.Drawing.Printing.PaperKind.A4
        PrintableComponentLink5.PrintingSystem = Me.PrintingSystem1
        PrintableComponentLink5.PrintingSystemBase = Me.PrintingSystem1
        PrintableComponentLink6.Component = Me.GridControl2
        PrintableComponentLink6.ImageCollection.ImageStream = CType(resources.GetObject("PrintableComponentLink6.ImageCollection.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        PrintableComponentLink6.Landscape = True
        PrintableComponentLink6.PaperKind = System.Drawing.Printing.PaperKind.A4
        PrintableComponentLink6.PrintingSystem = Me.PrintingSystem1
        PrintableComponentLink6.PrintingSystemBase = Me.PrintingSystem1
        PrintableComponentLink7.Component = Me.GridControl3
        PrintableComponentLink7.ImageCollection.ImageStream = CType(resources.GetObject("PrintableComponentLink7.ImageCollection.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        PrintableComponentLink7.Landscape = True
        PrintableComponentLink7.PaperKind = System.Drawing.Printing.PaperKind.A4
        PrintableComponentLink7.PrintingSystem = Me.PrintingSystem1
        PrintableComponentLink7.PrintingSystemBase = Me.PrintingSystem1
        PrintableComponentLink8.Component = Me.GridControl4
        PrintableComponentLink8.ImageCollection.ImageStream = CType(resources.GetObject("PrintableComponentLink8.ImageCollection.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        PrintableComponentLink8.Landscape = True
        PrintableComponentLink8.PaperKind = System.Drawing.Printing.PaperKind.A4
        PrintableComponentLink8.PrintingSystem = Me.PrintingSystem1
        PrintableComponentLink8.PrintingSystemBase = Me.PrintingSystem1
        PrintableComponentLink9.Component = Me.GridControl5
        PrintableComponentLink9.ImageCollection.ImageStream = CType(resources.GetObject("PrintableComponentLink9.ImageCollection.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        PrintableComponentLink9.Landscape = True
        PrintableComponentLink9.PaperKind = System.Drawing.Printing.PaperKind.A4
        PrintableComponentLink9.PrintingSystem = Me.PrintingSystem1
        PrintableComponentLink9.PrintingSystemBase = Me.PrintingSystem1
        PrintableComponentLink10.Component = Me.GridControl6
        PrintableComponentLink10.ImageCollection.ImageStream = CType(resources.GetObject("PrintableComponentLink10.ImageCollection.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        PrintableComponentLink10.Landscape = True
        PrintableComponentLink10.PaperKind = System.Drawing.Printing.PaperKind.A4
        PrintableComponentLink10.PrintingSystem = Me.PrintingSystem1
        PrintableComponentLink10.PrintingSystemBase = Me.PrintingSystem1
        PrintableComponentLink11.Component = Me.GridControl7
        PrintableComponentLink11.ImageCollection.ImageStream = CType(resources.GetObject("PrintableComponentLink11.ImageCollection.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        PrintableComponentLink11.Landscape = True
        PrintableComponentLink11.PaperKind = System.Drawing.Printing.PaperKind.A4
        PrintableComponentLink11.PrintingSystem = Me.PrintingSystem1
        PrintableComponentLink11.PrintingSystemBase = Me.PrintingSystem1
        PrintableComponentLink12.Component = Me.GridControl8
        PrintableComponentLink12.ImageCollection.ImageStream = CType(resources.GetObject("PrintableComponentLink12.ImageCollection.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        PrintableComponentLink12.Landscape = True
        PrintableComponentLink12.PaperKind = System.Drawing.Printing.PaperKind.A4
        PrintableComponentLink12.PrintingSystem = Me.PrintingSystem1
        PrintableComponentLink12.PrintingSystemBase = Me.PrintingSystem1
        PrintableComponentLink13.Component = Me.grdCGU
        PrintableComponentLink13.ImageCollection.ImageStream = CType(resources.GetObject("PrintableComponentLink13.ImageCollection.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        PrintableComponentLink13.Landscape = True
        PrintableComponentLink13.PaperKind = System.Drawing.Printing.PaperKind.A4
        PrintableComponentLink13.PrintingSystem = Me.PrintingSystem1
        PrintableComponentLink13.PrintingSystemBase = Me.PrintingSystem1
        Me.CompositeLink1.ImageCollection.ImageStream = CType(resources.GetObject("CompositeLink1.ImageCollection.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.CompositeLink1.Landscape = True
        Me.CompositeLink1.Links.AddRange(New Object() {PrintableComponentLink5, PrintableComponentLink13})
        Me.CompositeLink1.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.CompositeLink1.PrintingSystem = Me.PrintingSystem1
        Me.CompositeLink1.PrintingSystemBase = Me.PrintingSystem1
        Me.TblR_CBATableAdapter.ClearBeforeFill = True
        PrintableComponentLink14.Component = Me.GridControl9
        PrintableComponentLink14.ImageCollection.ImageStream = CType(resources.GetObject("PrintableComponentLink14.ImageCollection.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        PrintableComponentLink14.Landscape = True
        PrintableComponentLink14.PaperKind = System.Drawing.Printing.PaperKind.A4
        PrintableComponentLink14.PrintingSystem = Me.PrintingSystem1
        PrintableComponentLink14.PrintingSystemBase = Me.PrintingSystem1
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1084, 602)
        Me.Controls.Add(Me.xtc)
        Me.Controls.Add(Me.GroupControl1)
        Me.Controls.Add(Me.GroupControl2)
        Me.Name = "fRep"
        Me.Text = "Statements"
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.GroupControl1.PerformLayout()
        CType(Me.tPET.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tPFCur.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tEnd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tStart.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rgRT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        CType(Me.lstPF, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.xtc, System.ComponentModel.ISupportInitialize).EndInit()
        Me.xtc.ResumeLayout(False)
        Me.tp1.ResumeLayout(False)
        Me.tp1.PerformLayout()
        CType(Me.tUCG.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tCBA.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tPPUCG.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tEndBalance.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tProf2P.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tProf2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tProf1P.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tProf1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tTradOF.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tTradComm.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tTotExp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tTaxes.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tExpenseST.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tFeeTT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tFee.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tExpense.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tOtherIncome.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tCapGain.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tAccInt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tInterest.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tDividend.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tTotIncome.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tEB.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tTF.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tOBal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tp2.ResumeLayout(False)
        CType(Me.grdTF, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TblRTransferBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsR_Transfer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvTF, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tp3.ResumeLayout(False)
        CType(Me.grdDiv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TblRDivBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsR_Div, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvDiv, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tp4.ResumeLayout(False)
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TblRIntBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsR_Int, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tp5.ResumeLayout(False)
        CType(Me.grdAI, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TblRAccIntBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsR_AccInt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvAI, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tp6.ResumeLayout(False)
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl1.ResumeLayout(False)
        CType(Me.grdCGR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TblRCGBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsR_CG, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvCGR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdCGU, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TblRCGBindingSource2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsR_CGU, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvCGU, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tp7.ResumeLayout(False)
        CType(Me.GridControl2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TblROIBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsR_OI, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tp8.ResumeLayout(False)
        CType(Me.GridControl3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TblRExpBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsR_Exp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tp9.ResumeLayout(False)
        CType(Me.GridControl4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TblRFeeBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsR_Fee, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tp10.ResumeLayout(False)
        CType(Me.GridControl5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TblRFTBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsR_FT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tp11.ResumeLayout(False)
        CType(Me.GridControl6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TblRTaxBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsR_Tax, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tp14.ResumeLayout(False)
        CType(Me.GridControl9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TblRCBABindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsR_CBA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tp12.ResumeLayout(False)
        CType(Me.GridControl7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TblRCommBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsR_Comm, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tp13.ResumeLayout(False)
        CType(Me.GridControl8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TblROFBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsR_OF, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PrintingSystem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PrintableComponentLink1.ImageCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PrintableComponentLink2.ImageCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PrintableComponentLink3.ImageCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PrintableComponentLink4.ImageCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PrintableComponentLink5.ImageCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PrintableComponentLink6.ImageCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PrintableComponentLink7.ImageCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PrintableComponentLink8.ImageCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PrintableComponentLink9.ImageCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PrintableComponentLink10.ImageCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PrintableComponentLink11.ImageCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PrintableComponentLink12.ImageCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PrintableComponentLink13.ImageCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CompositeLink1.ImageCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PrintableComponentLink14.ImageCollection, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
