Imports System.Collections.Concurrent
Imports System.Reflection
Imports System.Threading

''' <summary>
''' Runs the tests' steps on one UI thread, as the program runs on one, and answers its modal
''' dialogs as a user would: a queued answer for the next matching dialog, else a message box gets
''' its default button. Every message box text is kept in Messages.
''' </summary>
Public Module Ui

    Public ReadOnly Messages As New List(Of String)
    Private ReadOnly work As New BlockingCollection(Of Action)
    Private ReadOnly answers As New List(Of Func(Of Form, Boolean))
    Private ReadOnly pending As New HashSet(Of Form)
    Private uiThread As Thread

    ''' <summary>Runs the steps on the UI thread and waits for them.</summary>
    Public Sub Run(ByVal steps As Action)
        If uiThread Is Nothing Then
            uiThread = New Thread(AddressOf UiLoop) With {.IsBackground = True}
            uiThread.SetApartmentState(ApartmentState.STA)
            uiThread.Start()
        End If
        Dim failure As Exception = Nothing
        Dim done As New ManualResetEventSlim
        work.Add(Sub()
                     Try
                         ' Each test starts with no answers left over and no messages seen.
                         answers.Clear()
                         Messages.Clear()
                         steps()
                     Catch ex As Exception
                         failure = ex
                     End Try
                     done.Set()
                 End Sub)
        If Not done.Wait(TimeSpan.FromMinutes(3)) Then
            Throw New TimeoutException("The UI did not come back; messages: " & String.Join(" | ", Messages))
        End If
        If failure IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(failure).Throw()
    End Sub

    Private Sub UiLoop()
        Dim timer As New System.Windows.Forms.Timer With {.Interval = 50}
        AddHandler timer.Tick, AddressOf Tick
        timer.Start()
        For Each steps In work.GetConsumingEnumerable()
            steps()
        Next
    End Sub

    ''' <summary>The next modal dialog that <paramref name="handle"/> accepts (returns True) is its to answer.</summary>
    Public Sub OnDialog(ByVal handle As Func(Of Form, Boolean))
        answers.Add(handle)
    End Sub

    ''' <summary>Answers the next file dialog of <paramref name="dialog"/> with this file. Mono's dialog draws the
    ''' folder's pictures on a thread, started once the folder is listed, that waits for the screen while it holds a
    ''' lock that closing the dialog takes, and that fails when it reaches the screen after the dialog closed; so the
    ''' file is opened once the folder is listed and that thread is stopped under its lock and given time to draw the
    ''' picture it was on, and only while this thread holds the lock.</summary>
    Public Sub PickFile(ByVal dialog As FileDialog, ByVal file As String)
        Dim field = Function(type As Type, owner As Object, name As String) type.GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(owner)
        Dim view As Control = field(GetType(FileDialog), dialog, "mwfFileView")
        Dim stopped As Object = Nothing
        Dim open As Action = Nothing
        open = Sub()
                   Dim creator As Object = field(view.GetType(), view, "thumbCreator")
                   Dim gate As Object = If(creator Is Nothing, Nothing, field(creator.GetType(), creator, "lockobject"))
                   If gate Is Nothing OrElse Not Monitor.TryEnter(gate) Then view.BeginInvoke(open) : Return
                   Dim stopping = creator IsNot stopped
                   Try
                       If stopping Then
                           creator.GetType().GetMethod("Stop").Invoke(creator, Nothing)
                           stopped = creator
                       Else
                           DirectCast(field(GetType(FileDialog), dialog, "fileNameComboBox"), ComboBox).Text = file
                           DirectCast(field(GetType(FileDialog), dialog, "openSaveButton"), Button).PerformClick()
                       End If
                   Finally
                       Monitor.Exit(gate)
                   End Try
                   If stopping Then Thread.Sleep(100) : view.BeginInvoke(open)
               End Sub
        OnDialog(Function(f)
                     If f IsNot field(GetType(FileDialog), dialog, "form") Then Return False
                     f.BeginInvoke(open)
                     Return True
                 End Function)
    End Sub

    ''' <summary>A control's click (or the event named) as the code raises it, for a hidden control, one that acts on Click alone, or a grid cell.</summary>
    Public Sub ClickOn(ByVal c As Control, Optional ByVal method As String = "OnClick", Optional ByVal e As EventArgs = Nothing)
        c.GetType().GetMethod(method, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, New Object() {If(e, EventArgs.Empty)})
    End Sub

    Public Sub Pick(ByVal box As ComboBox, ByVal text As String)
        box.SelectedIndex = box.FindStringExact(text)
    End Sub

    ''' <summary>The rows of the report the viewer shows.</summary>
    Public Function ReportRows() As List(Of DataRow)
        Return CType(elneTec.My.MyProject.Forms.ReportBuiltinViewer.ReportContent.LocalReport.DataSources(0).Value, DataTable).Rows.Cast(Of DataRow).ToList
    End Function

    ''' <summary>The next message box is answered with this button.</summary>
    Public Sub Answer(ByVal button As DialogResult)
        OnDialog(Function(f)
                     Dim choice As Button = If(IsMessageBox(f), Buttons(f).FirstOrDefault(Function(b) b IsNot Nothing AndAlso b.Text = button.ToString()), Nothing)
                     If choice Is Nothing Then Return False
                     Close(f, choice)
                     Return True
                 End Function)
    End Sub

    ''' <summary>The next modal form of type T is filled in and confirmed by <paramref name="fill"/>.</summary>
    Public Sub OnForm(Of T As Form)(ByVal fill As Action(Of T))
        OnDialog(Function(f)
                     If Not TypeOf f Is T Then Return False
                     pending.Add(f)
                     f.BeginInvoke(Sub()
                                       pending.Remove(f)
                                       fill(DirectCast(f, T))
                                   End Sub)
                     Return True
                 End Function)
    End Sub

    ''' <summary>Lets the program handle what is queued for it (loads, timers, invoked clicks).</summary>
    Public Sub Pump(Optional ByVal milliseconds As Integer = 200)
        Dim until As Date = Now.AddMilliseconds(milliseconds)
        Do
            Application.DoEvents()
            Thread.Sleep(10)
        Loop While Now < until
    End Sub

    ''' <summary>Clicks a button, menu or toolbar item as a user can: only when it is shown and enabled.</summary>
    Public Sub Click(ByVal item As Object)
        Assert.True(item.Visible AndAlso item.Enabled, "not shown and enabled: " & CStr(item.Name))
        item.PerformClick()
    End Sub

    Public Function IsMessageBox(ByVal f As Form) As Boolean
        Return f.GetType().Name = "MessageBoxForm"
    End Function

    Public Function MessageText(ByVal f As Form) As String
        Return CStr(f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f))
    End Function

    ''' <summary>Answers a message box by clicking its button (Mono's buttons are known by their text).</summary>
    Private Sub Close(ByVal f As Form, ByVal choice As Button)
        Messages.Add(MessageText(f))
        pending.Add(f)
        choice.PerformClick()
    End Sub

    Private Function Buttons(ByVal f As Form) As Button()
        Return DirectCast(f.GetType().GetField("buttons", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f), Button())
    End Function

    Private Sub Tick(ByVal sender As Object, ByVal e As EventArgs)
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If Not f.Visible OrElse Not f.Modal OrElse pending.Contains(f) Then Continue For
            Dim handler = answers.FirstOrDefault(Function(a) a(f))
            If handler IsNot Nothing Then
                answers.Remove(handler)
            ElseIf IsMessageBox(f) Then
                Close(f, Buttons(f)(0))
            End If
        Next
    End Sub

End Module
