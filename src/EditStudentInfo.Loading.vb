' Fills the drop-down columns of the student editing form from database lookup tables when the
' form loads, and prepares its data binding. The load handler runs the loaders in a fixed order.
' Remark, conduct and interest lists are filled first, then the form controls are cleared, then
' the class, area, subject, credit type and academic year lists are loaded. Each loader opens a
' reader through CreateReader, appends one item per row to one or more columns, and closes the
' reader. Items are only appended, never cleared, so calling a loader twice duplicates its
' entries.
Option Compare Text

Imports System.Data.SqlClient

Partial Public Class EditStudentInfo
    Inherits System.Windows.Forms.Form

    'Load Events...................................................................................

    Private Sub EditStudentInfo_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Option Compare Text makes this comparison ignore case, so a Tag of "scholarship" also
        ' opens tab index 7, the eighth tab.
        If Me.Tag = "Scholarship" Then
            Me.tabStudentInfo.SelectedIndex = 7
        End If

        GetTotalAttendance()
        GetRemarkValues()
        GetConductValues()
        GetInterestValues()

        Me.Icon = My.Resources.elnetec
        Me.BackColor = Theme

        Dim clear As Boolean = True

        ClearControlsOnForm(clear)

        GetClass()
        GetResidentialArea()
        GetSubjectAvaliable()
        GetOtherDetails()
        GetCreditType()
        GetAcademicYear()

        ' The flag is reset straight after the binder source is built, so later loads skip
        ' CreateDataSourceForBinder until NewBind is set True again.
        If NewBind = True Then
            CreateDataSourceForBinder()
            NewBind = False
        End If

        ' The delete button is only ever shown here, never hidden, so other groups keep whatever
        ' visibility it already had.
        If LoggedInGroupID = enGroupID.Group_Administrator Then
            tsbDelete.Visible = True
        End If

    End Sub
    ''' <summary>
    ''' Adds each distinct academic year to the conduct, both remark and interest columns.
    ''' </summary>
    Private Sub GetConduct()
        Dim dr As SqlDataReader
        Dim sql As String
        Try
            sql = "SELECT DISTINCT academicyear FROM Year"
            dr = CreateReader(sql)

            Do While dr.Read
                Me.colConduct.Items.Add(dr("academicyear"))
                Me.colTeacherRemark.Items.Add(dr("academicyear"))
                Me.colHeadRemark.Items.Add(dr("academicyear"))
                Me.colInterest.Items.Add(dr("academicyear"))
            Loop
            dr.Close()
            dr = Nothing

        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim sMessage As String

            sMessage = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(sMessage)
            ' If CreateReader itself threw, dr is still Nothing and the close is skipped.
            If Not dr Is Nothing Then
                dr.Close()
                dr = Nothing
            End If

        End Try
    End Sub
    Private Sub GetRemarkValues()
        Const ERR_NAME As String = "EditStudentInfo.GetRemarkValues"

        ' Any error jumps to ERR_HANDLER; the Exit Sub before the label stops the success path
        ' from falling into the handler.
        On Error GoTo ERR_HANDLER
        Dim dr As SqlDataReader
        Dim sql As String

        sql = "SELECT Remark_Data FROM tblRemarkValues"
        dr = CreateReader(sql)

        Do While dr.Read
            ' Each remark row is added to the teacher, head and house master columns, so all three
            ' offer the same choices.
            Me.colTeacherRemark.Items.Add(General.DBGetText(dr("Remark_Data")))
            Me.colHeadRemark.Items.Add(General.DBGetText(dr("Remark_Data")))
            colHouseMaster.Items.Add(General.DBGetText(dr("Remark_Data")))
        Loop

        dr.Close()
        dr = Nothing

        Exit Sub

ERR_HANDLER:

        GeneralError(ERR_NAME, Err.GetException)

        ' Resume Next stops a failure while closing the reader from raising a second error out of
        ' the handler.
        On Error Resume Next

        If Not dr Is Nothing Then
            dr.Close()
            dr = Nothing
        End If

    End Sub
    Private Sub GetInterestValues()
        Const ERR_NAME As String = "EditStudentInfo.GetInterestValues"

        On Error GoTo ERR_HANDLER
        Dim dr As SqlDataReader
        Dim sql As String

        sql = "SELECT Interest_Data FROM tblInterestValues"
        dr = CreateReader(sql)

        Do While dr.Read
            Me.colInterest.Items.Add(General.DBGetText(dr("Interest_Data")))

        Loop

        dr.Close()
        dr = Nothing

        Exit Sub

ERR_HANDLER:

        GeneralError(ERR_NAME, Err.GetException)

        On Error Resume Next

        If Not dr Is Nothing Then
            dr.Close()
            dr = Nothing
        End If

    End Sub

    Private Sub GetConductValues()

        Const ERR_NAME As String = "EditStudentInfo.GetConductValues"

        On Error GoTo ERR_HANDLER

        Dim dr As SqlDataReader
        Dim sql As String

        sql = "SELECT Conduct_Data FROM tblConductValues"
        dr = CreateReader(sql)

        Do While dr.Read
            ' One conduct list feeds both the conduct and attitude columns.
            Me.colConduct.Items.Add(General.DBGetText(dr("Conduct_Data")))

            Me.colAttitude.Items.Add(General.DBGetText(dr("Conduct_Data")))

        Loop

        dr.Close()
        dr = Nothing

        Exit Sub

ERR_HANDLER:

        GeneralError(ERR_NAME, Err.GetException)

        On Error Resume Next

        If Not dr Is Nothing Then
            dr.Close()
            dr = Nothing
        End If

    End Sub
    Private Sub GetAcademicYear()
        Dim sql As String
        Dim dr As SqlDataReader
        Try
            sql = "SELECT DISTINCT academicyear FROM Year"
            dr = CreateReader(sql)

            ' With no ORDER BY, the years appear in whatever order the server returns them.
            While dr.Read
                colAttendanceAcademicYear.Items.Add(dr("academicyear"))
                colCreditAcademicYear.Items.Add(dr("academicyear"))
                colAcademicYear.Items.Add(dr("academicyear"))
            End While

            dr.Close()
            dr = Nothing

        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim sMessage As String

            sMessage = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(sMessage)
            If Not dr Is Nothing Then
                dr.Close()
                dr = Nothing
            End If
        End Try
    End Sub
    Private Sub GetCreditType()
        Dim sql As String
        Dim dr As SqlDataReader
        Try
            ' Descending order puts credit names in reverse alphabetical order, so "B" is listed
            ' above "A".
            sql = "SELECT * FROM tblCreditType ORDER BY CreditName DESC"
            dr = CreateReader(sql)

            While dr.Read
                Me.colCreditType.Items.Add(dr("CreditName"))
            End While

            dr.Close()
            dr = Nothing

        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            ' Unlike the other catch blocks, this one closes the reader before sending the email.
            If Not dr Is Nothing Then
                dr.Close()
                dr = Nothing
            End If

            Dim sMessage As String

            sMessage = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(sMessage)

        End Try
    End Sub

End Class
