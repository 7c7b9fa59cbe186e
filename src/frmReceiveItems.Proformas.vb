Option Compare Text
Imports System.Data.SqlClient
Partial Public Class frmReceiveItems
    Inherits System.Windows.Forms.Form

    '*************************************************************************************************************************************
    ' PROCEDURE 	:    frmReceiveAdvice_Load
    ' DATE       	:    22 September 2011

    ' DESCRIPTION	:	 - Accept the incoming shipping of goods from the vendor and create a digital version of the
    '                      advice of delivery note. 

    ' INPUT     	:    - Receives event arguments from the event that raises it sender

    ' OUTPUT    	:    This function will trigger the commands to authorize the user and gives the privileges

    ' NOTES     	:    1: GetIcons
    '                   2: GetCategory
    '                   3: GetWayBillNo
    '                   4: GetVendors
    '*************************************************************************************************************************************
    Private Sub frmReceiveAdvice_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The grid holds only rows added in code, with no blank row for new entries. GetOrder sets
        ' this again after filling.
        dgvItems.AllowUserToAddRows = False
        GetIcons()
        GetCategory()
        GetWayBillNo()
        GetVendors()
        GetClass()
        GetUoM()
    End Sub

    '*************************************************************************************************************************************
    ' PROCEDURE 	:    GetWayBillNo
    ' DATE       	:    22 September 2011

    ' DESCRIPTION	:	 - Automatically generates the waybill no.

    ' INPUT     	:    - Retrieves the last inserted value in database 

    ' OUTPUT    	:    Automatic numbering of the record for waybill no. 
    '*************************************************************************************************************************************
    Private Sub GetWayBillNo()
        Dim query As String
        Dim dr As SqlDataReader
        Try
            ' Each row read overwrites txtWayBill, so with several rows the last one wins. With no
            ' rows, the box keeps whatever text it already had.
            query = "SELECT Auto_ID FROM tblAutoWayBillID"
            dr = CreateReader(query)
            While (dr.Read())
                With txtWayBill
                    .Text = DBGetInteger(dr!Auto_ID)
                End With
            End While
            dr.Close()
            dr = Nothing
        Catch ex As Exception
            ' Errors are logged and emailed but not shown to the user, and the form carries on
            ' loading without a waybill number.
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            SendEmail(ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error")
            ' dr is still Nothing when CreateReader itself fails, so Close is called only on a
            ' reader that was actually opened.
            If (dr Is Nothing) = False Then
                dr.Close()
                dr = Nothing
            End If
        End Try
    End Sub

    '*************************************************************************************************************************************
    ' PROCEDURE 	:    GetSupplierProforma
    ' DATE       	:    01 October 2011

    ' DESCRIPTION	:	 - Retrieves the registered Proformas of undelivered orders from the database. And populate these values
    '                      into the listview. This reveals all the orders registered in the Inventory management system are
    '                      not yet accepted. 

    ' INPUT     	:    - Retrieves the values of the proforma in the database which is not yet accepted.

    ' OUTPUT    	:    List of proformas needing to be accepted. 
    '*************************************************************************************************************************************
    Private Sub GetSupplierProforma(ByVal SupplierID As Integer)
        Dim query As String
        Dim dr As SqlDataReader
        Try
            ' The list is cleared first, so a failed query leaves it empty rather than showing the
            ' previous supplier's proformas.
            lsbProforma.Items.Clear()

            ' DISTINCT makes each proforma appear once for the supplier, however many rows the
            ' view returns for it.
            query = "SELECT DISTINCT Proforma " _
            & "FROM vwUndeliveredOrder " _
            & "WHERE Supplier=" & DBNum(SupplierID)
            dr = CreateReader(query)

            While (dr.Read())
                Dim objItems As ListViewItem = lsbProforma.Items.Add(dr("Proforma").ToString)
            End While

            dr.Close()
            dr = Nothing
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            SendEmail(ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error")
            If (dr Is Nothing) = False Then
                dr.Close()
                dr = Nothing
            End If
        End Try
    End Sub

    '*************************************************************************************************************************************
    ' PROCEDURE 	:    Populateform  
    ' DATE       	:    30 September 2011     

    ' DESCRIPTION	:	 - Populates the available data in the form to be displayed

    ' INPUT     	:    - Triggers the variable that will catch the value to be manipulated in the form

    ' OUTPUT    	:    The data that is retrieved in the database will be displayed in the form

    ' NOTES     	:    1: The function GetItem triggers the GetItem procedure to display the items information

    '*************************************************************************************************************************************
    Private Sub Populateform()
        Try
            Dim SelectedProforma As ListView.SelectedListViewItemCollection = lsbProforma.SelectedItems
            If SelectedProforma.Count > 0 Then
                ' Each selected proforma is loaded in turn. With several selected, the label and
                ' the grid end up reflecting the last one.
                For Each ProductOrder As ListViewItem In SelectedProforma
                    GetItem(ProductOrder.Text)
                    lblProforma.Text = ProductOrder.Text
                Next
            End If
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            SendEmail(ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error")
        End Try
    End Sub

    '****************************************************************************************************************************
    ' PROCEDURE 	:    CheckClass
    ' DATE       	:    04 October  2011

    ' DESCRIPTION	:	 - Checks the classification/sub category of an item and get these values upon the items information 
    '                      has been read in the database.

    ' INPUT     	:    - Values to be input in the classification.
    '                    - Triggers the variable that will hold the values to be stored.
    '                    - Triggers the function that will un-check all the classifications of the item.
    '                    - Checks the information id class is not a string and if the item is not classified

    ' OUTPUT    	:    The items classifications are checked
    '*****************************************************************************************************************************
    Private Sub CheckClass()
        Dim ClassValue As String
        Dim SplitClass As Array
        ' All classes are unticked first, so only the classes listed for the current row remain
        ' checked.
        UncheckAllClasses(False)
        ' CurrentRow and its colClass value must both be set, or ToString throws here. Every row
        ' built in GetOrder leaves colClass unassigned.
        ClassValue = dgvItems.CurrentRow.Cells("colClass").Value.ToString

        ' colClass holds comma-separated class numbers. For example "3,7," splits into "3", "7"
        ' and "", and the empty piece is skipped below.
        SplitClass = ClassValue.Split(",")
        For i As Integer = 0 To SplitClass.Length - 1 Step 1
            If SplitClass(i) <> String.Empty Then
                ' IndexOf searches for the boxed Integer, so the list items must be Integers for a
                ' match. A non-numeric piece makes CInt throw, and a number with no matching item
                ' returns -1, which makes SetItemChecked throw.
                lsbClass.SetItemChecked(lsbClass.Items.IndexOf(CInt(SplitClass(i))), True)
            End If
        Next
    End Sub

    '*****************************************************************************************************************************
    ' PROCEDURE 	:    CheckClass (overload)  
    ' DATE       	:    04 October  2011

    ' DESCRIPTION	:	 - Checks the classification/sub category of an existing item.

    ' INPUT     	:    - Triggers the variable used to define the class and the value in these class.
    '                    - Retrieves the current value of the class.

    ' OUTPUT    	:    The classification of the values that is to be checked. 

    ' NOTES     	:	 - The value input is required in order to run the procedure.
    '*****************************************************************************************************************************
    Private Sub CheckClass(ByVal classid As String)
        Dim ClassValue As String
        Dim SplitClass As Array
        UncheckAllClasses(False)
        ' The checked set comes from the given classid, split the same way as in CheckClass().
        ClassValue = classid

        SplitClass = ClassValue.Split(",")
        For i As Integer = 0 To SplitClass.Length - 1 Step 1
            If SplitClass(i) <> String.Empty Then
                lsbClass.SetItemChecked(lsbClass.Items.IndexOf(CInt(SplitClass(i))), True)
            End If
        Next
    End Sub

    '*****************************************************************************************************************************
    ' PROCEDURE 	:    GetOrder  
    ' DATE       	:    17 October  2011

    ' DESCRIPTION	:	 - Retrieves the data for an item associated with the Proforma of the registered vendor. 
    '                      
    ' INPUT     	:    - Triggers the ClearForm that will set the value of the forms control to Nothing.
    '                    - Hides the insert button in the form.
    '                    - Sets the cursor to WaitCursor while the data is being search in the database for a match.
    '                    - FindOldReceived function that gets the item availavle in ProductOrder.
    '                    - Displays the value of the item in the form.

    ' OUTPUT    	:    The item information is associated with their proforma no, supplier no, and vendor name.
    '******************************************************************************************************************************
    Private Sub GetOrder(ProformaNo As String)
        ClearForm()
        btnAdd_Modify.Visible = False

        ' Rows are cleared before filling, so switching proformas replaces the grid instead of
        ' appending to it.
        dgvItems.Rows.Clear()

        Dim query As String
        Dim dr As SqlDataReader
        Try
            Me.Cursor = Cursors.WaitCursor
            ' When FindOldReceived returns True, the grid is reloaded from the saved
            ' tblReceiveAdvice rows. Otherwise fresh rows are built from the ordered lines in
            ' tblProductOrder.
            If FindOldReceived(ProformaNo) = False Then
                query = "SELECT * FROM tblProductOrder WHERE Proforma=" & DBText(ProformaNo)
                dr = CreateReader(query)

                While (dr.Read())
                    Dim newRow As New DataGridViewRow
                    newRow.CreateCells(dgvItems)

                    ' Cells are set by position, so reordering the grid's columns moves these
                    ' values into other columns.
                    With newRow
                        ' Cell 0 holds "New" on rows built from the order. Rows read from
                        ' tblReceiveAdvice carry their database ID in this cell instead.
                        .Cells(0).Value = "New"
                        .Cells(1).Value = DBGetText(dr!ItemCode)
                        .Cells(2).Value = DBGetText(dr!Description)
                        .Cells(3).Value = ""
                        .Cells(4).Value = DBGetDecimal(dr!Quantity)
                        ' Nothing has been received yet, so the balance starts equal to the
                        ' ordered quantity. For example, ordered 12 gives received 0 and balance
                        ' 12.
                        .Cells(5).Value = 0
                        .Cells(6).Value = DBGetDecimal(dr!Quantity)
                        .Cells(8).Value = ""
                        .Cells(9).Value = ""
                        .Cells(10).Value = True
                        .Cells(11).Value = 0
                        .Cells(12).Value = DBGetText(dr!Vatpercentage)
                        .Cells(17).Value = DBGetDecimal(dr!unitprice)
                    End With
                    dgvItems.Rows.Add(newRow)
                    ' This is set inside the loop, so the button is enabled only when at least one
                    ' row was read. It still stays hidden from the call above.
                    btnAdd_Modify.Enabled = True
                End While
                dr.Close()
                dr = Nothing
            Else
                query = "SELECT * FROM tblReceiveAdvice WHERE Proforma=" & DBText(ProformaNo)
                dr = CreateReader(query)

                While (dr.Read())
                    Dim newRow As New DataGridViewRow
                    newRow.CreateCells(dgvItems)

                    With newRow
                        .Cells(0).Value = DBGetInteger(dr!ID)
                        .Cells(1).Value = DBGetText(dr!ItemCode)
                        .Cells(2).Value = DBGetText(dr!Details)
                        .Cells(3).Value = DBGetText(dr!Vocabulary)
                        .Cells(4).Value = DBGetDecimal(dr!OrderedQty)
                        .Cells(5).Value = DBGetDecimal(dr!ReceivedQty)
                        .Cells(6).Value = DBGetDecimal(dr!Balance)
                        .Cells(8).Value = DBGetText(dr!AdviceNo)
                        .Cells(9).Value = DBGetText(dr!SRA)
                        .Cells(10).Value = DBGetText(dr!DeliveryType)
                        .Cells(11).Value = DBGetDecimal(dr!ReceivedQty)
                        .Cells(12).Value = DBGetInteger(dr!ItemCodeID)
                        .Cells(14).Value = ""

                        ' Every row overwrites the picker, so the date shown is the ReceivedDate
                        ' of the last row read. The text is converted to a Date on assignment.
                        dtpDateReceived.Value = dr!ReceivedDate.ToString
                    End With

                    dgvItems.Rows.Add(newRow)
                    btnAdd_Modify.Enabled = True
                End While
                dr.Close()
                dr = Nothing
            End If

            Me.Cursor = Cursors.Default

            dgvItems.AllowUserToAddRows = False

        Catch ex As Exception
            Me.Cursor = Cursors.Default
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            If (dr Is Nothing) = False Then
                dr.Close()
                dr = Nothing
            End If
            SendEmail(ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error")
        End Try
    End Sub

End Class
