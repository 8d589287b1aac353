' Event handlers for the point-of-sale form: a one-shot pole display message, opening the invoice
' list, aborting or holding the current sale, the archive screen, hover help text, launching
' companion programs, and the customer balance panel. Many handlers first check the shared sale
' header PosTop0 for an empty sale, meaning a total of zero and an action number of 1, and refuse
' work that would lose an open sale. The abort path walks the 80 rows of posBot0, passes each
' filled row of a new sale to AdjustStockAndSales, and ends in resetpos. The balance panel reads
' the current customer record and the invoice book list in ivCompSetup0, then colours three totals
' boxes by what it finds.
Imports Point.PointModule
Imports Point.rwmod


Partial Public Class pointForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The timer disables itself before doing anything, so each enable sends the pole message at
    ''' most once, and only when poleOn0 is "1".
    ''' </summary>
    Private Sub TimerPole_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerPole.Tick
        TimerPole.Enabled = False
        If posCompSetup0.poleOn0 = "1" Then setupform.displaypole("TOTAL = " & Trim(GtotLabel.Text), Trim(posCompSetup0.poleMess0), True)
    End Sub
    Private Sub listInvBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles listInvBut.Click

        loaddate()
        ' The invoice list opens only for an empty sale, with total zero and action number 1. If
        ' listForm leaves listreturn at 1, the flag is cleared before the payment handler runs, so
        ' a later list visit does not trigger payment again.
        If Val(PosTop0.total0) = 0 And CInt(Val(PosTop0.actnum0)) = 1 Then
            listForm.ShowDialog()
            If listreturn = 1 Then
                listreturn = 0
                payBut_Click(Nothing, Nothing)
            End If
        Else
            MsgBox("ABORT CURRENT INVOICE FIRST")
        End If
        ' The modal dialogs can leave another window in front, so focus is reclaimed and the scan
        ' box selected in scan mode.
        Me.Activate()
        Me.BringToFront()
        If posmode = 1 Then scanBox.Select()
    End Sub
    Public Sub AbortBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AbortBut.Click
        popupBut()
        AbortBut.BackgroundImage = My.Resources.Resources.butbarIn
        ' The button image is reset before this early exit, so aborting an already empty sale only
        ' restores the button and does nothing else.
        If Val(PosTop0.total0) = 0 And CInt(Val(PosTop0.actnum0)) = 1 Then Exit Sub
        Beep()
        ' Confirmation is asked only when loadedInv0 is "0". Answering No sends the user back to
        ' scan mode without changing anything.
        If PosTop0.loadedInv0 = "0" Then
            If MsgBox("Do You wish to Abort this Invoice?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Abort Sale") = MsgBoxResult.No Then
                Call scanBut_Click(Nothing, Nothing)
                Exit Sub
            End If
        End If
        popupBut()
        ' An open file list is run through its double-click handler before the panels are reset.
        If FileListBox.Visible = True Then FileListBox_DoubleClick(sender, e)
        custPanel.Visible = False
        stockpanel.Visible = False
        staffPanel.Visible = False
        scanPanel.Visible = True
        toolsPanel.Visible = True
        itemPanel.Visible = True
        itemPanel.Enabled = True
        If hotkeyShowoff = 0 Then HotKeyPanel.Visible = True
        ' Cleanup depends on the mode being left, so it must run before posmode is set to 1. Mode
        ' 3 reloads all parts, mode 4 swaps the edit buttons back and saves the bottom record to
        ' the Curbot file for this computer, and modes 5 and 7 call savecustname.
        If posmode = 3 Then loadAllParts()
        If posmode = 4 Then
            editRetotal(1)
            editBut.Visible = True
            editokBut.Visible = False
            fillboxs()
            saveone("Curbot" & computer & ".pos", 1, 1, 27, posbotln)
        End If
        If posmode = 7 Or posmode = 5 Then savecustname()
        posmode = 1
        keyPanel.Visible = True
        hotkeyshow.Visible = True
        scanBox.Text = ""
        keysfind = ""
        ' Indices 0 to 79 cover the 80 item rows. A row is skipped only when part number and name
        ' are blank and cost and sell are both zero, so a row holding just a description such as
        ' "Freight" is still processed.
        For botrecnum = 0 To 79
            If Trim(posBot0.posItem0(botrecnum).partnum0) = "" And Trim(posBot0.posItem0(botrecnum).partname0) = "" And Val(posBot0.posItem0(botrecnum).cost0) = 0 And Val(posBot0.posItem0(botrecnum).Sell0) = 0 Then Continue For
            ' For loadedInv0 "1", AdjustStockAndSales is not called; otherwise each kept row is
            ' passed with "N" and the month and year stored on the sale header.
            If PosTop0.loadedInv0 <> "1" Then
                AdjustStockAndSales(0, posBot0.posItem0(botrecnum), "N", Val(PosTop0.month0), Val(PosTop0.year0), 1)
            End If
        Next
        If posCompSetup0.Isoundoff0 <> "1" Then
            ' On Error Resume Next stays active until the end of this procedure, so a missing or
            ' unplayable wav file does not stop the abort, and any error in resetpos is also
            ' passed over.
            On Error Resume Next
            Dim soundbit As New System.Media.SoundPlayer("poscans.wav")
            soundbit.Play()
        Else
            Beep()
        End If
        resetpos()
    End Sub
    Private Sub onholdbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles onholdbut.Click
        ' A sale has content when the action number is above 1 or the total is nonzero. Such a
        ' sale still named as the cash-sale default first gets a customer: holdgetnameTag is set,
        ' the top panel locked and the customer panel opened instead of the hold dialog.
        If CInt(Val(PosTop0.actnum0)) > 1 Or PosTop0.total0 <> 0 Then
            If Trim(PosTop0.Name0) = "** Cash Sale **" Then
                holdgetnameTag = 1
                HoldLabel.Visible = True
                toppanel.Enabled = False
                custBut_Click(Nothing, Nothing)
            Else
                Holdform.ShowDialog()
                Me.Activate()
                Me.BringToFront()
                scanBox.Select()
            End If
        Else
            Holdform.ShowDialog()
            Me.Activate()
            Me.BringToFront()
            scanBox.Select()
        End If

    End Sub
    Private Sub ArchiveBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ArchiveBut.Click
        ' The pin prompt appears only when pinChange0 holds a nonzero number and ArchPinLock0 is
        ' "1". password is set to 12 before the dialog, and a value of 0 afterwards cancels the
        ' archive.
        If Val(Trim(pinSetup0.pinChange0)) <> 0 And posCompSetup0.ArchPinLock0 = "1" Then
            PasswordForm.Label2.Text = "GarroNex Change Pin"
            password = 12
            PasswordForm.ShowDialog()
            If password = 0 Then
                popupBut()
                Me.Activate()
                Exit Sub
            End If
        End If
        ' The archive form is shown modelessly and this form hidden, and only for an empty sale,
        ' the same test used by the invoice list.
        If Val(PosTop0.total0) = 0 And CInt(Val(PosTop0.actnum0)) = 1 Then
            ArcForm.Show()
            Me.Hide()
        Else
            MsgBox("ABORT CURRENT INVOICE FIRST")
            Me.Activate()
            Me.BringToFront()
        End If
        If posmode = 1 Then scanBox.Select()
    End Sub
    ''' <summary>
    ''' These hover handlers show each control's Tag in helpbox. sender is typed Object, so the Tag
    ''' lookup is late-bound.
    ''' </summary>
    Private Sub staffBut_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles staffBut.MouseEnter, Tminbut.MouseEnter, tmaxbut.MouseEnter, texitbut.MouseEnter, helpBut.MouseEnter, custBut.MouseEnter, scanBut.MouseEnter, setupBut.MouseEnter, stockfilebut.MouseEnter, AbortBut.MouseEnter, onholdbut.MouseEnter
        helpbox.Text = sender.tag
    End Sub
    Private Sub adjTotBut_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles adjTotBut.MouseEnter, discountTotBut.MouseEnter, partDesLabel.MouseEnter, partnumLabel.MouseEnter, PriceNxCk.MouseEnter, DiscountNxCk.MouseEnter, findBut.MouseEnter, scanBox.MouseEnter, ScanOkBut.MouseEnter, QtyNxCk.MouseEnter, CustNameLabel.MouseEnter, StaffLabel.MouseEnter, PictureBox1.MouseEnter, AskDisCk.MouseEnter, AskPriceCk.MouseEnter, DCollateCk.MouseEnter, AskQutCk.MouseEnter
        helpbox.Text = sender.tag
    End Sub
    ''' <summary>
    ''' The seven-row edit grid boxes show fixed hint texts rather than tags.
    ''' </summary>
    Private Sub partBox1_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles partBox1.MouseEnter, partBox2.MouseEnter, partBox3.MouseEnter, partBox4.MouseEnter, partBox5.MouseEnter, partBox6.MouseEnter, partBox7.MouseEnter
        helpbox.Text = "Part or barcode number can not be changed."
    End Sub
    Private Sub TextBox1_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox2.MouseEnter, TextBox1.MouseEnter, TextBox3.MouseEnter, TextBox4.MouseEnter, TextBox5.MouseEnter, TextBox6.MouseEnter, TextBox7.MouseEnter
        helpbox.Text = "Enter Part description"
    End Sub
    Private Sub priceBox1_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles priceBox1.MouseEnter, priceBox2.MouseEnter, priceBox3.MouseEnter, priceBox4.MouseEnter, priceBox5.MouseEnter, priceBox6.MouseEnter, priceBox7.MouseEnter
        helpbox.Text = "Enter the SELL price with GST  or  ###X for exTax."
    End Sub
    Private Sub TaxBox1_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TaxBox1.MouseEnter, TaxBox2.MouseEnter, TaxBox3.MouseEnter, TaxBox4.MouseEnter, TaxBox5.MouseEnter, TaxBox6.MouseEnter, TaxBox7.MouseEnter
        helpbox.Text = "Enter the tax percentage or just press enter if auto tax rate is turned on in setup."
    End Sub
    Private Sub QtyBox1_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles QtyBox1.MouseEnter, QtyBox2.MouseEnter, QtyBox3.MouseEnter, QtyBox4.MouseEnter, QtyBox5.MouseEnter, QtyBox6.MouseEnter, QtyBox7.MouseEnter
        helpbox.Text = "Enter the Quantity of items supplied.  Some text can be entered after the numbers   eg: 10mm"
    End Sub
    Private Sub listUpBut_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles printlastBut.MouseEnter, listUpBut.MouseEnter, listInvBut.MouseEnter, listDnBut.MouseEnter, deletebut.MouseEnter, paywizBut.MouseEnter, ArchiveBut.MouseEnter, editBut.MouseEnter, editokBut.MouseEnter
        helpbox.Text = sender.tag
    End Sub
    Private Sub ppaylabel_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ppaylabel.MouseEnter, hotkeyshow.MouseEnter, changeLabel.MouseEnter, taxtotLabel.MouseEnter, GtotLabel.MouseEnter
        helpbox.Text = sender.tag
    End Sub
    Private Sub selectBut_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles selectBut.MouseEnter, refineCk.MouseEnter, PartupBut.MouseEnter, PartPgUpBut.MouseEnter, PartPgDnBut.MouseEnter, PartDnBut.MouseEnter, findCk.MouseEnter, ExitFindBut.MouseEnter
        helpbox.Text = sender.tag
    End Sub
    Private Sub QtyNCk_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DisNCk.MouseEnter, savefindsetBut.MouseEnter, PriceNCk.MouseEnter, QtyNCk.MouseEnter, noteCk.MouseEnter, groupCk.MouseEnter, catalogCk.MouseEnter, descripCk.MouseEnter, FindRetCk.MouseEnter, partnumCk.MouseEnter
        helpbox.Text = sender.tag
    End Sub
    Private Sub staffCk_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles salesCombo.MouseEnter, LockStaffCk.MouseEnter, UserChangeBut.MouseEnter, StaffupBut.MouseEnter, staffOKBut.MouseEnter, staffDnBut.MouseEnter, staffCk.MouseEnter, saveUserBut.MouseEnter
        helpbox.Text = sender.tag
    End Sub
    Private Sub AskcustCk_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles AskcustCk.MouseEnter, ShowCustListCk.MouseEnter, TradeCk.MouseEnter, RetailCk.MouseEnter, WholeCk.MouseEnter, bulkCk.MouseEnter, addCustBut.MouseEnter, custdoneBut.MouseEnter, CustListBut.MouseEnter, taxexempCk.MouseEnter, totbox.MouseEnter, oduebox.MouseEnter, duebox.MouseEnter, bookBox.MouseEnter, odueCk.MouseEnter
        helpbox.Text = sender.tag
    End Sub
    ''' <summary>
    ''' After a find option is clicked, focus returns to the box in use: the scan box in mode 1, the
    ''' find box in mode 3.
    ''' </summary>
    Private Sub FindRetCk_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles noteCk.Click, groupCk.Click, catalogCk.Click, descripCk.Click, FindRetCk.Click, partnumCk.Click
        If posmode = 1 Then scanBox.Select()
        If posmode = 3 Then findbox.Select()
    End Sub
    Private Sub menuBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuBut.Click
        ' Each of these buttons starts a companion program by executable name through loadprogram.
        loadprogram("menu.exe")
    End Sub
    Private Sub invbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles invbut.Click
        loadprogram("invoice.exe")
    End Sub
    Private Sub pricebut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pricebut.Click
        loadprogram("stock.exe")
    End Sub
    Private Sub ordbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ordbut.Click
        loadprogram("order.exe")
    End Sub
    Private Sub abkbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles abkbut.Click
        loadprogram("ledger.exe")
    End Sub
    Private Sub odueCk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles odueCk.Click
        ' The choice is written to record 1 of this computer's posSetup file straight away, before
        ' the boxes are refreshed.
        If odueCk.Checked = True Then posCompSetup0.dontShowOutStanding0 = "1" Else posCompSetup0.dontShowOutStanding0 = "0"
        saveone("posSetup" & computer & ".fil", False, 1, 17, posCompSetupln)
        If odueCk.Checked = True Then
            oduebox.BackColor = RGB(230, 213, 183)
            duebox.BackColor = RGB(230, 213, 183)
            totbox.BackColor = RGB(230, 213, 183)
            bookBox.Text = " "
            duebox.Text = " "
            oduebox.Text = " "
            totbox.Text = " "
        Else
            ' Customer record 1 is taken from custaray0 rather than read from file. It shows the
            ' book list but blank totals, with no invoice files scanned.
            If custrecnum = 1 Then
                custrec0 = custaray0(1)
                oduebox.BackColor = RGB(230, 213, 183)
                duebox.BackColor = RGB(230, 213, 183)
                totbox.BackColor = RGB(230, 213, 183)
                bookBox.Text = Trim(ivCompSetup0.ivprelist0)
                duebox.Text = " "
                oduebox.Text = " "
                totbox.Text = " "
            Else
                loadone("ANamedata.bw1", False, custrecnum, 10, custln)
                If posCompSetup0.dontShowOutStanding0 = "0" Then
                    Cursor = System.Windows.Forms.Cursors.WaitCursor
                    ' Due(0) and overDue(0) are reset to zero before LOADInvDueTotals runs for
                    ' each book, and the boxes are filled from them after the loop.
                    ReDim overDue(1)
                    overDue(0) = 0
                    ReDim Due(1)
                    Due(0) = 0
                    Dim books As Integer
                    Dim cal As IO.FileInfo
                    ' Each character of ivprelist0 names one book, whose header file is that
                    ' character plus "invtop.iv4" under NetPath. For a list "AB" it checks
                    ' "Ainvtop.iv4" and "Binvtop.iv4", and books whose file does not exist are
                    ' skipped.
                    books = Len(Trim(ivCompSetup0.ivprelist0))
                    For I = 1 To books
                        cal = New IO.FileInfo(NetPath & Mid(Trim(ivCompSetup0.ivprelist0), I, 1) & "invtop.iv4")
                        If cal.Exists Then
                            cal = Nothing
                            Call LOADInvDueTotals(Mid(Trim(ivCompSetup0.ivprelist0), I, 1) & "invtop.iv4", False, IvTopLn)
                        Else
                            cal = Nothing
                        End If
                    Next
                    bookBox.Text = Trim(ivCompSetup0.ivprelist0)
                    duebox.Text = Format(Due(0), "c")
                    oduebox.Text = Format(overDue(0), "c")
                    totbox.Text = Format(Due(0) + overDue(0), "c")
                    ' The order of these checks sets the colour: yellow when anything is due, then
                    ' red overriding it when anything is overdue, then neutral when both are zero.
                    ' For due 50 and overdue 20 the boxes end red.
                    If Due(0) > 0 Then
                        oduebox.BackColor = RGB(255, 255, 128)
                        duebox.BackColor = RGB(255, 255, 128)
                        totbox.BackColor = RGB(255, 255, 128)
                    End If
                    If overDue(0) > 0 Then
                        oduebox.BackColor = RGB(255, 71, 51)
                        duebox.BackColor = RGB(255, 71, 51)
                        totbox.BackColor = RGB(255, 71, 51)
                    End If
                    If overDue(0) = 0 And Due(0) = 0 Then
                        oduebox.BackColor = RGB(230, 213, 183)
                        duebox.BackColor = RGB(230, 213, 183)
                        totbox.BackColor = RGB(230, 213, 183)
                    End If
                    Cursor = System.Windows.Forms.Cursors.Default
                Else
                    oduebox.BackColor = RGB(230, 213, 183)
                    duebox.BackColor = RGB(230, 213, 183)
                    totbox.BackColor = RGB(230, 213, 183)
                    bookBox.Text = " "
                    duebox.Text = " "
                    oduebox.Text = " "
                    totbox.Text = " "
                End If
            End If
        End If
    End Sub
    Private Sub bookBox_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles bookBox.Leave
        Dim texts, small As String
        texts = ""
        small = ""
        small = Trim(bookBox.Text)
        ' Only characters in the upper-case letter and digit list are kept, so "A, B-1" becomes
        ' "AB1". Each remaining character then names one book.
        For I = 1 To Len(small)
            If InStr("ABCDEFGHIJKLMNOPQRSTUVWXYZ0123456789", Mid(small, I, 1)) > 0 Then texts = texts & Mid(small, I, 1)
        Next
        small = texts
        bookBox.Text = small
        ' The invoice setup record is reloaded just before saving, so the only change written over
        ' the file's current copy is the new book list, stored with a trailing space.
        loadone("invSetup" & computer & ".fil", False, 1, 7, compsetupln)
        ivCompSetup0.ivprelist0 = small & " "
        saveone("invSetup" & computer & ".fil", False, 1, 7, compsetupln)
        ' Rerunning the checkbox handler recomputes the balances for the new book list straight
        ' away.
        odueCk_Click(Nothing, Nothing)
    End Sub
    Private Sub bookBox_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles bookBox.Enter
        ' Eboxtext is set to the box that has just received focus.
        Eboxtext = sender
    End Sub
    Private Sub bookBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles bookBox.KeyDown
        ' Enter and Down move to the next tab stop and Up to the previous one. SuppressKeyPress
        ' keeps the key from reaching the box, so Enter does not beep.
        If e.KeyData = Keys.Enter Or e.KeyData = Keys.Down Then
            Me.SelectNextControl(sender, True, True, True, True)
            e.SuppressKeyPress = True
        End If
        If e.KeyData = Keys.Up Then
            Me.SelectNextControl(sender, False, True, True, True)
            e.SuppressKeyPress = True
        End If
    End Sub
    Private Sub scanBox_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles scanBox.MouseClick
        ' Clicking the scan box shows or hides the hotkey panel, flipping its current visibility.
        If HotKeyPanel.Visible = True Then HotKeyPanel.Visible = False Else HotKeyPanel.Visible = True
    End Sub
End Class
