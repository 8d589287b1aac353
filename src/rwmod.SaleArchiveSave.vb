' Archives a finished sale and logs it to the day's takings file. saveArchive calls loadone to get
' the top-archive record count, then writes one header record numbered one past it. It then
' appends each used line item from posBot0 to the bottom archive, each tagged with that header
' number. saveDayTake copies totals and payment amounts from PosTop0 into DaysTake0 and appends it
' to the DayTake file. Both depend on module state such as PosTop0, posBot0, paidamt, temptot and
' computer being set before the call.
Partial Module rwmod
    Public Sub saveArchive(ByVal namefil As String, ByVal newday As String)
        Dim actopln As Integer
        Dim k As Integer

        'file for archive top only
        Dim filenam As String = namefil & "-top" & computer & ".arc"
        k = 0
        loadone(filenam, actopln, k, 0, postopln)
        ' The header takes the number after the count loadone returned, and every line item below
        ' stores this same number in posInvRecnum0 to link it back to the header.
        actopln = actopln + 1

        PosTopArch0 = PosTop0 'fast copy of data to preserve some data
        PosTopArch0.recordnum0 = (actopln).ToString
        ' For a loaded invoice the archived total is what was paid; only when that is below
        ' temptot is the tax recomputed through GettaxonsubF from the paid amount, the full total
        ' and the original tax.
        If PosTopArch0.loadedInv0 = "1" Then
            PosTopArch0.total0 = paidamt
            If paidamt < temptot Then
                PosTopArch0.tottax0 = GettaxonsubF(CDec(paidamt), CDec(temptot), Val(PosTop0.tottax0))
            End If
        Else
            PosTopArch0.total0 = temptot
        End If
        PosTopArch0.day0 = newday
        PosTopArch0.partpaid0 = tendedtot
        ' The combo index is zero-based, so the first staff entry is stored as "1".
        PosTopArch0.Staff0 = CStr(pointform.salesCombo.SelectedIndex + 1)
        filenam = namefil & "-top" & computer & ".arc"
        k = 0
        saveone(filenam, k, actopln, 30, postopln)

        'file for archive bottom only
        Dim actBotln As Integer
        filenam = namefil & "-bot" & computer & ".arc"
        k = 0
        loadone(filenam, actBotln, k, 0, poslineLn)

        ' A slot is archived only if it has a part name or a nonzero sell price, so empty slots do
        ' not use up a bottom record number.
        For I = 0 To 79
            If Trim(posBot0.posItem0(I).partname0) <> "" Or Val(posBot0.posItem0(I).Sell0) <> 0 Then
                actBotln = actBotln + 1
                ' This edits posBot0 in place: cash-out rows lose their part number, and the
                ' others are trimmed and padded to 15 characters.
                If Trim(posBot0.posItem0(I).partnum0) = "- CASH OUT -" Then
                    posBot0.posItem0(I).partnum0 = " "
                Else
                    posBot0.posItem0(I).partnum0 = Trim(posBot0.posItem0(I).partnum0).PadRight(15)

                End If
                posBot0.posItem0(I).posInvRecnum0 = (actopln).ToString
                lastposline0 = posBot0.posItem0(I)

                filenam = namefil & "-bot" & computer & ".arc" 'fil is the namefil
                k = 0
                saveone(filenam, k, actBotln, 14, poslineLn)
            End If
        Next I

    End Sub


    Public Sub saveDayTake(ByVal dinvtype As String)
        DaysTake0.day0 = PosTop0.day0
        DaysTake0.Name0 = PosTop0.Name0 & " "

        DaysTake0.Stat0 = dinvtype

        ' Cost is derived as paid total minus tax; for example, 110 paid with 10 tax gives a cost
        ' of 100.
        If PosTop0.loadedInv0 = "1" Then
            DaysTake0.invoiceNo0 = Trim(PosTop0.invoiceNo0) & " # "
            If paidamt < temptot Then
                DaysTake0.tottax0 = GettaxonsubF(CDec(paidamt), CDec(Val(PosTop0.total0)), CDec(Val(PosTop0.tottax0))).ToString
            Else
                DaysTake0.tottax0 = PosTop0.tottax0 & " "
            End If
            DaysTake0.total0 = paidamt.ToString
            DaysTake0.cost0 = (Val(DaysTake0.total0) - Val(DaysTake0.tottax0)).ToString & " "
        Else
            DaysTake0.invoiceNo0 = PosTop0.invoiceNo0 & " "
            DaysTake0.tottax0 = PosTop0.tottax0 & " "
            DaysTake0.total0 = PosTop0.total0 & " "
            DaysTake0.cost0 = PosTop0.cost0 & " "
        End If

        DaysTake0.cashout0 = PosTop0.cashout0 & " "
        DaysTake0.cash0 = PosTop0.cash0 & " "
        DaysTake0.Cheque0 = PosTop0.Cheque0 & " "
        DaysTake0.card10 = PosTop0.card10 & " "
        DaysTake0.card20 = PosTop0.card20 & " "
        DaysTake0.card30 = PosTop0.card30 & " "
        DaysTake0.card40 = PosTop0.card40 & " "
        DaysTake0.card50 = PosTop0.card50 & " "
        DaysTake0.eftpos0 = PosTop0.eftpos0 & " "
        ' Otherwise the amount on account is total minus part-paid, so a total of 200 with 150
        ' part-paid leaves 50.
        If PosTop0.Stat0 = "P" Or PosTop0.loadedInv0 = "1" Then
            DaysTake0.onAccount0 = "0"
        Else
            DaysTake0.onAccount0 = CStr(Val(PosTop0.total0) - CDbl(Val(PosTop0.partpaid0).ToString)) & " "
        End If
        DaysTake0.chequeNo0 = PosTop0.chequeNo0 & " "

        Dim filenam As String = "DayTake" & computer & ".pos" 'fil is the namefil
        Dim k As Integer = 0
        loadone(filenam, DayTaketop, k, 0, DayTakeLn)
        ' The record number is incremented, as in saveArchive, so the new entry goes after the
        ' existing day records.
        DayTaketop = DayTaketop + 1
        filenam = "DayTake" & computer & ".pos" 'fil is the namefil

        k = 0
        saveone(filenam, k, DayTaketop, 18, DayTakeLn)
    End Sub


End Module
