Imports Point.PointModule
Imports Point.rwmod

''' <summary>
''' Setups, PINs and the day's end, each from the sale screen's F8 / setup button. Every test puts
''' the setup files back as it found them (SetupData.Keep).
''' </summary>
Public Class SetupTests
    ''' <summary>Opens setup from the sale screen and hands it to body; body must close it.</summary>
    Private Shared Sub InSetup(ByVal body As Action(Of setupform))
        ' Body's exception is set here by Guarded and checked only after the F8 press returns,
        ' which happens once the modal setup form has been hidden.
        Dim failure As Exception = Nothing
        ' The body runs from the form's own message loop, not the answering timer, so the boxes it
        ' raises are answered in turn.
        Ui.Dialogs.Enqueue(Sub(f) f.BeginInvoke(New Action(Sub() Guarded(f, Sub() body(CType(f, setupform)), failure))))
        ' F8 shows setup modally, so this call returns only when body closes the form or Guarded
        ' hides it after a failure; the queued action runs inside that modal loop.
        Ui.Key(Till.Form, Keys.F8)
        ' Rethrown with setup named in the message; the original stays as the inner exception so
        ' its stack is not lost.
        If failure IsNot Nothing Then Throw New Exception("In setup: " & failure.Message, failure)
        ' Checks the rule given to body, that setup is closed on return; the check uses the
        ' default instance the program shows.
        Assert.False(Point.My.MyProject.Forms.setupform.Visible)
    End Sub

    ''' <summary>Runs a modal form's body; a failure closes the form, so nothing is left open.</summary>
    Private Shared Sub Guarded(ByVal f As Form, ByVal body As Action, ByRef failure As Exception)
        Try
            body()
        Catch ex As Exception
            ' The ByRef argument is the variable captured by InSetup's lambda, so the caller sees
            ' the exception once its F8 press returns.
            failure = ex
            ' Hiding a modal form ends its ShowDialog loop, so the failed test reports its error
            ' instead of waiting for Ui.Run's one-minute timeout.
            f.Hide()
        End Try
    End Sub

    ''' <summary>
    ''' Runs a test body on the UI thread against the one shared till, and puts setup back however
    ''' the body ends.
    ''' </summary>
    Private Shared Sub Within(ByVal body As Action)
        ' Start makes the till only on its first call; later calls only clear the answer queues.
        Till.Start()
        Ui.Run(Sub()
                   ' Keep is taken before anything changes, so the restore in Finally brings back
                   ' the files as they were before this test.
                   Dim restore = SetupData.Keep()
                   ' Each test starts with no takings file, so reports and the cash count see only
                   ' the sales the test itself adds.
                   File.Delete("DayTake1.pos")
                   ' Tests assert on Messages.Last and on what Messages contains, so boxes from
                   ' earlier tests must not remain.
                   Ui.Messages.Clear() : Ui.Dialogs.Clear() : Ui.Answers.Clear()
                   Try
                       body()
                   Finally
                       ' Answers left unused by a failed body would otherwise answer the next
                       ' test's boxes.
                       Ui.Dialogs.Clear() : Ui.Answers.Clear()
                       restore()
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub SettingsShowSaveAndLoadLast()
        Within(Sub()
                   InSetup(Sub(s)
                               ' Shows the computer number "1" that Till.MakeData writes into
                               ' Util.fil.
                               Assert.Equal("Computer 1", s.Label47.Text)
                               Assert.True(s.mainpanel.Visible)
                               Ui.Click(s.totalBut)
                               Assert.True(s.TotalPanel.Visible)
                               s.FiveCentCk.Checked = True : s.noteBox1.Text = "Thank you" : s.defaultTaxBox.Text = "15"
                               Ui.Click(s.okBut)
                           End Sub)
                   ' OK writes the settings both to the shared posSetup.fil and to this till's
                   ' posSetup1.fil; each is loaded into posCompSetup0 in turn and checked.
                   For Each name In {"posSetup1.fil", "posSetup.fil"}
                       loadone(name, 0, 1, 17, posCompSetupln)
                       ' The ticked five-cent box is stored as "1" in round0.
                       Assert.Equal("1", posCompSetup0.round0)
                       ' The fields are fixed width and padded, so the value is trimmed before it
                       ' is compared.
                       Assert.Equal("Thank you", Trim(posCompSetup0.invnote10))
                   Next
                   loadone("AllSetup.fil", 0, 1, 6, SUln)
                   ' The tax default is kept in AllSetup.fil rather than in the posSetup files;
                   ' MakeData started it at "10".
                   Assert.Equal("15", Trim(AllSetup0.taxdefault0))
                   ' X asks; No keeps the files as saved.
                   Ui.Answers.Enqueue(DialogResult.No)
                   InSetup(Sub(s)
                               Assert.True(s.FiveCentCk.Checked)
                               s.FiveCentCk.Checked = False
                               Ui.Click(s.texitbut)
                           End Sub)
                   ' Each entry in Messages is the box title, a colon and its text.
                   Assert.Equal("Exit Setup: Do you wish to save changes?", Ui.Messages.Last())
                   loadone("posSetup1.fil", 0, 1, 17, posCompSetupln)
                   Assert.Equal("1", posCompSetup0.round0)
                   ' "Load last saved settings" puts the shared file back over this till's own.
                   posCompSetup0.round0 = "0" : saveone("posSetup1.fil", 0, 1, 17, posCompSetupln)
                   InSetup(Sub(s)
                               ' Setup opens from this till's file, which now holds "0".
                               Assert.False(s.FiveCentCk.Checked)
                               Ui.Click(s.loadLastBut)
                               Assert.True(s.FiveCentCk.Checked)
                               Ui.Click(s.okBut)
                           End Sub)
                   ' The sale screen reads the saved settings as it does at its start.
                   loadone("posSetup1.fil", 0, 1, 17, posCompSetupln)
                   ' After OK the till's file holds the reloaded "1" again.
                   Assert.Equal("1", posCompSetup0.round0)
               End Sub)
    End Sub

    <Fact>
    Public Sub InvoiceBookPrefixAndLastPosInvoiceNumber()
        Within(Sub()
                   InSetup(Sub(s)
                               Ui.Click(s.invSetupBut)
                               ' "A" comes from the prefix that MakeData saved.
                               Assert.Equal("A", s.InvBookBox.Text)
                               Ui.Click(s.bookDnBut)
                               Assert.Equal("B", s.InvBookBox.Text)
                               ' The file already holds "B" while setup is still open, so the book
                               ' change is saved when the button is clicked, not only on OK.
                               loadone("posSetup1.fil", 0, 1, 17, posCompSetupln)
                               Assert.Equal("B", Trim(posCompSetup0.ivprefix0))
                               Ui.Click(s.BookUpbut) : Ui.Click(s.BookUpbut)
                               ' Two clicks up from B give Z, so the book letter wraps past A.
                               Assert.Equal("Z", s.InvBookBox.Text)
                               s.InvBookBox.Text = "#" : Ui.Raise(s.InvBookBox, "OnLeave", EventArgs.Empty)
                               ' A character that is not a letter, on leaving the box, goes back
                               ' to "A".
                               Assert.Equal("A", s.InvBookBox.Text)
                               Ui.Click(s.lastInvNoBut)
                               s.LastInvNoBox.Text = "1234x" : Ui.Raise(s.LastInvNoBox, "OnLeave", EventArgs.Empty)
                               Ui.Click(s.okBut)
                           End Sub)
                   ' Blanked first, so the assert proves the value was read from PosInvNo.fil and
                   ' not left over in memory.
                   lastinvNo0.Number0 = ""
                   loadone("PosInvNo.fil", 0, 1, 29, 10)
                   ' "1234x" reaches the file as "1234", without the trailing letter.
                   Assert.Equal("1234", Trim(lastinvNo0.Number0))
               End Sub)
    End Sub

    <Fact>
    Public Sub ConditionsOfSaleEditSaveAndSpellCheck()
        Within(Sub()
                   InSetup(Sub(s)
                               Ui.Click(s.CondishBut)
                               Assert.True(s.conNotepanel.Visible)
                               s.condBox.Text = "Goods remian ours"
                               s.conditNoteBox.Text = "No refunds after seven days."
                               ' One unknown word: the stand-in's dialog changes it to its first suggestion.
                               Ui.Dialogs.Enqueue(Sub(d) d.DialogResult = DialogResult.OK)
                               ' The spell check corrects condBox only; conditNoteBox keeps its
                               ' text.
                               Ui.Click(s.spellnoteBut)
                               Assert.Equal("Goods remain ours", s.condBox.Text)
                               ' The last box reports that the check has finished, after the word
                               ' was replaced.
                               Assert.Equal("Spelling: **** SPELL CHECKING FINISHED. ****", Ui.Messages.Last())
                               Ui.Click(s.condexitBut)
                               ' The condition exit button hides the panel but leaves setup open
                               ' for OK.
                               Assert.False(s.conNotepanel.Visible)
                               Ui.Click(s.okBut)
                           End Sub)
                   Dim saved As String = ""
                   ' The note text is saved in its own poscondition.fil, while condBox is saved
                   ' into condition0 of posSetup1.fil.
                   loadfiletext("poscondition.fil", saved, 0)
                   Assert.Equal("No refunds after seven days.", saved.Trim())
                   loadone("posSetup1.fil", 0, 1, 17, posCompSetupln)
                   Assert.Equal("Goods remain ours", Trim(posCompSetup0.condition0))
               End Sub)
    End Sub

    <Fact>
    Public Sub PayTypeMappingNameCategoryAndBank()
        Within(Sub()
                   InSetup(Sub(s)
                               Ui.Click(s.takSetBut)
                               Ui.Click(s.card2Ck)
                               ' Choosing a card pay type enables its name box; cash disables it.
                               Assert.True(s.ButtNameBox.Enabled)
                               s.ButtNameBox.Text = "Amex" : Ui.Raise(s.ButtNameBox, "OnLeave", EventArgs.Empty)
                               ' On leave, the name is copied into the check box caption behind
                               ' "&2 ", so the 2 stays the caption's mnemonic key.
                               Assert.Equal("&2 Amex", s.card2Ck.Text)
                               ' The saved categories follow 101 plus the list index: index 4
                               ' becomes "105", index 49 becomes "150", and index 0 is cash's
                               ' "101".
                               s.catCombo.SelectedIndex = 4 : Ui.Raise(s.catCombo, "OnLeave", EventArgs.Empty)
                               ' Bank index 2 is saved as "3", so banks are stored one-based.
                               s.bankCombo.SelectedIndex = 2 : Ui.Raise(s.bankCombo, "OnLeave", EventArgs.Empty)
                               ' Cash has a fixed name; its category and bank are its own.
                               Ui.Click(s.cashCk)
                               ' Choosing cash clears card 2's check, so only one pay type is
                               ' edited at a time.
                               Assert.False(s.card2Ck.Checked)
                               Assert.False(s.ButtNameBox.Enabled)
                               ' Cash shows its own saved category "101", which is index 0, not
                               ' card 2's index 4.
                               Assert.Equal(0, s.catCombo.SelectedIndex)
                               s.catCombo.SelectedIndex = 49 : Ui.Raise(s.catCombo, "OnLeave", EventArgs.Empty)
                               Ui.Click(s.okBut)
                           End Sub)
                   loadone("AllSetup.fil", 0, 1, 6, SUln)
                   Assert.Equal("Amex", Trim(AllSetup0.card2name0))
                   Assert.Equal("105", Trim(AllSetup0.card2cat0))
                   Assert.Equal("3", Trim(AllSetup0.card2bank0))
                   Assert.Equal("150", Trim(AllSetup0.cashcat0))
                   ' Card 1 was never chosen, yet it is saved with category "101".
                   Assert.Equal("101", Trim(AllSetup0.card1cat0))
               End Sub)
    End Sub

    <Fact>
    Public Sub HardwareTestsDocketOnDriverDrawerAndPoleOnCom()
        Within(Sub()
                   ' Sets the docket printer to a driver queue named Docket, which the port box
                   ' then shows as Windows Driver.
                   SetupData.DocketOnDriver("Docket")
                   ' The PDFs are listed before the test, so NewPdfs counts only the files this
                   ' test prints; the second argument is the expected count.
                   Dim before = SetupData.Pdfs()
                   InSetup(Sub(s)
                               Ui.Click(s.setupBut)
                               Assert.Equal("Windows Driver", s.PComport.Text)
                               ' The Docket queue's paper is wider than a docket, so the program asks again.
                               Ui.Dialogs.Enqueue(Sub(d) SetupData.ChoosePrinter(d, "Docket"))
                               Ui.Click(s.testdocbut)
                               ' The docket test print must raise no print error box.
                               Assert.DoesNotContain(Ui.Messages, Function(m) m.StartsWith("Print Error"))
                               ' Drawer and pole on a COM port that this machine does not have.
                               s.CashDrawCK.Checked = True : s.DrawPort.Text = "COM9" : s.DBaudRate.Text = "9600"
                               ' Opening a COM port that the machine does not have fails, and the
                               ' error is reported in a message box that is checked after setup
                               ' closes.
                               Ui.Click(s.TestDrawBut)
                               s.poleOnCk.Checked = True : s.PolePortCombo.Text = "COM9" : s.PoleRateCombo.Text = "9600"
                               Ui.Click(s.PoleTestBut)
                               ' Both are unticked before OK, so drawer and pole are not saved as
                               ' on.
                               s.CashDrawCK.Checked = False : s.poleOnCk.Checked = False
                               Ui.Click(s.okBut)
                           End Sub)
                   ' Only the docket test printed a page; the drawer and pole tests made no PDF.
                   Assert.Single(SetupData.NewPdfs(before, 1))
                   Assert.Contains("Print Error: There was an error Openning Draw to COM9", Ui.Messages)
                   Assert.Contains("Pole Error: There was an error on The Display Pole Settings COM9", Ui.Messages)
               End Sub)
    End Sub

    <Fact>
    Public Sub CashDrawerOnThePrinterSocketOpensOnACashSaleAfterARestart()
        Within(Sub()
                   SetupData.DocketOnDriver("Docket")
                   InSetup(Sub(s)
                               ' The drawer is driven through the docket printer rather than
                               ' through its own COM port.
                               s.CashDrawCK.Checked = True : s.DrawPort.Text = "Printer Socket"
                               Ui.Click(s.okBut)
                           End Sub)
                   ' A restart reads the setup back from its file, the port padded to its width.
                   loadone("posSetup1.fil", 0, 1, 17, posCompSetupln)
                   ' Listed after the setup is saved, so only the sale's docket counts as new.
                   Dim before = SetupData.Pdfs()
                   ' NUT10 is the 0.55 part that MakeData adds to the stock file.
                   Till.Form.scanBox.Text = "NUT10"
                   Ui.Key(Till.Form.scanBox, Keys.T)
                   Ui.Key(Till.Form.scanBox, Keys.Return)
                   Ui.Dialogs.Enqueue(Sub(pad)
                                          ' The number pad takes the amount paid in cash.
                                          CType(pad, utilform).TextBox.Text = "10.00"
                                          Ui.Click(CType(pad, utilform).okBut)
                                      End Sub)
                   ' The printer choice is answered with the Docket queue, so the docket prints
                   ' there.
                   Ui.Dialogs.Enqueue(Sub(d) SetupData.ChoosePrinter(d, "Docket"))
                   Ui.Click(Till.Form.PayCashBut)
                   ' Exactly one new PDF, and it is on the Docket queue.
                   Assert.Equal({"Docket"}, SetupData.NewPdfs(before, 1).Select(AddressOf SetupData.Queue))
               End Sub)
    End Sub

    <Fact>
    Public Sub TillCashCountAndItsPrint()
        Within(Sub()
                   SetupData.DocketOnDriver("Docket")
                   ' A 55.00 sale is put into the takings file, which Within had deleted.
                   SetupData.Sale("100", "55.00", "55.00", "0", "0")
                   Dim before = SetupData.Pdfs()
                   InSetup(Sub(s)
                               Ui.Click(s.takSetBut)
                               s.TextBox3.Text = "3" : s.TextBox9.Text = "10" : s.TextBox13.Text = "100"
                               Ui.Click(s.doCalcBut)
                               ' The three coins in TextBox3 show as $0.60.
                               Assert.Equal("$0.60", s.coinLabel.Text)
                               ' The count's total is 200.60; TextBox14 is that total less 100,
                               ' giving 100.60.
                               Assert.Equal("200.60", s.TextBox12.Text)
                               Assert.Equal("100.60", s.TextBox14.Text)
                               s.TextBox15.Text = "90.00" : Ui.Click(s.doCalcBut)
                               ' TextBox16 is TextBox14 less TextBox15: 100.60 − 90.00 = 10.60.
                               Assert.Equal("10.60", s.TextBox16.Text)
                               ' To the docket printer (Yes), then A4 (No, then Print on the choice panel).
                               Ui.Answers.Enqueue(DialogResult.Yes)
                               Ui.Dialogs.Enqueue(Sub(d) SetupData.ChoosePrinter(d, "Docket"))
                               ' Yes chooses the docket printer, and the queued choice picks
                               ' Docket.
                               Ui.Click(s.printcalcBut)
                               ' The docket printer is asked for only while none fits; drop the unused answer.
                               Ui.Dialogs.Clear()
                               Ui.Answers.Enqueue(DialogResult.No)
                               Ui.Dialogs.Enqueue(Sub(d) Ui.Click(CType(d, utilform).Printbut))
                               ' No sends the count to A4 through the choice panel's Print button.
                               Ui.Click(s.printcalcBut)
                               Ui.Click(s.resetzeroBut)
                               Assert.Equal("0.00", s.TextBox12.Text)
                               ' After the reset the same sums give 0.00 − 100 − 90.00 = −190.00,
                               ' since TextBox15 keeps its 90.00.
                               Assert.Equal("-190.00", s.TextBox16.Text)
                               ' With no takings since the last reset the last logged cash is used.
                               File.Delete("DayTake1.pos")
                               ' Set in memory only; with no takings file, CalcDayBut copies it
                               ' into TextBox15.
                               posCompSetup0.DayCash0 = "42.00"
                               Ui.Click(s.CalcDayBut)
                               Assert.Equal("42.00", s.TextBox15.Text)
                               Ui.Click(s.okBut)
                           End Sub)
                   ' Sorted by write time, so the Docket print comes before the A4 one as they
                   ' were made.
                   Dim printed = SetupData.NewPdfs(before, 2).OrderBy(Function(f) File.GetLastWriteTime(f))
                   Assert.Equal({"Docket", "A4"}, printed.Select(AddressOf SetupData.Queue))
               End Sub)
    End Sub

    <Fact>
    Public Sub DayTakingsReportViewAndPrint()
        Within(Sub()
                   SetupData.DocketOnDriver("Docket")
                   ' One sale of 110.00, with 60.00 in cash and 50.00 on card 1.
                   SetupData.Sale("101", "110.00", "60.00", "50.00", "0")
                   Dim before = SetupData.Pdfs()
                   InSetup(Sub(s)
                               ' Yes = print, Yes = all, Yes = the docket printer (chosen, as its paper is wide).
                               Ui.Answers.Enqueue(DialogResult.Yes) : Ui.Answers.Enqueue(DialogResult.Yes) : Ui.Answers.Enqueue(DialogResult.Yes)
                               Ui.Dialogs.Enqueue(Sub(d) SetupData.ChoosePrinter(d, "Docket"))
                               ' The three Yes answers are used in turn for print, all, and the
                               ' docket printer.
                               Ui.Click(s.viewdaytakeBut)
                               ' Clears the printer choice action if no box asked for it, so it
                               ' cannot answer the preview below.
                               Ui.Dialogs.Clear()
                               ' Two takings records are loaded: the first holds the 110 total and
                               ' the second the 50 on card 1.
                               Assert.Equal(2, DayTaketop)
                               Assert.Equal(110, Val(DayTakeAy0(0).total0))
                               Assert.Equal(50, Val(DayTakeAy0(1).card10))
                               ' No = view, Yes = all: the preview shows the report; its own exit closes it.
                               Ui.Answers.Enqueue(DialogResult.No) : Ui.Answers.Enqueue(DialogResult.Yes)
                               Dim pages = 0
                               Dim report = Point.My.MyProject.Forms.viewform.totalreport
                               ' Counts the pages drawn, so the timer knows when the preview has
                               ' drawn the report.
                               Dim count As Drawing.Printing.PrintPageEventHandler = Sub(o, e) pages += 1
                               AddHandler report.PrintPage, count
                               ' The preview's Load asks about the paper (a box with its own loop), so the exit
                               ' waits on a timer until that box is gone and the report has drawn.
                               Dim wait As New Timer With {.Interval = 100}
                               Dim ticks = 0
                               AddHandler wait.Tick, Sub()
                                                         ticks += 1
                                                         ' Waits in 100 ms ticks until a page is drawn and no
                                                         ' message box is open, and gives up after 100 ticks,
                                                         ' about ten seconds, then goes on anyway.
                                                         If ticks < 100 AndAlso (pages = 0 OrElse Application.OpenForms.Cast(Of Form)().Any(Function(f) f.GetType().Name.Contains("MessageBox"))) Then Return
                                                         wait.Stop()
                                                         ' PRINT in the preview: Yes = all, No = not the docket printer, so A4.
                                                         Ui.Answers.Enqueue(DialogResult.Yes) : Ui.Answers.Enqueue(DialogResult.No)
                                                         Ui.Click(Point.My.MyProject.Forms.viewform.printreportbut)
                                                         Ui.Click(Point.My.MyProject.Forms.viewform.texitbut)
                                                     End Sub
                               ' The preview is the dialog, and its action only starts the timer,
                               ' so the preview's own loop keeps running while the timer waits.
                               Ui.Dialogs.Enqueue(Sub(d) wait.Start())
                               Ui.Click(s.viewdaytakeBut)
                               ' The viewform instance stays alive after this test, so the counter
                               ' is taken off its report and the timer is released.
                               RemoveHandler report.PrintPage, count : wait.Dispose()
                               Assert.Equal(14, viewtype)
                               Assert.True(pages > 0)
                               Assert.False(Point.My.MyProject.Forms.viewform.Visible)
                               Ui.Click(s.okBut)
                           End Sub)
                   Dim printed = SetupData.NewPdfs(before, 2).OrderBy(Function(f) File.GetLastWriteTime(f))
                   Assert.Equal({"Docket", "A4"}, printed.Select(AddressOf SetupData.Queue))
                   ' Viewing and printing the report leave the takings file in place.
                   Assert.True(File.Exists("DayTake1.pos"))
               End Sub)
    End Sub

    <Fact>
    Public Sub PrintBackOfPage()
        Within(Sub()
                   Dim before = SetupData.Pdfs()
                   InSetup(Sub(s)
                               Ui.Click(s.invSetupBut)
                               ' Yes = payment details too, one copy, then Print on the choice panel.
                               Ui.Answers.Enqueue(DialogResult.Yes)
                               Ui.Dialogs.Enqueue(Sub(d) d.DialogResult = DialogResult.OK)
                               Ui.Dialogs.Enqueue(Sub(d) Ui.Click(CType(d, utilform).Printbut))
                               ' The Yes answers the payment details question, the first dialog is
                               ' set to OK for one copy, and the second dialog's Print button
                               ' prints the page.
                               Ui.Click(s.BackPrnBut)
                               Assert.Equal(6, doctype)
                               Ui.Click(s.okBut)
                           End Sub)
                   ' The back of the page comes out as one PDF.
                   Assert.Single(SetupData.NewPdfs(before, 1))
               End Sub)
    End Sub

    <Fact>
    Public Sub LogDayToLedgerAndClearTheTakings()
        Within(Sub()
                   SetupData.Sale("102", "110.00", "60.00", "50.00", "0")
                   ' The ledger file is named by month and year.
                   Dim ledger = datemonth0 & "-" & dateyear0 & ".led"
                   ' Deleted first and again at the end, so the asserts find only this test's
                   ' records.
                   File.Delete(ledger)
                   InSetup(Sub(s)
                               Ui.Click(s.takSetBut)
                               ' Logged by the day, the report alone on A4 keeps the takings without asking.
                               s.logDayCk.Checked = True : Ui.Click(s.logDayCk)
                               Ui.Answers.Enqueue(DialogResult.Yes) : Ui.Answers.Enqueue(DialogResult.No)
                               Ui.Dialogs.Enqueue(Sub(d) CType(d, utilform).Printbut.PerformClick())
                               Ui.Click(s.viewdaytakeBut)
                               ' No box starting with "Reset" was shown, so the takings were kept
                               ' without asking.
                               Assert.DoesNotContain(Ui.Messages, Function(m) m.StartsWith("Reset"))
                               ' Report: print (Yes), totals (No), Print on the choice panel; then OK to log.
                               Ui.Answers.Enqueue(DialogResult.Yes) : Ui.Answers.Enqueue(DialogResult.No)
                               Ui.Dialogs.Enqueue(Sub(d) Ui.Click(CType(d, utilform).Printbut))
                               ' The OK is queued for the box that confirms the log.
                               Ui.Answers.Enqueue(DialogResult.OK)
                               Ui.Click(s.LogDaybut)
                               Ui.Click(s.lastlogBut)
                               ' The last logged cash is 60.00, the cash part of the sale.
                               Assert.Equal("60.00", s.TextBox15.Text)
                               ' X without saving: the logged day cash is kept all the same.
                               Ui.Answers.Enqueue(DialogResult.No)
                               Ui.Click(s.texitbut)
                           End Sub)
                   ' Logging the day removes the takings file.
                   Assert.False(File.Exists("DayTake1.pos"))
                   Dim records = File.ReadAllText(ledger)
                   Assert.Contains("Visa DAY Till 1", records)
                   Assert.Contains("Cash DAY Till 1", records)
                   ' Amounts are written zero-padded in the ledger: 60.00 appears as 00000060.00.
                   Assert.Contains("00000060.00", records)
                   Assert.Contains("00000050.00", records)
                   loadone("posSetup1.fil", 0, 1, 17, posCompSetupln)
                   ' DayCash0 is in the till's file even though exit answered No to saving.
                   Assert.Equal("60.00", Trim(posCompSetup0.DayCash0))
                   File.Delete(ledger)
               End Sub)
    End Sub

    <Fact>
    Public Sub PinsOpenRefuseAndKeepUnlocked()
        Within(Sub()
                   ' Sets the change PIN to 1234 and the start PIN to 4321.
                   SetupData.SetPins("1234", "4321")
                   ' A wrong change PIN refuses setup.
                   Ui.Dialogs.Enqueue(Sub(p)
                                          CType(p, PasswordForm).PasswordBox.Text = "9999"
                                          Ui.Click(CType(p, PasswordForm).OK_Button)
                                      End Sub)
                   Ui.Key(Till.Form, Keys.F8)
                   ' A refused PIN leaves password at 0.
                   Assert.Equal(0, password)
                   ' The password form took the queued action; setup never opened, so no dialog
                   ' was left waiting.
                   Assert.Empty(Ui.Dialogs)
                   ' The right one, kept unlocked, opens it; the next time no PIN is asked.
                   Ui.Dialogs.Enqueue(Sub(p)
                                          Dim pin = CType(p, PasswordForm)
                                          pin.PasswordBox.Text = "1234" : pin.unlockck.Checked = True
                                          Ui.Click(pin.OK_Button)
                                      End Sub)
                   ' The PIN action is already queued ahead of InSetup's own action, so the
                   ' password form takes the first action and setup takes the second.
                   InSetup(Sub(s) Ui.Click(s.okBut))
                   ' Ticking unlock sets pinUnlocked to 1.
                   Assert.Equal(1, pinUnlocked)
                   ' Only setup's action is queued; if a PIN were asked again, the password form
                   ' would take it and the test would fail.
                   InSetup(Sub(s) Ui.Click(s.okBut))
                   ' The start PIN (9) from the same file: right opens, wrong refuses.
                   pinUnlocked = 0
                   For Each tried In {"1234", "4321"}
                       ' Password 9 asks for the start PIN; the form leaves 9 when the PIN is
                       ' right and 0 when it is wrong.
                       password = 9
                       Ui.Dialogs.Enqueue(Sub(p)
                                              CType(p, PasswordForm).PasswordBox.Text = tried
                                              Ui.Click(CType(p, PasswordForm).OK_Button)
                                          End Sub)
                       ' The password form's default instance is shown directly, without going
                       ' through the sale screen.
                       Point.My.MyProject.Forms.PasswordForm.ShowDialog()
                       Assert.Equal(If(tried = "4321", 9, 0), password)
                   Next
               End Sub)
    End Sub
End Class
