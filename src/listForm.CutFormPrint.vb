' Draws an invoice-style document onto a print page through the shared Printing helper, whose
' font, colour and pen properties act as state that each call sets before it draws.
' PrintcutformData can first draw the letterhead and boxes, then prints a centred title and passes
' the line items to printinvoicebody. When that call finishes on this page, it prints the totals,
' payment status, terms, notes, payment images and the address block at fixed coordinates.
' PrintsmallformBoxs draws a fixed frame of rectangles and rules, optionally in royal blue, and
' restores black at the end.
Imports System.Drawing.Printing
Imports Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.Drawing
Imports System.Drawing.Graphics
Imports SPellCom = C1.Win.C1Spell

Partial Public Class listForm
    Inherits System.Windows.Forms.Form
#Region " print Section "

    Public Sub PrintcutformData(ByVal e)
        Dim acctcaption As String = " ", t As Integer, t1 As Integer, t0 As Integer, digtlnote1 As Double, S As String, posi() As String, i As Integer

        ' When exportboxs is 1, the letterhead and boxes are drawn whatever the setup flags say.
        If Val(posCompSetup0.printLhead0) = 1 Or exportboxs = 1 Then PrintLetterhead(e)
        If Val(posCompSetup0.printBox0) = 1 Or exportboxs = 1 Then PrintcutformBoxs(e)
            Printing.PFontName = "Times New Roman" : Printing.PFontSize = 16 : Printing.PFontBold = True : Printing.PFontItalic = False : Printing.PFontUnderline = False : Printing.PForeColor = Color.Black
            ' The title in rub is centred in a 250-unit band that starts at the header box's x
            ' position, so a 90-wide title starts at that x plus 80.
            Call InvoiceStatus(acctcaption) : t = Printing.TextWidth(e, rub) : Printing.PrintText(e, rub, Val(HEAD0(1).width0) + (250 - t) / 2, CInt(Val(HEAD0(1).height0)) + 5, True)
        ' The body starts at y 690. A t of 0 after the call is treated as the body running past
        ' this page, so only the carry-forward notice prints, pageNum advances, and the footer is
        ' skipped.
        t = 690 : Call printinvoicebody(e, acctcaption, t)
        If t = 0 Then pageNum += 1 : Printing.PFontSize = 10 : S = "TOTAL ON NEXT PAGE" : Printing.PrintText(e, S, 470, 860, True) : Exit Sub
            Printing.PFontSize = 11 : t1 = 725 : S = taxL & " Total" : Printing.PrintText(e, S, 625, t1, False) : S = Format(Val(IvTopRec0.invtaxtot0), "currency") : Printing.PrintText(e, S, 768, t1, False)
            t1 += 15 : S = "Total With " & taxL : Printing.PrintText(e, S, 625, t1, False) : S = Format(Val(IvTopRec0.invTotal0), "currency") : Printing.PrintText(e, S, 768, t1, False)
            ' The ex-tax figure is the total minus the tax, so a total of 110 with 10 tax prints
            ' 100. Each following row is 19 units lower.
            t1 = 775 : S = "Ex-" & taxL & " Total" : Printing.PrintText(e, S, 625, t1, False) : S = Format(Val(IvTopRec0.invTotal0) - Val(IvTopRec0.invtaxtot0), "currency") : Printing.PrintText(e, S, 768, t1, False)
            t1 += 19 : S = taxL & " Total" : Printing.PrintText(e, S, 625, t1, False) : S = Format(Val(IvTopRec0.invtaxtot0), "currency") : Printing.PrintText(e, S, 768, t1, False)
            t1 += 19 : S = "Total With " & taxL : Printing.PrintText(e, S, 625, t1, False) : S = Format(Val(IvTopRec0.invTotal0), "currency") : Printing.PrintText(e, S, 768, t1, False)
            t1 += 19
            ' Every branch of the payment block ends on y 860. Status P shows the whole total as
            ' paid and nothing outstanding, whatever PartPaid holds.
            If Val(IvTopRec0.PartPaid0) <> 0 Or IvTopRec0.Stat0 = "P" Then
                If IvTopRec0.Stat0 = "P" Then
                    S = "Paid Amount" : Printing.PrintText(e, S, 625, t1, False) : S = Format(Val(IvTopRec0.invTotal0), "currency") : Printing.PrintText(e, S, 768, t1, False) : t1 = 860
                    S = "Outstanding Total " : Printing.PrintText(e, S, 625, t1, False) : S = Format(0, "currency") : Printing.PrintText(e, S, 768, t1, False)
                Else
                    S = "Paid Amount" : Printing.PrintText(e, S, 625, t1, False) : S = Format(Val(IvTopRec0.PartPaid0), "currency") : Printing.PrintText(e, S, 768, t1, False) : t1 = 860
                    ' An empty status also matches here, because InStr returns 1 for an empty
                    ' search string.
                    If InStr("LHNJB", IvTopRec0.Stat0) > 0 Then
                        ' With acttag 1, a sentence is printed in the amount column instead of a
                        ' label, and the outstanding figure below is suppressed.
                        If acttag = 1 Then S = "Part Paid Only Still has Outstanding Total " : Printing.PrintText(e, S, 768, t1, False)
                        If acttag = 0 Then S = "Outstanding Total " : Printing.PrintText(e, S, 625, t1, False)
                    Else
                        If acttag = 0 Then S = acctcaption & " Total " : Printing.PrintText(e, S, 625, t1, False)
                    End If
                    ' Outstanding is the total minus the part payment, so a total of 250 with 100
                    ' paid prints 150.
                    If acttag = 0 Then S = Format(Val(IvTopRec0.invTotal0) - Val(IvTopRec0.PartPaid0), "currency") : Printing.PrintText(e, S, 768, t1, False)
                End If
            Else
                t1 = 860
                If acttag = 1 Then S = "Not Paid Still has Outstanding Total " : Printing.PrintText(e, S, 768, t1, False)
                If acttag = 0 Then S = acctcaption & " Total " : Printing.PrintText(e, S, 625, t1, False) : S = Format(Val(IvTopRec0.invTotal0) - Val(IvTopRec0.PartPaid0), "currency") : Printing.PrintText(e, S, 768, t1, False)
            End If
            Printing.PFontSize = 10 : t1 = 775
            ' The points line sits 50 units above the totals row. Unpaid documents show the
            ' customer balance plus this document's points, joined as text, not summed.
            If custrec0.pointYN0 = "1" Then
                Printing.PFontSize = 10 : Printing.PFontBold = True
                If IvTopRec0.Stat0 = "P" Then S = "Your Available Loyalty Points = " & Trim(custrec0.pointBAL0) Else S = "Available Loyalty Points = " & Trim(custrec0.pointBAL0) & " + " & Trim(IvTopRec0.pointBAL0) & " This " & acctcaption & " When Paid"
                Printing.PrintText(e, S, 18, t1 - 50, True) : Printing.PFontBold = False
            End If
            If InStr("NHLJ", IvTopRec0.Stat0) > 0 Then
                S = "PAYMENT TERMS" : Printing.PrintText(e, S, 310, t1, True) : Printing.PFontBold = True
                ' A term above 6 prints as days, so a term of 14 gives 14 DAYS. A term of 6 or
                ' less, or a blank term, prints DUE NOW.
                If Val(IvTopRec0.term0) > 6 Then S = Trim(IvTopRec0.term0) & " DAYS" : Printing.PrintText(e, S, 340, t1 + 16, True) Else S = "DUE NOW" : Printing.PrintText(e, S, 335, t1 + 16, True)
                Printing.PFontBold = False
            End If
            t1 = 815 : Printing.PFontSize = 10
            ' A prefix whose Val is non-zero gets a date suffix: the separator, two year
            ' characters taken from position 3, then month and day.
            If Val(IvTopRec0.IPre0) = 0 Then
                rub = IvTopRec0.IPre0 & Trim(IvTopRec0.recordnum0)
            Else
                rub = IvTopRec0.IPre0 & Trim(IvTopRec0.recordnum0) & datedash0 & Mid(dateyear0, 3, 2) & datemonth0 & dateday0
            End If
            S = acctcaption & " No. = " & rub & "     Account No. = " & Trim(IvTopRec0.Actnum0) : Printing.PrintText(e, S, 18, t1, True)
            S = "Account Name = " & IvTopRec0.name0 : Printing.PrintText(e, S, 18, t1 + 15, True)
            Printing.TextLongprint(e, posCompSetup0.invnote10, 300, 470, 1005, 3, 12, 0)
            Printing.TextLongprint(e, posCompSetup0.invnote20, 300, 470, 1045, 3, 12, 0)
            Printing.PFontBold = True : t1 = 846 : Printing.PFontSize = 10
            If InStr("NHLJ", IvTopRec0.Stat0) > 0 Then
                ' The due point is a day count that assumes 360-day years and 30-day months. Year
                ' 10, month 2 and term 14 give 3600 + 60 + 14 = 3674.
                digtlnote1 = (Val(IvTopRec0.IYear0) * 360) + (Val(IvTopRec0.IMonth0) * 30) + Val(IvTopRec0.term0)
                ' A document whose md0 is M adds 31, as if it were dated at month end. Any other
                ' document adds its day plus 1, so day 5 turns 3674 into 3680.
                If IvTopRec0.md0 = "M" Then digtlnote1 += 30 + 1 Else digtlnote1 += Val(IvTopRec0.IDay0) + 1
                ' Once todaynumber reaches the due point, the not-paid note for status N is no
                ' longer printed. Layby and hire notes print on either side of the due point.
                If todaynumber >= digtlnote1 Then
                    If IvTopRec0.Stat0 = "L" Then Printing.TextLongprint(e, posCompSetup0.LaybuyNote0, 425, 18, t1, 2, 12, 0)
                    If IvTopRec0.Stat0 = "H" Then Printing.TextLongprint(e, posCompSetup0.HireNote0, 425, 18, t1, 2, 12, 0)
                Else
                    If IvTopRec0.Stat0 = "L" Then Printing.TextLongprint(e, posCompSetup0.LaybuyNote0, 425, 18, t1, 2, 12, 0)
                    If IvTopRec0.Stat0 = "N" Then Printing.TextLongprint(e, posCompSetup0.notPaidNote0, 425, 18, t1, 2, 12, 0)
                    If IvTopRec0.Stat0 = "H" Then Printing.TextLongprint(e, posCompSetup0.HireNote0, 425, 18, t1, 2, 12, 0)
                End If
            End If
            If IvTopRec0.Stat0 = "P" Then Printing.TextLongprint(e, posCompSetup0.paidNote0, 425, 18, t1, 2, 12, 0)
            If IvTopRec0.Stat0 = "B" Then Printing.TextLongprint(e, "Please Wait For Invoice Before Payment", 425, 18, t1, 2, 12, 0)
            Printing.PFontBold = False
            ' Each of the four HEAD0 slots from 13 to 16 is switched on by a boldtype0 of "1".
            ' Each places an image and its text in one cell of a two-by-two grid, at x 30 or 420
            ' and y 895 or 945.
            If InStr("NHLJS", IvTopRec0.Stat0) > 0 Then
                If Trim(HEAD0(13).boldtype0) = "1" Then Call PrintImage(e, payImage1, 30, 895, 50, 40) : Call PrintPaymenttext(e, 9, 30, 895)
                If Trim(HEAD0(14).boldtype0) = "1" Then Call PrintImage(e, payImage2, 30, 945, 50, 40) : Call PrintPaymenttext(e, 10, 30, 945)
                If Trim(HEAD0(15).boldtype0) = "1" Then Call PrintImage(e, payImage3, 420, 895, 50, 40) : Call PrintPaymenttext(e, 11, 420, 895)
                If Trim(HEAD0(16).boldtype0) = "1" Then Call PrintImage(e, payImage4, 420, 945, 50, 40) : Call PrintPaymenttext(e, 12, 420, 945)
            End If

            Printing.PFontSize = 12 : Printing.PFontName = "Times New Roman" : Printing.PFontBold = False : Printing.PFontItalic = False
            ' The address block starts at y 1000, and each of the three HEAD0 text lines sits 18
            ' units below the one above.
            t1 = 1000 : S = "To:" : Printing.PrintText(e, S, 65, t1, True)
            t1 += 18 : S = Trim(HEAD0(1).textdata0) : Printing.PrintText(e, S, 100, t1, True)
            t1 += 18 : S = Trim(HEAD0(2).textdata0) : Printing.PrintText(e, S, 100, t1, True)
            t1 += 18 : S = Trim(HEAD0(3).textdata0) : Printing.PrintText(e, S, 100, t1, True)

            ' pageNum is reset only after a complete footer. The carry-forward exit above leaves
            ' it incremented.
            pageNum = 0
    End Sub

    Public Sub PrintsmallformBoxs(ByVal e)
        Dim S As String
            ' Any other blueBox0 value keeps whatever colour Printing already holds until the
            ' black reset at the end.
            If Val(posCompSetup0.blueBox0) = 1 Then Printing.PForeColor = Color.RoyalBlue
            ' Outer frames use a 0.8 pen and inner rules a 0.4 pen, and the width is switched
            ' before each group.
            Printing.PDrawWidth = 0.8
            ' The header box is drawn 255 wide at the same HEAD0(1) position used to centre the
            ' title.
            Printing.PrintRectangle(e, Val(HEAD0(1).width0), Val(HEAD0(1).height0), 255, 34, 0, 5)
            Printing.PrintRectangle(e, 15, 225, 455, 100, 0, 5) : Printing.PrintRectangle(e, 485, 200, 285, 150, 0, 0)
            Printing.PDrawWidth = 0.4
            ' Five rules 25 units apart, plus the vertical at 630, split the 285 by 150 box into
            ' two columns of six rows.
            Printing.PrintLine(e, 485, 225, 770, 225) : Printing.PrintLine(e, 485, 250, 770, 250) : Printing.PrintLine(e, 485, 275, 770, 275)
            Printing.PrintLine(e, 485, 300, 770, 300) : Printing.PrintLine(e, 485, 325, 770, 325) : Printing.PrintLine(e, 630, 200, 630, 350)
            ' This main box runs from y 367 to 700. Verticals at 75, 550, 630 and 675 split it
            ' into five columns.
            Printing.PDrawWidth = 0.8 : Printing.PrintRectangle(e, 15, 367, 755, 333, 0, 0)
            Printing.PDrawWidth = 0.4 : Printing.PrintLine(e, 75, 380, 75, 700) : Printing.PrintLine(e, 550, 380, 550, 700)
            Printing.PrintLine(e, 630, 380, 630, 700) : Printing.PrintLine(e, 675, 380, 675, 700)
            ' The footer box runs from 700 to 810 and is split at x 460. The left part has three
            ' cells above y 740, and the right part is split at x 630 and y 785.
            Printing.PDrawWidth = 0.8 : Printing.PrintRectangle(e, 15, 700, 755, 110, 0, 0)
            Printing.PrintLine(e, 460, 700, 460, 810)
            Printing.PDrawWidth = 0.4
            Printing.PrintLine(e, 15, 740, 460, 740)
            Printing.PrintLine(e, 163, 700, 163, 740) : Printing.PrintLine(e, 311, 700, 311, 740)
            Printing.PrintLine(e, 460, 785, 770, 785)
            Printing.PrintLine(e, 630, 700, 630, 810)
            ' This narrow bar at y 357 overlaps the top of the main box, where the column headings
            ' sit.
            Printing.PDrawWidth = 0.8 : Printing.PrintRectangle(e, 20, 357, 742, 21, 0, 4)
            Printing.PDrawWidth = 0.5 : Printing.PFontSize = 5
            S = "Copyright (2007) GarroNex Software 0800000000" : Printing.PrintText(e, S, 15, 1095, True)
            Printing.PFontSize = 10
            ' The two markers are printed at a negative x, so they sit at the page's left edge
            ' level with the main box and the footer.
            S = ">" : Printing.PrintText(e, S, -4, 370, True)
            S = ">" : Printing.PrintText(e, S, -4, 780, True)
            Printing.PFontName = "Times New Roman" : Printing.PForeColor = Color.Black
    End Sub

#End Region
End Class
