' Prints a day-takings docket to a receipt printer through the late-bound writer `e`, mixing text
' lines with raw escape sequences picked by `posCompSetup0.IDocketBrand0`. Brands "0" and "2"
' share one command set, and brand "1" uses another. Entries 0 and 1 of `DayTakeAy0` hold totals,
' and from entry 2 up to `DayTaketop` each entry is one invoice. Entry 0 feeds the till figures,
' while entry 1 feeds the amounts sent to the ledger. The docket runs from a header to an optional
' invoice table, then summary lines, a ledger table, blank feed lines and an optional paper cut.
Option Strict Off
Option Explicit On

Partial Public Class setupform
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Any runtime error jumps to `Erz`, so a bad field or a failed write ends the docket wherever
    ''' it has reached.
    ''' </summary>
    Public Sub escDaytakePrint(ByVal e)
        On Error GoTo Erz
        Dim ACTNAME, spaces As String
        ' `Val` gives 0 for a blank or non-numeric width, so any width below 30 falls back to 40.
        ' Every padded line is cut to this width.
        Dim pwidth As Integer = Val(posCompSetup0.DocketWD0)
        spaces = " "
        If pwidth < 30 Then
            pwidth = 40
        End If
        ' ESC @ resets the printer, so styles left over from an earlier job do not carry into this
        ' docket.
        e.Write(Chr(&H1B) & Chr(&H40))
        'emphasise HEX 1B 45
        'DOUBLE HIGH ESC! Chr$(16)
        If posCompSetup0.IDocketBrand0 = "0" Or posCompSetup0.IDocketBrand0 = "2" Then
            ' In ESC/POS the ESC ! mode byte 0x18 combines emphasis (0x08) with double height
            ' (0x10) for the title.
            e.Write(Chr(&H1B) & Chr(&H21) & Chr(&H18))
        End If
        ' emphasise PLC
        If posCompSetup0.IDocketBrand0 = "1" Then
            e.Write(Chr(&H1B) & Chr(&H68) & Chr(&H31))
        End If
        ' emphasise PLC
        If posCompSetup0.IDocketBrand0 = "1" Then
            e.Write(Chr(&H1B) & Chr(&H45))
        End If

        If posCompSetup0.IDocketBrand0 = "0" Or posCompSetup0.IDocketBrand0 = "2" Then
            ' The title is centred, and the same alignment carries on until the reset near the
            ' end.
            e.Write(Chr(&H1B) & Chr(&H61) & Chr(&H1))
        End If

        If posCompSetup0.IDocketBrand0 = "1" Then
            e.Write(Chr(&H1B) & Chr(&H1D) & Chr(&H61) & Chr(&H1))
        End If
        ' The account name joins the month, the day, "PS" and the trimmed computer name.
        ACTNAME = datemonth0 & dateday0 & "PS" & Trim(computer)
        e.WriteLine("Till " & computer & " Days Takings " & ACTNAME)
        If posCompSetup0.IDocketBrand0 = "0" Or posCompSetup0.IDocketBrand0 = "2" Then
            ' ESC ! 0 goes back to plain text after the title.
            e.Write(Chr(&H1B) & Chr(&H21) & Chr(0))
        End If
        If posCompSetup0.IDocketBrand0 = "1" Then
            e.Write(Chr(&H1B) & Chr(&H68) & Chr(0))
        End If
        If posCompSetup0.IDocketBrand0 = "1" Then
            e.Write(Chr(&H1B) & Chr(&H46))

        End If

        e.WriteLine(Trim(HEAD0(1).textdata0))

        e.WriteLine(Format(Now(), "Long Date"))
        ' Invoice entries start at index 2 because entries 0 and 1 hold the totals.
        J = 2
        ' The table is printed only when `CNT` is 6 and there is at least one invoice entry, that
        ' is, when `DayTaketop` is 2 or more.
        If CNT = 6 And J < DayTaketop + 1 Then
            ' For normal Use on a NX-500
            If posCompSetup0.IDocketBrand0 = "0" Or posCompSetup0.IDocketBrand0 = "2" Then
                ' Mode byte 0x08 is emphasis only, which is used for the column headings.
                e.Write(Chr(&H1B) & Chr(&H21) & Chr(&H8))
            End If
            If posCompSetup0.IDocketBrand0 = "1" Then
                e.Write(Chr(&H1B) & Chr(&H45))
            End If
            e.WriteLine("_".PadRight(pwidth, "_"))
            ' Appending `Space(pwidth)` and then taking `pwidth` characters gives every line
            ' exactly the docket width. Longer text is cut off and shorter text is padded.
            e.WriteLine(Mid("Inv.     Day   Type         Paid" & Space(pwidth), 1, pwidth))
            e.WriteLine("_".PadRight(pwidth, "_"))

            If posCompSetup0.IDocketBrand0 = "0" Or posCompSetup0.IDocketBrand0 = "2" Then
                e.Write(Chr(&H1B) & Chr(&H21) & Chr(0))
            End If

            If posCompSetup0.IDocketBrand0 = "1" Then
                ' Cancel ESC E

                e.Write(Chr(&H1B) & Chr(&H46))

            End If

            While J <= DayTaketop
                ' Each row shows what was paid on the invoice, which is its total minus the part
                ' on account. For example, a total of 100 with 30 on account prints 70.00 in
                ' currency format.
                Rub = Format(Val(DayTakeAy0(J).total0) - Val(DayTakeAy0(J).onAccount0), "c")
                ' A `Stat0` of "I" marks the row with a leading asterisk.
                If DayTakeAy0(J).Stat0 = "I" Then
                    A = "*"
                Else
                    A = ""
                End If

                ' The columns are the marker and invoice number padded to 9, the day, the cheque
                ' field padded to 10, and the amount right-aligned in 11.
                e.WriteLine(Mid((A & DayTakeAy0(J).invoiceNo0).PadRight(9) & DayTakeAy0(J).day0 & " " & DayTakeAy0(J).chequeNo0.PadRight(10) & Rub.PadLeft(11) & Space(pwidth), 1, pwidth))
                J = J + 1
            End While
        End If
        e.WriteLine("_".PadRight(pwidth, "_"))
        e.WriteLine("_".PadRight(pwidth, "_"))
        e.WriteLine(Mid("Tax".PadRight(22) & Format(Val(DayTakeAy0(0).tottax0), "c").PadLeft(11) & Space(pwidth), 1, pwidth))
        ' Cash out is negated so that it reads as a deduction.
        e.WriteLine(Mid("Cash Out".PadRight(22) & Format(-Val(DayTakeAy0(0).cashout0), "c").PadLeft(11) & Space(pwidth), 1, pwidth))
        e.WriteLine(Mid("Received".PadRight(22) & Format(Val(DayTakeAy0(0).total0) - Val(DayTakeAy0(0).onAccount0), "c").PadLeft(11) & Space(pwidth), 1, pwidth))
        e.WriteLine(Mid("On Account".PadRight(22) & Format(Val(DayTakeAy0(0).onAccount0), "c").PadLeft(11) & Space(pwidth), 1, pwidth))
        If posCompSetup0.IDocketBrand0 = "0" Or posCompSetup0.IDocketBrand0 = "2" Then
            e.Write(Chr(&H1B) & Chr(&H21) & Chr(&H8))
        End If
        If posCompSetup0.IDocketBrand0 = "1" Then


            e.Write(Chr(&H1B) & Chr(&H45))


        End If
        e.WriteLine("_".PadRight(pwidth, "_"))
        ' Day Gross is the total minus the cash out. With a total of 500 and a cash out of 50, it
        ' is 450.
        e.WriteLine(Mid("Day Gross".PadRight(22) & Format(Val(DayTakeAy0(0).total0) - Val(DayTakeAy0(0).cashout0), "c").PadLeft(11) & Space(pwidth), 1, pwidth))
        ' `Name0` of entry 0 is read as a number here and taken off the gross.
        e.WriteLine(Mid("All New Sales only".PadRight(22) & Format(Val(DayTakeAy0(0).total0) - Val(DayTakeAy0(0).cashout0) - Val(DayTakeAy0(0).Name0), "c").PadLeft(11) & Space(pwidth), 1, pwidth))
        ' With a total of 500, cash out of 50, cost of 200 and tax of 40, this line prints 210.
        e.WriteLine(Mid("Profit on New - Tax =".PadRight(22) & Format(Val(DayTakeAy0(0).total0) - Val(DayTakeAy0(0).cashout0) - Val(DayTakeAy0(0).cost0) - Val(DayTakeAy0(0).tottax0), "c").PadLeft(11) & Space(pwidth), 1, pwidth))
        e.WriteLine("_".PadRight(pwidth, "_"))
        e.WriteLine("AMOUNTS SENT TO LEDGER   ")
        If posCompSetup0.IDocketBrand0 = "0" Or posCompSetup0.IDocketBrand0 = "2" Then
            e.Write(Chr(&H1B) & Chr(&H21) & Chr(0))
        End If
        If posCompSetup0.IDocketBrand0 = "1" Then


            e.Write(Chr(&H1B) & Chr(&H46))


        End If


        ' Each ledger row shows the entry 1 amount, then the entry 0 amount in a column 12 wide. A
        ' card row appears only when its entry 1 amount is non-zero, and the Eftpos row always
        ' appears.
        If Val(DayTakeAy0(1).card10) <> 0 Then
            e.WriteLine(Mid(AllSetup0.card1name0.PadRight(10) & Format(Val(DayTakeAy0(1).card10), "c").PadLeft(11) & Format(Val(DayTakeAy0(0).card10), "c").PadLeft(12) & Space(pwidth), 1, pwidth))
        End If
        If Val(DayTakeAy0(1).card20) <> 0 Then
            e.WriteLine(Mid(AllSetup0.card2name0.PadRight(10) & Format(Val(DayTakeAy0(1).card20), "c").PadLeft(11) & Format(Val(DayTakeAy0(0).card20), "c").PadLeft(12) & Space(pwidth), 1, pwidth))
        End If
        If Val(DayTakeAy0(1).card30) <> 0 Then
            e.WriteLine(Mid(AllSetup0.card3name0.PadRight(10) & Format(Val(DayTakeAy0(1).card30), "c").PadLeft(11) & Format(Val(DayTakeAy0(0).card30), "c").PadLeft(12) & Space(pwidth), 1, pwidth))
        End If
        If Val(DayTakeAy0(1).card40) <> 0 Then
            e.WriteLine(Mid(AllSetup0.card4name0.PadRight(10) & Format(Val(DayTakeAy0(1).card40), "c").PadLeft(11) & Format(Val(DayTakeAy0(0).card40), "c").PadLeft(12) & Space(pwidth), 1, pwidth))
        End If
        If Val(DayTakeAy0(1).card50) <> 0 Then
            e.WriteLine(Mid(AllSetup0.card5name0.PadRight(10) & Format(Val(DayTakeAy0(1).card50), "c").PadLeft(11) & Format(Val(DayTakeAy0(0).card50), "c").PadLeft(12) & Space(pwidth), 1, pwidth))
        End If
        If Val(DayTakeAy0(1).Cheque0) <> 0 Then
            e.WriteLine(Mid("Cheque".PadRight(10) & Format(Val(DayTakeAy0(1).Cheque0), "c").PadLeft(11) & Format(Val(DayTakeAy0(0).Cheque0), "c").PadLeft(12) & Space(pwidth), 1, pwidth))


        End If
        e.WriteLine(Mid("Eftpos".PadRight(10) & Format(Val(DayTakeAy0(1).eftpos0), "c").PadLeft(11) & Format(Val(DayTakeAy0(0).eftpos0), "c").PadLeft(12) & Space(pwidth), 1, pwidth))


        ' The branch is chosen by entry 1's cash out alone, and its choice applies to both
        ' columns.
        If Val(DayTakeAy0(1).cashout0) <> 0 Then
            e.WriteLine(Mid("Cash ".PadRight(10) & Format(Val(DayTakeAy0(1).cash0) - Val(DayTakeAy0(1).cashout0), "c").PadLeft(11) & Format(Val(DayTakeAy0(0).cash0) - Val(DayTakeAy0(0).cashout0), "c").PadLeft(12) & Space(pwidth), 1, pwidth))


        Else
            e.WriteLine(Mid("Cash ".PadRight(10) & Format(Val(DayTakeAy0(1).cash0), "c").PadLeft(11) & Format(Val(DayTakeAy0(0).cash0), "c").PadLeft(12) & Space(pwidth), 1, pwidth))


        End If
        If posCompSetup0.IDocketBrand0 = "0" Or posCompSetup0.IDocketBrand0 = "2" Then
            e.Write(Chr(&H1B) & Chr(&H21) & Chr(&H8))
        End If
        If posCompSetup0.IDocketBrand0 = "1" Then


            e.Write(Chr(&H1B) & Chr(&H45))


        End If
        e.WriteLine("_".PadRight(pwidth, "_"))
        ' The amount sent to the ledger is entry 1's total less cash out and on-account.
        e.WriteLine(Mid("Total to Ledger=".PadRight(20) & Format(Val(DayTakeAy0(1).total0) - Val(DayTakeAy0(1).cashout0) - Val(DayTakeAy0(1).onAccount0), "c").PadLeft(13) & Space(pwidth), 1, pwidth))

        ' The amount already in the ledger is the till net less the amount sent. A till net of 380
        ' with 300 sent gives 80.
        e.WriteLine(Mid("*Already in Ledger=".PadRight(20) & Format(Val(DayTakeAy0(0).total0) - Val(DayTakeAy0(0).cashout0) - Val(DayTakeAy0(0).onAccount0) - (Val(DayTakeAy0(1).total0) - Val(DayTakeAy0(1).cashout0) - Val(DayTakeAy0(1).onAccount0)), "c").PadLeft(13) & Space(pwidth), 1, pwidth))

        e.WriteLine(Mid("Till Total Ledger=".PadRight(20) & Format(Val(DayTakeAy0(0).total0) - Val(DayTakeAy0(0).cashout0) - Val(DayTakeAy0(0).onAccount0), "c").PadLeft(13) & Space(pwidth), 1, pwidth))


        ' cancel double height
        If posCompSetup0.IDocketBrand0 = "0" Or posCompSetup0.IDocketBrand0 = "2" Then
            e.Write(Chr(&H1B) & Chr(&H21) & Chr(0))
        End If
        If posCompSetup0.IDocketBrand0 = "1" Then
            e.Write(Chr(&H1B) & Chr(&H46))
        End If
        e.WriteLine(" ")

        If posCompSetup0.IDocketBrand0 = "0" Or posCompSetup0.IDocketBrand0 = "2" Then
            ' Left alignment is restored so that later output is not centred.
            e.Write(Chr(&H1B) & Chr(&H61) & Chr(0))
        End If
        If posCompSetup0.IDocketBrand0 = "1" Then
            e.Write(Chr(&H1B) & Chr(&H1D) & Chr(&H61) & Chr(0))
        End If
        ' `docLines0` sets how many blank lines are fed before the cut. A non-numeric value gives
        ' 0, so no lines are fed.
        For H = 1 To Val(posCompSetup0.docLines0)
            e.WriteLine(" ")
        Next
        ' The cut is sent only when `IDCuter0` is "1", with a sequence specific to each brand.
        ' Other brand values get no cut.
        If posCompSetup0.IDCuter0 = "1" Then
            If posCompSetup0.IDocketBrand0 = "0" Then
                e.WriteLine(Chr(&H1D) & "VB")
            End If
            If posCompSetup0.IDocketBrand0 = "1" Then
                e.WriteLine(Chr(&H1B) & "d1")
            End If
            If posCompSetup0.IDocketBrand0 = "2" Then
                e.WriteLine(Chr(&H1B) & "V" & Chr(1))
            End If
        End If


        ' This leaves the method before the handler on a normal run.
        Exit Sub
Erz:
        ' The message names the configured port, and nothing more is printed after an error.
        MsgBox("Error in printing to Docket Printer. codename (EscDaytakePrint) " & posCompSetup0.IDocketPort0, MsgBoxStyle.OkOnly, "Printing Error")


    End Sub
End Class
