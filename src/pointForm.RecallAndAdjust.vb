' Recalls a saved invoice into the point-of-sale buffers and screen, and adds special lines to the
' current sale: a part or full payment note, a cash-out amount, and a total adjustment or
' percentage discount. The sale is held in the PosTop0 header and the 80-slot posBot0.posItem0
' array, with botrecnum as the cursor into it. Each line-adding method moves that cursor to a
' blank slot, writes its line there, moves on to the next blank slot and calls fillboxs to redraw.
' A slot counts as used when its part number or name is not blank or its cost or sell is not zero.
' Cash out and adjustment read the typed amount from Rub after utilform's dialog closes, and the
' adjustment is worked out from ivTotAmt less ivcashout, so those totals must be current first.
Partial Public Class pointForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' loadInvoice fills IvTopRec0 and ivlist0 from Pre and InvNumber, and the fields are then
    ''' copied into the pos buffers. The Curbot and Curtop files are written twice: first with the
    ''' cleared buffers, then again once the recalled data is in place.
    ''' </summary>
    Sub loadOldInvToPos()
        Dim filename As String
        loadInvoice(Pre, InvNumber) 'load last inv into record buffers
        ' IvToptemp0 takes the header as read, before Page2recnum0 is blanked further down.
        IvToptemp0 = IvTopRec0
        ' Clears all 80 lines, so rows the recalled invoice does not fill end up blank instead of
        ' keeping the previous sale.
        For I = 0 To 79
            cleanposbot(posBot0.posItem0(I))
        Next I
        cleanpostop()
        filename = "Curbot" & computer & ".pos"
        saveone(filename, 1, 1, 27, posbotln)
        filename = "Curtop" & computer & ".pos"
        saveone(filename, 1, 1, 28, postopln)
        PosTop0.loadedInv0 = "1"
        PosTop0.Stat0 = IvTopRec0.Stat0  'load into pos record buffers
        PosTop0.invoiceNo0 = Pre & InvNumber.ToString
        PosTop0.orderNo0 = IvTopRec0.order0
        PosTop0.actnum0 = IvTopRec0.Actnum0
        PosTop0.Name0 = IvTopRec0.name0
        PosTop0.add0 = IvTopRec0.add0
        PosTop0.city0 = IvTopRec0.city0
        PosTop0.post0 = IvTopRec0.post0
        PosTop0.ph0 = IvTopRec0.ph0
        PosTop0.rate0 = IvTopRec0.rate0
        ' The date comes from the dateday0, datemonth0 and dateyear0 fields, not from the recalled
        ' invoice.
        PosTop0.day0 = dateday0
        PosTop0.month0 = datemonth0
        PosTop0.year0 = dateyear0
        PosTop0.total0 = IvTopRec0.invTotal0
        PosTop0.partpaid0 = IvTopRec0.PartPaid0
        PosTop0.tottax0 = IvTopRec0.invtaxtot0
        PosTop0.points0 = IvTopRec0.pointBAL0
        PosTop0.Staff0 = IvTopRec0.Staff0
        ' The payment type is held in chequeNo0, and PartPaidLineSet prints that field after "by".
        PosTop0.chequeNo0 = IvTopRec0.PaymentType0
        ' ivlist0 is read from index 1, so posItem0(row) takes ivlist0(row + 1). Bulk0, Trade0 and
        ' Wholesale0 are not copied and stay as cleanposbot left them.
        For row = 0 To 79 'load last inv bot into pos record buffers
            posBot0.posItem0(row).linkQty0 = ivlist0(row + 1).linkQty0
            posBot0.posItem0(row).recordNum0 = ivlist0(row + 1).recordNum0
            posBot0.posItem0(row).FileName0 = ivlist0(row + 1).FileName0
            posBot0.posItem0(row).Qty0 = ivlist0(row + 1).Qty0
            posBot0.posItem0(row).partnum0 = ivlist0(row + 1).partnum0
            posBot0.posItem0(row).partname0 = ivlist0(row + 1).partname0
            posBot0.posItem0(row).Points0 = ivlist0(row + 1).Points0
            posBot0.posItem0(row).cost0 = ivlist0(row + 1).cost0
            posBot0.posItem0(row).tax0 = ivlist0(row + 1).tax0
            posBot0.posItem0(row).Sell0 = ivlist0(row + 1).Sell0
            posBot0.posItem0(row).Retail0 = ivlist0(row + 1).Retail0
            posBot0.posItem0(row).TaxBeforMarkup0 = ivlist0(row + 1).TaxBeforMarkup0
        Next row
        'fix blank record count at end of save file to prevent future saves from blanking out when full
        IvTopRec0.Page2recnum0 = Space(5)
        nameBox.Text = Trim(PosTop0.Name0)
        ' Val drops leading zeros and any text after the digits, so an actnum0 of "00042" shows as
        ' 42 and sets custrecnum to 42.
        customerLabel.Text = "Account No." & Val(PosTop0.actnum0).ToString & " Customer Details"
        custrecnum = Val(PosTop0.actnum0)
        CustNameLabel.Text = nameBox.Text
        nameBotPan.Text = CustNameLabel.Text
        addBox.Text = Trim(PosTop0.add0)
        CityBox.Text = Trim(PosTop0.city0)
        PostBox.Text = Trim(PosTop0.post0)
        phBox.Text = Trim(PosTop0.ph0)
        ' taxempt0 is not copied from the recalled invoice above, so the checkbox shows whatever
        ' the header holds after cleanpostop.
        If PosTop0.taxempt0 = "1" Then
            taxexempCk.Checked = True
        Else
            taxexempCk.Checked = False
        End If
        ' Only the button that matches rate0 is checked and highlighted. The other three lose
        ' their image but are not unchecked here, and a rate other than R, W, B or T leaves all
        ' four unhighlighted.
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
        rowstart = 0
        botrecnum = 0
        lastRec = 0
        lastposline0 = posBot0.posItem0(botrecnum)
        row = 0
        filename = "Curbot" & computer & ".pos"
        saveone(filename, 1, 1, 27, posbotln)
        filename = "Curtop" & computer & ".pos"
        saveone(filename, 1, 1, 28, postopln)
        fillboxs()
        newInv = 0 ''''indicate not first time clicked New buton
        ' Runs the scan button handler with no sender or event arguments.
        Me.scanBut_Click(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Adds a note line for tendedtot and does nothing when tendedtot is 0. The amount goes only
    ''' into Retail0, while Sell0 and cost0 stay 0.
    ''' </summary>
    Private Sub PartPaidLineSet()
        If tendedtot = 0 Then Exit Sub
        ' When the current slot is used, the cursor scans forward and checks slot 79 too. If every
        ' slot from here on is used, a warning is shown and no note is added. Blank slots before
        ' the cursor are not reconsidered.
        If Trim(posBot0.posItem0(botrecnum).partnum0) <> "" Or Trim(posBot0.posItem0(botrecnum).partname0) <> "" Or Val(posBot0.posItem0(botrecnum).cost0) <> 0 Or Val(posBot0.posItem0(botrecnum).Sell0) <> 0 Then
            Do
                If botrecnum < 79 Then 'find blank line or last line in table
                    botrecnum = botrecnum + 1
                Else
                    MsgBox("BW did not find a blank line on this Invoice or Invoice full" & vbCr & "Part Payment Note Will not be placed on Invoice!", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Part Payment")
                    Exit Sub
                End If
            Loop While Trim(posBot0.posItem0(botrecnum).partnum0) <> "" Or Trim(posBot0.posItem0(botrecnum).partname0) <> "" Or Val(posBot0.posItem0(botrecnum).cost0) <> 0 Or Val(posBot0.posItem0(botrecnum).Sell0) <> 0
        End If
        ' lastRec and lastposline0 are set from the slot before it is overwritten.
        lastRec = botrecnum
        lastposline0 = posBot0.posItem0(botrecnum)
        tax = 0
        cleanposbot(posBot0.posItem0(botrecnum))
        posBot0.posItem0(botrecnum).recordNum0 = " ".PadRight(5)
        posBot0.posItem0(botrecnum).linkQty0 = Space(6)
        posBot0.posItem0(botrecnum).FileName0 = " ".PadRight(8)
        posBot0.posItem0(botrecnum).Qty0 = " ".PadRight(6)
        If PosTop0.Stat0 = "P" Then
            posBot0.posItem0(botrecnum).partnum0 = "*FULLY PAID*".PadRight(15)
            ' The whole note is cut or padded to 45 characters. The amount uses the current
            ' culture's currency format.
            posBot0.posItem0(botrecnum).partname0 = Mid(Format(tendedtot, "c") & " on " & dateday0 & "-" & datemonth0 & "-" & dateyear0 & " by " & Trim(PosTop0.chequeNo0), 1, 45).PadRight(45)
        Else
            posBot0.posItem0(botrecnum).partnum0 = "*PART PAID*".PadRight(15)
            posBot0.posItem0(botrecnum).partname0 = Mid(Format(tendedtot, "c") & " on " & dateday0 & "-" & datemonth0 & "-" & dateyear0 & " by " & Trim(PosTop0.chequeNo0), 1, 45).PadRight(45)
        End If
        posBot0.posItem0(botrecnum).Points0 = "0"
        posBot0.posItem0(botrecnum).cost0 = "0".PadRight(10)
        posBot0.posItem0(botrecnum).tax0 = "0   "
        posBot0.posItem0(botrecnum).Sell0 = "0".PadRight(10)
        ' tendedtot is written with ToString and no fixed decimals, then padded to 10 characters.
        posBot0.posItem0(botrecnum).Retail0 = tendedtot.ToString.PadRight(10)
        posBot0.posItem0(botrecnum).Bulk0 = "0".PadRight(10)
        posBot0.posItem0(botrecnum).Trade0 = "0".PadRight(10)
        posBot0.posItem0(botrecnum).Wholesale0 = "0".PadRight(10)
        posBot0.posItem0(botrecnum).TaxBeforMarkup0 = AllSetup0.TaxBeforMarkup0  'get Tax before MArk up from setups
        ' Leaves botrecnum on the next blank line, or on 79 when there is none, ready for the next
        ' entry.
        Do While Not (botrecnum >= 79) 'find blank line or last line in table
            botrecnum = botrecnum + 1
            If Not (Trim(posBot0.posItem0(botrecnum).partnum0) <> "" Or Trim(posBot0.posItem0(botrecnum).partname0) <> "" Or Val(posBot0.posItem0(botrecnum).cost0) <> 0 Or Val(posBot0.posItem0(botrecnum).Sell0) <> 0) Then
                fillboxs()
                Exit Sub
            End If
        Loop
        ' Reached only when the scan hits slot 79 without finding a blank. The cursor is left on
        ' 79 even if that slot is used.
        fillboxs()
    End Sub

    ''' <summary>
    ''' Asks for a cash-out amount and writes it as a one-quantity line. The same amount goes into
    ''' Sell0 and every price tier, so the line carries it at any rate. Zero or non-numeric input
    ''' adds nothing, but the cursor, lastRec and lastposline0 stay on the blank slot that was
    ''' found.
    ''' </summary>
    Private Sub cashoutset()
        If Trim(posBot0.posItem0(botrecnum).partnum0) <> "" Or Trim(posBot0.posItem0(botrecnum).partname0) <> "" Or Val(posBot0.posItem0(botrecnum).cost0) <> 0 Or Val(posBot0.posItem0(botrecnum).Sell0) <> 0 Then
            Do
                If botrecnum < 79 Then 'find blank line or last line in table
                    botrecnum = botrecnum + 1
                Else
                    MsgBox("BW did not find a blank line on this Invoice or Invoice full" & vbCr & "Please select a blank line", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Retotal Invoice")
                    Exit Sub
                End If
            Loop While Trim(posBot0.posItem0(botrecnum).partnum0) <> "" Or Trim(posBot0.posItem0(botrecnum).partname0) <> "" Or Val(posBot0.posItem0(botrecnum).cost0) <> 0 Or Val(posBot0.posItem0(botrecnum).Sell0) <> 0
        End If
        lastRec = botrecnum
        lastposline0 = posBot0.posItem0(botrecnum)
        utilform.inputPanel.BackgroundImage = Nothing
        utilform.inputPanel.BackColor = RGB(255, 192, 192)
        If posCompSetup0.Isoundoff0 <> "1" Then
            ' Once reached, On Error Resume Next stays in effect for the rest of the procedure,
            ' not only for the sound.
            On Error Resume Next
            Dim soundPlayer As New System.Media.SoundPlayer("posmbox.wav")
            soundPlayer.Play()
        End If
        utilform.ExTaxKey.Visible = False
        utilform.inputPanel.Visible = True
        utilform.InputLabel.Text = "Input Cash Out Amount"
        utilform.TextBox.Text = ""
        utilform.dollarPanel.Visible = True
        Application.DoEvents()
        utilform.ShowDialog()
        utilform.dollarPanel.Visible = False
        ' Puts the panel colour back after the pink cash-out prompt.
        utilform.inputPanel.BackColor = RGB(215, 238, 187)
        Me.Activate()
        Me.BringToFront()
        ' Val turns "12.50" into 12.5 and empty or non-numeric text into 0, which the check below
        ' treats as a cancel.
        sell = Val(Rub)
        If Val(Rub) <> 0 Then 'they did input a chang to total
            tax = 0
            cleanposbot(posBot0.posItem0(botrecnum))
            posBot0.posItem0(botrecnum).recordNum0 = " ".PadRight(5)
            posBot0.posItem0(botrecnum).linkQty0 = Space(6)
            posBot0.posItem0(botrecnum).FileName0 = " ".PadRight(8)
            posBot0.posItem0(botrecnum).Qty0 = "1".PadRight(6)
            posBot0.posItem0(botrecnum).partnum0 = "- CASH OUT -".PadRight(15)
            posBot0.posItem0(botrecnum).partname0 = "*** CASH OUT Added To Total ***".PadRight(45)
            posBot0.posItem0(botrecnum).Points0 = "0"
            posBot0.posItem0(botrecnum).cost0 = "0".PadRight(10)
            posBot0.posItem0(botrecnum).tax0 = "0   "
            posBot0.posItem0(botrecnum).Sell0 = sell.ToString.PadRight(10)
            posBot0.posItem0(botrecnum).Retail0 = sell.ToString.PadRight(10)
            posBot0.posItem0(botrecnum).Bulk0 = sell.ToString.PadRight(10)
            posBot0.posItem0(botrecnum).Trade0 = sell.ToString.PadRight(10)
            posBot0.posItem0(botrecnum).Wholesale0 = sell.ToString.PadRight(10)
            posBot0.posItem0(botrecnum).TaxBeforMarkup0 = AllSetup0.TaxBeforMarkup0  'get Tax before MArk up from setups
            Do While Not (botrecnum >= 79) 'find blank line or last line in table
                botrecnum = botrecnum + 1
                If Not (Trim(posBot0.posItem0(botrecnum).partnum0) <> "" Or Trim(posBot0.posItem0(botrecnum).partname0) <> "" Or Val(posBot0.posItem0(botrecnum).cost0) <> 0 Or Val(posBot0.posItem0(botrecnum).Sell0) <> 0) Then
                    fillboxs()
                    Exit Sub
                End If
            Loop
        Else
            If posCompSetup0.Isoundoff0 <> "1" Then
                On Error Resume Next
                Dim soundPlayer As New System.Media.SoundPlayer("poscans.wav")
                soundPlayer.Play()
            Else
                Beep()
            End If
            Exit Sub
        End If
        fillboxs()
    End Sub

    ''' <summary>
    ''' Handles both buttons. The sender's name selects the prompt: "adjTotBut" asks for a new total
    ''' with tax, and any other sender asks for a percentage discount. Both end by writing the
    ''' difference from the current total as one line.
    ''' </summary>
    Private Sub adjTotBut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles discountTotBut.Click, adjTotBut.Click

        ' The PIN prompt runs only when pinChange0 is a nonzero number and totPinLock0 is "1".
        ' password is set to 12 before the dialog, and a value of 0 afterwards aborts the
        ' adjustment.
        If Val(Trim(pinSetup0.pinChange0)) <> 0 And posCompSetup0.totPinLock0 = "1" Then
            PasswordForm.Label2.Text = "Bizz Wizz Change Pin"
            password = 12
            PasswordForm.ShowDialog()
            If password = 0 Then
                popupBut()
                Me.Activate()
                scanBox.Select()
                Exit Sub
            Else
                Me.Activate()
            End If
        End If
        ' Same forward scan for a blank slot as the other line-adding methods, with the warning
        ' when none is left.
        If Trim(posBot0.posItem0(botrecnum).partnum0) <> "" Or Trim(posBot0.posItem0(botrecnum).partname0) <> "" Or Val(posBot0.posItem0(botrecnum).cost0) <> 0 Or Val(posBot0.posItem0(botrecnum).Sell0) <> 0 Then
            Do
                If botrecnum < 79 Then 'find blank line or last line in table
                    botrecnum = botrecnum + 1
                Else
                    MsgBox("BW did not find a blank line on this Invoice or Invoice full" & vbCr & "Please select a blank line", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Retotal Invoice")
                    Exit Sub
                End If
            Loop While Trim(posBot0.posItem0(botrecnum).partnum0) <> "" Or Trim(posBot0.posItem0(botrecnum).partname0) <> "" Or Val(posBot0.posItem0(botrecnum).cost0) <> 0 Or Val(posBot0.posItem0(botrecnum).Sell0) <> 0
        End If
        lastRec = botrecnum
        lastposline0 = posBot0.posItem0(botrecnum)
        utilform.inputPanel.BackgroundImage = My.Resources.blueback
        ' name is looked up on sender at run time, because sender is typed only as Object.
        If sender.name = "adjTotBut" Then  'was pushed from Adjust Total Popup menu
            If posCompSetup0.Isoundoff0 <> "1" Then
                On Error Resume Next
                Dim soundPlayer As New System.Media.SoundPlayer("posprice.wav")
                soundPlayer.Play()
            End If
            'input new total
            utilform.ExTaxKey.Visible = True
            utilform.inputPanel.Visible = True
            utilform.dollarPanel.Visible = True
            utilform.InputLabel.Text = "Input New Total with tax"
            ' Prefilled with the total less cash out: an ivTotAmt of 110 and an ivcashout of 20
            ' show "90.00".
            utilform.TextBox.Text = Format(ivTotAmt - ivcashout, "0.00")
            Me.BringToFront()
            Application.DoEvents()
            utilform.ShowDialog()
            utilform.dollarPanel.Visible = False
            Me.Activate()
            Me.BringToFront()
            sell = Val(Rub)
        Else
            If posCompSetup0.Isoundoff0 <> "1" Then
                On Error Resume Next
                Dim soundPlayer As New System.Media.SoundPlayer("posok.wav")
                soundPlayer.Play()
            End If
            utilform.inputPanel.Visible = True
            utilform.InputLabel.Text = "Enter percent Discount on Total"
            utilform.TextBox.Text = ""
            Me.BringToFront()
            Application.DoEvents()
            utilform.ShowDialog()
            Me.Activate()
            Me.BringToFront()
            sell = Val(Rub)
            ' A 10 percent discount on a base of 90 gives 9, so sell becomes 81, the new total.
            sell = (ivTotAmt - ivcashout) * (sell / 100)
            sell = (ivTotAmt - ivcashout) - sell
        End If
        ' Only blank input cancels here. A typed 0 goes on: in the total path it gives a new total
        ' of 0, and in the discount path a zero-sized adjustment.
        If Trim(Rub) = "" Then
            If posCompSetup0.Isoundoff0 <> "1" Then
                On Error Resume Next
                Dim soundPlayer As New System.Media.SoundPlayer("poscans.wav")
                soundPlayer.Play()
            Else
                Beep()
            End If
            scanBox.Select()
            Exit Sub
        End If
        ' Turns the new total into the difference from the base: 100 against 90 gives +10, and 81
        ' against 90 gives -9.
        sell = sell - (ivTotAmt - ivcashout)
        ' Rounds sell to two decimal places by going through a formatted string.
        sell = Format(sell, "0.00").ToString
        tax = GettaxonsubF(sell, ivTotAmt - ivcashout, ivTotTax)
        ' tax becomes (sell - t) / t, where t is the value GettaxonsubF returned for this
        ' adjustment, so it is stored as a ratio rather than an amount. When t is 0, tax stays 0.
        If tax <> 0 Then
            tax = ((sell - tax) / tax)
        End If
        cleanposbot(posBot0.posItem0(botrecnum)) 'clean up the active buffer just incase
        posBot0.posItem0(botrecnum).recordNum0 = " ".PadRight(5)
        posBot0.posItem0(botrecnum).linkQty0 = Space(6)
        posBot0.posItem0(botrecnum).FileName0 = " ".PadRight(8)
        posBot0.posItem0(botrecnum).Qty0 = "1".PadRight(6)
        ' The sign of the difference picks the label, and a difference of exactly 0 is labelled as
        ' a discount.
        If sell > 0 Then
            posBot0.posItem0(botrecnum).partnum0 = "- Surcharge".PadRight(15)
            posBot0.posItem0(botrecnum).partname0 = "Adjustment / Surcharge on Total".PadRight(45)
        Else
            posBot0.posItem0(botrecnum).partnum0 = "- Discount".PadRight(15)
            posBot0.posItem0(botrecnum).partname0 = "Adjustment / Discount on Total".PadRight(45)
        End If
        ' PadRight(1) only turns an empty setting into one space and does not shorten a longer
        ' value.
        posBot0.posItem0(botrecnum).Points0 = AllSetup0.PointsPerDoll0.PadRight(1)  ''''affects amount of loyalty points rewarded for purchase
        posBot0.posItem0(botrecnum).cost0 = "0".PadRight(10)
        ' The ratio is formatted to two decimals and then cut to four characters: 0.1 becomes
        ' "0.10", 12.345 becomes "12.3" and -0.09 becomes "-0.0".
        posBot0.posItem0(botrecnum).tax0 = Mid(Format(tax, "0.00").ToString & "    ", 1, 4)
        posBot0.posItem0(botrecnum).Sell0 = sell.ToString.PadRight(10)
        posBot0.posItem0(botrecnum).Retail0 = sell.ToString.PadRight(10)
        posBot0.posItem0(botrecnum).Bulk0 = sell.ToString.PadRight(10)
        posBot0.posItem0(botrecnum).Trade0 = sell.ToString.PadRight(10)
        posBot0.posItem0(botrecnum).Wholesale0 = sell.ToString.PadRight(10)
        posBot0.posItem0(botrecnum).TaxBeforMarkup0 = AllSetup0.TaxBeforMarkup0  'get Tax before MArk up from setups
        ' After writing, the cursor moves on to the next blank slot. If none is left up to slot
        ' 79, the table is redrawn and the edit handler runs in place of the pole timer and scan
        ' box steps below.
        Do
            If botrecnum < 79 Then 'find blank line or last line in table
                botrecnum = botrecnum + 1
            Else
                fillboxs()
                editBut_Click(Nothing, Nothing)
                Exit Sub
            End If
        Loop While Trim(posBot0.posItem0(botrecnum).partnum0) <> "" Or Trim(posBot0.posItem0(botrecnum).partname0) <> "" Or Val(posBot0.posItem0(botrecnum).cost0) <> 0 Or Val(posBot0.posItem0(botrecnum).Sell0) <> 0
        fillboxs()
        ' Starts TimerPole with a 100 ms interval, on the normal path only.
        TimerPole.Interval = 100
        TimerPole.Enabled = True
        scanBox.Select()
    End Sub
End Class
