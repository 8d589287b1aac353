Imports System.Reflection
Imports Point.PointModule
Imports Point.rwmod

''' <summary>
''' Tests for the invoice list opened from the sale screen, run against invoices written straight to
''' the data files. Each test starts the till and runs its steps on the UI thread through Ui.Run. It
''' then asserts on what it captured, on the saved records and on Ui.Messages.
''' </summary>
Public Class InvoiceTests
    ''' <summary>Opens the invoice list from the sale screen's Inv / Layby button and works in it.</summary>
    Private Shared Sub InList(ByVal work As Action(Of listForm))
        ' The handler is queued before the button click so it is already waiting when the list
        ' opens. The Finally closes the list even when work throws or leaves it open, so the list
        ' never stays up for the next step.
        Later(Sub(f)
                  Try
                      work(DirectCast(f, listForm))
                  Finally
                      If f.Visible Then Ui.Click(DirectCast(f, listForm).exitbut)
                  End Try
              End Sub)
        Ui.Click(Till.Form.listInvBut)
    End Sub

    ''' <summary>Answers the next modal form from its own message loop, so boxes it opens are answered too.</summary>
    Private Shared Sub Later(ByVal work As Action(Of Form))
        ' BeginInvoke posts work to the form's own message loop instead of running it inside the
        ' dialog hook. By the time work runs the form is shown, and any box it opens can be
        ' answered by the next queued handler.
        Ui.Dialogs.Enqueue(Sub(f) f.BeginInvoke(work, f))
    End Sub

    ''' <summary>The find panel for all accounts: all kinds, paid or not, with a text to find.</summary>
    Private Shared Sub FindAll(ByVal l As listForm, ByVal text As String)
        Ui.Click(l.AllActBut)
        ' PayAllCk is clicked rather than set, so its click handler runs. SalesCk stays checked
        ' here; the staff test clears it and picks one combo entry to narrow the list.
        l.FormAllCk.Checked = True : Ui.Click(l.PayAllCk) : l.SalesCk.Checked = True
        ' Matching ignores case: the tests pass "zebra", "SORTING" and "MULTI PAY" for names saved
        ' as "Zebra Tools", "Yak Sorting" and "Multi Pay".
        l.findBox.Text = text
        Ui.Click(l.OkTopBut)
    End Sub

    Private Shared Function Mine(ByVal list As listForm, ByVal book As String) As List(Of String)
        ' Rows read like "L1 Inv-Odue $110.00". Keeping only those that start with the test's book
        ' letter drops invoices other tests wrote.
        Return InvoiceData.Rows(list).Where(Function(r) r.StartsWith(book)).ToList()
    End Function

    ''' <summary>Highlights the given rows, the first one focused, as clicks with Ctrl do.</summary>
    Private Shared Sub Tag(ByVal l As listForm, ByVal ParamArray invoices As String())
        ' Clearing first makes the selection exactly the given invoices. At least one invoice must
        ' be passed, since invoices(0) is read for every row.
        l.Listall.SelectedIndices.Clear()
        For n As Integer = 0 To l.Listall.VirtualListSize - 1
            Dim shown As String = l.Listall.Items(n).SubItems(1).Text
            If invoices.Contains(shown) Then l.Listall.SelectedIndices.Add(n)
            If shown = invoices(0) Then l.Listall.Items(n).Focused = True
        Next
    End Sub


    <Fact>
    Public Sub QuickListsShowUnpaidPaidLaybyAndAll()
        Till.Start()
        Dim unpaid, paid, layby, all As List(Of String)
        Ui.Run(Sub()
                   MakeInvoice("L", 1, "N", 2, "Quick Unpaid", 110)
                   MakeInvoice("L", 2, "P", 2, "Quick Paid", 55)
                   MakeInvoice("L", 3, "L", 2, "Quick Layby", 80, 30)
                   InList(Sub(l)
                              ' With nothing set on the find panel, OK shows all accounts before
                              ' the quick buttons filter. The layby counts as unpaid because it
                              ' still owes.
                              Ui.Click(l.AllActBut) : Ui.Click(l.OkTopBut)
                              Ui.Click(l.npaidBut) : unpaid = Mine(l, "L")
                              Ui.Click(l.paidBut) : paid = Mine(l, "L")
                              Ui.Click(l.qkLaybuyBut) : layby = Mine(l, "L")
                              Ui.Click(l.AllBut) : all = Mine(l, "L")
                          End Sub)
               End Sub)
        ' The layby owes its total less the part paid: 80 - 30 = 50. The trailing "<" marks a part
        ' payment, as F2 shows in the next test.
        Assert.Equal({"L1 Inv-Odue $110.00", "L3 LBuy=Odue $50.00<"}, unpaid)
        Assert.Equal({"L2 Paid $55.00"}, paid)
        Assert.Equal({"L3 LBuy=Odue $50.00<"}, layby)
        Assert.Equal(3, all.Count)
    End Sub

    <Fact>
    Public Sub FindPanelFiltersByTextAndStaffOnEveryShowAndTotalsTaggedRows()
        Till.Start()
        Dim found, staffed As List(Of String)
        Dim totals, tagged As String
        Dim staffs As Integer
        Ui.Run(Sub()
                   MakeInvoice("F", 1, "N", 2, "Zebra Tools", 100, staff:="02")
                   MakeInvoice("F", 2, "N", 2, "Zebra Tools", 60, 20)
                   MakeInvoice("F", 3, "P", 2, "Zebra Tools", 40)
                   ' The first opening only sets the find filter and closes. The second opening
                   ' must show that filter again, so found holds the three F rows.
                   InList(Sub(l) FindAll(l, "zebra"))
                   InList(Sub(l)
                              FindAll(l, "zebra")
                              staffs = l.salesCombo.Items.Count
                              found = Mine(l, "F")
                              totals = l.NotPaidLabel.Text & " " & l.PaidLabel.Text & " " & l.totLabel.Text
                              Tag(l, "F1", "F2") : Ui.Click(l.taggedbut)
                              tagged = l.NotPaidLabel.Text & " " & l.PaidLabel.Text & " " & l.totLabel.Text
                              Ui.Click(l.AllActBut)
                              ' With SalesCk cleared, the combo picks one staff member. Entry 0
                              ' keeps F2 and F3, saved with the default staff "01", and drops F1,
                              ' saved as "02".
                              l.SalesCk.Checked = False : l.salesCombo.SelectedIndex = 0
                              Ui.Click(l.OkTopBut)
                              staffed = Mine(l, "F")
                          End Sub)
               End Sub)
        Assert.Equal(50, staffs)
        Assert.Equal(3, found.Count)
        ' Traced: not paid is F1's 100 plus F2's 60 - 20 = 40, making 140. Paid is F2's 20 plus
        ' F3's 40, making 60. Total is 100 + 60 + 40 = 200.
        Assert.Equal("$140.00 $60.00 $200.00", totals)
        ' Tagging only F1 and F2 drops F3's 40. Paid becomes 20 and the total 160, while not paid
        ' stays 140.
        Assert.Equal("$140.00 $20.00 $160.00", tagged)
        Assert.Equal({"F2 Inv-Odue $40.00<", "F3 Paid $40.00"}, staffed.OrderBy(Function(r) r))
    End Sub

    <Fact>
    Public Sub ColumnSortAndTypeAheadPickTheRow()
        Till.Start()
        Dim sorted, byTotal As List(Of String)
        Dim picked As String = ""
        Ui.Run(Sub()
                   MakeInvoice("S", 1, "N", 2, "Yak Sorting", 4.4D)
                   MakeInvoice("S", 2, "N", 2, "Xylo Sorting", 11)
                   InList(Sub(l)
                              FindAll(l, "SORTING")
                              ' Raise calls the ListView's protected event method, so sorting goes
                              ' through the same handler a real header click uses. After column 3
                              ' is clicked, S2 comes first.
                              Raise(l.Listall, "OnColumnClick", New ColumnClickEventArgs(3))
                              sorted = Mine(l, "S")
                              ' Column 9 is the amount owing. $4.40 sorting before $11.00 shows
                              ' the comparison is numeric; as text, "$11.00" would come first.
                              Raise(l.Listall, "OnColumnClick", New ColumnClickEventArgs(9))
                              byTotal = Mine(l, "S")
                              Raise(l.Listall, "OnKeyPress", New KeyPressEventArgs("s"c))
                              Raise(l.Listall, "OnKeyPress", New KeyPressEventArgs("1"c))
                              ' picked joins the focused invoice, S1 after typing "s" then "1",
                              ' with the invoice column's header. The assertion needs that header
                              ' to begin with an asterisk.
                              picked = l.Listall.FocusedItem.SubItems(1).Text & " " & l.Listall.Columns(1).Text
                          End Sub)
               End Sub)
        Assert.Equal({"S2 Inv-Odue $11.00", "S1 Inv-Odue $4.40"}, sorted)
        Assert.Equal({"S1 Inv-Odue $4.40", "S2 Inv-Odue $11.00"}, byTotal)
        Assert.StartsWith("S1 *", picked)
    End Sub
    ''' <summary>The sale screen's payment box: Eftpos for the whole amount, then Paid.</summary>
    Private Shared Sub PayByEftpos()
        ' Queued ahead of the action that opens the payment box. It ticks Eftpos and presses Paid
        ' without typing an amount.
        Ui.Dialogs.Enqueue(Sub(f)
                               Dim u As utilform = DirectCast(f, utilform)
                               Ui.Click(u.EftposCk) : Ui.Click(u.paidSaleBut)
                           End Sub)
    End Sub

    <Fact>
    Public Sub PayOneInvoiceGoesBackToTheSaleScreenAndIsPaid()
        Till.Start()
        Ui.Messages.Clear()
        Ui.Run(Sub()
                   MakeInvoice("P", 1, "N", 2, "Pay One", 44)
                   InList(Sub(l)
                              FindAll(l, "PAY ONE") : Tag(l, "P1")
                              PayByEftpos()
                              ' Enter with P1 tagged sends it back to the sale screen, where the
                              ' queued payment box pays it.
                              Ui.Key(l.Listall, Keys.Enter)
                          End Sub)
               End Sub)
        Dim paid = Saved("P", 1)
        ' "P0" is status P followed by locktag 0. The sale screen's total is back to zero after
        ' the payment.
        Assert.Equal("P0", paid.Stat0 & paid.locktag0)
        Assert.Equal(0, Val(PosTop0.total0))
        Assert.Empty(Ui.Messages)
    End Sub

    <Fact>
    Public Sub PayByNumberAsksForTheInvoiceAndPaysIt()
        Till.Start()
        Ui.Messages.Clear()
        Ui.Run(Sub()
                   MakeInvoice("N", 1, "N", 2, "Pay Number", 33)
                   InList(Sub(l)
                              Ui.Dialogs.Enqueue(Sub(f)
                                                     ' The number box may sit on the form or inside one
                                                     ' of its containers. Direct TextBoxes are searched
                                                     ' first, then one level down, and the lower-case
                                                     ' "n1" still pays invoice N1.
                                                     f.Controls.OfType(Of TextBox)().Concat(f.Controls.Cast(Of Control).SelectMany(Function(c) c.Controls.OfType(Of TextBox)())).First().Text = "n1"
                                                     f.DialogResult = DialogResult.OK
                                                 End Sub)
                              ' The number prompt is queued before the payment box, in the order
                              ' the two forms open.
                              PayByEftpos()
                              Ui.Click(l.paynumberBut)
                          End Sub)
               End Sub)
        Assert.Equal("P0", Saved("N", 1).Stat0 & Saved("N", 1).locktag0)
        Assert.Empty(Ui.Messages)
    End Sub

    <Fact>
    Public Sub PayAsMultipleWritesALedgerLinePerInvoiceWithItsOwnCreationDate()
        Till.Start()
        Ui.Messages.Clear()
        Dim shown As List(Of String)
        Ui.Run(Sub()
                   MakeLedgerSetup()
                   ' Each invoice gets its own creation date, so each ledger line's crdate0 can be
                   ' checked against its invoice.
                   MakeInvoice("M", 1, "N", 2, "Multi Pay", 100, crdate:="20240110", points:=5)
                   MakeInvoice("M", 2, "N", 2, "Multi Pay", 50, crdate:="20240220", points:=3)
                   MakeInvoice("M", 3, "N", 2, "Multi Pay", 30, crdate:="20240305")
                   InList(Sub(l)
                              FindAll(l, "MULTI PAY") : Tag(l, "M1", "M2", "M3")
                              Later(Sub(f)
                                                     Dim p As Payform = DirectCast(f, Payform)
                                                     Ui.Click(p.cashCk)
                                                     ' 150 is paid against invoices totalling 100 + 50 +
                                                     ' 30 = 180, with the creation date box emptied.
                                                     p.amtbox.Text = "150.00" : p.creatbox.Text = ""
                                                     Ui.Click(p.multbut)
                                                 End Sub)
                              Ui.Click(l.PayBut)
                              shown = Mine(l, "M")
                          End Sub)
               End Sub)
        ' Traced: M2 and M3 are paid in full (50 + 30 = 80). The remaining 150 - 80 = 70 goes to
        ' M1, which still owes 30.
        Assert.Equal({"M1 Invoice $30.00<", "M2 Paid $50.00", "M3 Paid $30.00"}, shown.OrderBy(Function(r) r))
        ' Saved loads into the shared IvTopRec0 and returns it, so reading IvTopRec0 here sees
        ' M1's record, still N with 70 part paid.
        Assert.Equal("N70.00", Saved("M", 1).Stat0 & Trim(IvTopRec0.PartPaid0))
        Dim lines = {"M1", "M2", "M3"}.Select(Function(i) LedgerLines(i).Single()).ToList()
        Assert.Equal({"00000070.00", "00000050.00", "00000030.00"}, lines.Select(Function(x) Trim(x.RecTot0)))
        Assert.Equal({"202401", "202402", "202403"}, lines.Select(Function(x) x.crdate0))
        ' Only fully paid invoices add their points to customer 2: M2's 3 plus M3's 0. M1's 5 are
        ' not added.
        Assert.Equal("3", CustomerPoints())
        ' The emptied creation date box brings this message, naming 2024-01, which is M1's month.
        Assert.Equal({"Point:  Creation Date was reset to 2024-01"}, Ui.Messages.Select(Function(m) m.Trim()))
    End Sub

    <Fact>
    Public Sub PayAsOneWithChosenCategoryAndBankMarksEachInvoicePaid()
        Till.Start()
        Ui.Messages.Clear()
        Dim shown As List(Of String) = Nothing
        Ui.Run(Sub()
                   MakeLedgerSetup()
                   MakeInvoice("O", 1, "N", 2, "One Pay", 40, crdate:="20240412")
                   ' O2 keeps the default creation date, while O1 is set to April.
                   MakeInvoice("O", 2, "N", 2, "One Pay", 60, points:=4)
                   InList(Sub(l)
                              FindAll(l, "ONE PAY") : Tag(l, "O1", "O2")
                              Later(Sub(f)
                                                     Dim p As Payform = DirectCast(f, Payform)
                                                     Ui.Click(p.chequeCk)
                                                     Later(Sub(c)
                                                                            Dim cats As ListView = DirectCast(c, catsuppform).listcats
                                                                            ' Code 102, saved by MakeLedgerSetup, is searched
                                                                            ' for in the first fifty category rows.
                                                                            ' FirstOrDefault falls back to row 0 if it is
                                                                            ' absent.
                                                                            Dim row = Enumerable.Range(0, 50).FirstOrDefault(Function(n) cats.Items(n).Text.Trim() = "102")
                                                                            cats.Items(row).Focused = True : cats.Items(row).Selected = True
                                                                            Ui.Key(cats, Keys.Enter)
                                                                        End Sub)
                                                     Ui.Click(p.catbut)
                                                     p.bankbox.Text = "2"
                                                     ' More than the invoices' total is refused, and nothing is paid.
                                                     p.amtbox.Text = "101.00"
                                                     ' O1 and O2 total 40 + 60 = 100, so 101 is refused
                                                     ' with the message checked at the end, and O2 is
                                                     ' still N.
                                                     Raise(p.okbut, "OnClick", EventArgs.Empty, False)
                                                     Assert.Equal("N", Saved("O", 2).Stat0)
                                                     p.amtbox.Text = "100.00"
                                                     Raise(p.okbut, "OnClick", EventArgs.Empty, False)
                                                 End Sub)
                              ' PayBut's OnClick is fired directly through Raise rather than
                              ' through Ui.Click.
                              Raise(l.PayBut, "OnClick", EventArgs.Empty, False)
                          End Sub)
               End Sub)
        ' A second run reopens the list to read the rows as saved, not as the first list left
        ' them.
        Ui.Run(Sub()
                   InList(Sub(l)
                              FindAll(l, "ONE PAY")
                              shown = Mine(l, "O")
                          End Sub)
               End Sub)
        Assert.Equal({"O1 Paid $40.00", "O2 Paid $60.00"}, shown.OrderBy(Function(r) r))
        Assert.Equal("P", Saved("O", 2).Stat0)
        Assert.Equal("P", Saved("O", 1).Stat0)
        loadInvoice("O", 1)
        ' Loading the paid invoice shows a *FULLY PAID* line right after its one item line.
        Assert.StartsWith("*FULLY PAID*", ivlist0(2).partnum0)
        Dim line = LedgerLines("O1").Single()
        ' Paying as one writes a single ledger line, under O1. It carries the whole 100 with
        ' category 102, bank 2 shown as 02, the cheque kind and O1's April creation month.
        Assert.Equal("102 02 CHEQUE 00000100.00 202404", line.cat0 & " " & line.BANK0 & " " & Trim(line.chk0) & " " & Trim(line.RecTot0) & " " & line.crdate0)
        ' O2's 4 points are added; O1 carried none.
        Assert.Equal("4", CustomerPoints())
        Assert.Equal({"Point:  The Amount is more than the total of the selected Invoices."}, Ui.Messages.Select(Function(m) m.Trim()))
    End Sub

    ''' <summary>Messages other than the preview's one-time paper size question.</summary>
    Private Shared Function Others() As List(Of String)
        ' The paper size question can come up on the first preview, so it is left out of checks
        ' that expect no other messages.
        Return Ui.Messages.Where(Function(m) Not m.StartsWith("Paper Size set incorrectly")).ToList()
    End Function

    <Fact>
    Public Sub RightClickShowsTheInvoiceInThePreview()
        Till.Start()
        Ui.Messages.Clear()
        Dim shown As String = ""
        Ui.Run(Sub()
                   MakeInvoice("V", 1, "N", 2, "View Show", 25)
                   InList(Sub(l)
                              FindAll(l, "VIEW SHOW") : Tag(l, "V1")
                              Later(Sub(f)
                                        Dim v As viewform = DirectCast(f, viewform)
                                        ' viewtype must match the company's invoice layout
                                        ' setting, and stylebut is visible while the front page is
                                        ' shown.
                                        shown = Trim(IvTopRec0.name0) & " " & viewtype & " " & v.stylebut.Visible
                                        Ui.Click(v.texitbut)
                                    End Sub)
                              ' A right click on the list with V1 tagged opens the preview for it.
                              Raise(l.Listall, "OnMouseClick", New MouseEventArgs(MouseButtons.Right, 1, 5, 5, 0))
                          End Sub)
               End Sub)
        Assert.Equal("View Show " & Val(posCompSetup0.InvLayout0) & " True", shown)
        Assert.Empty(Others())
    End Sub

    <Fact>
    Public Sub ThePreviewZoomsPrintsViewsTheBackAndStepsOn()
        Till.Start()
        Ui.Messages.Clear()
        Dim zoom As String = "", back As String = ""
        Dim printed As List(Of String) = Nothing
        Ui.Run(Sub()
                   MakeInvoice("V", 2, "N", 2, "View Print", 35)
                   ' Writes the conditions-of-sale text that the back page prints.
                   loadfiletext("poscondition.fil", "Goods remain ours until paid.", 1)
                   InList(Sub(l)
                              FindAll(l, "VIEW PRINT") : Tag(l, "V2")
                              Later(Sub(f)
                                        Dim v As viewform = DirectCast(f, viewform)
                                        v.NumericUpDown1.Value = 50
                                        ' Setting the zoom box to 50 gives the preview control a
                                        ' zoom of 0.5 and two page columns.
                                        zoom = v.PrintPreviewControl1.Zoom & " " & v.PrintPreviewControl1.Columns
                                        ' The PDF list is taken before printing so NewPdfText
                                        ' reads only files that appear afterwards. It waits half a
                                        ' second before reading and orders them by write time.
                                        Dim before = SetupData.Pdfs()
                                        Ui.Click(v.printreportbut)
                                        printed = NewPdfText(before, 1)
                                        ' No answers the payment details question that stylebut
                                        ' raises, leaving payoptPrn at 0. viewtype 6 and the
                                        ' hidden stylebut then mark the back page.
                                        Ui.Answers.Enqueue(DialogResult.No)
                                        Ui.Click(v.stylebut)
                                        back = viewtype & " " & v.stylebut.Visible & " " & payoptPrn
                                        before = SetupData.Pdfs()
                                        Ui.Click(v.printreportbut)
                                        printed.AddRange(NewPdfText(before, 1))
                                        v.NumericUpDown1.Value = 100
                                        ' nextBut steps on to the next invoice, raising
                                        ' nextinvshow to 1.
                                        Ui.Click(v.nextBut)
                                    End Sub)
                              Ui.Click(l.showbut)
                          End Sub)
               End Sub)
        Assert.Equal("0.5 2", zoom)
        Assert.Contains("View Print", printed(0))
        ' PRINT with the back page shown prints the conditions of sale, not the invoice.
        Assert.Contains("Goods remain ours until paid.", printed(1))
        Assert.Equal("6 False 0", back)
        Assert.Equal(1, nextinvshow)
        ' nextinvshow is shared state, so it is put back to 0 for the tests that follow.
        nextinvshow = 0
        Assert.Equal({"Print Conditions: Do you wish to Print Payment Details as well as Conditions of Sales."}, Others())
    End Sub

    <Fact>
    Public Sub PrintTheListThroughThePrintChoice()
        Till.Start()
        Ui.Messages.Clear()
        Dim printed As List(Of String) = Nothing
        Ui.Run(Sub()
                   MakeInvoice("W", 1, "N", 2, "List Printing", 45)
                   InList(Sub(l)
                              FindAll(l, "LIST PRINTING")
                              ' The print choice opens utilform, and its Print button writes the
                              ' PDF read back below.
                              Ui.Dialogs.Enqueue(Sub(u) Ui.Click(DirectCast(u, utilform).Printbut))
                              Dim before = SetupData.Pdfs()
                              Ui.Click(l.printBut)
                              printed = NewPdfText(before, 1)
                          End Sub)
               End Sub)
        Assert.Contains(printed, Function(t) t.Contains("List Printing"))
        Assert.Empty(Others())
    End Sub

    <Fact>
    Public Sub A4LayoutsZeroToThreePrintTheInvoice()
        Till.Start()
        Ui.Messages.Clear()
        Dim printed As List(Of String) = Nothing
        Ui.Run(Sub()
                   MakeInvoice("A", 1, "N", 2, "Layout Printing", 55)
                   loadInvoice("A", 1)
                   Dim before = SetupData.Pdfs()
                   For layout As Integer = 0 To 3
                       ' doctype picks each A4 layout, from 0 to 3, and copys asks for one copy.
                       ' printtype(1) on the default listForm instance prints the invoice that
                       ' loadInvoice put in the shared records.
                       doctype = layout : copys = 1
                       Point.My.MyProject.Forms.listForm.printtype(1)
                   Next
                   ' Four new PDFs are expected, one per layout, each holding the item name and
                   ' the $55.00 total.
                   printed = NewPdfText(before, 4)
               End Sub)
        Assert.Equal(4, printed.Where(Function(t) t.Contains("Blue widget") AndAlso t.Contains("$55.00")).Count())
        Assert.Empty(Others())
    End Sub
End Class
