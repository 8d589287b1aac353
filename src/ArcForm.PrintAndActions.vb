' Prints the archive invoice list and handles the archive form's buttons, keys and mouse events.
' printBut_Click resets shared counters and starts PrintDocument1; each PrintPage call runs
' printlist, which draws one page of rows with PrintarchLine and resumes from the record index J
' kept in a field. Paging ends when printlist sets pageNum to 0. CNT carries the Yes (6) or No
' answer of the "selected items only" prompt, choosing between selected rows with sub-totals and
' all rows with full totals. Other handlers reload the archive for all, one or a fixed account,
' open one invoice in viewform, or build the sales list for salesForm.
Partial Public Class ArcForm
    Inherits System.Windows.Forms.Form

    Private Sub printBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles printBut.Click
        ' Giving the list focus first makes SelectedIndices and FocusedItem reflect the user's
        ' last click.
        archall.Select()
        If archall.Items.Count = 0 Then
            MsgBox("No Items In List ")
            Exit Sub
        End If
        CNT = 0
        If archall.SelectedIndices.Count > 1 Then
            ' MsgBox returns 6 for Yes; any other answer is folded to 0, so later code only has to
            ' test CNT = 6.
            CNT = MsgBox("Press YES to print Selected Items Only" & Chr(13) & "Press NO to print All items.", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "More than one Item was selected")
            If CNT <> 6 Then CNT = 0
            taggedbut_Click(0, e)
        End If
        ' doctype 4 is the value PrintDocument1_PrintPage checks to route each page to printlist.
        doctype = 4
        copys = 1
        ' J, pageNum and the totals are kept between PrintPage calls, so they must be reset here;
        ' J = 0 makes printlist start at record 1, and pageNum = 1 keeps paging going until
        ' printlist clears it.
        J = 0
        I = 0
        pageNum = 1
        temptot = 0
        tot = 0
        subtot = 0
        Gtot = 0
        ' Left and top offsets come from the setup values scaled by 3.935; a setup value of 2
        ' gives 7.87.
        alinex = Val(posCompSetup0.LEFTaline0) * 3.935
        aliney = Val(posCompSetup0.TOPaline0) * 3.935

        ' Print raises PrintPage once per page, synchronously, so the form is only reactivated
        ' after the whole job has been sent.
        PrintDocument1.Print()
        Me.Activate()
        Me.BringToFront()
    End Sub

    Private Sub PrintDocument1_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        If doctype = 4 Then printlist(e)
        ' printlist sets pageNum to 0 after the last row or after an error, which ends the job;
        ' otherwise another page is requested and printlist resumes from J.
        If pageNum = 0 Then e.HasMorePages = False Else e.HasMorePages = True
        Me.Focus()
    End Sub
    ''' <summary>
    ''' Draws the framed heading box, shifted right by w, with the caption centred, the first HEAD0
    ''' entry at the left, the current long date and the page number.
    ''' </summary>
    Sub PrintTopBox(ByVal e As Object, ByVal captions As String, ByVal w As Integer)

        Dim centre As Integer
        PDrawWidth = 0.5
        PForeColor = Color.Black
        PFillColor = Color.DarkGray

        PrintRectangle(e, w + 25, 10, 720, 48, 0, 5)
        PFontName = "times new roman"
        PFontUnderline = False
        PForeColor = Color.Black
        PFontItalic = False
        PFontSize = 16
        PFontBold = True
        ' The caption is centred on x = w + 390 by subtracting half its measured width; a 200-wide
        ' caption with w = 0 starts at 290.
        centre = TextWidth(e, captions)
        PrintText(e, captions, w + 390 - (centre) / 2, 18, True)
        PFontSize = 8
        PFontBold = False
        PrintText(e, Trim(HEAD0(1).textdata0), w + 35, 42, True)
        PrintText(e, Format(Now, "Long Date"), w + 735, 42, False)
        PrintText(e, "PAGE" & Str(pageNum), w + 35, 11, True)

    End Sub

    ''' <summary>
    ''' Prints one page of the archive list, starting at record J and stopping once the row position
    ''' passes 1050, then draws column rules and either a continuation note or the totals block.
    ''' </summary>
    Sub printlist(ByVal e As Object)

        Dim T As Integer
        Dim AC As Integer
        Dim line As Integer
        ' On the first page J arrives as 0 from printBut_Click; on later pages it already points
        ' at the next record to print.
        If J = 0 Then J = 1

        ' Any runtime error jumps to L1, which reports the record number and ends paging.
        On Error GoTo L1
        Rub = ""
        ' The title shows day-month-year when a day is set, otherwise only month-year.
        If aDay <> 0 Then
            Rub = Trim(toplabel.Text) & Rub & " in " & aDay & "-" & aMonth & "-" & aYear
        Else
            Rub = toplabel.Text & Rub & " in " & aMonth & "-" & aYear
        End If
        If CNT = 6 Then Rub = " Selected " & Rub
        PrintTopBox(e, Rub, 0)
        PFontSize = 10
        PFontBold = True
        PFontItalic = True
        T = 5

        line = 70
        PrintText(e, "Day", 0, line, True)
        PrintText(e, "Invoice", 35, line, True)
        PrintText(e, "Name", 150, line, True)
        PrintText(e, "Cash Out", 322, line, True)
        PrintText(e, "Paid", 415, line, True)
        PrintText(e, "Total", 495, line, True)
        PrintText(e, "Payment", 550, line, True)
        PrintText(e, "Act.No.", 612, line, True)
        PrintText(e, "Staff", 690, line, True)

        line = line + 20
        PDrawWidth = 1.5
        ' T keeps the y of the heading rule so the vertical column lines later run from it down to
        ' the last row.
        T = line
        PrintLine(e, 0, line, 765, line)
        PDrawWidth = 1
        PFontName = "Arial"
        PFontSize = 8
        PFontBold = False
        PFontItalic = False
        line = line + 5

        PFontSize = 8
        ' The selected-row counter is reset only on the first page so it totals across all pages.
        If J = 1 Then lcount = 0
        If CNT = 6 Then
            ' records are 1-based in toparay0 while list items are 0-based, hence Items(J - 1);
            ' unselected rows are skipped without using page space.
            While J <= postopendi
                If archall.Items(J - 1).Selected = True Then
                    ' PrintarchLine advances line through its ByRef parameter, which is what
                    ' eventually trips the 1050 limit.
                    PrintarchLine(e, line, J)
                    lcount = lcount + 1
                    If line > 1050 Then
                        ' J is advanced before leaving because the GoTo skips the loop's own
                        ' increment; without it the same row would print again at the top of the
                        ' next page.
                        J = J + 1
                        pageNum = pageNum + 1
                        GoTo L0
                    End If
                End If
                J = J + 1
            End While
        Else
            While J <= postopendi
                PrintarchLine(e, line, J)
                J = J + 1
                ' J was already advanced, so the next page starts at the following record.
                If line > 1050 Then
                    pageNum = pageNum + 1
                    GoTo L0
                End If
            End While
        End If
        PDrawWidth = 1
        ' Reached only when the loop ran out of records without a page break, so pageNum = 0 marks
        ' this as the last page and selects the totals footer.
        pageNum = 0
L0:
        line = line + 5
        PDrawWidth = 1
        ' Column rules are drawn after the rows so their length matches how far the page was
        ' filled; the outer edges use a heavier pen.
        PrintLine(e, 0, T, 0, line)
        PDrawWidth = 0.25
        PrintLine(e, 30, T, 30, line)
        PrintLine(e, 105, T, 105, line)
        PrintLine(e, 320, T, 320, line)
        PrintLine(e, 380, T, 380, line)
        PrintLine(e, 460, T, 460, line)
        PrintLine(e, 540, T, 540, line)
        PrintLine(e, 610, T, 610, line)
        PrintLine(e, 660, T, 660, line)
        PDrawWidth = 1
        PrintLine(e, 765, T, 765, line)

        ' pageNum above 0 means rows remain, so only a continuation note is printed.
        If pageNum > 0 Then
            PDrawWidth = 0.25
            PrintLine(e, 0, line, 765, line)
            line = line + 10
            PrintText(e, "*** MORE ON NEXT PAGE ***", 5, line, True)
        Else
            PrintLine(e, 0, line, 765, line)
            PDrawWidth = 0.25
            line = line + 10
            PFontBold = True
            ' Selected-only printing uses the sub-totals and lcount as the invoice count; printing
            ' everything uses the full totals and postopendi.
            If CNT = 6 Then
                PrintText(e, "Cards =  " & Format(subarchCards, "currency"), 10, line, True)
                PrintText(e, "Cheque =  " & Format(subarchChq, "currency"), 160, line, True)
                PrintText(e, "Eftpos =  " & Format(subarchEftpos, "currency"), 320, line, True)
                PrintText(e, "Cash =  " & Format(subarchCash, "currency"), 480, line, True)
                PrintText(e, "Tax =", 680, line, False)
                PrintText(e, Format(subarchTax, "currency"), 763, line, False)
                line = line + 13
                PrintText(e, "On Account =", 680, line, False)
                PrintText(e, Format(subarchNPaid, "currency"), 763, line, False)
                line = line + 13
                PrintText(e, "Number of Invoice Transactions =  " & Format(lcount, "0"), 10, line, True)
                PrintText(e, "Paid Amount=", 680, line, False)
                PrintText(e, Format(subarchpaid, "currency"), 763, line, False)
                line = line + 13
                ' Gross profit is total minus cost; averages divide by the count, e.g. totals of
                ' 500 and cost 300 over 4 invoices give 50 profit per invoice.
                PrintText(e, "Average Profit per Invoice =  " & Format((subarctot - subarchcost) / lcount, "currency") & "  Total Gross Profit = " & Format(subarctot - subarchcost, "currency"), 10, line, True)
                PrintText(e, "Cash Out =", 680, line, False)
                PrintText(e, Format(subarchCashout, "currency"), 763, line, False)
                line = line + 13
                PrintText(e, "Average $ per Invoice =  " & Format((subarctot / lcount), "currency"), 10, line, True)
                PrintText(e, "Total =", 680, line, False)
                PrintText(e, Format(subarctot, "currency"), 763, line, False)
            Else
                PrintText(e, "Cards =  " & Format(archCards, "currency"), 10, line, True)
                PrintText(e, "Cheque =  " & Format(archChq, "currency"), 160, line, True)
                PrintText(e, "Eftpos =  " & Format(archEftpos, "currency"), 320, line, True)
                PrintText(e, "Cash =  " & Format(archCash, "currency"), 480, line, True)
                PrintText(e, "Tax =", 680, line, False)
                PrintText(e, Format(archTax, "currency"), 763, line, False)
                line = line + 13
                PrintText(e, "On Account =", 680, line, False)
                PrintText(e, Format(archNPaid, "currency"), 763, line, False)
                line = line + 13
                PrintText(e, "Number of Invoice Transactions =  " & Format(postopendi, "0"), 10, line, True)
                PrintText(e, "Paid =", 680, line, False)
                PrintText(e, Format(archpaid, "currency"), 763, line, False)
                line = line + 13
                PrintText(e, "Average Profit per Invoice =  " & Format((arctot - archcost) / postopendi, "currency") & "  Total Gross Profit = " & Format(arctot - archcost, "currency"), 10, line, True)
                PrintText(e, "Cash Out =", 680, line, False)
                PrintText(e, Format(archCashout, "currency"), 763, line, False)
                line = line + 13
                PrintText(e, "Average $ total per Invoice =  " & Format(arctot / postopendi, "currency"), 10, line, True)
                PrintText(e, "Total Income =", 680, line, False)
                PrintText(e, Format(arctot, "currency"), 763, line, False)
            End If
            PFontBold = False
        End If
        Exit Sub
L1:
        ' Shows the record index J reached, then clears pageNum so PrintPage stops requesting
        ' pages.
        MsgBox("line" & Str(J) & " Error in document " & Str(Err.Number) & Err.Description)
        pageNum = 0

    End Sub

    ''' <summary>
    ''' Prints one archive row for record AC of toparay0 at height T and leaves T 13 below the row's
    ''' columns so the caller's line advances.
    ''' </summary>
    Sub PrintarchLine(ByVal e As Object, ByRef T As Integer, ByVal AC As Integer)

        PrintText(e, toparay0(AC).day0, 24, T, False)
        Dim ss As String = Trim(toparay0(AC).invoiceNo0) + "   " + toparay0(AC).Stat0
        PrintText(e, ss, 104, T, False)
        ' After the name is printed, T is moved up 10 so the remaining columns print at that
        ' height.
        TextLongprint(e, Trim(toparay0(AC).Name0), 220, 110, T, 1, 10, 0)
        T = T - 10
        PrintText(e, Format(Val(toparay0(AC).cashout0), "c"), 378, T, False)
        Dim temp As Decimal
        ' For status "P" the Paid column shows the full total; for other statuses it shows the
        ' part-paid amount.
        If toparay0(AC).Stat0 <> "P" Then temp = Val(toparay0(AC).partpaid0) Else temp = Val(toparay0(AC).total0)
        PrintText(e, Format(temp, "c"), 458, T, False)
        PrintText(e, Format(Val(toparay0(AC).total0), "c"), 538, T, False)

        PrintText(e, Trim(toparay0(AC).actnum0), 655, T, False)
        PrintText(e, toparay0(AC).chequeNo0, 608, T, False)
        ' Staff0 is a 1-based position in salesCombo, so a value of 3 prints item 2; zero or less
        ' prints "0 = none".
        If Val(toparay0(AC).Staff0) > 0 Then
            Dim temp1 As String
            Dim m As Integer
            With salesCombo.Items
                m = Val(toparay0(AC).Staff0) - 1
                temp1 = .Item(m)
                PrintText(e, temp1, 665, T, True)
                .Item(m) = temp1
            End With
        Else
            PrintText(e, "0 = none", 665, T, True)
        End If
        T = T + 13
    End Sub

    ''' <summary>
    ''' A right click opens the clicked invoice only while the archive panel is enabled; Timer1 then
    ''' records the focused row after the click has settled.
    ''' </summary>
    Private Sub archall_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles archall.MouseClick
        If e.Button = Windows.Forms.MouseButtons.Right Then
            If archPanel.Enabled = True Then showbut_Click(" ", e)
        End If
        Timer1.Enabled = True
    End Sub

    Private Sub helpBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles helpBut.Click
        loadhelp("posarch.htm")
    End Sub

    ''' <summary>
    ''' Escape closes the find panel when it is shown, otherwise it runs the exit button; F1 opens
    ''' help. SuppressKeyPress stops the key reaching the focused control.
    ''' </summary>
    Private Sub archForm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyData = Keys.Escape And IvfindPanel.Visible = True Then
            ExitarchSetupBut_Click(0, e)
            e.SuppressKeyPress = True
        ElseIf e.KeyData = Keys.Escape Then
            texitbut_Click(0, e)
            e.SuppressKeyPress = True
        End If
        If e.KeyData = Keys.F1 Then
            helpBut_Click(0, e)
            e.SuppressKeyPress = True
        End If
    End Sub

    Private Sub archall_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles archall.MouseLeave
        ' rf is 1 after the pointer leaves the list and goes back to 0 when it enters the total
        ' panel or the top label.
        rf = 1
    End Sub

    Private Sub totalPanel_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles totalPanel.MouseEnter
        rf = 0
    End Sub

    Private Sub toplabel_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toplabel.MouseEnter

        rf = 0
    End Sub

    ''' <summary>
    ''' Builds the tag table of invoices whose sales lines should be listed, loads those lines into
    ''' the sales list and hands over to salesForm.
    ''' </summary>
    Private Sub salesbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles salesbut.Click
        Dim salesInvNum As Integer

        archall.Focus()
        salesarchendi = 0
        J = 0

        ' parch0 is sized for 100000 entries, the same limit the "List Full" message below
        ' reports.
        ReDim parch0(100000)
        ' The archive file name is the two-digit month, the third and fourth characters of the
        ' year, "-top", the till number and ".arc"; month 3 gives a name starting "03-".
        loadone(aMonth.ToString("00") & "-" & Mid(aYear.ToString, 3, 2) & "-top" & atill & ".arc", CNT, 0, 0, postopln)
        ' CNT is used here to size ivtaged before it is reused below for the Yes/No answer.
        ReDim ivtaged(CNT + 10)

        If archall.Items.Count = 0 Then
            MsgBox(" No Items In List! ", MsgBoxStyle.Critical, "Error")
            Exit Sub
        End If
        CNT = 0
        If archall.SelectedIndices.Count > 1 Then
            CNT = MsgBox("Press YES to List Sales for Selected Items Only" & Chr(13) & "Press NO to List Sales for All items.", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "More than one Invoice was selected")
            If CNT <> 6 Then CNT = 0
        End If

        Me.Cursor = Cursors.WaitCursor
        LoadingLabel.Visible = True
        If CNT = 6 Then
            For J = 1 To postopendi
                ivtaged(salesInvNum) = "1        "
            Next J

            J = 0
            ' Selected indices are 0-based list positions, so J + 1 addresses toparay0; each tag
            ' is "1" followed by the invoice number padded to 8 characters, indexed by the record
            ' number.
            For Each J In archall.SelectedIndices
                salesInvNum = Val(toparay0(J + 1).recordnum0)
                ivtaged(salesInvNum) = "1" & toparay0(J + 1).invoiceNo0.PadRight(8)
            Next
        Else
            ' With no selection prompt, or after a No answer, every listed invoice is tagged.
            While J < postopendi
                salesInvNum = Val(toparay0(J + 1).recordnum0)
                ivtaged(salesInvNum) = "1" & toparay0(J + 1).invoiceNo0.PadRight(8)
                J = J + 1
            End While
        End If

        saleslistArchiveload(aMonth.ToString("00") & "-" & Mid(aYear.ToString, 3, 2), salesarchendi, atill.ToString, poslineLn)
        ' A count above 99997 means the sales list reached its capacity.
        If salesarchendi > 99997 Then MsgBox("More then 100000 items were found!  Please reduse the number of Invoices to view. ", MsgBoxStyle.Information, "List Full")
        LoadingLabel.Visible = False
        salesForm.Show()
        Me.Cursor = Cursors.Default
        Me.Hide()

    End Sub

    ''' <summary>
    ''' Shows the Tag text of whichever control receives focus in the help box.
    ''' </summary>
    Private Sub exitbut_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles PartsFindBut.Enter, salesbut.Enter, cashbut.Enter, printBut.Enter, OneActBut.Enter, showbut.Enter, exitbut.Enter, taggedbut.Enter, nottagbut.Enter, tmaxbut.Enter, texitbut.Enter, Tminbut.Enter, helpBut.Enter, AllActBut.Enter, OkTopBut.Enter, findBox.Enter, ExitarchSetupBut.Enter
        helpbox.Text = sender.tag
    End Sub

    Private Sub perLabel_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles PaidLabel.MouseEnter, NotPaidLabel.MouseEnter, totLabel.MouseEnter
        helpbox.Text = sender.tag
    End Sub

    ''' <summary>
    ''' Opens the find panel for all accounts and disables the other panels until
    ''' ExitarchSetupBut_Click re-enables them.
    ''' </summary>
    Private Sub OkTopBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OkTopBut.Click
        custrecnum = 0
        FindTopLabel.Text = "Find Invoices in Archives for all Accounts"
        IvfindPanel.Visible = True
        archPanel.Enabled = False
        totalPanel.Enabled = False
        toppanel.Enabled = False
        findBox.SelectAll()
        findBox.Select()
    End Sub

    Private Sub ExitarchSetupBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitarchSetupBut.Click
        LoadingLabel.Visible = False
        IvfindPanel.Visible = False
        archPanel.Enabled = True
        totalPanel.Enabled = True
        toppanel.Enabled = True
        archall.Enabled = True
    End Sub

    ''' <summary>
    ''' actnum 0 with findarchive set reloads the archive for every account through the
    ''' VisibleChanged handler.
    ''' </summary>
    Private Sub AllActBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AllActBut.Click
        findarchive = 1
        actnum = 0
        archForm_VisibleChanged(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' The customer dialog in list type 3 chooses the account; its custrecnum becomes actnum before
    ''' the archive is reloaded.
    ''' </summary>
    Private Sub OneActBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OneActBut.Click
        custlisttype = 3
        custForm.ShowDialog()
        Me.BringToFront()
        findarchive = 1
        actnum = custrecnum
        archForm_VisibleChanged(Nothing, Nothing)
    End Sub

    Private Sub cashbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cashbut.Click
        ' Account record 1 is loaded directly, without showing the customer dialog.
        custrecnum = 1
        findarchive = 1
        actnum = custrecnum
        archForm_VisibleChanged(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Runs once per start: it disables itself, then stores the focused row's index, its 1-based
    ''' record number and invoice number; under Resume Next a missing focused item leaves the old
    ''' values.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        On Error Resume Next
        Timer1.Enabled = False
        If postopendi > 0 Then
            archallindex = archall.FocusedItem.Index
            archallnum = archallindex + 1
            archInvNum = Trim(toparay0(archallnum).invoiceNo0)
        End If

    End Sub

    Private Sub archall_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles archall.KeyUp
        Timer1.Enabled = True
    End Sub

    ''' <summary>
    ''' Opens exactly one highlighted invoice in viewform and, when viewform sets nextinvshow to 1,
    ''' steps to the following invoice and repeats.
    ''' </summary>
    Private Sub showbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles showbut.Click
        archall.Select()
        If archall.Items.Count = 0 Then
            MsgBox("No Items In List ", MsgBoxStyle.Critical, "Archive List ")
            Exit Sub
        End If
        If archall.SelectedIndices.Count = 0 Then
            MsgBox("A Reccord Was Not Selected", MsgBoxStyle.Critical, "Archive List ")
            Exit Sub
        End If

        If archall.SelectedIndices.Count > 1 Then
            MsgBox("More then one Invoice was Highlighted please reselect!", MsgBoxStyle.Critical, "Archive List ")
            Exit Sub
        End If

        ' The focused item must itself be selected, because the record to show is taken from
        ' FocusedItem rather than SelectedIndices.
        If archall.FocusedItem.Selected = False Then
            MsgBox("The Last Invoice clicked was not Highlighted with focus." & Chr(13) & _
                   "Please Click and Highlight the Last Invoice Even if it looks ok.", _
                   MsgBoxStyle.Critical, "Archive List ")
            Exit Sub
        End If

        archallindex = archall.FocusedItem.Index
        archallnum = archallindex + 1
        archInvNum = Trim(toparay0(archallnum).invoiceNo0)
        archiveRecnum = Val(toparay0(archallnum).recordnum0)
        nextinvshow = 0
nextinv:
        loadone(aMonth.ToString("00") & "-" & Mid(aYear.ToString, 3, 2) & "-top" & atill & ".arc", 0, archiveRecnum, 28, postopln)
        ' All 80 item slots are cleared before loading so lines from a longer previous invoice do
        ' not remain.
        For I = 0 To 79
            cleanposbot(posBot0.posItem0(I))
        Next I
        getArchiveBotLines(aMonth.ToString("00") & "-" & Mid(aYear.ToString, 3, 2), archiveRecnum, atill.ToString, poslineLn)

        If PosTop0.loadedInv0 = 1 Then acttag = 1

        loadPosToInvoicingREC(PosTop0, posBot0)

        doctype = Val(posCompSetup0.InvLayout0)
        viewtype = doctype
        J = 0
        I = 0
        pageNum = 1
        temptot = 0
        tot = 0
        subtot = 0
        Gtot = 0
        ' Layouts 0 to 3 ask whether to show prices when AskAmounts0 is "1"; printToT defaults to
        ' 6, the Yes value, when the question is not asked.
        If doctype < 4 And doctype > -1 Then
            printToT = 6
            If posCompSetup0.AskAmounts0 = "1" Then printToT = MsgBox("Do you wish to show item Prices on Invoice?" & Chr(13) & Chr(13) & _
                                                                "Note this message can be turned off in setup", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Print Invoice")
        End If
        viewform.ShowDialog()
        ' Stepping stops at the last record, postopendi, even if nextinvshow is 1.
        If archallnum < postopendi And nextinvshow = 1 Then
            archallnum = archallnum + 1
            archInvNum = Trim(toparay0(archallnum).invoiceNo0)
            archiveRecnum = Val(toparay0(archallnum).recordnum0)
            nextinvshow = 0
            GoTo nextinv
        End If
        ' The flag is cleared and shared position state reset so a later open starts clean.
        nextinvshow = 0
        resetArchAll()
        pointForm.resetpos()
        Me.BringToFront()
        acttag = 0

    End Sub
End Class
