Imports Point.PointModule
Imports Point.rwmod

''' <summary>
''' This month's archive of till 5, written once through the program's own saveArchive as a
''' paid sale writes it, then the till is cleared through its own resetpos:
''' A00501 today, cash, Bolt x4 at 2.20 and a Delivery at 11.00 (19.80);
''' A00502 today, Smith Hardware on account unpaid, Bolt x10 and Nut x5 at 1.10 (27.50);
''' A00503 the day before (as the day-down button counts), Visa, 80 lines of Nut x1 (88.00).
''' </summary>
Public Module ArchiveData
    Public Const TillNo As String = "5"
    Public PrevDay As String
    Private made As Boolean

    Public Sub Make()
        If made Then Return
        made = True
        Dim m As Integer = Val(datemonth0)
        PrevDay = Format(If(Val(dateday0) > 1, Val(dateday0) - 1, If(m = 2, 29, If(m = 4 Or m = 6 Or m = 9 Or m = 11, 30, 31))), "00")
        computer = TillNo
        Sale(dateday0, "A00501", "1", "** Cash Sale **", "P", 19.8D, 1.8D, 4D, 0, {Line("BOLT10", "Bolt 10mm", 4, 2.2D, 1D), Line("", "Delivery", 1, 11D, 0)})
        Sale(dateday0, "A00502", "2", "Smith Hardware", "N", 27.5D, 2.5D, 12.5D, 0, {Line("BOLT10", "Bolt 10mm", 10, 2.2D, 1D), Line("NUT10", "Nut 10mm", 5, 1.1D, 0.5D)})
        Sale(PrevDay, "A00503", "1", "** Cash Sale **", "P", 88D, 8D, 40D, 1, Enumerable.Repeat(Line("NUT10", "Nut 10mm", 1, 1.1D, 0.5D), 80).ToArray())
        computer = "1"
        Till.Form.resetpos()
    End Sub

    Private Function Line(ByVal part As String, ByVal name As String, ByVal qty As Integer, ByVal sell As Decimal, ByVal cost As Decimal) As POSLine
        Dim l As New POSLine
        cleanposbot(l)
        l.FileName0 = If(part = "", "", "STOCK") : l.partnum0 = part : l.partname0 = name
        l.Qty0 = qty.ToString : l.Sell0 = sell.ToString : l.cost0 = cost.ToString : l.tax0 = "10" : l.TaxBeforMarkup0 = "0"
        Return l
    End Function

    ''' <summary>pay: 0 cash, 1 the first card.</summary>
    Private Sub Sale(ByVal day As String, ByVal inv As String, ByVal act As String, ByVal name As String, ByVal stat As String, ByVal total As Decimal, ByVal tax As Decimal, ByVal cost As Decimal, ByVal pay As Integer, ByVal lines As POSLine())
        cleanpostop()
        For I As Integer = 0 To 79
            cleanposbot(posBot0.posItem0(I))
            If I < lines.Length Then posBot0.posItem0(I) = lines(I)
        Next
        PosTop0.invoiceNo0 = inv : PosTop0.actnum0 = act : PosTop0.Name0 = name : PosTop0.Stat0 = stat
        PosTop0.month0 = datemonth0 : PosTop0.year0 = dateyear0 : PosTop0.loadedInv0 = "0"
        PosTop0.tottax0 = tax.ToString : PosTop0.cost0 = cost.ToString : PosTop0.cashout0 = "0"
        Dim paid As Decimal = If(stat = "P", total, 0)
        PosTop0.cash0 = If(pay = 0, paid, 0).ToString : PosTop0.card10 = If(pay = 1, paid, 0).ToString
        temptot = total : tendedtot = paid
        saveArchive(datemonth0 & "-" & Mid(dateyear0, 3, 2), day)
    End Sub
End Module
