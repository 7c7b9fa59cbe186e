' A dialog for editing a SQL Server connection string. On load it splits the saved
' My.Settings.DBConnection into server, database, authentication, user and password fields.
' PromptUser shows the form modally and, after OK, builds a new string from the fields, or returns
' "" otherwise. ActOK_Click sets OK only when ValidateFormData passes. Option Compare Text makes
' the string comparisons here case-insensitive.
Option Compare Text

Public Class LocateDatabase

  Private Const AuthenticationTypeWindows = 1
  Private Const AuthenticationTypeSQL = 2

  Public Function PromptUser() As String
    ' ***********************************************************************************
    '   Description:  Display the connect dialog and create the connect string if OK.
    '      Returns:  Connection string.
    '      Comment:  The connect string is similar to the following:
    '                Data Source=<server\machine>;Initial Catalog=<db name>
    '                ;User ID=<user name>;Password=<pwd>
    '                examples:
    '                Data Source=MyServer\SQLEXPRESS;Initial Catalog=myDataBase
    '                ;Integrated Security=true
    '
    '                Data Source=(local);Initial Catalog=exmAdmin;Integrated Security=true
    ' ***********************************************************************************
    Dim connectString As String


    ' ShowDialog blocks until the form closes, and the Load handler runs first, so the fields are
    ' already filled from the saved setting when the user sees them.
    Me.ShowDialog()

    If Me.DialogResult = Windows.Forms.DialogResult.OK Then

      ' Server and database are trimmed. For example, "(local)" and "exmAdmin" give "Data
      ' Source=(local);Initial Catalog=exmAdmin".
      connectString = "Data Source=" & Trim(RecordServer.Text) & ";Initial Catalog=" & Trim(RecordDatabase.Text)
      ' Any type other than Windows takes the SQL Server branch and adds User ID and Password.
      If CInt(CType(RecordAuthentication.SelectedItem, ListItemData)) = AuthenticationTypeWindows Then
        connectString = connectString & _
                    ";Integrated Security=true"
      Else
        Dim passwordPair As New System.Text.StringBuilder()
        ' AppendKeyValuePair quotes a password holding ; = or quotes, so a;b is written as
        ' Password="a;b" and cannot split the string. The password is not trimmed, so its edge
        ' spaces are kept.
        System.Data.Common.DbConnectionStringBuilder.AppendKeyValuePair(passwordPair, "Password", RecordPassword.Text)
        connectString = connectString & _
                    ";User ID=" & Trim(RecordUser.Text) & _
                    ";" & passwordPair.ToString()
      End If


      Return connectString
    Else
      ' Closing the dialog any other way gives the empty string.
      Return ""
    End If

  End Function

  ''' <summary>
  ''' Checks the server, then the database, then the user for SQL Server authentication only. The
  ''' first failure shows a message, focuses that field and returns False. An empty password is
  ''' accepted.
  ''' </summary>
  Private Function ValidateFormData() As Boolean
    ' ***********************************************************************************
    '   Description:  Return true is data is OK.
    ' ***********************************************************************************
    On Error Resume Next

    If Trim(RecordServer.Text) = "" Then
      MsgBox("The Server or Host name is required.", vbExclamation, "ElneTec")
      RecordServer.Focus()
      Return False
    End If

    If Trim(RecordDatabase.Text) = "" Then
      MsgBox("The Database Name is required.", vbExclamation, "ElneTec")
      RecordDatabase.Focus()
      Return False
    End If

    If CInt(CType(RecordAuthentication.SelectedItem, ListItemData)) = AuthenticationTypeSQL Then
      If Trim(RecordUser.Text) = "" Then
        MsgBox("The User Name is required for SQL Server authentication.", vbExclamation, "ElneTec")
        RecordUser.Focus()
        Return False
      End If

    End If
    Return True
  End Function

  Private Sub LocateDatabase_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
    If e.KeyCode = Windows.Forms.Keys.F1 Then
      OnlineHelp(Me, "LocateDatabase.htm")
    End If
  End Sub

  Private Sub LocateDatabase_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    ' ***********************************************************************************
    '   Description:  Initialize the form.
    ' ***********************************************************************************
    Dim connectString As String
    Dim substr As String
    Dim key As String
    Dim value As String
    Dim i As Integer

    Me.BackColor = Theme

    On Error Resume Next

    ' The Windows item is added and selected before the SQL item. Selecting it raises
    ' SelectedIndexChanged, so user and password start disabled.
    RecordAuthentication.Items.Add(New ListItemData("Microsoft Windows", AuthenticationTypeWindows))
    RecordAuthentication.SelectedIndex = 0
    RecordAuthentication.Items.Add(New ListItemData("SQL Server", AuthenticationTypeSQL))


    ' A Nothing setting is treated as an empty string.
    connectString = If(My.Settings.DBConnection, "")

    ' The loop runs once more than the ';' count. "Data Source=(local);Initial
    ' Catalog=exmAdmin;Integrated Security=true" gives three segments.
    For i = 1 To CountSubStr(connectString, ";") + 1
      substr = General.GetSubStr(connectString, ";", i)
      ' The value is the trimmed text after the first "=". A segment with no "=" gets "".
      value = If(InStr(substr, "=") > 0, Trim(Mid(substr, InStr(substr, "=") + 1)), "")
      ' The key is uppercased and its spaces are removed, so "User ID" and "userid" both match
      ' USERID.
      key = Replace(UCase(Trim(General.GetSubStr(substr, "=", 1))), " ", "")
      Select Case key
        Case "DATASOURCE"
          RecordServer.Text = value
        Case "INITIALCATALOG"
          RecordDatabase.Text = value
        Case "INTEGRATEDSECURITY"
          If UCase(value) = "TRUE" Then
            RecordAuthentication.SelectedIndex = RecordAuthentication.Items.IndexOf(AuthenticationTypeWindows)
          End If
        Case "USERID"
          ' A User ID or Password key switches the dialog to SQL Server authentication.
          RecordAuthentication.SelectedIndex = RecordAuthentication.Items.IndexOf(AuthenticationTypeSQL)
          RecordUser.Text = value
        Case "PASSWORD"
          RecordAuthentication.SelectedIndex = RecordAuthentication.Items.IndexOf(AuthenticationTypeSQL)
          RecordPassword.Text = value
          ' A password saved in quotes (one holding ; = ' " or edge spaces) is read back unquoted.
          Dim savedConnection As New System.Data.Common.DbConnectionStringBuilder()
          savedConnection.ConnectionString = connectString
          RecordPassword.Text = savedConnection("Password")
      End Select
    Next

  End Sub

  ''' <summary>
  ''' Each Enter handler selects the field's whole text, so typing replaces the old value.
  ''' </summary>
  Private Sub RecordDatabase_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles RecordDatabase.Enter
    RecordDatabase.SelectAll()
  End Sub

  Private Sub RecordPassword_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles RecordPassword.Enter
    RecordPassword.SelectAll()
  End Sub

  Private Sub RecordServer_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles RecordServer.Enter
    RecordServer.SelectAll()
  End Sub

  Private Sub RecordUser_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles RecordUser.Enter
    RecordUser.SelectAll()
  End Sub

  Private Sub RecordAuthentication_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RecordAuthentication.SelectedIndexChanged
    ' Windows authentication disables the user and password fields and their labels. Any other
    ' choice enables them.
    If CInt(CType(RecordAuthentication.SelectedItem, ListItemData)) = AuthenticationTypeWindows Then
      LabelUser.Enabled = False
      RecordUser.Enabled = False
      LabelPassword.Enabled = False
      RecordPassword.Enabled = False
    Else
      LabelUser.Enabled = True
      RecordUser.Enabled = True
      LabelPassword.Enabled = True
      RecordPassword.Enabled = True
    End If
  End Sub

  Private Sub ActOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ActOK.Click
    ' Returning leaves DialogResult unset, so the form stays open for correction.
    If ValidateFormData() = False Then
      Return
    End If

    ' Setting DialogResult on the modal form closes it, and ShowDialog in PromptUser returns.
    Me.DialogResult = Windows.Forms.DialogResult.OK
  End Sub
End Class
