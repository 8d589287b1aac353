Imports System.Reflection
Imports Point.PointModule

''' <summary>
''' Customer accounts from the sale screen: "Accounts List F7" and "Add New Account" open custForm,
''' whose Add and Change open custInputForm, over ANamedata/ANameMemo/ANameNote.bw1.
''' </summary>
Public Class CustomerTests
    ''' <summary>
    ''' The first exception thrown inside a dialog handler; it is kept so that Finish can rethrow it
    ''' on the test's own thread.
    ''' </summary>
    Private failure As Exception

    ''' <summary>Runs body on the next modal form once its showing has settled; a failure hides it and is thrown after.</summary>
    Private Sub OnDialog(ByVal body As Action(Of Form))
        ' BeginInvoke defers the body until the form's message loop runs it, which is after
        ' ShowDialog has shown the form.
        Ui.Dialogs.Enqueue(Sub(f) f.BeginInvoke(Sub()
                                                      Try
                                                          body(f)
                                                      Catch ex As Exception
                                                          If failure Is Nothing Then failure = ex
                                                          ' Hiding a modal form ends its ShowDialog, so a
                                                          ' failed handler does not leave the run waiting on
                                                          ' an open dialog.
                                                          f.Hide()
                                                      End Try
                                                  End Sub))
    End Sub


    ''' <summary>Lets custForm's Timer1 fill the detail boxes.</summary>
    Private Sub Settle()
        Dim until As Date = Now.AddMilliseconds(400)
        ' A fixed 400 ms of message pumping with 10 ms sleeps, not a wait for a condition; timers
        ' on the UI thread tick during it.
        Do While Now < until : Application.DoEvents() : Threading.Thread.Sleep(10) : Loop
    End Sub

    Private Sub Begin()
        Till.Start()
        ' Cleared for each test, since the field lives on the instance and a failure must not
        ' carry over.
        failure = Nothing
        Ui.Run(Sub()
                   ' Make writes only on its first call, so accounts added or changed by one test
                   ' stay in the files for the tests after it.
                   CustomerData.Make()
                   ' Cleared after setup so only the messages raised by the test itself are
                   ' asserted.
                   Ui.Messages.Clear()
               End Sub)
    End Sub

    Private Sub Finish()
        ' The click runs before the rethrow, so the sale screen is finished whether or not a
        ' handler failed.
        Ui.Run(Sub() Ui.Click(Till.Form.custdoneBut))
        If failure IsNot Nothing Then Throw failure
    End Sub

    Private Shared Function Row(ByVal c As custForm) As String
        ' Needs a focused row; with none, FocusedItem is Nothing and this throws.
        Return c.custlist.Items(c.custlist.FocusedItem.Index).SubItems(1).Text.Trim()
    End Function

    Private Shared Function Rows(ByVal c As custForm, ByVal col As Integer) As String
        ' The list is virtual, so rows are counted with VirtualListSize and fetched one by one;
        ' column 1 is the name and column 0 the account number, as the sort asserts show.
        Return String.Join("|", Enumerable.Range(0, c.custlist.VirtualListSize).Select(Function(i) c.custlist.Items(i).SubItems(col).Text.Trim()))
    End Function

    Private Shared Sub Pick(ByVal c As custForm, ByVal letter As Char)
        ' A key press with the letter followed by a key-up makes the list jump to a name starting
        ' with it, as "b" landing on Brown shows.
        Raise(c.custlist, "OnKeyPress", New KeyPressEventArgs(letter))
        Raise(c.custlist, "OnKeyUp", New KeyEventArgs(Keys.None))
    End Sub

    Private Shared Function Record(ByVal num As Integer) As Point.PointModule.cust
        ' Returns CHECKcust0 as loadone leaves it after reading account num.
        loadone("ANamedata.bw1", 0, num, 9, custln)
        Return CHECKcust0
    End Function

    <Fact>
    Public Sub BrowseSortsAndJumps()
        Begin()
        Dim seen As New List(Of String)
        OnDialog(Sub(f)
                     Dim c As custForm = CType(f, custForm)
                     seen.Add(c.CountLabel.Text.Trim() & " " & Rows(c, 1))
                     ' Settle gives Timer1 time to fill PhBox and MemoLabel for Brown.
                     Pick(c, "b"c) : Settle()
                     seen.Add(Row(c) & "/" & c.PhBox.Text & "/" & c.MemoLabel.Text)
                     Raise(c.custlist, "OnEnter", EventArgs.Empty)
                     ' Pressing key10 moves the focus from Brown to Jones Plumbing.
                     Raise(c.key10, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 1, 1, 0))
                     seen.Add(Row(c))
                     ' Sorting by column 0 orders the accounts 1 to 5 and keeps Jones Plumbing
                     ' focused.
                     Raise(c.custlist, "OnColumnClick", New ColumnClickEventArgs(0))
                     seen.Add(Rows(c, 0) & "/" & Row(c))
                     Raise(c.custlist, "OnColumnClick", New ColumnClickEventArgs(1))
                     Ui.Click(c.exitbut)
                 End Sub)
        Ui.Run(Sub()
                   Ui.Click(Till.Form.custBut)
                   Ui.Click(Till.Form.CustListBut)
               End Sub)
        Finish()
        Assert.Equal({"5 ** Cash Sale **|Acme Supplies|Brown  Alice|Jones Plumbing|Smith Hardware",
                      "Brown  Alice/0353 111 222/Memo: *Pays on the 20th", "Jones Plumbing", "1|2|3|4|5/Jones Plumbing"}, seen.ToArray())
    End Sub

    <Fact>
    Public Sub FindNarrowsTheListAndSavesTheTicks()
        Begin()
        Dim seen As New List(Of String)
        OnDialog(Sub(f)
                     Dim c As custForm = CType(f, custForm)
                     Ui.Click(c.findBut)
                     ' With cityCk ticked, findTextBox is matched against the city; "geelong"
                     ' finds Jones Plumbing's Geelong despite the case.
                     c.cityCk.Checked = True : c.findTextBox.Text = "geelong" : c.findLetBox.Text = ""
                     Ui.Click(c.findOkBut)
                     seen.Add(c.toplabel.Text.Trim() & " " & Rows(c, 1))
                     Ui.Click(c.findBut)
                     ' With only letters given, names beginning with j, a or b are listed: Acme,
                     ' Brown and Jones.
                     c.findTextBox.Text = "" : c.findLetBox.Text = "jab"
                     Ui.Click(c.findOkBut)
                     seen.Add(Rows(c, 1))
                     Ui.Click(c.findBut)
                     c.findTextBox.Text = "" : c.findLetBox.Text = "aj"
                     ' "aj" through SubFindBut leaves Acme and Jones.
                     Ui.Click(c.SubFindBut)
                     seen.Add(Rows(c, 1))
                     Ui.Click(c.findBut)
                     ' The ticks, the city one included, are saved; leaving find mode then shows
                     ' all 5 under SELECT CUSTOMER.
                     Ui.Click(c.findsavebut)
                     Ui.Click(c.FindExitBut)
                     Ui.Click(c.exitbut)
                     seen.Add(c.toplabel.Text.Trim() & " " & c.CountLabel.Text.Trim())
                     c.cityCk.Checked = False
                     ' Saving again with cityCk unticked overwrites the saved city tick, which the
                     ' check after the run reads back as "0".
                     Ui.Click(c.findsavebut)
                     Ui.Click(c.exitbut)
                 End Sub)
        Ui.Run(Sub()
                   Ui.Click(Till.Form.custBut)
                   Ui.Click(Till.Form.CustListBut)
               End Sub)
        Finish()
        Assert.Equal({"FIND MODE Jones Plumbing", "Acme Supplies|Brown  Alice|Jones Plumbing", "Acme Supplies|Jones Plumbing", "SELECT CUSTOMER 5"}, seen.ToArray())
        Ui.Run(Sub()
                   loadone("posSetup1.fil", 0, 1, 17, posCompSetupln)
                   Assert.Equal("0", posCompSetup0.findCity0)
               End Sub)
    End Sub

    <Fact>
    Public Sub SelectFillsTheSaleWithTheAccountAndItsBalances()
        Begin()
        Dim boxes As String = "", sale As String = ""
        Ui.Run(Sub()
                   ' Both settings are shared module state, saved here and restored in Finally so
                   ' later tests see their old values.
                   Dim shown As String = posCompSetup0.dontShowOutStanding0, books As String = ivCompSetup0.ivprelist0
                   ' Show outstanding balances and list book A, where CustomerData put Brown's
                   ' invoices.
                   posCompSetup0.dontShowOutStanding0 = "0" : ivCompSetup0.ivprelist0 = "A"
                   Try
                       OnDialog(Sub(f)
                                    Pick(CType(f, custForm), "b"c)
                                    Ui.Click(CType(f, custForm).Selectbut)
                                End Sub)
                       Ui.Key(Till.Form, Keys.F7) : Ui.Key(Till.Form, Keys.F7)
                       boxes = Till.Form.nameBox.Text & " " & Till.Form.duebox.Text & " " & Till.Form.oduebox.Text & " " & Till.Form.totbox.Text
                       Ui.Click(Till.Form.custdoneBut)
                       sale = Till.Form.CustNameLabel.Text & " " & Trim(PosTop0.actnum0)
                       ' Back to the cash sale, chosen with Enter.
                       OnDialog(Sub(f)
                                    Dim c As custForm = CType(f, custForm)
                                    ' Typing 1 then Enter chooses account 1, the cash sale, as the
                                    ' asserts after the run check.
                                    Raise(c.custlist, "OnKeyPress", New KeyPressEventArgs("1"c))
                                    Ui.Key(c.custlist, Keys.Enter)
                                End Sub)
                       Ui.Key(Till.Form, Keys.F7) : Ui.Key(Till.Form, Keys.F7)
                   Finally
                       posCompSetup0.dontShowOutStanding0 = shown : ivCompSetup0.ivprelist0 = books
                   End Try
               End Sub)
        Finish()
        ' Brown's book A invoices: 110 less 10 paid, dated 90 days back on 30-day terms, gives the
        ' 100.00 overdue; 55 unpaid from today gives the 55.00 due; together 155.00.
        Assert.Equal("Brown $55.00 $100.00 $155.00", boxes)
        Assert.Equal("Brown 3", sale)
        ' Brown's starred memo gives the only message; trailing spaces are trimmed before
        ' comparing.
        Assert.Equal({"Customers Memo: *Pays on the 20th"}, Ui.Messages.Select(Function(m) m.TrimEnd()).ToArray())
        Assert.Equal("** Cash Sale **", Till.Form.CustNameLabel.Text)
        Assert.Equal("1", Trim(PosTop0.actnum0))
    End Sub
    <Fact>
    Public Sub AddFromTheListAndFromTheSaleScreen()
        Begin()
        Dim shown As String = "", reserved As String = ""
        OnDialog(Sub(f)
                     Dim c As custForm = CType(f, custForm)
                     OnDialog(Sub(g)
                                  Dim d As custInputForm = CType(g, custInputForm)
                                  ' When the input form opens, a record has already been reserved
                                  ' under custrecnum and holds NEW NAME.
                                  reserved = d.topLabel.Text & "/" & Trim(Record(custrecnum).name0)
                                  ' The lower-case "green" is saved as "Green", as the list check
                                  ' shows.
                                  d.namebox.Text = "green" : d.citybox1.Text = "Ballarat"
                                  Ui.Click(d.okbut)
                              End Sub)
                     Ui.Click(c.addbut)
                     shown = Rows(c, 1) & "/" & Row(c)
                     Ui.Click(c.exitbut)
                 End Sub)
        Ui.Run(Sub()
                   Ui.Click(Till.Form.custBut)
                   Ui.Click(Till.Form.CustListBut)
               End Sub)
        Assert.Equal("Start New Customer Account/NEW NAME", reserved)
        Assert.Contains("|Green|", shown)
        Assert.EndsWith("/Green", shown)
        ' "Add New Account" on the sale screen opens the list straight into a new account.
        Dim either As Action(Of Form) =
            Sub(f)
                If TypeOf f Is custInputForm Then
                    CType(f, custInputForm).namebox.Text = "white"
                    Ui.Click(CType(f, custInputForm).okbut)
                    Return
                End If
                ' The list is exited from a 50 ms timer only once no custInputForm is visible, so
                ' the input form it opened has closed first.
                Dim t As New Timer With {.Interval = 50}
                AddHandler t.Tick, Sub()
                                       If Application.OpenForms.OfType(Of custInputForm)().Any(Function(x) x.Visible) Then Return
                                       t.Stop()
                                       Ui.Click(CType(f, custForm).exitbut)
                                   End Sub
                t.Start()
            End Sub
        ' Queued twice, because the one handler answers both the list and the input form, telling
        ' them apart by type.
        OnDialog(either) : OnDialog(either)
        Ui.Run(Sub() Ui.Click(Till.Form.addCustBut))
        Finish()
        Ui.Run(Sub()
                   ' After accounts 1 to 5 and Green, White is expected as record 7, stored with
                   ' custnum 00007.
                   Assert.Equal("White", Trim(Record(7).name0))
                   Assert.Equal("00007", Trim(Record(7).custnum0))
               End Sub)
    End Sub
    <Fact>
    Public Sub ChangeSavesShowsAndUnlocks()
        Begin()
        Dim seen As New List(Of String)
        OnDialog(Sub(f)
                     Dim c As custForm = CType(f, custForm)
                     Pick(c, "j"c)
                     OnDialog(Sub(g)
                                  Dim d As custInputForm = CType(g, custInputForm)
                                  ' While the input form is open, the record's locktag0 reads 1.
                                  seen.Add(d.topLabel.Text & "/" & Record(4).locktag0)
                                  d.Contactbox.Text = "Bob" : d.memoBox.Text = "Cash only" : d.MemoCk.Checked = True
                                  d.notesbox.Text = "Side gate." : d.docCk.Checked = True
                                  Ui.Click(d.okbut)
                              End Sub)
                     Ui.Click(c.changebut)
                     ' Column 2 shows Bob, the new contact of Jones Plumbing.
                     seen.Add(Row(c) & "/" & c.custlist.Items(c.custlist.FocusedItem.Index).SubItems(2).Text.Trim())
                     ' The supplier: right-click, change, then the top X cancels.
                     Pick(c, "a"c)
                     OnDialog(Sub(g)
                                  Dim d As custInputForm = CType(g, custInputForm)
                                  ' ActType0 "1" makes the title read supplier instead of
                                  ' Customer.
                                  seen.Add(d.topLabel.Text & "/" & Record(5).locktag0)
                                  d.phbox.Text = "0396 999 999"
                                  ' Yes answers the abort question raised by the top X, so the
                                  ' phone edit is dropped.
                                  Ui.Answers.Enqueue(DialogResult.Yes)
                                  Ui.Click(d.texitbut)
                              End Sub)
                     Raise(c.custlist, "OnMouseClick", New MouseEventArgs(MouseButtons.Right, 1, 5, 5, 0))
                     ' After the abort the lock is back to 0 and the phone is unchanged.
                     seen.Add(Record(5).locktag0 & "/" & Trim(Record(5).ph0))
                     ' and an edit that is kept.
                     OnDialog(Sub(g)
                                  Dim d As custInputForm = CType(g, custInputForm)
                                  d.Contactbox.Text = "Sue"
                                  Ui.Click(d.okbut)
                              End Sub)
                     Ui.Click(c.changebut)
                     ' A kept edit also clears the lock; doc0 stays 0 because docCk was not
                     ' ticked.
                     seen.Add(Record(5).locktag0 & "/" & Trim(Record(5).contact0) & "/" & c.custlist.Items(c.custlist.FocusedItem.Index).SubItems(2).Text.Trim() & "/" & Record(5).doc0)
                     Ui.Click(c.exitbut)
                 End Sub)
        Ui.Run(Sub()
                   Ui.Click(Till.Form.custBut)
                   Ui.Click(Till.Form.CustListBut)
               End Sub)
        Finish()
        Assert.Equal({"Change Customer Account 4/1", "Jones Plumbing/Bob", "Change supplier Account 5/1", "0/0396 000 111", "0/Sue/Sue/0"}, seen.ToArray())
        Ui.Run(Sub()
                   ' Jones is unlocked, and doc0 is 1 from the ticked docCk.
                   Assert.Equal("01", Record(4).locktag0 & Record(4).doc0)
                   loadone("ANameMemo.bw1", 0, 4, 11, 256)
                   loadone("ANameNote.bw1", 0, 4, 12, 2000)
                   ' The ticked MemoCk stores the memo with a leading star, the same mark Brown's
                   ' memo carries.
                   Assert.Equal("*Cash only", Trim(memo0.TextMemo0))
                   Assert.Equal("Side gate.", Trim(notes0.TextNotes0))
               End Sub)
        Assert.Equal({"Point: You are about to Abort changers" & vbCr & "Press Yes to Abort Changes"}, Ui.Messages.ToArray())
    End Sub
    <Fact>
    Public Sub InputHelpersFillCheckAndCopy()
        Begin()
        Dim seen As New List(Of String)
        Dim today As String = Format(Now, "dd-MM-yyyy")
        OnDialog(Sub(f)
                     Dim c As custForm = CType(f, custForm)
                     Pick(c, "b"c) : Settle()
                     ' A left click on PhBox puts the phone number, trailing space included, on
                     ' the clipboard.
                     Raise(c.PhBox, "OnMouseClick", New MouseEventArgs(MouseButtons.Left, 1, 1, 1, 0))
                     seen.Add(Clipboard.GetText())
                     OnDialog(Sub(g)
                                  Dim d As custInputForm = CType(g, custInputForm)
                                  ' One swap moves the first address to the second set and blanks
                                  ' the first; the second swap puts it back.
                                  Ui.Click(d.swapBut)
                                  seen.Add(d.Addressbox1.Text & "/" & d.AddressBox2.Text & "/" & d.cityBox2.Text)
                                  Ui.Click(d.swapBut)
                                  ' Both date buttons fill in today's date as dd-MM-yyyy.
                                  Ui.Click(d.nowbut) : Ui.Click(d.todaybut)
                                  seen.Add(d.LastDatebox.Text & " " & d.acctbox.Text)
                                  d.citybox1.Text = "geelong" : d.Pcodebox1.Text = ""
                                  ' Leaving the city box capitalises it and fills the empty
                                  ' postcode; 3220 is the postcode saved with Geelong for Jones
                                  ' Plumbing.
                                  Raise(d.citybox1, "OnLeave", EventArgs.Empty)
                                  seen.Add(d.citybox1.Text & " " & Trim(d.Pcodebox1.Text))
                                  ' Linking to 4 shows Jones Plumbing's address; linking to 1 is
                                  ' refused as not a valid supplier; the box is then emptied.
                                  d.LinkBox.Text = "4" : Raise(d.LinkBox, "OnLeave", EventArgs.Empty)
                                  d.LinkBox.Text = "1" : Raise(d.LinkBox, "OnLeave", EventArgs.Empty) : d.LinkBox.Text = ""
                                  Ui.Click(d.ResizeNoteBut)
                                  ' The width is read between two clicks of the resize button, so
                                  ' the panel ends at its first size.
                                  seen.Add(d.Notepanel.Width.ToString())
                                  Ui.Click(d.ResizeNoteBut)
                                  Ui.Dialogs.Enqueue(AddressOf ChangeWord)
                                  d.notesbox.Text = "Prefers emial."
                                  Ui.Click(d.spellnoteBut)
                                  Raise(d.memoBox, "OnEnter", EventArgs.Empty)
                                  d.memoBox.Text = "Ring teh shop"
                                  ' The memo typed after OnEnter takes the spell checker's
                                  ' underline colour as its text colour while it holds "teh".
                                  seen.Add(d.notesbox.Text & " " & (d.memoBox.ForeColor = d.C1Spell1.UnderlineColor))
                                  ' A double click on the phone box only shows a message, since no
                                  ' dialing setups exist.
                                  Raise(d.phbox, "OnMouseDoubleClick", New MouseEventArgs(MouseButtons.Left, 2, 1, 1, 0))
                                  Ui.Answers.Enqueue(DialogResult.Yes)
                                  Ui.Click(d.texitbut)
                              End Sub)
                     Ui.Click(c.changebut)
                     Ui.Click(c.exitbut)
                 End Sub)
        Ui.Run(Sub()
                   Ui.Click(Till.Form.custBut)
                   Ui.Click(Till.Form.CustListBut)
               End Sub)
        Finish()
        Assert.Equal({"0353 111 222 ", "/12 High St/Ballarat", today & " " & today, "Geelong 3220", "741", "Prefers email. True"}, seen.ToArray())
        Assert.Equal({"NOW LINKED: THIS ACCOUNT IS LINKED TO :" & vbCr & "Jones Plumbing " & vbCr & vbCr & "4 Moor Rd" & vbCr & "Geelong 3220",
                      "SUPPLIER LINK: The Customer you have linked to is not a valid supplier",
                      "Point: No Phone Dialing Setups found" & vbCr & "Check Setups in Phone Book",
                      "Point: You are about to Abort changers" & vbCr & "Press Yes to Abort Changes"}, Ui.Messages.ToArray())
        ' The aborted edits leave Brown's city as Ballarat, despite the "geelong" typed above.
        Ui.Run(Sub() Assert.Equal("Ballarat", Trim(Record(3).city0)))
    End Sub

    ''' <summary>Answers the spelling dialog by changing the word to the English one.</summary>
    Private Shared Sub ChangeWord(ByVal dialog As Form)
        Dim box As TextBox = dialog.Controls.OfType(Of TextBox)().First()
        ' The first TextBox holds the flagged word: "emial" starts with e and becomes "email",
        ' "teh" becomes "the".
        box.Text = If(box.Text.StartsWith("e"), "email", "the")
        dialog.DialogResult = DialogResult.OK
    End Sub

    <Fact>
    Public Sub PrintsOneContactAndTheList()
        Begin()
        Dim out As String = "/var/spool/cups-pdf/out"
        ' Files already in the cups-pdf output folder are left out, so only this run's prints are
        ' counted.
        Dim before As New HashSet(Of String)(Directory.GetFiles(out))
        OnDialog(Sub(f)
                     Dim c As custForm = CType(f, custForm)
                     Pick(c, "b"c)
                     ' Yes prints only the focused contact, Brown; No prints the whole list; each
                     ' goes through utilform's Print button.
                     Ui.Answers.Enqueue(DialogResult.Yes)
                     Ui.Dialogs.Enqueue(Sub(u) Ui.Click(CType(u, utilform).Printbut))
                     Ui.Click(c.printBut)
                     Ui.Answers.Enqueue(DialogResult.No)
                     Ui.Dialogs.Enqueue(Sub(u) Ui.Click(CType(u, utilform).Printbut))
                     Ui.Click(c.printBut)
                     Ui.Click(c.exitbut)
                 End Sub)
        Ui.Run(Sub()
                   Ui.Click(Till.Form.custBut)
                   Ui.Click(Till.Form.CustListBut)
               End Sub)
        Finish()
        Dim made As String() = {}
        ' Polls up to 60 times, 500 ms apart (30 s), for both PDFs; ordering by write time keeps
        ' them in print order.
        For wait As Integer = 1 To 60
            made = Directory.GetFiles(out).Where(Function(p) Not before.Contains(p)).OrderBy(Function(p) File.GetLastWriteTime(p)).ToArray()
            If made.Length >= 2 Then Exit For
            Threading.Thread.Sleep(500)
        Next
        Assert.Equal(2, made.Length)
        Assert.Contains("BROWN", PdfText(made(0)))
        Assert.Contains("JONES PLUMBING", PdfText(made(1)))
        Assert.Contains("Total Listed = 5", PdfText(made(1)))
    End Sub

    Private Shared Function PdfText(ByVal pdf As String) As String
        ' pdftotext with "-" as output writes the text to standard output, which is read to the
        ' end before waiting for exit so a full pipe cannot block the process.
        Dim run As Process = Process.Start(New ProcessStartInfo("pdftotext", """" & pdf & """ -") With {.UseShellExecute = False, .RedirectStandardOutput = True})
        Dim text As String = run.StandardOutput.ReadToEnd()
        run.WaitForExit()
        Return text
    End Function
End Class
