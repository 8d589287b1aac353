' Runs the form's 80-line sale list, shown seven lines at a time, and keeps the invoice totals in
' step with it. Every way of moving the cursor (buttons, a held button via the timer, arrow and
' Enter keys, clicking a row) changes botrecnum and then calls fillboxs. fillboxs first lets
' editRetotal settle the line being left, then scrolls the window held in rowstart, repaints the
' rows and calls AddTotals. editRetotal depends on lastRec and lastposline0, the index and copy of
' the current line that fillboxs keeps, to detect a changed price or quantity. AddTotals rebuilds
' every total from all 80 lines each time, and both save their data through rwmod.saveone.
Partial Public Class pointForm
    Inherits System.Windows.Forms.Form
    ' 1= SCAN ONLY 
    ' 2 = ENTER MANUALLY
    ' 3 = ENTER MANUAL REFUND
    ' 4 = EDIT
    ' 5 = OPEN DOOR ONLY
    Private Sub deletebut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles deletebut.Click
        ' A line with any part number, name, cost or price is cleared in place; only an already
        ' empty line is removed by closing the gap. The first fillboxs settles any pending edit.
        ' If cleanposbot changes the price or quantity, the second fillboxs finds the line differs
        ' from the snapshot in lastposline0, so editRetotal passes both the old and the cleared
        ' line to AdjustStockAndSales.
        If Trim(posBot0.posItem0(botrecnum).partnum0) <> "" Or Trim(posBot0.posItem0(botrecnum).partname0) <> "" Or Val(posBot0.posItem0(botrecnum).cost0) <> 0 Or Val(posBot0.posItem0(botrecnum).Sell0) <> 0 Then
            fillboxs()
            cleanposbot(posBot0.posItem0(botrecnum))
            fillboxs()

        Else
            'SCROLL THE LIST UP
            fillboxs()
            For I = botrecnum To 78
                posBot0.posItem0(I) = posBot0.posItem0(I + 1)
            Next
            cleanposbot(posBot0.posItem0(I))
            ' Resetting the snapshot to the line shifted in stops editRetotal from treating the
            ' shift as a price or quantity change on the next fillboxs.
            lastRec = botrecnum
            lastposline0 = posBot0.posItem0(botrecnum)
            fillboxs()
        End If
        ' Focus returns to the scan box in scan mode or to the current description box in edit
        ' mode.
        If posmode = 1 Then Me.scanBox.Select()
        If posmode = 4 Then desbox(row).Select()
    End Sub
    Public Sub fillboxs()
        ' row counts visible rows from 1 to 7, so 0 is raised before it is used to grey out the
        ' previous row.
        If row = 0 Then row = 1
        ' A priced line left with no quantity is booked as the 1 it is shown with below.
        If Val(posBot0.posItem0(lastRec).Qty0) = 0 And Val(posBot0.posItem0(lastRec).Sell0) <> 0 Then posBot0.posItem0(lastRec).Qty0 = "1".PadLeft(6)
        ' Runs while lastRec and lastposline0 still describe the line being left and botrecnum
        ' already points at the new one, which is how editRetotal can tell that the cursor moved.
        editRetotal(0)
        If botrecnum < 0 Then botrecnum = 0
        ' row still holds the previously current row at this point, so these lines grey it out
        ' before the new row is whitened.
        desbox(row).BackColor = RGB(240, 240, 240)
        taxbox(row).BackColor = RGB(240, 240, 240)
        sellbox(row).BackColor = RGB(240, 240, 240)
        Qtybox(row).BackColor = RGB(240, 240, 240)
        ' Scrolls the window only as far as needed to show botrecnum. For example, rowstart 10
        ' with botrecnum 18 gives rowstart 12 and row 7, while botrecnum 5 gives rowstart 5 and
        ' row 1.
        If botrecnum < rowstart Then rowstart = botrecnum
        If botrecnum > (rowstart + 6) Then rowstart = botrecnum - 6
        ' This copy of the current line is what editRetotal compares against on its next call.
        lastRec = botrecnum
        lastposline0 = posBot0.posItem0(botrecnum)

        row = botrecnum - rowstart + 1
        For I = 1 To 7
            partbox(I).Text = Trim(posBot0.posItem0(rowstart + I - 1).partnum0)
            desbox(I).Text = Trim(posBot0.posItem0(rowstart + I - 1).partname0)
            taxbox(I).Text = Trim(posBot0.posItem0(rowstart + I - 1).tax0)
            ' Gives every visible priced line the same default quantity of 1, so a priced line
            ' never shows a zero amount.
            If Val(posBot0.posItem0(rowstart + I - 1).Qty0) = 0 And Val(posBot0.posItem0(rowstart + I - 1).Sell0) <> 0 Then
                posBot0.posItem0(rowstart + I - 1).Qty0 = "1".PadLeft(6)
            End If
            ' The price column shows the extended amount: a unit Sell0 of 3.50 with quantity 2
            ' displays as 7.00 in currency format.
            sellbox(I).Text = Format(Val(posBot0.posItem0(rowstart + I - 1).Sell0) * Val(posBot0.posItem0(rowstart + I - 1).Qty0), "c")
            Qtybox(I).Text = Trim(posBot0.posItem0(rowstart + I - 1).Qty0)
        Next
        desbox(row).BackColor = Color.White
        taxbox(row).BackColor = Color.White
        sellbox(row).BackColor = Color.White
        Qtybox(row).BackColor = Color.White

        ' The labels show line numbers counted from 1.
        Labelnum1.Text = rowstart + 1
        Labelnum2.Text = rowstart + 2
        Labelnum3.Text = rowstart + 3
        Labelnum4.Text = rowstart + 4
        Labelnum5.Text = rowstart + 5
        Labelnum6.Text = rowstart + 6
        Labelnum7.Text = rowstart + 7
        AddTotals()
    End Sub
    ''' <summary>
    ''' Recomputes every total from scratch over all 80 lines, so it can follow any change. Along
    ''' the way it writes defaults back into the lines: points, quantity 1, and zero tax on cash-out
    ''' lines.
    ''' </summary>
    Sub AddTotals() ' changed 13
        Dim z As Decimal
        taxtot = 0
        subtot = 0
        cashout = 0
        PointsTot = 0
        costTot = 0
        For I = 0 To 79
            ' Total and sub-total marker lines add nothing to any sum.
            If Trim(posBot0.posItem0(I).partnum0) = "- TOTAL -" Or Trim(posBot0.posItem0(I).partnum0) = "- SUB-TOTAL -" Then
                z = 0
            Else
                z = Val(posBot0.posItem0(I).Sell0) ' z = price
                ' Cash-out lines are forced tax-free and earn no points. They add their unit
                ' price, not price times quantity, to cashout, but they still count in subtot
                ' below.
                If Trim(posBot0.posItem0(I).partnum0) = "- CASH OUT -" Then
                    posBot0.posItem0(I).tax0 = "0".PadRight(4)
                    cashout = cashout + z
                Else
                    If Trim(posBot0.posItem0(I).Points0) = "" Then
                        posBot0.posItem0(I).Points0 = AllSetup0.PointsPerDoll0
                    End If
                    ' Example: price 20, quantity 2 and Points0 1 add 40. The running sum is
                    ' truncated only once, into ivPointsTot.
                    PointsTot = PointsTot + (z * Val(posBot0.posItem0(I).Qty0) * _
                                                    Val(posBot0.posItem0(I).Points0))
                End If

                If Val(posBot0.posItem0(I).tax0) <> 0 Then
                    TaxPer = Val(posBot0.posItem0(I).tax0)
                    ' Prices include tax, so the tax share is price*rate/(100+rate): a price of
                    ' 110 at rate 10 gives 10.
                    tax = ((z / (100 + TaxPer)) * TaxPer)
                Else
                    tax = 0
                End If
                ' A priced line with no quantity counts as quantity 1, so it is not lost from
                ' subtot and taxtot.
                If z <> 0 And Val(posBot0.posItem0(I).Qty0) = 0 Then posBot0.posItem0(I).Qty0 = "1 "
                subtot = subtot + (z * Val(posBot0.posItem0(I).Qty0))
                taxtot = taxtot + (tax * Val(posBot0.posItem0(I).Qty0))
                ' Surcharge and discount lines, found by prefix, are kept out of costTot but still
                ' count in subtot and taxtot.
                If Mid(posBot0.posItem0(I).partnum0, 1, 11) = "- Surcharge" Or Mid(posBot0.posItem0(I).partnum0, 1, 10) = "- Discount" Then
                Else
                    costTot = costTot + (Val(posBot0.posItem0(I).cost0) *
                                                  Val(posBot0.posItem0(I).Qty0))
                End If
            End If


        Next I
        ivTotAmt = subtot
        ivTotTax = taxtot
        ivcashout = cashout
        ivPointsTot = Fix(PointsTot)
        PosTop0.cost0 = Format(costTot, "0.00")
        PosTop0.cashout0 = cashout.ToString()
        PosTop0.total0 = Format(ivTotAmt, "0.00")
        PosTop0.tottax0 = Format(ivTotTax, "0.00")
        PosTop0.points0 = ivPointsTot.ToString()
        ivPartPaid = Val(PosTop0.partpaid0)
        ' The pay buttons are shown once the total is nonzero and QCashCk0 is zero; this method
        ' never hides them.
        If Val(PosTop0.total0) <> 0 And (Val(posCompSetup0.QCashCk0)) = 0 Then
            payEftBut.Visible = True
            PayCashBut.Visible = True
        End If
        ' The labels refresh only when there is a subtotal or the cursor is past the first line.
        If subtot <> 0 Or botrecnum > 0 Then
            taxtotLabel.Text = Trim(PosTop0.tottax0)
            ' The amount due is the total less part payments plus Round: a total of 50.00 with
            ' 20.00 part paid and Round 0 shows 30.00.
            GtotLabel.Text = Format(ivTotAmt - ivPartPaid + Round, "c")
            changeLabel.Text = Format(cashout, "c")
            ' The part-payment notice is hidden when Stat0 is "P".
            If ivPartPaid <> 0 And PosTop0.Stat0 <> "P" Then
                ppaylabel.Text = "PART PAYMENT MADE = " & Format(ivPartPaid, "c")
                ppaylabel.Visible = True
            Else
                ppaylabel.Visible = False
            End If
            ' Each recalculation restarts TimerPole with a 2-second interval.
            TimerPole.Interval = 2000
            TimerPole.Enabled = True
        End If
        ' The header record is saved on every recalculation, in a file named for this computer.
        rwmod.saveone("Curtop" & computer & ".pos", 1, 1, 28, postopln)
    End Sub
    ''' <summary>
    ''' Settles the line at lastRec. It books any price or quantity change, and when the cursor has
    ''' moved or tag is 1, it fills in a missing cost and saves the lines.
    ''' </summary>
    Public Sub editRetotal(ByVal tag As Integer)
        Dim A As Decimal
        ' Only a change in the numeric value of Sell0 or Qty0 since the fillboxs snapshot counts;
        ' a changed name or tax alone triggers nothing here.
        If Val(posBot0.posItem0(lastRec).Sell0) <> Val(lastposline0.Sell0) Or _
        Val(posBot0.posItem0(lastRec).Qty0) <> Val(lastposline0.Qty0) Then
            ' The snapshot is passed with a final argument of 1 and the current line with 0, both
            ' using the header's month and year.
            rwmod.AdjustStockAndSales(0, lastposline0, "N", Val(PosTop0.month0), Val(PosTop0.year0), 1)
            rwmod.AdjustStockAndSales(0, posBot0.posItem0(lastRec), "N", Val(PosTop0.month0), Val(PosTop0.year0), 0)
        End If

        ' Cost filling and saving happen only when leaving a line or when forced by tag 1, not on
        ' every repaint.
        If lastRec <> botrecnum Or tag = 1 Then
            ' A line with no FileName0 has its cost recomputed even if a cost is already set;
            ' surcharge and discount lines keep theirs.
            If Val(posBot0.posItem0(lastRec).cost0) = 0 Or Trim(posBot0.posItem0(lastRec).FileName0) = "" Then
                If Mid(posBot0.posItem0(lastRec).partnum0, 1, 11) <> "- Surcharge" And _
                Mid(posBot0.posItem0(lastRec).partnum0, 1, 10) <> "- Discount" Then
                    A = Val(posBot0.posItem0(lastRec).Sell0)
                    If Val(posBot0.posItem0(lastRec).tax0) <> 0 Then ' changed 13
                        TaxPer = Val(posBot0.posItem0(lastRec).tax0)
                        ' Cost is the price without tax, with the tax rounded to four places:
                        ' Sell0 11 at rate 10 gives tax 1.0000 and cost 10, right-aligned in 10
                        ' characters.
                        tax = Val(Format(((A / (100 + TaxPer)) * TaxPer), "0.0000"))
                        posBot0.posItem0(lastRec).cost0 = (A - tax).ToString().PadLeft(10)

                    Else
                        posBot0.posItem0(lastRec).cost0 = Trim(A.ToString()).PadLeft(10)
                    End If
                End If
            End If
            rwmod.saveone("Curbot" & computer & ".pos", 1, 1, 27, posbotln)
        End If

    End Sub
    Private Sub listUpBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles listUpBut.Click
        If botrecnum > 0 Then
            botrecnum = botrecnum - 1
        Else
            Beep()
        End If
        fillboxs()
        If posmode = 4 Then desbox(row).Select()
        If posmode = 1 Then Me.scanBox.Select()
    End Sub
    Private Sub listDnBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles listDnBut.Click
        ' Index 79 is the last of the 80 lines.
        If botrecnum < 79 Then
            botrecnum = botrecnum + 1
        Else
            Beep()
        End If
        fillboxs()
        If posmode = 4 Then desbox(row).Select()
        If posmode = 1 Then Me.scanBox.Select()
    End Sub
    ''' <summary>
    ''' Auto-repeat for a held scroll button. The first tick comes after the 700 ms interval that
    ''' the stop path leaves set, and each tick after that lowers the interval to 50 ms.
    ''' </summary>
    Private Sub Timerscroll_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timerscroll.Tick
        Timerscroll.Interval = 50
        ' Codes 1 and 2 step this list down and up; codes 3 to 6 drive the part-list buttons.
        If scrollbut = 1 Then ' mouse down detected
            listDnBut_Click(Nothing, Nothing)
        ElseIf scrollbut = 2 Then
            listUpBut_Click(Nothing, Nothing)
        ElseIf scrollbut = 3 Then
            PartupBut_Click(Nothing, Nothing)
        ElseIf scrollbut = 4 Then
            PartDnBut_Click(Nothing, Nothing)
        ElseIf scrollbut = 5 Then
            PartPgUpBut_Click(Nothing, Nothing)
        ElseIf scrollbut = 6 Then
            PartPgDnBut_Click(Nothing, Nothing)
        Else
            ' scrollbut 0, or any other value, stops the repeat and restores the first-tick delay.
            Timerscroll.Enabled = False
            Timerscroll.Interval = 700
        End If
    End Sub
    ''' <summary>
    ''' Only marks which button is held. A quick press moves one line through Click alone, because
    ''' the mouse-up stops the timer before its first tick.
    ''' </summary>
    Private Sub listDnBut_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles listDnBut.MouseDown

        scrollbut = 1

        Timerscroll.Enabled = True
    End Sub
    Private Sub listUpBut_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles listUpBut.MouseDown
        scrollbut = 2
        Timerscroll.Enabled = True

    End Sub
    Private Sub listUpBut_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles listUpBut.MouseUp, listDnBut.MouseUp, _
    PartPgUpBut.MouseUp, PartupBut.MouseUp, PartDnBut.MouseUp, PartPgDnBut.MouseUp

        scrollbut = 0
        Timerscroll.Enabled = False
        Timerscroll.Interval = 700
    End Sub
    Private Sub TextBox1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles _
       TextBox1.KeyDown, TextBox2.KeyDown, TextBox3.KeyDown, TextBox4.KeyDown, TextBox5.KeyDown, TextBox6.KeyDown, _
       TextBox7.KeyDown
        ' Enter and Tab go to the current row's price box; suppressing the key stops normal tab
        ' order from moving focus instead.
        If e.KeyData = Keys.Return Or e.KeyData = Keys.Tab Then
            sellbox(row).Select()
            e.SuppressKeyPress = True
        End If
        If e.KeyData = Keys.Down Then
            If botrecnum < 79 Then
                ' Focus goes to scanBut first so that the text box's Leave handler stores the
                ' typed text into the line using the old rowstart, before fillboxs can scroll the
                ' window.
                scanBut.Select()
                botrecnum = botrecnum + 1
                fillboxs()
                desbox(row).Select()
            Else
                Beep()
            End If
            e.SuppressKeyPress = True
        End If
        If e.KeyData = Keys.Up Then
            If botrecnum > 0 Then
                scanBut.Select()
                botrecnum = botrecnum - 1
                fillboxs()
                desbox(row).Select()
            Else
                Beep()
            End If
            e.SuppressKeyPress = True
        End If
    End Sub

    Private Sub priceBox1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles _
    priceBox1.KeyDown, priceBox2.KeyDown, priceBox3.KeyDown, priceBox4.KeyDown, priceBox5.KeyDown, priceBox6.KeyDown, _
    priceBox7.KeyDown
        Dim n As Decimal
        ' X with no modifier keys (KeyData includes modifiers) adds tax to the typed price: 100 at
        ' rate 10 becomes 110. If the row has no rate, the setup default is used and also written
        ' into the line.
        If e.KeyData = Keys.X Then
            If Val(taxbox(row).Text) = 0 Then
                tax = (Trim(AllSetup0.taxdefault0) / 100)
                posBot0.posItem0(Val(sender.tag) + rowstart - 1).tax0 = Trim(AllSetup0.taxdefault0)
            Else
                tax = (Val(taxbox(row).Text)) / 100
            End If
            n = Val(sender.text.ToString)
            If tax <> 0 Then n = n + (n * tax)
            sender.text = n.ToString
            taxbox(row).Select()
            e.SuppressKeyPress = True
        End If
        ' Enter and Tab move on from price to tax.
        If e.KeyData = Keys.Return Or e.KeyData = Keys.Tab Then
            taxbox(row).Select()
            e.SuppressKeyPress = True
        End If
        If e.KeyData = Keys.Down Then
            If botrecnum < 79 Then
                scanBut.Select()
                botrecnum = botrecnum + 1
                fillboxs()
                desbox(row).Select()
            Else
                Beep()
            End If
            e.SuppressKeyPress = True
        End If
        If e.KeyData = Keys.Up Then
            If botrecnum > 0 Then
                scanBut.Select()
                botrecnum = botrecnum - 1
                fillboxs()
                desbox(row).Select()
            Else
                Beep()
            End If
            e.SuppressKeyPress = True
        End If
    End Sub
    Private Sub TaxBox1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TaxBox1.KeyDown, TaxBox2.KeyDown, _
    TaxBox3.KeyDown, TaxBox4.KeyDown, TaxBox5.KeyDown, TaxBox6.KeyDown, TaxBox7.KeyDown
        ' Enter and Tab move on from tax to quantity.
        If e.KeyData = Keys.Return Or e.KeyData = Keys.Tab Then
            Qtybox(row).Select()
            e.SuppressKeyPress = True
        End If


        If e.KeyData = Keys.Down Then
            If botrecnum < 79 Then
                scanBut.Select()
                botrecnum = botrecnum + 1
                fillboxs()
                desbox(row).Select()
            Else
                Beep()
            End If
            e.SuppressKeyPress = True
        End If
        If e.KeyData = Keys.Up Then
            If botrecnum > 0 Then
                scanBut.Select()
                botrecnum = botrecnum - 1
                fillboxs()
                desbox(row).Select()
            Else
                Beep()
            End If
            e.SuppressKeyPress = True
        End If
    End Sub
    Private Sub QtyBox1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles _
    QtyBox1.KeyDown, QtyBox2.KeyDown, QtyBox3.KeyDown, QtyBox4.KeyDown, QtyBox5.KeyDown, QtyBox6.KeyDown, _
    QtyBox7.KeyDown
        ' Enter or Tab on the quantity finishes the line and moves to the next one, the same as
        ' Down.
        If e.KeyData = Keys.Return Or e.KeyData = Keys.Tab Then
            If botrecnum < 79 Then
                scanBut.Select()
                botrecnum = botrecnum + 1
                fillboxs()
                desbox(row).Select()
            Else
                Beep()
            End If
            e.SuppressKeyPress = True
        End If
        If e.KeyData = Keys.Down Then
            If botrecnum < 79 Then
                scanBut.Select()
                botrecnum = botrecnum + 1
                fillboxs()
                desbox(row).Select()
            Else
                Beep()
            End If
            e.SuppressKeyPress = True
        End If
        If e.KeyData = Keys.Up Then
            If botrecnum > 0 Then
                scanBut.Select()
                botrecnum = botrecnum - 1
                fillboxs()
                desbox(row).Select()
            Else
                Beep()
            End If
            e.SuppressKeyPress = True
        End If
    End Sub
    Private Sub partBox7_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles partBox7.MouseClick, partBox6.MouseClick, partBox5.MouseClick, _
    partBox4.MouseClick, partBox3.MouseClick, partBox2.MouseClick, partBox1.MouseClick

        botrecnum = Val(sender.tag) + rowstart - 1
        fillboxs()
        ' Moves focus to the next tab stop after the clicked part box, wrapping round at the end.
        Me.SelectNextControl(sender, True, True, True, True)
    End Sub
    Private Sub TextBox1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox1.Leave, TextBox2.Leave, _
    TextBox3.Leave, TextBox4.Leave, TextBox5.Leave, TextBox6.Leave, _
    TextBox7.Leave
        ' Descriptions are stored trimmed and right-padded to 45 characters. The target line comes
        ' from the box's Tag and the rowstart in force when focus leaves.
        posBot0.posItem0(Val(sender.tag) + rowstart - 1).partname0 = Trim(sender.Text).PadRight(45)
    End Sub
End Class
