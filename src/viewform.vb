''' <summary>
''' A print-preview window that shows the shared totalreport document and hands each page render to
''' a drawing routine on another form, chosen by the global viewtype. Showing the form resets the
''' shared paging globals (J, pageNum, alinex, aliney) and reassigns the document so the preview
''' renders again. The PrintPage handler reads pageNum after each page to decide whether another
''' page follows. The print button resets the same globals and sends output to a printer path picked
''' by viewtype and doctype; exit and next detach the document before hiding.
''' </summary>
Public Class viewform


    Private Sub viewform_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = CurDir() & "\ POS - " & bizName
        PrintPreviewControl1.Document = totalreport
        ' Val gives 0 for an empty or non-numeric setting, so the preview is put on A4 unless the
        ' setting is a non-zero number.
        If Val(AllSetup0.checkA4Page0) = 0 Then
            PrinterSetup(PrintPreviewControl1.Document, False, False, Drawing.Printing.PaperKind.A4, 1)
        End If

    End Sub

    Private Sub viewform_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged

        ' Hiding the form also raises this event, and exiting here keeps a hide from resetting the
        ' paging state.
        If Me.Visible = False Then Exit Sub
        PrintPreviewControl1.InvalidatePreview()

        ' The back-page terms button is offered only for view types 0 to 3, the list-form layouts.
        If viewtype < 4 Then
            stylebut.Visible = True
        Else
            stylebut.Visible = False
        End If

        ' Paging restarts at page 1 with default offsets of 20 and 10. Reassigning Document makes
        ' the control build the preview again from the reset state.
        alinex = 20 : aliney = 10
        PrintPreviewControl1.Rows = 1
        J = 0 : pageNum = 1
        PrintPreviewControl1.Document = totalreport

    End Sub

    Private Sub totalreport_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles totalreport.PrintPage

        If viewtype = 0 Then
            listForm.PrintSTDformData(e)
        End If
        If viewtype = 1 Then
            listForm.PrintcutformData(e)
        End If
        If viewtype = 2 Then
            listForm.PrintsmallformData(e)
        End If
        If viewtype = 3 Then
            listForm.PrintlongformData(e)
        End If

        If viewtype = 14 Then
            setupform.daytakePrintA4(e)
        End If

        If viewtype = 6 Then
            'printing back page terms
            listForm.Printbackpage(e)
        End If


        ' The page routines set pageNum to 0 when they are done, and any other value asks for
        ' another page. If a routine moves pageNum to 2 and the next call sets it to 0, Rows stays
        ' 2 and the label reads 2.
        If pageNum = 0 Then
            e.HasMorePages = False
        Else
            e.HasMorePages = True
            PrintPreviewControl1.Rows = pageNum
        End If

        toplabel.Text = "TOTAL PAGES =" & Str(PrintPreviewControl1.Rows)
        Activate()

    End Sub

    Private Sub PrintReportBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles printreportbut.Click

        changeamount = " " : exportboxs = 0

        ' The setup offsets are scaled by 3.78 before the page routines use them, so a setting of
        ' 10 gives 37.8.
        alinex = Val(posCompSetup0.LEFTaline0) * 3.78
        aliney = Val(posCompSetup0.TOPaline0) * 3.78


        If viewtype = 14 Then
            ' The Yes/No answer is kept in the global CNT rather than used here.
            CNT = MsgBox("Would You like to Print all transactions or just totals" & Chr(13) & _
                         "Press YES for ALL" & Chr(13) & _
                         "Press NO for just totals", vbQuestion + vbYesNo)

            J = 0 : I = 0
            pageNum = 1

            temptot = 0 : tot = 0 : subtot = 0 : Gtot = 0

            ' As in setup's printtype: a docket print leaves PrintDocument1 on the docket printer;
            ' A4 goes to the default printer.
            setupform.PrintDocument1.PrinterSettings.PrinterName = New Drawing.Printing.PrinterSettings().PrinterName
            ' With docket printing enabled, the user chooses between the docket printer (doctype
            ' 15) and A4 on the default printer (doctype 14).
            If Val(posCompSetup0.IDockPrint0) = 1 Then
                If MsgBox("Print to the Docket Printer", vbYesNo + vbQuestion, "Select Printer") = MsgBoxResult.Yes Then
                    doctype = 15
                    setupform.PrintPosType()
                Else
                    doctype = 14
                    setupform.PrintDocument1.Print()
                End If
            Else
                doctype = 14
                setupform.PrintDocument1.Print()
            End If

        Else


            ' Transactions (doctype below 4) print through pointForm, with ivlin and the points
            ' and tax totals also cleared.
            If doctype < 4 Then
                'transaction printing

                J = 0 : pageNum = 1

                temptot = 0 : tot = 0 : subtot = 0 : Gtot = 0 : PointsTotal = 0 : TaxTotal = 0

                ivlin = 0
                pointForm.PrintInvType()
                My.Application.DoEvents()
                Activate()

            Else
                'deliveries/payments

                If doctype > 9 Then

                    ' Each copy resets the counters and totals, so every copy starts on page 1
                    ' with zero totals. copys comes from butPrint's printer dialog.
                    For copyNumber As Integer = 1 To copys

                        J = 0 : pageNum = 1

                        temptot = 0 : tot = 0 : subtot = 0 : Gtot = 0 : PointsTotal = 0 : TaxTotal = 0

                        ivlin = 0
                        PrintPreviewControl1.Document.Print()

                    Next

                Else
                    ' Doctypes 4 to 9 print once, with no copy loop.
                    J = 0 : pageNum = 1

                    temptot = 0 : tot = 0 : subtot = 0 : Gtot = 0

                    ' The back page (doctype 6) prints through the list form's document, as Print Back of
                    ' Page does; under Mono the preview's own document prints only to the preview.
                    listForm.PrintDocument1.Print()

                End If


                ' DoEvents lets pending window messages run before the form is brought back to the
                ' front.
                My.Application.DoEvents()
                Activate()

            End If
        End If

    End Sub

    Private Sub butPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butPrint.Click

        ' PrinterSetup's result becomes the copy count used by the delivery and payment print
        ' loop.
        copys = PrinterSetup(totalreport, True, False, Drawing.Printing.PaperKind.A4, copys)

    End Sub

    Private Sub NumericUpDown1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDown1.ValueChanged
        PrintPreviewControl1.Zoom = NumericUpDown1.Value / 100
        ' At zoom below 61%, pages are shown two across.
        If NumericUpDown1.Value < 61 Then
            PrintPreviewControl1.Columns = 2
        Else
            PrintPreviewControl1.Columns = 1
        End If
    End Sub

    Private Sub texitbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles texitbut.Click
        exportboxs = 0
        ' Detaching the document stops the hidden preview from rendering, and showing the form
        ' reattaches it.
        PrintPreviewControl1.Document = Nothing
        Me.Hide()
    End Sub

    Private Sub tmaxbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmaxbut.Click
        If Me.WindowState = FormWindowState.Maximized Then
            Me.WindowState = FormWindowState.Normal
            Me.Height = 718
            Me.Width = 1020
        Else
            ' When the window is smaller than the default in both dimensions, it returns to 1020
            ' by 718 instead of maximizing.
            If Me.Height < 710 And Me.Width < 1010 Then
                Me.Height = 718
                Me.Width = 1020
            Else
                Me.WindowState = FormWindowState.Maximized
            End If
        End If
    End Sub

    Private Sub Tminbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tminbut.Click
        Me.WindowState = FormWindowState.Minimized
    End Sub

    Private Sub viewform_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Esc and F1 reuse the button handlers, and suppressing the key keeps it from reaching the
        ' focused control.
        If e.KeyData = Keys.Escape Then texitbut_Click(0, e) : e.SuppressKeyPress = True
        If e.KeyData = Keys.F1 Then helpBut_Click(0, e) : e.SuppressKeyPress = True
    End Sub

    Private Sub helpBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles helpBut.Click
        loadhelp("view.htm")
    End Sub

    Private Sub printreportbut_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles helpBut.MouseEnter, texitbut.MouseEnter, tmaxbut.MouseEnter, Tminbut.MouseEnter, butPrint.MouseEnter, printreportbut.MouseEnter, helpbox.MouseEnter, stylebut.MouseEnter, toplabel.MouseEnter, PrintPreviewControl1.MouseEnter, NumericUpDown1.Enter
        ' Hovering over a control shows its Tag as help text.
        helpbox.Text = sender.tag
    End Sub

    Private Sub stylebut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles stylebut.Click
        payoptPrn = 0
        If MsgBox("Do you wish to Print Payment Details as well as Conditions of Sales.", _
                  vbQuestion + vbYesNo, "Print Conditions") = MsgBoxResult.Yes Then payoptPrn = 1
        ' This switches to the back-page layout, then reruns the visibility handler to reset
        ' paging and render the preview again.
        doctype = 6 : viewtype = 6
        viewform_VisibleChanged(Nothing, Nothing)
    End Sub

    Private Sub nextBut_Click(sender As Object, e As EventArgs) Handles nextBut.Click
        ' nextinvshow is set to 1 before the form hides.
        nextinvshow = 1
        exportboxs = 0
        PrintPreviewControl1.Document = Nothing
        Me.Hide()
    End Sub
End Class
