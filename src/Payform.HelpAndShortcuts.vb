' Handles the payment form's mouse, keyboard and focus events: form-wide Escape and F1 shortcuts,
' hover help read from control Tag values, and keyboard editing of the day and cheque boxes.
' Clicking banklist writes a two-character bank number into bankbox. The cheque box then uses that
' number to index bank0 when it derives the same and next cheque numbers. Those cheque shortcuts
' share chknum, which is reloaded only while catnum is below 101. Entering the name or description
' box hides banklist and starts live spell checking through setupform.
Partial Public Class Payform
    Inherits System.Windows.Forms.Form

    Private Sub banklist_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles banklist.MouseClick
        ' Only acts while mainpanel is enabled, and keeps the first two characters of the focused
        ' item's text as the bank number.
        If mainpanel.Enabled = True Then bankbox.Text = Mid(banklist.FocusedItem.Text, 1, 2)
    End Sub

    Private Sub inputform_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Escape behaves like the exit button and F1 like the help button, and SuppressKeyPress
        ' keeps the key from reaching the focused control.
        If e.KeyData = Keys.Escape Then texitbut_Click(0, e) : e.SuppressKeyPress = True
        If e.KeyData = Keys.F1 Then helpBut_Click(0, e) : e.SuppressKeyPress = True : Exit Sub
    End Sub

    Private Sub Tminbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tminbut.Click
        Me.WindowState = FormWindowState.Minimized
    End Sub

    Private Sub tmaxbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Toggles the size: a form taller than 698 and wider than 630 shrinks to 200 by 200, and
        ' any other size is set to 708 by 638.
        If Me.Height > 698 And Me.Width > 630 Then
            Me.Height = 200
            Me.Width = 200
        Else
            Me.Height = 708
            Me.Width = 638
        End If
    End Sub
    Private Sub banklist_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles banklist.Leave
        ' Leaving the list sends focus back to bankbox.
        bankbox.Focus()

    End Sub

    Private Sub cqhbox_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles cqhbox.MouseEnter
        ' chknum is refreshed here on hover and by the N and S keys, only while catnum is below
        ' 101. Otherwise they use whatever value it last held.
        If catnum < 101 Then chknum = Str(Val(bank0(Val(bankbox.Text)).banklastchq0))
        ' S shows chknum unchanged and N shows one more, so a last cheque of 120 displays S = 120
        ' and N = 121.
        helpbox.Text = "" & vbCr & "Blank - Cash" & vbCr & "S - Same = " & Val(chknum) & vbCr _
            & "N - Next = " & Str(Val(chknum) + 1) & vbCr & "[+] = Plus 1 " & vbCr & "[-] = Less 1 " & vbCr & "C - Creit Card" _
            & vbCr & "E - Eftpos     " & vbCr & "D - Direct Deposit"
    End Sub

    Private Sub exitinbut_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles okbut.Leave, multbut.MouseLeave, catbut.MouseLeave, exitinbut.MouseLeave, exitinbut.Leave, okbut.MouseLeave

    End Sub

    Private Sub exitinbut_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TillBut.MouseEnter, okbut.MouseEnter, multbut.MouseEnter, catbut.MouseEnter, exitinbut.MouseEnter, texitbut.MouseEnter, Tminbut.MouseEnter, helpBut.MouseEnter, dateMupbut.MouseEnter, dateMdnbut.MouseEnter, datelabel.MouseEnter, accrualLabel.MouseEnter
        ' Each listed control keeps its hover hint in Tag, and sender is late-bound here.
        HelpLabel.Text = sender.tag
    End Sub


    Private Sub catnumlabel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles catnumlabel.Click, catnamelabel.Click
        catbut_Click(sender, e)
    End Sub

    Private Sub helpBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles helpBut.Click
        loadhelp("posivpay.htm")
    End Sub

    Private Sub daybox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles daybox.KeyDown
        banklist.Visible = False
        If e.KeyData = Keys.Return Or e.KeyData = Keys.Down Then Me.SelectNextControl(sender, True, True, True, True) : e.SuppressKeyPress = True
        If e.KeyData = Keys.Up Then Me.SelectNextControl(sender, False, True, True, True) : e.SuppressKeyPress = True
        ' Minus lowers the day by one but stops at 1 with a beep, so 5 becomes 4.
        If e.KeyCode = Keys.Subtract Or e.KeyCode = Keys.OemMinus Then e.SuppressKeyPress = True : If Val(daybox.Text) = 1 Then Beep() : Exit Sub Else daybox.Text = Trim(Str(Val(daybox.Text) - 1))
        ' Plus raises the day by one but stops at 31 with a beep.
        If e.KeyCode = Keys.Add Or e.KeyCode = Keys.Oemplus Then e.SuppressKeyPress = True : If Val(daybox.Text) = 31 Then Beep() : Exit Sub Else daybox.Text = Trim(Str(Val(daybox.Text) + 1))

    End Sub

    Private Sub cqhbox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cqhbox.KeyDown
        banklist.Visible = False
        If e.KeyData = Keys.Return Or e.KeyData = Keys.Down Then Me.SelectNextControl(sender, True, True, True, True) : e.SuppressKeyPress = True
        If e.KeyData = Keys.Up Then Me.SelectNextControl(sender, False, True, True, True) : e.SuppressKeyPress = True
        ' N, keypad Decimal, S and F4 first reload chknum from the selected bank's last cheque
        ' number, with bankbox's value as the bank0 index.
        If (e.KeyCode = Keys.N Or e.KeyCode = Keys.Decimal Or e.KeyCode = Keys.S Or e.KeyCode = Keys.F4) And catnum < 101 Then chknum = Str(Val(bank0(Val(bankbox.Text)).banklastchq0))
        ' N enters the next cheque number, so a last cheque of 120 gives 121. When catnum is 101
        ' or more, the box is cleared and the form beeps.
        If e.KeyCode = Keys.N Or e.KeyCode = Keys.Decimal Then e.SuppressKeyPress = True : If catnum < 101 Then cqhbox.Text = Trim(Str(Val(chknum) + 1)) Else cqhbox.Text = "" : Beep()
        ' S and F4 copy chknum as it stands, including the leading space that Str gives a positive
        ' number.
        If e.KeyCode = Keys.S Or e.KeyCode = Keys.F4 Then e.SuppressKeyPress = True : cqhbox.Text = chknum
        ' Minus stops at 0 with a beep, and plus has no upper limit.
        If e.KeyCode = Keys.Subtract Or e.KeyCode = Keys.OemMinus Then e.SuppressKeyPress = True : If Val(cqhbox.Text) = 0 Then Beep() : Exit Sub Else cqhbox.Text = Trim(Str(Val(cqhbox.Text) - 1))
        If e.KeyCode = Keys.Add Or e.KeyCode = Keys.Oemplus Then e.SuppressKeyPress = True : cqhbox.Text = Trim(Str(Val(cqhbox.Text) + 1))

    End Sub

    Private Sub namebox_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles namebox.Leave
        ' The entry is read as two 30-character fields, with padding that keeps Mid in range. For
        ' a 40-character entry, characters 31 to 40 fill desbox only if desbox is blank.
        If Trim(desbox.Text) = "" Then desbox.Text = Trim(Mid(namebox.Text & Space(60), 31, 30))
        namebox.Text = Trim(Mid(namebox.Text & Space(60), 1, 30))
    End Sub

    Private Sub personbox_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles personbox.Enter
        banklist.Visible = False
        helpbox.Text = sender.tag
    End Sub

    Private Sub desbox_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles desbox.Enter
        banklist.Visible = False
        ' Attaches setupform's spell checker to the box so words are checked as they are typed.
        setupform.C1Spell1.CheckTyping(desbox)
    End Sub

    Private Sub namebox_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles namebox.Enter
        banklist.Visible = False
        setupform.C1Spell1.CheckTyping(namebox)
    End Sub

    Private Sub TillBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TillBut.Click
        ' The Till button only delegates to setupform.draw.
        setupform.draw()

    End Sub

    Private Sub card1ck_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles card1ck.MouseEnter, card2ck.MouseEnter, card3ck.MouseEnter, card4ck.MouseEnter, chequeCk.MouseEnter, EftposCk.MouseEnter, card5ck.MouseEnter, cashCk.MouseEnter
        ' The card, cheque, Eftpos and cash check boxes show their Tag text in helpbox while
        ' hovered.
        helpbox.Text = sender.tag
    End Sub

End Class
