' Prints one invoice page onto the print event argument by setting the shared PFont and PForeColor
' fields before each PrintText, PrintLine or PrintRectangle call, because every helper draws with
' whatever values those fields hold. PrintSTDformData adds an optional letterhead and box outline,
' a centred heading, and the invoice body. It then prints either a continuation notice or the
' totals, payment status, loyalty, terms, notes and payment images. PrintcutformBoxs draws a fixed
' grid of boxes and rules with alternating line widths.
Imports Microsoft.VisualBasic.Compatibility
Imports Microsoft.VisualBasic.FileIO
Imports Point.PointModule

Partial Public Class listForm
    Inherits Form

    ''' <summary>
    ''' Coordinates are fixed page positions. Status codes held in IvTopRec0.Stat0 decide which
    ''' totals lines, notes and payment images appear.
    ''' </summary>
    Sub PrintSTDformData(ByVal e)
        Dim M As String = " "
        Dim i As Integer
        Dim t8 As String
        ' Val returns 0 for non-numeric setup text, so a setting other than 1 suppresses the
        ' letterhead and boxes unless exportboxs is 1.
        If Val(posCompSetup0.printLhead0) = 1 Or exportboxs = 1 Then PrintLetterhead(e)
        If Val(posCompSetup0.printBox0) = 1 Or exportboxs = 1 Then PrintSTDformBoxs(e)

        PFontName = "Times New Roman"
        PFontSize = 16
        PFontBold = True
        PFontItalic = False
        PFontUnderline = False
        PForeColor = System.Drawing.Color.Black
        ' InvoiceStatus receives M before the heading is printed. M is later reused as the label
        ' word in the " Total" lines and the loyalty sentence.
        InvoiceStatus(M)
        ' Centres the heading in a 250-wide band that starts at HEAD0(1).width0, for example a
        ' left edge of 100 and a text width of 150 give an x of 100 + 50 = 150.
        Dim fw As Integer = TextWidth(e, Rub)
        PrintText(e, Rub, Val(HEAD0(1).width0) + ((250 - fw) / 2), CInt(Val(HEAD0(1).height0)) + 5, True)
        ' The branch below relies on i after printinvoicebody: zero prints only the continuation
        ' notice and advances pageNum, and any other value prints the totals block.
        i = 810
        printinvoicebody(e, M, i)

        If i = 0 Then
            pageNum = pageNum + 1
            t8 = "TOTAL ON NEXT PAGE" : PrintText(e, t8, 470, 880, True)
        Else
            PFontSize = 12
            Dim j As Integer = 850
            t8 = "Ex-" & taxL & " Total" : PrintText(e, t8, 625, j, False)
            ' The ex-tax figure is derived as total minus tax, so a total of 115 with 15 tax
            ' prints 100. Rows step down by 26.
            t8 = Format(Val(IvTopRec0.invTotal0) - Val(IvTopRec0.invtaxtot0), "currency") : PrintText(e, t8, 768, j, False)
            j = j + 26
            t8 = taxL & " Total" : PrintText(e, t8, 625, j, False)
            t8 = Format(Val(IvTopRec0.invtaxtot0), "currency") : PrintText(e, t8, 768, j, False)
            j = j + 26
            t8 = "Total With " & taxL : PrintText(e, t8, 625, j, False)
            t8 = Format(Val(IvTopRec0.invTotal0), "currency") : PrintText(e, t8, 768, j, False)
            j = j + 26
            ' A nonzero part payment or paid status gets a paid line. Otherwise only an
            ' outstanding line is printed.
            If Val(IvTopRec0.PartPaid0) <> 0 Or IvTopRec0.Stat0 = "P" Then
                ' Paid status shows the whole invoice total as paid and a zero outstanding amount,
                ' ignoring PartPaid0.
                If IvTopRec0.Stat0 = "P" Then
                    t8 = "Paid Amount" : PrintText(e, t8, 625, j, False)
                    t8 = Format(Val(IvTopRec0.invTotal0), "currency") : PrintText(e, t8, 768, j, False)
                    j = j + 25 : t8 = "Outstanding Total " : PrintText(e, t8, 625, j, False)
                    t8 = Format(0, "currency") : PrintText(e, t8, 768, j, False)
                Else
                    t8 = "Paid Amount" : PrintText(e, t8, 625, j, False)
                    t8 = Format(Val(IvTopRec0.PartPaid0), "currency") : PrintText(e, t8, 768, j, False)
                    j = j + 25
                    ' When acttag is 1, a sentence is printed at the amount column with no figure.
                    ' When acttag is 0, a label and the balance are printed instead. Any other
                    ' acttag value prints neither.
                    If InStr("LHNJB", IvTopRec0.Stat0) > 0 Then
                        If acttag = 1 Then
                            t8 = "Part Paid Only Still has Outstanding Total " : PrintText(e, t8, 768, j, False)
                        End If
                        If acttag = 0 Then
                            t8 = "Outstanding Total " : PrintText(e, t8, 625, j, False)
                        End If
                    Else
                        If acttag = 0 Then
                            t8 = M & " Total " : PrintText(e, t8, 625, j, False)
                        End If
                    End If
                    If acttag = 0 Then
                        ' Outstanding equals total minus part paid, so 200 with 50 paid prints
                        ' 150.
                        t8 = Format(Val(IvTopRec0.invTotal0) - Val(IvTopRec0.PartPaid0), "currency") : PrintText(e, t8, 768, j, False)
                    End If
                End If
            Else
                ' With nothing paid, the row is still skipped before the outstanding line, leaving
                ' the paid row blank.
                j = j + 25
                If acttag = 1 Then
                    t8 = "Not Paid Still has Outstanding Total " : PrintText(e, t8, 768, j, False)
                End If
                If acttag = 0 Then
                    t8 = M & " Total " : PrintText(e, t8, 625, j, False)
                End If
                If acttag = 0 Then
                    t8 = Format(Val(IvTopRec0.invTotal0) - Val(IvTopRec0.PartPaid0), "currency") : PrintText(e, t8, 768, j, False)
                End If
            End If

            PFontSize = 10
            j = 860
            ' Loyalty text sits 31 units above the terms line. Unpaid invoices show the customer
            ' balance plus this invoice's points as separate numbers, not summed.
            If custrec0.pointYN0 = "1" Then
                PFontSize = 10 : PFontBold = True
                If IvTopRec0.Stat0 = "P" Then
                    t8 = "Your Available Loyalty Points = " & Trim(custrec0.pointBAL0) : PrintText(e, t8, 85, j - 31, True)
                Else
                    t8 = "Loyalty  Points Available = " & Trim(custrec0.pointBAL0) & " + " & Trim(IvTopRec0.pointBAL0) & " This " & M & " When Paid"
                    PrintText(e, t8, 24, j - 31, True)
                End If
                PFontBold = False
            End If
            ''''............................Payment terms            
            If InStr("NHLJ", IvTopRec0.Stat0) > 0 Then
                ' A term above 6 prints as a day count, for example 7 gives "7 DAYS". A term of 6
                ' or less prints DUE NOW.
                t8 = "PAYMENT TERMS" : PrintText(e, t8, 310, j, True)
                PFontBold = True
                If Val(IvTopRec0.term0) > 6 Then
                    t8 = Trim(IvTopRec0.term0) & " DAYS" : PrintText(e, t8, 340, j + 16, True)
                Else
                    t8 = "DUE NOW" : PrintText(e, t8, 335, j + 16, True)
                End If
                PFontBold = False
            End If
            j = 895
            ' The two general invoice notes wrap through TextLongprint at fixed rows 895 and 920.
            ' The status notes below share row 945.
            PFontSize = 10 : TextLongprint(e, posCompSetup0.invnote10, 425, 18, j, 2, 12, 0)
            j = 920
            PFontSize = 10 : TextLongprint(e, posCompSetup0.invnote20, 425, 18, j, 2, 12, 0)
            PFontBold = True
            j = 945 : PFontSize = 10

            If InStr("NHLJ", IvTopRec0.Stat0) > 0 Then
                ' The due date is a rough day count using 360-day years and 30-day months plus the
                ' term. For example, year 24, month 3, day 10 and term 14 give 8640 + 90 + 14 + 10
                ' + 1 = 8755. An "M" flag adds 31 in place of the day.
                Dim Duedate As Double = Val(IvTopRec0.IYear0) * 360 + Val(IvTopRec0.IMonth0) * 30 + Val(IvTopRec0.term0)
                If IvTopRec0.md0 = "M" Then
                    Duedate = Duedate + 30 + 1
                Else
                    Duedate = Duedate + Val(IvTopRec0.IDay0) + 1
                End If
                ' When the due date is reached, only the L and H notes print and the N note is
                ' dropped. J prints no note in either branch.
                If todaynumber >= Duedate Then
                    If IvTopRec0.Stat0 = "L" Then TextLongprint(e, posCompSetup0.LaybuyNote0, 425, 18, j, 2, 12, 0)
                    If IvTopRec0.Stat0 = "H" Then TextLongprint(e, posCompSetup0.HireNote0, 425, 18, j, 2, 12, 0)
                Else
                    If IvTopRec0.Stat0 = "L" Then TextLongprint(e, posCompSetup0.LaybuyNote0, 425, 18, j, 2, 12, 0)
                    If IvTopRec0.Stat0 = "N" Then TextLongprint(e, posCompSetup0.notPaidNote0, 425, 18, j, 2, 12, 0)
                    If IvTopRec0.Stat0 = "H" Then TextLongprint(e, posCompSetup0.HireNote0, 425, 18, j, 2, 12, 0)
                End If
            End If
            If IvTopRec0.Stat0 = "P" Then TextLongprint(e, posCompSetup0.paidNote0, 425, 18, j, 2, 12, 0)
            If IvTopRec0.Stat0 = "B" Then TextLongprint(e, "Please Wait For Invoice Before Payment", 425, 18, j, 2, 12, 0)
            PFontBold = False
            ' Each of HEAD0(13) to HEAD0(16) set to "1" enables one payment image with its text,
            ' arranged in two columns at x 30 and 420 and two rows at y 985 and 1035.
            If InStr("NHLJS", IvTopRec0.Stat0) > 0 Then
                If Trim(HEAD0(13).boldtype0) = "1" Then
                    PrintImage(e, payImage1, 30, 985, 50, 40) : PrintPaymenttext(e, 9, 30, 985)
                End If
                If Trim(HEAD0(14).boldtype0) = "1" Then
                    PrintImage(e, payImage2, 30, 1035, 50, 40) : PrintPaymenttext(e, 10, 30, 1035)
                End If
                If Trim(HEAD0(15).boldtype0) = "1" Then
                    PrintImage(e, payImage3, 420, 985, 50, 40) : PrintPaymenttext(e, 11, 420, 985)
                End If
                If Trim(HEAD0(16).boldtype0) = "1" Then
                    PrintImage(e, payImage4, 420, 1035, 50, 40) : PrintPaymenttext(e, 12, 420, 1035)
                End If
            End If
            ' Resetting the shared font fields and pageNum leaves later print calls starting from
            ' plain 10-point Times New Roman on page zero.
            PFontSize = 10
            PFontName = "Times New Roman"
            PFontBold = False : PFontItalic = False : pageNum = 0
        End If
    End Sub

    Sub PrintcutformBoxs(ByVal e)
        ' The blue setting recolours every line and rectangle drawn below. Both exit paths restore
        ' black.
        If Val(posCompSetup0.blueBox0) = 1 Then PForeColor = System.Drawing.Color.RoyalBlue
        ' Outer boxes use width 0.8 and inner dividing rules use 0.4, so PDrawWidth is switched
        ' before each group.
        PDrawWidth = 0.8F
        PrintRectangle(e, Val(HEAD0(1).width0), Val(HEAD0(1).height0), 255, 34, 0, 5) ' HI Header Rect        
        PrintRectangle(e, 15, 225, 455, 100, 0, 5) 'HI Compname Rect
        PrintRectangle(e, 485, 200, 285, 150, 0, 0) 'Hi Invdet Rect
        PDrawWidth = 0.4F
        ' Horizontal rules every 25 units from 225 to 325, with the vertical divider at 630, split
        ' the 200 to 350 details box into six rows of two cells.
        PrintLine(e, 485, 225, 770, 225)
        PrintLine(e, 485, 250, 770, 250)
        PrintLine(e, 485, 275, 770, 275)
        PrintLine(e, 485, 300, 770, 300)
        PrintLine(e, 485, 325, 770, 325)
        PrintLine(e, 630, 200, 630, 350)
        PDrawWidth = 0.8F
        PrintRectangle(e, 15, 367, 755, 353, 0, 0) ' Body Rect
        PDrawWidth = 0.4F
        ' Vertical rules at 75, 550, 630 and 675 divide the body box into five columns between y
        ' 380 and 720.
        PrintLine(e, 75, 380, 75, 720)
        PrintLine(e, 550, 380, 550, 720)
        PrintLine(e, 630, 380, 630, 720)
        PrintLine(e, 675, 380, 675, 720)
        PDrawWidth = 0.8F
        PrintRectangle(e, 460, 720, 310, 40, 0, 0) ' _right
        PrintLine(e, 630, 720, 630, 760)
        PDrawWidth = 0.8F
        PrintRectangle(e, 20, 357, 742, 21, 0, 4) ' HI body
        PDrawWidth = 0.4F
        PrintdotLine(e, 15, 765, 800, 765)
        PDrawWidth = 0.8F
        PrintRectangle(e, 15, 770, 430, 110, 0, 5)
        PDrawWidth = 0.4F
        PrintLine(e, 15, 810, 445, 810)
        PrintLine(e, 158, 770, 158, 810)
        PrintLine(e, 301, 770, 301, 810)
        PDrawWidth = 0.8F
        PrintRectangle(e, 460, 770, 310, 110, 0, 0) ' _right
        PDrawWidth = 0.4F
        PrintLine(e, 460, 855, 770, 855)
        PrintLine(e, 630, 770, 630, 880)
        PDrawWidth = 0.8F
        PrintRectangle(e, 15, 995, 430, 90, 0, 5)
        PrintRectangle(e, 460, 995, 310, 90, 0, 0)
        PDrawWidth = 0.5F
        PFontSize = 5
        Dim M As String = "Copyright (2007) Sample Vendor 0000000000" : PrintText(e, M, 0, 1095, True)
        ' Any error raised while printing the two markers jumps to L0, which reprints them in
        ' Times New Roman at the same positions.
        On Error GoTo L0 ' right arrow Not operating with Vista
        PFontSize = 12
        PFontName = "Wingdings"
        M = "#" : PrintText(e, M, -4, 753, True)
        PFontSize = 10
        PFontName = "Times New Roman"
        M = ">" : PrintText(e, M, -4, 370, True)
        PForeColor = System.Drawing.Color.Black
        Exit Sub
' The font name is reset here because the error may occur after Wingdings has already been
' selected.
L0:     PFontName = "Times New Roman"
        M = "4" : PrintText(e, M, -4, 753, True)
        M = "ò" : PrintText(e, M, -4, 370, True)
        PForeColor = System.Drawing.Color.Black
    End Sub

End Class
