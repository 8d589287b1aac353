' A category picker form that calls LOADFile for catnames.fil each time it is shown. It then
' copies 50 entries from the shared cat0 array into incCat0, sorts them by the chosen column and
' displays them in a virtual ListView. The row whose record number equals catnum is preselected.
' Typed letters jump to the first matching row. OK, Enter or double-click puts the focused record
' number in catnum and hides the form, while exit or Escape sets catnum to 0.
Imports C1.Win.C1Spell
Public Class catsuppform
  ''' <summary>
  ''' Column index passed to ArraySort; that column's header carries a leading asterisk.
  ''' </summary>
  Private sort As Integer
  Private catlistnum As Integer
  Private listindex As Integer
  Private listrecnum As Integer
  ''' <summary>
  ''' Used from index 1 to 50, so list row i shows element i+1.
  ''' </summary>
  Dim incCat0(50) As catarray
  Private Sub partinputform_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
    If Utilfile0.windowsXP0 = "1" Then
      listcats.GridLines = False
    Else
      listcats.GridLines = True
    End If
  End Sub
  Private Sub catsuppform_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.VisibleChanged
    If Me.Visible = True Then
      ' Seeds resetlistall with the current shared category so its row is preselected.
      listrecnum = catnum
      Call LOADFile("catnames.fil", 150, 2, catln)
      Me.Text = "                                           CATEGORY LIST"
      Me.BackColor = RGB(215, 238, 187)
      Me.okbut.FlatAppearance.BorderColor = Color.Green
      Me.exitbut.FlatAppearance.BorderColor = Color.Green
      Me.okbut.FlatAppearance.MouseDownBackColor = Color.Green
      Me.exitbut.FlatAppearance.MouseDownBackColor = Color.Green
      Me.okbut.FlatAppearance.MouseOverBackColor = Color.Honeydew
      Me.exitbut.FlatAppearance.MouseOverBackColor = Color.Honeydew
    End If
    ' Outside the If, so this also runs when the form is hidden.
    resetlistall()
  End Sub
  Public Sub resetlistall()
    ' On Error Resume Next
    For I = 1 To 50
      ' Takes cat0 slots 101 to 150, e.g. I=1 reads cat0(101).
      incCat0(I) = cat0(I + 100)
    Next I
    If catlistnum = 0 Or catlistnum > 50 Then
      catlistnum = 1
    End If
    Me.listcats.BeginUpdate()
    listcats.VirtualListSize = 50
    Call ArraySort(incCat0, sort, 1, 50)
    For I = 1 To 50
      ' If no record matches, catlistnum keeps its earlier value.
      If listrecnum = Val(incCat0(I).catrec0) Then
        catlistnum = I
        Exit For
      End If
    Next I
    ' Converts the 1-based array position to a 0-based row, e.g. a match at I=3 selects row 2.
    listindex = catlistnum - 1
    Me.listcats.MultiSelect = False
    Me.listcats.Items(listindex).Focused = True
    Me.listcats.Items(listindex).Selected = True
    Me.listcats.EnsureVisible(listindex)
    Me.listcats.Focus()
    Me.listcats.EndUpdate()
  End Sub
  Private Sub listcats_RetrieveVirtualItem(ByVal sender As Object, ByVal e As System.Windows.Forms.RetrieveVirtualItemEventArgs) Handles listcats.RetrieveVirtualItem
    ' Rows are built on demand from the sorted array, with row index plus one as the array index.
    e.Item = New ListViewItem(incCat0(e.ItemIndex + 1).catrec0)
    e.Item.ForeColor = RGB(0, 64, 0)
    If ((e.ItemIndex + 1) Mod 2) = 0 Then
      e.Item.BackColor = Color.FromArgb(235, 250, 225)
    Else
      e.Item.BackColor = Color.FromArgb(243, 255, 233)
    End If
    ' Names stored as XXX are shown blank.
    If Trim(incCat0(e.ItemIndex + 1).catnam0) = "XXX" Then
      e.Item.SubItems.Add(" ")
    Else
      e.Item.SubItems.Add(Trim(incCat0(e.ItemIndex + 1).catnam0))
    End If
  End Sub
  Private Sub listcats_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles listcats.ColumnClick
    ' Drops the first character, the asterisk marking the old sort column.
    Me.listcats.Columns(sort).Text = Mid(listcats.Columns(sort).Text, 2, Len(listcats.Columns(sort).Text) - 1)
    sort = e.Column
    listcats.Columns(sort).Text = "*" & listcats.Columns(sort).Text
    listindex = listcats.FocusedItem.Index
    ' Remembers the focused record so the same record is reselected after re-sorting.
    listrecnum = Val(incCat0(listindex + 1).catrec0)
    resetlistall()
    listcats.Focus()
  End Sub
  Private Sub exitbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles exitbut.Click
    catnum = 0
    Me.Hide()
  End Sub
  Private Sub listcats_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles listcats.KeyDown
    If e.Alt = True Then
    ElseIf e.KeyData = Keys.Enter Then
      Call okbut_Click(0, e)
    Else
      If e.KeyData = Keys.Space Then
        keysfind = ""
      End If
      ' Keys outside codes 48 to 122 end the handler, including Space after it has cleared the
      ' buffer.
      If (e.KeyValue < 48) Or (e.KeyValue > 122) Then
        Exit Sub
      End If
      ' Builds the search text across keystrokes, e.g. A then B gives AB.
      keysfind = UCase(keysfind & Chr(e.KeyValue))
      Dim repeat As Integer
      Dim rest As Integer
      repeat = 0
      e.SuppressKeyPress = True
11:  Me.Labelfind.Text = keysfind
      Me.listcats.BeginUpdate()
      H = -1
      For I = H + 1 To listcats.Items.Count - 1
        ' A row matches if its padded record number or its uppercased name starts with the buffer.
        If Microsoft.VisualBasic.Left(Trim(Me.listcats.Items(I).Text) & Space(30), Len(keysfind)) = keysfind Then
          H = I
          rest = I
          Exit For
        End If
        If Microsoft.VisualBasic.Left(UCase(Me.listcats.Items(I).SubItems(1).Text), Len(keysfind)) = keysfind Then
          H = I
          rest = I
          Exit For
        End If
      Next I
      ' With no match, rest is still 0, so the first row is selected.
      Me.listcats.Items(rest).Focused = True
      Me.listcats.Items(rest).Selected = True
      Me.listcats.EndUpdate()
      Me.listcats.Focus()
      Me.listcats.EnsureVisible(rest)
      ' On no match, retries once with only the last key as the buffer and beeps; repeat stops a
      ' second retry.
      If H = -1 And repeat = 0 Then
        keysfind = Chr(e.KeyValue)
        repeat = 1
        Call Beep()
        GoTo 11
      End If
    End If
  End Sub
  Private Sub okbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles okbut.Click
    listindex = listcats.FocusedItem.Index
    listrecnum = Val(incCat0(listindex + 1).catrec0)
    catnum = listrecnum
    Me.Hide()
  End Sub
  Private Sub listcats_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles listcats.DoubleClick
    Call okbut_Click(0, e)
  End Sub
  Private Sub catsuppform_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
    If e.KeyData = Keys.Escape Then
      Call exitbut_Click(0, e)
      e.SuppressKeyPress = True
    End If
  End Sub
End Class
