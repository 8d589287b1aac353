' Records a customer payment against one or more selected invoices when OK is pressed. The entry
' fields are checked first. The last selected invoice (Pre, InvNumber) is then marked part-paid or
' fully paid, and a point-of-sale header and line are built with the payment text. Archive,
' day-takings, ledger and customer-point records are written next, and every other selected
' invoice is marked paid before the form hides. The records IvTopRec0, PosTop0, LEDrec0 and
' custrec0 are shared module-level buffers, so each must be loaded, changed and saved in that
' order before the next load reuses it.
Partial Public Class Payform
    Inherits System.Windows.Forms.Form

    Private Sub okbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles okbut.Click
        On Error Resume Next
        ' Any category outside 101–150 falls back to 101, so 0 or 175 becomes 101.
        If catnum > 150 Or catnum < 101 Then catnum = 101
        posCompSetup0.incat0 = CStr(catnum)
        posCompSetup0.inbank0 = CStr(banknum)
        Dim sourceFile As String = "posSetup" & computer & ".fil"
        Dim selectc As Integer = 0
        Dim top = 1
        ' The category and bank go into the setup file before validation, so they are kept even if
        ' a check below exits.
        saveone(sourceFile, selectc, top, 17, compsetupln)
        ' Val of non-numeric text is 0, so "abc" is refused the same as an empty box.
        If Val(amtbox.Text) = 0 Then
            MsgBox(" You can not continue without an Amount ")
            amtbox.Focus()
            Exit Sub
        ElseIf UCase(Trim(taxbox.Text)) = "C" Then
            MsgBox(" You must enter an Amount into the Tax Box or put in a [ 0 ]. ")
            taxbox.Focus()
            Exit Sub
        ElseIf UCase(Trim(personbox.Text)) = "C" Then
            MsgBox(" You must enter an Amount into the Personal Box or put in a [ 0 ]. ")
            personbox.Focus()
            Exit Sub
        ElseIf Trim(bankbox.Text) = "" Then
            MsgBox(" You must enter an Bank Number into the Bank Box. ")
            bankbox.Focus()
            Exit Sub
        End If
        desbox.Focus()
        changeamount = " "
        ' tot is the shortfall against the combined total of the selected invoices held in entry
        ' 0. A total of 300 with 250 paid leaves 50; paying 320 gives -20, which is refused.
        tot = Val(ivpayaray0(0).invTotal0) - Val(amtbox.Text)
        If tot < 0 Then
            MsgBox(" The Amount is more than the total of the selected Invoices. ")
            amtbox.Focus()
            Exit Sub
        End If
        ' The code reads IvTopRec0 after this call, so this is where the last selected invoice's
        ' header comes from.
        loadInvoice(Pre, InvNumber)
        If tot <> 0 Then
            loadInvoice(Pre, InvNumber)
            ' That invoice's outstanding balance must be able to carry the shortfall; otherwise
            ' the payment stops with nothing saved.
            If tot > Val(IvTopRec0.invTotal0) - Val(IvTopRec0.PartPaid0) Then
                MsgBox("The Last Invoice that was selected will hold the part payment amount" & vbCr & _
                "This Invoice is to small an amount to do this and Payment will be stopped!" & vbCr & _
                "TIP: Do not Select Credit notes last " & vbCr & _
                "      OR if amount outstanding is to big, drop of last invoice from select list.", vbCritical, "Last Invoice To Small")
                Exit Sub
            End If
            ' tot changes from the shortfall to the part paid now. Total 100, PartPaid 20 and
            ' shortfall 50 give 80 - 50 = 30, so PartPaid becomes 50 and exactly 50 stays owing.
            tot = (Val(IvTopRec0.invTotal0) - Val(IvTopRec0.PartPaid0)) - tot
            IvTopRec0.PartPaid0 = Format(Val(IvTopRec0.PartPaid0) + tot, "0.00")
            IvTopRec0.PaymentType0 = Trim(cqhbox.Text)
            ' PageLen0 is incremented first, so the new value indexes the free ivlist0 line that
            ' receives the payment note.
            IvTopRec0.PageLen0 = (Val(IvTopRec0.PageLen0) + 1).ToString
            If Trim(cqhbox.Text) = "" Then cqhbox.Text = "CASH"
            ivlist0(Val(IvTopRec0.PageLen0)).partnum0 = "*PART PAID* "
            ivlist0(Val(IvTopRec0.PageLen0)).partname0 = Format(Val(amtbox.Text), "c") & " on " & daybox.Text & "-" & filedate0 & " by " & Trim(cqhbox.Text)

        Else
            ' A zero shortfall settles the invoice: status P, nothing part-paid, and a paid date
            ' made from the day box plus the month (first 2) and year (last 4) characters of
            ' filedate0.
            IvTopRec0.PartPaid0 = "0.00"
            IvTopRec0.Stat0 = "P"
            IvTopRec0.PaymentType0 = Trim(cqhbox.Text)
            IvTopRec0.IDay0 = Format(Val(daybox.Text), "#00")
            IvTopRec0.IMonth0 = Strings.Left(filedate0, 2)
            IvTopRec0.IYear0 = Strings.Right(filedate0, 4)
            IvTopRec0.PageLen0 = (Val(IvTopRec0.PageLen0) + 1).ToString
            If Trim(cqhbox.Text) = "" Then cqhbox.Text = "CASH"
            ivlist0(Val(IvTopRec0.PageLen0)).partnum0 = "*FULLY PAID* "
            ivlist0(Val(IvTopRec0.PageLen0)).partname0 = Format(Val(amtbox.Text), "c") & " on " & daybox.Text & "-" & filedate0 & " by " & Trim(cqhbox.Text)
        End If
        ' The POS header takes its customer fields from the invoice and its date from the session
        ' date fields.
        PosTop0.recordnum0 = Space(5)
        PosTop0.day0 = dateday0
        PosTop0.month0 = datemonth0
        PosTop0.year0 = dateyear0
        PosTop0.invoiceNo0 = Pre & InvNumber.ToString
        PosTop0.Name0 = IvTopRec0.name0
        PosTop0.add0 = IvTopRec0.add0
        PosTop0.city0 = IvTopRec0.city0
        PosTop0.post0 = IvTopRec0.post0
        PosTop0.Staff0 = Mid(pointForm.salesCombo.SelectedItem.ToString, 1, 2)
        If pointForm.taxexempCk.Checked = True Then
            PosTop0.taxempt0 = "1"
        Else
            PosTop0.taxempt0 = "0"
        End If
        PosTop0.ph0 = IvTopRec0.ph0
        PosTop0.actnum0 = IvTopRec0.Actnum0
        PosTop0.Stat0 = IvTopRec0.Stat0
        PosTop0.tottax0 = ivpayaray0(0).invtaxtot0
        PosTop0.total0 = ivpayaray0(0).invTotal0
        PosTop0.cashout0 = Space(10)
        paidamt = Val(amtbox.Text)
        temptot = Val(amtbox.Text)
        tendedtot = paidamt
        pointForm.GtotLabel.Text = Format(paidamt, "c")
        pointForm.changeLabel.Text = Format(0, "c")
        pointForm.ppaylabel.Visible = False
        PosTop0.partpaid0 = paidamt.ToString
        PosTop0.loadedInv0 = "1"
        PosTop0.cost0 = paidamt.ToString
        ' Each ticked tender box is given the whole amount; each unticked one is filled with 10
        ' spaces.
        If card1ck.Checked Then PosTop0.card10 = amtbox.Text Else PosTop0.card10 = Space(10)
        If card2ck.Checked Then PosTop0.card20 = amtbox.Text Else PosTop0.card20 = Space(10)
        If card3ck.Checked Then PosTop0.card30 = amtbox.Text Else PosTop0.card30 = Space(10)
        If card4ck.Checked Then PosTop0.card40 = amtbox.Text Else PosTop0.card40 = Space(10)
        If card5ck.Checked Then PosTop0.card50 = amtbox.Text Else PosTop0.card50 = Space(10)
        If chequeCk.Checked Then PosTop0.Cheque0 = amtbox.Text Else PosTop0.Cheque0 = Space(10)
        If EftposCk.Checked Then PosTop0.eftpos0 = amtbox.Text Else PosTop0.eftpos0 = Space(10)
        If cashCk.Checked Then PosTop0.cash0 = amtbox.Text Else PosTop0.cash0 = Space(10)
        PosTop0.tended0 = amtbox.Text
        PosTop0.rate0 = "R"
        PosTop0.orderNo0 = IvTopRec0.order0
        PosTop0.chequeNo0 = cqhbox.Text
        PosTop0.points0 = Space(10)
        For I = 0 To 79
            cleanposbot(posBot0.posItem0(I))
        Next
        posBot0.posItem0(2).FileName0 = "."
        posBot0.posItem0(2).partname0 = "Received Payment of " & Format(Val(amtbox.Text), "c") & " on " & dateday0 & "-" & datemonth0 & "-" & dateyear0 & " " & Trim(cqhbox.Text)
        If posCompSetup0.KeepArchives0 = "1" Then
            ' The month and day strings are joined before Val, so "03" and "15" give 315 for
            ' comparing with newdate.
            If Val(datemonth0 & dateday0) >= newdate Then
                newdate = 0
                posCompSetup0.datenew0 = "0"
                Dim h1 As String = "posSetup" & computer & ".fil"
                top = 0
                selectc = 1
                saveone(h1, top, selectc, 17, posCompSetupln)
            End If
            ' When newdate is 0 the archive uses today's month-year and day; otherwise it uses
            ' tomorrow's.
            If newdate = 0 Then
                saveArchive(datemonth0 & "-" & Mid(dateyear0, 3, 2), dateday0)
            Else
                saveArchive(Format(tomorrow0.Month, "00") & "-" & Mid(tomorrow0.Year, 3, 2), Format(tomorrow0.Day, "00"))
            End If
        End If
        If posCompSetup0.KeepDaysTakings0 <> "0" Then saveDayTake("I")
        ' The ledger category uses the same 101–150 range, read from the label and kept as a
        ' 3-digit string.
        If Val(catnumlabel.Text) > 150 Or Val(catnumlabel.Text) < 101 Then catnumlabel.Text = "101"
        LEDrec0.cat0 = Trim(Format(Val(catnumlabel.Text), "#000"))
        LEDrec0.mon0 = Strings.Left(filedate0, 2)
        LEDrec0.inv0 = ivpayaray0(0).IPre0 & Trim(ivpayaray0(0).recordnum0)
        ' The order number is right-aligned in a 12-character field.
        LEDrec0.order0 = Microsoft.VisualBasic.Right(Strings.Space(12) & Trim(ivpayaray0(0).order0), 12)
        ' The description is capitalised, lower-cased after the first letter, and padded to 30
        ' characters.
        LEDrec0.dis0 = UCase(Mid(desbox.Text, 1, 1)) & LCase(Mid(desbox.Text & Strings.Space(30), 2, 29))
        LEDrec0.nam0 = BCaseF(LCase(Trim(namebox.Text))) & " "
        LEDrec0.day0 = Format(Val(daybox.Text), "#00")
        LEDrec0.BANK0 = Trim(Format(Val(bankbox.Text), "#00"))
        If Trim(cqhbox.Text) = "" Then cqhbox.Text = "CASH"
        ' The cheque field is upper-cased and padded or cut to exactly 10 characters, "CASH" if it
        ' was blank.
        LEDrec0.chk0 = Mid((UCase(cqhbox.Text) & Strings.Space(10)), 1, 10)
        ' Amounts are zero-padded to fixed width, so 12.5 becomes "00000012.50".
        LEDrec0.RecTot0 = Trim(Format(Val(amtbox.Text), "#00000000.00"))
        LEDrec0.RecPer0 = Trim(Format(Val(personbox.Text), "#00000000.00"))
        LEDrec0.tax0 = Trim(Format(Val(taxbox.Text), "#000000.00"))
        LEDrec0.remit0 = "0000-000"
        LEDrec0.deposit0 = " "
        LEDrec0.bkrec0 = "0"
        ' Characters 1–4 and 6–7 of a "YYYY-MM" creation date are joined into YYYYMM.
        LEDrec0.crdate0 = Mid(Trim(creatbox.Text), 1, 4) & Mid(Trim(creatbox.Text), 6, 2)
        ' A blank creation date, or one with a year below 2000, takes the first selected invoice's
        ' year and month instead.
        If Trim(LEDrec0.crdate0) = "" Or Val(Mid(LEDrec0.crdate0, 1, 4)) < 2000 Then
            LEDrec0.crdate0 = ivpayaray0(0).IYear0 & ivpayaray0(0).IMonth0
            MsgBox(" Creation Date was reset to " & ivpayaray0(0).IYear0 & "-" & ivpayaray0(0).IMonth0)
        End If
        LEDrec0.year0 = Microsoft.VisualBasic.Right(filedate0, 4)
        LEDrec0.bankname0 = " "
        LEDrec0.branchdep0 = " "
        LEDrec0.accountdep0 = " "
        LEDrec0.araynum0 = " "
        LEDrec0.locktag0 = "0"
        ' H returns 0 when no free ledger slot is found; the method then exits before the ledger,
        ' customer or invoice records are saved.
        FindEmptyLedRec(filedate0 & ".led", H, ledrecnum, RCln)
        If H = 0 Then
            MsgBox(LEDrec0.inv0 & " could not be saved. ", vbCritical, "File full or Error")
            Exit Sub
        End If
        ' ledrecnum, from the search above, becomes the record's own number and its write
        ' position.
        LEDrec0.recnum0 = Trim(Str(ledrecnum)) & " "
        saveone(filedate0 & ".led", 0, ledrecnum, 15, RCln)
        ' Loyalty points move only for account numbers above 1 and only when the invoice is fully
        ' paid (status P).
        custrecnum = Val(IvTopRec0.Actnum0)
        If custrecnum > 1 Then
            loadone("ANamedata.bw1", 0, custrecnum, 10, custln)
            If custrec0.pointYN0 = "1" And IvTopRec0.Stat0 = "P" Then
                ' If another user holds the record, the user is warned and the record is read
                ' again so the fresh copy is updated.
                If custrec0.locktag0 = "1" Then
                    MsgBox("THIS SUPPLIER IS TAGGED AS IN USE BY ANOTHER USER PLEASE CHECK" & vbCr & "THAT NO OTHER USER HAS THIS RECORD OPEN " & vbCr & "Press OK if safe.", MsgBoxStyle.Information)
                    loadone("ANamedata.bw1", 0, custrecnum, 10, custln)
                End If
                tot = Val(IvTopRec0.pointBAL0)
                ' The invoice's point balance is added, and format "0" rounds the result to a
                ' whole number.
                custrec0.pointBAL0 = Format(Val(custrec0.pointBAL0) + tot, "0")
                custrec0.locktag0 = "0"
                saveone("ANamedata.bw1", 0, custrecnum, 10, custln)
            End If
        End If
        ' This saves the last selected invoice, which was changed above.
        saveInvoice(Pre, InvNumber)
        If Paycount > 1 Then
            For I = 1 To Paycount
                ' Entries 1 to Paycount are the selected invoices; the one matching Pre and
                ' InvNumber was already settled above and is skipped.
                If Pre = ivpayaray0(I).IPre0 And InvNumber = Val(ivpayaray0(I).recordnum0) Then
                Else
                    loadone(ivpayaray0(I).IPre0 & "invtop.iv4", InvEndi, Val(ivpayaray0(I).recordnum0), 20, IvTopLn)
                    If IvTopRec0.locktag0 = "1" Then
                        MsgBox("Invoice " & ivpayaray0(I).IPre0 & Val(ivpayaray0(I).recordnum0).ToString & " May be Open to Edit by Another User PLESAE CHECK! if so close before pressing OK", vbExclamation, "Please Check Network Users")
                        loadone(ivpayaray0(I).IPre0 & "invtop.iv4", InvEndi, Val(ivpayaray0(I).recordnum0), 20, IvTopLn)
                        IvTopRec0.locktag0 = "0"
                    End If
                    ' Every other selected invoice is settled in full, with the same paid date
                    ' rules as a full payment.
                    IvTopRec0.PartPaid0 = "0.00"
                    IvTopRec0.Stat0 = "P"
                    IvTopRec0.PaymentType0 = Trim(cqhbox.Text)
                    IvTopRec0.IDay0 = Format(Val(daybox.Text), "#00")
                    IvTopRec0.IMonth0 = Strings.Left(filedate0, 2)
                    IvTopRec0.IYear0 = Strings.Right(filedate0, 4)
                    saveone(ivpayaray0(I).IPre0 & "invtop.iv4", InvEndi, Val(ivpayaray0(I).recordnum0), 20, IvTopLn)
                    custrecnum = Val(IvTopRec0.Actnum0)
                    ' The points rule is the same as for the last invoice, using this invoice's
                    ' customer.
                    If custrecnum > 1 And IvTopRec0.Stat0 = "P" Then
                        loadone("ANamedata.bw1", 0, custrecnum, 10, custln)
                        If custrec0.pointYN0 = "1" Then
                            If custrec0.locktag0 = "1" Then
                                MsgBox("THIS SUPPLIER IS TAGGED AS IN USE BY ANOTHER USER PLEASE CHECK" & vbCr & "THAT NO OTHER USER HAS THIS RECORD OPEN " & vbCr & "Press OK if safe.", MsgBoxStyle.Information)
                                loadone("ANamedata.bw1", 0, custrecnum, 10, custln)
                            End If
                            tot = Val(IvTopRec0.pointBAL0)
                            custrec0.pointBAL0 = Format(Val(custrec0.pointBAL0) + tot, "0")
                            custrec0.locktag0 = "0"
                            saveone("ANamedata.bw1", 0, custrecnum, 10, custln)
                        End If
                    End If
                End If
            Next
        End If ' prints a multi pay
        ' The label is shown only while the drawer routine runs.
        drawLabel.Visible = True
        If posCompSetup0.IDrawPrint0 = "1" Then setupform.draw()
        drawLabel.Visible = False
        If posCompSetup0.poleOn0 = "1" Then setupform.displaypole("Total = " & Format(Val(amtbox.Text), "c"), Trim(posCompSetup0.poleMess0), True)
        ' The form is hidden, not closed, so its fields and state stay in memory.
        Hide()
    End Sub
End Class
