Option Compare Text
Imports System.Data.SqlClient
Imports elneTec.General
Partial Public Class frmCAProgressReport
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reports whether the student's Nursery Lower print row for the selected year, term and month
    ''' already holds remark type att. The query returns the row's ID only when the column where
    ''' that type's remarks begin is not NULL, and the result is whether any row came back. A row
    ''' inserted while saving a different type exists with this type's columns NULL, so the IS NOT
    ''' NULL test, not the row itself, decides. GetCA uses the answer to choose between the saved
    ''' remarks and the blank list.
    ''' </summary>
    Private Function FindCA_NL(ByVal att As Short) As Boolean
        Dim SqlString As String
        ' A -1 type returns the Boolean default, False, without touching the database.
        If att = -1 Then Exit Function
        If att = 1 Then
            ' att 1 starts at slot 0, whose column carries no number. GetSlotRange gives this type
            ' slots 0 to 13.
            SqlString = "SELECT ID FROM tblPrintProgressReport_NL " _
                        & "WHERE academicyear=" _
                        & DBText(Me.cboAcademicYear.Text) _
                        & " AND term=" & DBText(Me.cboTerm.Text) _
                        & " AND studentid=" & DBText(Me.lblStudentID.Text) _
                        & " AND types100=" & DBText(Me.cboMonth.Text) _
                        & " AND remarkdata IS NOT NULL"
        ElseIf att = 9 Then
            ' att 9 begins at slot 14, which is slots(1) in GetSlotRange, so its range is
            ' remarkdata14 to remarkdata28.
            SqlString = "SELECT ID FROM tblPrintProgressReport_NL " _
                        & "WHERE academicyear=" _
                        & DBText(Me.cboAcademicYear.Text) _
                        & " AND term=" & DBText(Me.cboTerm.Text) _
                        & " AND studentid=" & DBText(Me.lblStudentID.Text) _
                        & " AND types100=" & DBText(Me.cboMonth.Text) _
                        & " AND remarkdata14 IS NOT NULL"
        ElseIf att = 18 Then
            ' att 18 begins at slot 29 and runs to 43, fifteen rows in the grid.
            SqlString = "SELECT ID FROM tblPrintProgressReport_NL " _
                        & "WHERE academicyear=" _
                        & DBText(Me.cboAcademicYear.Text) _
                        & " AND term=" & DBText(Me.cboTerm.Text) _
                        & " AND studentid=" & DBText(Me.lblStudentID.Text) _
                        & " AND types100=" & DBText(Me.cboMonth.Text) _
                        & " AND remarkdata29 IS NOT NULL"
        ElseIf att = 21 Then
            ' att 21 covers slots 44 to 56.
            SqlString = "SELECT ID FROM tblPrintProgressReport_NL " _
                        & "WHERE academicyear=" _
                        & DBText(Me.cboAcademicYear.Text) _
                        & " AND term=" & DBText(Me.cboTerm.Text) _
                        & " AND studentid=" & DBText(Me.lblStudentID.Text) _
                        & " AND types100=" & DBText(Me.cboMonth.Text) _
                        & " AND remarkdata44 IS NOT NULL"
        ElseIf att = 25 Then
            ' att 25 covers slots 57 to 70.
            SqlString = "SELECT ID FROM tblPrintProgressReport_NL " _
                        & "WHERE academicyear=" _
                        & DBText(Me.cboAcademicYear.Text) _
                        & " AND term=" & DBText(Me.cboTerm.Text) _
                        & " AND studentid=" & DBText(Me.lblStudentID.Text) _
                        & " AND types100=" & DBText(Me.cboMonth.Text) _
                        & " AND remarkdata57 IS NOT NULL"
        ElseIf att = 29 Then
            ' att 29 is the last Nursery Lower type, so its range runs from 71 to the table's top
            ' slot, 100.
            SqlString = "SELECT ID FROM tblPrintProgressReport_NL " _
                        & "WHERE academicyear=" _
                        & DBText(Me.cboAcademicYear.Text) _
                        & " AND term=" & DBText(Me.cboTerm.Text) _
                        & " AND studentid=" & DBText(Me.lblStudentID.Text) _
                        & " AND types100=" & DBText(Me.cboMonth.Text) _
                        & " AND remarkdata71 IS NOT NULL"
        End If

        ' GetCA calls this only with an att that GetSlotRange matched, and each Nursery Lower ID
        ' there has a branch above, so SqlString is set by now. The key values are joined into the
        ' text through DBText, unlike GetCA's parameterised read.
        Dim Rd As SqlDataReader = CreateReader(SqlString)
        ' Only whether a row exists matters; the ID column is never read. HasRows is captured
        ' before Close so the answer survives it.
        Dim output As Boolean = Rd.HasRows
        Rd.Close()
        Rd = Nothing
        Return output

    End Function

    ''' <summary>
    ''' Runs the same test as FindCA_NL against tblPrintProgressReport_NU. Nursery Upper uses the
    ''' same slot starts as Nursery Lower (0, 14, 29, 44, 57 and 71) with its own type IDs from 281
    ''' to 313, so only the IDs and the table differ.
    ''' </summary>
    Private Function FindCA_NU(ByVal att As Short) As Boolean
        Dim SqlString As String
        ' A -1 type again returns False with no query.
        If att = -1 Then Exit Function
        If att = 281 Then
            ' att 281 opens at slot 0, the unnumbered remarkdata column, and runs to slot 13.
            SqlString = "SELECT ID FROM tblPrintProgressReport_NU " _
                        & "WHERE academicyear=" _
                        & DBText(Me.cboAcademicYear.Text) _
                        & " AND term=" & DBText(Me.cboTerm.Text) _
                        & " AND studentid=" & DBText(Me.lblStudentID.Text) _
                        & " AND types100=" & DBText(Me.cboMonth.Text) _
                        & " AND remarkdata IS NOT NULL"
        ElseIf att = 289 Then
            ' att 289 starts at slot 14 and ends at 28.
            SqlString = "SELECT ID FROM tblPrintProgressReport_NU " _
                        & "WHERE academicyear=" _
                        & DBText(Me.cboAcademicYear.Text) _
                        & " AND term=" & DBText(Me.cboTerm.Text) _
                        & " AND studentid=" & DBText(Me.lblStudentID.Text) _
                        & " AND types100=" & DBText(Me.cboMonth.Text) _
                        & " AND remarkdata14 IS NOT NULL"
        ElseIf att = 300 Then
            ' att 300 begins at slot 29. A row inserted when another type was saved fails this
            ' test until slot 29 is written.
            SqlString = "SELECT ID FROM tblPrintProgressReport_NU " _
                        & "WHERE academicyear=" _
                        & DBText(Me.cboAcademicYear.Text) _
                        & " AND term=" & DBText(Me.cboTerm.Text) _
                        & " AND studentid=" & DBText(Me.lblStudentID.Text) _
                        & " AND types100=" & DBText(Me.cboMonth.Text) _
                        & " AND remarkdata29 IS NOT NULL"
        ElseIf att = 303 Then
            ' att 303 covers slots 44 to 56.
            SqlString = "SELECT ID FROM tblPrintProgressReport_NU " _
                        & "WHERE academicyear=" _
                        & DBText(Me.cboAcademicYear.Text) _
                        & " AND term=" & DBText(Me.cboTerm.Text) _
                        & " AND studentid=" & DBText(Me.lblStudentID.Text) _
                        & " AND types100=" & DBText(Me.cboMonth.Text) _
                        & " AND remarkdata44 IS NOT NULL"
        ElseIf att = 307 Then
            ' att 307 covers slots 57 to 70.
            SqlString = "SELECT ID FROM tblPrintProgressReport_NU " _
                        & "WHERE academicyear=" _
                        & DBText(Me.cboAcademicYear.Text) _
                        & " AND term=" & DBText(Me.cboTerm.Text) _
                        & " AND studentid=" & DBText(Me.lblStudentID.Text) _
                        & " AND types100=" & DBText(Me.cboMonth.Text) _
                        & " AND remarkdata57 IS NOT NULL"
        ElseIf att = 313 Then
            ' att 313, the last type, runs from 71 to 100.
            SqlString = "SELECT ID FROM tblPrintProgressReport_NU " _
                        & "WHERE academicyear=" _
                        & DBText(Me.cboAcademicYear.Text) _
                        & " AND term=" & DBText(Me.cboTerm.Text) _
                        & " AND studentid=" & DBText(Me.lblStudentID.Text) _
                        & " AND types100=" & DBText(Me.cboMonth.Text) _
                        & " AND remarkdata71 IS NOT NULL"
        End If

        ' GetSlotRange's Nursery Upper list holds exactly these six IDs, so each att GetCA can
        ' pass has built SqlString.
        Dim Rd As SqlDataReader = CreateReader(SqlString)
        ' True makes GetCA read the type's slots from the print row instead of loading the blank
        ' list.
        Dim output As Boolean = Rd.HasRows
        Rd.Close()
        Rd = Nothing
        Return output

    End Function

    ''' <summary>
    ''' KG 1 version with eleven remark types over slots 0 to 120, each tested on one remarkdata
    ''' column of tblPrintProgressReport_KG1. att arrives as Short; the Integer IDs GetCA passes,
    ''' all below 400 in these tables, convert without overflow.
    ''' </summary>
    Private Function FindCA_KG1(ByVal att As Short) As Boolean
        Dim SqlString As String
        ' A -1 type returns False before any SQL is built.
        If att = -1 Then Exit Function
        If att = 35 Then
            ' att 35 covers slots 0 to 13 and is tested on the bare remarkdata column.
            SqlString = "SELECT ID FROM tblPrintProgressReport_KG1 " _
                        & "WHERE academicyear=" _
                        & DBText(Me.cboAcademicYear.Text) _
                        & " AND term=" & DBText(Me.cboTerm.Text) _
                        & " AND studentid=" & DBText(Me.lblStudentID.Text) _
                        & " AND types100=" & DBText(Me.cboMonth.Text) _
                        & " AND remarkdata IS NOT NULL"
        ElseIf att = 43 Then
            ' att 43 covers slots 14 to 28.
            SqlString = "SELECT ID FROM tblPrintProgressReport_KG1 " _
                        & "WHERE academicyear=" _
                        & DBText(Me.cboAcademicYear.Text) _
                        & " AND term=" & DBText(Me.cboTerm.Text) _
                        & " AND studentid=" & DBText(Me.lblStudentID.Text) _
                        & " AND types100=" & DBText(Me.cboMonth.Text) _
                        & " AND remarkdata14 IS NOT NULL"
        ElseIf att = 58 Then
            ' att 58 covers slots 29 to 43.
            SqlString = "SELECT ID FROM tblPrintProgressReport_KG1 " _
                        & "WHERE academicyear=" _
                        & DBText(Me.cboAcademicYear.Text) _
                        & " AND term=" & DBText(Me.cboTerm.Text) _
                        & " AND studentid=" & DBText(Me.lblStudentID.Text) _
                        & " AND types100=" & DBText(Me.cboMonth.Text) _
                        & " AND remarkdata29 IS NOT NULL"
        ElseIf att = 69 Then
            ' att 69 covers slots 44 to 56.
            SqlString = "SELECT ID FROM tblPrintProgressReport_KG1 " _
                        & "WHERE academicyear=" _
                        & DBText(Me.cboAcademicYear.Text) _
                        & " AND term=" & DBText(Me.cboTerm.Text) _
                        & " AND studentid=" & DBText(Me.lblStudentID.Text) _
                        & " AND types100=" & DBText(Me.cboMonth.Text) _
                        & " AND remarkdata44 IS NOT NULL"
        ElseIf att = 76 Then
            ' att 76 covers slots 57 to 70.
            SqlString = "SELECT ID FROM tblPrintProgressReport_KG1 " _
                     & "WHERE academicyear=" _
                     & DBText(Me.cboAcademicYear.Text) _
                     & " AND term=" & DBText(Me.cboTerm.Text) _
                     & " AND studentid=" & DBText(Me.lblStudentID.Text) _
                     & " AND types100=" & DBText(Me.cboMonth.Text) _
                     & " AND remarkdata57 IS NOT NULL"
        ElseIf att = 88 Then
            ' att 88 has only six slots, 71 to 76.
            SqlString = "SELECT ID FROM tblPrintProgressReport_KG1 " _
                     & "WHERE academicyear=" _
                     & DBText(Me.cboAcademicYear.Text) _
                     & " AND term=" & DBText(Me.cboTerm.Text) _
                     & " AND studentid=" & DBText(Me.lblStudentID.Text) _
                     & " AND types100=" & DBText(Me.cboMonth.Text) _
                     & " AND remarkdata71 IS NOT NULL"
        ElseIf att = 93 Then
            SqlString = "SELECT ID FROM tblPrintProgressReport_KG1 " _
                  & "WHERE academicyear=" _
                  & DBText(Me.cboAcademicYear.Text) _
                  & " AND term=" & DBText(Me.cboTerm.Text) _
                  & " AND studentid=" & DBText(Me.lblStudentID.Text) _
                  & " AND types100=" & DBText(Me.cboMonth.Text) _
                  & " AND remarkdata78 IS NOT NULL"
        ElseIf att = 101 Then
            ' att 101 covers slots 85 to 91.
            SqlString = "SELECT ID FROM tblPrintProgressReport_KG1 " _
                    & "WHERE academicyear=" _
                    & DBText(Me.cboAcademicYear.Text) _
                    & " AND term=" & DBText(Me.cboTerm.Text) _
                    & " AND studentid=" & DBText(Me.lblStudentID.Text) _
                    & " AND types100=" & DBText(Me.cboMonth.Text) _
                    & " AND remarkdata85 IS NOT NULL"
        ElseIf att = 108 Then
            ' att 108 covers slots 92 to 100.
            SqlString = "SELECT ID FROM tblPrintProgressReport_KG1 " _
                    & "WHERE academicyear=" _
                    & DBText(Me.cboAcademicYear.Text) _
                    & " AND term=" & DBText(Me.cboTerm.Text) _
                    & " AND studentid=" & DBText(Me.lblStudentID.Text) _
                    & " AND types100=" & DBText(Me.cboMonth.Text) _
                    & " AND remarkdata92 IS NOT NULL"
        ElseIf att = 113 Then
            ' att 113 covers slots 101 to 107.
            SqlString = "SELECT ID FROM tblPrintProgressReport_KG1 " _
                    & "WHERE academicyear=" _
                    & DBText(Me.cboAcademicYear.Text) _
                    & " AND term=" & DBText(Me.cboTerm.Text) _
                    & " AND studentid=" & DBText(Me.lblStudentID.Text) _
                    & " AND types100=" & DBText(Me.cboMonth.Text) _
                    & " AND remarkdata101 IS NOT NULL"
        ElseIf att = 118 Then
            ' att 118 is the last type and covers 108 up to the table's top slot, 120.
            SqlString = "SELECT ID FROM tblPrintProgressReport_KG1 " _
                    & "WHERE academicyear=" _
                    & DBText(Me.cboAcademicYear.Text) _
                    & " AND term=" & DBText(Me.cboTerm.Text) _
                    & " AND studentid=" & DBText(Me.lblStudentID.Text) _
                    & " AND types100=" & DBText(Me.cboMonth.Text) _
                    & " AND remarkdata108 IS NOT NULL"
        End If

        ' The KG 1 list in GetSlotRange holds the same eleven IDs as these branches, so GetCA
        ' always arrives here with SqlString built.
        Dim Rd As SqlDataReader = CreateReader(SqlString)
        ' Any matching row makes HasRows True. The key picks one row per student, year, term and
        ' month, but more than one would also give True.
        Dim output As Boolean = Rd.HasRows
        Rd.Close()
        Rd = Nothing
        Return output

    End Function

    ''' <summary>
    ''' KG 2 version with eleven types over slots 0 to 136. Its boundaries (10, 31, 44, 56, 73 and
    ''' so on) differ from the KG 1 and Nursery layouts, which is why each stage has its own
    ''' function and its own row in GetSlotRange.
    ''' </summary>
    Private Function FindCA_KG2(ByVal att As Short) As Boolean
        Dim SqlString As String
        ' A -1 type gives False without a query.
        If att = -1 Then Exit Function
        If att = 122 Then
            ' att 122 covers slots 0 to 9 and is tested on the bare remarkdata column.
            SqlString = "SELECT ID FROM tblPrintProgressReport_KG2 " _
                        & "WHERE academicyear=" _
                        & DBText(Me.cboAcademicYear.Text) _
                        & " AND term=" & DBText(Me.cboTerm.Text) _
                        & " AND studentid=" & DBText(Me.lblStudentID.Text) _
                        & " AND types100=" & DBText(Me.cboMonth.Text) _
                        & " AND remarkdata IS NOT NULL"
        ElseIf att = 130 Then
            ' att 130 begins at slot 10 and runs to 30, 21 slots.
            SqlString = "SELECT ID FROM tblPrintProgressReport_KG2 " _
                        & "WHERE academicyear=" _
                        & DBText(Me.cboAcademicYear.Text) _
                        & " AND term=" & DBText(Me.cboTerm.Text) _
                        & " AND studentid=" & DBText(Me.lblStudentID.Text) _
                        & " AND types100=" & DBText(Me.cboMonth.Text) _
                        & " AND remarkdata10 IS NOT NULL"
        ElseIf att = 145 Then
            ' att 145 covers slots 31 to 43.
            SqlString = "SELECT ID FROM tblPrintProgressReport_KG2 " _
                        & "WHERE academicyear=" _
                        & DBText(Me.cboAcademicYear.Text) _
                        & " AND term=" & DBText(Me.cboTerm.Text) _
                        & " AND studentid=" & DBText(Me.lblStudentID.Text) _
                        & " AND types100=" & DBText(Me.cboMonth.Text) _
                        & " AND remarkdata31 IS NOT NULL"
        ElseIf att = 156 Then
            ' att 156 covers slots 44 to 55.
            SqlString = "SELECT ID FROM tblPrintProgressReport_KG2 " _
                        & "WHERE academicyear=" _
                        & DBText(Me.cboAcademicYear.Text) _
                        & " AND term=" & DBText(Me.cboTerm.Text) _
                        & " AND studentid=" & DBText(Me.lblStudentID.Text) _
                        & " AND types100=" & DBText(Me.cboMonth.Text) _
                        & " AND remarkdata44 IS NOT NULL"
        ElseIf att = 164 Then
            ' att 164 covers slots 56 to 72.
            SqlString = "SELECT ID FROM tblPrintProgressReport_KG2 " _
                     & "WHERE academicyear=" _
                     & DBText(Me.cboAcademicYear.Text) _
                     & " AND term=" & DBText(Me.cboTerm.Text) _
                     & " AND studentid=" & DBText(Me.lblStudentID.Text) _
                     & " AND types100=" & DBText(Me.cboMonth.Text) _
                     & " AND remarkdata56 IS NOT NULL"
        ElseIf att = 177 Then
            ' att 177 covers slots 73 to 81.
            SqlString = "SELECT ID FROM tblPrintProgressReport_KG2 " _
                     & "WHERE academicyear=" _
                     & DBText(Me.cboAcademicYear.Text) _
                     & " AND term=" & DBText(Me.cboTerm.Text) _
                     & " AND studentid=" & DBText(Me.lblStudentID.Text) _
                     & " AND types100=" & DBText(Me.cboMonth.Text) _
                     & " AND remarkdata73 IS NOT NULL"
        ElseIf att = 184 Then
            ' att 184 has five slots, 82 to 86.
            SqlString = "SELECT ID FROM tblPrintProgressReport_KG2 " _
                  & "WHERE academicyear=" _
                  & DBText(Me.cboAcademicYear.Text) _
                  & " AND term=" & DBText(Me.cboTerm.Text) _
                  & " AND studentid=" & DBText(Me.lblStudentID.Text) _
                  & " AND types100=" & DBText(Me.cboMonth.Text) _
                  & " AND remarkdata82 IS NOT NULL"
        ElseIf att = 187 Then
            ' att 187 covers slots 87 to 97.
            SqlString = "SELECT ID FROM tblPrintProgressReport_KG2 " _
                    & "WHERE academicyear=" _
                    & DBText(Me.cboAcademicYear.Text) _
                    & " AND term=" & DBText(Me.cboTerm.Text) _
                    & " AND studentid=" & DBText(Me.lblStudentID.Text) _
                    & " AND types100=" & DBText(Me.cboMonth.Text) _
                    & " AND remarkdata87 IS NOT NULL"
        ElseIf att = 196 Then
            ' att 196 covers slots 98 to 105.
            SqlString = "SELECT ID FROM tblPrintProgressReport_KG2 " _
                    & "WHERE academicyear=" _
                    & DBText(Me.cboAcademicYear.Text) _
                    & " AND term=" & DBText(Me.cboTerm.Text) _
                    & " AND studentid=" & DBText(Me.lblStudentID.Text) _
                    & " AND types100=" & DBText(Me.cboMonth.Text) _
                    & " AND remarkdata98 IS NOT NULL"
        ElseIf att = 201 Then
            ' att 201 covers slots 106 to 113.
            SqlString = "SELECT ID FROM tblPrintProgressReport_KG2 " _
                    & "WHERE academicyear=" _
                    & DBText(Me.cboAcademicYear.Text) _
                    & " AND term=" & DBText(Me.cboTerm.Text) _
                    & " AND studentid=" & DBText(Me.lblStudentID.Text) _
                    & " AND types100=" & DBText(Me.cboMonth.Text) _
                    & " AND remarkdata106 IS NOT NULL"
        ElseIf att = 207 Then
            ' att 207 is the last type and takes slots 114 to 136, 23 in all.
            SqlString = "SELECT ID FROM tblPrintProgressReport_KG2 " _
                    & "WHERE academicyear=" _
                    & DBText(Me.cboAcademicYear.Text) _
                    & " AND term=" & DBText(Me.cboTerm.Text) _
                    & " AND studentid=" & DBText(Me.lblStudentID.Text) _
                    & " AND types100=" & DBText(Me.cboMonth.Text) _
                    & " AND remarkdata114 IS NOT NULL"
        End If

        ' Every ID in GetSlotRange's KG 2 list has a branch above, so the query text is complete
        ' whenever GetCA calls.
        Dim Rd As SqlDataReader = CreateReader(SqlString)
        ' The reader is only asked whether it has rows and is closed at once, so no data is read
        ' here.
        Dim output As Boolean = Rd.HasRows
        Rd.Close()
        Rd = Nothing
        Return output

    End Function

    ''' <summary>
    ''' Primary version with eleven types over slots 0 to 120. Primary rows keep the rating in
    ''' outstandingN, but only remarkdata is tested, so a stored rating does not by itself mark a
    ''' type as saved.
    ''' </summary>
    Private Function FindCA_PR(ByVal att As Short) As Boolean
        Dim SqlString As String
        ' A -1 type returns False without querying.
        If att = -1 Then Exit Function
        If att = 209 Then
            ' att 209 covers slots 0 to 9 through the bare remarkdata column.
            SqlString = "SELECT ID FROM tblPrintProgressReport_PR " _
                        & "WHERE academicyear=" _
                        & DBText(Me.cboAcademicYear.Text) _
                        & " AND term=" & DBText(Me.cboTerm.Text) _
                        & " AND studentid=" & DBText(Me.lblStudentID.Text) _
                        & " AND types100=" & DBText(Me.cboMonth.Text) _
                        & " AND remarkdata IS NOT NULL"
        ElseIf att = 217 Then
            ' att 217 covers slots 10 to 17.
            SqlString = "SELECT ID FROM tblPrintProgressReport_PR " _
                        & "WHERE academicyear=" _
                        & DBText(Me.cboAcademicYear.Text) _
                        & " AND term=" & DBText(Me.cboTerm.Text) _
                        & " AND studentid=" & DBText(Me.lblStudentID.Text) _
                        & " AND types100=" & DBText(Me.cboMonth.Text) _
                        & " AND remarkdata10 IS NOT NULL"
        ElseIf att = 224 Then
            ' att 224 covers slots 18 to 23.
            SqlString = "SELECT ID FROM tblPrintProgressReport_PR " _
                        & "WHERE academicyear=" _
                        & DBText(Me.cboAcademicYear.Text) _
                        & " AND term=" & DBText(Me.cboTerm.Text) _
                        & " AND studentid=" & DBText(Me.lblStudentID.Text) _
                        & " AND types100=" & DBText(Me.cboMonth.Text) _
                        & " AND remarkdata18 IS NOT NULL"
        ElseIf att = 228 Then
            ' att 228 covers slots 24 to 48, 25 slots, the largest Primary range before the last.
            SqlString = "SELECT ID FROM tblPrintProgressReport_PR " _
                        & "WHERE academicyear=" _
                        & DBText(Me.cboAcademicYear.Text) _
                        & " AND term=" & DBText(Me.cboTerm.Text) _
                        & " AND studentid=" & DBText(Me.lblStudentID.Text) _
                        & " AND types100=" & DBText(Me.cboMonth.Text) _
                        & " AND remarkdata24 IS NOT NULL"
        ElseIf att = 250 Then
            ' att 250 covers slots 49 to 57.
            SqlString = "SELECT ID FROM tblPrintProgressReport_PR " _
                        & "WHERE academicyear=" _
                        & DBText(Me.cboAcademicYear.Text) _
                        & " AND term=" & DBText(Me.cboTerm.Text) _
                        & " AND studentid=" & DBText(Me.lblStudentID.Text) _
                        & " AND types100=" & DBText(Me.cboMonth.Text) _
                        & " AND remarkdata49 IS NOT NULL"
        ElseIf att = 256 Then
            ' att 256 covers slots 58 to 70.
            SqlString = "SELECT ID FROM tblPrintProgressReport_PR " _
                        & "WHERE academicyear=" _
                        & DBText(Me.cboAcademicYear.Text) _
                        & " AND term=" & DBText(Me.cboTerm.Text) _
                        & " AND studentid=" & DBText(Me.lblStudentID.Text) _
                        & " AND types100=" & DBText(Me.cboMonth.Text) _
                        & " AND remarkdata58 IS NOT NULL"
        ElseIf att = 260 Then
            ' att 260 covers slots 71 to 75.
            SqlString = "SELECT ID FROM tblPrintProgressReport_PR " _
                        & "WHERE academicyear=" _
                        & DBText(Me.cboAcademicYear.Text) _
                        & " AND term=" & DBText(Me.cboTerm.Text) _
                        & " AND studentid=" & DBText(Me.lblStudentID.Text) _
                        & " AND types100=" & DBText(Me.cboMonth.Text) _
                        & " AND remarkdata71 IS NOT NULL"
        ElseIf att = 262 Then
            ' att 262 covers slots 76 to 79.
            SqlString = "SELECT ID FROM tblPrintProgressReport_PR " _
                        & "WHERE academicyear=" _
                        & DBText(Me.cboAcademicYear.Text) _
                        & " AND term=" & DBText(Me.cboTerm.Text) _
                        & " AND studentid=" & DBText(Me.lblStudentID.Text) _
                        & " AND types100=" & DBText(Me.cboMonth.Text) _
                        & " AND remarkdata76 IS NOT NULL"
        ElseIf att = 264 Then
            ' att 264 covers slots 80 to 84.
            SqlString = "SELECT ID FROM tblPrintProgressReport_PR " _
                        & "WHERE academicyear=" _
                        & DBText(Me.cboAcademicYear.Text) _
                        & " AND term=" & DBText(Me.cboTerm.Text) _
                        & " AND studentid=" & DBText(Me.lblStudentID.Text) _
                        & " AND types100=" & DBText(Me.cboMonth.Text) _
                        & " AND remarkdata80 IS NOT NULL"
        ElseIf att = 266 Then
            ' att 266 covers slots 85 to 88.
            SqlString = "SELECT ID FROM tblPrintProgressReport_PR " _
                    & "WHERE academicyear=" _
                    & DBText(Me.cboAcademicYear.Text) _
                    & " AND term=" & DBText(Me.cboTerm.Text) _
                    & " AND studentid=" & DBText(Me.lblStudentID.Text) _
                    & " AND types100=" & DBText(Me.cboMonth.Text) _
                    & " AND remarkdata85 IS NOT NULL"
        ElseIf att = 268 Then
            ' att 268 is the last Primary type and runs from 89 to 120.
            SqlString = "SELECT ID FROM tblPrintProgressReport_PR " _
                    & "WHERE academicyear=" _
                    & DBText(Me.cboAcademicYear.Text) _
                    & " AND term=" & DBText(Me.cboTerm.Text) _
                    & " AND studentid=" & DBText(Me.lblStudentID.Text) _
                    & " AND types100=" & DBText(Me.cboMonth.Text) _
                    & " AND remarkdata89 IS NOT NULL"
        End If

        ' Reached with SqlString set for every ID in GetSlotRange's Primary list.
        Dim Rd As SqlDataReader = CreateReader(SqlString)
        ' When True, GetCA fills the grid through UpdateDataGridCombo with each slot's text and
        ' rating.
        Dim output As Boolean = Rd.HasRows
        Rd.Close()
        Rd = Nothing
        Return output

    End Function

    ''' <summary>
    ''' Pre KG version with nine types over slots 0 to 100, tested against tblPrintProgressReport_PK
    ''' in the same way as the other stages.
    ''' </summary>
    Private Function FindCA_PK(ByVal att As Short) As Boolean
        Dim SqlString As String
        ' A -1 type returns False and builds no SQL.
        If att = -1 Then Exit Function
        If att = 321 Then
            ' att 321 covers slots 0 to 9 through the bare remarkdata column.
            SqlString = "SELECT ID FROM tblPrintProgressReport_PK " _
                        & "WHERE academicyear=" _
                        & DBText(Me.cboAcademicYear.Text) _
                        & " AND term=" & DBText(Me.cboTerm.Text) _
                        & " AND studentid=" & DBText(Me.lblStudentID.Text) _
                        & " AND types100=" & DBText(Me.cboMonth.Text) _
                        & " AND remarkdata IS NOT NULL"
        ElseIf att = 329 Then
            ' att 329 covers slots 10 to 28.
            SqlString = "SELECT ID FROM tblPrintProgressReport_PK " _
                        & "WHERE academicyear=" _
                        & DBText(Me.cboAcademicYear.Text) _
                        & " AND term=" & DBText(Me.cboTerm.Text) _
                        & " AND studentid=" & DBText(Me.lblStudentID.Text) _
                        & " AND types100=" & DBText(Me.cboMonth.Text) _
                        & " AND remarkdata10 IS NOT NULL"
        ElseIf att = 344 Then
            ' att 344 covers slots 29 to 43.
            SqlString = "SELECT ID FROM tblPrintProgressReport_PK " _
                        & "WHERE academicyear=" _
                        & DBText(Me.cboAcademicYear.Text) _
                        & " AND term=" & DBText(Me.cboTerm.Text) _
                        & " AND studentid=" & DBText(Me.lblStudentID.Text) _
                        & " AND types100=" & DBText(Me.cboMonth.Text) _
                        & " AND remarkdata29 IS NOT NULL"
        ElseIf att = 355 Then
            ' att 355 covers slots 44 to 56.
            SqlString = "SELECT ID FROM tblPrintProgressReport_PK " _
                        & "WHERE academicyear=" _
                        & DBText(Me.cboAcademicYear.Text) _
                        & " AND term=" & DBText(Me.cboTerm.Text) _
                        & " AND studentid=" & DBText(Me.lblStudentID.Text) _
                        & " AND types100=" & DBText(Me.cboMonth.Text) _
                        & " AND remarkdata44 IS NOT NULL"
        ElseIf att = 363 Then
            ' att 363 covers slots 57 to 70.
            SqlString = "SELECT ID FROM tblPrintProgressReport_PK " _
                        & "WHERE academicyear=" _
                        & DBText(Me.cboAcademicYear.Text) _
                        & " AND term=" & DBText(Me.cboTerm.Text) _
                        & " AND studentid=" & DBText(Me.lblStudentID.Text) _
                        & " AND types100=" & DBText(Me.cboMonth.Text) _
                        & " AND remarkdata57 IS NOT NULL"
        ElseIf att = 375 Then
            ' att 375 covers slots 71 to 77.
            SqlString = "SELECT ID FROM tblPrintProgressReport_PK " _
                        & "WHERE academicyear=" _
                        & DBText(Me.cboAcademicYear.Text) _
                        & " AND term=" & DBText(Me.cboTerm.Text) _
                        & " AND studentid=" & DBText(Me.lblStudentID.Text) _
                        & " AND types100=" & DBText(Me.cboMonth.Text) _
                        & " AND remarkdata71 IS NOT NULL"
        ElseIf att = 380 Then
            ' att 380 covers slots 78 to 84.
            SqlString = "SELECT ID FROM tblPrintProgressReport_PK " _
           & "WHERE academicyear=" _
           & DBText(Me.cboAcademicYear.Text) _
           & " AND term=" & DBText(Me.cboTerm.Text) _
           & " AND studentid=" & DBText(Me.lblStudentID.Text) _
           & " AND types100=" & DBText(Me.cboMonth.Text) _
           & " AND remarkdata78 IS NOT NULL"
        ElseIf att = 385 Then
            ' att 385 covers slots 85 to 91.
            SqlString = "SELECT ID FROM tblPrintProgressReport_PK " _
                & "WHERE academicyear=" _
                & DBText(Me.cboAcademicYear.Text) _
                & " AND term=" & DBText(Me.cboTerm.Text) _
                & " AND studentid=" & DBText(Me.lblStudentID.Text) _
                & " AND types100=" & DBText(Me.cboMonth.Text) _
                & " AND remarkdata85 IS NOT NULL"
        ElseIf att = 391 Then
            ' att 391 is the last Pre KG type and covers slots 92 to 100.
            SqlString = "SELECT ID FROM tblPrintProgressReport_PK " _
                & "WHERE academicyear=" _
                & DBText(Me.cboAcademicYear.Text) _
                & " AND term=" & DBText(Me.cboTerm.Text) _
                & " AND studentid=" & DBText(Me.lblStudentID.Text) _
                & " AND types100=" & DBText(Me.cboMonth.Text) _
                & " AND remarkdata92 IS NOT NULL"
        End If

        ' GetSlotRange's Pre KG list holds exactly these nine IDs, so GetCA never calls with an
        ' unmatched att.
        Dim Rd As SqlDataReader = CreateReader(SqlString)
        ' The result decides between saved and blank remarks; the ID column is not read.
        Dim output As Boolean = Rd.HasRows
        Rd.Close()
        Rd = Nothing
        Return output

    End Function

    ''' <summary>
    ''' Sorts the student list by the clicked column and reverses direction on a repeated click. The
    ''' column last sorted is kept in m_SortingColumn, and its direction is recorded only in the
    ''' "&gt; " or "&lt; " prefix on that header's text.
    ''' </summary>
    Private Sub lsbStudent_ColumnClick(sender As Object, e As System.Windows.Forms.ColumnClickEventArgs) Handles lsbStudent.ColumnClick
        ' Get the new sorting column.
        Dim new_sorting_column As ColumnHeader = lsbStudent.Columns(e.Column)

        ' Figure out the new sorting order.
        Dim sort_order As System.Windows.Forms.SortOrder
        ' m_SortingColumn is Nothing only before the first click, when there is no old prefix to
        ' strip.
        If m_SortingColumn Is Nothing Then
            ' New column. Sort ascending.
            sort_order = System.Windows.Forms.SortOrder.Ascending
        Else
            ' See if this is the same column.
            If new_sorting_column.Equals(m_SortingColumn) Then
                ' Same column. Switch the sort order.
                If m_SortingColumn.Text.StartsWith("> ") Then
                    ' A header that starts with "> " was sorted ascending, so this click reverses
                    ' it; a "< " header falls to the Else and returns to ascending.
                    sort_order = System.Windows.Forms.SortOrder.Descending
                Else
                    sort_order = System.Windows.Forms.SortOrder.Ascending
                End If
            Else
                ' New column. Sort ascending.
                sort_order = System.Windows.Forms.SortOrder.Ascending
            End If

            ' Remove the old sort indicator.
            m_SortingColumn.Text = _
                m_SortingColumn.Text.Substring(2)
        End If

        ' Display the new sort order.
        m_SortingColumn = new_sorting_column
        If sort_order = System.Windows.Forms.SortOrder.Ascending Then
            ' Both prefixes are two characters long, and the Substring(2) above relies on that
            ' when the next click strips them.
            m_SortingColumn.Text = "> " & m_SortingColumn.Text
        Else
            m_SortingColumn.Text = "< " & m_SortingColumn.Text
        End If

        ' Create a comparer.
        lsbStudent.ListViewItemSorter = New clsListviewSorter(e.Column, sort_order)

        ' Sort.
        lsbStudent.Sort()
    End Sub

    ''' <summary>
    ''' Fills cboSelectClass with every class whose ISSHOW is 'Yes', except IDs 233 and 234, sorted
    ''' by name. Each item shows the class name and carries classID as its value.
    ''' </summary>
    Private Sub GetClass()
        Dim SQLstr As String
        SQLstr = "SELECT classID, CLASSNAME FROM CLASS WHERE (Classid <> 233 AND ClassID <> 234) AND ISSHOW='Yes' ORDER BY CLASSNAME"
        Dim Rd As SqlDataReader = CreateReader(SQLstr)
        With Rd
            While .Read
                cboSelectClass.Items.Add(New ListItemData(CStr(!classname), CInt(!classID)))
            End While
            .Close()
        End With
        Rd = Nothing

        ' Copies the class text from SelectCAOptions' class combo into this combo's selected text.
        cboSelectClass.SelectedText = SelectCAOptions.cboClass.Text
    End Sub

    ''' <summary>
    ''' Searches on the typed student ID.
    ''' </summary>
    Private Sub btnSearchID_Click(sender As Object, e As System.EventArgs) Handles btnSearchID.Click
        GetStudent("StudentID")
    End Sub

    ''' <summary>
    ''' Searches on the first-name and last-name boxes.
    ''' </summary>
    Private Sub btnSearchName_Click(sender As Object, e As System.EventArgs) Handles btnSearchName.Click
        GetStudent("StudentName")
    End Sub

    ''' <summary>
    ''' Lists the students that match the ID box or the name boxes, each with its class joined in.
    ''' lblClass and lblClassID are overwritten on every row read, so afterwards they hold the class
    ''' of the last student listed; SaveReport later resolves the class from these labels.
    ''' </summary>
    Private Sub GetStudent(ByVal StudentType As String)

        ' The list is emptied first, so a failed or empty search leaves nothing stale on screen.
        lsbStudent.Items.Clear()
        Dim SQLstr As String
        Dim Rd As SqlDataReader
        Try


            SQLstr = "SELECT student_id,firstname,middlenames,lastname,classname,classid " _
                 & "FROM student INNER JOIN class ON classid=class " _
                 & "WHERE student_id=" _
                 & DBText(rtbIndexNo.Text)

            ' Matches student_id against the ID box only.
            If StudentType = "StudentID" Then
                SQLstr = "SELECT student_id,firstname,middlenames,lastname,classname,classid " _
                        & "FROM student INNER JOIN class ON classid=class " _
                        & "WHERE student_id=" _
                        & DBText(rtbIndexNo.Text)
            Else
                ' With both names given, the query applies LIKE to FirstName and LastName
                ' together.
                If rtbFirstName.Text <> "" And rtbLastName.Text <> "" Then
                    SQLstr = "SELECT student_id,FirstName,LastName,middlenames,classname,classid " _
                        & "FROM Student " _
                        & " INNER JOIN class ON classid=class" _
                        & " WHERE FirstName like " _
                        & DBText(rtbFirstName.Text) _
                        & " AND LastName like " _
                        & DBText(rtbLastName.Text) _
                        & "ORDER BY student_id"
                ElseIf rtbFirstName.Text <> "" And rtbLastName.Text = "" Then
                    ' Only the first name is given, so the query filters on FirstName alone.
                    SQLstr = "SELECT student_id,firstname,middlenames,lastname,classname,classid " _
                         & "FROM student " _
                         & " INNER JOIN class ON classid=class" _
                         & " WHERE FirstName like " _
                         & DBText(rtbFirstName.Text) _
                         & " ORDER BY student_id"
                Else
                    ' Reached whenever the first name box is empty, so only LastName is compared.
                    SQLstr = "SELECT student_id,firstname,middlenames,lastname,classname,classid " _
                         & "FROM student INNER JOIN class ON classid=class " _
                         & "WHERE LastName like " _
                         & DBText(rtbLastName.Text) _
                         & " ORDER BY student_id"
                End If
            End If

            ' Rows come back in student_id order for the name searches; the ID search has no ORDER
            ' BY.
            Rd = CreateReader(SQLstr)
            With Rd
                While .Read
                    Dim lstItem As ListViewItem
                    lstItem = lsbStudent.Items.Add(!student_id.ToString())
                    lstItem.SubItems.Add(!LastName.ToString & " " & !Firstname.ToString & " " & !middlenames.ToString)
                    ' Overwritten on each row, so only the last student's class survives the loop.
                    lblClass.Text = DBGetText(!classname)
                    lblClassID.Text = DBGetInteger(!classid)
                End While
                ' HasRows still reflects the result after every row is read, so the message
                ' appears only when nothing matched.
                If Not .HasRows Then MsgBox("No Records found", MsgBoxStyle.Information, "ElneTec")
                .Close()
            End With
            Rd = Nothing
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")

            Dim sb As New System.Text.StringBuilder
            sb.Append(ex.Message)
            sb.Append(vbNewLine)
            sb.Append(ex.StackTrace)
            sb.Append(vbNewLine)
            sb.Append("Error")

            General.SendEmail(sb.ToString())
            ' Rd stays Nothing when CreateReader itself failed, so the reader is closed only if it
            ' was opened.
            If Not Rd Is Nothing Then
                Rd.Close()
                Rd = Nothing
            End If
        End Try
    End Sub

    ''' <summary>
    ''' A new stage changes which remark types apply, so the type list is reloaded.
    ''' </summary>
    Private Sub cboStageType_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cboStageType.SelectedIndexChanged
        GetRemarks()
    End Sub

    ''' <summary>
    ''' The value DBCombo returns is used as a number: GetStudentInClass passes it through DBNum and
    ''' compares it with student.class.
    ''' </summary>
    Private Sub cboSelectClass_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cboSelectClass.SelectedIndexChanged
        Dim classname As String = DBCombo(Me.cboSelectClass)
        GetStudentInClass(classname)
    End Sub


    ''' <summary>
    ''' Loads the remark types of the selected stage into cboType, once each, with the
    ''' tblProgressReport ID of the type's first row as the item value. GetSlotRange and the FindCA_
    ''' functions look types up by that ID.
    ''' </summary>
    Private Sub GetRemarks()
        Me.cboType.Items.Clear()
        Dim SqlString As String


        ' Class_ID is compared with the stage text itself, as shown in cboStageType.
        SqlString = "SELECT ID,REMARK_TYPE FROM tblProgressReport" _
                & " WHERE Class_ID=" _
                & DBText(Me.cboStageType.Text)

        Dim Rd As SqlDataReader = CreateReader(SqlString)

        Dim FirstItem As String

        With Rd
            While .Read
                ' A type is added only when it differs from the previous row's type, so each run
                ' of rows with one type gives one entry. FirstItem starts as Nothing, which VB
                ' compares as an empty string, and Option Compare Text makes the test ignore case.
                If FirstItem <> DBGetText(!REMARK_TYPE) Then
                    ' The ID stored is that of the first row in each run, which is the ID
                    ' GetSlotRange expects.
                    Me.cboType.Items.Add(New ListItemData(CStr(!REMARK_TYPE), CInt(!ID)))
                    FirstItem = DBGetText(!REMARK_TYPE)
                End If
            End While
            .Close()
        End With
        Rd = Nothing

    End Sub

    ''' <summary>
    ''' Lists the students of the chosen class, ordered by first name descending. Unlike GetStudent
    ''' it leaves lblClass and lblClassID as they were.
    ''' </summary>
    Private Sub GetStudentInClass(ByVal classname As String)
        Dim SQLstr As String
        Dim Rd As SqlDataReader
        ' Cleared first so students of the previously chosen class do not remain.
        lsbStudent.Items.Clear()
        Try
            Dim i As Short
            SQLstr = "SELECT student_id,firstname,middlenames,lastname FROM student WHERE class=" _
                        & DBNum(classname) _
                        & " ORDER BY FirstName Desc"
            Rd = CreateReader(SQLstr)
            With Rd
                While .Read
                    Dim lst As ListViewItem
                    ' Each item shows the student ID, with the name as "last first middle" in a
                    ' sub-item.
                    lst = lsbStudent.Items.Add(!student_id.ToString)
                    lst.SubItems.Add(!LastName.ToString & " " & !Firstname.ToString & " " & !middlenames.ToString)

                    i += 1
                End While
                .Close()
            End With
            Rd = Nothing
        Catch ex As Exception
            'Log Error
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim sb As New System.Text.StringBuilder
            sb.Append(ex.Message)
            sb.Append(vbNewLine)
            sb.Append(ex.StackTrace)
            sb.Append(vbNewLine)
            sb.Append("Error")
            General.SendEmail(sb.ToString())
            If Not Rd Is Nothing Then
                Rd.Close()
                Rd = Nothing
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Choosing a remark type reloads the grid for it.
    ''' </summary>
    Private Sub cboType_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cboType.SelectedIndexChanged
        GetProgressReport()
    End Sub

    ''' <summary>
    ''' Heads the type column with the remark type's name, loads the remarks through GetCA, and then
    ''' shows the columns that fit the stage.
    ''' </summary>
    Private Sub GetProgressReport()
        dgvProgressReport.Columns("colType").HeaderText = Me.cboType.Text

        ' Covers GetCA's early exit and its GetItems path, neither of which clears the grid.
        dgvProgressReport.Rows.Clear()
        GetCA()

        ' Primary shows only the rating column, matching GetCA's use of UpdateDataGridCombo and
        ' SaveReport's storing of a single rating. The other stages show the three tick-box
        ' columns.
        If Me.cboStageType.Text = "Primary" Then
            dgvProgressReport.Columns("colRating").Visible = True
            dgvProgressReport.Columns("colOutstanding").Visible = False
            dgvProgressReport.Columns("colAchieved").Visible = False
            dgvProgressReport.Columns("colNeed").Visible = False
        Else
            dgvProgressReport.Columns("colRating").Visible = False
            dgvProgressReport.Columns("colOutstanding").Visible = True
            dgvProgressReport.Columns("colAchieved").Visible = True
            dgvProgressReport.Columns("colNeed").Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Saving validates the selections, then writes the grid to the stage's print table inside one
    ''' transaction.
    ''' </summary>
    Private Sub btnSave_Click(sender As System.Object, e As System.EventArgs) Handles btnSave.Click
        SaveReport()
    End Sub


End Class
