' Sends an invoice, day-take or till-cash document to the docket printer set in posCompSetup0, or
' to an A4 printer or preview. PrintPosType chooses the route from the docket port and baud
' settings: a serial COM port, a Windows printer through PrintDocument1 ("WD" ports), or an
' LPT/V-PORT port. printtype runs the utilform dialog for A4 printing and acts on the K value the
' dialog leaves behind. PrintDocument1_PrintPage hands each page to a renderer chosen by doctype
' and uses pageNum to decide whether another page follows. Callers must reset the shared counters
' (J, I, pageNum and the totals) before each Print.
Imports System.Drawing.Printing
Imports RareFind.DigitalDocumentCreation
Partial Public Class setupform
    Inherits System.Windows.Forms.Form

    Private Sub DrawPort_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DrawPort.TextChanged
        ' Printer sockets and LPT ports take no baud rate, so the baud box is disabled; for
        ' example " lpt1" trims and upper-cases to "LPT1" and disables it.
        If UCase(Trim(DrawPort.Text)) = "PRINTER SOCKET" Or Mid(UCase(Trim(DrawPort.Text)), 1, 3) = "LPT" Then
            DBaudRate.Enabled = False
        Else
            DBaudRate.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' Keeps the label's enabled state in step with its combo, whichever code toggles the combo.
    ''' </summary>
    Private Sub DBaudRate_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DBaudRate.EnabledChanged
        cdBaudRLabel.Enabled = DBaudRate.Enabled
    End Sub
    Private Sub PBaudRate_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles PBaudRate.EnabledChanged
        pbaudrLabel.Enabled = PBaudRate.Enabled
    End Sub


    Sub PrintPosType()

        ' MsgBox returns MsgBoxResult, where Yes is 6, so "6" means prices are shown when the
        ' question is turned off.
        printToT = "6" ' has to invoice
        If posCompSetup0.AskAmounts0 = "1" Then
            printToT = MsgBox("Do you wish to show Item Prices on Invoice?" & Chr(13) & Chr(13) & "Note this message can be turned off in setup", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Print Invoice")
        End If

        ' A baud of "V-PORT" keeps a COM port off the serial route and sends it to the LPT branch
        ' instead.
        If Mid(posCompSetup0.IDocketPort0, 1, 3) = "COM" And posCompSetup0.IDocketBaud0 <> "V-PORT" Then
            setComPort(posCompSetup0.IDocketPort0, posCompSetup0.IDocketBaud0)
            Dim y As Integer
            For y = 1 To copys
                ' The port is closed first if already open, then reopened for each copy so each
                ' copy starts on a fresh connection.
                If SerialPort1.IsOpen Then SerialPort1.Close()
                SerialPort1.Open()
                If doctype = 2 Then
                    escInvoicePrint(SerialPort1)
                End If
                If doctype = 15 Then
                    escDaytakePrint(SerialPort1)
                End If
                If doctype = 16 Then
                    escTillCashPrint(SerialPort1)
                End If
                SerialPort1.Close()
            Next y

        Else
            ' This On Error covers the rest of the sub, so a failure on any route from here lands
            ' in printSetup_Error.
            If Mid(Trim(posCompSetup0.IDocketPort0), 1, 2) = "WD" Then
                On Error GoTo printSetup_Error
                Cursor = Cursors.WaitCursor
                PrintDocument1.PrinterSettings.PrinterName = Trim(posCompSetup0.docketName0)
                ' PrintableArea is in hundredths of an inch, so an area over 3.5 inches wide calls
                ' GetDocketPrinter and then sets the printer name again.
                If PrintDocument1.DefaultPageSettings.PrintableArea.Width > 350 Then
                    GetDocketPrinter(posCompSetup0.docketName0)
                    PrintDocument1.PrinterSettings.PrinterName = Trim(posCompSetup0.docketName0)
                End If
                ' Docket output uses a fixed offset of 1,1 rather than the A4 alignment values
                ' that printtype works out.
                alinex = 1 : aliney = 1
                Dim y As Integer
                For y = 1 To copys
                    ' The PrintPage renderers read these counters, so they are cleared before
                    ' every copy.
                    J = 0 : I = 0
                    temptot = 0 : tot = 0 : subtot = 0 : Gtot = 0
                    ' Only doctypes 2, 15 and 16 print on this route; any other doctype loops over
                    ' the copies without output.
                    If doctype = 2 Then PrintDocument1.Print()
                    If doctype = 15 Then PrintDocument1.Print()
                    If doctype = 16 Then PrintDocument1.Print()
                Next y
                Cursor = Cursors.Default

            Else
                ' Port values matching none of the three routes give no output and no message.
                If Mid(posCompSetup0.IDocketPort0, 1, 3) = "LPT" Or posCompSetup0.IDocketBaud0 = "V-PORT" Then
                    LPTPortPrinterModule.lptPort1.Port = UCase(Trim(posCompSetup0.IDocketPort0))
                    Dim y As Integer
                    For y = 1 To copys
                        LPTPortPrinterModule.lptPort1.Open()
                        If doctype = 2 Then escInvoicePrint(LPTPortPrinterModule.lptPort1)
                        If doctype = 15 Then escDaytakePrint(LPTPortPrinterModule.lptPort1)
                        If doctype = 16 Then escTillCashPrint(LPTPortPrinterModule.lptPort1)
                        LPTPortPrinterModule.lptPort1.Close()
                    Next y
                Else
                    'NOW DO NOTHING
                End If
            End If

        End If

        ' Keeps normal flow out of the error handler below.
        Exit Sub
printSetup_Error:
        Cursor = Cursors.Default
        MsgBox("Printer setups are not right" & posCompSetup0.docketName0, MsgBoxStyle.Critical, "Error Printing")

    End Sub
    Sub printtype()
Startagain:
        ' K is cleared before the dialog opens, so closing utilform without a choice exits at the
        ' K = 0 test.
        K = 0 : P = 0
        ' For doctype 14 the dialog offers View in place of the conditional print button.
        If doctype = 14 Then
            utilform.viewbut.Visible = True
            utilform.condPrintbut.Visible = False
        End If
        utilform.PrintPanel.Visible = True
        utilform.Width = 239

        utilform.ShowDialog()
        BringToFront()
        If K = 0 Then Exit Sub
        If K = 1 Then
            ' A copy count of 0 is treated as 1.
            If copys = 0 Then copys = 1
            Cursor = Cursors.WaitCursor
            ' The alignment settings are scaled by 3.935; for example, LEFTaline0 "10" gives
            ' alinex 39.35.
            alinex = Val(posCompSetup0.LEFTaline0) * 3.935
            aliney = Val(posCompSetup0.TOPaline0) * 3.935
            ' A docket print or test leaves PrintDocument1 on the docket printer; A4 goes to the
            ' default printer.
            PrintDocument1.PrinterSettings.PrinterName = New PrinterSettings().PrinterName
            Dim y As Integer
            For y = 1 To copys
                J = 0 : I = 0
                ' pageNum starts at 1 so that a multi-page renderer (doctype 14) can count pages
                ' and go on.
                pageNum = 1
                temptot = 0 : tot = 0 : subtot = 0 : Gtot = 0
                PrintDocument1.Print()
            Next y
            Cursor = Cursors.Default
        End If
        If K = 2 Then
            Cursor = Cursors.WaitCursor
            ' PrinterSetup returns the copy count chosen there, and the jump shows the dialog
            ' again so the user can then print.
            copys = PrinterSetup(PrintDocument1, True, False, PaperKind.A4, copys)
            Cursor = Cursors.Default
            GoTo Startagain
        End If

        If K = 4 Then
            Cursor = Cursors.WaitCursor
            'VIEW
            J = 0 : I = 0 : pageNum = 1
            temptot = 0 : tot = 0 : subtot = 0 : Gtot = 0
            alinex = Val(posCompSetup0.LEFTaline0) * 3.935
            aliney = Val(posCompSetup0.TOPaline0) * 3.935
            ' The view form gets the current doctype and the same counter and alignment resets as
            ' printing.
            viewtype = doctype
            viewform.ShowDialog()
            Cursor = Cursors.Default
            BringToFront()
        End If

    End Sub
    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage

        ' In a one-line If, every statement after the colons belongs to Then, so pageNum is zeroed
        ' only for the matching doctype.
        If doctype = 0 Then I = 0 : pageNum = 0
        If doctype = 1 Then PrinttestWin(e) : pageNum = 0
        If doctype = 2 Then winInvoicePrint(e) : pageNum = 0
        ' daytakePrintA4 alone leaves pageNum to itself, so only doctype 14 can run to more than
        ' one page.
        If doctype = 14 Then daytakePrintA4(e)
        If doctype = 15 Then DaytakePrintDoc(e) : pageNum = 0
        If doctype = 16 Then TillCashPrint_a4_Doc(e) : pageNum = 0

        ' Any nonzero pageNum left after dispatch asks the printer for another page.
        If pageNum = 0 Then
            e.HasMorePages = False
            Exit Sub
        End If
        e.HasMorePages = True

    End Sub

    Sub TillCashPrint_a4_Doc(ByVal e)
        ' Callers reset J to 0 before printing, so it starts at 2 here.
        If J = 0 Then J = 2
        On Error GoTo printit_Error
        Dim a As Integer, txt As String
        Dim x As Integer
        Dim y As Integer, prn As Boolean
        Dim prnstring As String, c As Integer, d As Integer
        ' For example, datemonth0 "03", dateday0 "15" and computer "2" give "0315PS2".
        prnstring = datemonth0 & dateday0 & "PS" & Trim(computer)


        ' The PFont and PDraw values are shared settings read by PrintText and PrintLine, and they
        ' keep their values after this method returns.
        PFontSize = 12 : PFontBold = True : PFontItalic = False
        c = 5 : d = 10
        a = 88
        txt = "Till " & computer & " Drawer Cash " & prnstring
        PrintText(e, txt, 0, d, True)
        PFontSize = 8

        d = d + 20
        txt = Trim(HEAD0(1).textdata0)
        PrintText(e, txt, 0, d, True)

        d = d + 15
        txt = Format(Now, "Long Date")
        PrintText(e, txt, 0, d, True)

        PFontName = "Arial" : PFontSize = 9 : PFontBold = False : PFontItalic = False
        d = d + 18
        txt = "Type"
        PrintText(e, txt, 0, d, True)
        txt = "Qty."
        PrintText(e, txt, 100, d, True)
        txt = "Amount"
        PrintText(e, txt, 248, d, False)

        PDrawWidth = 1.5
        d = d + 15
        PrintLine(e, 0, d, 250, d)
        PDrawWidth = 1


        ' Each denomination row sits 18 units below the one before: label at x 0, count from
        ' TextBoxN at 100, total from totLabelN at 250.
        d = d + 5
        txt = "5 cents"
        PrintText(e, txt, 0, d, True)
        PrintText(e, TextBox1.Text, 100, d, True)
        PrintText(e, totLabel1.Text, 250, d, False)

        d = d + 18
        txt = "10 cents"
        PrintText(e, txt, 0, d, True)
        PrintText(e, TextBox2.Text, 100, d, True)
        PrintText(e, totLabel2.Text, 250, d, False)

        d = d + 18
        txt = "20 cents"
        PrintText(e, txt, 0, d, True)
        PrintText(e, TextBox3.Text, 100, d, True)
        PrintText(e, totLabel3.Text, 250, d, False)

        d = d + 18
        txt = "50 cents"
        PrintText(e, txt, 0, d, True)
        PrintText(e, TextBox4.Text, 100, d, True)
        PrintText(e, totLabel4.Text, 250, d, False)

        d = d + 18
        txt = "1 Dollar"
        PrintText(e, txt, 0, d, True)
        PrintText(e, TextBox5.Text, 100, d, True)
        PrintText(e, totLabel5.Text, 250, d, False)


        d = d + 18
        txt = "2 Dollar"
        PrintText(e, txt, 0, d, True)
        PrintText(e, TextBox6.Text, 100, d, True)
        PrintText(e, totLabel6.Text, 250, d, False)

        d = d + 23
        ' Subtotal rows get 23 units of space and start at x 50.
        PrintText(e, Label87.Text, 50, d, True)
        PrintText(e, coinLabel.Text, 250, d, False)

        d = d + 23
        txt = "5 Dollar"
        PrintText(e, txt, 0, d, True)
        PrintText(e, TextBox7.Text, 100, d, True)
        PrintText(e, totLabel7.Text, 250, d, False)

        d = d + 18
        txt = "10 Dollar"
        PrintText(e, txt, 0, d, True)
        PrintText(e, TextBox8.Text, 100, d, True)
        PrintText(e, totLabel8.Text, 250, d, False)


        d = d + 18
        txt = "20 Dollar"
        PrintText(e, txt, 0, d, True)
        PrintText(e, TextBox9.Text, 100, d, True)
        PrintText(e, totLabel9.Text, 250, d, False)

        d = d + 18
        txt = "50 Dollar"
        PrintText(e, txt, 0, d, True)
        PrintText(e, TextBox10.Text, 100, d, True)
        PrintText(e, totLabel10.Text, 250, d, False)

        d = d + 18
        txt = "100 Dollar"
        PrintText(e, txt, 0, d, True)
        PrintText(e, TextBox11.Text, 100, d, True)
        PrintText(e, totLabel11.Text, 250, d, False)

        d = d + 23
        PrintText(e, Label89.Text, 50, d, True)
        PrintText(e, NotesLabel.Text, 250, d, False)

        d = d + 15
        PrintLine(e, 0, d, 250, d)
        PDrawWidth = 1

        d = d + 5
        txt = "= Drawer Cash"
        PrintText(e, txt, 0, d, True)
        ' Val turns text that is not numeric into 0, so such a box prints as zero currency.
        PrintText(e, Format(Val(TextBox12.Text), "c"), 250, d, False)

        d = d + 18
        txt = "- Start Float "
        PrintText(e, txt, 0, d, True)
        PrintText(e, Format(Val(TextBox13.Text), "c"), 250, d, False)

        d = d + 15
        PrintLine(e, 0, d, 250, d)
        PDrawWidth = 1

        d = d + 5
        txt = "= Cash Total"
        PrintText(e, txt, 0, d, True)
        PrintText(e, Format(Val(TextBox14.Text), "c"), 250, d, False)

        d = d + 18
        txt = "- Days Cash Total"
        PrintText(e, txt, 0, d, True)
        PrintText(e, Format(Val(TextBox15.Text), "c"), 250, d, False)

        d = d + 15
        PrintLine(e, 0, d, 250, d)
        PDrawWidth = 1

        d = d + 5
        txt = "= Difference"
        PrintText(e, txt, 0, d, True)
        PrintText(e, Format(Val(TextBox16.Text), "c"), 250, d, False)

        ' Setting pageNum to 0 makes the till-cash sheet a single page; PrintPage also zeroes it
        ' for doctype 16.
        PFontSize = 8 : pageNum = 0

        PFontBold = False
        d = d + 15 : PrintLine(e, 0, d, 250, d)
        ' Adds docLines0 × 15 units of space below the last rule; for example, "4" moves d down by
        ' 60. J is reused as the loop variable.
        For J = 1 To CInt(Val(posCompSetup0.docLines0))
            d = d + 15
        Next J
        PFontBold = False : PDrawWidth = 0.5
        ' Two dots mark the final position after the padding, one at each side.
        txt = "."
        PrintText(e, txt, 10, d, True)
        txt = "."
        PrintText(e, txt, 280, d, False)
        Application.DoEvents()

        Exit Sub
printit_Error:

        ' J appears in the message; it is 2 unless the failure came during the padding loop.
        MsgBox("line" & Str(J) & " Error in document " & Str(Err.Number) & Err.Description)
        ' Zeroing pageNum stops PrintPage from asking for another page after an error.
        pageNum = 0
        Exit Sub


    End Sub
End Class
