' Runs the hot-key button panel, the four menu-page buttons, the window buttons and the on-screen
' keyboard of the point-of-sale form. Each hot-key button maps to a hotkey0 record at its tag plus
' the hotmenu page offset. A left click applies that record's prompt and search flags, runs its
' scan, find or refine action, then puts the checkboxes back to the posCompSetup0 defaults. A
' right click opens the editor, behind a PIN prompt when that is switched on. The keyboard keys
' edit Eboxtext at its caret, and keyenter decides whether edits trigger a live part lookup, what
' the X key does and where Enter sends focus.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports System.IO
Imports System.Drawing.Printing


Partial Public Class pointForm
    Inherits System.Windows.Forms.Form
    Private Sub b1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles b1.MouseDown, b2.MouseDown, b3.MouseDown, b4.MouseDown, b5.MouseDown, b6.MouseDown, b7.MouseDown, b8.MouseDown, b9.MouseDown, b10.MouseDown, b11.MouseDown, b12.MouseDown, b13.MouseDown, b14.MouseDown, b15.MouseDown, b16.MouseDown, b17.MouseDown, b18.MouseDown, b19.MouseDown, b20.MouseDown, b21.MouseDown, b22.MouseDown, b23.MouseDown, b24.MouseDown, b25.MouseDown, b26.MouseDown, b27.MouseDown, b28.MouseDown, b29.MouseDown, b30.MouseDown, b31.MouseDown, b32.MouseDown, b33.MouseDown, b34.MouseDown, b35.MouseDown, b36.MouseDown, b37.MouseDown, b38.MouseDown, b39.MouseDown, b40.MouseDown


        Dim a As Integer
        ' The record index is the button's tag plus the page offset hotmenu. With hotmenu 40
        ' (second page) and tag 5, a is 45.
        a = Val(sender.tag) + hotmenu
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            ' The PIN prompt guards editing only when a change PIN is set and hotPinLock0 is "1".
            ' PasswordForm reports through the shared password variable, which is set to 12 before
            ' the dialog opens.
            If Val(Trim(pinSetup0.pinChange0)) <> 0 And posCompSetup0.hotPinLock0 = "1" Then
                PasswordForm.Label2.Text = "GarroNex Change Pin"
                password = 12
                PasswordForm.ShowDialog()
                ' A password result of 0 abandons the edit: the form is reset, both discount
                ' checkboxes are cleared, and focus returns to the scan box.
                If password = 0 Then
                    popupBut()
                    Activate()
                    DiscountNxCk.Checked = False
                    DisNCk.Checked = False
                    scanBox.Select()
                    Exit Sub
                Else
                    Activate()
                End If
            End If

            HotKeyEditForm.hotindex = a
            HotKeyEditForm.ShowDialog()
            ' After editing, the click handler of the menu page whose offset equals hotmenu is run
            ' again, so the current page of buttons is set up afresh from hotkey0.
            If hotmenu = 0 Then
                m1_Click(sender, e)
            End If
            If hotmenu = 40 Then
                m2_Click(sender, e)
            End If
            If hotmenu = 80 Then
                m3_Click(sender, e)
            End If
            If hotmenu = 120 Then
                m4_Click(sender, e)
            End If
            Me.Activate()
            BringToFront()
        Else

            ' The checkbox flags are copied from the record before the action runs, so the scan or
            ' find below uses this key's settings. They are put back to the company defaults
            ' further down.
            If hotkey0(a).AskQut0 = "1" Then
                AskQutCk.Checked = True
            Else
                AskQutCk.Checked = False
            End If
            If hotkey0(a).AskPrice0 = "1" Then
                AskPriceCk.Checked = True
            Else
                AskPriceCk.Checked = False
            End If
            If hotkey0(a).AskDis0 = "1" Then
                AskDisCk.Checked = True
            Else
                AskDisCk.Checked = False
            End If
            If hotkey0(a).findpartnum0 = "1" Then
                partnumCk.Checked = True
            Else
                partnumCk.Checked = False
            End If
            If hotkey0(a).findpartdes0 = "1" Then
                descripCk.Checked = True
            Else
                descripCk.Checked = False
            End If
            If hotkey0(a).findpartcatalog0 = "1" Then
                catalogCk.Checked = True
            Else
                catalogCk.Checked = False
            End If
            If hotkey0(a).findpartgroup0 = "1" Then
                groupCk.Checked = True
            Else
                groupCk.Checked = False
            End If
            If hotkey0(a).findpartnote0 = "1" Then
                noteCk.Checked = True
            Else
                noteCk.Checked = False
            End If
            ' In scan mode, leaving the stock panel open would route input to find, so
            ' scanBut_Click is run first.
            If Val(hotkey0(a).hotmode0) = 1 And stockpanel.Visible = True Then
                scanBut_Click(Nothing, Nothing)
            End If
            ' Modes 2 and 3 open the stock panel if it is hidden, load the record's search text,
            ' then run a fresh find (2) or a refine of the current list (3).
            If Val(hotkey0(a).hotmode0) = 2 Then
                If stockpanel.Visible = False Then
                    findBut_Click(Nothing, Nothing)
                End If
                findbox.Text = Trim(hotkey0(a).finddata0)

                findCk_Click(Nothing, Nothing)
            End If
            If Val(hotkey0(a).hotmode0) = 3 Then
                If stockpanel.Visible = False Then
                    findBut_Click(Nothing, Nothing)
                End If
                findbox.Text = Trim(hotkey0(a).finddata0)
                refineCK_Click(Nothing, Nothing)
            End If
            If Val(hotkey0(a).hotmode0) = 1 Then

                ' When exstend0 is 1, the record's text is appended to what is already in the scan
                ' box, for example a prefix key followed by typed digits. Otherwise it replaces
                ' the scan box text.
                If Val(hotkey0(a).exstend0) = 1 Then
                    scanBox.Text = scanBox.Text & Trim(hotkey0(a).finddata0)
                Else
                    scanBox.Text = Trim(hotkey0(a).finddata0)
                End If
            End If

            ' A direct part lookup runs only for scan mode with Precode0 equal to 0. With any
            ' other Precode0, the text stays in the scan box for the user to complete.
            If Val(hotkey0(a).hotmode0) = 1 And Val(hotkey0(a).Precode0) = 0 Then
                keysfind = UCase(Trim(scanBox.Text))
                plistnum = 0
                ' The search is a prefix match on part number over parttemp0(1..temparayENDI).
                ' Each prefix hit overwrites plistnum and the labels, so the last hit wins unless
                ' an exact match ends the loop early. For "AB" with parts ABC, AB and ABD, the
                ' loop stops at AB. Without AB it ends on ABD. An empty scan box matches every
                ' part.
                For I = 1 To temparayENDI
                    If Mid(UCase(parttemp0(I).partnum0), 1, Len(keysfind)) = keysfind Then
                        plistnum = I
                        partnumLabel.Text = parttemp0(I).partnum0
                        partDesLabel.Text = parttemp0(I).partname0
                        If UCase(Trim(keysfind)) = UCase(Trim(parttemp0(I).partnum0)) Then Exit For
                    End If
                Next I
                ' The loop counter reads temparayENDI + 1 only when the loop ran to the end
                ' without a hit. An exact-match exit leaves it lower.
                If I = temparayENDI + 1 Then
                    Beep()
                    MsgBox("NUMBER NOT FOUND", MsgBoxStyle.OkOnly)
                    partnumLabel.Text = keysfind
                    partDesLabel.Text = "** NOT FOUND **"
                    keysfind = ""
                    scanBox.Text = ""
                    If posmode = 1 Then scanBox.Select()
                    If posmode = 3 Then findbox.Select()
                Else
                    If Val(hotkey0(a).Precode0) = 0 Then
                        Call ScanOkSame()
                    End If

                End If

            End If
                ' The checkbox flags go back to the posCompSetup0 defaults whatever the mode was,
                ' so a hot key's flags never last beyond its own action.
                If posCompSetup0.IAskQut0 = "1" Then
                    AskQutCk.Checked = True
                Else
                    AskQutCk.Checked = False
                End If
                If posCompSetup0.IAskPrice0 = "1" Then
                    AskPriceCk.Checked = True
                Else
                    AskPriceCk.Checked = False
                End If
                If posCompSetup0.IAskDis0 = "1" Then
                    AskDisCk.Checked = True
                Else
                    AskDisCk.Checked = False
                End If
                If posCompSetup0.findpartnum0 = "1" Then
                    partnumCk.Checked = True
                Else
                    partnumCk.Checked = False
                End If
                If posCompSetup0.findpartdes0 = "1" Then
                    descripCk.Checked = True
                Else
                    descripCk.Checked = False
                End If
                If posCompSetup0.findpartcatalog0 = "1" Then
                    catalogCk.Checked = True
                Else
                    catalogCk.Checked = False
                End If
                If posCompSetup0.findpartgroup0 = "1" Then
                    groupCk.Checked = True
                Else
                    groupCk.Checked = False
                End If
                If posCompSetup0.findpartnote0 = "1" Then
                    noteCk.Checked = True
                Else
                    noteCk.Checked = False
                End If
                If posCompSetup0.DontCollate0 = "1" Then
                    DCollateCk.Checked = True
                Else
                    DCollateCk.Checked = False
                End If
                ' Focus goes back to the entry box for the current posmode: scanBox for 1, findbox
                ' for 3.
                If posmode = 1 Then
                    HotKeyPanel.Visible = True
                    scanBox.Select()
                End If
                If posmode = 3 Then
                    findbox.Select()
                End If
            End If

    End Sub
    ''' <summary>
    ''' Hover text for all forty hot-key buttons.
    ''' </summary>
    Private Sub b40_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles b40.MouseEnter, b39.MouseEnter, b38.MouseEnter, b37.MouseEnter, b36.MouseEnter, b35.MouseEnter, b34.MouseEnter, b33.MouseEnter, b32.MouseEnter, b31.MouseEnter, b30.MouseEnter, b29.MouseEnter, b28.MouseEnter, b27.MouseEnter, b26.MouseEnter, b25.MouseEnter, b24.MouseEnter, b23.MouseEnter, b22.MouseEnter, b21.MouseEnter, b20.MouseEnter, b19.MouseEnter, b18.MouseEnter, b17.MouseEnter, b16.MouseEnter, b15.MouseEnter, b14.MouseEnter, b13.MouseEnter, b12.MouseEnter, b11.MouseEnter, b10.MouseEnter, b9.MouseEnter, b8.MouseEnter, b7.MouseEnter, b6.MouseEnter, b5.MouseEnter, b4.MouseEnter, b3.MouseEnter, b2.MouseEnter, b1.MouseEnter
        helpbox.Text = "To program Hot Keys right click on the button you wish to setup."
    End Sub
    Private Sub m1_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles m4.MouseEnter, m3.MouseEnter, m2.MouseEnter, m1.MouseEnter
        helpbox.Text = "To program Menu Keys right click on the button you wish to setup."
    End Sub
    ''' <summary>
    ''' hotkeyShowoff keeps the user's choice to hide the panel. The on-screen keyboard panel is
    ''' shown in its place.
    ''' </summary>
    Private Sub HotkeyExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles HotkeyExit.Click
        HotKeyPanel.Visible = False
        hotkeyShowoff = 1
        keyPanel.Visible = True
        If posmode = 1 Then scanBox.Select()
        If posmode = 3 Then findbox.Select()

    End Sub
    Private Sub HotkeyExit_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles HotkeyExit.MouseEnter
        helpbox.Text = "Click to hide Hot Keys"
    End Sub
    ''' <summary>
    ''' Right-clicking a menu-page button edits its record at 160 plus the tag. Those records come
    ''' after the 160 slots used by the four pages of forty hot keys.
    ''' </summary>
    Private Sub m1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles m1.MouseDown, m2.MouseDown, m3.MouseDown, m4.MouseDown
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            CNT = 160 + Val(sender.tag)
            ' OK ties the menu to the stock file now named in filebox. Cancel stores a single
            ' space, meaning no file is fixed and the selected one is used.
            If MsgBox("Press OK to set this menu to Find or Scan ONLY on the '" & UCase(filebox.Text) & "' Stock file." & vbCr & _
                      "To use a different stock file select the file before changing the menu button." & vbCr & _
                      "Press CANCEL to not Specify a file just use the selected one.", MsgBoxStyle.OkCancel + MsgBoxStyle.Information + MsgBoxStyle.DefaultButton2, " ") = MsgBoxResult.Cancel Then
                hotkey0(CNT).finddata0 = " "
            Else
                hotkey0(CNT).finddata0 = Trim(filebox.Text)
            End If

            ' InputBox returns an empty string on Cancel, so an empty reply keeps the caption.
            Dim newCaption As String = InputBox("Enter the Caption for this menu button", "HotKey Menu Button Change ", Trim(hotkey0(CNT).caption0))
            If newCaption <> "" Then hotkey0(CNT).caption0 = newCaption
            ' The edited record is written back to hotkeys.fil before the button's text is
            ' refreshed from it.
            saveone("hotkeys.fil", 0, CNT, 25, hotln)
            sender.text = Trim(hotkey0(CNT).caption0)
        Else
        End If

    End Sub
    Private Sub PictureBox1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseDown
        ' Only clicks below 112 pixels from the top of the picture trigger setupform.draw.
        If e.Y > 112 Then
            setupform.draw()
        End If
    End Sub
    Private Sub StaffLabel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles StaffLabel.Click
        staffBut_Click(Nothing, Nothing)
    End Sub
    Private Sub tmaxbut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmaxbut.Click

        ' This keeps a minimum window of 1024 by 730. It grows both dimensions when either one is
        ' smaller and never shrinks the window.
        If Me.Height < 730 Or Me.Width < 1024 Then
            Me.Height = 730
            Me.Width = 1024
        End If

        If posmode = 1 Then scanBox.Select()
        If posmode = 3 Then findbox.Select()
    End Sub
    Private Sub texitbut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles texitbut.Click
        ' An empty sale (zero total, one active entry) lets the program close straight away.
        ' Otherwise the sale is aborted first, and the program stays open if the abort left it
        ' non-empty.
        If Val(PosTop0.total0) = 0 And CInt(Val(PosTop0.actnum0)) = 1 Then

            Me.BringToFront()
        Else
            AbortBut_Click(Nothing, Nothing)
            If Val(PosTop0.total0) <> 0 Or CInt(Val(PosTop0.actnum0)) > 1 Then
                Exit Sub
            End If
        End If


        ' Pending edits for the current mode are committed before shutdown: a retotal and refill
        ' in mode 4, the customer name in modes 5 and 7.
        If posmode = 4 Then
            Call editRetotal(1)
            Call fillboxs()
        End If
        If posmode = 7 Or posmode = 5 Then
            Call savecustname()
        End If

        ' The current item list is saved to a per-computer Curbot file before exit.
        saveone("Curbot" & computer & ".pos", 1, 1, 27, posbotln)
        TimerPole.Enabled = False
        If posCompSetup0.poleOn0 = "1" Then
            ' The pole display is blanked by writing forty spaces to each line.
            setupform.displaypole(Space(40), Space(40), False)
        End If

        End
    End Sub


    Private Sub Tminbut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tminbut.Click
        Me.WindowState = FormWindowState.Minimized

    End Sub
    Private Sub helpBut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles helpBut.Click
        loadhelp("posmenu.htm")
    End Sub
    Private Sub hotkeyshow_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles hotkeyshow.Click
        HotKeyPanel.Visible = True
        hotkeyShowoff = 0
    End Sub
    ''' <summary>
    ''' Shared handler for the letter, digit and punctuation keys. Any selected text is deleted
    ''' first, and the new character is inserted at the caret position saved in b.
    ''' </summary>
    Private Sub keysNorm_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles key1.MouseDown, key2.MouseDown, key3.MouseDown, key4.MouseDown, key5.MouseDown, key6.MouseDown, key7.MouseDown, key8.MouseDown, key9.MouseDown, key10.MouseDown, key11.MouseDown, Label54.MouseDown, key12.MouseDown, Label56.MouseDown, Label57.MouseDown, key13.MouseDown, key14.MouseDown, key15.MouseDown, key16.MouseDown, key17.MouseDown, key18.MouseDown, key19.MouseDown, key20.MouseDown, key21.MouseDown, key22.MouseDown, key23.MouseDown, key24.MouseDown, key25.MouseDown, key26.MouseDown, Label23.MouseDown, Label62.MouseDown, Nkey0.MouseDown, Nkey1.MouseDown, Nkey2.MouseDown, Nkey3.MouseDown, Nkey4.MouseDown, Nkey5.MouseDown, Nkey6.MouseDown, Nkey7.MouseDown, Nkey8.MouseDown, Nkey9.MouseDown
        sender.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Dim b As Integer
        b = Eboxtext.SelectionStart
        If Eboxtext.SelectedText.Length > 0 Then
            Eboxtext.Text = Eboxtext.Text.Remove(Eboxtext.SelectionStart, Eboxtext.SelectedText.Length)
        End If
        ' In tax-entry mode (keyenter 3), X turns the typed net amount into a tax-inclusive
        ' amount. It uses the row's tax rate, or the default rate when the row has none, and in
        ' that case the default is also stored on the item. With 100 and a rate of 8, d becomes
        ' 100 + 8 = 108.
        If UCase(sender.text) = "X" And keyenter = 3 Then
            If Val(taxbox(row).Text) = 0 Then
                tax = Trim(AllSetup0.taxdefault0) / 100
                posBot0.posItem0(botrecnum).tax0 = Trim(AllSetup0.taxdefault0)
            Else
                tax = Val(taxbox(row).Text) / 100
            End If
            Dim d As Decimal
            d = Val(Eboxtext.Text.ToString())
            If tax <> 0 Then
                d = d + (d * tax)
            End If
            Eboxtext.Text = d.ToString()

            taxbox(row).Select()
        Else
            Eboxtext.Text = edittext(Eboxtext.Text, CStr(sender.text), b, Eboxtext.Text.Length)
            ' In keyenter 1 every edit re-runs the part lookup, so matches follow the text as it
            ' is typed.
            If keyenter = 1 Then scanBoxpartfind()
            Eboxtext.Select()
            Eboxtext.SelectionStart = b
        End If
    End Sub

    Private Sub capskey_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles capskey.MouseDown
        capskey.BackColor = System.Drawing.Color.LightGoldenrodYellow
        ' Caps toggles by checking key1's current text. If it shows upper-case "A", all 26 letter
        ' keys go to lower case, otherwise to upper case.
        If key1.Text = "A" Then
            key1.Text = LCase(key1.Text)
            key2.Text = LCase(key2.Text)
            key3.Text = LCase(key3.Text)
            key4.Text = LCase(key4.Text)
            key5.Text = LCase(key5.Text)
            key6.Text = LCase(key6.Text)
            key7.Text = LCase(key7.Text)
            key8.Text = LCase(key8.Text)
            key9.Text = LCase(key9.Text)
            key10.Text = LCase(key10.Text)
            key11.Text = LCase(key11.Text)
            key12.Text = LCase(key12.Text)
            key13.Text = LCase(key13.Text)
            key14.Text = LCase(key14.Text)
            key15.Text = LCase(key15.Text)
            key16.Text = LCase(key16.Text)
            key17.Text = LCase(key17.Text)
            key18.Text = LCase(key18.Text)
            key19.Text = LCase(key19.Text)
            key20.Text = LCase(key20.Text)
            key21.Text = LCase(key21.Text)
            key22.Text = LCase(key22.Text)
            key23.Text = LCase(key23.Text)
            key24.Text = LCase(key24.Text)
            key25.Text = LCase(key25.Text)
            key26.Text = LCase(key26.Text)
        Else
            key1.Text = UCase(key1.Text)
            key2.Text = UCase(key2.Text)
            key3.Text = UCase(key3.Text)
            key4.Text = UCase(key4.Text)
            key5.Text = UCase(key5.Text)
            key6.Text = UCase(key6.Text)
            key7.Text = UCase(key7.Text)
            key8.Text = UCase(key8.Text)
            key9.Text = UCase(key9.Text)
            key10.Text = UCase(key10.Text)
            key11.Text = UCase(key11.Text)
            key12.Text = UCase(key12.Text)
            key13.Text = UCase(key13.Text)
            key14.Text = UCase(key14.Text)
            key15.Text = UCase(key15.Text)
            key16.Text = UCase(key16.Text)
            key17.Text = UCase(key17.Text)
            key18.Text = UCase(key18.Text)
            key19.Text = UCase(key19.Text)
            key20.Text = UCase(key20.Text)
            key21.Text = UCase(key21.Text)
            key22.Text = UCase(key22.Text)
            key23.Text = UCase(key23.Text)
            key24.Text = UCase(key24.Text)
            key25.Text = UCase(key25.Text)
            key26.Text = UCase(key26.Text)
        End If

    End Sub
    ''' <summary>
    ''' Shared MouseUp for every keyboard key, clearing the highlight set on MouseDown.
    ''' </summary>
    Private Sub capskey_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles key1.MouseUp, key2.MouseUp, key3.MouseUp, key4.MouseUp, key5.MouseUp, key6.MouseUp, key7.MouseUp, key8.MouseUp, key9.MouseUp, key10.MouseUp, key11.MouseUp, Label54.MouseUp, key12.MouseUp, Label56.MouseUp, Label57.MouseUp, key13.MouseUp, key14.MouseUp, key15.MouseUp, key16.MouseUp, key17.MouseUp, key18.MouseUp, key19.MouseUp, key20.MouseUp, key21.MouseUp, key22.MouseUp, key23.MouseUp, key24.MouseUp, key25.MouseUp, key26.MouseUp, Label23.MouseUp, Label62.MouseUp, backkey.MouseUp, DelKey.MouseUp, LeftKey.MouseUp, RightKey.MouseUp, ClearKey.MouseUp, Spacekey.MouseUp, Spacekey1.MouseUp, capskey.MouseUp, Nkey0.MouseUp, Nkey1.MouseUp, Nkey2.MouseUp, Nkey3.MouseUp, Nkey4.MouseUp, Nkey5.MouseUp, Nkey6.MouseUp, Nkey7.MouseUp, Nkey8.MouseUp, Nkey9.MouseUp
        sender.BackColor = System.Drawing.Color.Transparent
    End Sub
    Private Sub backkey_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles backkey.MouseDown
        backkey.BackColor = System.Drawing.Color.LightGoldenrodYellow
        ' A selection is dropped by moving the caret to the end, so backspace then removes the
        ' last character and not the selection.
        If Eboxtext.SelectedText.Length > 0 Then
            Eboxtext.Select(Eboxtext.Text.Length, 0)
        End If
        Dim a, b As String
        Dim c As Integer
        b = ""
        a = ""
        c = Eboxtext.SelectionStart
        ' At caret 0 there is nothing to the left, so the key does nothing.
        If c < 1 Then
        Else
            ' Mid is one-based. b keeps the c-1 characters before the one left of the caret, and a
            ' keeps everything after the caret. For "ABCD" with the caret at 2, b is "A", a is
            ' "CD", the text becomes "ACD" and the caret moves to 1.
            b = Mid(Eboxtext.Text, 1, c - 1)
            If c < Eboxtext.Text.Length Then
                a = Mid(Eboxtext.Text, c + 1, Eboxtext.Text.Length - c)
            End If

            Eboxtext.Text = b & a
            c = c - 1

            If keyenter = 1 Then
                scanBoxpartfind()
            End If

            Eboxtext.Select()
            Eboxtext.SelectionStart = c
        End If

    End Sub
    Private Sub DelKey_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DelKey.MouseDown
        DelKey.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Dim a, b As String
        Dim c As Integer
        c = Eboxtext.SelectionStart
        If Eboxtext.SelectedText.Length > 0 Then
            Eboxtext.Text = Eboxtext.Text.Remove(Eboxtext.SelectionStart, Eboxtext.SelectedText.Length)
            Eboxtext.Select()
            Eboxtext.SelectionStart = c
        Else
            b = ""
            a = ""
            ' b keeps the first c characters and a skips the one at the caret. For "ABCD" with the
            ' caret at 1, b is "A", a is Mid(text, 3, 2) = "CD", giving "ACD" with the caret left
            ' at 1. At the end of the text, a stays empty and nothing changes.
            If c > Eboxtext.Text.Length Then Exit Sub
            b = Mid(Eboxtext.Text, 1, c)
            If c < Eboxtext.Text.Length Then
                a = Mid(Eboxtext.Text, c + 2, Eboxtext.Text.Length - c - 1)
            End If

            Eboxtext.Text = b & a
            If keyenter = 1 Then
                scanBoxpartfind()
            End If

            Eboxtext.Select()
            Eboxtext.SelectionStart = c
        End If
    End Sub
    Private Sub LeftKey_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles LeftKey.MouseDown
        Dim a As Integer
        ' A selection collapses to position 0, so the move that follows does nothing.
        If Eboxtext.SelectedText.Length > 0 Then
            Eboxtext.Select(0, 0)
        End If
        LeftKey.BackColor = System.Drawing.Color.LightGoldenrodYellow
        a = Eboxtext.SelectionStart
        If a < 1 Then
        Else
            a = a - 1
            Eboxtext.Select()
            Eboxtext.SelectionStart = a
        End If
    End Sub
    Private Sub RightKey_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles RightKey.MouseDown
        Dim a As Integer
        ' A selection collapses to the end of the text before the caret moves one place right.
        If Eboxtext.SelectedText.Length > 0 Then
            Eboxtext.Select(Eboxtext.Text.Length, 0)
        End If
        RightKey.BackColor = System.Drawing.Color.LightGoldenrodYellow
        a = Eboxtext.SelectionStart
        If a > Eboxtext.Text.Length Then
        Else
            a = a + 1
            Eboxtext.Select()
            Eboxtext.SelectionStart = a
        End If
    End Sub
    Private Sub ClearKey_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ClearKey.MouseDown


        ClearKey.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Eboxtext.Text = ""
        ' Clearing also re-runs the live lookup in keyenter 1 so the shown part matches the empty
        ' box.
        If keyenter = 1 Then
            scanBoxpartfind()
        End If
        Eboxtext.Select()
    End Sub
    ''' <summary>
    ''' Space goes through the same delete-selection-then-insert path as the character keys.
    ''' </summary>
    Private Sub SpaceKey_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Spacekey.MouseDown, Spacekey1.MouseDown

        sender.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Dim b As Integer
        b = Eboxtext.SelectionStart
        If Eboxtext.SelectedText.Length > 0 Then
            Eboxtext.Text = Eboxtext.Text.Remove(Eboxtext.SelectionStart, Eboxtext.SelectedText.Length)
        End If
        Eboxtext.Text = edittext(Eboxtext.Text, " ", b, Eboxtext.Text.Length)
        If keyenter = 1 Then scanBoxpartfind()
        Eboxtext.Select()
        Eboxtext.SelectionStart = b
    End Sub

    Private Sub enter_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles enterKey.MouseDown

        ' keyenter selects what Enter does. 0 moves focus to the next control after Eboxtext, 1
        ' accepts the scanned part, and 2 to 4 move focus to the row's sell, tax or quantity box.
        If keyenter = 0 Then Me.SelectNextControl(Eboxtext, True, True, True, True)
        If keyenter = 1 Then Call ScanOkSame()
        If keyenter = 2 Then
            sellbox(row).Select()
        Else
            If keyenter = 3 Then
                taxbox(row).Select()
            Else
                If keyenter = 4 Then
                    Qtybox(row).Select()
                Else
                    If keyenter = 5 Then

                        ' Mode 5 moves to the next item row, up to index 79, and refills the row
                        ' boxes. It beeps when the last row is already reached.
                        If botrecnum < 79 Then
                            scanBut.Select()
                            botrecnum = botrecnum + 1
                            Call fillboxs()
                            desbox(row).Select()
                            Exit Sub
                        Else
                            Beep()
                        End If
                    End If
                    ' Mode 6 repeats whichever search is checked, find or refine. If neither is
                    ' checked it turns find on and runs it.
                    If keyenter = 6 Then
                        If findCk.Checked = True Then
                            findCk_Click(Nothing, Nothing)
                        Else
                            If refineCk.Checked = True Then
                                refineCK_Click(Nothing, Nothing)
                            Else
                                findCk.Checked = True
                                findCk_Click(Nothing, Nothing)
                            End If
                        End If

                    End If
                End If
            End If
        End If

    End Sub

End Class
