' Lays out and prints the two invoice page formats, small and long, through a shared set of print
' helpers and module-level font and colour state, and also handles a few mouse and keyboard events
' on the list form. Each form's data routine optionally draws the letterhead and its box grid,
' prints a centred heading, then hands the item rows to printinvoicebody. The routine then either
' marks a continued page or prints the totals, payment details and notes. Settings such as
' PFontSize, PFontBold and PForeColor persist between calls, so each step sets the ones it relies
' on before printing.
Partial Public Class listForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Prints one page of the small form, with the totals block starting at height 705. When
    ''' printinvoicebody leaves ck at zero, it only advances pageNum and prints a carry-over line.
    ''' Otherwise it prints the totals, loyalty points, terms, notes, payment images and the
    ''' conditions box, then resets pageNum.
    ''' </summary>
    Sub PrintsmallformData(ByVal e)
        Dim da As String = " "
        Dim RT As Integer
        ' Or evaluates both sides, and exportboxs = 1 forces the letterhead and the boxes whatever
        ' the setup flags say.
        If Val(posCompSetup0.printLhead0) = 1 Or exportboxs = 1 Then
            PrintLetterhead(e)
        End If
        If Val(posCompSetup0.printBox0) = 1 Or exportboxs = 1 Then
            PrintsmallformBoxs(e)
        End If
        ' Heading style is set after the optional letterhead and box drawing, because those calls
        ' change the shared font and colour state.
        PFontName = "Times New Roman"
        PFontSize = 16
        PFontBold = True
        PFontItalic = False
        PFontUnderline = False
        PForeColor = Color.Black
        ' Rub is measured and printed straight after this call, so the heading text is whatever
        ' InvoiceStatus leaves in Rub. The da it fills is reused later in the total labels.
        InvoiceStatus(da)
        RT = TextWidth(e, Rub)

        ' Centres the heading inside the 250-wide area that starts at HEAD0(1). For example, with
        ' width0 = 500 and a text width of 100, x = 500 + (250 - 100) / 2 = 575.
        PrintText(e, Rub, Val(HEAD0(1).width0) + (250 - RT) / 2, CInt(Val(HEAD0(1).height0)) + 5, True)
        ' ck starts at the lowest row height for this form. A value of zero after printinvoicebody
        ' means the rows did not all fit on this page.
        Dim ck As Integer = 660
        printinvoicebody(e, da, ck)
        If ck = 0 Then
            pageNum = pageNum + 1
        Else
            PFontSize = 12
            Dim Hp As Integer = 705
            Dim WT As String = "Ex-" & taxL & " Total"
            PrintText(e, WT, 625, Hp, False)
            ' The ex-tax figure is derived as invoice total minus tax total. For example, 115 - 15
            ' prints as 100 in the local currency format.
            WT = Format(Val(IvTopRec0.invTotal0) - Val(IvTopRec0.invtaxtot0), "currency")
            PrintText(e, WT, 768, Hp, False)
            Hp = Hp + 19
            WT = taxL & " Total"
            PrintText(e, WT, 625, Hp, False)
            WT = Format(Val(IvTopRec0.invtaxtot0), "currency")
            PrintText(e, WT, 768, Hp, False)
            Hp = Hp + 19
            WT = "Total With " & taxL
            PrintText(e, WT, 625, Hp, False)
            WT = Format(Val(IvTopRec0.invTotal0), "currency")
            PrintText(e, WT, 768, Hp, False)
            Hp = Hp + 19
            ' A paid status prints the full total as paid and zero outstanding. Any other status
            ' with a nonzero part payment prints the part-paid amount and the remainder.
            If Val(IvTopRec0.PartPaid0) <> 0 Or IvTopRec0.Stat0 = "P" Then
                If IvTopRec0.Stat0 = "P" Then
                    WT = "Paid Amount"
                    PrintText(e, WT, 625, Hp, False)
                    WT = Format(Val(IvTopRec0.invTotal0), "currency")
                    PrintText(e, WT, 768, Hp, False)
                    ' The larger step of 27 leaves a gap between the three tax lines and the paid
                    ' and outstanding lines.
                    Hp = Hp + 27
                    WT = "Outstanding Total "
                    PrintText(e, WT, 625, Hp, False)
                    WT = Format(0, "currency")
                    PrintText(e, WT, 768, Hp, False)
                Else
                    WT = "Paid Amount"
                    PrintText(e, WT, 625, Hp, False)
                    WT = Format(Val(IvTopRec0.PartPaid0), "currency")
                    PrintText(e, WT, 768, Hp, False)
                    Hp = Hp + 27
                    ' When acttag is 1, only a wording note is printed in the amount column and no
                    ' outstanding figure appears. The value 0 is the only case that prints the
                    ' amount.
                    If acttag = 1 Then
                        WT = "Part Paid Only Still has Outstanding Total "
                        PrintText(e, WT, 768, Hp, False)
                    End If
                    If acttag = 0 Then
                        ' Statuses found in "LHNJB" get the fixed "Outstanding Total" label. Any
                        ' other status builds the label from da.
                        If InStr("LHNJB", IvTopRec0.Stat0) > 0 Then
                            WT = "Outstanding Total "
                            PrintText(e, WT, 625, Hp, False)
                        Else
                            WT = da & " Total "
                            PrintText(e, WT, 625, Hp, False)
                        End If
                        ' For example, a total of 200 with 50 part paid prints 150.
                        WT = Format(Val(IvTopRec0.invTotal0) - Val(IvTopRec0.PartPaid0), "currency")
                        PrintText(e, WT, 768, Hp, False)
                    End If
                End If
            Else
                ' With nothing paid, the outstanding amount equals invTotal0 minus PartPaid0,
                ' which is zero here, so the full total is shown.
                Hp = Hp + 27
                If acttag = 1 Then
                    WT = "Not Paid Still has Outstanding Total "
                    PrintText(e, WT, 768, Hp, False)
                End If
                If acttag = 0 Then
                    WT = da & " Total "
                    PrintText(e, WT, 625, Hp, False)
                    WT = Format(Val(IvTopRec0.invTotal0) - Val(IvTopRec0.PartPaid0), "currency")
                    PrintText(e, WT, 768, Hp, False)
                End If
            End If
            ' Hp goes back to 705 so the points, terms and notes print to the left of the totals
            ' column, at the same heights.
            PFontSize = 10
            Hp = 705
            If custrec0.pointYN0 = "1" Then
                PFontSize = 10
                PFontBold = True
                If IvTopRec0.Stat0 = "P" Then
                    WT = "Your Available Loyalty Points = " & Trim(custrec0.pointBAL0)
                    PrintText(e, WT, 85, Hp - 21, True)
                Else
                    ' The two balances are joined as text, not added. A balance of 40 and 5 for
                    ' this invoice prints "40 + 5".
                    WT = "Loyalty  Points Available = " & Trim(custrec0.pointBAL0) & " + " & Trim(IvTopRec0.pointBAL0) & " This " & da & " When Paid"
                    PrintText(e, WT, 24, Hp - 21, True)
                End If
                PFontBold = False
            End If

            ' Payment terms appear only for statuses in "NHLJ". A term above 6 prints as a day
            ' count, so 7 gives "7 DAYS" while 6 or less gives "DUE NOW".
            If InStr("NHLJ", IvTopRec0.Stat0) > 0 Then
                WT = "PAYMENT TERMS"
                PrintText(e, WT, 320, Hp, True)
                PFontBold = True
                If Val(IvTopRec0.term0) > 6 Then
                    WT = Trim(IvTopRec0.term0) & " DAYS"
                    PrintText(e, WT, 350, Hp + 16, True)
                Else
                    WT = "DUE NOW"
                    PrintText(e, WT, 345, Hp + 16, True)
                End If
                PFontBold = False
            End If

            Hp = 741
            PFontSize = 10
            ' Each of the two invoice notes is wrapped by TextLongprint into a fixed 425-wide area
            ' at x 18, at heights 741 and 766.
            TextLongprint(e, posCompSetup0.invnote10, 425, 18, Hp, 2, 12, 0)
            Hp = 766
            PFontSize = 10
            TextLongprint(e, posCompSetup0.invnote20, 425, 18, Hp, 2, 12, 0)

            PFontBold = True
            Hp = 792
            PFontSize = 10
            If InStr("NHLJ", IvTopRec0.Stat0) > 0 Then
                ' Builds a day count using 360-day years and 30-day months, plus the term. The
                ' count is only meaningful against todaynumber if todaynumber uses the same scale.
                ' For example, year 10, month 2, term 7 and day 5 give 3600 + 60 + 7 + 5 + 1 =
                ' 3673. When md0 is "M", a fixed 31 is added in place of the day.
                Dim tday As Double = Val(IvTopRec0.IYear0) * 360 + Val(IvTopRec0.IMonth0) * 30 + Val(IvTopRec0.term0)
                If IvTopRec0.md0 = "M" Then
                    tday = tday + 31
                Else
                    tday = tday + Val(IvTopRec0.IDay0) + 1
                End If
                ' Once the due count is reached, statuses L and H still print their notes, but N
                ' no longer prints notPaidNote0.
                If todaynumber >= tday Then
                    If IvTopRec0.Stat0 = "L" Then
                        PrintText(e, posCompSetup0.LaybuyNote0, 18, Hp, True)
                    End If
                    If IvTopRec0.Stat0 = "H" Then
                        PrintText(e, posCompSetup0.HireNote0, 18, Hp, True)
                    End If
                Else
                    If IvTopRec0.Stat0 = "L" Then
                        PrintText(e, posCompSetup0.LaybuyNote0, 18, Hp, True)
                    End If
                    If IvTopRec0.Stat0 = "N" Then
                        PrintText(e, posCompSetup0.notPaidNote0, 18, Hp, True)
                    End If
                    If IvTopRec0.Stat0 = "H" Then
                        PrintText(e, posCompSetup0.HireNote0, 18, Hp, True)
                    End If
                End If
            End If
            ' Paid status is checked separately because "P" is not in "NHLJ". The paid note shares
            ' the same line at height 792.
            If IvTopRec0.Stat0 = "P" Then
                PrintText(e, posCompSetup0.paidNote0, 18, Hp, True)
            End If
            PFontBold = False

            ' Up to four payment images are placed in a two-by-two grid, at x 30 and 420 and 50
            ' apart vertically. HEAD0 entries 13 to 16 switch each one on, and each is paired with
            ' PrintPaymenttext index 9 to 12.
            If InStr("NHLJS", IvTopRec0.Stat0) > 0 Then
                Hp = 820
                If Trim(HEAD0(13).boldtype0) = "1" Then
                    PrintImage(e, payImage1, 30, Hp, 50, 40)
                    PrintPaymenttext(e, 9, 30, Hp)
                End If
                If Trim(HEAD0(14).boldtype0) = "1" Then
                    PrintImage(e, payImage2, 30, Hp + 50, 50, 40)
                    PrintPaymenttext(e, 10, 30, Hp + 50)
                End If
                If Trim(HEAD0(15).boldtype0) = "1" Then
                    PrintImage(e, payImage3, 420, Hp, 50, 40)
                    PrintPaymenttext(e, 11, 420, Hp)
                End If
                If Trim(HEAD0(16).boldtype0) = "1" Then
                    PrintImage(e, payImage4, 420, Hp + 50, 50, 40)
                    PrintPaymenttext(e, 12, 420, Hp + 50)
                End If
            End If
            Hp = 925
            ' The conditions box is drawn only when condPrn0 is 1. The optional blue applies to
            ' the rectangle, and the colour is reset to black before the text is printed.
            If Val(posCompSetup0.condPrn0) = 1 Then
                If Val(posCompSetup0.blueBox0) = 1 Then
                    PForeColor = Color.RoyalBlue
                End If
                PDrawWidth = 0.8
                PrintRectangle(e, 15, Hp - 5, 755, 172, 0, 0)
                PFontName = "times new roman"
                PFontUnderline = False
                PForeColor = Color.Black
                PFontItalic = False
                PFontSize = 12
                PFontBold = True
                ' The title is measured with two trailing spaces but printed without them, so its
                ' centring around x 390 is offset slightly to the left.
                WT = Trim(posCompSetup0.condition0) & "  "
                RT = TextWidth(e, WT)
                WT = Trim(posCompSetup0.condition0)
                PrintText(e, WT, 390 - (RT / 2), Hp - 3, True)
                PFontSize = 8
                PFontBold = False
                Hp = Hp + 18
                ' This load overwrites Rub, which held the heading text, with the conditions file.
                ' Courier New gives fixed-width wrapping across the 735-wide area.
                loadfiletext("poscondition.fil", Rub, 0)
                PFontName = "Courier New"
                TextLongprint(e, Rub, 735, 30, Hp, 12, 12, 0)
            End If
            ' pageNum is reset so the next invoice starts its page count from zero. Exit Sub skips
            ' the carry-over line below.
            pageNum = 0
            Exit Sub
        End If
        ' This line is reached only on the overflow path, where ck was zero.
        Dim wte As String
        wte = "TOTAL ON NEXT PAGE"
        PrintText(e, wte, 470, 790, True)
    End Sub

    ''' <summary>
    ''' Draws the long-form grid: the heading box at HEAD0(1), address and detail boxes, the item
    ''' area with column lines, and the totals block. Line weight alternates between 0.8 for
    ''' outlines and 0.4 or 0.5 for inner rules.
    ''' </summary>
    Sub PrintlongformBoxs(ByVal e)
        If Val(posCompSetup0.blueBox0) = 1 Then
            PForeColor = Color.RoyalBlue
        End If
        PDrawWidth = 0.8
        PrintRectangle(e, Val(HEAD0(1).width0), Val(HEAD0(1).height0), 255, 34, 0, 5)

        PrintRectangle(e, 15, 225, 455, 100, 0, 5)
        PrintRectangle(e, 485, 200, 285, 150, 0, 0)

        PDrawWidth = 0.4

        ' Five horizontal rules at 25 steps and a vertical rule at x 630 split the 485 to 770 box
        ' into a two-column table.
        PrintLine(e, 485, 225, 770, 225)
        PrintLine(e, 485, 250, 770, 250)
        PrintLine(e, 485, 275, 770, 275)
        PrintLine(e, 485, 300, 770, 300)
        PrintLine(e, 485, 325, 770, 325)
        PrintLine(e, 630, 200, 630, 350)

        PDrawWidth = 0.8
        PrintRectangle(e, 15, 367, 755, 633, 0, 0)
        PDrawWidth = 0.4
        ' The column rules start at 380, below the header bar drawn at 357, and run down to 1000,
        ' where the totals box begins.
        PrintLine(e, 75, 380, 75, 1000)
        PrintLine(e, 550, 380, 550, 1000)
        PrintLine(e, 630, 380, 630, 1000)
        PrintLine(e, 675, 380, 675, 1000)
        PDrawWidth = 0.8
        PrintRectangle(e, 15, 1000, 755, 110, 0, 0)
        PrintLine(e, 460, 1000, 460, 1110)
        PDrawWidth = 0.4
        PrintLine(e, 15, 1040, 460, 1040)
        PrintLine(e, 163, 1000, 163, 1040)
        PrintLine(e, 311, 1000, 311, 1040)
        PrintLine(e, 460, 1085, 770, 1085)

        PrintLine(e, 630, 1000, 630, 1110)

        PDrawWidth = 0.8
        ' The header bar is drawn after the item box, so it sits over that box's top edge.
        PrintRectangle(e, 20, 357, 742, 21, 0, 4)
        PDrawWidth = 0.5
        ' The small footer text is printed at 1110, along the bottom of the totals box.
        PFontSize = 5
        Dim wtt As String = "Copyright (2007) GarroNex Software 0800000000"
        PrintText(e, wtt, 15, 1110, True)
        PFontSize = 10
        wtt = ">"
        ' Small ">" markers are printed just off the left edge at heights 370 and 780.
        PrintText(e, wtt, -4, 370, True)
        wtt = ">"
        PrintText(e, wtt, -4, 780, True)

        ' Font and colour are reset because the blue setting may still be active, and the caller
        ' prints the heading next.
        PFontName = "Times New Roman"
        PForeColor = Color.Black

    End Sub

    ''' <summary>
    ''' Same flow as PrintsmallformData, but the row limit is 960 and the totals block is lower, at
    ''' 1005. It has no payment images or conditions box, and it adds a message for status "B".
    ''' </summary>
    Sub PrintlongformData(ByVal e)
        Dim da As String = " "
        Dim RT As Integer
        If Val(posCompSetup0.printLhead0) = 1 Or exportboxs = 1 Then
            PrintLetterhead(e)
        End If
        If Val(posCompSetup0.printBox0) = 1 Or exportboxs = 1 Then
            PrintlongformBoxs(e)
        End If
        PFontName = "Times New Roman"
        PFontSize = 16
        PFontBold = True
        PFontItalic = False
        PFontUnderline = False
        PForeColor = Color.Black
        InvoiceStatus(da)
        RT = TextWidth(e, Rub)

        PrintText(e, Rub, Val(HEAD0(1).width0) + (250 - RT) / 2, CInt(Val(HEAD0(1).height0)) + 5, True)
        Dim ck As Integer = 960
        printinvoicebody(e, da, ck)
        If ck = 0 Then
            pageNum = pageNum + 1
        Else
            PFontSize = 12
            Dim Hp As Integer = 1005
            Dim WT As String = "Ex-" & taxL & " Total"
            PrintText(e, WT, 625, Hp, False)
            WT = Format(Val(IvTopRec0.invTotal0) - Val(IvTopRec0.invtaxtot0), "currency")
            PrintText(e, WT, 768, Hp, False)
            Hp = Hp + 19
            WT = taxL & " Total"
            PrintText(e, WT, 625, Hp, False)
            WT = Format(Val(IvTopRec0.invtaxtot0), "currency")
            PrintText(e, WT, 768, Hp, False)
            Hp = Hp + 19
            WT = "Total With " & taxL
            PrintText(e, WT, 625, Hp, False)
            WT = Format(Val(IvTopRec0.invTotal0), "currency")
            PrintText(e, WT, 768, Hp, False)
            Hp = Hp + 19
            If Val(IvTopRec0.PartPaid0) <> 0 Or IvTopRec0.Stat0 = "P" Then
                If IvTopRec0.Stat0 = "P" Then
                    WT = "Paid Amount"
                    PrintText(e, WT, 625, Hp, False)
                    WT = Format(Val(IvTopRec0.invTotal0), "currency")
                    PrintText(e, WT, 768, Hp, False)
                    Hp = Hp + 27
                    WT = "Outstanding Total "
                    PrintText(e, WT, 625, Hp, False)
                    WT = Format(0, "currency")
                    PrintText(e, WT, 768, Hp, False)
                Else
                    WT = "Paid Amount"
                    PrintText(e, WT, 625, Hp, False)
                    WT = Format(Val(IvTopRec0.PartPaid0), "currency")
                    PrintText(e, WT, 768, Hp, False)
                    Hp = Hp + 27
                    If acttag = 1 Then
                        WT = "Part Paid Only Still has Outstanding Total "
                        PrintText(e, WT, 768, Hp, False)
                    End If
                    If acttag = 0 Then
                        If InStr("LHNJB", IvTopRec0.Stat0) > 0 Then
                            WT = "Outstanding Total "
                            PrintText(e, WT, 625, Hp, False)
                        Else
                            WT = da & " Total "
                            PrintText(e, WT, 625, Hp, False)
                        End If
                        WT = Format(Val(IvTopRec0.invTotal0) - Val(IvTopRec0.PartPaid0), "currency")
                        PrintText(e, WT, 768, Hp, False)
                    End If
                End If
            Else
                Hp = Hp + 27
                If acttag = 1 Then
                    WT = "Not Paid Still has Outstanding Total "
                    PrintText(e, WT, 768, Hp, False)
                End If
                If acttag = 0 Then
                    WT = da & " Total "
                    PrintText(e, WT, 625, Hp, False)
                    WT = Format(Val(IvTopRec0.invTotal0) - Val(IvTopRec0.PartPaid0), "currency")
                    PrintText(e, WT, 768, Hp, False)
                End If
            End If
            PFontSize = 10
            Hp = 1005
            If custrec0.pointYN0 = "1" Then
                PFontSize = 10
                PFontBold = True
                If IvTopRec0.Stat0 = "P" Then
                    WT = "Your Available Loyalty Points = " & Trim(custrec0.pointBAL0)
                    PrintText(e, WT, 85, Hp - 21, True)
                Else
                    WT = "Loyalty  Points Available = " & Trim(custrec0.pointBAL0) & " + " & Trim(IvTopRec0.pointBAL0) & " This " & da & " When Paid"
                    PrintText(e, WT, 24, Hp - 21, True)
                End If
                PFontBold = False
            End If

            If InStr("NHLJ", IvTopRec0.Stat0) > 0 Then
                WT = "PAYMENT TERMS"
                PrintText(e, WT, 320, Hp, True)
                PFontBold = True
                If Val(IvTopRec0.term0) > 6 Then
                    WT = Trim(IvTopRec0.term0) & " DAYS"
                    PrintText(e, WT, 350, Hp + 16, True)
                Else
                    WT = "DUE NOW"
                    PrintText(e, WT, 345, Hp + 16, True)
                End If
                PFontBold = False
            End If

            Hp = 1041
            PFontSize = 10
            TextLongprint(e, posCompSetup0.invnote10, 425, 18, Hp, 2, 12, 0)
            Hp = 1066
            PFontSize = 10
            TextLongprint(e, posCompSetup0.invnote20, 425, 18, Hp, 2, 12, 0)

            PFontBold = True
            Hp = 1092
            ' The due-date test matches the small form: once the due count is reached, status N
            ' stops printing its note.
            PFontSize = 10
            If InStr("NHLJ", IvTopRec0.Stat0) > 0 Then
                Dim tday As Double = Val(IvTopRec0.IYear0) * 360 + Val(IvTopRec0.IMonth0) * 30 + Val(IvTopRec0.term0)
                If IvTopRec0.md0 = "M" Then
                    tday = tday + 31
                Else
                    tday = tday + Val(IvTopRec0.IDay0) + 1
                End If
                If todaynumber >= tday Then
                    If IvTopRec0.Stat0 = "L" Then
                        PrintText(e, posCompSetup0.LaybuyNote0, 18, Hp, True)
                    End If
                    If IvTopRec0.Stat0 = "H" Then
                        PrintText(e, posCompSetup0.HireNote0, 18, Hp, True)
                    End If
                Else
                    If IvTopRec0.Stat0 = "L" Then
                        PrintText(e, posCompSetup0.LaybuyNote0, 18, Hp, True)
                    End If
                    If IvTopRec0.Stat0 = "N" Then
                        PrintText(e, posCompSetup0.notPaidNote0, 18, Hp, True)
                    End If
                    If IvTopRec0.Stat0 = "H" Then
                        PrintText(e, posCompSetup0.HireNote0, 18, Hp, True)
                    End If
                End If
            End If
            If IvTopRec0.Stat0 = "P" Then
                PrintText(e, posCompSetup0.paidNote0, 18, Hp, True)
            End If
            ' Status B is outside "NHLJ", so it gets only this message on the notes line.
            If IvTopRec0.Stat0 = "B" Then
                WT = "Please Wait For Invoice Before Payment"
                PrintText(e, WT, 18, Hp, True)
            End If
            PFontBold = False
            pageNum = 0
            Exit Sub
        End If
        Dim wte As String
        wte = "TOTAL ON NEXT PAGE"
        PrintText(e, wte, 470, 1090, True)
    End Sub

    ''' <summary>
    ''' A right click opens the selected entry only while listPanel is enabled. Every click, left or
    ''' right, re-enables Timer1.
    ''' </summary>
    Private Sub Listall_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Listall.MouseClick
        If e.Button = MouseButtons.Right Then
            If listPanel.Enabled Then
                showbut_Click(" ", e)
            End If
        End If
        Timer1.Enabled = True
    End Sub

    Private Sub helpBut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles helpBut.Click
        loadhelp("poslist.htm")
    End Sub

    ''' <summary>
    ''' When the new-list setup panel is visible, Escape closes that panel instead of leaving the
    ''' form. SuppressKeyPress stops the key from also reaching the focused control.
    ''' </summary>
    Private Sub listForm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyData = Keys.Escape And newIvListPanel.Visible Then
            ExitListSetupBut_Click(0, e)
            e.SuppressKeyPress = True
        Else
            If e.KeyData = Keys.Escape Then
                texitbut_Click(0, e)
                e.SuppressKeyPress = True
            End If
            If e.KeyData = Keys.F1 Then
                helpBut_Click(0, e)
                e.SuppressKeyPress = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' rf becomes 1 when the pointer leaves the list and 0 when it enters the totals panel or top
    ''' label.
    ''' </summary>
    Private Sub Listall_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Listall.MouseLeave
        rf = 1
    End Sub

    Private Sub totalPanel_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles totalPanel.MouseEnter
        rf = 0
    End Sub

    Private Sub toplabel_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles toplabel.MouseEnter
        rf = 0
    End Sub

End Class
