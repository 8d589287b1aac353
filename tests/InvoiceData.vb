Imports Point.PointModule
Imports Point.rwmod

''' <summary>
''' Invoices and other data for the invoice tests, made through the program's own records and
''' routines (cleanInvTop, cleanInvline, saveInvoice, saveone) as the sale screen saves them.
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

    ''' <summary>The invoice as saved now.</summary>
    Public Function Saved(ByVal book As String, ByVal num As Integer) As InvTop
        loadone(book & "invtop.iv4", 0, num, 20, IvTopLn)
        Return IvTopRec0
    End Function

    ''' <summary>The ledger lines of this month's ledger file for one invoice.</summary>
    Public Function LedgerLines(ByVal inv As String) As List(Of LedReccord)
        Dim found As New List(Of LedReccord)
        Dim file As String = datemonth0 & datedash0 & dateyear0 & ".led"
        If Not IO.File.Exists(NetPath & file) Then Return found
        For n As Integer = 1 To CInt(New FileInfo(NetPath & file).Length \ RCln)
            loadone(file, 0, n, 15, RCln)
            If Trim(LEDrec0.inv0) = inv Then found.Add(LEDrec0)
        Next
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
End Module
