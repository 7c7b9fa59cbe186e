' Shrinks every stored student photo to a fixed 120 by 100 JPEG, writing each one to a Photos
' folder beside the program and back to the student table. Clicking Resize runs GetStudentCount to
' size arr_students, then GetStudentID to fill it. Either step sets the array to Nothing on
' failure, so the click handler stops. For each ID, GetStudent_image loads the photo into
' picPhoto, ResizeImage swaps in the small bitmap, and UploadImage saves whatever picPhoto then
' holds. picPhoto is the shared hand-off between the three, so they must run in that order.
Imports System.Data.SqlClient
Imports System.IO
Imports System.Drawing.Drawing2D
Imports System.Text

Public Class frmResizeStudentPhotos
    Dim asciiChars As New ArrayList
    ''' <summary>
    ''' Set by GetStudentCount from the last row its count query returns, and used only to size
    ''' arr_students.
    ''' </summary>
    Dim StudentCount As Int16
    ''' <summary>
    ''' Holds the student IDs, sized by GetStudentCount and filled by GetStudentID; it is Nothing
    ''' after either of them fails, which is the stop signal checked in btnResize_Click.
    ''' </summary>
    Dim arr_students() As String
    ''' <summary>
    ''' Only UploadImage opens its own connection with this; the reads go through
    ''' General.CreateReader.
    ''' </summary>
    Private connectionString As String = My.Settings.DBConnection
    Private Sub GetStudentID()
        Dim strSQL As String
        Dim cmdToExecute As SqlCommand
        Dim drToReadFrom As SqlDataReader
        Dim intCount As Int16 = 0
        Dim strerror As String
        Try
            strSQL = "SELECT student_id FROM student"
            drToReadFrom = General.CreateReader(strSQL)
            While drToReadFrom.Read()
                ' Fills slots in reader order starting at index 0, so it relies on GetStudentCount
                ' having already sized the array.
                arr_students(intCount) = drToReadFrom.Item("student_id")
                intCount = intCount + 1
            End While
            drToReadFrom.Close()
            drToReadFrom = Nothing
        Catch ex As Exception
            strerror = ex.Message + vbCrLf + ex.StackTrace & vbCrLf & "Error"
            General.SendEmail(strerror)
            ' Erase leaves arr_students as Nothing, so btnResize_Click exits before looping over a
            ' partial list.
            Erase arr_students
            If Not drToReadFrom Is Nothing Then
                drToReadFrom.Close()
                drToReadFrom = Nothing
            End If
        End Try

    End Sub

    Private Function GetStudent_image(ByVal studentid As String) As Boolean
        Dim drToReadFrom As SqlDataReader
        Dim strSQL As String
        Dim img() As Byte
        Dim strerror As String
        Try
            strSQL = "SELECT image FROM student WHERE student_id=" & DBText(studentid)
            drToReadFrom = General.CreateReader(strSQL)
            ' If several rows matched, only the last row's image would be kept; a DBNull image
            ' leaves img as Nothing, and the method then returns False.
            While drToReadFrom.Read()
                img = IIf(drToReadFrom.Item("image") Is DBNull.Value, Nothing, drToReadFrom.Item("image"))
            End While
            drToReadFrom.Close()
            drToReadFrom = Nothing
            If Not img Is Nothing Then
                ' Here I passed only the DB data of the actual image, not the whole file).
                Dim mstream As New System.IO.MemoryStream(img)
                ' The stream is left open because an Image made by FromStream needs its stream for
                ' as long as the image lives.
                picPhoto.Image = System.Drawing.Image.FromStream(mstream)
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            strerror = ex.Message + vbCrLf + ex.StackTrace & vbCrLf & "Error"
            If Not drToReadFrom Is Nothing Then
                drToReadFrom.Close()
                drToReadFrom = Nothing
            End If
            ' Failures here are not mailed; they only cause this student to be skipped by the
            ' caller.
            Return False
        End Try
    End Function

    Private Sub GetStudentCount()
        Dim strSQL As String
        Dim cmdToExecute As SqlCommand
        Dim drToReadFrom As SqlDataReader
        Dim strerror As String
        Try
            strSQL = "SELECT count(*) totalstudent FROM student"
            drToReadFrom = General.CreateReader(strSQL)
            While drToReadFrom.Read()
                StudentCount = drToReadFrom.Item("totalstudent")
            End While
            drToReadFrom.Close()
            drToReadFrom = Nothing
            ' The bound is an upper index, so a count of 3 gives indices 0 to 3.
            ReDim arr_students(StudentCount)
        Catch ex As Exception
            strerror = ex.Message + vbCrLf + ex.StackTrace & vbCrLf & "Error"
            General.SendEmail(strerror)
            Erase arr_students
            If Not drToReadFrom Is Nothing Then
                drToReadFrom.Close()
                drToReadFrom = Nothing
            End If
        End Try

    End Sub

    Private Sub frmResizeStudentPhotos_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub
    Private Sub Decode()
        Dim resultString As New StringBuilder
        For Each n As Integer In asciiChars
            resultString.Append(ChrW(n))
        Next
    End Sub

    Private Sub btnResize_Click(sender As Object, e As EventArgs) Handles btnResize.Click
        GetStudentCount()
        If arr_students Is Nothing Then Exit Sub
        GetStudentID()
        If arr_students Is Nothing Then Exit Sub
        For Each item In arr_students
            If GetStudent_image(item) = True Then
                ResizeImage(item)
                UploadImage(item)
                ' ResizeImage has already disposed the full-size image, so this frees the 120x100
                ' bitmap before the next student's photo is loaded.
                Dim oldImage As Image = picPhoto.Image
                picPhoto.Image = Nothing
                oldImage.Dispose()
            End If
        Next

    End Sub

    Private Sub UploadImage(ByVal studentid As String)
        Dim con As SqlConnection
        Dim cmd As SqlCommand
        Try
            ' With no image in picPhoto nothing is written and no error is raised.
            If Not picPhoto.Image Is Nothing Then
                con = New SqlConnection(connectionString)
                'Covert the image to byte
                cmd = New SqlCommand("UPDATE Student SET Image=@image WHERE Student_id=@studentid", con)
                Dim photoStream As New MemoryStream
                ' This stores the 120x100 copy ResizeImage left in picPhoto, as JPEG.
                picPhoto.Image.Save(photoStream, System.Drawing.Imaging.ImageFormat.Jpeg)
                Dim photo() As Byte = photoStream.ToArray()
                'holds our photo that will be stored in the db
                cmd.Parameters.Add(New SqlParameter("@Image", SqlDbType.VarBinary)).Value = photo
                cmd.Parameters.AddWithValue("@studentid", studentid)

                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
                con.Dispose()
            End If
        Catch ex As Exception
            Dim strerror As String
            strerror = ex.Message + vbCrLf + ex.StackTrace & vbCrLf & "Error"
            General.SendEmail(strerror)
        Finally
            ' Also runs on success; disposing again after the explicit Dispose above has no
            ' further effect.
            If Not con Is Nothing Then con.Dispose()
        End Try
    End Sub

    Private Sub ResizeImage(ByVal studentid)
        Dim FullsizeImage As Image = picPhoto.Image
        Dim newWidth As Integer = 120
        Dim newHeight As Integer = 100
        ' The target size is fixed and the aspect ratio is not kept: a 600x400 photo is scaled by
        ' 0.2 across and 0.25 down to fill 120x100.
        Dim NewImage As New Bitmap(newWidth, newHeight)
        Dim g As Graphics = Graphics.FromImage(NewImage)
        g.InterpolationMode = InterpolationMode.Default
        g.DrawImage(FullsizeImage, 0, 0, NewImage.Width, NewImage.Height)
        g.Dispose()
        Dim imagefilename As String
        imagefilename = studentid & ".jpg"
        Dim photodir As String = Application.StartupPath & "\Photos"
        If Not System.IO.Directory.Exists(photodir) Then
            System.IO.Directory.CreateDirectory(photodir)
        End If
        ' The file is named by student ID, so a rerun overwrites that student's earlier file.
        NewImage.Save(photodir & "\" & imagefilename, System.Drawing.Imaging.ImageFormat.Jpeg)
        ' UploadImage reads this replacement from picPhoto; the full-size original is disposed
        ' only after picPhoto no longer refers to it.
        picPhoto.Image = NewImage
        FullsizeImage.Dispose()
    End Sub
End Class
