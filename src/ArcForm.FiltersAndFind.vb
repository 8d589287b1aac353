' Event handlers for the archive form's filter and find controls. Till, day and month spinners
' change the shared fields atill, aDay, aMonth and aYear and echo them to their labels. Holding a
' spinner button auto-repeats: MouseDown stores a code in scrollbar and enables Timerscroll, each
' Tick repeats that step, and MouseUp stops the timer and calls archForm_VisibleChanged once with
' the final values. Other handlers move focus from the find box, show the sender's Tag in helpbox,
' toggle the salesperson and payment combos, and set find state before calling
' archForm_VisibleChanged.
Option Strict Off
Option Explicit On
Imports System.Data.OleDb
Partial Public Class ArcForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Handles findBox despite its name. Enter or Down moves focus to the next tab-stop control and
    ''' Up to the previous one, wrapping at the ends. SuppressKeyPress keeps the key from reaching
    ''' the box.
    ''' </summary>
    Private Sub bookBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles findBox.KeyDown
        If e.KeyData = Keys.Enter Or e.KeyData = Keys.Down Then
            SelectNextControl(CType(sender, Control), True, True, True, True)
            e.SuppressKeyPress = True
        End If
        If e.KeyData = Keys.Up Then
            SelectNextControl(CType(sender, Control), False, True, True, True)
            e.SuppressKeyPress = True
        End If

    End Sub


    ''' <summary>
    ''' Adds the untrimmed text to the box's autocomplete list only when the trimmed text has at
    ''' least two characters.
    ''' </summary>
    Private Sub findBox_Leave(sender As Object, e As EventArgs) Handles findBox.Leave
        If Len(Trim(findBox.Text)) > 1 Then
            findBox.AutoCompleteCustomSource.Add(findBox.Text)
        End If
    End Sub

    ''' <summary>
    ''' The sender is late-bound under Option Strict Off, so any control's Tag can be shown.
    ''' </summary>
    Private Sub PayAllCk_MouseEnter(sender As System.Object, e As System.EventArgs) Handles salesCombo.MouseEnter
        helpbox.Text = sender.tag
    End Sub

    Private Sub partfindBut_Click(sender As System.Object, e As System.EventArgs) Handles PartsFindBut.Click

        ' Under On Error Resume Next a failing step is skipped. For example, with no focused item
        ' the four assignments fail and the method still goes on to the prompt.
        On Error Resume Next
        archallindex = archall.FocusedItem.Index
        ' toparay0 is read one past the list index, so list item 0 maps to entry 1.
        archallnum = archallindex + 1
        archInvNum = Trim((toparay0(archallnum).invoiceNo0))
        archiveRecnum = Val(toparay0(archallnum).recordnum0)

        FindText = InputBox("Enter full Part number to find in Archives", , "")
        ' A blank entry exits after the archive position has been updated but before findarchive
        ' and actnum change.
        If Trim(FindText) = "" Then Exit Sub
        ' These are set before the call so they hold the new values when archForm_VisibleChanged
        ' runs.
        findarchive = 2
        actnum = 0

        archForm_VisibleChanged(Nothing, Nothing)
    End Sub

    Private Sub PHBox_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cashlabel.MouseDoubleClick
        ' Uses the label's text with the configured port and baud rate, both trimmed.
        DialComPort(Trim(pinSetup0.PhComPort0), Trim(pinSetup0.PhBaudRate0), sender.text)
    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        findBox.Text = ""
    End Sub

    Private Sub savebookBut_MouseEnter(sender As Object, e As EventArgs) Handles Button1.MouseEnter
        helpbox.Text = sender.tag
    End Sub

    Private Sub savebookBut_Enter(sender As Object, e As EventArgs) Handles Button1.Enter
        helpbox.Text = sender.tag
    End Sub

    Private Sub salemanCk_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles salemanCk.CheckedChanged
        If salemanCk.Checked = False Then
            salesCombo.Visible = False
        Else
            salesCombo.Visible = True
        End If


    End Sub

    Private Sub PayCk_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles PayCk.CheckedChanged
        If PayCk.Checked = False Then
            PaymentCombo.Visible = False
        Else
            PaymentCombo.Visible = True
        End If

    End Sub

    Private Sub monthDnBut_Click(sender As System.Object, e As System.EventArgs) Handles monthDnBut.Click
        ' Month 1 wraps to 12 and the year drops by one. Month 3 of year 7 shows as "03-0007".
        If aMonth > 1 Then
            aMonth = aMonth - 1
        Else
            aMonth = 12
            aYear = aYear - 1
        End If
        monthLabel.Text = aMonth.ToString("00") & "-" & aYear.ToString("0000")
    End Sub

    Private Sub MonthUpBut_Click(sender As System.Object, e As System.EventArgs) Handles MonthUpBut.Click
        ' Month 12 wraps to 1 of the next year.
        If aMonth < 12 Then
            aMonth = aMonth + 1
        Else
            aMonth = 1
            aYear = aYear + 1
        End If

        monthLabel.Text = aMonth.ToString("00") & "-" & aYear.ToString("0000")
    End Sub
    Private Sub DayDnBut_Click(sender As System.Object, e As System.EventArgs) Handles DayDnBut.Click

        ' Day 1, or 0 after All, wraps to the last day of the current month. The February check
        ' comes second so it overrides the 31, and February always gets 29 whatever the year.
        If aDay > 1 Then
            aDay = aDay - 1
        Else
            If aMonth = 9 Or aMonth = 4 Or aMonth = 6 Or aMonth = 11 Then
                aDay = 30
            Else
                aDay = 31
            End If
            If aMonth = 2 Then
                aDay = 29
            End If
        End If
        dayLabel.Text = aDay.ToString("00")
    End Sub
    Private Sub DayUpBut_Click(sender As System.Object, e As System.EventArgs) Handles DayUpBut.Click
        Dim a As Integer
        ' Same month lengths as DayDnBut_Click. Any day at or above the limit, such as 31 after
        ' switching to a 30-day month, wraps to 1, and 0 (All) steps to 1.
        If aMonth = 9 Or aMonth = 4 Or aMonth = 6 Or aMonth = 11 Then
            a = 30
        Else
            a = 31
        End If
        If aMonth = 2 Then
            a = 29
        End If

        If aDay < a Then
            aDay = aDay + 1
        Else
            aDay = 1
        End If
        dayLabel.Text = aDay.ToString("00")
    End Sub
    Private Sub TillUpBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TillUpBut.Click
        ' Wraps within 1 to 99, and the string literals are converted to atill's type under Option
        ' Strict Off.
        If atill < 99 Then
            atill = atill + 1
        Else
            atill = "1"
        End If

        TillBox.Text = atill.ToString
    End Sub

    Private Sub TillDnBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TillDnBut.Click
        If atill > 1 Then
            atill = atill - 1
        Else
            atill = "99"
        End If
        TillBox.Text = atill.ToString
    End Sub

    Private Sub TillBox_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TillBox.Click
        ' Selecting all lets typing replace the number.
        TillBox.SelectAll()
    End Sub
    Private Sub TillBox_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TillBox.Leave
        ' Val takes the leading number, so "12a" gives 12 and text without leading digits gives 0.
        ' No 1 to 99 limit is applied here.
        atill = Val(TillBox.Text)

    End Sub
    Private Sub AllBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AllBut.Click
        ' Day 0 stands for all days. The call to archForm_VisibleChanged happens in
        ' AllBut_MouseUp.
        aDay = 0
        dayLabel.Text = "All"

    End Sub

    Private Sub dayLabel_Click(sender As System.Object, e As System.EventArgs) Handles dayLabel.Click
        ' Toggles between All and the day from dateday0, then calls archForm_VisibleChanged.
        If dayLabel.Text = "All" Then
            aDay = Val(dateday0)
            dayLabel.Text = aDay.ToString("00")
        Else
            aDay = 0
            dayLabel.Text = "All"
        End If
        archForm_VisibleChanged(Nothing, Nothing)
    End Sub


    Private Sub monthLabel_Click(sender As System.Object, e As System.EventArgs) Handles monthLabel.Click
        ' Resets the month and year to datemonth0 and dateyear0.
        aMonth = Val(datemonth0)
        aYear = Val(dateyear0)

        monthLabel.Text = aMonth.ToString("00") & "-" & aYear.ToString("0000")

        archForm_VisibleChanged(Nothing, Nothing)

    End Sub

    Private Sub Timerscroll_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timerscroll.Tick
        ' The first tick comes after the 700 ms interval set elsewhere, then repeats every 50 ms
        ' while a button is held. Codes 1/2 are till down/up, 3/4 day up/down, 5/6 month down/up.
        ' Any other code stops the timer and restores the 700 ms delay.
        Timerscroll.Interval = 50

        If scrollbut = 1 Then
            TillDnBut_Click(Nothing, Nothing)
        ElseIf scrollbut = 2 Then
            TillUpBut_Click(Nothing, Nothing)
        ElseIf scrollbut = 3 Then
            DayUpBut_Click(Nothing, Nothing)
        ElseIf scrollbut = 4 Then
            DayDnBut_Click(Nothing, Nothing)
        ElseIf scrollbut = 5 Then
            monthDnBut_Click(Nothing, Nothing)
        ElseIf scrollbut = 6 Then
            MonthUpBut_Click(Nothing, Nothing)
        Else
            Timerscroll.Enabled = False
            Timerscroll.Interval = 700
        End If

    End Sub

    ''' <summary>
    ''' Shared by all six spinners. A quick click changes the value once through its Click handler,
    ''' because the timer has not ticked yet. Holding longer adds timer steps.
    ''' archForm_VisibleChanged runs once here rather than on every step.
    ''' </summary>
    Private Sub TillDnBut_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TillDnBut.MouseUp, DayDnBut.MouseUp, TillUpBut.MouseUp, DayUpBut.MouseUp, monthDnBut.MouseUp, MonthUpBut.MouseUp
        scrollbut = 0
        Timerscroll.Enabled = False
        Timerscroll.Interval = 700
        archForm_VisibleChanged(Nothing, Nothing)
    End Sub
    Private Sub TillDnBut_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TillDnBut.MouseDown
        ' Code 1 makes Timerscroll_Tick repeat the till-down step.
        scrollbut = 1
        Timerscroll.Enabled = True
    End Sub

    Private Sub TillUpBut_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TillUpBut.MouseDown
        scrollbut = 2
        Timerscroll.Enabled = True
    End Sub

    Private Sub DayDnBut_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DayDnBut.MouseDown
        scrollbut = 4
        Timerscroll.Enabled = True
    End Sub

    Private Sub DayUpBut_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DayUpBut.MouseDown
        scrollbut = 3
        Timerscroll.Enabled = True
    End Sub

    Private Sub monthDnBut_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles monthDnBut.MouseDown
        scrollbut = 5
        Timerscroll.Enabled = True
    End Sub

    Private Sub MonthUpBut_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MonthUpBut.MouseDown
        scrollbut = 6
        Timerscroll.Enabled = True
    End Sub

    Private Sub AllBut_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles AllBut.MouseUp
        ' Calls archForm_VisibleChanged after AllBut_Click has set aDay to 0.
        archForm_VisibleChanged(Nothing, Nothing)

    End Sub

    Private Sub TillDnBut_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TillDnBut.MouseEnter, TillUpBut.MouseEnter, DayDnBut.MouseEnter, DayUpBut.MouseEnter, monthDnBut.MouseEnter, MonthUpBut.MouseEnter, TillBox.MouseEnter, AllBut.MouseEnter, dayLabel.MouseEnter, monthLabel.MouseEnter
        ' Shared by the filter controls so each one's Tag text appears in helpbox on hover.
        helpbox.Text = sender.tag
    End Sub
End Class
