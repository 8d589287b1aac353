' Provides type-ahead search, hover help and printing for the invoice list on this form. Typed
' keys build a prefix that is matched against each record's prefix plus record number in IvAray0,
' and the first match becomes the only selected ListView item. Print requests pass through
' printtype, which shows the utility dialog and then acts on the K value it reads afterwards:
' print, printer setup, preview or the conditions page. PrintDocument1 raises PrintPage repeatedly
' and dispatches on doctype until a page handler sets pageNum to 0. printlist carries the record
' index J and the page count between pages, so J, pageNum and the totals must be reset before
' every Print call.
Partial Public Class listForm
    Inherits System.Windows.Forms.Form

    Private Sub listall_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Listall.KeyPress
' Re-entry point for the retry below; on re-entry sort is already 1, so the column reset is
' skipped.
L0:
        ' Control and non-ASCII keys end the typed prefix, so the next printable key starts a new
        ' search.
        If Asc(e.KeyChar) < 32 Or Asc(e.KeyChar) > 126 Then keysfind = "" : Exit Sub
        ' Search only works on the column-1 order, so another sorted column is switched back to
        ' column 1. The '*' marker moves between headers by dropping the first character of the
        ' old header.
        If sort <> 1 Then
            Listall.Columns.Item(sort).Text = Mid(Listall.Columns.Item(sort).Text, 2, Len(Listall.Columns.Item(sort).Text) - 1)
            sort = 1
            Listall.Columns.Item(sort).Text = "*" + Listall.Columns.Item(sort).Text
            ' The focused record's number and prefix are stored before resetlistall so the list
            ' can be rebuilt around them.
            If Listall.FocusedItem IsNot Nothing Then
                listallindex = Listall.FocusedItem.Index
                listallnum = listallindex + 1
                InvNumber = Val(IvAray0(listallnum).recordnum0)
                Pre = IvAray0(listallnum).IPre0
            End If
            resetlistall()
            Listall.Focus()
        End If

        keysfind = keysfind & e.KeyChar

        ' Linear scan over records 1..IvArayEndi; the first record whose prefix plus number starts
        ' with the typed text wins, and the comparison ignores case.
        For I = 1 To IvArayEndi
            If Mid(UCase(IvAray0(I).IPre0 & IvAray0(I).recordnum0), 1, Len(keysfind)) = UCase(keysfind) Then
                listallnum = I
                Repeat = 0
                Exit For
            End If
        Next I
        If I = IvArayEndi + 1 Then
            ' Two failures in a row give up: a second beep, an empty prefix and no movement.
            If repeat = 1 Then
                'IF SAME LETTERS ARE PRESSED SUCCESIVLY THEN DON'T CUT LETTERS FROM VARIABLE
                keysfind = ""
                Beep()
                repeat = 0
                Exit Sub
            Else
                'MAIN ROUTINE TO CUT COMMMON LETTERS FROM VARIABLE
                Beep()
                keysfind = ""
                repeat = 1
                GoTo L0
            End If
        End If
        ' Consuming the key stops the ListView's own keyboard search from moving the selection
        ' again.
        e.KeyChar = Chr(0)
        ' IvAray0 is 1-based and the ListView is 0-based, so record N is item N-1.
        listallindex = listallnum - 1
        ' MultiSelect is off while the match is selected, so it becomes the only selection; it is
        ' restored afterwards.
        Listall.MultiSelect = False
        Listall.Items(listallindex).Focused = True
        Listall.Items(listallindex).Selected = True
        Listall.EnsureVisible(listallindex)
        Listall.Focus()
        Listall.MultiSelect = True
    End Sub

    Private Sub Tminbut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tminbut.Click
        WindowState = FormWindowState.Minimized
    End Sub

    Private Sub exitbut_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles _
        findBox.MouseEnter, _
        AllActBut.MouseEnter, OkAllBut.MouseEnter, Ok20But.MouseEnter, OkTopBut.MouseEnter, _
        ExitListSetupBut.MouseEnter, _
        printBut.MouseEnter, _
        nottagbut.MouseEnter, tmaxbut.MouseEnter, texitbut.MouseEnter, Tminbut.MouseEnter, _
        bookBox.MouseEnter, helpBut.MouseEnter, _
        PayBut.MouseEnter, OneActBut.MouseEnter, showbut.MouseEnter, taggedbut.MouseEnter, _
        cashbut.MouseEnter, _
        Mobbox.MouseEnter, _
        PHBox.MouseEnter, helpbox.MouseEnter, exitbut.MouseEnter

        ' Every listed control shows its own Tag text in the help box while the pointer is over
        ' it.
        helpbox.Text = sender.tag
    End Sub

    Private Sub printBut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles printBut.Click

        Listall.Select()
        ' Nothing is printed from an empty list.
        If Listall.Items.Count = 0 Then MsgBox("No Items In List ") : Exit Sub

        CNT = 0

        If Listall.SelectedIndices.Count > 1 Then

            ' MsgBox returns 6 for Yes. CNT keeps 6 only then, and printlist reads 6 as "print
            ' selected rows only".
            CNT = MsgBox("Press YES to print Selected Items Only" + Chr(13) + "Press NO to print All items.", _
            MsgBoxStyle.Question + MsgBoxStyle.YesNo, "More than one Item was selected")
            If CNT <> 6 Then
                CNT = 0
            End If
            ' taggedbut_Click runs whichever answer was given.
            taggedbut_Click(0, e)
        End If
        ' doctype 4 is the list layout handled by printlist; printtype(0) opens the dialog rather
        ' than printing straight away.
        doctype = 4
        copys = 1
        Call printtype(0)

        Me.Activate()


    End Sub

    ''' <summary>
    ''' noMsgbox = 0 shows the utility dialog and acts on the K and P values read after it closes.
    ''' Any other value prints at once with P = 0. doctype stays at 6 after the K = 5 and K = 6
    ''' branches.
    ''' </summary>
    Public Sub printtype(ByVal noMsgbox As Integer)
L1:
        ' If the dialog leaves K at 0, the method exits without doing anything.
        K = 0
        P = 0

        ' The list layout gets the conditional-print button instead of the view button.
        If doctype = 4 Then utilform.viewbut.Visible = False : utilform.condPrintbut.Visible = True
        If doctype < 4 Then utilform.viewbut.Visible = True
        If doctype = 6 Then utilform.viewbut.Visible = True
        If doctype = 7 Then utilform.viewbut.Visible = True


        If noMsgbox = 0 Then
            utilform.PrintPanel.Visible = True
            utilform.Width = 239
            utilform.ShowDialog()
        Else
            K = 1
            P = 0
        End If
        If K = 0 Then Exit Sub
        If K = 1 Then
            Me.Cursor = Cursors.WaitCursor
            ' Alignment offsets from setup are scaled by 3.935 before the page handlers use them.
            Printing.alinex = Val(posCompSetup0.LEFTaline0) * 3.935
            Printing.aliney = Val(posCompSetup0.TOPaline0) * 3.935

            ' For invoice layouts (doctype 0 to 3), printToT defaults to 6 (Yes) and is only asked
            ' when setup enables the question.
            If doctype < 4 And doctype > -1 Then
                printToT = 6
                If posCompSetup0.AskAmounts0 = "1" Then
                    printToT = MsgBox("Do you wish to show item Prices on Invoice?" + Chr(13) + Chr(13) + _
                    "Note this message can be turned off in setup", _
                     MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Print Invoice")
                End If
            End If
            ' Each copy is a separate Print call, so page and total counters restart per copy.
            For start = 1 To copys
                J = 0
                I = 0
                pageNum = 1
                temptot = 0
                tot = 0
                subtot = 0
                Gtot = 0
                PrintDocument1.Print()
            Next
            start = 0
        End If
        ' After printer setup the returned copy count is kept and control returns to L1, which
        ' resets K and reopens the dialog.
        If K = 2 Then
            Me.Cursor = Cursors.WaitCursor
            copys = PrinterSetup(PrintDocument1, True, False, System.Drawing.Printing.PaperKind.A4, copys)
            Me.Cursor = Cursors.Default
            GoTo L1
        End If
        ' Preview path: counters are reset the same way as for printing, and viewform receives the
        ' layout through viewtype.
        If K = 4 Then
            Me.Cursor = Cursors.WaitCursor
            J = 0
            I = 0
            pageNum = 1
            temptot = 0
            tot = 0
            subtot = 0
            Gtot = 0
            Printing.alinex = Val(posCompSetup0.LEFTaline0) * 3.935
            Printing.aliney = Val(posCompSetup0.TOPaline0) * 3.935

            If doctype < 4 And doctype > -1 Then
                printToT = 6
                If posCompSetup0.AskAmounts0 = "1" Then
                    printToT = MsgBox("Do you wish to show item Prices on Invoice?" + Chr(13) + Chr(13) + _
                    "Note this message can be turned off in setup", _
                     MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Print Invoice")
                End If
            End If
            viewtype = doctype
            viewform.ShowDialog()
        End If
        ' Conditions page: doctype is forced to 6. The count returned by PrinterSetup is the
        ' number of Print calls, and a return of 0 cancels.
        If K = 5 Then
            Me.Cursor = Cursors.WaitCursor
            J = 0
            I = 0
            pageNum = 1
            payoptPrn = 0
            If MsgBox("Do you wish to Print Payment Details as well as Conditions of Sales.", _
             MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Print Conditions") = MsgBoxResult.Yes Then _
             payoptPrn = 1
            Printing.alinex = Val(posCompSetup0.LEFTaline0) * 3.935
            Printing.aliney = Val(posCompSetup0.TOPaline0) * 3.935
            doctype = 6
            pag = PrinterSetup(PrintDocument1, True, False, System.Drawing.Printing.PaperKind.A4, copys)
            If pag = 0 Then
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
            For start = 1 To pag
                J = 0
                I = 0
                pageNum = 1
                PrintDocument1.Print()
            Next
            copys = 0
            start = 0
        End If
        ' Only prepares the conditions settings and sets K to 3; no printing happens in this
        ' method.
        If K = 6 Then
            Me.Cursor = Cursors.WaitCursor
            payoptPrn = 0
            If MsgBox("Do you wish to Print Payment Details as well as Conditions of Sales.", _
             MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Print Conditions") = MsgBoxResult.Yes Then _
             payoptPrn = 1
            Printing.alinex = Val(posCompSetup0.LEFTaline0) * 3.935
            Printing.aliney = Val(posCompSetup0.TOPaline0) * 3.935
            doctype = 6
            K = 3
        End If
        Me.Cursor = Cursors.Default

    End Sub

    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) _
    Handles PrintDocument1.PrintPage

        ' For invoice layouts with a fax number, that number plus a space is placed on the
        ' clipboard on each page.
        If doctype < 4 And Val(IvTopRec0.fax0) > 0 Then
            Clipboard.Clear()
            Clipboard.SetText(Trim(IvTopRec0.fax0) + " ")
        End If

        If doctype = 0 Then Call PrintSTDformData(e)
        If doctype = 1 Then Call PrintcutformData(e)
        If doctype = 2 Then Call PrintsmallformData(e)
        If doctype = 3 Then Call PrintlongformData(e)
        If doctype = 4 Then printlist(e)
        If doctype = 6 Then Printbackpage(e)

        ' pageNum works as the page flag: handlers set it to 0 on their last page, and any other
        ' value asks for another PrintPage call.
        If pageNum = 0 Then e.HasMorePages = False Else e.HasMorePages = True

    End Sub

    Sub PrintTopBox(ByVal e As Object, ByVal captions As String, ByVal w As Integer)
        Dim Txt As String
        Dim X As Integer
        PDrawWidth = 0.5
        PForeColor = Color.Black
        PFillColor = Color.DarkGray
        ' Header frame is 720 wide from w+25, with a dark grey fill.
        PrintRectangle(e, w + 25, 10, 720, 48, 0, 5)

        PFontName = "times new roman"
        PFontUnderline = False
        PForeColor = Color.Black
        PFontItalic = False
        PFontSize = 16
        PFontBold = True
        ' The caption is centred on w+390 by moving left half its measured width; a 200-wide
        ' caption starts at 290 when w is 0.
        X = TextWidth(e, captions)
        PrintText(e, captions, (w + 390 - X / 2), 18, True)
        PFontSize = 8
        PFontBold = False
        Txt = Trim(HEAD0(1).textdata0)
        PrintText(e, Txt, w + 35, 42, True)
        Txt = Format(Now, "Long Date")
        PrintText(e, Txt, w + 735, 42, False)
        Txt = "PAGE" + Str(pageNum)
        PrintText(e, Txt, w + 35, 11, True)
    End Sub

    ''' <summary>
    ''' Draws one page of the list. J is the next 1-based record to print and survives between
    ''' PrintPage calls, so J must be 0 or 1 before the first page.
    ''' </summary>
    Sub printlist(ByVal e As Object)
        Dim Y As Integer
        Dim X As Integer
        Dim Ys As Integer
        If J = 0 Then J = 1
        ' Any error reports the current record, then sets pageNum to 0 so the job ends.
        On Error GoTo L1
        Rub = Me.toplabel.Text
        If CNT = 6 Then Rub = "Selected " + Rub

        Call PrintTopBox(e, Rub, 0)

        PFontSize = 10
        PFontBold = True
        PFontItalic = True
        Y = 5
        Ys = 70
        PrintText(e, "Inv.", 10, Ys, True)
        PrintText(e, "Act.", 50, Ys, True)
        PrintText(e, "Stat.", 90, Ys, True)
        PrintText(e, "Term", 125, Ys, True)
        PrintText(e, "Issued", 165, Ys, True)
        PrintText(e, "PS", 212, Ys, True)
        PrintText(e, "Name ", 290, Ys, True)
        PrintText(e, "Not Paid", 418, Ys, True)
        PrintText(e, AllSetup0.InvjobName0, 490, Ys, True)
        PrintText(e, "Phone", 620, Ys, True)
        PrintText(e, "Totals", 710, Ys, True)

        ' P = 0 adds a second heading row and makes PrintListLine print two lines per record.
        If P = 0 Then
            Ys = Ys + 12
            PrintText(e, "Created", 160, Ys, True)
            PrintText(e, "Contact", 290, Ys, True)
            PrintText(e, AllSetup0.InvOrderName0, 490, Ys, True)
            PrintText(e, "Mobile", 620, Ys, True)
        End If

        Ys = Ys + 20
        PDrawWidth = 1.5
        ' X holds the top of the table so the column rules can be drawn down to the final Ys.
        X = Ys
        PrintLine(e, 0, Ys, 765, Ys)
        PDrawWidth = 1

        PFontName = "Arial"
        PFontSize = 8
        PFontBold = False
        PFontItalic = False

        Ys = Ys + 5
        PFontSize = 8

        If CNT = 6 Then
            Do Until J > IvArayEndi
                ' Selected mode relies on ListView item J-1 showing record J.
                If Listall.Items(J - 1).Selected Then
                    PrintListLine(e, Ys, J)
                    ' J is advanced before the jump because the increment below is skipped. The
                    ' next page therefore starts after the record just printed.
                    If Ys > 1050 Then J = J + 1 : pageNum = pageNum + 1 : GoTo L2
                End If
                J = J + 1
            Loop
        Else
            Do Until J > IvArayEndi
                PrintListLine(e, Ys, J)
                J = J + 1
                ' A page breaks after the row that passes 1050, so a row can start just above that
                ' limit.
                If Ys > 1050 Then pageNum = pageNum + 1 : GoTo L2
            Loop
        End If

        ' With P = 0 each row already ends with a separator line, so the closing line is pulled up
        ' 2; single-line rows get 5 of space instead.
        If P = 0 Then
            Ys = Ys - 2
        Else
            Ys = Ys + 5
        End If

        PDrawWidth = 1
        PrintLine(e, 0, Ys, 765, Ys)
        PDrawWidth = 1


        ' Setting pageNum to 0 tells PrintPage that this is the last page.
        pageNum = 0

' Both the page-break path and the final page draw the vertical column rules from X to the current
' Ys. The positions match the right-hand x values PrintListLine uses.
L2:     PDrawWidth = 1
        PrintLine(e, 0, X, 0, Ys)
        PDrawWidth = 0.25
        PrintLine(e, 41, X, 41, Ys)
        PrintLine(e, 84, X, 84, Ys)
        PrintLine(e, 127, X, 127, Ys)
        PrintLine(e, 158, X, 158, Ys)
        PrintLine(e, 210, X, 210, Ys)
        PrintLine(e, 232, X, 232, Ys)
        PrintLine(e, 405, X, 405, Ys)
        PrintLine(e, 485, X, 485, Ys)
        PrintLine(e, 595, X, 595, Ys)
        PrintLine(e, 685, X, 685, Ys)
        PDrawWidth = 1
        PrintLine(e, 765, X, 765, Ys)
        ' A continued page ends with a note and no totals; pageNum stays above 0, so another page
        ' is requested.
        If pageNum > 0 Then
            PDrawWidth = 0.25
            PrintLine(e, 0, Ys, 765, Ys)
            Ys += 10
            PrintText(e, "*** MORE ON NEXT PAGE ***", 5, Ys, True)
            Exit Sub
        End If

        PrintLine(e, 0, Ys, 765, Ys)
        PDrawWidth = 0.25
        Ys = Ys + 10

        PFontBold = True
        ' Selected-only printing shows the sublist totals; otherwise the whole-list totals are
        ' shown. Both sets are computed outside these methods.
        If CNT = 6 Then
            PrintText(e, "Not Paid =  " + Format(sublistNPaid, "currency"), 485, Ys, False)
            PrintText(e, "Total =  " + Format(sublisttot, "currency"), 763, Ys, False)
            PrintText(e, "Paid =  " + Format(sublistpaid, "currency"), 10, Ys, True)
        Else
            PrintText(e, "Not Paid =  " + Format(listNPaid, "currency"), 485, Ys, False)
            PrintText(e, "Total =  " + Format(listtot, "currency"), 763, Ys, False)
            PrintText(e, "Paid =  " + Format(listpaid, "currency"), 10, Ys, True)
        End If
        PFontBold = False

        Exit Sub

L1:     MsgBox("line" + Str(J) + " Error in document " + Str(Err.Number) + Err.Description)
        pageNum = 0
    End Sub

    ''' <summary>
    ''' T is passed ByRef and each call moves the caller's y position past the printed row.
    ''' </summary>
    Private Sub PrintListLine(ByVal e As Object, ByRef T As Integer, ByVal AC As Integer)
        Dim B As String

        ' Val strips leading zeros from the record number before it is joined to the prefix.
        PrintText(e, IvAray0(AC).IPre0 & Val(IvAray0(AC).recordnum0).ToString, 41, T, False)
        ' A '#' marks accounts that have a linked account number.
        If Val(IvAray0(AC).LinkedActnum0) > 0 Then
            PrintText(e, "#" & Val(IvAray0(AC).Actnum0).ToString, 83, T, False)
        Else
            PrintText(e, Val(IvAray0(AC).Actnum0).ToString, 83, T, False)
        End If

        ' For status N, H and L, a hiretag0 of "O" selects the "O-" label.
        If IvAray0(AC).Stat0 = "N" Then If IvAray0(AC).hiretag0 <> "O" Then _
        listage = " Inv." Else listage = " O-Inv."

        If IvAray0(AC).Stat0 = "H" Then If IvAray0(AC).hiretag0 <> "O" Then _
        listage = " Hire" Else listage = "O-Hire"

        If IvAray0(AC).Stat0 = "L" Then If IvAray0(AC).hiretag0 <> "O" Then _
        listage = " Lbuy" Else listage = "O-LBuy"

        If IvAray0(AC).Stat0 = "P" Then listage = " Paid"
        If IvAray0(AC).Stat0 = "J" Then listage = " Job"
        If IvAray0(AC).Stat0 = "E" Then listage = " Est."
        If IvAray0(AC).Stat0 = "Q" Then listage = "Quote"
        If IvAray0(AC).Stat0 = "B" Then listage = "Border"

        PrintText(e, listage, 85, T, True)
        PrintText(e, IvAray0(AC).term0 & "-" & IvAray0(AC).md0, 129, T, True)
        ' Issue date prints as day-month and the last two digits of the year, taken from
        ' characters 3-4 of IYear0.
        PrintText(e, IvAray0(AC).IDay0 & "-" & IvAray0(AC).IMonth0 & "-" & Mid(IvAray0(AC).IYear0, 3, 2), 161, T, True)
        ' The two-character PS column starts from two spaces plus a P for printed and an E for
        ' emailed. Keeping the right two characters gives "PE", " P", " E" or blanks.
        A = "  "
        If Val(IvAray0(AC).printStat0) = 1 Then A = A & "P"
        If Val(IvAray0(AC).sentEmail0) = 1 Then A = A & "E"
        PrintText(e, Strings.Right(A, 2), 212, T, True)
        TextLongprint(e, Trim(IvAray0(AC).name0) & "  " & Trim(IvAray0(AC).first0), 175, 235, T, 1, 10, 0)
        ' T is stepped back 10 after the name is printed; the remaining columns of the row use
        ' that position.
        T = T - 10
        ' Not Paid is invoice total minus part payment and is shown only for status N, H, L, B or
        ' J. For example, 150 with 40 paid shows 110 in currency format.
        If InStr("NHLBJ", IvAray0(AC).Stat0) > 0 Then
            PrintText(e, Format(Val(IvAray0(AC).invTotal0) - Val(IvAray0(AC).PartPaid0), "c") + " ", 484, T, False)
        End If
        PrintText(e, Trim(IvAray0(AC).job0), 487, T, True)
        PrintText(e, Trim(IvAray0(AC).ph0), 685, T, False)
        PrintText(e, Format(Val(IvAray0(AC).invTotal0), "c"), 764, T, False)
        If P = 0 Then
            T = T + 12
            ' crdate0 characters 7-8, 5-6 and 3-4 are rearranged, so an eight-character
            ' year-month-day value prints as day-month-two-digit-year.
            PrintText(e, _
            Mid(Trim(IvAray0(AC).crdate0), 7, 2) + "-" + _
            Mid(Trim(IvAray0(AC).crdate0), 5, 2) + "-" + _
            Mid(Trim(IvAray0(AC).crdate0), 3, 2) _
            , 161, T, True)
            B = Trim(IvAray0(AC).contact0)
            PrintText(e, B, 237, T, True)
            B = Trim(IvAray0(AC).order0)
            PrintText(e, B, 487, T, True)
            B = Trim(IvAray0(AC).MOB0)
            PrintText(e, B, 685, T, False)
            ' In two-line mode each record ends with a thin rule and 2 units of padding.
            T = T + 14
            PDrawWidth = 0.25
            PrintLine(e, 0, T, 765, T)
            T = T + 2
        Else
            ' Single-line mode only advances 13 and draws no separator.
            T = T + 13
        End If


    End Sub

End Class
