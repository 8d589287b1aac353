' Prints customer records onto a page and drives keyboard and mouse navigation of the customer
' list. Printcust lays out the single record held in custrec0, with memo0 and notes0. printlist
' prints one page of custtemparay0 per call, starting from the shared counter J; it uses
' PrintTopBox for the header band, PrintListLine for each entry, and pageNum to tell the caller
' whether more pages follow. Pen, font and colour settings are shared P* fields that are set
' before each drawing call and put back at the end. The list's key handlers run an incremental
' search, and Timer1 loads the focused record's details after each key or mouse event.
Option Strict Off
Option Explicit On
Imports RareFind.DigitalDocumentCreation
Imports C1.Win.C1Spell
Partial Public Class custForm
	Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Draws one customer card from custrec0, with w as the x position and h as the y position
    ''' moving down the page, usually 15 to 17 units per row.
    ''' </summary>
    Sub Printcust(ByVal e)
        On Error GoTo PrintError
        Dim w As Integer = 5
        Dim h As Integer = 30
        Dim captionwidth As Integer

        PFontSize = 9
        PFontName = "Arial"
        PFontBold = True
        PFontItalic = True


        ' Val followed by the "0" format drops leading zeros, so a stored "00042" prints as "42".
        Dim textdata As String = "Customer No: " & Format(Val(custrec0.custnum0), "0")
        w = 30
        PrintText(e, textdata, w, h)
        PFontItalic = False
        h = h + 17
        PFontSize = 10
        textdata = UCase(Trim(custrec0.name0)) & "  " & Trim(custrec0.first0)
        w = 30
        PrintText(e, textdata, w, h)
        textdata = Trim(custrec0.contact0)
        w = 760
        PrintText(e, textdata, w, h, False)
        PFontSize = 9
        PFontBold = False
        h = h + 17
        textdata = Trim(custrec0.add0) & "   " & Trim(custrec0.city0) & "   " & Trim(custrec0.post0)
        w = 30
        PrintText(e, textdata, w, h)
        ' Every right-hand entry (phone, fax, mobile, tax number) is drawn as a label at x 630 and
        ' its value at x 665, and only when the value is not blank.
        If Trim(custrec0.ph0) <> "" Then
            textdata = "Ph "
            w = 630
            PrintText(e, textdata, w, h)
        End If
        If Trim(custrec0.ph0) <> "" Then
            textdata = Trim(custrec0.ph0)
            w = 665
            PrintText(e, textdata, w, h)
        End If

        h = h + 15
        If Trim(custrec0.add0) & "  " & Trim(custrec0.city0) & "  " & Trim(custrec0.post0) <> Trim(custrec0.Dadd0) & "  " & Trim(custrec0.Dcity0) & "  " & Trim(custrec0.Dpost0) Then
            textdata = Trim(custrec0.Dadd0) & "   " & Trim(custrec0.Dcity0) & "   " & Trim(custrec0.Dpost0)
            w = 30
            PrintText(e, textdata, w, h)
        End If
        If Trim(custrec0.fax0) <> "" Then
            textdata = "Fax "
            w = 630
            PrintText(e, textdata, w, h)

        End If
        If Trim(custrec0.fax0) <> "" Then
            textdata = Trim(custrec0.fax0)
            w = 665
            PrintText(e, textdata, w, h)

        End If
        h = h + 15
        If Trim(custrec0.MOB0) <> "" Then
            textdata = "Mob "
            w = 630
            PrintText(e, textdata, w, h)

        End If
        If Trim(custrec0.MOB0) <> "" Then
            textdata = Trim(custrec0.MOB0)
            w = 665
            PrintText(e, textdata, w, h)

        End If
        textdata = Trim(custrec0.email0)
        w = 30
        PrintText(e, textdata, w, h)
        ' The extra row is added only if at least one of code, spare or tax number is set. Each of
        ' these goes in its own column (30, 300 and 630/665), and the code and spare captions are
        ' taken from the form's labels.
        If Trim(custrec0.code0) <> "" Or Trim(custrec0.spare10) <> "" Or Trim(custrec0.taxnum0) <> "" Then
            h = h + 15
            If Trim(custrec0.code0) <> "" Then
                textdata = Trim(CodeLabel.Text) & " = " & Trim(custrec0.code0)
                PrintText(e, textdata, 30, h)
            End If
            If Trim(custrec0.spare10) <> "" Then
                textdata = Trim(spareLabel.Text) & " = " & Trim(custrec0.spare10)
                PrintText(e, textdata, 300, h)
            End If
            If Trim(custrec0.taxnum0) <> "" Then
                textdata = "ABN "
                w = 630
                PrintText(e, textdata, w, h)
            End If
            If Trim(custrec0.taxnum0) <> "" Then
                textdata = Trim(custrec0.taxnum0)
                w = 665
                PrintText(e, textdata, w, h)
            End If
        End If
        h = h + 5
        ' The blank test ignores the memo's first character because Mid starts at position 2, but
        ' the full trimmed memo is what gets printed. A memo of only one visible character
        ' therefore prints nothing.
        If Trim(Mid(memo0.TextMemo0, 2, 255)) <> "" Then
            h = h + 15
            PFontBold = True
            textdata = "MEMO : "
            PrintText(e, textdata, 30, h)
            PFontBold = False
            h = h + 15
            TextLongprint(e, Trim(memo0.TextMemo0), 730, 30, h, 5, 14, 0)
        End If
        If P = 0 Then
            If Trim(notes0.TextNotes0) <> "" Then
                PDrawWidth = 0.5
                PrintLine(e, 30, h + 5, 765, h + 5)
                h = h + 15
                PFontBold = True
                textdata = "NOTES : "
                PrintText(e, textdata, 30, h)
                PFontName = "Courier New"
                h = h + 15
                TextLongprint(e, Trim(notes0.TextNotes0), 730, 30, h, 100, 14, 0)
                PFontBold = False
            End If

        End If

        ' Closes the card with a full-width rule, then resets fonts, pen and pageNum so the next
        ' print job starts from default settings.
        h = h + 15
        PDrawWidth = 1
        PrintLine(e, 30, h, 765, h)
        PDrawWidth = 1
        PFontName = "Arial"
        PFontSize = 8
        PFontBold = False
        PFontItalic = False
        PDrawWidth = 0.25
        pageNum = 0
        custlist.Focus()
        Exit Sub
' An error leaves the font and pen settings as they were at the failing statement, because the
' resets above are skipped.
PrintError:
        MsgBox("line" & Str(J) & " Error in document " & Str(Err.Number) + Err.Description)
    End Sub


    ''' <summary>
    ''' Draws the page header: a gray box offset by w, a centred title, the HEAD0(1) text on the
    ''' left, today's long date on the right and the page number.
    ''' </summary>
    Sub PrintTopBox(ByVal e As Object, ByVal captions As String, Optional ByVal w As Integer = 0)
        Dim textdata As String
        Dim captionwidth As Integer

        PDrawWidth = 0.5
        PForeColor = Color.Black
        PFillColor = Color.DarkGray
        PrintRectangle(e, w + 25, 10, 720, 48, 0, 5)

        PFontName = "times new roman"
        PFontUnderline = False
        PForeColor = Color.Black
        PFontItalic = False
        PFontSize = 16
        PFontBold = True
        captionwidth = TextWidth(e, captions)
        ' Centres the title on x = w + 390. For example, with a caption 200 units wide and w = 0,
        ' the text starts at 290. Because Option Strict is Off, the Double result is converted
        ' back to Integer.
        PrintText(e, captions, w + 390 - captionwidth / 2, 18)
        PFontSize = 8
        PFontBold = False
        textdata = Trim(HEAD0(1).textdata0)
        PrintText(e, textdata, w + 35, 42)
        textdata = Format(Now, "Long Date")
        PrintText(e, textdata, w + 735, 42, False)
        ' Str puts a leading space before positive numbers, which gives "PAGE 2". When pageNum is
        ' 0, the header reads "PAGE 0".
        textdata = "PAGE" & Str(pageNum)
        PrintText(e, textdata, w + 35, 11)
    End Sub

    ''' <summary>
    ''' Prints one page of the list on each call. J keeps its value between calls, so the next call
    ''' picks up at the first record that has not been printed.
    ''' </summary>
    Public Sub printlist(ByVal e)
        Dim textdata As String
        Dim w As Integer
        ' A J of 0 means a new print job, and custtemparay0 is indexed from 1.
        If J = 0 Then J = 1
        On Error GoTo PrintError
        ' When CNT is 6, only the rows selected in custlist are printed, and the title is prefixed
        ' with "Selected".
        If CNT = 6 Then
            PrintTopBox(e, "Selected " & BCaseF(LCase(toplabel.Text)))
        Else
            PrintTopBox(e, BCaseF(LCase(toplabel.Text)))
        End If

        PFontSize = 10
        PFontBold = True
        PFontItalic = True
        w = 5
        Dim h As Integer
        h = 70
        textdata = "Name"
        PrintText(e, textdata, 40, h)
        textdata = "Address"
        PrintText(e, textdata, 250, h)
        ' The column headings follow the P layout used by PrintListLine.
        If P = 0 Then
            textdata = "Email / Contact"
            PrintText(e, textdata, 535, h)
            textdata = "Numbers"
            PrintText(e, textdata, 680, h)

        Else
            textdata = "Contact"
            PrintText(e, textdata, 480, h)
            textdata = "Mobile"
            PrintText(e, textdata, 585, h)
            textdata = "Phone / Fax"
            PrintText(e, textdata, 670, h)
        End If
        h = h + 20
        PDrawWidth = 1.5
        PrintLine(e, 30, h, 765, h)
        PDrawWidth = 1
        PFontName = "Arial"
        PFontSize = 8
        PFontBold = False
        PFontItalic = False
        h = h + 5
        PFontSize = 8
        If CNT = 6 Then
            ' custlist.Items is zero-based while custtemparay0 is one-based, which is why the
            ' selection check uses J - 1.
            Do Until J > custtempendi
                If custlist.Items(J - 1).Selected = True Then
                    PrintListLine(e, h, J)
                    If h > 1050 Then
                        J = J + 1
                        pageNum = pageNum + 1
                        GoTo EndList
                    End If
                End If
                J = J + 1
            Loop
        Else
            Do Until J > custtempendi
                PrintListLine(e, h, J)
                J = J + 1

                If h > 1050 Then
                    pageNum = pageNum + 1
                    GoTo EndList
                End If
            Loop
        End If
        ' This point is reached only when the list is finished, so pageNum 0 marks the last page.
        ' Jumping to EndList skips it and leaves pageNum above 0.
        pageNum = 0
EndList:
        PDrawWidth = 0.25
        If P <> 0 Then
            ' The vertical dividers start at y 90, which is the heading rule at 70 + 20, and run
            ' down to the current h.
            PrintLine(e, 565, 90, 565, h)
        End If
        PrintLine(e, 660, 90, 660, h)
        h = h - 2
        PDrawWidth = 1
        PrintLine(e, 30, h, 765, h)
        PDrawWidth = 0.25
        ' On a page that is not the last, the sub prints the continuation marker and returns with
        ' J already pointing at the next record.
        If pageNum > 0 Then
            h = h + 10
            textdata = "*** MORE ON NEXT PAGE ***"
            PrintText(e, textdata, 5, h)
            Exit Sub
        Else
            h = h + 10
            PFontBold = True
            If CNT = 6 Then
                ' In selected mode the total is the number of selected rows. Otherwise it is
                ' custtempendi, which is the whole temporary list.
                textdata = "Total Listed =" & Str(custlist.SelectedIndices.Count)
                PrintText(e, textdata, 300, h, False)

            Else
                textdata = "Total Listed =" & Str(custtempendi)
                PrintText(e, textdata, 300, h, False)
            End If
            PFontBold = False
        End If
        custlist.Focus()
        Exit Sub
PrintError:
        MsgBox("line" & Str(J) & " Error in document " & Str(Err.Number) + Err.Description)
        pageNum = 0

    End Sub
    ''' <summary>
    ''' Prints entry AC of custtemparay0 and moves the caller's y position T, which is passed ByRef.
    ''' With P = 0, an entry starting at T = 95 prints rows at 95, 108 and 121, draws its rule at
    ''' 136 and returns 138. With P not 0, it prints rows at 95 and 108, draws its rule at 123 and
    ''' returns 125.
    ''' </summary>
    Private Sub PrintListLine(ByVal e As Object, ByRef T As Integer, ByVal AC As Integer)
        Dim textdata As String

        If P <> 0 Then
            PFontBold = True
            textdata = UCase(Trim(custtemparay0(AC).name0)) & "  " & Trim(custtemparay0(AC).first0)
            PrintText(e, textdata, 30, T)
            textdata = Trim(custtemparay0(AC).contact0)
            PrintText(e, textdata, 565, T, False)
            PFontBold = False
            textdata = Trim(custtemparay0(AC).MOB0)
            PrintText(e, textdata, 660, T, False)
            If Trim(custtemparay0(AC).ph0) <> "" Then
                textdata = "P " & Trim(custtemparay0(AC).ph0)
                PrintText(e, textdata, 665, T)
            End If
            T = T + 13
            textdata = Trim(custtemparay0(AC).add0) & "  " & Trim(custtemparay0(AC).city0) & "  " & Trim(custtemparay0(AC).post0)
            PrintText(e, textdata, 90, T)
            textdata = "Cust. No: " & Format(Val(custtemparay0(AC).custnum0), "0")
            PrintText(e, textdata, 570, T)
            If Trim(custtemparay0(AC).fax0) <> "" Then
                textdata = "F " & Trim(custtemparay0(AC).fax0)
                PrintText(e, textdata, 665, T)
            End If


        End If
        ' The two P tests exclude each other, so each call uses exactly one layout.
        If P = 0 Then
            PFontBold = True
            textdata = UCase(Trim(custtemparay0(AC).name0)) & "  " & Trim(custtemparay0(AC).first0)
            PrintText(e, textdata, 30, T)

            PFontBold = False
            textdata = Trim(custtemparay0(AC).email0)
            PrintText(e, textdata, 660, T, False)
            If Trim(custtemparay0(AC).ph0) <> "" Then
                textdata = "P " & Trim(custtemparay0(AC).ph0)
                PrintText(e, textdata, 665, T)
            End If
            T = T + 13
            textdata = Trim(custtemparay0(AC).add0) & "  " & Trim(custtemparay0(AC).city0) & "  " & Trim(custtemparay0(AC).post0)
            PrintText(e, textdata, 90, T)
            ' An ActType0 of 0 labels the number as a customer; any other value labels it as a
            ' supplier.
            If Val(custtemparay0(AC).ActType0) = 0 Then
                textdata = "Cust. No: " & Format(Val(custtemparay0(AC).custnum0), "0")
            Else
                textdata = "Supp. No: " & Format(Val(custtemparay0(AC).custnum0), "0")
            End If
            PrintText(e, textdata, 570, T)
            If Trim(custtemparay0(AC).fax0) <> "" Then
                textdata = "F " & Trim(custtemparay0(AC).fax0)
                PrintText(e, textdata, 665, T)
            End If
            T = T + 13
            If Trim(custtemparay0(AC).add0) & "  " & Trim(custtemparay0(AC).city0) & "  " & Trim(custtemparay0(AC).post0) <> Trim(custtemparay0(AC).Dadd0) & "  " & Trim(custtemparay0(AC).Dcity0) & "  " & Trim(custtemparay0(AC).Dpost0) Then
                textdata = Trim(custtemparay0(AC).Dadd0) & "  " & Trim(custtemparay0(AC).Dcity0) & "  " & Trim(custtemparay0(AC).Dpost0)
                PrintText(e, textdata, 90, T)
            End If
            PFontBold = True
            textdata = Trim(custtemparay0(AC).contact0)
            PrintText(e, textdata, 660, T, False)
            PFontBold = False
            If Trim(custtemparay0(AC).MOB0) <> "" Then
                textdata = "M " & Trim(custtemparay0(AC).MOB0)
                PrintText(e, textdata, 665, T)
            End If
        End If
        T = T + 15
        PDrawWidth = 0.25
        PrintLine(e, 30, T, 765, T)
        T = T + 2

    End Sub




    Private Sub Tminbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tminbut.Click
        Me.WindowState = FormWindowState.Minimized
    End Sub

    ''' <summary>
    ''' Runs once after each list key or mouse event. It switches itself off and copies the focused
    ''' record's phone, fax, mobile, code and spare fields into the detail boxes. The focused index
    ''' has 1 added because custtemparay0 is one-based.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        On Error GoTo errext
        Timer1.Enabled = False
        If custtempendi > 0 Then
            custlistindex = custlist.FocusedItem.Index
            mobbox.Text = Trim(custtemparay0(custlistindex + 1).MOB0)
            sparebox.Text = Trim(custtemparay0(custlistindex + 1).spare10)
            codebox.Text = Trim(custtemparay0(custlistindex + 1).code0)
            FaxBox.Text = Trim(custtemparay0(custlistindex + 1).fax0)
            PhBox.Text = Trim(custtemparay0(custlistindex + 1).ph0)

            ' The memo file is read again only when the focused customer number differs from
            ' lastselected, so repeated ticks on the same record skip the file load.
            If Val(custtemparay0(custlistindex + 1).custnum0) <> lastselected Then
                Dim filetoread As String = "ANameMemo.bw1"
                loadone(filetoread, 0, Val(custtemparay0(custlistindex + 1).custnum0), 11, 256)
                lastselected = Val(custtemparay0(custlistindex + 1).custnum0)
                MemoLabel.Text = "Memo: " & Trim(memo0.TextMemo0)
            End If
        End If

        ' starttag makes the first tick activate custInputForm exactly once.
        If starttag = 0 Then
            starttag = 1
            custInputForm.Activate()
        End If

        Exit Sub
' Resume Next continues after the failing statement, for example when no item has focus, so the
' remaining boxes and the starttag step still run.
errext:
        Beep()
        MsgBox("error in timer tick")
        Resume Next
    End Sub

    Private Sub custlist_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles custlist.MouseEnter

        ' The list is refreshed only when rf shows the mouse left it earlier and the windowsXP0
        ' setting is "1".
        If rf = 1 And Utilfile0.windowsXP0 = "1" Then
            custlist.Refresh()
            rf = 0
        End If
        custlist.Focus()
        helpbox.Text = sender.tag
    End Sub
    Private Sub custlist_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles custlist.KeyDown
        ' Enter acts as the Select button. Up and Down only clear the search buffer, while any
        ' other key stops Timer1 so no details load in the middle of typing; KeyUp starts the
        ' timer again.
        If e.KeyData = Keys.Enter Then
            Selectbut_Click(" ", e)
        End If
        If e.KeyData = Keys.Up Then
            keysfind = ""
        ElseIf e.KeyData = Keys.Down Then
            keysfind = ""
        Else
            Timer1.Enabled = False
        End If
    End Sub
    Private Sub custlist_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles custlist.KeyPress
searchagain:
        ' Any non-printable character, meaning a code outside 32 to 126, clears the search buffer
        ' and ends the search.
        If Asc(e.KeyChar) < 32 Or Asc(e.KeyChar) > 126 Then
            keysfind = ""
            Exit Sub
        End If
        ' The search needs the list sorted on column 1. The "*" marker is moved from the current
        ' sort heading to column 1, the focused record's number is kept in custrecnum, and
        ' resetlistall rebuilds the list.
        If csort <> 1 Then
            custlist.Columns(csort).Text = Mid(custlist.Columns(csort).Text, 2, Len(custlist.Columns(csort).Text) - 1)
            csort = 1
            custlist.Columns(csort).Text = "*" & custlist.Columns(csort).Text
            If custlist.Items.Count < 1 Then
                Beep()
                Exit Sub
            End If
            custlistindex = custlist.FocusedItem.Index
            custlistnum = custlistindex + 1
            custrecnum = Val(custtemparay0(custlistnum).custnum0)
            If custrecnum = 0 Then custrecnum = 1
            resetlistall()

        End If
        keysfind = keysfind + e.KeyChar
        For I = 1 To custtempendi

            ' A number match pads the typed text to five digits before comparing, so typing "42"
            ' tests against "00042".
            If Microsoft.VisualBasic.Right("00000" & keysfind, 5) = custtemparay0(I).custnum0 Then
                custlistnum = I
                repeat = 0
                GoTo reslock
            End If
            ' A name match is a case-insensitive prefix, so "sm" finds the first name beginning
            ' "SM".
            If Mid(UCase(custtemparay0(I).name0), 1, Len(keysfind)) = UCase(keysfind) Then
                custlistnum = I
                repeat = 0
                GoTo reslock
            End If
        Next
reslock:
        If I = custtempendi + 1 Then
            If repeat = 1 Then
                keysfind = ""
                Beep()
                repeat = 0
                Exit Sub
            End If
            Beep()
            keysfind = ""
            repeat = 1
            GoTo searchagain
        End If
        e.KeyChar = ""
        custlistindex = custlistnum - 1
        ' MultiSelect is turned off while focusing the match so that the match becomes the only
        ' selected row, and it is turned back on afterwards.
        custlist.MultiSelect = False


        custlist.Items(custlistindex).Focused = True
        custlist.Items(custlistindex).Selected = True
        custlist.EnsureVisible(custlistindex)
        custlist.Focus()
        custlist.MultiSelect = True
    End Sub
    ''' <summary>
    ''' Records the focused row's customer number in custrecnum, shows the search buffer, and starts
    ''' Timer1 so the tick loads the details. Resume Next covers the case where no item has focus.
    ''' </summary>
    Private Sub custlist_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles custlist.KeyUp
        On Error Resume Next
        Dim i As Integer
        i = custlist.FocusedItem.Index
        custrecnum = Val(custtemparay0(i + 1).custnum0)
        findLabel.Text = UCase(keysfind)

        Timer1.Enabled = True
    End Sub

    Private Sub custlist_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles custlist.MouseDown
        Timer1.Enabled = True
    End Sub


    ''' <summary>
    ''' rf is 1 only between leaving the list and the next time the mouse enters either the list or
    ''' the total panel, and it controls the refresh in custlist_MouseEnter.
    ''' </summary>
    Private Sub totalPanel_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles totalPanel.MouseEnter
        rf = 0
    End Sub
    Private Sub custlist_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles custlist.MouseLeave
        rf = 1
    End Sub
    Private Sub custlist_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles custlist.MouseClick
        ' A right-click opens the same action as the change button.
        If e.Button = Windows.Forms.MouseButtons.Right Then
            changebut_Click(" ", e)
        End If
    End Sub

    Private Sub helpBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles helpBut.Click
        loadhelp("dycust.htm")
    End Sub
End Class
