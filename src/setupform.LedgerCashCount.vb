' Handles the end-of-day side of the setup form: posting the day's till takings to the ledger, and
' a cash-count calculator that totals coins and notes against the till float and the last logged
' cash. LogDaybut_Click refreshes the day takings through viewDayTakeBut_Click, writes each
' non-zero payment type with saveDayToLedger, then deletes the day takings file, which resets the
' day. posCompSetup0.DayCash0 links the two halves: the ledger posting stores it, and the
' calculator reads it as the expected cash. Edits in the count boxes rerun doCalcBut_Click so
' labels and totals stay current, shared hover handlers copy each control's Tag into helpbox, and
' key handlers move focus with Enter and the arrow keys.
Imports C1.Win.C1Spell
Imports System.Drawing.Printing

Partial Public Class setupform
    Inherits System.Windows.Forms.Form

    Private Sub LogDaybut_Click(ByVal sender As Object, ByVal e As EventArgs) Handles LogDaybut.Click 'Log ALL days takings to the ledger 
    ' Reloads and shows the day takings first so DayTaketop and DayTakeAy0 match the current file;
    ' with nothing there the method returns before the wait cursor is set.
    viewDayTakeBut_Click(sender, e)
    If DayTaketop = 0 Then Exit Sub 'no transactions in daytake 
    Cursor = Cursors.WaitCursor
    ' Cancel skips both the ledger posting and the file deletion, leaving the takings intact; the
    ' cursor is restored either way.
    If MsgBox("Would you like to Send Takings to the Ledger and" & Chr(13) & "Reset days Takings", MsgBoxStyle.Question + vbOKCancel, "Reset") = MsgBoxResult.Ok Then


      'setup archives for next day 
      If posCompSetup0.KeepArchives0 = "1" Then
        If MsgBox("Send all further transactions For " & "TODAY" & " to " & "TOMORROW'S Date in Archives." & Chr(13), MsgBoxStyle.Question + vbYesNo, "Archives") = MsgBoxResult.Yes Then
          ' Builds an unpadded month followed by a two-digit day, e.g. month 3 day 7 gives "307",
          ' and January 15 gives "115"; it is kept as text and as the number newdate.
          posCompSetup0.datenew0 = tomorrow0.Month.ToString & Format(tomorrow0.Day, "00")
          newdate = Val(posCompSetup0.datenew0)
          saveone("posSetup" & computer & ".fil", 0, 1, 17, posCompSetupln) 'save initial setup 
        End If
      End If

      ''Log days cash takings 
      'the tax belongs to the month takings occured - not the ledger date!!!
      ''log cash 
      posCompSetup0.DayCash0 = Format(Val(DayTakeAy0(0).cash0) - Val(DayTakeAy0(0).cashout0), "0.00")
      saveone("posSetup" & computer & ".fil", 0, 1, 17, posCompSetupln)
      loadone("PosInvNo.fil", 0, 1, 29, 10) 'load setups 

      ''log cards 1-5 cheque eftpos cash using correct tax 
      If Not Val(DayTakeAy0(1).card10) = 0 Then saveDayToLedger(datemonth0 & "-" & dateyear0, AllSetup0.card1cat0, AllSetup0.card1bank0, DayTakeAy0(1).card10, taxontypeTill(1), Trim(AllSetup0.card1name0))
      If Not Val(DayTakeAy0(1).card20) = 0 Then saveDayToLedger(datemonth0 & "-" & dateyear0, AllSetup0.card2cat0, AllSetup0.card2bank0, DayTakeAy0(1).card20, taxontypeTill(2), Trim(AllSetup0.card2name0))
      If Not Val(DayTakeAy0(1).card30) = 0 Then saveDayToLedger(datemonth0 & "-" & dateyear0, AllSetup0.card3cat0, AllSetup0.card3bank0, DayTakeAy0(1).card30, taxontypeTill(3), Trim(AllSetup0.card3name0))
      If Not Val(DayTakeAy0(1).card40) = 0 Then saveDayToLedger(datemonth0 & "-" & dateyear0, AllSetup0.card4cat0, AllSetup0.card4bank0, DayTakeAy0(1).card40, taxontypeTill(4), Trim(AllSetup0.card4name0))
      If Not Val(DayTakeAy0(1).card50) = 0 Then saveDayToLedger(datemonth0 & "-" & dateyear0, AllSetup0.card5cat0, AllSetup0.card5bank0, DayTakeAy0(1).card50, taxontypeTill(5), Trim(AllSetup0.card5name0))
      If Not Val(DayTakeAy0(1).Cheque0) = 0 Then saveDayToLedger(datemonth0 & "-" & dateyear0, AllSetup0.chequecat0, AllSetup0.chequebank0, DayTakeAy0(1).Cheque0, taxontypeTill(6), "Cheque")
      If Not Val(DayTakeAy0(1).eftpos0) = 0 Then saveDayToLedger(datemonth0 & "-" & dateyear0, AllSetup0.eftposcat0, AllSetup0.eftposbank0, DayTakeAy0(1).eftpos0, taxontypeTill(7), "Eftpos")

      ''log cash - minus cash out 
      If Not Val(DayTakeAy0(1).cash0) = 0 Or Not Val(DayTakeAy0(1).cashout0) = 0 Then 'cash in register or cashout withdrawn so log to ledger something must have been deposited into the bank  
        ' With cash out present the net amount posts, e.g. cash 400 and cash out 60 posts 340 as
        ' "Cash - CashOut", and cash 0 with cash out 60 posts -60; otherwise the full cash posts
        ' as "Cash". Both use tax slot 8.
        If Not Val(DayTakeAy0(1).cashout0) = 0 Then 'cash out includes float to next day cashout 
          saveDayToLedger(datemonth0 & "-" & dateyear0, AllSetup0.cashcat0, AllSetup0.cashbank0, DayTakeAy0(1).cash0 - DayTakeAy0(1).cashout0, taxontypeTill(8), "Cash - CashOut")
        Else
          saveDayToLedger(datemonth0 & "-" & dateyear0, AllSetup0.cashcat0, AllSetup0.cashbank0, DayTakeAy0(1).cash0, taxontypeTill(8), "Cash")
        End If
       
      End If 'cash deposited into the bank 

      ' On Error Resume Next stops a missing or locked file from raising an error, and stays in
      ' effect for the rest of the method.
      On Error Resume Next : Kill(NetPath & "DayTake" & computer & ".pos") 'that wil end the days calcs and reset 
    End If
    Cursor = Cursors.Default
  End Sub
    Private Sub InvBookBox_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles InvBookBox.Leave 'invoice prefix 
    ' InStr looks for the whole text inside the allowed string, so an empty box, a symbol or a run
    ' like "AC" falls back to "A"; a run that does appear, such as "AB", passes and is cut to its
    ' first character on the next line.
    If InvBookBox.Text = "" Or InStr("ABCDEFGHIJKLMNOPQRSTUVWXYZ0123456789", UCase(InvBookBox.Text)) = 0 Then InvBookBox.Text = "A"
        'change to upercase only 
    posCompSetup0.ivprefix0 = Chr(Asc(UCase(InvBookBox.Text)))
    Pre = Trim(posCompSetup0.ivprefix0)
    ' The prefix is part of the file name, so changing it loads the invoice top record of that
    ' book, e.g. "Binvtop.iv4".
    loadone(Pre & "invtop.iv4", InvEndi, 1, 0, IvTopLn)
    InvBookBox.Text = Trim(posCompSetup0.ivprefix0)
    ' Persists the new prefix in this computer's setup file.
    saveone("posSetup" & computer & ".fil", 0, 1, 17, posCompSetupln)
    End Sub
    ''' <summary>
    ''' Shows the hovered control's Tag text in helpbox; the three MouseEnter handlers do the same
    ''' and differ only in which controls they are wired to.
    ''' </summary>
    Private Sub BookUpbut_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles defaultTaxBox.MouseEnter, ArchivesCK.MouseEnter, bookDnBut.MouseEnter, BookUpbut.MouseEnter, OrderCk.MouseEnter, askChequeCk.MouseEnter, lastInvNoBut.MouseEnter, LastInvNoBox.MouseEnter, term7daysCk.MouseEnter, showCostCk.MouseEnter, ArchLockCk.MouseEnter, OrderOnlyUnpaidCk.MouseEnter, custPreBox.MouseEnter, AddAndPhCk.MouseEnter
    helpbox.Text = sender.tag
    End Sub
    Private Sub AllToInvCk_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles card2Ck.MouseEnter, Card3Ck.MouseEnter, card4Ck.MouseEnter, Card5Ck.MouseEnter, cashCk.MouseEnter, EftposCk.MouseEnter, ChequeCk.MouseEnter, card1ck.MouseEnter, ButtNameBox.MouseEnter, catCombo.MouseEnter, bankCombo.MouseEnter, LogInvCK.MouseEnter, logDayCk.MouseEnter, DaysTakeCk.MouseEnter, Button7.MouseEnter, LogDaybut.MouseEnter, loadlast3but.MouseEnter, printset3but.MouseEnter, lhead3but.MouseEnter, AllToInvCk.MouseEnter, BothLogCk.MouseEnter, viewdaytakeBut.MouseEnter, qcashCk.MouseEnter, cashoutCk.MouseEnter, laybyCk.MouseEnter, Button14.MouseEnter, Button15.MouseEnter, Button16.MouseEnter, Button17.MouseEnter, CalcDayBut.MouseEnter, lastlogBut.MouseEnter, doCalcBut.MouseEnter, printcalcBut.MouseEnter
    helpbox.Text = sender.tag
    End Sub
    Private Sub poleOnCk_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles DrawStopCk.MouseEnter, PoleMessBox.MouseEnter, poleOnCk.MouseEnter, PolePortCombo.MouseEnter, PoleRateCombo.MouseEnter, PoleTestBut.MouseEnter, PoleItemCk.MouseEnter, poleCD5520Ck.MouseEnter, poleEpsonCk.MouseEnter, PrintCk.MouseEnter, smallreceiptCk.MouseEnter
    helpbox.Text = sender.tag
    End Sub
    Private Sub CalcDayBut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CalcDayBut.Click 'load daytakings to be worked on 
    Loaddaytake("DayTake" & computer & ".pos", DayTaketop, DayTakeLn)
    ' With no takings since the last reset, the last logged day cash becomes the expected amount
    ' in TextBox15 before the count is recalculated.
    If DayTaketop = 0 Then MsgBox("No Takings have been found since last reset!" & Chr(13) & "The Last Logged Amount will be Used.", MsgBoxStyle.Critical, "No Takings") : TextBox15.Text = posCompSetup0.DayCash0
    doCalcBut_Click(nothing, Nothing)
    End Sub
    Private Sub TextBox13_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox13.Leave
    ' Normalises the float to two decimals, so "20" becomes "20.00", then recalculates the
    ' remainders that subtract it.
    posCompSetup0.TillFloat0 = Format(Val(TextBox13.Text), "0.00")
    TextBox13.Text = Trim(posCompSetup0.TillFloat0)
    doCalcBut_Click(nothing, Nothing)
    End Sub
    Private Sub lastlogBut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lastlogBut.Click
    TextBox15.Text = Trim(posCompSetup0.DayCash0)
    doCalcBut_Click(nothing, Nothing)
    End Sub
    Private Sub doCalcBut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles doCalcBut.Click
    Dim asum, bsum As Decimal
    ' Each line multiplies a count by its denomination, adds it to bsum and shows the line total
    ' in currency; Val turns blank or non-numeric text into 0.
    bsum = Val(TextBox1.Text) * 0.05 : totLabel1.Text = Format(Val(TextBox1.Text) * 0.05, "c")
    bsum += Val(TextBox2.Text) * 0.1 : totLabel2.Text = Format(Val(TextBox2.Text) * 0.1, "c")
    bsum += Val(TextBox3.Text) * 0.2 : totLabel3.Text = Format(Val(TextBox3.Text) * 0.2, "c")
    bsum += Val(TextBox4.Text) * 0.5 : totLabel4.Text = Format(Val(TextBox4.Text) * 0.5, "c")
    bsum += Val(TextBox5.Text) * 1 : totLabel5.Text = Format(Val(TextBox5.Text) * 1, "c")
    ' asum takes the running total after the 2 denomination as the coin total, so notes are bsum
    ' minus asum, e.g. 10 x 2 and 3 x 20 give coins 20 and notes 60.
    bsum += Val(TextBox6.Text) * 2 : totLabel6.Text = Format(Val(TextBox6.Text) * 2, "c") : asum = bsum : coinLabel.Text = Format(asum, "c")
    bsum += Val(TextBox7.Text) * 5 : totLabel7.Text = Format(Val(TextBox7.Text) * 5, "c")
    bsum += Val(TextBox8.Text) * 10 : totLabel8.Text = Format(Val(TextBox8.Text) * 10, "c")
    bsum += Val(TextBox9.Text) * 20 : totLabel9.Text = Format(Val(TextBox9.Text) * 20, "c")
    bsum += Val(TextBox10.Text) * 50 : totLabel10.Text = Format(Val(TextBox10.Text) * 50, "c")
    bsum += Val(TextBox11.Text) * 100 : totLabel11.Text = Format(Val(TextBox11.Text) * 100, "c")
    NotesLabel.Text = Format(bsum - asum, "c")
    TextBox12.Text = Format(bsum, "0.00") 'total sum 
    ' TextBox14 is the count minus the float, and TextBox16 that minus the expected cash in
    ' TextBox15, e.g. count 380, float 200 and expected 175 give 180 and then 5.
    TextBox14.Text = Format(Val(TextBox12.Text) - Val(TextBox13.Text), "0.00") 'total sum - float 
    TextBox16.Text = Format(Val(TextBox14.Text) - Val(TextBox15.Text), "0.00")
    End Sub
    Private Sub resetzeroBut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles resetzeroBut.Click 'reset to zero 
    ' Clears the count boxes and total but keeps the float in TextBox13 and the expected cash in
    ' TextBox15, so after recalculation both remainders go negative by those amounts.
    TextBox1.Text = 0 : TextBox2.Text = 0 : TextBox3.Text = 0 : TextBox4.Text = 0 : TextBox5.Text = 0 : TextBox6.Text = 0
    TextBox7.Text = 0 : TextBox8.Text = 0 : TextBox9.Text = 0 : TextBox10.Text = 0 : TextBox11.Text = 0 : TextBox12.Text = 0
    doCalcBut_Click(nothing, Nothing)
    End Sub
    Private Sub noteBox1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles LaybuyBox.KeyDown, PaidBox.KeyDown, notpaidBox.KeyDown, noteBox2.KeyDown, noteBox1.KeyDown, defaultTaxBox.KeyDown, PointsBox.KeyDown, LastInvNoBox.KeyDown, custPreBox.KeyDown
    ' Return or Down moves focus forward in tab order and Up moves back, wrapping at either end;
    ' suppressing the key keeps the box from receiving it.
    If e.KeyData = Keys.Return Or e.KeyData = Keys.Down Then
      Me.SelectNextControl(DirectCast(sender, System.Windows.Forms.Control), True, True, True, True)
      e.SuppressKeyPress = True
    End If
    If e.KeyData = Keys.Up Then
      Me.SelectNextControl(DirectCast(sender, System.Windows.Forms.Control), False, True, True, True)
      e.SuppressKeyPress = True
    End If
    End Sub
    ''' <summary>
    ''' Same navigation for the cash count boxes; TextBox13 is listed here but recalculates through
    ''' its own Leave handler.
    ''' </summary>
    Private Sub TextBox1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox1.KeyDown, TextBox10.KeyDown, TextBox9.KeyDown, TextBox8.KeyDown, TextBox7.KeyDown, TextBox6.KeyDown, TextBox5.KeyDown, TextBox4.KeyDown, TextBox3.KeyDown, TextBox2.KeyDown, TextBox12.KeyDown, TextBox11.KeyDown, TextBox13.KeyDown, TextBox15.KeyDown
    If e.KeyData = Keys.Return Or e.KeyData = Keys.Down Then
      Me.SelectNextControl(DirectCast(sender, System.Windows.Forms.Control), True, True, True, True)
      e.SuppressKeyPress = True
    End If
    If e.KeyData = Keys.Up Then
      Me.SelectNextControl(DirectCast(sender, System.Windows.Forms.Control), False, True, True, True)
      e.SuppressKeyPress = True
    End If
    End Sub
    Private Sub TextBox1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox1.Leave, TextBox10.Leave, TextBox9.Leave, TextBox8.Leave, TextBox7.Leave, TextBox6.Leave, TextBox5.Leave, TextBox4.Leave, TextBox3.Leave, TextBox2.Leave, TextBox12.Leave, TextBox11.Leave, TextBox15.Leave
    ' Leaving any count box or TextBox15 recalculates, so typed counts take effect as soon as
    ' focus moves.
    doCalcBut_Click(nothing, Nothing)
    End Sub
    Private Sub printcalcBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles printcalcBut.Click
    ' Recalculates first so the printout matches the boxes; copys and doctype 16 are read by the
    ' shared print routines.
    doCalcBut_Click(nothing, Nothing)
    copys = 1
    ' With docket printing set up, the user chooses between PosPrintType and printtype; otherwise
    ' printtype is used.
    If Val(posCompSetup0.IDockPrint0) = 1 Then
      If MsgBox("Print to the Docket Printer", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton1, "Select Printer") = MsgBoxResult.Yes Then
        doctype = 16 : PrintPosType()
      Else
        doctype = 16 : printtype()
      End If
    Else 'default printer 
      doctype = 16 : printtype()
    End If
    Cursor = Cursors.Default
    End Sub
    Private Sub InvBookBox_PreviewKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs) Handles InvBookBox.PreviewKeyDown
    ' Selects the prefix text before a key is processed, so a typed character replaces the current
    ' one.
    InvBookBox.SelectAll()
    End Sub
    Private Sub UnitWithTaxCk_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles UnitWithTaxCk.CheckedChanged
    ' The two options exclude each other: checking UnitWithTaxCk clears and disables ExtaxTotCk,
    ' while unchecking only re-enables it and leaves it cleared.
    If UnitWithTaxCk.Checked = True Then ExtaxTotCk.Checked = False : ExtaxTotCk.Enabled = False Else ExtaxTotCk.Enabled = True
    End Sub
End Class
