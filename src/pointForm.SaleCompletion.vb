' Finishes a point-of-sale transaction on the main form: it takes tender amounts, rounds totals to
' five cents, saves the sale, prints it, and clears the form for the next sale. payamtshow uses
' the shared utilform dialog to collect a tendered amount, reads the typed text back from Rub, and
' adds it to tendedtot. paySavingData moves the tpaid totals into PosTop0 and saves the current
' sale files. It then updates the archive, day takings, ledger and customer points, and shows the
' change. resetpos clears PosTop0 and posBot0, saves them empty, refills the screen, and moves
' input to the staff, customer or scan step. The cash and Eftpos buttons preselect one tender on
' utilform and then call payBut_Click; PrintInvType sends the invoice held in IvTopRec0 to the
' docket or list printer.
Partial Public Class pointForm
    Inherits System.Windows.Forms.Form

    Public Sub PrintInvType()
        ' A blank status means no invoice is loaded, so nothing is printed and doctype and copys
        ' are left as they were.
        If Trim(IvTopRec0.Stat0) = "" Then
            MsgBox("No Invoice was Found", MsgBoxStyle.Critical, " Print")
            Exit Sub
        End If

        ' The layout value is the default print type; the docket branches below replace it with 2.
        doctype = Val(posCompSetup0.InvLayout0) ''Docketprintertype
        ' IxTwo0 = 1 prints two copies, and a lay-by ("L") also prints two when Printlaybyx20 = 1.
        If Val(posCompSetup0.IxTwo0) = 1 Then
            copys = 2
        Else
            copys = 1
        End If
        If IvTopRec0.Stat0 = "L" And Val(posCompSetup0.Printlaybyx20) = 1 Then copys = 2
        ' Printer option 2 asks the user. Yes prints to the docket printer. No falls through, and
        ' because neither docket branch below matches option 2, the invoice goes to
        ' listForm.printtype(1).
        If Val(posCompSetup0.IDockPrint0) = 1 And Val(posCompSetup0.IusePrinterOpt0) = 2 Then
            If MsgBox("Print to the Docket Printer", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Print") = vbYes Then
                doctype = 2
                setupform.PrintPosType()
                Exit Sub
            End If
        End If
        ' Option 1 uses the docket printer only for status "P" invoices, and option 0 always uses
        ' it. When IDockPrint0 is not 1, the list printer is used.
        If Val(posCompSetup0.IDockPrint0) = 1 And Val(posCompSetup0.IusePrinterOpt0) = 1 And IvTopRec0.Stat0 = "P" Then
            doctype = 2
            setupform.PrintPosType()
        ElseIf Val(posCompSetup0.IDockPrint0) = 1 And Val(posCompSetup0.IusePrinterOpt0) = 0 Then
            doctype = 2
            setupform.PrintPosType()
        Else
            listForm.printtype(1)
        End If
    End Sub

    ''' <summary>
    ''' Rounds itot to the nearest 0.05 using only its last cent digit and returns the signed
    ''' adjustment in r. For example, 12.37 gives r = 0.07, so itot becomes 12.30 + 0.05 = 12.35 and
    ''' r = -0.02. For 12.38, itot becomes 12.40 and r = 0.02.
    ''' </summary>
    Private Sub payRound(ByRef itot As Decimal, ByRef r As Decimal)
        Dim oldTot As Decimal
        oldTot = itot
        A = Format(itot, "0.00")
        ' Only the final formatted digit is taken, so r is between 0.00 and 0.09; a digit of 0
        ' leaves itot unchanged.
        r = Val(Strings.Right(A, 1)) / 100
        If itot > 0 Then
            If r < 0.03 Then itot = itot - r
            If r > 0.02 And r < 0.08 Then itot = itot - r + 0.05
            If r > 0.07 Then itot = itot - r + 0.1
            r = itot - oldTot
        Else
            If r < 0.03 Then itot = itot + r
            If r > 0.02 And r < 0.08 Then itot = itot + r - 0.05
            If r > 0.07 Then itot = itot + r - 0.1
            r = itot - oldTot
        End If
    End Sub
    Private Sub paySavingData()

        ' The order number is not asked for when OrderOnlyUnpaid0 = 1 and the sale status is "P".
        If Val(posCompSetup0.AskOrderNo0) = 1 Then
            If Val(posCompSetup0.OrderOnlyUnpaid0) = 1 And PosTop0.Stat0 = "P" Then
            Else

                ' utilform is reused as a modal text prompt with Cancel hidden, and the typed
                ' value comes back in Rub. A blank entry leaves the existing order number
                ' unchanged.
                utilform.inputPanel.BackgroundImage = My.Resources.lGreenbaklt
                utilform.ExTaxKey.Visible = False
                utilform.inputPanel.Visible = True
                utilform.InputLabel.Text = "ENTER ORDER NUMBER."
                utilform.TextBox.Text = ""
                utilform.canBut.Visible = False
                Me.BringToFront()
                Application.DoEvents()
                utilform.ShowDialog()
                utilform.canBut.Visible = True
                If Trim(Rub) <> "" Then
                    PosTop0.orderNo0 = Trim(Rub) & " "

                End If

            End If
        End If
        ' The cheque number is asked for only when cheque is the tender checked on utilform.
        If Val(posCompSetup0.AskchequeNo0) = 1 And utilform.ChequeCk.Checked = True Then
            utilform.inputPanel.BackgroundImage = My.Resources.lGreenbaklt
            utilform.ExTaxKey.Visible = False
            utilform.inputPanel.Visible = True
            utilform.InputLabel.Text = "ENTER CHEQUE NUMBER."
            utilform.TextBox.Text = ""
            utilform.canBut.Visible = False
            Me.BringToFront()
            Application.DoEvents()
            utilform.ShowDialog()
            utilform.canBut.Visible = True
            If Trim(Rub) <> "" Then
                PosTop0.chequeNo0 = Trim(Rub) & " "

            End If
        End If
        ' tpaid slots map to tenders as follows: 1 to 5 are the cards, 6 is cheque, 7 is Eftpos
        ' and 8 is cash. Each amount is stored as text with a trailing space.
        PosTop0.cash0 = tpaid(8).ToString() & " "
        PosTop0.Cheque0 = tpaid(6).ToString() & " "
        PosTop0.card10 = tpaid(1).ToString() & " "
        PosTop0.card20 = tpaid(2).ToString() & " "
        PosTop0.card30 = tpaid(3).ToString() & " "
        PosTop0.card40 = tpaid(4).ToString() & " "
        PosTop0.card50 = tpaid(5).ToString() & " "
        PosTop0.eftpos0 = tpaid(7).ToString() & " "
        ' The file names include computer, so each workstation has its own current-sale files.
        saveone("Curtop" & computer & ".pos", 1, 1, 28, postopln)

        saveone("Curbot" & computer & ".pos", 1, 1, 27, posbotln)
        If posCompSetup0.KeepArchives0 = "1" Then


            ' The stored month and day digits are compared with newdate as a number. Once today
            ' reaches newdate, newdate is reset to 0 in memory and in the saved setup. A zero
            ' newdate archives under today's month-year key and day; any other value archives
            ' under tomorrow0.
            If Val(datemonth0 & dateday0) >= newdate Then
                newdate = 0
                posCompSetup0.datenew0 = "0"
                saveone("posSetup" & computer & ".fil", 0, 1, 17, posCompSetupln)

            End If
            If newdate = 0 Then
                ' The archive key is the month, a dash and the last two digits of the year.
                saveArchive(datemonth0 & "-" & Mid(dateyear0, 3, 2), dateday0)
            Else
                saveArchive(Format(tomorrow0.Month, "00") & "-" & Mid(tomorrow0.Year, 3, 2), Format(tomorrow0.Day, "00"))


            End If
        End If

        If posCompSetup0.KeepDaysTakings0 <> "0" Then
            Dim cashtype As String
            cashtype = ""

            ' Mode 1 logs "I" and mode 0 logs "T". Mode 2 logs "T" when the invoice number starts
            ' with a nonzero digit and "I" otherwise. Any other mode passes an empty type.
            If posCompSetup0.logByInv0 = "1" Then cashtype = "I"
            If posCompSetup0.logByInv0 = "2" And Val(Mid(PosTop0.invoiceNo0, 1, 1)) > 0 Then cashtype = "T"
            If posCompSetup0.logByInv0 = "2" And Val(Mid(PosTop0.invoiceNo0, 1, 1)) = 0 Then cashtype = "I"
            If posCompSetup0.logByInv0 = "0" Then cashtype = "T"
            saveDayTake(cashtype)
        End If

        If Val(posCompSetup0.logByInv0) > 0 Then
            ' The mode-2 case logged as "T" above is not posted to the ledger. In every other case
            ' each nonzero tender is posted on its own line with that tender's category and bank.
            If Val(posCompSetup0.logByInv0) = 2 And Val(Mid(PosTop0.invoiceNo0, 1, 1)) > 0 Then


            Else
                If Val(PosTop0.card10) <> 0 Then saveinvToLedger(datemonth0 & "-" & dateyear0, AllSetup0.card1cat0, AllSetup0.card1bank0, PosTop0.card10, Trim(AllSetup0.card1name0))
                If Val(PosTop0.card20) <> 0 Then saveinvToLedger(datemonth0 & "-" & dateyear0, AllSetup0.card2cat0, AllSetup0.card2bank0, PosTop0.card20, Trim(AllSetup0.card2name0))
                If Val(PosTop0.card30) <> 0 Then saveinvToLedger(datemonth0 & "-" & dateyear0, AllSetup0.card3cat0, AllSetup0.card3bank0, PosTop0.card30, Trim(AllSetup0.card3name0))
                If Val(PosTop0.card40) <> 0 Then saveinvToLedger(datemonth0 & "-" & dateyear0, AllSetup0.card4cat0, AllSetup0.card4bank0, PosTop0.card40, Trim(AllSetup0.card4name0))
                If Val(PosTop0.card50) <> 0 Then saveinvToLedger(datemonth0 & "-" & dateyear0, AllSetup0.card5cat0, AllSetup0.card5bank0, PosTop0.card50, Trim(AllSetup0.card5name0))
                If Val(PosTop0.Cheque0) <> 0 Then saveinvToLedger(datemonth0 & "-" & dateyear0, AllSetup0.chequecat0, AllSetup0.chequebank0, PosTop0.Cheque0, "Cheque")
                If Val(PosTop0.eftpos0) <> 0 Then saveinvToLedger(datemonth0 & "-" & dateyear0, AllSetup0.eftposcat0, AllSetup0.eftposbank0, PosTop0.eftpos0, "Eftpos")
                If Val(PosTop0.cash0) <> 0 Or Val(PosTop0.cashout0) <> 0 Then
                    If Val(PosTop0.cashout0) <> 0 Then
                        ' Cash-out is taken off cash before posting: cash 100 with cash-out 40
                        ' posts 60, labelled "Cash - Cashout".
                        saveinvToLedger(datemonth0 & "-" & dateyear0, AllSetup0.cashcat0, AllSetup0.cashbank0, (Val(PosTop0.cash0) - Val(PosTop0.cashout0)).ToString(), "Cash - Cashout")
                    Else
                        saveinvToLedger(datemonth0 & "-" & dateyear0, AllSetup0.cashcat0, AllSetup0.cashbank0, PosTop0.cash0, "Cash")
                    End If
                End If
            End If
        End If
        custrecnum = Val(PosTop0.actnum0)
        ' Points are added only for account numbers above 1 on sales with status "P", and only if
        ' the customer has points enabled.
        If custrecnum > 1 And PosTop0.Stat0 = "P" Then
            loadone("ANamedata.bw1", 0, custrecnum, 10, custln)
            If custrec0.pointYN0 = "1" Then
                ' After the user confirms the lock warning, the record is reloaded so that the
                ' points are added to its latest saved balance.
                If custrec0.locktag0 = "1" Then MsgBox("THIS CUSTOMER IS TAGGED AS IN USE BY ANOTHER USER PLEASE CHECK" & Chr(13) & "THAT NO OTHER USER HAS THIS RECORD OPEN " & Chr(13) & "Press OK if safe.", MsgBoxStyle.Information) : loadone("ANamedata.bw1", 0, custrecnum, 10, custln)

                tot = Val(PosTop0.points0)
                ' Points are rounded to whole numbers. The lock tag is cleared before the record
                ' is written back to the same record number.
                custrec0.pointBAL0 = Format(CDec(Val(custrec0.pointBAL0)) + tot, "0")
                custrec0.locktag0 = "0"
                saveone("ANamedata.bw1", 0, custrecnum, 10, custln)
            End If
        End If
        loadPosToInvoicingREC(PosTop0, posBot0)

        ' The pole timer is stopped before the change amount is sent to the pole display.
        changeLabel.Text = Format(Val(changeamount), "c")
        TimerPole.Enabled = False
        If posCompSetup0.poleOn0 = "1" Then setupform.displaypole("CHANGE = " & Trim(changeLabel.Text), Trim(posCompSetup0.poleMess0), True)
        Activate()
        Me.BringToFront()
        scanBox.Select()

    End Sub

    ''' <summary>
    ''' The dialog is prefilled with paidt when it is nonzero. Otherwise it shows the balance still
    ''' owing: temptot 50 with tendedtot 20 shows 30.00.
    ''' </summary>
    Private Sub payamtshow(ByRef paidt As Decimal)

        If posCompSetup0.Isoundoff0 <> "1" Then
            ' Resume Next stops a missing or unplayable sound file from interrupting payment.
            On Error Resume Next
            Dim sp As New System.Media.SoundPlayer("posmbox.wav")
            sp.Play()

        End If

        utilform.inputPanel.BackgroundImage = My.Resources.brownbaklt
        utilform.ExTaxKey.Visible = False
        utilform.inputPanel.Visible = True

        If paidt <> 0 Then
            utilform.TextBox.Text = Format(paidt.ToString(), "0.00")
        Else
            utilform.TextBox.Text = Format(CDec(temptot - tendedtot), "0.00")
        End If
        utilform.dollarPanel.Visible = True
        Application.DoEvents()

        utilform.ShowDialog()
        utilform.dollarPanel.Visible = False
        Activate()
        Me.BringToFront()


        ' The form stays disabled when this returns. paidt is replaced by the amount typed, which
        ' is then added to the running tendered total.
        Me.Enabled = False
        paidt = Val(Rub)
        tendedtot = tendedtot + paidt
    End Sub
    Public Sub resetpos()
        Me.Cursor = Cursors.WaitCursor
        tendedtot = 0
        paidamt = 0
        Round = 0
        ' All 80 item lines are cleared, then the empty top and bottom records are saved over this
        ' workstation's current-sale files.
        For I = 0 To 79
            cleanposbot(posBot0.posItem0(I))
        Next
        cleanpostop()
        saveone("Curbot" & computer & ".pos", 1, 1, 27, posbotln)
        saveone("Curtop" & computer & ".pos", 1, 1, 28, postopln)
        ' The staff name is taken from characters 6 to 29 of the selected combo entry, padded to
        ' 30 characters. Staff0 stores the 1-based index of that entry.
        StaffLabel.Text = Trim(Mid(salesCombo.SelectedItem.PadRight(30), 6, 24))
        PosTop0.Staff0 = salesCombo.SelectedIndex + 1
        PosTop0.day0 = dateday0
        PosTop0.month0 = datemonth0
        PosTop0.year0 = dateyear0
        nameBox.Text = Trim(PosTop0.Name0)
        customerLabel.Text = "Account No." & Val(PosTop0.actnum0).ToString & " Customer Details"
        custrecnum = Val(PosTop0.actnum0)
        ' The warning label uses the same account-number threshold of 1 that paySavingData uses
        ' for customer points.
        If custrecnum > 1 Then
            custWarnLabel.Visible = True
        Else
            custWarnLabel.Visible = False
        End If
        CustNameLabel.Text = Me.nameBox.Text
        nameBotPan.Text = CustNameLabel.Text
        addBox.Text = Trim(PosTop0.add0)
        CityBox.Text = Trim(PosTop0.city0)
        PostBox.Text = Trim(PosTop0.post0)
        phBox.Text = Trim(PosTop0.ph0)
        If PosTop0.taxempt0 = "1" Then
            taxexempCk.Checked = True
        Else
            taxexempCk.Checked = False
        End If
        ' Each rate button is highlighted only when it matches rate0. A button that does not match
        ' has its image cleared here, but its Checked state is not reset.
        If PosTop0.rate0 = "R" Then

            RetailCk.Checked = True
            RetailCk.BackgroundImage = My.Resources.butinorg


        Else
            RetailCk.BackgroundImage = Nothing


        End If

        If PosTop0.rate0 = "W" Then

            WholeCk.Checked = True
            WholeCk.BackgroundImage = My.Resources.butinorg


        Else
            WholeCk.BackgroundImage = Nothing


        End If

        If PosTop0.rate0 = "B" Then

            bulkCk.Checked = True
            bulkCk.BackgroundImage = My.Resources.butinorg


        Else
            bulkCk.BackgroundImage = Nothing


        End If

        If PosTop0.rate0 = "T" Then

            TradeCk.Checked = True
            TradeCk.BackgroundImage = My.Resources.butinorg


        Else
            TradeCk.BackgroundImage = Nothing


        End If

        oduebox.BackColor = RGB(230, 213, 183)
        duebox.BackColor = RGB(230, 213, 183)
        totbox.BackColor = RGB(230, 213, 183)
        duebox.Text = " "
        oduebox.Text = " "
        totbox.Text = " "

        payEftBut.Visible = False
        PayCashBut.Visible = False
        ' The row, record and last-line pointers return to the first item line before fillboxs
        ' redraws the grid.
        Me.rowstart = 0
        Me.botrecnum = 0
        Me.lastRec = 0
        lastposline0 = posBot0.posItem0(botrecnum)
        cashoutTag = 0
        fillboxs()
        ' newInv is set first so that the customer list opens only if custBut_Click leaves it at
        ' 1.
        newInv = 1


        ' Entry begins with staff selection when that is enabled, then the customer prompt, and
        ' otherwise goes straight to scanning.
        If staffCk.Checked = True And staffCk.Enabled = True Then
            Call staffBut_Click(Nothing, Nothing)
        Else
            If posCompSetup0.CustomerAsk0 = "1" Then
                Call custBut_Click(Nothing, Nothing)

                If newInv = 1 And posCompSetup0.Customerlistshow0 = "1" Then Call CustListBut_Click(Nothing, Nothing)
            Else
                Call scanBut_Click(Nothing, Nothing)
            End If

        End If
        Me.Cursor = Cursors.Default

    End Sub

    Private Sub filebox_Click(sender As Object, e As EventArgs) Handles filebox.Click

        Call stockfilebut_Click(Nothing, e)

    End Sub

    ''' <summary>
    ''' One-touch cash payment: every tender choice is cleared, cash is selected and highlighted,
    ''' and the flags are set before payBut_Click runs.
    ''' </summary>
    Private Sub PayCashBut_Click(sender As Object, e As EventArgs) Handles PayCashBut.Click
        utilform.card1ck.BackgroundImage = Nothing
        utilform.card2Ck.BackgroundImage = Nothing
        utilform.Card3Ck.BackgroundImage = Nothing
        utilform.card4Ck.BackgroundImage = Nothing
        utilform.Card5Ck.BackgroundImage = Nothing
        utilform.ChequeCk.BackgroundImage = Nothing
        utilform.EftposCk.BackgroundImage = Nothing
        utilform.cashCk.BackgroundImage = Nothing

        utilform.card1ck.Checked = False
        utilform.card2Ck.Checked = False
        utilform.Card3Ck.Checked = False
        utilform.card4Ck.Checked = False
        utilform.Card5Ck.Checked = False
        utilform.ChequeCk.Checked = False
        utilform.EftposCk.Checked = False
        utilform.cashCk.Checked = True
        utilform.cashCk.BackgroundImage = My.Resources.butinorg
        utilform.paidSaleBut.Enabled = True
        SkipPayWizzTag = 1
        P = 1
        payBut_Click(Nothing, Nothing)
        Activate()
        Me.BringToFront()
        scanBox.Select()
    End Sub

    Private Sub payEftBut_Click(sender As Object, e As EventArgs) Handles payEftBut.Click

        utilform.card1ck.BackgroundImage = Nothing
        utilform.card2Ck.BackgroundImage = Nothing
        utilform.Card3Ck.BackgroundImage = Nothing
        utilform.card4Ck.BackgroundImage = Nothing
        utilform.Card5Ck.BackgroundImage = Nothing
        utilform.ChequeCk.BackgroundImage = Nothing
        utilform.EftposCk.BackgroundImage = Nothing
        utilform.cashCk.BackgroundImage = Nothing

        utilform.card1ck.Checked = False
        utilform.card2Ck.Checked = False
        utilform.Card3Ck.Checked = False
        utilform.card4Ck.Checked = False
        utilform.Card5Ck.Checked = False
        utilform.ChequeCk.Checked = False
        utilform.EftposCk.Checked = True
        utilform.EftposCk.BackgroundImage = My.Resources.butinorg
        utilform.cashCk.Checked = False
        utilform.paidSaleBut.Enabled = True
        ' AbortRetryIgnore plus OkCancel adds up to YesNoCancel. A result of 6 (Yes) turns on
        ' cash-out, 2 (Cancel) stops the payment, and No carries on without cash-out.
        If Val(posCompSetup0.CashOutCk0) = 0 Then
            I = MsgBox("Do you need CASH-OUT", MsgBoxStyle.AbortRetryIgnore + MsgBoxStyle.OkCancel + MsgBoxStyle.DefaultButton2, " CASH OUT ")
            If I = 6 Then cashoutTag = 1 : utilform.cashoutBut.Enabled = True
            If I = 2 Then Exit Sub

        End If
        SkipPayWizzTag = 1
        P = 1
        payBut_Click(Nothing, Nothing)
        Activate()
        Me.BringToFront()
        scanBox.Select()
    End Sub


    ''' <summary>
    ''' Reprints the invoice held in IvTopRec0 and then puts focus back on the scan box.
    ''' </summary>
    Private Sub printlastBut_Click(sender As Object, e As EventArgs) Handles printlastBut.Click
        scanBox.Select()

        PrintInvType()
        Activate()
        Me.BringToFront()
        scanBox.Focus()

    End Sub
End Class
