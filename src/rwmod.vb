' Reads and writes the program's data files. loadfiletext moves whole text files, while
' loadone/saveone (path prefixed with NetPath) and loadNoPath/saveNoPath (path used as given) move
' fixed-length records in random-access files. The record routines each open and close file number
' 1 within one call and use the typ code to choose which module-level record variable to move.
' They report the file's record count through endi. Every file routine retries runtime errors 70
' and 75 once a second, asks the user after the sixth failure, and shows a message box rather than
' raising.
Imports Microsoft.VisualBasic.Compatibility.VB6

Partial Module rwmod
    ''' <summary>
    ''' The fixed length makes FilePut in saveone (typ 0) write exactly 5 characters, padding or
    ''' truncating as needed.
    ''' </summary>
    <VBFixedString(5)> Public reci0 As String
    Public SortIndex As Integer
    Private TNetPath As String

    ''' <summary>
    ''' Sorts arr in place by comparing the ToString form of each element, so numbers sort as text.
    ''' For example, {3, 10, 2} becomes {10, 2, 3}. Only indexes start through last move. arr must
    ''' have at least last+1 elements, and a Nothing element makes ToString throw.
    ''' </summary>
    Sub ArraySort(ByRef arr As Array, ByVal insortindex As Integer, ByVal start As Integer, ByVal last As Integer)
        SortIndex = insortindex
        Dim Utilnum As Integer
        Utilnum = last
        ' The key array runs from 0 to last so its indexes line up with arr; keys before start are
        ' copied but never looked at.
        Dim Utilarr(Utilnum) As String
        Dim Ur As Integer
        For Ur = 0 To Utilnum
            Utilarr(Ur) = arr.GetValue(Ur).ToString
        Next Ur
        ' Array.Sort reorders the keys and moves the matching items of arr in step, over
        ' last-start+1 elements from start, using the default comparer.
        Array.Sort(Utilarr, arr, start, last - start + 1, Nothing)
    End Sub '(ArraySort)

    ''' <summary>
    ''' When rw is 0, the whole file under NetPath is read into textstr. Any other rw value
    ''' overwrites the file with textstr (no append).
    ''' </summary>
    Public Sub loadfiletext(ByVal openname As String, ByRef textstr As String, ByVal rw As Integer)

        Dim naxt As Integer
        naxt = 0

        On Error GoTo Recerr

        If rw = 0 Then
            textstr = My.Computer.FileSystem.ReadAllText(NetPath & openname)
        Else
            My.Computer.FileSystem.WriteAllText(NetPath & openname, textstr, False)
        End If
        Exit Sub
Recerr:
        ' Resume re-runs the failing statement after a one-second wait. Up to five silent retries
        ' happen before the sixth failure prompts. MsgBoxStyle.YesNo (4) plus OkCancel (1) gives
        ' 5, which is RetryCancel. Retry resets the counter, and Cancel falls through to the
        ' message below. Any other error number goes straight to that message.
        If Err.Number = 70 Or Err.Number = 75 Then
            System.Threading.Thread.Sleep(1000)
            naxt = naxt + 1
            If naxt = 6 Then
                If MsgBox(openname + " is " & Err.Description & " - " & Str(Err.Number), MsgBoxStyle.YesNo + MsgBoxStyle.SystemModal + MsgBoxStyle.OkCancel, "File locked") = MsgBoxResult.Retry Then
                    naxt = 0
                    Resume
                End If
            Else
                Resume
            End If
        End If

        MsgBox(openname + " Record could not be loaded " & Str(Err.Number) & " - " & Err.Description)
    End Sub '(loadfiletext)

    ''' <summary>
    ''' Takes openname as a full path. The file is locked against other readers and writers while
    ''' open, and each record is ln bytes long.
    ''' </summary>
    Public Sub saveNoPath(ByVal openname As String, ByRef endi As Integer, ByRef rcnum As Integer, ByVal typ As Integer, ByVal ln As Integer)
        Dim naxt As Integer
        naxt = 0
        On Error GoTo Recerr

        FileOpen(1, openname, OpenMode.Random, , OpenShare.LockReadWrite, ln)
        ' The record count is rounded, not truncated. For example, 1000 bytes with ln 128 gives
        ' 7.8125, which formats to "8". A trailing partial record therefore counts as a whole one.
        endi = Val(Format((LOF(1) / ln), "0"))
        ' Only typ 30 writes anything (pupfile0 at record rcnum); any other typ just reports the
        ' record count.
        If typ = 30 Then
            FilePut(1, pupfile0, rcnum)
        End If
        FileClose(1)
        Exit Sub
Recerr:
        If Err.Number = 70 Or Err.Number = 75 Then
            System.Threading.Thread.Sleep(1000)
            naxt = naxt + 1
            If naxt = 6 Then
                If MsgBox(openname + " is " & Err.Description & " - " & Str(Err.Number), MsgBoxStyle.YesNo + MsgBoxStyle.SystemModal + MsgBoxStyle.OkCancel, "File locked") = MsgBoxResult.Retry Then
                    naxt = 0
                    Resume
                End If
            Else
                Resume
            End If
        End If
        ' The file is closed here because the error can occur after FileOpen succeeded. The caller
        ' sees endi 0.
        FileClose(1)
        endi = 0 'pretend file is empty if cannot save
        MsgBox(openname + " Record could not be saved " & Str(Err.Number) & " - " & Err.Description, MsgBoxStyle.SystemModal + MsgBoxStyle.Question + MsgBoxStyle.Critical)
    End Sub '(saveNoPath)
    Public Sub loadNoPath(ByVal openname As String, ByRef endi As Integer, ByRef rcnum As Integer, ByVal typ As Integer, ByVal ln As Integer)
        Dim naxt As Integer
        naxt = 0
        On Error GoTo Recerr

        ' A missing file is reported as empty and is not created.
        If IO.File.Exists(openname) = False Then
            endi = 0
            Exit Sub

        End If
        FileOpen(1, openname, OpenMode.Random, , OpenShare.LockReadWrite, ln) 'open file for reading
        endi = Val(Format((LOF(1) / ln), "0"))

        ' typ 2 fills Utilfile0 and typ 30 fills pupfile0 from record rcnum; other codes only
        ' return the count.
        If typ = 2 Then
            FileGet(1, Utilfile0, rcnum)
        End If

        If typ = 30 Then
            FileGet(1, pupfile0, rcnum)
        End If
        FileClose(1)
        Exit Sub
Recerr:
        If Err.Number = 70 Or Err.Number = 75 Then
            System.Threading.Thread.Sleep(1000)
            naxt = naxt + 1
            If naxt = 6 Then
                If MsgBox(openname + " is " & Err.Description & " - " & Str(Err.Number), MsgBoxStyle.YesNo + MsgBoxStyle.SystemModal + MsgBoxStyle.OkCancel, "File locked") = MsgBoxResult.Retry Then
                    naxt = 0
                    Resume
                End If
            Else
                Resume
            End If
        End If
        FileClose(1)
        endi = 0 'pretend file is empty if cannot load
        MsgBox(openname + " Record could not be loaded " & Str(Err.Number) & " - " & Err.Description)
    End Sub '(loadNoPath)
    ''' <summary>
    ''' Loads record rcnum of the file under NetPath into the shared variable for typ. Types 2, 4
    ''' and 5 read into element rcnum of their arrays, so those arrays must already reach that
    ''' index.
    ''' </summary>
    Public Sub loadone(ByVal openname As String, ByRef endi As Integer, ByRef rcnum As Integer, ByVal typ As Integer, ByVal ln As Integer)
        Dim naxt As Integer
        naxt = 0
        On Error GoTo Recerr

        If IO.File.Exists(NetPath & openname) = False Then
            endi = 0
            Exit Sub

        End If
        FileOpen(1, NetPath & openname, OpenMode.Random, , OpenShare.LockReadWrite, ln) 'open file for reading
        ' The formatted string is converted implicitly to Integer, with the same rounding as in
        ' saveNoPath.
        endi = Format((LOF(1) / ln), "0")

        ' typ 0 loads no record, so it only reports the count; an empty file closes early here.
        If endi = 0 And typ = 0 Then
            FileClose(1)
            Exit Sub
        End If

        If typ = 1 Then
            FileGet(1, partrec0, rcnum)
        End If

        If typ = 2 Then
            FileGet(1, cat0(rcnum), rcnum)
        End If

        If typ = 3 Then
            FileGet(1, CATREC0, rcnum)
        End If

        If typ = 4 Then
            FileGet(1, User0(rcnum), rcnum)
        End If

        If typ = 5 Then
            FileGet(1, HEAD0(rcnum), rcnum)
        End If

        If typ = 6 Then
            FileGet(1, AllSetup0, rcnum)
        End If

        If typ = 7 Then
            FileGet(1, ivCompSetup0, rcnum)
        End If

        If typ = 9 Then
            FileGet(1, CHECKcust0, rcnum)
        End If

        ' Record 1 of the customer, memo and notes files is never read. The in-memory record is
        ' cleared instead: memo and notes are set to two spaces.
        If typ = 10 Then
            If rcnum = 1 Then
                ClearcustRecord()
            Else
                FileGet(1, custrec0, rcnum)
            End If
        End If

        If typ = 11 Then
            If rcnum = 1 Then
                memo0.TextMemo0 = "  "
            Else
                FileGet(1, memo0, rcnum)
            End If
        End If

        If typ = 12 Then
            If rcnum = 1 Then
                notes0.TextNotes0 = "  "
            Else
                FileGet(1, notes0, rcnum)
            End If
        End If

        If typ = 17 Then
            FileGet(1, posCompSetup0, rcnum)
        End If

        If typ = 19 Then
            FileGet(1, IvToptemp0, rcnum)
        End If
        If typ = 20 Then
            FileGet(1, IvTopRec0, rcnum)
        End If

        If typ = 21 Then
            FileGet(1, IvBot10.line0, rcnum, , )
        End If

        If typ = 22 Then
            FileGet(1, IvBot20.line0, rcnum, , )
        End If

        If typ = 23 Then
            FileGet(1, linkpartrec0, rcnum)
        End If

        If typ = 24 Then
            FileGet(1, salefileRec0.salesmonth0, rcnum, , )
        End If

        If typ = 25 Then
            FileGet(1, Buildrec0, rcnum)
        End If

        If typ = 26 Then
            FileGet(1, pinSetup0, rcnum)
        End If

        If typ = 27 Then
            FileGet(1, posBot0.posItem0, rcnum, , )
        End If

        If typ = 28 Then
            FileGet(1, PosTop0, rcnum)
        End If

        ' The last-invoice number is always taken from record 1, whatever rcnum is.
        If typ = 29 Then
            FileGet(1, lastinvNo0.Number0, 1, )
        End If

        FileClose(1)
        Exit Sub
Recerr:
        If Err.Number = 70 Or Err.Number = 75 Then
            System.Threading.Thread.Sleep(1000)
            naxt = naxt + 1
            If naxt = 6 Then
                If MsgBox(openname + " is " & Err.Description & " - " & Str(Err.Number), MsgBoxStyle.YesNo + MsgBoxStyle.SystemModal + MsgBoxStyle.OkCancel, "File locked") = MsgBoxResult.Retry Then
                    naxt = 0
                    Resume
                End If
            Else
                Resume
            End If
        End If
        FileClose(1)
        endi = 0 'pretend file is empty if cannot load
        MsgBox(openname + " Record could not be loaded " & Str(Err.Number) & " - " & Err.Description)
    End Sub '(loadone)
    ''' <summary>
    ''' Writes the shared variable chosen by typ to record rcnum of the file under NetPath, creating
    ''' the file if absent. The endi value is the count before the write.
    ''' </summary>
    Public Sub saveone(ByVal openname As String, ByRef endi As Integer, ByRef rcnum As Integer, ByVal typ As Integer, ByVal ln As Integer)
        Dim naxt As Integer
        naxt = 0
        On Error GoTo Recerr

        FileOpen(1, NetPath & openname, OpenMode.Random, , OpenShare.LockReadWrite, ln)
        endi = Format((LOF(1) / ln), "0")
        If typ = 0 Then
            FilePut(1, reci0, rcnum)
        End If

        If typ = 1 Then
            FilePut(1, partrec0, rcnum)
        End If

        ' Types 2, 4, 5, 8 and 25 write element rcnum of their arrays.
        If typ = 2 Then
            FilePut(1, cat0(rcnum), rcnum)
        End If

        If typ = 3 Then
            FilePut(1, CATREC0, rcnum)
        End If

        If typ = 4 Then
            FilePut(1, User0(rcnum), rcnum)
        End If

        If typ = 5 Then
            FilePut(1, HEAD0(rcnum), rcnum)
        End If

        If typ = 6 Then
            FilePut(1, AllSetup0, rcnum)
        End If

        If typ = 7 Then
            FilePut(1, ivCompSetup0, rcnum)
        End If

        If typ = 8 Then
            FilePut(1, bank0(rcnum), rcnum)
        End If

        If typ = 10 Then
            FilePut(1, custrec0, rcnum)
        End If

        If typ = 11 Then
            FilePut(1, memo0, rcnum)
        End If

        If typ = 12 Then
            FilePut(1, notes0, rcnum)
        End If

        If typ = 14 Then
            FilePut(1, lastposline0, rcnum)
        End If

        ' The ledger record is appended after the current last record, ignoring rcnum. For
        ' example, 640 bytes with ln 128 gives endi 5, so it writes record 6.
        If typ = 15 Then
            FilePut(1, LEDrec0, endi + 1)
        End If

        If typ = 17 Then
            FilePut(1, posCompSetup0, rcnum)
        End If

        If typ = 18 Then
            FilePut(1, DaysTake0, rcnum)
        End If

        If typ = 20 Then
            FilePut(1, IvTopRec0, rcnum)
        End If

        If typ = 21 Then
            FilePut(1, IvBot10.line0, rcnum, , )
        End If

        If typ = 22 Then
            FilePut(1, IvBot20.line0, rcnum, , )
        End If

        ' Appends IvBot20.line0 after the last record and returns the new record number through
        ' rcnum so the caller can find it.
        If typ = 23 Then
            FilePut(1, IvBot20.line0, endi + 1, False, False)
            rcnum = endi + 1
        End If

        If typ = 24 Then
            FilePut(1, salefileRec0.salesmonth0, rcnum, , )
        End If

        If typ = 25 Then
            FilePut(1, hotkey0(rcnum), rcnum)
        End If

        If typ = 26 Then
            FilePut(1, pinSetup0, rcnum)
        End If

        If typ = 27 Then
            FilePut(1, posBot0.posItem0, rcnum, , )
        End If

        If typ = 28 Then
            FilePut(1, PosTop0, rcnum)
        End If

        ' Like loadone, this always uses record 1.
        If typ = 29 Then
            FilePut(1, lastinvNo0.Number0, 1, )
        End If

        If typ = 30 Then
            FilePut(1, PosTopArch0, rcnum)
        End If
        FileClose(1)
        Exit Sub
Recerr:
        If Err.Number = 70 Or Err.Number = 75 Then
            System.Threading.Thread.Sleep(1000)
            naxt = naxt + 1
            If naxt = 6 Then
                If MsgBox(openname + " is " & Err.Description & " - " & Str(Err.Number), MsgBoxStyle.YesNo + MsgBoxStyle.SystemModal + MsgBoxStyle.OkCancel, "File locked") = MsgBoxResult.Retry Then
                    naxt = 0
                    Resume
                End If
            Else
                Resume
            End If
        End If
        ' A failed save leaves endi at 0 and reports through a message box, so callers get no
        ' error to catch.
        FileClose(1)
        endi = 0 'pretend file is empty if cannot save
        MsgBox(openname + " Record could not be saved (saveone) " & Str(Err.Number) & " - " & Err.Description)
    End Sub '(saveone)
End Module
