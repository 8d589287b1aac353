' Drives the customer list window of the point-of-sale screen. On load it copies search-field
' flags from the setup record into checkboxes, and each time the window is shown it reloads the
' customer file and setup. It then sorts the working array and hands it to a virtual ListView that
' builds rows on demand. The list, edit, add and print handlers share module-level state such as
' custtemparay0, custtempendi, custlistnum, custrecnum and csort, so each handler sets the list
' position and record number before calling the others. Add and Change open custInputForm modally
' and then rerun the visibility handler to refresh the list. Printing goes through a utility
' dialog and PrintDocument1, with doctype choosing between a single contact and the list.
Imports System.IO
Partial Public Class custForm
    Inherits System.Windows.Forms.Form

    ' Data file opening and data display

    Private Sub custForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.BringToFront()

        Me.Text = CurDir() + "\ POS - " + bizName

        ' Each search flag in the setup record checks its box only when it is exactly "1"; any
        ' other value, blank included, leaves the box unchecked.
        If posCompSetup0.findFirstName0 = "1" Then
            Me.FirstCk.Checked = True
        Else
            Me.FirstCk.Checked = False
        End If

        If posCompSetup0.findName0 = "1" Then
            Me.NameCk.Checked = True
        Else
            Me.NameCk.Checked = False
        End If

        If posCompSetup0.findAddress0 = "1" Then
            Me.AddCk.Checked = True
        Else
            Me.AddCk.Checked = False
        End If

        If posCompSetup0.findCity0 = "1" Then
            Me.cityCk.Checked = True
        Else
            Me.cityCk.Checked = False
        End If

        If posCompSetup0.findPostCode0 = "1" Then
            Me.PostCk.Checked = True
        Else
            Me.PostCk.Checked = False
        End If

        If posCompSetup0.findPhone0 = "1" Then
            Me.PhCk.Checked = True
        Else
            Me.PhCk.Checked = False
        End If

        If posCompSetup0.findContact0 = "1" Then
            Me.ContactCk.Checked = True
        Else
            Me.ContactCk.Checked = False
        End If

        If posCompSetup0.findSpare0 = "1" Then
            Me.SpareCk.Checked = True
        Else
            Me.SpareCk.Checked = False
        End If

        If posCompSetup0.findCode0 = "1" Then
            Me.CodeCk.Checked = True
        Else
            Me.CodeCk.Checked = False
        End If

        If posCompSetup0.findmob0 = "1" Then
            Me.MobCk.Checked = True
        Else
            Me.MobCk.Checked = False
        End If

        If posCompSetup0.findemail0 = "1" Then
            Me.EmailCk.Checked = True
        Else
            Me.EmailCk.Checked = False
        End If


        notePanel.Top = 243
        notePanel.Left = 363

        findPanel.Top = 117
        findPanel.Left = 276

        ' Due and overDue are sized to indexes 0 and 1 here; the Change button zeroes index 0
        ' before totalling.
        ReDim Due(1) : ReDim overDue(1)

    End Sub

    Public Sub custForm_VisibleChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged


        ' This handler also fires when the form is hidden, so the work runs only when it becomes
        ' visible; Add, Change and Exit also call it directly to refresh.
        If Me.Visible = False Then
            Exit Sub
        End If

        loadone("ANamedata.bw1", H, 0, 0, custln)

        ' After Add or Change sets custendi to 0, this comparison is true whenever H is above
        ' zero, which forces a full reload of the customer array.
        If H > custendi Then Loadcust("ANamedata.bw1", custendi, custln)

        loadone("AllSetup.fil", 0, 1, 6, 1024)

        ' A blank code or spare caption is given a default and written straight back to the setup
        ' file, so later opens find it already set.
        If Trim(AllSetup0.InvCodeName0) = "" Then
            AllSetup0.InvCodeName0 = "     Code Field"
            saveone("AllSetup.fil", 0, 1, 6, 1024)
        End If

        If Trim(AllSetup0.InvSpareName0) = "" Then
            AllSetup0.InvSpareName0 = "    Spare field"
            saveone("AllSetup.fil", 0, 1, 6, 1024)
        End If

        CodeLabel.Text = Trim(AllSetup0.InvCodeName0)

        spareLabel.Text = Trim(AllSetup0.InvSpareName0)

        ' The list stays disabled while finddatasub and resetlistall rebuild it, and is enabled
        ' again afterwards.
        listPanel.Visible = True : listPanel.Enabled = False
        totalPanel.Visible = True
        listPanel.Visible = True
        CountLabel.Text = Str(custtempendi)
        finddatasub()
        resetlistall()

        listPanel.Enabled = True
        custlist.Focus()
        Timer1.Enabled = True

        ' The flag is cleared before calling Add because Add calls this handler again; left set,
        ' it would reopen the Add dialog each time.
        If custeditTag = 1 Then
            custeditTag = 0
            addbut_Click(Nothing, Nothing)
        End If

    End Sub

    ''' <summary>
    ''' Sorts the working array on column csort and repositions the list so the row holding
    ''' custrecnum is focused and selected; if that number is not in the array, the earlier position
    ''' is kept.
    ''' </summary>
    Public Sub resetlistall()
        On Error Resume Next

        ' Example: with 40 rows, a stored position of 0 or 57 becomes 1.
        If custlistnum = 0 Or custlistnum > custtempendi Then custlistnum = 1

        custlist.BeginUpdate()

        ' The array is 1-based, and sorting is skipped for zero or one rows.
        If custtempendi > 1 Then ArraySort(custtemparay0, csort, 1, custtempendi)

        For I = 1 To custtempendi
            If custrecnum = Val(custtemparay0(I).custnum0) Then custlistnum = I : Exit For
        Next

        ' Setting VirtualListSize makes the ListView ask RetrieveVirtualItem for each visible row,
        ' so the array must already be sorted at this point.
        custlist.VirtualListSize = custtempendi

        ' The ListView is 0-based, so position 5 becomes index 4. With no rows, the item lookups
        ' below raise errors that On Error Resume Next passes over.
        custlistindex = custlistnum - 1

        ' MultiSelect is switched off while the selection is set so that only this one row ends up
        ' selected, then switched back on for the user.
        custlist.MultiSelect = False
        custlist.Items.Item(custlistindex).Focused = True
        custlist.Items.Item(custlistindex).Selected = True
        custlist.EnsureVisible(custlistindex)
        custlist.MultiSelect = True

        custlist.EndUpdate()
        CountLabel.Text = Str(custtempendi)
        custlist.Focus()
    End Sub

    ''' <summary>
    ''' Builds a row on demand from custtemparay0; e.ItemIndex is 0-based and the array is 1-based,
    ''' hence the +1 throughout.
    ''' </summary>
    Private Sub custlist_RetrieveVirtualItem(ByVal sender As Object, ByVal e As System.Windows.Forms.RetrieveVirtualItemEventArgs) Handles custlist.RetrieveVirtualItem
        e.Item = New ListViewItem((Format(Val(custtemparay0(e.ItemIndex + 1).custnum0), "0")))

        ' Accounts whose type is 0 show in dark red, and all others in dark green.
        If Val(custtemparay0(e.ItemIndex + 1).ActType0) = 0 Then
            e.Item.ForeColor = RGB(96, 0, 0)
        Else
            e.Item.ForeColor = RGB(0, 96, 0)
        End If

        ' Even rows are white and odd rows are tinted: cream normally, pink while a find filter is
        ' active. So row 1 (index 0) is tinted and row 2 is white.
        If (e.ItemIndex + 1) Mod 2 = 0 Then
            e.Item.BackColor = Color.FromArgb(255, 255, 255)

        Else
            If CUSTfindList = 0 Then

                e.Item.BackColor = Color.FromArgb(250, 245, 220)
            Else
                e.Item.BackColor = Color.FromArgb(255, 225, 225)

            End If


        End If

        ' A link value above 1 marks the name with a leading "#"; other names get two spaces so
        ' they line up.
        If Val(custtemparay0(e.ItemIndex + 1).LINK0) > 1 Then
            e.Item.SubItems.Add("# " & Trim(custtemparay0(e.ItemIndex + 1).name0) & "  " & Trim(custtemparay0(e.ItemIndex + 1).first0))
        Else

            e.Item.SubItems.Add("  " & Trim(custtemparay0(e.ItemIndex + 1).name0) & "  " & Trim(custtemparay0(e.ItemIndex + 1).first0))

        End If

        e.Item.SubItems.Add(Trim(custtemparay0(e.ItemIndex + 1).contact0))

        e.Item.SubItems.Add(Trim(custtemparay0(e.ItemIndex + 1).add0) + " " + Trim(custtemparay0(e.ItemIndex + 1).city0) + " " + Trim(custtemparay0(e.ItemIndex + 1).post0))

        ' The second address column joins the D-prefixed address, city and postcode fields.
        e.Item.SubItems.Add(Trim(custtemparay0(e.ItemIndex + 1).Dadd0) + " " + Trim(custtemparay0(e.ItemIndex + 1).Dcity0) + " " + Trim(custtemparay0(e.ItemIndex + 1).Dpost0))

        e.Item.SubItems.Add(Trim(custtemparay0(e.ItemIndex + 1).email0))

        e.Item.SubItems.Add(Format(Val(custtemparay0(e.ItemIndex + 1).pointBAL0), "0"))

        e.Item.SubItems.Add(Trim(custtemparay0(e.ItemIndex + 1).rate0))

        e.Item.SubItems.Add(Trim(custtemparay0(e.ItemIndex + 1).term0) & Trim(custtemparay0(e.ItemIndex + 1).md0))

        ' The last column shows the 1-based row position.
        e.Item.SubItems.Add(Str(e.ItemIndex + 1))

    End Sub

    ''' <summary>
    ''' Moves the sort marker to the clicked column and re-sorts, keeping the focused customer
    ''' selected.
    ''' </summary>
    Private Sub custlist_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles custlist.ColumnClick

        If custlist.Items.Count = 0 Then Exit Sub

        ' Mid from position 2 strips the leading "*" from the current sort column before the
        ' marker goes to the new one, e.g. "*Name" becomes "Name".
        custlist.Columns.Item(csort).Text = Mid(custlist.Columns.Item(csort).Text, 2, Len(custlist.Columns.Item(csort).Text) - 1)


        csort = e.Column
        custlist.Columns.Item(csort).Text = "*" & (custlist.Columns.Item(csort).Text)


        custlistindex = custlist.FocusedItem.Index

        If custlist.Items.Count < 1 Then
            Beep()
            Exit Sub
        End If

        custlistindex = custlist.FocusedItem.Index
        custlistnum = custlistindex + 1
        ' The focused row's customer number is stored so resetlistall can find that row again
        ' after sorting; 0 is replaced by 1.
        custrecnum = Val(custtemparay0(custlistnum).custnum0)

        If custrecnum = 0 Then custrecnum = 1
        resetlistall()

    End Sub

    ' buttons 

    Private Sub texitbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles texitbut.Click

        exitbut_Click(0, e)
    End Sub

    Private Sub tmaxbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmaxbut.Click
        ' Toggles between maximized and normal. A window that is both under 700 high and under
        ' 1000 wide is first enlarged to 718 by 1020 instead: 600x900 grows, while 800x900
        ' maximizes.
        If Me.WindowState = FormWindowState.Maximized Then
            Me.WindowState = FormWindowState.Normal
        Else
            If Me.Height < 700 And Me.Width < 1000 Then
                Me.Height = 718 : Me.Width = 1020
            Else
                Me.WindowState = FormWindowState.Maximized
            End If
            Me.custlist.Focus()
        End If
    End Sub

    Private Sub exitbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles exitbut.Click
        ' While a find result is shown, Exit clears the filter and refreshes the full list; only a
        ' second Exit hides the form and clears custrecnum.
        If CUSTfindList > 0 Then
            CUSTfindList = 0
            subfind = 0 : custForm_VisibleChanged(0, e)
        Else
            custrecnum = 0

            Me.Hide()
        End If
    End Sub

    Private Sub addbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles addbut.Click

        ' CUSTNEW is 1 for a new record. H is reset to 0 before Savenewcust, and if it is still 0
        ' afterwards the file is reported full.
        CUSTNEW = 1
        H = 0
        Savenewcust("ANamedata.bw1", H, custrecnum, custln)
        If H = 0 Then
            MsgBox("file full 20000 records", 0)
            Timer1.Enabled = True
            Exit Sub
        End If

        ' The new record starts with account type 0, which the list shows in dark red, and is
        ' appended to the in-memory array before editing.
        custrec0.ActType0 = "0"

        custendi = custendi + 1
        custaray0(custendi) = custrec0
        ' Timer1 is stopped during the modal edit and restarted afterwards.
        Timer1.Enabled = False
        custInputForm.ShowDialog()

        Me.Enabled = True
        On Error Resume Next

        ' Resetting custendi makes the visibility handler reload the whole customer file.
        custendi = 0
        custForm_VisibleChanged(0, Nothing)

        Timer1.Enabled = True
        Me.custlist.Focus()
        Me.BringToFront()

    End Sub

    ''' <summary>
    ''' Opens the focused customer for editing, but only after checking that exactly one highlighted
    ''' row is chosen.
    ''' </summary>
    Private Sub changebut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles changebut.Click
        custlist.Select()

        If custlist.Items.Count < 1 Then
            Beep()
            Exit Sub
        End If

        custlistindex = custlist.FocusedItem.Index

        If custlist.FocusedItem.Selected = False Then
            MsgBox("The Last Customer Clicked was not Highlighted with Focus." & Chr(13) & _
                "Please Click and Highlight the Last Customer Even if it looks ok.", MsgBoxStyle.Critical, "Invoice list ")
            Exit Sub
        End If

        If custlist.SelectedIndices.Count > 1 Then
            MsgBox("More than one Customer was selected", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        custlistnum = custlistindex + 1
        custrecnum = Val(custtemparay0(custlistnum).custnum0)

        ' Record numbers below 2 are rejected with a beep.
        If custrecnum < 2 Then
            Beep()
            Exit Sub
        End If

        loadone("ANamedata.bw1", 0, custrecnum, 10, custln)

        ' A lock tag of "1" marks the record as in use; Cancel (MsgBox result 2) stops here, and
        ' OK proceeds.
        If custrec0.locktag0 = "1" Then

            I = MsgBox("THIS RECORD IS TAGGED AS IN USE BY ANOTHER USER PLEASE CHECK" & Chr(13) & "THAT NO OTHER USER HAS THIS RECORD OPEN " & _
                Chr(13) & "Press OK if safe to change only.", MsgBoxStyle.Information + MsgBoxStyle.OkCancel)
            If I = 2 Then Exit Sub
        End If

        ' The record is tagged and saved before editing, so a second open of it meets the warning
        ' above.
        custrec0.locktag0 = "1"
        saveone("ANamedata.bw1", 0, custrecnum, 10, custln)

        loadone("ANameMemo.bw1", 0, custrecnum, 11, 256)

        loadone("ANameNote.bw1", 0, custrecnum, 12, 2000)

        ' The invoice prefix list falls back to the POS prefix, and then to "A", when it is blank
        ' or starts with a zero character.
        If Trim(ivCompSetup0.ivprelist0) = "" Or Asc(ivCompSetup0.ivprelist0) = 0 Then
            ivCompSetup0.ivprelist0 = posCompSetup0.ivprefix0
        End If

        If Trim(ivCompSetup0.ivprelist0) = "" Or Asc(ivCompSetup0.ivprelist0) = 0 Then
            ivCompSetup0.ivprelist0 = "A"
        End If
        Me.Cursor = Cursors.WaitCursor
        ' Index 0 of Due and overDue is zeroed once, before the loop over prefixes.
        overDue(0) = 0 : Due(0) = 0
        Me.Cursor = Cursors.WaitCursor
        ' Each character of the prefix list names an invoice header file. For example, "AB" checks
        ' NetPath & "Ainvtop.iv4" and "Binvtop.iv4", and loads due totals only from files that
        ' exist.
        For I = 1 To Len(Trim(ivCompSetup0.ivprelist0))
            Dim invFil As New FileInfo(NetPath & Mid(Trim(ivCompSetup0.ivprelist0), I, 1) + "invtop.iv4")
            If invFil.Exists Then
                invFil = Nothing
                LOADInvDueTotals(Mid(Trim(ivCompSetup0.ivprelist0), I, 1) & "invtop.iv4", 0, IvTopLn)
            Else
                invFil = Nothing
            End If

        Next

        Me.Cursor = Cursors.Default
        CUSTNEW = 0
        custInputForm.ShowDialog()
        ' As after Add: the list is enabled again and refilled so it shows the change
        ' (custInputForm cleared custendi).
        Me.Enabled = True
        custForm_VisibleChanged(0, Nothing)
        Me.BringToFront()
    End Sub

    ''' <summary>
    ''' Deleting is not offered here; the button only explains where it can be done.
    ''' </summary>
    Private Sub deletebut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles deletebut.Click

        custlist.Focus()
        MsgBox("You can not Delete from the Point of Sale" & Chr(13) & "as you must check that this Contact" & Chr(13) & _
               "has no Invoices or Bills out standing." & Chr(13) & Chr(13) & "Deleting can be done from Invoicing or Creditors", MsgBoxStyle.Question, " DELETE CONTACT ")

    End Sub

    ''' <summary>
    ''' Yes prints the selected contact (doctype 1) after loading its data, memo and note records;
    ''' No prints the list (doctype 2) through printlistbut.
    ''' </summary>
    Private Sub printBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles printBut.Click
        custlist.Focus()
        If custlist.Items.Count < 1 Then
            Beep()
            Exit Sub
        End If
        custlistindex = custlist.FocusedItem.Index

        If custlist.FocusedItem.Selected = False Then
            MsgBox("The Last Contact Clicked was not Highlighted with Focus." & Chr(13) & _
                "Please Click and Highlight the Last Customer Even if it looks ok.", MsgBoxStyle.Critical, "Invoice list ")
            Exit Sub
        End If

        If MsgBox("Press YES to print Selected Contact" & Chr(13) & "Press NO to print List items.", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "PRINTOUT TYPE") = vbNo Then
            Call printlistbut() : Exit Sub
        End If

        If custlist.SelectedIndices.Count > 1 Then
            MsgBox("More than one Contact was selected", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        custlistnum = custlistindex + 1
        custrecnum = Val(custtemparay0(custlistnum).custnum0)

        If custrecnum < 2 Then
            Beep()
            Exit Sub
        End If

        loadone("ANamedata.bw1", 0, custrecnum, 10, custln)

        loadone("ANameMemo.bw1", 0, custrecnum, 11, 256)

        loadone("ANameNote.bw1", 0, custrecnum, 12, 2000)
        doctype = 1
        printtype()
        Me.BringToFront() : Me.Activate()

    End Sub

    ''' <summary>
    ''' CNT is left at vbYes only when several rows are selected and the user chooses the selection;
    ''' otherwise it is 0 for the whole list.
    ''' </summary>
    Private Sub printlistbut()
        CNT = 0
        If custlist.SelectedIndices.Count > 1 Then
            CNT = MsgBox("Press YES to print Selected Items Only" & Chr(13) & "Press NO to print All items.", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "More than one Item was selected")
            If CNT <> vbYes Then CNT = 0
        End If

        doctype = 2
        printtype()
        Me.Activate()
    End Sub

    Private Sub exitbut_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles exitbut.MouseEnter, texitbut.MouseEnter, tmaxbut.MouseEnter, Tminbut.MouseEnter, helpBut.MouseEnter, Selectbut.MouseEnter, changebut.MouseEnter, deletebut.MouseEnter, addbut.MouseEnter, findBut.MouseEnter, upbut.MouseEnter, printBut.MouseEnter, findLabel.MouseEnter, CountLabel.MouseEnter, DnBut.MouseEnter, findTextBox.MouseEnter, findLetBox.MouseEnter, findOkBut.MouseEnter, FindExitBut.MouseEnter, findsavebut.MouseEnter, SubFindBut.MouseEnter, helpbox.MouseEnter, exitbut.Enter, texitbut.Enter, tmaxbut.Enter, Tminbut.Enter, helpBut.Enter, Selectbut.Enter, changebut.Enter, deletebut.Enter, addbut.Enter, findBut.Enter, upbut.Enter, printBut.Enter, findLabel.Enter, CountLabel.Enter, DnBut.Enter, findsavebut.Enter, SubFindBut.Enter, findOkBut.Enter, FindExitBut.Enter, KeyBdBut.MouseEnter

        ' Shows each control's Tag text in the help box, on both mouse-over and keyboard focus.
        helpbox.Text = sender.tag

    End Sub

    ''' <summary>
    ''' Shows the print dialog repeatedly. After it closes, K of 0 ends, 1 prints the document once,
    ''' and 2 opens printer setup and shows the dialog again.
    ''' </summary>
    Sub printtype()

        Do
            K = 0 : P = 0
            ' The extra print button is shown only for doctype values below 5.
            If doctype < 5 Then utilform.condPrintbut.Visible = True
            utilform.PrintPanel.Visible = True : utilform.Top = Me.Top + 250 : utilform.Left = Me.Left + 300
            utilform.Width = 239
            utilform.ShowDialog() : Me.BringToFront()

            If K = 0 Then Exit Sub

            If K = 1 Then
                Me.Cursor = Cursors.WaitCursor
                ' Page and total counters are reset before each print run.
                J = 0 : I = 0 : pageNum = 1 : temptot = 0 : tot = 0 : subtot = 0 : Gtot = 0

                ' The left and top alignment offsets from setup are scaled by the same factor
                ' before printing.
                Printing.alinex = Val(posCompSetup0.LEFTaline0) * 3.935
                Printing.aliney = Val(posCompSetup0.TOPaline0) * 3.935

                PrintDocument1.Print()

            End If

            If K <> 2 Then Exit Do
            Me.Cursor = Cursors.WaitCursor
            pag = Printing.PrinterSetup(PrintDocument1, True, False, System.Drawing.Printing.PaperKind.A4, 1)
            Me.Cursor = Cursors.Default
        Loop
        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Each page is drawn by Printcust or printlist according to doctype. The job continues while
    ''' pageNum is non-zero, so it ends only after a page routine leaves pageNum at 0.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        If doctype = 1 Then Call Printcust(e)
        If doctype = 2 Then Call printlist(e)
        If pageNum = 0 Then
            e.HasMorePages = False
        Else
            e.HasMorePages = True
        End If
        Me.Focus()
    End Sub

End Class
