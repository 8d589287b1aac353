''' <summary>
''' Shows a PIN prompt for whichever protected feature the shared `password` value selects. Each
''' time the form becomes visible, it calls loadone and then reads the matching PIN field from
''' pinSetup0. It hides itself at once when that PIN is blank or zero, when `password` is out of
''' range, or when pinUnlocked is 1. Typing the matching PIN hides the form and leaves `password`
''' unchanged, while a wrong PIN or Exit resets it to 0. The on-screen key labels, backspace and
''' clear edit the text box at the caret, so `password` must be set before the form is shown.
''' </summary>
Public Class PasswordForm
    ''' <summary>
    ''' Holds the trimmed PIN chosen in VisibleChanged, where "0" means no PIN is needed, and it is
    ''' compared as text rather than as a number.
    ''' </summary>
    Dim pin As String
    'Set the password protection for this program(set via SETUP FORM)
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        PasswordBox.Select()
        ' Both sides are trimmed, so a stored " 1234 " matches a typed "1234 ".
        If Trim(PasswordBox.Text) = pin Then
            ' Setting pinUnlocked to 1 makes later showings hide at once, and only PIN 12 ever
            ' shows this checkbox.
            If unlockck.Checked = True Then pinUnlocked = 1
            Me.Hide()
            Exit Sub
        End If
        ' On a mismatch the feature selector is cleared and the unlock flag and checkbox are
        ' reset.
        password = 0
        Me.Hide()
        pinUnlocked = 0
        unlockck.Checked = False

    End Sub
    Private Sub Exit_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Exit_Button.Click

        PasswordBox.Focus()
        password = 0
        unlockck.Checked = False
        Me.Hide()
        Exit Sub
    End Sub

    Private Sub PasswordBox_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles PasswordBox.KeyUp
        If e.KeyCode = Keys.Enter Then e.SuppressKeyPress = True : OK_Button_Click(OK_Button, Nothing)
        ' Enter and Escape reuse the button handlers, and the arrow keys move focus through the
        ' tab order, wrapping at either end.
        If e.KeyCode = Keys.Escape Then Exit_Button_Click(Exit_Button, Nothing)
        If e.KeyData = Keys.Down Then SelectNextControl(sender, True, True, True, True) : e.SuppressKeyPress = True
        If e.KeyData = Keys.Up Then SelectNextControl(sender, False, True, True, True) : e.SuppressKeyPress = True
    End Sub
    Private Sub PasswordForm_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        PasswordBox.Select()
        ' Hiding here does not stop the handler, so the PIN is still loaded and the box still
        ' cleared.
        If pinUnlocked = 1 Then Me.Hide()
        loadone("invSetup" & computer & ".fil", 0, 1, 7, compsetupln)
        unlockck.Visible = False
        PasswordBox.Select()
        ' Val of a blank or non-numeric PIN is 0, so "abc" becomes "0", while "0012" gives 12 and
        ' stays as typed.
        Select Case password
            Case 1
                pin = Trim(pinSetup0.pinMaster0)
                If Val(pin) = 0 Then pin = "0"
            Case 2
                pin = Trim(pinSetup0.pinBackup0)
                If Val(pin) = 0 Then pin = "0"
            Case 3
                pin = Trim(pinSetup0.pinUNins0)
                If Val(pin) = 0 Then pin = "0"
            Case 4
                pin = Trim(pinSetup0.pinPhone0)
                If Val(pin) = 0 Then pin = "0"
            Case 5
                pin = Trim(pinSetup0.pinDiary0)
                If Val(pin) = 0 Then pin = "0"

            Case 6
                pin = Trim(pinSetup0.pinPrice0)
                If Val(pin) = 0 Then pin = "0"
            Case 7
                pin = Trim(pinSetup0.pinOrder0)
                If Val(pin) = 0 Then pin = "0"
            Case 8
                pin = Trim(pinSetup0.pinCredit0)
                If Val(pin) = 0 Then pin = "0"
            Case 9
                pin = Trim(pinSetup0.pinPoint0)
                If Val(pin) = 0 Then pin = "0"
            Case 10
                pin = Trim(pinSetup0.pinLedger0)
                If Val(pin) = 0 Then pin = "0"
            Case 11
                pin = Trim(pinSetup0.pinInvoice0)
                If Val(pin) = 0 Then pin = "0"
            Case 12
                pin = Trim(pinSetup0.pinChange0)
                ' The unlock option appears only when PIN 12 is really set.
                If Val(pin) = 0 Then pin = "0" Else unlockck.Visible = True
            Case 13
                pin = Trim(pinSetup0.pinRemote0)
                If Val(pin) = 0 Then pin = "0"

            Case Else
                ' Unknown selectors reset `password` to 0 and hide, leaving pin from the last
                ' showing.
                password = 0
                Me.Hide()
        End Select
        If pin = "0" Then Me.Hide()

        ' The box is cleared on every show and hide, because both fire VisibleChanged.
        PasswordBox.Text = ""
    End Sub
    Private Sub unlockck_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles unlockck.CheckedChanged
        PasswordBox.Select()
    End Sub

    Private Sub Panel1_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel1.MouseEnter
        PasswordBox.Select()
    End Sub

    Private Sub PasswordForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        PasswordBox.Select()
    End Sub
    Private Sub uKeys_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ukey9.MouseUp, ukey8.MouseUp, ukey7.MouseUp, ukey6.MouseUp, ukey5.MouseUp, ukey4.MouseUp, ukey3.MouseUp, ukey2.MouseUp, ukey1.MouseUp, ukey0.MouseUp, Label2.MouseUp, ClearKey.MouseUp, backkey.MouseUp
        ' Clears the highlight set on MouseDown, including for backspace and clear.
        sender.BackColor = Color.Transparent
    End Sub


    Private Sub ukeys_Mousedown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ukey9.MouseDown, ukey8.MouseDown, ukey7.MouseDown, ukey6.MouseDown, ukey5.MouseDown, ukey4.MouseDown, ukey3.MouseDown, ukey2.MouseDown, ukey1.MouseDown, ukey0.MouseDown, Label2.MouseDown
        Dim place As Integer
        sender.BackColor = Color.LightGoldenrodYellow
        place = PasswordBox.SelectionStart

        'delete selection(if any)
        If PasswordBox.SelectedText.Length > 0 Then PasswordBox.Text = PasswordBox.Text.Remove(PasswordBox.SelectionStart, PasswordBox.SelectedText.Length)
        'add character
        PasswordBox.Text = edittext(PasswordBox.Text, sender.text, place, PasswordBox.Text.Length)
        PasswordBox.Select()
        ' Setting Text moves the caret, so it is put back at the position saved before editing.
        PasswordBox.SelectionStart = place
        Exit Sub
    End Sub

    Private Sub backkey_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles backkey.MouseDown
        backkey.BackColor = Color.LightGoldenrodYellow
        'drop selection(if any) and move to the end
        If PasswordBox.SelectedText.Length > 0 Then PasswordBox.Select(PasswordBox.Text.Length, 0)
        'get start & end lengths
        Dim s1 As String = ""
        Dim s2 As String = ""
        Dim sl As Integer = PasswordBox.SelectionStart
        ' SelectionStart is 0-based while Mid is 1-based, so the two pieces skip the character
        ' before the caret. For "1234" with the caret at 2, s1 is "1" and s2 is "34", giving "134"
        ' with the caret at 1. A caret at 0 deletes nothing.
        If sl < 1 Then Exit Sub
        s1 = Mid(PasswordBox.Text, 1, sl - 1)
        If sl < PasswordBox.Text.Length Then s2 = Mid(PasswordBox.Text, sl + 1, PasswordBox.Text.Length - sl)
        PasswordBox.Text = s1 & s2

        sl = sl - 1
        PasswordBox.Select()
        PasswordBox.SelectionStart = sl

        Exit Sub
    End Sub


    Private Sub ClearKey_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ClearKey.MouseDown
        ClearKey.BackColor = Color.LightGoldenrodYellow
        ' Empties the whole entry regardless of caret or selection.
        PasswordBox.Text = ""
        PasswordBox.Select()

    End Sub
End Class
