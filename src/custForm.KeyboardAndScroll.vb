' Implements the form's on-screen keyboard, its type-to-find search over the customer list, and
' press-and-hold scrolling of that list. The editing keys always act on whichever text box
' Eboxtext currently holds, and the Enter handlers reassign it. When the list gains focus,
' Eboxtext becomes hiddenTextBox, whose TextChanged handler runs the incremental search. The Up
' and Down buttons step the focused row one item at a time. Holding either button starts
' Timerscroll, which repeats the step until the button is released.
Partial Public Class custForm
    Inherits System.Windows.Forms.Form

    Private Sub DelKey_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DelKey.MouseDown
        DelKey.BackColor = Color.LightGoldenrodYellow
        Dim pwstr As String
        Dim upwstr As String
        Dim plocation As Integer
        ' Caret position is saved because assigning Text resets it, and it is restored after
        ' Select() in both branches.
        plocation = Eboxtext.SelectionStart
        If Eboxtext.SelectedText.Length > 0 Then
            Eboxtext.Text = Eboxtext.Text.Remove(Eboxtext.SelectionStart, Eboxtext.SelectedText.Length)
            Eboxtext.Select()
            Eboxtext.SelectionStart = plocation
        Else
            pwstr = ""
            upwstr = ""
            pkey = ""
            ' With no selection, the character after the caret is deleted. For "abcd" with caret
            ' 1, pwstr is "a" and upwstr is Mid(text, 3, 2) = "cd", giving "acd". At the end of
            ' the text upwstr stays empty and nothing changes.
            If plocation > Eboxtext.Text.Length Then
                Exit Sub
            End If
            pwstr = Mid(Eboxtext.Text, 1, plocation)
            If plocation < Eboxtext.Text.Length Then
                upwstr = Mid(Eboxtext.Text, plocation + 2, Eboxtext.Text.Length - plocation - 1)
            End If
            Eboxtext.Text = pwstr + upwstr
            Eboxtext.Select()
            Eboxtext.SelectionStart = plocation
        End If
    End Sub
    Private Sub LeftKey_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles LeftKey.MouseDown
        ' A selection collapses to the start of the text, so the caret then sits at 0 and the iL <
        ' 1 test exits.
        If Eboxtext.SelectedText.Length > 0 Then Eboxtext.Select(0, 0)
        LeftKey.BackColor = Color.LightGoldenrodYellow
        Dim iL As Integer
        iL = Eboxtext.SelectionStart
        If iL < 1 Then
            Exit Sub
        Else
            iL = iL - 1
            Eboxtext.Select()
            Eboxtext.SelectionStart = iL
        End If
    End Sub

    Private Sub RightKey_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles RightKey.MouseDown
        ' A selection collapses to the end of the text before the caret is advanced one position.
        If Eboxtext.SelectedText.Length > 0 Then Eboxtext.Select(Eboxtext.Text.Length, 0)
        RightKey.BackColor = Color.LightGoldenrodYellow
        Dim iR As Integer
        iR = Eboxtext.SelectionStart
        If iR > Eboxtext.Text.Length Then
            Exit Sub
        Else
            iR = iR + 1
            Eboxtext.Select()
            Eboxtext.SelectionStart = iR
        End If
    End Sub

    Private Sub ClearKey_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ClearKey.MouseDown
        ClearKey.BackColor = Color.LightGoldenrodYellow
        pkey = ""
        Eboxtext.Text = ""
        Eboxtext.Select()
    End Sub
    Private Sub SpaceKey_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Spacekey.MouseDown, Spacekey1.MouseDown
        ' This one handler serves both space buttons, so the colour is set on sender through a
        ' late-bound call.
        sender.BackColor = Color.LightGoldenrodYellow
        Dim cpos As Integer
        cpos = Eboxtext.SelectionStart
        ' Any selection is deleted first, so the space replaces it. The space is then inserted by
        ' edittext at the saved caret position.
        If Eboxtext.SelectedText.Length > 0 Then
            Eboxtext.Text = Eboxtext.Text.Remove(Eboxtext.SelectionStart, Eboxtext.SelectedText.Length)
        End If
        pkey = " "
        Eboxtext.Text = edittext(Eboxtext.Text, " ", cpos, Eboxtext.Text.Length)
        Eboxtext.Select()
        Eboxtext.SelectionStart = cpos
    End Sub
    Private Sub enter_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles enterKey.MouseDown
        pkey = ""
        ' Enter confirms the find panel while it is visible; otherwise it performs the list's
        ' select action.
        If findPanel.Visible Then
            findOkBut_Click(Nothing, Nothing)
        Else
            Selectbut_Click(Nothing, Nothing)
        End If
    End Sub

    Private Sub findTextBox_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles findTextBox.Enter
        ' Pointing Eboxtext at the focused box makes the on-screen keys edit that box.
        Eboxtext = CType(sender, TextBox)
    End Sub
    Private Sub findLetBox_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles findLetBox.Enter
        Eboxtext = CType(sender, TextBox)
    End Sub

    Private Sub hiddenTextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hiddenTextBox.TextChanged
Bop:
        ' The search runs on column 1, so another sort column is switched first. The leading "*"
        ' marker is moved to column 1, the focused record number is recorded (array index = list
        ' index + 1, defaulting to record 1), and resetlistall is called.
        If csort <> 1 Then
            custlist.Columns(csort).Text = Mid(custlist.Columns(csort).Text, 2, Len(custlist.Columns(csort).Text) - 1)
            csort = 1
            custlist.Columns(csort).Text = "*" + custlist.Columns(csort).Text
            If custlist.Items.Count < 1 Then Beep() : Exit Sub
            If custlist.FocusedItem Is Nothing Then custlistindex = 0 Else custlistindex = custlist.FocusedItem.Index
            custlistnum = custlistindex + 1
            custrecnum = CInt(Val(custtemparay0(custlistnum).custnum0))
            If custrecnum = 0 Then custrecnum = 1
            resetlistall()
        End If
        keysfind = hiddenTextBox.Text
        findLabel.Text = keysfind

        For I = 1 To custtempendi
            ' A match is either the typed text zero-padded to five characters equal to the record
            ' number (for example "42" becomes "00042"), or a case-insensitive prefix of the name.
            ' The first match wins.
            If Microsoft.VisualBasic.Right("00000" + keysfind, 5) = custtemparay0(I).custnum0 Then
                custlistnum = I
                repeat = 0
                Exit For
            End If
            If Mid(UCase(custtemparay0(I).name0), 1, Len(keysfind)) = UCase(keysfind) Then
                custlistnum = I
                repeat = 0
                Exit For
            End If
        Next
        If I = custtempendi + 1 Then
            If repeat = 1 Then
                keysfind = ""
                Beep()
                repeat = 0
                Exit Sub
            Else
                Beep()
                keysfind = ""
                repeat = 1
                If hiddenTextBox.Text <> pkey Then
                    hiddenTextBox.Text = pkey
                    Exit Sub
                End If
                GoTo Bop
            End If
        End If


        ' custtemparay0 is 1-based and the list is 0-based. MultiSelect is turned off briefly so
        ' selecting the match replaces any earlier selection.
        custlistindex = custlistnum - 1
        custlist.MultiSelect = False
        custlist.Items(custlistindex).Focused = True
        custlist.Items(custlistindex).Selected = True
        custlist.EnsureVisible(custlistindex)
        custlist.Focus()
        custlist.MultiSelect = True
    End Sub
    Private Sub custlist_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles custlist.Enter
        ' The list is refreshed once, only when rf is 1 and the windowsXP0 setting is "1".
        If rf = 1 And Utilfile0.windowsXP0 = "1" Then
            custlist.Refresh()
            rf = 0
        End If
        custlist.Focus()
        ' While the list has focus, keys go to hiddenTextBox and drive the search.
        Eboxtext = hiddenTextBox

    End Sub

    Private Sub KeyBdBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KeyBdBut.Click
        ' Height toggles between 54 and 180. Any height above 100 counts as expanded.
        If listPanel.Height > 100 Then listPanel.Height = 54 : Exit Sub
        listPanel.Height = 180
    End Sub

    Private Sub upbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles upbut.Click
        If custlist.Items.Count = 0 Then Beep() : Exit Sub
        custlist.MultiSelect = False
        custlist.Select()
        ' With no focused item, the step starts from row 0. At the top the row stays put and only
        ' a beep sounds.
        If custlist.FocusedItem Is Nothing Then custlistindex = 0 Else custlistindex = custlist.FocusedItem.Index
        If custlistindex > 0 Then
            custlistindex = custlistindex - 1
        Else
            Beep()
        End If

        custlist.Items(custlistindex).Focused = True
        custlist.Items(custlistindex).Selected = True
        custlist.EnsureVisible(custlistindex)
        custlist.Select()
        ' Disabling and re-enabling restarts Timer1's 300 ms countdown on every step.
        Timer1.Enabled = False
        Timer1.Interval = 300

        Timer1.Enabled = True
    End Sub

    Private Sub DnBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DnBut.Click

        If custlist.Items.Count = 0 Then Beep() : Exit Sub
        custlist.MultiSelect = False
        custlist.Select()
        If custlist.FocusedItem Is Nothing Then custlistindex = 0 Else custlistindex = custlist.FocusedItem.Index
        ' At the last row the index is unchanged and the handler beeps.
        If custlistindex < custlist.Items.Count - 1 Then
            custlistindex = custlistindex + 1
        Else
            Beep()

        End If

        custlist.Items(custlistindex).Focused = True
        custlist.Items(custlistindex).Selected = True
        custlist.EnsureVisible(custlistindex)
        custlist.Select()
        Timer1.Enabled = False
        Timer1.Interval = 300

        Timer1.Enabled = True

    End Sub
    Private Sub upbut_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles upbut.MouseDown
        scrollbut = 2
        Timerscroll.Enabled = True
    End Sub

    Private Sub DnBut_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DnBut.MouseDown
        scrollbut = 1
        Timerscroll.Enabled = True
    End Sub

    ''' <summary>
    ''' The first tick comes after the 700 ms interval. The interval then drops to 50 ms, so holding
    ''' a button repeats steps quickly. A tick with scrollbut 0 stops the timer and restores the 700
    ''' ms delay.
    ''' </summary>
    Private Sub Timerscroll_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timerscroll.Tick
        Timerscroll.Interval = 50
        If scrollbut = 1 Then DnBut_Click(Nothing, Nothing) : Exit Sub
        If scrollbut = 2 Then upbut_Click(Nothing, Nothing) : Exit Sub
        Timerscroll.Enabled = False
        Timerscroll.Interval = 700
    End Sub

    Private Sub upbut_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles upbut.MouseUp, DnBut.MouseUp
        scrollbut = 0
        Timerscroll.Enabled = False
        ' MultiSelect is restored here because the step handlers leave it False while scrolling.
        custlist.MultiSelect = True
        Timerscroll.Interval = 700
    End Sub

End Class
