''' <summary>
''' Lists sales history lines from the shared parch0 array in a virtual ListView and shows their
''' totals, profit and average gross profit percentage. It can also collate stock-part lines, open
''' the invoice behind a line, and print the list. salesForm_VisibleChanged runs on each show and
''' from the option handler. It filters parch0 into temp0 (1-based, tempENDI rows), works out the
''' totals, then calls resetarchall. resetarchall sorts temp0 by the sort column, restores the
''' remembered row and sizes the list, and archall_RetrieveVirtualItem draws each row from temp0.
''' Printing sets doctype 4, so each PrintPage call runs printarch for one page; J carries the next
''' row between pages and pageNum 0 ends the job.
''' </summary>
Public Class salesForm
    Dim sort As Integer 'column sort 

    Dim taglink As String 'control for tag/untagged of totals 0-tagged 1-untagged
    Dim archage As String 'control Of archage For report printing 

    ''' <summary>
    ''' Set from the focused row's linkQty0 before a re-sort or invoice load. resetarchall then
    ''' looks for the row with this linkQty0 to reselect it.
    ''' </summary>
    Dim recnum As Integer 'link to Recnum incase of Changed Sort
    ''' <summary>
    ''' Set to 1 after a keystroke with no match. A second miss in a row beeps again, clears the
    ''' buffer and resets it to 0.
    ''' </summary>
    Dim repeat As Integer 'stops beep when repeat char not in arrch
    Dim pag As Integer
    Dim start As Integer

    Dim z As Color = Nothing
    ''' <summary>
    ''' Set to 1 when the mouse leaves the list and to 0 over the total panel or top label.
    ''' arch_MouseEnter refreshes the list once while it is 1 and windowsXP0 is "1".
    ''' </summary>
    Dim rf As Integer = 0

    Private Sub salesForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The caption is the current directory followed by " POS - " and the business name.
        Me.Text = CurDir() & "\" & " POS - " & bizName 'sets windown name
        ' archtype 1 lists every sale line. VisibleChanged recomputes it from the option buttons.
        archtype = 1
    End Sub
    Private Sub salesForm_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.VisibleChanged

        ' Any runtime error in this rebuild is passed over and execution goes on with the next
        ' statement.
        On Error Resume Next
        ' Hiding the form also raises this event. Only showing it rebuilds the list, so returning
        ' from another form always reloads fresh data.
        If Me.Visible = False Then Exit Sub
        Me.Refresh()
        archPanel.Enabled = False
        totalPanel.Visible = True
        ReDim temp0(salesarchendi + 2)

        ' These checks run in order, so a later checked option wins. CollateCk, tested next,
        ' overrides all of them with archtype 4.
        If allOpt.Checked = True Then archtype = 1
        If OtherOpt.Checked = True Then archtype = 2
        If PartsOpt.Checked = True Then archtype = 3
        ' Case 4 merges a part only with the line directly before it. parch0 is therefore sorted
        ' first with key 1, the same key resetarchall uses when sort is 1, so lines of one part
        ' sit together.
        If CollateCk.Checked = True Then
            SLoadingLabel.Visible = True
            SLoadingLabel.Refresh()
            Me.Cursor = Cursors.WaitCursor
            archtype = 4
            ' With zero or one line there is nothing to merge or sort, so the parts-only listing
            ' (case 3) is used instead.
            If salesarchendi > 1 Then
                ArraySort(parch0, 1, 1, salesarchendi)
            Else
                archtype = 3
            End If
            SLoadingLabel.Visible = False
            SLoadingLabel.Refresh()
            Me.Cursor = Cursors.Default
        End If
        ' An asterisk marks the sort column. Headers 6 and 7 are rewritten on every rebuild
        ' because collate mode renames them; this restores their names when leaving collate.
        If sort = 6 Then
            salesarch.Columns(6).Text = "* Sale No."
        Else
            salesarch.Columns(6).Text = "  Sale No."
        End If
        If sort = 7 Then
            salesarch.Columns(7).Text = "*Invoice"
        Else
            salesarch.Columns(7).Text = "  Invoice "
        End If
        ' Enabled for the plain listings; case 4 disables it again.
        LoadIvbut.Enabled = True

        Select Case archtype
            Case 1
                toplabel.Text = ("Sales History items in Selected Invoices")
                ' Case 1 copies every parch0 line into temp0 and resets both the full totals and
                ' the tagged subtotals.
                tempENDI = 0
                Sarctot = 0
                SarchProf = 0
                SarchGP = 0
                subSarctot = 0
                subSarchProf = 0
                subSarchGP = 0

                Dim profloop As Integer = 0
                For I = 1 To salesarchendi
                    tempENDI = tempENDI + 1
                    temp0(tempENDI) = parch0(I)

                    ' A priced line with zero quantity is counted as one unit. Example: Sell
                    ' "12.50", Qty "" becomes Qty "1 " and adds 12.50 to Sarctot.
                    If Val(temp0(tempENDI).Qty0) = 0 And Val(temp0(tempENDI).Sell0) <> 0 Then
                        temp0(tempENDI).Qty0 = "1 "
                    End If

                    ' Sarctot is unit sell times quantity, still including tax, because tax is
                    ' only taken off for the profit figures below.
                    Sarctot = Sarctot + (Val(temp0(tempENDI).Sell0) * Val(temp0(tempENDI).Qty0))

                    ' The GetTaxF result is subtracted from the unit sell to give subtot, the unit
                    ' price less tax, which the profit and GP figures use.
                    tax = GetTaxF(Val(temp0(tempENDI).cost0), Val(temp0(tempENDI).Sell0), Val(temp0(tempENDI).tax0), Val(temp0(tempENDI).TaxBeforMarkup0))
                    subtot = Val(temp0(tempENDI).Sell0) - tax
                    If subtot <> 0 Then
                        ' Profit is (subtot - cost) x qty. GP% is (subtot - cost) / subtot x 100
                        ' per line, not weighted by quantity. Example: sell 11, tax 1, cost 6, qty
                        ' 2 gives subtot 10, profit 8, GP 40.
                        SarchProf = SarchProf + ((subtot - Val(temp0(tempENDI).cost0)) * Val(temp0(tempENDI).Qty0))
                        SarchGP = SarchGP + (((subtot - Val(temp0(tempENDI).cost0)) / subtot) * 100)
                        profloop = profloop + 1
                    End If
                Next I
                ' SarchGP becomes the plain mean of the line GP% values, counting only lines whose
                ' subtot is not zero. It stays 0 when there are none.
                If profloop <> 0 Then SarchGP = SarchGP / profloop
                ' Must follow the totals, because resetarchall writes SarchProf, SarchGP and
                ' Sarctot to the labels.
                resetarchall()
                archPanel.Enabled = True
            Case 2
                tempENDI = 0
                Sarctot = 0
                SarchProf = 0
                SarchGP = 0
                subSarctot = 0
                subSarchProf = 0
                subSarchGP = 0

                Dim profloop As Integer = 0
                For I = 1 To salesarchendi
                    ' Case 2 keeps only lines with a blank FileName0, the non-parts lines; case 3
                    ' keeps the opposite set. Both use the same totals as case 1.
                    If Trim(parch0(I).FileName0) = "" Then
                        tempENDI = tempENDI + 1
                        temp0(tempENDI) = parch0(I)

                        If Val(temp0(tempENDI).Qty0) = 0 And Val(temp0(tempENDI).Sell0) <> 0 Then
                            temp0(tempENDI).Qty0 = "1 "
                        End If

                        Sarctot = Sarctot + (Val(temp0(tempENDI).Sell0) * Val(temp0(tempENDI).Qty0))

                        tax = GetTaxF(Val(temp0(tempENDI).cost0), Val(temp0(tempENDI).Sell0), Val(temp0(tempENDI).tax0), Val(temp0(tempENDI).TaxBeforMarkup0))
                        subtot = Val(temp0(tempENDI).Sell0) - tax
                        If subtot <> 0 Then
                            SarchProf = SarchProf + ((subtot - Val(temp0(tempENDI).cost0)) * Val(temp0(tempENDI).Qty0))
                            SarchGP = SarchGP + (((subtot - Val(temp0(tempENDI).cost0)) / subtot) * 100)
                            profloop = profloop + 1
                        End If
                    End If
                Next I
                If profloop <> 0 Then SarchGP = SarchGP / profloop
                toplabel.Text = ("Sales History items Other than Parts in Selected Invoices")
                resetarchall()
                archPanel.Enabled = True
            Case 3
                tempENDI = 0
                Sarctot = 0
                SarchProf = 0
                SarchGP = 0
                subSarctot = 0

                subSarchProf = 0
                subSarchGP = 0
                Dim profloop As Integer = 0
                For I = 1 To salesarchendi
                    If Trim(parch0(I).FileName0) <> "" Then
                        tempENDI = tempENDI + 1
                        temp0(tempENDI) = parch0(I)

                        If Val(temp0(tempENDI).Qty0) = 0 And Val(temp0(tempENDI).Sell0) <> 0 Then
                            temp0(tempENDI).Qty0 = "1 "
                        End If

                        Sarctot = Sarctot + (Val(temp0(tempENDI).Sell0) * Val(temp0(tempENDI).Qty0))

                        tax = GetTaxF(Val(temp0(tempENDI).cost0), Val(temp0(tempENDI).Sell0), Val(temp0(tempENDI).tax0), Val(temp0(tempENDI).TaxBeforMarkup0))
                        subtot = Val(temp0(tempENDI).Sell0) - tax
                        If subtot <> 0 Then
                            SarchProf = SarchProf + ((subtot - Val(temp0(tempENDI).cost0)) * Val(temp0(tempENDI).Qty0))
                            SarchGP = SarchGP + (((subtot - Val(temp0(tempENDI).cost0)) / subtot) * 100)
                            profloop = profloop + 1
                        End If
                    End If
                Next I
                If profloop <> 0 Then SarchGP = SarchGP / profloop
                toplabel.Text = ("Sales History Stock Parts in Selected Invoices")

                resetarchall()
                archPanel.Enabled = True
            Case 4
                LoadIvbut.Enabled = False
                ' Drops the first character, the "*", from the old sort header before the sort is
                ' forced to column 1.
                salesarch.Columns(sort).Text = Mid(salesarch.Columns(sort).Text, 2, Len(salesarch.Columns(sort).Text) - 1)
                sort = 1
                ' In collate mode posInvRecnum0 and Retail0 of each row are reused to hold GP% and
                ' profit, so columns 6 and 7 are renamed to match.
                salesarch.Columns(6).Text = "G.Profit%"
                salesarch.Columns(7).Text = "Profit$  "
                ' sort is now 1, so this puts the asterisk on column 1.
                salesarch.Columns(1).Text = "*" & salesarch.Columns(sort).Text

                tempENDI = 0
                Sarctot = 0

                SarchProf = 0
                SarchGP = 0
                subSarctot = 0
                subSarchProf = 0
                subSarchGP = 0
                Dim profloop As Integer = 0
                ' partno and partcode hold the FileName0 and partnum0 of the current group. A line
                ' starts a new row when either differs from the line before; matching lines that
                ' are not next to each other give separate rows.
                Dim partno As String = ""
                Dim partcode As String = ""
                Dim gp As Decimal
                Dim saretot As Decimal
                Dim sarctot1 As Decimal
                Dim salestax As Decimal
                For I = 1 To salesarchendi
                    If Trim(parch0(I).FileName0) <> "" Then
                        If (Trim(parch0(I).FileName0) <> partno) Or Trim(parch0(I).partnum0) <> partcode Then
                            partno = Trim(parch0(I).FileName0)
                            partcode = Trim(parch0(I).partnum0)
                            tempENDI = tempENDI + 1
                            temp0(tempENDI) = parch0(I)

                            ' Unlike cases 1 to 3, the zero-quantity fix is also written back to
                            ' parch0 itself, so it stays in the shared array.
                            If Val(parch0(I).Qty0) = 0 And Val(parch0(I).Sell0) <> 0 Then
                                parch0(I).Qty0 = "1 "
                                temp0(tempENDI).Qty0 = "1 "
                            End If

                            ' The group accumulators start from this first line: sarctot1 is sell
                            ' total, gp is cost total, salestax is tax total, saretot is quantity.
                            sarctot1 = Val(parch0(I).Sell0) * Val(parch0(I).Qty0)
                            gp = Val(parch0(I).cost0) * Val(parch0(I).Qty0)

                            tax = GetTaxF(Val(parch0(I).cost0), Val(parch0(I).Sell0), Val(parch0(I).tax0), Val(parch0(I).TaxBeforMarkup0))
                            salestax = tax * Val(parch0(I).Qty0)
                            saretot = Val(parch0(I).Qty0)
                            Sarctot = Sarctot + (Val(parch0(I).Sell0) * Val(parch0(I).Qty0))

                            subtot = Val(parch0(I).Sell0) - tax
                            If subtot <> 0 Then
                                SarchProf = SarchProf + ((subtot - Val(parch0(I).cost0)) * Val(parch0(I).Qty0))
                                SarchGP = SarchGP + (((subtot - Val(parch0(I).cost0)) / subtot) * 100)
                                profloop = profloop + 1
                            End If
                            If subtot <> 0 Then
                                ' posInvRecnum0 holds the row's GP% to two decimals and Retail0
                                ' holds its profit. Both are overwritten as later lines join the
                                ' group.
                                temp0(tempENDI).posInvRecnum0 = Format((((subtot - Val(parch0(I).cost0)) / subtot) * 100), "0.00")
                            Else
                                temp0(tempENDI).posInvRecnum0 = "0"
                            End If

                            temp0(tempENDI).Retail0 = ((subtot - Val(parch0(I).cost0)) * Val(parch0(I).Qty0)).ToString
                            ' Retail0 and spare0 are reused for collate values, so spare0 is
                            ' blanked.
                            temp0(tempENDI).spare0 = " "
                        Else
                            ' A merging line is not copied. Its values only add to the group
                            ' accumulators, and the zero-quantity fix goes to parch0 only.
                            If Val(parch0(I).Qty0) = 0 And Val(parch0(I).Sell0) <> 0 Then
                                parch0(I).Qty0 = "1 "
                            End If

                            sarctot1 = sarctot1 + (Val(parch0(I).Sell0) * Val(parch0(I).Qty0))
                            gp = gp + (Val(parch0(I).cost0) * Val(parch0(I).Qty0))

                            tax = GetTaxF(Val(parch0(I).cost0), Val(parch0(I).Sell0), Val(parch0(I).tax0), Val(parch0(I).TaxBeforMarkup0))
                            salestax = salestax + (tax * Val(parch0(I).Qty0))
                            saretot = saretot + Val(parch0(I).Qty0)
                            ' The row then shows averages: Sell = sell total / qty, cost = cost
                            ' total / qty, tax0 = average tax as a percent of the average price
                            ' less tax, Qty = total qty. Example: qty 1 at sell 11, tax 1, cost 6
                            ' plus qty 3 at sell 11, tax 1, cost 5 gives Sell 11, cost 5.25, tax0
                            ' 10, Qty 4.
                            If saretot <> 0 Then
                                temp0(tempENDI).Sell0 = (sarctot1 / saretot).ToString
                                temp0(tempENDI).cost0 = (gp / saretot).ToString
                                tot = salestax / saretot
                                temp0(tempENDI).tax0 = Format((((tot / ((sarctot1 / saretot) - tot)) * 100)), "0.##")
                                temp0(tempENDI).Qty0 = (saretot).ToString
                            End If

                            ' The grand totals still add each raw line separately, as cases 1 to 3
                            ' do. The header totals therefore match the uncollated parts listing.
                            Sarctot = Sarctot + (Val(parch0(I).Sell0) * Val(parch0(I).Qty0))

                            subtot = Val(parch0(I).Sell0) - tax
                            If subtot <> 0 Then
                                SarchProf = SarchProf + ((subtot - Val(parch0(I).cost0)) * Val(parch0(I).Qty0))
                                SarchGP = SarchGP + (((subtot - Val(parch0(I).cost0)) / subtot) * 100)
                                profloop = profloop + 1
                            End If
                            ' subtot is reused as the group's total less tax. For the example
                            ' above that is 44 - 4 = 40, so GP% = (40 - 21) / 40 x 100 = 47.5 and
                            ' the profit in Retail0 is 19.
                            subtot = sarctot1 - salestax
                            ' When the group's total less tax is zero, posInvRecnum0 keeps the
                            ' value set earlier for the group.
                            If subtot <> 0 Then
                                temp0(tempENDI).posInvRecnum0 = Format((((subtot - gp) / subtot) * 100), "0.00")
                            End If

                            temp0(tempENDI).Retail0 = (subtot - gp).ToString
                            temp0(tempENDI).spare0 = " "
                        End If
                    End If
                Next I
                If profloop <> 0 Then SarchGP = SarchGP / profloop

                toplabel.Text = ("Collated Sales History Stock Parts in Selected Invoices")
                resetarchall()
                archPanel.Enabled = True
        End Select

        ' Shows the number of rows kept by the filter, which after collating is the number of
        ' groups.
        countLabel.Text = tempENDI.ToString
        salesarch.Focus()
    End Sub

    ''' <summary>
    ''' Sorts temp0, points the virtual list at it, selects and scrolls to row Sarchnum, and shows
    ''' the full totals. Callers must have filled temp0 and tempENDI first.
    ''' </summary>
    Sub resetarchall()
        ' Errors are passed over, including the one from selecting a row in an empty list.
        On Error Resume Next
        SLoadingLabel.Visible = True
        SLoadingLabel.Refresh()
        Me.Cursor = Cursors.WaitCursor
        ' Keeps the remembered row in range: 0 or anything past the last row falls back to row 1.
        If Sarchnum = 0 Or Sarchnum > tempENDI Then Sarchnum = 1
        salesarch.BeginUpdate()
        If tempENDI > 1 Then
            ' Sorts rows 1..tempENDI by the column in sort. A single row needs no sort.
            ArraySort(temp0, sort, 1, tempENDI)
        End If
        'Only used when caleed from invoicing
        For I = 1 To tempENDI
            ' When a row with the remembered linkQty0 exists, it becomes the selected row after
            ' the re-sort. Otherwise Sarchnum keeps its clamped value.
            If recnum = Val(temp0(I).linkQty0) Then
                Sarchnum = I
                Exit For
            End If
        Next I
        ' The list then asks RetrieveVirtualItem for indexes 0..tempENDI-1, which map to temp0
        ' rows 1..tempENDI.
        salesarch.VirtualListSize = tempENDI
        ' ListView indexes are 0-based and temp0 rows are 1-based.
        Sarchindex = Sarchnum - 1

        ' MultiSelect is turned off while the row is selected, so that row is selected on its own.
        ' It is turned back on so the user can tag several rows.
        salesarch.MultiSelect = False
        ' With an empty list Sarchindex is 0 and there is no item; the On Error Resume Next above
        ' passes over the error.
        salesarch.Items(Sarchindex).Focused = True
        salesarch.Items(Sarchindex).Selected = True
        salesarch.EnsureVisible(Sarchindex)
        salesarch.Focus()

        salesarch.MultiSelect = True

        profLabel.Text = Format(SarchProf, "currency")
        GpLabel.Text = Format(SarchGP, "0.00")
        totLabel.Text = Format(Sarctot, "currency")

        salesarch.EndUpdate()
        SLoadingLabel.Visible = False
        ' Resets the total labels to the untagged colour. The values are the same full totals
        ' written just above.
        nottagbut_Click(Nothing, Nothing)
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub archall_RetrieveVirtualItem(ByVal sender As Object, ByVal e As System.Windows.Forms.RetrieveVirtualItemEventArgs) Handles salesarch.RetrieveVirtualItem
        ' Builds the row for 0-based ItemIndex from temp0(ItemIndex + 1). The first column is the
        ' numeric value of linkQty0.
        e.Item = New ListViewItem(Val(temp0(e.ItemIndex + 1).linkQty0).ToString)

        ' Alternates row colours: 1-based odd rows are pale green and even rows white.
        If ((e.ItemIndex + 1) Mod 2) = 0 Then
            e.Item.BackColor = Color.FromArgb(255, 255, 255)
        Else
            e.Item.BackColor = Color.FromArgb(243, 255, 233)
        End If

        ' Part lines put part number and name in separate columns. Other lines leave the part
        ' column blank and join both fields in the description.
        If Trim(temp0(e.ItemIndex + 1).FileName0) <> "" Then
            e.Item.SubItems.Add(Trim(temp0(e.ItemIndex + 1).partnum0))
            e.Item.SubItems.Add(Trim(temp0(e.ItemIndex + 1).partname0))
        Else
            e.Item.SubItems.Add(" ")
            e.Item.SubItems.Add(Trim(temp0(e.ItemIndex + 1).partnum0 & temp0(e.ItemIndex + 1).partname0))
        End If
        e.Item.SubItems.Add(Format(Val(temp0(e.ItemIndex + 1).Sell0), "currency"))
        e.Item.SubItems.Add(Trim(temp0(e.ItemIndex + 1).Qty0))
        e.Item.SubItems.Add(Format(Val(temp0(e.ItemIndex + 1).Sell0) * Val(temp0(e.ItemIndex + 1).Qty0), "currency"))
        ' Column 6 shows the numeric value of posInvRecnum0, which holds the sale number or, in
        ' collate mode, the GP%.
        e.Item.SubItems.Add(Val(temp0(e.ItemIndex + 1).posInvRecnum0).ToString)
        If archtype = 4 Then
            ' In collate mode Retail0 holds the profit and is shown as currency.
            e.Item.SubItems.Add(Format(Val(temp0(e.ItemIndex + 1).Retail0), "c"))
        Else
            ' Outside collate mode Retail0 holds the sale's invoice number.
            e.Item.SubItems.Add(temp0(e.ItemIndex + 1).Retail0)
        End If
    End Sub
    Private Sub arch_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles salesarch.ColumnClick
        ' With no rows there is no focused item to remember.
        If salesarch.Items.Count = 0 Then Exit Sub
        ' Strips the asterisk from the old header and adds it to the clicked one. Clicking the
        ' current column removes and re-adds it, leaving the text unchanged.
        salesarch.Columns(sort).Text = Mid(salesarch.Columns(sort).Text, 2, Len(salesarch.Columns(sort).Text) - 1)
        sort = e.Column
        salesarch.Columns(sort).Text = "*" & salesarch.Columns(sort).Text
        ' Remembers the focused row's linkQty0, so resetarchall can reselect the same record after
        ' sorting by the new column.
        Sarchindex = salesarch.FocusedItem.Index
        Sarchnum = Sarchindex + 1
        recnum = Val(temp0(Sarchnum).linkQty0)

        resetarchall()
        salesarch.Focus()
    End Sub
    Private Sub arch_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles salesarch.MouseEnter
        ' Refreshes the list once after the mouse has left it, on setups where windowsXP0 is "1".
        If rf = 1 And Utilfile0.windowsXP0 = "1" Then
            salesarch.Refresh()
            rf = 0
        End If
        salesarch.Focus()
        ' Each control's Tag holds its hint, which is shown in helpbox.
        helpbox.Text = sender.tag
    End Sub
    Private Sub texitbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles texitbut.Click
        ' The form is hidden, not closed, so its state stays and VisibleChanged rebuilds the list
        ' when it is shown again.
        ArcForm.Show()
        Me.Hide()
    End Sub
    Private Sub tmaxbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmaxbut.Click
        ' From maximized it restores to 976 x 718. A window smaller than that grows to that size.
        ' Any other size is maximized.
        If Me.WindowState = FormWindowState.Maximized Then
            Me.WindowState = FormWindowState.Normal
            Me.Height = 718
            Me.Width = 976
            salesarch.Focus()
        ElseIf Me.Height < 710 And Me.Width < 960 Then
            Me.Height = 718
            Me.Width = 976
            salesarch.Focus()
        Else
            Me.WindowState = FormWindowState.Maximized
            salesarch.Focus()
        End If
    End Sub
    Private Sub exitbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles exitbut.Click
        ' exitbut behaves the same as texitbut.
        texitbut_Click(0, e)
    End Sub
    Private Sub nottagbut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles nottagbut.Click
        ' Lavender marks the full totals for all rows in the list.
        profLabel.BackColor = Color.Lavender
        GpLabel.BackColor = Color.Lavender
        totLabel.BackColor = Color.Lavender
        profLabel.Text = Format(SarchProf, "currency")
        GpLabel.Text = Format(SarchGP, "0.00")
        totLabel.Text = Format(Sarctot, "currency")
        salesarch.Focus()
    End Sub
    Private Sub taggedbut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles taggedbut.Click
        ' Yellow marks subtotals over the selected rows only, computed with the same formulas as
        ' the rebuild. In collate mode they use each row's averaged Sell, cost and Qty.
        profLabel.BackColor = Color.Yellow
        GpLabel.BackColor = Color.Yellow
        totLabel.BackColor = Color.Yellow
        I = 0
        subSarctot = 0
        subSarchGP = 0
        subSarchProf = 0
        Dim profloop As Integer = 0
        ' SelectedIndices are 0-based, so each one is offset by 1 into temp0.
        For Each I In salesarch.SelectedIndices
            subSarctot = subSarctot + (Val(temp0(I + 1).Sell0) * Val(temp0(I + 1).Qty0))
            tax = GetTaxF(Val(temp0(I + 1).cost0), Val(temp0(I + 1).Sell0), Val(temp0(I + 1).tax0), Val(temp0(I + 1).TaxBeforMarkup0))
            subtot = Val(temp0(I + 1).Sell0) - tax
            If subtot <> 0 Then
                subSarchProf = subSarchProf + ((subtot - Val(temp0(I + 1).cost0)) * Val(temp0(I + 1).Qty0))
                subSarchGP = subSarchGP + (((subtot - Val(temp0(I + 1).cost0)) / subtot) * 100)
                profloop = profloop + 1
            End If
        Next I
        ' Tagged GP is divided only by the selected lines whose sell less tax is not zero.
        If profloop <> 0 Then subSarchGP = subSarchGP / profloop
        profLabel.Text = Format(subSarchProf, "currency")
        GpLabel.Text = Format(subSarchGP, "0.00")
        totLabel.Text = Format(subSarctot, "currency")
        salesarch.Focus()
    End Sub
    Private Sub archall_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles salesarch.Click
        ' A plain click puts the labels back to the full totals.
        nottagbut_Click(0, e)
    End Sub
    Private Sub archall_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles salesarch.DoubleClick
        nottagbut_Click(0, e)
        ' A double-click opens the invoice of the clicked row.
        LoadIvbut_Click(0, e)
    End Sub
    Private Sub arch_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles salesarch.KeyDown
        ' Any key first restores the full totals. Enter opens the invoice, and Up or Down clears
        ' the type-ahead buffer.
        nottagbut_Click(0, e)
        If e.KeyData = Keys.Enter Then LoadIvbut_Click(0, e)
        If e.KeyData = Keys.Up Then
            keysfind = ""
        ElseIf e.KeyData = Keys.Down Then
            keysfind = ""
        End If
    End Sub
    Private Sub salesarch_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles salesarch.KeyPress
        ' This is suppose to add the charactor pressed into the keysfind variable and look for a item in the arch containing these
        'charactors. The charactors are clearded if the [ BackSpace ] or [ Delete ] or [Arrow Keys] is pressed.
        Do
            ' Characters outside printable ASCII (32 to 126), such as Backspace, clear the buffer
            ' and stop.
            If Asc(e.KeyChar) < 32 Or Asc(e.KeyChar) > 126 Then
                keysfind = ""
                Exit Sub
            End If
            ' Adds the key to the buffer and finds the first row whose partnum0 starts with it,
            ' ignoring case. Example: buffer "AB" matches "ab123".
            keysfind &= e.KeyChar

            For I = 1 To tempENDI
                If Mid(UCase(temp0(I).partnum0), 1, Len(keysfind)) = UCase(keysfind) Then
                    Sarchnum = I
                    repeat = 0
                    Exit For
                End If
            Next I
            If I = tempENDI + 1 Then
                If repeat = 1 Then
                    keysfind = ""
                    Beep()
                    repeat = 0
                    Exit Sub
                End If
                Beep()
                keysfind = ""
                repeat = 1
            Else
                Exit Do
            End If
        Loop
        e.KeyChar = ""
        ' Selects the matched row in the same way as resetarchall.
        Sarchindex = Sarchnum - 1

        salesarch.MultiSelect = False
        salesarch.Items(Sarchindex).Focused = True
        salesarch.Items(Sarchindex).Selected = True
        salesarch.EnsureVisible(Sarchindex)
        salesarch.Focus()

        salesarch.MultiSelect = True
    End Sub
    Private Sub LoadIvbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LoadIvbut.Click
        salesarch.Select()
        ' A collated row merges several sales, so it has no single invoice to load.
        If archtype = 4 Then
            MsgBox("Can not show Invoice in Collate mode ", CType(MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, MsgBoxStyle), "Can Not Show ")
            Exit Sub
        End If
        ' Exactly one selected row is required, because its sale number picks the invoice.
        If salesarch.Items.Count = 0 Then
            MsgBox("No Items In arch ", CType(MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, MsgBoxStyle), "Can Not Show ")
            Exit Sub
        ElseIf salesarch.SelectedIndices.Count = 0 Then
            MsgBox("A Reccord Was Not Selected", CType(MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, MsgBoxStyle), "Can Not Show ")
            Exit Sub
        ElseIf salesarch.SelectedIndices.Count > 1 Then
            MsgBox("More then one Item was Highlighted please reselect!", CType(MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, MsgBoxStyle), "Can Not Show ")
            Exit Sub
        End If
        Sarchindex = salesarch.FocusedItem.Index
        Sarchnum = Sarchindex + 1
        ' linkQty0 is remembered for reselection, and the numeric value of posInvRecnum0 (the sale
        ' number) becomes both InvNumber and archiveRecnum.
        recnum = Val(temp0(Sarchnum).linkQty0)
        InvNumber = Val(temp0(Sarchnum).posInvRecnum0)
        archiveRecnum = InvNumber
        ' The archive name is two-digit month, "-", the last two digits of the year, "-top", the
        ' till number and ".arc". For example, till 2 ends in "-top2.arc".
        Dim arcfile As String = aMonth.ToString("00") & "-" & Mid(aYear.ToString, 3, 2) & "-top" & atill & ".arc"
        Dim filenum As Integer = 0
        loadone(arcfile, filenum, archiveRecnum, 28, postopln)

        ' cleanposbot is applied to each of the 80 posItem0 slots, 0 to 79, before
        ' getArchiveBotLines fills them for this invoice.
        For I = 0 To 79
            cleanposbot(posBot0.posItem0(I))
        Next I
        getArchiveBotLines(aMonth.ToString("00") & "-" & Mid(aYear.ToString, 3, 2), archiveRecnum, atill.ToString, poslineLn)

        ' The loaded header and lines are passed to loadPosToInvoicingREC, so the view form shows
        ' this sale.
        loadPosToInvoicingREC(PosTop0, posBot0)
        ' The layout from setup picks the document type, and the view uses the same type.
        doctype = Val(posCompSetup0.InvLayout0)    '  0 sale invoice READ FROM Layout 1
        viewtype = doctype

        'Sets variables equal to zero that normally equal zero to stop error.
        J = 0   ' used to control end of Array 
        I = 0
        pageNum = 1
        temptot = 0  '  tot used in Subroutines.
        tot = 0    '    tot used in Subroutines.
        subtot = 0   'sub tot used in Subroutines.
        Gtot = 0      '   tot running total of goods over invoice
        ' For layouts 0 to 3 prices are shown (6 is the Yes result), unless setup asks and the
        ' user answers No.
        If doctype < 4 And doctype > -1 Then
            printToT = 6
            If posCompSetup0.AskAmounts0 = "1" Then printToT = MsgBox("Do you wish to show item Prices on Invoice?" & vbCr & vbCr & "Note this message can be turned off in setup", CType(MsgBoxStyle.Question + MsgBoxStyle.YesNo, MsgBoxStyle), "Print Invoice")
        End If
        ' Show invoice SUBS dt 201005
        viewform.ShowDialog()
        pointForm.resetpos()
        Me.BringToFront()
    End Sub

    Private Sub Tminbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tminbut.Click
        Me.WindowState = FormWindowState.Minimized
    End Sub
    Private Sub exitbut_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmaxbut.MouseEnter, helpBut.MouseEnter, texitbut.MouseEnter, Tminbut.MouseEnter, printBut.MouseEnter, PartsOpt.MouseEnter, LoadIvbut.MouseEnter, allOpt.MouseEnter, OtherOpt.MouseEnter, quickBut.MouseEnter, CollateCk.MouseEnter, helpbox.MouseEnter, taggedbut.MouseEnter, nottagbut.MouseEnter, exitbut.MouseEnter
        ' Hover hint for the buttons and options, taken from each control's Tag.
        helpbox.Text = sender.tag
    End Sub

    Private Sub printBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles printBut.Click
        salesarch.Select()
        If salesarch.Items.Count = 0 Then
            MsgBox("No Items In arch ")
            Exit Sub
        End If
        ' CNT 6 (Yes) prints only the selected rows; 0 prints every row.
        CNT = 0
        If salesarch.SelectedIndices.Count > 1 Then
            CNT = MsgBox("Press YES to print Selected Items Only" & vbCr & "Press NO to print All items.", CType(MsgBoxStyle.Question + MsgBoxStyle.YesNo, MsgBoxStyle), "More than one Item was selected")
            If CNT <> 6 Then CNT = 0
            ' Fills the tagged subtotals that printarch uses in the footer when CNT is 6.
            taggedbut_Click(0, e)
        End If
        ' doctype 4 makes PrintPage call printarch.
        doctype = 4
        printtype()
        Me.Activate()
        Me.BringToFront()
    End Sub
    Sub printtype()
' utilform sets K. On 0 nothing is printed. On 1 the report prints. On 2 printer setup runs and
' the dialog is shown again through the label.
again:  K = 0
        P = 0
        utilform.viewbut.Visible = False
        utilform.condPrintbut.Visible = False
        utilform.PrintPanel.Visible = True
        utilform.Width = 239
        utilform.ShowDialog()
        Me.BringToFront()
        If K = 0 Then Exit Sub
        If K = 1 Then
            Me.Cursor = Cursors.WaitCursor
            alinex = Val(posCompSetup0.LEFTaline0) * 3.935
            aliney = Val(posCompSetup0.TOPaline0) * 3.935
            ' Resets the page state, so printarch starts at row 1 on page 1.
            J = 0
            I = 0
            pageNum = 1
            temptot = 0
            tot = 0
            subtot = 0
            Gtot = 0
            ' Print raises PrintPage once per page until HasMorePages is False.
            PrintDocument1.Print()
            start = 0
        End If
        If K = 2 Then
            Me.Cursor = Cursors.WaitCursor
            pag = PrinterSetup(PrintDocument1, True, False, System.Drawing.Printing.PaperKind.A4, 1)
            Me.Cursor = Cursors.Default
            GoTo again
        End If
        Me.Cursor = Cursors.Default
    End Sub
    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        ' sets off print sub of Doctype required

        On Error Resume Next

        '                                        Invoice 310305
        If doctype = 4 Then printarch(e)

        ' printarch sets pageNum to 0 after the last row or after an error. Any other value asks
        ' for another page.
        If pageNum = 0 Then
            e.HasMorePages = False
        Else
            e.HasMorePages = True
        End If

        Me.Focus()
    End Sub
    ''' <summary>
    ''' Draws the page heading: a 720 x 48 box at w + 25, the title centred on w + 390, the first
    ''' HEAD0 text and page number at the left, and today's long date near the right edge.
    ''' </summary>
    Sub PrintTopBox(ByVal e As Object, ByVal captions As String, ByVal w As Integer)
        'print rectangle with shadow.
        '            w=width & heigth 720x48
        Dim textWide As Integer
        Dim temp As String
        PDrawWidth = 0.5
        PForeColor = Color.Black
        PFillColor = Color.DarkGray
        PrintRectangle(e, w + 25, 10, 720, 48, 0, 5)
        PFontName = "times new roman"
        PFontUnderline = False
        PForeColor = Color.Black
        PFontItalic = False

        'print the Title
        PFontSize = 16
        PFontBold = True
        textWide = TextWidth(e, captions)
        ' Centres the title by starting half its width left of the middle. Example: a title 200
        ' wide starts at w + 290.
        PrintText(e, captions, w + 390 - textWide / 2, 18)
        ' Print the head and date/Page number
        PFontSize = 8
        PFontBold = False

        'print page info.
        temp = Trim(HEAD0(1).textdata0)
        PrintText(e, temp, w + 35, 42)
        temp = Format(Now, "Long Date")
        PrintText(e, temp, w + 735, 42, False)
        temp = "PAGE" & Str(pageNum)
        PrintText(e, temp, w + 35, 11)
    End Sub
    ''' <summary>
    ''' Prints one page of the list, starting at row J. It stops early when the page is full and
    ''' sets pageNum to 0 when the rows run out.
    ''' </summary>
    Sub printarch(ByVal e)
        Dim C As Integer
        Dim T As Integer
        Dim Temp As String
        ' J is 0 only on the first page; later pages carry on from the row after the last one
        ' printed.
        If J = 0 Then J = 1
        On Error GoTo L1
        Rub = toplabel.Text
        ' Reports printed from tagged rows get "Selected " added to the heading.
        If CNT = 6 Then Rub = "Selected " & Rub
        PrintTopBox(e, Rub, 0)

        ' Every time first thing this Sub does is place the basic name of 
        ' the report Purchase order 20011115 etc to cover error.

        '****************************************
        ' font for the body of the report
        PFontSize = 10
        PFontBold = True
        PFontItalic = True
        'print box
        C = 5
        T = 70
        Temp = "Part/Barcode"
        PrintText(e, Temp, 10, T)
        Temp = "Description"
        PrintText(e, Temp, 200, T)
        Temp = "Unit Sell+T"
        PrintText(e, Temp, 383, T)
        Temp = "Qty Sold"
        PrintText(e, Temp, 470, T)
        Temp = "Total+Tax"
        PrintText(e, Temp, 550, T)

        ' The last two column headings follow CollateCk, matching what PrintarchLine prints.
        If CollateCk.Checked = True Then
            Temp = "G.Profit%"
            PrintText(e, Temp, 623, T)
            Temp = "Profit $"
            PrintText(e, Temp, 705, T)
        Else
            Temp = "Sale No."
            PrintText(e, Temp, 630, T)
            Temp = "Invoice"
            PrintText(e, Temp, 710, T)
        End If
        T = T + 20
        PDrawWidth = 1.5
        PrintLine(e, 0, T, 765, T)
        '****************************************
        'body nomall letters
        PDrawWidth = 1

        PFontName = "Arial"
        PFontSize = 8
        PFontBold = False
        PFontItalic = False

        T = T + 5
        PFontSize = 8

        ' In selected-only mode, rows not selected in the list are skipped; J - 1 converts the
        ' 1-based row to the list's 0-based index.
        If CNT = 6 Then
            While J <= tempENDI
                If salesarch.Items(J - 1).Selected Then
                    PrintarchLine(e, T, J)
                    ' Once a printed row pushes T past 1050, the page ends. J is already advanced,
                    ' so the next page starts with the following row.
                    If T > 1050 Then
                        J = J + 1
                        pageNum = pageNum + 1
                        GoTo finished
                    End If
                End If
                J = J + 1
            End While
        Else
            ' Each row is printed, and the page ends after the first row that takes T past 1050.
            While J <= tempENDI

                PrintarchLine(e, T, J)
                J = J + 1
                If T > 1050 Then
                    pageNum = pageNum + 1
                    GoTo finished
                End If
            End While
        End If

        T = T + 5
        PDrawWidth = 1
        PrintLine(e, 0, T, 765, T)
        PDrawWidth = 1
        ' Reached only when every row has been printed, so 0 marks the last page.
        pageNum = 0
finished:
        ' print rectangle of whole report

        PDrawWidth = 1
        ' The column lines run from below the header down to the last row on every page, including
        ' continued ones.
        PrintLine(e, 0, 90, 0, T)
        PDrawWidth = 0.25
        PrintLine(e, 380, 90, 380, T)
        PrintLine(e, 455, 90, 455, T)
        PrintLine(e, 535, 90, 535, T)
        PrintLine(e, 625, 90, 625, T)
        PrintLine(e, 680, 90, 680, T)

        PDrawWidth = 1
        PrintLine(e, 765, 90, 765, T)

        'print footer if page numbers 0 print end of arch
        If pageNum > 0 Then
            ' A page that is not the last ends with a continuation note instead of totals.
            PDrawWidth = 0.25
            PrintLine(e, 0, T, 765, T)
            T = T + 10
            Temp = "*** MORE ON NEXT PAGE ***"
            PrintText(e, Temp, 5, T)
        Else
            ' print rectangle of whole report
            PrintLine(e, 0, T, 765, T)
            ' The last page prints totals: tagged subtotals when CNT is 6, otherwise the full
            ' totals. GP% and profit are added only in collate mode.
            PDrawWidth = 0.25
            T = T + 10
            PFontBold = True
            If CNT = 6 Then
                Temp = Format(subSarctot, "currency")
                PrintText(e, Temp, 623, T, False)
                If CollateCk.Checked = True Then
                    Temp = Format(subSarchGP, "0.00")
                    PrintText(e, Temp, 673, T, False)
                    Temp = Format(subSarchProf, "currency")
                    PrintText(e, Temp, 763, T, False)
                End If
            Else
                Temp = Format(Sarctot, "currency")
                PrintText(e, Temp, 623, T, False)
                If CollateCk.Checked = True Then
                    Temp = Format(SarchGP, "0.00")
                    PrintText(e, Temp, 673, T, False)
                    Temp = Format(SarchProf, "currency")
                    PrintText(e, Temp, 763, T, False)
                End If
            End If
            PFontBold = False
        End If
        Exit Sub

' An error shows the row number and error text, and pageNum 0 stops further pages.
L1:
        MsgBox("line" & Str(J) & " Error in document " & Str(Err.Number) & Err.Description)
        pageNum = 0
    End Sub
    ''' <summary>
    ''' Prints row AC at height T and moves T down 13, which printarch reads back through ByRef to
    ''' decide page breaks.
    ''' </summary>
    Private Sub PrintarchLine(ByVal e As Object, ByRef T As Integer, ByVal AC As Integer)
        Dim Temp As String
        ' Part rows print part number and name apart; the name goes through TextLongprint. Other
        ' rows print both fields joined.
        If Trim(temp0(AC).FileName0) <> "" Then
            Temp = Trim(temp0(AC).partnum0)
            PrintText(e, Temp, 7, T)
            TextLongprint(e, Trim(temp0(AC).partname0), 255, 125, T, 1, 0, 0)
        Else
            Temp = Trim(temp0(AC).partnum0 & temp0(AC).partname0)
            PrintText(e, Temp, 7, T)
        End If
        Temp = Format(Val(temp0(AC).Sell0), "currency")
        PrintText(e, Temp, 455, T, False)

        Temp = Trim(temp0(AC).Qty0)
        PrintText(e, Temp, 532, T, False)

        Temp = Format(Val(temp0(AC).Sell0) * Val(temp0(AC).Qty0), "currency")
        PrintText(e, Temp, 623, T, False)
        ' Collate rows print GP% and profit. Other rows print the sale number and the invoice text
        ' held in Retail0.
        If CollateCk.Checked = True Then
            Temp = Format(Val(temp0(AC).posInvRecnum0), "0.00")
            PrintText(e, Temp, 673, T, False)
            Temp = Format(Val(temp0(AC).Retail0), "c")
            PrintText(e, Temp, 763, T, False)
        Else
            Dim InvNo As Double = Val(temp0(AC).posInvRecnum0)
            Temp = InvNo.ToString
            PrintText(e, Temp, 673, T, False)
            Temp = Trim(temp0(AC).Retail0)
            PrintText(e, Temp, 695, T, True)
        End If
        T = T + 13
    End Sub
    Private Sub arch_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles salesarch.MouseClick
        ' A right-click opens the invoice like the Load button.
        If e.Button = MouseButtons.Right Then LoadIvbut_Click(" ", e)
    End Sub
    Private Sub helpBut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles helpBut.Click
        loadhelp("possales.htm")
    End Sub

    Private Sub archForm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Escape returns to ArcForm and F1 opens help; the key is suppressed after each.
        If e.KeyData = Keys.Escape Then texitbut_Click(0, e) : e.SuppressKeyPress = True
        If e.KeyData = Keys.F1 Then helpBut_Click(0, e) : e.SuppressKeyPress = True
    End Sub

    Private Sub arch_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles salesarch.MouseLeave
        rf = 1
    End Sub

    Private Sub totalPanel_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles totalPanel.MouseEnter
        rf = 0
    End Sub

    Private Sub toplabel_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles toplabel.MouseEnter
        rf = 0
    End Sub

    Private Sub exitbut_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles exitbut.Enter, LoadIvbut.Enter, printBut.Enter, quickBut.Enter, helpBut.Enter, tmaxbut.Enter, texitbut.Enter, Tminbut.Enter, taggedbut.Enter, nottagbut.Enter
        helpbox.Text = sender.tag
    End Sub

    Private Sub perLabel_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles profLabel.MouseEnter, GpLabel.MouseEnter, totLabel.MouseEnter
        helpbox.Text = sender.tag
    End Sub

    ''' <summary>
    ''' Collate is only available with Parts. Choosing another option disables and unchecks it, and
    ''' the list is rebuilt through VisibleChanged.
    ''' </summary>
    Private Sub allOpt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles allOpt.Click, PartsOpt.Click, OtherOpt.Click, CollateCk.Click
        salesarch.Select()
        If PartsOpt.Checked = True Then
            CollateCk.Enabled = True
        Else
            CollateCk.Enabled = False
            If CollateCk.Checked = True Then CollateCk.Checked = False
        End If
        salesForm_VisibleChanged(sender, e)
    End Sub

    Private Sub quickBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles quickBut.Click
        salesarch.Select()
        ' Goes to pointForm and hides this form, which rebuilds when it is next shown.
        pointForm.Show()
        Me.Hide()
    End Sub
End Class
