' Drives a payment-entry form that posts an invoice payment to a ledger. Each time the form is
' shown, it resets the payment-type buttons, picks a default category and bank from setup, and
' fills the fields from the first entry of ivpayaray0. Clicking a payment type then replaces the
' bank, category and description with values from that type's setup entries. The month buttons
' shift the shared working date and call TaxYearSet. The category button opens catsuppform and
' reads catnum back once that dialog closes.
Imports System.Data.OleDb
Imports System.Drawing.Printing
Imports Point.PointModule
Partial Public Class Payform
    Inherits System.Windows.Forms.Form

    Private Sub inputform_Load(ByVal sender As System.Object, _
    ByVal e As System.EventArgs) Handles MyBase.Load

        ' The title joins the current working directory with bizName.
        Me.Text = CurDir() & "\ POS - " & bizName
        mainpanel.Dock = DockStyle.Fill
        mainpanel.Enabled = True
    End Sub

    ''' <summary>
    ''' The per-show reset lives here rather than in Load because exiting only hides the form, so
    ''' Load runs once while this runs on every show.
    ''' </summary>
    Private Sub inputform_VisibleChanged(ByVal sender As Object, _
    ByVal e As System.EventArgs) _
    Handles Me.VisibleChanged

        ' Hiding also raises this event, so returning early keeps a hide from re-running the
        ' reset.
        If Not Me.Visible Then Exit Sub
        namebox.Focus()
        Me.Width = 645
        Me.Height = 579

        ' A yellow label warns that the working month-year in filedate0 differs from todayDate0.
        datelabel.Text = datemonth0 + datedash0 + dateyear0
        filedate0 = datemonth0 & datedash0 & dateyear0
        If todayDate0 <> filedate0 Then
            datelabel.BackColor = Color.Yellow
        Else
            datelabel.BackColor = Color.White
        End If

        payPanel.Enabled = False
        ' A card button is renamed only when setup gives it a name; otherwise it keeps its
        ' designer text. The "&n" prefix gives it an Alt+n shortcut.
        If Not Trim(AllSetup0.card1name0) = "" Then card1ck.Text = "&1 " & Trim(AllSetup0.card1name0)
        If Not Trim(AllSetup0.card2name0) = "" Then card2ck.Text = "&2 " & Trim(AllSetup0.card2name0)
        If Not Trim(AllSetup0.card3name0) = "" Then card3ck.Text = "&3 " & Trim(AllSetup0.card3name0)
        If Not Trim(AllSetup0.card4name0) = "" Then card4ck.Text = "&4 " & Trim(AllSetup0.card4name0)
        If Not Trim(AllSetup0.card5name0) = "" Then card5ck.Text = "&5 " & Trim(AllSetup0.card5name0)
        ' No payment type starts selected, and payPanel stays disabled until one is clicked.
        card1ck.Checked = False : card2ck.Checked = False
        card3ck.Checked = False : card4ck.Checked = False
        card5ck.Checked = False : chequeCk.Checked = False
        EftposCk.Checked = False : cashCk.Checked = False

        card1ck.BackgroundImage = Nothing
        card2ck.BackgroundImage = Nothing : card3ck.BackgroundImage = Nothing
        card4ck.BackgroundImage = Nothing : card5ck.BackgroundImage = Nothing
        chequeCk.BackgroundImage = Nothing : EftposCk.BackgroundImage = Nothing
        cashCk.BackgroundImage = Nothing


        ' Categories are valid only from 101 to 150, and anything else falls back to 101 before
        ' cat0 is indexed. For example, 0 or 151 both become 101.
        catnum = Val(posCompSetup0.incat0)
        If catnum > 150 Or catnum < 101 Then catnum = 101
        catnamelabel.Text = Trim(cat0(catnum).catnam0) & " / " & _
                            Trim(cat0(catnum).Field10) & " / " & _
                             Trim(cat0(catnum).Field20) & " / " & _
                              Trim(cat0(catnum).Field30) & " / " & _
                               Trim(cat0(catnum).Field40)

        If catnum > 150 Or catnum < 101 Then catnum = 101
        catnumlabel.Text = Str(catnum)

        dateMdnbut.Visible = True
        dateMupbut.Visible = True

        topLabel.Text = "  Pay to Ledger"
        banklabel.Text = "To Bank No."

        loadbanklist()

        ' Bank numbers 1 to 20 map to list indexes 0 to 19. For example, inbank0 "7" selects index
        ' 6, and any other value selects bank 1.
        banknum = Val(posCompSetup0.inbank0)
        If banknum > 0 And banknum < 21 Then
            banklistindex = banknum - 1
            bankbox.Text = Trim(Str(banknum))
        Else
            banknum = 1
            banklistindex = 0
            bankbox.Text = "1"
        End If
        ' loadbanklist has to run first so that an item exists at banklistindex.
        banklist.Items(banklistindex).Focused = True
        banklist.Items(banklistindex).Selected = True

        ' All defaults come from the first entry of ivpayaray0, and the amount starts as the full
        ' invoice total.
        namebox.Text = Trim(ivpayaray0(0).name0)
        cqhbox.Text = ""
        daybox.Text = Format(DateAndTime.Day(Now), "#00")
        amtbox.Text = Format(Val(ivpayaray0(0).invTotal0), "0.00")
        personbox.Text = "0"
        ' GettaxonsubF receives the entered amount together with the invoice total and the invoice
        ' tax total.
        taxbox.Text = Format(GettaxonsubF(Val(amtbox.Text), Val(ivpayaray0(0).invTotal0), Val(ivpayaray0(0).invtaxtot0)), "0.00")
        creatbox.Text = ivpayaray0(0).IYear0 & "-" & ivpayaray0(0).IMonth0
        custrecnum = Val(ivpayaray0(0).Actnum0)
        desbox.Text = " "

        desbox.Focus()

    End Sub
    ''' <summary>
    ''' One handler serves all eight payment buttons. It clears every highlight and then highlights
    ''' the sender only if it is now checked. sender is used late-bound, so Checked and
    ''' BackgroundImage are resolved at run time.
    ''' </summary>
    Private Sub paytypeCk_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles card1ck.Click, card2ck.Click, card3ck.Click, card4ck.Click, card5ck.Click, chequeCk.Click, EftposCk.Click, cashCk.Click
        card1ck.BackgroundImage = Nothing
        card2ck.BackgroundImage = Nothing : card3ck.BackgroundImage = Nothing
        card4ck.BackgroundImage = Nothing : card5ck.BackgroundImage = Nothing
        chequeCk.BackgroundImage = Nothing : EftposCk.BackgroundImage = Nothing
        cashCk.BackgroundImage = Nothing

        If sender.Checked = True Then
            payPanel.Enabled = True
            sender.BackgroundImage = My.Resources.butinorg
        End If

        ' Each checked button overwrites banknum, catnum and the cqhbox label from its own setup
        ' fields. If more than one button is checked, the last matching line wins, and cash comes
        ' last.
        If card1ck.Checked Then banknum = Val(AllSetup0.card1bank0) : catnum = Val(AllSetup0.card1cat0) : cqhbox.Text = Trim(AllSetup0.card1name0) & " "
        If card2ck.Checked Then banknum = Val(AllSetup0.card2bank0) : catnum = Val(AllSetup0.card2cat0) : cqhbox.Text = Trim(AllSetup0.card2name0) & " "
        If card3ck.Checked Then banknum = Val(AllSetup0.card3bank0) : catnum = Val(AllSetup0.card3cat0) : cqhbox.Text = Trim(AllSetup0.card3name0) & " "
        If card4ck.Checked Then banknum = Val(AllSetup0.card4bank0) : catnum = Val(AllSetup0.card4cat0) : cqhbox.Text = Trim(AllSetup0.card4name0) & " "
        If card5ck.Checked Then banknum = Val(AllSetup0.card5bank0) : catnum = Val(AllSetup0.card5cat0) : cqhbox.Text = Trim(AllSetup0.card5name0) & " "
        If chequeCk.Checked Then banknum = Val(AllSetup0.chequebank0) : catnum = Val(AllSetup0.chequecat0) : cqhbox.Text = "Cheque "
        If EftposCk.Checked Then banknum = Val(AllSetup0.eftposbank0) : catnum = Val(AllSetup0.eftposcat0) : cqhbox.Text = "Eftpos "
        If cashCk.Checked Then banknum = Val(AllSetup0.cashbank0) : catnum = Val(AllSetup0.cashcat0) : cqhbox.Text = "Cash "


        bankbox.Text = Trim(Str(banknum))
        ' The setup category is clamped to 101 to 150 before it indexes cat0, just as in the show
        ' handler.
        If catnum > 150 Or catnum < 101 Then catnum = 101
        catnamelabel.Text = Trim(cat0(catnum).catnam0) & " / " & _
                            Trim(cat0(catnum).Field10) & " / " & _
                             Trim(cat0(catnum).Field20) & " / " & _
                              Trim(cat0(catnum).Field30) & " / " & _
                               Trim(cat0(catnum).Field40)

        If catnum > 150 Or catnum < 101 Then catnum = 101
        catnumlabel.Text = Str(catnum)
        ' The description joins the payment label, "INV Till" and computer, for example "Cash INV
        ' Till" followed by the computer value.
        desbox.Text = Trim(cqhbox.Text) + " INV Till " + computer
    End Sub

    ''' <summary>
    ''' Reloads bank.fil through rwmod.LOADFile and then lists banks 1 to 20 from bank0 as "07 -
    ''' name". Banks with a nonzero reconlock0 get a salmon colour and a "(locked)" suffix, while
    ''' the rest are light yellow.
    ''' </summary>
    Private Sub loadbanklist()
        banklist.Items.Clear()
        Dim ch As ListViewItem
        rwmod.LOADFile("bank.fil", 20, 8, bkln)
        For I = 1 To 20
            If Not Val(bank0(I).reconlock0) = 0 Then
                ch = banklist.Items.Add(Strings.Right("0" & LTrim(Str(I)), 2) _
                                       & " - " & Trim(bank0(I).bankname0) _
                                       & " (locked) ")
                ch.BackColor = Color.LightSalmon
                ch = Nothing
            Else
                ch = banklist.Items.Add(Strings.Right("0" & LTrim(Str(I)), 2) _
                    & " - " & Trim(bank0(I).bankname0))
                ch.BackColor = Color.LightYellow
                ch = Nothing
            End If
        Next
    End Sub
    Private Sub dateMupbut_Click(ByVal sender As Object, _
        ByVal e As System.EventArgs) _
        Handles dateMupbut.Click

        Me.Cursor = Cursors.WaitCursor
        ' The month is kept as a two-digit string. Stepping past "12" gives "13", which rolls over
        ' to "01" of the next year.
        datemonth0 = Strings.Right("0" & LTrim(Str(Val(datemonth0) + 1)), 2)
        If Val(datemonth0) > 12 Then
            dateyear0 = LTrim(Str(Val(dateyear0) + 1))
            datemonth0 = "01"
        End If
        ' TaxYearSet runs after every change to the month or year.
        TaxYearSet()

        datelabel.Text = datemonth0 + datedash0 + dateyear0
        filedate0 = datemonth0 & datedash0 & dateyear0
        If todayDate0 <> filedate0 Then
            datelabel.BackColor = Color.Yellow
        Else
            datelabel.BackColor = Color.White
        End If
        namebox.Focus()
        Me.Cursor = Cursors.Arrow
    End Sub
    Private Sub dateMdnbut_Click(ByVal sender As Object, _
        ByVal e As System.EventArgs) _
        Handles dateMdnbut.Click

        Me.Cursor = Cursors.WaitCursor
        ' Stepping down from "01" gives "00", because Right("0" & "0", 2) is "00". That value
        ' rolls over to "12" of the previous year.
        datemonth0 = Strings.Right("0" & LTrim(Str(Val(datemonth0) - 1)), 2)
        If Val(datemonth0) < 1 Then
            dateyear0 = LTrim(Str(Val(dateyear0) - 1))
            datemonth0 = "12"
        End If
        TaxYearSet()

        datelabel.Text = datemonth0 & datedash0 & dateyear0
        filedate0 = datemonth0 & datedash0 & dateyear0
        If todayDate0 <> filedate0 Then
            datelabel.BackColor = Color.Yellow
        Else
            datelabel.BackColor = Color.White
        End If
        namebox.Focus()
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub exitinbut_Click(ByVal sender As System.Object, _
        ByVal e As System.EventArgs) _
        Handles exitinbut.Click

        ' The amount is set to 0 and the form is only hidden, so the same instance is reset by
        ' VisibleChanged the next time it is shown.
        namebox.Focus()
        amtbox.Text = 0
        Me.Hide()
    End Sub

    Private Sub catbut_Click(ByVal sender As System.Object, _
        ByVal e As System.EventArgs) _
        Handles catbut.Click

        Dim storeCatnum As Integer

        ' catsuppform may set catnum; a value of 0 after the dialog means nothing was chosen, so
        ' the saved category is restored.
        storeCatnum = catnum
        ' mainpanel is disabled while the modal category dialog is open and enabled again after it
        ' closes.
        mainpanel.Enabled = False
        catsuppform.ShowDialog()
        mainpanel.Enabled = True
        If catnum = 0 Then catnum = storeCatnum
        catnamelabel.Text = Trim(cat0(catnum).catnam0) & " / " & _
            Trim(cat0(catnum).Field10) & " / " & Trim(cat0(catnum).Field20) _
            & " / " & Trim(cat0(catnum).Field30) & " / " & Trim(cat0(catnum).Field40)

        catnumlabel.Text = Str(catnum)
        namebox.Focus()
    End Sub

    Private Sub bankbox_Enter(ByVal sender As Object, _
     ByVal e As System.EventArgs) Handles bankbox.Enter
        ' The bank list pops up over the form, 42 pixels below the top of helpbox and aligned with
        ' its left edge.
        banklist.Top = 42 + helpbox.Top
        banklist.Left = helpbox.Left
        banklist.Visible = True
    End Sub

    Private Sub texitbut_Click(ByVal sender As System.Object, _
        ByVal e As System.EventArgs) _
        Handles texitbut.Click
        ' Reuses the exit handler and passes 0 as the sender, which that handler never reads.
        exitinbut_Click(0, e)

    End Sub

End Class
