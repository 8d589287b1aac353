' Customer search and selection for the customer form. The find panel collects search text, a set
' of initial letters and which fields to match. The OK and List Find buttons set CUSTfindList and
' subfind and call custForm_VisibleChanged, and finddatasub filters either the full customer array
' or the current results into custtemparay0. Choosing a row loads that customer and can total due
' and overdue amounts across invoice books onto pointForm before hiding the form. An on-screen
' keyboard edits Eboxtext, and the phone boxes can be copied to the clipboard or dialled.
Imports point.PointModule
Imports System.Drawing.Printing

Partial Public Class custForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Stores each find-field checkbox in posCompSetup0 as the string "1" or "0", then writes the
    ''' setup record with saveone to a file named after computer, so the field choices are kept per
    ''' machine.
    ''' </summary>
    Private Sub findsavebut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles findsavebut.Click


        Dim filename As String
        Dim I, J As Integer
        If FirstCk.Checked = True Then posCompSetup0.findFirstName0 = "1" Else posCompSetup0.findFirstName0 = "0"
        If NameCk.Checked = True Then posCompSetup0.findName0 = "1" Else posCompSetup0.findName0 = "0"
        If AddCk.Checked = True Then posCompSetup0.findAddress0 = "1" Else posCompSetup0.findAddress0 = "0"
        If cityCk.Checked = True Then posCompSetup0.findCity0 = "1" Else posCompSetup0.findCity0 = "0"
        If PostCk.Checked = True Then posCompSetup0.findPostCode0 = "1" Else posCompSetup0.findPostCode0 = "0"
        If PhCk.Checked = True Then posCompSetup0.findPhone0 = "1" Else posCompSetup0.findPhone0 = "0"
        If ContactCk.Checked = True Then posCompSetup0.findContact0 = "1" Else posCompSetup0.findContact0 = "0"
        If SpareCk.Checked = True Then posCompSetup0.findSpare0 = "1" Else posCompSetup0.findSpare0 = "0"
        If CodeCk.Checked = True Then posCompSetup0.findCode0 = "1" Else posCompSetup0.findCode0 = "0"
        If MobCk.Checked = True Then posCompSetup0.findmob0 = "1" Else posCompSetup0.findmob0 = "0"
        If EmailCk.Checked = True Then posCompSetup0.findemail0 = "1" Else posCompSetup0.findemail0 = "0"

        ' For example, computer "3" gives "posSetup3.fil".
        filename = "posSetup" & computer & ".fil"
        I = 0 : J = 1
        saveone(filename, I, J, 17, posCompSetupln)

    End Sub

    ''' <summary>
    ''' Opens the find panel and disables the button panel until the panel is closed by Exit, OK or
    ''' List Find; subfind is reset so a plain find starts from the full list.
    ''' </summary>
    Private Sub findBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles findBut.Click

        subfind = 0
        butPanel.Enabled = False
        findPanel.Visible = True
        ' The spare and code checkbox captions come from the setup names, with &7 and &8 as
        ' keyboard mnemonics.
        SpareCk.Text = "&7 " & Trim(AllSetup0.InvSpareName0)
        CodeCk.Text = "&8 " & Trim(AllSetup0.InvCodeName0)

        ' Selecting the old text before focusing means typing replaces the previous search.
        findTextBox.SelectAll()
        findTextBox.Select()

    End Sub

    ''' <summary>
    ''' Closes the panel without touching CUSTfindList or subfind, so the list keeps its current
    ''' contents.
    ''' </summary>
    Private Sub FindExitBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FindExitBut.Click

        custlist.Enabled = True
        butPanel.Enabled = True
        findPanel.Visible = False

    End Sub

    ''' <summary>
    ''' Runs a search over the whole customer array (subfind 0).
    ''' </summary>
    Private Sub findOkBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles findOkBut.Click

        custlist.Enabled = True
        butPanel.Enabled = True
        findPanel.Visible = False

        FindText = UCase(Trim(findTextBox.Text))
        FindLett = UCase(Trim(findLetBox.Text))

        ' Modes: 0 = neither text nor letters (full list), 1 = both, 2 = text only, 3 = letters
        ' only. For example, text "SMI" with no letters gives mode 2.
        CUSTfindList = 1
        If FindText <> "" And FindLett = "" Then CUSTfindList = 2
        If FindLett <> "" And FindText = "" Then CUSTfindList = 3
        If FindText = "" And FindLett = "" Then CUSTfindList = 0
        subfind = 0

        ' The list is rebuilt through the visibility handler, with 0 passed as the sender.
        custForm_VisibleChanged(0, e)

    End Sub

    ''' <summary>
    ''' Same as OK, but subfind 1 makes finddatasub search the current results instead of the full
    ''' array.
    ''' </summary>
    Private Sub SubFindBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SubFindBut.Click

        custlist.Enabled = True
        butPanel.Enabled = True
        findPanel.Visible = False

        FindText = UCase(Trim(findTextBox.Text))
        FindLett = UCase(Trim(findLetBox.Text))

        CUSTfindList = 1
        If FindText <> "" And FindLett = "" Then CUSTfindList = 2
        If FindLett <> "" And FindText = "" Then CUSTfindList = 3
        If FindText = "" And FindLett = "" Then CUSTfindList = 0
        subfind = 1

        custForm_VisibleChanged(0, e)

    End Sub

    ''' <summary>
    ''' Filters findaray0 into custtemparay0 and custtempendi by CUSTfindList, and sets the heading
    ''' and exit button to show the mode.
    ''' </summary>
    Sub finddatasub()
        'get so that we know how many entries 

        Dim custend As Integer
        ' custend must be read here, before any mode below resets custtempendi to 0.
        If subfind = 0 Then
            custend = custendi
            ReDim findaray0(custend)
            ' With subfind 1, findaray0 and custtemparay0 name the same array, so the filters
            ' compact it in place. This works because the write index custtempendi never passes
            ' the read index I.
            findaray0 = custaray0
        Else
            custend = custtempendi
            ReDim findaray0(custend)
            findaray0 = custtemparay0
        End If

        ' Mode 0 restores the normal heading and exit button.
        If CUSTfindList = 0 Then custtempendi = 0 : toplabel.Text = "SELECT CUSTOMER " : exitbut.Text = "E&xit" : exitbut.BackColor = Color.Transparent
        If CUSTfindList = 0 Then
            ' The full list keeps every entry whose name is not blank, including entry 1.
            For I = 1 To custend : If Trim(findaray0(I).name0) <> "" Then custtempendi = custtempendi + 1 : custtemparay0(custtempendi) = findaray0(I)
            Next
        End If



        If CUSTfindList = 1 Then custtempendi = 0 : toplabel.Text = "CUSTOMER FIND MODE" : exitbut.Text = "E&xit Find" : exitbut.BackColor = Color.Coral
        If CUSTfindList = 1 Then
            ' Entry 1 of the file is skipped by every search and appears only in the full list
            ' (mode 0); a List Find (subfind 1) searches its current results from their first entry.
            ' Selectbut_Click treats record 1 apart, showing no balances for it.
            For I = 2 - subfind To custend
                ' FindLett is a set of letters; the entry passes if its name's first letter is any
                ' of them. For example, FindLett "ABC" and name "Brown" gives InStr 2.
                If InStr(FindLett, UCase(Mid(findaray0(I).name0, 1, 1))) > 0 Then
                    ' The text may appear anywhere in the joined checked fields, compared in upper
                    ' case.
                    If InStr(UCase(GetDataStringf(I)), FindText) > 0 Then custtempendi = custtempendi + 1 : custtemparay0(custtempendi) = findaray0(I)
                End If
            Next
        End If


        ' Mode 2 uses a different exit button colour from modes 1 and 3.
        If CUSTfindList = 2 Then custtempendi = 0 : toplabel.Text = "FIND MODE" : exitbut.Text = "E&xit Find" : exitbut.BackColor = Color.OrangeRed
        If CUSTfindList = 2 Then
            For I = 2 - subfind To custend
                ' Blank-named entries are skipped before the text test.
                If Trim(findaray0(I).name0) <> "" Then
                    If InStr(UCase(GetDataStringf(I)), FindText) > 0 Then custtempendi = custtempendi + 1 : custtemparay0(custtempendi) = findaray0(I)
                End If
            Next
        End If


        If CUSTfindList = 3 Then custtempendi = 0 : toplabel.Text = "FIND MODE" : exitbut.Text = "E&xit Find" : exitbut.BackColor = Color.Coral
        If CUSTfindList = 3 Then
            For I = 2 - subfind To custend
                ' The blank-name test comes first because InStr with an empty first letter returns
                ' 1 and would otherwise pass every blank entry.
                If Trim(findaray0(I).name0) <> "" AndAlso InStr(FindLett, UCase(Mid(findaray0(I).name0, 1, 1))) > 0 Then custtempendi = custtempendi + 1 : custtemparay0(custtempendi) = findaray0(I)
            Next
        End If

    End Sub

    Public Function GetDataStringf(ByVal I As Integer) As String

        Dim strval As String = ""
        If FirstCk.Checked = True Then strval = strval & findaray0(I).first0
        If NameCk.Checked = True Then strval = strval & findaray0(I).name0
        If AddCk.Checked = True Then strval = strval & findaray0(I).add0
        If AddCk.Checked = True Then strval = strval & findaray0(I).Dadd0
        If cityCk.Checked = True Then strval = strval & findaray0(I).city0
        If cityCk.Checked = True Then strval = strval & findaray0(I).Dcity0
        ' Each postcode is cut to the length of FindText, so within a postcode only its start can
        ' match. For example, FindText "AB1" and postcode "AB12 3CD" adds "AB1". The Space(50)
        ' padding keeps short postcodes at full length, so "N1" becomes "N1  " for a
        ' four-character search.
        If PostCk.Checked = True Then strval = strval & Mid(findaray0(I).post0 & Space(50), 1, Len(FindText))
        If PostCk.Checked = True Then strval = strval & Mid(findaray0(I).Dpost0 & Space(50), 1, Len(FindText))
        If PhCk.Checked = True Then strval = strval & findaray0(I).ph0
        If ContactCk.Checked = True Then strval = strval & findaray0(I).contact0
        If SpareCk.Checked = True Then strval = strval & findaray0(I).spare10
        If CodeCk.Checked = True Then strval = strval & findaray0(I).code0
        If MobCk.Checked = True Then strval = strval & findaray0(I).MOB0
        If EmailCk.Checked = True Then strval = strval & findaray0(I).email0
        Return strval

    End Function

    ''' <summary>
    ''' Enter runs a full find as OK does. Down moves to the letter box and Up to the previous
    ''' control. SuppressKeyPress stops the key from also reaching the text box.
    ''' </summary>
    Private Sub findTextBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles findTextBox.KeyDown

        If e.KeyData = Keys.Enter Then findOkBut_Click(Nothing, Nothing) : e.SuppressKeyPress = True
        If e.KeyData = Keys.Down Then findLetBox.Focus() : e.SuppressKeyPress = True
        If e.KeyData = Keys.Up Then Me.SelectNextControl(sender, False, True, True, True) : e.SuppressKeyPress = True

    End Sub

    ''' <summary>
    ''' In the letter box, Down moves to the next control in tab order instead of a fixed box.
    ''' </summary>
    Private Sub findLetBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles findLetBox.KeyDown

        If e.KeyData = Keys.Enter Then findOkBut_Click(Nothing, Nothing) : e.SuppressKeyPress = True
        If e.KeyData = Keys.Down Then Me.SelectNextControl(sender, True, True, True, True) : e.SuppressKeyPress = True
        If e.KeyData = Keys.Up Then Me.SelectNextControl(sender, False, True, True, True) : e.SuppressKeyPress = True

    End Sub

    Private Sub custForm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        ' The Else belongs to the inner If, so Escape closes the find panel when it is open and
        ' otherwise runs the exit handler; other keys do nothing here.
        If e.KeyData = Keys.Escape Then If findPanel.Visible = True Then FindExitBut_Click(0, e) : e.SuppressKeyPress = True Else texitbut_Click(0, e) : e.SuppressKeyPress = True
        If e.KeyData = Keys.F1 Then
            helpBut_Click(0, e) : e.SuppressKeyPress = True
        End If

    End Sub

    ''' <summary>
    ''' Loads the focused customer for pointForm, fills the balance boxes unless setup turns them
    ''' off, and then hides this form.
    ''' </summary>
    Private Sub Selectbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Selectbut.Click
        Dim FI As System.IO.FileInfo

        If custlist.Items.Count < 1 Then Beep() : Exit Sub
        Timer1.Enabled = False

        custlistindex = custlist.FocusedItem.Index 'So that when user deletes record wwhilr in diff index we stay on screen

        ' The focused row must also be selected, so the record used is the one the user
        ' highlighted.
        If Not custlist.FocusedItem.Selected Then MsgBox("The Last Customer Clicked was not Highlighted with Focus." & vbCr _
                  & "Please Click and Highlight the Last Customer Even if it looks ok.", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Invoice list ") : Exit Sub

        If custlist.SelectedIndices.Count > 1 Then MsgBox("More than one Customer was selected", MsgBoxStyle.Exclamation) : Exit Sub
        ' List indices start at 0 and custtemparay0 starts at 1, so row 0 maps to
        ' custtemparay0(1).
        custlistnum = custlistindex + 1
        custrecnum = Val(custtemparay0(custlistnum).custnum0)

        ' A blank or non-numeric customer number gives Val 0, which is treated as record 1.
        If custrecnum = 0 Then custrecnum = 1

        'place in that invoice Rec
        If custrecnum = 1 Then

            ' Record 1 is copied from custaray0 in memory rather than loaded, and its balance
            ' boxes are blanked in the neutral colour.
            custrec0 = custaray0(1)
            pointForm.oduebox.BackColor = RGB(230, 213, 183)
            pointForm.duebox.BackColor = RGB(230, 213, 183)
            pointForm.totbox.BackColor = RGB(230, 213, 183)

            pointForm.bookBox.Text = Trim(ivCompSetup0.ivprelist0)
            pointForm.duebox.Text = " "
            pointForm.oduebox.Text = " "
            pointForm.totbox.Text = " "


        Else


            ' Record custrecnum is read from ANamedata.bw1 for every customer other than record 1.
            loadone("ANamedata.bw1", 0, custrecnum, 10, custln)

            If posCompSetup0.dontShowOutStanding0 = "0" Then
                Cursor = Cursors.WaitCursor

                ' The totals are zeroed before the loop and only read after it.
                overDue(0) = 0 : Due(0) = 0
                ' ivprelist0 is a string of one-character book prefixes. For example, "AB" checks
                ' NetPath & "Ainvtop.iv4" and then "Binvtop.iv4", and a book whose file is missing
                ' is skipped.
                For I = 1 To Len(Trim(ivCompSetup0.ivprelist0))
                    FI = New System.IO.FileInfo(NetPath & (Mid(Trim(ivCompSetup0.ivprelist0), I, 1)) & "invtop.iv4")
                    If FI.Exists = True Then FI = Nothing : LOADInvDueTotals(Mid(Trim(ivCompSetup0.ivprelist0), I, 1) & "invtop.iv4", 0, IvTopLn) Else FI = Nothing
                Next

                pointForm.bookBox.Text = Trim(ivCompSetup0.ivprelist0)
                pointForm.duebox.Text = Format(Due(0), "c")
                pointForm.oduebox.Text = Format(overDue(0), "c")
                pointForm.totbox.Text = Format(Due(0) + overDue(0), "c")


                ' The colour is decided in order: yellow when anything is due, red replaces it
                ' when anything is overdue, and beige when both are zero. Other totals, such as a
                ' negative due with nothing overdue, leave the previous colours unchanged.
                If Due(0) > 0 Then
                    pointForm.oduebox.BackColor = RGB(255, 255, 128)
                    pointForm.duebox.BackColor = RGB(255, 255, 128)
                    pointForm.totbox.BackColor = RGB(255, 255, 128)
                End If

                If overDue(0) > 0 Then
                    pointForm.oduebox.BackColor = RGB(255, 71, 51)
                    pointForm.duebox.BackColor = RGB(255, 71, 51)
                    pointForm.totbox.BackColor = RGB(255, 71, 51)
                End If
                If overDue(0) = 0 And Due(0) = 0 Then
                    pointForm.oduebox.BackColor = RGB(230, 213, 183)
                    pointForm.duebox.BackColor = RGB(230, 213, 183)
                    pointForm.totbox.BackColor = RGB(230, 213, 183)
                End If
                Cursor = Cursors.Default

            Else
                ' With outstanding totals turned off in setup, the boxes are blanked.
                pointForm.oduebox.BackColor = RGB(230, 213, 183)
                pointForm.duebox.BackColor = RGB(230, 213, 183)
                pointForm.totbox.BackColor = RGB(230, 213, 183)
                pointForm.bookBox.Text = " "
                pointForm.duebox.Text = " "
                pointForm.oduebox.Text = " "
                pointForm.totbox.Text = " "
            End If


        End If
        ' The form is hidden rather than closed.
        Me.Hide()

    End Sub

    Private Sub custlist_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles custlist.Click

        ' Any error in this handler, such as a click with no focused item, is skipped.
        On Error Resume Next
        ' Uses the same 0-based to 1-based row mapping as Selectbut_Click.
        Dim I As Integer = custlist.FocusedItem.Index + 1
        custlist.FocusedItem.Selected = True
        custrecnum = Val(custtemparay0(I).custnum0)


    End Sub

    Private Sub FirstCk_Enter(ByVal sender As Object, ByVal e As System.EventArgs) _
 Handles CodeCk.Enter, SpareCk.Enter, MobCk.Enter, EmailCk.Enter, ContactCk.Enter, PostCk.Enter, cityCk.Enter, PhCk.Enter, NameCk.Enter, AddCk.Enter, FirstCk.Enter, CodeCk.MouseEnter, SpareCk.MouseEnter, MobCk.MouseEnter, EmailCk.MouseEnter, ContactCk.MouseEnter, PostCk.MouseEnter, cityCk.MouseEnter, PhCk.MouseEnter, NameCk.MouseEnter, AddCk.MouseEnter, FirstCk.MouseEnter
        ' Shows the help text held in the control's Tag when it gets focus or the mouse moves over
        ' it.
        helpbox.Text = sender.tag

    End Sub

    Private Sub PhBox_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PhBox.MouseClick, mobbox.MouseClick, FaxBox.MouseClick


        Clipboard.Clear()
        ' A trailing space is added after the trimmed number.
        Clipboard.SetText(Trim(sender.text.ToString) & " ")


    End Sub

    Private Sub PhBox_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles PhBox.MouseEnter, mobbox.MouseEnter, FaxBox.MouseEnter

        helpbox.Text = sender.tag

    End Sub

    Private Sub custlist_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles custlist.MouseDoubleClick

        ' A double-click on the list acts as the Select button.
        Selectbut_Click(" ", e)

    End Sub

    Private Sub PhBox_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PhBox.MouseDoubleClick, mobbox.MouseDoubleClick, FaxBox.MouseDoubleClick

        ' Dials the box's text using the port and baud rate from pinSetup0.
        DialComPort(Trim(pinSetup0.PhComPort0), Trim(pinSetup0.PhBaudRate0), sender.text)

    End Sub

    ''' <summary>
    ''' On-screen keys insert their caption into Eboxtext at the caret, replacing any selection, and
    ''' are highlighted until MouseUp.
    ''' </summary>
    Private Sub keysNorm_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles _
Label54.MouseDown, key7.MouseDown, key8.MouseDown, key9.MouseDown, key4.MouseDown, key5.MouseDown, key6.MouseDown, key1.MouseDown, key2.MouseDown, key3.MouseDown, Label56.MouseDown, key10.MouseDown, Label57.MouseDown, key11.MouseDown, Label62.MouseDown, key12.MouseDown, key22.MouseDown, key23.MouseDown, key24.MouseDown, key25.MouseDown, key26.MouseDown, key13.MouseDown, key14.MouseDown, key15.MouseDown, key16.MouseDown, key17.MouseDown, key18.MouseDown, key19.MouseDown, key20.MouseDown, key21.MouseDown, Label23.MouseDown, Nkey1.MouseDown, Nkey2.MouseDown, Nkey3.MouseDown, Nkey4.MouseDown, Nkey5.MouseDown, Nkey6.MouseDown, Nkey7.MouseDown, Nkey8.MouseDown, Nkey9.MouseDown, Nkey0.MouseDown
        Dim index As Integer


        sender.BackColor = Color.LightGoldenrodYellow

        ' The removal starts at SelectionStart, so the saved index is still the insertion point
        ' after the selection is removed.
        index = Eboxtext.SelectionStart
        If Eboxtext.SelectedText.Length > 0 Then
            Eboxtext.Text = (Eboxtext.Text.Remove(Eboxtext.SelectionStart, Eboxtext.SelectedText.Length))
        End If


        pkey = (sender.text)

        Eboxtext.Text = edittext(Eboxtext.Text, sender.text, index, Eboxtext.Text.Length)
        ' The caret is put back at index because Text was replaced.
        Eboxtext.Select() : Eboxtext.SelectionStart = index


    End Sub

    ''' <summary>
    ''' Toggles the case of the 26 letter keys, using key1 as the indicator: if it reads "A", all
    ''' keys go to lower case, otherwise to upper case.
    ''' </summary>
    Private Sub capskey_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles capskey.MouseDown

        capskey.BackColor = Color.LightGoldenrodYellow

        If key1.Text = "A" Then

            key1.Text = LCase(key1.Text) : key2.Text = LCase(key2.Text) : key3.Text = LCase(key3.Text) : key4.Text = LCase(key4.Text) : key5.Text = LCase(key5.Text)
            key6.Text = LCase(key6.Text) : key7.Text = LCase(key7.Text) : key8.Text = LCase(key8.Text) : key9.Text = LCase(key9.Text) : key10.Text = LCase(key10.Text)
            key11.Text = LCase(key11.Text) : key12.Text = LCase(key12.Text) : key13.Text = LCase(key13.Text) : key14.Text = LCase(key14.Text) : key15.Text = LCase(key15.Text)
            key16.Text = LCase(key16.Text) : key17.Text = LCase(key17.Text) : key18.Text = LCase(key18.Text) : key19.Text = LCase(key19.Text) : key20.Text = LCase(key20.Text)
            key21.Text = LCase(key21.Text) : key22.Text = LCase(key22.Text) : key23.Text = LCase(key23.Text) : key24.Text = LCase(key24.Text) : key25.Text = LCase(key25.Text)
            key26.Text = LCase(key26.Text)

        Else

            key1.Text = UCase(key1.Text) : key2.Text = UCase(key2.Text) : key3.Text = UCase(key3.Text) : key4.Text = UCase(key4.Text) : key5.Text = UCase(key5.Text)
            key6.Text = UCase(key6.Text) : key7.Text = UCase(key7.Text) : key8.Text = UCase(key8.Text) : key9.Text = UCase(key9.Text) : key10.Text = UCase(key10.Text)
            key11.Text = UCase(key11.Text) : key12.Text = UCase(key12.Text) : key13.Text = UCase(key13.Text) : key14.Text = UCase(key14.Text) : key15.Text = UCase(key15.Text)
            key16.Text = UCase(key16.Text) : key17.Text = UCase(key17.Text) : key18.Text = UCase(key18.Text) : key19.Text = UCase(key19.Text) : key20.Text = UCase(key20.Text)
            key21.Text = UCase(key21.Text) : key22.Text = UCase(key22.Text) : key23.Text = UCase(key23.Text) : key24.Text = UCase(key24.Text) : key25.Text = UCase(key25.Text)
            key26.Text = UCase(key26.Text)

        End If


    End Sub

    Private Sub capskey_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles capskey.MouseUp, DelKey.MouseUp, Spacekey.MouseUp, Spacekey1.MouseUp, RightKey.MouseUp, LeftKey.MouseUp, ClearKey.MouseUp, backkey.MouseUp,
        key14.MouseUp, key1.MouseUp, Nkey7.MouseUp, Nkey8.MouseUp, Nkey9.MouseUp, Nkey4.MouseUp, Nkey5.MouseUp, Nkey6.MouseUp, Nkey1.MouseUp, Nkey2.MouseUp, Nkey3.MouseUp, Nkey0.MouseUp,
            Label56.MouseUp, key10.MouseUp, Label57.MouseUp, key11.MouseUp, Label62.MouseUp, key12.MouseUp, key22.MouseUp, key23.MouseUp, key24.MouseUp, key25.MouseUp, key26.MouseUp,
                    key13.MouseUp, key9.MouseUp, key2.MouseUp, key3.MouseUp, key4.MouseUp, key5.MouseUp, key6.MouseUp, key7.MouseUp, key8.MouseUp, Label54.MouseUp, key15.MouseUp, key16.MouseUp,
                    key17.MouseUp, key18.MouseUp, key19.MouseUp, key20.MouseUp, key21.MouseUp, Label23.MouseUp


        ' Clears the highlight that the MouseDown handlers set.
        sender.BackColor = Color.Transparent


    End Sub

    Private Sub backkey_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles backkey.MouseDown
        Dim tempstr, tempstr1 As String, index As Integer

        backkey.BackColor = Color.LightGoldenrodYellow
        ' A selection is not deleted; the caret is moved to the end of the text instead.
        If Eboxtext.SelectedText.Length > 0 Then
            Eboxtext.Select(Eboxtext.Text.Length, 0)

        End If


        tempstr1 = "" : tempstr = "" : pkey = ""
        index = Eboxtext.SelectionStart

        ' SelectionStart counts from 0 and Mid counts from 1, so this keeps the first index-1
        ' characters and the text after the caret. For example, "ABCD" with the caret at 2 gives
        ' "A" & "CD" = "ACD". With the caret at 0 there is nothing to delete.
        If index < 1 Then
            Exit Sub
        Else
            tempstr1 = Mid(Eboxtext.Text, 1, index - 1)
            If index < Eboxtext.Text.Length Then tempstr = Mid(Eboxtext.Text, index + 1, Eboxtext.Text.Length - index)
        End If

        Eboxtext.Text = tempstr1 & tempstr

        ' The caret moves back one place to follow the deleted character.
        index = index - 1
        Eboxtext.Select() : Eboxtext.SelectionStart = index


    End Sub
End Class
