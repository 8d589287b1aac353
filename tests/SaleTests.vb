Imports Point.PointModule
Imports Point.rwmod

Public Class SaleTests
    ''' <summary>Types a part number into the scan box and presses Enter, as a scanner does.</summary>
    Private Shared Sub Scan(ByVal part As String)
        ' The part number goes in as the scan box's text, so the key presses that follow act on it
        ' the way a scanner's Enter would.
        Till.Form.scanBox.Text = part
        Ui.Key(Till.Form.scanBox, Keys.T)
        Ui.Key(Till.Form.scanBox, Keys.Return)
    End Sub

    ''' <summary>Mono's Label draws no line that does not fit its inside: each label must hold its font's line.</summary>
    Friend Shared Sub AssertDrawn(ByVal ParamArray labels As Label())
        For Each l In labels
            ' The check passes only if the height inside the padding fits one measured line of the
            ' label's text. For example, a label 20 high with 3 of padding above and below has 14
            ' left, so a font whose line measures 15 fails.
            Assert.True(l.ClientSize.Height - l.Padding.Vertical >= TextRenderer.MeasureText(l.Text, l.Font).Height, l.Name & " is too short to draw its text")
        Next
    End Sub

    <Fact>
    Public Sub ScanningAPartSellsItAndAdjustsStock()
        Till.Start()
        ' Messages are cleared after start-up so that the closing Assert.Empty judges only what
        ' this test raised.
        Ui.Messages.Clear()
        Ui.Run(Sub()
                   Dim f = Till.Form
                   ' Record 1 of Stock.Pbf is read into partrec0 before the scan, and again after
                   ' it, so the two stock counts can be compared.
                   loadone("Stock.Pbf", 0, 1, 1, 416)
                   Dim before = CInt(Val(partrec0.Stock0))
                   Scan("BOLT10")
                   Assert.Equal("BOLT10", Trim(posBot0.posItem0(0).partnum0))
                   Assert.Equal("BOLT10", Trim(f.partBox1.Text))
                   ' BOLT10 sells at 1.10, so one scanned bolt makes the sale total 1.1.
                   Assert.Equal(1.1, Val(PosTop0.total0))
                   loadone("Stock.Pbf", 0, 1, 1, 416)
                   Assert.Equal(before - 1, CInt(Val(partrec0.Stock0)))
                   ' The year's sales file is named from taxyear, and selling the part must leave
                   ' it on disk.
                   Assert.True(File.Exists(Path.Combine(Till.DataFolder, "Stock" & taxyear & ".Pbs")))
                   ' The saved sale lines are read back from Curbot1.pos, so the line must have
                   ' reached the file and not only memory.
                   loadone("Curbot1.pos", 1, 1, 27, posbotln)
                   Assert.Equal("BOLT10", Trim(posBot0.posItem0(0).partnum0))
                   ' A pack linked to NUT10 moves ten nuts, and its sales are the pack's price.
                   Till.AddPart(4, "NUTBOX", "Box of 10 nuts", "5.00", "0")
                   ' Record 4 is linked to record 2 with a quantity of 10, and the record is then
                   ' saved back so the link holds on disk.
                   partrec0.LinkPartrecnum0 = "2" : partrec0.LinkPartQut0 = "10"
                   saveone("Stock.Pbf", 0, 4, 1, 416)
                   ' The form's part list is reloaded so that NUTBOX, added behind its back, can
                   ' be found when scanned.
                   f.loadparts()
                   Dim nuts = Sold(2)
                   loadone("Stock.Pbf", 0, 2, 1, 416)
                   Dim inStock = CInt(Val(partrec0.Stock0))
                   Scan("NUTBOX")
                   ' The linked part's sales grow by the pack's price of 5.00, not by ten nut
                   ' prices.
                   Assert.Equal(nuts + 5D, Sold(2))
                   loadone("Stock.Pbf", 0, 2, 1, 416)
                   ' The linked part's stock drops by the link quantity, 10, although only one
                   ' NUTBOX was scanned.
                   Assert.Equal(inStock - 10, CInt(Val(partrec0.Stock0)))
                   Assert.Empty(Ui.Messages)
                   Ui.Click(f.AbortBut)
               End Sub)
    End Sub

    <Fact>
    Public Sub PayingCashSavesTheSaleAndShowsTheChange()
        Till.Start()
        Ui.Messages.Clear()
        Ui.Run(Sub()
                   Dim f = Till.Form
                   Scan("BOLT10")
                   ' The handler is queued before the click because the cash button opens a modal
                   ' pad. The handler types the tendered amount into it and presses OK.
                   Ui.Dialogs.Enqueue(Sub(u As Form)
                                          Dim pad = CType(u, utilform)
                                          pad.TextBox.Text = "5.00"
                                          Ui.Click(pad.okBut)
                                      End Sub)
                   Ui.Click(f.PayCashBut)
                   ' The change is the tendered amount less the sale: 5.00 - 1.10 = 3.90.
                   Assert.Equal("$3.90", f.changeLabel.Text)
                   AssertDrawn(f.GtotLabel, f.taxtotLabel, f.changeLabel, f.filebox, f.CustNameLabel, f.nameBotPan)
                   ' Once paid, the sale is saved and the on-screen total returns to 0.
                   Assert.Equal(0, Val(PosTop0.total0))
                   ' The archive name uses the month and the last two digits of a four-digit year,
                   ' which Mid takes from the third character on.
                   Dim month = datemonth0 & "-" & Mid(dateyear0, 3, 2)
                   Assert.True(File.Exists(Path.Combine(Till.DataFolder, month & "-top1.arc")))
                   Assert.True(File.Exists(Path.Combine(Till.DataFolder, datemonth0 & "-" & dateyear0 & ".led")))
                   Assert.True(File.Exists(Path.Combine(Till.DataFolder, "DayTake1.pos")))
               End Sub)
        Assert.Empty(Ui.Messages)
    End Sub

    <Fact>
    Public Sub HoldingASaleAndRecallingItBringsItsLinesBack()
        Till.Start()
        Ui.Messages.Clear()
        Ui.Run(Sub()
                   Dim f = Till.Form
                   Scan("NUT10")
                   PosTop0.Name0 = "Mrs Jones"
                   ' held is filled from inside the dialog handler, so the list can be checked
                   ' after the dialog has closed.
                   Dim held As String() = Nothing
                   Ui.Dialogs.Enqueue(Sub(hold As Form)
                                          Dim list = CType(hold, Holdform).FileListBox1
                                          held = list.Items.Cast(Of String)().ToArray()
                                          ' By the time the hold list shows, the current sale is
                                          ' already on hold and the screen total is back to 0.
                                          Assert.Equal(0, Val(PosTop0.total0))
                                          Ui.Click(CType(hold, Holdform).LoadBut)
                                      End Sub)
                   Ui.Click(f.onholdbut)
                   Assert.Single(held)
                   Assert.EndsWith("Mrs Jones .H01", held(0))
                   Assert.Equal("NUT10", Trim(posBot0.posItem0(0).partnum0))
                   ' Recalling the sale brings back its NUT10 line and its total of 0.55.
                   Assert.Equal(0.55, Val(PosTop0.total0))
                   Assert.Equal(50, f.salesCombo.Items.Count)
                   ' After loading, no held file is left, so recalling a sale removes it from the
                   ' hold list.
                   Assert.Empty(Directory.GetFiles(Till.DataFolder, "*.H01"))
                   Assert.Empty(Ui.Messages)
                   Ui.Click(f.AbortBut)
               End Sub)
    End Sub

    <Fact>
    Public Sub HotKeysAreEditedSavedAndSellTheirPart()
        Till.Start()
        Ui.Messages.Clear()
        Ui.Run(Sub()
                   Dim f = Till.Form
                   ' The handler fills the key editor with a caption and part number and confirms
                   ' it; the right mouse press that follows is what brings the editor up.
                   Ui.Dialogs.Enqueue(Sub(edit As Form)
                                          Dim keyEdit = CType(edit, HotKeyEditForm)
                                          keyEdit.captionBox.Text = "bolts"
                                          keyEdit.scanCk.Checked = True
                                          keyEdit.TextBox2.Text = "BOLT10"
                                          Ui.Click(keyEdit.okbut)
                                      End Sub)
                   Ui.Mouse(f.b1, MouseButtons.Right)
                   ' Raising Idle lets any work the form leaves for idle time run before its
                   ' Enabled state is checked.
                   Application.RaiseIdle(EventArgs.Empty)
                   Assert.True(f.Enabled)
                   ' The caption typed as "bolts" is shown as "Bolts", so the first letter is
                   ' capitalised.
                   Assert.Equal("Bolts", f.b1.Text)
                   ' The hot keys are read back from hotkeys.fil, so the edit must have been
                   ' saved, not only shown.
                   Loadhotkeys("hotkeys.fil", 0, hotln)
                   Assert.Equal("BOLT10", Trim(hotkey0(1).finddata0))
                   Ui.Click(f.m2)
                   ' After m2, b1 shows another caption. The later left press after m1 sells
                   ' BOLT10, which ties the edited key to what m1 brings back.
                   Assert.Equal("41", f.b1.Text)
                   Ui.Click(f.m1)
                   Ui.Mouse(f.b1, MouseButtons.Left)
                   Assert.Equal("BOLT10", Trim(posBot0.posItem0(0).partnum0))
                   Assert.Empty(Ui.Messages)
                   Ui.Click(f.AbortBut)
               End Sub)
    End Sub

    <Fact>
    Public Sub FindingInTheStockListSortsAndSellsTheChosenPart()
        Till.Start()
        Ui.Messages.Clear()
        Ui.Run(Sub()
                   Dim f = Till.Form
                   Ui.Click(f.findBut)
                   ' All three stock parts are listed, sorted first by part number, so AXLE5 comes
                   ' first.
                   Assert.Equal(3, f.PartsList.VirtualListSize)
                   Assert.Equal("AXLE5", Trim(parttemp0(1).partnum0))
                   ' A click on column 2 re-sorts parttemp0 so BOLT10 leads; the click on column 1
                   ' then puts the first order back.
                   Ui.Raise(f.PartsList, "OnColumnClick", New ColumnClickEventArgs(2))
                   Assert.Equal("BOLT10", Trim(parttemp0(1).partnum0))
                   Ui.Raise(f.PartsList, "OnColumnClick", New ColumnClickEventArgs(1))
                   f.findbox.Text = "nut"
                   Ui.Click(f.findCk)
                   ' With "nut" as the filter, only NUT10 is left in the list, and selecting it
                   ' sells it.
                   Assert.Equal(1, f.PartsList.VirtualListSize)
                   Ui.Click(f.selectBut)
                   Assert.Equal("NUT10", Trim(posBot0.posItem0(0).partnum0))
                   Assert.Empty(Ui.Messages)
                   Ui.Click(f.AbortBut)
               End Sub)
    End Sub

    <Fact>
    Public Sub ChoosingAnotherStockFileLoadsItsParts()
        Till.Start()
        Ui.Messages.Clear()
        Ui.Run(Sub()
                   Dim f = Till.Form
                   ' Adding a part to Tools.Pbf creates a second stock file for the file list to
                   ' offer.
                   Till.AddPart(1, "SAW1", "Hand saw", "25.00", "3", "Tools.Pbf")
                   Ui.Click(f.stockfilebut)
                   Assert.Equal({"Stock.Pbf", "Tools.Pbf"}, f.FileListBox.Items.Cast(Of String)())
                   f.FileListBox.SelectedIndex = 1
                   ' Pressing Enter on the chosen file loads its parts and shows the name without
                   ' ".Pbf".
                   Ui.Key(f.FileListBox, Keys.Enter)
                   Assert.Equal("Tools", f.filebox.Text)
                   Assert.Equal("SAW1", Trim(parttemp0(1).partnum0))
                   ' The setup is read back from posSetup1.fil, so the chosen stock file must be
                   ' stored there.
                   loadone("posSetup1.fil", 0, 1, 17, posCompSetupln)
                   Assert.Equal("Tools", Trim(posCompSetup0.PartFileName0))
                   Ui.Click(f.stockfilebut)
                   f.FileListBox.SelectedIndex = 0
                   Ui.Key(f.FileListBox, Keys.Enter)
                   Assert.Equal("Stock", f.filebox.Text)
               End Sub)
        Assert.Empty(Ui.Messages)
    End Sub

    <Fact>
    Public Sub EditingDeletingAndScrollingLinesKeepTotalsAndStock()
        Till.Start()
        Ui.Messages.Clear()
        Ui.Run(Sub()
                   Dim f = Till.Form
                   loadone("Stock.Pbf", 0, 1, 1, 416)
                   Dim bolts = CInt(Val(partrec0.Stock0))
                   For Each part In {"BOLT10", "NUT10"}
                       Scan(part)
                   Next
                   loadone("Stock.Pbf", 0, 2, 1, 416)
                   Dim nuts = CInt(Val(partrec0.Stock0))
                   Ui.Click(f.editBut)
                   ' An emptied quantity is 1 again when Return leaves the line, and booked as 1.
                   Ui.Raise(f.QtyBox2, "OnEnter", EventArgs.Empty)
                   f.QtyBox2.Text = ""
                   Ui.Raise(f.QtyBox2, "OnLeave", EventArgs.Empty)
                   Ui.Key(f.QtyBox2, Keys.Return)
                   Assert.Equal(1, Val(posBot0.posItem0(1).Qty0))
                   loadone("Stock.Pbf", 0, 2, 1, 416)
                   ' NUT10's stock is the same as just after its sale, so the quantity reset to 1
                   ' books no further change.
                   Assert.Equal(nuts, CInt(Val(partrec0.Stock0)))
                   Ui.Raise(f.QtyBox1, "OnEnter", EventArgs.Empty)
                   f.QtyBox1.Text = "3"
                   Ui.Raise(f.QtyBox1, "OnLeave", EventArgs.Empty)
                   Ui.Click(f.editokBut)
                   ' Three bolts at 1.10 plus one nut at 0.55 gives 3.30 + 0.55 = 3.85.
                   Assert.Equal(3.85, Val(PosTop0.total0))
                   ' Behind the edit PIN, a refused PIN leaves the line's unit price as it was.
                   pinSetup0.pinChange0 = "1234" : posCompSetup0.editPinLock0 = "1"
                   Ui.Dialogs.Enqueue(Sub(ask As Form)
                                          CType(ask, PasswordForm).PasswordBox.Text = "1111"
                                          Ui.Click(CType(ask, PasswordForm).OK_Button)
                                      End Sub)
                   ' Entering and leaving the price box asks for the PIN; the queued wrong PIN,
                   ' "1111", is refused.
                   Ui.Raise(f.priceBox1, "OnEnter", EventArgs.Empty)
                   Ui.Raise(f.priceBox1, "OnLeave", EventArgs.Empty)
                   ' The PIN settings are put back at once, so the deletions and scrolling below
                   ' run without a lock.
                   pinSetup0.pinChange0 = "" : posCompSetup0.editPinLock0 = "0"
                   Assert.Equal(1.1, Val(posBot0.posItem0(0).Sell0))
                   loadone("Stock.Pbf", 0, 1, 1, 416)
                   ' The bolt line's quantity of 3 is booked against stock as three sold, not one.
                   Assert.Equal(bolts - 3, CInt(Val(partrec0.Stock0)))
                   Ui.Click(f.listDnBut)
                   ' Moving down puts the cursor on the second line, index 1, and delete then
                   ' removes the nut.
                   Assert.Equal(1, f.botrecnum)
                   Ui.Click(f.deletebut)
                   ' Removing the 0.55 nut leaves 3.85 - 0.55 = 3.30.
                   Assert.Equal(3.3, Val(PosTop0.total0))
                   Ui.Click(f.listUpBut)
                   Assert.Equal(0, f.botrecnum)
                   Assert.Empty(Ui.Messages)
                   Ui.Click(f.AbortBut)
               End Sub)
    End Sub

    ''' <summary>The year's sales amount of a Stock.Pbf part, from its sales file.</summary>
    Private Shared Function Sold(ByVal record As Integer) As Decimal
        ' The array is made with 13 slots, 0 to 12, before the record is read, so element 0 exists
        ' when read below.
        ReDim salefileRec0.salesmonth0(12)
        loadone("Stock" & taxyear & ".Pbs", 0, record, 24, saleLn)
        Return Val(salefileRec0.salesmonth0(0).partsold0)
    End Function

    <Fact>
    Public Sub ChangingThePriceLevelRepricesTheLines()
        Till.Start()
        Ui.Messages.Clear()
        Ui.Run(Sub()
                   Dim f = Till.Form
                   loadone("Stock.Pbf", 0, 3, 1, 416)
                   ' Record 3, AXLE5, gets a trade price of 1.80, and the record is saved so a
                   ' scan picks it up.
                   partrec0.Trade0 = "1.80"
                   saveone("Stock.Pbf", 0, 3, 1, 416)
                   Dim before = Sold(3)
                   Scan("AXLE5")
                   ' AXLE5 sells at its retail price, 2.20.
                   Assert.Equal(2.2, Val(PosTop0.total0))
                   ' The rate is changed with the cursor on the priced line, which is booked once.
                   Ui.Click(f.listUpBut)
                   Ui.Click(f.custBut)
                   ' The Yes is queued before the box is ticked, because ticking it asks whether
                   ' to reset the sell amounts.
                   Ui.Answers.Enqueue(DialogResult.Yes)
                   f.TradeCk.Checked = True
                   Assert.Equal(1.8, Val(PosTop0.total0))
                   ' The repriced line is booked once, at the trade price, so the year's sales
                   ' grow by 1.80.
                   Assert.Equal(before + 1.8D, Sold(3))
                   Assert.Equal({"Change Price Rate: Do you wish to reset sell amounts to the Trade rate?"}, Ui.Messages)
                   Ui.Answers.Enqueue(DialogResult.Yes)
                   ' Going back to retail, with another Yes, reprices the line to 2.20.
                   f.RetailCk.Checked = True
                   Assert.Equal(2.2, Val(PosTop0.total0))
                   Ui.Click(f.scanBut)
                   Ui.Click(f.AbortBut)
               End Sub)
    End Sub

    <Fact>
    Public Sub SurchargeAndDiscountOnTheTotalAddTheirLines()
        Till.Start()
        Ui.Messages.Clear()
        Ui.Run(Sub()
                   Dim f = Till.Form
                   Scan("AXLE5")
                   For Each entry In {"3.00", "10"}
                       ' Each pass keeps its own copy of the entry for the queued handler to type.
                       Dim typed = entry
                       Ui.Dialogs.Enqueue(Sub(pad As Form)
                                              CType(pad, utilform).TextBox.Text = typed
                                              Ui.Click(CType(pad, utilform).okBut)
                                          End Sub)
                       ' "3.00" goes to the total-adjust button and "10" to the discount button,
                       ' in that order.
                       Ui.Click(If(entry = "10", f.discountTotBut, f.adjTotBut))
                   Next
                   Assert.Equal("- Surcharge", Trim(posBot0.posItem0(1).partnum0))
                   ' Setting the total to 3.00 on a 2.20 sale adds a surcharge line of 3.00 - 2.20
                   ' = 0.80.
                   Assert.Equal(0.8, Val(posBot0.posItem0(1).Sell0))
                   Assert.Equal("- Discount", Trim(posBot0.posItem0(2).partnum0))
                   ' A 10 discount on 3.00 takes off 0.30, leaving 2.70, added as its own line.
                   Assert.Equal(2.7, Val(PosTop0.total0))
                   Assert.Empty(Ui.Messages)
                   Ui.Click(f.AbortBut)
               End Sub)
    End Sub

    <Fact>
    Public Sub StaffAreChosenBehindTheChangePin()
        Till.Start()
        Ui.Messages.Clear()
        Ui.Run(Sub()
                   Dim f = Till.Form
                   pinSetup0.pinChange0 = "1234"
                   f.LockStaffCk.Checked = True
                   ' The wrong PIN comes first and the right one second; the staff panel shows
                   ' only after the right one.
                   For Each typed In {"1111", "1234"}
                       Dim pin = typed
                       Ui.Dialogs.Enqueue(Sub(ask As Form)
                                              CType(ask, PasswordForm).PasswordBox.Text = pin
                                              Ui.Click(CType(ask, PasswordForm).OK_Button)
                                          End Sub)
                       Ui.Click(f.staffBut)
                       Assert.Equal(pin = "1234", f.staffPanel.Visible)
                   Next
                   f.salesCombo.SelectedIndex = 1
                   Ui.Key(f.salesCombo, Keys.Enter)
                   Assert.Equal("Bob", f.StaffLabel.Text)
                   ' Choosing index 1 names "Bob" on screen and stores staff code "02" on the
                   ' sale.
                   Assert.Equal("02", PosTop0.Staff0)
                   f.LockStaffCk.Checked = False
                   pinSetup0.pinChange0 = ""
                   ' With the lock off and no PIN set, no dialog is queued and the panel opens
                   ' straight away.
                   Ui.Click(f.staffBut)
                   f.salesCombo.SelectedIndex = 0
                   Ui.Key(f.salesCombo, Keys.Enter)
                   Assert.Equal("Anne", f.StaffLabel.Text)
               End Sub)
        Assert.Empty(Ui.Messages)
    End Sub

    <Fact>
    Public Sub AnUnfinishedSaleStaysOnExitAndTheNextStartRestoresIt()
        Till.Start()
        Ui.Messages.Clear()
        Ui.Run(Sub()
                   Dim f = Till.Form
                   Scan("NUT10")
                   PosTop0.loadedInv0 = "0"
                   ' Answering No to the abort question keeps the form open with the sale
                   ' unfinished.
                   Ui.Answers.Enqueue(DialogResult.No)
                   Ui.Click(f.texitbut)
                   Assert.True(f.Visible)
                   ' The in-memory first line is cleared, so the restore below has to come from
                   ' the saved sale.
                   cleanposbot(posBot0.posItem0(0))
                   restart = 0
                   ' Calling the form's load handler directly, with restart at 0, finds the
                   ' started invoice and reloads its lines.
                   f.pointForm_Load(Nothing, Nothing)
                   Assert.Equal("NUT10", Trim(posBot0.posItem0(0).partnum0))
                   Assert.Equal("NUT10", Trim(f.partBox1.Text))
                   ' Both questions are recorded in order: the abort refused at exit, then the
                   ' found invoice at load.
                   Assert.Equal({"Abort Sale: Do You wish to Abort this Invoice?", "Found Invoice: An already started invoice has been found"}, Ui.Messages)
                   Ui.Click(f.AbortBut)
               End Sub)
    End Sub

    <Fact>
    Public Sub ThePaidInvoiceReprintsAsA4AndAsADocket()
        Till.Start()
        Ui.Run(Sub()
                   Dim f = Till.Form
                   Scan("BOLT10")
                   ' The pay pad is confirmed without typing an amount.
                   Ui.Dialogs.Enqueue(Sub(pad As Form) Ui.Click(CType(pad, utilform).okBut))
                   Ui.Click(f.PayCashBut)
                   ' The PDFs already present are noted so that NewPdfs can wait for exactly one
                   ' new one from the reprint.
                   Dim before = SetupData.Pdfs()
                   Ui.Click(f.printlastBut)
                   Assert.Single(SetupData.NewPdfs(before, 1))
                   ' Docket printing through the driver is switched on only in memory for the
                   ' second reprint.
                   posCompSetup0.IDockPrint0 = "1" : posCompSetup0.IusePrinterOpt0 = "0"
                   posCompSetup0.IDocketPort0 = "WD" : posCompSetup0.docketName0 = "Docket"
                   before = SetupData.Pdfs()
                   ' The print dialog is answered with the printer named "Docket".
                   Ui.Dialogs.Enqueue(Sub(d) SetupData.ChoosePrinter(d, "Docket"))
                   Ui.Click(f.printlastBut)
                   Assert.Single(SetupData.NewPdfs(before, 1))
                   loadone("posSetup1.fil", 0, 1, 17, posCompSetupln)
               End Sub)
    End Sub

    <Fact>
    Public Sub PayingOnAccountSavesAnUnpaidInvoiceInTheBook()
        Till.Start()
        Ui.Run(Sub()
                   Dim f = Till.Form
                   Scan("BOLT10")
                   Ui.Click(f.custBut)
                   f.nameBox.Text = "Mrs Jones"
                   Ui.Click(f.custdoneBut)
                   ' The payment dialog is answered with the on-account button.
                   Ui.Dialogs.Enqueue(Sub(u As Form) Ui.Click(CType(u, utilform).onActBut))
                   Ui.Click(f.paywizBut)
                   Assert.Equal(0, Val(PosTop0.total0))
                   Dim found = False
                   ' The record count is the file length divided by the record length, so each top
                   ' record of the "A" book is read until Mrs Jones is found.
                   For record = 1 To CInt(FileLen(Path.Combine(Till.DataFolder, "Ainvtop.iv4")) / IvTopLn)
                       loadInvoice("A", record)
                       If Trim(IvTopRec0.name0) = "Mrs Jones" Then found = True : Exit For
                   Next
                   Assert.True(found)
                   ' The on-account invoice is stored with status "N" and the sale's 1.10 total.
                   Assert.Equal("N", IvTopRec0.Stat0)
                   Assert.Equal(1.1, Val(IvTopRec0.invTotal0))
                   ' A lay-by paid in full with more cash than is owed gives change and keeps only what was owed.
                   Scan("BOLT10")
                   Ui.Click(f.custBut)
                   f.nameBox.Text = "Mrs Jones"
                   Ui.Click(f.custdoneBut)
                   ' Two dialogs are queued in the order they open: the first picks cash and
                   ' lay-by, the second tenders 5.00.
                   Ui.Dialogs.Enqueue(Sub(u As Form)
                                          Ui.Click(CType(u, utilform).cashCk) : Ui.Click(CType(u, utilform).layByBut)
                                      End Sub)
                   Ui.Dialogs.Enqueue(Sub(u As Form)
                                          CType(u, utilform).TextBox.Text = "5.00" : Ui.Click(CType(u, utilform).okBut)
                                      End Sub)
                   Ui.Click(f.paywizBut)
                   Assert.Equal("$3.90", f.changeLabel.Text)
                   Dim last = 0
                   ' last is passed in at 0 and read after the call as the index checked below.
                   Loaddaytake("DayTake1.pos", last, DayTakeLn)
                   ' The day's take records only the 1.10 owed as cash, not the 5.00 tendered.
                   Assert.Equal(1.1, Val(DayTakeAy0(last).cash0))
               End Sub)
        ' The lay-by paid-in-full notice is the only message this test raises.
        Assert.Equal({"Stop Layby is Paid: The Tendered amount makes this Layby Paid in full" & vbCr & "Ok = Now Paid in Full" & vbCr & "Cancel = Redo Wrong Payment "}, Ui.Messages)
    End Sub

    <Fact>
    Public Sub AbortingASaleReversesStockAndClearsTheScreen()
        Till.Start()
        Ui.Messages.Clear()
        Ui.Run(Sub()
                   Dim f = Till.Form
                   Scan("NUT10")
                   loadone("Stock.Pbf", 0, 2, 1, 416)
                   ' The stock count is taken after the sale, so the abort must add the one nut
                   ' back.
                   Dim sold = CInt(Val(partrec0.Stock0))
                   PosTop0.loadedInv0 = "0"
                   ' Yes is queued for the abort question the button asks.
                   Ui.Answers.Enqueue(DialogResult.Yes)
                   Ui.Click(f.AbortBut)
                   loadone("Stock.Pbf", 0, 2, 1, 416)
                   Assert.Equal(sold + 1, CInt(Val(partrec0.Stock0)))
                   Assert.Equal(0, Val(PosTop0.total0))
                   ' Aborting clears the sale total and the first line's part box.
                   Assert.Equal("", Trim(f.partBox1.Text))
               End Sub)
        Assert.Equal({"Abort Sale: Do You wish to Abort this Invoice?"}, Ui.Messages)
    End Sub
End Class
