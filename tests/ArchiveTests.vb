Imports System.Reflection
Imports Point.PointModule

''' <summary>
''' The archive (pointForm's Archives button, ArcForm) and the sales history (salesForm) on the
''' till-5 archive that ArchiveData writes through the program's own saveArchive.
''' </summary>
Public Class ArchiveTests
    ''' <summary>
    ''' Returns the project's default ArcForm instance, which is the form the sale screen's Archives
    ''' button shows, so every helper and assert here reads the same form.
    ''' </summary>
    Private ReadOnly Property Arc As ArcForm
        Get
            Return Point.My.MyProject.Forms.ArcForm
        End Get
    End Property

    ''' <summary>Opens the archive from the sale screen on till 5 of this month, all days.</summary>
    Private Sub OpenArchive()
        Ui.Messages.Clear()
        ArchiveData.Make()
        Ui.Click(Till.Form.ArchiveBut)
        Assert.True(Arc.Visible)
        Arc.TillBox.Text = ArchiveData.TillNo
        Raise(Arc.TillBox, "OnLeave", EventArgs.Empty)
        Ui.Click(Arc.monthLabel)
        ' Each click of the day label toggles it between All and today, as the browse test shows,
        ' so it is clicked only when it does not already read All; an unconditional click would
        ' leave a single day.
        If Arc.dayLabel.Text <> "All" Then Ui.Click(Arc.dayLabel)
    End Sub

    ''' <summary>Back to the sale screen through the archive's own Exit.</summary>
    Private Sub CloseArchive()
        ' In find mode the exit button reads "E&xit Find" and its first click only leaves find
        ' mode, so the second click can close the archive whichever state it was in.
        If Arc.exitbut.Text = "E&xit Find" Then Ui.Click(Arc.exitbut)
        Ui.Click(Arc.exitbut)
        Assert.False(Arc.Visible)
        Assert.True(Till.Form.Visible)
    End Sub


    Private Shared Sub Release(ByVal button As Control)
        ' Raises the mouse-up that ends a press; each Ui.Click on a day or till step button below
        ' is followed by it.
        Raise(button, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, 1, 1, 0))
    End Sub

    Private Function Totals() As String
        ' Six labels in this order: total, paid, not paid, cash, card, tax; the expected strings
        ' follow that order.
        Return String.Join(" ", Arc.totLabel.Text, Arc.PaidLabel.Text, Arc.NotPaidLabel.Text, Arc.cashlabel.Text, Arc.CardLabel.Text, Arc.taxLabel.Text)
    End Function

    Private Function Invoices() As String
        ' Column 1 of each row holds the invoice number; an empty list gives an empty string.
        Return String.Join(" ", Enumerable.Range(0, Arc.archall.Items.Count).Select(Function(i) Arc.archall.Items(i).SubItems(1).Text))
    End Function

    <Fact>
    Public Sub BrowseAMonthByDayAndTillWithPaymentTotals()
        Till.Start()
        Ui.Run(Sub()
                   OpenArchive()
                   Assert.Equal("3", Arc.countLabel.Text)
                   ' Worked from ArchiveData: total 19.80+27.50+88.00 = 135.30; paid 19.80+88.00 =
                   ' 107.80 because A00502 is unpaid; cash 19.80 from A00501, card 88.00 from
                   ' A00503; tax 1.80+2.50+8.00 = 12.30.
                   Assert.Equal("$135.30 $107.80 $27.50 $19.80 $88.00 $12.30", Totals())
                   Ui.Click(Arc.dayLabel)
                   Assert.Equal(dateday0, Arc.dayLabel.Text)
                   Assert.Equal("A00501 A00502", Invoices())
                   ' Today holds only A00501 and A00502: 19.80+27.50 = 47.30, paid and cash 19.80,
                   ' no card sale, tax 1.80+2.50 = 4.30.
                   Assert.Equal("$47.30 $19.80 $27.50 $19.80 $0.00 $4.30", Totals())
                   Ui.Click(Arc.DayDnBut) : Release(Arc.DayDnBut)
                   ' One day down lands on PrevDay, where only A00503 was saved.
                   Assert.Equal(ArchiveData.PrevDay, Arc.dayLabel.Text)
                   Assert.Equal("A00503", Invoices())
                   Ui.Click(Arc.TillDnBut) : Release(Arc.TillDnBut)
                   ' Till 4 has no archived sales, so the count drops to 0; stepping back up and
                   ' choosing All restores the three sales of till 5.
                   Assert.Equal("0", Arc.countLabel.Text)
                   Ui.Click(Arc.TillUpBut) : Release(Arc.TillUpBut)
                   Ui.Click(Arc.AllBut) : Release(Arc.AllBut)
                   Assert.Equal("3", Arc.countLabel.Text)
                   CloseArchive()
                   ' The invoice list opened by listInvBut is closed by its own exit button from
                   ' the queued handler.
                   Ui.Dialogs.Enqueue(Sub(f) Ui.Click(CType(f, listForm).exitbut))
                   Ui.Click(Till.Form.listInvBut)
                   Ui.Click(Till.Form.ArchiveBut)
                   ' Opened again this way, the archive starts on this month, today and the till
                   ' in computer, which ArchiveData set back to "1", not on the till 5 and All
                   ' chosen earlier.
                   Assert.Equal(datemonth0 & "-" & dateyear0 & " " & dateday0 & " " & computer, Arc.monthLabel.Text & " " & Arc.dayLabel.Text & " " & Arc.TillBox.Text)
                   CloseArchive()
               End Sub)
        Assert.Empty(Ui.Messages)
    End Sub

    ''' <summary>Highlights and focuses the list row of one invoice, as a click does.</summary>
    Private Sub Pick(ByVal inv As String)
        ' First throws when no row holds the invoice, so a missing invoice fails here and not at a
        ' later assert.
        Dim row = Enumerable.Range(0, Arc.archall.Items.Count).First(Function(i) Arc.archall.Items(i).SubItems(1).Text = inv)
        ' Clearing first leaves exactly one row selected, even if others were selected before.
        Arc.archall.SelectedIndices.Clear()
        Arc.archall.Items(row).Selected = True
        Arc.archall.FocusedItem = Arc.archall.Items(row)
    End Sub

    ''' <summary>The archive's Find Part No., answered with the part number.</summary>
    Private Sub FindPart(ByVal part As String)
        Ui.Dialogs.Enqueue(Sub(f)
                               ' The part number goes into the first TextBox found on the dialog
                               ' itself or one level down in its child controls; a box nested
                               ' deeper is not found and First throws.
                               f.Controls.OfType(Of TextBox)().Concat(f.Controls.Cast(Of Control).SelectMany(Function(c) c.Controls.OfType(Of TextBox)())).First().Text = part
                               ' Setting DialogResult on a modal form closes it with OK.
                               f.DialogResult = DialogResult.OK
                           End Sub)
        Ui.Click(Arc.PartsFindBut)
    End Sub

    <Fact>
    Public Sub FindsInvoicesByTextAndByPartNumber()
        Till.Start()
        Ui.Run(Sub()
                   OpenArchive()
                   Ui.Click(Arc.OkTopBut)
                   Assert.True(Arc.IvfindPanel.Visible)
                   SaleTests.AssertDrawn(Arc.FindTopLabel)
                   Arc.findBox.Text = "Smith"
                   Ui.Click(Arc.AllActBut)
                   Ui.Click(Arc.ExitarchSetupBut)
                   ' Only A00502's name, Smith Hardware, holds "Smith".
                   Assert.Equal("A00502", Invoices())
                   Ui.Click(Arc.exitbut)
                   FindPart("BOLT10")
                   ' Sorted because the list's own order is not asserted; BOLT10 is on A00501 (x4)
                   ' and A00502 (x10).
                   Assert.Equal("A00501 A00502", String.Join(" ", Invoices().Split(" "c).OrderBy(Function(x) x)))
                   Ui.Click(Arc.exitbut)
                   ' A00503 holds NUT10 on all its 80 lines: it is one row, counted once.
                   FindPart("NUT10")
                   ' NUT10 is on A00502 (x5) and on all 80 lines of A00503: count 2 and total
                   ' 27.50+88.00 = 115.50.
                   Assert.Equal("2 $115.50 A00502 A00503", Arc.countLabel.Text & " " & Arc.totLabel.Text & " " & String.Join(" ", Invoices().Split(" "c).OrderBy(Function(x) x)))
                   Ui.Click(Arc.exitbut)
                   Ui.Dialogs.Enqueue(Sub(f)
                                          ' Account 2 is Smith Hardware's in ArchiveData; hiding
                                          ' the account dialog ends its modal showing with that
                                          ' account chosen.
                                          custrecnum = 2
                                          f.Hide()
                                      End Sub)
                   Ui.Click(Arc.OneActBut)
                   Assert.Equal("Find Mode in Account 2: A00502", Arc.toplabel.Text & ": " & Invoices())
                   CloseArchive()
               End Sub)
        Assert.Empty(Ui.Messages)
    End Sub

    <Fact>
    Public Sub ShowsAnArchivedSaleInTheViewer()
        Till.Start()
        Dim shown As String = Nothing
        Ui.Run(Sub()
                   OpenArchive()
                   Pick("A00503")
                   ' Declared before it is assigned so the lambda can queue itself again.
                   Dim view As Action(Of Form) = Nothing
                   ' The preview's own printing box may come first; it closes itself.
                   view = Sub(f)
                              Dim v = TryCast(f, viewform)
                              ' Any form that is not the viewer queues this handler again, so it
                              ' goes on waiting for the viewer.
                              If v Is Nothing Then Ui.Dialogs.Enqueue(view) : Return
                              ' Slots 0 and 79 are the first and last of the 80 line slots, so
                              ' both reading NUT10 shows every line of A00503 was loaded; a
                              ' non-null Document shows the preview had a page to show.
                              shown = PosTop0.invoiceNo0.Trim() & " " & posBot0.posItem0(0).partnum0.Trim() & " " & posBot0.posItem0(79).partnum0.Trim() & " " & (v.PrintPreviewControl1.Document IsNot Nothing)
                              ' Closed once the preview's printing box is done with.
                              Dim later As New Timer With {.Interval = 500}
                              ' The timer stops itself on its first tick so the exit is clicked
                              ' only once.
                              AddHandler later.Tick, Sub()
                                                         later.Stop()
                                                         Ui.Click(v.texitbut)
                                                     End Sub
                              later.Start()
                          End Sub
                   Ui.Dialogs.Enqueue(view)
                   ' The viewer's first load asks to set the stand-in printer's paper to A4: No.
                   Ui.Answers.Enqueue(DialogResult.No)
                   Ui.Click(Arc.showbut)
                   ' Closing the viewer returns to the archive, which is still shown.
                   Assert.True(Arc.Visible)
                   CloseArchive()
               End Sub)
        Assert.Equal("A00503 NUT10 NUT10 True", shown)
        ' Once the viewer is gone, PosTop0 holds no invoice number, so the archived sale was not
        ' left loaded on the sale screen.
        Assert.Equal("", PosTop0.invoiceNo0.Trim())
        ' Assert.All also passes when no message was raised, so the paper warning is allowed but
        ' not required.
        Assert.All(Ui.Messages, Sub(m) Assert.StartsWith("Paper Size set incorrectly", m))
    End Sub

    <Fact>
    Public Sub PrintsTheArchiveListWithTotals()
        Till.Start()
        ' The PDFs present before printing, so only files made by this run are read afterwards.
        Dim before = SetupData.Pdfs()
        Ui.Run(Sub()
                   OpenArchive()
                   Ui.Click(Arc.printBut)
                   CloseArchive()
               End Sub)
        ' Other runs may print to the same stand-in; ours is the one that lists A00501.
        Dim text As String = Nothing
        ' Up to 20 reads, stopping at the first new PDF text that lists A00501.
        For wait As Integer = 1 To 20
            text = InvoiceData.NewPdfText(before, 1).FirstOrDefault(Function(t) t.Contains("A00501"))
            If text IsNot Nothing Then Exit For
        Next
        Assert.NotNull(text)
        Assert.Contains("A00503", text)
        Assert.Contains("Number of Invoice Transactions = 3", text)
        ' 135.30 over 3 invoices is 45.10.
        Assert.Contains("Average $ total per Invoice = $45.10", text)
        Assert.Empty(Ui.Messages)
    End Sub

    <Fact>
    Public Sub SalesHistoryListsTheItemsSoldWithTotals()
        Till.Start()
        Dim printed As List(Of String) = Nothing
        Ui.Run(Sub()
                   Dim sales = Point.My.MyProject.Forms.salesForm
                   OpenArchive()
                   Ui.Click(Arc.salesbut)
                   ' The recorded messages go into the failure text to show why the history did
                   ' not open.
                   Assert.True(sales.Visible, String.Join("|", Ui.Messages))
                   Assert.False(Arc.Visible)
                   ' 84 lines sold: 2 on A00501, 2 on A00502 and 80 on A00503; the total is the
                   ' month's 135.30.
                   Assert.Equal("84 $135.30", sales.countLabel.Text & " " & sales.totLabel.Text)
                   SaleTests.AssertDrawn(sales.countLabel)
                   Dim before = SetupData.Pdfs()
                   ' The print button opens utilform, answered with its own Print button.
                   Ui.Dialogs.Enqueue(Sub(u) Ui.Click(CType(u, utilform).Printbut))
                   Ui.Click(sales.printBut)
                   printed = InvoiceData.NewPdfText(before, 1)
                   Ui.Click(sales.exitbut)
                   Assert.False(sales.Visible)
                   CloseArchive()
               End Sub)
        ' Single fails unless exactly one new PDF was made.
        Assert.Matches("Sale No\.\s+Invoice", printed.Single())
        ' Sale 1 of A00501 is Bolt x4 at 2.20, which is 8.80.
        Assert.Matches("\$8\.80\s+1\s+A00501", printed.Single())
        Assert.Empty(Ui.Messages)
    End Sub
End Class
