' Shows the invoice records held in the shared array IvAray0 in a virtual ListView, sorting them,
' colouring each row by status and showing money totals for the whole list or for the selected
' rows. Load picks the book prefix and list mode from the setup records. Each time the form is
' shown it refills the salesperson combo, reapplies the book mode, and then either loads unpaid
' invoices through npaidBut_Click or empties the list. resetlistall sorts IvAray0 on the column
' held in sort, reselects the record matching InvNumber and Pre, and sets the virtual size.
' RetrieveVirtualItem then builds each row on demand from the 1-based array.
Partial Public Class listForm
    Inherits System.Windows.Forms.Form

    Private Sub listForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = CurDir() & "\ " & "POS - " & bizName

        ' The prefix falls back first to the POS prefix and then to "A". Because OrElse
        ' short-circuits, Asc only ever sees a non-empty string; a value starting with a zero
        ' character counts as blank.
        If Trim(ivCompSetup0.ivprelist0) = "" OrElse Asc(ivCompSetup0.ivprelist0) = 0 Then
            ivCompSetup0.ivprelist0 = posCompSetup0.ivprefix0
        End If
        If Trim(ivCompSetup0.ivprelist0) = "" OrElse Asc(ivCompSetup0.ivprelist0) = 0 Then
            ivCompSetup0.ivprelist0 = "A"
        End If
        bookBox.Text = ivCompSetup0.ivprelist0

        ' All three boxes are cleared before calling the handler for the saved mode (0, 1 or 2).
        ' Any other value leaves every box unchecked.
        BookAllCk.Checked = False
        CurrentBkCk.Checked = False
        EnteredBkCk.Checked = False

        If Val(posCompSetup0.listbooktype0) = 0 Then BookAllCk_Click(Nothing, Nothing)
        If Val(posCompSetup0.listbooktype0) = 1 Then CurrentBkCk_Click(Nothing, Nothing)
        If Val(posCompSetup0.listbooktype0) = 2 Then EnteredBkCk_Click(Nothing, Nothing)

        If posCompSetup0.listunpaidCk0 = "1" Then LoadunpaidCk.Checked = True Else LoadunpaidCk.Checked = False

    End Sub

    Private Sub listForm_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        ' Hiding the form also raises VisibleChanged, so the reload runs only when the form is
        ' shown.
        If Me.Visible = False Then Exit Sub

        salesCombo.Items.Clear()
        ' Reads fixed user slots 1 to 50; slot 0 is skipped.
        For I = 1 To 50
            salesCombo.Items.Add(User0(I).userNum0 & " - " & User0(I).username0)
        Next

        If Val(posCompSetup0.listbooktype0) = 0 Then BookAllCk_Click(Nothing, Nothing)
        If Val(posCompSetup0.listbooktype0) = 1 Then CurrentBkCk_Click(Nothing, Nothing)
        If Val(posCompSetup0.listbooktype0) = 2 Then EnteredBkCk_Click(Nothing, Nothing)

        listPanel.Enabled = True
        totalPanel.Visible = True

        resetlistall()
        findBox.Text = ""

        If LoadunpaidCk.Checked = True Then
            ' These values are set before calling npaidBut_Click.
            custrecnum = 0
            toptext = "Invoices for All Accounts"
            npaidBut_Click(Nothing, Nothing)
        Else
            ' With IvArayEndi at 0, resetlistall shows an empty list.
            IvArayEndi = 0
            resetlistall()
        End If
        Listall.Focus()
    End Sub

    Sub resetlistall()
        ' Errors are skipped rather than raised. With an empty list, for example, listallindex is
        ' -1, the selection lines fail, and the totals and EndUpdate still run.
        On Error Resume Next
        LoadingLabel.Visible = True
        LoadingLabel.Text = " Sorting List "
        LoadingLabel.Refresh()
        Cursor = Cursors.WaitCursor

        ' A stale position is reset to 1. If the list shrank from 40 rows to 10 while listallnum
        ' was 25, selection restarts at row 1.
        If listallnum = 0 Or listallnum > IvArayEndi Then listallnum = 1

        Listall.BeginUpdate()

        If IvArayEndi > 1 Then ArraySort(IvAray0, sort, 1, IvArayEndi)

        ' After the sort, the remembered invoice (number plus prefix) is found again so the same
        ' record stays selected. If it is not found, listallnum keeps its earlier value.
        For I = 1 To IvArayEndi
            If InvNumber = Val(IvAray0(I).recordnum0) And Pre = IvAray0(I).IPre0 Then listallnum = I : Exit For
        Next

        ' Virtual row i maps to IvAray0(i + 1), since the array is used from index 1.
        Listall.VirtualListSize = IvArayEndi

        listallindex = listallnum - 1

        ' MultiSelect is switched off while the row is selected so only that row ends up selected,
        ' then switched back on.
        Listall.MultiSelect = False
        Listall.Items.Item(listallindex).Focused = True
        Listall.Items.Item(listallindex).Selected = True
        Listall.EnsureVisible(listallindex)
        Listall.Focus()
        Listall.MultiSelect = True

        NotPaidLabel.BackColor = Color.Lavender
        PaidLabel.BackColor = Color.Lavender
        totLabel.BackColor = Color.Lavender

        NotPaidLabel.Text = Format(listNPaid, "currency")
        PaidLabel.Text = Format(listpaid, "currency")
        totLabel.Text = Format(listtot, "currency")

        Cursor = Cursors.Default

        LoadingLabel.Visible = False
        LoadingLabel.Refresh()

        Listall.EndUpdate()
        ' KeyDown turns Timer1 off again for any key other than Up or Down.
        Timer1.Enabled = True

    End Sub

    Private Sub Listall_RetrieveVirtualItem(ByVal sender As Object, ByVal e As System.Windows.Forms.RetrieveVirtualItemEventArgs) Handles Listall.RetrieveVirtualItem
        e.Item = New ListViewItem(IvAray0(e.ItemIndex + 1).ArayRecNum0)

        taglink = "    "
        ' In single-line If, the Else binds to the inner If. An overdue tag ("O") therefore gives
        ' a crimson label only for rows whose status matches.
        If IvAray0(e.ItemIndex + 1).Stat0 = "N" Then If IvAray0(e.ItemIndex + 1).hiretag0 <> "O" Then listage = "Invoice" : e.Item.ForeColor = Color.Navy Else listage = "Inv-Odue" : e.Item.ForeColor = Color.Crimson
        If IvAray0(e.ItemIndex + 1).Stat0 = "H" Then If IvAray0(e.ItemIndex + 1).hiretag0 <> "O" Then listage = "Hire Inv." : e.Item.ForeColor = Color.Blue Else listage = "Hire=Odue" : e.Item.ForeColor = Color.Crimson
        If IvAray0(e.ItemIndex + 1).Stat0 = "L" Then If IvAray0(e.ItemIndex + 1).hiretag0 <> "O" Then listage = "Lay By" : e.Item.ForeColor = Color.Sienna Else listage = "LBuy=Odue" : e.Item.ForeColor = Color.Crimson
        If IvAray0(e.ItemIndex + 1).Stat0 = "P" Then listage = "Paid" : e.Item.ForeColor = RGB(32, 32, 32)
        If IvAray0(e.ItemIndex + 1).Stat0 = "J" Then listage = "Job" : e.Item.ForeColor = Color.Green
        If IvAray0(e.ItemIndex + 1).Stat0 = "E" Then listage = "Estimate" : e.Item.ForeColor = Color.Teal
        If IvAray0(e.ItemIndex + 1).Stat0 = "Q" Then listage = "Quote" : e.Item.ForeColor = Color.DarkViolet
        If IvAray0(e.ItemIndex + 1).Stat0 = "B" Then listage = "Backorder" : e.Item.ForeColor = RGB(255, 128, 0)


        ' Background stripes follow the 1-based position. ItemIndex 0 is position 1, which is odd,
        ' so it gets (235,245,255).
        If (e.ItemIndex + 1) Mod 2 = 0 Then
            e.Item.BackColor = Color.FromArgb(247, 250, 255)
        Else
            e.Item.BackColor = Color.FromArgb(235, 245, 255)
        End If


        ' Rows neither printed nor emailed override the stripe with yellow.
        If IvAray0(e.ItemIndex + 1).printStat0 = "0" And IvAray0(e.ItemIndex + 1).sentEmail0 = "0" Then e.Item.BackColor = Color.LightGoldenrodYellow


        ' Val drops leading zeros, so a record number of "000123" shows as the prefix followed by
        ' 123.
        e.Item.SubItems.Add(Trim(IvAray0(e.ItemIndex + 1).IPre0) & Val(IvAray0(e.ItemIndex + 1).recordnum0).ToString)

        ' "# " marks an account linked to another account, in both the account and name columns.
        If Val(IvAray0(e.ItemIndex + 1).LinkedActnum0) > 0 Then taglink = "# " Else taglink = "  "

        e.Item.SubItems.Add(taglink & Val(IvAray0(e.ItemIndex + 1).Actnum0).ToString)

        e.Item.SubItems.Add(taglink & Trim(IvAray0(e.ItemIndex + 1).name0) & "  " & Trim(IvAray0(e.ItemIndex + 1).first0))
        e.Item.SubItems.Add(listage)

        e.Item.SubItems.Add(Trim(IvAray0(e.ItemIndex + 1).md0 & "-" & IvAray0(e.ItemIndex + 1).term0))

        ' crdate0 characters 7-8, 5-6 and 1-4 are rearranged, so an eight-character YYYYMMDD
        ' string shows as DD-MM-YYYY.
        e.Item.SubItems.Add(Trim(Mid(IvAray0(e.ItemIndex + 1).crdate0, 7, 2) & "-" & Mid(IvAray0(e.ItemIndex + 1).crdate0, 5, 2) & "-" & Mid(IvAray0(e.ItemIndex + 1).crdate0, 1, 4)) & "  " & IvAray0(e.ItemIndex + 1).time0)
        e.Item.SubItems.Add(Trim(IvAray0(e.ItemIndex + 1).IDay0 & "-" & IvAray0(e.ItemIndex + 1).IMonth0 & "-" & IvAray0(e.ItemIndex + 1).IYear0))

        taglink = " No "
        If IvAray0(e.ItemIndex + 1).sentEmail0 = "1" Then taglink = "Emailed"
        If IvAray0(e.ItemIndex + 1).printStat0 = "1" Then taglink = "Printed"
        ' When both flags are "1", this test overrides the single-flag texts above.
        If IvAray0(e.ItemIndex + 1).printStat0 = "1" And IvAray0(e.ItemIndex + 1).sentEmail0 = "1" Then taglink = "Email+Print"
        e.Item.SubItems.Add(taglink)
        If Val(IvAray0(e.ItemIndex + 1).PartPaid0) <> 0 Then taglink = "<" Else taglink = " "
        ' Shows the amount still owed: a total of 100 with 40 part-paid shows 60 as currency,
        ' followed by "<".
        e.Item.SubItems.Add(Format(Val(IvAray0(e.ItemIndex + 1).invTotal0) - Val(IvAray0(e.ItemIndex + 1).PartPaid0), "c") & taglink)
        e.Item.SubItems.Add(Trim(IvAray0(e.ItemIndex + 1).job0))
        e.Item.SubItems.Add(Trim(IvAray0(e.ItemIndex + 1).order0))
        e.Item.SubItems.Add(Trim(IvAray0(e.ItemIndex + 1).contact0))
        e.Item.SubItems.Add(Trim(IvAray0(e.ItemIndex + 1).PaymentType0))

        ' The staff number in Staff0 is used directly as an index into User0 to fetch the name.
        e.Item.SubItems.Add(Trim(User0(CInt(Val(IvAray0(e.ItemIndex + 1).Staff0))).username0) & " - " & Trim(IvAray0(e.ItemIndex + 1).Staff0))

    End Sub

    Private Sub Listall_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles Listall.ColumnClick
        If Listall.Items.Count = 0 Then Exit Sub
        ' The first character of the old sort header is dropped, which removes the "*" that marks
        ' the active sort column. The marker is then put on the clicked column.
        Listall.Columns(sort).Text = Mid(Listall.Columns(sort).Text, 2, Len(Listall.Columns(sort).Text) - 1)
        sort = e.Column
        Listall.Columns(sort).Text = "*" & Listall.Columns(sort).Text


        ' The focused record is remembered before re-sorting so resetlistall can select it again
        ' at its new position.
        listallindex = Listall.FocusedItem.Index
        listallnum = listallindex + 1
        InvNumber = CInt(Val(IvAray0(listallnum).recordnum0))
        Pre = IvAray0(listallnum).IPre0
        resetlistall()

        Listall.Focus()
    End Sub

    Private Sub Listall_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Listall.MouseEnter
        ' Forces a single repaint when rf is set and the XP flag is "1", then clears rf.
        If rf = 1 And Utilfile0.windowsXP0 = "1" Then
            Listall.Refresh()
            rf = 0
        End If

        If listPanel.Enabled Then Listall.Focus()
        helpbox.Text = sender.tag
    End Sub
    Private Sub texitbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles texitbut.Click
        pointForm.Show()
        Me.Hide()
        custrecnum = 1
    End Sub


    Private Sub tmaxbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmaxbut.Click
        If WindowState = FormWindowState.Maximized Then
            WindowState = FormWindowState.Normal
            Me.Height = 718
            Me.Width = 1020
            Listall.Focus()
        Else
            ' A window under 750 high and under 1000 wide is only enlarged to 718 by 1024. A
            ' normal window of 718 by 1020 fails the width test and is maximized.
            If Me.Height < 750 And Me.Width < 1000 Then
                Me.Height = 718
                Me.Width = 1024
            Else
                WindowState = FormWindowState.Maximized
            End If
            Listall.Focus()
        End If
    End Sub


    Private Sub exitbut_Click(ByVal sender As Object, ByVal e As EventArgs) Handles exitbut.Click
        texitbut_Click(0, e)
    End Sub


    Private Sub nottagbut_Click(ByVal sender As Object, ByVal e As EventArgs) Handles nottagbut.Click
        ' Restores the whole-list totals in lavender, undoing the yellow selected-row totals.
        NotPaidLabel.BackColor = Color.Lavender
        PaidLabel.BackColor = Color.Lavender
        totLabel.BackColor = Color.Lavender

        NotPaidLabel.Text = Format(listNPaid, "currency")
        PaidLabel.Text = Format(listpaid, "currency")
        totLabel.Text = Format(listtot, "currency")

        Listall.Focus()
    End Sub

    Private Sub taggedbut_Click(ByVal sender As Object, ByVal e As EventArgs) Handles taggedbut.Click
        NotPaidLabel.BackColor = Color.Yellow
        PaidLabel.BackColor = Color.Yellow
        totLabel.BackColor = Color.Yellow

        I = 0
        sublisttot = 0
        sublistNPaid = 0
        sublistpaid = 0
        ' SelectedIndices are 0-based, hence I + 1. A selected unpaid row with a total of 100 and
        ' 30 part-paid adds 100 to the total, 30 to paid and 70 to not paid. A "P" row adds its
        ' full total to paid.
        For Each I In Listall.SelectedIndices
            sublisttot += CDec(Val(IvAray0(I + 1).invTotal0))
            If IvAray0(I + 1).Stat0 = "P" Then
                sublistpaid += CDec(Val(IvAray0(I + 1).invTotal0))
            Else
                sublistpaid += CDec(Val(IvAray0(I + 1).PartPaid0))
                sublistNPaid += CDec(Val(IvAray0(I + 1).invTotal0) - Val(IvAray0(I + 1).PartPaid0))

            End If
        Next

        NotPaidLabel.Text = Format(sublistNPaid, "currency")
        PaidLabel.Text = Format(sublistpaid, "currency")
        totLabel.Text = Format(sublisttot, "currency")

        Listall.Focus()
    End Sub

    Private Sub Listall_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Listall.Click
        ' Any click returns the labels to whole-list totals, so the selected-row totals last only
        ' until the next click.
        nottagbut_Click(0, e)
    End Sub

    Private Sub Listall_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles Listall.DoubleClick
        nottagbut_Click(0, e)
        ' Payment opens only for a single selection and only while listPanel is enabled.
        If Listall.SelectedIndices.Count < 2 Then
            If listPanel.Enabled Then PayBut_Click(0, e)
        End If
    End Sub

    Private Sub Listall_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Listall.KeyDown

        nottagbut_Click(0, e)

        If e.KeyData = Keys.Enter Then
            If listPanel.Enabled Then PayBut_Click(0, e)
        End If

        ' Up and Down clear keysfind; every other key stops Timer1.
        If e.KeyData = Keys.Up Then
            keysfind = ""
        ElseIf e.KeyData = Keys.Down Then
            keysfind = ""
        Else
            Timer1.Enabled = False
        End If

    End Sub

End Class
