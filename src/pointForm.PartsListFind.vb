' Drives the parts-finding panel of the point form. A find rebuilds parttemp0 from the full part0
' array, and a refine narrows the current parttemp0 results; both then redraw PartsList through
' resetStocklist. Clicks, key releases and the up/down/page buttons restart the one-shot 300 ms
' Timer1, so the focused part's record, labels and picture load only once the selection settles.
' The handlers share plistindex (0-based list row), plistnum (1-based slot in parttemp0) and
' partrecnum (that part's recordNum0), and these must be set before the part is added with
' AddPartToInv. The option checkboxes are kept in matching pairs, some sit behind a PIN prompt,
' and the settings are saved to the per-computer posSetup file with saveone.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Imports System.Drawing.Printing
Partial Public Class pointForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' One-shot detail loader. It reloads the focused part by its record number from FILENAME &amp;
    ''' ".Pbf", then copies partrec0 into both the list copy (parttemp0) and the master copy
    ''' (part0), so later finds and refines use the fresh values. Because the handler disables
    ''' Timer1 at its end, each restart produces at most one load.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        If PartsList.SelectedIndices.Count > 0 Then
            plistindex = PartsList.FocusedItem.Index
            plistnum = plistindex + 1
            ' List rows are 0-based and parttemp0 is 1-based, so row 0 maps to parttemp0(1) and
            ' row 4 maps to parttemp0(5).
            partrecnum = Val(parttemp0(plistnum).recordNum0)
            loadone(FILENAME & ".Pbf", partarayENDI, partrecnum, 1, 416)
            parttemp0(plistnum) = partrec0
            part0(partrecnum) = partrec0
            stocklabel.Text = partrec0.Stock0
            PointListLabel.Text = partrec0.Points0
            binLabel.Text = partrec0.bin0
            DateLabel.Text = partrec0.PartDate0
            ' The price shows at least two and at most four decimals. For example, a Retail0 of
            ' "12.5" displays as CY & "12.50", and "3.14159" displays as CY & "3.1416".
            retailLabel.Text = CY & Format(Val(partrec0.Retail0), "0.00##")
            GroupLabel.Text = partrec0.groupNam0
            ' From here on, errors in the picture handling (such as a file that will not load) are
            ' passed over, so the handler still reaches the line that disables Timer1.
            On Error Resume Next
            Dim filnam As String = UCase(Trim(parttemp0(plistnum).partpict0))
            ' Keeps only the text after the last dot. A name with no dot gives LastIndexOf = -1,
            ' so the whole name is kept.
            filnam = filnam.Substring(filnam.LastIndexOf(".") + 1)
            ' The test is ">1" and not ">0" because InStr returns 1 for an empty search string. A
            ' blank extension therefore falls to the "no picture" image, while "GIF" (found at
            ' position 2) is accepted.
            If InStr("-GIF-JPG-JPEG-BMP-WMF-PNG-ICO", filnam) > 1 Then
                PictureBox2.Visible = True
                ' The file name is combined in its original case, not the uppercased copy that was
                ' used for the extension test.
                PictureBox2.ImageLocation = IO.Path.Combine(NetPath & "Pictures", Trim(parttemp0(plistnum).partpict0))
                PictureBox2.Load()
            Else
                PictureBox2.Visible = True
                PictureBox2.Image = My.Resources.no
            End If
        End If
        Timer1.Enabled = False
    End Sub
    ''' <summary>
    ''' Stopping and restarting Timer1 resets its 300 ms countdown, so quick repeated clicks load
    ''' details only for the last row clicked.
    ''' </summary>
    Private Sub PartsList_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PartsList.Click
        Timer1.Enabled = False
        Timer1.Interval = 300
        Timer1.Enabled = True
        plistindex = PartsList.FocusedItem.Index
        plistnum = plistindex + 1
        partrecnum = Val(parttemp0(plistnum).recordNum0)
        ' For a name that starts with "%", up to 29 characters after the "%" are copied into the
        ' find box.
        If Mid(parttemp0(plistnum).partname0, 1, 1) = "%" Then
            findbox.Text = Trim(Mid(parttemp0(plistnum).partname0, 2, 29))
        End If
    End Sub
    ''' <summary>
    ''' The header of the current sort column carries a leading "*". Its first character is cut off
    ''' (for example "*Part#" becomes "Part#"), and the newly clicked column gets the prefix. sort
    ''' keeps the chosen column index for the next click.
    ''' </summary>
    Private Sub PartsList_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles PartsList.ColumnClick
        If PartsList.Items.Count = 0 Then Exit Sub
        PartsList.Columns(sort).Text = Mid(PartsList.Columns(sort).Text, 2, Len(PartsList.Columns(sort).Text) - 1)
        sort = (e.Column)
        PartsList.Columns(sort).Text = "*" & PartsList.Columns(sort).Text
        plistindex = PartsList.FocusedItem.Index
        plistnum = plistindex + 1
        partrecnum = Val(parttemp0(plistnum).recordNum0)
        ' The list is redrawn only when it has more than one row to reorder.
        If PartsList.Items.Count > 1 Then
            resetStocklist()

        End If
    End Sub
    ''' <summary>
    ''' A mouse click only records the focused row's indexes. It does not restart Timer1; that is
    ''' done by the Click handler.
    ''' </summary>
    Private Sub PartsList_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PartsList.MouseClick
        plistindex = PartsList.FocusedItem.Index
        plistnum = plistindex + 1
        partrecnum = Val(parttemp0(plistnum).recordNum0)
    End Sub
    ''' <summary>
    ''' Adds the focused part. This handler is also called with Nothing arguments when Enter is
    ''' released in the list. A "%" entry first sends the text after the "%" to scanBox and runs
    ''' reScan, and the part is added after that.
    ''' </summary>
    Private Sub PartsList_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles PartsList.DoubleClick
        Timer1.Enabled = False
        plistindex = PartsList.FocusedItem.Index
        plistnum = plistindex + 1
        partrecnum = Val(parttemp0(plistnum).recordNum0)
        If Mid(parttemp0(plistnum).partname0, 1, 1) = "%" Then
            scanBox.Text = Trim(Mid(parttemp0(plistnum).partname0, 2, 29))
            reScan()
        End If
        ' Disabling Timer1 again means that any timer start during reScan does not trigger a
        ' detail load after the add.
        Timer1.Enabled = False
        AddPartToInv()
        findbox.Text = ""
        findbox.SelectAll()

        ' With FindRetCk checked, each add returns to scan mode. Otherwise the find panel stays
        ' open with an empty find box.
        If FindRetCk.Checked = True Then
            scanBut_Click(Nothing, Nothing)
        End If
    End Sub
    Private Sub PartsList_ItemSelectionChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.ListViewItemSelectionChangedEventArgs) Handles PartsList.ItemSelectionChanged

    End Sub
    Private Sub PartsList_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles PartsList.KeyDown
        ' Left and Right move focus back to the find box with its text selected, so the next
        ' typing replaces the search text.
        If (e.KeyData = Keys.Left Or e.KeyData = Keys.Right) Then
            findbox.Select()
            findbox.SelectAll()
        End If
    End Sub
    ''' <summary>
    ''' Type-ahead on part numbers. Printable keys are added to keysfind, and any control or
    ''' non-ASCII key resets it. When no part starts with the prefix, the first miss beeps, clears
    ''' the prefix and retries with just the new key. A second miss in a row beeps and discards the
    ''' key. For example, if "AB" matches but "ABX" does not, keysfind becomes "X"; focus jumps to
    ''' the first "X" part if there is one, and otherwise a second beep follows.
    ''' </summary>
    Private Sub PartsList_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles PartsList.KeyPress
        Do
            If Asc(e.KeyChar) < 32 Or Asc(e.KeyChar) > 126 Then
                keysfind = ""
                typedIn = ""
                Exit Sub
            End If
            keysfind = keysfind & e.KeyChar
            If Mid(UCase(parttemp0(I).partnum0), 1, Len(keysfind)) <> UCase(keysfind) Then
                For I = 1 To temparayENDI
                    If Mid(UCase(parttemp0(I).partnum0), 1, Len(keysfind)) = UCase(keysfind) Then
                        plistnum = I
                        repeat = 0
                        Exit For
                    End If
                Next
                If I = temparayENDI + 1 Then
                    If repeat = 1 Then
                        keysfind = ""
                        Beep()
                        repeat = 0
                        typedIn = typedIn & e.KeyChar
                        ' Clearing KeyChar stops the ListView's own keyboard search from moving
                        ' the selection as well.
                        e.KeyChar = Nothing
                        Exit Sub
                    End If
                    Beep()
                    keysfind = ""
                    repeat = 1
                    Continue Do
                End If
            End If
            Exit Do
        Loop
        typedIn = typedIn & e.KeyChar
        e.KeyChar = Nothing
        ' Converts the 1-based match back to a list row before focusing, selecting and scrolling
        ' to it.
        plistindex = plistnum - 1
        PartsList.Items(plistindex).Focused = True
        PartsList.Items(plistindex).Selected = True
        PartsList.EnsureVisible(plistindex)

    End Sub
    ''' <summary>
    ''' Each key release restarts the detail timer, so holding an arrow key loads details only 300
    ''' ms after the last release. Enter acts as a double-click and Escape leaves the find panel.
    ''' </summary>
    Private Sub PartsList_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles PartsList.KeyUp
        Timer1.Enabled = False
        Timer1.Interval = 300
        Timer1.Enabled = True
        If e.KeyData = Keys.Enter Then
            e.SuppressKeyPress = True
            PartsList_DoubleClick(Nothing, Nothing)
        ElseIf e.KeyData = Keys.Escape Then
            e.SuppressKeyPress = True
            ExitFindBut_Click(Nothing, Nothing)
        End If
    End Sub
    Private Sub PartsList_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles PartsList.MouseEnter
        ' rf is set by MouseLeave. When the windowsXP0 setting is "1", the list is refreshed once
        ' on the next mouse entry.
        If rf = 1 And Utilfile0.windowsXP0 = "1" Then
            PartsList.Refresh()
            rf = 0
        End If

        ' The control's Tag text is shown as help.
        helpbox.Text = sender.Tag
    End Sub
    Private Sub PartsList_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PartsList.MouseLeave
        rf = 1

    End Sub

    Private Sub findbox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles findbox.KeyDown

        ' Enter repeats whichever mode is active, find or refine. If neither is checked, it
        ' switches to find.
        If e.KeyData = Keys.Enter Then
            e.SuppressKeyPress = True
            If findCk.Checked = True Then
                findCk_Click(Nothing, Nothing)
                Exit Sub
            ElseIf refineCk.Checked = True Then
                refineCK_Click(Nothing, Nothing)
                Exit Sub
            End If
            findCk.Checked = True
            findCk_Click(Nothing, Nothing)
        End If
        ' Escape clears the search and returns to scan mode.
        If e.KeyData = Keys.Escape Then
            findbox.Text = ""
            scanBut_Click(Nothing, Nothing)
        End If
        ' Up and Down hand focus to the parts list so the arrow keys browse the results.
        If e.KeyData = Keys.Down Then
            PartsList.Select()
        End If
        If e.KeyData = Keys.Up Then
            PartsList.Select()
        End If
    End Sub
    ''' <summary>
    ''' New search over every part in part0. The warning about having no find fields does not stop
    ''' the search: temp then stays " ", so only a blank search matches, and it lists every part.
    ''' </summary>
    Private Sub findCk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles findCk.Click
        refineCk.Checked = False
        refineCk.BackgroundImage = Nothing

        findCk.Checked = True
        findCk.BackgroundImage = My.Resources.butinorg
        Dim temp As String
        If partnumCk.Checked = False And descripCk.Checked = False And catalogCk.Checked = False And groupCk.Checked = False And noteCk.Checked = False Then
            MsgBox("No find option have been setup.", 32, "Check Setups")
        End If
        ' ReDim discards the previous results. The array is sized above partarayENDI, which is the
        ' most parts that can match.
        ReDim parttemp0(partarayENDI + 500)
        temparayENDI = 0
        ' A blank search becomes a single space. Every candidate string starts with " ", so a
        ' blank search lists all parts with a part number.
        finddata = UCase(Trim(findbox.Text)) : If finddata = "" Then finddata = " "
        For I = 1 To partarayENDI
            ' Entries with a blank part number are never listed.
            If Trim(part0(I).partnum0) <> "" Then
                ' The chosen fields are joined without separators, so a search can match across a
                ' boundary. For example, number "AB" with description "CD" gives " ABCD", which
                ' matches "BC".
                temp = " "
                If partnumCk.Checked = True Then temp = temp & Trim(part0(I).partnum0)
                If descripCk.Checked = True Then temp = temp & Trim(part0(I).partname0)
                If catalogCk.Checked = True Then temp = temp & Trim(part0(I).catalogNum0)
                If groupCk.Checked = True Then temp = temp & Trim(part0(I).groupNam0)
                If noteCk.Checked = True Then temp = temp & Trim(part0(I).partnote0)
                If InStr(UCase(temp), finddata) > 0 Then
                    temparayENDI = temparayENDI + 1
                    parttemp0(temparayENDI) = part0(I)
                End If
            End If
        Next
        resetStocklist()
        findbox.SelectAll()
        findbox.Select()
    End Sub
    ''' <summary>
    ''' Narrows the current results in place. Writing to slot temparayENDI is safe because that
    ''' write index never passes the read index I. Slots after the new count keep old entries but
    ''' are outside temparayENDI.
    ''' </summary>
    Private Sub refineCK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles refineCk.Click
        refineCk.Checked = True
        refineCk.BackgroundImage = My.Resources.butinorg

        findCk.Checked = False
        findCk.BackgroundImage = Nothing
        Dim temp As String
        Dim tempnum As Integer
        If partnumCk.Checked = False And descripCk.Checked = False And catalogCk.Checked = False And groupCk.Checked = False And noteCk.Checked = False Then
            MsgBox("No find option have been setup.", 32, "Check Setups")
        End If
        ' The old result count is saved before temparayENDI is reset and reused as the write
        ' position.
        tempnum = temparayENDI
        temparayENDI = 0
        finddata = UCase(Trim(findbox.Text)) : If finddata = "" Then finddata = " "
        For I = 1 To tempnum
            If Trim(parttemp0(I).partnum0) <> "" Then
                temp = " "
                If partnumCk.Checked = True Then temp = temp & Trim(parttemp0(I).partnum0)
                If descripCk.Checked = True Then temp = temp & Trim(parttemp0(I).partname0)
                If catalogCk.Checked = True Then temp = temp & Trim(parttemp0(I).catalogNum0)
                If groupCk.Checked = True Then temp = temp & Trim(parttemp0(I).groupNam0)
                If noteCk.Checked = True Then temp = temp & Trim(parttemp0(I).partnote0)
                If InStr(UCase(temp), finddata) > 0 Then
                    temparayENDI = temparayENDI + 1
                    parttemp0(temparayENDI) = parttemp0(I)
                End If
            End If
        Next
        resetStocklist()
        findbox.SelectAll()
        findbox.Select()
    End Sub

    ''' <summary>
    ''' The two quantity checkboxes are kept in step: the sender's new state and highlight image are
    ''' copied to both. Focus then returns to scanBox in posmode 1, or to findbox in posmode 3.
    ''' </summary>
    Private Sub QtyNCk_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles QtyNxCk.Click, QtyNCk.Click
        If sender.Checked = True Then
            QtyNxCk.BackgroundImage = My.Resources.butinorg
            QtyNxCk.Checked = True
            QtyNCk.BackgroundImage = My.Resources.butinorg
            QtyNCk.Checked = True
        Else
            QtyNxCk.BackgroundImage = Nothing
            QtyNxCk.Checked = False
            QtyNCk.BackgroundImage = Nothing
            QtyNCk.Checked = False
        End If
        If posmode = 1 Then
            scanBox.Select()
        End If
        If posmode = 3 Then
            findbox.Select()
        End If
    End Sub
    Private Sub PriceNxCk_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PriceNxCk.Click, PriceNCk.Click
        ' The PIN prompt appears only when a non-zero change PIN is set and price locking is on.
        ' If password comes back 0, both price boxes are unchecked and the handler exits before
        ' anything else changes.
        If Val(Trim(pinSetup0.pinChange0)) <> 0 And posCompSetup0.pricePinLock0 = "1" Then
            PasswordForm.Label2.Text = "GarroNex Change Pin"
            password = 12
            PasswordForm.ShowDialog()
            If password = 0 Then
                popupBut()
                Activate()
                PriceNxCk.Checked = False
                PriceNCk.Checked = False
                If scanBox.Visible = True Then scanBox.Select()
                If findbox.Visible = True Then findbox.Select()
                Exit Sub
            Else
                Activate()
            End If
        End If
        If sender.Checked = True Then
            PriceNxCk.BackgroundImage = My.Resources.butinorg
            PriceNxCk.Checked = True
            PriceNCk.BackgroundImage = My.Resources.butinorg
            PriceNCk.Checked = True
        Else
            PriceNxCk.BackgroundImage = Nothing
            PriceNxCk.Checked = False
            PriceNCk.BackgroundImage = Nothing
            PriceNCk.Checked = False
        End If
        If posmode = 1 Then
            scanBox.Select()
        End If
        If posmode = 3 Then
            findbox.Select()
        End If
    End Sub
    Private Sub DiscountNxCk_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles DiscountNxCk.Click, DisNCk.Click
        ' Works the same way as the price toggle, but the PIN prompt is governed by dissPinLock0.
        If Val(Trim(pinSetup0.pinChange0)) <> 0 And posCompSetup0.dissPinLock0 = "1" Then
            PasswordForm.Label2.Text = "GarroNex Change Pin"
            password = 12
            PasswordForm.ShowDialog()
            If password = 0 Then
                popupBut()
                Activate()
                DiscountNxCk.Checked = False
                DisNCk.Checked = False
                If scanBox.Visible = True Then scanBox.Select()
                If findbox.Visible = True Then findbox.Select()
                Exit Sub
            Else
                Activate()
            End If
        End If
        If sender.Checked = True Then
            DiscountNxCk.BackgroundImage = My.Resources.butinorg
            DiscountNxCk.Checked = True
            DisNCk.BackgroundImage = My.Resources.butinorg
            DisNCk.Checked = True
        Else
            DiscountNxCk.BackgroundImage = Nothing
            DiscountNxCk.Checked = False
            DisNCk.BackgroundImage = Nothing
            DisNCk.Checked = False
        End If
        If posmode = 1 Then
            scanBox.Select()
        End If
        If posmode = 3 Then
            findbox.Select()
        End If
    End Sub
    ''' <summary>
    ''' Either checkbox click rewrites both flags from the current box states and then saves the
    ''' whole posCompSetup record with saveone.
    ''' </summary>
    Private Sub AskQutCk_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles AskQutCk.Click, DCollateCk.Click
        If AskQutCk.Checked = True Then
            posCompSetup0.IAskQut0 = "1"
        Else : posCompSetup0.IAskQut0 = "0"
        End If
        If DCollateCk.Checked = True Then
            posCompSetup0.DontCollate0 = "1"
        Else : posCompSetup0.DontCollate0 = "0"
        End If
        saveone("posSetup" & computer & ".fil", 0, 1, 17, posCompSetupln)
        If posmode = 1 Then
            scanBox.Select()
        End If
        If posmode = 3 Then
            findbox.Select()
        End If
    End Sub
    Private Sub AskPriceCk_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles AskPriceCk.Click
        If Val(Trim(pinSetup0.pinChange0)) <> 0 And posCompSetup0.pricePinLock0 = "1" Then
            PasswordForm.Label2.Text = "GarroNex Change Pin"
            password = 12
            PasswordForm.ShowDialog()

            ' When password comes back 0, the checkbox is reset from the stored IAskPrice0, so the
            ' display matches the saved setting and nothing is written.
            If password = 0 Then
                popupBut()
                Activate()
                scanBox.Select()
                If posCompSetup0.IAskPrice0 = "1" Then AskPriceCk.Checked = True Else AskPriceCk.Checked = False
                Exit Sub
            Else
                Activate()
            End If
        End If
        If AskPriceCk.Checked Then
            posCompSetup0.IAskPrice0 = "1"
        Else : posCompSetup0.IAskPrice0 = "0"
        End If
        saveone("posSetup" & computer & ".fil", 0, 1, 17, posCompSetupln)
        If posmode = 1 Then
            scanBox.Select()
        End If
        If posmode = 3 Then
            findbox.Select()
        End If
    End Sub
    Private Sub AskDisCk_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles AskDisCk.Click
        If Val(Trim(pinSetup0.pinChange0)) <> 0 And posCompSetup0.dissPinLock0 = "1" Then
            PasswordForm.Label2.Text = "GarroNex Change Pin"
            password = 12
            PasswordForm.ShowDialog()
            ' When password comes back 0, the checkbox is restored from IAskDis0 and the save is
            ' skipped.
            If password = 0 Then
                popupBut()
                Activate()
                scanBox.Select()
                If posCompSetup0.IAskDis0 = "1" Then AskDisCk.Checked = True Else AskDisCk.Checked = False
                Exit Sub
            Else
                Activate()
            End If
        End If
        If AskDisCk.Checked Then
            posCompSetup0.IAskDis0 = "1"
        Else : posCompSetup0.IAskDis0 = "0"
        End If
        saveone("posSetup" & computer & ".fil", 0, 1, 17, posCompSetupln)
        If posmode = 1 Then
            scanBox.Select()
        End If
        If posmode = 3 Then
            findbox.Select()
        End If

    End Sub
    ''' <summary>
    ''' The find-field checkboxes and FindRetCk are saved only here, as "1"/"0" flags in
    ''' posCompSetup0. Toggling a box alone affects only the current session.
    ''' </summary>
    Private Sub savefindsetBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles savefindsetBut.Click
        If FindRetCk.Checked = True Then
            posCompSetup0.findreturn0 = "1"
        Else : posCompSetup0.findreturn0 = "0"
        End If
        If partnumCk.Checked = True Then
            posCompSetup0.findpartnum0 = "1"
        Else : posCompSetup0.findpartnum0 = "0"
        End If
        If descripCk.Checked = True Then
            posCompSetup0.findpartdes0 = "1"
        Else : posCompSetup0.findpartdes0 = "0"
        End If
        If catalogCk.Checked = True Then
            posCompSetup0.findpartcatalog0 = "1"
        Else : posCompSetup0.findpartcatalog0 = "0"
        End If
        If groupCk.Checked = True Then
            posCompSetup0.findpartgroup0 = "1"
        Else : posCompSetup0.findpartgroup0 = "0"
        End If
        If noteCk.Checked = True Then
            posCompSetup0.findpartnote0 = "1"
        Else : posCompSetup0.findpartnote0 = "0"
        End If
        saveone("posSetup" & computer & ".fil", 0, 1, 17, posCompSetupln)
        If posmode = 1 Then
            scanBox.Select()
        End If
        If posmode = 3 Then
            findbox.Select()
        End If
    End Sub
    ''' <summary>
    ''' Moves focus up one row. At row 0 it beeps and stays on row 0. Every move restarts the detail
    ''' timer.
    ''' </summary>
    Private Sub PartupBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PartupBut.Click
        If PartsList.Items.Count = 0 Then
            findbox.Select()
            Exit Sub
        End If
        PartsList.Select()
        plistindex = PartsList.FocusedItem.Index
        If plistindex > 0 Then
            plistindex = plistindex - 1
        Else
            Beep()
        End If
        PartsList.Items(plistindex).Focused = True
        PartsList.Items(plistindex).Selected = True
        PartsList.EnsureVisible(plistindex)
        PartsList.Select()
        Timer1.Enabled = False : Timer1.Interval = 300 : Timer1.Enabled = True
    End Sub
    Private Sub PartDnBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PartDnBut.Click
        If PartsList.Items.Count = 0 Then
            findbox.Select()
            Exit Sub
        End If
        PartsList.Select()
        plistindex = PartsList.FocusedItem.Index
        If plistindex < PartsList.Items.Count - 1 Then
            plistindex = plistindex + 1
        Else
            Beep()
        End If
        PartsList.Items(plistindex).Focused = True
        PartsList.Items(plistindex).Selected = True
        PartsList.EnsureVisible(plistindex)
        PartsList.Select()
        Timer1.Enabled = False : Timer1.Interval = 300 : Timer1.Enabled = True
    End Sub
    ''' <summary>
    ''' Pages up 15 rows. From row 20 it goes to row 5; from row 15 or lower it beeps and goes to
    ''' row 0.
    ''' </summary>
    Private Sub PartPgUpBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PartPgUpBut.Click
        If PartsList.Items.Count = 0 Then
            findbox.Select()
            Exit Sub
        End If
        PartsList.Select()
        plistindex = PartsList.FocusedItem.Index
        If plistindex > 15 Then
            plistindex = plistindex - 15
        Else
            Beep()
            plistindex = 0
        End If
        PartsList.Items(plistindex).Focused = True
        PartsList.Items(plistindex).Selected = True
        PartsList.EnsureVisible(plistindex)
        PartsList.Select()
        Timer1.Enabled = False : Timer1.Interval = 300 : Timer1.Enabled = True
    End Sub
    ''' <summary>
    ''' Pages down 15 rows. With 40 rows, row 23 goes to row 38, while row 24 fails the test (24
    ''' &lt; 24), so it beeps and jumps to the last row, 39.
    ''' </summary>
    Private Sub PartPgDnBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PartPgDnBut.Click
        If PartsList.Items.Count = 0 Then
            findbox.Select()
            Exit Sub
        End If
        PartsList.Select()
        plistindex = PartsList.FocusedItem.Index
        If plistindex < PartsList.Items.Count - 16 Then
            plistindex = plistindex + 15
        Else
            Beep()
            plistindex = PartsList.Items.Count - 1
        End If
        PartsList.Items(plistindex).Focused = True
        PartsList.Items(plistindex).Selected = True
        PartsList.EnsureVisible(plistindex)
        PartsList.Select()
        Timer1.Enabled = False : Timer1.Interval = 300 : Timer1.Enabled = True
    End Sub

    ''' <summary>
    ''' Leaving find mode is the same as pressing the scan button; Escape in the list comes here
    ''' too.
    ''' </summary>
    Private Sub ExitFindBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitFindBut.Click
        scanBut_Click(Nothing, Nothing)
    End Sub
    ''' <summary>
    ''' Does the same as a double-click, except that focus goes to the find box without selecting
    ''' its text.
    ''' </summary>
    Private Sub selectBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles selectBut.Click
        Timer1.Enabled = False
        PartsList.Select()
        plistindex = PartsList.FocusedItem.Index
        plistnum = plistindex + 1
        partrecnum = Val(parttemp0(plistnum).recordNum0)
        If Mid(parttemp0(plistnum).partname0, 1, 1) = "%" Then
            scanBox.Text = Trim(Mid(parttemp0(plistnum).partname0, 2, 29))
            reScan()
        End If
        Timer1.Enabled = False
        AddPartToInv()
        findbox.Text = ""
        findbox.Select()

        If FindRetCk.Checked = True Then
            scanBut_Click(Nothing, Nothing)
        End If
    End Sub
    ''' <summary>
    ''' scrollbut records the button being held (3 up, 4 down, 5 page up, 6 page down) when
    ''' Timerscroll is started.
    ''' </summary>
    Private Sub PartupBut_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PartupBut.MouseDown
        scrollbut = 3
        Timerscroll.Enabled = True
    End Sub
    Private Sub PartDnBut_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PartDnBut.MouseDown
        scrollbut = 4
        Timerscroll.Enabled = True
    End Sub
    Private Sub PartPgUpBut_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PartPgUpBut.MouseDown
        scrollbut = 5
        Timerscroll.Enabled = True
    End Sub
    Private Sub PartPgDnBut_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PartPgDnBut.MouseDown
        scrollbut = 6
        Timerscroll.Enabled = True
    End Sub
    ''' <summary>
    ''' Each click switches the picture between filling its container and its normal docked-free
    ''' layout.
    ''' </summary>
    Private Sub PictureBox2_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox2.MouseClick
        If PictureBox2.Dock = Windows.Forms.DockStyle.Fill Then
            PictureBox2.Dock = Windows.Forms.DockStyle.None
        Else : PictureBox2.Dock = Windows.Forms.DockStyle.Fill
        End If
    End Sub

End Class
