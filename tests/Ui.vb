Imports System.Collections.Concurrent
Imports System.Reflection
Imports System.Runtime.ExceptionServices
Imports System.Threading

''' <summary>
''' Runs the program's forms on one thread, as the program itself does (its default form
''' instances belong to the thread that makes them), and answers the modal boxes it shows:
''' every message box is written to Messages and answered from Answers (OK when none is queued);
''' any other modal form is handed to the next action in Dialogs.
''' </summary>
Public Module Ui
    Public ReadOnly Messages As New List(Of String)
    Public ReadOnly Answers As New Queue(Of DialogResult)
    Public ReadOnly Dialogs As New Queue(Of Action(Of Form))

    Private ReadOnly work As New BlockingCollection(Of Action)
    Private uiThread As Thread
    Private ReadOnly handled As New HashSet(Of Form)

    Public Sub Run(ByVal action As Action)
        If uiThread Is Nothing Then
            uiThread = New Thread(AddressOf Loop_) With {.IsBackground = True}
            uiThread.SetApartmentState(ApartmentState.STA)
            uiThread.Start()
        End If
        Dim failure As Exception = Nothing
        Using done As New ManualResetEventSlim
            work.Add(Sub()
                         Try
                             action()
                         Catch ex As Exception
                             failure = ex
                         Finally
                             done.Set()
                         End Try
                     End Sub)
            If Not done.Wait(TimeSpan.FromMinutes(3)) Then Throw New TimeoutException("The form did not come back")
        End Using
        If failure IsNot Nothing Then ExceptionDispatchInfo.Capture(failure).Throw()
    End Sub

    ''' <summary>Clicks a control through its own OnClick, as a user's click does.</summary>
    Public Sub Click(ByVal target As Control)
        target.GetType().GetMethod("OnClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(target, New Object() {EventArgs.Empty})
        Application.DoEvents()
    End Sub

    ''' <summary>Presses a key on a control through its own OnKeyDown.</summary>
    Public Sub Key(ByVal target As Control, ByVal keyData As Keys)
        target.GetType().GetMethod("OnKeyDown", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(target, New Object() {New KeyEventArgs(keyData)})
        Application.DoEvents()
    End Sub

    Private Sub Loop_()
        Dim watch As New System.Windows.Forms.Timer With {.Interval = 50}
        AddHandler watch.Tick, AddressOf AnswerModal
        watch.Start()
        Do
            Dim item As Action = Nothing
            If work.TryTake(item, 20) Then item()
            Application.DoEvents()
        Loop
    End Sub

    Private Sub AnswerModal(ByVal sender As Object, ByVal e As EventArgs)
        ' The program hides its forms and shows them again, so a hidden form is answered afresh.
        handled.RemoveWhere(Function(f) Not f.Visible)
        For Each open As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If Not open.Modal OrElse Not open.Visible OrElse handled.Contains(open) Then Continue For
            handled.Add(open)
            If open.GetType().Name.Contains("MessageBox") Then
                Messages.Add(open.Text & ": " & MessageText(open))
                open.DialogResult = If(Answers.Count > 0, Answers.Dequeue(), DialogResult.OK)
            ElseIf Dialogs.Count > 0 Then
                Dialogs.Dequeue()(open)
            Else
                Messages.Add("unexpected dialog " & open.Name)
                open.DialogResult = DialogResult.Cancel
            End If
        Next
    End Sub

    Private Function MessageText(ByVal box As Form) As String
        For Each field As FieldInfo In box.GetType().GetFields(BindingFlags.Instance Or BindingFlags.NonPublic)
            If field.FieldType Is GetType(String) AndAlso field.Name.ToLower().Contains("text") Then Return CStr(field.GetValue(box))
        Next
        Return ""
    End Function
End Module
