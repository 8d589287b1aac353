''' <summary>
''' Runs one pop-up form that shows one of three panels at a time: a numeric entry pad (inputPanel),
''' a payment-type chooser (payPanel) and a print-choice menu (PrintPanel). The caller makes the
''' wanted panel visible and shows the form. Each button then writes its choice into shared
''' variables (P, K, Rub, cashoutTag) and hides the form, and the caller reads those variables after
''' the form closes. Hiding the form resets every panel to invisible, so each showing starts from a
''' clean layout. The keypad buttons edit TextBox directly by caret position, and the payment checks
''' enable or disable the sale buttons.
''' </summary>
Public Class utilform
    Private Sub utilform_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        ' Every panel and the two print buttons are switched off on hide, so the caller must set
        ' the wanted panel visible before the next Show for the sizing below to pick it up.
        If Not Visible Then
            condPrintbut.Visible = False
            viewbut.Visible = False
            inputPanel.Visible = False
            payPanel.Visible = False
            PrintPanel.Visible = False
        ElseIf Visible Then
            ' cashoutTag is cleared on every showing, so it can only be 1 after cashoutBut was
            ' pressed during this showing.
            cashoutTag = 0
            Me.SetTopLevel(True)

            ' The entry and payment panels are laid over the point form, 24 pixels down and 8
            ' right of its corner and at its full width, with the form's height taken from the
            ' panel.
            If inputPanel.Visible Then
                Me.Height = inputPanel.Height
                Me.Top() = pointForm.Top() + 24
                Me.Left() = pointForm.Left() + 8
                Me.Width() = pointForm.Width()
                ' Selecting all existing text first means the first keypad press replaces the old
                ' value instead of appending to it.
                TextBox.SelectAll()
                TextBox.Select()
            End If
            If payPanel.Visible Then
                Me.Height = payPanel.Height
                Me.Top() = pointForm.Top() + 24
                Me.Left() = pointForm.Left() + 8
                Me.Width() = pointForm.Width()
            End If
            If PrintPanel.Visible Then
                Me.Height = 248
            End If

            Beep()
        End If
    End Sub

    Private Sub utilform_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The title shows the current working directory followed by "\ POS".
        Me.Text = CurDir() + "\ POS"
        ' All panels are pinned to the form's top-left, so whichever one is visible starts at the
        ' origin and the height set on showing fits it exactly.
        inputPanel.Top = 0
        inputPanel.Left = 0
        payPanel.Top = 0
        payPanel.Left = 0
        ' viewbut is stacked exactly on top of condPrintbut, so the two share one spot on the
        ' print menu.
        viewbut.Top = condPrintbut.Top
        viewbut.Left = condPrintbut.Left
        PrintPanel.Top = 0
        PrintPanel.Left = 0
        PrintPanel.Dock = DockStyle.Fill
    End Sub

    Private Sub Printbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Printbut.Click
        ' Each print-menu button follows the same pattern: set P and K to its own pair of values,
        ' hide the form and hide the print panel. Here the pair is P=0, K=1.
        P = 0
        K = 1
        Hide()
        PrintPanel.Visible = False
    End Sub

    Private Sub Printtobut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Printtobut.Click
        P = 0
        K = 2
        Hide()
        PrintPanel.Visible = False
    End Sub

    Private Sub Exportbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        P = 0
        K = 3
        Hide()
        PrintPanel.Visible = False
    End Sub

    Private Sub PExitbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PExitbut.Click
        ' PExitbut sets only K=0 and leaves P as it was.
        K = 0
        Hide()
        PrintPanel.Visible = False
    End Sub

    Private Sub PExitbut_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles PExitbut.MouseEnter, Printbut.MouseEnter, Printtobut.MouseEnter, viewbut.MouseEnter, condPrintbut.MouseEnter, PrintPanel.MouseEnter
        ' The hovered control's Tag text is shown as help in custForm's help box.
        custForm.helpbox.Text = sender.tag
    End Sub

    Private Sub condPrintbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles condPrintbut.Click
        P = 1
        K = 1
        Hide()
        PrintPanel.Visible = False
    End Sub
    Private Sub utilform_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Escape goes to the cancel handler of whichever panel is open. Handlers are called with
        ' Nothing arguments, which none of them read.
        If e.KeyData = Keys.Escape Then
            If PrintPanel.Visible Then PExitbut_Click(Nothing, Nothing)
            If inputPanel.Visible Then canBut_Click(Nothing, Nothing)
            If payPanel.Visible Then exitpay_Click(Nothing, Nothing)
            e.SuppressKeyPress = True
        End If
        If e.KeyData = Keys.F1 Then
            e.SuppressKeyPress = True
            ' F1 opens the print help page, and the key press is suppressed so it does not reach
            ' the focused control.
            loadhelp("CredPrint.HTM")
        End If
    End Sub
    Private Sub viewbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles viewbut.Click
        P = 0
        K = 4
        Hide()
        PrintPanel.Visible = False
        ' This is the only print choice that also sets exportboxs, to 1.
        exportboxs = 1
    End Sub

    Private Sub canBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles canBut.Click
        ' Cancel leaves Rub empty, which is also what OK returns for an empty entry.
        Rub = ""
        inputPanel.Visible = False
        Hide()
    End Sub

    Private Sub TextBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox.KeyDown
    End Sub

    Private Sub okBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles okBut.Click
        ' Rub carries the typed entry back to the caller.
        Rub = TextBox.Text
        inputPanel.Visible = False
        Hide()
    End Sub

    Private Sub allBut_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ' allBut returns the whole alphabet in Rub instead of the typed text.
        Rub = "ABCDEFGHIJKLMNOPQRSTUVWXYZ"
        inputPanel.Visible = False
        Hide()
    End Sub

    Private Sub condBut_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        P = 0
        K = 5
        Hide()
        PrintPanel.Visible = False
    End Sub
    Private Sub delivBut_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        P = 1
        K = 1
        Hide()
        PrintPanel.Visible = False
    End Sub
    Private Sub PickBut_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        P = 2
        K = 1
        Hide()
        PrintPanel.Visible = False
    End Sub
    Private Sub PViewBut_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        P = 2
        K = 4
        Hide()
        PrintPanel.Visible = False
    End Sub

    Private Sub BackexportBut_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        K = 6
        Hide()
        PrintPanel.Visible = False
    End Sub

    Private Sub ukeys_Mousedown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ukey1.MouseDown, ukey2.MouseDown, ukey3.MouseDown, ukey4.MouseDown, ukey5.MouseDown, ukey6.MouseDown, ukey7.MouseDown, ukey8.MouseDown, ukey9.MouseDown, ukeydot.MouseDown, ukey0.MouseDown
        ' Digit and dot keys light up while pressed, and the matching MouseUp handler clears the
        ' colour. N is captured before any selected text is removed, and it equals the selection
        ' start, so the key text is inserted where the selection began.
        sender.BackColor = Color.LightGoldenrodYellow
        Dim N As Integer = TextBox.SelectionStart
        If TextBox.SelectedText.Length > 0 Then
            TextBox.Text = TextBox.Text.Remove(TextBox.SelectionStart, TextBox.SelectedText.Length)
        End If
        ' edittext gets the current text, the key's caption, the caret position and the text
        ' length, and its result replaces the whole text.
        TextBox.Text = edittext(TextBox.Text, sender.text, N, TextBox.Text.Length)
        TextBox.Select()
        TextBox.SelectionStart = N
    End Sub
    Private Sub Label2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label2.MouseDown
        sender.BackColor = Color.LightGoldenrodYellow
        Dim N As Integer = TextBox.SelectionStart
        If TextBox.SelectedText.Length > 0 Then
            TextBox.Text = TextBox.Text.Remove(TextBox.SelectionStart, TextBox.SelectedText.Length)
        End If
        ' Appending a space lets Substring(0,1) work on an empty box. A leading "-" is removed and
        ' the caret moves back one. Otherwise "-" is put at position 0 and the caret moves forward
        ' one, so it stays beside the same digit. Example: "12" with the caret at 1 becomes "-12"
        ' with the caret at 2.
        If (TextBox.Text + " ").Substring(0, 1) = "-" Then
            If TextBox.Text.Length > 0 Then TextBox.Text = TextBox.Text.Remove(0, 1)
            If N > 0 Then N = N - 1
        Else
            TextBox.Text = edittext(TextBox.Text, "-", 0, TextBox.Text.Length)
            N = N + 1
        End If
        TextBox.Select()
        TextBox.SelectionStart = N
    End Sub
    Private Sub uKeys_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ukey1.MouseUp, ukey2.MouseUp, ukey3.MouseUp, ukey4.MouseUp, ukey5.MouseUp, ukey6.MouseUp, ukey7.MouseUp, ukey8.MouseUp, ukey9.MouseUp, ukeydot.MouseUp, ukey0.MouseUp, Label2.MouseUp, ClearKey.MouseUp, RightKey.MouseUp, LeftKey.MouseUp, DelKey.MouseUp, backkey.MouseUp
        sender.BackColor = Color.Transparent
    End Sub

    Private Sub backkey_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles backkey.MouseDown
        backkey.BackColor = Color.LightGoldenrodYellow
        ' With a selection, the caret is moved to the end first, so backspace then removes the
        ' last character.
        If TextBox.SelectedText.Length > 0 Then
            TextBox.Select(TextBox.Text.Length, 0)
        End If

        Dim a0 As String = "", c0 As String = "", N As Integer = TextBox.SelectionStart
        If N < 1 Then
            Exit Sub
        Else
            ' Mid is 1-based, so the first N-1 characters are kept and the text from index N
            ' onward is rejoined, which drops the character before the caret. Example: "1234" with
            ' the caret at 2 gives "1" + "34" = "134", with the caret at 1.
            a0 = Mid(TextBox.Text, 1, N - 1)
            If N < TextBox.Text.Length Then c0 = Mid(TextBox.Text, N + 1, TextBox.Text.Length - N)
            TextBox.Text = a0 + c0
            N = N - 1
            TextBox.Select()
            TextBox.SelectionStart = N
        End If


    End Sub

    Private Sub DelKey_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DelKey.MouseDown
        DelKey.BackColor = Color.LightGoldenrodYellow
        Dim N As Integer = TextBox.SelectionStart
        If TextBox.SelectedText.Length > 0 Then
            ' A selection is deleted as a block. With no selection, only the character after the
            ' caret is removed.
            TextBox.Text = TextBox.Text.Remove(TextBox.SelectionStart, TextBox.SelectedText.Length)
        Else
            Dim a0 As String = "", c0 As String = ""

            If N > TextBox.Text.Length Then
                Exit Sub
            Else
                ' The first N characters are kept and the text resumes at 1-based position N+2,
                ' skipping index N. Example: "1234" with the caret at 1 gives "1" + "34" = "134",
                ' and the caret stays at 1. With the caret at the end, c0 stays empty and the text
                ' is unchanged.
                a0 = Mid(TextBox.Text, 1, N)
                If N < TextBox.Text.Length Then c0 = Mid(TextBox.Text, N + 2, TextBox.Text.Length - N - 1)
                TextBox.Text = a0 + c0
                TextBox.Select()
                TextBox.SelectionStart = N
            End If

        End If
    End Sub

    Private Sub LeftKey_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles LeftKey.MouseDown
        LeftKey.BackColor = Color.LightGoldenrodYellow
        If TextBox.SelectedText.Length > 0 Then
            ' A selection sends the caret to the very start, where the N<1 test then stops any
            ' further move.
            TextBox.Select(0, 0)
        End If
        Dim N As Integer = TextBox.SelectionStart
        If N < 1 Then
            Exit Sub
        Else
            N = N - 1
            TextBox.Select()
            TextBox.SelectionStart = N
        End If
    End Sub

    Private Sub RightKey_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles RightKey.MouseDown
        If TextBox.SelectedText.Length > 0 Then
            ' A selection sends the caret to the end of the text before it steps forward one.
            TextBox.Select(TextBox.Text.Length, 0)
        End If

        RightKey.BackColor = Color.LightGoldenrodYellow
        Dim N As Integer = TextBox.SelectionStart
        If N > TextBox.Text.Length Then
            Exit Sub
        Else
            N = N + 1
            TextBox.Select()
            TextBox.SelectionStart = N
        End If

    End Sub

    Private Sub ClearKey_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ClearKey.MouseDown
        ClearKey.BackColor = Color.LightGoldenrodYellow
        TextBox.Text = ""
        TextBox.Select()
    End Sub
    Private Sub ExTaxKey_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ExTaxKey.MouseDown
        ' The tax field is read as a percentage and the entered amount is grossed up by it.
        ' Example: tax0 "15" and an entry of 100 give 100 + 100 × 0.15 = 115. A zero rate leaves
        ' the entry as it is.
        tax = Val(partrec0.tax0) / 100
        Dim kk As Decimal = Val(TextBox.Text)
        If tax <> 0 Then kk = kk + kk * tax
        TextBox.Text = kk.ToString
        TextBox.Select()

    End Sub



    Private Sub paytypeCk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles card1ck.Click, card2Ck.Click, Card3Ck.Click, card4Ck.Click, Card5Ck.Click, ChequeCk.Click, cashCk.Click
        ' Unticking a payment type clears its highlight image. Only when all eight payment checks,
        ' EFTPOS included, are off are the paid-sale and lay-by buttons disabled. Ticking any one
        ' of them highlights it and enables both buttons.
        If sender.Checked = False Then
            sender.BackgroundImage = Nothing
            If card1ck.Checked = False And card2Ck.Checked = False And Card3Ck.Checked = False And card4Ck.Checked = False And Card5Ck.Checked = False And ChequeCk.Checked = False And cashCk.Checked = False And EftposCk.Checked = False Then
                paidSaleBut.Enabled = False
                layByBut.Enabled = False
            End If
        End If
        If sender.Checked = True Then
            sender.BackgroundImage = My.Resources.butinorg
            paidSaleBut.Enabled = True
            layByBut.Enabled = True
        End If
    End Sub
    Private Sub exitpay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles exitPay.Click
        ' Leaving the payment panel clears Round, asks the point form to refill its boxes, sets P
        ' to 0 and, when loadedInv0 is "1", runs the point form's abort handler before hiding.
        Round = 0

        pointForm.fillboxs()

        P = 0
        If PosTop0.loadedInv0 = "1" Then pointForm.AbortBut_Click(Nothing, Nothing)
        Hide()
    End Sub

    Private Sub cashoutBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cashoutBut.Click
        ' The caller tells a cash-out request from other closes by this flag being 1.
        cashoutTag = 1
        Hide()
    End Sub

    Private Sub EftposCk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EftposCk.Click
        ' EFTPOS behaves like the other payment checks, but it also controls cashoutBut, so
        ' cash-out is available only while EFTPOS is ticked.
        If sender.Checked = False Then
            sender.BackgroundImage = Nothing
            cashoutBut.Enabled = False
            If card1ck.Checked = False And card2Ck.Checked = False And Card3Ck.Checked = False And card4Ck.Checked = False And Card5Ck.Checked = False And ChequeCk.Checked = False And cashCk.Checked = False And EftposCk.Checked = False Then
                paidSaleBut.Enabled = False
                layByBut.Enabled = False
            End If
        End If
        If sender.Checked = True Then
            sender.BackgroundImage = My.Resources.butinorg
            cashoutBut.Enabled = True
            paidSaleBut.Enabled = True
            layByBut.Enabled = True
        End If
    End Sub

    Private Sub onActBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles onActBut.Click
        ' A customer name containing "Cash Sale" is refused for an on-account sale. The message
        ' depends on whether the setup requires a full address and phone (AddAndPhSet0 = 1).
        If PosTop0.Name0.Contains("Cash Sale") Then
            If Val(posCompSetup0.AddAndPhSet0) = 1 Then
                MsgBox("The full Name and Address of customer and phone number must be entered", MsgBoxStyle.SystemModal + MsgBoxStyle.Critical, "NO ADDRESS")
            Else
                MsgBox("The Customer Name must be entered", MsgBoxStyle.SystemModal + MsgBoxStyle.Critical, "NO Name")
            End If
            ' exitpay_Click sets P to 0, so P=4 must be assigned after it. Swapping the two lines
            ' would return 0 instead of 4.
            exitpay_Click(Nothing, Nothing)
            P = 4
            Hide()
            Exit Sub
        End If
        If Val(posCompSetup0.AddAndPhSet0) = 1 Then
            ' When the setup requires it, a blank address, city, postcode or phone (after
            ' trimming) blocks the sale in the same way, with P=4.
            If Trim(PosTop0.add0) = "" Or Trim(PosTop0.city0) = "" Or Trim(PosTop0.post0) = "" Or Trim(PosTop0.ph0) = "" Then
                MsgBox("The full Address of customer and phone number must be entered", MsgBoxStyle.SystemModal + MsgBoxStyle.Critical, "NO ADDRESS")
                exitpay_Click(Nothing, Nothing)
                P = 4
                Hide()
                Exit Sub
            End If
        End If
        ' Passing both checks returns P=2.
        P = 2
        Hide()
    End Sub

    Private Sub paidSaleBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles paidSaleBut.Click
        ' A paid sale needs no customer checks and returns P=1.
        P = 1
        Hide()
    End Sub

    Private Sub layByBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles layByBut.Click
        ' Lay-by applies the same name and address checks as the on-account sale, returning P=4 on
        ' failure and P=3 on success.
        If PosTop0.Name0.Contains("Cash Sale") Then
            If Val(posCompSetup0.AddAndPhSet0) = 1 Then
                MsgBox("The full Name and Address of customer and phone number must be entered", MsgBoxStyle.SystemModal + MsgBoxStyle.Critical, "NO ADDRESS")
            Else
                MsgBox("The Customer Name must be entered", MsgBoxStyle.SystemModal + MsgBoxStyle.Critical, "NO Name")
            End If
            exitpay_Click(Nothing, Nothing)
            P = 4
            Hide()
            Exit Sub
        End If
        If Val(posCompSetup0.AddAndPhSet0) = 1 Then
            If Trim(PosTop0.add0) = "" Or Trim(PosTop0.city0) = "" Or Trim(PosTop0.post0) = "" Or Trim(PosTop0.ph0) = "" Then
                MsgBox("The full Address of customer and phone number must be entered", MsgBoxStyle.SystemModal + MsgBoxStyle.Critical, "NO ADDRESS")
                exitpay_Click(Nothing, Nothing)
                P = 4
                Hide()
                Exit Sub
            End If
        End If

        P = 3
        Hide()
    End Sub


    Private Sub exitPay_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles exitPay.MouseEnter, paidSaleBut.MouseEnter, layByBut.MouseEnter, onActBut.MouseEnter, cashoutBut.MouseEnter, card1ck.MouseEnter, card2Ck.MouseEnter, Card3Ck.MouseEnter, card4Ck.MouseEnter, Card5Ck.MouseEnter, ChequeCk.MouseEnter, cashCk.MouseEnter, EftposCk.MouseEnter
        ' Payment-panel controls show their Tag text in the point form's help box, unlike the
        ' print buttons, which use custForm.
        pointForm.helpbox.Text = sender.tag
    End Sub

    Private Sub helpBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles helpBut.Click
        loadhelp("posivpay.htm")
    End Sub

    Private Sub TextBox_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox.KeyUp
        ' Enter in the entry box acts as OK, so Rub receives the typed text and the form hides.
        If e.KeyData = Keys.Return Then
            okBut_Click(sender, e)
            e.SuppressKeyPress = True
        End If
    End Sub

    Private Sub Label4_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label11.MouseDown, Label10.MouseDown, Label3.MouseDown, Label4.MouseDown, Label5.MouseDown, Label6.MouseDown, Label7.MouseDown, Label8.MouseDown, Label9.MouseDown
        ' These labels are quick-add amounts: each label's Tag is added to the numeric value of
        ' the current entry, and the caret goes to the end. Example: an entry of "20" and a Tag of
        ' "50" give "70". A selection is removed before the addition.
        sender.BackColor = Color.LightGoldenrodYellow
        Dim N As Integer = TextBox.SelectionStart
        If TextBox.SelectedText.Length > 0 Then
            TextBox.Text = TextBox.Text.Remove(TextBox.SelectionStart, TextBox.SelectedText.Length)
        End If
        TextBox.Text = (Val(TextBox.Text) + Val(sender.tag.ToString)).ToString
        TextBox.Select()
        TextBox.SelectionStart = TextBox.Text.Length

    End Sub
    Private Sub Label4_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label11.MouseUp, Label10.MouseUp, Label3.MouseUp, Label4.MouseUp, Label5.MouseUp, Label6.MouseUp, Label7.MouseUp, Label8.MouseUp, Label9.MouseUp
        ' Restores the quick-add label's colour once the press ends.
        sender.BackColor = Color.Transparent
    End Sub
End Class
