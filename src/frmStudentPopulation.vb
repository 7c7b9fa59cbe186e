' Shows each class's roll count in a grid, and the total across classes on a button, when the form
' loads. Print opens the shared report viewer tagged "Class". Both loaders read through
' CreateReader. On failure they log the error, email its message and stack trace, and close the
' reader if one was opened.
Imports System.Data.SqlClient
Imports System.Drawing.Printing

Public Class frmStudentPopulation
    Dim el As New ErrorLogger
    Private MyDataGridViewPrinter As DataGridViewPrinter
    ''' <summary>
    ''' A form-level running number for the grid rows, starting at 1.
    ''' </summary>
    Dim Counter As Short = 1

    Private Sub frmPopulation_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.elnetec
        Me.BackColor = Theme
        GetNumberOnRoll()
        GetTotalStudent()
    End Sub

    Private Sub GetNumberOnRoll()
        Dim dr As SqlDataReader
        Try
            Dim sql As String
            ' No ISSHOW filter is applied, so every class is listed, including those the
            ' class-list form hides.
            sql = "SELECT isshow,Classname,no_on_roll FROM Class"
            dr = CreateReader(sql)
            While dr.Read = True
                Dim row As New DataGridViewRow
                row.CreateCells(dvgPoplutaion)
                With row
                    ' Cells are filled by position: 0 is the running number, 1 the class name and
                    ' 2 the roll count.
                    .Cells(0).Value = Counter
                    .Cells(1).Value = DBGetText(dr("Classname"))
                    .Cells(2).Value = DBGetDecimal(dr("no_on_roll"))

                End With
                dvgPoplutaion.Rows.Add(row)
                Counter += 1
            End While

            Me.Cursor = Cursors.Default
            dr.Close()
            dr = Nothing
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim body As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(body)
            ' dr is still Nothing here if CreateReader threw before returning a reader.
            If dr IsNot Nothing Then
                dr.Close()
                dr = Nothing
            End If

            Exit Sub
        End Try

    End Sub

    Private Sub GetTotalStudent()
        Dim dr As SqlDataReader
        Try
            Dim sql As String
            sql = "SELECT SUM(no_on_roll) AS TotalPopulation FROM Class"
            dr = CreateReader(sql)

            While dr.Read = True

                ' SUM returns exactly one row, so this runs once; its value is NULL when the table
                ' is empty or every no_on_roll is NULL.
                btnTotalPopulation.Text = DBGetInteger(dr("TotalPopulation"))

            End While

            Me.Cursor = Cursors.Default
            dr.Close()
            dr = Nothing
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim body As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(body)
            If dr IsNot Nothing Then
                dr.Close()
                dr = Nothing
            End If

            Exit Sub
        End Try

    End Sub

    Private Sub btnPrint_Click(sender As Object, e As EventArgs) Handles btnPrint.Click
        With ReportBuiltinViewer
            ' Tag is set before Show, so it is already in place when the viewer is displayed.
            .Tag = "Class"
            .Show()
        End With


    End Sub


End Class
