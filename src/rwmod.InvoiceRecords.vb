' Keeps a till's invoice records in shared random-access files under NetPath: it hands out the
' next invoice number, posts each sold line into yearly sales and stock files, and moves invoices
' between the till's POS structures and the invoice top and bottom records. loadPosInvNo and
' AdjustStockAndSales open file number 1 under a read-write lock and close it before they leave,
' so that channel must be free when they are called; both retry a locked file the same way. The
' other three subs work through shared module state: ivlist0 holds up to 80 lines, IvTopRec0 the
' header and custrec0 the customer, read by loadone and written by saveone. loadPosToInvoicingREC
' or loadInvoice fills that state, and saveInvoice writes it back.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Module rwmod
	
    ''' <summary>
    ''' Reads the counter in record 1, adds one, wraps to 1 once it passes 10000000, writes it back
    ''' and returns it in endi. For example, a stored "41 " gives 42 and a stored 10000000 gives 1.
    ''' A blank or non-numeric record reads as 0, so the first number handed out is 1. endi comes
    ''' back as 0 when the counter could not be read or written.
    ''' </summary>
    Public Sub loadPosInvNo(ByVal openname As String, ByRef endi As Integer, ByVal ln As Integer)
        Dim ckcount As Integer

        ckcount = 0

        On Error GoTo err_

        ' The file is locked for reading and writing, so another till that opens it before
        ' FileClose gets error 70 or 75 and waits in the handler below. ln must be the record
        ' length the file was written with.
        FileOpen(1, NetPath & openname, OpenMode.Random, , OpenShare.LockReadWrite, ln)   ' Open the file.
        FileGet(1, lastinvNo0.Number0, 1)

        endi = (Val(lastinvNo0.Number0) + 1)


        If endi > 10000000 Then
            endi = 1
        End If

        lastinvNo0.Number0 = endi.ToString & " "


        FilePut(1, lastinvNo0.Number0, 1)

        FileClose(1)

        Exit Sub

err_:
        ' Errors 70 and 75 are treated as a file held by another till. Resume retries the failed
        ' statement after a one-second wait, and the user is asked on every sixth attempt.
        If Err.Number = 70 Or Err.Number = 75 Then
            System.Threading.Thread.Sleep(1000)
            ckcount = ckcount + 1

            If ckcount = 6 Then

                If MsgBox(openname & " is " & Err.Description & " - " & Str(Err.Number), CType(MsgBoxStyle.RetryCancel + MsgBoxStyle.SystemModal, MsgBoxStyle), "File locked") = MsgBoxResult.Retry Then
                    ckcount = 0
                    Resume
                End If
            Else
                Resume
            End If
        End If

        ' This point is reached on any other error, or when the user picks Cancel. Closing here
        ' also covers a failure that came after the open succeeded.
        FileClose(1)

        ' Zero is the failure value, because a successful call never returns a number below 1.
        endi = 0

        MsgBox((openname & " Record could not be loaded " & (Str(Err.Number) & " - " & Err.Description)))

    End Sub

    ''' <summary>
    ''' Posts one invoice line into the part's yearly sales record and its stock record. It adds
    ''' when AddTo is 0 and subtracts for any other value, so a line can be reversed. The same
    ''' recordNum0 indexes both the .Pbs sales file and the .Pbf part file. A line is skipped when
    ''' it has no file name or a name starting with Chr(0). It is also skipped when stat is a
    ''' substring of "PQE", which includes an empty stat, since InStr returns 1 for an empty search
    ''' string.
    ''' </summary>
    Public Sub AdjustStockAndSales(ByVal musthaveCk As Integer, ByVal invLinedata0 As POSLine, ByVal stat As String, ByVal monthin As Integer, ByVal yearin As Integer, ByVal AddTo As Integer)

        Dim p As Partrec
        Dim ckcount As Integer
        Dim filesalesname As String
        Dim partsold, partsoldEx As Decimal
        Dim txyear As Integer

        If Trim(invLinedata0.FileName0) = "" Or Mid(invLinedata0.FileName0, 1, 1) = Chr(0) Then
            Exit Sub
        End If

        If InStr("PQE", stat) > 0 Then
            Exit Sub
        End If

        Dim partsoldQty As Decimal = 0

        ' Stock moves in base units: a linkQty0 of 12 with a Qty0 of 2 takes 24 units out of
        ' stock. A zero linkQty0 means Qty0 is already counted in units.
        If Val(invLinedata0.linkQty0) <> 0 Then
            partsoldQty = Val(invLinedata0.linkQty0) * Val(invLinedata0.Qty0)
        Else
            partsoldQty = Val(invLinedata0.Qty0)
        End If


        partsold = Val(invLinedata0.Sell0)
        Dim lineQty As Decimal = Val(invLinedata0.Qty0)

        ' The value from GetTaxF is taken off the unit sell price before the ex figure is built.
        ' For example, a Sell0 of 11.50, a GetTaxF result of 1.50 and a Qty0 of 2 give a
        ' partsoldEx of 20.00.
        Dim partPrft As Decimal = GetTaxF(Val(invLinedata0.cost0), partsold, Val(invLinedata0.tax0), Val(invLinedata0.TaxBeforMarkup0))
        ' Sell0 and cost0 are per line quantity, so money multiplies by lineQty, not by partsoldQty.
        ' The result is rounded to between 2 and 4 decimals.
        partsoldEx = Val(Format((partsold - partPrft) * lineQty, "0.00##"))


        txyear = taxYearF(monthin, yearin)

        ckcount = 0

        filesalesname = Trim(invLinedata0.FileName0) & txyear.ToString & ".Pbs"

        On Error GoTo err1_

        FileOpen(1, NetPath & filesalesname, OpenMode.Random, , OpenShare.LockReadWrite, saleLn)   ' Open the file.
        ' Index 0 holds the year totals and 1 to 12 hold the months, so monthin must be 1 to 12.
        ' The array is sized before FileGet so that all 13 entries are read.
        ReDim salefileRec0.salesmonth0(12)
        FileGet(1, salefileRec0.salesmonth0, Val(invLinedata0.recordNum0)) 'load the record for this year to salesmonth array(12months+totals) ' +1  for totals

        ' Each figure goes into both its month slot and the year total in slot 0. The total
        ' therefore moves by the same amount as the month on every call.
        If AddTo = 0 Then
            salefileRec0.salesmonth0(0).partsoldQut0 = Val(salefileRec0.salesmonth0(0).partsoldQut0) + partsoldQty
            salefileRec0.salesmonth0(monthin).partsoldQut0 = Val(salefileRec0.salesmonth0(monthin).partsoldQut0) + partsoldQty
            salefileRec0.salesmonth0(0).partcost0 = Val(salefileRec0.salesmonth0(0).partcost0) + (Val(invLinedata0.cost0) * lineQty)
            salefileRec0.salesmonth0(monthin).partcost0 = Val(salefileRec0.salesmonth0(monthin).partcost0) + (Val(invLinedata0.cost0) * lineQty)
            salefileRec0.salesmonth0(0).partsold0 = Val(salefileRec0.salesmonth0(0).partsold0) + (partsold * lineQty)
            salefileRec0.salesmonth0(monthin).partsold0 = Val(salefileRec0.salesmonth0(monthin).partsold0) + (partsold * lineQty)
            salefileRec0.salesmonth0(0).partSoldEx0 = Val(salefileRec0.salesmonth0(0).partSoldEx0) + partsoldEx
            salefileRec0.salesmonth0(monthin).partSoldEx0 = Val(salefileRec0.salesmonth0(monthin).partSoldEx0) + partsoldEx
        Else
            salefileRec0.salesmonth0(0).partsoldQut0 = Val(salefileRec0.salesmonth0(0).partsoldQut0) - partsoldQty
            salefileRec0.salesmonth0(monthin).partsoldQut0 = Val(salefileRec0.salesmonth0(monthin).partsoldQut0) - partsoldQty
            salefileRec0.salesmonth0(0).partcost0 = Val(salefileRec0.salesmonth0(0).partcost0) - (Val(invLinedata0.cost0) * lineQty)
            salefileRec0.salesmonth0(monthin).partcost0 = Val(salefileRec0.salesmonth0(monthin).partcost0) - (Val(invLinedata0.cost0) * lineQty)
            salefileRec0.salesmonth0(0).partsold0 = Val(salefileRec0.salesmonth0(0).partsold0) - (partsold * lineQty)
            salefileRec0.salesmonth0(monthin).partsold0 = Val(salefileRec0.salesmonth0(monthin).partsold0) - (partsold * lineQty)
            salefileRec0.salesmonth0(0).partSoldEx0 = Val(salefileRec0.salesmonth0(0).partSoldEx0) - partsoldEx
            salefileRec0.salesmonth0(monthin).partSoldEx0 = Val(salefileRec0.salesmonth0(monthin).partSoldEx0) - partsoldEx
        End If

        FilePut(1, salefileRec0.salesmonth0, CLng(Val(invLinedata0.recordNum0)))
        FileClose(1)

        '' stock*********************

        filesalesname = Trim(invLinedata0.FileName0) & ".Pbf"

        ' Part records are 416 bytes long, and the record read here has the same number as the
        ' sales record.
        FileOpen(1, NetPath & filesalesname, OpenMode.Random, , OpenShare.LockReadWrite, 416)   ' Open the file.
        FileGet(1, p, Val(invLinedata0.recordNum0))

        If AddTo = 0 Then
            ' The must-have check only warns. The stock is still reduced, so Stock0 can go below
            ' zero.
            If Val(p.Musthave0) = 1 And musthaveCk = 1 Then
                If Val(p.Stock0) < partsoldQty Then
                    MsgBox("The Must have Stock option was Ticked and this item does not have enough stock!" & Chr(13) & p.partnum0 & p.partname0 & Chr(13) & "In stock -> " & p.Stock0 & "Needed -> " & partsoldQty.ToString, MsgBoxStyle.Exclamation)
                End If
            End If


            p.Stock0 = (Val(p.Stock0) - partsoldQty).ToString
        Else
            ' A reversal puts the units back with no check.
            p.Stock0 = (Val(p.Stock0) + partsoldQty).ToString
        End If

        FilePut(1, p, CLng(Val(invLinedata0.recordNum0)))
        FileClose(1)

        Exit Sub

err1_:
        ' One handler serves both files. filesalesname still names the file in use when the error
        ' happened, so the message shows which one was locked. The retry rules are the same as in
        ' loadPosInvNo.
        If Err.Number = 70 Or Err.Number = 75 Then
            System.Threading.Thread.Sleep(1000)
            ckcount = ckcount + 1

            If ckcount = 6 Then

                If MsgBox(filesalesname & " is " & Err.Description & " - " & Str(Err.Number), CType(MsgBoxStyle.RetryCancel + MsgBoxStyle.SystemModal, MsgBoxStyle), "File locked") = MsgBoxResult.Retry Then
                    ckcount = 0
                    Resume
                End If
            Else
                Resume
            End If
        End If

        FileClose(1)

        MsgBox((filesalesname & " Record could not be saved in AdjustStockAndSales" & (Str(Err.Number) & " - " & Err.Description)))


    End Sub

	''' <summary>
	''' Turns a finished POS sale (header Top0, lines Bot0) into the global invoice state that
	''' saveInvoice writes. The invoice number is split into a one-character prefix, which chooses
	''' the file set, and a number of up to five digits: "A123" gives Pre "A" and InvNumber 123.
	''' </summary>
	Public Sub loadPosToInvoicingREC(ByVal Top0 As postop, ByVal Bot0 As posbot)


        loadone("ANamedata.bw1", 0, Val(Top0.actnum0), 10, custln) '  load linked records to global invoicing variables


        Pre = Mid(Trim(Top0.invoiceNo0) & " ", 1, 1)
        InvNumber = Val(Mid(Trim(Top0.invoiceNo0) & Space(5), 2, 5))

        ' This block runs for a new sale, judged by the global PosTop0.loadedInv0 and not by Top0,
        ' on an account above 1 with lastservice0 set to "1". It updates and saves the customer's
        ' last invoice and date. credact0 is also set when lastcontact0 is "1".
        If PosTop0.loadedInv0 = "0" And CInt(Val(Top0.actnum0)) > 1 And ivCompSetup0.lastservice0 = "1" Then

            If ivCompSetup0.lastcontact0 = "1" Then
                custrec0.credact0 = dateday0 & "-" & datemonth0 & "-" & dateyear0
            End If

            custrec0.lastinv0 = Pre & InvNumber.ToString
            custrec0.lastdate0 = dateday0 & "-" & datemonth0 & "-" & dateyear0

            saveone("ANamedata.bw1", 0, Val(Top0.actnum0), 10, custln)

        End If


        ' An existing invoice has its stored header reloaded, so fields this sub does not set keep
        ' their saved values. A new invoice gets those fields filled below instead.
        If PosTop0.loadedInv0 = "1" Then
            loadone(Pre & "invtop.iv4", 0, InvNumber, 20, IvTopLn)

        Else
            IvTopRec0.spare10 = Space(15)
            IvTopRec0.code0 = Space(15)
            IvTopRec0.add2tag0 = custrec0.add2Tag0
            ' An add2Tag0 of 1 makes the customer's main address the delivery address. Otherwise
            ' the customer's own delivery fields are copied.
            If Val(custrec0.add2Tag0) = 1 Then
                IvTopRec0.Dadd0 = custrec0.add0
                IvTopRec0.Dcity0 = custrec0.city0
                IvTopRec0.Dpost0 = custrec0.post0

            Else
                IvTopRec0.Dadd0 = custrec0.Dadd0
                IvTopRec0.Dcity0 = custrec0.Dcity0
                IvTopRec0.Dpost0 = custrec0.Dpost0

            End If
            IvTopRec0.first0 = custrec0.first0
            IvTopRec0.contact0 = custrec0.contact0
            ' The date is stored as the year followed by a two-digit month and day, so a month of
            ' 3 and a day of 7 end in "0307".
            IvTopRec0.crdate0 = Top0.year0 & Format(Val(Top0.month0), "00") & Format(Val(Top0.day0), "00")
            IvTopRec0.doctag0 = "0"
            IvTopRec0.LabourTot0 = "0"
            IvTopRec0.Page2recnum0 = Space(5)
            IvTopRec0.IPre0 = Mid(Top0.invoiceNo0, 1, 1)
            IvTopRec0.recordnum0 = Mid(Trim(Top0.invoiceNo0) & Space(5), 2, 5)

        End If

        IvTopRec0.time0 = " "
        IvTopRec0.Staff0 = Top0.Staff0
        IvTopRec0.job0 = "POS Till " & computer

        IvTopRec0.order0 = Top0.orderNo0 & " "
        IvTopRec0.Stat0 = Top0.Stat0
        IvTopRec0.printStat0 = "1"
        IvTopRec0.Actnum0 = Top0.actnum0 & " "
        IvTopRec0.LinkedActnum0 = custrec0.LINK0 & " "
        IvTopRec0.name0 = Top0.Name0
        IvTopRec0.add0 = Top0.add0
        IvTopRec0.city0 = Top0.city0
        IvTopRec0.post0 = Top0.post0
        IvTopRec0.sentEmail0 = "0"
        IvTopRec0.ph0 = Top0.ph0
        IvTopRec0.fax0 = custrec0.fax0
        IvTopRec0.MOB0 = custrec0.MOB0
        IvTopRec0.term0 = Format(Val(custrec0.term0), "00")
        IvTopRec0.rate0 = Top0.rate0
        IvTopRec0.md0 = custrec0.md0
        IvTopRec0.IDay0 = Top0.day0
        IvTopRec0.IMonth0 = Top0.month0
        IvTopRec0.IYear0 = Top0.year0
        IvTopRec0.taxnum0 = custrec0.taxnum0
        IvTopRec0.invTotal0 = Top0.total0
        IvTopRec0.PartPaid0 = Top0.partpaid0
        IvTopRec0.invtaxtot0 = Top0.tottax0
        ' Profit ex tax is the total less cost less tax: 110 - 60 - 10 gives "40.00".
        IvTopRec0.ProfitXTaxTot0 = Format(Top0.total0 - Top0.cost0 - Top0.tottax0, "0.00")
        IvTopRec0.pointBAL0 = Top0.points0

        IvTopRec0.PaymentType0 = Top0.chequeNo0

        IvTopRec0.locktag0 = "0"
        IvTopRec0.notUsed0 = Space(8)

        Row = 0

        ' Walks all 80 POS rows into ivlist0 slots 1 to 80, clearing each slot first so that no
        ' line survives from an earlier invoice. A row is kept when it has a name or a non-zero
        ' price. PageLen0 ends as the position of the last kept row, not a count: if rows 1 and 5
        ' are filled, it is 5. If no row is kept, PageLen0 keeps its earlier value.
        Do ' create InvoiceRec
            cleanInvline(ivlist0(Row + 1))

            If Trim(Bot0.posItem0(Row).partname0) <> "" Or Val(Bot0.posItem0(Row).Sell0) <> 0 Then


                ' Each field is trimmed and padded to a fixed width before it goes into the line
                ' record.
                ivlist0(Row + 1).linkQty0 = Trim(Bot0.posItem0(Row).linkQty0).PadRight(5)
                ivlist0(Row + 1).bin0 = Space(6)
                ivlist0(Row + 1).recordNum0 = Trim(Bot0.posItem0(Row).recordNum0).PadRight(5)
                ivlist0(Row + 1).FileName0 = Trim(Bot0.posItem0(Row).FileName0).PadRight(8)
                ivlist0(Row + 1).Qty0 = Trim(Bot0.posItem0(Row).Qty0).PadRight(6)

                ' The cash-out marker is not carried into the line's part number, which is blanked
                ' instead.
                If Trim(Bot0.posItem0(Row).partnum0) = "- CASH OUT -" Then
                    ivlist0(Row + 1).partnum0 = " "
                Else
                    ivlist0(Row + 1).partnum0 = Trim(Bot0.posItem0(Row).partnum0).PadRight(15)
                End If

                ivlist0(Row + 1).partname0 = Trim(Bot0.posItem0(Row).partname0).PadRight(45)
                ivlist0(Row + 1).Points0 = Trim(Bot0.posItem0(Row).Points0).PadRight(1)
                ivlist0(Row + 1).cost0 = Trim(Bot0.posItem0(Row).cost0).PadRight(10)

                ivlist0(Row + 1).tax0 = Trim(Bot0.posItem0(Row).tax0).PadRight(4)

                ivlist0(Row + 1).Sell0 = Trim(Bot0.posItem0(Row).Sell0).PadRight(10) ' ex
                ivlist0(Row + 1).Retail0 = Trim(Bot0.posItem0(Row).Retail0).PadRight(10) ' incl

                ivlist0(Row + 1).TaxBeforMarkup0 = Trim(Bot0.posItem0(Row).TaxBeforMarkup0)

                IvTopRec0.PageLen0 = (Row + 1).ToString

            End If

            Row = Row + 1

        Loop Until Row = 80

    End Sub
	
	Public Sub loadInvoice(ByVal Prefix As String, ByVal rcnum As Integer)
        'can load from diff branch - because rcnum  can be > imsetup0.lastinvno0 which is the invoice limit


        loadone(Prefix & "invtop.iv4", 0, rcnum, 20, IvTopLn)

        loadone(Prefix & "invbot.iv4", 0, rcnum, 21, IvbotLn)

        I = 0
        Do
            ivlist0(I + 1) = IvBot10.line0(I)
            I = I + 1
        Loop Until I = 20

        If Val(IvTopRec0.PageLen0) > 20 And Val(IvTopRec0.Page2recnum0) > 0 Then
            loadone(Prefix & "invbot2.iv4", 0, Val(IvTopRec0.Page2recnum0), 22, Ivbot2Ln)
            I = 0
            Do
                ivlist0(I + 21) = IvBot20.line0(I)
                I = I + 1
            Loop Until I = 60
        Else
            I = 0
            Do
                cleanInvline(ivlist0(I + 21))
                I = I + 1
            Loop Until I = 60

        End If


        ' A copy of all 80 lines as loaded is kept in IvListOrig0, alongside the ivlist0 that gets
        ' edited.
        I = 1
        Do
            IvListOrig0(I) = ivlist0(I)
            I = I + 1
        Loop Until I = 81

        ' The customer record is loaded last, using the account stored in the header just read.
        loadone("ANamedata.bw1", 0, Val(IvTopRec0.Actnum0), 10, custln)


	End Sub
	
	''' <summary>
	''' Writes ivlist0 and IvTopRec0 back under Prefix at record rcnum. The bottom records go first
	''' and the header last, so a page-2 record number created here is already in IvTopRec0 when the
	''' header is saved.
	''' </summary>
	Public Sub saveInvoice(ByVal Prefix As String, ByVal rcnum As Integer)

        I = 0
        Do
            IvBot10.line0(I) = ivlist0(I + 1)
            I = I + 1
        Loop Until I = 20
        saveone(Prefix & "invbot.iv4", 0, rcnum, 21, IvbotLn)

        ' An invoice of 20 lines or fewer writes no page-2 record, and any page-2 record it
        ' already has is left as stored.
        If Val(IvTopRec0.PageLen0) > 20 Then


            I = 0
            Do
                IvBot20.line0(I) = ivlist0(I + 21)
                I = I + 1
            Loop Until I = 60
            ' An existing page-2 record is overwritten in place. Otherwise saveone is called with
            ' 23 instead of 22 at record J, and J is then stored as the invoice's page-2 number,
            ' so J must hold that record number after the call.
            If Val(IvTopRec0.Page2recnum0) > 0 Then
                saveone(Prefix & "invbot2.iv4", 0, Val(IvTopRec0.Page2recnum0), 22, Ivbot2Ln)
            Else
                saveone(Prefix & "invbot2.iv4", 0, J, 23, Ivbot2Ln)
                IvTopRec0.Page2recnum0 = J.ToString
            End If
        End If

        ' The header is stamped with the record number and prefix it is saved under, and its lock
        ' tag is cleared.
        IvTopRec0.recordnum0 = rcnum.ToString
        IvTopRec0.IPre0 = Prefix
        IvTopRec0.locktag0 = "0"
        saveone(Prefix & "invtop.iv4", 0, rcnum, 20, IvTopLn)


	End Sub
End Module
