' Prints a day-takings report on A4 through the class's PrintText and PrintLine helpers, one page
' per call, resuming from the shared row index J. The first call prints the till header and then a
' boxed detail table of DayTakeAy0 rows, starting at index 2. When a page fills, it writes a
' "more" notice, bumps pageNum and returns. Once every row is printed, it prints a totals box
' taken from summary entries 0 and 1 and resets pageNum to 0. Entry 0 supplies the day's figures
' and entry 1 the "log amount" column.
Imports VB = Microsoft.VisualBasic
Partial Public Class setupform
    Inherits System.Windows.Forms.Form
#Region "windows code"

    Public Sub daytakePrintA4(ByVal e As Object)
        Dim txt As String
        ' J persists between calls, so 0 marks a fresh report; rows start at 2 because entries 0
        ' and 1 hold the summary figures read by the totals section.
        If J = 0 Then J = 2
        ' The handler is set after the J default, so the error message can report which row J had
        ' reached.
        On Error GoTo line_err
        Dim userprintname As String
        userprintname = datemonth0 & dateday0 & "PS" & Trim(computer)
        Call listForm.PrintTopBox(e, "Till " & computer & " Days Takings " & userprintname, 0)

        Dim BOXtop As Integer
        PFontSize = 10
        PFontBold = True : PFontItalic = True
        Dim lnum As Integer = 5
        Dim num As Integer = 70
        ' BOXtop matches the header underline: num 70 plus 18 gives 88, so the column dividers
        ' start exactly at that rule.
        BOXtop = 88
        ' The detail table prints only in mode 6 and while rows remain; a later call with J past
        ' DayTaketop skips straight to the totals.
        If CNT = 6 And J < DayTaketop + 1 Then
            PFontName = "Times new roman"
            txt = "Invoice " : PrintText(e, txt, 70, num, False)
            txt = "Day" : PrintText(e, txt, 85, num, True)
            txt = "Name" : PrintText(e, txt, 230, num, True)
            txt = "Cash " : PrintText(e, txt, 435, num, False)
            txt = "Cash Out" : PrintText(e, txt, 445, num, True)

            txt = "Received" : PrintText(e, txt, 530, num, True)
            txt = "On Account" : PrintText(e, txt, 598, num, True)
            txt = "Payment Type" : PrintText(e, txt, 675, num, True)
            num = num + 18
            PDrawWidth = 1.5
            PrintLine(e, 0, num, 765, num)
            PDrawWidth = 1.0
            PFontName = "Arial"

            PFontSize = 8 : PFontBold = False : PFontItalic = False
            num = num + 5 : PFontSize = 8

            Do Until J > DayTaketop
                ' Rows with Stat0 "I" get a leading asterisk, which matches the "* Already Sent To
                ' Ledger" footnote in the totals.
                If DayTakeAy0(J).Stat0 = "I" Then A = "*" Else A = " "

                txt = A & DayTakeAy0(J).invoiceNo0
                ' Throughout, the last PrintText argument is False for amounts placed at a
                ' column's right-hand x and True for text starting at x.
                PrintText(e, txt, 80, num, False)
                PrintText(e, DayTakeAy0(J).day0, 90, num, True)
                PrintText(e, DayTakeAy0(J).Name0, 120, num, True)
                ' Zero cash and cash-out cells are left blank rather than printing a zero amount.
                If Val(DayTakeAy0(J).cash0) <> 0.0# Then
                    txt = Format(Val(DayTakeAy0(J).cash0), "c")
                    PrintText(e, txt, 435, num, False)
                End If
                If Val(DayTakeAy0(J).cashout0) <> 0.0# Then
                    txt = Format(Val(DayTakeAy0(J).cashout0), "c")
                    PrintText(e, txt, 512, num, False)
                End If
                ' Received is total minus on-account and is always printed; for example, total 50
                ' and on-account 20 prints 30.
                txt = Format(Val(DayTakeAy0(J).total0) - Val(DayTakeAy0(J).onAccount0), "c")
                PrintText(e, txt, 592, num, False)
                If Val(DayTakeAy0(J).onAccount0) <> 0.0# Then
                    txt = Format(Val(DayTakeAy0(J).onAccount0), "c")
                    PrintText(e, txt, 672, num, False)
                End If
                PrintText(e, DayTakeAy0(J).chequeNo0, 679, num, True)
                num = num + 12
                ' Both the pageNum bump and Exit Do belong to the single-line If; J is already
                ' advanced, so the next call resumes at the following row.
                J = J + 1 : If num > 1050 Then pageNum = pageNum + 1 : Exit Do
            Loop
            num = num + 5
            PDrawWidth = 1.0
            ' Vertical dividers are drawn after the rows because the table's bottom, num, is only
            ' known once the loop stops.
            PrintLine(e, 0, BOXtop, 0, num)
            PDrawWidth = 0.25
            PrintLine(e, 85, BOXtop, 85, num)
            PrintLine(e, 115, BOXtop, 115, num)
            PrintLine(e, 350, BOXtop, 350, num)
            PrintLine(e, 435, BOXtop, 435, num)
            PrintLine(e, 515, BOXtop, 515, num)
            PrintLine(e, 595, BOXtop, 595, num)
            PrintLine(e, 675, BOXtop, 675, num)
            PDrawWidth = 1.0
            PrintLine(e, 765, BOXtop, 765, num)
            PDrawWidth = 1.0
            PrintLine(e, 0, num, 765, num)
            PDrawWidth = 0.25
            ' This is also true when the last row itself crosses 1050, so the notice prints and
            ' the next call shows only the totals box.
            If num > 1050 Then
                num = num + 10
                txt = "*** MORE ON NEXT PAGE ***"
                PrintText(e, txt, 5, num, True)
                Exit Sub
            End If
        End If
        num = num + 10
        ' The totals block needs roughly 250 units of depth, so a page that ends below 800 defers
        ' the totals to the next call. That call starts again at num 70 and prints only the
        ' totals.
        If num > 800 Then
            num = num + 10
            txt = "*** MORE ON NEXT PAGE ***"
            PrintText(e, txt, 5, num, True)
            Exit Sub
        End If
        PFontBold = True : PFontSize = 10 : PFontItalic = True

        PFontName = "Times new roman" : txt = "TOTALS" : PrintText(e, txt, 20, num, True)
        txt = "log Amount" : PrintText(e, txt, 250, num, False)
        txt = "Total" : PrintText(e, txt, 350, num, False)
        txt = "Tax" : PrintText(e, txt, 425, num, False)
        txt = "Cash Out" : PrintText(e, txt, 445, num, True)

        txt = "Received" : PrintText(e, txt, 530, num, True)
        txt = "On Account" : PrintText(e, txt, 598, num, True)
        txt = "Day Gross" : PrintText(e, txt, 695, num, True)
        num = num + 18
        ' BOXtop is reused as the top of the totals box, so its dividers start at this header
        ' rule.
        BOXtop = num
        PDrawWidth = 1.5
        PrintLine(e, 0, num, 765, num)
        PDrawWidth = 1.0
        PFontName = "Arial"
        PFontSize = 8 : PFontBold = False : PFontItalic = False

        ' Each card row appears only if either column is non-zero; taxontype is indexed by payment
        ' type: cards 1 to 5, cheque 6, eftpos 7 and cash 8.
        If Val(DayTakeAy0(1).card10) <> 0.0# Or Val(DayTakeAy0(0).card10) <> 0.0# Then
            num = num + 12
            PrintText(e, AllSetup0.card1name0, 20, num, True)
            txt = Format(Val(DayTakeAy0(1).card10), "c") : PrintText(e, txt, 250, num, False)
            txt = Format(Val(DayTakeAy0(0).card10), "c")
            PrintText(e, txt, 350, num, False)
            txt = Format(taxontype(1), "c")
            PrintText(e, txt, 435, num, False)
        End If

        If Val(DayTakeAy0(1).card20) <> 0.0# Or Val(DayTakeAy0(0).card20) <> 0.0# Then
            num = num + 12
            PrintText(e, AllSetup0.card2name0, 20, num, True)
            txt = Format(Val(DayTakeAy0(1).card20), "c") : PrintText(e, txt, 250, num, False)
            txt = Format(Val(DayTakeAy0(0).card20), "c")
            PrintText(e, txt, 350, num, False)
            txt = Format(taxontype(2), "c")
            PrintText(e, txt, 435, num, False)
        End If

        If Val(DayTakeAy0(1).card30) <> 0.0# Or Val(DayTakeAy0(0).card30) <> 0.0# Then
            num = num + 12
            PrintText(e, AllSetup0.card3name0, 20, num, True)
            txt = Format(Val(DayTakeAy0(1).card30), "c") : PrintText(e, txt, 250, num, False)
            txt = Format(Val(DayTakeAy0(0).card30), "c") : PrintText(e, txt, 350, num, False)
            txt = Format(taxontype(3), "c") : PrintText(e, txt, 435, num, False)
        End If

        If Val(DayTakeAy0(1).card40) <> 0.0# Or Val(DayTakeAy0(0).card40) <> 0.0# Then
            num = num + 12
            PrintText(e, AllSetup0.card4name0, 20, num, True)
            txt = Format(Val(DayTakeAy0(1).card40), "c") : PrintText(e, txt, 250, num, False)
            txt = Format(Val(DayTakeAy0(0).card40), "c") : PrintText(e, txt, 350, num, False)
            txt = Format(taxontype(4), "c") : PrintText(e, txt, 435, num, False)
        End If

        If Val(DayTakeAy0(1).card50) <> 0.0# Or Val(DayTakeAy0(0).card50) <> 0.0# Then
            num = num + 12
            PrintText(e, AllSetup0.card5name0, 20, num, True)
            txt = Format(Val(DayTakeAy0(1).card50), "c") : PrintText(e, txt, 250, num, False)
            txt = Format(Val(DayTakeAy0(0).card50), "c") : PrintText(e, txt, 350, num, False)
            txt = Format(taxontype(5), "c") : PrintText(e, txt, 435, num, False)
        End If
        If Val(DayTakeAy0(1).Cheque0) <> 0.0# Or Val(DayTakeAy0(0).Cheque0) <> 0.0# Then
            num = num + 12
            txt = "Cheque" : PrintText(e, txt, 20, num, True)
            txt = Format(Val(DayTakeAy0(1).Cheque0), "c") : PrintText(e, txt, 250, num, False)
            txt = Format(Val(DayTakeAy0(0).Cheque0), "c") : PrintText(e, txt, 350, num, False)
            txt = Format(taxontype(6), "c") : PrintText(e, txt, 435, num, False)
        End If

        ' The Eftpos and Cash rows always print, even when both amounts are zero.
        num = num + 12
        txt = "Eftpos" : PrintText(e, txt, 20, num, True)
        txt = Format(Val(DayTakeAy0(1).eftpos0), "c") : PrintText(e, txt, 250, num, False)
        txt = Format(Val(DayTakeAy0(0).eftpos0), "c") : PrintText(e, txt, 350, num, False)
        txt = Format(taxontype(7), "c") : PrintText(e, txt, 435, num, False)

        num = num + 12
        txt = "Cash" : PrintText(e, txt, 20, num, True)
        ' Only entry 1's cash-out chooses the label, but both columns subtract their own cash-out.
        ' For example, cash 200 less cash-out 50 prints 150.
        If Val(DayTakeAy0(1).cashout0) <> 0.0# Then
            txt = "- Less Cash Out" : PrintText(e, txt, 50, num, True)
            txt = Format(Val(DayTakeAy0(1).cash0) - Val(DayTakeAy0(1).cashout0), "c") : PrintText(e, txt, 250, num, False)
            txt = Format(Val(DayTakeAy0(0).cash0) - Val(DayTakeAy0(0).cashout0), "c") : PrintText(e, txt, 350, num, False)
        Else
            txt = Format(Val(DayTakeAy0(1).cash0), "c") : PrintText(e, txt, 250, num, False)
            txt = Format(Val(DayTakeAy0(0).cash0), "c") : PrintText(e, txt, 350, num, False)
        End If
        txt = Format(taxontype(8), "c") : PrintText(e, txt, 435, num, False)

        num = num + 15
        PrintLine(e, 350, num, 765, num)
        num = num + 5
        ' This summary line sits under the Tax, Cash Out, Received, On Account and Day Gross
        ' columns, using entry 0 figures.
        txt = Format(Val(DayTakeAy0(0).tottax0), "c") : PrintText(e, txt, 435, num, False)
        If Val(DayTakeAy0(0).cashout0) <> 0.0# Then
            txt = Format(-Val(DayTakeAy0(0).cashout0), "c") : PrintText(e, txt, 512, num, False) 'cash out
        End If
        txt = Format(Val(DayTakeAy0(0).total0) - Val(DayTakeAy0(0).onAccount0), "c") : PrintText(e, txt, 592, num, False)
        If Val(DayTakeAy0(0).onAccount0) <> 0.0# Then
            txt = Format(Val(DayTakeAy0(0).onAccount0), "c") : PrintText(e, txt, 672, num, False)
        End If
        ' Day Gross is total minus cash-out, so on-account sales remain included.
        txt = Format(Val(DayTakeAy0(0).total0) - Val(DayTakeAy0(0).cashout0), "c") : PrintText(e, txt, 760, num, False)
        num = num + 12
        If Val(DayTakeAy0(0).cashout0) <> 0.0# Then
            txt = "Less cash out" : PrintText(e, txt, 513, num, False)
            ' With cash-out present, an extra line shows what was actually received: total minus
            ' cash-out minus on-account.
            txt = Format(Val(DayTakeAy0(0).total0) - Val(DayTakeAy0(0).cashout0) - Val(DayTakeAy0(0).onAccount0), "c") : PrintText(e, txt, 592, num, False)
            num = num + 15
        End If

        PDrawWidth = 1.0
        PrintLine(e, 0, BOXtop, 0, num)
        PDrawWidth = 0.25

        PrintLine(e, 350, BOXtop, 350, num)
        PrintLine(e, 435, BOXtop, 435, num)
        PrintLine(e, 515, BOXtop, 515, num)
        PrintLine(e, 595, BOXtop, 595, num)
        PrintLine(e, 675, BOXtop, 675, num)
        PDrawWidth = 1.0
        PrintLine(e, 765, BOXtop, 765, num)
        PDrawWidth = 1.0
        PrintLine(e, 0, num, 765, num)
        PDrawWidth = 0.25
        num = num + 5
        PFontBold = True
        ' The log amount uses entry 1 and the same formula as the till total below, which uses
        ' entry 0.
        txt = "Log Amount To Ledger =" : PrintText(e, txt, 20, num, True)

        txt = Format(Val(DayTakeAy0(1).total0) - Val(DayTakeAy0(1).cashout0) - Val(DayTakeAy0(1).onAccount0), "c") : PrintText(e, txt, 250, num, False)
        txt = "Gross Income and On-Account =" : PrintText(e, txt, 660, num, False)
        txt = Format(Val(DayTakeAy0(0).total0) - Val(DayTakeAy0(0).cashout0), "c") : PrintText(e, txt, 760, num, False)
        num = num + 15

        txt = "* Already Sent To Ledger =" : PrintText(e, txt, 15, num, True)
        ' Already-sent is the till total less the log amount. For example, entry 0 (500, 50
        ' cash-out, 100 on-account) gives 350 and entry 1 (200, 20, 30) gives 150, so 200 prints.
        txt = Format(Val(DayTakeAy0(0).total0) - Val(DayTakeAy0(0).cashout0) - _
                         Val(DayTakeAy0(0).onAccount0) - (Val(DayTakeAy0(1).total0) - Val(DayTakeAy0(1).cashout0) - Val(DayTakeAy0(1).onAccount0)), "c") : PrintText(e, txt, 250, num, False)
        txt = "All New Sales, Paid and On-Account =" : PrintText(e, txt, 660, num, False)
        txt = Format(Val(DayTakeAy0(0).total0) - Val(DayTakeAy0(0).cashout0) - Val(DayTakeAy0(0).Name0), "c") : PrintText(e, txt, 760, num, False)
        num = num + 15
        txt = "Till Total To Ledger =" : PrintText(e, txt, 20, num, True)
        txt = Format(Val(DayTakeAy0(0).total0) - Val(DayTakeAy0(0).cashout0) - Val(DayTakeAy0(0).onAccount0), "c") : PrintText(e, txt, 350, num, False)
        txt = "Profit On New Sales, Paid and On-Account less Tax =" : PrintText(e, txt, 660, num, False)
        ' Profit subtracts cash-out, cost and total tax from entry 0's total.
        txt = Format(Val(DayTakeAy0(0).total0) - Val(DayTakeAy0(0).cashout0) - Val(DayTakeAy0(0).cost0) - Val(DayTakeAy0(0).tottax0), "c") : PrintText(e, txt, 760, num, False)
        ' pageNum returns to 0 only once the totals have printed, or in the error handler below.
        pageNum = 0
        PFontBold = False
        Exit Sub
line_err:
        ' Str(J) identifies the row being printed when the failure occurred, and the routine stops
        ' after the message.
        MsgBox("line" & Str(J) & " Error in document " & Str(Err.Number) & Err.Description)
        pageNum = 0
    End Sub
#End Region
End Class
