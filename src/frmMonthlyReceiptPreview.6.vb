''' <summary>
''' Receipt layout choices read by ReportBuiltinViewer (TermReceipt, AdjustReceipt). This screen
''' shows no such boxes, so they keep the defaults of the other previews: not POS, duplicate.
''' </summary>
Partial Public Class frmMonthlyReceiptPreview
    Friend chkPOS As New CheckBox
    Friend chkDuplicate As New CheckBox With {.Checked = True}
End Class
