' Prints a till's day-takings report by placing text and rules with PrintText and PrintLine at
' fixed x offsets and a running y position. It prints a title and header, optionally lists
' invoices from DayTakeAy0 starting at index J, and then prints totals taken from DayTakeAy0(0)
' and ledger amounts, with DayTakeAy0(1) in the column at 170 and DayTakeAy0(0) in the column at
' 250. Font name, size, bold and line width are shared fields that must be set before each print
' call, so the order of assignments decides how each item looks. J is shared state: it defaults to
' 2, the invoice loop advances it, and the footer loop reuses it.
Imports System.Drawing.Printing
Imports C1.Win.C1Spell

Partial Public Class setupform
    Inherits System.Windows.Forms.Form

    Public Sub DaytakePrintDoc(ByVal e As Object)
        ' A zero J starts the invoice listing at index 2, after entries 0 and 1, which the code
        ' below reads as totals.
        If J = 0 Then J = 2
        ' Any runtime error from here on jumps to DocumentError, which reports the current J and
        ' stops printing this page.
        On Error GoTo DocumentError
        Dim i1, i2, i3 As Integer
        Dim Doc As String
        Doc = datemonth0 & dateday0 & "PS" & Trim$(computer)
        PFontSize = 12
        PFontBold = True
        PFontItalic = False
        i2 = 5              'distance from left side or right side FLUSH
        ' i1 is the running vertical position. Each printed row adds its own step: 12 for invoice
        ' rows and 5 to 25 elsewhere.
        i1 = 10
        i3 = 88
        PrintText(e, "Till " & computer & " Days Takings " & Doc, 0, i1, True)
        PFontSize = 8
        i1 = i1 + 20
        PrintText(e, Trim$(HEAD0(1).textdata0), 0, i1, True)
        i1 = i1 + 15
        PrintText(e, Format$(Now, "Long Date"), 0, i1, True)

        ' The invoice list prints only when CNT is 6 and J has not passed DayTaketop. Otherwise
        ' the report goes straight to the totals.
        If CNT = 6 And J < DayTaketop + 1 Then
            PFontName = "Arial"
            PFontSize = 8            '     {ADDED IN REPORT}
            PFontBold = False
            PFontItalic = False
            i1 = i1 + 18
            PrintText(e, "Inv No.", 0, i1, True)
            PrintText(e, "Day", 65, i1, True)
            PrintText(e, "Type", 90, i1, True)
            PrintText(e, "Paid", 248, i1, False)
            PDrawWidth = 1.5
            i1 = i1 + 15
            PrintLine(e, 0, i1, 250, i1)
            PDrawWidth = 1
            i1 = i1 + 5
            PFontSize = 8
            While J <= DayTaketop
                ' A Stat0 of "I" prefixes the invoice number with "*", which matches the "*
                ' Already in Ledger" line further down.
                If DayTakeAy0(J).Stat0 = "I" Then A = "*" Else A = ""
                PrintText(e, A & DayTakeAy0(J).invoiceNo0, 0, i1, True)
                PrintText(e, DayTakeAy0(J).day0, 65, i1, True)
                PrintText(e, DayTakeAy0(J).chequeNo0, 85, i1, True)
                ' Paid is the amount less what went on account. For example, a total of 100 with
                ' 30 on account prints 70.
                PrintText(e, Format$(Val(DayTakeAy0(J).total0) - Val(DayTakeAy0(J).onAccount0), "c"), 250, i1, False)
                i1 = i1 + 12
                ' After the loop J equals DayTaketop + 1, so a later call that keeps this J skips
                ' the list.
                J = J + 1
            End While
            i1 = i1 + 5
            PDrawWidth = 1
            PrintLine(e, 0, i1, 250, i1)
            PDrawWidth = 0.25
        End If

        i1 = i1 + 18
        PDrawWidth = 1.5
        PrintLine(e, 0, i1, 250, i1)
        PDrawWidth = 1
        PFontName = "Arial"
        PFontSize = 10            '     {ADDED IN REPORT}
        PFontBold = False
        PFontItalic = False
        i1 = i1 + 5
        PrintText(e, "Tax", 0, i1, True)
        ' Entry 0 supplies all the day-total figures in this section.
        PrintText(e, Format$(Val(DayTakeAy0(0).tottax0), "c"), 250, i1, False)
        If Val(DayTakeAy0(0).cashout0) <> 0 Then
            i1 = i1 + 18
            PrintText(e, "Cash Out", 0, i1, True)
            ' Cash out is negated so that it prints as a deduction.
            PrintText(e, Format$(-Val(DayTakeAy0(0).cashout0), "c"), 250, i1, False)
        End If
        i1 = i1 + 18
        PrintText(e, "Received", 0, i1, True)
        ' The amount received excludes on-account sales, the same rule used for each invoice row.
        PrintText(e, Format$(Val(DayTakeAy0(0).total0) - Val(DayTakeAy0(0).onAccount0), "c"), 250, i1, False)
        If Val(DayTakeAy0(0).onAccount0) <> 0 Then
            i1 = i1 + 18
            PrintText(e, "On Account", 0, i1, True)
            PrintText(e, Format$(Val(DayTakeAy0(0).onAccount0), "c"), 250, i1, False)
        End If
        i1 = i1 + 18
        PDrawWidth = 1.5
        PrintLine(e, 0, i1, 250, i1)
        PDrawWidth = 1
        PFontBold = True
        i1 = i1 + 8
        PrintText(e, "Day Gross", 0, i1, True)
        ' Day Gross is total less cash out. For example, 500 total and 50 cash out give 450.
        PrintText(e, Format$(Val(DayTakeAy0(0).total0) - Val(DayTakeAy0(0).cashout0), "c"), 250, i1, False)
        i1 = i1 + 18
        PrintText(e, "All New Sales only", 0, i1, True)
        ' Name0 is read as a number through Val and is subtracted after cash out.
        PrintText(e, Format$(Val(DayTakeAy0(0).total0) - Val(DayTakeAy0(0).cashout0) - Val(DayTakeAy0(0).Name0), "c"), 250, i1, False)
        i1 = i1 + 18
        PrintText(e, "Profit on New - Tax", 0, i1, True)
        ' For example, total 500, cash out 50, cost 200 and tax 40 give 210.
        PrintText(e, Format$(Val(DayTakeAy0(0).total0) - Val(DayTakeAy0(0).cashout0) - Val(DayTakeAy0(0).cost0) - Val(DayTakeAy0(0).tottax0), "c"), 250, i1, False)
        PFontBold = False
        i1 = i1 + 18
        PDrawWidth = 1.5
        PrintLine(e, 0, i1, 250, i1)
        PDrawWidth = 1
        i1 = i1 + 18
        PrintText(e, "    AMOUNTS SENT TO LEDGER", 0, i1, True)
        ' Each card row appears only when entry 1 has a nonzero amount for it. Entry 1 prints at x
        ' 170 and entry 0 at x 250.
        If Val(DayTakeAy0(1).card10) <> 0 Then
            i1 = i1 + 18
            PrintText(e, AllSetup0.card1name0, 0, i1, True)
            PrintText(e, Format$(Val(DayTakeAy0(1).card10), "c"), 170, i1, False)
            PrintText(e, Format$(Val(DayTakeAy0(0).card10), "c"), 250, i1, False)
        End If
        If Val(DayTakeAy0(1).card20) <> 0 Then
            i1 = i1 + 18
            PrintText(e, AllSetup0.card2name0, 0, i1, True)
            PrintText(e, Format$(Val(DayTakeAy0(1).card20), "c"), 170, i1, False)
            PrintText(e, Format$(Val(DayTakeAy0(0).card20), "c"), 250, i1, False)
        End If
        If Val(DayTakeAy0(1).card30) <> 0 Then
            i1 = i1 + 18
            PrintText(e, AllSetup0.card3name0, 0, i1, True)
            PrintText(e, Format$(Val(DayTakeAy0(1).card30), "c"), 170, i1, False)
            PrintText(e, Format$(Val(DayTakeAy0(0).card30), "c"), 250, i1, False)
        End If
        If Val(DayTakeAy0(1).card40) <> 0 Then
            i1 = i1 + 18
            PrintText(e, AllSetup0.card4name0, 0, i1, True)
            PrintText(e, Format$(Val(DayTakeAy0(1).card40), "c"), 170, i1, False)
            PrintText(e, Format$(Val(DayTakeAy0(0).card40), "c"), 250, i1, False)
        End If
        If Val(DayTakeAy0(1).card50) <> 0 Then
            i1 = i1 + 18
            PrintText(e, AllSetup0.card5name0, 0, i1, True)
            PrintText(e, Format$(Val(DayTakeAy0(1).card50), "c"), 170, i1, False)
            PrintText(e, Format$(Val(DayTakeAy0(0).card50), "c"), 250, i1, False)
        End If
        If Val(DayTakeAy0(1).Cheque0) <> 0 Then
            i1 = i1 + 18
            PrintText(e, "Cheque", 0, i1, True)
            PrintText(e, Format$(Val(DayTakeAy0(1).Cheque0), "c"), 170, i1, False)
            PrintText(e, Format$(Val(DayTakeAy0(0).Cheque0), "c"), 250, i1, False)
        End If
        ' Eftpos and Cash always print, even when their values are zero.
        i1 = i1 + 18
        PrintText(e, "Eftpos", 0, i1, True)
        PrintText(e, Format$(Val(DayTakeAy0(1).eftpos0), "c"), 170, i1, False)
        PrintText(e, Format$(Val(DayTakeAy0(0).eftpos0), "c"), 250, i1, False)
        i1 = i1 + 18
        PrintText(e, "Cash", 0, i1, True)
        ' When entry 1 has cash out, both columns show cash net of cash out. Otherwise they show
        ' raw cash.
        If Val(DayTakeAy0(1).cashout0) <> 0 Then
            PrintText(e, Format$(Val(DayTakeAy0(1).cash0) - Val(DayTakeAy0(1).cashout0), "c"), 170, i1, False)
            PrintText(e, Format$(Val(DayTakeAy0(0).cash0) - Val(DayTakeAy0(0).cashout0), "c"), 250, i1, False)
        Else
            PrintText(e, Format$(Val(DayTakeAy0(1).cash0), "c"), 170, i1, False)
            PrintText(e, Format$(Val(DayTakeAy0(0).cash0), "c"), 250, i1, False)
        End If
        i1 = i1 + 18
        PDrawWidth = 1
        PrintLine(e, 0, i1, 250, i1)
        PDrawWidth = 0.25
        i1 = i1 + 5
        PFontBold = True
        PrintText(e, "Total to Ledger =", 0, i1, True)
        ' The ledger total nets out cash out and on account from entry 1. For example, 300 − 20 −
        ' 30 gives 250.
        PrintText(e, Format$(Val(DayTakeAy0(1).total0) - Val(DayTakeAy0(1).cashout0) - Val(DayTakeAy0(1).onAccount0), "c"), 250, i1, False)
        i1 = i1 + 15
        PrintText(e, "* Already in Ledger =", 0, i1, True)
        ' Already in Ledger is entry 0's net minus entry 1's net. For example, a net of 400
        ' against 250 prints 150, the amount not in the "Total to Ledger" line.
        PrintText(e, Format$(Val(DayTakeAy0(0).total0) - Val(DayTakeAy0(0).cashout0) - Val(DayTakeAy0(0).onAccount0) - (Val(DayTakeAy0(1).total0) - Val(DayTakeAy0(1).cashout0) - Val(DayTakeAy0(1).onAccount0)), "c"), 250, i1, False)
        i1 = i1 + 15
        PrintText(e, "Till Total To Ledger =", 0, i1, True)
        PrintText(e, Format$(Val(DayTakeAy0(0).total0) - Val(DayTakeAy0(0).cashout0) - Val(DayTakeAy0(0).onAccount0), "c"), 250, i1, False)
        i1 = i1 + 25
        PFontSize = 8          '     {ADDED IN REPORT}
        PFontBold = False
        ' pageNum is reset to 0 here and again in the error handler.
        pageNum = 0
        PFontBold = False
        i1 = i1 + 15
        PrintLine(e, 0, i1, 250, i1)
        ' Each of the docLines0 iterations only moves i1 down by 15, which leaves blank space.
        ' This loop also overwrites J.
        For J = 1 To Val(posCompSetup0.docLines0)
            i1 = i1 + 15

        Next
        PFontBold = False
        PDrawWidth = 0.5
        ' Small dots at x 10 and 280 mark the lowest printed position.
        PrintText(e, ".", 10, i1, True)
        PrintText(e, ".", 280, i1, False)
        Application.DoEvents()
        Exit Sub
DocumentError:
        Dim M As String
        ' J in this message is either an invoice index or a footer counter, depending on where the
        ' error occurred.
        M = "line" & Str(J) & " Error in document " & Str(Err.Number) & Err.Description
        MsgBox(M)
        pageNum = 0
    End Sub

End Class
