' Builds one daily till record in the ledger, finds where a new ledger record can go, and loads
' invoice headers into the in-memory invoice list. saveDayToLedger fills the shared LEDrec0 fields
' from the date globals and its arguments, then passes it to saveone for the ledger file named
' from filedate0. FindEmptyLedRec scans a fixed-length ledger file for the first free record.
' LOADInvListFile reads invtop.iv4 record by record, filters each header, and can search the
' matching body records in invbot.iv4 and invbot2.iv4. It appends each hit to IvAray0 after
' ivcount and adds to the running totals listtot, listpaid and listNPaid, which it never resets.
Partial Module rwmod

    Sub saveDayToLedger(ByVal filedate0 As String, ByVal cat As String, ByVal bank As String, ByVal amount As String, ByVal taxt As Decimal, ByVal [type] As String)
        ' The posting reference joins month, day, "PS" and the trimmed computer name; it becomes
        ' the order field.
        Dim posref As String = datemonth0 & dateday0 & "PS" & Trim(computer)

        ' Category must lie in 101–150, otherwise 101 is used, so "160" or "12" becomes "101"
        ' while "105" is kept.
        If Val(cat) > 150 Or Val(cat) < 101 Then cat = "101"
        LEDrec0.cat0 = Trim(Format(Val(cat), "000"))
        ' filedate0 is read as month first and year last: the first two characters become the
        ' month and the last four the year.
        LEDrec0.mon0 = Left(filedate0, 2)
        LEDrec0.inv0 = " "
        LEDrec0.order0 = Trim(posref) & " "
        LEDrec0.dis0 = "Last Pos Invoice " & lastinvNo0.Number0
        LEDrec0.nam0 = [type] & " DAY Till " & computer
        LEDrec0.day0 = dateday0
        ' Bank numbers outside 1–20 fall back to 1, then are zero-padded to two digits, so "7" is
        ' stored as "07".
        If Val(bank) < 1 Or Val(bank) > 20 Then bank = "1"
        LEDrec0.BANK0 = Trim(Format(Val(bank), "00"))
        ' Pads or cuts the type to exactly 10 characters.
        LEDrec0.chk0 = Mid([type] & Space(10), 1, 10)
        ' At least eight integer digits and two decimals are kept, so an amount of "12.5" is
        ' stored as "00000012.50".
        LEDrec0.RecTot0 = Trim(Format(Val(amount), "#00000000.00"))
        LEDrec0.RecPer0 = Trim(Format(0, "#00000000.00"))
        ' Tax uses at least six integer digits, so 3.4 becomes "000003.40".
        LEDrec0.tax0 = Trim(Format(taxt, "#000000.00"))
        LEDrec0.remit0 = "  "
        LEDrec0.deposit0 = "  "
        LEDrec0.bkrec0 = "0"
        LEDrec0.crdate0 = dateyear0 & datemonth0
        LEDrec0.year0 = Right(filedate0, 4)
        LEDrec0.bankname0 = " " & Space(24)
        LEDrec0.branchdep0 = " " & Space(27)
        LEDrec0.accountdep0 = " " & Space(27)
        LEDrec0.araynum0 = " "
        LEDrec0.locktag0 = "0"
        Call saveone(filedate0 & ".led", 0, 0, 15, RCln)
    End Sub

    ''' <summary>
    ''' Gives back the record number where a new ledger entry for the file's month can be written.
    ''' </summary>
    Sub FindEmptyLedRec(ByVal openname As String, ByRef endi As Integer, ByRef rcnum As Integer, ByVal ln As Integer)
        '
        '   finds first empty record in file openname
        '   returns rcnum with record number found
        '   returns endi with the same record number (0 on error)
        '

        Dim g = 0
        Dim ix As Integer
        On Error GoTo FindEmptyLedRec_Error

        ' endi starts at 1 so that a missing file reports record 1 in both outputs.
        endi = 1
        Dim Thefile1 As New System.IO.FileInfo(NetPath & openname)
        If Not (Thefile1.Exists) Then rcnum = 1 : Exit Sub

        ' The file is opened for reading with ReadWrite sharing, so other users can keep writing
        ' while it is scanned.
        Dim fs As New System.IO.FileStream(NetPath & openname, System.IO.FileMode.Open, System.IO.FileAccess.Read, System.IO.FileShare.ReadWrite, ln)
        ' Integer division drops any partial trailing record; a 250-byte file with ln = 100 gives
        ' 2 records.
        endi = fs.Length \ ln

        Dim sr As New System.IO.StreamReader(fs, System.Text.Encoding.Default)

        Dim aline(ln) As Char         ' create array of characters to read into.

        For ix = 1 To endi
            ' Each ReadBlock reads the next ln characters, so pass ix sees record ix.
            sr.ReadBlock(aline, 0, ln)              'read count is in message - count now redundant

            ' A record counts as free when columns 6–8 read as zero and columns 9–10 hold the same
            ' number as the first two characters of the file name.
            If Val(Mid(aline, 6, 3)) = 0 And Val(Mid(aline, 9, 2)) = Val(Left(openname, 2)) Then
                rcnum = ix : Exit For
            End If
        Next ix
        ' After Exit For, ix is the matched record; if nothing matched, the loop leaves ix at endi
        ' + 1, so a 3-record file with no free record returns 4.
        rcnum = ix
        endi = rcnum
        sr = Nothing
        fs.Close()
        Exit Sub

FindEmptyLedRec_Error:        'DescriptiON
        ' Errors 70 and 75 are access or lock errors. Resume repeats the failing statement once a
        ' second, and after six tries the user is asked whether to go on.
        If Err.Number = 70 Or Err.Number = 75 Then
            System.Threading.Thread.Sleep(1000)
            g = g + 1
            If g = 6 Then
                If MsgBox(openname & " is " & Err.Description & " - " & Str(Err.Number), MsgBoxStyle.SystemModal Or MsgBoxStyle.YesNo Or MsgBoxStyle.OkCancel, "File Locked") = vbRetry Then
                    g = 0
                    Resume
                End If
            Else
                Resume
            End If
        End If
        ' Any other error closes the stream, shows a message and sets endi to 0, which callers
        ' read as failure.
        sr = Nothing
        If Not (fs Is Nothing) Then
            fs.Close()
        End If
        MsgBox(openname & Str(I) & " Record could not be loaded " & Err.Description & " FindEmptyLedRec") : endi = 0 : Exit Sub
    End Sub

    ''' <summary>
    ''' Filters are combined with AND; a zero filter value switches that filter off. ivcount is
    ''' ByRef, so calls for several prefixes keep adding to the same IvAray0 list.
    ''' </summary>
    Sub LOADInvListFile(ByVal prefix As String, ByRef ivcount As Integer, ByVal findtext As String, ByVal staff As Integer, ByVal paytype As Integer, ByVal invType As String, ByVal actnum As Integer, ByVal bot1 As Integer, ByVal bot2 As Integer, ByVal printed As Integer, ByVal firstlineshow As Integer)
        Dim findinline As String
        Dim topcount As Integer
        Dim g = 0

        Dim onetop As String
        Dim one20 As String
        Dim two20 As String
        Dim days As Double

        On Error GoTo LoadinvListFileErr
        ' A missing or empty header file returns at once and leaves ivcount and the totals
        ' unchanged.
        If Not (System.IO.File.Exists(NetPath & prefix & "invtop.iv4")) Then
            topcount = 0
            Exit Sub
        End If

        Dim fs As New System.IO.FileStream(NetPath & prefix & "invtop.iv4", System.IO.FileMode.Open, System.IO.FileAccess.Read, System.IO.FileShare.ReadWrite, IvTopLn)
        topcount = fs.Length \ IvTopLn
        If topcount = 0 Then
            If Not (fs Is Nothing) Then
                fs.Close()
            End If
            Exit Sub                'No invoices in file
        End If
        Call saveone(prefix & "invbot2.iv4", 0, 0, 100, Ivbot2Ln)

        ' Channel 1 holds body records with the same record number as the header; channel 2 holds
        ' the page-2 records named in header columns 11–15.
        FileOpen(1, NetPath & prefix & "invbot.iv4", OpenMode.Random, OpenAccess.Default, OpenShare.LockReadWrite, IvbotLn)
        FileOpen(2, NetPath & prefix & "invbot2.iv4", OpenMode.Random, OpenAccess.Default, OpenShare.LockReadWrite, Ivbot2Ln)

        Dim sr As New System.IO.StreamReader(fs, System.Text.Encoding.Default)

        Dim aline(IvTopLn) As Char         ' create array of characters to read into.
        CNT = 0
        For I = 1 To topcount
            one20 = Space(IvbotLn)
            sr.ReadBlock(aline, 0, IvTopLn)              'read count is in message - count now redundant
            onetop = aline
            ' Stops once 50000 entries are filled, before the next header is tested.
            If ivcount > 49999 Then
                Exit For
            End If
            ' The account filter accepts the header's own account (columns 16–20) or its linked
            ' account (columns 21–25).
            If actnum > 0 Then       'if we want an Act and it is not Act the skip
                If actnum <> CInt(Val(Mid(onetop, 16, 5))) And actnum <> CInt(Val(Mid(onetop, 21, 5))) Then GoTo check
            End If
            If paytype > 0 Then                 'all or paid or unpaid
                ' Column 7 is the status; "P" means paid. paytype 1 keeps only unpaid invoices and
                ' 2 keeps only paid ones.
                If paytype = 1 And Mid(onetop, 7, 1) = "P" Then GoTo check '1 = unpaid
                If paytype = 2 And Mid(onetop, 7, 1) <> "P" Then GoTo check '2 = paid
            End If
            If staff > 0 Then                 'not this staff then
                If staff <> CInt(Val(Mid(onetop, 474, 3))) Then GoTo check
            End If
            If paytype < 2 Then

                If Trim(invType) <> "" Then
                    ' The type filter applies only when paytype is below 2. The status must appear
                    ' in "-" plus invType, so with invType "NL" statuses N, L and "-" pass while H
                    ' is skipped.
                    If InStr("-" & invType, Mid(onetop, 7, 1)) = 0 Then GoTo check
                End If
            End If
            If printed = 1 Then 'only use invoices that have been printed
                ' With printed = 1 an invoice is kept only if column 8 or column 268 (the
                ' sent-email flag) is non-zero.
                If Val(Mid(onetop, 8, 1)) = 0 And Val(Mid(onetop, 268, 1)) = 0 Then GoTo check
            End If
            If Trim(findtext) <> "" Then
                ' Only the header text is upper-cased, not findtext, so letters in findtext match
                ' only when the caller passes them in upper case.
                findinline = UCase(Mid(onetop, 26, 285) & " " & Mid(onetop, 323, 78))
                If InStr(findinline, findtext) > 0 Then GoTo dofind
            Else
                GoTo dofind
            End If

ckbottom:
            ' A header miss falls through to the body search. bot1 only gates this step: once
            ' either flag is set, the first body record is always searched.
            If bot1 = 0 And bot2 = 0 Then GoTo check
            FileGet(1, strivbot10, I)
            one20 = strivbot10.str0
            If InStr(UCase(one20), findtext) > 0 Then
                GoTo dofind
            Else
                ' K is the page-2 record number; that record is searched only when bot2 = 1 and K
                ' is positive.
                K = CInt(Val(Mid(onetop, 11, 5)))
                If bot2 = 1 And K > 0 Then
                    FileGet(2, strivbot20, K)
                    two20 = strivbot20.str20
                    If InStr(UCase(two20), findtext) > 0 Then GoTo dofind
                Else
                    GoTo check
                End If
                GoTo check
            End If

dofind:     'add into ivarray
            ivcount = ivcount + 1
            IvAray0(ivcount).recordnum0 = I.ToString
            IvAray0(ivcount).IPre0 = prefix
            IvAray0(ivcount).Stat0 = Mid(onetop, 7, 1)
            IvAray0(ivcount).printStat0 = Mid(onetop, 8, 1)
            IvAray0(ivcount).PageLen0 = Mid(onetop, 9, 2)
            IvAray0(ivcount).Page2recnum0 = Mid(onetop, 11, 5)
            IvAray0(ivcount).Actnum0 = Format(Val(Mid(onetop, 16, 5)), "00000")
            IvAray0(ivcount).LinkedActnum0 = Mid(onetop, 21, 5)

            ' For a named account with firstlineshow = 1, when the header name matches the
            ' customer's name, the list shows the first body line's part number and name in its
            ' place.
            If actnum > 1 And UCase(Trim(custaray0(actnum).name0)) = UCase(Trim(Mid(onetop, 26, 40))) And firstlineshow = 1 Then
                FileGet(1, IvBot10.line0, I) : one20 = IvBot10.line0(1).partname0
                IvAray0(ivcount).name0 = Trim(IvBot10.line0(0).partnum0) & " " & IvBot10.line0(0).partname0
            Else
                IvAray0(ivcount).name0 = Mid(onetop, 26, 40)
            End If
            IvAray0(ivcount).first0 = Mid(onetop, 66, 15)
            IvAray0(ivcount).contact0 = Mid(onetop, 81, 30)
            IvAray0(ivcount).add0 = Mid(onetop, 111, 40)
            IvAray0(ivcount).city0 = Mid(onetop, 151, 30)
            IvAray0(ivcount).post0 = Mid(onetop, 181, 8)
            IvAray0(ivcount).Dadd0 = Mid(onetop, 189, 40)
            IvAray0(ivcount).Dcity0 = Mid(onetop, 229, 30)
            IvAray0(ivcount).Dpost0 = Mid(onetop, 259, 8)
            IvAray0(ivcount).add2tag0 = Mid(onetop, 267, 1)
            IvAray0(ivcount).sentEmail0 = Mid(onetop, 268, 1)
            IvAray0(ivcount).ph0 = Mid(onetop, 269, 14)
            IvAray0(ivcount).fax0 = Mid(onetop, 283, 14)
            IvAray0(ivcount).MOB0 = Mid(onetop, 297, 14)
            IvAray0(ivcount).term0 = Format(Val(Mid(onetop, 311, 2)), "00")
            IvAray0(ivcount).rate0 = Mid(onetop, 313, 1)
            IvAray0(ivcount).md0 = Mid(onetop, 314, 1)
            IvAray0(ivcount).IDay0 = Mid(onetop, 315, 2)
            IvAray0(ivcount).IMonth0 = Mid(onetop, 317, 2)
            IvAray0(ivcount).IYear0 = Mid(onetop, 319, 4)
            IvAray0(ivcount).order0 = Mid(onetop, 323, 16)
            IvAray0(ivcount).spare10 = Mid(onetop, 339, 16)
            IvAray0(ivcount).code0 = Mid(onetop, 355, 16)
            IvAray0(ivcount).job0 = Mid(onetop, 371, 16)
            IvAray0(ivcount).taxnum0 = Mid(onetop, 387, 14)
            IvAray0(ivcount).crdate0 = Mid(onetop, 401, 8)
            IvAray0(ivcount).invTotal0 = Mid(onetop, 409, 11)
            IvAray0(ivcount).PartPaid0 = Mid(onetop, 420, 10)
            IvAray0(ivcount).LabourTot0 = Mid(onetop, 430, 10)
            IvAray0(ivcount).invtaxtot0 = Mid(onetop, 440, 10)
            IvAray0(ivcount).ProfitXTaxTot0 = Mid(onetop, 450, 10)
            IvAray0(ivcount).pointBAL0 = Mid(onetop, 460, 14)
            IvAray0(ivcount).Staff0 = Mid(onetop, 474, 3)
            IvAray0(ivcount).PaymentType0 = Mid(onetop, 477, 10)
            IvAray0(ivcount).locktag0 = Mid(onetop, 487, 1)
            IvAray0(ivcount).doctag0 = Mid(onetop, 488, 1)
            IvAray0(ivcount).hiretag0 = Mid(onetop, 489, 1)
            ' ArayRecNum0 stores the entry's own position in IvAray0, while recordnum0 stores its
            ' record number in the header file.
            IvAray0(ivcount).ArayRecNum0 = Format(ivcount, "00000")
            IvAray0(ivcount).time0 = Mid(onetop, 495, 5)
            IvAray0(ivcount).pda0 = Mid(onetop, 500, 5)
            IvAray0(ivcount).notUsed0 = Mid(onetop, 505, 8)
            ' Paid invoices add their whole total to listpaid. Others add the part payment and
            ' leave the rest unpaid, so a total of 100 with 30 paid adds 30 to listpaid and 70 to
            ' listNPaid.
            listtot = listtot + CDec(Val(IvAray0(ivcount).invTotal0))
            If IvAray0(ivcount).Stat0 = "P" Then
                listpaid = listpaid + CDec(Val(IvAray0(ivcount).invTotal0))
            Else
                listpaid = listpaid + CDec(Val(IvAray0(ivcount).PartPaid0))
                listNPaid = listNPaid + CDec(Val(IvAray0(ivcount).invTotal0) - Val(IvAray0(ivcount).PartPaid0))
            End If

            If IvAray0(ivcount).Stat0 = "N" Or IvAray0(ivcount).Stat0 = "L" Or IvAray0(ivcount).Stat0 = "H" Then

                ' The due date is worked out with 360-day years and 30-day months. With year 2024,
                ' month 3, day 10, term 14 and md not "M", days is 728640 + 90 + 14 + 10 + 1 =
                ' 728755.
                days = Val(IvAray0(ivcount).IYear0) * 360 + Val(IvAray0(ivcount).IMonth0) * 30 + Val(IvAray0(ivcount).term0)
                If IvAray0(ivcount).md0 = "M" Then
                    ' When md is "M", a full 30-day month is added in place of the invoice day.
                    days = days + 30 + 1
                Else
                    days = days + Val(IvAray0(ivcount).IDay0) + 1
                End If

                ' Statuses N, L and H are tagged "O" once todaynumber reaches the due figure; for
                ' other statuses hiretag0 keeps the file value.
                If todaynumber >= days Then
                    IvAray0(ivcount).hiretag0 = "O"
                Else
                    IvAray0(ivcount).hiretag0 = " "
                End If
            End If


check:  Next I
        sr = Nothing
        fileclose(1)
        fileclose(2)
        If Not (fs Is Nothing) Then
            fs.Close()
        End If
        Exit Sub


LoadinvListFileErr:        'Description
        ' Error 57, a device I/O error, is retried like the lock errors 70 and 75.
        If Err.Number = 70 Or Err.Number = 75 Or Err.Number = 57 Then
            System.Threading.Thread.Sleep(1000)
            g = g + 1
            If g = 6 Then
                If MsgBox("book " & prefix & Str(I) & " is " & Err.Description & " - " & Str(Err.Number), MsgBoxStyle.SystemModal Or MsgBoxStyle.YesNo Or MsgBoxStyle.OkCancel, "saveone error") = vbRetry Then
                    g = 0
                    Resume
                End If
            Else
                Resume
            End If
        End If
        ' Once retrying is given up, the header stream and both random-access channels are closed
        ' before the message is shown.
        sr = Nothing
        If Not (fs Is Nothing) Then
            fs.Close()
        End If
        fileclose(1)
        fileclose(2)

        MsgBox("book " & prefix & Str(I) & " Record could not be loaded " & Err.Number & "<" & Err.Description & " LOADInvListFile") : topcount = 0

    End Sub


End Module
