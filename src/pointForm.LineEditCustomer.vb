' Lets the cashier edit sale lines and fill in customer details on the point-of-sale form. Each of
' seven visible rows has description, price, tax and quantity boxes, and each box maps to item
' Val(Tag) + rowstart - 1 in posBot0.posItem0. Entering a row box can ask for a PIN, then switches
' the form into edit mode (posmode 4), remembers the box in Eboxtext and its field kind in
' keyenter, sets botrecnum and calls fillboxs. Leaving a box writes its padded value back to that
' item. The customer side loads a record through custForm, copies the boxes into PosTop0 through
' savecustname, and saves the ask and list options to the per-computer setup file.
Partial Public Class pointForm
    Inherits System.Windows.Forms.Form
#Region " Windows Form Designer generated code "
#End Region

    ''' <summary>
    ''' Row to item: with Tag "3" and rowstart 11, the item is 3 + 11 - 1 = 13. The typed unit price
    ''' becomes Sell0, and it also seeds the Wholesale, Bulk, Trade and Retail prices, but only
    ''' those that are still zero.
    ''' </summary>
    Private Sub priceBox_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles priceBox1.Leave, priceBox2.Leave, priceBox7.Leave, priceBox6.Leave, priceBox5.Leave, priceBox4.Leave, priceBox3.Leave
        ' Val reads only the leading number, so "2.5x" is stored as 2.5 and "abc" as 0,
        ' right-aligned in 10 characters.
        posBot0.posItem0(Val(sender.tag) + rowstart - 1).Sell0 = Trim(Val(sender.Text).ToString).PadLeft(10)
        If Val(posBot0.posItem0(Val(sender.tag) + rowstart - 1).Wholesale0) = 0 Then posBot0.posItem0(Val(sender.tag) + rowstart - 1).Wholesale0 = Trim(Val(sender.Text).ToString).PadLeft(10)
        If Val(posBot0.posItem0(Val(sender.tag) + rowstart - 1).Bulk0) = 0 Then posBot0.posItem0(Val(sender.tag) + rowstart - 1).Bulk0 = Trim(Val(sender.Text).ToString).PadLeft(10)
        If Val(posBot0.posItem0(Val(sender.tag) + rowstart - 1).Trade0) = 0 Then posBot0.posItem0(Val(sender.tag) + rowstart - 1).Trade0 = Trim(Val(sender.Text).ToString).PadLeft(10)
        If Val(posBot0.posItem0(Val(sender.tag) + rowstart - 1).Retail0) = 0 Then posBot0.posItem0(Val(sender.tag) + rowstart - 1).Retail0 = Trim(Val(sender.Text).ToString).PadLeft(10)
        ' After leaving, the box shows the line total rather than the unit price: price 2.5 with
        ' quantity 4 displays 10. priceBox_Enter puts the unit price back.
        sender.Text = Val(posBot0.posItem0(Val(sender.tag) + rowstart - 1).Sell0) * Val(posBot0.posItem0(Val(sender.tag) + rowstart - 1).Qty0)
    End Sub

    ''' <summary>
    ''' A default tax code is filled in only when auto-tax is on, the sale is not exempt, the line
    ''' has a non-zero price and the box is empty. An exempt sale always blanks the code.
    ''' </summary>
    Private Sub TaxBox1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TaxBox1.Leave, TaxBox2.Leave, TaxBox7.Leave, TaxBox6.Leave, TaxBox5.Leave, TaxBox4.Leave, TaxBox3.Leave
        If Val(posCompSetup0.autotax0) = 1 And taxexempCk.Checked = False Then
            If Val(posBot0.posItem0(Val(sender.tag) + rowstart - 1).Sell0) <> 0 Then
                If sender.Text = "" Then sender.Text = AllSetup0.taxdefault0
            End If
        End If
        If taxexempCk.Checked = True Then sender.Text = ""
        ' The tax code is kept left-aligned in a 4-character field.
        posBot0.posItem0(Val(sender.tag) + rowstart - 1).tax0 = Trim(sender.Text).PadRight(4)
    End Sub


    Private Sub QtyBox1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles QtyBox1.Leave, QtyBox2.Leave, QtyBox7.Leave, QtyBox6.Leave, QtyBox5.Leave, QtyBox4.Leave, QtyBox3.Leave
        ' Quantity is stored as typed text, right-aligned in 6 characters and not checked with
        ' Val. priceBox_Leave later multiplies it with Val.
        posBot0.posItem0(Val(sender.tag) + rowstart - 1).Qty0 = Trim(sender.Text).PadLeft(6)
    End Sub
    ''' <summary>
    ''' The PIN is asked for only when a change PIN is set, the edit lock is "1" and the form is not
    ''' yet in edit mode. Once posmode is 4, moving between row boxes asks no further PIN. password
    ''' is set to 12 before the dialog, and a 0 afterwards means the entry was refused.
    ''' </summary>
    Private Sub textBox_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox1.Enter, TextBox2.Enter, TextBox7.Enter, TextBox6.Enter, TextBox5.Enter, TextBox4.Enter, TextBox3.Enter
        If Val(Trim(pinSetup0.pinChange0)) <> 0 And posCompSetup0.editPinLock0 = "1" And posmode <> 4 Then
            PasswordForm.Label2.Text = "Velravan Cynefen Change Pin" : password = 12
            PasswordForm.ShowDialog()
            If password = 0 Then Call popupBut() : Activate() : scanBox.Select() : Exit Sub
            Activate()
        End If
        ' keyenter records which kind of box the keypad is serving: 0 for the customer boxes, 2
        ' for description, 3 for price, 4 for tax and 5 for quantity.
        Eboxtext = sender : keyenter = 2 : keyPanel.Visible = True : HotKeyPanel.Visible = False
        If posmode <> 4 Then scanPanel.Visible = False : toolsPanel.Visible = False : hotkeyshow.Visible = False : editmodeLabel.Visible = True
        ' posmode is set to 4 only at the end of this line. If it were set earlier, the check on
        ' the line above would already see edit mode and leave the scan and tools panels showing.
        If posmode <> 4 Then editokBut.Visible = True : editBut.Visible = False : Call popupBut() : posmode = 4
        ' botrecnum must be set before fillboxs is called.
        botrecnum = Val(sender.tag) + rowstart - 1
        Call fillboxs()
    End Sub
    Private Sub priceBox_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles priceBox1.Enter, priceBox2.Enter, priceBox7.Enter, priceBox6.Enter, priceBox5.Enter, priceBox4.Enter, priceBox3.Enter
        If Val(Trim(pinSetup0.pinChange0)) <> 0 And posCompSetup0.editPinLock0 = "1" And posmode <> 4 Then
            PasswordForm.Label2.Text = "Velravan Cynefen Change Pin" : password = 12
            PasswordForm.ShowDialog()
            ' On a refused PIN, the price box is reset to the stored unit price, because leaving
            ' it may have turned its text into a line total.
            If password = 0 Then sender.text = Trim(posBot0.posItem0(Val(sender.tag) + rowstart - 1).Sell0) : Call popupBut() : Activate() : scanBox.Select() : Exit Sub
            Activate()
        End If
        Eboxtext = sender : keyenter = 3 : keyPanel.Visible = True : HotKeyPanel.Visible = False
        If posmode <> 4 Then scanPanel.Visible = False : toolsPanel.Visible = False : editmodeLabel.Visible = True
        If posmode <> 4 Then editokBut.Visible = True : editBut.Visible = False : Call popupBut() : posmode = 4
        botrecnum = Val(sender.tag) + rowstart - 1
        Call fillboxs()
        ' This runs after fillboxs so that editing starts from the unit price, not the total shown
        ' after the last Leave.
        sender.text = Trim(posBot0.posItem0(Val(sender.tag) + rowstart - 1).Sell0)
    End Sub
    Private Sub taxBox_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TaxBox1.Enter, TaxBox2.Enter, TaxBox7.Enter, TaxBox6.Enter, TaxBox5.Enter, TaxBox4.Enter, TaxBox3.Enter
        If Val(Trim(pinSetup0.pinChange0)) <> 0 And posCompSetup0.editPinLock0 = "1" And posmode <> 4 Then
            PasswordForm.Label2.Text = "Velravan Cynefen Change Pin" : password = 12
            PasswordForm.ShowDialog()
            If password = 0 Then Call popupBut() : Activate() : scanBox.Select() : Exit Sub
            Activate()
        End If
        Eboxtext = sender : keyenter = 4 : keyPanel.Visible = True : HotKeyPanel.Visible = False
        If posmode <> 4 Then scanPanel.Visible = False : toolsPanel.Visible = False : editmodeLabel.Visible = True
        If posmode <> 4 Then editokBut.Visible = True : editBut.Visible = False : Call popupBut() : posmode = 4
        botrecnum = Val(sender.tag) + rowstart - 1
        Call fillboxs()
    End Sub
    Private Sub qutBox_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles QtyBox1.Enter, QtyBox2.Enter, QtyBox7.Enter, QtyBox6.Enter, QtyBox5.Enter, QtyBox4.Enter, QtyBox3.Enter
        If Val(Trim(pinSetup0.pinChange0)) <> 0 And posCompSetup0.editPinLock0 = "1" And posmode <> 4 Then
            PasswordForm.Label2.Text = "Velravan Cynefen Change Pin" : password = 12
            PasswordForm.ShowDialog()
            If password = 0 Then Call popupBut() : Activate() : scanBox.Select() : Exit Sub
            Activate()
        End If
        Eboxtext = sender : keyenter = 5 : keyPanel.Visible = True : HotKeyPanel.Visible = False
        If posmode <> 4 Then scanPanel.Visible = False : toolsPanel.Visible = False : editmodeLabel.Visible = True
        If posmode <> 4 Then editokBut.Visible = True : editBut.Visible = False : Call popupBut() : posmode = 4
        botrecnum = Val(sender.tag) + rowstart - 1
        Call fillboxs()
    End Sub
    ''' <summary>
    ''' Toggles edit mode. When the form is already in edit mode, the PIN check is skipped and
    ''' scanBut_Click ends edit mode. Otherwise the form enters edit mode, resets Round, refills the
    ''' boxes and selects the description box of the current row.
    ''' </summary>
    Private Sub editBut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles editBut.Click
        If Val(Trim(pinSetup0.pinChange0)) <> 0 And posCompSetup0.editPinLock0 = "1" And posmode <> 4 Then
            PasswordForm.Label2.Text = "Velravan Cynefen Change Pin" : password = 12
            PasswordForm.ShowDialog()
            If password = 0 Then Call popupBut() : Activate() : scanBox.Select() : Exit Sub
            Activate()
        End If
        If posmode = 4 Then scanBut_Click(Nothing, Nothing) : editmodeLabel.Visible = False : hotkeyshow.Visible = True : Exit Sub
        If posmode <> 4 Then scanPanel.Visible = False : toolsPanel.Visible = False : HotKeyPanel.Visible = False : editmodeLabel.Visible = True : editokBut.Visible = True : editBut.Visible = False : posmode = 4
        hotkeyshow.Visible = False : editmodeLabel.Visible = True : Round = 0 : Call fillboxs() : Call popupBut() : desbox(row).Select()
    End Sub
    ''' <summary>
    ''' Only ends edit mode and never enters it, so no PIN check is needed here.
    ''' </summary>
    Private Sub editokBut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles editokBut.Click
        If posmode = 4 Then scanBut_Click(Nothing, Nothing) : editmodeLabel.Visible = False : hotkeyshow.Visible = True
    End Sub

    ''' <summary>
    ''' Keeps the rule that the customer list is shown only when the customer is asked for: clearing
    ''' Ask also clears Show List. Every change is written back at once as record 1 of the
    ''' per-computer setup file.
    ''' </summary>
    Private Sub AskcustCk_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles AskcustCk.Click
        If AskcustCk.Checked = False Then ShowCustListCk.Checked = False : posCompSetup0.Customerlistshow0 = "0"
        If AskcustCk.Checked = True Then posCompSetup0.CustomerAsk0 = "1" Else posCompSetup0.CustomerAsk0 = "0"
        saveone("posSetup" & computer & ".fil", 0, 1, 17, posCompSetupln)
    End Sub

    Private Sub ShowCustListCk_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ShowCustListCk.Click
        ' Turning on Show List forces Ask on as well, which is the mirror of the rule in
        ' AskcustCk_Click.
        If ShowCustListCk.Checked = True And AskcustCk.Checked = False Then AskcustCk.Checked = True : posCompSetup0.CustomerAsk0 = "1"
        If ShowCustListCk.Checked = True Then posCompSetup0.Customerlistshow0 = "1" Else posCompSetup0.Customerlistshow0 = "0"
        saveone("posSetup" & computer & ".fil", 0, 1, 17, posCompSetupln)
    End Sub

    Private Sub nameBox_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles phBox.Enter, CityBox.Enter, addBox.Enter, nameBox.Enter, PostBox.Enter
        ' The customer boxes use keyenter 0 and open the keypad without entering edit mode or
        ' asking for a PIN.
        Eboxtext = sender : keyenter = 0 : keyPanel.Visible = True
    End Sub
    ''' <summary>
    ''' Enter or Down moves to the next tab stop and Up moves to the previous one, wrapping at the
    ''' ends. Suppressing the key stops it from also reaching the box.
    ''' </summary>
    Private Sub nameBoxs_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles phBox.KeyDown, CityBox.KeyDown, addBox.KeyDown, nameBox.KeyDown, taxexempCk.KeyDown, PostBox.KeyDown
        If e.KeyData = Keys.Enter Or e.KeyData = Keys.Down Then
            Me.SelectNextControl(sender, True, True, True, True)
            e.SuppressKeyPress = True
        End If
        If e.KeyData = Keys.Up Then
            Me.SelectNextControl(sender, False, True, True, True)
            e.SuppressKeyPress = True
        End If
    End Sub


    ''' <summary>
    ''' custForm chooses the customer through the shared custrecnum. A value below 1 after the
    ''' dialog means no choice was made, so the earlier number is restored and nothing is loaded.
    ''' </summary>
    Private Sub CustListBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CustListBut.Click
        newInv = 0
        subfind = 0
        Pre = posCompSetup0.ivprefix0
        ' Clamping to 1 first means the saved fallback number is never below 1.
        If custrecnum < 1 Then custrecnum = 1
        Dim savrecnum As Integer = custrecnum
        custForm.ShowDialog()
        Activate() : BringToFront()
        If custrecnum < 1 Then custrecnum = savrecnum : custdoneBut.Select() : Exit Sub
        nameBox.Text = Trim(custrec0.name0)
        ' A non-zero add2Tag0 makes the boxes show the D-prefixed address fields instead of the
        ' main address.
        If Val(custrec0.add2Tag0) = 0 Then
            addBox.Text = Trim(custrec0.add0)
            CityBox.Text = Trim(custrec0.city0)
            PostBox.Text = Trim(custrec0.post0)
        Else
            addBox.Text = Trim(custrec0.Dadd0)
            CityBox.Text = Trim(custrec0.Dcity0)
            PostBox.Text = Trim(custrec0.Dpost0)
        End If
        phBox.Text = Trim(custrec0.ph0)
        customerLabel.Text = "Account No." & custrecnum.ToString & " Customer Details"
        ' The warning label shows for every account except number 1.
        If custrecnum > 1 Then custWarnLabel.Visible = True Else custWarnLabel.Visible = False
        ' Only the button that matches rate0 gets checked and highlighted. The other three only
        ' lose their highlight, because their Checked state is not changed here.
        If custrec0.rate0 = "R" Then RetailCk.Checked = True : RetailCk.BackgroundImage = My.Resources.butinorg Else RetailCk.BackgroundImage = Nothing
        If custrec0.rate0 = "W" Then WholeCk.Checked = True : WholeCk.BackgroundImage = My.Resources.butinorg Else WholeCk.BackgroundImage = Nothing
        If custrec0.rate0 = "B" Then bulkCk.Checked = True : bulkCk.BackgroundImage = My.Resources.butinorg Else bulkCk.BackgroundImage = Nothing
        If custrec0.rate0 = "T" Then TradeCk.Checked = True : TradeCk.BackgroundImage = My.Resources.butinorg Else TradeCk.BackgroundImage = Nothing
        ' Loads the memo record that has the same number as the customer. A memo starting with "*"
        ' pops up as soon as the customer is picked.
        loadone("ANameMemo.bw1", 0, custrecnum, 11, 256)
        If Mid(memo0.TextMemo0, 1, 1) = "*" Then MsgBox(memo0.TextMemo0, , "Customers Memo")
        custdoneBut.Select()
        BringToFront()
    End Sub
    Private Sub addCustBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles addCustBut.Click
        ' Sets custeditTag before opening the customer dialog; it is cleared nowhere in the code
        ' shown.
        custeditTag = 1 : CustListBut_Click(Nothing, Nothing)
    End Sub
    Public Sub savecustname()
        CustNameLabel.Text = nameBox.Text : nameBotPan.Text = CustNameLabel.Text
        If taxexempCk.Checked = True Then PosTop0.taxempt0 = "1" Else PosTop0.taxempt0 = "0"
        PosTop0.Name0 = nameBox.Text.PadRight(40)
        PosTop0.add0 = addBox.Text.PadRight(40)
        PosTop0.city0 = CityBox.Text.PadRight(30)
        PosTop0.post0 = PostBox.Text.PadRight(8)
        PosTop0.ph0 = phBox.Text.PadRight(14)
        PosTop0.actnum0 = Format(custrecnum, "####0")
        customerLabel.Text = "Account No." & custrecnum.ToString & " Customer Details"
        If custrecnum > 1 Then custWarnLabel.Visible = True Else custWarnLabel.Visible = False

        ' If more than one rate button is checked, the later line wins, in the order Trade, then
        ' Bulk, then Wholesale, then Retail. If none is checked, rate0 keeps its previous value.
        If RetailCk.Checked = True Then PosTop0.rate0 = "R"
        If WholeCk.Checked = True Then PosTop0.rate0 = "W"
        If bulkCk.Checked = True Then PosTop0.rate0 = "B"
        If TradeCk.Checked = True Then PosTop0.rate0 = "T"
        ' The staff code is the first two characters of the selected item. The label shows
        ' characters 6 to 29 after padding to 30, so a short item gives an empty label.
        PosTop0.Staff0 = Mid(salesCombo.SelectedItem.ToString, 1, 2)
        StaffLabel.Text = Trim(Mid(salesCombo.SelectedItem.PadRight(30), 6, 24))
        saveone("Curtop" & computer & ".pos", 1, 1, 28, postopln)
    End Sub
    Private Sub custdoneBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles custdoneBut.Click
        ' An unset account number falls back to 1 before any save.
        If custrecnum < 1 Then custrecnum = 1
        ' On the hold path, the customer details are saved first so the hold dialog works with the
        ' current header. The flag is cleared before the dialog so it only triggers once.
        If holdgetnameTag = 1 Then
            holdgetnameTag = 0
            HoldLabel.Visible = False
            savecustname()
            Holdform.ShowDialog()
            toppanel.Enabled = True
            Activate()
            BringToFront()
            scanBox.Select()
        End If
        ' Runs on both paths and returns the form to scan mode.
        scanBut_Click(sender, e)
    End Sub

    Private Sub taxexempCk_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles taxexempCk.Enter
        ' Highlights the tax-exempt box while it has focus, since a check box shows little focus
        ' cue of its own. The Leave handler below removes the highlight.
        taxexempCk.BackColor = Color.LightSkyBlue
    End Sub

    Private Sub taxexempCk_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles taxexempCk.Leave
        taxexempCk.BackColor = Color.Transparent
    End Sub

    Private Sub taxexempCk_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles taxexempCk.CheckedChanged

    End Sub


End Class
