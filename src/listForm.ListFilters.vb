' Runs the setup panel that filters which records the list form shows, and loads the matching
' records. The account buttons (AllActBut, OneActBut, cashbut) set custrecnum and a fresh toptext,
' then open newIvListPanel and disable the list. The payment, form-type and book check boxes keep
' each other consistent while the user picks filters. One of the three OK buttons then calls
' OkListSetupBut, which turns the panel into filter values, adds to toptext, and calls
' LOADInvListFile once per book prefix to fill IvAray0, counting in IvArayEndi. Timer1_Tick and
' showbut_Click read IvAray0 one slot past the focused list row, and hovering or focusing a
' control shows its Tag in helpbox.
Partial Public Class listForm
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Shared focus handler: each listed button and box, plus the two labels on mouse enter, puts
    ''' its own Tag text into helpbox; sender is a late-bound Object, so the tag lookup happens at
    ''' run time.
    ''' </summary>
    Private Sub exitbut_Enter(ByVal sender As Object,
                       ByVal e As System.EventArgs) Handles _
        taggedbut.Enter, texitbut.Enter, showbut.Enter,
        Tminbut.Enter, tmaxbut.Enter, printBut.Enter,
        nottagbut.Enter, helpBut.Enter, exitbut.Enter,
        PayBut.Enter, AllActBut.Enter, OneActBut.Enter,
        OkTopBut.Enter, ExitListSetupBut.Enter, Ok20But.Enter,
        OkAllBut.Enter, bookBox.Enter, findBox.Enter,
        cashbut.Enter, Label2.MouseEnter, loadInvProBut.MouseEnter


        helpbox.Text = sender.tag

    End Sub

    ''' <summary>
    ''' Same help display for the three total labels, on mouse enter.
    ''' </summary>
    Private Sub perLabel_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles PaidLabel.MouseEnter, NotPaidLabel.MouseEnter, totLabel.MouseEnter

        helpbox.Text = sender.tag

    End Sub


    ''' <summary>
    ''' Checking FormAllCk ticks and locks all seven form-type boxes; unchecking clears and unlocks
    ''' them. OkListSetupBut ignores the seven boxes while FormAllCk is checked, so the locked ticks
    ''' only show the user what is included.
    ''' </summary>
    Private Sub FormAllCk_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles FormAllCk.CheckedChanged
        If FormAllCk.CheckState = CheckState.Checked Then
            'mark all checks and unable to be changed
            IvCk.CheckState = CheckState.Checked
            LaybuyCk.CheckState = CheckState.Checked
            HireCk.CheckState = CheckState.Checked
            JobCk.CheckState = CheckState.Checked
            BorderCk.CheckState = CheckState.Checked
            QuoteCk.CheckState = CheckState.Checked
            EstCk.CheckState = CheckState.Checked
            IvCk.Enabled = False
            LaybuyCk.Enabled = False
            HireCk.Enabled = False
            JobCk.Enabled = False
            BorderCk.Enabled = False
            QuoteCk.Enabled = False
            EstCk.Enabled = False

        Else
            'uncheck all checks and allow to enable
            IvCk.CheckState = CheckState.Unchecked
            LaybuyCk.CheckState = CheckState.Unchecked
            HireCk.CheckState = CheckState.Unchecked
            JobCk.CheckState = CheckState.Unchecked
            BorderCk.CheckState = CheckState.Unchecked
            QuoteCk.CheckState = CheckState.Unchecked
            EstCk.CheckState = CheckState.Unchecked
            IvCk.Enabled = True
            LaybuyCk.Enabled = True
            HireCk.Enabled = True
            JobCk.Enabled = True
            BorderCk.Enabled = True
            QuoteCk.Enabled = True
            EstCk.Enabled = True

        End If
    End Sub

    ''' <summary>
    ''' A click can never leave PayAllCk unchecked, because it is forced back on here; only
    ''' NotPaidCk_Click and PaidCk_Click turn it off.
    ''' </summary>
    Private Sub PayAllCk_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PayAllCk.Click
        PayAllCk.CheckState = CheckState.Checked
        NotPaidCk.CheckState = CheckState.Checked
        PaidCk.CheckState = CheckState.Checked

    End Sub

    ''' <summary>
    ''' Whenever PayAllCk becomes checked, by click or by code, both payment boxes follow it.
    ''' </summary>
    Private Sub PayAllCk_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles PayAllCk.CheckedChanged

        If PayAllCk.CheckState = CheckState.Checked Then
            NotPaidCk.CheckState = CheckState.Checked
            PaidCk.CheckState = CheckState.Checked
        End If

    End Sub


    ''' <summary>
    ''' Not-paid excludes the other two payment choices. Clearing FormAllCk first runs
    ''' FormAllCk_CheckedChanged, which clears and unlocks all seven boxes; only then are IvCk,
    ''' LaybuyCk and HireCk ticked again, so JobCk, BorderCk, QuoteCk and EstCk end up cleared.
    ''' </summary>
    Private Sub NotPaidCk_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles NotPaidCk.Click
        PayAllCk.CheckState = CheckState.Unchecked
        NotPaidCk.CheckState = CheckState.Checked
        PaidCk.CheckState = CheckState.Unchecked

        If FormAllCk.Checked = True Then
            FormAllCk.Checked = False
            IvCk.CheckState = CheckState.Checked
            LaybuyCk.CheckState = CheckState.Checked
            HireCk.CheckState = CheckState.Checked

        End If

    End Sub

    ''' <summary>
    ''' Paid-only forces FormAllCk on, which through FormAllCk_CheckedChanged ticks and locks every
    ''' form-type box.
    ''' </summary>
    Private Sub PaidCk_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PaidCk.Click
        PayAllCk.CheckState = CheckState.Unchecked
        NotPaidCk.CheckState = CheckState.Unchecked
        PaidCk.CheckState = CheckState.Checked
        FormAllCk.Checked = True

    End Sub

    ''' <summary>
    ''' Clicking the panel unlocks the form-type boxes. If FormAllCk was checked, unchecking it also
    ''' clears them; the seven are enabled even when it was already unchecked.
    ''' </summary>
    Private Sub Panel1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel1.Click
        FormAllCk.CheckState = CheckState.Unchecked


        IvCk.Enabled = True
        LaybuyCk.Enabled = True
        HireCk.Enabled = True
        JobCk.Enabled = True
        BorderCk.Enabled = True
        QuoteCk.Enabled = True
        EstCk.Enabled = True

    End Sub

    ''' <summary>
    ''' salesCombo is only read by OkListSetupBut when SalesCk is off, so it is disabled while
    ''' SalesCk is on.
    ''' </summary>
    Private Sub SalesCk_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles SalesCk.CheckedChanged
        If SalesCk.Checked = True Then
            salesCombo.Enabled = False
        Else
            salesCombo.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Clicking the label turns off the all-sales choice and lets the user pick from salesCombo.
    ''' </summary>
    Private Sub salesTrigerlabel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles salesTrigerlabel.Click
        SalesCk.CheckState = CheckState.Unchecked
        salesCombo.Enabled = True

    End Sub

    ''' <summary>
    ''' Turns off the all-books choice and unlocks bookBox, which keeps whatever text was last put
    ''' into it.
    ''' </summary>
    Private Sub bookTrigerLabel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bookTrigerLabel.Click
        BookAllCk.CheckState = CheckState.Unchecked
        bookBox.Enabled = True

    End Sub

    ''' <summary>
    ''' Turns the setup panel into filter arguments and loads matching records book by book into
    ''' IvAray0 through LOADInvListFile, with IvArayEndi passed as the running count. bot1 and bot2
    ''' come from the three OK buttons as (0,0), (1,0) or (1,1) and are passed on unchanged.
    ''' </summary>
    Private Sub OkListSetupBut(ByVal bot1 As Integer, ByVal bot2 As Integer)
        Dim ivnum As Integer
        Dim IvLev As Integer
        Dim Fname As String
        Dim IVstring, BookType, Pre As String
        Dim pagecounter As Integer
        Dim FileI As IO.FileInfo

        'resets stuff
        LoadingLabel.Visible = True
        newIvListPanel.Visible = False
        Me.Refresh()
        Cursor = Cursors.WaitCursor
        ' Each run starts from an empty list: the count is set to zero and the array is rebuilt
        ' with slots 0 to 50000.
        IvArayEndi = 0
        ReDim IvAray0(50000)
        'collects selections from the setup dialog box
        If SalesCk.Checked = True Then
            IvLev = 0
        Else
            IvLev = salesCombo.SelectedIndex + 1
        End If
        ' ivnum is 0 for all, 1 for not paid and 2 for paid. If PayAllCk and both boxes are off,
        ' ivnum keeps its default of 0; if both boxes are on without PayAllCk, the paid test runs
        ' last and ivnum ends as 2. toptext is appended to, so it relies on an account button
        ' having just reset it.
        If PayAllCk.Checked = True Then
            ivnum = 0
        Else
            If NotPaidCk.Checked = True Then
                toptext = toptext & " Not Paid "
                ivnum = 1
            End If
            If PaidCk.Checked = True Then
                toptext = toptext & " Paid "
                ivnum = 2
            End If
        End If

        ' An empty IVstring means every form type; otherwise it is "x" plus one letter per ticked
        ' box in fixed order, e.g. IvCk and HireCk ticked gives "xNH", and none ticked gives just
        ' "x".
        If FormAllCk.Checked = True Then
            IVstring = ""
        Else
            IVstring = "x"
            If IvCk.CheckState = CheckState.Checked Then IVstring = IVstring & "N"

            If LaybuyCk.CheckState = CheckState.Checked Then IVstring = IVstring & "L"

            If HireCk.CheckState = CheckState.Checked Then IVstring = IVstring & "H"

            If JobCk.CheckState = CheckState.Checked Then IVstring = IVstring & "J"

            If BorderCk.CheckState = CheckState.Checked Then IVstring = IVstring & "B"

            If QuoteCk.CheckState = CheckState.Checked Then IVstring = IVstring & "Q"

            If EstCk.CheckState = CheckState.Checked Then IVstring = IVstring & "E"
        End If
        ' The search text is upper-cased and trimmed before being passed on, and an empty search
        ' adds nothing to the header.
        FindText = UCase(Trim(findBox.Text))
        If FindText <> "" Then
            toptext = toptext & "With " & BCaseF(FindText)
        End If
        totalPanel.Enabled = True
        toppanel.Enabled = True
        Listall.Enabled = True

        'resets variable to 0
        listtot = 0
        listpaid = 0
        listNPaid = 0
        sublisttot = 0
        sublistpaid = 0
        sublistNPaid = 0

        'strips extra spaces out of field
        BookType = UCase(Trim(bookBox.Text))
        ' and then loops though the fields books selected to look in
        For pagecounter = 1 To Len(BookType)
            Pre = Mid(BookType, pagecounter, 1)
            'finds the filename
            Fname = NetPath & Pre & "invtop.iv4"
            FileI = New IO.FileInfo(Fname)
            If FileI.Exists Then
                FileI = Nothing
                'loads the invoice data from the file Passed from, Pre, Fname
                If IvArayEndi > 49997 Then
                    MsgBox("More then 50,000 invoices were found try redusing the number of books to search in!",
                     MsgBoxStyle.Exclamation,
                     "List Full")
                End If
                LOADInvListFile(Pre, IvArayEndi,
                                FindText, IvLev, ivnum, IVstring,
                                custrecnum,
                                bot1, bot2, 0, 1)
                If IvArayEndi > 49997 Then
                    MsgBox("More then 50,000 invoices were found try redusing the number of books to search in!",
                    MsgBoxStyle.Exclamation,
                    "List Full")
                End If
            Else
                FileI = Nothing
            End If
        Next pagecounter

        ' The header and count are set, and resetlistall is called, only after every book has been
        ' loaded and IvArayEndi is final.
        toplabel.Text = toptext

        countLabel.Text = IvArayEndi.ToString

        resetlistall()
        listPanel.Enabled = True
        LoadingLabel.Visible = False
        Cursor = Cursors.Default
        Listall.Select()


    End Sub


    ''' <summary>
    ''' Loads with bot1 = 0 and bot2 = 0.
    ''' </summary>
    Private Sub OkTopBut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OkTopBut.Click
        OkListSetupBut(0, 0)
    End Sub

    ''' <summary>
    ''' Loads with bot1 = 1 and bot2 = 0.
    ''' </summary>
    Private Sub Ok20But_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Ok20But.Click
        OkListSetupBut(1, 0)
    End Sub

    ''' <summary>
    ''' Loads with bot1 = 1 and bot2 = 1.
    ''' </summary>
    Private Sub OkAllBut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OkAllBut.Click
        OkListSetupBut(1, 1)
    End Sub

    ''' <summary>
    ''' Cancels the setup panel without loading anything and re-enables the list controls that the
    ''' account buttons disabled.
    ''' </summary>
    Private Sub ExitListSetupBut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ExitListSetupBut.Click
        LoadingLabel.Visible = False
        newIvListPanel.Visible = False
        listPanel.Enabled = True
        totalPanel.Enabled = True
        toppanel.Enabled = True
        Listall.Enabled = True
    End Sub


    ''' <summary>
    ''' custrecnum 0 selects all accounts for the next load, and toptext is started afresh here so
    ''' that OkListSetupBut can append the filter words to it.
    ''' </summary>
    Private Sub AllActBut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles AllActBut.Click

        custrecnum = 0
        FindTopLabel.Text = "List Invoices For All Accounts"
        toptext = "Invoices For All Accounts"

        newIvListPanel.Visible = True
        listPanel.Enabled = False
        toppanel.Enabled = False


        findBox.SelectAll()
        findBox.Select()
    End Sub

    Private Sub OneActBut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OneActBut.Click
        ' Any account picked in custForm comes back in custrecnum. If it is still 0 the setup
        ' panel stays closed; otherwise it is used as the index into custaray0 for the account
        ' name.
        custlisttype = 3 'tells form search to refurn a rewcord number
        custForm.ShowDialog()
        If custrecnum = 0 Then Exit Sub

        FindTopLabel.Text = "List Invoices For " & Trim(custaray0(custrecnum).name0)
        toptext = "Invoices For " & Trim(custaray0(custrecnum).name0)

        newIvListPanel.Visible = True
        listPanel.Enabled = False
        toppanel.Enabled = False


        findBox.SelectAll()
        findBox.Select()
    End Sub

    Private Sub cashbut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cashbut.Click

        ' custrecnum 1 is the value these buttons use for cash accounts.
        custrecnum = 1
        FindTopLabel.Text = "List Invoices For Cash Accounts"
        toptext = "Invoices For Cash Accounts"
        newIvListPanel.Visible = True
        listPanel.Enabled = False
        toppanel.Enabled = False
        findBox.SelectAll()
        findBox.Select()

    End Sub


    ''' <summary>
    ''' The three book boxes act like radio buttons: each click checks itself and clears the other
    ''' two. The current choice uses posCompSetup0.ivprefix0 as the only book and locks bookBox.
    ''' </summary>
    Private Sub CurrentBkCk_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CurrentBkCk.Click
        BookAllCk.Checked = False
        CurrentBkCk.Checked = True
        EnteredBkCk.Checked = False
        bookBox.Text = posCompSetup0.ivprefix0
        bookBox.Enabled = False

    End Sub

    Private Sub BookAllCk_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BookAllCk.Click
        BookAllCk.Checked = True
        CurrentBkCk.Checked = False
        EnteredBkCk.Checked = False
        ' Twenty-six letters plus "0", so 27 book prefixes are tried by OkListSetupBut.
        bookBox.Text = "ABCDEFGHIJKLMNOPQRSTUVWXYZ0"
        bookBox.Enabled = False

    End Sub

    Private Sub EnteredBkCk_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles EnteredBkCk.Click
        ' ivprelist0 falls back first to the current prefix and then to "A" when it is blank or
        ' starts with a zero character. OrElse matters here, because Asc would throw on an empty
        ' string and the Trim test short-circuits before it.
        If Trim(ivCompSetup0.ivprelist0) = "" OrElse Asc(ivCompSetup0.ivprelist0) = 0 Then ivCompSetup0.ivprelist0 = posCompSetup0.ivprefix0
        If Trim(ivCompSetup0.ivprelist0) = "" OrElse Asc(ivCompSetup0.ivprelist0) = 0 Then ivCompSetup0.ivprelist0 = "A"
        bookBox.Text = ivCompSetup0.ivprelist0

        BookAllCk.Checked = False
        CurrentBkCk.Checked = False
        EnteredBkCk.Checked = True

        bookBox.Enabled = True

    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' The timer is switched off on its first tick, so each KeyUp in Listall gives a single
        ' delayed update of the phone boxes.
        Timer1.Enabled = False

        If IvArayEndi > 0 Then
            ' List row i matches IvAray0(i + 1), so the array is used from slot 1.
            listallindex = Listall.FocusedItem.Index
            Mobbox.Text = Trim(IvAray0(listallindex + 1).MOB0)
            PHBox.Text = Trim(IvAray0(listallindex + 1).ph0)

        Else
            ' With an empty list the contact boxes and the three total labels are cleared.
            Mobbox.Text = ""
            PHBox.Text = ""
            NotPaidLabel.Text = ""
            PaidLabel.Text = ""
            totLabel.Text = ""
        End If


    End Sub

    Private Sub Listall_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Listall.KeyUp
        ' Restarting the timer on each KeyUp runs the phone update once after key movement.
        Timer1.Enabled = True

    End Sub

    ''' <summary>
    ''' Four checks in order: empty list, no selection, more than one selected row, focused row not
    ''' selected; each shows a message and leaves without opening anything.
    ''' </summary>
    Private Sub showbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles showbut.Click


        'invoice selecting tests current form
        Listall.Select()
        'is anything selected and set up listnum as index
        If Listall.Items.Count = 0 Then
            MsgBox("No Items In List ",
            MsgBoxStyle.Critical,
            "Invoice list ")
            Exit Sub
        End If
        If Listall.SelectedIndices.Count = 0 Then
            MsgBox("A Reccord Was Not Selected",
            MsgBoxStyle.Critical,
            "Invoice list ")
            Exit Sub
        End If
        If Listall.SelectedIndices.Count > 1 Then
            MsgBox("More then one Invoice was Highlighted please reselect!",
            MsgBoxStyle.Critical,
            "Invoice list ")
            Exit Sub
        End If
        If Listall.FocusedItem.Selected = False Then
            MsgBox("The Invoice clicked was not Highlighted with focus." & vbCr &
            "Please Click and Highlight the Invoice Even if it looks ok.",
            MsgBoxStyle.Critical,
            "Invoice list ")
            Exit Sub
        End If

        ' Same row-to-slot mapping as Timer1_Tick; the record number and book prefix stored in
        ' that slot are passed to loadInvoice.
        listallindex = Listall.FocusedItem.Index
        listallnum = listallindex + 1
        InvNumber = CInt(Val(IvAray0(listallnum).recordnum0))
        Pre = IvAray0(listallnum).IPre0

        loadInvoice(Pre, InvNumber)
        ' Val turns the layout setting into a number, so an unreadable setting gives 0.
        doctype = CInt(Val(posCompSetup0.InvLayout0))
        viewtype = doctype

        ' Page and total counters are reset before viewform opens.
        J = 0
        I = 0
        pageNum = 1
        temptot = 0
        tot = 0
        subtot = 0
        Gtot = 0

        ' Only layouts 0 to 3 use printToT. It starts at 6, the value MsgBox returns for Yes, so
        ' prices show unless AskAmounts0 is "1" and the user answers No.
        If doctype < 4 And doctype > -1 Then
            printToT = 6
            If posCompSetup0.AskAmounts0 = "1" Then
                printToT = MsgBox("Do you wish to show item Prices on Invoice?" & vbCr & vbCr & "Note this message can be turned off in setup", vbQuestion + vbYesNo, "Print Invoice")
            End If
        End If

        viewform.ShowDialog()
        Me.BringToFront()
    End Sub

    ''' <summary>
    ''' KeyData includes modifier keys, so only a plain Enter or Down moves to the next control in
    ''' tab order and a plain Up moves to the previous one. SuppressKeyPress stops the key from
    ''' reaching the box.
    ''' </summary>
    Private Sub bookBox_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles bookBox.KeyDown, findBox.KeyDown
        If e.KeyData = Keys.Enter Or e.KeyData = Keys.Down Then
            'enter for down arrow for next down
            'selects next control is FindNext is true then its searches the next control has not been tabbed into
            Me.SelectNextControl(sender, True, True, True, True)
            e.SuppressKeyPress = True
            'ends the windows noised also
        End If
        If e.KeyData = Keys.Up Then
            'selects next control is true then its searches the next control has not been tabbed into
            Me.SelectNextControl(sender, False, True, True, True)
            e.SuppressKeyPress = True
            'ends the windows noised also
        End If
    End Sub

    Private Sub findBox_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles findBox.Leave
        ' Only search text longer than one character after trimming is added to the box's
        ' autocomplete list, and it is added as typed, untrimmed.
        If Len(Trim(findBox.Text)) > 1 Then findBox.AutoCompleteCustomSource.Add(findBox.Text)
    End Sub


    ''' <summary>
    ''' Hover help for the filter check boxes and salesCombo, using each control's Tag as in
    ''' exitbut_Enter.
    ''' </summary>
    Private Sub PayAllCk_MouseEnter(ByVal sender As Object,
                                    ByVal e As System.EventArgs) Handles FormAllCk.MouseEnter,
                                    PayAllCk.MouseEnter, LaybuyCk.MouseEnter, IvCk.MouseEnter,
                                    SalesCk.MouseEnter, BookAllCk.MouseEnter, CurrentBkCk.MouseEnter,
                                    EnteredBkCk.MouseEnter, salesCombo.MouseEnter,
                                    HireCk.MouseEnter, JobCk.MouseEnter, BorderCk.MouseEnter,
                                    QuoteCk.MouseEnter, EstCk.MouseEnter, PaidCk.MouseEnter,
                                    NotPaidCk.MouseEnter

        helpbox.Text = sender.tag

    End Sub

End Class
