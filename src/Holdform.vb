''' <summary>
''' Parks the current sale as a pair of held files in NetPath and later restores a chosen pair.
''' Holding first writes the working Curtop and Curbot files for this computer, then copies them to
''' one base name built from the time, date and customer name, with extensions .H and .B followed by
''' the two-digit computer number, and resets pointForm. The list shows only this computer's .H
''' files, so loading finds the .B partner by swapping the extension, copies both back to the
''' working files, deletes them and reloads pointForm. The handlers share the module-level Rub,
''' holdlistindex and scrollbut.
''' </summary>
Public Class Holdform

    Private Sub Holdform_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        FileListBox1.Path = NetPath
        ' Example: computer "3" gives Val 3, formatted "03", so the pattern is "*.H03".
        FileListBox1.Pattern = "*.H" + Format(Val(computer), "00")
        FileListBox1.Refresh()

    End Sub

    Private Sub Holdform_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Me.Visible Then
            FileListBox1.Pattern = "*.H" + Format(Val(computer), "00")
            FileListBox1.Refresh()

            If FileListBox1.Items.Count > 0 Then FileListBox1.SetSelected(0, True)

            ' When actnum0 is above 1 or total0 is nonzero, showing the form holds the sale at
            ' once and disables loading; otherwise only loading is possible, with focus on the
            ' list.
            If CInt(Val(PosTop0.actnum0)) > 1 Or PosTop0.total0 <> 0 Then
                holdButt.Enabled = True
                LoadBut.Enabled = False
                holdButt_Click(Nothing, Nothing)
            Else
                holdButt.Enabled = False
                LoadBut.Enabled = True
                FileListBox1.Select()
            End If
        End If
    End Sub
    Private Sub holdButt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles holdButt.Click
        Dim savedate As Date

        ' The working files are rewritten before they are copied, so the held copies match the
        ' current records.
        saveone("Curbot" + computer + ".pos", 1, 1, 27, posbotln)
        saveone("Curtop" + computer + ".pos", 1, 1, 28, postopln)

        savedate = Date.Now
        Rub = Replace(PosTop0.Name0, "*", " ")
        ' Rub becomes part of file names, so each character Windows forbids in a file name is
        ' turned into a space.
        For Each badChar As Char In System.IO.Path.GetInvalidFileNameChars()
            Rub = Replace(Rub, badChar, " ")
        Next

        ' Pads to at least 30 characters, cuts to exactly 30, then trims, so the name part never
        ' exceeds 30 characters.
        Rub = Trim(Mid(Rub + Space(30), 1, 30))

        ' Example: 14:05:09 with day0 "7", month0 "3" and name "Smith" gives "14-05-09   7-3
        ' Smith", and the held files become "14-05-09   7-3   Smith .H03" and "... .B03".
        Rub = savedate.ToString("HH-mm-ss   ") + PosTop0.day0 + "-" + _
                    PosTop0.month0 + "   " + Rub

        changeamount = " "

        loadPosToInvoicingREC(PosTop0, posBot0)
        ' Both copies must share one base name because LoadBut_Click derives the .B file from the
        ' selected .H file.
        FileCopy(NetPath + "Curtop" + computer + ".pos", NetPath + Rub + " .H" + Format(Val(computer), "00"))
        FileCopy(NetPath + "Curbot" + computer + ".pos", NetPath + Rub + " .B" + Format(Val(computer), "00"))

        FileListBox1.Refresh()

        pointForm.resetpos()


        holdButt.Enabled = False
        LoadBut.Enabled = True


        ' The working files are written again after resetpos, so they hold the reset state.
        saveone("Curbot" + computer + ".pos", 1, 1, 27, posbotln)
        saveone("Curtop" + computer + ".pos", 1, 1, 28, postopln)

        FileListBox1.SetSelected(FileListBox1.Items.Count - 1, True)
        FileListBox1.Select()

    End Sub

    Private Sub LoadBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LoadBut.Click

        If FileListBox1.SelectedIndex = -1 Then
            Beep()
        Else
            Rub = FileListBox1.SelectedItem

            ' If the .B file is missing, the error comes after the .H file was already copied to
            ' Curtop and deleted.
            On Error GoTo err1
            FileCopy(NetPath + Rub, NetPath + "Curtop" + computer + ".pos")
            Kill(NetPath + Rub)

            ' LastIndexOf is zero-based, so it equals the length before the final dot: "... Smith
            ' .H03" becomes "... Smith " and then "... Smith .B03".
            Rub = Mid(Rub, 1, Rub.LastIndexOf("."))
            Rub = Rub + ".B" + Format(Val(computer), "00")

            FileCopy(NetPath + Rub, NetPath + "Curbot" + computer + ".pos")
            Kill(NetPath + Rub)

            pointForm.pointForm_Load(Nothing, Nothing)
            Me.Hide()
        End If
        Exit Sub

err1:
        MsgBox("An error loading the Held Invoice! " + Str(Err.Number) + " - " + Err.Description, vbCritical, "ERROR")
        ' After the message, loading stops, so the later copy, delete and reload steps do not run.
        Exit Sub

    End Sub

    Private Sub HoldExitBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HoldExitBut.Click

        ' pointForm's hold button shows an image only while held invoices remain.
        If FileListBox1.Items.Count > 0 Then
            pointForm.onholdbut.BackgroundImage = My.Resources.butinorg
        Else
            pointForm.onholdbut.BackgroundImage = Nothing

        End If
        Me.Hide()
    End Sub

    Private Sub FileListBox1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles FileListBox1.DoubleClick

        If LoadBut.Enabled Then LoadBut_Click(Nothing, Nothing)

    End Sub

    Private Sub FileListBox1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles FileListBox1.KeyDown
        If e.KeyData = Keys.Enter Then
            If LoadBut.Enabled Then LoadBut_Click(Nothing, Nothing)
        End If
    End Sub

    Private Sub Holdform_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        If e.KeyData = Keys.Escape Then HoldExitBut_Click(Nothing, Nothing)

    End Sub

    Private Sub helpBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles helpBut.Click
        loadhelp("PosHold.htm")
    End Sub

    Private Sub holdupBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles holdupBut.Click
        If FileListBox1.Items.Count = 0 Then Beep() : Exit Sub
        FileListBox1.Select()
        holdlistindex = FileListBox1.SelectedIndex
        ' At the top, or with nothing selected (index -1), it beeps and leaves the index
        ' unchanged.
        If holdlistindex > 0 Then
            holdlistindex = holdlistindex - 1
        Else
            Beep()
        End If
        FileListBox1.SelectedIndex = holdlistindex
        FileListBox1.Select()
    End Sub

    Private Sub holdDnBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles holdDnBut.Click
        If FileListBox1.Items.Count = 0 Then Beep() : Exit Sub
        FileListBox1.Select()
        holdlistindex = FileListBox1.SelectedIndex
        ' With nothing selected, -1 becomes 0, so the first entry is selected.
        If holdlistindex < FileListBox1.Items.Count - 1 Then
            holdlistindex = holdlistindex + 1
        Else
            Beep()
        End If
        FileListBox1.SelectedIndex = holdlistindex
        FileListBox1.Select()

    End Sub

    ''' <summary>
    ''' After a press, the first tick comes after 700 ms and later ticks every 50 ms, repeating
    ''' while the button is held; scrollbut 1 scrolls down, 2 scrolls up, and 0 stops the timer.
    ''' </summary>
    Private Sub Timerscroll_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timerscroll.Tick
        Timerscroll.Interval = 50
        If scrollbut = 1 Then holdDnBut_Click(Nothing, Nothing) : Exit Sub
        If scrollbut = 2 Then holdupBut_Click(Nothing, Nothing) : Exit Sub
        Timerscroll.Enabled = False
        ' Restoring 700 ms makes the next press wait before it repeats.
        Timerscroll.Interval = 700
    End Sub

    Private Sub holdupBut_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles holdupBut.MouseDown

        scrollbut = 2
        Timerscroll.Enabled = True
    End Sub

    Private Sub holdDnBut_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles holdDnBut.MouseDown
        scrollbut = 1
        Timerscroll.Enabled = True

    End Sub

    Private Sub holdDnBut_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles holdupBut.MouseUp, holdDnBut.MouseUp
        scrollbut = 0
        Timerscroll.Enabled = False
        Timerscroll.Interval = 700

    End Sub

    Private Sub holdupBut_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles holdupBut.MouseEnter, holdDnBut.MouseEnter, holdButt.MouseEnter, LoadBut.MouseEnter, HoldExitBut.MouseEnter
        ' Shows the hovered button's Tag text in helpbox.
        helpbox.Text = sender.tag

    End Sub

End Class
