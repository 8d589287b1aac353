' Fills the setup form's controls from three settings records read from disk: an invoicing setup
' and a point-of-sale setup, whose file names include the computer value, and a shared AllSetup
' record. Each record is read with loadone, has some fields defaulted or corrected, is shown in
' checkboxes and text boxes, and is then written back with saveone so the corrected values
' persist. Most flags are checked when Val(field) = 1, but the pin locks, cutter, small receipt,
' cash drawer and pole flags compare against the exact string "1". Some controls' Enabled state
' depends on other settings, and the shared CF number format is also set here.
Partial Public Class setupform
    Inherits System.Windows.Forms.Form

    Sub loadsetups()
        ' Errors do not stop the load, so a missing file or Asc on an empty string skips only the
        ' failing statement and the remaining controls are still filled.
        On Error Resume Next

        ' The checks that follow work on ivCompSetup0 after this read.
        loadone("invSetup" & computer & ".fil", 0, 1, 7, compsetupln)

        ' A blank prefix list, or one whose first character is code 0 as in an unwritten record,
        ' falls back to the point-of-sale prefix.
        If Trim(ivCompSetup0.ivprelist0) = "" Or Asc(ivCompSetup0.ivprelist0) = 0 Then
            ivCompSetup0.ivprelist0 = posCompSetup0.ivprefix0
        End If

        ' A second fallback to "A" covers the case where the point-of-sale prefix was blank too,
        ' so the list normally ends non-blank.
        If Trim(ivCompSetup0.ivprelist0) = "" Or Asc(ivCompSetup0.ivprelist0) = 0 Then
            ivCompSetup0.ivprelist0 = "A"
        End If

        ' Writes the invoicing record back so the defaulted prefix list is stored.
        saveone("invSetup" & computer & ".fil", 0, 1, 7, compsetupln)

        loadone("posSetup" & computer & ".fil", 0, 1, 17, posCompSetupln)

        ' Codes 48 to 90 span the digits, a few symbols and the capital letters, and the UCase
        ' lets lower case through; for example "b" becomes 66 and is kept, while "#" is 35 and is
        ' replaced by the invoicing prefix.
        If Asc(UCase(posCompSetup0.ivprefix0)) < 48 Or Asc(UCase(posCompSetup0.ivprefix0)) > 90 Then
            posCompSetup0.ivprefix0 = ivCompSetup0.ivprefix0
        End If

        InvBookBox.Text = Trim(posCompSetup0.ivprefix0)

        If Val(posCompSetup0.autotax0) = 1 Then
            AutoTaxRateCk.Checked = True
        Else
            AutoTaxRateCk.Checked = False
        End If

        If Val(posCompSetup0.round0) = 1 Then
            FiveCentCk.Checked = True
        Else
            FiveCentCk.Checked = False
        End If

        ' CF is the shared display format: "0.00##" shows two to four decimals, so 1.5 shows as
        ' "1.50" and 1.2345 as "1.2345", while "0.00" rounds both to two places.
        If Val(posCompSetup0.Calc4Dec0) = 1 Then
            FourDecCk.Checked = True
            CF = "0.00##"
        Else
            FourDecCk.Checked = False
            CF = "0.00"
        End If

        If Val(posCompSetup0.Isoundoff0) = 1 Then
            SoundCk.Checked = True
        Else
            SoundCk.Checked = False
        End If

        If Val(posCompSetup0.AskOrderNo0) = 1 Then
            OrderCk.Checked = True
        Else
            OrderCk.Checked = False
        End If

        If Val(posCompSetup0.OrderOnlyUnpaid0) = 1 Then
            OrderOnlyUnpaidCk.Checked = True
        Else
            OrderOnlyUnpaidCk.Checked = False
        End If

        If Val(posCompSetup0.AskchequeNo0) = 1 Then
            askChequeCk.Checked = True
        Else
            askChequeCk.Checked = False
        End If

        If Val(posCompSetup0.showcost0) = 1 Then
            showCostCk.Checked = True
        Else
            showCostCk.Checked = False
        End If

        ' When everything goes to invoicing, the combined log option cannot be changed.
        If Val(posCompSetup0.AllToInvoicing0) = 1 Then
            AllToInvCk.Checked = True
            BothLogCk.Enabled = False
        Else
            AllToInvCk.Checked = False
            BothLogCk.Enabled = True
        End If

        If Val(posCompSetup0.MustHave8days0) = 1 Then
            term7daysCk.Checked = True
        Else
            term7daysCk.Checked = False
        End If

        If Val(posCompSetup0.AddAndPhSet0) = 1 Then
            AddAndPhCk.Checked = True
        Else
            AddAndPhCk.Checked = False
        End If

        If Val(posCompSetup0.LineDiscountShow0) = 1 Then
            LineDiscShowCk.Checked = True
        Else
            LineDiscShowCk.Checked = False
        End If

        noteBox1.Text = Trim(posCompSetup0.invnote10)
        noteBox2.Text = Trim(posCompSetup0.invnote20)
        notpaidBox.Text = Trim(posCompSetup0.notPaidNote0)
        LaybuyBox.Text = Trim(posCompSetup0.LaybuyNote0)
        PaidBox.Text = Trim(posCompSetup0.paidNote0)

        If Val(posCompSetup0.KeepArchives0) = 1 Then
            ArchivesCK.Checked = True
        Else
            ArchivesCK.Checked = False
        End If

        If Val(posCompSetup0.ArchPinLock0) = 1 Then
            ArchLockCk.Checked = True
        Else
            ArchLockCk.Checked = False
        End If

        ' One stored flag drives both print checkboxes, so they always load with the same state.
        If Val(posCompSetup0.Alwaysprint0) = 1 Then
            printInvCk.Checked = True
            PrintCk.Checked = True
        Else
            printInvCk.Checked = False
            PrintCk.Checked = False
        End If

        If Val(posCompSetup0.printLhead0) = 1 Then
            LHeadChk.Checked = True
        Else
            LHeadChk.Checked = False
        End If

        If Val(posCompSetup0.printBox0) = 1 Then
            boxsChk.Checked = True
        Else
            boxsChk.Checked = False
        End If

        If Val(posCompSetup0.blueBox0) = 1 Then
            BlueChk.Checked = True
        Else
            BlueChk.Checked = False
        End If

        If Val(posCompSetup0.PrintTaxPrice0) = 1 Then
            taxpriceCk.Checked = True
        Else
            taxpriceCk.Checked = False
        End If

        If Val(posCompSetup0.Printretail0) = 1 Then
            RetailCk.Checked = True
        Else
            RetailCk.Checked = False
        End If

        If Val(posCompSetup0.printExTax0) = 1 Then
            ExtaxTotCk.Checked = True
        Else
            ExtaxTotCk.Checked = False
        End If

        If Val(posCompSetup0.printunitwithTax0) = 1 Then
            UnitWithTaxCk.Checked = True
        Else
            UnitWithTaxCk.Checked = False
        End If

        If Val(posCompSetup0.buildAskQty0) = 1 Then
            buildAskCk.Checked = True
        Else
            buildAskCk.Checked = False
        End If

        If Val(posCompSetup0.printNoPart0) = 1 Then
            NoPartCk.Checked = True
        Else
            NoPartCk.Checked = False
        End If

        If Val(posCompSetup0.ColumnPart0) = 1 Then
            IndentCk.Checked = True
        Else
            IndentCk.Checked = False
        End If

        ' NoPartCk overrides IndentCk: even if ColumnPart0 is 1, the indent box is cleared and
        ' locked, though the stored ColumnPart0 is not changed here.
        If NoPartCk.Checked = True Then
            IndentCk.Checked = False
            IndentCk.Enabled = False
        Else
            IndentCk.Enabled = True
        End If

        If Val(posCompSetup0.AskAmounts0) = 1 Then
            LineAmtCk.Checked = True
        Else
            LineAmtCk.Checked = False
        End If

        If Val(posCompSetup0.InvStatement0) = 1 Then
            InvStatementCk.Checked = True
        Else
            InvStatementCk.Checked = False
        End If

        alinetopbox.Text = Trim(posCompSetup0.TOPaline0)
        alineleftbox.Text = Trim(posCompSetup0.LEFTaline0)
        InvFormBox.Text = Trim(posCompSetup0.InvLayout0)

        If Val(posCompSetup0.IxTwo0) = 1 Then
            I2xCk.Checked = True
        Else
            I2xCk.Checked = False
        End If

        ' When I2x is on, the laybuy copy option is locked off and its stored flag is forced to
        ' "0", which the save further down persists.
        If I2xCk.Checked = False Then
            LayBy2xCk.Enabled = True
            If Val(posCompSetup0.Printlaybyx20) = 1 Then
                LayBy2xCk.Checked = True
            Else
                LayBy2xCk.Checked = False
            End If
        Else
            LayBy2xCk.Enabled = False
            posCompSetup0.Printlaybyx20 = "0"
            LayBy2xCk.Checked = False
        End If


        If Val(posCompSetup0.condPrn0) = 1 Then
            prnCondCk.Checked = True
        Else
            prnCondCk.Checked = False
        End If

        ' These lock flags use an exact string match, so a stored " 1" stays unchecked although
        ' Val would read it as 1.
        If posCompSetup0.pricePinLock0 = "1" Then
            priceLockCk.Checked = True
        Else
            priceLockCk.Checked = False
        End If

        If posCompSetup0.editPinLock0 = "1" Then
            EditLockCk.Checked = True
        Else
            EditLockCk.Checked = False
        End If

        If posCompSetup0.dissPinLock0 = "1" Then
            DisLockCk.Checked = True
        Else
            DisLockCk.Checked = False
        End If

        If posCompSetup0.hotPinLock0 = "1" Then
            hotlockCk.Checked = True
        Else
            hotlockCk.Checked = False
        End If

        If posCompSetup0.totPinLock0 = "1" Then
            TotLockCk.Checked = True
        Else
            TotLockCk.Checked = False
        End If

        TextBox13.Text = Trim(posCompSetup0.TillFloat0)

        If Val(posCompSetup0.IDockPrint0) = 1 Then
            DocketPrnCk.Checked = True
        Else
            DocketPrnCk.Checked = False
        End If

        ' Epson is checked first as the default; a brand of 1 or 2 then checks the Star or Citizen
        ' control instead.
        epsonCk.Checked = True

        If Val(posCompSetup0.IDocketBrand0) = 1 Then
            StarCk.Checked = True
        End If

        If Val(posCompSetup0.IDocketBrand0) = 2 Then
            CitizenCk.Checked = True
        End If

        ' A port starting with "WD" is shown as the Windows driver with no baud rate. Any other
        ' port clears docketName0 to a single space, and baud stays editable except for LPT ports,
        ' so "COM1" enables it and "LPT1" does not.
        If Mid(Trim(posCompSetup0.IDocketPort0), 1, 2) = "WD" Then
            PComport.Text = "Windows Driver"
            PBaudRate.Enabled = False
        Else
            posCompSetup0.docketName0 = " "
            PComport.Text = Trim(posCompSetup0.IDocketPort0)
            If Mid(UCase(Trim(posCompSetup0.IDocketPort0)), 1, 3) = "LPT" Then
                PBaudRate.Enabled = False
            Else
                PBaudRate.Enabled = True
            End If

        End If

        PBaudRate.Text = Trim(posCompSetup0.IDocketBaud0)

        If posCompSetup0.IDCuter0 = "1" Then
            CuterCk.Checked = True
        Else
            CuterCk.Checked = False
        End If

        If posCompSetup0.smallreceipt0 = "1" Then
            smallreceiptCk.Checked = True
        Else
            smallreceiptCk.Checked = False
        End If

        ' allPrintopt is the default; a printer option of 1 or 2 then checks the paid-only or
        ' ask-to-print control.
        allPrintopt.Checked = True

        If Val(posCompSetup0.IusePrinterOpt0) = 1 Then
            paidOnlyopt.Checked = True
        End If

        If Val(posCompSetup0.IusePrinterOpt0) = 2 Then
            ask2printopt.Checked = True
        End If

        ' A docket width outside 30 to 42 characters, including a blank field where Val gives 0,
        ' is reset to "40"; 42 is kept.
        If Val(posCompSetup0.DocketWD0) < 30 Or Val(posCompSetup0.DocketWD0) > 42 Then
            posCompSetup0.DocketWD0 = "40"
        End If

        chrBox.Text = posCompSetup0.DocketWD0

        linesBox.Text = Trim(posCompSetup0.docLines0)
        pictureBox.Text = Trim(posCompSetup0.IDPictSize0)

        If posCompSetup0.IDrawPrint0 = "1" Then
            CashDrawCK.Checked = True
        Else
            CashDrawCK.Checked = False
        End If

        ' "PS" is displayed as the printer socket, which needs no baud rate; other ports follow
        ' the same LPT rule as the docket printer.
        If Trim(posCompSetup0.IDrawPort0) = "PS" Then
            DrawPort.Text = "Printer Socket"
            DBaudRate.Enabled = False
        Else
            DrawPort.Text = Trim(posCompSetup0.IDrawPort0)
            If Mid(UCase(Trim(DrawPort.Text)), 1, 3) = "LPT" Then
                DBaudRate.Enabled = False
            Else
                DBaudRate.Enabled = True
            End If

        End If

        DBaudRate.Text = Trim(posCompSetup0.IDrawBaud0)

        If Val(posCompSetup0.StopDrawCards0) = 1 Then
            DrawStopCk.Checked = True
        Else
            DrawStopCk.Checked = False
        End If

        If posCompSetup0.poleOn0 = "1" Then
            poleOnCk.Checked = True
        Else
            poleOnCk.Checked = False
        End If
        PolePortCombo.Text = Trim(posCompSetup0.polePort0)
        PoleRateCombo.Text = Trim(posCompSetup0.poleBaud0)
        If Val(posCompSetup0.itemsOnPole0) = 1 Then
            PoleItemCk.Checked = True
        Else
            PoleItemCk.Checked = False
        End If

        PoleMessBox.Text = posCompSetup0.poleMess0
        ' Any pole type other than 1, blank included, selects the Epson pole display.
        If Val(posCompSetup0.poleType0) = 1 Then
            poleCD5520Ck.Checked = True
        Else
            poleEpsonCk.Checked = True
        End If

        ' Values 0, 1 and 2 pick the daily, per-invoice or combined log; any other value leaves
        ' all three as they were.
        If Val(posCompSetup0.logByInv0) = 0 Then
            logDayCk.Checked = True
        End If

        If Val(posCompSetup0.logByInv0) = 1 Then
            LogInvCK.Checked = True
        End If

        If Val(posCompSetup0.logByInv0) = 2 Then
            BothLogCk.Checked = True
        End If

        ' Any stored value other than exactly "0", blank included, turns the days takings option
        ' on.
        If posCompSetup0.KeepDaysTakings0 <> "0" Then
            DaysTakeCk.Checked = True
        Else
            DaysTakeCk.Checked = False
        End If

        ' The daily log button is locked while logging by invoice.
        If LogInvCK.Checked = True Then
            LogDaybut.Enabled = False
        Else
            LogDaybut.Enabled = True
        End If

        ' Persists the point-of-sale corrections made above: prefix, laybuy copy flag, docket name
        ' and docket width.
        saveone("posSetup" & computer & ".fil", 0, 1, 17, posCompSetupln)

        ' This file name has no computer value in it, so every computer reads the same AllSetup
        ' record.
        loadone("AllSetup.fil", 0, 1, 6, 1024)
        ' Val then ToString shows a clean number, so " 12.5" becomes "12.5" and a blank becomes
        ' "0".
        defaultTaxBox.Text = Val(AllSetup0.taxdefault0).ToString()
        ' The checkbox is inverted from the field: it is checked when TaxBeforMarkup0 is 0.
        If Val(AllSetup0.TaxBeforMarkup0) = 0 Then
            GstCk.Checked = True
        Else
            GstCk.Checked = False
        End If

        ' Fewer than 100 invoices per book, blank included, is reset to "3000"; the value is not
        ' shown on the form but is stored by the save at the end.
        If Val(AllSetup0.InvPerBook0) < 100 Then
            AllSetup0.InvPerBook0 = "3000"
        End If

        PointsBox.Text = AllSetup0.PointsPerDoll0
        custPreBox.Text = Trim(AllSetup0.custCardPre0)

        ' A named card gets the caption "&1 Name", making Alt+1 its keyboard shortcut; a blank
        ' name leaves the existing caption unchanged. The other four cards follow the same
        ' pattern.
        If Trim(AllSetup0.card1name0) <> "" Then
            card1ck.Text = "&1 " & Trim(AllSetup0.card1name0)
        End If

        If Trim(AllSetup0.card2name0) <> "" Then
            card2Ck.Text = "&2 " & Trim(AllSetup0.card2name0)
        End If

        If Trim(AllSetup0.card3name0) <> "" Then
            Card3Ck.Text = "&3 " & Trim(AllSetup0.card3name0)
        End If

        If Trim(AllSetup0.card4name0) <> "" Then
            card4Ck.Text = "&4 " & Trim(AllSetup0.card4name0)
        End If

        If Trim(AllSetup0.card5name0) <> "" Then
            Card5Ck.Text = "&5 " & Trim(AllSetup0.card5name0)
        End If

        ' Writes the shared record back so the invoices-per-book default is stored.
        saveone("AllSetup.fil", 0, 1, 6, 1024)
    End Sub

End Class
