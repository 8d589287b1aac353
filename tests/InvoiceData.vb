Imports Point.PointModule
Imports Point.rwmod

''' <summary>
''' Invoices and other data for the invoice tests, made through the program's own records and
''' routines (cleanInvTop, cleanInvline, saveInvoice, saveone) as the sale screen and setups save them.
''' </summary>
Friend Module InvoiceData
    Public Sub MakeInvoice(ByVal book As String, ByVal num As Integer, ByVal stat As String, ByVal act As Integer,
                           ByVal name As String, ByVal total As Decimal, Optional ByVal partPaid As Decimal = 0,
                           Optional ByVal crdate As String = "20240315", Optional ByVal staff As String = "01",
                           Optional ByVal points As Integer = 0)
        cleanInvTop(IvTopRec0)
        For I As Integer = 1 To 80 : cleanInvline(ivlist0(I)) : Next
        IvTopRec0.Stat0 = stat : IvTopRec0.Actnum0 = act.ToString : IvTopRec0.name0 = name
        IvTopRec0.invTotal0 = total.ToString("0.00") : IvTopRec0.PartPaid0 = partPaid.ToString("0.00")
        IvTopRec0.invtaxtot0 = (total / 11).ToString("0.00") : IvTopRec0.pointBAL0 = points.ToString
        IvTopRec0.crdate0 = crdate : IvTopRec0.IYear0 = Left(crdate, 4) : IvTopRec0.IMonth0 = Mid(crdate, 5, 2)
        IvTopRec0.IDay0 = Right(crdate, 2) : IvTopRec0.Staff0 = staff : IvTopRec0.PageLen0 = "1"
        ivlist0(1).Qty0 = "1" : ivlist0(1).partnum0 = "WIDGET " : ivlist0(1).partname0 = "Blue widget"
        ivlist0(1).Sell0 = total.ToString("0.00") : ivlist0(1).tax0 = "10"
        saveInvoice(book, num)
    End Sub

    ''' <summary>A receipts category, a bank and customer 2 on points, as their setups save them.</summary>
    Public Sub MakeLedgerSetup()
        cat0(102).catrec0 = "102" : cat0(102).catnam0 = "Debtor Receipts"
        saveone("catnames.fil", 0, 102, 2, catln)
        bank0(2).bankname0 = "Cheque Account"
        saveone("bank.fil", 0, 2, 8, bkln)
        loadone("ANamedata.bw1", 0, 2, 10, custln)
        custrec0.pointYN0 = "1" : custrec0.pointBAL0 = "0"
        saveone("ANamedata.bw1", 0, 2, 10, custln)
    End Sub

    Public Function CustomerPoints() As String
        loadone("ANamedata.bw1", 0, 2, 10, custln)
        Return Trim(custrec0.pointBAL0)
    End Function

    ''' <summary>The invoice as saved now.</summary>
    Public Function Saved(ByVal book As String, ByVal num As Integer) As InvTop
        loadone(book & "invtop.iv4", 0, num, 20, IvTopLn)
        Return IvTopRec0
    End Function

    ''' <summary>This month's ledger lines for one invoice, read as the ledger program reads them.</summary>
    Public Function LedgerLines(ByVal inv As String) As List(Of LedReccord)
        Dim found As New List(Of LedReccord)
        Dim file As String = NetPath & datemonth0 & datedash0 & dateyear0 & ".led"
        If Not IO.File.Exists(file) Then Return found
        Dim f As Integer = FreeFile()
        FileOpen(f, file, OpenMode.Random, , , RCln)
        For n As Integer = 1 To CInt(New FileInfo(file).Length \ RCln)
            Dim line As LedReccord = Nothing
            FileGet(f, line, n)
            If Trim(line.inv0) = inv Then found.Add(line)
        Next
        FileClose(f)
        Return found
    End Function

    ''' <summary>The rows the list shows: invoice number, status, amount owing.</summary>
    Public Function Rows(ByVal list As listForm) As List(Of String)
        Dim shown As New List(Of String)
        For n As Integer = 0 To list.Listall.VirtualListSize - 1
            Dim item As ListViewItem = list.Listall.Items(n)
            shown.Add(item.SubItems(1).Text & " " & item.SubItems(4).Text & " " & item.SubItems(9).Text.Trim())
        Next
        Return shown
    End Function

    ''' <summary>The text of the count new PDFs past those seen before, oldest first.</summary>
    Public Function NewPdfText(ByVal before As String(), ByVal count As Integer) As List(Of String)
        Dim fresh As String() = NewPdfs(before, count)
        Threading.Thread.Sleep(500)
        Return fresh.OrderBy(Function(f) File.GetLastWriteTime(f)).Select(AddressOf PdfText).ToList()
    End Function

    Private Function PdfText(ByVal pdf As String) As String
        Dim info As New Diagnostics.ProcessStartInfo("pdftotext", "-layout " & Chr(34) & pdf & Chr(34) & " -") With {.UseShellExecute = False, .RedirectStandardOutput = True}
        Using run As Diagnostics.Process = Diagnostics.Process.Start(info)
            Dim text As String = run.StandardOutput.ReadToEnd()
            run.WaitForExit()
            Return text
        End Using
    End Function
End Module
