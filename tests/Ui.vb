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
            If Not done.Wait(TimeSpan.FromMinutes(1)) Then
                Throw New TimeoutException("The form did not come back; open: " & String.Join(", ", Application.OpenForms.Cast(Of Form)().Select(Function(f) f.Name & If(f.Visible, " visible", "") & If(f.Enabled, "", " disabled") & If(f.Modal, " modal", ""))) & "; messages: " & String.Join(" | ", Messages))
            End If
        End Using
        If failure IsNot Nothing Then ExceptionDispatchInfo.Capture(failure).Throw()
    End Sub

    ''' <summary>Clicks a control through its own OnClick, as a user's click does.</summary>
    Public Sub Click(ByVal target As Control)
        Raise(target, "OnClick", EventArgs.Empty)
    End Sub

    ''' <summary>Presses a key on a control through its own OnKeyDown and OnKeyUp.</summary>
    Public Sub Key(ByVal target As Control, ByVal keyData As Keys)
        Raise(target, "OnKeyDown", New KeyEventArgs(keyData))
        Raise(target, "OnKeyUp", New KeyEventArgs(keyData))
    End Sub

    ''' <summary>Presses a mouse button on a control through its own OnMouseDown.</summary>
    Public Sub Mouse(ByVal target As Control, ByVal button As MouseButtons)
        Raise(target, "OnMouseDown", New MouseEventArgs(button, 1, 5, 5, 0))
    End Sub

    ''' <summary>Raises a control's event through its own On... method, e.g. OnColumnClick. With pump
    ''' False no message is pumped after it, as a user's click returns straight to the dialog's loop.</summary>
    Public Sub Raise(ByVal target As Control, ByVal method As String, ByVal args As EventArgs, Optional ByVal pump As Boolean = True)
        target.GetType().GetMethod(method, BindingFlags.Instance Or BindingFlags.NonPublic, Nothing, {args.GetType()}, Nothing).Invoke(target, {args})
        If pump Then Application.DoEvents()
    End Sub

    Private Sub Loop_()
        Dim watch As New System.Windows.Forms.Timer With {.Interval = 50}
        AddHandler watch.Tick, AddressOf AnswerModal
        watch.Start()
        Do
            Dim item As Action = Nothing
            If work.TryTake(item, 20) Then item()
            Application.DoEvents()
            ' A program's own message loop tells the application when it goes idle.
            If work.Count = 0 Then Application.RaiseIdle(EventArgs.Empty)
        Loop
    End Sub

    Private Sub AnswerModal(ByVal sender As Object, ByVal e As EventArgs)
        Dim forms = Application.OpenForms.Cast(Of Form)().ToList()
        ' A box shown from a dialog's Load is answered first: the dialog gets its action once it shows.
        Dim boxOpen = forms.Any(Function(f) f.Visible AndAlso IsBox(f))
        For Each open As Form In forms
            If Not open.Modal OrElse Not open.Visible OrElse handled.Contains(open) OrElse (boxOpen AndAlso Not IsBox(open)) Then Continue For
            handled.Add(open)
            ' A form the program shows again (its default instance) is answered again.
            AddHandler open.VisibleChanged, AddressOf Forget
            If IsBox(open) Then
                Messages.Add(open.Text & ": " & MessageText(open))
                open.DialogResult = If(Answers.Count > 0, Answers.Dequeue(), DialogResult.OK)
            ElseIf Dialogs.Count > 0 Then
                ' The action runs from the dialog's own message loop, not inside this tick: Mono's
                ' timer does not tick again until its tick returns, and an action may open more boxes.
                Dim action = Dialogs.Dequeue()
                Dim dialog = open
                open.BeginInvoke(New MethodInvoker(Sub()
                                                       Try
                                                           action(dialog)
                                                       Catch ex As Exception
                                                           Messages.Add("dialog " & dialog.Name & " failed: " & ex.Message)
                                                           dialog.DialogResult = DialogResult.Cancel
                                                       End Try
                                                   End Sub))
            Else
                Messages.Add("unexpected dialog " & open.Name)
                open.DialogResult = DialogResult.Cancel
            End If
        Next
    End Sub

    Private Function IsBox(ByVal open As Form) As Boolean
        Return open.GetType().Name.Contains("MessageBox")
    End Function

    Private Sub Forget(ByVal sender As Object, ByVal e As EventArgs)
        Dim shown = CType(sender, Form)
        If shown.Visible Then Return
        handled.Remove(shown)
        RemoveHandler shown.VisibleChanged, AddressOf Forget
    End Sub

    Private Function MessageText(ByVal box As Form) As String
        For Each field As FieldInfo In box.GetType().GetFields(BindingFlags.Instance Or BindingFlags.NonPublic)
            If field.FieldType Is GetType(String) AndAlso field.Name.ToLower().Contains("text") Then Return CStr(field.GetValue(box))
        Next
        Return ""
    End Function
End Module
