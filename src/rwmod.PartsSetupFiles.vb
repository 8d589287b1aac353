' Loads and creates fixed-length record files under NetPath. The parts file is parsed field by
' field into part0, and the category, user, deposit and bank files are read into their arrays
' according to a type code. New customer records go into the first blank slot of the customer
' file. Each routine opens its file with exclusive sharing on a VB file number (2 for parts, 1 for
' the rest), closes it before returning and reports the record count through endi, which is 0
' after a failure. All three retry permission and path-access errors once a second; after five
' silent retries the user chooses Retry or Cancel.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic

Partial Module rwmod
    Public Sub LOADpartFile(ByVal openname As String, ByRef endi As Integer, ByVal ln As Integer)
        Dim ii, i As Integer

        Dim retry As Integer
        retry = 0
        On Error GoTo Opnerr
        ' With no file there are no records, but both arrays still get 500 empty slots so new
        ' parts can be added.
        If Not FileIO.FileSystem.FileExists(NetPath & openname) Then
            endi = 0
            ReDim part0(500), parttemp0(500)
            Exit Sub
        End If

        FileOpen(2, NetPath & openname, OpenMode.Random, , OpenShare.LockReadWrite, ln)
        ' The Format with "0" rounds the count, so a 100-character file with ln 416 gives 0.24,
        ' which rounds to 0 and is handled as a new file.
        endi = Format(LOF(2) / ln, "0")

        If endi = 0 Then
            'this is a new stock file
            FileClose(2)
            ' Only a truly empty file is deleted; a short, non-empty file is left on disk.
            If FileLen(NetPath & openname) = 0 Then
                Kill(NetPath & openname)
            End If
            ReDim part0(500), parttemp0(500)
            Exit Sub
        End If

        ' The exclusive open is used only to measure the file; the real read below reopens it with
        ' ReadWrite sharing.
        FileClose(2)

        endi = 1
        Dim FS As New System.IO.FileStream(NetPath & openname, IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.ReadWrite, ln)
        ' Integer division drops any partial trailing record, so 1000 characters with ln 416 gives
        ' 2 records.
        ii = FS.Length \ ln
        ' Index 0 is unused and 500 spare slots follow the loaded records.
        ReDim part0(ii + 500), parttemp0(ii + 500)
        Dim SR As New System.IO.StreamReader(FS, System.Text.Encoding.Default)
        ' ReadBlock fills only the first ln characters, and the Mid offsets below are 1-based
        ' positions within them.
        Dim data(ln) As Char
        For i = 1 To ii
            SR.ReadBlock(data, 0, ln)
            part0(i).recordNum0 = Trim$(Format$(i, "####0"))
            ' Positions 1 to 5 are not read; the record number comes from the loop index instead.
            part0(i).groupNam0 = Mid(data, 6, 15)
            part0(i).partnum0 = Mid(data, 21, 15)
            part0(i).partname0 = Mid(data, 36, 45)
            part0(i).catalogNum0 = Mid(data, 81, 20)
            part0(i).LinkPartNum0 = Mid(data, 101, 15)
            part0(i).LinkPartQut0 = Mid(data, 116, 6)
            part0(i).LinkPartrecnum0 = Mid(data, 122, 5)
            part0(i).minstk0 = Mid(data, 127, 1)
            part0(i).Points0 = Mid(data, 128, 1)
            part0(i).Musthave0 = Mid(data, 129, 1)
            part0(i).Build0 = Mid(data, 130, 1)
            part0(i).AskQut0 = Mid(data, 131, 1)
            part0(i).AskPrice0 = Mid(data, 132, 1)
            part0(i).AskDiscount0 = Mid(data, 133, 1)
            part0(i).AskCostAt0 = Mid(data, 134, 1)
            part0(i).buy0 = Mid(data, 135, 10)
            part0(i).cost0 = Mid(data, 145, 10)
            part0(i).tax0 = Mid(data, 155, 4)
            part0(i).wholeSale0 = Mid(data, 159, 10)
            part0(i).Bulk0 = Mid(data, 169, 10)
            part0(i).Trade0 = Mid(data, 179, 10)
            ' Retail is normalised through Val, so "12.5" becomes "00012.50" and "12.3456" becomes
            ' "00012.3456".
            part0(i).Retail0 = Format$((Val(Mid(data, 189, 10))), "00000.00##")
            part0(i).RollBackCode0 = Mid(data, 199, 3)
            part0(i).RBPoints0 = Mid(data, 202, 1)
            part0(i).buy20 = Mid(data, 203, 10)
            part0(i).cost20 = Mid(data, 213, 10)
            part0(i).wholeSale20 = Mid(data, 223, 10)
            part0(i).bulk20 = Mid(data, 233, 10)
            part0(i).Trade20 = Mid(data, 243, 10)
            part0(i).Retail20 = Mid(data, 253, 10)
            part0(i).PerPack0 = Mid(data, 263, 6)
            part0(i).NormHeld0 = Mid(data, 269, 6)
            part0(i).ReOrderAt0 = Mid(data, 275, 6)
            part0(i).Stock0 = Mid(data, 281, 8)
            part0(i).OnOrder0 = Mid(data, 289, 6)
            part0(i).PartDate0 = Mid(data, 295, 5)
            part0(i).SuppAct0 = Mid(data, 300, 5)
            part0(i).AddValInStock0 = Mid(data, 305, 1)
            part0(i).TaxBeforMarkup0 = Mid(data, 306, 1)
            part0(i).categoryNum0 = Mid(data, 307, 3)
            part0(i).TempTag0 = Mid(data, 310, 1)
            part0(i).NoPrint0 = Mid(data, 311, 1)
            part0(i).Documents0 = Mid(data, 312, 1)
            part0(i).partpict0 = Mid(data, 313, 35)
            part0(i).bin0 = Mid(data, 348, 6)
            part0(i).Hire0 = Mid(data, 354, 1)
            part0(i).backord0 = Mid(data, 355, 6)
            part0(i).oldStock0 = Mid(data, 361, 6)
            part0(i).partnote0 = Mid(data, 367, 50)
        Next

        SR = Nothing
        FS.Close()
        endi = ii
        Exit Sub
Opnerr:
        ' Errors 70 and 75 are permission and path/file access errors; Resume re-runs the
        ' statement that failed, and Cancel falls through to the cleanup below.
        If Err.Number = 70 Or Err.Number = 75 Then
            System.Threading.Thread.Sleep(1000)
            retry = retry + 1
            If retry = 6 Then
                If MsgBox(openname & " is " & Err.Description & " - " & Str(Err.Number), MsgBoxStyle.RetryCancel + MsgBoxStyle.SystemModal, "File locked") = MsgBoxResult.Retry Then
                    retry = 0
                    Resume
                End If
            Else
                Resume
            End If
        End If
        ' Both open styles are closed here because the error can occur before or after the
        ' exclusive open has been replaced by the stream.
        SR = Nothing
        If FS IsNot Nothing Then
            FS.Close()
        End If
        FileClose(2)
        MsgBox("A Stock book has not been Selected " & openname & Str(i) & "OR a Record could not be loaded " & Err.Description)
        endi = 0

    End Sub



    ''' <summary>
    ''' typ selects the record kind: 2 categories, 4 users, 7 deposits and 8 banks; other values
    ''' open and close the file without loading anything.
    ''' </summary>
    Public Sub LOADFile(ByVal openname As String, ByRef endi As Integer, ByVal typ As Integer, ByVal ln As Integer)

        Dim retry As Integer
        retry = 0
        On Error GoTo Opnerr
        endi = 1
        FileOpen(1, NetPath & openname, OpenMode.Random, OpenAccess.ReadWrite, OpenShare.LockReadWrite, ln)
        endi = Format(LOF(1) / ln, "0")


        ' A category file with fewer than 150 records is overwritten with 150 defaults numbered
        ' "001" to "150"; endi keeps the count found before seeding, and cat0 already holds the
        ' defaults.
        If typ = 2 And endi < 150 Then
            For I = 1 To 150
                cat0(I).catrec0 = VB.Right("000" & Trim(VB.Str(I)), 3)
                cat0(I).catnam0 = "XXX" & Space(22)
                cat0(I).catgroup0 = "2"
                cat0(I).catper0 = "  0"
                cat0(I).Field10 = "   "
                cat0(I).Field20 = "   "
                cat0(I).Field30 = "   "
                cat0(I).Field40 = "   "
                cat0(I).tag0 = "0"
                FilePut(1, cat0(I), I)
            Next
            FileClose(1)
            Exit Sub
        End If

        ' A bank file with fewer than 20 records is seeded with 20 placeholder banks in the same
        ' way.
        If typ = 8 And endi < 20 Then
            For I = 1 To 20
                bank0(I).bankname0 = "Bank"
                bank0(I).banklastchq0 = "0 "
                bank0(I).bankactnum0 = "0"
                bank0(I).reconlock0 = "0"
                bank0(I).bankspare0 = " "
                bank0(I).Expiry0 = " "
                bank0(I).cardname0 = " "
                FilePut(1, bank0(I), I)
            Next
            FileClose(1)
            Exit Sub
        End If


        ' An empty user file gets 50 blank users numbered "01" to "50" and endi stays 0, so the
        ' loop below reads nothing; otherwise exactly 50 records are read.
        If typ = 4 Then
            If endi = 0 Then
                For I = 1 To 50
                    User0(I).userNum0 = Format$(I, "00")
                    User0(I).username0 = Space(14)
                    FilePut(1, User0(I), I)
                Next
            Else
                endi = 50
            End If
        End If


        ' Deposits (typ 7) are never seeded and are read only as far as the file's own record
        ' count.
        For I = 1 To endi

            If typ = 2 Then
                FileGet(1, cat0(I), I)
            End If

            If typ = 4 Then
                FileGet(1, User0(I), I)
            End If

            If typ = 7 Then
                FileGet(1, deposit0(I), I)
            End If
            If typ = 8 Then
                FileGet(1, bank0(I), I)
            End If

        Next

        FileClose(1)

        Exit Sub


Opnerr:
        If Err.Number = 70 Or Err.Number = 75 Then
            System.Threading.Thread.Sleep(1000)
            retry = retry + 1
            If retry = 6 Then
                If MsgBox(openname & " is " & Err.Description & " - " & Str(Err.Number), MsgBoxStyle.RetryCancel + MsgBoxStyle.SystemModal, "File locked") = MsgBoxResult.Retry Then
                    retry = 0
                    Resume
                End If
            Else
                Resume
            End If
        End If
        FileClose(1)
        MsgBox(openname & Str(I) & " Record could not be loaded " & Str(Err.Number) & Err.Description)
        endi = 0
    End Sub
    ''' <summary>
    ''' rcnum returns the slot given to the new customer, and endi returns the record count after
    ''' the save.
    ''' </summary>
    Sub Savenewcust(ByVal openname As String, ByRef endi As Integer, ByRef rcnum As Integer, ByVal ln As Integer)

        Dim retry As Integer
        retry = 0
        On Error GoTo Opnerr
        FileOpen(1, NetPath & openname, OpenMode.Random, , OpenShare.LockReadWrite, ln)
        endi = CInt(Format(LOF(1) / ln, "0"))
        rcnum = 0
        ' Record 1 is never reused, so the search starts at 2.
        For I = 2 To endi

            If Trim(custaray0(I).name0) = "" Then

                ' The slot must be blank both in memory and in the copy on disk before it is
                ' reused.
                FileGet(1, CHECKcust0, I)
                If Trim(CHECKcust0.name0) = "" Then
                    rcnum = I
                    Exit For
                End If
            End If

        Next

        If rcnum = 0 Then
            ' Raising an empty count to 1 keeps record 1 unused, so an empty file gets its first
            ' customer at 2 and a 50-record file appends at 51.
            If endi = 0 Then endi = 1
            rcnum = endi + 1
            endi = endi + 1
            ' A file that already holds 20000 records reaches 20001 here and is refused.
            If endi > 20000 Then

                MsgBox("Customer & Suppliers File is FULL 20000 only")
                FileClose(1)
                endi = 0
                Exit Sub
            End If
        End If

        ClearcustRecord()
        ' For slot 51 the customer number becomes "00051".
        custrec0.custnum0 = Trim(Format(CInt(rcnum), "00000"))
        ' The placeholder name makes the slot non-blank, so the next search skips it.
        custrec0.name0 = "NEW NAME"
        custaray0(rcnum) = custrec0


        FilePut(1, custrec0, rcnum)
        FileClose(1)

        Exit Sub


Opnerr:
        If Err.Number = 70 Or Err.Number = 75 Then
            System.Threading.Thread.Sleep(1000)
            retry = retry + 1
            If retry = 6 Then
                If MsgBox(openname & " is " & Err.Description & " - " & Str(Err.Number), MsgBoxStyle.RetryCancel + MsgBoxStyle.SystemModal, "File locked") = MsgBoxResult.Retry Then
                    retry = 0
                    Resume
                End If
            Else
                Resume
            End If
        End If
        FileClose(1)
        endi = 0
        MsgBox(openname & " Save New Cust Record could not be saved " & Str(Err.Number) & " - " & Err.Description)
    End Sub
End Module
