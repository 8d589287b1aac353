' Prints the current invoice as a fixed-width docket by writing text and printer control codes
' straight to the writer object e. The shared records IvTopRec0 (invoice header), ivlist0 (invoice
' lines), custrec0 (customer) and posCompSetup0 (docket settings) are only read here.
' posCompSetup0.IDocketBrand0 picks which control-code set is sent, and DocketWD0 sets the line
' width. The output runs top to bottom: heading, invoice number, customer block, column headings,
' one block per line item, points, totals, payment status, notes, paper feed and an optional cut.
' The shared variable Rub is reused as scratch text throughout.
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports System.IO.File
Imports Microsoft
Imports VB = Microsoft.VisualBasic
Imports C1.Win.C1Spell

Partial Public Class setupform
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' e is late-bound, so any object with Write and WriteLine methods taking strings will work.
    ''' Nearly every line is forced to exactly colum characters with Mid(text &amp; Space(colum), 1,
    ''' colum), which pads short text and cuts long text. For example, "Smith" at width 40 becomes
    ''' "Smith" plus 35 spaces.
    ''' </summary>
    Sub escInvoicePrint(ByVal e As Object)
        ' Any runtime error jumps to eioxx. There the user gets a message and the sub ends, but
        ' whatever was already written to e stays sent.
        On Error GoTo eioxx
        Dim colum As Integer
        Dim ink As Double
        Dim InTit As String
        ' Widths under 30, including a blank or non-numeric setting that Val turns into 0, are
        ' replaced by 40.
        colum = Val(posCompSetup0.DocketWD0)
        InTit = " "
        If colum < 30 Then
            colum = 40
        End If
        ' ESC @ resets the printer so that styles left over from an earlier job do not carry into
        ' this docket.
        e.Write(Chr(27) & "@")

        ' A command is sent before the heading unless the picture box text is "NONE". Only brand
        ' codes 0 and 1 have a sequence for it.
        If UCase(Trim(pictureBox.Text)) <> "NONE" Then
            If posCompSetup0.IDocketBrand0 = "0" Then
                e.WriteLine(Chr(28) & "p" & Chr(1) & Chr(0))
            End If
            If posCompSetup0.IDocketBrand0 = "1" Then
                e.WriteLine(Chr(27) & Chr(28) & "p" & Chr(1) & Chr(0))
            End If
        End If

        ' The pattern repeats through the sub: brand codes 0 and 2 share one control-code set and
        ' brand 1 uses another. Any other code gets plain text with no styling.
        If posCompSetup0.IDocketBrand0 = "0" Or posCompSetup0.IDocketBrand0 = "2" Then
            e.Write(Chr(27) & "!" & Chr(24))
        End If
        If posCompSetup0.IDocketBrand0 = "1" Then
            e.Write(Chr(27) & "h1")
        End If

        If posCompSetup0.IDocketBrand0 = "1" Then
            e.Write(Chr(27) & "E") ' EMPASISED Text
        End If

        If posCompSetup0.IDocketBrand0 = "0" Or posCompSetup0.IDocketBrand0 = "2" Then
            e.Write(Chr(27) & "a" & Chr(1)) ' Centered = Chr(1)
        End If
        If posCompSetup0.IDocketBrand0 = "1" Then
            e.Write(Chr(27) & Chr(29) & "a" & Chr(1)) ' Centered = Chr(1)
        End If

        e.WriteLine(Trim(HEAD0(1).textdata0))

        If posCompSetup0.IDocketBrand0 = "0" Or posCompSetup0.IDocketBrand0 = "2" Then
            e.Write(Chr(27) & "!" & Chr(0)) ' Font A
        End If
        If posCompSetup0.IDocketBrand0 = "1" Then
            e.Write(Chr(27) & "h" & Chr(0))
        End If
        If posCompSetup0.IDocketBrand0 = "1" Then
            e.Write(Chr(27) & "F")
        End If
        e.WriteLine(Trim(HEAD0(2).textdata0)) ' Your    H0 text
        e.WriteLine(Trim(HEAD0(3).textdata0)) ' Your    H1 text
        e.WriteLine(Trim(HEAD0(4).textdata0)) ' Your    H2 text
        e.WriteLine(Trim(HEAD0(5).textdata0)) ' Your    H3 text

        If posCompSetup0.IDocketBrand0 = "0" Or posCompSetup0.IDocketBrand0 = "2" Then
            e.Write(Chr(27) & "!" & Chr(8))
        End If
        If posCompSetup0.IDocketBrand0 = "1" Then
            e.Write(Chr(27) & "E") ' EMPASISED Text
        End If
        e.WriteLine("_".PadRight(colum, "_")) '   Underline
        Call listForm.InvoiceStatus(InTit)
        ' InvoiceStatus puts the short name in InTit and the full title, such as "Tax Invoice
        ' Receipt", in Rub.
        e.WriteLine(Rub & " " & IvTopRec0.IPre0 & Trim(IvTopRec0.recordnum0)) ' Invoice no.
        ' The invoice number sits between two full-width underlines made of colum underscores.
        e.WriteLine("_".PadRight(colum, "_")) '   Underline

        If posCompSetup0.IDocketBrand0 = "0" Or posCompSetup0.IDocketBrand0 = "2" Then
            e.Write(Chr(27) & "!" & Chr(0)) ' Font A
        End If
        If posCompSetup0.IDocketBrand0 = "1" Then
            e.Write(Chr(27) & "F")
        End If
        ' If there is no first name, only the name field is printed. Otherwise the first name and
        ' name are joined with two spaces.
        If Trim(IvTopRec0.first0) = "" Then
            e.WriteLine(VB.Mid(Trim(IvTopRec0.name0) & Space(colum), 1, colum)) ' customer Name.
        Else
            e.WriteLine(VB.Mid(Trim(IvTopRec0.first0) & "  " & Trim(IvTopRec0.name0) & Space(colum), 1, colum)) ' customer Name.
        End If
        ' When add2tag0 is zero the main address is used. Any non-zero value switches to the
        ' D-prefixed delivery address. In both cases an empty street line is skipped, but the city
        ' and postcode line is always printed.
        If Val(IvTopRec0.add2tag0) = 0 Then
            Rub = VB.Mid(Trim(IvTopRec0.add0) & Space(colum), 1, colum)
            If Trim(Rub) = "" = False Then
                e.WriteLine(Rub)
            End If

            e.WriteLine(VB.Mid(Trim(IvTopRec0.city0) & " " & Trim(IvTopRec0.post0) & Space(colum), 1, colum)) ' customer C/P.

        Else
            Rub = VB.Mid(Trim(IvTopRec0.Dadd0) & Space(colum), 1, colum)
            If Trim(Rub) = "" = False Then
                e.WriteLine(Rub) ' customer Street No.
            End If
            e.WriteLine(VB.Mid(Trim(IvTopRec0.Dcity0) & " " & Trim(IvTopRec0.Dpost0) & Space(colum), 1, colum)) ' customer C/P.
        End If
        ' crdate0 is read as year, month and day by position: characters 1 to 4 give the year, 5
        ' to 6 the month and 7 to 8 the day. They are printed day first, joined by datedash0. Paid
        ' invoices (status P) leave this line out.
        If IvTopRec0.Stat0 <> "P" Then
            e.WriteLine(VB.Mid(InTit & " Date = " & VB.Mid(IvTopRec0.crdate0, 7, 2) & datedash0 & VB.Mid(IvTopRec0.crdate0, 5, 2) & datedash0 & VB.Mid(IvTopRec0.crdate0, 1, 4) & Space(colum), 1, colum))

        End If
        ' The printed date comes from the invoice's IDay0, IMonth0 and IYear0 fields, not from the
        ' clock. Only the time suffix uses Now.
        e.WriteLine(VB.Mid("Printed Date = " & IvTopRec0.IDay0 & datedash0 & IvTopRec0.IMonth0 & datedash0 & IvTopRec0.IYear0 & Format(Now(), "-hh:mmtt") & Space(colum), 1, colum))
        If Trim(IvTopRec0.PaymentType0) <> "" Then
            e.WriteLine(VB.Mid("Payment By = " & Trim(IvTopRec0.PaymentType0) & Space(colum), 1, colum))
        End If

        ' Staff0 is turned into a number and used as an index into User0, so a blank value reads
        ' entry 0.
        If Trim(User0(Val(IvTopRec0.Staff0)).username0) <> "" Then
            e.WriteLine(VB.Mid("Sales Rep = " & Trim(User0(Val(IvTopRec0.Staff0)).username0) & Space(colum), 1, colum)) ' Username
        End If

        If Trim(IvTopRec0.order0) <> "" Then
            e.WriteLine(VB.Mid(Trim(AllSetup0.InvOrderName0) & " = " & Trim(IvTopRec0.order0) & Space(colum), 1, colum))

        End If
        If posCompSetup0.IDocketBrand0 = "0" Or posCompSetup0.IDocketBrand0 = "2" Then
            e.Write(Chr(27) & "!" & Chr(8))
        End If
        If posCompSetup0.IDocketBrand0 = "1" Then
            e.Write(Chr(27) & "E") ' EMPASISED Text
        End If

        e.WriteLine("_".PadRight(colum, "_")) '   Underline

        ' Price columns are printed only when printToT is 6. Any other value gives a quantity and
        ' description heading.
        If printToT = 6 Then
            If colum < 39 Then
                If posCompSetup0.printunitwithTax0 = "1" Then
                    e.WriteLine(VB.Mid("Qty.       Each+  tax      Price" & Space(colum), 1, colum)) ' Header Text2
                Else
                    e.WriteLine(VB.Mid("Qty.       xUnit  tax      Price" & Space(colum), 1, colum))
                End If
            Else
                If posCompSetup0.printunitwithTax0 = "1" Then
                    e.WriteLine(VB.Mid("Qty.       Each+   Unit/tax      Price" & Space(colum), 1, colum)) ' Header Text2
                Else
                    e.WriteLine(VB.Mid("Qty.       xUnit   Unit/tax      Price" & Space(colum), 1, colum)) ' Header Text3
                End If
            End If
        Else
            ' NO PRICE
            e.WriteLine(VB.Mid("Qty.       Description" & Space(colum), 1, colum))

        End If
        e.WriteLine("_".PadRight(colum, "_")) '   Underline
        If posCompSetup0.IDocketBrand0 = "0" Or posCompSetup0.IDocketBrand0 = "2" Then
            e.Write(Chr(27) & "!" & Chr(0)) ' Font A
        End If
        If posCompSetup0.IDocketBrand0 = "1" Then
            e.Write(Chr(27) & "F")
        End If

        ' The loop covers entries 1 to PageLen0 of ivlist0. A row with no part number, no name and
        ' a zero sell price is skipped completely.
        For J = 1 To Val(IvTopRec0.PageLen0)
            If Trim(ivlist0(J).partnum0 & ivlist0(J).partname0) = "" And Val(ivlist0(J).Sell0) = 0 Then
            Else
                ' Rows with a file name, or a part number starting with ">", are treated as
                ' changed-description rows. When printNoPart0 is "1" they print the name alone;
                ' otherwise the trimmed part number and two spaces come first. All other rows
                ' print the part number and name joined. linefix receives the text and the width.
                If posCompSetup0.printNoPart0 = "1" Then
                    If Trim(ivlist0(J).FileName0) <> "" Or Mid(ivlist0(J).partnum0, 1, 1) = ">" Then
                        Rub = RTrim(ivlist0(J).partname0) ' change part description
                        Call linefix(e, Rub, colum)
                    Else
                        Rub = Trim(ivlist0(J).partnum0 & ivlist0(J).partname0)
                        Call linefix(e, Rub, colum)
                    End If
                Else
                    If Trim(ivlist0(J).FileName0) <> "" Or Mid(ivlist0(J).partnum0, 1, 1) = ">" Then
                        Rub = RTrim(Trim(ivlist0(J).partnum0) & "  " & ivlist0(J).partname0) ' change part description
                        Call linefix(e, Rub, colum)
                    Else
                        Rub = Trim(ivlist0(J).partnum0 & ivlist0(J).partname0)
                        Call linefix(e, Rub, colum)
                    End If
                End If

                sell = Val(ivlist0(J).Sell0)
                TaxPer = Val(ivlist0(J).Tax0)
                cost = Val(ivlist0(J).Cost0)
                nogst = Val(ivlist0(J).TaxBeforMarkup0)
                qty = Val(ivlist0(J).qty0)
                ' A quantity that Val reads as 0 becomes 1 unless the field literally says "0".
                ' For example, a blank qty0 counts as 1, while "0" stays 0.
                If qty = 0 And Trim(ivlist0(J).qty0) <> "0" Then
                    qty = 1
                End If
                ' GST for each item
                tax = GetTaxF(cost, sell, TaxPer, nogst)
                ' A is the ex-tax unit price and B the ex-tax line total, both with the CY prefix.
                ' C is the tax amount from GetTaxF. D is the tax-inclusive line total in currency
                ' format. sel is the unit price including tax.
                A = CY & Format(sell - tax, CF)
                B = CY & Format((sell - tax) * qty, CF)
                C = Format(tax, "0.00")
                D = Format(sell * qty, "c")
                sel = CY & Format(sell, CF)
                ' The price line is built in fixed columns: quantity padded to 6, unit price 10 or
                ' 11, tax 4 or 10, and line total 13. At width 40 that is 6+11+10+13 = 40. Below
                ' 39 it is 6+10+4+13 = 33, which leaves room before the cut-off at colum.
                Rub = Trim(ivlist0(J).qty0).PadRight(6)
                ' Rows whose part number starts with "-" get price formatting even when printToT
                ' is not 6.
                If printToT = 6 Or Mid(ivlist0(J).partnum0, 1, 1) = "-" Then
                    If Val(ivlist0(J).Sell0) <> 0 Then
                        ' The labels are matched by exact length: "- TOTAL -" is 9 characters and
                        ' "- SUB-TOTAL -" is 13, and case is ignored. These rows skip the unit and
                        ' tax columns.
                        If (UCase(Mid(ivlist0(J).partnum0, 1, 9)) <> "- TOTAL -") And (UCase(Mid(ivlist0(J).partnum0, 1, 13)) <> "- SUB-TOTAL -") Then
                            If colum < 39 Then
                                If posCompSetup0.printunitwithTax0 = "1" Then
                                    Rub = Rub & sel.PadLeft(10)
                                Else
                                    Rub = Rub & A.PadLeft(10)
                                End If
                                ' On narrow dockets the tax column shows only the bare value of
                                ' the row's tax field, with no % sign.
                                Rub = Rub & Val(ivlist0(J).tax0).ToString.PadLeft(4)
                            Else
                                If posCompSetup0.printunitwithTax0 = "1" Then
                                    Rub = Rub & sel.PadLeft(11)
                                Else
                                    Rub = Rub & A.PadLeft(11)
                                End If
                                ' With PrintTaxPrice0 set to "1", the wide layout shows the tax
                                ' amount C. Otherwise it shows the rate with a % sign.
                                If posCompSetup0.PrintTaxPrice0 = "1" Then
                                    Rub = Rub & C.PadLeft(10)
                                Else
                                    Rub = Rub & (Val(ivlist0(J).tax0).ToString & "%").PadLeft(10)
                                End If
                            End If
                        End If
                        If (UCase(Mid(ivlist0(J).partnum0, 1, 9)) <> "- TOTAL -") And (UCase(Mid(ivlist0(J).partnum0, 1, 13)) <> "- SUB-TOTAL -") Then
                            If posCompSetup0.printExTax0 = "1" Then
                                Rub = Rub & B.PadLeft(13)
                            Else
                                Rub = Rub & D.PadLeft(13)
                            End If
                        Else
                            ' Total and sub-total rows replace Rub completely with one amount
                            ' right-aligned across the full width. That amount is the stored Cost0
                            ' when printing ex-tax, or Sell0 as currency otherwise.
                            If posCompSetup0.printExTax0 = "1" Then
                                Rub = Format(Val(ivlist0(J).Cost0), CF).PadLeft(colum)
                            Else
                                Rub = Format(Val(ivlist0(J).Sell0), "c").PadLeft(colum)
                            End If
                        End If
                    End If
                End If
                ' A zero-price row whose quantity is 1 prints no price line, so only its
                ' description from linefix appears. This includes rows whose quantity was
                ' defaulted to 1 above.
                If (Val(ivlist0(J).Sell0) = 0) And qty = 1 Then
                Else
                    If posCompSetup0.IDocketBrand0 = "0" Or posCompSetup0.IDocketBrand0 = "2" Then
                        e.Write(Chr(27) & "!" & Chr(8))
                    End If
                    If posCompSetup0.IDocketBrand0 = "1" Then
                        e.Write(Chr(27) & "E") ' EMPASISED Text
                    End If

                    ' Price lines are printed in the emphasised style, and the normal font is
                    ' restored straight after.
                    e.WriteLine(VB.Mid(Rub & Space(colum), 1, colum)) ' main description/price or fileName

                    If posCompSetup0.IDocketBrand0 = "0" Or posCompSetup0.IDocketBrand0 = "2" Then


                        e.Write(Chr(27) & "!" & Chr(0)) ' Font A
                    End If
                    If posCompSetup0.IDocketBrand0 = "1" Then
                        e.Write(Chr(27) & "F")
                    End If
                End If
            End If
        Next

        ' Loyalty points print only for customers with pointYN0 set to "1". Paid invoices show the
        ' balance. Unpaid ones show the current balance plus this invoice's points, marked as due
        ' when paid.
        If custrec0.pointYN0 = "1" Then
            If IvTopRec0.Stat0 = "P" Then

                If colum < 39 Then
                    Rub = ("Accrued Points = " & Trim(custrec0.pointBAL0)).PadRight(colum)
                Else
                    Rub = ("Accrued Loyalty Points = " & Trim(custrec0.pointBAL0)).PadRight(colum)
                End If
            Else
                ' This text is padded to 40 and then clipped to colum on the next line, so narrow
                ' dockets can lose the tail.
                Rub = ("Lty Points=" & Trim(custrec0.pointBAL0) & "+" & Trim(IvTopRec0.pointBAL0) & " When Paid").PadRight(40)
            End If
            e.WriteLine(VB.Mid(Rub & Space(colum), 1, colum))
        End If

        If posCompSetup0.IDocketBrand0 = "0" Or posCompSetup0.IDocketBrand0 = "2" Then
            e.Write(Chr(27) & "!" & Chr(8))
        End If
        If posCompSetup0.IDocketBrand0 = "1" Then
            e.Write(Chr(27) & "E") ' EMPASISED Text
        End If
        e.WriteLine("_".PadRight(colum, "_")) '   Underline

        ' The ex-tax figure is invTotal0 minus invtaxtot0. For example, a total of 115 with tax of
        ' 15 prints 100. Each total line pads its amount to 13 and then right-aligns the whole
        ' label to the docket width.
        Rub = "Ex-" & taxL & " Total = " & Format(Val(IvTopRec0.invTotal0) - Val(IvTopRec0.invtaxtot0), "currency").PadLeft(13)
        Rub = Rub.PadLeft(colum)
        e.WriteLine((VB.Mid(Rub & Space(colum), 1, colum))) ' Invoice Total

        Rub = taxL & " Total = " & Format(Val(IvTopRec0.invtaxtot0), "currency").PadLeft(13)
        Rub = Rub.PadLeft(colum)
        e.WriteLine((VB.Mid(Rub & Space(colum), 1, colum))) ' Invoice Total


        Rub = "Total With " & taxL & " = " & Format(Val(IvTopRec0.invTotal0), "currency").PadLeft(13)
        Rub = Rub.PadLeft(colum)
        e.WriteLine((VB.Mid(Rub & Space(colum), 1, colum))) ' Invoice Total

        ' This block decides the last total line. A paid invoice shows the full total as paid and
        ' 0 outstanding. A part-paid invoice shows the amount paid and then the balance, for
        ' example 115 - 40 = 75. That balance is labelled "Outstanding" for statuses L, H, N, J
        ' and B, and with the InTit title for any other status.
        If Val(IvTopRec0.PartPaid0) <> 0 Or IvTopRec0.Stat0 = "P" Then   ' Partpayment
            If IvTopRec0.Stat0 = "P" Then
                Rub = ("Paid Amount = " & Format(Val(IvTopRec0.invTotal0), "currency").PadLeft(13)).PadLeft(colum)
                e.WriteLine((VB.Mid(Rub & Space(colum), 1, colum))) ' Invoice Total 
                Rub = ("Outstanding Total = " & Format(0, "currency").PadLeft(13)).PadLeft(colum)
            Else
                Rub = ("Paid Amount = " & Format(Val(IvTopRec0.PartPaid0), "currency").PadLeft(13)).PadLeft(colum)
                e.WriteLine((VB.Mid(Rub & Space(colum), 1, colum))) ' Invoice Total
                If InStr("LHNJB", IvTopRec0.Stat0) > 0 Then
                    Rub = ("Outstanding Total = ")
                Else
                    Rub = (InTit & " Total = ")
                End If
                Rub = Rub & Format(Val(IvTopRec0.invTotal0) - Val(IvTopRec0.PartPaid0), "currency").PadLeft(13)
                Rub = Rub.PadLeft(colum)
            End If
        Else
            ' With no payment at all, the balance line uses the InTit title and subtracts
            ' PartPaid0, which is zero here.
            Rub = (InTit & " Total = " & Format(Val(IvTopRec0.invTotal0) - Val(IvTopRec0.PartPaid0), "currency").PadLeft(13))
            Rub = Rub.PadLeft(colum)
        End If
        ' When acttag is 1, the message replaces whatever balance line was built above.
        If acttag = 1 Then
            Rub = "** Still has Outstanding Total **"
        End If
        e.WriteLine((VB.Mid(Rub & Space(colum), 1, colum))) ' Invoice Total

        e.WriteLine("_".PadRight(colum, "_")) '   Underline

        ' changeamount is a string. The change line appears only when it reads as a non-zero
        ' number.
        If Val(changeamount) <> 0 Then
            Rub = "Change = " & Format(Val(changeamount), "currency").PadLeft(13)
            Rub = Rub.PadLeft(colum)
            e.WriteLine(VB.Mid(Rub & Space(colum), 1, colum))
        End If

        ' For statuses N, H, L and J, terms over 6 days are printed as a day count. Anything 6 or
        ' less, blank included, prints "DUE NOW".
        If InStr("NHLJ", IvTopRec0.Stat0) > 0 Then
            Rub = "PAYMENT TERMS "
            If Val(IvTopRec0.term0) > 6 Then
                Rub = Rub & Trim(IvTopRec0.term0) & " DAYS"
            Else
                Rub = Rub & "DUE NOW"
            End If
            e.WriteLine(VB.Mid(Rub & Space(colum), 1, colum))

        End If

        If posCompSetup0.IDocketBrand0 = "0" Or posCompSetup0.IDocketBrand0 = "2" Then
            e.Write(Chr(27) & "!" & Chr(0)) ' Font A
        End If
        If posCompSetup0.IDocketBrand0 = "1" Then
            e.Write(Chr(27) & "F")
        End If

        ' Both invoice notes always go through linefix, even when they are empty.
        Call linefix(e, Trim(posCompSetup0.invnote10), colum)
        Call linefix(e, Trim(posCompSetup0.invnote20), colum)

        If posCompSetup0.IDocketBrand0 = "0" Or posCompSetup0.IDocketBrand0 = "2" Then
            e.Write(Chr(27) & "!" & Chr(8))
        End If
        If posCompSetup0.IDocketBrand0 = "1" Then
            e.Write(Chr(27) & "E") ' EMPASISED Text
        End If

        If InStr("NHLJ", IvTopRec0.Stat0) > 0 Then
            ' The due date is worked out on a 360-day year of 30-day months. For example, month 2,
            ' term 20 and day 5 give year*360 + 60 + 20 + 5 + 1. When md0 is "M", a fixed 31
            ' replaces the invoice day. todaynumber has to be on the same scale for the comparison
            ' to mean anything.
            ink = (Val(IvTopRec0.IYear0) * 360) + (Val(IvTopRec0.IMonth0) * 30) + Val(IvTopRec0.term0)
            If IvTopRec0.md0 = "M" Then
                ink = ink + 30 + 1
            Else
                ink = ink + Val(IvTopRec0.IDay0) + 1
            End If
            ' The not-paid note is printed only while the invoice is not yet due, and only for
            ' status N.
            If todaynumber >= ink Then
            Else
                If IvTopRec0.Stat0 = "N" Then
                    Call linefix(e, Trim(posCompSetup0.notPaidNote0), colum)
                End If
            End If
        End If
        ' Each of the statuses L, H, P and B adds its own closing note. Only B uses fixed text
        ' instead of a setup field.
        If IvTopRec0.Stat0 = "L" Then
            Call linefix(e, Trim(posCompSetup0.LaybuyNote0), colum)
        End If
        If IvTopRec0.Stat0 = "H" Then
            Call linefix(e, Trim(posCompSetup0.HireNote0), colum)
        End If
        If IvTopRec0.Stat0 = "P" Then
            Call linefix(e, Trim(posCompSetup0.paidNote0), colum)
        End If
        If IvTopRec0.Stat0 = "B" Then
            Call linefix(e, Trim("Please Wait For Invoice Before Payment"), colum)
        End If
        If posCompSetup0.IDocketBrand0 = "0" Or posCompSetup0.IDocketBrand0 = "2" Then
            e.Write(Chr(27) & "!" & Chr(0)) ' Font A
        End If
        If posCompSetup0.IDocketBrand0 = "1" Then
            e.Write(Chr(27) & "F")
        End If

        e.WriteLine(" ")

        If posCompSetup0.IDocketBrand0 = "0" Or posCompSetup0.IDocketBrand0 = "2" Then
            ' Alignment is set back to left before the feed lines. This keeps the next job from
            ' starting centred.
            e.Write(Chr(27) & "a" & Chr(0))
        End If
        If posCompSetup0.IDocketBrand0 = "1" Then
            e.Write(Chr(27) & Chr(29) & "a" & Chr(0))
        End If

        ' docLines0 blank lines feed the paper past the cutter. A blank or zero setting gives no
        ' feed.
        For H = 1 To Val(posCompSetup0.docLines0)
            e.WriteLine(" ")
        Next

        ' The cut is sent only when IDCuter0 is "1", and each brand code has its own cut sequence.
        ' Any other brand code gets no cut.
        If posCompSetup0.IDCuter0 = "1" Then
            If posCompSetup0.IDocketBrand0 = "0" Then
                e.WriteLine(Chr(&H1D) & "VB")
            End If
            If posCompSetup0.IDocketBrand0 = "1" Then
                e.WriteLine(Chr(27) & "d1")
            End If
            If posCompSetup0.IDocketBrand0 = "2" Then
                e.WriteLine(Chr(27) & "V" & Chr(1))
            End If
        End If

        Exit Sub

eioxx:
        ' The message includes the configured docket port so the user can see which printer
        ' failed.
        MsgBox("Error in printing to Docket Printer. codename (EscInvoicePrint) " & posCompSetup0.IDocketPort0, , "Printing Error")
        Exit Sub

    End Sub

End Class
