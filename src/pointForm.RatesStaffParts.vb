' Runs the point-of-sale form's price-rate buttons, its sales-staff picker, and its
' parts-and-stock list. When a rate check box is turned on, the filled invoice lines can be
' repriced: each line is taken out of stock and sales, its sell price is swapped for the chosen
' rate, and it is put back. After the loop the form fields are redrawn. Staff handlers treat
' salesCombo index H as User0(H + 1), and they write every change straight to the UserName,
' pinSetup or posSetup file with saveone. For parts, loadparts fills part0 and then loadAllParts
' copies the usable rows into the 1-based parttemp0 array, counted by temparayENDI. resetStocklist
' then sorts that array and sizes the virtual PartsList, so it must run after loading.
Partial Public Class pointForm
    Inherits System.Windows.Forms.Form

#Region " RATES "
    Private Sub RetailCk_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RetailCk.CheckedChanged
        ' Any change of Checked made while the customer panel is hidden is ignored entirely,
        ' including the button highlight, so the invoice is never repriced from here then.
        If custPanel.Visible = False Then Return
        If RetailCk.Checked Then
            RetailCk.BackgroundImage = My.Resources.butinorg
            ' Repricing is offered only when the invoice total is nonzero; answering No still
            ' leaves the box checked and highlighted, with every line's price unchanged.
            If ivTotAmt <> 0 Then
                If MsgBox("Do you wish to reset sell amounts to the Retail rate?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, _
                          "Change Price Rate") = MsgBoxResult.No Then Return
                ' Walks all 80 line slots, 0 to 79, and skips slots whose FileName0 trims to
                ' blank. The removal call must run before Sell0 changes so that it takes the line
                ' out at its old price.
                For I = 0 To 79
                    If Trim(posBot0.posItem0(I).FileName0) <> "" Then
                        'Adjust the sales down by the qty of the original
                        AdjustStockAndSales(0, posBot0.posItem0(I), "N", Val(PosTop0.month0), Val(PosTop0.year0), 1)
                        posBot0.posItem0(I).Sell0 = posBot0.posItem0(I).Retail0
                        'Adjust the sales up by the new qty
                        AdjustStockAndSales(0, posBot0.posItem0(I), "N", Val(PosTop0.month0), Val(PosTop0.year0), 0)
                    End If
                Next
                ' Re-reads lastposline0 from line lastRec so the redraw by fillboxs shows the new
                ' sell price.
                lastposline0 = posBot0.posItem0(lastRec)
                fillboxs()
            End If
        Else
            ' Unchecking only clears the highlight; prices already copied into the lines stay as
            ' they are.
            RetailCk.BackgroundImage = Nothing
        End If
    End Sub
    ''' <summary>
    ''' Same flow as the Retail handler, but it copies Trade0 into each line's Sell0.
    ''' </summary>
    Private Sub TradeCk_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TradeCk.CheckedChanged
        If custPanel.Visible = False Then Return
        If TradeCk.Checked Then
            TradeCk.BackgroundImage = My.Resources.butinorg
            If ivTotAmt <> 0 Then
                If MsgBox("Do you wish to reset sell amounts to the Trade rate?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, _
                          "Change Price Rate") = MsgBoxResult.No Then Return
                For I = 0 To 79
                    If Trim(posBot0.posItem0(I).FileName0) <> "" Then
                        'Adjust the sales down by the qty of the original
                        AdjustStockAndSales(0, posBot0.posItem0(I), "N", Val(PosTop0.month0), Val(PosTop0.year0), 1)
                        posBot0.posItem0(I).Sell0 = posBot0.posItem0(I).Trade0
                        'Adjust the sales up by the new qty
                        AdjustStockAndSales(0, posBot0.posItem0(I), "N", Val(PosTop0.month0), Val(PosTop0.year0), 0)
                    End If
                Next
                lastposline0 = posBot0.posItem0(lastRec)
                fillboxs()
            End If
        Else
            TradeCk.BackgroundImage = Nothing
        End If
    End Sub
    ''' <summary>
    ''' Same flow as the Retail handler, but it copies Bulk0 into each line's Sell0.
    ''' </summary>
    Private Sub bulkCk_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bulkCk.CheckedChanged
        If custPanel.Visible = False Then Return
        If bulkCk.Checked Then
            bulkCk.BackgroundImage = My.Resources.butinorg
            If ivTotAmt <> 0 Then
                If MsgBox("Do you wish to reset sell amounts to the Bulk rate?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, _
                          "Change Price Rate") = MsgBoxResult.No Then Return
                For I = 0 To 79
                    If Trim(posBot0.posItem0(I).FileName0) <> "" Then
                        'Adjust the sales down by the qty of the original
                        AdjustStockAndSales(0, posBot0.posItem0(I), "N", Val(PosTop0.month0), Val(PosTop0.year0), 1)
                        posBot0.posItem0(I).Sell0 = posBot0.posItem0(I).Bulk0
                        'Adjust the sales up by the new qty
                        AdjustStockAndSales(0, posBot0.posItem0(I), "N", Val(PosTop0.month0), Val(PosTop0.year0), 0)
                    End If
                Next
                lastposline0 = posBot0.posItem0(lastRec)
                fillboxs()
            End If
        Else
            bulkCk.BackgroundImage = Nothing
        End If
    End Sub
    Private Sub ratePanel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ratePanel.Click
        ' The rate buttons are unlocked only when a change PIN is set (nonzero) and pricePinLock0
        ' is "1"; in any other case the click does nothing.
        If (Val(Trim(pinSetup0.pinChange0)) <> 0) And posCompSetup0.pricePinLock0 = "1" Then
            PasswordForm.Label2.Text = "GarroNex Change Pin"
            password = 12 ' CHANGE PIN
            PasswordForm.ShowDialog()
            ' A password left at 0 after the dialog counts as refusal: the pop-up closes, focus
            ' goes back to nameBox, and the buttons stay as they were.
            If password = 0 Then popupBut() : Activate() : nameBox.Select() : Return
            Activate()
            WholeCk.Enabled = True
            bulkCk.Enabled = True
            RetailCk.Enabled = True
            TradeCk.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' Same flow as the Retail handler, but it copies Wholesale0 into each line's Sell0.
    ''' </summary>
    Private Sub WholeCk_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WholeCk.CheckedChanged
        If custPanel.Visible = False Then Return
        If WholeCk.Checked Then
            WholeCk.BackgroundImage = My.Resources.butinorg
            If ivTotAmt <> 0 Then
                If MsgBox("Do you wish to reset sell amounts to the Wholesale rate?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, _
                          "Change Price Rate") = MsgBoxResult.No Then Return
                For I = 0 To 79
                    If Trim(posBot0.posItem0(I).FileName0) <> "" Then
                        'Adjust the sales down by the qty of the original
                        AdjustStockAndSales(0, posBot0.posItem0(I), "N", Val(PosTop0.month0), Val(PosTop0.year0), 1)
                        posBot0.posItem0(I).Sell0 = posBot0.posItem0(I).Wholesale0
                        'Adjust the sales up by the new qty
                        AdjustStockAndSales(0, posBot0.posItem0(I), "N", Val(PosTop0.month0), Val(PosTop0.year0), 0)
                    End If
                Next
                lastposline0 = posBot0.posItem0(lastRec)
                fillboxs()

            End If
        Else
            WholeCk.BackgroundImage = Nothing
        End If
    End Sub
#End Region 'RATES
#Region " STAFF COMBO "
    Private Sub staffOKBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles staffOKBut.Click
        ' With CustomerAsk0 "1", customer entry opens first, and the customer list also opens when
        ' the total is zero, the list flag is "1" and this is a new invoice; otherwise control
        ' goes straight to scanning.
        If posCompSetup0.CustomerAsk0 = "1" Then
            custBut_Click(Nothing, Nothing)
            If Val(PosTop0.total0) = 0 And posCompSetup0.Customerlistshow0 = "1" And newInv = 1 Then CustListBut_Click(Nothing, Nothing)
        Else
            scanBut_Click(Nothing, Nothing)
        End If
        ' Clearing newInv here means the customer list opens by itself at most once per new
        ' invoice.
        newInv = 0
    End Sub
    Private Sub UserChangeBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UserChangeBut.Click
        ' Combo rows are one behind User0, so row H is user H + 1; H of -1 means no row is
        ' selected, which is turned away here.
        H = salesCombo.SelectedIndex
        If H = -1 Then
            Beep()
            MsgBox("Select a place in the list to change First.")
            Return
        End If
        ' The prompt starts with the current name; a cancelled or blank reply returns "", which
        ' leaves the name alone, but the record is still saved below.
        Rub = BCaseF(InputBox(" Type in Sales Person's Name in 14 characters ", "Change Sales person", User0(H + 1).username0))
        If Rub <> "" Then
            User0(H + 1).username0 = Rub
            ' The row text is rebuilt as number, " - ", then name, and the key search below reads
            ' the name from the sixth character of that text.
            salesCombo.Items.Item(H) = User0(H + 1).userNum0 & " - " & User0(H + 1).username0
        End If
        saveone("UserName.fil", 0, H + 1, 4, Userln)
    End Sub
    Private Sub saveUserBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles saveUserBut.Click
        H = salesCombo.SelectedIndex
        ' Reloads this computer's pinSetup record first, so its other fields are current before
        ' user0 is overwritten and saved back.
        loadone("pinSetup" & computer & ".fil", 0, 1, 26, pinsetupln)
        ' Stores the user number as two digits, e.g. userNum0 "7" becomes "07".
        pinSetup0.user0 = Format(Val(User0(H + 1).userNum0), "00")
        saveone("pinSetup" & computer & ".fil", 0, 1, 26, pinsetupln)
    End Sub
    Private Sub salesCombo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles salesCombo.KeyDown
        ' Enter acts like the OK button, and Space clears the typed search text before it is
        ' matched.
        If e.KeyData = Keys.Enter Then staffOKBut_Click(Nothing, Nothing) : Return
        If e.KeyData = Keys.Space Then keysfind = "" : helpbox.Text = ""
        ' Only key values 48 to 105 go on: 48 to 57 are the top-row digits, 65 to 90 are letters,
        ' and 96 to 105 are keypad digits.
        If e.KeyValue < 48 Or e.KeyValue > 105 Then Return
        Dim letter As String
        If e.KeyValue > 95 Then
            ' Keypad codes are shifted down to digit characters, e.g. NumPad3 (99) minus 48 gives
            ' Chr(51), "3".
            letter = Chr(e.KeyValue - 48)
        Else
            letter = Chr(e.KeyCode)
        End If
        keysfind += letter
        ' Suppressing the key stops the combo box from moving its own selection on top of the
        ' search.
        e.SuppressKeyPress = True
        Dim foundAt As Integer
        Dim I2 As Integer
        Do
            helpbox.Text = keysfind
            H = -1
            For I = H + 1 To salesCombo.Items.Count - 1
                ' A row matches when its start (the user number) or its upper-cased text from the
                ' sixth character (the name) begins with keysfind. For example, typing "AN" finds
                ' "07 - Anna".
                If Strings.Left(Trim(salesCombo.Items(I)) & Space(30), Len(keysfind)) = keysfind Then H = I : foundAt = I : Exit For
                If Mid(UCase(Trim(salesCombo.Items(I))) & Space(30), 6, Len(keysfind)) = keysfind Then H = I : foundAt = I : Exit For
            Next
            salesCombo.SelectedIndex = H
            ' On a first miss the search restarts from just the latest letter, with a beep, and
            ' runs once more; a second miss leaves SelectedIndex at -1 and stops.
            If H = -1 And I2 = 0 Then keysfind = letter : I2 = 1 : Beep() Else Exit Do
        Loop
    End Sub
    Private Sub StaffupBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StaffupBut.Click
        ' Moving up stops at the first row with a beep.
        If salesCombo.SelectedIndex > 0 Then salesCombo.SelectedIndex = salesCombo.SelectedIndex - 1 Else Beep()
    End Sub
    Private Sub staffDnBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles staffDnBut.Click
        ' Moving down stops at index 49, the fiftieth row, with a beep.
        If salesCombo.SelectedIndex < 49 Then salesCombo.SelectedIndex = salesCombo.SelectedIndex + 1 Else Beep()
    End Sub
    Private Sub LockStaffCk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LockStaffCk.Click
        ' When a change PIN is set, it must be accepted before the lock can change; if it is
        ' refused, the box is put back to match the saved StaffLocked0 flag.
        If Val(pinSetup0.pinChange0) <> 0 Then
            PasswordForm.Label2.Text = "GarroNex Change Pin"
            password = 12 ' CHANGE PIN
            PasswordForm.ShowDialog()
            Activate() : Me.BringToFront()
            If password = 0 Then
                If Val(posCompSetup0.StaffLocked0) > 0 Then LockStaffCk.Checked = True Else LockStaffCk.Checked = False
                Return
            End If
        End If

        If LockStaffCk.Checked Then posCompSetup0.StaffLocked0 = "1" Else posCompSetup0.StaffLocked0 = "0"
        ' Locking also turns off staff prompting and disables staffCk; unlocking only enables
        ' staffCk again and leaves StaffAsk0 as it is. Both flags are written in the single save
        ' below.
        If LockStaffCk.Checked Then
            staffCk.Checked = False
            posCompSetup0.StaffAsk0 = "0"
            staffCk.Enabled = False
        Else
            staffCk.Enabled = True
        End If
        saveone("posSetup" & computer & ".fil", 0, 1, 17, posCompSetupln)
    End Sub
    Private Sub staffCk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles staffCk.Click
        ' The staff prompt flag is written to this computer's posSetup file on every click.
        If staffCk.Checked Then posCompSetup0.StaffAsk0 = "1" Else posCompSetup0.StaffAsk0 = "0"
        saveone("posSetup" & computer & ".fil", 0, 1, 17, posCompSetupln)
    End Sub
#End Region 'STAFF COMBO !'
#Region " Parts & Stock "
    Public Sub loadparts()
        ' Errors during loading are passed over, so the list is still rebuilt from whatever part0
        ' holds and the cursor is still reset.
        On Error Resume Next
        Me.Cursor = Cursors.WaitCursor
        FileListBox.Visible = False
        filebox.Enabled = True
        ' With a blank file name, no part file is read, but loadAllParts still rebuilds the list
        ' from part0 as it stands.
        If Trim(filebox.Text) <> "" Then
            With filebox
                Rub = BCaseF(Trim(.Text))
                FILENAME = BCaseF(Rub)
            End With
            Me.Cursor = Cursors.WaitCursor
            LOADpartFile(FILENAME & ".Pbf", partarayENDI, 416)
            Me.Cursor = Cursors.Default
        End If
        loadAllParts()
        Me.Cursor = Cursors.Default
    End Sub

    Public Sub loadAllParts()
        Me.Cursor = Cursors.WaitCursor
        ' parttemp0 is sized with 500 spare slots and filled from index 1, leaving slot 0 unused,
        ' and temparayENDI counts the rows kept. The rows are then sorted on key 1, whereas
        ' resetStocklist re-sorts on the current sort key.
        ReDim parttemp0(partarayENDI + 500)
        temparayENDI = 0
        For I = 1 To partarayENDI
            ' Rows are dropped when the part number is blank, starts with a null character, or is
            ' exactly "[".
            If Trim(part0(I).partnum0) <> "" And Mid(Trim(part0(I).partnum0), 1, 1) <> vbNullChar And Trim(part0(I).partnum0) <> "[" Then
                'Part added to temp array
                temparayENDI += 1
                parttemp0(temparayENDI) = part0(I)
            End If
        Next

        'NOW SORT THE temp ARRAY BY PART NUMBER
        If temparayENDI > 1 Then ArraySort(parttemp0, 1, 1, temparayENDI)
        Me.Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' In virtual mode the list asks for one row at a time, and its 0-based ItemIndex n reads
    ''' parttemp0(n + 1).
    ''' </summary>
    Private Sub PartsList_RetrieveVirtualItem(ByVal sender As Object, ByVal e As System.Windows.Forms.RetrieveVirtualItemEventArgs) Handles PartsList.RetrieveVirtualItem
        On Error Resume Next
        'Initialize the `ListViewItem` to display.
        e.Item = New ListViewItem(parttemp0(e.ItemIndex + 1).recordNum0 & " ")

        'Display with Highlights
        'Partnumbers coming from other files are show in a different color
        If Trim(parttemp0(e.ItemIndex + 1).LinkPartNum0) <> "" Then
            e.Item.ForeColor = RGB(255, 118, 0)
        Else
            ' Text colour: a linked part is orange. With NormHeld0 at zero, the row is grey when
            ' in stock and firebrick when not. Otherwise, stock below ReOrderAt0 shows dark green
            ' (e.g. stock 3, reorder at 5), stock at or above it shows grey, and no stock shows
            ' red.
            If Val(parttemp0(e.ItemIndex + 1).NormHeld0) = 0 Then
                If Val(parttemp0(e.ItemIndex + 1).Stock0) > 0 Then
                    e.Item.ForeColor = RGB(74, 74, 74)
                Else
                    e.Item.ForeColor = Color.Firebrick
                End If
            Else
                'CHECK TO SEE IF  IN stock OR ABOVE reorder
                If Val(parttemp0(e.ItemIndex + 1).Stock0) > 0 Then
                    If (Val(parttemp0(e.ItemIndex + 1).Stock0) < Val(parttemp0(e.ItemIndex + 1).ReOrderAt0)) Then
                        e.Item.ForeColor = Color.DarkGreen
                    Else
                        e.Item.ForeColor = RGB(74, 74, 74)
                    End If
                Else
                    e.Item.ForeColor = Color.Red
                End If
            End If
        End If


        ' Even row numbers are white and odd ones pale green.
        If (e.ItemIndex + 1) Mod 2 = 0 Then
            e.Item.BackColor = System.Drawing.Color.FromArgb(CType(255, Byte), CType(255, Byte), CType(255, Byte))
        Else
            e.Item.BackColor = System.Drawing.Color.FromArgb(CType(233, Byte), CType(245, Byte), CType(223, Byte))
        End If
        ' A positive RollBackCode0 overrides the stripe with pale cyan.
        If Val(parttemp0(e.ItemIndex + 1).RollBackCode0) > 0 Then e.Item.BackColor = Color.FromArgb(CType(230, Byte), CType(255, Byte), CType(255, Byte))
        'Add the rant SubItems to display
        e.Item.SubItems.Add(Trim(parttemp0(e.ItemIndex + 1).partnum0) & " ")
        e.Item.SubItems.Add(Trim(parttemp0(e.ItemIndex + 1).partname0) & " ")
        e.Item.SubItems.Add(" " & Trim(parttemp0(e.ItemIndex + 1).catalogNum0) & " ")

        ' The price column uses the first checked rate, in the order Wholesale, Bulk, Trade,
        ' Retail, and shows "0" when none is checked.
        If WholeCk.Checked Then
            ' The "0.00##" format gives two to four decimals, e.g. 12.5 shows as 12.50 and 1.23456
            ' as 1.2346.
            e.Item.SubItems.Add(CY & Format(Val(parttemp0(e.ItemIndex + 1).wholeSale0), "0.00##"))
        Else
            If bulkCk.Checked Then
                e.Item.SubItems.Add(CY & Format(Val(parttemp0(e.ItemIndex + 1).Bulk0), "0.00##"))
            Else
                If TradeCk.Checked Then
                    e.Item.SubItems.Add(CY & Format(Val(parttemp0(e.ItemIndex + 1).Trade0), "0.00##"))
                Else
                    If RetailCk.Checked Then
                        e.Item.SubItems.Add(CY & Format(Val(parttemp0(e.ItemIndex + 1).Retail0), "0.00##"))
                    Else
                        e.Item.SubItems.Add("0")
                    End If
                End If
            End If
        End If
    End Sub
    Public Sub resetStocklist()
        On Error Resume Next
        ' A zero or out-of-range position falls back to row 1, so a position left over from a
        ' larger list is not used.
        If plistnum = 0 Or plistnum > temparayENDI Then plistnum = 1
        PartsList.BeginUpdate()
        'SORT EVERY TIME IN CASE PART WAS EDITED
        If temparayENDI > 1 Then
            ' Sorting on every call picks up both part edits and changes to the sort key.
            ArraySort(parttemp0, sort, 1, temparayENDI)
        End If
        'FIND THE INDEX . OF THE PARTTODISPLAY
        For I = 1 To temparayENDI
            ' Selects the row holding partrecnum; if no row holds it, plistnum stays at its
            ' earlier value.
            If partrecnum = Val(parttemp0(I).recordNum0) Then plistnum = I : Exit For
        Next

        ' The row count must be set before Items(plistindex) is used, because a virtual list has
        ' only that many rows.
        PartsList.VirtualListSize = temparayENDI 'Sets the number of items for the new listview
        ' plistindex is the 0-based counterpart of plistnum.
        plistindex = plistnum - 1

        PartsList.Items(plistindex).Focused = True
        PartsList.Items(plistindex).Selected = True
        Rub = Trim(findbox.Text)
        If Rub = "" Then Rub = "All in file"
        ' When sorting on key 2, an asterisk marks the description column header.
        If sort = 2 Then
            PartsList.Columns(2).Text = " *    Part Description          ( " & temparayENDI.ToString & " = " & Rub & " )"
        Else
            PartsList.Columns(2).Text = "      Part Description          ( " & temparayENDI.ToString & " = " & Rub & " )"
        End If
        ' The list scrolls to the selected row only when the sort key is below 4.
        If sort < 4 Then PartsList.EnsureVisible(plistindex)
        PartsList.EndUpdate()
        '********************* keep reset from autoloading on found item when using up arrows
        Timer1.Enabled = False
        ' Turning the timer off and on again restarts its 300 ms count on each call, so repeated
        ' resets keep pushing the tick back.
        Timer1.Interval = 300
        Timer1.Enabled = True

    End Sub
    Private Sub FileListBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles FileListBox.KeyDown
        ' Enter opens the highlighted file just as a double-click does.
        If e.KeyData = Keys.Enter Then FileListBox_DoubleClick(sender, e) : Return
    End Sub
    Private Sub FileListBox_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles FileListBox.DoubleClick
        On Error Resume Next
        If FileListBox.SelectedIndex > -1 And Trim(FileListBox.Text) <> "" Then
            Rub = Trim(FileListBox.Text)
            ' Removes the last four characters, the extension, e.g. "Stock.Pbf" becomes "Stock".
            Rub = BCaseF(Mid(Rub, 1, Len(Rub) - 4))
            filebox.Text = Rub
            ' The chosen file name is saved to posSetup before loading, so it is kept as the
            ' setup's part file. Loading must finish before resetStocklist runs.
            posCompSetup0.PartFileName0 = Rub
            saveone("posSetup" & computer & ".fil", 0, 1, 17, posCompSetupln)
            loadparts()
            resetStocklist()
            FileListBox.Visible = False
            filebox.Enabled = True
            popupBut()
            If scanPanel.Visible Then scanBut.BackgroundImage = My.Resources.butbarIn
            scanBox.Select()
        Else
            FileListBox.Visible = False
            filebox.Enabled = True
            MsgBox("No File was selected")
        End If
    End Sub

    Private Sub findbox_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles findbox.Enter
        ' Records the focused box in Eboxtext and sets keyenter to 6 before the on-screen key
        ' panel is shown.
        Eboxtext = sender
        keyenter = 6  'Can't use this Eboxtext
        keyPanel.Visible = True
    End Sub
    Private Sub findBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles findBut.Click
        popupBut()
        custPanel.Visible = False
        stockpanel.Visible = True
        scanPanel.Visible = False
        toolsPanel.Visible = False
        itemPanel.Visible = False
        itemPanel.Enabled = True
        posmode = 3 'IN STOCK LIST
        ' The search text is cleared before findCk_Click runs, so that handler works with an empty
        ' search.
        findbox.Text = ""
        findCk_Click(Nothing, Nothing)
        findbox.Select()

    End Sub

#End Region 'PARTS & STOCK!
End Class
