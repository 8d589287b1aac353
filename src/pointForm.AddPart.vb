' Adds the current stock part to the open invoice, which is held as 80 lines (indexes 0 to 79) in
' posBot0, and leaves botrecnum on the next blank line. The part record is reread from its file
' and checked against the cached stock list. The quantity, price and discount are then asked
' through the modal utilform, whose entered text comes back in Rub. Stock is checked against
' must-have rules, and the item is either merged into an identical line or written to a blank one.
' Optional discount and part-note text lines follow it, and the form is then refreshed.
Partial Public Class pointForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' GoTo labels form several loops here: a stock shortfall re-enters at loopprice, an oversized
    ''' price at enterSellPrice, and an oversized discount at dis. An empty entry at any prompt
    ''' leaves the invoice unchanged.
    ''' </summary>
    Private Sub AddPartToInv()
        ' Holds the whole upper-cased quantity entry, which is appended to the line's Qty0 text.
        Dim lastkeypress As String = ""
        Dim Cy As Integer = 0
        ' Set to 1 when a price or percent discount was applied, so that a discount text line can
        ' be added after the item.
        Dim ateA As Integer

        ateA = 0
        Dim atmesage As String = ""

        ' Rereads record partrecnum from the .Pbf file and compares its part number with the
        ' cached part0 entry. If another user has moved or changed the part, the sale stops.
        rwmod.loadone(FILENAME & ".Pbf", Cy, partrecnum, 1, 416)
        If UCase(Trim(partrec0.partnum0)) <> UCase(Trim(part0(partrecnum).partnum0)) Then
            MsgBox("This Part has been move or changed by another user! (refresh Stock list)")
            Exit Sub
        End If

        ' A line counts as blank only when part number and name are empty and cost and sell are
        ' zero. The search starts at the current line and stops at index 79, the last line.
        If Trim(posBot0.posItem0(botrecnum).partnum0) <> "" Or Trim(posBot0.posItem0(botrecnum).partname0) <> "" Or Val(posBot0.posItem0(botrecnum).cost0) <> 0 Or Val(posBot0.posItem0(botrecnum).Sell0) <> 0 Then
nextline:
            If botrecnum < 79 Then
                botrecnum = botrecnum + 1
            Else
                MsgBox("BW did not find a blank line on this Invoice or Invoice full")
                Exit Sub
            End If
            If Trim(posBot0.posItem0(botrecnum).partnum0) <> "" Or Trim(posBot0.posItem0(botrecnum).partname0) <> "" Or Val(posBot0.posItem0(botrecnum).cost0) <> 0 Or Val(posBot0.posItem0(botrecnum).Sell0) <> 0 Then GoTo nextline
        End If

        ' Remembers which line is being filled and what it held before this add.
        lastRec = botrecnum
        lastposline0 = posBot0.posItem0(botrecnum)

        ' J = 1 forces the quantity prompt even when no ask flag is set. A must-have stock refusal
        ' sets it.
        J = 0

loopprice: ' for must have stock
        ateA = 0

        ' The quantity prompt is skipped when AskCostAt0 is 1, because then the quantity is
        ' derived from the entered amount further down.
        If Val(partrec0.AskCostAt0) = 0 Then
            If Val(partrec0.AskQut0) = 1 Or AskQutCk.Checked Or J = 1 Or QtyNxCk.Checked Then

                HotKeyPanel.Visible = False

                keyPanel.Visible = False
                If posCompSetup0.Isoundoff0 <> "1" Then
                    ' On Error Resume Next keeps a missing sound file from stopping the sale. It
                    ' stays in effect for the rest of the procedure.
                    On Error Resume Next
                    Dim player As New System.Media.SoundPlayer("posqut.wav")
                    player.Play()
                End If
                utilform.inputPanel.BackgroundImage = My.Resources.yelbacklt

                utilform.ExTaxKey.Visible = False

                utilform.inputPanel.Visible = True
                utilform.InputLabel.Text = "Input Quantity for " & Trim(partrec0.partnum0) & " - " & Trim(partrec0.partname0)
                utilform.TextBox.Text = "1"
                utilform.ShowDialog()
                Activate()
                Me.BringToFront()

                ' Val reads the leading number of the entry and gives 0 for non-numeric text.
                qty = Val(Rub)
                lastkeypress = UCase(Trim(Rub))
                getstring(lastkeypress)


                ' A quantity above 999999 is reported and set to 0 rather than asked again.
                If qty > 999999 Then Beep() : MsgBox("Quantity to big! " & qty.ToString, vbCritical + vbOKOnly, "QUANTITY ERROR") : qty = 0
                ' An empty entry cancels the add.
                If Trim(Rub) = "" Then
                    If posCompSetup0.Isoundoff0 <> "1" Then
                        On Error Resume Next
                        Dim player As New System.Media.SoundPlayer("poscans.wav")
                        player.Play()
                    Else
                        Beep()
                    End If
                    Exit Sub
                End If
            Else
                qty = 1
            End If

        End If

        ' Retail is the default price. Each checked level overrides the one before it, so Bulk
        ' wins if several are ticked.
        sell = Val(partrec0.Retail0)
        If WholeCk.Checked Then sell = Val(partrec0.wholeSale0)
        If TradeCk.Checked Then sell = Val(partrec0.Trade0)
        If bulkCk.Checked Then sell = Val(partrec0.Bulk0)
        If taxexempCk.Checked Then
            ' Removes the tax amount from GetTaxF. The result is formatted to 2–4 decimals and
            ' converted back to a number.
            sell = Format(sell - GetTaxF(Val(partrec0.cost0), sell, Val(partrec0.tax0), Val(partrec0.TaxBeforMarkup0)), "0.00##")
        End If

        ' tot1 keeps the list price before any price entry; it is the divisor when the quantity is
        ' derived.
        tot1 = sell

        ' A zero list price always forces the price prompt.
        If Val(partrec0.AskCostAt0) = 1 Or Val(partrec0.AskPrice0) = 1 Or AskPriceCk.Checked Or sell = 0 Or PriceNxCk.Checked Then
enterSellPrice:
            If posCompSetup0.Isoundoff0 <> "1" Then
                On Error Resume Next
                Dim player As New System.Media.SoundPlayer("posprice.wav")
                player.Play()
            End If
            HotKeyPanel.Visible = False

            keyPanel.Visible = False
            utilform.inputPanel.BackgroundImage = My.Resources.blueback

            If posCompSetup0.showcost0 = "1" Then

                utilform.costLabel.Visible = True
                ' Built from two pieces of PartDate0 and the cost shown with two decimals.
                utilform.costLabel.Text = Mid(Trim(partrec0.PartDate0), 1, 2) & "-" & Mid(Trim(partrec0.PartDate0), 4, 2) & ".0" & Format(Val(partrec0.cost0), "0.00")
            End If
            utilform.ExTaxKey.Visible = True
            utilform.inputPanel.Visible = True

            utilform.dollarPanel.Visible = True
            If taxexempCk.Checked = False Then
                utilform.InputLabel.Text = "Input Sell Price with tax for " & Trim(partrec0.partnum0) & " - " & Trim(partrec0.partname0)
            Else
                utilform.InputLabel.Text = "Input Sell Price without tax for " & Trim(partrec0.partnum0) & " - " & Trim(partrec0.partname0)
            End If
            ' subtot keeps the pre-entry price so an entered lower price can be reported as a
            ' discount.
            subtot = sell
            utilform.TextBox.Text = Format(sell, "0.00")

            utilform.ShowDialog()
            utilform.costLabel.Visible = False
            utilform.dollarPanel.Visible = False
            Activate()
            Me.BringToFront()


            sell = Val(Rub)
            ' Unlike an oversized quantity, an oversized price is asked again.
            If sell > 9999999 Then
                Beep()
                MsgBox("Price to big! " & sell.ToString, vbCritical + vbOKOnly, "PRICE ERROR")
                GoTo enterSellPrice
            End If

            ' A zero price cancels the add.
            If sell = 0 Then
                If posCompSetup0.Isoundoff0 <> "1" Then
                    On Error Resume Next
                    Dim player As New System.Media.SoundPlayer("poscans.wav")
                    player.Play()
                Else
                    Beep()
                End If
                Exit Sub
            End If
            ' Example: a list price of 20 with 15 entered records "* Discounted" 5 "off" 20, in
            ' currency format.
            If sell < subtot And Val(partrec0.AskCostAt0) <> 1 Then ateA = 1 : atmesage = "* Discounted " & Format(subtot - sell, "c") & " off " & Format(subtot, "c")
        End If

        ' With AskCostAt0 = 1, the entered amount is a total spend. List 2.50 with 10 entered
        ' gives qty 4 and sell 2.50. A zero list price gives qty 1.
        If Val(partrec0.AskCostAt0) = 1 Then
            If tot1 <> 0 Then qty = sell / tot1 Else qty = 1
            sell = tot1
        End If

        ' For a linked part, stock is checked on the linked record. The need is qty times
        ' LinkPartQut0, so qty 3 with a link quantity of 12 needs 36.
        If Val(partrec0.LinkPartrecnum0) > 0 Then
            Cy = 0
            rwmod.loadone(FILENAME & ".Pbf", Cy, CInt(Val(partrec0.LinkPartrecnum0)), 23, 416)

            If Val(linkpartrec0.Stock0) < qty * Val(partrec0.LinkPartQut0) Then

                If Val(partrec0.Musthave0) = 1 Or Val(linkpartrec0.Musthave0) = 1 Then

                    ' No is the default button. It sets J = 1 and returns to loopprice, so the
                    ' quantity and price are asked again. Yes sells despite the shortfall.
                    If MsgBox("The Must have Stock option was Ticked and the linked stock item does not have enough stock!" & Chr(13) & "In stock -> " & linkpartrec0.Stock0 & "Needed -> " & qty.ToString & " * " & partrec0.LinkPartQut0 & " = " & (CDbl(qty) * Val(partrec0.LinkPartQut0)).ToString & Chr(13) & "Press YES to overide Must have Stock  OR  No to re-Enter Quantity.", vbCritical + vbYesNo + vbDefaultButton2) = vbNo Then
                        J = 1 : GoTo loopprice
                    End If
                End If
            End If
        Else
            If Val(partrec0.Musthave0) = 1 Then
                If Val(partrec0.Stock0) < CDbl(qty) Then
                    If MsgBox("The Must have Stock option was Ticked and this item does not have enough stock!" & Chr(13) & "In stock -> " & partrec0.Stock0 & "Needed -> " & qty.ToString & Chr(13) & "Press YES to overide Must have Stock  OR  No to re-Enter Quantity.", vbCritical + vbYesNo + vbDefaultButton2) = vbNo Then
                        J = 1 : GoTo loopprice
                    End If
                End If
            End If
        End If


        If Val(partrec0.AskDiscount0) = 1 Or AskDisCk.Checked Or DiscountNxCk.Checked Then
            HotKeyPanel.Visible = False

            keyPanel.Visible = False
dis:
            utilform.inputPanel.BackgroundImage = My.Resources._4TanBack

            utilform.ExTaxKey.Visible = False
            If posCompSetup0.showcost0 = "1" Then
                utilform.costLabel.Visible = True
                ' The maximum discount percent is 100·(sell−cost)/sell, truncated. For sell 20 and
                ' cost 15 it shows 25%.
                utilform.costLabel.Text = "max = " & Fix(100 / (CDbl(sell) / (CDbl(sell) - Val(partrec0.cost0)))) & "%"
            End If
            utilform.inputPanel.Visible = True

            utilform.InputLabel.Text = "Input Discount Eg. 15 for " & Trim(partrec0.partnum0) & " - " & Trim(partrec0.partname0)
            utilform.TextBox.Text = " "
            utilform.ShowDialog()
            utilform.costLabel.Visible = False
            Activate()
            Me.BringToFront()
            If Rub = "" Then
                If posCompSetup0.Isoundoff0 <> "1" Then
                    On Error Resume Next
                    Dim player As New System.Media.SoundPlayer("poscans.wav")
                    player.Play()
                Else
                    Beep()
                End If
                Exit Sub
            Else
                ' Percentages above 100 are asked again.
                If Val(Rub) > 100 Then GoTo dis
                tot1 = Val(Rub)
                If tot1 <> 0 Then
                    ateA = 1 : atmesage = Format(sell, "c")
                    ' Example: sell 20 with 15 entered gives 17.
                    sell = sell - (sell * (tot1 / 100))
                    atmesage = "* Discounted " & tot1.ToString & "% off " & atmesage
                End If


            End If
        End If

        ' Stores the freshly read record back into the cached stock list.
        part0(partrecnum) = partrec0
        J = 0
' Scans all 80 lines for one with the same record number (the linked record when set), file, cost
' and sell, and with positive quantities. A match is merged into instead of using a new line.
nextrec:
        If Trim(partrec0.LinkPartrecnum0) <> "" Then Rub = Trim(partrec0.LinkPartrecnum0) Else Rub = Trim(partrec0.recordNum0)

        If Trim(posBot0.posItem0(J).recordNum0) = Rub And UCase(Trim(posBot0.posItem0(J).FileName0)) = UCase(FILENAME) And Val(posBot0.posItem0(J).cost0) = Val(partrec0.cost0) And Val(posBot0.posItem0(J).Sell0) = CDbl(sell) And Val(posBot0.posItem0(J).Qty0) > 0 And qty > 0 Then
            ' Without DCollateCk, a merge suppresses both the discount line and the part-note
            ' line. With it, the match is ignored and the blank line found earlier is filled.
            If Not DCollateCk.Checked Then ateA = 0 : note = 1
            If posCompSetup0.Isoundoff0 <> "1" Then
                On Error Resume Next
                Dim player As New System.Media.SoundPlayer("posrep.wav")
                player.Play()
            End If
            If DCollateCk.Checked Then GoTo cleanline
            ' The matched line becomes the target and cleanline is skipped. Its existing Qty0 is
            ' therefore kept and added to.
            botrecnum = J
            lastRec = botrecnum
            lastposline0 = posBot0.posItem0(botrecnum)
            GoTo nexta
        Else : J = J + 1 : If J <= 79 Then GoTo nextrec

        End If
        If posCompSetup0.Isoundoff0 <> "1" Then
            On Error Resume Next
            Dim player As New System.Media.SoundPlayer("posdone.wav")
            player.Play()
        End If

cleanline:
        ' Blanks the target line so the quantity sum below starts from 0.
        cleanposbot(posBot0.posItem0(botrecnum))

nexta:
        ' Fields are padded to fixed widths, such as 5 for the record number and 6 for the link
        ' quantity.
        If Trim(partrec0.LinkPartrecnum0) = "" Then
            posBot0.posItem0(botrecnum).recordNum0 = Trim(partrec0.recordNum0).PadRight(5)
            posBot0.posItem0(botrecnum).linkQty0 = Space(6)
        Else
            posBot0.posItem0(botrecnum).recordNum0 = Trim(partrec0.LinkPartrecnum0).PadRight(5)
            posBot0.posItem0(botrecnum).linkQty0 = Val(partrec0.LinkPartQut0).ToString.PadRight(6)
        End If

        posBot0.posItem0(botrecnum).FileName0 = FILENAME.PadRight(8)
        ' Adds the new quantity to what the line holds. For example, a merged line at 2 plus qty 3
        ' becomes 5, followed by the quantity entry text.
        posBot0.posItem0(botrecnum).Qty0 = ((Val(posBot0.posItem0(botrecnum).Qty0) + CDbl(qty)).ToString & lastkeypress).PadRight(6)
        posBot0.posItem0(botrecnum).partnum0 = Trim(partrec0.partnum0).PadRight(15)
        posBot0.posItem0(botrecnum).partname0 = Trim(partrec0.partname0).PadRight(45)
        posBot0.posItem0(botrecnum).Points0 = Trim(partrec0.Points0).PadRight(1)
        posBot0.posItem0(botrecnum).cost0 = Trim(partrec0.cost0).PadRight(10)

        If taxexempCk.Checked = False Then
            posBot0.posItem0(botrecnum).tax0 = Trim(partrec0.tax0).PadRight(4)
        Else
            ' Tax-exempt sales store a zero tax rate on the line.
            posBot0.posItem0(botrecnum).tax0 = "0   "
        End If

        posBot0.posItem0(botrecnum).Sell0 = (sell).ToString.PadRight(10)
        posBot0.posItem0(botrecnum).Retail0 = Trim(partrec0.Retail0).PadRight(10)
        posBot0.posItem0(botrecnum).Bulk0 = Trim(partrec0.Bulk0).PadRight(10)
        posBot0.posItem0(botrecnum).Trade0 = Trim(partrec0.Trade0).PadRight(10)
        posBot0.posItem0(botrecnum).Wholesale0 = Trim(partrec0.wholeSale0).PadRight(10)
        posBot0.posItem0(botrecnum).TaxBeforMarkup0 = Trim(partrec0.TaxBeforMarkup0)


        ' build question
        If partrec0.Build0 = "1" And Val(posCompSetup0.buildAskQty0) = 0 Then
            If MsgBox("This part has a Build List do You wish to Build More Now and Reduce Component Stock.", vbDefaultButton2 + vbYesNo + vbQuestion, "Build List") = vbYes Then
                Buildmore(qty)
            End If
        End If


        If posCompSetup0.poleOn0 = "1" Then
            If posCompSetup0.itemsOnPole0 = "1" Then
                TimerPole.Enabled = False
                ' Shows the each-price and part name on the pole display, then restarts TimerPole
                ' at 4 seconds. Without item display the timer fires after 100 ms.
                setupform.displaypole("EACH = " & Format(Val(posBot0.posItem0(botrecnum).Sell0), CF), Trim(posBot0.posItem0(botrecnum).partname0), False)
                TimerPole.Interval = 4000
                TimerPole.Enabled = True
            Else
                TimerPole.Interval = 100
                TimerPole.Enabled = True
            End If
        End If

        ' The one-shot quantity, price and discount options are cleared after every add.
        QtyNxCk.BackgroundImage = Nothing
        QtyNxCk.Checked = False

        QtyNCk.BackgroundImage = Nothing
        QtyNCk.Checked = False

        PriceNxCk.BackgroundImage = Nothing
        PriceNxCk.Checked = False

        PriceNCk.BackgroundImage = Nothing
        PriceNCk.Checked = False

        DiscountNxCk.BackgroundImage = Nothing
        DiscountNxCk.Checked = False

        DisNCk.BackgroundImage = Nothing
        DisNCk.Checked = False
findEnd:
        If botrecnum < 79 Then
            botrecnum = botrecnum + 1
        Else
            editRetotal(1)
            fillboxs()
            Call editBut_Click(Nothing, Nothing)
            Exit Sub
        End If
        If Trim(posBot0.posItem0(botrecnum).partnum0) <> "" Or Trim(posBot0.posItem0(botrecnum).partname0) <> "" Or Val(posBot0.posItem0(botrecnum).cost0) <> 0 Or Val(posBot0.posItem0(botrecnum).Sell0) <> 0 Then GoTo findEnd
        ' When LineDiscountShow0 is 1, the discount text fills the blank line. ateA is then
        ' cleared and the loop looks for another blank line for the part note.
        If ateA = 1 And Val(posCompSetup0.LineDiscountShow0) = 1 Then
            cleanposbot(posBot0.posItem0(botrecnum))
            posBot0.posItem0(botrecnum).partname0 = atmesage
            ateA = 0
        Else

            ' A part note starting with "*" is written once, without the star, as its own line;
            ' note = 1 stops repeats.
            If partrec0.partnote0.Substring(0, 1) = "*" And note = 0 Then
                cleanposbot(posBot0.posItem0(botrecnum))
                posBot0.posItem0(botrecnum).partname0 = Trim(partrec0.partnote0.Substring(1))
                note = 1
            Else : GoTo linesDone : End If
        End If
        GoTo findEnd
linesDone:
        ' note is reset so the next add can write its part note.
        note = 0

        fillboxs()
        If hotkeyShowoff = 0 Then HotKeyPanel.Visible = True

        keyPanel.Visible = True
        Activate()
        Me.BringToFront()
        ' When the stock panel is visible, Timer1 is restarted at 300 ms.
        If stockpanel.Visible Then
            Timer1.Enabled = False
            Timer1.Interval = 300
            Timer1.Enabled = True
        End If


    End Sub

End Class
