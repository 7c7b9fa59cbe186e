' Loads the continuous-assessment view for one class and subject, and saves its scores and
' positions. On Load the form fills its lists and copies the class and subject picked on the
' opening dialog (read through SelectCAOptions) into labels. It then takes an edit path or a
' fresh-details path depending on GetCADetailsCount. Saving validates, saves, then runs the
' position steps in a fixed order, ending with UpdateClassPositions, which works through the
' shared General.ClassPositionArray and PositionArray.
Option Compare Text
Imports System.Data.SqlClient
Partial Public Class frmCAFullview
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' The dialog that opened this view: SelectCAOptions, or frmFindCA, which sets itself here for
    ''' Find. The class and subject read through this name are the ones picked there (late bound,
    ''' so those controls are Public on both dialogs).
    ''' </summary>
    Friend SelectCAOptions As Object = My.Forms.SelectCAOptions

    Private Sub frmCAFullview_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.BackColor = General.Theme
        Me.Icon = My.Resources.elnetec
        GetAcademicYear()
        GetNumberOnRoll()
        GetCAPercentage()
        GetIcons()

        ' A Tag of "Find" means frmFindCA opened the view, so year and term are copied from it and
        ' locked; the same check later disables both save buttons.
        If Me.Tag = "Find" Then
            cboAcademicYear.Text = frmFindCA.cboAcademicYear.Text
            cboTerm.Text = frmFindCA.cboTerm.Text
            cboAcademicYear.Enabled = False
            cboTerm.Enabled = False
        Else
        End If
        lblForm.Text = SelectCAOptions.cboClass.Text
        lblInstructors.Text = General.LoggedInUserName
        lblSub.Text = SelectCAOptions.txtSubject.Text

        dgvCAs.Rows.Clear()
        GetClassID()
        GetClass()

        ' With no students the grid is disabled; otherwise its blank new row is turned off so no
        ' extra row can be typed into.
        Dim StudentCount As Short = GetStudentInClass()

        If StudentCount = 0 Then
            dgvCAs.Enabled = False

        Else
            dgvCAs.Enabled = True
            dgvCAs.AllowUserToAddRows = False
        End If

        If Me.Tag = "Find" Then
            tsbSave.Enabled = False
            btnSave.Enabled = False
        Else
            tsbSave.Enabled = True
            btnSave.Enabled = True
        End If

        ' In SHS mode lblClassID is set only in the first term. Outside SHS mode the class name
        ' goes to lblCurrentClass instead of lblClass.
        If General.SHS Then
            If General.CurrentTerm = "FIRST TERM" Then
                lblClass.Text = SelectCAOptions.cboClass.Text
                lblClassID.Text = General.DBCombo(SelectCAOptions.cboClass)

            Else
                lblClass.Text = SelectCAOptions.cboClass.Text
            End If

        Else
            lblCurrentClass.Text = SelectCAOptions.cboClass.Text
            lblClassID.Text = General.DBCombo(SelectCAOptions.cboClass)
        End If

        ' A True result takes the edit path, which also reads the percentage used and checks for
        ' new or transferred students; otherwise the details are loaded fresh.
        If GetCADetailsCount() Then

            EditCA()
            GetPercentageUsed()
            GetNewOrTranferedStudents()
        Else
            GetCADetails()
        End If

        dgvCA.ReadOnly = False
        dgvCA.Enabled = True

    End Sub

    ''' <summary>
    ''' Fills cboClass with shown classes in name order, each item carrying its ID. IDs 233 and 234
    ''' are excluded in SQL, and names equal to "Old Student" or "Old Students" are skipped in code.
    ''' </summary>
    Private Sub GetClass()
        Dim SQl As String
        ''full details of the class
        SQl = "SELECT classID,CLASSNAME FROM CLASS WHERE ClassID <> 233 AND ClassID <> 234 " _
        & "AND ISSHOW='Yes' ORDER BY CLASSNAME"

        Dim sdrClass = General.CreateReader(SQl)

        Do While sdrClass.Read

            If UCase(DBGetText(sdrClass.Item("classname"))) <> "OLD STUDENT" Then
                If UCase(DBGetText(sdrClass.Item("classname"))) <> "OLD STUDENTS" Then
                    cboClass.Items.Add(New ListItemData(sdrClass.Item("classname"), CInt(sdrClass.Item("classID"))))

                End If

            End If
        Loop
        sdrClass.Close()
        sdrClass = Nothing

    End Sub

    ''' <summary>
    ''' A False from validation or from the save ends the chain. ScoreEdited is cleared only after a
    ''' successful save, and lblClassID.Text must convert to a Short for the two CShort calls.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        If ValidateFormData() = False Then Exit Sub

        If SaveFormData() = False Then Exit Sub
        ScoreEdited = False

        GetStudentCount()
        ArrangePositions()
        UpdatePositions()
        ArrayCount1(CShort(lblClassID.Text))
        GetPosition(CShort(lblClassID.Text), cboTerm.Text, cboAcademicYear.Text)
        UpdateClassPositions()

    End Sub

    ''' <summary>
    ''' Checks term, then year, then percentage type, focusing the first one left unselected, so
    ''' each click shows at most one message.
    ''' </summary>
    Private Function ValidateFormData() As Boolean

        If cboTerm.SelectedIndex = -1 Then
            MsgBox("Please select Term", MsgBoxStyle.Exclamation, "ElneTec")
            cboTerm.Focus()
            Return False
        End If

        If cboAcademicYear.SelectedIndex = -1 Then
            MsgBox("Please select Academic Year", MsgBoxStyle.Exclamation, "ElneTec")
            cboAcademicYear.Focus()
            Return False
        End If

        If cboPercentageType.SelectedIndex = -1 Then
            MsgBox("Please select Percentage to use.", MsgBoxStyle.Exclamation, "ElneTec")
            cboPercentageType.Focus()
            Return False
        End If

        Return True

    End Function
    Private Sub cboPercentageType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboPercentageType.SelectedIndexChanged
        GetCAPercentage1()
        GetCAPercentage2()
    End Sub

    ''' <summary>
    ''' Row i takes term, year, class and position from columns 1 to 4 of General.ClassPositionArray
    ''' and the student ID from column 0 of PositionArray, so both arrays must list students in the
    ''' same order. An exception stops the loop, keeps earlier updates, and is logged and emailed.
    ''' </summary>
    Private Sub UpdateClassPositions()
        Dim SQl As String
        Try
            For i As Integer = 0 To IntCounter - 1
                SQl = "UPDATE continuousassessment SET ClassPosition =" _
                    & General.DBNum(General.ClassPositionArray(i, 4)) _
                    & " WHERE Term=" _
                    & DBText(General.ClassPositionArray(i, 1)) _
                    & " AND AcademicYear=" _
                    & DBText(General.ClassPositionArray(i, 2)) & _
                    " AND Class=" _
                    & DBNum(General.ClassPositionArray(i, 3)) _
                    & " AND Student_ID=" _
                    & DBText(PositionArray(i, 0))
                General.ExecuteSQLReturn(SQl)
            Next

        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim message As String = ex.Message + vbNewLine + ex.StackTrace + vbNewLine + "Error"
            SendEmail(message)
        End Try
    End Sub

    ''' <summary>
    ''' Gives new grid rows the delete_on image as their default value.
    ''' </summary>
    Public Class DefaultImageCell
        Inherits DataGridViewImageCell
        Public Overrides ReadOnly Property DefaultNewRowValue() As Object
            Get
                Return My.Resources.delete_on
            End Get
        End Property
    End Class

End Class
