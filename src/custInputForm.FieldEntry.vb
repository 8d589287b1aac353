' Fills defaults, normalises typed values and shows help text as the user moves through the
' customer fields. Postcodes are filled by a linear scan of custaray0 entries 1 to custendi,
' skipping custrecnum, that matches the typed city against both city0 and Dcity0. The second
' address and city boxes fall back to the first ones. Date boxes and buttons build their text from
' the shared dateday0, datemonth0, dateyear0 and datedash0 values. LinkBox checks the linked
' record through loadone and CHECKcust0, and Printbut runs okbut_Click before setting doctype and
' calling custForm.printtype.
Partial Public Class custInputForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills an empty first postcode from the earliest custaray0 entry whose city0 or Dcity0 equals
    ''' citybox1, ignoring case and outer spaces. Each entry tests city0 before Dcity0, so if entry
    ''' 3 matches only on Dcity0 and entry 5 on city0, entry 3's Dpost0 wins. A blank citybox1
    ''' matches any entry with a blank city.
    ''' </summary>
    Private Sub Pcodebox1_Enter(ByVal sender As Object, ByVal e As System.EventArgs)
        If Trim(Pcodebox1.Text) = "" Then
            For I = 1 To custendi
                If Trim(UCase(custaray0(I).city0)) = Trim(UCase(citybox1.Text)) And I <> custrecnum Then
                    Pcodebox1.Text = Trim(custaray0(I).post0)
                    Exit Sub
                End If
                If Trim(UCase(custaray0(I).Dcity0)) = Trim(UCase(citybox1.Text)) And I <> custrecnum Then
                    Pcodebox1.Text = Trim(custaray0(I).Dpost0)
                    Exit Sub
                End If
            Next I
        End If
    End Sub

    ''' <summary>
    ''' Uses the same scan for the second postcode, but when both city boxes are equal after
    ''' trimming (case-sensitive) it copies Pcodebox1 without scanning.
    ''' </summary>
    Private Sub PcodeBox2_Enter(ByVal sender As Object, ByVal e As System.EventArgs)
        If Trim(PcodeBox2.Text) = "" Then
            If Trim(citybox1.Text) = Trim(cityBox2.Text) Then
                PcodeBox2.Text = Trim(Pcodebox1.Text)
                Exit Sub
            End If
            For I = 1 To custendi
                If Trim(UCase(custaray0(I).city0)) = Trim(UCase(cityBox2.Text)) And I <> custrecnum Then
                    PcodeBox2.Text = Trim(custaray0(I).post0)
                    Exit Sub
                End If
                If Trim(UCase(custaray0(I).Dcity0)) = Trim(UCase(cityBox2.Text)) And I <> custrecnum Then
                    PcodeBox2.Text = Trim(custaray0(I).Dpost0)
                    Exit Sub
                End If
            Next I
        End If
    End Sub

    ''' <summary>
    ''' UCase of the text equals "" only for truly empty text, so a box holding just spaces is left
    ''' alone.
    ''' </summary>
    Private Sub AddressBox2_Enter(ByVal sender As Object, ByVal e As System.EventArgs)
        If UCase(AddressBox2.Text) = "" Then
            AddressBox2.Text = Trim(Addressbox1.Text)
        End If
    End Sub

    ''' <summary>
    ''' Like AddressBox2_Enter, copies the first city trimmed only when the box is completely empty.
    ''' </summary>
    Private Sub cityBox2_Enter(ByVal sender As Object, ByVal e As System.EventArgs)

        If UCase(cityBox2.Text) = "" Then
            cityBox2.Text = Trim(citybox1.Text)
        End If

    End Sub

    ''' <summary>
    ''' Joins day, month and year with datedash0 between each and overwrites any existing text;
    ''' todaybut does the same for acctbox.
    ''' </summary>
    Private Sub nowbut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles nowbut.Click
        LastDatebox.Text = dateday0 & datedash0 & datemonth0 & _
                           datedash0 & dateyear0
    End Sub

    Private Sub todaybut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles todaybut.Click
        acctbox.Text = dateday0 & datedash0 & datemonth0 & datedash0 & _
                       dateyear0
    End Sub

    ''' <summary>
    ''' Unlike nowbut, only a blank box gets today's date, so an existing date survives tabbing in.
    ''' </summary>
    Private Sub LastDatebox_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LastDatebox.Enter
        helpbox.Text = sender.tag
        If Trim(LastDatebox.Text) = "" Then
            LastDatebox.Text = dateday0 & datedash0 & datemonth0 & datedash0 & _
                              dateyear0
        End If
    End Sub

    Private Sub acctbox_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles acctbox.Enter
        helpbox.Text = sender.tag
        If Trim(acctbox.Text) = "" Then
            acctbox.Text = dateday0 & datedash0 & datemonth0 & datedash0 & _
                          dateyear0
        End If
    End Sub

    Private Sub MDBox_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles MDBox.Leave
        MDBox.Text = UCase(MDBox.Text)
        ' Uppercasing first lets m and d pass; any other value beeps and returns focus, so the
        ' user cannot leave until it is M or D.
        If Trim(MDBox.Text) <> "M" And Trim(MDBox.Text) <> "D" Then
            Beep()
            MDBox.Focus()
            Exit Sub
        End If
    End Sub

    Private Sub LinkBox_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles LinkBox.Leave
        ' Val reads leading digits, so "12abc" gives 12, while empty or non-numeric text gives 0
        ' and skips every check. CInt rounds the value, so 3.7 loads record 4.
        If Val(LinkBox.Text) > 1 Then
            'check fore the naem of the recipiant
            loadone("ANamedata.bw1", 0, CInt(Val(LinkBox.Text)), 9, custln)
            ' The name is read from CHECKcust0 after loadone; these placeholder names or a blank
            ' name are refused and focus is returned.
            If UCase(Trim(CHECKcust0.name0)) = "* DELETED *" Or _
                UCase(Trim(CHECKcust0.name0)) = "* NO NAME *" Or _
                Trim(CHECKcust0.name0) = "" Then
                MsgBox("The Customer you have linked to is not a valid Customer", MsgBoxStyle.Critical, "CUSTOMER LINK")
                LinkBox.Focus()
                Exit Sub
            End If
            ' Chr(13) puts name, contact, address and city with postcode on separate lines.
            MsgBox("THIS ACCOUNT IS LINKED TO :" & Chr(13) & _
                  Trim(CHECKcust0.name0) & " " & Trim(CHECKcust0.first0) & Chr(13) & _
                  Trim(CHECKcust0.contact0) & Chr(13) & _
                   Trim(CHECKcust0.add0) & Chr(13) & _
                   Trim(CHECKcust0.city0) & " " & _
                   Trim(CHECKcust0.post0), MsgBoxStyle.Information, "NOW LINKED")
        ElseIf Val(LinkBox.Text) = 1 Then
            ' A link of exactly 1 is always refused with the supplier message.
            MsgBox("The Customer you have linked to is not a valid supplier", MsgBoxStyle.Critical, "SUPPLIER LINK")
            LinkBox.Focus()
            Exit Sub
        End If

    End Sub

    Private Sub memoBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles memoBox.KeyDown
        ' KeyData includes modifiers, so only unmodified Return, Down and Up are caught;
        ' Shift+Return still reaches the box. SuppressKeyPress stops the key from reaching the
        ' textbox, so Return adds no new line.
        If e.KeyData = Keys.Return Then
            okbut.Focus()
            e.SuppressKeyPress = True
        End If
        If e.KeyData = Keys.Down Then
            okbut.Focus()
            e.SuppressKeyPress = True
        End If
        If e.KeyData = Keys.Up Then
            ' The arguments mean backward, tab stops only, nested controls, wrap, so focus moves
            ' to the previous tab stop and wraps from first to last.
            SelectNextControl(sender, False, True, True, True)
            e.SuppressKeyPress = True
        End If
    End Sub

    Private Sub Printbut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Printbut.Click
        ' okbut_Click runs first with the same sender and e, and doctype is set to 1 before
        ' printtype is called, so that call sees it.
        okbut_Click(sender, e)
        doctype = 1
        custForm.printtype()
    End Sub

    Private Sub nameboxhelp_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles helpBut.Enter, tmaxbut.Enter, texitbut.Enter, Tminbut.Enter, exitbut.Enter, okbut.Enter, Printbut.Enter, Pcodebox1.Enter, LastINVbox.Enter, Termsbox.Enter, taxbox.Enter, Faxbox.Enter, phbox.Enter, LinkBox.Enter, mailOpt2.Enter, PcodeBox2.Enter, mailOpt1.Enter, swapBut.Enter, mobBox.Enter, EmailBox.Enter, MDBox.Enter, RateBox.Enter, CodeBox.Enter, SpareBox.Enter, PointBALBox.Enter, KpointsBox.Enter, ServDaysBox.Enter, nowbut.Enter, MemoCk.Enter, ResizeNoteBut.Enter, docCk.Enter, actnumbox.Enter
        ' sender is typed Object, so Tag is read late-bound.
        helpbox.Text = sender.tag
    End Sub

    Private Sub namebox_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles notesbox.MouseEnter, namebox.MouseEnter, helpBut.MouseEnter, tmaxbut.MouseEnter, texitbut.MouseEnter, Tminbut.MouseEnter, exitbut.MouseEnter, okbut.MouseEnter, Printbut.MouseEnter, Contactbox.MouseEnter, Pcodebox1.MouseEnter, citybox1.MouseEnter, Addressbox1.MouseEnter, Firstbox.MouseEnter, acctbox.MouseEnter, LastDatebox.MouseEnter, LastINVbox.MouseEnter, Termsbox.MouseEnter, taxbox.MouseEnter, Faxbox.MouseEnter, phbox.MouseEnter, LinkBox.MouseEnter, mailOpt2.MouseEnter, PcodeBox2.MouseEnter, cityBox2.MouseEnter, AddressBox2.MouseEnter, mailOpt1.MouseEnter, swapBut.MouseEnter, mobBox.MouseEnter, EmailBox.MouseEnter, MDBox.MouseEnter, RateBox.MouseEnter, CodeBox.MouseEnter, SpareBox.MouseEnter, PointBALBox.MouseEnter, KpointsBox.MouseEnter, ServDaysBox.MouseEnter, memoBox.MouseEnter, nowbut.MouseEnter, MemoCk.MouseEnter, ResizeNoteBut.MouseEnter, docCk.MouseEnter, actnumbox.MouseEnter, payActCk.MouseEnter
        ' Hovering shows the same Tag text that tabbing into a control shows.
        helpbox.Text = sender.tag
    End Sub

    Private Sub citybox1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles citybox1.Leave
        ' BCaseF runs before the lookup, so the scan compares the converted city text.
        sender.Text = BCaseF(sender.Text)
        If Trim(Pcodebox1.Text) = "" Then
            Dim I As Integer
            For I = 1 To custendi
                ' Like the Enter lookup, this loop skips custrecnum.
                If UCase(Trim(custaray0(I).city0)) = UCase(Trim(citybox1.Text)) And I <> custrecnum Then
                    ' Assigns post0 as stored, without the Trim used by the Enter lookups.
                    Pcodebox1.Text = custaray0(I).post0
                    Exit Sub
                End If
                If UCase(Trim(custaray0(I).Dcity0)) = UCase(Trim(citybox1.Text)) And I <> custrecnum Then
                    Pcodebox1.Text = custaray0(I).Dpost0
                    Exit Sub
                End If
            Next I
        End If
    End Sub

    Private Sub AddressBox2_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles AddressBox2.Leave
        If Trim(AddressBox2.Text) = "" Then
            ' The copy happens before BCaseF, so a copied address is converted as well.
            AddressBox2.Text = Addressbox1.Text
        End If
        sender.Text = BCaseF(sender.Text)
    End Sub

    Private Sub cityBox2_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cityBox2.Leave
        If Trim(cityBox2.Text) = "" Then
            cityBox2.Text = citybox1.Text
        End If
        sender.Text = BCaseF(sender.Text)
        ' Equal cities overwrite PcodeBox2 with Pcodebox1 even when it already has text. The scan
        ' below runs only when PcodeBox2 is blank. cityBox2 has just been through BCaseF, and the
        ' comparison is case-sensitive.
        If Trim(cityBox2.Text) = Trim(citybox1.Text) Then
            PcodeBox2.Text = Pcodebox1.Text
            Exit Sub
        End If

        If Trim(PcodeBox2.Text) = "" Then
            Dim I As Integer
            For I = 1 To custendi
                If UCase(Trim(custaray0(I).city0)) = UCase(Trim(cityBox2.Text)) And I <> custrecnum Then
                    PcodeBox2.Text = custaray0(I).post0
                    Exit Sub
                End If
                If UCase(Trim(custaray0(I).Dcity0)) = UCase(Trim(cityBox2.Text)) And I <> custrecnum Then
                    PcodeBox2.Text = custaray0(I).Dpost0
                    Exit Sub
                End If
            Next I
        End If
    End Sub

    Private Sub PcodeBox2_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PcodeBox2.Leave
        sender.Text = BCaseF(sender.Text)
    End Sub

    Private Sub RateBox_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles RateBox.Leave
        ' The test ignores case but not spaces, so "w " or a blank box becomes R. W, B and T are
        ' stored in uppercase.
        If UCase(RateBox.Text) = "W" Then
            RateBox.Text = "W"
        ElseIf UCase(RateBox.Text) = "B" Then
            RateBox.Text = "B"
        ElseIf UCase(RateBox.Text) = "T" Then
            RateBox.Text = "T"
        Else
            RateBox.Text = "R"
        End If
    End Sub

    Private Sub KpointsBox_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles KpointsBox.Leave
        ' Anything except y or Y, including a blank box, is stored as N.
        If UCase(KpointsBox.Text) = "Y" Then
            KpointsBox.Text = "Y"
        Else
            KpointsBox.Text = "N"
        End If
    End Sub

    Private Sub LastINVbox_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles LastINVbox.Leave
        LastINVbox.Text = UCase(LastINVbox.Text)
    End Sub

    Private Sub notesbox_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles notesbox.Enter
        ' Each Enter handler in this group passes its own box to C1Spell1.CheckTyping as focus
        ' arrives.
        C1Spell1.CheckTyping(notesbox)
    End Sub

    Private Sub spellnoteBut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles spellnoteBut.Click
        ' The result of CheckString replaces the notes text, and WantToChangeAlways chooses the
        ' bad-word dialog option.
        notesbox.Text = C1Spell1.CheckString(notesbox.Text, C1.Win.C1Spell.BadWordDialogEnum.WantToChangeAlways)
    End Sub

    Private Sub Firstbox_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Firstbox.Enter
        C1Spell1.CheckTyping(Firstbox)
    End Sub

    Private Sub namebox_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles namebox.Enter
        C1Spell1.CheckTyping(namebox)
    End Sub

    Private Sub Contactbox_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Contactbox.Enter
        C1Spell1.CheckTyping(Contactbox)
    End Sub

    Private Sub Addressbox1_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Addressbox1.Enter
        C1Spell1.CheckTyping(Addressbox1)
    End Sub

    Private Sub citybox1_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles citybox1.Enter
        C1Spell1.CheckTyping(citybox1)
    End Sub

    Private Sub AddressBox2_Enter_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles AddressBox2.Enter
        C1Spell1.CheckTyping(AddressBox2)
    End Sub

    Private Sub cityBox2_Enter_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles cityBox2.Enter
        C1Spell1.CheckTyping(cityBox2)
    End Sub

    Private Sub memoBox_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles memoBox.Enter
        C1Spell1.CheckTyping(memoBox)
    End Sub

    ''' <summary>
    ''' Serves both phone boxes: the clicked box's text is passed untrimmed, with the trimmed port
    ''' and baud rate from pinSetup0.
    ''' </summary>
    Private Sub mobBox_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles phbox.MouseDoubleClick, mobBox.MouseDoubleClick
        DialComPort(Trim(pinSetup0.PhComPort0), Trim(pinSetup0.PhBaudRate0), sender.text)
    End Sub

End Class
