' Shows archived sales from the shared array toparay0 in a virtual ListView, with money totals for
' either the whole loaded list or only the selected rows. Each time the form becomes visible it
' zeroes the totals and loads records in one of three modes chosen by findarchive. It then calls
' resetArchAll, which sorts toparay0 by the column number in sort, reselects the row whose invoice
' matches archInvNum and shows the grand totals. Rows are built on demand from toparay0, shifted
' by one because the array is used from index 1. Column clicks and typed characters change sort
' and rerun resetArchAll.
Imports System.Drawing.Drawing2D
Imports System.Data.OleDb
Imports Microsoft.VisualBasic.PowerPacks
Partial Public Class ArcForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills the two filter combos that find mode reads later; their positions must stay aligned
    ''' with the 1-based staff and payment numbers used there.
    ''' </summary>
    Private Sub archForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = CurDir() + "\ POS - " + bizName
        salesCombo.Items.Clear()
        For I = 1 To 50
            salesCombo.Items.Add(User0(I).userNum0 + " - " + User0(I).username0)
        Next
        ' User numbers are 1-based, so user 3 selects index 2; a blank or zero user gives -1,
        ' which leaves nothing selected.
        salesCombo.SelectedIndex = CInt(Val(pinSetup0.user0) - 1) '----- Sellyer ID - 1
        PaymentCombo.Items.Clear()
        PaymentCombo.Items.Add("1-" + Trim(AllSetup0.card1name0))
        PaymentCombo.Items.Add("2-" + Trim(AllSetup0.card2name0))
        PaymentCombo.Items.Add("3-" + Trim(AllSetup0.card3name0))
        PaymentCombo.Items.Add("4-" + Trim(AllSetup0.card4name0))
        PaymentCombo.Items.Add("5-" + Trim(AllSetup0.card5name0))
        PaymentCombo.Items.Add("6-Cheque")
        PaymentCombo.Items.Add("7-Eftpos")
        PaymentCombo.Items.Add("8-Cash")
        ' Index 7 is the eighth entry, "8-Cash", so the payment filter defaults to cash.
        PaymentCombo.SelectedIndex = 7 'default cash
    End Sub


    Private Sub archForm_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged

        ' Hiding the form also raises this event, so loading runs only on the way to being shown.
        If Not Visible Then Exit Sub
        monthLabel.Text = aMonth.ToString("00") + "-" + aYear.ToString("0000")
        dayLabel.Text = aDay.ToString("00")
        ' A day of 0 means the whole month is listed.
        If aDay = 0 Then dayLabel.Text = "All"
        TillBox.Text = atill.ToString
        archPanel.Enabled = True
        totalPanel.Visible = True
        '8 Feb MONEY
        arctot = 0
        archpaid = 0 : archNPaid = 0
        archTax = 0 : archcost = 0
        archCashout = 0 : archCash = 0 : archChq = 0 : archEftpos = 0 : archCards = 0
        '17Feb
        subarctot = 0
        subarchpaid = 0 : subarchNPaid = 0
        subarchTax = 0 : subarchcost = 0
        subarchCashout = 0 : subarchCash = 0 : subarchChq = 0 : subarchEftpos = 0 : subarchCards = 0
        'End 8 Feb
        tillLabel.Text = "Till " + computer
        LoadingLabel.Visible = True
        IvfindPanel.Visible = False
        Me.Cursor = Cursors.WaitCursor
        ' Browse mode clears every filter so the whole day or month for the till is loaded. The
        ' period key is the month plus the last two digits of a four-digit year, e.g. month 3 of
        ' 2024 gives "03-24".
        If findarchive = 0 Then
            exitbut.BackColor = Color.Transparent
            exitbut.Text = "E&xit"
            toplabel.Text = "Archives of Sales"
            toplabel.BackColor = Color.Transparent
            dayPanel.Enabled = True
            findBox.Text = "" : FindText = "" : actnum = 0 : staff = 0 : paytype = 0
            LOADArchArayListFile(TillBox.Text, postopendi, FindText, staff, paytype, aDay, actnum, aMonth.ToString("00") + "-" + Mid(aYear.ToString, 3, 2))
        End If
        ' Find mode takes its filters from the controls: actnum 0 means all accounts, 1 cash
        ' accounts, anything higher one account.
        If findarchive = 1 Then
            exitbut.BackColor = Color.OrangeRed
            exitbut.Text = "E&xit Find"
            toplabel.Text = "Find Mode in "
            If actnum = 0 Then toplabel.Text = toplabel.Text + "All Accounts"
            If actnum = 1 Then toplabel.Text = toplabel.Text + "Cash Accounts"
            If actnum > 1 Then toplabel.Text = toplabel.Text + "Account " + actnum.ToString
            toplabel.BackColor = Color.OrangeRed
            FindText = findBox.Text
            dayPanel.Enabled = True
            If salemanCk.Checked Then
                ' Adding one turns the combo index back into the 1-based user number, e.g. index 2
                ' gives staff 3; 0 means no staff filter.
                staff = salesCombo.SelectedIndex + 1
            Else : staff = 0
            End If
            If PayCk.Checked Then
                ' Payment types run 1 to 8 in the combo's order, so "8-Cash" at index 7 gives
                ' paytype 8; 0 means no payment filter.
                paytype = PaymentCombo.SelectedIndex + 1
            Else : paytype = 0
            End If
            LOADArchArayListFile(TillBox.Text, postopendi, FindText, staff, paytype, aDay, actnum, aMonth.ToString("00") + "-" + Mid(aYear.ToString, 3, 2)) 'use month and year in cboxes
        End If
        If findarchive = 2 Then
            ' Part search always covers the whole month, so the day is forced to All and the day
            ' controls are locked.
            aDay = 0
            dayLabel.Text = "All" : dayPanel.Enabled = False
            exitbut.BackColor = Color.OrangeRed
            exitbut.Text = "E&xit Find"
            toplabel.Text = "Find Part ( " + Trim(FindText) + " ) Mode"
            '-------------------------------------------------------------
            findPartArchive(aMonth.ToString("00") + "-" + Mid(aYear.ToString, 3, 2), postopendi, FindText, TillBox.Text, poslineLn)
            '-----------------------------------------------------------------
        End If
        ' The shown count comes from postopendi after loading, which also sizes the virtual list.
        countLabel.Text = postopendi.ToString
        resetArchAll()
        archall.Focus()

    End Sub

    Sub resetArchAll()
        ' With an empty list the row selection below raises errors; these are skipped so the
        ' totals and panels are still restored.
        On Error Resume Next
        LoadingLabel.Visible = True
        LoadingLabel.Text = " Sorting List "
        LoadingLabel.Refresh()
        Me.Cursor = Cursors.WaitCursor
        ' Keeps the remembered row inside the loaded range; 0 or a row past the end falls back to
        ' the first row.
        If archallnum = 0 Or archallnum > postopendi Then archallnum = 1
        archall.BeginUpdate()
        ' Sorting changes row positions, so it must come before the invoice lookup and before the
        ' list asks for items.
        If postopendi > 1 Then ArraySort(toparay0, sort, 1, postopendi)
        ' Finds the previously chosen invoice again after sorting; if it is gone, the row number
        ' from above is kept.
        For I = 1 To postopendi
            If archInvNum = Trim(toparay0(I).invoiceNo0) Then
                archallnum = I
                Exit For
            End If
        Next
        ' Setting the size here makes the list fetch rows from the newly sorted array.
        archall.VirtualListSize = postopendi
        archallindex = archallnum - 1
        ' Multi-select is off while the row is chosen so only that row ends up selected, then back
        ' on so rows can be tagged.
        archall.MultiSelect = False
        archall.Items(archallindex).Focused = True
        archall.Items(archallindex).Selected = True
        archall.EnsureVisible(archallindex)
        archall.Focus()
        archall.MultiSelect = True
        'TOTALS
        NotPaidLabel.BackColor = Color.Lavender : PaidLabel.BackColor = Color.Lavender
        totLabel.BackColor = Color.Lavender : CashoutLabel.BackColor = Color.Lavender
        taxLabel.BackColor = Color.Lavender : cashlabel.BackColor = Color.Lavender
        CardLabel.BackColor = Color.Lavender : eftposLabel.BackColor = Color.Lavender
        chqeLabel.BackColor = Color.Lavender
        ' The grand totals are shown, not the tagged subtotal, so the labels go back to lavender.
        NotPaidLabel.Text = Format(archNPaid, "currency") : PaidLabel.Text = Format(archpaid, "currency")
        totLabel.Text = Format(arctot, "currency") : cashlabel.Text = Format(archCash, "currency")
        CashoutLabel.Text = Format(archCashout, "currency") : CardLabel.Text = Format(archCards, "currency")
        chqeLabel.Text = Format(archChq, "currency") : eftposLabel.Text = Format(archEftpos, "currency")
        taxLabel.Text = Format(archTax, "currency")
        'End 8 Feb = money
        Me.Cursor = Cursors.Default : LoadingLabel.Visible = False : LoadingLabel.Refresh()
        ' EndUpdate closes the BeginUpdate above.
        archall.EndUpdate() : archPanel.Enabled = True : totalPanel.Enabled = True
        toppanel.Enabled = True : Timer1.Enabled = True
    End Sub

    Private Sub archall_RetrieveVirtualItem(ByVal sender As Object, ByVal e As System.Windows.Forms.RetrieveVirtualItemEventArgs) Handles archall.RetrieveVirtualItem
        ' The list index starts at 0 and the array at 1, so row 0 shows toparay0(1); the first
        ' column is the day.
        e.Item = New System.Windows.Forms.ListViewItem(toparay0(e.ItemIndex + 1).day0)
        taglink = "    "
        ' archage is a shared field that is not cleared per row, so a status other than N, A, L or
        ' P keeps the previous row's text.
        If toparay0(e.ItemIndex + 1).Stat0 = "N" Or toparay0(e.ItemIndex + 1).Stat0 = "A" Then archage = "Account" : e.Item.ForeColor = Color.Navy
        If toparay0(e.ItemIndex + 1).Stat0 = "L" Then archage = "Lay By" : e.Item.ForeColor = Color.Sienna
        If toparay0(e.ItemIndex + 1).Stat0 = "P" Then archage = "Paid" : e.Item.ForeColor = RGB(32, 32, 32)
        ' Even row numbers are white; odd rows are green when browsing and pink in either find
        ' mode.
        If (e.ItemIndex + 1) Mod 2 = 0 Then
            e.Item.BackColor = Color.FromArgb(255, 255, 255) ' White
        ElseIf findarchive = 0 Then
            e.Item.BackColor = Color.FromArgb(243, 255, 233)
        Else
            e.Item.BackColor = Color.FromArgb(255, 225, 225)
        End If
        e.Item.SubItems.Add(Trim(toparay0(e.ItemIndex + 1).invoiceNo0))
        e.Item.SubItems.Add(Val(toparay0(e.ItemIndex + 1).actnum0).ToString)
        e.Item.SubItems.Add(Trim(toparay0(e.ItemIndex + 1).Name0))
        e.Item.SubItems.Add(archage)
        e.Item.SubItems.Add(Format(Val(toparay0(e.ItemIndex + 1).cashout0), "c"))
        ' For unpaid rows the paid column is the part paid and the owing column the rest, e.g.
        ' total 100 with 40 part paid shows 40 and 60; paid rows show the full total and 0 owing.
        If Not toparay0(e.ItemIndex + 1).Stat0 = "P" Then
            e.Item.SubItems.Add(Format(Val(toparay0(e.ItemIndex + 1).partpaid0), "c"))
            e.Item.SubItems.Add(Format(Val(toparay0(e.ItemIndex + 1).total0) - Val(toparay0(e.ItemIndex + 1).partpaid0), "c"))
        Else
            e.Item.SubItems.Add(Format(Val(toparay0(e.ItemIndex + 1).total0), "c"))
            e.Item.SubItems.Add(Format(0, "c"))
        End If
        e.Item.SubItems.Add(Format(Val(toparay0(e.ItemIndex + 1).total0), "c"))
        e.Item.SubItems.Add(Trim(toparay0(e.ItemIndex + 1).orderNo0))
        e.Item.SubItems.Add(Trim(toparay0(e.ItemIndex + 1).chequeNo0))
        ' Staff numbers are 1-based like the combo items, so staff 3 shows item 2.
        If Val(toparay0(e.ItemIndex + 1).Staff0) > 0 Then
            taglink = salesCombo.Items(CInt(Val(toparay0(e.ItemIndex + 1).Staff0) - 1))
        Else : taglink = "0 = none"
        End If
        e.Item.SubItems.Add(taglink)
        e.Item.SubItems.Add(Format(Val(toparay0(e.ItemIndex + 1).tottax0), "currency"))
        e.Item.SubItems.Add(toparay0(e.ItemIndex + 1).rate0)
        e.Item.SubItems.Add(Format(Val(toparay0(e.ItemIndex + 1).points0), "0"))
        e.Item.SubItems.Add(Trim(toparay0(e.ItemIndex + 1).day0 + "-" + toparay0(e.ItemIndex + 1).month0 + "-" + toparay0(e.ItemIndex + 1).year0))
        e.Item.SubItems.Add(toparay0(e.ItemIndex + 1).ph0)
        e.Item.SubItems.Add(Format(Val(toparay0(e.ItemIndex + 1).tended0), "currency"))

    End Sub

    ''' <summary>
    ''' The current sort column's header is assumed to start with the "*" marker, which Mid strips
    ''' before the new column gets it.
    ''' </summary>
    Private Sub archall_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles archall.ColumnClick
        If archall.Items.Count = 0 Then Exit Sub
        archall.Columns(sort).Text = Mid(archall.Columns(sort).Text, 2, Len(archall.Columns(sort).Text) - 1)
        sort = e.Column
        ' The focused invoice is remembered so resetArchAll can reselect it after the new sort.
        archall.Columns(sort).Text = "*" & archall.Columns(sort).Text : archallindex = archall.FocusedItem.Index
        archallnum = archallindex + 1 : archInvNum = Trim(toparay0(archallnum).invoiceNo0)
        resetArchAll()
        archall.Focus()
    End Sub

    Private Sub archall_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles archall.MouseEnter
        ' When rf is set and the windowsXP0 setting is "1", the list is repainted once and rf
        ' cleared.
        If rf = 1 And Utilfile0.windowsXP0 = "1" Then archall.Refresh() : rf = 0
        If archPanel.Enabled Then archall.Focus()
        helpbox.Text = sender.tag
    End Sub

    Private Sub texitbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles texitbut.Click
        ' The timer stops and browse mode is restored while the form is still visible, so the list
        ' reloads unfiltered before control passes to pointForm.
        Timer1.Enabled = False
        findarchive = 0 : actnum = 0
        archForm_VisibleChanged(Nothing, Nothing)
        pointForm.Show() : acttag = 0
        Me.Hide()

    End Sub

    Private Sub tmaxbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmaxbut.Click

        ' Cycles the size: maximized goes to a 1020 by 718 window, a window smaller than 1000 by
        ' 750 goes to 1024 by 718, and any larger window is maximized.
        If WindowState = FormWindowState.Maximized Then
            WindowState = FormWindowState.Normal
            Me.Height = 718
            Me.Width = 1020
            archall.Focus()
        ElseIf Me.Height < 750 And Me.Width < 1000 Then
            Me.Height = 718
            Me.Width = 1024
            archall.Focus()
        Else : WindowState = FormWindowState.Maximized
            archall.Focus()
        End If

    End Sub

    Private Sub exitbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles exitbut.Click

        ' The button text tells which mode is active; in find mode it reloads in browse mode,
        ' otherwise it leaves like the title-bar exit.
        If exitbut.Text = "E&xit Find" Then
            findarchive = 0 : actnum = 0
            archForm_VisibleChanged(Nothing, Nothing)
        Else : texitbut_Click(0, e)
        End If
    End Sub

    ''' <summary>
    ''' Puts back the grand totals for the whole loaded list, undoing any tagged subtotal.
    ''' </summary>
    Private Sub nottagbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nottagbut.Click

        NotPaidLabel.BackColor = Color.Lavender : PaidLabel.BackColor = Color.Lavender
        totLabel.BackColor = Color.Lavender : CashoutLabel.BackColor = Color.Lavender
        taxLabel.BackColor = Color.Lavender : cashlabel.BackColor = Color.Lavender
        CardLabel.BackColor = Color.Lavender : eftposLabel.BackColor = Color.Lavender
        chqeLabel.BackColor = Color.Lavender
        NotPaidLabel.Text = Format(archNPaid, "currency") : PaidLabel.Text = Format(archpaid, "currency")
        totLabel.Text = Format(arctot, "currency") : cashlabel.Text = Format(archCash, "currency")
        CashoutLabel.Text = Format(archCashout, "currency") : CardLabel.Text = Format(archCards, "currency")
        chqeLabel.Text = Format(archChq, "currency") : eftposLabel.Text = Format(archEftpos, "currency")
        taxLabel.Text = Format(archTax, "currency") : archall.Focus()
    End Sub

    ''' <summary>
    ''' Yellow labels mark a subtotal of only the selected rows.
    ''' </summary>
    Private Sub taggedbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles taggedbut.Click
        NotPaidLabel.BackColor = Color.Yellow : PaidLabel.BackColor = Color.Yellow
        totLabel.BackColor = Color.Yellow : CashoutLabel.BackColor = Color.Yellow
        taxLabel.BackColor = Color.Yellow : cashlabel.BackColor = Color.Yellow
        CardLabel.BackColor = Color.Yellow : eftposLabel.BackColor = Color.Yellow

        chqeLabel.BackColor = Color.Yellow

        'ARCHIVE SUBTOTAL = 0
        I = 0 : subarctot = 0
        subarchNPaid = 0 : subarchpaid = 0
        subarchTax = 0 : subarchcost = 0
        subarchCashout = 0 : subarchCash = 0 : subarchChq = 0 : subarchEftpos = 0 : subarchCards = 0
        'END ARCHIVE SUBTOTAL = 0
        For Each I In archall.SelectedIndices
            ' The total excludes cash out, and cash out is added as a negative, e.g. total 50 with
            ' 20 cash out adds 30 to the total and -20 to cash out.
            subarctot = subarctot + CDec(Val(toparay0(I + 1).total0)) - CDec(Val(toparay0(I + 1).cashout0))
            subarchcost = subarchcost + CDec(Val(toparay0(I + 1).cost0))
            ' A paid sale counts fully as paid; otherwise its part payment counts as paid and the
            ' remainder as not paid.
            If toparay0(I + 1).Stat0 = "P" Then
                subarchpaid = subarchpaid + CDec(Val(toparay0(I + 1).total0))
            Else
                subarchpaid = subarchpaid + CDec(Val(toparay0(I + 1).partpaid0))
                subarchNPaid = subarchNPaid + CDec(Val(toparay0(I + 1).total0) - Val(toparay0(I + 1).partpaid0))
            End If
            subarchTax = subarchTax + CDec(Val(toparay0(I + 1).tottax0))
            subarchCashout = subarchCashout - CDec(Val(toparay0(I + 1).cashout0))
            subarchCash = subarchCash + CDec(Val(toparay0(I + 1).cash0))
            subarchChq = subarchChq + CDec(Val(toparay0(I + 1).Cheque0))
            subarchEftpos = subarchEftpos + CDec(Val(toparay0(I + 1).eftpos0))
            ' The card total sums all five card fields of each row.
            subarchCards = (subarchCards + CDec(Val(toparay0(I + 1).card10)) + CDec(Val(toparay0(I + 1).card20)) + CDec(Val(toparay0(I + 1).card30)) + CDec(Val(toparay0(I + 1).card40)) + CDec(Val(toparay0(I + 1).card50)))
        Next
        NotPaidLabel.Text = Format(subarchNPaid, "currency") : PaidLabel.Text = Format(subarchpaid, "currency")
        totLabel.Text = Format(subarctot, "currency") : taxLabel.Text = Format(subarchTax, "currency")
        cashlabel.Text = Format(subarchCash, "currency") : CashoutLabel.Text = Format(subarchCashout, "currency")
        CardLabel.Text = Format(subarchCards, "currency")
        chqeLabel.Text = Format(subarchChq, "currency") : eftposLabel.Text = Format(subarchEftpos, "currency")
        archall.Focus()
    End Sub

    Private Sub archall_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles archall.Click
        archallindex = archall.FocusedItem.Index
        ' Remembering the clicked invoice lets a later sort keep this row selected.
        archallnum = archallindex + 1 : archInvNum = Trim(toparay0(archallnum).invoiceNo0)
        nottagbut_Click(0, e)
    End Sub

    Private Sub archall_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles archall.DoubleClick
        nottagbut_Click(0, e)
        ' Details open only for a single row, so a click that tags several rows does not open one.
        If archall.SelectedIndices.Count < 2 Then
            If archPanel.Enabled Then showbut_Click(0, e)
        End If
    End Sub

    Private Sub archall_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles archall.KeyDown
        ' Any key puts back the grand totals; Up and Down also clear the typed search prefix, and
        ' other keys stop Timer1.
        nottagbut_Click(0, e)
        If e.KeyData = Keys.Enter Then If archPanel.Enabled Then showbut_Click(0, e)
        If e.KeyData = Keys.Up Then
            keysfind = ""
        ElseIf e.KeyData = Keys.Down Then
            keysfind = ""
        Else : Timer1.Enabled = False
        End If
    End Sub

    Private Sub archall_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles archall.KeyPress
TryAgain:
        ' A control or non-ASCII character ends the typed search and clears its prefix.
        If Asc(e.KeyChar) < 32 Or Asc(e.KeyChar) > 126 Then keysfind = "" : Exit Sub
        ' Typed search works on invoice numbers, so the list is first re-sorted on column 1, the
        ' invoice column.
        If Not sort = 1 Then
            archall.Columns(sort).Text = Mid(archall.Columns(sort).Text, 2, Len(archall.Columns(sort).Text) - 1)
            sort = 1
            archall.Columns(sort).Text = "*" & archall.Columns(sort).Text : archallindex = archall.FocusedItem.Index
            archallnum = archallindex + 1 : archInvNum = Trim(toparay0(archallnum).invoiceNo0)
            resetArchAll()
            archall.Focus()
        End If
        keysfind = keysfind + e.KeyChar
        ' Case-insensitive prefix match over the whole list, e.g. typing 1 then 2 jumps to the
        ' first invoice starting "12".
        For I = 1 To postopendi
            If Mid(UCase(toparay0(I).invoiceNo0), 1, Len(keysfind)) = UCase(keysfind) Then
                archallnum = I
                repeat = 0 : Exit For
            End If
        Next
        ' The loop ran to the end without a match. The first miss beeps and retries with only the
        ' new character, so "12" then "9" with no "129" searches "9"; a second miss beeps and
        ' gives up.
        If I = postopendi + 1 Then
            If repeat = 1 Then keysfind = "" : Beep() : repeat = 0 : Exit Sub
            Beep() : keysfind = "" : repeat = 1 : GoTo TryAgain
        End If
        ' Clearing the character stops the list's own type-ahead from moving the selection again.
        e.KeyChar = Chr(0) : archallindex = archallnum - 1
        archall.MultiSelect = False
        archall.Items(archallindex).Focused = True
        archall.Items(archallindex).Selected = True
        archall.EnsureVisible(archallindex)
        archall.Focus()
        archall.MultiSelect = True
    End Sub

    Private Sub Tminbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tminbut.Click
        Me.WindowState = FormWindowState.Minimized
    End Sub

    ''' <summary>
    ''' One hover handler for many controls shows each control's Tag text as help.
    ''' </summary>
    Private Sub exitbut_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles PartsFindBut.MouseEnter, salesbut.MouseEnter, cashbut.MouseEnter, printBut.MouseEnter, OneActBut.MouseEnter, showbut.MouseEnter, exitbut.MouseEnter, taggedbut.MouseEnter, nottagbut.MouseEnter, tmaxbut.MouseEnter, texitbut.MouseEnter, Tminbut.MouseEnter, helpbox.MouseEnter, helpBut.MouseEnter, AllActBut.MouseEnter, cashlabel.MouseEnter, salemanCk.MouseEnter, PayCk.MouseEnter, OkTopBut.MouseEnter, findBox.MouseEnter, ExitarchSetupBut.MouseEnter
        helpbox.Text = sender.tag
    End Sub

End Class
