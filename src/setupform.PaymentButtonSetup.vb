' Runs the setup form's keyboard shortcuts, pole-message spell checking, payment-button setup,
' last-invoice-number editing, invoice/logging option interlocks and the day-takings report. The
' eight payment toggles behave as one radio group: a click clears them all through paytypereset,
' highlights the clicked one, and loads its stored name, category and bank into shared editors.
' Each editor's Leave handler then writes back only to whichever toggle is checked, so nothing is
' stored unless a toggle was chosen first. Settings live in allSetup0 and lastinvNo0, and the
' invoice number is read and written by loadone and saveone with matching arguments.
Imports JalnoTra.Grading.Printing
Partial Public Class setupform
    Inherits System.Windows.Forms.Form

#Region "KeyControl"

    ''' <summary>
    ''' Escape goes to the exit handler and F1 to help. SuppressKeyPress stops the key from also
    ''' reaching the focused control, and Exit Sub keeps one key from running both branches.
    ''' </summary>
    Private Sub comForm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyData = Keys.Escape Then
            texitbut_Click(0, e)
            e.SuppressKeyPress = True
            Exit Sub
        End If
        If e.KeyData = Keys.F1 Then
            helpBut_Click(0, e)
            e.SuppressKeyPress = True
            Exit Sub
        End If
    End Sub

#End Region

#Region "pole"
    ''' <summary>
    ''' check spelling of pole message box
    ''' </summary>
    Private Sub PoleMessBox_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PoleMessBox.Enter
        C1Spell1.CheckTyping(PoleMessBox)
    End Sub
#End Region

#Region "custom buttons"

    ''' <summary>
    ''' Clears the checked state and highlight image of all eight payment toggles, so that after a
    ''' click exactly one toggle is checked and the Leave handlers below write to at most one
    ''' setting.
    ''' </summary>
    Private Sub paytypereset()
        'add control reset for each pay type

        card1ck.Checked = False
        card1ck.BackgroundImage = Nothing
        card2Ck.Checked = False
        card2Ck.BackgroundImage = Nothing
        Card3Ck.Checked = False
        Card3Ck.BackgroundImage = Nothing
        card4Ck.Checked = False
        card4Ck.BackgroundImage = Nothing
        Card5Ck.Checked = False
        Card5Ck.BackgroundImage = Nothing

        ChequeCk.Checked = False
        ChequeCk.BackgroundImage = Nothing
        EftposCk.Checked = False
        EftposCk.BackgroundImage = Nothing

        cashCk.Checked = False
        cashCk.BackgroundImage = Nothing

    End Sub

    Private Sub card1ck_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles card1ck.Click
        paytypereset()
        ' sender is late-bound here; the handler relies on it being the clicked toggle, which has
        ' Checked, BackgroundImage and Text.
        sender.Checked = True
        sender.BackgroundImage = My.Resources.butinorg
        ' Skips the three-character "&1 " mnemonic prefix and pads, so the box always gets 8
        ' characters; "&1 Visa" becomes "Visa" followed by four spaces.
        ButtNameBox.Text = Mid(sender.text & "        ", 4, 8)
        ButtNameBox.Enabled = True
        ' Category codes above 100 map to a list position as code minus 101, so "105" selects
        ' index 4; any other value leaves the previous selection in place.
        If Val(allSetup0.card1cat0) > 100 Then catCombo.SelectedIndex = Val(allSetup0.card1cat0) - 101
        ' Bank codes map as code minus 1, so "03" selects index 2; an empty code gives Val 0 and
        ' index -1, which clears the selection. Any code past the item count would throw.
        bankCombo.SelectedIndex = Val(allSetup0.card1bank0) - 1
        ButtNameBox.Select()
    End Sub

    ''' <summary>
    ''' Same steps as card1ck_Click, using the second card's stored category and bank.
    ''' </summary>
    Private Sub card2Ck_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles card2Ck.Click
        paytypereset()
        sender.Checked = True
        sender.BackgroundImage = My.Resources.butinorg
        ButtNameBox.Text = Mid(sender.text & "        ", 4, 8)
        ButtNameBox.Enabled = True
        If Val(allSetup0.card2cat0) > 100 Then catCombo.SelectedIndex = Val(allSetup0.card2cat0) - 101
        bankCombo.SelectedIndex = Val(allSetup0.card2bank0) - 1
        ButtNameBox.Select()
    End Sub

    Private Sub Card3Ck_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Card3Ck.Click
        paytypereset()
        sender.Checked = True
        sender.BackgroundImage = My.Resources.butinorg
        ButtNameBox.Text = Mid(sender.text & "        ", 4, 8)
        ButtNameBox.Enabled = True
        If Val(allSetup0.card3cat0) > 100 Then catCombo.SelectedIndex = Val(allSetup0.card3cat0) - 101
        bankCombo.SelectedIndex = Val(allSetup0.card3bank0) - 1
        ButtNameBox.Select()
    End Sub

    Private Sub card4Ck_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles card4Ck.Click
        paytypereset()
        sender.Checked = True
        sender.BackgroundImage = My.Resources.butinorg
        ButtNameBox.Text = Mid(sender.text & "        ", 4, 8)
        ButtNameBox.Enabled = True
        If Val(allSetup0.card4cat0) > 100 Then catCombo.SelectedIndex = Val(allSetup0.card4cat0) - 101
        bankCombo.SelectedIndex = Val(allSetup0.card4bank0) - 1
        ButtNameBox.Select()
    End Sub

    Private Sub Card5Ck_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Card5Ck.Click
        paytypereset()
        sender.Checked = True
        sender.BackgroundImage = My.Resources.butinorg
        ButtNameBox.Text = Mid(sender.text & "        ", 4, 8)
        ButtNameBox.Enabled = True
        If Val(allSetup0.card5cat0) > 100 Then catCombo.SelectedIndex = Val(allSetup0.card5cat0) - 101
        bankCombo.SelectedIndex = Val(allSetup0.card5bank0) - 1
        ButtNameBox.Select()
    End Sub

    ''' <summary>
    ''' Unlike the card slots, the name box is disabled and does not get focus, so this button's
    ''' label cannot be renamed; ButtNameBox_Leave also has no EFTPOS branch.
    ''' </summary>
    Private Sub EftposCk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EftposCk.Click
        paytypereset()
        sender.Checked = True
        sender.BackgroundImage = My.Resources.butinorg
        ButtNameBox.Text = Mid(sender.text & "        ", 4, 8)
        ButtNameBox.Enabled = False
        If Val(allSetup0.eftposcat0) > 100 Then catCombo.SelectedIndex = Val(allSetup0.eftposcat0) - 101
        bankCombo.SelectedIndex = Val(allSetup0.eftposbank0) - 1
    End Sub

    ''' <summary>
    ''' Fixed-label payment type, handled like EftposCk_Click but using the cash category and bank.
    ''' </summary>
    Private Sub cashCk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cashCk.Click
        paytypereset()
        sender.Checked = True
        sender.BackgroundImage = My.Resources.butinorg
        ButtNameBox.Text = Mid(sender.Text & "        ", 4, 8)
        ButtNameBox.Enabled = False
        If Val(allSetup0.cashcat0) > 100 Then catCombo.SelectedIndex = Val(allSetup0.cashcat0) - 101
        bankCombo.SelectedIndex = Val(allSetup0.cashbank0) - 1
    End Sub

    ''' <summary>
    ''' Fixed-label payment type, handled like EftposCk_Click but using the cheque category and
    ''' bank.
    ''' </summary>
    Private Sub ChequeCk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChequeCk.Click
        paytypereset()
        sender.Checked = True
        sender.BackgroundImage = My.Resources.butinorg
        ButtNameBox.Text = Mid(sender.text & "        ", 4, 8)
        ButtNameBox.Enabled = False
        If Val(allSetup0.chequecat0) > 100 Then catCombo.SelectedIndex = Val(allSetup0.chequecat0) - 101

        bankCombo.SelectedIndex = Val(allSetup0.chequebank0) - 1
    End Sub

    ''' <summary>
    ''' Stores the padded 8-character name but shows it trimmed after the "&amp;n " prefix, so the
    ''' button keeps its Alt+digit mnemonic. Only the five card slots are renamable.
    ''' </summary>
    Private Sub ButtNameBox_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtNameBox.Leave
        If card1ck.Checked Then
            allSetup0.card1name0 = ButtNameBox.Text
            card1ck.Text = "&1 " + Trim(allSetup0.card1name0)
        End If
        If card2Ck.Checked Then
            allSetup0.card2name0 = ButtNameBox.Text
            card2Ck.Text = "&2 " + Trim(allSetup0.card2name0)
        End If
        If Card3Ck.Checked Then
            allSetup0.card3name0 = ButtNameBox.Text
            Card3Ck.Text = "&3 " + Trim(allSetup0.card3name0)
        End If
        If card4Ck.Checked Then
            allSetup0.card4name0 = ButtNameBox.Text
            card4Ck.Text = "&4 " + Trim(allSetup0.card4name0)
        End If

        If Card5Ck.Checked Then
            allSetup0.card5name0 = ButtNameBox.Text
            Card5Ck.Text = "&5 " + Trim(allSetup0.card5name0)
        End If

    End Sub

    Private Sub catCombo_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles catCombo.Leave
        If card1ck.Checked Then
            ' Keeps the first three characters as the code, so "105 Sales" stores "105". The click
            ' handlers read it back as code minus 101, so the round trip holds only when the item
            ' at index i starts with 101+i.
            allSetup0.card1cat0 = Mid(catCombo.Text, 1, 3)
        End If
        If card2Ck.Checked Then
            allSetup0.card2cat0 = Mid(catCombo.Text, 1, 3)
        End If
        If Card3Ck.Checked Then
            allSetup0.card3cat0 = Mid(catCombo.Text, 1, 3)
        End If
        If card4Ck.Checked Then
            allSetup0.card4cat0 = Mid(catCombo.Text, 1, 3)
        End If

        If Card5Ck.Checked Then
            allSetup0.card5cat0 = Mid(catCombo.Text, 1, 3)
        End If


        If ChequeCk.Checked Then
            allSetup0.chequecat0 = Mid(catCombo.Text, 1, 3)
        End If


        If EftposCk.Checked Then
            allSetup0.eftposcat0 = Mid(catCombo.Text, 1, 3)
        End If


        If cashCk.Checked Then
            allSetup0.cashcat0 = Mid(catCombo.Text, 1, 3)
        End If
    End Sub


    ''' <summary>
    ''' Same write-back pattern as catCombo_Leave, but it keeps a two-character bank code; "03 Main"
    ''' stores "03", which a later click maps back to index 2.
    ''' </summary>
    Private Sub bankCombo_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles bankCombo.Leave

        If card1ck.Checked Then
            allSetup0.card1bank0 = Mid(bankCombo.Text, 1, 2)
        End If
        If card2Ck.Checked Then
            allSetup0.card2bank0 = Mid(bankCombo.Text, 1, 2)
        End If
        If Card3Ck.Checked Then
            allSetup0.card3bank0 = Mid(bankCombo.Text, 1, 2)
        End If
        If card4Ck.Checked Then
            allSetup0.card4bank0 = Mid(bankCombo.Text, 1, 2)
        End If

        If Card5Ck.Checked Then
            allSetup0.card5bank0 = Mid(bankCombo.Text, 1, 2)
        End If


        If ChequeCk.Checked Then
            allSetup0.chequebank0 = Mid(bankCombo.Text, 1, 2)
        End If


        If EftposCk.Checked Then
            allSetup0.eftposbank0 = Mid(bankCombo.Text, 1, 2)
        End If


        If cashCk.Checked Then
            allSetup0.cashbank0 = Mid(bankCombo.Text, 1, 2)
        End If
    End Sub


#End Region

#Region "lastinvnoset"


    Private Sub lastInvNoBut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lastInvNoBut.Click
        ' Fills lastinvNo0 from the invoice-number file. The box is shown only for editing and is
        ' hidden again on Leave.
        loadone("PosInvNo.fil", 0, 1, 29, 10)
        LastInvNoBox.Text = lastinvNo0.Number0
        LastInvNoBox.Visible = True
        LastInvNoBox.Select()
    End Sub

    Private Sub LastInvNoBox_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles LastInvNoBox.Leave
        LastInvNoBox.Visible = False
        ' Val normalises the entry before it is stored, so "12abc" saves "12" and non-numeric text
        ' saves "0". The value must be assigned before saveone writes the record back with the
        ' same arguments used for loading.
        lastinvNo0.Number0 = Val(LastInvNoBox.Text).ToString
        saveone("PosInvNo.fil", 0, 1, 29, 10)
    End Sub
#End Region

#Region "ToInvFalse"

    ''' <summary>
    ''' Checking I2xCk disables LayBy2xCk and forces it off. Unchecking re-enables it but does not
    ''' restore its earlier tick.
    ''' </summary>
    Private Sub I2xCk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles I2xCk.Click
        If I2xCk.Checked Then
            LayBy2xCk.Enabled = False
        Else
            LayBy2xCk.Enabled = True
        End If
        If LayBy2xCk.Enabled = False Then LayBy2xCk.Checked = False

    End Sub


#End Region

    ''' <summary>
    ''' AllToInvCk and BothLogCk lock each other out: whichever is checked disables the other.
    ''' </summary>
    Private Sub AllToInvCk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AllToInvCk.Click
        If AllToInvCk.Checked Then
            BothLogCk.Enabled = False
        Else
            BothLogCk.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Besides the lockout, LogDaybut is usable only while BothLogCk is checked.
    ''' </summary>
    Private Sub BothLogCk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BothLogCk.Click
        If BothLogCk.Checked Then
            AllToInvCk.Enabled = False
        Else
            AllToInvCk.Enabled = True
        End If
        If BothLogCk.Checked Then
            LogDaybut.Enabled = True
        Else
            LogDaybut.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Choosing invoice logging re-enables AllToInvCk, and re-enables BothLogCk only if AllToInvCk
    ''' is off. LogDaybut is disabled while LogInvCK is checked; viewDayTakeBut_Click reads the same
    ''' checkbox.
    ''' </summary>
    Private Sub LogInvCK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LogInvCK.Click
        If LogInvCK.Checked Then
            AllToInvCk.Enabled = True
            If AllToInvCk.Checked = False Then BothLogCk.Enabled = True
        End If
        If LogInvCK.Checked Then
            LogDaybut.Enabled = False
        Else
            LogDaybut.Enabled = True
        End If
    End Sub



    ''' <summary>
    ''' Mirror of LogInvCK_Click, except that day logging enables LogDaybut instead of disabling it.
    ''' </summary>
    Private Sub logDayCk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles logDayCk.Click
        If logDayCk.Checked Then
            AllToInvCk.Enabled = True
            If AllToInvCk.Checked = False Then BothLogCk.Enabled = True
        End If
        If logDayCk.Checked Then
            LogDaybut.Enabled = True
        Else
            LogDaybut.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Keeps two print checkboxes in step. This does not loop, because setting CheckState to its
    ''' current value raises no further CheckedChanged.
    ''' </summary>
    Private Sub printInvCk_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles printInvCk.CheckedChanged
        PrintCk.CheckState = printInvCk.CheckState
    End Sub

    Private Sub PrintCk_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintCk.CheckedChanged
        printInvCk.CheckState = PrintCk.CheckState
    End Sub

    Private Sub viewDayTakeBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles viewdaytakeBut.Click
        Dim response As Integer


        ' Loads this computer's takings file; DayTaketop is then tested as the count of loaded
        ' entries, and zero means nothing since the last reset.
        loaddaytake("DayTake" + computer + ".pos", DayTaketop, DayTakeLn)

        If DayTaketop = 0 Then
            MsgBox("No Takings have been found since last reset!", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "No Takings")
            Exit Sub
        End If
        ' The report goes out as a single copy.
        copys = 1

        response = MsgBox("Press YES to Print Report" + vbCr + "OR" + vbCr + "NO to View Report", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Days Takings Report")
        If response = vbNo Then
            ' CNT holds the raw MsgBox answer, Yes (6) for all transactions or No (7) for totals
            ' only, for the viewer and printers to read.
            CNT = MsgBox("Would You like to See all transactions or just totals" + vbCr + "Press YES for ALL" + vbCr + "Press NO for just totals", MsgBoxStyle.Question + MsgBoxStyle.YesNo)
            doctype = 0
            viewtype = 14
            viewform.ShowDialog()
            ' viewform can leave doctype at 0, and in that case the reset prompt below is skipped.
            If doctype = 0 Then Exit Sub
        Else
            CNT = MsgBox("Would You like to Print all transactions or just totals" + vbCr + "Press YES for ALL" + vbCr + "Press NO for just totals", MsgBoxStyle.Question + MsgBoxStyle.YesNo)
            ' A setting of 1 means a docket printer is available. Doctype 15 then routes the
            ' report to PrintPosType, and 14 to the normal printtype path.
            If Val(posCompSetup0.IDockPrint0) = 1 Then
                If MsgBox("Print to the Docket Printer", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Select Printer") = MsgBoxResult.Yes Then
                    doctype = 15
                    PrintPosType()
                Else
                    doctype = 14
                    printtype()
                End If
            Else
                doctype = 14
                printtype()
            End If
        End If
        'now erase file

        ' LogDaybut is disabled exactly when the takings go by invoice; under Mono the button also
        ' reads disabled while its form is, after a dialog, so the choice itself is read.
        If LogInvCK.Checked Then
            response = MsgBox("Would you like to Delete and Reset days Takings", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Reset")
            ' Kill deletes the takings file for good, so the next report starts from an empty
            ' file.
            If response = vbYes Then Kill(NetPath + "DayTake" + computer + ".pos")

        End If
        ' Restores the normal pointer on every path that reaches the end, whether or not the file
        ' was deleted.
        Me.Cursor = Cursors.Default
    End Sub

End Class
