Option Strict Off
Option Explicit On

Imports System.Data.SqlClient
Imports General

Public Class frmCalculateNoOnRoll

    Dim el As New ErrorLogger

    ''' <summary>
    ''' Counts the students whose Class equals the selected ClassID and writes that count to
    ''' Class.no_on_roll. A failed count raises an error, and nothing is saved.
    ''' </summary>
    Private Sub UpdateNumberOnRoll()

        Dim SQLstring As String
        Dim Reader As SqlDataReader

        Dim numberonroll As Integer

        Dim Result As Boolean
        ' The count, the update and the lines after them are covered by this handler.
        On Error GoTo Err_Renamed
        numberonroll = GetNumberOnRoll(CType(General.DBCombo(cboSelectClass), Integer))

        '\/ Make Update Select command \/ 

        SQLstring = "UPDATE Class SET" & _
                    " no_on_roll =" & General.DBNum(numberonroll) & _
                    " WHERE ClassID=" & DBCombo(cboSelectClass)

        'updates Records of Database with the New Values
        General.ExecuteSQL(SQLstring)
        MsgBox("Adjustment Successful", MsgBoxStyle.Information, "ElneTec")
        Me.Cursor = System.Windows.Forms.Cursors.Default

        Exit Sub
Err_Renamed:
        Me.Cursor = System.Windows.Forms.Cursors.Default
        GeneralError("AddStudent.UpdateStudentNo", Err.GetException)
    End Sub

    'Return the classes in the selected semester 
    Private Sub GetClass()

        Dim SQLstring As String
        Dim Reader As SqlDataReader

        ' Classes 233 and 234, and any class whose ISSHOW is not 'Yes', are left out of the list.
        ' Items are appended without clearing, and this runs only from Load.
        SQLstring = "SELECT classID, CLASSNAME FROM CLASS WHERE (Classid <> 233 AND ClassID <> 234) AND ISSHOW='Yes' " & _
                                                    "ORDER BY CLASSNAME"

        Reader = General.CreateReader(SQLstring)
        While Reader.Read()

            cboSelectClass.Items.Add(New ListItemData(CType(Reader!classname, String), CType(Reader!classID, Integer)))

        End While
        Reader.Close()

        Reader = Nothing
    End Sub

    'Calculate Student No on Roll in Class
    Private Function GetNumberOnRoll(ByVal ClassID As Integer) As Integer

        Dim SQLstring As String
        Dim Reader As SqlDataReader
        ' The count is held in a Short, so a count above 32767 overflows into the Catch and the
        ' error is passed on to the caller.
        Dim numberonrollability As Short

        Try


            SQLstring = "SELECT Count(*) As NumberOnRoll FROM Student WHERE Class=" & DBNum(ClassID)

            Reader = General.CreateReader(SQLstring)
            While Reader.Read()

                numberonrollability = General.DBGetInteger(Reader.Item("NumberOnRoll"))

            End While

            Reader.Close()

            Reader = Nothing

            Return numberonrollability

        Catch ex As Exception

            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")

            If Not Reader Is Nothing Then

                Reader.Close()
                Reader = Nothing

            End If

            Dim err As String = ex.Message + Environment.NewLine + ex.StackTrace
            err += Environment.NewLine + "Error"

            General.SendEmail(err)

            ' The error is passed on so that no count is saved.
            Throw

        End Try

    End Function

    Private Sub btnAdjust_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnAdjust.Click

        UpdateNumberOnRoll()

    End Sub

    Private Sub frmCalculateNoOnRoll_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        GetClass()
    End Sub
End Class
