''' <summary>
''' Fills a printable receipt when the form loads: school name, contact line and logo come from
''' School_Details, and the payment comes from the opening ledger's table and labels.
''' GetPaymentDetails reads the ledger's lblFeeID, lblStudentName and lblClass by name, so Ledger
''' and PaymentTable must be assigned before the form is shown. Each loader logs and emails any
''' exception and closes its reader if open, so a failure leaves the remaining labels unset rather
''' than stopping the form.
''' </summary>
Public Class frmPrintReceiptForStudentLedger

    Dim el As New ErrorLogger
    Dim bytBLOBData() As Byte
    Dim imgDataNew As Byte
    ' Set by the ledger that opens this form: the ledger itself, whose lblFeeID names the payment, and
    ' that ledger's payments table.
    Friend Ledger As Form, PaymentTable As String


    Private Sub GetPaymentDetails()
        Dim strSQL As String
        Dim strData As SqlClient.SqlDataReader
        ' Each ledger is a form of its own type, so its labels are found by name.
        Dim ledgerText = Function(name As String) Ledger.Controls.Find(name, True)(0).Text
        Try
            ' CLng converts the ledger's fee ID text, so an empty or non-numeric label throws
            ' here, before any query runs, and lands in the catch.
            strSQL = "SELECT * FROM " & PaymentTable & " WHERE ID=" & CLng(ledgerText("lblFeeID"))
            strData = CreateReader(strSQL)

            ' Should several rows match, each overwrites the labels and the last row's values are
            ' shown.
            Do While strData.Read
                lblReceiptNumber.Text = DBGetText(strData("ReceiptNo"))
                lblAmount.Text = DBGetDecimal(strData("UnitPrice"))
                lblAmountWords.Text = ConvertCurrencyToWords(DBGetText(strData("UnitPrice")))
                ' The balance is the row's total less this payment; a total of 500 with 200 paid
                ' shows 300.
                lblBalance.Text = DBGetDecimal(strData("totalprice")) - DBGetDecimal(strData("unitprice"))
                lblCurrency.Text = "GHANA CEDIS"
                lblDate.Text = DBGetText(strData("PaymentDate"))
                lblNarration.Text = DBGetText(strData("ItemName"))
                lblPaymentMode.Text = DBGetText(strData("paymentType"))
                lblPayTo.Text = LoggedInUserName
                lblTerm.Text = CurrentTerm
                lblCustomerCode.Text = DBGetText(strData("StudentID"))
            Loop
            strData.Close()
            strData = Nothing
            ' These ledger labels are copied after the reader closes, so they are filled even when
            ' no payment row matched.
            lblReceivedForm.Text = ledgerText("lblStudentName")
            lblStudentName.Text = ledgerText("lblStudentName")
            lblClass.Text = ledgerText("lblClass")
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim str As String
            str = ex.Message & vbCrLf & ex.StackTrace & vbCrLf & "Error"
            SendEmail(str)
            If Not strData Is Nothing Then
                strData.Close()
                strData = Nothing
            End If
        End Try
    End Sub



    Private Sub frmPrintReceiptForStudentLedger_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The two loaders are independent, each with its own error handling, so the school header
        ' still shows if the payment lookup fails.
        GetSchoolDetails()
        GetPaymentDetails()
    End Sub

    Private Sub GetSchoolDetails()
        Dim strSQL As String
        Dim strData As SqlClient.SqlDataReader
        Try
            strSQL = "SELECT * FROM School_Details"
            strData = CreateReader(strSQL)

            ' Like the payment loop, a second row would overwrite the header and logo with its own
            ' values.
            Do While strData.Read
                lblSchoolName.Text = DBGetText(strData("School_Name"))
                lblLocation.Text = DBGetText(strData("School_Name")) & " . " & DBGetText(strData("School_location"))
                lblContact.Text = " Tel: " & DBGetText(strData("School_Tel1")) & " . Fax: " & DBGetText(strData("School_Fax")) & " . Email: " & DBGetText(strData("School_Email")) & " . Website: " & DBGetText(strData("School_Web"))

                'Handle Photo
                bytBLOBData = strData("school_logo")
            Loop
            strData.Close()
            strData = Nothing

            If Not bytBLOBData Is Nothing Then
                ' The stream is not disposed because an image made by Image.FromStream needs its
                ' stream for as long as the image is in use.
                Dim stmBLOBData As New System.IO.MemoryStream(bytBLOBData)
                picPhoto.Image = Image.FromStream(stmBLOBData)
            End If

        Catch ex As Exception
            If Not strData Is Nothing Then
                strData.Close()
                strData = Nothing
            End If
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim str As String
            str = ex.Message & vbCrLf & ex.StackTrace & vbCrLf & "Error"
            SendEmail(str)
        End Try


    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub btnPrint_Click(sender As Object, e As EventArgs) Handles btnPrint.Click
        ' The report name travels in the shared viewer's Tag, which must be set before ShowDialog
        ' opens it modally.
        ReportBuiltinViewer.Tag = "StudentLedgerReceipt"
        ReportBuiltinViewer.ShowDialog()
    End Sub
End Class
