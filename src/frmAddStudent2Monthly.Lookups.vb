Option Compare Text
Imports System.Data.SqlClient
Partial Public Class frmAddStudent2Monthly
    Inherits Form

    'variables to hold term number
    'variable to hold nationality

    Private Function GetExchangeRate() As Decimal
        Dim sqlstr As String = "SELECT ExchangeRate FROM tblExchangeRate"
        Dim reader As SqlDataReader = CreateReader(sqlstr)
        Dim rate As Object
        Dim exchangerate As Decimal
        ' Each row overwrites the value, so the last row read wins; with no rows the method
        ' returns 0.
        While reader.Read
            rate = reader("ExchangeRate")
            exchangerate = DBGetDecimal(rate)
        End While
        reader.Close()
        reader = Nothing
        Return exchangerate
    End Function

    ''' <summary>
    ''' Option Compare Text makes these comparisons case-insensitive. At most one flag ends up True;
    ''' if CurrentTerm matches none, all three are False and TermText keeps its earlier value.
    ''' </summary>
    Private Sub GetTermInformation()
        'let's get the information on the current term.
        'if its first term
        If CurrentTerm = "FIRST TERM" Then
            'set term1 to true
            Term1 = True
            TermText = "FIRST TERM"
        Else
            Term1 = False
        End If
        'if its second term
        If CurrentTerm = "SECOND TERM" Then
            'set term 2 to true
            Term2 = True
            TermText = "SECOND TERM"
        Else
            Term2 = False
        End If
        'if its third term
        If CurrentTerm = "THIRD TERM" Then
            'set term3 to true
            Term3 = True
            TermText = "THIRD TERM"
        Else
            Term3 = False
        End If
    End Sub
    Private Sub GetNationality()
        Dim sqlstr As String
        Dim reader As SqlDataReader = Nothing
        Try
            'get the nationality ID for Ghanaian
            sqlstr = "SELECT id FROM tblNationality WHERE Nationality='Ghanaian'"
            'create db reader
            reader = CreateReader(sqlstr)
            Dim nationalityID As Object
            'read the reader for the id
            While reader.Read
                ' The last matching row wins; with no row, Ghanaian keeps its prior value, 0 if
                ' never set.
                nationalityID = reader("id")
                Ghanaian = DBGetInteger(nationalityID)
            End While
            reader.Close()
            reader = Nothing
            'if there is an error
        Catch ex As Exception
            ' The error is logged and emailed but not rethrown, so the caller carries on with
            ' Ghanaian unchanged.
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            If reader IsNot Nothing Then
                reader.Close()
                reader = Nothing
            End If
            Dim subject As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(subject) 'send error email
        End Try
    End Sub

    Private Sub tsbSave_Click(sender As Object, e As EventArgs) Handles tsbSave.Click
        If Not ValidateFormData() Then Exit Sub
        If Not SaveFormData() Then Exit Sub
        ' The student is already saved here, so answering No skips billing but still saves.
        If MsgBox("Do you want to apply the current term's bill to this new Student", MsgBoxStyle.YesNo, "ElneTec") = MsgBoxResult.Yes Then
            'get array count
            ArrayCount()
            'get student gender, residence and nationality
            GetGenderResidenceNationality()
            'fill array with fees relating to the current student
            GetStudentFees()
            'apply bill to students
            If Not ApplyBillToStudents() Then Exit Sub
            'get total bill
            GetTotalBill()
            'update total bill
            UpdateBill()
        End If
        ' Reached only when billing was declined or ApplyBillToStudents succeeded; a billing
        ' failure leaves the form open with the student saved.
        MsgBox("Student Information added", MsgBoxStyle.Information, "ElneTec")
        Me.Close()
    End Sub
End Class
