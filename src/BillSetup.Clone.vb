' Copies every fee row in the billing grid into the otherfees table, using a term and target
' academic year chosen in a clone dialog. Clone shows that dialog, reads each grid row's cells
' into strings and issues one INSERT per row through General.ExecuteSQLReturn. Option Compare Text
' makes string equality here ignore case, which governs the term checks. DefaultImageCell supplies
' the image shown in the grid's new-row placeholder.
Option Compare Text

Imports System.Data.SqlClient
Imports System.ComponentModel

Partial Public Class BillSetup
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Image cell whose new-row placeholder shows the add resource instead of the default empty
    ''' image.
    ''' </summary>
    Public Class DefaultImageCell
        Inherits DataGridViewImageCell

        Public Overrides ReadOnly Property DefaultNewRowValue() As Object
            Get
                ' Use the add image for the new row.
                Return My.Resources.add
            End Get
        End Property
    End Class
    ''' <summary>
    ''' Returns True only when the dialog is confirmed and every insert completes. It returns False
    ''' when the dialog is cancelled or any step throws.
    ''' </summary>
    Private Function Clone() As Boolean
        frmCloneFee.ShowDialog()
        ' Exiting here returns the Boolean default, False, without touching the database.
        If frmCloneFee.ValDat = False Then
            Exit Function
        End If
        Try
            Dim sql As String
            For Row = 0 To BillSetupDataGridView.Rows.Count - 1
                ' The new-row placeholder holds no fee, so it is not inserted.
                If BillSetupDataGridView.Rows(Row).IsNewRow Then Continue For
                ' Convert.ToString turns Nothing and DBNull into an empty string, so null or blank
                ' cells become "" and other values are converted to String. IIf evaluates both
                ' branches, so each cell is read twice.
                Dim FeeCode As String = IIf(Convert.ToString(BillSetupDataGridView.Rows(Row).Cells("feecode").Value) = String.Empty, "", BillSetupDataGridView.Rows(Row).Cells("feecode").Value)
                Dim fee_name As String = IIf(Convert.ToString(BillSetupDataGridView.Rows(Row).Cells("fee_name").Value) = String.Empty, "", BillSetupDataGridView.Rows(Row).Cells("fee_name").Value)
                ' At most one of the three term flags is True. Under Option Compare Text, "Second
                ' Term" gives term1 "False", term2 "True" and term3 "False". Each Boolean is
                ' stored in its String form.
                Dim term1 As String = IIf(frmCloneFee.cboTerm.Text = "FIRST TERM", True, False)
                Dim term2 As String = IIf(frmCloneFee.cboTerm.Text = "SECOND TERM", True, False)
                Dim term3 As String = IIf(frmCloneFee.cboTerm.Text = "THIRD TERM", True, False)
                Dim Fem As String = IIf(Convert.ToString(BillSetupDataGridView.Rows(Row).Cells("Female").Value) = String.Empty, "", BillSetupDataGridView.Rows(Row).Cells("Female").Value)
                Dim Male As String = IIf(Convert.ToString(BillSetupDataGridView.Rows(Row).Cells("Male").Value) = String.Empty, "", BillSetupDataGridView.Rows(Row).Cells("Male").Value)
                Dim DayStudent As String = IIf(Convert.ToString(BillSetupDataGridView.Rows(Row).Cells("DayStudent").Value) = String.Empty, "", BillSetupDataGridView.Rows(Row).Cells("DayStudent").Value)
                Dim Boarding As String = IIf(Convert.ToString(BillSetupDataGridView.Rows(Row).Cells("Boarding").Value) = String.Empty, "", BillSetupDataGridView.Rows(Row).Cells("Boarding").Value)
                Dim amount As String = IIf(Convert.ToString(BillSetupDataGridView.Rows(Row).Cells("amount").Value) = String.Empty, "", BillSetupDataGridView.Rows(Row).Cells("amount").Value)
                Dim InternationalStudent As String = IIf(Convert.ToString(BillSetupDataGridView.Rows(Row).Cells("InternationalStudent").Value) = String.Empty, "", BillSetupDataGridView.Rows(Row).Cells("InternationalStudent").Value)
                Dim isshow As String = IIf(Convert.ToString(BillSetupDataGridView.Rows(Row).Cells("isshow").Value) = String.Empty, "", BillSetupDataGridView.Rows(Row).Cells("isshow").Value)
                Dim LocalStudent As String = IIf(Convert.ToString(BillSetupDataGridView.Rows(Row).Cells("LocalStudent").Value) = String.Empty, "", BillSetupDataGridView.Rows(Row).Cells("LocalStudent").Value)
                ' The academic year comes from the dialog rather than the grid row, so every copy
                ' lands in the chosen target year.
                Dim Academic As String = frmCloneFee.cboToAcademicYrs.Text
                Dim feetype As String = IIf(Convert.ToString(BillSetupDataGridView.Rows(Row).Cells("feetype").Value) = String.Empty, "", BillSetupDataGridView.Rows(Row).Cells("feetype").Value)
                Dim formid As String = IIf(Convert.ToString(BillSetupDataGridView.Rows(Row).Cells("formid").Value) = String.Empty, "", BillSetupDataGridView.Rows(Row).Cells("formid").Value)
                Dim form As String = IIf(Convert.ToString(BillSetupDataGridView.Rows(Row).Cells("form").Value) = String.Empty, "", BillSetupDataGridView.Rows(Row).Cells("form").Value)
                ' Every row is copied, whichever fee is selected for editing. Each row is inserted
                ' on its own, so if one insert throws, rows already copied stay in otherfees and the
                ' catch reports failure.
                sql = "INSERT INTO otherfees (fee_name,amount,feetype,term1,term2,term3,Female,Male,DayStudent,Boarding,isshow,InternationalStudent,LocalStudent,Form,formID,AcademicYear,feecode) VALUES (" & General.DBText(fee_name) & "," & _
                General.DBText(amount) & "," & General.DBText(feetype) & "," & General.DBText(term1) & "," & _
                General.DBText(term2) & "," & General.DBText(term3) & "," & General.DBText(Fem) & "," & _
                General.DBText(Male) & "," & General.DBText(DayStudent) & "," & General.DBText(Boarding) & "," & General.DBText(isshow) & "," & General.DBText(InternationalStudent) & "," & General.DBText(LocalStudent) & "," & General.DBText(form) & "," & General.DBText(formid) & "," & General.DBText(Academic) & "," & General.DBText(FeeCode) & ")"
                General.ExecuteSQLReturn(sql)
            Next
            ' This is reached only after every row has been inserted without an exception.
            Me.Cursor = Cursors.Default
            reloadData()
            MsgBox("Bill successfully clone", MsgBoxStyle.Information, "ElneTec")
            Clone = True
        Catch ex As Exception
            ' The error is written to the log and also emailed with its stack trace. This handler
            ' shows no message box itself.
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim msg As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            General.SendEmail(msg)
            Clone = False
        End Try
    End Function

End Class
