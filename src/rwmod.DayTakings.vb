' Reads a shared network file of fixed-width day-takings records into the DayTakeAy0 array and
' also builds and saves one ledger record. Loaddaytake stores each record from slot 2 upward and
' keeps running sums in slot 0 for every record and in slot 1 for records whose status is "T". It
' also adds each payment's GettaxonsubF result into taxontype for every record, and into
' taxontypeTill for "T" records only. Callers must size no arrays beforehand, since Loaddaytake
' ReDims DayTakeAy0, taxontype and taxontypeTill itself. saveinvToLedger fills LEDrec0 from the
' PosTop0 invoice header and its arguments, then hands it to saveone.
Partial Module rwmod
    Public Sub Loaddaytake(ByVal openname As String, ByRef endi As Integer, ByVal ln As Integer)
        Dim w As Integer
        Dim SaveCount As Integer = 0
10:     On Error GoTo 1000
20:     FileOpen(2, NetPath & openname, OpenMode.Random, , OpenShare.LockReadWrite, ln)
30:     endi = CInt(Format(LOF(2) / ln, "0"))
40:     If endi = 0 Then
            ' The count is rounded by Format, not truncated, so a 50-byte file with ln 200 gives
            ' 0.25, which becomes 0. The file is deleted only if it is truly zero bytes long.
            FileClose(2)
            If FileLen(NetPath & openname) = 0 Then Kill(NetPath & openname)
            ' With endi at 0 this gives PartBuild0 bounds 0 to 100. DayTakeAy0 is left as it was
            ' on this path.
            ReDim PartBuild0(endi + 100)
            Exit Sub
        End If

50:     FileClose(2)
60:     endi = 1
        ' The file is reopened as a stream for reading while letting other processes read and
        ' write it. The earlier FileOpen with LockReadWrite is used only to measure the file and
        ' to trip the lock-retry handler.
        Dim read1 As New IO.FileStream(PointModule.NetPath & openname, IO.FileMode.Open, IO.FileAccess.Read, _
        IO.FileShare.ReadWrite, ln)
        ' Integer division drops a partial trailing record, so 1000 bytes with ln 190 gives 5
        ' records.
        endi = CInt(read1.Length \ ln)
70:     Dim Inread As New IO.StreamReader(read1, System.Text.Encoding.Default)
        ' w can reach endi + 1 because stored records start at index 2, so the extra slots cover
        ' that offset.
        ReDim DayTakeAy0(endi + 10)
80:     ReDim taxontype(8)
90:     ReDim taxontypeTill(8)
        ' Slots 0 and 1 are reserved for the totals, so the first stored record lands at index 2.
        w = 1
        Dim buffer(ln) As Char

        For I = 1 To endi
            Inread.ReadBlock(buffer, 0, ln)
            ' A record whose first two characters don't parse to a nonzero number, such as blanks,
            ' takes no slot and adds nothing to any total.
            If Val(Mid(buffer, 1, 2)) = 0 Then Continue For

            w = w + 1
            ' Record layout by character position is: day 1-2, invoice 3-10, name 11-50, status
            ' 51, tax 52-60, total 61-70, cashout 71-80, cash 81-90, cheque 91-100, five cards at
            ' 101-150, eftpos 151-160, cost 161-170, on account 171-180, cheque number 181-190.
            DayTakeAy0(w).day0 = Mid(buffer, 1, 2)
            DayTakeAy0(w).invoiceNo0 = Mid(buffer, 3, 8)
            DayTakeAy0(w).Name0 = Mid(buffer, 11, 40)
            DayTakeAy0(w).Stat0 = Mid(buffer, 51, 1)
            DayTakeAy0(w).tottax0 = Mid(buffer, 52, 9)
            ' Totals are held as strings. Each addition parses the current sum with Val and writes
            ' the new sum back with ToString.
            DayTakeAy0(0).tottax0 = (Val(DayTakeAy0(0).tottax0) + Val(DayTakeAy0(w).tottax0)).ToString
            If DayTakeAy0(w).Stat0 = "T" Then DayTakeAy0(1).tottax0 = (Val(DayTakeAy0(1).tottax0) + Val(DayTakeAy0(w).tottax0)).ToString
            DayTakeAy0(w).total0 = Mid(buffer, 61, 10)
            DayTakeAy0(0).total0 = (Val(DayTakeAy0(0).total0) + Val(DayTakeAy0(w).total0)).ToString
            If DayTakeAy0(w).Stat0 = "T" Then DayTakeAy0(1).total0 = (Val(DayTakeAy0(1).total0) + Val(DayTakeAy0(w).total0)).ToString
            DayTakeAy0(w).cashout0 = Mid(buffer, 71, 10)
            DayTakeAy0(0).cashout0 = (Val(DayTakeAy0(0).cashout0) + Val(DayTakeAy0(w).cashout0)).ToString
            If DayTakeAy0(w).Stat0 = "T" Then DayTakeAy0(1).cashout0 = (Val(DayTakeAy0(1).cashout0) + Val(DayTakeAy0(w).cashout0)).ToString
            ' Slot 0's Name0 doubles as a numeric sum for invoices containing "#". For example,
            ' total 50 with cashout 10 adds 40.
            If InStr(DayTakeAy0(w).invoiceNo0, "#") > 0 Then DayTakeAy0(0).Name0 = (Val(DayTakeAy0(0).Name0) + (Val(DayTakeAy0(w).total0) - Val(DayTakeAy0(w).cashout0))).ToString
            DayTakeAy0(w).cash0 = Mid(buffer, 81, 10)
            DayTakeAy0(0).cash0 = (Val(DayTakeAy0(0).cash0) + Val(DayTakeAy0(w).cash0)).ToString

            ' Tax-share slots by payment type are 8 cash, 6 cheque, 1 to 5 cards one to five, and
            ' 7 eftpos.
            If Val(DayTakeAy0(w).cash0) <> 0 And DayTakeAy0(w).Stat0 = "T" Then
                DayTakeAy0(1).cash0 = (Val(DayTakeAy0(1).cash0) + Val(DayTakeAy0(w).cash0)).ToString
                taxontypeTill(8) += GettaxonsubF(CType(Val(DayTakeAy0(w).cash0), Decimal), CType(Val(DayTakeAy0(w).total0), Decimal), CType(Val(DayTakeAy0(w).tottax0), Decimal))
            End If

            ' Unlike the Till sum, this runs for every record whatever its status, even when the
            ' cash amount is zero.
            taxontype(8) += GettaxonsubF(CType(Val(DayTakeAy0(w).cash0), Decimal), CType(Val(DayTakeAy0(w).total0), Decimal), CType(Val(DayTakeAy0(w).tottax0), Decimal))

            DayTakeAy0(w).Cheque0 = Mid(buffer, 91, 10)
            If Val(DayTakeAy0(w).Cheque0) <> 0 Then
                DayTakeAy0(0).Cheque0 = (Val(DayTakeAy0(0).Cheque0) + Val(DayTakeAy0(w).Cheque0)).ToString
                If DayTakeAy0(w).Stat0 = "T" Then
                    DayTakeAy0(1).Cheque0 = (Val(DayTakeAy0(1).Cheque0) + Val(DayTakeAy0(w).Cheque0)).ToString
                    taxontypeTill(6) += GettaxonsubF(CType(Val(DayTakeAy0(w).Cheque0), Decimal), CType(Val(DayTakeAy0(w).total0), Decimal), CType(Val(DayTakeAy0(w).tottax0), Decimal))

                End If
            End If
            taxontype(6) += GettaxonsubF(CType(Val(DayTakeAy0(w).Cheque0), Decimal), CType(Val(DayTakeAy0(w).total0), Decimal), CType(Val(DayTakeAy0(w).tottax0), Decimal))

            DayTakeAy0(w).card10 = Mid(buffer, 101, 10)
            If Val(DayTakeAy0(w).card10) <> 0 Then
                DayTakeAy0(0).card10 = (Val(DayTakeAy0(0).card10) + Val(DayTakeAy0(w).card10)).ToString
                If DayTakeAy0(w).Stat0 = "T" Then
                    DayTakeAy0(1).card10 = (Val(DayTakeAy0(1).card10) + Val(DayTakeAy0(w).card10)).ToString
                    taxontypeTill(1) += GettaxonsubF(CType(Val(DayTakeAy0(w).card10), Decimal), CType(Val(DayTakeAy0(w).total0), Decimal), CType(Val(DayTakeAy0(w).tottax0), Decimal))

                End If
            End If
            taxontype(1) += GettaxonsubF(CType(Val(DayTakeAy0(w).card10), Decimal), CType(Val(DayTakeAy0(w).total0), Decimal), CType(Val(DayTakeAy0(w).tottax0), Decimal))

            DayTakeAy0(w).card20 = Mid(buffer, 111, 10)
            If Val(DayTakeAy0(w).card20) <> 0 Then
                DayTakeAy0(0).card20 = (Val(DayTakeAy0(0).card20) + Val(DayTakeAy0(w).card20)).ToString
                If DayTakeAy0(w).Stat0 = "T" Then
                    DayTakeAy0(1).card20 = (Val(DayTakeAy0(1).card20) + Val(DayTakeAy0(w).card20)).ToString
                    taxontypeTill(2) += GettaxonsubF(CType(Val(DayTakeAy0(w).card20), Decimal), CType(Val(DayTakeAy0(w).total0), Decimal), CType(Val(DayTakeAy0(w).tottax0), Decimal))

                End If
            End If

            taxontype(2) += GettaxonsubF(CType(Val(DayTakeAy0(w).card20), Decimal), CType(Val(DayTakeAy0(w).total0), Decimal), CType(Val(DayTakeAy0(w).tottax0), Decimal))

            DayTakeAy0(w).card30 = Mid(buffer, 121, 10)
            If Val(DayTakeAy0(w).card30) <> 0 Then
                DayTakeAy0(0).card30 = (Val(DayTakeAy0(0).card30) + Val(DayTakeAy0(w).card30)).ToString
                If DayTakeAy0(w).Stat0 = "T" Then
                    DayTakeAy0(1).card30 = (Val(DayTakeAy0(1).card30) + Val(DayTakeAy0(w).card30)).ToString
                    taxontypeTill(3) += GettaxonsubF(CType(Val(DayTakeAy0(w).card30), Decimal), CType(Val(DayTakeAy0(w).total0), Decimal), CType(Val(DayTakeAy0(w).tottax0), Decimal))

                End If
            End If

            taxontype(3) += GettaxonsubF(CType(Val(DayTakeAy0(w).card30), Decimal), CType(Val(DayTakeAy0(w).total0), Decimal), CType(Val(DayTakeAy0(w).tottax0), Decimal))

            DayTakeAy0(w).card40 = Mid(buffer, 131, 10)
            If Val(DayTakeAy0(w).card40) <> 0 Then
                DayTakeAy0(0).card40 = (Val(DayTakeAy0(0).card40) + Val(DayTakeAy0(w).card40)).ToString
                If DayTakeAy0(w).Stat0 = "T" Then
                    DayTakeAy0(1).card40 = (Val(DayTakeAy0(1).card40) + Val(DayTakeAy0(w).card40)).ToString
                    taxontypeTill(4) += GettaxonsubF(CType(Val(DayTakeAy0(w).card40), Decimal), CType(Val(DayTakeAy0(w).total0), Decimal), CType(Val(DayTakeAy0(w).tottax0), Decimal))

                End If
            End If
            taxontype(4) += GettaxonsubF(CType(Val(DayTakeAy0(w).card40), Decimal), CType(Val(DayTakeAy0(w).total0), Decimal), CType(Val(DayTakeAy0(w).tottax0), Decimal))

            DayTakeAy0(w).card50 = Mid(buffer, 141, 10)
            If Val(DayTakeAy0(w).card50) <> 0 Then
                DayTakeAy0(0).card50 = (Val(DayTakeAy0(0).card50) + Val(DayTakeAy0(w).card50)).ToString
                If DayTakeAy0(w).Stat0 = "T" Then
                    DayTakeAy0(1).card50 = (Val(DayTakeAy0(1).card50) + Val(DayTakeAy0(w).card50)).ToString
                    taxontypeTill(5) += GettaxonsubF(CType(Val(DayTakeAy0(w).card50), Decimal), CType(Val(DayTakeAy0(w).total0), Decimal), CType(Val(DayTakeAy0(w).tottax0), Decimal))

                End If
            End If

            taxontype(5) += GettaxonsubF(CType(Val(DayTakeAy0(w).card50), Decimal), CType(Val(DayTakeAy0(w).total0), Decimal), CType(Val(DayTakeAy0(w).tottax0), Decimal))

            DayTakeAy0(w).eftpos0 = Mid(buffer, 151, 10)
            If Val(DayTakeAy0(w).eftpos0) <> 0 Then
                DayTakeAy0(0).eftpos0 = (Val(DayTakeAy0(0).eftpos0) + Val(DayTakeAy0(w).eftpos0)).ToString
                If DayTakeAy0(w).Stat0 = "T" Then
                    DayTakeAy0(1).eftpos0 = (Val(DayTakeAy0(1).eftpos0) + Val(DayTakeAy0(w).eftpos0)).ToString
                    taxontypeTill(7) += GettaxonsubF(CType(Val(DayTakeAy0(w).eftpos0), Decimal), CType(Val(DayTakeAy0(w).total0), Decimal), CType(Val(DayTakeAy0(w).tottax0), Decimal))

                End If
            End If

            taxontype(7) += GettaxonsubF(CType(Val(DayTakeAy0(w).eftpos0), Decimal), CType(Val(DayTakeAy0(w).total0), Decimal), CType(Val(DayTakeAy0(w).tottax0), Decimal))

            ' Cost and on-account amounts are summed into slots 0 and 1 only, with no tax share.
            DayTakeAy0(w).cost0 = Mid(buffer, 161, 10)

            DayTakeAy0(0).cost0 = (Val(DayTakeAy0(0).cost0) + Val(DayTakeAy0(w).cost0)).ToString
            If DayTakeAy0(w).Stat0 = "T" Then DayTakeAy0(1).cost0 = (Val(DayTakeAy0(1).cost0) + Val(DayTakeAy0(w).cost0)).ToString

            DayTakeAy0(w).onAccount0 = Mid(buffer, 171, 10)
            DayTakeAy0(0).onAccount0 = (Val(DayTakeAy0(0).onAccount0) + Val(DayTakeAy0(w).onAccount0)).ToString
            If DayTakeAy0(w).Stat0 = "T" Then DayTakeAy0(1).onAccount0 = (Val(DayTakeAy0(1).onAccount0) + Val(DayTakeAy0(w).onAccount0)).ToString
            DayTakeAy0(w).chequeNo0 = Mid(buffer, 181, 10)
        Next I

170:    Inread = Nothing
        ' endi returns the last filled index rather than a count, so three stored records give 4.
        endi = w

180:    read1.Close()
        If w = 0 Then Exit Sub
190:    setupform.TextBox15.Text = Format(Val(DayTakeAy0(0).cash0) - Val(DayTakeAy0(0).cashout0), "0.00")
        Exit Sub

1000:   If Err.Number = 70 Or Err.Number = 75 Then
            Threading.Thread.Sleep(1000)
            SaveCount = SaveCount + 1
            If SaveCount = 6 Then
                ' OkCancel (1) Or YesNo (4) gives style 5, a Retry/Cancel box, which is why the
                ' result is compared with Retry. Retry resets the attempt count for another six
                ' tries.
                If MsgBox(openname & " is " & Err.Description & " - " & Str(Err.Number), MsgBoxStyle.OkCancel Or MsgBoxStyle.YesNo _
                Or MsgBoxStyle.SystemModal, "File locked") = MsgBoxResult.Retry Then
                    SaveCount = 0
                    Resume
                End If
            Else
                Resume
            End If
        End If
        ' This is reached for any other error or when the user cancels. Both file handles are
        ' released before reporting.
        Inread = Nothing : If Not read1 Is Nothing Then read1.Close()
        FileClose(2)
        MsgBox(openname & Str(I) & " Record could not be loaded in Loaddaytake " & Err.Description)
        ' endi of 0 tells the caller nothing was loaded.
        endi = 0
    End Sub

    ''' <summary>
    ''' Builds one ledger line for the current invoice in PosTop0 and saves it to a file named from
    ''' filedate0. The first two characters of filedate0 become the month and the last four the
    ''' year.
    ''' </summary>
    Public Sub saveinvToLedger(ByVal filedate0 As String, ByVal cat As String, ByVal bank As String, _
                      ByVal amount As String, ByVal type As String)
        Const FilterType As Integer = 15
        ' The payment amount is passed with the invoice's total and tax to GettaxonsubF, the same
        ' call Loaddaytake uses per payment type.
        Dim tax0 As Decimal = GettaxonsubF(CType(Val(amount), Decimal), CType(Val(PosTop0.total0), Decimal), CType(Val(PosTop0.tottax0), Decimal))
        Dim name As String
        Dim pos1 As Integer, pos2 As Integer
        ' Categories outside 101 to 150 fall back to 101, so "99" becomes "101". Format then pads
        ' to three digits.
        If Val(cat) > 150 Or Val(cat) < 101 Then cat = "101"
        LEDrec0.cat0 = Trim(Format(Val(cat), "000"))
        LEDrec0.mon0 = Left(filedate0, 2)
        ' The trailing space keeps the field from being empty when PosTop0 holds blank values.
        LEDrec0.inv0 = PosTop0.invoiceNo0 & Space(1)
        LEDrec0.order0 = Trim(PosTop0.orderNo0) & Space(1)
        LEDrec0.dis0 = type & " INV Till " & computer
        LEDrec0.nam0 = BCaseF(LCase(Trim(PosTop0.Name0))) & Space(1)
        LEDrec0.day0 = dateday0
        ' Bank numbers outside 1 to 20 fall back to 1, and 7 is written as "07".
        If Val(bank) < 1 Or Val(bank) > 20 Then bank = "1"
        LEDrec0.BANK0 = Trim(Format(Val(bank), "00"))
        ' Padding then cutting keeps the cheque number at exactly ten characters.
        LEDrec0.chk0 = Mid(PosTop0.chequeNo0 & Space(10), 1, 10)
        ' Amounts are written zero-padded with two decimals, so 12.5 becomes "00000012.50".
        LEDrec0.RecTot0 = Trim(Format(Val(amount), "#00000000.00"))
        LEDrec0.RecPer0 = Trim(Format(0, "#00000000.00"))
        LEDrec0.tax0 = Trim(Format((tax0), "#000000.00"))
        LEDrec0.remit0 = Space(2)
        LEDrec0.deposit0 = Space(2)
        LEDrec0.bkrec0 = "0"
        ' The credit date is the invoice year followed by its month.
        LEDrec0.crdate0 = PosTop0.year0 & PosTop0.month0
        LEDrec0.year0 = Right(filedate0, 4)
        LEDrec0.bankname0 = Space(1) & Space(24)
        LEDrec0.branchdep0 = Space(1) & Space(27)
        LEDrec0.accountdep0 = Space(1) & Space(27)
        LEDrec0.araynum0 = Space(1)
        LEDrec0.locktag0 = "0"
        ' pos1 and pos2 go to saveone still at zero, together with filter type 15 and the record
        ' length RCln.
        name = filedate0 & ".led"
        saveone(name, pos1, pos2, FilterType, RCln)
    End Sub

End Module
