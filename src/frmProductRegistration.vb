' Shows a registration form that checks a typed activation key against one built from the school
' name, the current term and the current academic year. When no valid academic year is current,
' the form first validates and inserts a term and academic-year record. That insert also updates
' the shared current term, year and dates that the expected key is built from. A correct key marks
' the product registered and stores an expiry date and the key in settings. A timer keeps the
' clock label current and shows an expiry message once the stored date has passed, while the key
' box regroups its text into dashed blocks as the user types.
Option Compare Text

Imports System.Data.SqlClient

Public Class frmProductRegistration
   ''' <summary>
   ''' Counts failed key attempts; because it starts at 1, the third wrong key brings it to 4 and
   ''' ends the application.
   ''' </summary>
   Dim count As Short = 1

  Private Sub frmProductRegistration_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
      'Disable Alt + F4
      If e.KeyCode = Keys.F4 And e.Modifiers = Keys.Alt Then
         e.Handled = True
      End If
   End Sub

   Private Sub ProductRegistration_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
      ' Lets the form see keystrokes before the focused control, which the KeyDown handler depends
      ' on.
      Me.KeyPreview = True
      ' Term and year inputs are editable only in the same case where OK_Click validates and saves
      ' them.
      If ChangeUser.AcademicYearValid = False Then
         dtpTo.Enabled = True
         cboTerm.Enabled = True
         txtAcademicYear.Enabled = True
        End If

      Me.BackColor = My.Settings.ColorSetting
      Me.Font = My.Settings.SystemFont
      Call ChangeFontName(Me, My.Settings.SystemFont)

      Me.lblCurrentdate.Text = Date.Now

      ' On the first run there is no stored expiry, so it gets 30 days from now, stored as text
      ' that Timer1_Tick later parses with CDate.
      If My.Settings.Exdate = Nothing Then
         My.Settings.Exdate = CStr(DateTime.Now.AddDays(30))
      End If

      Me.lblExdate.Text = My.Settings.Exdate

   End Sub

   Private Function ValidateFormData() As Boolean
   ' Any runtime error jumps to ErrHandler, which reports it and returns False, so the caller
   ' treats the input as invalid.
   On Error GoTo ErrHandler

      'Terms
      If cboTerm.Text = "" Then
         MsgBox("Please select Term", MsgBoxStyle.Exclamation, "ElneTec")
         cboTerm.Focus()
         cboTerm.BackColor = Color.Yellow
         Return False
      End If

      'Academic Year
      If txtAcademicYear.Text = "" Then
         MsgBox("Please enter Academic Year. ", MsgBoxStyle.Exclamation, "ElneTec")
         txtAcademicYear.Focus()
         txtAcademicYear.BackColor = Color.Yellow
         Return False
      ElseIf txtAcademicYear.Text <> String.Empty Then
         ' Only the length of nine and the slash are checked, so "2011/2012" passes.
         If txtAcademicYear.Text.Length <> 9 Then
            MsgBox("Please enter valid Academic Year. Example: 2011/2012 ", MsgBoxStyle.Exclamation, "ElneTec")
            txtAcademicYear.Focus()
            txtAcademicYear.BackColor = Color.Yellow
            Return False
         ElseIf txtAcademicYear.Text.Contains("/") = False Then
            MsgBox("Please enter valid Academic Year. Example: 2011/2012 ", MsgBoxStyle.Exclamation, "ElneTec")
            txtAcademicYear.Focus()
            txtAcademicYear.BackColor = Color.Yellow
            Return False
         End If
      End If

      Return True

ErrHandler:
     GeneralError("Programme.ValidateFormData", Err.GetException)
      Return False

   End Function

   Private Sub OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click

        ' Saving must come first because SaveFormData sets CurrentTerm and CurrentAcademicYear,
        ' which feed the expected key below.
        If ChangeUser.AcademicYearValid = False Then
            If Me.ValidateFormData = False Then Exit Sub
            ' Save academic year 
            SaveAcademicYear()
        End If

        Dim sComputer, CheckActivation As String, dDateEnd As DateTime
        Dim x As Integer
        sComputer = Trim(SchoolName.ToUpper) + CurrentTerm + CurrentAcademicYear
        ' A trailing digit selects the tier, so a key ending "-3" gives x = 3; otherwise x stays 0
        ' and the expected key ends in "-0".
        If TextBox1.Text Like "*#" Then
            x = CInt(TextBox1.Text.Substring(TextBox1.Text.Length - 1))
        End If

        CheckActivation = ActivationCode(sComputer) + "-" & CStr(x)
        ' The comparison is exact, and TextChanged has already upper-cased and dashed the typed
        ' text.
        If Me.TextBox1.Text = CheckActivation Then
            My.Settings.Register = "Yes"

            ' Tier 3 runs a year from the start date, tier 2 runs 240 days past the end date, and
            ' any other tier uses the end date.
            If x = 3 Then
                dDateEnd = CDate(CurrentStartDate).AddDays(365)
            ElseIf x = 2 Then
                dDateEnd = CDate(CurrentEndDate).AddDays(240) 'Next term days
            Else
                dDateEnd = CDate(CurrentEndDate)
            End If
            My.Settings.Exdate = CStr(CurrentEndDate)
            My.Settings.ActivationCode = Me.TextBox1.Text
            Me.Close()
        Else
            MsgBox("Wrong " + Me.TextBox1.Text + " Activation Key, Retry..!!", MsgBoxStyle.Critical, "ElneTec")
            count += 1
            If count = 4 Then
                Me.Close()
                MsgBox("Sorry ElneTec will close now !", MsgBoxStyle.Critical, "ElneTec")
                Application.Exit()
            End If
        End If
    End Sub

    'Save do not delete 
    Private Sub SaveAcademicYear()

        ' Inserts only when no row has the same term and year, then clears the inputs after a
        ' successful save.
        If GetValidateTermAcademicYear() = False Then
            If SaveFormData() = False Then Exit Sub

            txtAcademicYear.Text = ""
            cboTerm.SelectedIndex = -1

        Else
            MsgBox("The Term and Academic Year, you trying to add already exist. Please modify rather.", MsgBoxStyle.Critical, "ElneTec")
        End If
    End Sub

    Private Function SaveFormData() As Boolean
        On Error GoTo ErrHandler
        Dim msql As String


        Me.Cursor = Cursors.WaitCursor
        msql = "INSERT INTO year (startdate,enddate,term,academicyear) VALUES (" & _
                DBDate(dtpFrom.Text) + "," + _
                DBDate(dtpTo.Text) + "," + _
                DBText(cboTerm.Text) + "," + _
                DBText(txtAcademicYear.Text) + _
                ")"
        ExecuteSQLReturn(msql)

        ' These shared values are set only after the insert runs without error; an error skips
        ' straight to ErrHandler.
        CurrentTerm = cboTerm.Text
        CurrentAcademicYear = txtAcademicYear.Text
        CurrentStartDate = CDate(dtpFrom.Text)
        CurrentEndDate = CDate(dtpTo.Text)

        Me.Cursor = Cursors.Default

        Return True

ErrHandler:
        Me.Cursor = Cursors.Default
        GeneralError("Academic Year.SaveFormData", Err.GetException)
        Return False

    End Function

    ''' <summary>
    ''' Returns True when the year table already holds the typed academic year and term; the reader
    ''' is closed before returning.
    ''' </summary>
    Public Function GetValidateTermAcademicYear()
        Dim b As Boolean
        Dim sql As String
        sql = "SELECT academicyear,term FROM year where academicyear=" & DBText(Me.txtAcademicYear.Text) & " and term=" & DBText(Me.cboTerm.Text)
        Dim rdr As SqlDataReader = CreateReader(sql)
        b = rdr.HasRows
        rdr.Close()
        rdr = Nothing
        Return b
    End Function

   Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
      Call RefreshTime()
      ' A result above zero means now is later than the stored expiry; later ticks never clear the
      ' message.
      If Date.Compare(Date.Now, CDate(My.Settings.Exdate)) > 0 Then
         lblError.Text = "Sorry, Your Product Has Expired. Enter Product Your " & vbCrLf & "Product Key for Register or get Full Version!!"
      End If
   End Sub
   Public Sub RefreshTime()
      Me.lblCurrentdate.Text = Date.Now
   End Sub

   'with this code you can add the dash
   Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
      ' Texts under five characters are left as typed, so no dash appears yet.
      If TextBox1.Text.Length < 5 Then
         Exit Sub
      End If
      Dim removedash As String = TextBox1.Text.Replace("-", "")
      Dim length As Integer = removedash.Length

      ' Example: "ABCDEFGHIJ" has length 10; i=4 inserts at 4 giving "ABCD-EFGHIJ", then i=8
      ' inserts at 9 giving "ABCD-EFGH-IJ". The i \ 4 - 1 offset skips the dashes already added.
      For i As Integer = 4 To length Step 4

         removedash = removedash.Insert(i + (i \ 4 - 1), "-")
      Next
      ' A length that is a multiple of four leaves a final dash, e.g. "ABCD-EFGH-".
      removedash = removedash.TrimEnd("-"c)   'TrimEnd to prevent - at the end.
      ' Assigning Text fires TextChanged again, but reformatting an already formatted key gives
      ' the same string.
      Me.TextBox1.Text = removedash.ToUpper
      ' Replacing Text moves the caret, so it is put back at the end for continued typing.
      Me.TextBox1.SelectionStart = removedash.Length
   End Sub

   Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
      Me.Close()
   End Sub
End Class
