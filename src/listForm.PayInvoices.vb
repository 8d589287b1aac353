' Invoice list handlers that pay selected invoices or a typed invoice number, save list and book
' settings, run quick filter buttons and show help text. Paying checks the selection, then sets
' lock tag "1" on the lead invoice's header in its prefix's invtop.iv4 through loadone and
' saveone, which work through IvTopRec0. A single invoice usually goes to pointForm. Several
' invoices are combined into ivpayaray0 for Payform. After either path the lock is set back to "0"
' and the affected IvAray0 rows are refreshed from disk. IvAray0 is one-based against the list's
' zero-based indices.
Partial Public Class listForm
    Inherits System.Windows.Forms.Form

    Private Sub PayBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PayBut.Click

        Dim Paynumcount As Integer
        Dim Gtotal As Decimal
        Dim LinkedAct As Integer
        Dim Getdoc As String
        Dim Taxtot As Decimal
        Dim total As Decimal
        loaddate()
        Listall.Select()
        If Listall.Items.Count = 0 Then
            MsgBox("No Items In List ", MsgBoxStyle.Critical, "Invoice list ")
            Exit Sub
        End If
        If Listall.SelectedIndices.Count = 0 Then
            MsgBox("A Reccord Was Not Selected", MsgBoxStyle.Critical, "Invoice list ")
            Exit Sub
        End If
        ' The focused row is the lead invoice: its number, prefix and account drive everything
        ' below, so it must also be selected.
        If Listall.FocusedItem.Selected = False Then
            MsgBox("The Last Invoice clicked was not Highlighted." & Chr(13) &
           "Please Click and Highlight the Last Invoice Even if it looks ok.", MsgBoxStyle.Critical, "Invoice list ")
            Exit Sub
        End If

        listallindex = Listall.FocusedItem.Index
        ' List row 0 maps to IvAray0(1), which is why later loops use J + 1.
        listallnum = listallindex + 1

        InvNumber = Val(IvAray0(listallnum).recordnum0)
        Pre = IvAray0(listallnum).IPre0
        LinkedAct = 0
        If Val(IvAray0(listallnum).LinkedActnum0) > 0 Then LinkedAct = Val(IvAray0(listallnum).LinkedActnum0)
        custrecnum = Val(IvAray0(listallnum).Actnum0)
        ' A row passes silently when it belongs to the lead account, either directly or through
        ' its linked account. Otherwise it must match the lead's linked account, and any other row
        ' stops the whole payment.
        For Each J In Listall.SelectedIndices
            If Val(IvAray0(J + 1).Actnum0) = custrecnum Or Val(IvAray0(J + 1).LinkedActnum0) = custrecnum Then

            ElseIf Val(IvAray0(J + 1).Actnum0) = LinkedAct Or Val(IvAray0(J + 1).LinkedActnum0) = LinkedAct Then
                ' A row reaches here only by matching LinkedAct. When LinkedAct is 0, that match
                ' only means the row has an empty account or link field. Example: lead account 12
                ' with no link, and a row with account 30 and no link: 0 equals 0, so the row
                ' lands here and is rejected.
                If LinkedAct = 0 Then
                    MsgBox("Not All Invoices Selected have the same Account or Linked Account Number." & Chr(13) &
                         "Please Reselect for One Customer Only.", MsgBoxStyle.Critical, "Pay Invoice")
                    Exit Sub
                End If
            Else
                MsgBox("Not All Invoices Selected have the same Account or Linked Account Number." & Chr(13) &
                       "Please Reselect for One Customer Only.", MsgBoxStyle.Critical, "Pay Invoice")
                Exit Sub
            End If

            ' Any one of P, E, Q, B or J blocks the whole batch. An empty status is blocked too,
            ' because InStr returns 1 for an empty search string.
            If InStr("PEQBJ", IvAray0(J + 1).Stat0) > 0 Then
                MsgBox("Invoice Status must be [Invoice] [Lay By] or [Hire] to Pay or Part Pay." &
                Chr(13) & "Note: to Part Pay a Job Card change to Invoice then back to Job Card.", MsgBoxStyle.Critical, "Pay Invoice")

                Exit Sub
            End If

            ' Outstanding is the total minus the part paid. A row with nothing outstanding blocks
            ' the batch.
            If Val(IvAray0(J + 1).invTotal0) - Val(IvAray0(J + 1).PartPaid0) = 0 Then
                MsgBox("Zero Total Invoices can not be paid to ledger. " & Chr(13) &
           "If Need be Manually change to Paid", MsgBoxStyle.Critical, "Pay Invoice")
                Exit Sub
            End If
        Next

        ' Lock tag "1" means another session has the lead invoice open.
        loadone(Pre & "invtop.iv4", InvEndi, InvNumber, 20, IvTopLn)
        If IvTopRec0.locktag0 = "1" Then
            If MsgBox("This Invoice is tagged as being edited by another user." & Chr(13) &
        "Please check, if not press Yes to override tag.", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.Critical + MsgBoxStyle.DefaultButton2, "Networking Warning") = MsgBoxResult.No Then Exit Sub

            If UCase(InputBox("Type 'OK' to Enter Network Locked Invoice", " Network Locked Invoice")) <> "OK" Then Exit Sub
            ' The header is re-read after the override, so the tag is set on the latest copy.
            loadone(Pre & "invtop.iv4", InvEndi, InvNumber, 20, IvTopLn)
        End If

        ' In books whose prefix reads as a nonzero number, a hire-status header also gets its hire
        ' tag in the same save that locks it.
        If Val(Pre) > 0 And IvTopRec0.Stat0 = "H" Then IvTopRec0.hiretag0 = "H"
        IvTopRec0.locktag0 = "1"
        saveone(Pre & "invtop.iv4", InvEndi, InvNumber, 20, IvTopLn)
        ' Timer1 stays off during payment. It is turned back on only on the nothing-paid path
        ' below.
        Timer1.Enabled = False

        ' With one invoice, the payment goes through pointForm unless both the small receipt and
        ' docket print settings are 1. In that case it falls through to the Payform path.
        If Listall.SelectedIndices.Count = 1 Then
            If Val(posCompSetup0.smallreceipt0) = 1 And Val(posCompSetup0.IDockPrint0) = 1 Then

            Else
                Timer1.Enabled = False
                Me.Hide()
                pointForm.loadOldInvToPos()


                Timer1.Enabled = False
                listreturn = 1
                loadone(Pre & "invtop.iv4", InvEndi, InvNumber, 20, IvTopLn)
                IvTopRec0.locktag0 = "0"
                saveone(Pre & "invtop.iv4", InvEndi, InvNumber, 20, IvTopLn)
                ' Rub keeps the row's ArayRecNum0, because assigning the header over the row
                ' replaces that field.
                Rub = IvAray0(listallnum).ArayRecNum0
                IvAray0(listallnum) = IvTopRec0
                IvAray0(listallnum).ArayRecNum0 = Rub

                Exit Sub

            End If
        End If
        Listall.Enabled = False
        ' Slot 0 holds the combined record and slots 1 to Paycount hold each selected header.
        ReDim ivpayaray0(Listall.SelectedIndices.Count + 1)
        Paycount = 0
        ' IvTopRec0 still holds the lead header here, so the combined record starts from it.
        ivpayaray0(0) = IvTopRec0

        Gtotal = 0
        Taxtot = 0
        total = 0
        For Each J In Listall.SelectedIndices
            Paycount = Paycount + 1
            Getdoc = IvAray0(J + 1).IPre0
            Paynumcount = Val(IvAray0(J + 1).recordnum0)
            ' Each load replaces IvTopRec0, which is why the lead header is reloaded after the
            ' loop.
            loadone(Getdoc & "invtop.iv4", InvEndi, Paynumcount, 20, IvTopLn)
            ivpayaray0(Paycount) = IvTopRec0

            ' Gtotal sums the outstanding amounts, total sums the full totals and Taxtot sums the
            ' full tax. Example: invoices of 100 with 20 part paid and 10 tax, plus 50 with 0 part
            ' paid and 5 tax, give Gtotal 130, total 150 and Taxtot 15.
            Gtotal = Gtotal + CDec(Val(IvAray0(J + 1).invTotal0) - Val(IvAray0(J + 1).PartPaid0))
            Taxtot = Taxtot + CDec(Val(IvAray0(J + 1).invtaxtot0))
            total = total + CDec(Val(IvAray0(J + 1).invTotal0))

        Next



        loadone(Pre & "invtop.iv4", InvEndi, InvNumber, 20, IvTopLn)
        ivpayaray0(0).invTotal0 = Format(Gtotal, "0.00##")
        ivpayaray0(0).PartPaid0 = "0 "
        ' The combined tax comes from GettaxonsubF given the three sums, and the combined record
        ' shows nothing part paid.
        ivpayaray0(0).invtaxtot0 = Trim(Format(GettaxonsubF(Gtotal, total, Taxtot), "#0000000.00##"))

        Payform.multbut.Enabled = True
        Payform.accrualLabel.Visible = False
        Payform.okbut.Enabled = True
        ' With GST accrual "1", OK is disabled for a multiple-invoice payment. The single-invoice
        ' case below turns it back on.
        If AllSetup0.gstaccrual0 = "1" Then
            Payform.okbut.Enabled = False
            Payform.accrualLabel.Visible = True
        End If
        If Paycount = 1 Then
            Payform.multbut.Enabled = False
            Payform.okbut.Enabled = True
            Payform.accrualLabel.Visible = False
        End If
        Timer1.Enabled = False
        ' Modal, so the lock release and refresh run only after Payform closes.
        Payform.ShowDialog()


        ' The lock is released whether or not anything was paid.
        loadone(Pre & "invtop.iv4", InvEndi, InvNumber, 20, IvTopLn)
        IvTopRec0.locktag0 = "0"
        saveone(Pre & "invtop.iv4", InvEndi, InvNumber, 20, IvTopLn)
        ' An amount of 0 means nothing was paid. The list is re-enabled and the rows are left as
        ' they were.
        If Payform.amtbox.Text = 0 Then
            Listall.Enabled = True
            Me.BringToFront()
            Timer1.Enabled = True
            Exit Sub
        End If

        ' Rows are re-read so the list shows what Payform saved. Pre and InvNumber are left
        ' holding the last selected row's values.
        For Each J In Listall.SelectedIndices
            InvNumber = Val(IvAray0(J + 1).recordnum0)
            Pre = IvAray0(J + 1).IPre0
            loadone(Pre & "invtop.iv4", InvEndi, InvNumber, 20, IvTopLn)
            Rub = IvAray0(J + 1).ArayRecNum0
            IvAray0(J + 1) = IvTopRec0
            IvAray0(J + 1).ArayRecNum0 = Rub
        Next

        Listall.Enabled = True
        Timer1.Enabled = False
        loadPosToInvoicingREC(PosTop0, posBot0)
        ' Prints only when the Alwaysprint setting is 1.
        If Val(posCompSetup0.Alwaysprint0) = 1 Then pointForm.PrintInvType()
        P = 0
        pointForm.resetpos()
        Me.Hide()
        Exit Sub

    End Sub

    Private Sub PHBox_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PHBox.MouseDoubleClick, Mobbox.MouseDoubleClick

        ' Dials the number shown in whichever box was double-clicked, the phone box or the mobile
        ' box, through the configured COM port and baud rate.
        DialComPort(Trim(pinSetup0.PhComPort0), Trim(pinSetup0.PhBaudRate0), sender.text)

    End Sub

    Private Sub bookBox_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bookBox.Leave
        Dim t As String
        Dim c As String
        t = Trim(bookBox.Text)
        c = ""
        ' Keeps only characters found in the uppercase letter and digit list. Example: "A-12 B"
        ' becomes "A12B".
        For I = 1 To Len(t)
            If InStr("ABCDEFGHIJKLMNOPQRSTUVWXYZ0123456789", Mid(t, I, 1)) > 0 Then c = c & Mid(t, I, 1)
        Next
        t = c
        bookBox.Text = t
        ' Re-reads the setup record, changes only the book list field, then saves it back.
        loadone("invSetup" & computer & ".fil", 0, 1, 7, compsetupln)
        ivCompSetup0.ivprelist0 = t & " "
        saveone("invSetup" & computer & ".fil", 0, 1, 7, compsetupln)

    End Sub


    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        findBox.Text = ""

    End Sub

    Private Sub savebookBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles savebookBut.Click
        ' If more than one box is checked, the last one checked wins. If none is checked, the
        ' stored value is left unchanged.
        If BookAllCk.Checked = True Then posCompSetup0.listbooktype0 = "0"
        If CurrentBkCk.Checked = True Then posCompSetup0.listbooktype0 = "1"
        If EnteredBkCk.Checked = True Then posCompSetup0.listbooktype0 = "2"
        saveone("posSetup" & computer & ".fil", 0, 1, 17, compsetupln)

    End Sub

    Public Sub npaidBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles npaidBut.Click

        SalesCk.Checked = True
        ' The filter boxes are set before OkTopBut_Click runs, so that call lists unpaid sales.
        FormAllCk.CheckState = CheckState.Checked
        findBox.Text = ""
        NotPaidCk_Click(Nothing, Nothing)
        OkTopBut_Click(Nothing, Nothing)
        resetlistall()
        FormAllCk.CheckState = CheckState.Checked
        PayAllCk_Click(Nothing, Nothing)
    End Sub

    Private Sub qkLaybuyBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles qkLaybuyBut.Click
        ' Each click appends " As Layby" again, so repeated clicks add it more than once.
        toptext = toptext & " As Layby"
        findBox.Text = ""
        FormAllCk.CheckState = CheckState.Checked
        FormAllCk.Checked = False


        LaybuyCk.Checked = True
        NotPaidCk_Click(Nothing, Nothing)
        OkTopBut_Click(Nothing, Nothing)
        FormAllCk.CheckState = CheckState.Checked
        PayAllCk_Click(Nothing, Nothing)
    End Sub

    Private Sub paidBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles paidBut.Click
        SalesCk.Checked = True
        FormAllCk.CheckState = CheckState.Checked
        findBox.Text = ""
        PaidCk_Click(Nothing, Nothing)
        OkTopBut_Click(Nothing, Nothing)
        FormAllCk.CheckState = CheckState.Checked
        PayAllCk_Click(Nothing, Nothing)
    End Sub

    Private Sub AllBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AllBut.Click
        SalesCk.Checked = True
        FormAllCk.CheckState = CheckState.Checked
        ' A single space here, where the other quick buttons clear findBox to empty.
        findBox.Text = " "
        PayAllCk_Click(Nothing, Nothing)
        OkTopBut_Click(Nothing, Nothing)
    End Sub

    Private Sub savebookBut_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.MouseEnter, AllBut.MouseEnter, paidBut.MouseEnter, npaidBut.MouseEnter, savebookBut.MouseEnter, qkLaybuyBut.MouseEnter
        ' Help text comes from the control's Tag.
        helpbox.Text = sender.tag
    End Sub

    ''' <summary>
    ''' qkLaybuyBut shows its help on mouse enter only, not on focus.
    ''' </summary>
    Private Sub savebookBut_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.Enter, AllBut.Enter, paidBut.Enter, npaidBut.Enter, savebookBut.Enter
        helpbox.Text = sender.tag
    End Sub

    Private Sub loadInvProBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles loadInvProBut.Click
        loadprogram("invoice.exe")

    End Sub

    Private Sub paynumberBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles paynumberBut.Click
        Dim LinkedAct As Integer
        Rub = UCase(Trim(InputBox("Enter Invoice Number to Pay", "Pay Invoice To Ledger")))

        If Rub = "" Then Exit Sub
        ' The first character is the book prefix and the rest is the number. Example: "b57" is
        ' uppercased, giving Pre "B" and number "57".
        InvNumber = Mid(Rub, 2, Len(Rub) - 1)
        Pre = Mid(Rub, 1, 1)

        LinkedAct = 0
        loadone(Pre & "invtop.iv4", InvEndi, InvNumber, 20, IvTopLn)
        If Val(IvTopRec0.LinkedActnum0) > 0 Then LinkedAct = Val(IvTopRec0.LinkedActnum0)
        custrecnum = Val(IvTopRec0.Actnum0)

        ' Only the status and outstanding checks apply here. The account values above take part in
        ' no account match on this path.
        If InStr("PEQBJ", IvTopRec0.Stat0) > 0 Then
            MsgBox("Invoice Status must be [Invoice] [Lay By] or [Hire] to Pay or Part Pay." &
            Chr(13) & "Note: to Part Pay a Job Card change to Invoice then back to Job Card.", MsgBoxStyle.Critical, "Pay Invoice")

            Exit Sub
        End If

        If Val(IvTopRec0.invTotal0) - Val(IvTopRec0.PartPaid0) = 0 Then
            MsgBox("Zero Total Invoices can not be paid to ledger. " & Chr(13) &
       "If Need be Manually change to Paid", MsgBoxStyle.Critical, "Pay Invoice")
            Exit Sub
        End If


        If IvTopRec0.locktag0 = "1" Then
            If MsgBox("This Invoice is tagged as being edited by another user." & Chr(13) &
        "Please check, if not press Yes to override tag.", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.Critical + MsgBoxStyle.DefaultButton2, "Networking Warning") = MsgBoxResult.No Then Exit Sub

            If UCase(InputBox("Type 'OK' to Enter Network Locked Invoice", " Network Locked Invoice")) <> "OK" Then Exit Sub
            loadone(Pre & "invtop.iv4", InvEndi, InvNumber, 20, IvTopLn)
        End If

        If Val(Pre) > 0 And IvTopRec0.Stat0 = "H" Then IvTopRec0.hiretag0 = "H"
        ' The invoice stays locked while pointForm loads it and runs its pay handler, and is
        ' unlocked right after that handler returns.
        IvTopRec0.locktag0 = "1"
        saveone(Pre & "invtop.iv4", InvEndi, InvNumber, 20, IvTopLn)
        Timer1.Enabled = False
        pointForm.loadOldInvToPos()
        pointForm.BringToFront()
        Me.Hide()
        pointForm.BringToFront()
        Timer1.Enabled = False
        pointForm.payBut_Click(Nothing, Nothing)
        loadone(Pre & "invtop.iv4", InvEndi, InvNumber, 20, IvTopLn)
        IvTopRec0.locktag0 = "0"
        saveone(Pre & "invtop.iv4", InvEndi, InvNumber, 20, IvTopLn)

    End Sub

    Private Sub LoadunpaidCk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LoadunpaidCk.Click
        ' Saved straight to this computer's POS setup file.
        If LoadunpaidCk.Checked = True Then posCompSetup0.listunpaidCk0 = "1" Else posCompSetup0.listunpaidCk0 = "0"
        saveone("posSetup" & computer & ".fil", 0, 1, 17, compsetupln)
    End Sub
End Class
