Option Compare Text

Imports System.Data.SqlClient

''' <summary>
''' The members the other frmBillIndividual files call but that were missing, written after
''' their namesakes on Bill, frmMonthlyBill and BillSetup. New SQL here takes its values as
''' parameters.
''' </summary>
Partial Public Class frmBillIndividual
    Inherits System.Windows.Forms.Form

    Private Sub frmBillIndividual_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Me.BackColor = General.Theme
        GetAcademicYear()
    End Sub

    ''' <summary>
    ''' Search by index number, or by name (see GetStudent).
    ''' </summary>
    Private Sub btnSearchID_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSearchID.Click
        GetStudent("StudentID")
    End Sub

    Private Sub btnSearchName_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSearchName.Click
        GetStudent("StudentName")
    End Sub

    ''' <summary>
    ''' Choosing a student shows his details, photo and the bill of the term and year ticked in
    ''' grbTerm and GroupBox3, in the order btnApply_Click reloads them.
    ''' </summary>
    Private Sub lsbStudent_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles lsbStudent.SelectedIndexChanged
        If lsbStudent.SelectedItems.Count = 0 Then Exit Sub
        lblStudentID.Text = lsbStudent.SelectedItems(0).Text
        GetStudentDetails(lblStudentID.Text)
        GetImage(lblStudentID.Text)
        GetGenderResidence()
        WhatToPay()
        GetGrandTotalBill()
    End Sub

    ''' <summary>
    ''' Fills the name, class and programme labels from vwStudentClass.
    ''' </summary>
    Private Sub GetStudentDetails(ByVal StudentID As String)
        Dim dr As SqlDataReader = Nothing
        Try
            Dim cmd As New SqlCommand("SELECT LastName,FirstName,middlenames,ClassName,Program_name FROM vwStudentClass WHERE student_id=@StudentID", General.HyperplusDB, General.HoldTransaction)
            cmd.Parameters.AddWithValue("@StudentID", StudentID)
            dr = cmd.ExecuteReader
            While dr.Read
                lblStudentName.Text = DBGetText(dr("LastName")) & " " & DBGetText(dr("FirstName")) & " " & DBGetText(dr("middlenames"))
                lblClass.Text = DBGetText(dr("ClassName"))
                lblProgramme.Text = DBGetText(dr("Program_name"))
            End While
            dr.Close()
            dr = Nothing
        Catch ex As Exception
            If dr IsNot Nothing Then dr.Close() : dr = Nothing
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            SendEmail(ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error")
        End Try
    End Sub

    ''' <summary>
    ''' Shows the student's photo; a student without one clears the picture.
    ''' </summary>
    Private Sub GetImage(ByVal StudentID As String)
        Dim dr As SqlDataReader = Nothing
        Try
            Dim cmd As New SqlCommand("SELECT Image FROM Student WHERE Student_ID=@StudentID", General.HyperplusDB, General.HoldTransaction)
            cmd.Parameters.AddWithValue("@StudentID", StudentID)
            dr = cmd.ExecuteReader
            picPhoto.Image = Nothing
            While dr.Read
                ' The stream stays open: an image made by FromStream needs it while it lives.
                If Not dr("Image") Is DBNull.Value Then picPhoto.Image = Image.FromStream(New IO.MemoryStream(CType(dr("Image"), Byte())))
            End While
            dr.Close()
            dr = Nothing
        Catch ex As Exception
            If dr IsNot Nothing Then dr.Close() : dr = Nothing
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            SendEmail(ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error")
        End Try
    End Sub

    Private Sub WhatToPay()
        LoadFees("selected")
    End Sub

    ''' <summary>
    ''' True when tblStudentBill already holds this student's bill for the term and year being
    ''' applied (TermText and cboSelectAcademicYrs, the values ApplyBillToStudents writes).
    ''' An error counts as no bill.
    ''' </summary>
    Private Function GetBill(ByVal StudentID As String) As Boolean
        Dim dr As SqlDataReader = Nothing
        Try
            Dim cmd As New SqlCommand("SELECT StudentID FROM tblStudentBill WHERE StudentID=@StudentID AND Term=@Term AND AcademicYear=@AcademicYear", General.HyperplusDB, General.HoldTransaction)
            cmd.Parameters.AddWithValue("@StudentID", If(StudentID, ""))
            cmd.Parameters.AddWithValue("@Term", If(TermText, ""))
            cmd.Parameters.AddWithValue("@AcademicYear", cboSelectAcademicYrs.Text)
            dr = cmd.ExecuteReader
            GetBill = dr.HasRows
            dr.Close()
            dr = Nothing
        Catch ex As Exception
            If dr IsNot Nothing Then dr.Close() : dr = Nothing
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            SendEmail(ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error")
            Return False
        End Try
    End Function

    Private Sub ClearDataGridViewContent()
        Try
            If dgvFees.RowCount > 0 Then
                dgvFees.Rows.Clear()
                dgvFees.AllowUserToAddRows = True
            End If
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            SendEmail(ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error")
        End Try
    End Sub

End Class
