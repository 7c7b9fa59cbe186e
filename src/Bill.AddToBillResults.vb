''' <summary>
''' Values frmAddToStudentBill hands back to this screen.
''' </summary>
Partial Public Class Bill
    Public AddBillAccepted As Boolean
    Public EditBillAccepted As Boolean
    Public AmountAddFromAddToStudentBill As Decimal
End Class
