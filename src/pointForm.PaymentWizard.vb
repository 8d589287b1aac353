' Runs the payment wizard for the sale on screen. It stamps the date, stores any edit or customer
' name still pending, and shows utilform modally to pick payment types. It then collects the
' amount for each type into tpaid and finishes the sale according to the mode P that the dialog
' leaves. Mode 1 needs the balance covered and marks the sale paid ("P"); mode 2 records a part or
' full payment ("N" or "P"); mode 3 records a lay-by payment ("L"). Each validation failure jumps
' back to the again label to show the dialog again. A finished sale gets an invoice number if it
' has none, is saved, has its per-computer Curbot/Curtop holding files deleted, and may open the
' drawer and print.
Partial Public Class pointForm
    Inherits System.Windows.Forms.Form

    Sub payBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles paywizBut.Click
        loaddate()
        PosTop0.day0 = dateday0
        PosTop0.month0 = datemonth0
        PosTop0.year0 = dateyear0
        ' A zero total with no quantity on the first bottom line leaves nothing to charge, so the
        ' wizard beeps and returns focus to the scan box without opening. Both tests are always
        ' evaluated, since And does not short-circuit.
        If Val(PosTop0.total0) = 0 And Val(posBot0.posItem0(1).Qty0) = 0 Then
            Beep()
            scanBox.Select()
            Exit Sub
        End If
        Dim rc As Integer
        Dim custno247 As Integer
        popupBut()
        ' If the file list is still open, its selection is first handled as if it had been
        ' double-clicked.
        If FileListBox.Visible Then
            FileListBox_DoubleClick(sender, e)
        End If
        If posmode = 4 Then
            fillboxs()
            editRetotal(1)
            editBut.Visible = True
            editokBut.Visible = False
            rc = 1
            custno247 = 1
            ' The values 1, 1 and 27 are passed as they stand. The lines go to the per-computer
            ' Curbot file, which is the same file the finishing paths delete once the sale is
            ' saved.
            saveone("Curbot" & computer & ".pos", rc, custno247, 27, posbotln)
        End If
        If posmode = 7 Or posmode = 5 Then
            savecustname()
        End If
        staffPanel.Visible = False
        custPanel.Visible = False
        HotKeyPanel.Visible = False
        itemPanel.Visible = True
        itemPanel.Enabled = True
        scanPanel.Visible = False
        toolsPanel.Visible = False
        keyPanel.Visible = False
        posmode = 9
        utilform.onActBut.Enabled = True
        ' When MustHave8days0 is 1, the on-account button is disabled for account number 1 and for
        ' accounts whose md0 is "D" with term0 below 8. For example, term0 7 disables it and term0
        ' 8 leaves it enabled.
        If Val(posCompSetup0.MustHave8days0) = 1 Then
            If custaray0(Val(PosTop0.actnum0)).md0 = "D" And custaray0(Val(PosTop0.actnum0)).term0 < 8 Then
                utilform.onActBut.Enabled = False
            End If
            If Val(PosTop0.actnum0) = 1 Then
                utilform.onActBut.Enabled = False
            End If
        End If
        utilform.layByBut.Enabled = False
        ' Only non-blank card names replace the captions. The leading &1 to &5 makes those digits
        ' the access keys for the boxes.
        If Trim(AllSetup0.card1name0) <> "" Then
            utilform.card1ck.Text = "&1 " & Trim(AllSetup0.card1name0)
        End If
        If Trim(AllSetup0.card2name0) <> "" Then
            utilform.card2Ck.Text = "&2 " & Trim(AllSetup0.card2name0)
        End If
        If Trim(AllSetup0.card3name0) <> "" Then
            utilform.Card3Ck.Text = "&3 " & Trim(AllSetup0.card3name0)
        End If
        If Trim(AllSetup0.card4name0) <> "" Then
            utilform.card4Ck.Text = "&4 " & Trim(AllSetup0.card4name0)
        End If
        If Trim(AllSetup0.card5name0) <> "" Then
            utilform.Card5Ck.Text = "&5 " & Trim(AllSetup0.card5name0)
        End If
        ' A zero SkipPayWizzTag means a fresh run, so all eight payment boxes are unchecked and
        ' cleared and the cash-out and paid-sale buttons start disabled. A non-zero tag keeps the
        ' previous selections and skips the dialog once at the again label.
        If SkipPayWizzTag = 0 Then
            utilform.cashoutBut.Enabled = False
            utilform.paidSaleBut.Enabled = False
            utilform.card1ck.Checked = False
            utilform.card2Ck.Checked = False
            utilform.Card3Ck.Checked = False
            utilform.card4Ck.Checked = False
            utilform.Card5Ck.Checked = False
            utilform.ChequeCk.Checked = False
            utilform.EftposCk.Checked = False
            utilform.cashCk.Checked = False
            utilform.card1ck.BackgroundImage = Nothing
            utilform.card2Ck.BackgroundImage = Nothing
            utilform.Card3Ck.BackgroundImage = Nothing
            utilform.card4Ck.BackgroundImage = Nothing
            utilform.Card5Ck.BackgroundImage = Nothing
            utilform.ChequeCk.BackgroundImage = Nothing
            utilform.EftposCk.BackgroundImage = Nothing
            utilform.cashCk.BackgroundImage = Nothing
        End If
        Dim whichcard As Integer
        Dim bkname As String
        ' The upper bound of 8 gives nine zeroed slots. Slots 1 to 5 are the five card types, 6 is
        ' cheque, 7 is EFTPOS and 8 is cash; slot 0 is not used.
        tpaid = New Decimal(8) {}
' Every validation failure below returns here, so the dialog reappears with the current checkbox
' state.
again:
        utilform.payPanel.BackgroundImage = My.Resources.lGreenbaklt
        utilform.payLabel.Text = "Select One or More Payment Types"
        If SkipPayWizzTag = 0 Then
            utilform.payPanel.Visible = True
            Me.BringToFront()
            utilform.ShowDialog()
            Me.Activate()
            Me.BringToFront()
            scanBox.Select()
        Else
            SkipPayWizzTag = 0
        End If
        ' After cashoutset runs, the tag is cleared before the dialog reopens, so the next result
        ' is read fresh.
        If cashoutTag = 1 Then
            cashoutset()
            cashoutTag = 0
            GoTo again
        End If
        Me.BringToFront()
        ' P, as the dialog leaves it, picks the outcome. A value of 0 returns to scanning and 4
        ' goes to the customer screen; 1, 2 and 3 continue to the payment paths below.
        If P = 0 Then
            Me.Enabled = True
            scanBut_Click(sender, e)
            Exit Sub
        End If
        If P = 4 Then
            Me.Enabled = True
            custBut_Click(sender, e)
            Exit Sub
        End If
        ' The form stays disabled while amounts are entered and saved. Every exit below re-enables
        ' it.
        Me.Enabled = False
        ' whichcard holds how many types are checked, not which ones. For example, card 2 plus
        ' cash gives 2.
        whichcard = 0
        bkname = ""
        If utilform.card1ck.Checked Then whichcard += 1
        If utilform.card2Ck.Checked Then whichcard += 1
        If utilform.Card3Ck.Checked Then whichcard += 1
        If utilform.card4Ck.Checked Then whichcard += 1
        If utilform.Card5Ck.Checked Then whichcard += 1
        If utilform.ChequeCk.Checked Then whichcard += 1
        If utilform.EftposCk.Checked Then whichcard += 1
        If utilform.cashCk.Checked Then whichcard += 1

        PosTop0.chequeNo0 = ""
        ivPartPaid = Val(PosTop0.partpaid0)
        tendedtot = 0
        ' temptot is the balance still owed: the invoice total less earlier part payments. For
        ' example, a total of 120 with 20 already paid leaves 100.
        temptot = ivTotAmt - ivPartPaid
        ' Cash rounding applies only in modes 1 and 2, and only with rounding switched on. The
        ' adjustment payRound returns in Round is added to both the running total and the stored
        ' total0, so the grand total label matches.
        If utilform.cashCk.Checked And P < 3 And Val(posCompSetup0.round0) = 1 Then
            Round = 0
            payRound(temptot, Round)
            ivTotAmt += Round
            PosTop0.total0 = (CDec(Val(PosTop0.total0)) + Round).ToString
            GtotLabel.Text = Format(ivTotAmt, "c")
        End If


        ' Amounts are prompted for each type when several types are chosen, when cash is checked,
        ' or in modes 2 and 3. Otherwise the single chosen type is taken to cover the whole
        ' balance.
        If whichcard > 1 Or utilform.cashCk.Checked Or P > 1 Then
            If utilform.card1ck.Checked Then
                utilform.InputLabel.Text = "Input " & UCase(Trim(AllSetup0.card1name0)) & " Tendered Amount"
                payamtshow(tpaid(1))
                If whichcard = 1 Then
                    bkname = Trim(AllSetup0.card1name0)
                Else
                    ' With several types, each one adds its first four characters to the
                    ' description. A zero amount entered for any of them restarts the wizard.
                    bkname = bkname & Mid(AllSetup0.card1name0, 1, 4) & " "
                    If tpaid(1) = 0 Then GoTo again
                End If
            End If
            If utilform.card2Ck.Checked Then
                utilform.InputLabel.Text = "Input " & UCase(Trim(AllSetup0.card2name0)) & " Tendered Amount"
                payamtshow(tpaid(2))
                If whichcard = 1 Then
                    bkname = Trim(AllSetup0.card2name0)
                Else
                    bkname = bkname & Mid(AllSetup0.card2name0, 1, 4) & " "
                    If tpaid(2) = 0 Then GoTo again
                End If
            End If
            If utilform.Card3Ck.Checked Then
                utilform.InputLabel.Text = "Input " & UCase(Trim(AllSetup0.card3name0)) & " Tendered Amount"
                payamtshow(tpaid(3))
                If whichcard = 1 Then
                    bkname = Trim(AllSetup0.card3name0)
                Else
                    bkname = bkname & Mid(AllSetup0.card3name0, 1, 4) & " "
                    If tpaid(3) = 0 Then GoTo again
                End If
            End If
            If utilform.card4Ck.Checked Then
                utilform.InputLabel.Text = "Input " & UCase(Trim(AllSetup0.card4name0)) & " Tendered Amount"
                payamtshow(tpaid(4))
                If whichcard = 1 Then
                    bkname = Trim(AllSetup0.card4name0)
                Else
                    bkname = bkname & Mid(AllSetup0.card4name0, 1, 4) & " "
                    If tpaid(4) = 0 Then GoTo again
                End If
            End If
            If utilform.Card5Ck.Checked Then
                utilform.InputLabel.Text = "Input " & UCase(Trim(AllSetup0.card5name0)) & " Tendered Amount"
                payamtshow(tpaid(5))
                If whichcard = 1 Then
                    bkname = Trim(AllSetup0.card5name0)
                Else
                    bkname = bkname & Mid(AllSetup0.card5name0, 1, 4) & " "
                    If tpaid(5) = 0 Then GoTo again
                End If
            End If
            If utilform.ChequeCk.Checked Then
                utilform.InputLabel.Text = "Input CHEQUE Tendered Amount"
                payamtshow(tpaid(6))
                If whichcard = 1 Then
                    bkname = "Cheque"
                Else
                    bkname = bkname & "Chq. "
                    If tpaid(6) = 0 Then GoTo again
                End If
            End If
            If utilform.EftposCk.Checked Then
                utilform.InputLabel.Text = "Input EFTPOS Tendered Amount"
                payamtshow(tpaid(7))
                If whichcard = 1 Then
                    bkname = "Eftpos"
                Else
                    bkname = bkname & "EFT. "
                    If tpaid(7) = 0 Then GoTo again
                End If
            End If
            ' Cash always adds "Cash " to the description, even when it is the only type. A zero
            ' cash amount restarts the wizard only when Rub is empty.
            If utilform.cashCk.Checked Then
                utilform.InputLabel.Text = "Input CASH Tendered Amount"
                payamtshow(tpaid(8))
                bkname = bkname & "Cash "
                If tpaid(8) = 0 And Rub = "" Then GoTo again
            End If
            ' The description is kept in chequeNo0. For example, a card named Bank plus cheque and
            ' cash gives "Bank Chq. Cash  ".
            PosTop0.chequeNo0 = bkname & " "
        Else
            ' This path covers one non-cash type in mode 1, or nothing checked. The tender equals
            ' the balance exactly and goes into that type's slot, with the full name as the
            ' description. With nothing checked, the mode 1 check below rejects the sale.
            tendedtot = temptot
            If utilform.card1ck.Checked Then
                tpaid(1) = temptot
                PosTop0.chequeNo0 = Trim(AllSetup0.card1name0) & " "
            End If
            If utilform.card2Ck.Checked Then
                tpaid(2) = temptot
                PosTop0.chequeNo0 = Trim(AllSetup0.card2name0) & " "
            End If
            If utilform.Card3Ck.Checked Then
                tpaid(3) = temptot
                PosTop0.chequeNo0 = Trim(AllSetup0.card3name0) & " "
            End If
            If utilform.card4Ck.Checked Then
                tpaid(4) = temptot
                PosTop0.chequeNo0 = Trim(AllSetup0.card4name0) & " "
            End If
            If utilform.Card5Ck.Checked Then
                tpaid(5) = temptot
                PosTop0.chequeNo0 = Trim(AllSetup0.card5name0) & " "
            End If
            If utilform.ChequeCk.Checked Then
                tpaid(6) = temptot
                PosTop0.chequeNo0 = "Cheque "
            End If
            If utilform.EftposCk.Checked Then
                tpaid(7) = temptot
                PosTop0.chequeNo0 = "Eftpos "
            End If
            If utilform.cashCk.Checked Then
                tpaid(8) = temptot
                PosTop0.chequeNo0 = "Cash "
            End If
        End If


        'end of amount for whichcard
paidinfull:
        ' Change is given only in mode 1 and only when the overpayment exceeds a cent. For
        ' example, a balance of 47.50 with 50.00 tendered and no cash-out gives 2.50 change and a
        ' paidamt of 47.50. Otherwise the change is just the cash-out and paidamt is the amount
        ' tendered.
        If (tendedtot - temptot) > 0.01 And P = 1 Then
            changeLabel.Text = Format(cashout + tendedtot - temptot, "c")
            changeamount = Format(cashout + tendedtot - temptot, "0.00")
            paidamt = temptot
        Else
            changeamount = cashout
            paidamt = tendedtot
        End If
        ' In mode 1, if the slots add up to more than the balance, the cash slot is cut so they
        ' sum exactly to it. For example, a balance of 47.50 with card 20 and cash 30 leaves cash
        ' at 27.50.
        If tpaid(8) <> 0 And P = 1 Then
            If tpaid(8) + tpaid(7) + tpaid(6) + tpaid(5) + tpaid(4) + tpaid(3) + tpaid(2) + tpaid(1) > temptot Then
                tpaid(8) = temptot - (tpaid(7) + tpaid(6) + tpaid(5) + tpaid(4) + tpaid(3) + tpaid(2) + tpaid(1))
            End If
        End If
        If P = 1 Then
            If whichcard < 1 Then
                MsgBox("Payment Type was not Selected", MsgBoxStyle.Critical, "Check") : tpaid = New Decimal(8) {} : GoTo again
            End If
            ' A shortfall of up to 0.03 is tolerated, so 47.48 tendered on 47.50 passes. Anything
            ' lower clears the amounts and restarts the wizard.
            If tendedtot < temptot - 0.03 Then
                MsgBox("Amount tendered is to low to pay invoice", MsgBoxStyle.Critical, "Check")
                tpaid = New Decimal(8) {}
                GoTo again
            End If

            ' An invoice that was loaded earlier also gets its part-paid lines set, and the
            ' part-paid figure resets to 0.
            PosTop0.Stat0 = "P"
            If PosTop0.loadedInv0 = 1 Then
                PartPaidLineSet()
            End If
            ppaylabel.Visible = False
            PosTop0.tended0 = tendedtot
            PosTop0.partpaid0 = "0"
            ' A number is allocated only when the sale has none yet.
            If Trim(PosTop0.invoiceNo0) = "" Then
                ' When AllToInvoicing0 is "1", the number comes from the invoice book named by
                ' ivprefix0. Otherwise it comes from the counter that loadPosInvNo reads from
                ' PosInvNo.fil.
                If posCompSetup0.AllToInvoicing0 = "1" Then
                    cleanInvTop(IvTopRec0)
                    FindEmptyInvoice(posCompSetup0.ivprefix0 & "invtop.iv4", 0, InvNumber, IvTopLn)
                    ' An InvNumber of 0 means the book has no free slot. The sale is left unsaved
                    ' and control returns to scanning with the form re-enabled.
                    If InvNumber = 0 Then
                        MsgBox("Invoice max size is set to " & AllSetup0.InvPerBook0 & vbCr & "And Invoice book " & posCompSetup0.ivprefix0 & " is Full!" & vbCr & "Please change Book Prefix first.", MsgBoxStyle.Critical)
                        Me.Enabled = True
                        scanBut_Click(sender, e)
                        Exit Sub
                    End If
                    PosTop0.invoiceNo0 = posCompSetup0.ivprefix0 & InvNumber.ToString & " "
                Else
                    CNT = 0
                    loadPosInvNo("PosInvNo.fil", CNT, 10)
                    PosTop0.invoiceNo0 = CNT
                End If
            End If
            paySavingData()

            ' saveInvoice runs only for numbers whose first character is an uppercase letter A to
            ' Z (codes 65 to 90), so plain counter numbers skip it. For example, "B123 " calls
            ' saveInvoice("B", 123).
            If Asc(Mid(PosTop0.invoiceNo0, 1, 1)) > 64 And Asc(Mid(PosTop0.invoiceNo0, 1, 1)) < 91 Then
                saveInvoice(Mid(PosTop0.invoiceNo0, 1, 1), Val(Mid(PosTop0.invoiceNo0 & Space(5), 2, 5)))
            End If
            ' From here to the end of the procedure, runtime errors are skipped. Deleting holding
            ' files that do not exist therefore does not stop the finish, and neither does any
            ' later failing call.
            On Error Resume Next
            Kill(NetPath & "Curbot" & computer & ".pos")
            Kill(NetPath & "Curtop" & computer & ".pos")
            ' The drawer opens only when IDrawPrint0 is "1". If StopDrawCards0 is also "1", it
            ' opens only when cash or a cheque was tendered.
            If posCompSetup0.IDrawPrint0 = "1" Then
                If posCompSetup0.StopDrawCards0 = "1" Then
                    If tpaid(8) <> 0 Or tpaid(6) <> 0 Then
                        setupform.draw()
                    End If
                Else
                    setupform.draw()
                End If
            End If
            If Val(posCompSetup0.Alwaysprint0) = 1 Then
                PrintInvType()
            End If


            ' Setting P to 0 stops the mode 2 and 3 blocks from also running. This includes a mode
            ' 1 finish reached from a lay-by through paidinfull.
            P = 0
        End If
        If P = 2 Then
            ' In mode 2, a cash-out larger than the tender is rejected, unless the balance is zero
            ' or negative.
            If ivcashout > tendedtot And temptot > 0 Then
                MsgBox("Cash Out Amount is greater than the tendered amount", MsgBoxStyle.Critical, "Stop") : tpaid = New Decimal(8) {} : GoTo again
            End If
            PosTop0.Stat0 = "N"
            PosTop0.tended0 = tendedtot
            cleanInvTop(IvTopRec0)
            ' Mode 2 always takes its number from the invoice book and never from the POS counter.
            If Trim(PosTop0.invoiceNo0) = "" Then
                FindEmptyInvoice(posCompSetup0.ivprefix0 & "invtop.iv4", 0, InvNumber, IvTopLn)
                If InvNumber = 0 Then
                    MsgBox("Invoice max size is set to " & AllSetup0.InvPerBook0 & vbCr & "And Invoice book " & posCompSetup0.ivprefix0 & " is Full!" & vbCr & "Please change Book Prefix first.", MsgBoxStyle.Critical)
                    Me.Enabled = True
                    scanBut_Click(sender, e)
                    Exit Sub
                End If
                PosTop0.invoiceNo0 = posCompSetup0.ivprefix0 & InvNumber.ToString & " "
            End If
            ' Both branches apply one rule. Any difference between balance and tender keeps status
            ' N and adds the tender to earlier part payments; for example, 20 paid before plus 30
            ' now stores 50. An exact match marks the invoice paid.
            If temptot > 0 Then
                If (temptot - tendedtot) <> 0 Then
                    PosTop0.partpaid0 = tendedtot + ivPartPaid
                    PosTop0.Stat0 = "N"
                    PartPaidLineSet()
                Else
                    PosTop0.partpaid0 = "0"
                    PosTop0.Stat0 = "P"
                    ppaylabel.Visible = False
                    If PosTop0.loadedInv0 = 1 Then
                        PartPaidLineSet()
                    End If
                End If
            Else
                If (temptot - tendedtot) <> 0 Then
                    PosTop0.partpaid0 = tendedtot + ivPartPaid
                    PosTop0.Stat0 = "N"
                    PartPaidLineSet()
                Else
                    PosTop0.partpaid0 = "0"
                    PosTop0.Stat0 = "P"
                    ppaylabel.Visible = False
                    If PosTop0.loadedInv0 = 1 Then
                        PartPaidLineSet()
                    End If
                End If
            End If
            paySavingData()
            ' Here saveInvoice runs whatever the first character is.
            saveInvoice(Mid(PosTop0.invoiceNo0, 1, 1), Val(Mid(PosTop0.invoiceNo0 & Space(5), 2, 5)))
            On Error Resume Next
            Kill(NetPath & "Curbot" & computer & ".pos")
            Kill(NetPath & "Curtop" & computer & ".pos")
            If posCompSetup0.IDrawPrint0 = "1" Then
                If posCompSetup0.StopDrawCards0 = "1" Then
                    If tpaid(8) <> 0 Or tpaid(6) <> 0 Then
                        setupform.draw()
                    End If
                Else
                    ' Without StopDrawCards0, mode 2 opens the drawer only when something was
                    ' tendered.
                    If tendedtot <> 0 Then
                        setupform.draw()
                    End If
                End If
            End If
            If Val(posCompSetup0.Alwaysprint0) = 1 Then
                PrintInvType()
            End If


            P = 0
        End If
        If P = 3 Then
            ' In the lay-by path, a missing payment type restarts the wizard but keeps the amounts
            ' already entered.
            If whichcard < 1 Then
                MsgBox("Payment Type was not Selected", MsgBoxStyle.Critical, "Check")
                GoTo again
            End If
            If ivcashout > tendedtot Then
                MsgBox("Cash Out Amount is greater than the tendered amount", MsgBoxStyle.Critical, "Stop")
                tpaid = New Decimal(8) {}
                GoTo again
            End If
            ' A lay-by that is now covered in full goes through the paid path as P = 1, from the
            ' change and cash-trim steps, which did nothing while P was 3.
            If tendedtot >= temptot Then
                If MsgBox("The Tendered amount makes this Layby Paid in full" & vbCr & "Ok = Now Paid in Full" & vbCr & "Cancel = Redo Wrong Payment ", MsgBoxStyle.Critical + MsgBoxStyle.Question + MsgBoxStyle.OkCancel, "Stop Layby is Paid") = MsgBoxResult.Ok Then
                    P = 1
                    GoTo paidinfull
                Else
                    tpaid = New Decimal(8) {}
                    GoTo again
                End If

            End If
            PosTop0.tended0 = tendedtot
            cleanInvTop(IvTopRec0)
            If Trim(PosTop0.invoiceNo0) = "" Then
                FindEmptyInvoice(posCompSetup0.ivprefix0 & "invtop.iv4", 0, InvNumber, IvTopLn)
                If InvNumber = 0 Then
                    MsgBox("Invoice max size is set to " & AllSetup0.InvPerBook0 & vbCr & "And Invoice book " & Pre & " is Full!" & vbCr & "Please change Book Prefix first.", MsgBoxStyle.Critical)
                    Me.Enabled = True
                    scanBut_Click(sender, e)
                    Exit Sub
                End If
                PosTop0.invoiceNo0 = posCompSetup0.ivprefix0 & InvNumber.ToString & " "
            End If
            ' A lay-by not yet covered stays at status L, with the tender added to earlier part
            ' payments. For example, 40 paid before plus 25 now stores 65.
            PosTop0.partpaid0 = tendedtot + ivPartPaid
            PosTop0.Stat0 = "L"
            PartPaidLineSet()
            paySavingData()
            saveInvoice(Mid(PosTop0.invoiceNo0, 1, 1), Val(Mid(PosTop0.invoiceNo0 & Space(5), 2, 5)))
            On Error Resume Next
            Kill(NetPath & "Curbot" & computer & ".pos")
            Kill(NetPath & "Curtop" & computer & ".pos")
            If posCompSetup0.IDrawPrint0 = "1" Then
                If posCompSetup0.StopDrawCards0 = "1" Then
                    If tpaid(8) <> 0 Or tpaid(6) <> 0 Then
                        setupform.draw()
                    End If
                Else
                    setupform.draw()
                End If
            End If
            If Val(posCompSetup0.Alwaysprint0) = 1 Then
                PrintInvType()
            End If

            P = 0
        End If
        ' After a finishing path, or a P value that matched none of the paths, the screen is reset
        ' and focus returns to the scan box.
        resetpos()
        Me.Enabled = True
        Me.Activate()
        Me.BringToFront()
        scanBox.Select()
    End Sub
End Class
