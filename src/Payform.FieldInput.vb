Partial Public Class Payform
    Inherits System.Windows.Forms.Form

    '==========================================================================================================
    Private Sub namebox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles namebox.KeyDown, desbox.KeyDown, bankbox.KeyDown, amtbox.KeyDown, taxbox.KeyDown, personbox.KeyDown, creatbox.KeyDown
        ' Handles several boxes at once. Leaving any box but bankbox hides the bank list, so it
        ' stays open only while the bank number is being typed.
        If sender.name.ToString <> "bankbox" Then banklist.Visible = False
        ' F12 in the bank box moves focus into the bank list, where digits search it and Enter
        ' copies the chosen bank number back.
        If sender.name.ToString = "bankbox" And e.KeyData = Keys.F12 Then
            e.SuppressKeyPress = True
            banklist.Focus()
        End If
        ' SelectNextControl runs forward through tab order, stops only at tab stops, goes into
        ' nested containers and wraps at the end. Suppressing the key keeps Enter from reaching
        ' the box.
        If e.KeyData = Keys.Enter Or e.KeyData = Keys.Down Then
            Me.SelectNextControl(CType(sender, Control), True, True, True, True)
            e.SuppressKeyPress = True
        End If
        If e.KeyData = Keys.Up Then
            Me.SelectNextControl(CType(sender, Control), False, True, True, True)
            e.SuppressKeyPress = True
        End If

    End Sub

    Private Sub daybox_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles daybox.Leave
        ' Val reads blank or non-numeric text as 0, so an empty day falls back to today's day of
        ' the month.
        If Val(daybox.Text) = 0 Then daybox.Text = Format(Microsoft.VisualBasic.Day(Now), "#00")
        ' A day outside 1 to 31 is also replaced by today. For example, 45 becomes today's day.
        If Val(daybox.Text) < 1 Or Val(daybox.Text) > 31 Then daybox.Text = Format(Microsoft.VisualBasic.Day(Now), "#00")
        ' Pads to two digits, so 7 becomes 07.
        daybox.Text = Format(Val(daybox.Text), "#00")
        ' Yellow marks a day other than today so a back-dated entry stands out.
        If Val(daybox.Text) <> Microsoft.VisualBasic.Day(Now) Then
            daybox.BackColor = Color.Yellow
        Else
            daybox.BackColor = Color.White
        End If

    End Sub

    Private Sub creatbox_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles creatbox.Leave
        ' Any runtime error in the checks below also jumps to bye, which restores the stored date.
        On Error GoTo bye
        creatbox.Text = Trim(creatbox.Text)
        ' The first four characters must read as a year from 2000 to 2200.
        If Val(Mid(creatbox.Text, 1, 4)) > 2200 Or Val(Mid(creatbox.Text, 1, 4)) < 2000 Then GoTo bye
        ' Characters 6 and 7 are the month part and must read as a number from 1 to 31. Character
        ' 5 is not checked.
        If Val(Mid(creatbox.Text & " ", 6, 2)) > 31 Or Val(Mid(creatbox.Text & " ", 6, 2)) < 1 Then GoTo bye
        ' Rebuilds the text as YYYY-MM with a two-digit month, whatever separator was typed. For
        ' example, 2006/6 becomes 2006-06.
        creatbox.Text = Mid(creatbox.Text & " ", 1, 4) & "-" & Format(Val(Mid(creatbox.Text & " ", 6, 2)), "#00")


        ' crdate0 holds the year in characters 1 to 4 and the month in 5 to 6 with no dash, so it
        ' is rebuilt in the same form to compare. A changed date turns yellow.
        If Trim(creatbox.Text) <> Mid(ivpayaray0(0).crdate0, 1, 4) & "-" & Mid(ivpayaray0(0).crdate0, 5, 2) Then
            creatbox.BackColor = Color.Yellow
        Else
            creatbox.BackColor = RGB(247, 237, 202)
        End If
        Exit Sub
' Shows the format, puts back the stored creation date and keeps focus in the box.
bye:
        MsgBox("Creation Date is not valid.  YYYY-MM")
        creatbox.Text = Mid(ivpayaray0(0).crdate0, 1, 4) & "-" & Mid(ivpayaray0(0).crdate0, 5, 2)
        creatbox.Focus()
    End Sub

    Private Sub cqhbox_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles cqhbox.Enter
        ' Below category 101 the offered cheque number comes from the selected bank's last cheque,
        ' indexed by the number in bankbox.
        If catnum < 101 Then chknum = Str(Val(bank0(Val(bankbox.Text)).banklastchq0))
        banklist.Visible = False
        helpbox.Text = vbCr & "Blank - Cash" & vbCr & "S - Same = " & Val(chknum) & vbCr & "N - Next = " & Str(Val(chknum) + 1) & vbCr & "[+] = Plus 1 " & vbCr & "[-] = Less 1 " & vbCr & "C - Creit Card" & vbCr & "E - Eftpos     " & vbCr & "D - Direct Deposit"
    End Sub

    Private Sub cqhbox_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cqhbox.Leave
        helpbox.Text = ""
        If Trim(cqhbox.Text) = "" Then cqhbox.Text = "Cash"
        If UCase(Trim(cqhbox.Text)) = "C" Then cqhbox.Text = "Card"
        If UCase(Trim(cqhbox.Text)) = "D" Then cqhbox.Text = "DDeposit"
        If UCase(Trim(cqhbox.Text)) = "E" Then cqhbox.Text = "Eftpos"
        ' Cash, Card, DDeposit and Eftpos all read as 0, so only a numeric cheque number goes past
        ' here.
        If Val(cqhbox.Text) = 0 Then Exit Sub
        ' From category 101 up, the typed number becomes chknum, so later S and N keys build on
        ' it.
        If catnum > 100 Then
            chknum = Trim(cqhbox.Text)
        End If
    End Sub

    Private Sub amtbox_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles amtbox.Leave

        On Error GoTo bye
        ' Val stops at the first comma or dollar sign, so 1,200 would read as 1. The warning does
        ' not stop the tax calculation below.
        If InStr(amtbox.Text, ",") > 0 Or InStr(amtbox.Text, "$") > 0 Then
            Beep()
            MsgBox("Do not use a [ , ] or [ $ ] in the numbers ", MsgBoxStyle.Exclamation, "TYPING ERROR")
            amtbox.Focus()
        End If
        If Val(amtbox.Text) = 0 Then
            MsgBox(" You can not continue without an Amount ")
            amtbox.Focus()
        End If

        ' Paying more than the invoice total takes the whole invoice tax.
        If Val(amtbox.Text) > Val(ivpayaray0(0).invTotal0) Then
            tax = Val(ivpayaray0(0).invtaxtot0)

            taxbox.Text = Format(tax, "0.00")
        Else

            ' A part payment gets its tax from GettaxonsubF, given the amount paid, the invoice
            ' total and the invoice tax.
            tax = GettaxonsubF(Val(amtbox.Text), Val(ivpayaray0(0).invTotal0), Val(ivpayaray0(0).invtaxtot0))

            taxbox.Text = Format(tax, "0.00")
        End If
        Exit Sub
' On an error the handler ends quietly and taxbox keeps its old value.
bye:
    End Sub

    Private Sub taxbox_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles taxbox.KeyUp
        ' Pressing C in the tax box recalculates tax the same way amtbox_Leave does.
        If e.KeyCode <> Keys.C Then Exit Sub
        ' With no amount there is nothing to work from, so the typed tax is kept.
        If Val(amtbox.Text) = 0 Then

            Exit Sub

        End If

        If Val(amtbox.Text) > Val(ivpayaray0(0).invTotal0) Then
            tax = Val(ivpayaray0(0).invtaxtot0)

            taxbox.Text = Format(tax, "0.00")
        Else

            tax = GettaxonsubF(Val(amtbox.Text), Val(ivpayaray0(0).invTotal0), Val(ivpayaray0(0).invtaxtot0))

            taxbox.Text = Format(tax, "0.00")
        End If
    End Sub

    Private Sub taxbox_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles taxbox.Enter
        banklist.Visible = False
        helpbox.Text = sender.tag
        ' Shows this message each time the tax box gets focus.
        MsgBox("Tax is preset from the amount paid and should not be changed", MsgBoxStyle.Information, "Tax")
    End Sub

    Private Sub taxbox_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles taxbox.Leave
        ' Checks the codes only when the tax differs from the default tax-inclusive share. For
        ' example, an amount of 110 at a rate of 10 gives 110/110*10 = 10.00.
        If Val(taxbox.Text) <> Val(Format(((Val(amtbox.Text) / (100 + Val(AllSetup0.taxdefault0))) * Val(AllSetup0.taxdefault0)), "0.00")) Then
            ' A G10 or G11 code with a non-standard tax should also carry G13 or G14.
            If InStr(catnamelabel.Text, "G11") > 0 Or InStr(catnamelabel.Text, "G10") > 0 Then
                If InStr(catnamelabel.Text, "G13") = 0 And InStr(catnamelabel.Text, "G14") = 0 Then
                    MsgBox("Your GST/BAS Codes may not be correct !  Add a G14 or G13")
                End If
            End If
            ' The trailing space keeps G10 to G15 from matching G1.
            If InStr(catnamelabel.Text, "G1 ") > 0 Then
                If InStr(catnamelabel.Text, "G3") = 0 And InStr(catnamelabel.Text, "G4") = 0 Then
                    MsgBox("Your GST/BAS Codes may not be correct !  Add a G4 or G3")
                End If
            End If
        End If
    End Sub

    Private Sub personbox_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles personbox.KeyUp
        ' Pressing C fills the personal part as the amount times the category's percentage.
        If e.KeyCode <> Keys.C Then Exit Sub
        If Val(amtbox.Text) = 0 Then

            Exit Sub

        End If
        I = Val(cat0(catnum).catper0)
        personbox.Text = Format(Val(amtbox.Text) * (I / 100), "0.00")
    End Sub


    Private Sub personbox_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles personbox.Leave
        ' Covers C still standing in the box on leaving. With no amount, the C stays.
        If UCase(Trim(personbox.Text)) = "C" Then
            If Val(amtbox.Text) <> 0 Then
                I = Val(cat0(catnum).catper0)
                personbox.Text = Format(Val(amtbox.Text) * (I / 100), "0.00")
            End If
        End If
        ' A non-zero personal part checks the category label's BAS codes.
        If Val(personbox.Text) <> 0 Then
            If InStr(catnamelabel.Text, "G11") > 0 Or InStr(catnamelabel.Text, "G10") > 0 Then
                If InStr(catnamelabel.Text, "G15") = 0 Then
                    MsgBox("Your GST/BAS Codes may not be correct !  Add a G15 ")
                End If
            End If
            ' Trailing spaces stop G10 to G15 and G70 and up from matching G1 or G7.
            If InStr(catnamelabel.Text, "G1 ") > 0 And InStr(catnamelabel.Text, "G7 ") = 0 Then
                MsgBox("Personal Injection Income should be entered seperatley with No BAS Codes -OR- Have a G7 code")
            End If
        End If
    End Sub

    Private Sub creatbox_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles creatbox.Enter
        ' crdch makes the warning show only on the first entry. Nothing here sets it back to 0.
        If crdch = 0 Then MsgBox("Creation Date Should not be changed but if you do. Use this format only  YYYY-MM  eg. 2006-06")
        crdch = 1
    End Sub

    Private Sub recyesbut_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        ' Same Enter, Down and Up navigation as namebox_KeyDown. This handler has no Handles
        ' clause.
        If e.KeyData = Keys.Enter Or e.KeyData = Keys.Down Then
            Me.SelectNextControl(CType(sender, Control), True, True, True, True)
            e.SuppressKeyPress = True
        End If
        If e.KeyData = Keys.Up Then
            Me.SelectNextControl(CType(sender, Control), False, True, True, True)
            e.SuppressKeyPress = True
        End If
    End Sub

    Private Sub depyesbut_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyData = Keys.Enter Or e.KeyData = Keys.Down Then
            Me.SelectNextControl(CType(sender, Control), True, True, True, True)
            e.SuppressKeyPress = True
        End If
        If e.KeyData = Keys.Up Then
            Me.SelectNextControl(CType(sender, Control), False, True, True, True)
            e.SuppressKeyPress = True
        End If
    End Sub

    Private Sub bankbox_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles bankbox.MouseClick
        ' Opens the bank list 42 pixels below the top of helpbox, lined up with its left edge.
        banklist.Top = 42 + helpbox.Top
        banklist.Left = helpbox.Left
        banklist.Visible = True
    End Sub

    Private Sub inputform_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles amtbox.Enter, daybox.Enter, MyBase.Enter
        banklist.Visible = False
        ' Each control's Tag holds its help text.
        helpbox.Text = sender.tag
    End Sub

    Private Sub inputform_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles creatbox.MouseEnter, personbox.MouseEnter, taxbox.MouseEnter, amtbox.MouseEnter, bankbox.MouseEnter, daybox.MouseEnter, desbox.MouseEnter, namebox.MouseEnter, MyBase.MouseEnter, catnamelabel.MouseEnter, catnumlabel.MouseEnter, Label1.MouseEnter, Label7.MouseEnter, Label10.MouseEnter, banklabel.MouseEnter, Label12.MouseEnter, Label13.MouseEnter, Label14.MouseEnter, Label15.MouseEnter, Label17.MouseEnter
        helpbox.Text = sender.tag
        ' Clears the button hint line while a field hint is shown.
        HelpLabel.Text = " "
    End Sub

    Private Sub bankbox_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles bankbox.KeyUp


        ' Only bank numbers 1 to 20 are looked up. Anything else leaves the list and banknum
        ' alone.
        If Val(bankbox.Text) > 20 Or Val(bankbox.Text) < 1 Then
            Exit Sub
        Else
            ' Bank n is list row n-1, so 7 selects row 6.
            banklistindex = CInt(Val(bankbox.Text)) - 1
            banklist.Items.Item(banklistindex).Focused = True
            banklist.Items.Item(banklistindex).Selected = True
            banklist.EnsureVisible(banklistindex)
            banknum = Val(bankbox.Text)
        End If

    End Sub

    Private Sub bankbox_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles bankbox.Leave

        ' Blank text reads as 0, so a missing or out-of-range bank clears the box and keeps focus
        ' there.
        If Val(bankbox.Text) > 20 Or Val(bankbox.Text) < 1 Then
            bankbox.Text = ""
            Beep()
            bankbox.Focus()
        End If


    End Sub

    Private Sub bankbox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles bankbox.TextChanged
        ' Setting Text here fires this handler again with an empty string, which passes both
        ' checks.
        If Val(Mid(bankbox.Text, 1, 2)) > 20 Then
            bankbox.Text = ""
            Beep()

        End If
        ' For example, 25 is cleared by the first check, and 123 is cleared here because 12 is in
        ' range.
        If Len(Trim(bankbox.Text)) > 2 Then
            bankbox.Text = ""
            Beep()

        End If
    End Sub

    Private Sub banklist_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles banklist.KeyDown
        ' While mainpanel is enabled, Tab goes back to the bank box without choosing a bank.
        If e.KeyData = Keys.Tab And mainpanel.Enabled = True Then

            e.SuppressKeyPress = True
            bankbox.Focus()

            Exit Sub

        End If

        If e.KeyData = Keys.Enter Then
            If mainpanel.Enabled = True Then
                ' The first two characters of the focused row are the bank number.
                bankbox.Text = Mid(banklist.FocusedItem.Text, 1, 2)
                bankbox.Focus()
                Exit Sub

            End If

        End If
        If e.KeyData = Keys.Space Then
            ' Space starts a new digit search.
            keysfind = ""
            helpbox.Text = ""
        End If
        ' Only the main-row digit keys, codes 48 to 57, reach the search. Keypad digits have other
        ' codes.
        If e.KeyValue < 48 Or e.KeyValue > 57 Then
            Exit Sub

        End If
        ' For keys D0 to D9 with no modifier, Chr of the key gives the digit itself.
        keysfind = keysfind & Chr(e.KeyData)
        e.SuppressKeyPress = True
        Dim F As Integer
        Dim D As Integer
        F = 0
        ' Runs at most twice. If the typed digits match no row, the search restarts with only the
        ' last digit and beeps, and F stops a third pass.
        Do
            helpbox.Text = keysfind
            banklist.BeginUpdate()
            H = -1
            For I = (H + 1) To banklist.Items.Count - 1
                ' Trimming and padding lets Left compare exactly the typed length. For example,
                ' keysfind 12 matches a row starting 12.
                If Microsoft.VisualBasic.Left(Trim(banklist.Items.Item(I).Text) & Space(30), Len(keysfind)) = keysfind Then
                    H = I
                    D = I
                    Exit For

                End If
            Next I
            ' D starts at 0 on each call, so when nothing matches the first row is selected.
            banklist.Items.Item(D).Focused = True
            banklist.Items.Item(D).Selected = True
            banklist.EndUpdate()
            banklist.Focus()
            banklist.EnsureVisible(D)
            If H = -1 And F = 0 Then
                keysfind = Chr(e.KeyData)
                F = 1
                Beep()

            Else
                Exit Do

            End If

        Loop


    End Sub

    Private Sub bank2box_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        ' F12 jumps to the bank list. Other keys give the usual Enter, Down and Up navigation.
        If e.KeyData = Keys.F12 Then
            e.SuppressKeyPress = True

            banklist.Focus()
            Exit Sub

        End If

        If e.KeyData = Keys.Enter Or e.KeyData = Keys.Down Then
            Me.SelectNextControl(CType(sender, Control), True, True, True, True)
            e.SuppressKeyPress = True
        End If
        If e.KeyData = Keys.Up Then
            Me.SelectNextControl(CType(sender, Control), False, True, True, True)
            e.SuppressKeyPress = True
        End If

    End Sub ' end bank2box

End Class
