''' <summary>
''' Lets the user edit one entry of the shared hotkey0 array, chosen by hotindex, through check
''' boxes and text boxes. Each time the form becomes visible, it copies the entry's flags, mode,
''' search text, color, caption and precode/append settings into the controls. The OK button copies
''' them back, writes the entry with saveone to "hotkeys.fil" and hides the form. The mode check
''' boxes switch between the search-option panel and the scan panel. A color choice is written into
''' the entry at once and recolors the caption box. Exit and Escape only hide the form, so the same
''' instance is reused on the next show.
''' </summary>
Public Class HotKeyEditForm
    ''' <summary>
    ''' Index into hotkey0 that every load, color change and save uses; the caller must set it
    ''' before making the form visible.
    ''' </summary>
    Public hotindex As Integer

    Private Sub HotKeyEditForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The title joins the current directory with bizName.
        Me.Text = CurDir() & "\ POS - " & bizName

    End Sub

    Private Sub HotKeyEditForm_VisibleChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.VisibleChanged
        ' VisibleChanged also fires on Hide, so controls are refilled only when the form is being
        ' shown.
        If Me.Visible = True Then
      ' The flags are stored as text, and only the exact string "1" counts as on; "0", blank or
      ' anything else leaves the box unchecked.
      If hotkey0(hotindex).fullList0 = "1" Then
        listfullCk.Checked = True
      Else
        listfullCk.Checked = False
      End If
      If hotkey0(hotindex).AskQut0 = "1" Then
        askQutCk.Checked = True
      Else
        askQutCk.Checked = False
      End If
      If hotkey0(hotindex).AskPrice0 = "1" Then
        AskPriceCk.Checked = True
      Else
        AskPriceCk.Checked = False
      End If
      If hotkey0(hotindex).AskDis0 = "1" Then
        AskDisCk.Checked = True
      Else
        AskDisCk.Checked = False
      End If
      If hotkey0(hotindex).findpartnum0 = "1" Then
        partnumCk.Checked = True
      Else
        partnumCk.Checked = False
      End If
      If hotkey0(hotindex).findpartdes0 = "1" Then
        descripCk.Checked = True
      Else
        descripCk.Checked = False
      End If
      If hotkey0(hotindex).findpartcatalog0 = "1" Then
        catalogCk.Checked = True
      Else
        catalogCk.Checked = False
      End If
      If hotkey0(hotindex).findpartgroup0 = "1" Then
        groupCk.Checked = True
      Else
        groupCk.Checked = False
      End If
      If hotkey0(hotindex).findpartnote0 = "1" Then
        noteCk.Checked = True
      Else
        noteCk.Checked = False
      End If

      ' Val maps hotmode0 to 1 for scan (text in TextBox2), 2 for find and 3 for refine (text in
      ' TextBox1). Any other value, such as blank (Val gives 0), checks no mode box and leaves the
      ' text boxes as the last showing left them.
      If Val(hotkey0(hotindex).hotmode0) = 1 Then
        scanCk.Checked = True
        TextBox2.Text = Trim$(hotkey0(hotindex).finddata0)
      End If
      If Val(hotkey0(hotindex).hotmode0) = 2 Then
        FindCk.Checked = True
        TextBox1.Text = Trim$(hotkey0(hotindex).finddata0)
      End If
      If Val(hotkey0(hotindex).hotmode0) = 3 Then
        RefineCk.Checked = True
        TextBox1.Text = Trim$(hotkey0(hotindex).finddata0)
      End If

      ' Checking a color box raises C0Ck_CheckedChanged, which writes the tag back into color0 and
      ' recolors captionBox, so loading also paints the caption. Values outside 0 to 8 leave the
      ' boxes untouched.
      If Val(hotkey0(hotindex).color0) = 0 Then
        C0Ck.Checked = True
      End If
      If Val(hotkey0(hotindex).color0) = 1 Then
        c1Ck.Checked = True
      End If
      If Val(hotkey0(hotindex).color0) = 2 Then
        C2Ck.Checked = True
      End If
      If Val(hotkey0(hotindex).color0) = 3 Then
        C3Ck.Checked = True
      End If
      If Val(hotkey0(hotindex).color0) = 4 Then
        C4Ck.Checked = True
      End If
      If Val(hotkey0(hotindex).color0) = 5 Then
        C5Ck.Checked = True
      End If
      If Val(hotkey0(hotindex).color0) = 6 Then
        C6Ck.Checked = True
      End If
      If Val(hotkey0(hotindex).color0) = 7 Then
        C7Ck.Checked = True
      End If
      If Val(hotkey0(hotindex).color0) = 8 Then
        C8Ck.Checked = True
      End If
      captionBox.Text = Trim$(hotkey0(hotindex).caption0)

      ' Unlike the flags above, these two are compared numerically, so "1" and " 1" both count as
      ' on.
      If Val(hotkey0(hotindex).Precode0) = 1 Then
        PrecodeCk.Checked = True
      Else
        PrecodeCk.Checked = False
      End If
      If Val(hotkey0(hotindex).exstend0) = 1 Then
        AppendCk.Checked = True
      Else
        AppendCk.Checked = False
      End If

        End If
    End Sub
    Private Sub scanCk_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles scanCk.CheckedChanged
        ' Scan mode clears the full-list option, disables Panel2 and enables Panel3. Find and
        ' refine reverse the panels.
        If scanCk.Checked = True Then
            listfullCk.Checked = False
            Panel2.Enabled = False
            Panel3.Enabled = True
        End If
    End Sub
    Private Sub FindCk_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FindCk.CheckedChanged
        If FindCk.Checked = True Then
            listfullCk.Enabled = True
            Panel2.Enabled = True
            Panel3.Enabled = False
        End If
    End Sub

    Private Sub RefineCk_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RefineCk.CheckedChanged
        If RefineCk.Checked = True Then
            listfullCk.Enabled = True
            Panel2.Enabled = True
            Panel3.Enabled = False
        End If
    End Sub

    Private Sub texitbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles texitbut.Click
    ' Nothing is written back here. Any color picked while the form was open is already in
    ' hotkey0, and the other fields keep their stored values.
    Me.Hide()
  End Sub

  ''' <summary>
  ''' One handler serves all nine color boxes. Each box's Tag holds its color number as text, for
  ''' example Tag "3" sets color0 to "3" and paints captionBox with pointForm.colorbut(3). Sender is
  ''' used late-bound.
  ''' </summary>
  Private Sub C0Ck_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles c1Ck.CheckedChanged, C8Ck.CheckedChanged, C7Ck.CheckedChanged, C6Ck.CheckedChanged, C5Ck.CheckedChanged, C4Ck.CheckedChanged, C3Ck.CheckedChanged, C2Ck.CheckedChanged, C0Ck.CheckedChanged
    If sender.checked = True Then
      hotkey0(hotindex).color0 = sender.tag.tostring
      captionBox.BackColor = pointForm.colorbut(CInt(hotkey0(hotindex).color0))
    End If
  End Sub

    ''' <summary>
    ''' Copies every control back into hotkey0(hotindex) before saving, so saveone sees the edited
    ''' values.
    ''' </summary>
    Private Sub okbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles okbut.Click
        Dim xstart As Integer
        If listfullCk.Checked = True Then
            hotkey0(hotindex).fullList0 = "1"
        Else
            hotkey0(hotindex).fullList0 = "0"
        End If
        If askQutCk.Checked = True Then
            hotkey0(hotindex).AskQut0 = "1"
        Else
            hotkey0(hotindex).AskQut0 = "0"
        End If
        If AskPriceCk.Checked = True Then
            hotkey0(hotindex).AskPrice0 = "1"
        Else
            hotkey0(hotindex).AskPrice0 = "0"
        End If
        If AskDisCk.Checked = True Then
            hotkey0(hotindex).AskDis0 = "1"
        Else
            hotkey0(hotindex).AskDis0 = "0"
        End If
        If partnumCk.Checked = True Then
            hotkey0(hotindex).findpartnum0 = "1"
        Else
            hotkey0(hotindex).findpartnum0 = "0"
        End If
        If descripCk.Checked = True Then
            hotkey0(hotindex).findpartdes0 = "1"
        Else
            hotkey0(hotindex).findpartdes0 = "0"
        End If
        If catalogCk.Checked = True Then
            hotkey0(hotindex).findpartcatalog0 = "1"
        Else
            hotkey0(hotindex).findpartcatalog0 = "0"
        End If
        If groupCk.Checked = True Then
            hotkey0(hotindex).findpartgroup0 = "1"
        Else
            hotkey0(hotindex).findpartgroup0 = "0"
        End If
        If noteCk.Checked = True Then
            hotkey0(hotindex).findpartnote0 = "1"
        Else
            hotkey0(hotindex).findpartnote0 = "0"
        End If


        ' If no mode box is checked, hotmode0 and finddata0 keep their old values. If more than
        ' one is checked, the later test wins: refine over find over scan.
        If scanCk.Checked = True Then
            hotkey0(hotindex).hotmode0 = "1"
            hotkey0(hotindex).finddata0 = Trim$(TextBox2.Text)
        End If

        If FindCk.Checked = True Then
            hotkey0(hotindex).hotmode0 = "2"
            hotkey0(hotindex).finddata0 = Trim$(TextBox1.Text)
        End If

        If RefineCk.Checked = True Then
            hotkey0(hotindex).hotmode0 = "3"
            hotkey0(hotindex).finddata0 = Trim$(TextBox1.Text)
        End If
        ' The caption is trimmed and then passed through BCaseF before it is stored.
        hotkey0(hotindex).caption0 = BCaseF(Trim$(captionBox.Text))
        If PrecodeCk.Checked = True Then
            hotkey0(hotindex).Precode0 = "1"
        Else
            hotkey0(hotindex).Precode0 = "0"
        End If
        If AppendCk.Checked = True Then
            hotkey0(hotindex).exstend0 = "1"
        Else
            hotkey0(hotindex).exstend0 = "0"
        End If

        '' save 
        xstart = 0
        ' The save runs only after every field above is assigned; the form hides once the call
        ' returns.
        Call saveone("hotkeys.fil", xstart, hotindex, 25, hotln)
        Me.Hide()
    End Sub

    Private Sub scanCk_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles scanCk.MouseEnter, RefineCk.MouseEnter, FindCk.MouseEnter, helpBut.MouseEnter, captionBox.MouseEnter, AskPriceCk.MouseEnter, AskDisCk.MouseEnter, texitbut.MouseEnter, askQutCk.MouseEnter, partnumCk.MouseEnter, descripCk.MouseEnter, catalogCk.MouseEnter, groupCk.MouseEnter, noteCk.MouseEnter, listfullCk.MouseEnter, TextBox1.MouseEnter, TextBox2.MouseEnter, okbut.MouseEnter, PrecodeCk.MouseEnter, AppendCk.MouseEnter
    ' Shows the hovered control's Tag as hint text, so each listed control's Tag must hold its
    ' help string.
    helpbox.Text = sender.tag
  End Sub

    ''' <summary>
    ''' Precode and append exclude each other only through user clicks. Setting Checked in code, as
    ''' the load does, raises no Click, so stored data with both set shows both checked.
    ''' </summary>
    Private Sub PrecodeCk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrecodeCk.Click
        AppendCk.Checked = False
    End Sub

    Private Sub AppendCk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AppendCk.Click
        PrecodeCk.Checked = False
    End Sub


    Private Sub helpBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles helpBut.Click
    ' Opens the hotkey help page.
    Call loadhelp("poshkey.htm")
    End Sub


  ''' <summary>
  ''' KeyData must match exactly, so only a plain Escape or F1 with no modifiers is handled. The
  ''' form sees keys pressed in child controls only when KeyPreview is on.
  ''' </summary>
  Private Sub HotKeyEditForm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
    If e.KeyData = Keys.Escape Then
      Call texitbut_Click(0, e)
      ' Suppressing the key stops it from also reaching the focused control.
      e.SuppressKeyPress = True
    End If
    If e.KeyData = Keys.F1 Then
      Call helpBut_Click(0, e)
      e.SuppressKeyPress = True
    End If
  End Sub

End Class
