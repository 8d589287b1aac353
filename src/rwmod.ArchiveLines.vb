' Reads a day's archive of fixed-length sale line records, named from the date and till, in three
' ways: the lines of one sale into posBot0.posItem0, the lines of sales flagged in ivtaged into
' parch0, and module totals for sales holding a given part number, taken from the matching top
' archive. Each routine first opens the file with a locking random-access open only to count its
' records, deleting the file if it is empty. It then closes it and reads it in order through a
' shared-read FileStream, one block of ln characters at a time. Fields are cut at fixed 1-based
' positions, with the sale number in characters 152 to 158. On lock errors each routine waits a
' second and retries, and asks the user after six tries.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports System.IO

Partial Module rwmod

    ''' <summary>
    ''' Fills posBot0.posItem0 from index 0 with every line of sale recnum in this till's bottom
    ''' archive for the day. Each record is ln characters.
    ''' </summary>
    Public Sub getArchiveBotLines(ByVal NameDate As String, ByVal recnum As Integer, ByVal Till As String, ByVal ln As Integer)
        Dim ent, found, j As Integer
        Dim fih As FileStream

        Dim rec As String
        Dim TotCount As Integer
        ' With NameDate "A" and Till "3" the file is NetPath & "A-bot3.arc".
        Dim fnam As String = NameDate & "-bot" & Till & ".arc"

        TotCount = 0
        On Error GoTo lockederror
        ' This exclusive open is where a lock held by another process raises error 70 or 75, which
        ' the handler retries.
        FileOpen(2, NetPath & fnam, OpenMode.Random, , OpenShare.LockReadWrite, ln)
        ' Format rounds the quotient to a whole count, so 3200 bytes with ln 160 gives 20, and
        ' 3250 bytes also gives 20.
        ent = Format(LOF(2) / ln, "0")

        ' A count of 0 means less than half a record. Only a file of zero length is deleted; a
        ' short, non-empty file is left in place.
        If ent = 0 Then
            FileClose(2)
            If FileLen(NetPath & fnam) = 0 Then
                Kill(NetPath & fnam)
            End If
            Exit Sub
        Else
            FileClose(2)
            ent = 1
        End If

        ' Sharing ReadWrite lets tills keep writing while the sequential read runs.
        fih = New FileStream(NetPath & fnam, FileMode.Open, FileAccess.Read, FileShare.ReadWrite, ln)

        ' The Double quotient is rounded into the Integer loop count.
        ent = Val(fih.Length()) / ln
        Dim fin As StreamReader = New StreamReader(fih, System.Text.Encoding.Default)
        Dim cnt As Integer

        found = 0
        ' The array holds ln + 1 characters and ReadBlock fills only the first ln, so the last
        ' stays Chr(0). Every field read lies within character 160.
        Dim buffer(ln) As Char
        For I = 1 To ent
            ' ReadBlock counts characters, not bytes, so records stay aligned only while each
            ' character takes one byte in the default encoding.
            fin.ReadBlock(buffer, 0, ln)
            rec = New String(buffer)

            If Val(Mid(rec, 152, 7)) = recnum Then

                ' found starts at 0, so the sale's lines fill posItem0(0), (1) and so on. Slots
                ' after the last match keep whatever they held before.
                posBot0.posItem0(found).recordNum0 = Mid(rec, 1, 5)
                posBot0.posItem0(found).FileName0 = Mid(rec, 6, 8)
                posBot0.posItem0(found).Qty0 = Mid(rec, 14, 6)
                posBot0.posItem0(found).partnum0 = Mid(rec, 20, 15) 'PartnumQty
                posBot0.posItem0(found).partname0 = Mid(rec, 35, 45)
                posBot0.posItem0(found).Points0 = Mid(rec, 80, 1) 'PointsToCtrl
                posBot0.posItem0(found).cost0 = Mid(rec, 81, 10)
                posBot0.posItem0(found).tax0 = Mid(rec, 91, 4)
                posBot0.posItem0(found).Sell0 = Mid(rec, 95, 10)
                posBot0.posItem0(found).Retail0 = Mid(rec, 105, 10)
                posBot0.posItem0(found).Bulk0 = Mid(rec, 115, 10)
                posBot0.posItem0(found).Trade0 = Mid(rec, 125, 10)
                posBot0.posItem0(found).Wholesale0 = Mid(rec, 135, 10)
                posBot0.posItem0(found).TaxBeforMarkup0 = Mid(rec, 145, 1)
                posBot0.posItem0(found).linkQty0 = Mid(rec, 146, 6) 'StatorPos
                posBot0.posItem0(found).posInvRecnum0 = Mid(rec, 152, 7) 'positemNumAra
                posBot0.posItem0(found).spare0 = Mid(rec, 159, 2)
                found = found + 1
            End If
            ' The loop relies on lines being in ascending sale order. With recnum 42, the first
            ' line of sale 43 ends the read.
            If Val(Mid(rec, 152, 7)) > recnum Then
                Exit For
            End If
        Next
        fin = Nothing
        ent = found
        fih.Close()
        Exit Sub

lockederror:
        ' Errors 70 and 75 are the runtime's permission and path access errors. Resume re-runs the
        ' failing statement after a one-second wait. On the sixth failure the user chooses: Retry
        ' restarts the count, and Cancel falls through to the cleanup below.
        If Err.Number = 70 Or Err.Number = 75 Then
            System.Threading.Thread.Sleep(1000)
            TotCount = TotCount + 1
            If TotCount = 6 Then
                If MsgBox(fnam & " is " & Err.Description & " - " & Str(Err.Number), vbRetryCancel + vbDefaultButton1 + vbSystemModal, "File locked") = vbRetry Then
                    TotCount = 0
                    Resume
                End If
            Else
                Resume
            End If
        End If
        fin = Nothing
        If fih IsNot Nothing Then
            fih.Close()
        End If
        FileClose(2)
        MsgBox(fnam & Str(I) & " Record could not be loaded in findPartArchive " & Err.Description)
        ent = 0
        Exit Sub
    End Sub

    ''' <summary>
    ''' Copies into parch0, from index 1, each archive line whose sale is marked in ivtaged, and
    ''' returns in endi how many were kept.
    ''' </summary>
    Public Sub saleslistArchiveload(ByVal NameDate As String, ByRef endi As Integer, ByVal Till As String, ByVal ln As Integer)
        Dim al(), ent, j, asc As Integer
        Dim fih As FileStream

        Dim rec As String
        Dim TotCount As Integer
        Dim cnt As Integer
        Dim fnam As String = NameDate & "-bot" & Till & ".arc"
        TotCount = 0
        On Error GoTo lockederror
        FileOpen(2, NetPath & fnam, OpenMode.Random, , OpenShare.LockReadWrite, ln)
        endi = Format(LOF(2) / ln, "0")

        If endi = 0 Then
            FileClose(2)
            If FileLen(NetPath & fnam) = 0 Then
                Kill(NetPath & fnam)
            End If
            Exit Sub
        Else
            FileClose(2)
            endi = 1
        End If

        fih = New FileStream(NetPath & fnam, FileMode.Open, FileAccess.Read, FileShare.ReadWrite, ln)

        endi = Val(fih.Length()) / ln
        Dim fin As StreamReader = New StreamReader(fih, System.Text.Encoding.Default)

        j = 0
        Dim buffer(ln) As Char
        cnt = 0
        For I = 1 To endi
            fin.ReadBlock(buffer, 0, ln)
            rec = New String(buffer)

            asc = Val(Mid(rec, 152, 7))
            ' ivtaged is indexed by the line's sale number. A leading "1" selects the line, and
            ' characters 2 to 9 of the same entry replace the retail price below.
            If Mid(ivtaged(asc), 1, 1) = "1" Then
                j = j + 1
                parch0(j).recordNum0 = Mid(rec, 1, 5)
                parch0(j).FileName0 = Mid(rec, 6, 8)
                parch0(j).Qty0 = Mid(rec, 14, 6)
                parch0(j).partnum0 = Mid(rec, 20, 15) 'PartnumQty
                parch0(j).partname0 = Mid(rec, 35, 45)
                parch0(j).Points0 = Mid(rec, 80, 1) 'PointsToCtrl
                parch0(j).cost0 = Mid(rec, 81, 10)
                parch0(j).tax0 = Mid(rec, 91, 4)
                parch0(j).Sell0 = Mid(rec, 95, 10)
                parch0(j).Retail0 = Mid(ivtaged(asc), 2, 8)
                parch0(j).Bulk0 = Mid(rec, 115, 10)
                parch0(j).Trade0 = Mid(rec, 125, 10)
                parch0(j).Wholesale0 = Mid(rec, 135, 10)
                parch0(j).TaxBeforMarkup0 = Mid(rec, 145, 1)
                ' linkQty0 is replaced by the line's position in parch0, so the third line kept
                ' gets "000003".
                parch0(j).linkQty0 = Format(j, "000000")
                parch0(j).posInvRecnum0 = Mid(rec, 152, 7) 'positemNumAra
                parch0(j).spare0 = Mid(rec, 159, 2)
            End If
            cnt = cnt + 1
            ' Every 100 records read, the label is redrawn so the form shows progress during a
            ' long load.
            If cnt = 100 Then
                ArcForm.LoadingLabel.Text = " Loading Sales "
                ArcForm.LoadingLabel.Refresh()
                cnt = 0
            End If
            ' Loading stops once parch0 holds 99999 lines, at indexes 1 to 99999.
            If j > 99998 Then
                Exit For
            End If
        Next
        fin = Nothing
        ' endi first held the record count for the loop and now returns the number of lines kept.
        endi = j
        fih.Close()
        Exit Sub

lockederror:
        If Err.Number = 70 Or Err.Number = 75 Then
            System.Threading.Thread.Sleep(1000)
            TotCount = TotCount + 1
            If TotCount = 6 Then
                If MsgBox(fnam & " is " & Err.Description & " - " & Str(Err.Number), vbRetryCancel + vbDefaultButton1 + vbSystemModal, "File locked") = vbRetry Then
                    TotCount = 0
                    Resume
                End If
            Else
                Resume
            End If
        End If
        fin = Nothing
        If fih IsNot Nothing Then
            fih.Close()
        End If
        FileClose(2)
        MsgBox(fnam & Str(I) & " Record could not be loaded in findPartArchive " & Err.Description)
        endi = 0
        Exit Sub
    End Sub

    ''' <summary>
    ''' Adds payment and tax figures of each sale having part findtext to the module totals, which
    ''' are not zeroed here. endi returns the number of matching sales.
    ''' </summary>
    Public Sub findPartArchive(ByVal NameDate As String, ByRef endi As Integer, ByVal findtext As String, ByVal Till As String, ByVal ln As Integer)
        Dim al(), ent, j, sale As Integer
        Dim fih As FileStream

        Dim rec As String
        Dim TotCount As Integer
        Dim fnam As String = NameDate & "-bot" & Till & ".arc"
        TotCount = 0
        On Error GoTo lockederror
        FileOpen(2, NetPath & fnam, OpenMode.Random, , OpenShare.LockReadWrite, ln)
        endi = Format(LOF(2) / ln, "0")

        If endi = 0 Then
            FileClose(2)
            If FileLen(NetPath & fnam) = 0 Then
                Kill(NetPath & fnam)
            End If
            Exit Sub
        Else
            FileClose(2)
        End If

        ' The top archive holds one record of postopln characters per sale, with the same date and
        ' till in its name.
        FileOpen(1, NetPath & NameDate & "-top" & Till & ".arc", OpenMode.Random, , OpenShare.LockReadWrite, postopln)
        endi = Format(LOF(1) / postopln, "0")
        ' toparay0 gets 10 slots beyond the top record count, and matching sales are stored from
        ' index 1.
        ReDim toparay0(endi + 10)
        endi = 1
        fih = New FileStream(NetPath & fnam, FileMode.Open, FileAccess.Read, FileShare.ReadWrite, ln)

        endi = Val(fih.Length()) / ln
        Dim fin As StreamReader = New StreamReader(fih, System.Text.Encoding.Default)

        Dim cnt As Integer
        j = 0
        Dim buffer(ln) As Char
        For I = 1 To endi
            fin.ReadBlock(buffer, 0, ln)
            rec = New String(buffer)

            ' The part number match is trimmed and case-insensitive. A sale's lines lie together,
            ' so a sale with more lines of the part is taken once, at its first.
            If UCase(Trim(Mid(rec, 20, 15))) = UCase(Trim(findtext)) And Val(Mid(rec, 152, 7)) <> sale Then
                j = j + 1
                sale = Val(Mid(rec, 152, 7))
                ' The sale number from the line is used directly as the 1-based record number in
                ' the top archive.
                FileGet(1, toparay0(j), sale)
                arctot = arctot + Val(toparay0(j).total0)
                archcost = archcost + Val(toparay0(j).cost0)
                ' A sale marked "P" counts its total less cash out as paid. Otherwise partpaid
                ' counts as paid and the rest as unpaid, so a total of 100 with 30 part paid adds
                ' 30 to archpaid and 70 to archNPaid.
                If toparay0(j).Stat0 = "P" Then
                    archpaid = archpaid + Val(toparay0(j).total0) - Val(toparay0(j).cashout0)
                Else
                    archpaid = archpaid + Val(toparay0(j).partpaid0)
                    archNPaid = archNPaid + (Val(toparay0(j).total0) - Val(toparay0(j).partpaid0))
                End If
                archTax = archTax + Val(toparay0(j).tottax0)
                ' Cash out is subtracted, so archCashout builds up as a negative figure.
                archCashout = archCashout - Val(toparay0(j).cashout0)
                archCash = archCash + Val(toparay0(j).cash0)
                archChq = archChq + Val(toparay0(j).Cheque0)
                archEftpos = archEftpos + Val(toparay0(j).eftpos0)
                ' The five card fields are all added into the single archCards total.
                archCards = archCards + Val(toparay0(j).card10)
                archCards = archCards + Val(toparay0(j).card20)
                archCards = archCards + Val(toparay0(j).card30)
                archCards = archCards + Val(toparay0(j).card40)
                archCards = archCards + Val(toparay0(j).card50)

            End If
        Next
        fin = Nothing
        ' endi returns the number of distinct matching sales, not the number of lines.
        endi = j
        fih.Close()
        FileClose(1)
        Exit Sub

lockederror:
        If Err.Number = 70 Or Err.Number = 75 Then
            System.Threading.Thread.Sleep(1000)
            TotCount = TotCount + 1
            If TotCount = 6 Then
                If MsgBox(fnam & " is " & Err.Description & " - " & Str(Err.Number), vbRetryCancel + vbDefaultButton1 + vbSystemModal, "File locked") = vbRetry Then
                    TotCount = 0
                    Resume
                End If
            Else
                Resume
            End If
        End If
        fin = Nothing
        If fih IsNot Nothing Then
            fih.Close()
        End If
        ' The handler closes both file numbers, since the error may come after either file was
        ' opened.
        FileClose(1)
        FileClose(2)
        MsgBox(fnam & Str(I) & " Record could not be loaded in findPartArchive " & Err.Description)
        endi = 0
        Exit Sub
    End Sub

End Module
