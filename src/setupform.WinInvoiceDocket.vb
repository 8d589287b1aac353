' Draws a narrow receipt-style invoice docket onto one print page from top to bottom. A single
' running vertical position, Imagheight, is moved down by each step, so any block added or removed
' shifts everything below it. The docket prints, in order, a scaled logo, centred header lines,
' the status and invoice number, the customer address, dates and references, column headings, one
' row per item, totals and payment state, then notes and trailing space. All content comes from
' shared records set elsewhere (IvTopRec0, ivlist0, custrec0, posCompSetup0, HEAD0, User0) and
' flags such as acttag and changeamount. Font and pen settings in PFontName, PFontSize, PFontBold,
' PFontItalic, PFontUnderline and PDrawWidth are assigned before the print helpers that follow,
' and Rub is reused as scratch text throughout.
Partial Public Class setupform
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    '**************** invoice printing 
    Sub winInvoicePrint(ByVal e)
        Dim Y As Integer, Imagheight As Integer
        Dim stat As String
        stat = " "
        Dim ratio As Double
        Imagheight = 0
        ' Width-over-height of the stored logo size, used to keep the logo's proportions; for
        ' example 400 by 200 gives 2, so a FULL logo is drawn 280 wide and 140 high.
        ratio = Val(Trim(HEAD0(17).width0)) / Val(Trim(HEAD0(17).height0))
        ' Each size option pairs a width with an x offset that puts the logo's centre near x 140
        ' on the 280-wide docket (48+93, 70+70, 90+52, 105+35). When the setting matches no
        ' option, no logo is drawn and the text starts at the top.
        If Trim(posCompSetup0.IDPictSize0) = "FULL" Then
            Imagheight = 280 / ratio
            listForm.PrintImage(e, LogoImage, 1, 1, 280, Imagheight)
        End If
        If Trim(posCompSetup0.IDPictSize0) = "2/3" Then
            Imagheight = 186 / ratio
            listForm.PrintImage(e, LogoImage, 48, 1, 186, Imagheight)
        End If
        If Trim(posCompSetup0.IDPictSize0) = "1/2" Then
            Imagheight = 140 / ratio
            listForm.PrintImage(e, LogoImage, 70, 1, 140, Imagheight)
        End If
        If Trim(posCompSetup0.IDPictSize0) = "1/3" Then
            Imagheight = 105 / ratio
            listForm.PrintImage(e, LogoImage, 90, 1, 105, Imagheight)
        End If
        If Trim(posCompSetup0.IDPictSize0) = "1/4" Then
            Imagheight = 70 / ratio
            listForm.PrintImage(e, LogoImage, 105, 1, 70, Imagheight)
        End If
        ' A 10-unit gap between the logo and the first header line.
        Imagheight = Imagheight + 10
        PFontName = Trim(HEAD0(1).fontname0)
        PFontSize = 14
        PFontBold = True
        PFontItalic = Val(Trim(HEAD0(1).ittype0)) = 1
        PFontUnderline = Val(Trim(HEAD0(1).underline0)) = 1
        ' HEAD0(1) is the title in 14 pt bold; HEAD0(2) to HEAD0(5) follow in 10 pt, and blank
        ' ones are skipped without using any space.
        centrePrint(e, Trim(HEAD0(1).textdata0), 1, Imagheight, 284, 10)
        Imagheight = Imagheight + 22
        For Y = 2 To 5
            PFontName = Trim(HEAD0(Y).fontname0)
            PFontSize = 10
            PFontBold = False
            PFontItalic = Val(Trim(HEAD0(Y).ittype0)) = 1
            PFontUnderline = Val(Trim(HEAD0(Y).underline0)) = 1
            If Trim(HEAD0(Y).textdata0) <> "" Then
                centrePrint(e, Trim(HEAD0(Y).textdata0), 1, Imagheight, 284, 9)
                Imagheight = Imagheight + 14
            End If
        Next Y
        Imagheight = Imagheight + 6
        PFontBold = True
        PFontName = "Arial"
        PDrawWidth = 1.5
        PrintLine(e, 10, Imagheight, 280, Imagheight)
        PFontSize = 12
        Imagheight = Imagheight + 5
        ' Rub is appended to right after this call, so whatever Rub holds at this point becomes
        ' the start of the status line, followed by the invoice prefix and record number.
        listForm.InvoiceStatus(stat)
        Rub = Rub + " " + IvTopRec0.IPre0 + Trim(IvTopRec0.recordnum0)
        centrePrint(e, Rub, 1, Imagheight, 284, 9)
        Imagheight = Imagheight + 23
        PrintLine(e, 10, Imagheight, 280, Imagheight)
        PFontSize = 10
        PFontBold = False
        Imagheight = Imagheight + 10
        ' The first name goes before the surname only when it is present.
        If Trim(IvTopRec0.first0) = "" Then
            PrintText(e, Trim(IvTopRec0.name0), 10, Imagheight, True)

        Else
            PrintText(e, Trim(IvTopRec0.first0) + "  " + Trim(IvTopRec0.name0), 10, Imagheight, True)
        End If
        ' An add2tag0 value of zero selects the main address; any other value selects the
        ' D-prefixed delivery address. The city and postcode line is printed even when it is
        ' blank.
        If Val(IvTopRec0.add2tag0) = 0 Then
            If Trim(IvTopRec0.add0) <> "" Then
                Imagheight = Imagheight + 15
                PrintText(e, Trim(IvTopRec0.add0), 10, Imagheight, True)

            End If
            Imagheight = Imagheight + 15
            PrintText(e, Trim(IvTopRec0.city0) + "  " + Trim(IvTopRec0.post0), 10, Imagheight, True)

        Else
            If Trim(IvTopRec0.Dadd0) <> "" Then
                Imagheight = Imagheight + 15
                PrintText(e, Trim(IvTopRec0.Dadd0), 10, Imagheight, True)

            End If
            Imagheight = Imagheight + 15
            PrintText(e, Trim(IvTopRec0.Dcity0) + "  " + Trim(IvTopRec0.Dpost0), 10, Imagheight, True)

        End If
        Imagheight = Imagheight + 20
        ' crdate0 is cut as characters 7-8, 5-6 and 1-4, so an eight-character year-month-day
        ' string comes out day first. Paid invoices leave out this line but still move down 15.
        If IvTopRec0.Stat0 <> "P" Then
            Rub = stat + " Date = " + Mid(IvTopRec0.crdate0, 7, 2) + datedash0 + Mid(IvTopRec0.crdate0, 5, 2) + datedash0 + Mid(IvTopRec0.crdate0, 1, 4)
            PrintText(e, Rub, 10, Imagheight, True)

        End If
        Imagheight = Imagheight + 15
        ' The printed date comes from the invoice's own day, month and year fields; only the time
        ' is taken from the clock.
        Rub = "Printed Date = " + IvTopRec0.IDay0 + datedash0 + IvTopRec0.IMonth0 + datedash0 + IvTopRec0.IYear0 + Format(Now, "-hh:mmtt")


        PrintText(e, Rub, 10, Imagheight, True)
        If Trim(IvTopRec0.PaymentType0) <> "" Then
            Imagheight = Imagheight + 15
            Rub = "Payment By = " + IvTopRec0.PaymentType0
            PrintText(e, Rub, 10, Imagheight, True)

        End If
        Imagheight = Imagheight + 15
        ' The staff field is used as an index into User0, and the row moves down only when a name
        ' is found.
        If Trim(User0(Val(IvTopRec0.Staff0)).username0) <> "" Then
            Rub = "Sales Rep = " + Trim(User0(Val(IvTopRec0.Staff0)).username0)
            PrintText(e, Rub, 10, Imagheight, True)

            Imagheight = Imagheight + 15
        End If
        If Trim(IvTopRec0.order0) <> "" Then

            Rub = Trim(AllSetup0.InvOrderName0) + " = " & Trim(IvTopRec0.order0)
            PrintText(e, Rub, 10, Imagheight, True)

            Imagheight = Imagheight + 15
        End If
        Imagheight = Imagheight + 5
        PrintLine(e, 10, Imagheight, 280, Imagheight)
        PFontSize = 9
        PFontBold = True
        Imagheight = Imagheight + 8
        ' A printToT value of 6 gives the four-column layout (quantity, unit price, tax, price).
        ' Any other value shows only quantity and description headings, and item figures then
        ' appear only for lines whose part number starts with "-".
        If printToT = 6 Then
            PrintText(e, "Qty.", 10, Imagheight, True)

            If posCompSetup0.printunitwithTax0 = "1" Then
                PrintText(e, "Each+", 120, Imagheight, False)
            Else
                PrintText(e, "xUnit", 120, Imagheight, False)
            End If

            PrintText(e, "Unit/tax", 185, Imagheight, False)

            PrintText(e, "Price", 280, Imagheight, False)

        Else
            PrintText(e, "Qty.", 10, Imagheight, True)

            PrintText(e, "Description", 75, Imagheight, True)

        End If


        Imagheight = Imagheight + 20
        PrintLine(e, 10, Imagheight, 280, Imagheight)
        PFontSize = 8
        Imagheight = Imagheight + 10
        ' Each item row prints its description first and then places its quantity and figures at
        ' the same Imagheight.
        For J = 1 To Val(IvTopRec0.PageLen0)
            PFontBold = False


            ' The FileName0 and ">" test only decides whether the part number is printed with two
            ' spaces before the name or left out. Lines without a file name or ">" part number
            ' join the part number and name with no gap in both modes.
            If posCompSetup0.printNoPart0 = "1" Then
                If Trim(ivlist0(J).FileName0) <> "" Or Mid(ivlist0(J).partnum0, 1, 1) = ">" Then
                    Rub = RTrim(ivlist0(J).partname0)
                    TextLongprint(e, Rub, 270, 10, Imagheight, 2, 15, 40)
                Else
                    Rub = Trim(ivlist0(J).partnum0 + ivlist0(J).partname0)
                    TextLongprint(e, Rub, 270, 10, Imagheight, 2, 15, 40)
                End If
            Else
                If Trim(ivlist0(J).FileName0) <> "" Or Mid(ivlist0(J).partnum0, 1, 1) = ">" Then
                    Rub = RTrim(Trim(ivlist0(J).partnum0) + "  " + ivlist0(J).partname0)
                    TextLongprint(e, Rub, 270, 10, Imagheight, 2, 15, 40)
                Else
                    Rub = Trim(ivlist0(J).partnum0 + ivlist0(J).partname0)
                    TextLongprint(e, Rub, 270, 10, Imagheight, 2, 15, 40)
                End If
            End If

            sell = Val(ivlist0(J).Sell0)
            TaxPer = Val(ivlist0(J).tax0)
            cost = Val(ivlist0(J).cost0)
            nogst = Val(ivlist0(J).TaxBeforMarkup0)
            qty = Val(ivlist0(J).Qty0)
            ' A quantity that reads as zero counts as 1 unless the text is exactly "0"; blank or
            ' non-numeric text therefore prices as one unit.
            If qty = 0 And Trim(ivlist0(J).Qty0) <> "0" Then qty = 1

            ' GetTaxF gives the tax inside one unit's sell price. For example, sell 11, tax 1 and
            ' qty 2 give A = 10 ex-tax each, B = 20 ex-tax for the line, C = "1.00" and D = 22
            ' including tax.
            tax = GetTaxF(cost, sell, TaxPer, nogst)
            A = CY & Format(sell - tax, CF)
            B = CY & Format((sell - tax) * qty, CF)
            C = Format(tax, "0.00")
            D = Format(sell * qty, "c")
            sel = CY & Format(sell, CF)

            PFontBold = True
            ' Rows with a zero quantity, such as text-only lines, show no quantity figure.
            If qty <> 0 Then
                PrintText(e, Trim(ivlist0(J).Qty0), 10, Imagheight, True)

            End If
            ' Figures appear only when the sell price is non-zero.
            If printToT = 6 Or Mid(ivlist0(J).partnum0, 1, 1) = "-" Then
                If Val(ivlist0(J).Sell0) <> 0 Then
                    ' "- TOTAL -" and "- SUB-TOTAL -" marker lines leave the unit and tax columns
                    ' empty.
                    If UCase(Mid(ivlist0(J).partnum0, 1, 9)) <> "- TOTAL -" And UCase(Mid(ivlist0(J).partnum0, 1, 13)) <> "- SUB-TOTAL -" Then
                        If posCompSetup0.printunitwithTax0 = "1" Then
                            PrintText(e, sel, 120, Imagheight, False)

                        Else
                            PrintText(e, A, 120, Imagheight, False)

                        End If
                        ' PrintTaxPrice0 of "1" shows the tax amount per unit; otherwise the tax
                        ' rate is shown as a percentage.
                        If posCompSetup0.PrintTaxPrice0 = "1" Then
                            PrintText(e, C, 185, Imagheight, False)

                        Else

                            PrintText(e, Val(ivlist0(J).tax0) & "%", 185, Imagheight, False)

                        End If

                    End If
                    If UCase(Mid(ivlist0(J).partnum0, 1, 9)) <> "- TOTAL -" And UCase(Mid(ivlist0(J).partnum0, 1, 13)) <> "- SUB-TOTAL -" Then
                        If posCompSetup0.printExTax0 = "1" Then
                            PrintText(e, B, 280, Imagheight, False)

                        Else
                            PrintText(e, D, 280, Imagheight, False)

                        End If
                    Else
                        ' For total marker lines the right-hand column shows the line's cost0 when
                        ' ex-tax printing is on, and its Sell0 otherwise.
                        If posCompSetup0.printExTax0 = "1" Then
                            Rub = Format(Val(ivlist0(J).cost0), CF)
                        Else
                            Rub = Format(Val(ivlist0(J).Sell0), "c")
                        End If
                        PrintText(e, Rub, 280, Imagheight, False)

                    End If
                End If
            End If
            Imagheight = Imagheight + 15
            ' A zero-price line whose quantity is "0" or blank takes back its 15-unit step, so
            ' those rows use only the space taken by their description text.
            If Val(ivlist0(J).Sell0) = 0 Then
                If Trim(ivlist0(J).Qty0) = "0" Or Trim(ivlist0(J).Qty0) = "" Then Imagheight = Imagheight - 15
            End If
        Next J

        ' A paid invoice shows the customer's point balance. Any other status shows the balance
        ' plus this invoice's points, which are counted when it is paid.
        If custrec0.pointYN0 = "1" Then
            If IvTopRec0.Stat0 = "P" Then
                Rub = ("Accrued Loyalty Points = " + Trim(custrec0.pointBAL0)).PadRight(40)
            Else
                Rub = "Loyalty Points=" & Trim(custrec0.pointBAL0) + "+" & Trim(IvTopRec0.pointBAL0) & " When Paid"
                Rub = Rub.PadRight(40)
            End If
            PFontBold = False
            Imagheight = Imagheight + 5
            TextLongprint(e, Rub, 270, 10, Imagheight, 2, 15, 40)

        End If


        PFontBold = False
        Imagheight = Imagheight + 5
        PrintLine(e, 10, Imagheight, 280, Imagheight)
        PFontBold = True
        PFontSize = 10
        Imagheight = Imagheight + 10

        Rub = ("Ex-Tax Total = " + Format(Val(IvTopRec0.invTotal0) - Val(IvTopRec0.invtaxtot0), "currency").PadLeft(13)).PadLeft(40)
        ' The ex-tax total is the invoice total less its tax total; for example 115 - 15 prints
        ' 100.
        PrintText(e, "Ex-" + taxL + " Total =", 170, Imagheight, False)


        PrintText(e, Format(Val(IvTopRec0.invTotal0) - Val(IvTopRec0.invtaxtot0), "currency"), 280, Imagheight, False)

        Imagheight = Imagheight + 15


        PrintText(e, taxL + " Total =", 170, Imagheight, False)


        PrintText(e, Format(Val(IvTopRec0.invtaxtot0), "currency"), 280, Imagheight, False)

        Imagheight = Imagheight + 15
        PrintText(e, "Total With " + taxL + " =", 170, Imagheight, False)


        PrintText(e, Format(Val(IvTopRec0.invTotal0), "currency"), 280, Imagheight, False)


        ' A paid invoice shows the whole total as paid and zero outstanding. A part-paid one shows
        ' PartPaid0 and the remainder, so 115 with 40 paid leaves 75. An acttag of 1 replaces the
        ' remaining figure with a notice.
        If Val(IvTopRec0.PartPaid0) <> 0 Or IvTopRec0.Stat0 = "P" Then
            If IvTopRec0.Stat0 = "P" Then
                Imagheight = Imagheight + 15
                PrintText(e, "Paid Amount =", 170, Imagheight, False)


                PrintText(e, Format(Val(IvTopRec0.invTotal0), "currency"), 280, Imagheight, False)


                Imagheight = Imagheight + 15
                PrintText(e, "Outstanding Total =", 170, Imagheight, False)


                PrintText(e, Format(0, "currency"), 280, Imagheight, False)

            Else
                Imagheight = Imagheight + 15
                PrintText(e, "Paid Amount =", 170, Imagheight, False)


                PrintText(e, Format(Val(IvTopRec0.PartPaid0), "currency"), 280, Imagheight, False)

                Imagheight = Imagheight + 15
                If acttag = 1 Then
                    PrintText(e, "** Still has Outstanding Total **", 280, Imagheight, False)

                End If
                ' Statuses L, H, N, J and B label the remainder "Outstanding Total"; other
                ' statuses use the status text from stat.
                If InStr("LHNJB", IvTopRec0.Stat0) > 0 Then
                    If acttag = 0 Then
                        PrintText(e, "Outstanding Total =", 170, Imagheight, False)

                    End If
                Else
                    If acttag = 0 Then
                        PrintText(e, stat + " Total =", 170, Imagheight, False)

                    End If
                End If
                If acttag = 0 Then
                    PrintText(e, Format(Val(IvTopRec0.invTotal0) - Val(IvTopRec0.PartPaid0), "currency"), 280, Imagheight, False)

                End If
            End If
        Else
            ' With nothing paid, PartPaid0 reads as zero here, so the figure printed equals the
            ' full invoice total.
            Imagheight = Imagheight + 15
            If acttag = 1 Then
                PrintText(e, "** Still has Outstanding Total **", 280, Imagheight, False)

            Else
                PrintText(e, stat + " Total =", 170, Imagheight, False)

                PrintText(e, Format(Val(IvTopRec0.invTotal0) - Val(IvTopRec0.PartPaid0), "currency"), 280, Imagheight, False)


            End If
        End If
        Imagheight = Imagheight + 25
        PrintLine(e, 10, Imagheight, 280, Imagheight)
        ' The change line is printed only when change was given.
        If Val(changeamount) <> 0 Then
            Imagheight = Imagheight + 10
            PrintText(e, "Change =", 170, Imagheight, False)

            PrintText(e, Format(Val(changeamount), "currency"), 280, Imagheight, False)

        End If
        PFontBold = True
        PFontSize = 10
        If InStr("NHLJ", IvTopRec0.Stat0) > 0 Then

            Imagheight = Imagheight + 13
            Rub = "PAYMENT TERMS "
            ' Terms of 6 days or fewer print as due now.
            If Val(IvTopRec0.term0) > 6 Then
                Rub = Rub + Trim(IvTopRec0.term0) + " DAYS"
            Else
                Rub = Rub + "DUE NOW"
            End If

            PrintText(e, Rub, 10, Imagheight, True)

        End If
        PFontBold = False
        PFontSize = 9
        Imagheight = Imagheight + 17
        TextLongprint(e, Trim(posCompSetup0.invnote10), 270, 10, Imagheight, 2, 15, 40)
        TextLongprint(e, Trim(posCompSetup0.invnote20), 270, 10, Imagheight, 2, 15, 40)
        PFontBold = True
        PFontSize = 10
        If InStr("NHLJ", IvTopRec0.Stat0) > 0 Then

            Dim DueDate As Double
            ' The due date is worked out on a simple scale of 360-day years and 30-day months. For
            ' month 3, day 10 and term 20 it is year*360 + 90 + 20 + 11; an md0 of "M" adds a
            ' fixed 31 instead of the day plus one.
            DueDate = (Val(IvTopRec0.IYear0) * 360) + (Val(IvTopRec0.IMonth0) * 30) + Val(IvTopRec0.term0)
            If IvTopRec0.md0 = "M" Then
                DueDate = DueDate + 30 + 1
            Else
                DueDate = DueDate + Val(IvTopRec0.IDay0) + 1
            End If
            PFontSize = 9
            ' The unpaid note is printed only for status N and only while todaynumber is still
            ' below DueDate.
            If todaynumber >= DueDate Then
            Else
                If IvTopRec0.Stat0 = "N" Then TextLongprint(e, Trim(posCompSetup0.notPaidNote0), 270, 10, Imagheight, 2, 15, 40)
            End If
        End If
        If IvTopRec0.Stat0 = "L" Then TextLongprint(e, Trim(posCompSetup0.LaybuyNote0), 270, 10, Imagheight, 2, 15, 40)
        If IvTopRec0.Stat0 = "H" Then TextLongprint(e, Trim(posCompSetup0.HireNote0), 270, 10, Imagheight, 2, 15, 40)

        If IvTopRec0.Stat0 = "P" Then TextLongprint(e, Trim(posCompSetup0.paidNote0), 270, 10, Imagheight, 2, 15, 40)


        ' Adds docLines0 empty 15-unit lines of space below the notes.
        For J = 1 To Val(posCompSetup0.docLines0)
            Imagheight = Imagheight + 15
        Next J
        PFontBold = False
        PDrawWidth = 0.5
        ' The two dots at the left and right edges mark the docket's final position after the
        ' added space.
        PrintText(e, ".", 10, Imagheight, True)

        PrintText(e, ".", 280, Imagheight, False)

        ' Lets the form handle waiting window messages after the page has been drawn.
        Application.DoEvents()
    End Sub

#End Region


End Class
