Imports System.Data.SqlClient

Partial Public Class frmMonthlyReceiptPreview
    Inherits Form

    ''' <summary>
    ''' Posts the payment typed on frmReceiveMonthlyFees against the student's bills, taking rows in
    ''' the order the reader returned them. While the payment covers a bill, that bill is paid in
    ''' full and the rest moves on to the next row. The first bill it cannot cover takes the rest as
    ''' a part payment. The last bill takes whatever remains, even beyond its balance. Example: 1000
    ''' against balances of 300, 250, 200 and 400, with a fifth bill after them, pays the first
    ''' three in full and writes 250 to the fourth. Returns True after the commit, or False after
    ''' rolling back, logging and e-mailing the error.
    ''' </summary>
    Private Function UpdateBilltblStudentBill_Receipt() As Boolean
        ' Holds the SELECT first and then each UPDATE in turn. Every statement is built by joining
        ' text: amounts go through General.DBNum and the student ID from lblStudentID through
        ' General.DBText before they are concatenated. The variable is overwritten before each
        ' ExecuteSQL call, so it only ever holds the most recent statement.
        Dim SQLstring As String
        ' Declared before the Try so the Catch can still reach it. It is set to Nothing as soon as
        ' the read loop finishes. That lets the Catch tell a failure during reading, while the
        ' reader is still open, from a failure during the UPDATEs, when there is nothing left to
        ' close.
        Dim rsTotalFees As SqlDataReader
        ' mAmountLeft and mAmountLeft2 take turns holding what is left of the payment. Each
        ' nesting level below reads the one written by the level above and writes the other.
        ' Swapping them at any single level changes the figures at every deeper level.
        Dim mAmountLeft, mAmountLeft2 As Decimal
        ' Has two jobs. During the read it counts the rows stored in Fees. During posting it is
        ' the row where the current pass starts, and every nested level addresses its bill
        ' relative to it, from i + 1 onward.
        Dim i As Integer
        ' True when the bill being handled is the last non-empty row. That bill then takes the
        ' whole remainder instead of only its balance.
        Dim mFeeRecord As Boolean
        ' Starts as the amount typed on the receipt form. Only the last-bill branch at the top
        ' level changes it, by adding bill i's earlier AmountPaid. The part-payment and
        ' exact-payment branches for bill i read it as the plain typed amount.
        Dim mAmountPaid As Decimal
        ' Set together with mFeeRecord. At the exit check, True stops the outer loop even when
        ' money is left.
        Dim mBreakLoop As Boolean
        ' The remainder after the most recent bill that was not the last, or the shortfall when
        ' negative. Only the exit check reads it. It is never reset between outer passes.
        Dim mAmountNeeded As Decimal
        ' Holds bill i's full total, its balance plus what it had already paid, just before the
        ' top-level UPDATE that clears it. The nested levels build the same figure inline as
        ' column 0 plus column 2 instead of through this variable.
        Dim mAmountPaidBackUp As Decimal
        ' Fees.Length counts every element of the two-dimensional array, so dividing by the three
        ' columns gives the number of rows, not the number of bills read. The / operator yields a
        ' Double, which CInt rounds back to an Integer. For example, an array of 13 rows by 3
        ' columns gives 39 / 3 = 13.
        Dim mLoopCounter As Integer
        Dim mAmountDue As Decimal
        Dim mAmountDue2 As Decimal

        Try
            'get relevant tblbilling record
            SQLstring = "SELECT (TotalBill - amountpaid) As AmountLeft,ID,AmountPaid FROM vwTotalStudentbill WHERE StudentID=" & General.DBText(frmReceiveMonthlyFees.lblStudentID.Text)
            ' Every bill of one student is read from the view, with the unpaid balance computed in
            ' SQL as TotalBill minus amountpaid. The statement has no ORDER BY. Which bill counts
            ' as first, and so which bills are cleared before the money runs out, therefore
            ' depends on the order in which the server returns the rows.
            rsTotalFees = General.CreateReader(SQLstring)
            While rsTotalFees.Read
                ' Column 0 holds the unpaid balance, column 1 the bill ID and column 2 what was
                ' already paid. Every calculation below depends on these positions.
                Fees(i, 0) = General.DBGetDecimal(rsTotalFees("AmountLeft"))
                ' Column 1 also marks whether a row is in use. The nested levels treat a row as a
                ' bill only while this ID is not zero. They treat it as the end of the list when
                ' both the ID and the balance are zero.
                Fees(i, 1) = General.DBGetInteger(rsTotalFees("ID"))
                ' Column 2 is the base of every new AmountPaid written below. A bill cleared in
                ' full gets column 0 plus column 2. A part payment or a last bill gets the money
                ' still left plus column 2.
                Fees(i, 2) = General.DBGetDecimal(rsTotalFees("AmountPaid"))
                ' Rows fill from index 0 because i starts at zero. More bills than Fees has rows
                ' throws IndexOutOfRangeException, which goes to the Catch and rolls back.
                i = i + 1
            End While
            ' The reader is closed before any UPDATE runs. If ExecuteSQL uses the same connection,
            ' SqlClient refuses a second command while a reader is open on it, unless MARS is
            ' enabled. Setting the reader to Nothing tells the Catch that nothing is left to
            ' close.
            rsTotalFees.Close() : rsTotalFees = Nothing

            ' Val reads the leading number and stops at the first character it cannot use. It
            ' accepts only "." as the decimal separator. For example, "1,250.50" gives 1, "300 Rs"
            ' gives 300, and "" gives 0. The Double it returns becomes Decimal on assignment. A
            ' payment of 0 writes the first open bill's AmountPaid back unchanged, and a negative
            ' amount lowers it.
            mAmountPaid = Val(frmReceiveMonthlyFees.rtbAmountPaid.Text)

            'loop through array
            mLoopCounter = CInt(Fees.Length / 3)
            ' i still holds the number of rows read. It must go back to zero so the walk starts at
            ' the first bill.
            i = 0
            ' Each pass starts at row i, and the nested levels then pay the bills after it. A row
            ' with a zero balance simply advances i. Any other row reaches the exit check, which
            ' lets the loop go round again only when mAmountNeeded is above zero and mBreakLoop is
            ' False.
            While i <= mLoopCounter
                ' A row with a zero balance skips both the allocation and the exit check, so i
                ' simply moves to the next row. A fully paid bill at the front is passed over, and
                ' the payment starts on the next row.
                If Fees(i, 0) <> 0 Then
                    ' A negative balance gets no share of the payment but still reaches the exit
                    ' check below. On a first pass, mAmountNeeded is still zero, so that ends the
                    ' loop without writing anything.
                    If Fees(i, 0) > 0 Then

                        '06 - AMOUNTS PAID -------------------------------------------
                        mAmountLeft = mAmountPaid - Fees(i, 0)

                        ' The test is strictly above zero. A payment equal to bill i's balance
                        ' leaves 0 and falls to the final Else of this If, which writes bill i
                        ' alone. For example, 300 against a balance of 300 with 100 already paid
                        ' writes 400 there and opens no nested level.
                        If mAmountLeft > 0 Then
                            ' A row whose balance and ID both equal Nothing (zero for numbers)
                            ' marks the end of the bills, so here bill i is the last one. This
                            ' works only while every row after the last bill read stays at zero. A
                            ' bill row holding a zero balance and a zero ID would also be taken as
                            ' the end.
                            If Fees(i + 1, 0) = Nothing And Fees(i + 1, 1) = Nothing Then
                                ' Last bill: the whole payment is added to what was already paid,
                                ' even past the balance. For example, balance 300, paid 100 and
                                ' payment 500 give AmountPaid 600.
                                mAmountLeft2 = mAmountPaid + Fees(i, 2)
                                ' mFeeRecord True picks the UPDATE that writes mAmountLeft2 rather
                                ' than the one that writes the full total. No nested level
                                ' follows, because the level-1 test needs a non-zero ID in row i +
                                ' 1, and the end check above has just found that ID to be zero.
                                mFeeRecord = True
                                ' With mBreakLoop True, the exit check stops the outer loop even
                                ' when mAmountNeeded is still positive from an earlier pass. The
                                ' rows after this one are therefore never visited.
                                mBreakLoop = True
                            Else
                                ' This is the same value as mAmountLeft. Copying it to
                                ' mAmountNeeded lets the exit check see that money is left over.
                                mAmountLeft2 = mAmountPaid - Fees(i, 0)
                                ' Both flags are written in both arms of every end-of-bills test.
                                ' The flag read by the write choice just below therefore always
                                ' describes this same bill, never an earlier level or pass.
                                mFeeRecord = False
                                mBreakLoop = False
                                ' For example, 1000 against a balance of 300 leaves 700 here. The
                                ' exit check sees 700 only if no deeper level replaces it. Each
                                ' deeper level that finds another bill after its own replaces it
                                ' with its own remainder.
                                mAmountNeeded = mAmountLeft2
                            End If

                            ' False means another bill follows, so bill i is cleared exactly to
                            ' its total and the rest travels on in mAmountLeft. True means bill i
                            ' is the last one and absorbs all of the payment.
                            If mFeeRecord = False Then
                                ' The balance plus what was already paid equals the bill's full
                                ' total, which clears bill i. For example, 300 + 100 = 400.
                                mAmountPaidBackUp = Fees(i, 0) + Fees(i, 2)
                                ' Each UPDATE matches the bill ID and the student together. A bill
                                ' ID that belongs to another student therefore changes no row.
                                SQLstring = "UPDATE tblStudentBill" &
                                    " SET AmountPaid =" & General.DBNum(mAmountPaidBackUp) &
                                    " WHERE ID=" & General.DBNum(Fees(i, 1)) &
                                    " AND StudentID=" & General.DBText(frmReceiveMonthlyFees.lblStudentID.Text)
                                ' Bill i is written before any later bill is looked at. If this
                                ' UPDATE throws, control jumps straight to the Catch and none of
                                ' the deeper levels run.
                                General.ExecuteSQL(SQLstring)
                            Else
                                ' mAmountPaid now holds the same figure as mAmountLeft2: the
                                ' payment plus bill i's earlier AmountPaid. The outer loop ends
                                ' after this pass, because mBreakLoop is True and the level-1 test
                                ' fails on the empty row i + 1.
                                mAmountPaid = mAmountPaid + Fees(i, 2)
                                SQLstring = "UPDATE tblStudentBill" &
                                    " SET AmountPaid =" & General.DBNum(mAmountLeft2) &
                                    " WHERE ID=" & General.DBNum(Fees(i, 1)) &
                                    " AND StudentID=" & General.DBText(frmReceiveMonthlyFees.lblStudentID.Text)
                                ' Only a last bill can end up with an AmountPaid above its total.
                                ' Every bill that has another bill after it stops exactly at
                                ' column 0 plus column 2.
                                General.ExecuteSQL(SQLstring)
                            End If

                            ' Level 1 spends what is left after bill i on bill i + 1. Each deeper
                            ' level repeats the same steps one row further on and swaps the two
                            ' remainder variables. The nesting depth therefore limits how many
                            ' bills one pass can reach. Reading Fees past its upper bound at any
                            ' level throws and rolls back the whole posting.
                            If Fees(i + 1, 1) <> Nothing Then

                                ' If row i + 2 is empty, bill i + 1 is the last one and takes the
                                ' whole remainder.
                                If Fees(i + 2, 0) = Nothing And Fees(i + 2, 1) = Nothing Then
                                    ' Level 1 runs only when mAmountLeft is above zero, so this
                                    ' copy is always positive and the sign test below takes the
                                    ' write branch. For example, 1000 against a first balance of
                                    ' 300 carries 700 into this last bill unchanged.
                                    mAmountLeft2 = mAmountLeft
                                    ' This makes the write below use mAmountLeft2 plus column 2
                                    ' instead of the bill's balance plus column 2.
                                    mFeeRecord = True
                                    mBreakLoop = True
                                Else
                                    ' Example: 200 left against a balance of 150 leaves 50 for
                                    ' level 2. Against a balance of 250 it gives -50, which sends
                                    ' this bill to the part-payment branch.
                                    mAmountLeft2 = mAmountLeft - Fees(i + 1, 0)
                                    mFeeRecord = False
                                    mBreakLoop = False
                                    ' From here on, mAmountNeeded holds the money left after bill
                                    ' i + 1 instead of after bill i. A negative value means bill i
                                    ' + 1 takes a part payment, and the outer loop stops after
                                    ' this pass.
                                    mAmountNeeded = mAmountLeft2
                                End If

                                ' Zero or above means the remainder covers bill i + 1 in full,
                                ' or bill i + 1 is the last and takes it all. Below zero means
                                ' only part of this bill can be paid.
                                If mAmountLeft2 >= 0 Then
                                    ' Chooses between clearing bill i + 1 to its total, when a
                                    ' bill follows it, and handing it the whole remainder, when it
                                    ' is the last one.
                                    If mFeeRecord = False Then
                                        ' The balance plus what was already paid is the bill's
                                        ' full total, which clears bill i + 1. For example,
                                        ' balance 200 and paid 50 give AmountPaid 250.
                                        SQLstring = "UPDATE tblStudentBill" &
                                            " SET AmountPaid =" & General.DBNum(Fees(i + 1, 0) + Fees(i + 1, 2)) &
                                            " WHERE ID=" & General.DBNum(Fees(i + 1, 1)) &
                                            " AND StudentID=" & General.DBText(frmReceiveMonthlyFees.lblStudentID.Text)
                                        ' The remainder is not part of this write. It stays in
                                        ' mAmountLeft2, which level 2 reads next.
                                        General.ExecuteSQL(SQLstring)
                                    Else
                                        ' For the last bill, the whole remainder is added to what
                                        ' it already had, even when that is more than the balance.
                                        ' For example, 1000 against balances of 300 and 250, with
                                        ' 50 already paid on the second, leaves 700, and 750 is
                                        ' written to the second bill.
                                        SQLstring = "UPDATE tblStudentBill" &
                                            " SET AmountPaid =" & General.DBNum(mAmountLeft2 + Fees(i + 1, 2)) &
                                            " WHERE ID=" & General.DBNum(Fees(i + 1, 1)) &
                                            " AND StudentID=" & General.DBText(frmReceiveMonthlyFees.lblStudentID.Text)
                                        ' mAmountLeft2 is above zero on this path, because it is a
                                        ' copy of the positive mAmountLeft. The last bill
                                        ' therefore always ends with more than it already had.
                                        General.ExecuteSQL(SQLstring)
                                    End If

                                    ' Level 2 handles bill i + 2 the same way. The remainder after
                                    ' this bill goes into mAmountLeft.
                                    If Fees(i + 2, 1) <> Nothing Then

                                        ' Row i + 3, one past the bill being paid, decides whether
                                        ' bill i + 2 is the last. Both its balance and its ID must
                                        ' be zero. A row with a zero balance but a non-zero ID
                                        ' still counts as a bill and gets written.
                                        If Fees(i + 3, 0) = Nothing And Fees(i + 3, 1) = Nothing Then
                                            ' This level is entered only with mAmountLeft2 at zero
                                            ' or above, so the last bill here takes zero or more.
                                            ' With exactly nothing left, the write below stores
                                            ' the bill's earlier AmountPaid again.
                                            mAmountLeft = mAmountLeft2
                                            mFeeRecord = True
                                            mBreakLoop = True
                                        Else
                                            ' Example: 250 left against a balance of 200 leaves 50
                                            ' in mAmountLeft for level 3.
                                            mAmountLeft = mAmountLeft2 - Fees(i + 2, 0)
                                            mFeeRecord = False
                                            mBreakLoop = False
                                            ' For example, 630 left against a balance of 120 sets
                                            ' mAmountNeeded to 510. 100 left against the same
                                            ' balance sets it to -20, and bill i + 2 then takes a
                                            ' part payment.
                                            mAmountNeeded = mAmountLeft
                                        End If

                                        ' Zero counts as covering the bill. A remainder that
                                        ' exactly matches bill i + 2's balance clears it in full
                                        ' and lets level 3 run with nothing left. There, a next
                                        ' bill with a positive balance is written back with its
                                        ' AmountPaid unchanged.
                                        If mAmountLeft >= 0 Then
                                            If mFeeRecord = False Then
                                                SQLstring = "UPDATE tblStudentBill" &
                                                    " SET AmountPaid =" & General.DBNum(Fees(i + 2, 0) + Fees(i + 2, 2)) &
                                                    " WHERE ID=" & General.DBNum(Fees(i + 2, 1)) &
                                                    " AND StudentID=" & General.DBText(frmReceiveMonthlyFees.lblStudentID.Text)
                                                ' Clears bill i + 2 to its total. For example, a
                                                ' balance of 120 with 30 already paid writes 150.
                                                ' mAmountLeft keeps the remainder for level 3.
                                                General.ExecuteSQL(SQLstring)
                                            Else
                                                ' Last bill: the remainder in mAmountLeft is added to
                                                ' what it already had.
                                                SQLstring = "UPDATE tblStudentBill" &
                                                    " SET AmountPaid =" & General.DBNum(mAmountLeft + Fees(i + 2, 2)) &
                                                    " WHERE ID=" & General.DBNum(Fees(i + 2, 1)) &
                                                    " AND StudentID=" & General.DBText(frmReceiveMonthlyFees.lblStudentID.Text)
                                                ' mAmountLeft is zero or above here, so a last bill
                                                ' at this depth never ends with less than it had
                                                ' already paid.
                                                General.ExecuteSQL(SQLstring)
                                            End If

                                            ' Level 3 handles bill i + 3. The remainder after this
                                            ' bill goes back into mAmountLeft2.
                                            If Fees(i + 3, 1) <> Nothing Then

                                                ' Testing row i + 4 needs Fees to have a row at that
                                                ' index even when bill i + 3 is the last real bill,
                                                ' because the empty row after a bill is what marks
                                                ' the end of the list.
                                                If Fees(i + 4, 0) = Nothing And Fees(i + 4, 1) = Nothing Then
                                                    ' The whole of mAmountLeft carries over to the last
                                                    ' bill. For example, 540 left after bill i + 2 is
                                                    ' handed entirely to bill i + 3.
                                                    mAmountLeft2 = mAmountLeft
                                                    mFeeRecord = True
                                                    mBreakLoop = True
                                                Else
                                                    ' Example: 50 left against a balance of 80 gives
                                                    ' -30, so bill i + 3 takes a part payment of 50 plus
                                                    ' what it already had.
                                                    mAmountLeft2 = mAmountLeft - Fees(i + 3, 0)
                                                    ' Example: mAmountLeft of 630 against a balance of
                                                    ' 90 leaves 540 in mAmountLeft2, which level 4
                                                    ' reads.
                                                    mFeeRecord = False
                                                    mBreakLoop = False
                                                    ' mAmountNeeded follows the remainder down one more
                                                    ' bill. If level 4 does not run, this is the value
                                                    ' the exit check sees.
                                                    mAmountNeeded = mAmountLeft2
                                                End If

                                                ' Zero or above writes bill i + 3 here. Below zero
                                                ' is handled by the matching Else further down,
                                                ' which spends mAmountLeft on this bill.
                                                If mAmountLeft2 >= 0 Then
                                                    If mFeeRecord = False Then
                                                        SQLstring = "UPDATE tblStudentBill" &
                                                            " SET AmountPaid =" & General.DBNum(Fees(i + 3, 0) + Fees(i + 3, 2)) &
                                                            " WHERE ID=" & General.DBNum(Fees(i + 3, 1)) &
                                                            " AND StudentID=" & General.DBText(frmReceiveMonthlyFees.lblStudentID.Text)
                                                        ' Full clear of bill i + 3. For example, a balance
                                                        ' of 90 with 10 already paid writes 100, and
                                                        ' mAmountLeft2 keeps the rest for level 4.
                                                        General.ExecuteSQL(SQLstring)
                                                    Else
                                                        SQLstring = "UPDATE tblStudentBill" &
                                                            " SET AmountPaid =" & General.DBNum(mAmountLeft2 + Fees(i + 3, 2)) &
                                                            " WHERE ID=" & General.DBNum(Fees(i + 3, 1)) &
                                                            " AND StudentID=" & General.DBText(frmReceiveMonthlyFees.lblStudentID.Text)
                                                        ' Last bill: mAmountLeft2 holds a full copy of the
                                                        ' money left. For example, 540 left with 60 already
                                                        ' paid writes 600.
                                                        General.ExecuteSQL(SQLstring)
                                                    End If

                                                    ' Level 4 handles bill i + 4. The remainder goes
                                                    ' into mAmountLeft.
                                                    If Fees(i + 4, 1) <> Nothing Then

                                                        ' Row i + 5 decides whether bill i + 4 is the last.
                                                        ' When it is, level 5 does not run, because level 5
                                                        ' needs a non-zero ID in that same row.
                                                        If Fees(i + 5, 0) = Nothing And Fees(i + 5, 1) = Nothing Then
                                                            ' mAmountLeft2 is zero or above inside this level,
                                                            ' so bill i + 4, as the last bill, takes at least
                                                            ' what it already had.
                                                            mAmountLeft = mAmountLeft2
                                                            mFeeRecord = True
                                                            mBreakLoop = True
                                                        Else
                                                            ' Example: 90 left against a balance of 60 leaves 30
                                                            ' for level 5.
                                                            mAmountLeft = mAmountLeft2 - Fees(i + 4, 0)
                                                            mFeeRecord = False
                                                            mBreakLoop = False
                                                            ' Example: 540 left before bill i + 4 with a balance
                                                            ' of 80 sets both mAmountLeft and mAmountNeeded to
                                                            ' 460.
                                                            mAmountNeeded = mAmountLeft
                                                        End If

                                                        ' Zero or above: bill i + 4 is written here. Below
                                                        ' zero: the Else near the end of this level writes a
                                                        ' part payment built from mAmountLeft2.
                                                        If mAmountLeft >= 0 Then
                                                            If mFeeRecord = False Then
                                                                SQLstring = "UPDATE tblStudentBill" &
                                                                    " SET AmountPaid =" & General.DBNum(Fees(i + 4, 0) + Fees(i + 4, 2)) &
                                                                    " WHERE ID=" & General.DBNum(Fees(i + 4, 1)) &
                                                                    " AND StudentID=" & General.DBText(frmReceiveMonthlyFees.lblStudentID.Text)
                                                                ' Clears bill i + 4 to its total. For example, a
                                                                ' balance of 80 with nothing paid writes 80. The 460
                                                                ' still in mAmountLeft is left for level 5.
                                                                General.ExecuteSQL(SQLstring)
                                                            Else
                                                                SQLstring = "UPDATE tblStudentBill" &
                                                                    " SET AmountPaid =" & General.DBNum(mAmountLeft + Fees(i + 4, 2)) &
                                                                    " WHERE ID=" & General.DBNum(Fees(i + 4, 1)) &
                                                                    " AND StudentID=" & General.DBText(frmReceiveMonthlyFees.lblStudentID.Text)
                                                                ' Last bill at this depth: the remainder plus column
                                                                ' 2. For example, 460 left with 40 already paid
                                                                ' writes 500.
                                                                General.ExecuteSQL(SQLstring)
                                                            End If

                                                            ' Level 5 handles bill i + 5. The remainder goes
                                                            ' into mAmountLeft2.
                                                            If Fees(i + 5, 1) <> Nothing Then

                                                                ' Row i + 6 decides whether bill i + 5 is the last.
                                                                ' Both columns must be zero. A row whose ID is zero
                                                                ' but whose balance is not is neither the end nor a
                                                                ' bill that level 6 will pay.
                                                                If Fees(i + 6, 0) = Nothing And Fees(i + 6, 1) = Nothing Then
                                                                    ' Example: the 460 left after bill i + 4 goes whole
                                                                    ' to a last bill i + 5. The write below then adds
                                                                    ' the bill's column 2.
                                                                    mAmountLeft2 = mAmountLeft
                                                                    mFeeRecord = True
                                                                    mBreakLoop = True
                                                                Else
                                                                    ' Here the flags are set before the subtraction.
                                                                    ' Their order makes no difference, but mAmountNeeded
                                                                    ' must still be assigned after mAmountLeft2, so that
                                                                    ' it copies the new remainder and not the old one.
                                                                    mFeeRecord = False
                                                                    mBreakLoop = False
                                                                    ' Example: 460 left against a balance of 110 leaves
                                                                    ' 350 in mAmountLeft2, and level 6 reads it.
                                                                    mAmountLeft2 = mAmountLeft - Fees(i + 5, 0)
                                                                    mAmountNeeded = mAmountLeft2
                                                                End If

                                                                ' The sign of mAmountLeft2 alone selects the branch.
                                                                ' Zero or above writes bill i + 5 here. Below zero
                                                                ' goes to the part-payment Else of this level.
                                                                If mAmountLeft2 >= 0 Then
                                                                    If mFeeRecord = False Then
                                                                        SQLstring = "UPDATE tblStudentBill" &
                                                                            " SET AmountPaid =" & General.DBNum(Fees(i + 5, 0) + Fees(i + 5, 2)) &
                                                                            " WHERE ID=" & General.DBNum(Fees(i + 5, 1)) &
                                                                            " AND StudentID=" & General.DBText(frmReceiveMonthlyFees.lblStudentID.Text)
                                                                        ' Clears bill i + 5. For example, a balance of 110
                                                                        ' with 15 already paid writes 125, whatever the
                                                                        ' remainder is.
                                                                        General.ExecuteSQL(SQLstring)
                                                                    Else
                                                                        SQLstring = "UPDATE tblStudentBill" &
                                                                            " SET AmountPaid =" & General.DBNum(mAmountLeft2 + Fees(i + 5, 2)) &
                                                                            " WHERE ID=" & General.DBNum(Fees(i + 5, 1)) &
                                                                            " AND StudentID=" & General.DBText(frmReceiveMonthlyFees.lblStudentID.Text)
                                                                        ' Last bill: mAmountLeft2 plus column 2. For
                                                                        ' example, 350 left with 0 paid writes 350, which
                                                                        ' can be more than the bill's own balance.
                                                                        General.ExecuteSQL(SQLstring)
                                                                    End If

                                                                    ' Level 6 handles bill i + 6. The remainder goes
                                                                    ' into mAmountLeft.
                                                                    If Fees(i + 6, 1) <> Nothing Then

                                                                        ' Row i + 7 decides whether bill i + 6 is the last.
                                                                        ' The end test reads row i + 7 of Fees whenever bill
                                                                        ' i + 6 exists.
                                                                        If Fees(i + 7, 0) = Nothing And Fees(i + 7, 1) = Nothing Then
                                                                            ' For example, 350 left after bill i + 5 becomes the
                                                                            ' whole amount for a last bill i + 6.
                                                                            mAmountLeft = mAmountLeft2
                                                                            mFeeRecord = True
                                                                            mBreakLoop = True
                                                                        Else
                                                                            ' Example: 40 left against a balance of 25 leaves 15
                                                                            ' for level 7.
                                                                            mAmountLeft = mAmountLeft2 - Fees(i + 6, 0)
                                                                            ' Clearing the flags here keeps the write below on
                                                                            ' the full-total UPDATE and lets the exit check
                                                                            ' continue only if money is left.
                                                                            mFeeRecord = False
                                                                            mBreakLoop = False
                                                                            ' Example: 350 left against a balance of 70 leaves
                                                                            ' 280 for level 7, and the exit check would see 280
                                                                            ' if no later bill were handled.
                                                                            mAmountNeeded = mAmountLeft
                                                                        End If

                                                                        ' Zero or above writes bill i + 6. Below zero sends
                                                                        ' it to this level's part-payment Else, which uses
                                                                        ' mAmountLeft2 from before the subtraction.
                                                                        If mAmountLeft >= 0 Then
                                                                            If mFeeRecord = False Then
                                                                                SQLstring = "UPDATE tblStudentBill" &
                                                                                    " SET AmountPaid =" & General.DBNum(Fees(i + 6, 0) + Fees(i + 6, 2)) &
                                                                                    " WHERE ID=" & General.DBNum(Fees(i + 6, 1)) &
                                                                                    " AND StudentID=" & General.DBText(frmReceiveMonthlyFees.lblStudentID.Text)
                                                                                ' Full clear: a balance of 70 with 20 paid writes
                                                                                ' 90.
                                                                                General.ExecuteSQL(SQLstring)
                                                                            Else
                                                                                SQLstring = "UPDATE tblStudentBill" &
                                                                                    " SET AmountPaid =" & General.DBNum(mAmountLeft + Fees(i + 6, 2)) &
                                                                                    " WHERE ID=" & General.DBNum(Fees(i + 6, 1)) &
                                                                                    " AND StudentID=" & General.DBText(frmReceiveMonthlyFees.lblStudentID.Text)
                                                                                ' Last bill: mAmountLeft plus column 2. For example,
                                                                                ' 280 left with 5 paid writes 285.
                                                                                General.ExecuteSQL(SQLstring)
                                                                            End If

                                                                            ' Level 7 handles bill i + 7. The remainder goes
                                                                            ' into mAmountLeft2.
                                                                            If Fees(i + 7, 1) <> Nothing Then

                                                                                ' Row i + 8 decides whether bill i + 7 is the last.
                                                                                ' The same test, with both balance and ID zero, is
                                                                                ' used at every level.
                                                                                If Fees(i + 8, 0) = Nothing And Fees(i + 8, 1) = Nothing Then
                                                                                    ' For example, 280 left after bill i + 6 goes
                                                                                    ' entirely to a last bill i + 7.
                                                                                    mAmountLeft2 = mAmountLeft
                                                                                    mFeeRecord = True
                                                                                    mBreakLoop = True
                                                                                Else
                                                                                    ' Example: 280 left against a balance of 60 leaves
                                                                                    ' 220 in mAmountLeft2 for level 8.
                                                                                    mAmountLeft2 = mAmountLeft - Fees(i + 7, 0)
                                                                                    mFeeRecord = False
                                                                                    mBreakLoop = False
                                                                                    ' The exit check reads this only if level 8 does not
                                                                                    ' run or does not reach its own end test.
                                                                                    mAmountNeeded = mAmountLeft2
                                                                                End If

                                                                                ' Zero or above writes bill i + 7. Below zero sends
                                                                                ' it to the part-payment Else, which builds
                                                                                ' AmountPaid from mAmountLeft.
                                                                                If mAmountLeft2 >= 0 Then
                                                                                    If mFeeRecord = False Then
                                                                                        SQLstring = "UPDATE tblStudentBill" &
                                                                                            " SET AmountPaid =" & General.DBNum(Fees(i + 7, 0) + Fees(i + 7, 2)) &
                                                                                            " WHERE ID=" & General.DBNum(Fees(i + 7, 1)) &
                                                                                            " AND StudentID=" & General.DBText(frmReceiveMonthlyFees.lblStudentID.Text)
                                                                                        ' Clears bill i + 7 to its balance plus what it had
                                                                                        ' already paid. For example, 60 + 40 writes 100.
                                                                                        General.ExecuteSQL(SQLstring)
                                                                                    Else
                                                                                        SQLstring = "UPDATE tblStudentBill" &
                                                                                            " SET AmountPaid =" & General.DBNum(mAmountLeft2 + Fees(i + 7, 2)) &
                                                                                            " WHERE ID=" & General.DBNum(Fees(i + 7, 1)) &
                                                                                            " AND StudentID=" & General.DBText(frmReceiveMonthlyFees.lblStudentID.Text)
                                                                                        ' Last bill: the remainder in mAmountLeft2 plus
                                                                                        ' column 2. For example, 220 + 0 writes 220.
                                                                                        General.ExecuteSQL(SQLstring)
                                                                                    End If

                                                                                    ' Level 8 handles bill i + 8. The remainder goes
                                                                                    ' into mAmountLeft.
                                                                                    If Fees(i + 8, 1) <> Nothing Then

                                                                                        ' Row i + 9 decides whether bill i + 8 is the last.
                                                                                        ' When it is, no deeper level runs, because level 9
                                                                                        ' tests the ID in the same row.
                                                                                        If Fees(i + 9, 0) = Nothing And Fees(i + 9, 1) = Nothing Then
                                                                                            ' For example, 220 left after bill i + 7 goes
                                                                                            ' entirely to a last bill i + 8.
                                                                                            mAmountLeft = mAmountLeft2
                                                                                            mFeeRecord = True
                                                                                            mBreakLoop = True
                                                                                        Else
                                                                                            ' Example: 220 left against a balance of 50 leaves
                                                                                            ' 170 in mAmountLeft for level 9.
                                                                                            mAmountLeft = mAmountLeft2 - Fees(i + 8, 0)
                                                                                            mFeeRecord = False
                                                                                            mBreakLoop = False
                                                                                            ' mAmountNeeded now follows the money after bill i +
                                                                                            ' 8.
                                                                                            mAmountNeeded = mAmountLeft
                                                                                        End If

                                                                                        ' Zero or above writes bill i + 8 here. Below zero
                                                                                        ' sends it to the part-payment Else, which uses
                                                                                        ' mAmountLeft2 from before this bill.
                                                                                        If mAmountLeft >= 0 Then
                                                                                            If mFeeRecord = False Then
                                                                                                SQLstring = "UPDATE tblStudentBill" &
                                                                                                    " SET AmountPaid =" & General.DBNum(Fees(i + 8, 0) + Fees(i + 8, 2)) &
                                                                                                    " WHERE ID=" & General.DBNum(Fees(i + 8, 1)) &
                                                                                                    " AND StudentID=" & General.DBText(frmReceiveMonthlyFees.lblStudentID.Text)
                                                                                                ' Full clear of bill i + 8. For example, a balance
                                                                                                ' of 50 with 25 paid writes 75.
                                                                                                General.ExecuteSQL(SQLstring)
                                                                                            Else
                                                                                                SQLstring = "UPDATE tblStudentBill" &
                                                                                                    " SET AmountPaid =" & General.DBNum(mAmountLeft + Fees(i + 8, 2)) &
                                                                                                    " WHERE ID=" & General.DBNum(Fees(i + 8, 1)) &
                                                                                                    " AND StudentID=" & General.DBText(frmReceiveMonthlyFees.lblStudentID.Text)
                                                                                                ' Last bill: mAmountLeft plus column 2. For example,
                                                                                                ' 170 left with 30 paid writes 200.
                                                                                                General.ExecuteSQL(SQLstring)
                                                                                            End If

                                                                                            ' Level 9 handles bill i + 9. The remainder goes
                                                                                            ' into mAmountLeft2.
                                                                                            If Fees(i + 9, 1) <> Nothing Then

                                                                                                ' Row i + 10 decides whether bill i + 9 is the last.
                                                                                                If Fees(i + 10, 0) = Nothing And Fees(i + 10, 1) = Nothing Then
                                                                                                    ' For example, 170 left after bill i + 8 goes
                                                                                                    ' entirely to a last bill i + 9.
                                                                                                    mAmountLeft2 = mAmountLeft
                                                                                                    mFeeRecord = True
                                                                                                    mBreakLoop = True
                                                                                                Else
                                                                                                    ' Example: 170 left against a balance of 40 leaves
                                                                                                    ' 130 in mAmountLeft2 for level 10.
                                                                                                    mAmountLeft2 = mAmountLeft - Fees(i + 9, 0)
                                                                                                    mFeeRecord = False
                                                                                                    mBreakLoop = False
                                                                                                    ' If level 10 does not run, this remainder is what
                                                                                                    ' the exit check reads.
                                                                                                    mAmountNeeded = mAmountLeft2
                                                                                                End If

                                                                                                ' Zero or above writes bill i + 9. Below zero goes
                                                                                                ' to the part-payment Else, built from mAmountLeft.
                                                                                                If mAmountLeft2 >= 0 Then
                                                                                                    If mFeeRecord = False Then
                                                                                                        SQLstring = "UPDATE tblStudentBill" &
                                                                                                            " SET AmountPaid =" & General.DBNum(Fees(i + 9, 0) + Fees(i + 9, 2)) &
                                                                                                            " WHERE ID=" & General.DBNum(Fees(i + 9, 1)) &
                                                                                                            " AND StudentID=" & General.DBText(frmReceiveMonthlyFees.lblStudentID.Text)
                                                                                                        ' Clears bill i + 9. For example, a balance of 40
                                                                                                        ' with 10 paid writes 50.
                                                                                                        General.ExecuteSQL(SQLstring)
                                                                                                    Else
                                                                                                        SQLstring = "UPDATE tblStudentBill" &
                                                                                                            " SET AmountPaid =" & General.DBNum(mAmountLeft2 + Fees(i + 9, 2)) &
                                                                                                            " WHERE ID=" & General.DBNum(Fees(i + 9, 1)) &
                                                                                                            " AND StudentID=" & General.DBText(frmReceiveMonthlyFees.lblStudentID.Text)
                                                                                                        ' Last bill: mAmountLeft2 plus column 2. For
                                                                                                        ' example, 130 left with nothing paid writes 130.
                                                                                                        General.ExecuteSQL(SQLstring)
                                                                                                    End If

                                                                                                    ' Level 10 handles bill i + 10, the deepest level
                                                                                                    ' that subtracts a bill's balance from the
                                                                                                    ' remainder. The remainder goes into mAmountLeft.
                                                                                                    If Fees(i + 10, 1) <> Nothing Then

                                                                                                        ' Row i + 11 decides whether bill i + 10 is the
                                                                                                        ' last. This is the deepest row any end test reads.
                                                                                                        If Fees(i + 11, 0) = Nothing And Fees(i + 11, 1) = Nothing Then
                                                                                                            ' For example, 130 left after bill i + 9 goes
                                                                                                            ' entirely to a last bill i + 10.
                                                                                                            mAmountLeft = mAmountLeft2
                                                                                                            mFeeRecord = True
                                                                                                            mBreakLoop = True
                                                                                                        Else
                                                                                                            ' Example: 130 left against a balance of 90 leaves
                                                                                                            ' 40 in mAmountLeft. Against a balance of 200, it
                                                                                                            ' gives -70 and a part payment.
                                                                                                            mAmountLeft = mAmountLeft2 - Fees(i + 10, 0)
                                                                                                            mFeeRecord = False
                                                                                                            mBreakLoop = False
                                                                                                            ' mAmountNeeded now holds the money after bill i +
                                                                                                            ' 10, the last remainder this pass computes.
                                                                                                            mAmountNeeded = mAmountLeft
                                                                                                        End If

                                                                                                        ' Zero or above writes bill i + 10 here. Below zero
                                                                                                        ' sends it to the part-payment Else of this level.
                                                                                                        If mAmountLeft >= 0 Then
                                                                                                            If mFeeRecord = False Then
                                                                                                                SQLstring = "UPDATE tblStudentBill" &
                                                                                                                    " SET AmountPaid =" & General.DBNum(Fees(i + 10, 0) + Fees(i + 10, 2)) &
                                                                                                                    " WHERE ID=" & General.DBNum(Fees(i + 10, 1)) &
                                                                                                                    " AND StudentID=" & General.DBText(frmReceiveMonthlyFees.lblStudentID.Text)
                                                                                                                ' Clears bill i + 10 to its total. For example, a
                                                                                                                ' balance of 90 with 10 paid writes 100.
                                                                                                                General.ExecuteSQL(SQLstring)
                                                                                                            Else
                                                                                                                SQLstring = "UPDATE tblStudentBill" &
                                                                                                                    " SET AmountPaid =" & General.DBNum(mAmountLeft + Fees(i + 10, 2)) &
                                                                                                                    " WHERE ID=" & General.DBNum(Fees(i + 10, 1)) &
                                                                                                                    " AND StudentID=" & General.DBText(frmReceiveMonthlyFees.lblStudentID.Text)
                                                                                                                ' Last bill: mAmountLeft plus column 2. For example,
                                                                                                                ' 40 left with 5 paid writes 45.
                                                                                                                General.ExecuteSQL(SQLstring)
                                                                                                            End If

                                                                                                            If Fees(11, 1) <> Nothing Then
                                                                                                                If mAmountDue > 0 Then
                                                                                                                    SQLstring = "UPDATE tblStudentBill" &
                                                                                                                        " SET AmountPaid =" & General.DBNum(mAmountDue) &
                                                                                                                        " WHERE ID=" & General.DBNum(Fees(i + 11, 1)) &
                                                                                                                        " AND StudentID=" & General.DBText(frmReceiveMonthlyFees.lblStudentID.Text)
                                                                                                                    General.ExecuteSQL(SQLstring)
                                                                                                                ElseIf mAmountDue < 0 Then
                                                                                                                    mAmountLeft2 = mAmountLeft + Fees(i + 11, 2)
                                                                                                                    SQLstring = "UPDATE tblStudentBill" &
                                                                                                                        " SET AmountPaid =" & General.DBNum(mAmountLeft2) &
                                                                                                                        " WHERE ID=" & General.DBNum(Fees(i + 11, 1)) &
                                                                                                                        " AND StudentID=" & General.DBText(frmReceiveMonthlyFees.lblStudentID.Text)
                                                                                                                    General.ExecuteSQL(SQLstring)
                                                                                                                End If
                                                                                                            End If

                                                                                                        Else
                                                                                                            If mAmountLeft < 0 Then
                                                                                                                ' This is a part payment on bill i + 10.
                                                                                                                ' mAmountLeft2 holds the remainder from before this
                                                                                                                ' bill.
                                                                                                                mAmountLeft2 = mAmountLeft2 + Fees(i + 10, 2)

                                                                                                                ' Example: 130 left before bill i + 10, against a
                                                                                                                ' balance of 200 with 20 already paid, writes 150.
                                                                                                                ' mAmountNeeded is -70 by now, so the outer loop
                                                                                                                ' stops after this write.
                                                                                                                SQLstring = "UPDATE tblStudentBill" &
                                                                                                                    " SET AmountPaid =" & General.DBNum(mAmountLeft2) &
                                                                                                                    " WHERE ID=" & General.DBNum(Fees(i + 10, 1)) &
                                                                                                                    " AND StudentID=" & General.DBText(frmReceiveMonthlyFees.lblStudentID.Text)
                                                                                                                ' The money before this bill was zero or more, so a
                                                                                                                ' part payment never lowers the bill's AmountPaid.
                                                                                                                General.ExecuteSQL(SQLstring)
                                                                                                            End If
                                                                                                        End If
                                                                                                    End If

                                                                                                Else
                                                                                                    If mAmountLeft2 < 0 Then
                                                                                                        ' This is a part payment on bill i + 9, built from
                                                                                                        ' mAmountLeft plus column 2.
                                                                                                        mAmountLeft2 = mAmountLeft + Fees(i + 9, 2)

                                                                                                        ' Example: 100 left before bill i + 9, against a
                                                                                                        ' balance of 150 with 10 paid, writes 110. The
                                                                                                        ' shortfall of -50 is already in mAmountNeeded.
                                                                                                        SQLstring = "UPDATE tblStudentBill" &
                                                                                                            " SET AmountPaid =" & General.DBNum(mAmountLeft2) &
                                                                                                            " WHERE ID=" & General.DBNum(Fees(i + 9, 1)) &
                                                                                                            " AND StudentID=" & General.DBText(frmReceiveMonthlyFees.lblStudentID.Text)
                                                                                                        ' After this write no deeper level runs, and the
                                                                                                        ' negative mAmountNeeded ends the outer loop.
                                                                                                        General.ExecuteSQL(SQLstring)
                                                                                                    End If
                                                                                                End If
                                                                                            End If

                                                                                        Else
                                                                                            If mAmountLeft < 0 Then
                                                                                                ' This is a part payment on bill i + 8. mAmountLeft2
                                                                                                ' holds the remainder from before this bill.
                                                                                                mAmountLeft2 = mAmountLeft2 + Fees(i + 8, 2)

                                                                                                ' Example: 30 left before bill i + 8, against a
                                                                                                ' balance of 50 with nothing paid, writes 30.
                                                                                                SQLstring = "UPDATE tblStudentBill" &
                                                                                                    " SET AmountPaid =" & General.DBNum(mAmountLeft2) &
                                                                                                    " WHERE ID=" & General.DBNum(Fees(i + 8, 1)) &
                                                                                                    " AND StudentID=" & General.DBText(frmReceiveMonthlyFees.lblStudentID.Text)
                                                                                                ' A part payment happens only on a bill that has
                                                                                                ' another bill after it, so mAmountNeeded is
                                                                                                ' negative here and the pass ends.
                                                                                                General.ExecuteSQL(SQLstring)
                                                                                            End If
                                                                                        End If
                                                                                    End If

                                                                                Else
                                                                                    If mAmountLeft2 < 0 Then
                                                                                        ' This is a part payment on bill i + 7, built from
                                                                                        ' mAmountLeft plus column 2.
                                                                                        mAmountLeft2 = mAmountLeft + Fees(i + 7, 2)

                                                                                        ' Example: 20 left before bill i + 7, against a
                                                                                        ' balance of 60 with 15 paid, writes 35.
                                                                                        SQLstring = "UPDATE tblStudentBill" &
                                                                                            " SET AmountPaid =" & General.DBNum(mAmountLeft2) &
                                                                                            " WHERE ID=" & General.DBNum(Fees(i + 7, 1)) &
                                                                                            " AND StudentID=" & General.DBText(frmReceiveMonthlyFees.lblStudentID.Text)
                                                                                        ' The shortfall on bill i + 7 stays unpaid. The
                                                                                        ' bills after it are not touched by this payment.
                                                                                        General.ExecuteSQL(SQLstring)
                                                                                    End If
                                                                                End If
                                                                            End If

                                                                        Else
                                                                            If mAmountLeft < 0 Then
                                                                                ' This is a part payment on bill i + 6. mAmountLeft2
                                                                                ' holds the remainder from before this bill.
                                                                                mAmountLeft2 = mAmountLeft2 + Fees(i + 6, 2)

                                                                                ' Example: 0 left before bill i + 6 writes the
                                                                                ' bill's existing AmountPaid back unchanged. That
                                                                                ' happens when bill i + 5 used up the money exactly.
                                                                                SQLstring = "UPDATE tblStudentBill" &
                                                                                    " SET AmountPaid =" & General.DBNum(mAmountLeft2) &
                                                                                    " WHERE ID=" & General.DBNum(Fees(i + 6, 1)) &
                                                                                    " AND StudentID=" & General.DBText(frmReceiveMonthlyFees.lblStudentID.Text)
                                                                                ' The loop ends after this write because
                                                                                ' mAmountNeeded holds the negative shortfall set at
                                                                                ' this level.
                                                                                General.ExecuteSQL(SQLstring)
                                                                            End If
                                                                        End If
                                                                    End If

                                                                Else
                                                                    If mAmountLeft2 < 0 Then
                                                                        ' This is a part payment on bill i + 5, built from
                                                                        ' mAmountLeft plus column 2.
                                                                        mAmountLeft2 = mAmountLeft + Fees(i + 5, 2)

                                                                        ' Example: 90 left before bill i + 5, against a
                                                                        ' balance of 110 with 5 paid, writes 95.
                                                                        SQLstring = "UPDATE tblStudentBill" &
                                                                            " SET AmountPaid =" & General.DBNum(mAmountLeft2) &
                                                                            " WHERE ID=" & General.DBNum(Fees(i + 5, 1)) &
                                                                            " AND StudentID=" & General.DBText(frmReceiveMonthlyFees.lblStudentID.Text)
                                                                        ' After this, the negative mAmountNeeded ends the
                                                                        ' outer loop, so no bill after i + 5 receives money.
                                                                        General.ExecuteSQL(SQLstring)
                                                                    End If
                                                                End If
                                                            End If

                                                        Else
                                                            If mAmountLeft < 0 Then
                                                                ' This is a part payment on bill i + 4. mAmountLeft2
                                                                ' holds the remainder from before this bill.
                                                                mAmountLeft2 = mAmountLeft2 + Fees(i + 4, 2)

                                                                ' Example: 60 left before bill i + 4, against a
                                                                ' balance of 80 with 20 paid, writes 80, still 20
                                                                ' short of the bill's total of 100.
                                                                SQLstring = "UPDATE tblStudentBill" &
                                                                    " SET AmountPaid =" & General.DBNum(mAmountLeft2) &
                                                                    " WHERE ID=" & General.DBNum(Fees(i + 4, 1)) &
                                                                    " AND StudentID=" & General.DBText(frmReceiveMonthlyFees.lblStudentID.Text)
                                                                ' The negative mAmountNeeded set at this level ends
                                                                ' the outer loop once this write finishes.
                                                                General.ExecuteSQL(SQLstring)
                                                            End If
                                                        End If
                                                    End If

                                                Else
                                                    If mAmountLeft2 < 0 Then
                                                        ' This is a part payment on bill i + 3, built from
                                                        ' mAmountLeft, which still holds the remainder from
                                                        ' before this bill. For example, 50 left and 10 paid
                                                        ' give 60.
                                                        mAmountLeft2 = mAmountLeft + Fees(i + 3, 2)

                                                        ' The bill ID and student ID used here are the same
                                                        ' pair as in the full-clear UPDATE of this level.
                                                        ' Only the amount differs.
                                                        SQLstring = "UPDATE tblStudentBill" &
                                                            " SET AmountPaid =" & General.DBNum(mAmountLeft2) &
                                                            " WHERE ID=" & General.DBNum(Fees(i + 3, 1)) &
                                                            " AND StudentID=" & General.DBText(frmReceiveMonthlyFees.lblStudentID.Text)
                                                        ' This write is the last one in the pass. The
                                                        ' remaining rows keep their AmountPaid.
                                                        General.ExecuteSQL(SQLstring)
                                                    End If
                                                End If
                                            End If

                                        Else
                                            If mAmountLeft < 0 Then
                                                ' This is a part payment on bill i + 2. This level
                                                ' wrote only mAmountLeft, so mAmountLeft2 still
                                                ' holds the remainder from before this bill. For
                                                ' example, 120 left and 40 paid give AmountPaid 160.
                                                mAmountLeft2 = mAmountLeft2 + Fees(i + 2, 2)

                                                ' Example: with 0 left before bill i + 2, because
                                                ' bill i + 1 took the money exactly, this writes the
                                                ' bill's existing AmountPaid back unchanged.
                                                SQLstring = "UPDATE tblStudentBill" &
                                                    " SET AmountPaid =" & General.DBNum(mAmountLeft2) &
                                                    " WHERE ID=" & General.DBNum(Fees(i + 2, 1)) &
                                                    " AND StudentID=" & General.DBText(frmReceiveMonthlyFees.lblStudentID.Text)
                                                ' The shortfall recorded in mAmountNeeded at this
                                                ' level ends the outer loop after this write.
                                                General.ExecuteSQL(SQLstring)
                                            End If
                                        End If
                                    End If
                                ElseIf mAmountLeft2 < 0 Then
                                    ' This is a part payment on bill i + 1. mAmountLeft still
                                    ' holds the remainder from before this bill, so adding column
                                    ' 2 gives the new AmountPaid. For example, 200 left and 30
                                    ' already paid give 230. The shortfall that mAmountLeft2 held
                                    ' was already copied to mAmountNeeded, which ends the loop.
                                    mAmountLeft2 = mAmountLeft + Fees(i + 1, 2)

                                    ' A last bill always takes a copy of a remainder that is zero
                                    ' or more, so part payments happen only on bills that have
                                    ' another bill after them. mAmountNeeded is therefore always
                                    ' negative after any part payment.
                                    SQLstring = "UPDATE tblStudentBill" &
                                        " SET AmountPaid =" & General.DBNum(mAmountLeft2) &
                                        " WHERE ID=" & General.DBNum(Fees(i + 1, 1)) &
                                        " AND StudentID=" & General.DBText(frmReceiveMonthlyFees.lblStudentID.Text)
                                    ' Bills after i + 1 get nothing from this payment, because no
                                    ' deeper level is entered from this branch.
                                    General.ExecuteSQL(SQLstring)
                                End If
                            End If

                        ElseIf mAmountLeft < 0 Then
                            ' The payment is smaller than bill i's balance. mAmountLeft is
                            ' negative and Fees(i, 0) is positive, so both values given to
                            ' mAmountLeft2 just below are negative. The UPDATE for this case
                            ' therefore happens in the final Else of this branch.
                            If Fees(i, 1) <> Nothing Then
                                ' Whether bill i is the last changes only the flags and
                                ' mAmountNeeded here. The amount finally written is the payment
                                ' plus column 2 either way.
                                If Fees(i + 1, 0) = Nothing And Fees(i + 1, 1) = Nothing Then
                                    ' Example: 120 against a balance of 300 gives -180, which is
                                    ' copied unchanged.
                                    mAmountLeft2 = mAmountLeft
                                    mFeeRecord = True
                                    mBreakLoop = True
                                Else
                                    ' For the same 120 against 300, this gives -180 - 300 = -480.
                                    ' Only the sign of the result is used below.
                                    mAmountLeft2 = mAmountLeft - Fees(i, 0)
                                    mFeeRecord = False
                                    mBreakLoop = False
                                    ' A negative mAmountNeeded makes the exit check end the outer
                                    ' loop after the part payment on bill i.
                                    mAmountNeeded = mAmountLeft2
                                End If

                                If mAmountLeft2 > 0 Then
                                    If mFeeRecord = False Then
                                        SQLstring = "UPDATE tblStudentBill" &
                                            " SET AmountPaid =" & General.DBNum(Fees(i, 0)) &
                                            " WHERE ID=" & General.DBNum(Fees(i, 1)) &
                                            " AND StudentID=" & General.DBText(frmReceiveMonthlyFees.lblStudentID.Text)
                                        General.ExecuteSQL(SQLstring)
                                    Else
                                        SQLstring = "UPDATE tblStudentBill" &
                                            " SET AmountPaid =" & General.DBNum(mAmountLeft2) &
                                            " WHERE ID=" & General.DBNum(Fees(i, 1)) &
                                            " AND StudentID=" & General.DBText(frmReceiveMonthlyFees.lblStudentID.Text)
                                        General.ExecuteSQL(SQLstring)
                                    End If

                                    If Fees(i + 1, 1) <> Nothing Then

                                        If Fees(i + 2, 0) = Nothing And Fees(i + 2, 1) = Nothing Then
                                            mAmountLeft = mAmountLeft2
                                            mFeeRecord = True
                                            mBreakLoop = True
                                        Else
                                            mAmountLeft = mAmountLeft2 - Fees(2, 0)
                                            mFeeRecord = False
                                            mBreakLoop = False
                                            mAmountNeeded = mAmountLeft
                                        End If

                                        If mAmountLeft > 0 Then
                                            If mFeeRecord = False Then
                                                SQLstring = "UPDATE tblStudentBill" &
                                                    " SET AmountPaid =" & General.DBNum(Fees(i, 0)) &
                                                    " WHERE ID=" & General.DBNum(Fees(i, 1)) &
                                                    " AND StudentID=" & General.DBText(frmReceiveMonthlyFees.lblStudentID.Text)
                                                General.ExecuteSQL(SQLstring)
                                            Else
                                                SQLstring = "UPDATE tblStudentBill" &
                                                    " SET AmountPaid =" & General.DBNum(mAmountLeft) &
                                                    " WHERE ID=" & General.DBNum(Fees(i, 1)) &
                                                    " AND StudentID=" & General.DBText(frmReceiveMonthlyFees.lblStudentID.Text)
                                                General.ExecuteSQL(SQLstring)
                                            End If

                                            If Fees(i + 2, 1) <> Nothing Then

                                                If Fees(i + 3, 0) = Nothing And Fees(i + 3, 1) = Nothing Then
                                                    mAmountLeft2 = mAmountLeft
                                                    mFeeRecord = True
                                                    mBreakLoop = True
                                                Else
                                                    mAmountLeft2 = mAmountLeft - Fees(i, 0)
                                                    mFeeRecord = False
                                                    mBreakLoop = False
                                                    mAmountNeeded = mAmountLeft2
                                                End If

                                                If mAmountLeft2 > 0 Then
                                                    If mFeeRecord = False Then
                                                        SQLstring = "UPDATE tblStudentBill" &
                                                            " SET AmountPaid =" & General.DBNum(Fees(i, 0)) &
                                                            " WHERE ID=" & General.DBNum(Fees(i, 1)) &
                                                            " AND StudentID=" & General.DBText(frmReceiveMonthlyFees.lblStudentID.Text)
                                                        General.ExecuteSQL(SQLstring)
                                                    Else
                                                        SQLstring = "UPDATE tblStudentBill" &
                                                            " SET AmountPaid =" & General.DBNum(mAmountLeft2) &
                                                            " WHERE ID=" & General.DBNum(Fees(i, 1)) &
                                                            " AND StudentID=" & General.DBText(frmReceiveMonthlyFees.lblStudentID.Text)
                                                        General.ExecuteSQL(SQLstring)
                                                    End If

                                                    If Fees(i + 3, 1) <> Nothing Then

                                                        If Fees(i + 4, 0) = Nothing And Fees(i + 4, 1) = Nothing Then
                                                            mAmountLeft = mAmountLeft2
                                                            mFeeRecord = True
                                                            mBreakLoop = True
                                                        Else
                                                            mAmountLeft = mAmountLeft2 - Fees(i, 0)
                                                            mFeeRecord = False
                                                            mBreakLoop = False
                                                            mAmountNeeded = mAmountLeft
                                                        End If

                                                        If mAmountLeft > 0 Then
                                                            If mFeeRecord = False Then
                                                                SQLstring = "UPDATE tblStudentBill" &
                                                                    " SET AmountPaid =" & General.DBNum(Fees(i, 0)) &
                                                                    " WHERE ID=" & General.DBNum(Fees(i, 1)) &
                                                                    " AND StudentID=" & General.DBText(frmReceiveMonthlyFees.lblStudentID.Text)
                                                                General.ExecuteSQL(SQLstring)
                                                            Else
                                                                SQLstring = "UPDATE tblStudentBill" &
                                                                    " SET AmountPaid =" & General.DBNum(mAmountLeft) &
                                                                    " WHERE ID=" & General.DBNum(Fees(i, 1)) &
                                                                    " AND StudentID=" & General.DBText(frmReceiveMonthlyFees.lblStudentID.Text)
                                                                General.ExecuteSQL(SQLstring)
                                                            End If

                                                            If Fees(i + 4, 1) <> Nothing Then

                                                                If Fees(i + 5, 0) = Nothing And Fees(i + 5, 1) = Nothing Then
                                                                    mAmountLeft2 = mAmountLeft
                                                                    mFeeRecord = True
                                                                    mBreakLoop = True
                                                                Else
                                                                    mAmountLeft2 = mAmountLeft - Fees(i, 0)
                                                                    mFeeRecord = False
                                                                    mBreakLoop = False
                                                                    mAmountNeeded = mAmountLeft2
                                                                End If

                                                                If mAmountLeft2 > 0 Then
                                                                    If mFeeRecord = False Then
                                                                        SQLstring = "UPDATE tblStudentBill" &
                                                                            " SET AmountPaid =" & General.DBNum(Fees(i, 0)) &
                                                                            " WHERE ID=" & General.DBNum(Fees(i, 1)) &
                                                                            " AND StudentID=" & General.DBText(frmReceiveMonthlyFees.lblStudentID.Text)
                                                                        General.ExecuteSQL(SQLstring)
                                                                    Else
                                                                        SQLstring = "UPDATE tblStudentBill" &
                                                                            " SET AmountPaid =" & General.DBNum(mAmountLeft2) &
                                                                            " WHERE ID=" & General.DBNum(Fees(i, 1)) &
                                                                            " AND StudentID=" & General.DBText(frmReceiveMonthlyFees.lblStudentID.Text)
                                                                        General.ExecuteSQL(SQLstring)
                                                                    End If

                                                                    If Fees(i + 5, 1) <> Nothing Then

                                                                        If Fees(i + 6, 0) = Nothing And Fees(i + 6, 1) = Nothing Then
                                                                            mAmountLeft = mAmountLeft2
                                                                            mFeeRecord = True
                                                                            mBreakLoop = True
                                                                        Else
                                                                            mFeeRecord = False
                                                                            mBreakLoop = False
                                                                            mAmountLeft = mAmountLeft2 - Fees(i, 0)
                                                                            mAmountNeeded = mAmountLeft
                                                                        End If

                                                                        If mAmountLeft > 0 Then
                                                                            If mFeeRecord = False Then
                                                                                SQLstring = "UPDATE tblStudentBill" &
                                                                                    " SET AmountPaid =" & General.DBNum(Fees(i, 0)) &
                                                                                    " WHERE ID=" & General.DBNum(Fees(i, 1)) &
                                                                                    " AND StudentID=" & General.DBText(frmReceiveMonthlyFees.lblStudentID.Text)
                                                                                General.ExecuteSQL(SQLstring)
                                                                            Else
                                                                                SQLstring = "UPDATE tblStudentBill" &
                                                                                    " SET AmountPaid =" & General.DBNum(mAmountLeft) &
                                                                                    " WHERE ID=" & General.DBNum(Fees(i, 1)) &
                                                                                    " AND StudentID=" & General.DBText(frmReceiveMonthlyFees.lblStudentID.Text)
                                                                                General.ExecuteSQL(SQLstring)
                                                                            End If

                                                                            If Fees(i + 6, 1) <> Nothing Then

                                                                                If Fees(i + 7, 0) = Nothing And Fees(i + 7, 1) = Nothing Then
                                                                                    mAmountLeft2 = mAmountLeft
                                                                                    mFeeRecord = True
                                                                                    mBreakLoop = True
                                                                                Else
                                                                                    mAmountLeft2 = mAmountLeft - Fees(i, 0)
                                                                                    mFeeRecord = False
                                                                                    mBreakLoop = False
                                                                                    mAmountNeeded = mAmountLeft2
                                                                                End If

                                                                                If mAmountLeft2 > 0 Then
                                                                                    If mFeeRecord = False Then
                                                                                        SQLstring = "UPDATE tblStudentBill" &
                                                                                            " SET AmountPaid =" & General.DBNum(Fees(i, 0)) &
                                                                                            " WHERE ID=" & General.DBNum(Fees(i, 1)) &
                                                                                            " AND StudentID=" & General.DBText(frmReceiveMonthlyFees.lblStudentID.Text)
                                                                                        General.ExecuteSQL(SQLstring)
                                                                                    Else
                                                                                        SQLstring = "UPDATE tblStudentBill" &
                                                                                            " SET AmountPaid =" & General.DBNum(mAmountLeft2) &
                                                                                            " WHERE ID=" & General.DBNum(Fees(i, 1)) &
                                                                                            " AND StudentID=" & General.DBText(frmReceiveMonthlyFees.lblStudentID.Text)
                                                                                        General.ExecuteSQL(SQLstring)
                                                                                    End If

                                                                                    If Fees(i + 7, 1) <> Nothing Then

                                                                                        If Fees(i + 8, 0) = Nothing And Fees(i + 8, 1) = Nothing Then
                                                                                            mAmountLeft = mAmountLeft2
                                                                                            mFeeRecord = True
                                                                                            mBreakLoop = True
                                                                                        Else
                                                                                            mAmountLeft = mAmountLeft2 - Fees(i, 0)
                                                                                            mFeeRecord = False
                                                                                            mBreakLoop = False
                                                                                            mAmountNeeded = mAmountLeft
                                                                                        End If

                                                                                        If mAmountLeft > 0 Then
                                                                                            If mFeeRecord = False Then
                                                                                                SQLstring = "UPDATE tblStudentBill" &
                                                                                                    " SET AmountPaid =" & General.DBNum(Fees(i, 0)) &
                                                                                                    " WHERE ID=" & General.DBNum(Fees(i, 1)) &
                                                                                                    " AND StudentID=" & General.DBText(frmReceiveMonthlyFees.lblStudentID.Text)
                                                                                                General.ExecuteSQL(SQLstring)
                                                                                            Else
                                                                                                SQLstring = "UPDATE tblStudentBill" &
                                                                                                    " SET AmountPaid =" & General.DBNum(mAmountLeft) &
                                                                                                    " WHERE ID=" & General.DBNum(Fees(i, 1)) &
                                                                                                    " AND StudentID=" & General.DBText(frmReceiveMonthlyFees.lblStudentID.Text)
                                                                                                General.ExecuteSQL(SQLstring)
                                                                                            End If

                                                                                            If Fees(i + 8, 1) <> Nothing Then

                                                                                                If Fees(i + 9, 0) = Nothing And Fees(i + 9, 1) = Nothing Then
                                                                                                    mAmountLeft2 = mAmountLeft
                                                                                                    mFeeRecord = True
                                                                                                    mBreakLoop = True
                                                                                                Else
                                                                                                    mAmountLeft2 = mAmountLeft - Fees(i, 0)
                                                                                                    mFeeRecord = False
                                                                                                    mBreakLoop = False
                                                                                                    mAmountNeeded = mAmountLeft2
                                                                                                End If

                                                                                                If mAmountLeft2 > 0 Then
                                                                                                    If mFeeRecord = False Then
                                                                                                        SQLstring = "UPDATE tblStudentBill" &
                                                                                                            " SET AmountPaid =" & General.DBNum(Fees(i, 0)) &
                                                                                                            " WHERE ID=" & General.DBNum(Fees(i, 1)) &
                                                                                                            " AND StudentID=" & General.DBText(frmReceiveMonthlyFees.lblStudentID.Text)
                                                                                                        General.ExecuteSQL(SQLstring)
                                                                                                    Else
                                                                                                        SQLstring = "UPDATE tblStudentBill" &
                                                                                                            " SET AmountPaid =" & General.DBNum(mAmountLeft2) &
                                                                                                            " WHERE ID=" & General.DBNum(Fees(i, 1)) &
                                                                                                            " AND StudentID=" & General.DBText(frmReceiveMonthlyFees.lblStudentID.Text)
                                                                                                        General.ExecuteSQL(SQLstring)
                                                                                                    End If

                                                                                                    If Fees(i + 9, 1) <> Nothing Then

                                                                                                        If Fees(i + 10, 0) = Nothing And Fees(i + 10, 1) = Nothing Then
                                                                                                            mAmountLeft = mAmountLeft2
                                                                                                            mFeeRecord = True
                                                                                                            mBreakLoop = True
                                                                                                        Else
                                                                                                            mAmountLeft = mAmountLeft2 - Fees(i, 0)
                                                                                                            mFeeRecord = False
                                                                                                            mBreakLoop = False
                                                                                                            mAmountNeeded = mAmountLeft
                                                                                                        End If

                                                                                                        If mAmountLeft > 0 Then
                                                                                                            If mFeeRecord = False Then
                                                                                                                SQLstring = "UPDATE tblStudentBill" &
                                                                                                                    " SET AmountPaid =" & General.DBNum(Fees(i, 0)) &
                                                                                                                    " WHERE ID=" & General.DBNum(Fees(i, 1)) &
                                                                                                                    " AND StudentID=" & General.DBText(frmReceiveMonthlyFees.lblStudentID.Text)
                                                                                                                General.ExecuteSQL(SQLstring)
                                                                                                            Else
                                                                                                                SQLstring = "UPDATE tblStudentBill" &
                                                                                                                    " SET AmountPaid =" & General.DBNum(mAmountLeft) &
                                                                                                                    " WHERE ID=" & General.DBNum(Fees(i, 1)) &
                                                                                                                    " AND StudentID=" & General.DBText(frmReceiveMonthlyFees.lblStudentID.Text)
                                                                                                                General.ExecuteSQL(SQLstring)
                                                                                                            End If

                                                                                                            If Fees(i + 10, 1) <> Nothing Then

                                                                                                                If Fees(i + 11, 0) = Nothing And Fees(i + 11, 1) = Nothing Then
                                                                                                                    mAmountLeft2 = mAmountLeft
                                                                                                                    mFeeRecord = True
                                                                                                                    mBreakLoop = True
                                                                                                                Else
                                                                                                                    mAmountLeft2 = mAmountLeft - Fees(i, 0)
                                                                                                                    mFeeRecord = False
                                                                                                                    mBreakLoop = False
                                                                                                                    mAmountNeeded = mAmountLeft2
                                                                                                                End If

                                                                                                                If mAmountLeft2 > 0 Then
                                                                                                                    If mFeeRecord = False Then
                                                                                                                        SQLstring = "UPDATE tblStudentBill" &
                                                                                                                            " SET AmountPaid =" & General.DBNum(Fees(i, 0)) &
                                                                                                                            " WHERE ID=" & General.DBNum(Fees(i, 1)) &
                                                                                                                            " AND StudentID=" & General.DBText(frmReceiveMonthlyFees.lblStudentID.Text)
                                                                                                                        General.ExecuteSQL(SQLstring)
                                                                                                                    Else
                                                                                                                        SQLstring = "UPDATE tblStudentBill" &
                                                                                                                            " SET AmountPaid =" & General.DBNum(mAmountLeft2) &
                                                                                                                            " WHERE ID=" & General.DBNum(Fees(i, 1)) &
                                                                                                                            " AND StudentID=" & General.DBText(frmReceiveMonthlyFees.lblStudentID.Text)
                                                                                                                        General.ExecuteSQL(SQLstring)
                                                                                                                    End If

                                                                                                                    If Fees(i + 11, 1) <> Nothing Then
                                                                                                                        If mAmountDue2 > 0 Then
                                                                                                                            SQLstring = "UPDATE tblStudentBill" &
                                                                                                                                " SET AmountPaid =" & General.DBNum(mAmountDue2) &
                                                                                                                                " WHERE ID=" & General.DBNum(Fees(i, 1)) &
                                                                                                                                " AND StudentID=" & General.DBText(frmReceiveMonthlyFees.lblStudentID.Text)
                                                                                                                            General.ExecuteSQL(SQLstring)
                                                                                                                        ElseIf mAmountDue2 < 0 Then
                                                                                                                            Dim mAmountLeft2Backup2 As Decimal
                                                                                                                            mAmountLeft2Backup2 = mAmountPaid + Fees(i, 2)
                                                                                                                            SQLstring = "UPDATE tblStudentBill" &
                                                                                                                                " SET AmountPaid =" & General.DBNum(mAmountLeft2Backup2) &
                                                                                                                                " WHERE ID=" & General.DBNum(Fees(i, 1)) &
                                                                                                                                " AND StudentID=" & General.DBText(frmReceiveMonthlyFees.lblStudentID.Text)
                                                                                                                            General.ExecuteSQL(SQLstring)
                                                                                                                        End If
                                                                                                                    End If

                                                                                                                Else
                                                                                                                    If mAmountLeft2 < 0 Then
                                                                                                                        Dim mAmountLeft2Backup As Decimal
                                                                                                                        mAmountLeft2Backup = mAmountPaid + Fees(i, 2)

                                                                                                                        SQLstring = "UPDATE tblStudentBill" &
                                                                                                                            " SET AmountPaid =" & General.DBNum(mAmountLeft2Backup) &
                                                                                                                            " WHERE ID=" & General.DBNum(Fees(i, 1)) &
                                                                                                                            " AND StudentID=" & General.DBText(frmReceiveMonthlyFees.lblStudentID.Text)
                                                                                                                        General.ExecuteSQL(SQLstring)
                                                                                                                    End If
                                                                                                                End If
                                                                                                            End If

                                                                                                        Else
                                                                                                            If mAmountLeft < 0 Then
                                                                                                                Dim mAmountLeft2Backup As Decimal
                                                                                                                mAmountLeft2Backup = mAmountPaid + Fees(i, 2)

                                                                                                                SQLstring = "UPDATE tblStudentBill" &
                                                                                                                    " SET AmountPaid =" & General.DBNum(mAmountLeft2Backup) &
                                                                                                                    " WHERE ID=" & General.DBNum(Fees(i, 1)) &
                                                                                                                    " AND StudentID=" & General.DBText(frmReceiveMonthlyFees.lblStudentID.Text)
                                                                                                                General.ExecuteSQL(SQLstring)
                                                                                                            End If
                                                                                                        End If
                                                                                                    End If

                                                                                                Else
                                                                                                    If mAmountLeft2 < 0 Then
                                                                                                        Dim mAmountLeft2Backup As Decimal
                                                                                                        mAmountLeft2Backup = mAmountPaid + Fees(i, 2)

                                                                                                        SQLstring = "UPDATE tblStudentBill" &
                                                                                                            " SET AmountPaid =" & General.DBNum(mAmountLeft2Backup) &
                                                                                                            " WHERE ID=" & General.DBNum(Fees(i, 1)) &
                                                                                                            " AND StudentID=" & General.DBText(frmReceiveMonthlyFees.lblStudentID.Text)
                                                                                                        General.ExecuteSQL(SQLstring)
                                                                                                    End If
                                                                                                End If
                                                                                            End If

                                                                                        Else
                                                                                            If mAmountLeft < 0 Then
                                                                                                Dim mAmountLeft2Backup As Decimal
                                                                                                mAmountLeft2Backup = mAmountPaid + Fees(i, 2)

                                                                                                SQLstring = "UPDATE tblStudentBill" &
                                                                                                    " SET AmountPaid =" & General.DBNum(mAmountLeft2Backup) &
                                                                                                    " WHERE ID=" & General.DBNum(Fees(i, 1)) &
                                                                                                    " AND StudentID=" & General.DBText(frmReceiveMonthlyFees.lblStudentID.Text)
                                                                                                General.ExecuteSQL(SQLstring)
                                                                                            End If
                                                                                        End If
                                                                                    End If

                                                                                Else
                                                                                    If mAmountLeft2 < 0 Then
                                                                                        Dim mAmountLeft2Backup As Decimal
                                                                                        mAmountLeft2Backup = mAmountPaid + Fees(i, 2)

                                                                                        SQLstring = "UPDATE tblStudentBill" &
                                                                                            " SET AmountPaid =" & General.DBNum(mAmountLeft2Backup) &
                                                                                            " WHERE ID=" & General.DBNum(Fees(i, 1)) &
                                                                                            " AND StudentID=" & General.DBText(frmReceiveMonthlyFees.lblStudentID.Text)
                                                                                        General.ExecuteSQL(SQLstring)
                                                                                    End If
                                                                                End If
                                                                            End If

                                                                        Else
                                                                            If mAmountLeft < 0 Then
                                                                                Dim mAmountLeft2Backup As Decimal
                                                                                mAmountLeft2Backup = mAmountPaid + Fees(i, 2)

                                                                                SQLstring = "UPDATE tblStudentBill" &
                                                                                    " SET AmountPaid =" & General.DBNum(mAmountLeft2Backup) &
                                                                                    " WHERE ID=" & General.DBNum(Fees(i, 1)) &
                                                                                    " AND StudentID=" & General.DBText(frmReceiveMonthlyFees.lblStudentID.Text)
                                                                                General.ExecuteSQL(SQLstring)
                                                                            End If
                                                                        End If
                                                                    End If

                                                                Else
                                                                    If mAmountLeft2 < 0 Then
                                                                        Dim mAmountLeft2Backup As Decimal
                                                                        mAmountLeft2Backup = mAmountPaid + Fees(i, 2)

                                                                        SQLstring = "UPDATE tblStudentBill" &
                                                                            " SET AmountPaid =" & General.DBNum(mAmountLeft2Backup) &
                                                                            " WHERE ID=" & General.DBNum(Fees(i, 1)) &
                                                                            " AND StudentID=" & General.DBText(frmReceiveMonthlyFees.lblStudentID.Text)
                                                                        General.ExecuteSQL(SQLstring)
                                                                    End If
                                                                End If
                                                            End If

                                                        Else
                                                            If mAmountLeft < 0 Then
                                                                Dim mAmountLeft2Backup As Decimal
                                                                mAmountLeft2Backup = mAmountPaid + Fees(i, 2)

                                                                SQLstring = "UPDATE tblStudentBill" &
                                                                    " SET AmountPaid =" & General.DBNum(mAmountLeft2Backup) &
                                                                    " WHERE ID=" & General.DBNum(Fees(i, 1)) &
                                                                    " AND StudentID=" & General.DBText(frmReceiveMonthlyFees.lblStudentID.Text)
                                                                General.ExecuteSQL(SQLstring)
                                                            End If
                                                        End If
                                                    End If

                                                Else
                                                    If mAmountLeft2 < 0 Then
                                                        Dim mAmountLeft2Backup As Decimal
                                                        mAmountLeft2Backup = mAmountPaid + Fees(i, 2)

                                                        SQLstring = "UPDATE tblStudentBill" &
                                                            " SET AmountPaid =" & General.DBNum(mAmountLeft2Backup) &
                                                            " WHERE ID=" & General.DBNum(Fees(i, 1)) &
                                                            " AND StudentID=" & General.DBText(frmReceiveMonthlyFees.lblStudentID.Text)
                                                        General.ExecuteSQL(SQLstring)
                                                    End If
                                                End If
                                            End If

                                        Else
                                            If mAmountLeft < 0 Then
                                                Dim mAmountLeft2Backup As Decimal
                                                mAmountLeft2Backup = mAmountPaid + Fees(i, 2)

                                                SQLstring = "UPDATE tblStudentBill" &
                                                    " SET AmountPaid =" & General.DBNum(mAmountLeft2Backup) &
                                                    " WHERE ID=" & General.DBNum(Fees(i, 1)) &
                                                    " AND StudentID=" & General.DBText(frmReceiveMonthlyFees.lblStudentID.Text)
                                                General.ExecuteSQL(SQLstring)
                                            End If
                                        End If
                                    End If

                                Else
                                    ' This is the part payment on bill i: the whole payment is
                                    ' added to what was already paid. For example, balance 300,
                                    ' paid 100 and payment 120 give AmountPaid 220.
                                    If mAmountLeft2 < 0 Then
                                        ' This Dim is scoped to the If block, so it does not clash
                                        ' with the variables of the same name declared in the
                                        ' nested blocks above.
                                        Dim mAmountLeft2Backup As Decimal
                                        ' mAmountPaid is still the typed payment here. It changes
                                        ' only in the last-bill branch of the case where the
                                        ' payment covers bill i.
                                        mAmountLeft2Backup = mAmountPaid + Fees(i, 2)

                                        SQLstring = "UPDATE tblStudentBill" &
                                            " SET AmountPaid =" & General.DBNum(mAmountLeft2Backup) &
                                            " WHERE ID=" & General.DBNum(Fees(i, 1)) &
                                            " AND StudentID=" & General.DBText(frmReceiveMonthlyFees.lblStudentID.Text)
                                        ' The outer loop always ends after this write. On the
                                        ' last-bill path mBreakLoop is True, and on the other path
                                        ' mAmountNeeded is negative.
                                        General.ExecuteSQL(SQLstring)
                                    End If
                                End If
                            End If

                        Else
                            ' Reached only when the payment equals bill i's balance exactly, so
                            ' mAmountLeft is zero here.
                            If mAmountLeft < 0 Then
                                Dim mAmountPayAmount As Decimal

                                mAmountPayAmount = mAmountPaid + Fees(i, 2)

                                SQLstring = "UPDATE tblStudentBill" &
                                    " SET AmountPaid =" & General.DBNum(mAmountPayAmount) &
                                    " WHERE ID=" & General.DBNum(Fees(i, 1)) &
                                    " AND StudentID=" & General.DBText(frmReceiveMonthlyFees.lblStudentID.Text)
                                General.ExecuteSQL(SQLstring)

                            ElseIf mAmountLeft = 0 Then
                                Dim mAmountPayAmount As Decimal

                                ' Here the payment equals column 0, so this is the bill's full
                                ' total. For example, 250 against a balance of 250 with 50 already
                                ' paid writes 300.
                                mAmountPayAmount = mAmountPaid + Fees(i, 2)

                                SQLstring = "UPDATE tblStudentBill" &
                                    " SET AmountPaid =" & General.DBNum(mAmountPayAmount) &
                                    " WHERE ID=" & General.DBNum(Fees(i, 1)) &
                                    " AND StudentID=" & General.DBText(frmReceiveMonthlyFees.lblStudentID.Text)
                                ' This branch changes neither flag nor mAmountNeeded and opens no
                                ' nested level, so within this pass no bill after i is written.
                                General.ExecuteSQL(SQLstring)
                            End If
                        End If

                    End If

                    ' The outer loop moves on to row i + 1 only when mAmountNeeded is above zero
                    ' and mBreakLoop is False. Zero, a negative shortfall, or reaching the last
                    ' bill ends it. mAmountNeeded starts at zero and is set only when a bill that
                    ' is not the last is handled. So on a first pass, a payment that exactly
                    ' clears bill i, or that falls short on a last bill, leaves it at zero and
                    ' stops here.
                    If mAmountNeeded > 0 Then
                        If mBreakLoop = True Then
                            Exit While
                        End If
                    ElseIf mAmountNeeded = 0 Then
                        ' Nothing is left over, so no later row needs money.
                        Exit While
                    Else
                        ' A negative value means the last bill written was a part payment, so no
                        ' money remains for later rows.
                        Exit While
                    End If
                End If

                'increment value
                i = i + 1

            End While

            ' The commit comes only after every UPDATE. Any exception before this point goes to
            ' the Catch, which rolls them all back together.
            General.TransactionCommit()

            ' This runs after the commit. An exception here reaches the Catch with the updates
            ' already committed, and the function then returns False.
            Fees(12, 2) = 0

            ' Only the success path sets the cursor back to Default. The Catch returns without
            ' touching Cursor.
            Cursor = Cursors.Default

            ' True means every UPDATE from this call was committed.
            Return True

        Catch ex As Exception
            ' Undo the UPDATEs from this call first. The reader is closed only after that.
            General.TransactionRollback()
            ' rsTotalFees is still set only when the failure came from reading the bills, because
            ' it is set to Nothing right after the read loop.
            If rsTotalFees IsNot Nothing Then rsTotalFees.Close() : rsTotalFees = Nothing
            ' Only the message and stack trace are logged and mailed. The student, the amounts and
            ' the SQL text are not included.
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            ' The text is the message, a newline, the stack trace, a newline and the word "Error",
            ' the same three parts passed to WriteToErrorLog just above.
            Dim msg As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            ' An exception thrown inside this Catch is not handled by the same Try. A failure in
            ' SendEmail therefore reaches the caller instead of returning False.
            General.SendEmail(msg)
            ' False is returned for every exception, including one raised after the commit.
            Return False
        End Try
    End Function

End Class
