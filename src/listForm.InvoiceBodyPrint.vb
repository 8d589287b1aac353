' Lays out one printed page of an invoice-style document: printinvoicebody writes the customer
' address, the number, date and account panel, the column headings and then the item rows, while
' PrintSTDformBoxs draws the fixed boxes and ruling lines that those texts are positioned to sit
' inside. Both draw through the shared Printing settings (font size, bold, colour, pen width), so
' a setting changed by one call stays in force for later drawing. The row counter J and the ByRef
' bottom carry state across calls so a long item list can continue on further pages.
Imports System.Data.OleDb
Imports C1.Win.C1Spell

Partial Public Class listForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Prints the header texts and item rows for the current page; ivname is the document word used
    ''' in the "No." and "Date" labels, and bottom is the lowest y a row may start at before the
    ''' page breaks.
    ''' </summary>
    Private Sub printinvoicebody(ByVal e As Object, ByVal ivname As String, ByRef bottom As Integer)
        On Error GoTo eRRHAND
        Dim x, lftincr As Integer
        Dim lineleft As Integer

        lineleft = 5
        x = 225

        Printing.PFontSize = 12
        Printing.PFontName = "Times New Roman"
        Printing.PFontBold = False
        Printing.PFontItalic = False

        ' The address block starts at y 240 and each further line moves down 18.
        x += 15
        PrintText(e, "To: ", 65, x, True) 'Customer adress

        If Trim(IvTopRec0.first0) = "" Then
            PrintText(e, Trim(IvTopRec0.name0), 100, x, True)
        Else
            PrintText(e, Trim(IvTopRec0.first0) & "  " & Trim(IvTopRec0.name0), 100, x, True)
        End If
        If Trim(IvTopRec0.contact0) <> "" Then
            x += 18
            PrintText(e, Trim(IvTopRec0.contact0), 100, x, True)
        End If

        x += 18
        ' A nonzero add2tag0 selects the D-prefixed delivery address instead of the main address.
        If Val(IvTopRec0.add2tag0) = 0 Then
            PrintText(e, Trim(IvTopRec0.add0), 100, x, True)
            x += 18
            PrintText(e, Trim(IvTopRec0.city0) & "  " & Trim(IvTopRec0.post0), 100, x, True)
        Else
            PrintText(e, Trim(IvTopRec0.Dadd0), 100, x, True)
            x += 18
            PrintText(e, Trim(IvTopRec0.Dcity0) & "  " & Trim(IvTopRec0.Dpost0), 100, x, True)
        End If

        ' Phone, fax and mobile share one line at y 337; lineleft advances only after a printed
        ' item, so with no phone the fax starts at 25 rather than 205.
        x = 337
        lineleft = 25
        Printing.PFontSize = 10
        If Trim(IvTopRec0.ph0) <> "" Then
            PrintText(e, "Client Ph " & Trim(IvTopRec0.ph0), lineleft + 6, x, True) 'Text phone
            lineleft += 180
        End If

        If Trim(IvTopRec0.fax0) <> "" Then
            PrintText(e, "Fax " & Trim(IvTopRec0.fax0), lineleft, x, True) 'Text fax
            lineleft += 150
        End If

        If Trim(IvTopRec0.MOB0) <> "" Then
            PrintText(e, "Mob " & Trim(IvTopRec0.MOB0), lineleft, x, True) 'Text mobile
        End If

        Printing.PFontSize = 11
        ' Labels go at x 500 and values at x 645, one every 25 units from y 204, matching the
        ' 25-unit bands and the divider at 630 drawn by PrintSTDformBoxs.
        PrintText(e, ivname & " No.", 500, 204, True) 'Text Invoice no.
        PrintText(e, IvTopRec0.IPre0 & Trim(IvTopRec0.recordnum0), 645, 204, True) 'Text invoice num.
        PrintText(e, ivname & " Date", 500, 229, True) 'Text invoice Date.

        ' crdate0 holds year, month and day digits in that order and is printed day first, joined
        ' by datedash0; status "P" records use the separate day, month and year fields instead.
        If IvTopRec0.Stat0 <> "P" Then
            PrintText(e, Mid(IvTopRec0.crdate0, 7, 2) & datedash0 & Mid(IvTopRec0.crdate0, 5, 2) & datedash0 & Mid(IvTopRec0.crdate0, 1, 4), 645, 229, True)
        Else
            PrintText(e, IvTopRec0.IDay0 & datedash0 & IvTopRec0.IMonth0 & datedash0 & IvTopRec0.IYear0, 645, 229, True)
        End If

        PrintText(e, "Account Number", 500, 254, True) 'Text Account num.
        PrintText(e, IvTopRec0.Actnum0, 645, 254, True) 'Text Account num.

        PrintText(e, "Sales Rep ", 500, 279, True) 'Text Sales Rep.
        ' Staff0 is used as a numeric index into User0 to find the sales rep's name.
        PrintText(e, Trim(User0(CInt(Val(IvTopRec0.Staff0))).username0), 645, 279, True) 'Text Sales Rep.

        PrintText(e, AllSetup0.InvOrderName0, 500, 304, True)

        PrintText(e, Trim(IvTopRec0.order0), 645, 304, True) 'Text Order num
        PrintText(e, "Payment By", 500, 329, True) 'Text payment type
        PrintText(e, Trim(IvTopRec0.PaymentType0), 645, 329, True) 'Text payment type

        Printing.PFontSize = 10
        PrintText(e, "Qty.", 30, 360, True)
        PrintText(e, "Description", 210, 360, True)

        ' The retail column appears only when the record's rate is not "R" and retail printing is
        ' on; its divider runs from y 383 down to 40 below bottom.
        If IvTopRec0.rate0 <> "R" And posCompSetup0.Printretail0 = "1" Then 'IF invoice not retail show retail price
            If Val(posCompSetup0.printBox0) = 1 Or exportboxs = 1 Then
                If Val(posCompSetup0.blueBox0) = 1 Then Printing.PForeColor = Color.RoyalBlue
                Printing.PrintLine(e, 460, 383, 460, bottom + 40)
                Printing.PForeColor = Color.Black
            End If

            PrintText(e, "Unit R.R.P", 470, 360, True)
        End If

        If posCompSetup0.printunitwithTax0 = "1" Then
            PrintText(e, "Unit Price+", 550, 360, True) 'Text "Unit Price+"
        Else
            PrintText(e, "Unit ExPrice", 550, 360, True) 'Text "Unit ExPrice"
        End If
        PrintText(e, "Tax", 640, 360, True) 'Text "Tax"


        If posCompSetup0.printExTax0 = "1" Then
            PrintText(e, "Ex Total", 690, 360, True)
        Else
            PrintText(e, "Total", 700, 360, True)

        End If
        Printing.PFontSize = 10
        x = 385

        ' The description gets width 385 when the retail column takes space and 485 otherwise.
        If IvTopRec0.rate0 <> "R" And posCompSetup0.Printretail0 = "1" Then
            lftincr = 385
        Else
            lftincr = 485
        End If

        ' J is not reset here, so a call after a page break resumes at the row after the last one
        ' printed; the loop ends once J reaches PageLen0.
        Do Until J = CInt(Val(IvTopRec0.PageLen0))
            J = J + 1
            PrintText(e, ivlist0(J).Qty0, 73, x, False)
            sell = Val(ivlist0(J).Sell0)
            TaxPer = Val(ivlist0(J).tax0)
            Cost = Val(ivlist0(J).cost0)
            nogst = CInt(Val(ivlist0(J).TaxBeforMarkup0))
            qty = Val(ivlist0(J).Qty0)

            ' A quantity that reads as zero but is not literally "0", such as a blank, counts as
            ' 1, so a blank quantity still shows its sell price as the line total.
            If qty = 0 And Trim(ivlist0(J).Qty0) <> "0" Then qty = 1
            tax = GetTaxF(Cost, sell, TaxPer, nogst)
            ' A is the unit price without tax, B that times qty, C the unit tax, D the
            ' tax-inclusive line total and Sel the tax-inclusive unit price; e.g. sell 11 with tax
            ' 1 and qty 2 gives A 10, B 20, C 1.00, D 22.
            A = CY & Format(sell - tax, CF)
            B = CY & Format((sell - tax) * qty, CF)
            C = Format(tax, "0.00")
            D = Format(sell * qty, "c")
            Sel = CY & Format(sell, CF)
            ' Invoices totalling 100000 or more in either sign use size 9 for the price columns so
            ' large amounts fit.
            If Math.Abs(Val(IvTopRec0.invTotal0)) < 100000 Then
                Printing.PFontSize = 10
            Else
                Printing.PFontSize = 9
            End If

            ' Prices print only when printToT is 6 or the part number starts with "-", and never
            ' for a zero sell price.
            If printToT = 6 Or Mid(ivlist0(J).partnum0, 1, 1) = "-" Then
                If Val(ivlist0(J).Sell0) <> 0 Then
                    If IvTopRec0.rate0 <> "R" And posCompSetup0.Printretail0 = "1" Then
                        If Val(ivlist0(J).Retail0) <> 0 Then
                            PrintText(e, Format(Val(ivlist0(J).Retail0), "c"), 550, x, False) 'Print retail
                        End If
                    End If
                    'Quantity of items
                    If UCase(Mid(ivlist0(J).partnum0, 1, 9)) <> "- TOTAL -" And UCase(Mid(ivlist0(J).partnum0, 1, 13)) <> "- SUB-TOTAL -" Then
                        ' Unit and tax columns are skipped for "- TOTAL -" and "- SUB-TOTAL -"
                        ' rows.
                        If posCompSetup0.printunitwithTax0 = "1" Then
                            PrintText(e, Sel, 630, x, False) 'Unit plus tax
                        Else
                            PrintText(e, A, 630, x, False) 'Unit excluded tax.
                        End If

                        If posCompSetup0.PrintTaxPrice0 = "1" Then
                            PrintText(e, C, 675, x, False) 'Total tax in dollars
                        Else
                            PrintText(e, Val(ivlist0(J).tax0).ToString & "%", 670, x, False) 'Total tax in percente
                        End If
                    End If
                    If UCase(Mid(ivlist0(J).partnum0, 1, 9)) <> "- TOTAL -" And UCase(Mid(ivlist0(J).partnum0, 1, 13)) <> "- SUB-TOTAL -" Then
                        If posCompSetup0.printExTax0 = "1" Then
                            PrintText(e, B, 768, x, False) 'Part total price
                        Else
                            PrintText(e, D, 768, x, False) 'Part total price
                        End If
                    Else
                        ' Total and subtotal rows print their stored cost0 or Sell0 in bold as the
                        ' amount rather than a computed qty product.
                        Printing.PFontBold = True
                        If posCompSetup0.printExTax0 = "1" Then
                            PrintText(e, Format(Val(ivlist0(J).cost0), "c"), 768, x, False) 'Part total price
                        Else
                            PrintText(e, Format(Val(ivlist0(J).Sell0), "c"), 768, x, False) 'Part total price
                        End If
                        Printing.PFontBold = False
                    End If

                End If
            End If
            Printing.PFontSize = 10

            If UCase(Mid(ivlist0(J).partnum0, 1, 9)) = "- TOTAL -" Or UCase(Mid(ivlist0(J).partnum0, 1, 13)) = "- SUB-TOTAL -" Then
                Printing.PFontBold = True
            End If
            ' With printNoPart0 on, rows with a FileName0 or a ">" part number show only the name,
            ' others part number and name run together.
            If posCompSetup0.printNoPart0 = "1" Then
                If Trim(ivlist0(J).FileName0) <> "" Or Mid(ivlist0(J).partnum0, 1, 1) = ">" Then
                    Rub = RTrim(ivlist0(J).partname0)
                    Printing.TextLongprint(e, Rub, lftincr, 80, x, 2, 12, 0)
                Else
                    Rub = RTrim(ivlist0(J).partnum0 & ivlist0(J).partname0)
                    Printing.TextLongprint(e, Rub, lftincr, 80, x, 2, 12, 0)
                End If
            Else
                If Trim(ivlist0(J).FileName0) <> "" Or Mid(ivlist0(J).partnum0, 1, 1) = ">" Then
                    ' The part number gets its own column only when narrower than 100 units; the
                    ' description then starts at x 180 with 100 less width.
                    If posCompSetup0.ColumnPart0 = "1" And TextWidth(e, RTrim(ivlist0(J).partnum0)) < 100 Then 'Show part # in column.
                        PrintText(e, ivlist0(J).partnum0, 80, x, True)
                        Printing.TextLongprint(e, RTrim(ivlist0(J).partname0), lftincr - 100, 180, x, 2, 12, 0)
                    Else
                        Rub = RTrim(Trim(ivlist0(J).partnum0) & "  " & ivlist0(J).partname0)
                        Printing.TextLongprint(e, Rub, lftincr, 80, x, 2, 12, 180)
                    End If
                Else
                    Rub = RTrim(ivlist0(J).partnum0 & ivlist0(J).partname0)
                    Printing.TextLongprint(e, Rub, lftincr, 80, x, 2, 12, 0)
                End If
            End If
            Printing.PFontBold = False
            ' When y has passed bottom and rows remain, the page number is printed, bottom is set
            ' to 0 so the caller knows another page is needed, and J stays on the last printed
            ' row.
            x += 4
            If x > bottom And J < CInt(Val(IvTopRec0.PageLen0)) Then
                Printing.PFontSize = 11
                PrintText(e, "Page" + Str(pageNum), 15, 205, True)
                bottom = 0
                Exit Sub
            End If
        Loop

        ' The page number is shown on a final page only when the document ran to more than one
        ' page.
        If pageNum > 1 Then
            Printing.PFontSize = 11
            PrintText(e, "Page" + Str(pageNum), 15, 205, True)
        End If

        Exit Sub
' Puts font and colour back to defaults so a failed page does not leave bold or blue settings for
' later drawing.
eRRHAND:
        Printing.PFontBold = False
        Printing.PFontSize = 10
        Printing.PForeColor = Color.Black
        MsgBox("An error Printing was made: " & Err.Description)
    End Sub

    ''' <summary>
    ''' Draws the fixed page frame with pen widths 0.8 for outlines and 0.4 for inner rulings; only
    ''' the header box position comes from data, HEAD0(1).
    ''' </summary>
    Sub PrintSTDformBoxs(ByVal e As Object)

        If Val(posCompSetup0.blueBox0) = 1 Then Printing.PForeColor = Color.RoyalBlue

        Printing.PDrawWidth = 0.8
        Printing.PrintRectangle(e, CInt(Val(HEAD0(1).width0)), CInt(Val(HEAD0(1).height0)), 255, 34, 0, 5)
        'Print Head Text Box
        Printing.PrintRectangle(e, 15, 225, 455, 100, 0, 5)

        'Print inv Text Box
        Printing.PrintRectangle(e, 485, 200, 285, 150, 0, 0)

        Printing.PDrawWidth = 0.4
        ' These rules split the panel from y 200 to 350 into six 25-unit bands for the labels
        ' printed by printinvoicebody.
        Printing.PrintLine(e, 485, 225, 770, 225)
        Printing.PrintLine(e, 485, 250, 770, 250)
        Printing.PrintLine(e, 485, 275, 770, 275)
        Printing.PrintLine(e, 485, 300, 770, 300)
        Printing.PrintLine(e, 485, 325, 770, 325)

        Printing.PrintLine(e, 630, 200, 630, 350)

        Printing.PDrawWidth = 0.8
        'print Sales list Rectangle
        Printing.PrintRectangle(e, 15, 367, 755, 478, 0, 0)
        Printing.PDrawWidth = 0.4
        ' Item list column dividers at x 75, 550, 630 and 675 run from y 380 to the list bottom at
        ' 845.
        Printing.PrintLine(e, 75, 380, 75, 845)
        Printing.PrintLine(e, 550, 380, 550, 845)
        Printing.PrintLine(e, 630, 380, 630, 845)
        Printing.PrintLine(e, 675, 380, 675, 845)
        Printing.PDrawWidth = 0.8
        ' The heading bar behind the column titles printed at y 360.
        Printing.PrintRectangle(e, 20, 357, 742, 21, 0, 4)

        ' The totals box below the list, ruled into five 26-unit rows and split at x 630 into
        ' labels and amounts.
        Printing.PrintRectangle(e, 460, 845, 310, 130, 0, 0)

        Printing.PDrawWidth = 0.4
        Printing.PrintLine(e, 460, 871, 770, 871)
        Printing.PrintLine(e, 460, 897, 770, 897)
        Printing.PrintLine(e, 460, 923, 770, 923)
        Printing.PrintLine(e, 460, 949, 770, 949)
        Printing.PrintLine(e, 630, 845, 630, 975)

        Printing.PDrawWidth = 0.8
        ' Lower-left box, with its top 40 units split into three equal cells of about 143.
        Printing.PrintRectangle(e, 15, 855, 430, 117, 0, 5)
        Printing.PDrawWidth = 0.4
        Printing.PrintLine(e, 15, 895, 445, 895)
        Printing.PrintLine(e, 158, 855, 158, 895)
        Printing.PrintLine(e, 301, 855, 301, 895)

        Printing.PDrawWidth = 0.5
        Printing.PFontSize = 5
        Printing.PrintText(e, "Copyright (2007) Example Software 0800000000", 0, 1095, True)
        Printing.PFontSize = 10
        ' Small markers at the left edge at y 370 and y 780.
        Printing.PrintText(e, ">", -4, 370, True)
        Printing.PrintText(e, ">", -4, 780, True)

        ' Leaves black Times New Roman size 8 as the current font and colour for whatever is drawn
        ' next.
        Printing.PFontName = "Times New Roman"
        Printing.PForeColor = Color.Black
        Printing.PFontSize = 8
    End Sub

End Class
