' Records one payment spread over several selected invoices and posts it as a point-of-sale
' transaction. After checking the form, the handler takes the invoice Pre/InvNumber as the one
' that absorbs any shortfall between the entered amount and the selection total in ivpayaray0(0).
' That invoice is part-paid or marked paid, a POS header and receipt line are built, and archives
' and day takings are optionally written. Ledger, customer-points and invoice records are then
' saved for that invoice. Every other entry in ivpayaray0(1..Paycount) is then marked fully paid
' with its own ledger record. IvTopRec0, LEDrec0, custrec0 and PosTop0 are shared buffers, filled
' just before each saveone or saveInvoice call that writes them, so the order of loads and saves
' matters.
Imports System.Drawing.Printing
Imports System.Data.OleDb
Imports System.IO

Imports System.IO.Ports
Imports Microsoft.VisualBasic
Imports C1.Win.C1Spell
Imports System.Math


Partial Public Class Payform
    Inherits System.Windows.Forms.Form

    Private Sub multbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles multbut.Click
        ' Any runtime error moves on to the next statement, so a failed file call or a missing
        ' control value does not stop the payment part way through.
        On Error Resume Next
        Dim sourceFile As String
        Dim A As Integer, B As Integer

        ' A category outside 101 to 150 is reset to 101 before the setup record is saved, for
        ' example 0 or 200 becomes 101.
        If catnum > 150 Or catnum < 101 Then
            catnum = 101
        End If
        posCompSetup0.incat0 = catnum.ToString
        posCompSetup0.inbank0 = banknum.ToString
        sourceFile = "posSetup" + computer + ".fil"
        A = 0
        B = 1
        ' Writes compsetupln to this computer's posSetup file with 0 and 1 as the two position
        ' arguments, in the reverse order of the later posCompSetupln save.
        saveone(sourceFile, A, B, 17, compsetupln)


        ' Val("C") is 0, so a "C" in the personal box gets past this check and is caught by the
        ' later "C" test instead.
        If Val(personbox.Text) <> 0 Then
            MsgBox(" You can not do a Personal Amount with Multiple Payment.  Pay one at a time to fix! ")
            amtbox.Focus()
            Exit Sub
        End If
        ' Val of a blank or non-numeric amount is 0, so both are rejected here.
        If Val(amtbox.Text) = 0 Then
            MsgBox(" You can not continue without an Amount ")
            amtbox.Focus()
            Exit Sub
        End If
        If UCase(Trim(taxbox.Text)) = "C" Then
            MsgBox(" You must enter an Amount into the Tax Box or put in a [ 0 ]. ")
            taxbox.Focus()
            Exit Sub
        End If
        If UCase(Trim(personbox.Text)) = "C" Then
            MsgBox(" You must enter an Amount into the Personal Box or put in a [ 0 ]. ")
            personbox.Focus()
            Exit Sub
        End If
        If Trim(bankbox.Text) = "" Then
            MsgBox(" You must enter an Bank Number into the Bank Box. ")
            bankbox.Focus()
            Exit Sub
        End If
        desbox.Focus()

        changeamount = " "

        ' tot is what stays unpaid across the selection, for example a selection total of 500 and
        ' an amount of 450 leave 50, while an amount of 520 gives -30 and is rejected as an
        ' overpayment.
        tot = Val(ivpayaray0(0).invTotal0) - Val(amtbox.Text)
        If tot < 0 Then
            MsgBox(" The Amount is more than the total of the selected Invoices. ")
            amtbox.Focus()
            Exit Sub
        End If

        ' The code after this reads IvTopRec0 and ivlist0 as the header and lines of invoice
        ' Pre/InvNumber.
        loadInvoice(Pre, InvNumber)
        If tot <> 0 Then
            ' The unpaid remainder must fit inside this invoice's outstanding balance, for example
            ' a total of 120 with 20 part-paid leaves 100, so a remainder of 150 stops the
            ' payment.
            If Convert.ToDouble(tot) > Val(IvTopRec0.invTotal0) - Val(IvTopRec0.PartPaid0) Then
                MsgBox("The Last Invoice that was selected will hold the part payment amount" + Chr(13) + _
                       "This Invoice is to small an amount to do this and Payment will be stopped!" + Chr(13) + _
                       "TIP: Do not Select Credit notes last " + Chr(13) + _
                       "      OR if amount outstanding is to big, drop of last invoice from select list.", _
                       MsgBoxStyle.Critical, "Last Invoice To Small")
                Exit Sub
            End If
            ' tot becomes the amount applied to this invoice now: outstanding minus remainder, so
            ' 100 - 50 = 50, and PartPaid0 goes from 20 to 70, leaving the 50 remainder owing.
            tot = Val(IvTopRec0.invTotal0) - Val(IvTopRec0.PartPaid0) - tot
            IvTopRec0.PartPaid0 = Format(Val(IvTopRec0.PartPaid0) + Convert.ToDouble(tot), "0.00")
            IvTopRec0.PaymentType0 = Trim(cqhbox.Text)
            ' PageLen0 is raised first and then used as the ivlist0 index, so the payment note is
            ' appended after the invoice's existing lines.
            IvTopRec0.PageLen0 = (Val(IvTopRec0.PageLen0) + 1).ToString
            If Trim(cqhbox.Text) = "" Then
                cqhbox.Text = "CASH"
            End If
            ivlist0(Val(IvTopRec0.PageLen0)).partnum0 = "*PART PAID* "
            ivlist0(Val(IvTopRec0.PageLen0)).partname0 = Format(Val(amtbox.Text), "c") + " on " + daybox.Text + "-" + filedate0 + " by " + Trim(cqhbox.Text)

        Else

            ' On an exact payment tot holds this invoice's outstanding balance, and the invoice is
            ' closed with status P, its part-paid amount reset and its date changed to the payment
            ' day.
            tot = Val(IvTopRec0.invTotal0) - Val(IvTopRec0.PartPaid0)
            IvTopRec0.PartPaid0 = "0.00"
            IvTopRec0.Stat0 = "P"
            IvTopRec0.PaymentType0 = Trim(cqhbox.Text)
            IvTopRec0.IDay0 = Format(Val(daybox.Text), "#00")              ' changes the date on the invoice to be the date it was paid
            ' The first two characters of filedate0 are used as the month and the last four as the
            ' year, the same split the ledger records use.
            IvTopRec0.IMonth0 = Strings.Left(filedate0, 2)
            IvTopRec0.IYear0 = Strings.Right(filedate0, 4)
            IvTopRec0.PageLen0 = (Val(IvTopRec0.PageLen0) + 1).ToString
            If Trim(cqhbox.Text) = "" Then
                cqhbox.Text = "CASH"
            End If
            ivlist0(Val(IvTopRec0.PageLen0)).partnum0 = "*FULLY PAID* "
            ivlist0(Val(IvTopRec0.PageLen0)).partname0 = Format(Val(amtbox.Text), "c") + " on " + daybox.Text + "-" + filedate0 + " by " + Trim(cqhbox.Text)

        End If

        ' PosTop0 is the header of the POS transaction that records this receipt, with the record
        ' number left blank.
        PosTop0.recordnum0 = Space(5)
        PosTop0.day0 = dateday0
        PosTop0.month0 = datemonth0
        PosTop0.year0 = dateyear0
        PosTop0.invoiceNo0 = Pre + InvNumber.ToString
        PosTop0.Name0 = IvTopRec0.name0
        PosTop0.add0 = IvTopRec0.add0
        PosTop0.city0 = IvTopRec0.city0
        PosTop0.post0 = IvTopRec0.post0

        ' Only the first two characters of the selected salesperson entry are kept.
        PosTop0.Staff0 = Mid(pointForm.salesCombo.SelectedItem.ToString, 1, 2)

        If pointForm.taxexempCk.Checked Then                                            ' tax exempt on
            PosTop0.taxempt0 = "1"
        Else : PosTop0.taxempt0 = "0"
        End If
        PosTop0.ph0 = IvTopRec0.ph0
        PosTop0.actnum0 = IvTopRec0.Actnum0
        PosTop0.Stat0 = IvTopRec0.Stat0
        ' Tax and total come from the selection summary entry ivpayaray0(0), while the paid, cost
        ' and tendered fields take the entered amount.
        PosTop0.tottax0 = ivpayaray0(0).invtaxtot0
        PosTop0.total0 = ivpayaray0(0).invTotal0

        PosTop0.cashout0 = Space(10)                                    'cash out is set to blank
        PosTop0.partpaid0 = amtbox.Text                                 ' amount they gave on Part Payment
        PosTop0.loadedInv0 = "1"
        PosTop0.cost0 = amtbox.Text

        ' The paid and tendered totals equal the amount, so the main screen shows that amount as
        ' the grand total with zero change.
        paidamt = Val(amtbox.Text)
        temptot = Val(amtbox.Text)
        tendedtot = paidamt
        pointForm.GtotLabel.Text = Format(paidamt, "c")                    ' so the screen can be read correctly
        pointForm.changeLabel.Text = Format(0, "c")
        pointForm.ppaylabel.Visible = False
        ' Each checked tender box records the full amount, and each unchecked one gets ten spaces.
        If card1ck.Checked = True Then
            PosTop0.card10 = amtbox.Text
        Else
            PosTop0.card10 = Space(10)
        End If
        If card2ck.Checked = True Then
            PosTop0.card20 = amtbox.Text
        Else
            PosTop0.card20 = Space(10)
        End If
        If card3ck.Checked = True Then
            PosTop0.card30 = amtbox.Text
        Else
            PosTop0.card30 = Space(10)
        End If
        If card4ck.Checked = True Then
            PosTop0.card40 = amtbox.Text
        Else
            PosTop0.card40 = Space(10)
        End If
        If card5ck.Checked = True Then
            PosTop0.card50 = amtbox.Text
        Else
            PosTop0.card50 = Space(10)
        End If
        If chequeCk.Checked = True Then
            PosTop0.Cheque0 = amtbox.Text
        Else
            PosTop0.Cheque0 = Space(10)
        End If

        If EftposCk.Checked = True Then
            PosTop0.eftpos0 = amtbox.Text
        Else
            PosTop0.eftpos0 = Space(10)
        End If
        If cashCk.Checked = True Then
            PosTop0.cash0 = amtbox.Text
        Else
            PosTop0.cash0 = Space(10)
        End If

        PosTop0.tended0 = amtbox.Text
        PosTop0.rate0 = "R"
        PosTop0.orderNo0 = IvTopRec0.order0
        PosTop0.chequeNo0 = cqhbox.Text
        PosTop0.points0 = Space(10)
        ' All 80 item lines are blanked, so only item 2 carries the receipt text built below.
        For I = 0 To 79                                                         ' clear the bottom of file
            cleanposbot(posBot0.posItem0(I))
        Next
        posBot0.posItem0(2).FileName0 = "."
        posBot0.posItem0(2).partname0 = "Received Payment of " + Format(Val(amtbox.Text), "c") + " on " + dateday0 + "-" + datemonth0 + "-" + _
                                        dateyear0 + " " + Trim(cqhbox.Text)
        ' When Val(datemonth0 + dateday0) reaches newdate, for example "03" and "15" giving 315,
        ' newdate is set to zero and saved, and the archive goes under today's month; otherwise it
        ' goes under tomorrow's month and day.
        If posCompSetup0.KeepArchives0 = "1" Then
            If Val(datemonth0 + dateday0) >= newdate Then                       'creates archive on billing date 
                newdate = 0
                posCompSetup0.datenew0 = "0"
                sourceFile = "posSetup" + computer + ".fil"
                B = 0
                A = 1
                saveone(sourceFile, B, A, 17, posCompSetupln)

            End If
            If newdate = 0 Then
                ' The archive key is the month, a dash and the last two digits of the year, with
                ' the day passed separately.
                saveArchive(datemonth0 + "-" + Mid(dateyear0, 3, 2), dateday0)     ' temp day tomo data is written to invtemp file
            Else
                saveArchive(Format(tomorrow0.Month, "00") + "-" + Mid(tomorrow0.Year, 3, 2), Format(tomorrow0.Day, "00"))     ' temp day tomo data is written to invtemp file

            End If
        End If
        If posCompSetup0.KeepDaysTakings0 <> "0" Then
            ' Day takings are written unless the setup flag is "0".
            saveDayTake("I")                                                    ' put todays takings in a day takings folder
        End If

        '----------------------------------------------------------------------------------------- 
        If tot <> 0 Then                                                                                ' part payment transaction section
            ' At this point tot holds the amount applied to the loaded invoice from either branch
            ' above, so this ledger record is written for an exact payment too, unless that
            ' invoice had nothing outstanding.
            If Val(catnumlabel.Text) > 150 Or Val(catnumlabel.Text) < 101 Then
                catnumlabel.Text = "101"
            End If
            LEDrec0.cat0 = Trim(Format(Val(catnumlabel.Text), "#000"))
            LEDrec0.mon0 = Strings.Left(filedate0, 2)
            ' The invoice reference is taken from the summary entry ivpayaray0(0) rather than from
            ' Pre and InvNumber.
            LEDrec0.inv0 = ivpayaray0(0).IPre0 + Trim(ivpayaray0(0).recordnum0)
            ' The order number is right-justified in 12 characters, so "AB1" becomes nine spaces
            ' followed by "AB1".
            LEDrec0.order0 = Strings.Right(Space(12) + Trim(ivpayaray0(0).order0), 12)
            ' The description is cut or padded to 30 characters, with only the first letter upper
            ' case, so "PAYMENT RECVD" becomes "Payment recvd".
            LEDrec0.dis0 = UCase(Mid(desbox.Text, 1, 1)) + LCase(Mid(desbox.Text + Space(30), 2, 29))

            LEDrec0.nam0 = BCaseF(LCase(Trim(namebox.Text))) + " "
            LEDrec0.day0 = Format(Val(daybox.Text), "#00")
            LEDrec0.BANK0 = Trim(Format(Val(bankbox.Text), "#00"))
            If Trim(cqhbox.Text) = "" Then
                cqhbox.Text = "CASH"
            End If
            LEDrec0.chk0 = Mid(UCase(cqhbox.Text) + Space(10), 1, 10)
            ' Amounts are zero-padded to eight whole digits, so 50 becomes "00000050.00".
            LEDrec0.RecTot0 = Trim(Format(tot, "#00000000.00"))
            LEDrec0.RecPer0 = Trim(Format(Val(personbox.Text), "#00000000.00"))
            LEDrec0.tax0 = Trim(Format(GettaxonsubF(tot, Val(IvTopRec0.invTotal0), Val(IvTopRec0.invtaxtot0)), "#000000.00"))
            LEDrec0.remit0 = "0000-000"
            LEDrec0.deposit0 = " "
            LEDrec0.bkrec0 = "0"
            ' Characters 1 to 4 and 6 to 7 of a yyyy-mm entry give yyyymm; a blank result or a
            ' year below 2000 falls back to the summary entry's year and month.
            LEDrec0.crdate0 = Mid(Trim(creatbox.Text), 1, 4) + Mid(Trim(creatbox.Text), 6, 2)               ' creation date 4 2 date
            If Trim(LEDrec0.crdate0) = "" Or Val(Mid(LEDrec0.crdate0, 1, 4)) < 2000 Then
                LEDrec0.crdate0 = ivpayaray0(0).IYear0 + ivpayaray0(0).IMonth0
                MsgBox(" Creation Date was reset to " + ivpayaray0(0).IYear0 + "-" + ivpayaray0(0).IMonth0)
            End If
            LEDrec0.year0 = Strings.Right(filedate0, 4)
            LEDrec0.bankname0 = " "
            LEDrec0.branchdep0 = " "
            LEDrec0.accountdep0 = " "
            LEDrec0.araynum0 = " "
            LEDrec0.locktag0 = "0"
            ' FindEmptyLedRec sets H and ledrecnum, and H = 0 aborts; by then the archive and day
            ' takings have been written, but the invoice has not yet been saved.
            FindEmptyLedRec(filedate0 + ".led", H, ledrecnum, RCln)
            If H = 0 Then
                MsgBox(LEDrec0.inv0 + " could not be saved. ", MsgBoxStyle.Critical, "File full or Error")
                Exit Sub
            End If
            ' Str gives a leading space for positive numbers, which Trim removes before the
            ' trailing space is added.
            LEDrec0.recnum0 = Trim(Str(ledrecnum)) + " "
            sourceFile = filedate0 + ".led"
            saveone(sourceFile, 0, ledrecnum, 15, RCln)
        End If
        ' Customer points are added only for an account number above 1 and an invoice with status
        ' P, so a part-paid invoice earns no points here.
        custrecnum = Val(IvTopRec0.Actnum0)
        '  + debtor invoice if it is a debtor invoice only
        If custrecnum > 1 And IvTopRec0.Stat0 = "P" Then
            LoadOne("ANamedata.bw1", 0, custrecnum, 10, custln)
            If custrec0.pointYN0 = "1" Then
                If custrec0.locktag0 = "1" Then
                    MsgBox("THIS SUPPLIER IS TAGGED AS IN USE BY ANOTHER USER PLEASE CHECK" + Chr(13) + _
                            "THAT NO OTHER USER HAS THIS RECORD OPEN " + Chr(13) + _
                            "Press OK if safe.", _
                           MsgBoxStyle.Information)
                    ' Reading the record again after the warning picks up any balance another user
                    ' saved meanwhile.
                    LoadOne("ANamedata.bw1", 0, custrecnum, 10, custln)
                End If
                ' The invoice's points are added to the customer's balance and formatted as a
                ' whole number, so 120 + 15 gives "135"; clearing locktag0 before the save
                ' releases the record.
                tot = Val(IvTopRec0.pointBAL0)
                custrec0.pointBAL0 = Format(Val(custrec0.pointBAL0) + tot, "0")
                custrec0.locktag0 = "0"
                saveone("ANamedata.bw1", 0, custrecnum, 10, custln)
            End If
        End If

        ' The loaded invoice must be saved here because the loop below loads other headers into
        ' the same IvTopRec0 buffer.
        saveInvoice(Pre, InvNumber)

        ' Entry 0 holds the selection totals, so the loop starts at 1 and skips the invoice
        ' already handled above, matched by prefix and number.
        For I = 1 To Paycount
            If Pre = ivpayaray0(I).IPre0 And InvNumber = Val(ivpayaray0(I).recordnum0) Then
            Else
                ' Each invoice header is read from its prefix's invtop.iv4 file into IvTopRec0 and
                ' later written back to the same record number.
                loadone(ivpayaray0(I).IPre0 + "invtop.iv4", InvEndi, Val(ivpayaray0(I).recordnum0), 20, IvTopLn)
                If IvTopRec0.locktag0 = "1" Then
                    MsgBox("Invoice " + ivpayaray0(I).IPre0 + Val(ivpayaray0(I).recordnum0).ToString + " May be Open to Edit by Another User PLESAE CHECK! if so close before pressing OK", _
                            MsgBoxStyle.Exclamation, "Please Check Network Users")
                    loadone(ivpayaray0(I).IPre0 + "invtop.iv4", InvEndi, Val(ivpayaray0(I).recordnum0), 20, IvTopLn)
                    ' Clearing the lock in memory means the save below writes the record as
                    ' unlocked.
                    IvTopRec0.locktag0 = "0"    ' if failed read get in.
                End If

                If Val(catnumlabel.Text) > 150 Or Val(catnumlabel.Text) < 101 Then
                    catnumlabel.Text = "101"
                End If
                LEDrec0.cat0 = Trim(Format(Val(catnumlabel.Text), "#000"))
                LEDrec0.mon0 = Strings.Left(filedate0, 2)
                LEDrec0.inv0 = ivpayaray0(I).IPre0 + Trim(ivpayaray0(I).recordnum0)
                LEDrec0.order0 = Strings.Right(Space(12) + Trim(ivpayaray0(I).order0), 12)
                LEDrec0.dis0 = UCase(Mid(desbox.Text, 1, 1)) + LCase(Mid(desbox.Text + Space(30), 2, 29))
                LEDrec0.nam0 = BCaseF(LCase(Trim(ivpayaray0(I).name0))) + " "
                LEDrec0.day0 = Format(Val(daybox.Text), "#00")
                LEDrec0.BANK0 = Trim(Format(Val(bankbox.Text), "#00"))
                If Trim(cqhbox.Text) = "" Then
                    cqhbox.Text = "CASH"
                End If
                LEDrec0.chk0 = Mid(UCase(cqhbox.Text) + Space(10), 1, 10)
                ' The receipt amount uses the total and part-paid values held in the selection
                ' array, for example 80 - 30 gives "00000050.00", and the tax share is worked from
                ' the same figures.
                LEDrec0.RecTot0 = Trim(Format(Val(ivpayaray0(I).invTotal0) - Val(ivpayaray0(I).PartPaid0), "#00000000.00"))
                tax = GettaxonsubF(Val(ivpayaray0(I).invTotal0) - Val(ivpayaray0(I).PartPaid0), Val(ivpayaray0(I).invTotal0), Val(ivpayaray0(I).invtaxtot0))
                LEDrec0.tax0 = Trim(Format(tax, "#000000.00"))
                ' No personal amount is allowed on a multiple payment, so it is always zero here.
                LEDrec0.RecPer0 = "00000000.00"
                LEDrec0.remit0 = "0000-000"
                LEDrec0.deposit0 = " "
                LEDrec0.bkrec0 = "0"
                ' Each invoice's own creation date (yyyymmdd) gives its year and month, characters 1
                ' to 4 and 5 to 6.
                LEDrec0.crdate0 = Mid(ivpayaray0(I).crdate0, 1, 4) + Mid(ivpayaray0(I).crdate0, 5, 2)
                If Trim(LEDrec0.crdate0) = "" Or Val(Mid(LEDrec0.crdate0, 1, 4)) < 2000 Then
                    LEDrec0.crdate0 = ivpayaray0(0).IYear0 + ivpayaray0(0).IMonth0
                    MsgBox(" Creation Date was reset to " + ivpayaray0(0).IYear0 + "-" + ivpayaray0(0).IMonth0)
                End If

                LEDrec0.year0 = Strings.Right(filedate0, 4)
                LEDrec0.bankname0 = " "
                LEDrec0.branchdep0 = " "
                LEDrec0.accountdep0 = " "
                LEDrec0.araynum0 = " "
                LEDrec0.locktag0 = "0"
                FindEmptyLedRec(filedate0 + ".led", H, ledrecnum, RCln)
                If H = 0 Then
                    MsgBox(LEDrec0.inv0 + " could not be saved. ", MsgBoxStyle.Critical, "File full or Error")
                    Exit Sub
                End If
                LEDrec0.recnum0 = Trim(Str(ledrecnum)) + " "
                sourceFile = filedate0 + ".led"
                saveone(sourceFile, 0, ledrecnum, 15, RCln)
                ' Each other invoice is closed as paid on the payment day, but unlike the loaded
                ' invoice it gets no note line appended.
                IvTopRec0.PartPaid0 = "0.00"
                IvTopRec0.Stat0 = "P"
                IvTopRec0.PaymentType0 = Trim(cqhbox.Text)
                IvTopRec0.IDay0 = Format(Val(daybox.Text), "#00")
                IvTopRec0.IMonth0 = Strings.Left(filedate0, 2)
                IvTopRec0.IYear0 = Strings.Right(filedate0, 4)

                saveone(ivpayaray0(I).IPre0 + "invtop.iv4", InvEndi, Val(ivpayaray0(I).recordnum0), 20, IvTopLn)

                ' Points follow the same lock check, reload and add as for the loaded invoice,
                ' using the header just saved.
                custrecnum = Val(IvTopRec0.Actnum0)

                If custrecnum > 1 And IvTopRec0.Stat0 = "P" Then '  + debtor invoice if it is a debtor invoice only
                    LoadOne("ANamedata.bw1", 0, custrecnum, 10, custln)
                    If custrec0.pointYN0 = "1" Then
                        If custrec0.locktag0 = "1" Then
                            MsgBox("THIS SUPPLIER IS TAGGED AS IN USE BY ANOTHER USER PLEASE CHECK" + Chr(13) + _
                                    "THAT NO OTHER USER HAS THIS RECORD OPEN " + Chr(13) + _
                                    "Press OK if safe.", _
                                   MsgBoxStyle.Information)
                            LoadOne("ANamedata.bw1", 0, custrecnum, 10, custln)
                        End If
                        tot = Val(IvTopRec0.pointBAL0)
                        custrec0.pointBAL0 = Format(Val(custrec0.pointBAL0) + tot, "0")
                        custrec0.locktag0 = "0"
                        saveone("ANamedata.bw1", 0, custrecnum, 10, custln)
                    End If
                End If
            End If
        Next

        '----------------------------------------------------------------------------------------- 

        If posCompSetup0.IDrawPrint0 = "1" Then setupform.draw()
        ' The repeating customer-display timer is stopped so the total shown next is not
        ' overwritten.
        pointForm.TimerPole.Enabled = False                                 ' shuts off timer for repeat dsp (above)
        If posCompSetup0.poleOn0 = "1" Then                                         ' customer display up
            ' The pole display shows the amount received as the total, with the stored pole
            ' message.
            setupform.displaypole("Total = " + Format(Val(amtbox.Text), "c"), Trim(posCompSetup0.poleMess0), True)

        End If
        ' The form is hidden rather than closed, so its fields still hold this payment's values.
        Me.Hide()

    End Sub

End Class
