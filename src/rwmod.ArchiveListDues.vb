' Reads and writes fixed-length records in files under NetPath for four tasks: loading a month's
' archived invoice headers into toparay0 with filters and running totals, summing one customer's
' due and overdue balances, loading or creating the 164 hotkey records, and reserving an invoice
' header slot. Each routine shares the same lock handling: error 70 or 75 waits one second and
' retries the failing statement, and the sixth failure in a row asks the user to Retry or Cancel.
' Other errors, or Cancel, close the file and reset the outputs. Random-access routines use VB
' file numbers 1 and 2, so those numbers must not already be open when they are called.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System.IO
Imports Microsoft.VisualBasic.FileIO
Imports System.Drawing.Printing

Partial Module rwmod


    ''' <summary>
    ''' Scans the archive dateMY &amp; "-top" &amp; Till &amp; ".arc" as records of postopln
    ''' characters. Records that pass every enabled filter go into toparay0 from index 1, and
    ''' ivcount returns how many matched; a filter argument of 0 or blank text turns that filter
    ''' off.
    ''' </summary>
    Public Sub LOADArchArayListFile(ByVal Till As String, ByRef ivcount As Integer, ByVal findtext As String, ByVal staff As Integer, ByVal paytype As Integer, ByVal dayDt As Integer, ByVal actnum As Integer, ByVal dateMY As String)
        Dim endi As Integer
        Dim rar As String
        Dim waitcount As Integer = 0
        On Error GoTo Lock
        Dim fileReader As System.IO.StreamReader
        Dim FS As FileStream
        Dim CharBuffer(postopln) As Char
        Dim s As String
        Dim fi As New System.IO.FileInfo(NetPath & dateMY & "-top" & Till & ".arc")
        ' With no archive, toparay0 is resized to 11 slots because endi is still 0 here. ivcount
        ' becomes 0, but the arch totals keep their previous values.
        If fi.Exists = False Then
            ReDim toparay0(endi + 10)
            ivcount = 0
            fi = Nothing
            Exit Sub
        End If
        fi = Nothing
        FS = New System.IO.FileStream(NetPath & dateMY & "-top" & Till & ".arc", FileMode.Open, FileAccess.Read, FileShare.ReadWrite, postopln)
        ' Integer division drops a partial trailing record, so a 1000-byte file with postopln 337
        ' gives 2 records.
        endi = FS.Length \ postopln
        ' An empty file returns without clearing toparay0, ivcount or the totals.
        If endi = 0 Then
            If FS IsNot Nothing Then : FS.Close() : End If
            Exit Sub
        End If
        fileReader = New System.IO.StreamReader(FS, System.Text.Encoding.Default)
        ' Extra slots cover the worst case, since ivcount can never exceed endi.
        ReDim toparay0(endi + 10)
        ' CNT counts every record read, including those the filters skip.
        CNT = 0
        ivcount = 0
        arctot = 0 : archpaid = 0 : archNPaid = 0 : archTax = 0 : archcost = 0
        archCashout = 0 : archCash = 0 : archChq = 0 : archEftpos = 0 : archCards = 0
        For I = 1 To endi
            fileReader.ReadBlock(CharBuffer, 0, postopln)
            s = CharBuffer
            ' At most 50000 matches are kept; the rest of the file is ignored.
            If ivcount > 49999 Then Exit For
            CNT += 1
            If dayDt > 0 Then
                If CInt(Val(Mid(s, 6, 2))) <> dayDt Then Continue For
            End If
            If actnum > 0 Then
                If actnum <> CInt(Val(Mid(s, 157, 5))) Then Continue For
            End If
            If paytype > 0 Then
                ' Each paytype keeps only records with a nonzero amount in one column: 1 to 5 are
                ' card10 to card50 (chars 232 to 272), 6 is cheque (222), 7 is eftpos (282) and 8
                ' is cash (212). For example, paytype 6 drops every invoice whose Cheque0 is zero.
                If paytype = 1 And Val(Mid(s, 232, 10)) = 0 Then Continue For
                If paytype = 2 And Val(Mid(s, 242, 10)) = 0 Then Continue For
                If paytype = 3 And Val(Mid(s, 252, 10)) = 0 Then Continue For
                If paytype = 4 And Val(Mid(s, 262, 10)) = 0 Then Continue For
                If paytype = 5 And Val(Mid(s, 272, 10)) = 0 Then Continue For
                If paytype = 6 And Val(Mid(s, 222, 10)) = 0 Then Continue For
                If paytype = 7 And Val(Mid(s, 282, 10)) = 0 Then Continue For
                If paytype = 8 And Val(Mid(s, 212, 10)) = 0 Then Continue For
            End If
            If staff > 0 Then
                If staff <> CInt(Val(Mid(s, 140, 2))) Then Continue For
            End If
            'If used as a search..
            If Trim(findtext) <> "" Then
                ' Case-insensitive search text joins chars 14 to 139 (invoice number through
                ' postcode), the phone at 143 and 25 chars from 303, which span the order number
                ' and the start of the cheque number.
                rar = UCase(Mid(s, 14, 126) & " " & Mid(s, 143, 14) & " " & Mid(s, 303, 25))
                If InStr(rar, UCase(findtext)) = 0 Then Continue For
            End If
            ivcount += 1
            ' Holds the record's 1-based position in the file, not its match index, so filtered
            ' lists still point back to the right record.
            toparay0(ivcount).recordnum0 = I.ToString
            toparay0(ivcount).day0 = Mid(s, 6, 2)
            toparay0(ivcount).month0 = Mid(s, 8, 2)
            toparay0(ivcount).year0 = Mid(s, 10, 4)
            toparay0(ivcount).invoiceNo0 = Mid(s, 14, 8)
            toparay0(ivcount).Name0 = Mid(s, 22, 40)
            toparay0(ivcount).add0 = Mid(s, 62, 40)
            toparay0(ivcount).city0 = Mid(s, 102, 30)
            toparay0(ivcount).post0 = Mid(s, 132, 8)
            toparay0(ivcount).Staff0 = Mid(s, 140, 2)
            toparay0(ivcount).taxempt0 = Mid(s, 142, 1)
            toparay0(ivcount).ph0 = Mid(s, 143, 14)
            ' Reformatting removes padding, so "00042" becomes "42".
            toparay0(ivcount).actnum0 = Format((Val(Mid(s, 157, 5))), "####0")
            toparay0(ivcount).Stat0 = Mid(s, 162, 1)
            toparay0(ivcount).tottax0 = Mid(s, 163, 9)
            toparay0(ivcount).total0 = Mid(s, 172, 10)
            toparay0(ivcount).cashout0 = Mid(s, 182, 10)
            toparay0(ivcount).partpaid0 = Mid(s, 192, 10)
            toparay0(ivcount).cost0 = Mid(s, 202, 10)
            toparay0(ivcount).cash0 = Mid(s, 212, 10)
            toparay0(ivcount).Cheque0 = Mid(s, 222, 10)
            toparay0(ivcount).card10 = Mid(s, 232, 10)
            toparay0(ivcount).card20 = Mid(s, 242, 10)
            toparay0(ivcount).card30 = Mid(s, 252, 10)
            toparay0(ivcount).card40 = Mid(s, 262, 10)
            toparay0(ivcount).card50 = Mid(s, 272, 10)
            toparay0(ivcount).eftpos0 = Mid(s, 282, 10)
            toparay0(ivcount).tended0 = Mid(s, 292, 10)
            toparay0(ivcount).rate0 = Mid(s, 302, 1)
            toparay0(ivcount).orderNo0 = Mid(s, 303, 15)
            toparay0(ivcount).chequeNo0 = Mid(s, 318, 10)
            toparay0(ivcount).points0 = Mid(s, 328, 10)
            toparay0(ivcount).loadedInv0 = "0"
            arctot = arctot + CDec(Val(toparay0(ivcount).total0))
            ' A "P" status counts the whole total less cash-out as paid. Any other status splits
            ' the total into part-paid and unpaid; for example, total 100 with partpaid 30 adds 30
            ' to archpaid and 70 to archNPaid.
            If toparay0(ivcount).Stat0 = "P" Then
                archpaid = archpaid + CDec(Val(toparay0(ivcount).total0)) - CDec(Val(toparay0(ivcount).cashout0))
            Else
                archpaid = archpaid + CDec(Val(toparay0(ivcount).partpaid0))
                archNPaid = archNPaid + CDec(Val(toparay0(ivcount).total0) - Val(toparay0(ivcount).partpaid0))
            End If
            archcost = archcost + CDec(Val(toparay0(ivcount).cost0))
            archTax = archTax + CDec(Val(toparay0(ivcount).tottax0))
            ' Cash-out is subtracted, so archCashout builds up as a negative figure.
            archCashout = archCashout - CDec(Val(toparay0(ivcount).cashout0))
            archCash = archCash + CDec(Val(toparay0(ivcount).cash0))
            archChq = archChq + CDec(Val(toparay0(ivcount).Cheque0))
            archEftpos = archEftpos + CDec(Val(toparay0(ivcount).eftpos0))
            ' All five card columns are added into one card total.
            archCards = archCards + CDec(Val(toparay0(ivcount).card10)) + CDec(Val(toparay0(ivcount).card20)) + CDec(Val(toparay0(ivcount).card30)) + CDec(Val(toparay0(ivcount).card40)) + CDec(Val(toparay0(ivcount).card50))
        Next I
        fileReader = Nothing
        If FS IsNot Nothing Then : FS.Close() : End If
        Exit Sub
Lock:
        ' Resume re-runs the statement that failed, so a short lock costs one second per try.
        ' After six tries (about six seconds), Cancel falls through to the cleanup below.
        If Err.Number = 70 Or Err.Number = 75 Then
            System.Threading.Thread.Sleep(1000)
            waitcount += 1
            If waitcount = 6 Then
                If MsgBox("The Archive file is " & Err.Description & " - " & Str(Err.Number), MsgBoxStyle.RetryCancel + MsgBoxStyle.SystemModal, "File locked") = MsgBoxResult.Retry Then
                    waitcount = 0
                    Resume
                End If
            Else
                Resume
            End If
        End If
        fileReader = Nothing
        If FS IsNot Nothing Then : FS.Close() : End If
        MsgBox("The Archive file record " & Str(I) & " Record could not be loaded " & Err.Description)
        ' Everything is cleared so the caller sees an empty result rather than a partly loaded
        ' one.
        endi = 0
        ivcount = 0
        arctot = 0 : archpaid = 0 : archNPaid = 0 : archTax = 0 : archcost = 0
        archCashout = 0 : archCash = 0 : archChq = 0 : archEftpos = 0 : archCards = 0
    End Sub

    ''' <summary>
    ''' Adds each matching open invoice's balance (total at char 409 minus paid at 420) into Due(0)
    ''' or overDue(0). Neither total is reset here, so the caller must zero them first. endi returns
    ''' the number of records.
    ''' </summary>
    Public Sub LOADInvDueTotals(ByVal openname As String, ByRef endi As Integer, ByVal ln As Integer)
        Dim waitcount As Integer = 0
        Dim fileReader As StreamReader
        Dim s As String
        Dim CharBuffer(ln) As Char
        Dim FS As FileStream
        Dim overday As Double
        Dim CUSrecnum As Integer
        Dim CUSREldrec As Integer
        Dim recnum As Integer
        On Error GoTo Lock
        If File.Exists(NetPath & openname) = False Then
            endi = 0
            Exit Sub
        End If
        ' The exclusive random-access open tests that no one else holds the file, and a clash
        ' raises the lock error handled below. It is closed again before the shared FileStream
        ' read.
        FileOpen(2, NetPath & openname, OpenMode.Random, , OpenShare.LockReadWrite, ln)
        endi = Format(LOF(2) / ln, "0")
        If endi = 0 Then
            FileClose(2)
            Exit Sub
        End If
        FileClose(2) 'close the file so System.IO can open it....

        endi = 1
        FS = New System.IO.FileStream(NetPath & openname, FileMode.Open, FileAccess.Read, FileShare.ReadWrite, ln)
        endi = FS.Length \ ln
        'Read from the file
        fileReader = New System.IO.StreamReader(FS, System.Text.Encoding.Default)
        For recnum = 1 To endi
            fileReader.ReadBlock(CharBuffer, 0, ln)
            s = CharBuffer
            ' Only invoices with status N, L or H count, and only when either customer field
            ' (chars 16 or 21) equals custrecnum.
            If Mid(s, 7, 1) = "N" Or Mid(s, 7, 1) = "L" Or Mid(s, 7, 1) = "H" Then
                CUSrecnum = Val(Mid(s, 16, 5))
                CUSREldrec = Val(Mid(s, 21, 5))
                If CUSrecnum = custrecnum Or CUSREldrec = custrecnum Then
                    ' The due day uses 30-day months and 360-day years: day (311) + month (317) ×
                    ' 30 + year (319) × 360, plus 30 for terms "M" or else the term days at char
                    ' 315. For example, 15/03/2024 with 14-day terms gives 728640 + 90 + 15 + 14 =
                    ' 728759.
                    overday = Val(Mid(s, 319, 4)) * 360 + Val(Mid(s, 317, 2)) * 30 + Val(Mid(s, 311, 2)) 'this is the new way
                    If Mid(s, 314, 1) = "M" Then
                        overday = overday + 30
                    Else
                        overday = overday + Val(Mid(s, 315, 2))
                    End If
                    ' The invoice is overdue only when todaynumber is strictly greater, so an
                    ' invoice whose due day equals todaynumber still counts as due.
                    If todaynumber > overday Then
                        overDue(0) = overDue(0) + CDec(Val(Mid(s, 409, 11)) - Val(Mid(s, 420, 10)))
                    Else
                        Due(0) = Due(0) + CDec(Val(Mid(s, 409, 11)) - Val(Mid(s, 420, 10)))
                    End If
                End If
            End If
        Next recnum
        fileReader = Nothing
        FS.Close()
        Exit Sub
Lock:
        If Err.Number = 70 Or Err.Number = 75 Then
            System.Threading.Thread.Sleep(1000)
            waitcount += 1
            If waitcount = 6 Then
                If MsgBox(openname & " is " & Err.Description & " - " & Str(Err.Number), MsgBoxStyle.RetryCancel + MsgBoxStyle.SystemModal, "File locked") = MsgBoxResult.Retry Then
                    waitcount = 0
                    Resume
                End If
            Else
                Resume
            End If
        End If
        fileReader = Nothing
        If FS IsNot Nothing Then : FS.Close() : End If
        ' This close covers an error raised while file number 2 was still open from the length
        ' check.
        FileClose(2)
        MsgBox(openname & Str(I) & " Record could not be loaded " & Err.Description & " LOADInvDueTotals")
        endi = 0
    End Sub

    ''' <summary>
    ''' endi is passed ByVal, so the record count is not returned to the caller. hotkey0 always uses
    ''' slots 1 to 164.
    ''' </summary>
    Public Sub Loadhotkeys(ByVal openname As String, ByVal endi As Integer, ByVal ln As Integer)
        Dim waitcount As Integer = 0
        On Error GoTo Lock
        ReDim hotkey0(165)
        FileOpen(2, NetPath & openname, OpenMode.Random, , OpenShare.LockReadWrite, ln)
        endi = Format(LOF(2) / ln, "0")
        ' A new, empty file is seeded with 164 default records, so later loads find a full set.
        If endi = 0 Then
            For I = 1 To 164
                hotkey0(I).AskQut0 = "0"
                hotkey0(I).AskPrice0 = "0"
                hotkey0(I).AskDis0 = "0"
                hotkey0(I).findpartnum0 = "1"
                hotkey0(I).findpartdes0 = "1"
                hotkey0(I).findpartcatalog0 = "1"
                hotkey0(I).findpartgroup0 = "1"
                hotkey0(I).findpartnote0 = "1"
                hotkey0(I).finddata0 = " "
                ' Keys 1 to 160 are captioned with their number, and 161 to 164 become "Menu 1" to
                ' "Menu 4"; for example, I = 161 gives "Menu 1".
                If I > 160 Then hotkey0(I).caption0 = "Menu " & (I - 160).ToString Else hotkey0(I).caption0 = I.ToString
                hotkey0(I).color0 = "1"
                hotkey0(I).hotmode0 = "1"
                hotkey0(I).fullList0 = "0"
                hotkey0(I).exstend0 = "0"
                hotkey0(I).Precode0 = "0"
                FilePut(2, hotkey0(I), I)
            Next I
            FileClose(2)
            Exit Sub
        Else
            For I = 1 To 164
                FileGet(2, hotkey0(I), I)
            Next I
        End If
        FileClose(2)
        Exit Sub
Lock:
        If Err.Number = 70 Or Err.Number = 75 Then
            System.Threading.Thread.Sleep(1000)
            waitcount += 1
            If waitcount = 6 Then
                If MsgBox(openname & " is " & Err.Description & " - " & Str(Err.Number), MsgBoxStyle.RetryCancel + MsgBoxStyle.SystemModal, "File locked") = MsgBoxResult.Retry Then
                    waitcount = 0
                    Resume
                End If
            Else
                Resume
            End If
        End If
        FileClose(2)
        MsgBox(openname & " = " & Str(I) & " Record could not be loaded " & Err.Description & " LOAD hot keys")
        endi = 0
    End Sub

    ''' <summary>
    ''' Reserves a slot in the invoice header file by writing the caller's IvTopRec0 there with
    ''' locktag0 "1". rcnum returns the slot, or 0 when the book is full.
    ''' </summary>
    Public Sub FindEmptyInvoice(ByVal openname As String, ByVal endi As Integer, ByRef rcnum As Integer, ByVal ln As Integer)
        Dim tempname As InvTop
        Dim waitcount As Integer = 0
        On Error GoTo Lock
        FileOpen(1, NetPath & openname, OpenMode.Random, , OpenShare.LockReadWrite, ln)
        endi = Format(LOF(1) / ln, "0")
        IvTopRec0.name0 = PosTop0.Name0 & " "
        ' An empty file always gets record 1.
        If endi = 0 Then
            rcnum = 1
            IvTopRec0.recordnum0 = "00001"
            IvTopRec0.locktag0 = "1" 'cannot be zero so lock users
            FilePut(1, IvTopRec0, rcnum)
            FileClose(1)
            Exit Sub
        Else
            ' Only the last 21 records are checked for reuse: endi 50 scans 30 to 50, and endi 10
            ' scans 1 to 10.
            If endi - 20 < 1 Then
                J = 1
            Else
                J = endi - 20
            End If
            For I = J To endi
                FileGet(1, tempname, I)
                ' A slot is reusable only when it is marked deleted and not locked by another
                ' user.
                If UCase(Trim(tempname.name0)) = "* DELETED *" And tempname.locktag0 = "0" Then
                    rcnum = I
                    IvTopRec0.recordnum0 = Format(rcnum, "00000")
                    IvTopRec0.locktag0 = "1" 'cannot be zero so lock users
                    FilePut(1, IvTopRec0, rcnum)
                    FileClose(1)
                    Exit Sub
                End If
            Next I
            ' With nothing to reuse, the header is appended unless the file already holds
            ' InvPerBook0 records; for example, a limit of 100 with endi 100 gives rcnum 0.
            If endi >= Val(AllSetup0.InvPerBook0) Then
                rcnum = 0
                FileClose(1)
                Exit Sub
            Else
                rcnum = endi + 1
                IvTopRec0.recordnum0 = Format(rcnum, "00000")
                IvTopRec0.locktag0 = "1" 'cannot be zero so lock users
                FilePut(1, IvTopRec0, rcnum)
                FileClose(1)
                Exit Sub
            End If
        End If
        Exit Sub
Lock:
        If Err.Number = 70 Or Err.Number = 75 Then
            System.Threading.Thread.Sleep(1000)
            waitcount += 1
            If waitcount = 6 Then
                If MsgBox(openname & " is " & Err.Description & " - " & Str(Err.Number), MsgBoxStyle.RetryCancel + MsgBoxStyle.SystemModal, "File locked") = MsgBoxResult.Retry Then
                    waitcount = 0
                    Resume
                End If
            Else
                Resume
            End If
        End If
        ' An unrecoverable error leaves rcnum at whatever value the caller passed in.
        FileClose(1)
        endi = 0
        MsgBox(openname & " Record could not be loaded " & Str(Err.Number) & " - " & Err.Description)
    End Sub

End Module
