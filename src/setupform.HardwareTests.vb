' Holds the setup form's handlers for the conditions-of-sale panel and its spell checking, and the
' test routines for the docket printer, cash drawer and display pole. Each hardware test first
' calls savesetups and then reads posCompSetup0, not the form controls, so the shared settings
' must reflect the form before any output is sent. Port strings choose the route: a COM port not
' marked V-PORT uses SerialPort1, LPT or V-PORT uses lptPort1, and WD uses PrintDocument1.
' setComPort configures SerialPort1 before every serial Open, and each route closes its port
' before returning or in its error handler.
Partial Public Class setupform
    Inherits System.Windows.Forms.Form

    Private Sub CondishBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CondishBut.Click
        ' Called with mode 0 when the panel opens and with mode 1 in condexitBut_Click when it
        ' closes, so the two calls bracket the user's edit of conditNoteBox.
        Call loadfiletext("poscondition.fil", conditNoteBox.Text, 0)
        conNotepanel.Left = 53
        conNotepanel.Top = 256
        conNotepanel.Visible = True
        conNotepanel.BringToFront()
        ' The saved condition always ends with the space added in condexitBut_Click, so Trim
        ' strips it before it is shown for editing.
        condBox.Text = Trim(posCompSetup0.condition0)
    End Sub

    Private Sub condexitBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles condexitBut.Click
        Call loadfiletext("poscondition.fil", conditNoteBox.Text, 1)
        posCompSetup0.condition0 = condBox.Text & " "
        conNotepanel.Visible = False
    End Sub

    Private Sub prnCondCk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles prnCondCk.Click
        ' Only ticking the box opens the panel; unticking it does nothing.
        If prnCondCk.Checked Then
            Call CondishBut_Click(sender, e)
        End If
    End Sub

    Private Sub conditNoteBox_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles conditNoteBox.Enter
        ' Focus decides which box gets as-you-type checking, so each box attaches itself when
        ' entered.
        C1Spell1.CheckTyping(conditNoteBox)
    End Sub

    Private Sub spellnoteBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles spellnoteBut.Click
        ' condBox is checked before conditNoteBox, and cancelling either check returns early, so
        ' the finished message appears only after both checks ran to the end.
        condBox.Text = C1Spell1.CheckString(condBox.Text, CType(1, C1.Win.C1Spell.BadWordDialogEnum))
        If C1Spell1.CancelSpelling Then Exit Sub
        conditNoteBox.Text = C1Spell1.CheckString(conditNoteBox.Text, CType(1, C1.Win.C1Spell.BadWordDialogEnum))
        If C1Spell1.CancelSpelling Then Exit Sub
        MessageBox.Show("**** SPELL CHECKING FINISHED. ****", "Spelling", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
    End Sub

    Private Sub condBox_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles condBox.Enter
        C1Spell1.CheckTyping(condBox)
    End Sub

    Private Sub BackPrnBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BackPrnBut.Click
        Dim ans As Boolean
        payoptPrn = 0
        ' The comparison turns the MsgBox result into True only for Yes; No leaves payoptPrn at 0.
        ans = MsgBox("Do you wish to Print Payment Details as well as Conditions of Sales.", vbYesNo + vbQuestion, "Print Conditions") = vbYes
        If ans = True Then payoptPrn = 1
        ' Val returns 0 for a cancelled or non-numeric reply, which falls back to one copy; for
        ' example "abc" gives 1 and "3" gives 3.
        copys = Val(InputBox("How Many pages do you wish to print?", "Copies", "1"))
        If copys = 0 Then copys = 1
        ' doctype is shared state read by the print routine, so it has to be set before printtype
        ' is called.
        doctype = 6
        listForm.printtype(0)
    End Sub

    Private Sub posBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MsgBox(" comForm.ShowDialog()")
    End Sub

    Private Sub invform_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        ' KeyData includes modifiers, so only a bare Escape or F1 matches; Shift+Escape is
        ' ignored. SuppressKeyPress stops the key from reaching the focused control after the
        ' handler runs.
        If e.KeyData = Keys.Escape Then
            mainbut_Click(0, e)
            e.SuppressKeyPress = True
        End If
        If e.KeyData = Keys.F1 Then
            helpBut_Click(0, e)
            e.SuppressKeyPress = True
        End If
    End Sub

    Private Sub okportsbut_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles helpBut.MouseEnter, texitbut.MouseEnter, chrBox.MouseEnter, pictureBox.MouseEnter, linesBox.MouseEnter, TestDrawBut.MouseEnter, testdocbut.MouseEnter, Panel2.MouseEnter, Panel1.MouseEnter, CuterCk.MouseEnter, CashDrawCK.MouseEnter, DrawPort.MouseEnter, DBaudRate.MouseEnter, DocketPrnCk.MouseEnter, PComport.MouseEnter, PBaudRate.MouseEnter

        ' The Tag of each listed control holds its hint text, read late-bound from sender and
        ' shown in helpbox.
        helpbox.Text = sender.tag

    End Sub

    Private Sub PComport_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PComport.Leave
        ' Comparison ignores case and surrounding spaces, so " windows driver" also matches.
        If UCase(Trim(PComport.Text)) = "WINDOWS DRIVER" Then
            PBaudRate.Text = "9600"
            Call GetDocketPrinter(posCompSetup0.docketName0)
        End If
    End Sub


    Private Sub testdocbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles testdocbut.Click
        On Error GoTo ErrorHandler
        ' Settings are saved first because every test below reads posCompSetup0, not the controls.
        Call savesetups()
        If posCompSetup0.IDockPrint0 = "0" Then
            MsgBox("Docket Printer On option is not ticted.", MsgBoxStyle.Exclamation, "")
            Exit Sub
        End If
        ' Val of the stored width, e.g. "32" gives 32; it sets the length of the rule line and of
        ' each padded text line.
        Dim docket_Wid As Integer = Val(posCompSetup0.DocketWD0)
        ' COM is tested before LPT, so a COM port marked V-PORT fails here and falls through to
        ' the lptPort1 branch, which then opens lptPort1 on that COM name.
        If Mid(posCompSetup0.IDocketPort0, 1, 3) = "COM" And posCompSetup0.IDocketBaud0 <> "V-PORT" Then
            Call setComPort(posCompSetup0.IDocketPort0, posCompSetup0.IDocketBaud0)
            SerialPort1.Open()
            SerialPort1.Write(Chr(27) + "@") ' Printer Reset Command
            ' IDocketBrand0 values "0", "1" and "2" each select their own control sequences; any
            ' other value sends only the reset and the plain text.
            If posCompSetup0.IDocketBrand0 = "0" Then SerialPort1.WriteLine(Chr(28) + "p" + Chr(1) + Chr(0))
            If posCompSetup0.IDocketBrand0 = "1" Then SerialPort1.WriteLine(Chr(27) + Chr(28) + "p" + Chr(1) + Chr(0))
            If posCompSetup0.IDocketBrand0 = "0" Then SerialPort1.Write(Chr(27) + "!" + Chr(24))
            If posCompSetup0.IDocketBrand0 = "1" Then SerialPort1.Write(Chr(27) + "h" + Chr(49))
            If posCompSetup0.IDocketBrand0 = "0" Or posCompSetup0.IDocketBrand0 = "2" Then SerialPort1.Write(Chr(27) + "a" + Chr(1))
            If posCompSetup0.IDocketBrand0 = "1" Then SerialPort1.Write(Chr(27) + chr(29) + "a" + Chr(1))

            SerialPort1.WriteLine("MY BUSINESS NAME")
            ' PadRight gives a run of docket_Wid underscores, e.g. 32 underscores for width 32;
            ' for a width of 0 or 1 it returns the single "_" unchanged.
            SerialPort1.WriteLine("_".PadRight(docket_Wid, "_"))

            ' These repeat the sequences sent before the header with a final Chr(0), so the styles
            ' set for the header do not carry into the lines below.
            If posCompSetup0.IDocketBrand0 = "0" Then SerialPort1.Write(Chr(27) + "!" + Chr(0))
            If posCompSetup0.IDocketBrand0 = "1" Then SerialPort1.Write(Chr(27) + "h" + Chr(0))
            If posCompSetup0.IDocketBrand0 = "0" Or posCompSetup0.IDocketBrand0 = "2" Then SerialPort1.Write(Chr(27) + "a" + Chr(0))
            If posCompSetup0.IDocketBrand0 = "1" Then SerialPort1.Write(Chr(27) + chr(29) + "a" + Chr(0))

            '######### experimental results 26/10/02 code 
            If posCompSetup0.IDocketBrand0 = "0" Then SerialPort1.Write(Chr(27) + "!" + Chr(8))
            If posCompSetup0.IDocketBrand0 = "1" Then SerialPort1.Write(Chr(27) + Chr(69))

            If posCompSetup0.IDocketBrand0 = "2" Then SerialPort1.Write(Chr(27) + Chr(69) + Chr(1))
            SerialPort1.WriteLine(Mid(" " & Space(docket_Wid), 1, docket_Wid))
            ' Mid of the text plus docket_Wid spaces pads or cuts it to exactly the width: at 32,
            ' the 15-character " Data Line bold" gets 17 spaces, and at 10 it becomes " Data
            ' Line".
            SerialPort1.WriteLine(Mid(" Data Line bold" & Space(docket_Wid), 1, docket_Wid))
            If posCompSetup0.IDocketBrand0 = "0" Then SerialPort1.Write(Chr(27) + "!" + Chr(0))
            If posCompSetup0.IDocketBrand0 = "1" Then SerialPort1.Write(Chr(27) + Chr(70))

            If posCompSetup0.IDocketBrand0 = "2" Then SerialPort1.Write(Chr(27) + Chr(69) + Chr(0))
            SerialPort1.WriteLine(Mid(" Last line printed" & Space(docket_Wid), 1, docket_Wid))
            For H = 1 To Val(posCompSetup0.docLines0)
                SerialPort1.WriteLine(" Feed Line " & H.ToString & " (normally a Blank)")
            Next
            '########### Print Outline ############

            If posCompSetup0.IDCuter0 = "1" Then
                If posCompSetup0.IDocketBrand0 = "0" Then SerialPort1.WriteLine(Chr(29) + "VB")
                If posCompSetup0.IDocketBrand0 = "1" Then SerialPort1.WriteLine(Chr(27) + "d" + Chr(49))
                If posCompSetup0.IDocketBrand0 = "2" Then SerialPort1.WriteLine(Chr(27) + "V" + Chr(1))

            End If
            ' The port is closed before leaving; if any write fails, control jumps to
            ' ErrorHandler, which closes it instead.
            SerialPort1.Close()
            Me.Cursor = Cursors.Default
            Exit Sub
        End If


        ' Only the first two characters are compared, so any port string starting with WD goes
        ' through the Windows print system.
        If Mid(Trim(posCompSetup0.IDocketPort0), 1, 2) = "WD" Then
            Me.Cursor = Cursors.WaitCursor
            alinex = 1
            aliney = 1
            ' The printer name is set before DefaultPageSettings is read so that the width check
            ' applies to the docket printer.
            PrintDocument1.PrinterSettings.PrinterName = Trim(posCompSetup0.docketName0)
            ' PrintableArea is in hundredths of an inch, so any width above 350 (3.5 inches)
            ' triggers GetDocketPrinter, and the name is applied again from docketName0
            ' afterwards.
            If PrintDocument1.DefaultPageSettings.PrintableArea.Width > 350 Then
                Call GetDocketPrinter(posCompSetup0.docketName0)
                PrintDocument1.PrinterSettings.PrinterName = Trim(posCompSetup0.docketName0)
            End If
            ' The counters and totals are shared state used while the page prints; they are reset
            ' so the test docket starts clean, and doctype 1 selects this print.
            J = 0
            I = 0
            temptot = 0
            tot = 0
            subtot = 0
            Gtot = 0
            doctype = 1
            PrintDocument1.Print()
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        ' The same test docket as the serial branch, byte for byte, sent through lptPort1 for LPT
        ' ports and for any port marked V-PORT.
        If Mid(posCompSetup0.IDocketPort0, 1, 3) = "LPT" Or posCompSetup0.IDocketBaud0 = "V-PORT" Then
            lptPort1.Port = UCase(Trim(posCompSetup0.IDocketPort0))
            lptPort1.Open()
            lptPort1.Write(Chr(27) & "@") ' Printer Reset Command
            If posCompSetup0.IDocketBrand0 = "0" Then lptPort1.WriteLine(Chr(28) & "p" & Chr(1) & Chr(0))
            If posCompSetup0.IDocketBrand0 = "1" Then lptPort1.WriteLine(Chr(27) & Chr(28) & "p" & Chr(1) & Chr(0))
            If posCompSetup0.IDocketBrand0 = "0" Then lptPort1.Write(Chr(27) & "!" & Chr(24))
            If posCompSetup0.IDocketBrand0 = "1" Then lptPort1.Write(Chr(27) & "h" & Chr(49))
            If posCompSetup0.IDocketBrand0 = "0" Or posCompSetup0.IDocketBrand0 = "2" Then lptPort1.Write(Chr(27) & "a" & Chr(1))
            If posCompSetup0.IDocketBrand0 = "1" Then lptPort1.Write(Chr(27) & Chr(29) & "a" & Chr(1))

            lptPort1.WriteLine("MY BUSINESS NAME")
            lptPort1.WriteLine("_".PadRight(docket_Wid, "_"))

            If posCompSetup0.IDocketBrand0 = "0" Then lptPort1.Write(Chr(27) & "!" & Chr(0))
            If posCompSetup0.IDocketBrand0 = "1" Then lptPort1.Write(Chr(27) & "h" & Chr(0))
            If posCompSetup0.IDocketBrand0 = "0" Or posCompSetup0.IDocketBrand0 = "2" Then lptPort1.Write(Chr(27) & "a" & Chr(0))
            If posCompSetup0.IDocketBrand0 = "1" Then lptPort1.Write(Chr(27) & Chr(29) & "a" & Chr(0))

            '######### experimental results 26/10/02 code 
            If posCompSetup0.IDocketBrand0 = "0" Then lptPort1.Write(Chr(27) & "!" & Chr(8))
            If posCompSetup0.IDocketBrand0 = "1" Then lptPort1.Write(Chr(27) & Chr(69))

            If posCompSetup0.IDocketBrand0 = "2" Then lptPort1.Write(Chr(27) & Chr(69) & Chr(1))
            lptPort1.WriteLine(Mid(" " & Space(docket_Wid), 1, docket_Wid))
            lptPort1.WriteLine(Mid(" Data Line bold" & Space(docket_Wid), 1, docket_Wid))
            If posCompSetup0.IDocketBrand0 = "0" Then lptPort1.Write(Chr(27) & "!" & Chr(0))
            If posCompSetup0.IDocketBrand0 = "1" Then lptPort1.Write(Chr(27) & Chr(70))

            If posCompSetup0.IDocketBrand0 = "2" Then lptPort1.Write(Chr(27) & Chr(69) & Chr(0))
            lptPort1.WriteLine(Mid(" Last line printed" & Space(docket_Wid), 1, docket_Wid))
            For H = 1 To Val(posCompSetup0.docLines0)
                lptPort1.WriteLine(" Feed Line " & H.ToString & " (normally a Blank)")
            Next
            '########### Print Outline ############

            If posCompSetup0.IDCuter0 = "1" Then
                If posCompSetup0.IDocketBrand0 = "0" Then lptPort1.WriteLine(Chr(29) + "VB")
                If posCompSetup0.IDocketBrand0 = "1" Then lptPort1.WriteLine(Chr(27) + "d" + Chr(49))
                If posCompSetup0.IDocketBrand0 = "2" Then lptPort1.WriteLine(Chr(27) + "V" + Chr(1))

            End If
            lptPort1.Close()
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        ' A port string that matches none of the three routes returns here without printing or
        ' showing a message.
        Exit Sub
ErrorHandler:
        ' Any runtime error raised in the routine or in setComPort ends up here; the port to close
        ' is picked by the same tests that chose the route.
        MsgBox("There was an error writing to Printer " & posCompSetup0.IDocketPort0, MsgBoxStyle.Critical, "Print Error")
        If Mid(posCompSetup0.IDocketPort0, 1, 3) = "COM" And posCompSetup0.IDocketBaud0 <> "V-PORT" Then SerialPort1.Close()
        If Mid(posCompSetup0.IDocketPort0, 1, 3) = "LPT" Or posCompSetup0.IDocketBaud0 = "V-PORT" Then lptPort1.Close()
        Me.Cursor = Cursors.Default
        Exit Sub

    End Sub


    Private Sub DrawBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TestDrawBut.Click
        ' Settings are saved before the tick box is checked, so the drawer settings are stored
        ' even when the test is refused.
        Call savesetups()
        If Not CashDrawCK.Checked Then
            MsgBox("Drawer On option is not ticted.", MsgBoxStyle.Exclamation, "")
            Exit Sub
        End If
        Call draw()
    End Sub

    Public Sub draw()
        ' The tick box is checked again here because draw is Public and can be called without
        ' going through DrawBut_Click.
        If Not CashDrawCK.Checked Then Exit Sub
        On Error GoTo ErrorHandler
        ' A drawer with its own COM port uses IDrawPort0 and IDrawBaud0; the kick sequence is
        ' still chosen by the docket printer brand.
        If Mid(posCompSetup0.IDrawPort0, 1, 3) = "COM" Then
            Call setComPort(posCompSetup0.IDrawPort0, posCompSetup0.IDrawBaud0)
            SerialPort1.Open()
            SerialPort1.Write("UUUUUU")

            ' Sent as a byte array so values above 127 reach the port unchanged; a string write
            ' would pass through SerialPort's text encoding, which is ASCII by default.
            If posCompSetup0.IDocketBrand0 = "0" Or posCompSetup0.IDocketBrand0 = "2" Then SerialPort1.Write(New Byte() {27, 112, 0, 25, 150}, 0, 5)
            If posCompSetup0.IDocketBrand0 = "1" Then SerialPort1.Write(Chr(7))
            SerialPort1.Close()
            Exit Sub
        End If

        ' With a PS drawer port the kick goes out through the docket printer's own connection,
        ' using the same three-way route test as testdocbut_Click.
        If Mid(Trim(posCompSetup0.IDrawPort0), 1, 2) = "PS" Then
            ' This needs the trimmed port to equal WD exactly, and doctype 0 selects the print job
            ' used here.
            If Trim(posCompSetup0.IDocketPort0) = "WD" Then
                Me.Cursor = Cursors.WaitCursor

                PrintDocument1.PrinterSettings.PrinterName = Trim(posCompSetup0.docketName0)
                If PrintDocument1.DefaultPageSettings.PrintableArea.Width > 350 Then
                    Call GetDocketPrinter(posCompSetup0.docketName0)
                    PrintDocument1.PrinterSettings.PrinterName = Trim(posCompSetup0.docketName0)
                End If
                doctype = 0
                PrintDocument1.Print()
                Me.Cursor = Cursors.Default
            End If


            If Mid(posCompSetup0.IDocketPort0, 1, 3) = "LPT" Or posCompSetup0.IDocketBaud0 = "V-PORT" Then
                lptPort1.Port = UCase(Trim(posCompSetup0.IDocketPort0))
                lptPort1.Open()
                If posCompSetup0.IDocketBrand0 = "0" Or posCompSetup0.IDocketBrand0 = "2" Then lptPort1.Write(Chr(27) + "p" + Chr(0) + Chr(25) + Chr(150))
                If posCompSetup0.IDocketBrand0 = "1" Then lptPort1.Write(Chr(7))
                lptPort1.Close()
            End If

            If Mid(posCompSetup0.IDocketPort0, 1, 3) = "COM" And posCompSetup0.IDocketBaud0 <> "V-PORT" Then
                Call setComPort(posCompSetup0.IDocketPort0, posCompSetup0.IDocketBaud0)
                SerialPort1.Open()
                If posCompSetup0.IDocketBrand0 = "0" Or posCompSetup0.IDocketBrand0 = "2" Then SerialPort1.Write(New Byte() {27, 112, 0, 25, 150}, 0, 5)
                If posCompSetup0.IDocketBrand0 = "1" Then SerialPort1.Write(Chr(7))
                SerialPort1.Close()
            End If
        End If

        Exit Sub
ErrorHandler:
        ' Closes whichever ports the route tests point to; the wait cursor set in the WD branch is
        ' not reset here.
        MsgBox("There was an error Openning Draw to " & posCompSetup0.IDrawPort0, MsgBoxStyle.Critical, "Print Error")
        If Mid(posCompSetup0.IDrawPort0, 1, 3) = "COM" Then SerialPort1.Close()
        If Mid(posCompSetup0.IDocketPort0, 1, 3) = "LPT" Or posCompSetup0.IDocketBaud0 = "V-PORT" Then lptPort1.Close()
        If Mid(posCompSetup0.IDocketPort0, 1, 3) = "COM" And posCompSetup0.IDocketBaud0 <> "V-PORT" Then SerialPort1.Close()
    End Sub

    Private Sub PoleTestBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PoleTestBut.Click
        Call savesetups()
        If Not poleOnCk.Checked Then
            MsgBox("Display Pole on option is not ticted.", MsgBoxStyle.Exclamation, "")
            Exit Sub
        End If
        ' Sends a fixed sample total with the saved pole message and scrolling on, so both lines
        ' of a type "1" pole are tested.
        Call displaypole("TOTAL = $2345.45 ", Trim(posCompSetup0.poleMess0), True)
    End Sub
    Public Sub displaypole(ByVal Str As String, ByVal mess As String, ByVal scroll As Boolean)
        ' As with draw, the tick box is rechecked because displaypole is Public.
        If Not poleOnCk.Checked Then Exit Sub
        On Error GoTo ErrorHandler
        Call setComPort(posCompSetup0.polePort0, posCompSetup0.poleBaud0)
        SerialPort1.Open()

        If posCompSetup0.poleType0 = "0" Then
            ' Type "0" poles get two lines, each padded or cut to 20 characters and ended by a
            ' carriage return; "TOTAL = $2345.45 " is 17 characters, so three spaces are added.
            SerialPort1.Write(Mid(Str & Space(20), 1, 20) + Chr(13))
            SerialPort1.Write(Mid(mess & Space(20), 1, 20) + Chr(13))
        End If

        ' Type "1" sends Str unpadded; with scroll set, the message goes out unpadded after " * ",
        ' otherwise it is padded to 20. Any other pole type opens and closes the port without
        ' writing.
        If posCompSetup0.poleType0 = "1" Then
            SerialPort1.Write(Chr(27) & "QB" & Str + Chr(13))  ' write line
            If scroll Then
                SerialPort1.Write(Chr(27) & "QD" + " * " + mess + Chr(13))
            Else
                SerialPort1.Write(Chr(27) & "QA" + Mid(mess & Space(20), 1, 20) + Chr(13))
            End If

        End If
        SerialPort1.Close()
        Exit Sub
ErrorHandler:
        MsgBox("There was an error on The Display Pole Settings " & posCompSetup0.polePort0, MsgBoxStyle.Critical, "Pole Error")
        SerialPort1.Close()
    End Sub

    Public Sub setComPort(ByVal PortName As String, ByVal BaudRate As String)
        ' SerialPort refuses a PortName change while open, so this must be called before Open;
        ' every caller closes the port afterwards.
        SerialPort1.PortName = PortName
        ' Val turns "9600" into 9600; non-numeric text gives 0, which BaudRate rejects, and the
        ' caller's On Error handler takes over.
        SerialPort1.BaudRate = Val(BaudRate)
        ' A write that blocks longer than 1500 ms raises a timeout, which sends the caller to its
        ' error handler instead of hanging the form.
        SerialPort1.WriteTimeout = 1500
    End Sub

    Private Sub PComport_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PComport.TextChanged
        ' No baud rate is needed for the Windows driver or an LPT port, so the baud box is
        ' disabled for both; this test matches LPT only by prefix.
        If UCase(Trim(PComport.Text)) = "WINDOWS DRIVER" Or Mid(UCase(Trim(PComport.Text)), 1, 3) = "LPT" Then
            PBaudRate.Enabled = False
        Else
            PBaudRate.Enabled = True
        End If
    End Sub
End Class
