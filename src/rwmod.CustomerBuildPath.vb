' Loads the customer and build-item files from the folder in NetPath into module arrays, and
' chooses that folder. Each loader opens its file by record number under a lock and measures the
' file's length, then closes it and reopens it as a shared stream. It then reads the file in
' blocks of ln characters and cuts fields out at fixed character positions. Run-time errors 70 and
' 75 are retried once a second. Loadbuild fills names from part0, which must already be loaded.
' LoadNetPath must run first, because both loaders put NetPath in front of the file name.
Imports System.IO
Imports System.Threading


Partial Module rwmod
#Region " CUST "
    Public Sub Loadcust(ByVal openname As String, ByRef endi As Integer, ByVal ln As Integer)

        Dim cnt As Integer
        cnt = 0
        On Error GoTo tryagain

        FileOpen(2, NetPath & openname, OpenMode.Random, , OpenShare.LockReadWrite, ln)

        ' Format with "0" rounds the division to the nearest whole number. For example, 930
        ' characters with ln = 463 gives 2.01, which becomes 2.
        endi = Format(LOF(2) / ln, "0")

        ' Zero or one record counts as a new file. The arrays are sized with 500 spare slots, and
        ' only the Cash Sale entry is created, in slot 1.
        If endi < 2 Then
            FileClose(2)
            ReDim custaray0(endi + 500)
            ReDim custtemparay0(endi + 500)
            ClearcustRecord()

            custrec0.custnum0 = "1"
            custrec0.name0 = "** Cash Sale **"
            custrec0.rate0 = "R"
            custaray0(1) = custrec0
            MsgBox("Starting a new customer file", MsgBoxStyle.Information Or MsgBoxStyle.SystemModal Or MsgBoxStyle.OkOnly, "Invoicing")
            endi = 1
            Exit Sub
        End If


        FileClose(2)
        endi = 1

        ' Sharing for read and write lets other users keep the file open while this copy is read.
        Dim filestream As New FileStream(NetPath & openname, FileMode.Open, FileAccess.Read, FileShare.ReadWrite, ln)

        ' Integer division drops a partial record at the end of the file.
        endi = CInt(filestream.Length \ ln)
        Dim sr As StreamReader = New StreamReader(filestream, System.Text.Encoding.Default)
        ReDim custaray0(endi + 500)
        ReDim custtemparay0(endi + 500)
        ' ReadBlock fills only the first ln characters. Mid$ positions below are 1-based, so
        ' fields span characters 6 through 463 of each record.
        Dim recb(0 To ln) As Char

        For I = 1 To endi
            sr.ReadBlock(recb, 0, ln)
            ' The customer number comes from the record's position, not from its first five
            ' characters. For example, I = 7 gives "00007".
            custaray0(I).custnum0 = Trim$(Format$(I, "00000"))
            custaray0(I).name0 = Mid$(recb, 6, 40)
            custaray0(I).first0 = Mid$(recb, 46, 15)
            custaray0(I).contact0 = Mid$(recb, 61, 30)
            custaray0(I).add0 = Mid$(recb, 91, 40)
            custaray0(I).city0 = Mid$(recb, 131, 30)
            custaray0(I).post0 = Mid$(recb, 161, 8)
            custaray0(I).ph0 = Mid$(recb, 169, 14)
            custaray0(I).fax0 = Mid$(recb, 183, 14)
            custaray0(I).MOB0 = Mid$(recb, 197, 14)
            custaray0(I).term0 = Mid$(recb, 211, 2)
            custaray0(I).spare10 = Mid$(recb, 213, 16)
            custaray0(I).code0 = Mid$(recb, 229, 16)
            custaray0(I).pointYN0 = Mid$(recb, 245, 1)
            custaray0(I).pointBAL0 = Mid$(recb, 246, 14)
            custaray0(I).lastinv0 = Mid$(recb, 260, 6)
            custaray0(I).lastdate0 = Mid$(recb, 266, 10)
            custaray0(I).rate0 = Mid$(recb, 276, 1)
            custaray0(I).md0 = Mid$(recb, 277, 1)
            custaray0(I).credact0 = Mid$(recb, 278, 15)
            custaray0(I).taxnum0 = Mid$(recb, 293, 14)
            custaray0(I).serday0 = Mid$(recb, 307, 3)
            custaray0(I).email0 = Mid$(recb, 310, 48)
            custaray0(I).LINK0 = Mid$(recb, 358, 5)
            custaray0(I).add2Tag0 = Mid$(recb, 363, 1)
            custaray0(I).Dadd0 = Mid$(recb, 364, 40)
            custaray0(I).Dcity0 = Mid$(recb, 404, 30)
            custaray0(I).Dpost0 = Mid$(recb, 434, 8)
            custaray0(I).locktag0 = Mid$(recb, 442, 1)
            custaray0(I).doc0 = Mid$(recb, 443, 1)
            custaray0(I).ccat0 = Mid$(recb, 444, 3)
            custaray0(I).ActToPay0 = Mid$(recb, 447, 1)
            custaray0(I).ActType0 = Mid$(recb, 448, 1)
            custaray0(I).spare0 = Mid$(recb, 449, 15)
            custaray0(I).chTag0 = " "
        Next
        ' Slot 1 is always replaced with the Cash Sale customer, whatever the file holds there.
        ClearcustRecord()
        custrec0.name0 = "** Cash Sale **"
        custrec0.rate0 = "R"
        custrec0.custnum0 = Trim$(Format$(1, "00000"))
        custaray0(1) = custrec0

        sr = Nothing
        filestream.Close()

        Exit Sub

' Errors 70 (permission denied) and 75 (path/file access error) go back to the failing statement
' with Resume. After 6 tries the user is asked.
tryagain:
        If Err.Number = 70 Or Err.Number = 75 Then
            Thread.Sleep(1000)
            cnt = cnt + 1
            If cnt = 6 Then
                If MsgBox(openname & " is " & Err.Description & " - " & Str$(Err.Number), MsgBoxStyle.OkCancel Or MsgBoxStyle.SystemModal Or MsgBoxStyle.YesNo, "File locked") = MsgBoxResult.Retry Then
                    cnt = 0
                    Resume
                End If
            Else
                Resume
            End If
        End If

        ' Any other error, or a declined retry, closes both kinds of handle and reports I, the
        ' record being read. endi is set to 0, so callers see an empty file.
        sr = Nothing
        If Not filestream Is Nothing Then filestream.Close()
        FileClose(2)
        MsgBox(openname & Str$(I) & " Record could not be loaded " & Err.Description)
        endi = 0
    End Sub

#End Region
#Region " BUILD "
    Public Sub Loadbuild(ByVal openname As String, ByRef endi As Integer, ByVal ln As Integer)
        Dim cnt As Integer
        cnt = 0
        On Error GoTo tryagain

        Dim lastbuild As Integer
        ' A missing file is not an error. It gives zero build items and an array with 101 slots.
        If Not System.IO.File.Exists(NetPath & openname) Then
            endi = 0
            ReDim PartBuild0(endi + 100)
            Exit Sub
        End If
        FileOpen(2, NetPath & openname, OpenMode.Random, , OpenShare.LockReadWrite, ln)

        endi = Format(LOF(2) / ln, "0")
        If endi = 0 Then
            FileClose(2)
            ' The file is deleted only when it is truly empty. A file shorter than half a record
            ' rounds to 0 but is kept.
            If FileLen(NetPath & openname) = 0 Then Kill(NetPath & openname)
            ReDim PartBuild0(endi + 100)
            Exit Sub
        End If
        FileClose(2)
        endi = 1
        Dim filestream As New FileStream(NetPath & openname, FileMode.Open, FileAccess.Read, FileShare.ReadWrite, ln)
        endi = CInt(filestream.Length \ ln)
        Dim sr As StreamReader = New StreamReader(filestream, System.Text.Encoding.Default)
        ReDim PartBuild0(endi + 100)
        lastbuild = 0
        Dim recb(0 To ln) As Char
        For I = 1 To endi
            sr.ReadBlock(recb, 0, ln)
            ' Records with blank part numbers (characters 6–20) are skipped, so the array is
            ' packed. For example, if record 2 is blank, record 3 goes into slot 2 with recBnum0
            ' "00003".
            If Trim$(Mid$(recb, 6, 15)) <> "" Then
                lastbuild = lastbuild + 1
                PartBuild0(lastbuild).Partfilenum0 = Mid$(recb, 92, 5)
                ' Characters 92–96 hold the part's index into part0, and the check below uses that
                ' index.
                J = Val(PartBuild0(lastbuild).Partfilenum0)
                PartBuild0(lastbuild).recBnum0 = Trim$(Format$(I, "00000"))
                PartBuild0(lastbuild).partnum0 = Mid$(recb, 6, 15)
                PartBuild0(lastbuild).catalogNum0 = Mid$(recb, 21, 20)
                PartBuild0(lastbuild).partname0 = Mid$(recb, 41, 45)
                PartBuild0(lastbuild).PartQty0 = Mid$(recb, 86, 6)
                ' Part numbers are compared with case and spaces ignored. If they differ, the name
                ' gets a leading "*" to flag the item. If they match, number, catalog number and
                ' name are refreshed from part0.
                If UCase(Trim$(PartBuild0(lastbuild).partnum0)) <> UCase(Trim$(part0(J).partnum0)) Then
                    MsgBox(Trim$(PartBuild0(lastbuild).partnum0) & " has been changed or deleled in the main file" & vbCr & "See Build items shown in red.", MsgBoxStyle.OkOnly Or MsgBoxStyle.Exclamation, " BUILD ITEM MISSING ")
                    PartBuild0(lastbuild).partname0 = "*" & PartBuild0(lastbuild).partname0
                Else
                    PartBuild0(lastbuild).partnum0 = part0(J).partnum0
                    PartBuild0(lastbuild).catalogNum0 = part0(J).catalogNum0
                    PartBuild0(lastbuild).partname0 = part0(J).partname0
                End If
            End If
        Next
        sr = Nothing
        ' endi returns the count of non-blank items, not the number of records in the file.
        endi = lastbuild
        filestream.Close()

        Exit Sub

tryagain:
        If Err.Number = 70 Or Err.Number = 75 Then
            Thread.Sleep(1000)
            cnt = cnt + 1
            If cnt = 6 Then
                If MsgBox(openname & " is " & Err.Description & " - " & Str$(Err.Number), MsgBoxStyle.OkCancel Or MsgBoxStyle.SystemModal Or MsgBoxStyle.YesNo, "File locked") = MsgBoxResult.Retry Then
                    Resume
                End If
            Else
                Resume
            End If
        End If

        sr = Nothing
        If Not filestream Is Nothing Then filestream.Close()
        FileClose(2)

        MsgBox(openname & Str$(I) & " Record could not be loaded " & Err.Description)
        endi = 0
    End Sub


#End Region

#Region " Network path "
    Public Sub LoadNetPath(ByVal pathnew As String)

        On Error GoTo err1
        pathnew = Trim$(pathnew)
        ' Makes sure the path ends in the platform's separator before file names are appended.
        If Right$(pathnew, 1) <> IO.Path.DirectorySeparatorChar Then pathnew = pathnew & IO.Path.DirectorySeparatorChar
        Dim fi As System.IO.FileInfo
        ' The folder is accepted only if catnames.fil is in it.
        fi = New FileInfo(pathnew & "catnames.fil")
        If fi.Exists = False Then
            ' There is no Exit Sub on this branch, so a rejected path runs on into the prompt
            ' below.
            NetPath = ""
        Else
            NetPath = pathnew
            If Trim$(NetPath) = "" Then NetPath = CurDir() & IO.Path.DirectorySeparatorChar
            Exit Sub
        End If
err1:
        ' Reset closes every file opened with FileOpen before the user is prompted.
        Reset()
        ' Answering No ends the whole program.
        If Not (MsgBox(NetPath & vbCr & "Files were not found or Network not found. " & vbCr & _
                  "Press YES to fix or change" & vbCr & _
                  "Press NO to exit", MsgBoxStyle.SystemModal Or MsgBoxStyle.YesNo Or MsgBoxStyle.Critical, "Invalid Path or Network Path") = MsgBoxResult.Yes) Then
            End
        End If


        MsgBox("Network path has been set but not saved to the GarroNex Folder " & vbCr & CurDir() & vbCr & "PLEASE Check Company Setups.", MsgBoxStyle.Critical Or MsgBoxStyle.SystemModal Or MsgBoxStyle.Question)
        ' After Yes, the current directory is used as the data folder.
        NetPath = CurDir() & IO.Path.DirectorySeparatorChar
    End Sub

#End Region

End Module
