' Edits one customer or supplier record in a point-of-sale program, working on shared globals
' rather than on form-owned data. Each time the form is shown, the record in custrec0, memo0 and
' notes0 is copied into the controls, and the layout depends on CUSTNEW and the record's account
' type. OK copies the controls back into those globals and writes the data, memo and notes under
' the same record number, custrecnum. Exit writes only the data record, after confirmation, and
' clears it first if the record is new. The form is hidden rather than closed, so the same
' instance is refilled on its next show.
Imports System
Imports System.Data
Imports System.Windows.Forms
Imports System.Drawing

Partial Public Class custInputForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The title is built from the current directory and bizName. The rate panel is placed at fixed
    ''' coordinates once, on first load.
    ''' </summary>
    Private Sub custinputform_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = CurDir() + "\ POS - " & bizName
        mainpanel.Enabled = True
        ratePanel.Top = 311
        ratePanel.Left = 489
    End Sub

    ''' <summary>
    ''' Runs on every show and also on hide, so the early exit keeps a hide from reloading the
    ''' controls. It expects custrec0, memo0, notes0, Due and overDue to be filled by the caller
    ''' before the form is shown.
    ''' </summary>
    Private Sub custinputform_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Me.Visible = False Then Exit Sub
        loaddate()

        Notepanel.Left = 494
        Notepanel.Width = 261
        Notepanel.Height = 238

        ' Blank captions for the code and spare fields get defaults, which are written straight
        ' back to setup. Later shows then find them already set.
        loadone("AllSetup.fil", 0, 1, 6, 1024)
        If Trim$(AllSetup0.InvCodeName0) = "" Then
            AllSetup0.InvCodeName0 = "Code"
            saveone("AllSetup.fil", 0, 1, 6, 1024)
        End If

        If Trim$(AllSetup0.InvSpareName0) = "" Then
            AllSetup0.InvSpareName0 = "Spare"
            saveone("AllSetup.fil", 0, 1, 6, 1024)
        End If

        Codelabel.Text = Trim$(AllSetup0.InvCodeName0) & " "

        SpareLabel.Text = Trim$(AllSetup0.InvSpareName0) & " "


        ' CUSTNEW = 1 means a new record. In new mode, any account type other than "0" gets the
        ' supplier layout; in edit mode, only "1" does.
        If CUSTNEW = 1 Then

            If custrec0.ActType0 = "0" Then
                topLabel.Text = "Start New Customer Account"
                ratePanel.Visible = True
                conPanel.Visible = True
                KpointsBox.Visible = True
                Label22.Visible = True
                actnumbox.Visible = False
                actnumbox.Text = ""
                acctbox.Text = ""
                Label17.Text = "Points"
                payActCk.Visible = False
            Else
                topLabel.Text = "Start New Supplier Account"
                conPanel.Visible = False
                ratePanel.Visible = False
                KpointsBox.Visible = False
                Label22.Visible = False
                actnumbox.Visible = True
                actnumbox.Text = ""
                acctbox.Text = ""
                Label17.Text = "Balance"
                payActCk.Visible = True
            End If

            duePanel.Visible = False
            ' The memo and notes buffers are blanked to the same lengths, 256 and 2000, that OK
            ' later saves them at.
            notes0.TextNotes0 = Space$(2000)
            memo0.TextMemo0 = Space$(256)
            notesbox.Text = " "
            namebox.Text = ""

            ' Zeroing these keeps a new account from showing the previous record's amounts.
            Due(0) = 0 : overDue(0) = 0

        Else
            If custrec0.ActType0 = "1" Then
                topLabel.Text = "Change supplier Account " & custrecnum
                duePanel.Visible = False
                ratePanel.Visible = False
                conPanel.Visible = False
                KpointsBox.Visible = False
                Label22.Visible = False
                actnumbox.Visible = True
                actnumbox.Text = Trim$(custrec0.credact0)
                acctbox.Text = ""
                Label17.Text = "Balance"
                payActCk.Visible = True
            Else

                topLabel.Text = "Change Customer Account " & custrecnum

                ratePanel.Visible = True
                conPanel.Visible = True
                duePanel.Visible = True
                KpointsBox.Visible = True
                Label22.Visible = True
                actnumbox.Visible = False
                actnumbox.Text = ""
                acctbox.Text = Trim$(custrec0.credact0)
                Label17.Text = "Points"
                payActCk.Visible = False

                ' All three boxes start with a neutral colour and are then raised by amount. With
                ' Due 12 and overDue 0, due and total turn gold. With both above zero, the total
                ' ends up orange-red because that assignment runs last.
                oduebox.BackColor = RGB(250, 247, 222)
                Totbox.BackColor = RGB(250, 247, 222)
                duebox.BackColor = RGB(250, 247, 222)
                duebox.Text = Format$(Due(0), "c")
                oduebox.Text = Format$(overDue(0), "c")

                Totbox.Text = Format$(Due(0) + overDue(0), "c")
                If Due(0) > 0 Then
                    duebox.BackColor = Color.Gold
                    Totbox.BackColor = Color.Gold

                End If
                If overDue(0) > 0 Then
                    oduebox.BackColor = Color.OrangeRed
                    Totbox.BackColor = Color.OrangeRed
                End If
                Cursor = Cursors.Default
            End If
            notesbox.Text = Trim$(notes0.TextNotes0)
            ' The trailing space keeps the memo from being empty, so the flag check and the Mid$
            ' below always have a first character to read.
            memo0.TextMemo0 = Trim$(memo0.TextMemo0) & " "
            namebox.Text = Trim$(custrec0.name0)
        End If

        ' The first memo character is a flag, "*" checked and anything else unchecked, and the
        ' text follows from position 2. A new record's all-space memo therefore shows unchecked
        ' and empty.
        If Mid$(memo0.TextMemo0, 1, 1) = "*" Then MemoCk.Checked = True Else MemoCk.Checked = False
        memoBox.Text = Trim$(Mid$(memo0.TextMemo0, 2, 255))

        ' Any non-zero add2Tag0 selects the second mailing option; "", "0" or non-numeric text
        ' select the first.
        If Val(custrec0.add2Tag0) <> 0 Then mailOpt2.Checked = True Else mailOpt1.Checked = True
        Firstbox.Text = Trim$(custrec0.first0)

        LinkBox.Text = Trim$(custrec0.LINK0)
        ' Only supplier records set the pay flag from the record. A link below 1, such as an empty
        ' box where Val gives 0, forces it off whatever ActToPay0 holds.
        If custrec0.ActType0 = "1" Then
            If Val(LinkBox.Text) < 1 Then
                payActCk.Checked = False
            Else
                If Val(custrec0.ActToPay0) = 1 Then
                    payActCk.Checked = True
                Else
                    payActCk.Checked = False
                End If
            End If
        End If

        Contactbox.Text = Trim$(custrec0.contact0)
        Addressbox1.Text = Trim$(custrec0.add0)
        citybox1.Text = Trim$(custrec0.city0)
        Pcodebox1.Text = Trim$(custrec0.post0)

        AddressBox2.Text = Trim$(custrec0.Dadd0)
        cityBox2.Text = Trim$(custrec0.Dcity0)
        PcodeBox2.Text = Trim$(custrec0.Dpost0)

        phbox.Text = Trim$(custrec0.ph0)
        Faxbox.Text = Trim$(custrec0.fax0)
        mobBox.Text = Trim$(custrec0.MOB0)
        EmailBox.Text = Trim$(custrec0.email0)
        taxbox.Text = Trim$(custrec0.taxnum0)
        Termsbox.Text = Trim$(custrec0.term0)
        MDBox.Text = Trim$(custrec0.md0)
        CodeBox.Text = Trim$(custrec0.code0)
        ' pointYN0 "1" shows as "Y" and anything else as "N". An empty rate shows as "R", the same
        ' default OK applies.
        If Val(custrec0.pointYN0) = 1 Then KpointsBox.Text = "Y" Else KpointsBox.Text = "N"
        If Trim$(custrec0.rate0) <> "" Then RateBox.Text = Trim$(custrec0.rate0) Else RateBox.Text = "R"
        SpareBox.Text = Trim$(custrec0.spare10)
        PointBALBox.Text = Trim$(custrec0.pointBAL0)
        ServDaysBox.Text = Trim$(custrec0.serday0)
        LastDatebox.Text = Trim$(custrec0.lastdate0)
        LastINVbox.Text = Trim$(custrec0.lastinv0)
        If custrec0.doc0 = "1" Then docCk.Checked = True Else docCk.Checked = False

        namebox.Select()

    End Sub


    ''' <summary>
    ''' A blank name is treated as an exit request, so it goes through the exit confirmation instead
    ''' of saving.
    ''' </summary>
    Private Sub okbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles okbut.Click

        If Trim$(namebox.Text) = "" Then
            exitbut_Click(sender, e)
            Exit Sub
        Else
            custrec0.name0 = BCaseF(Trim$(namebox.Text))

            If mailOpt2.Checked = True Then custrec0.add2Tag0 = "1" Else custrec0.add2Tag0 = "0"

            ' Most text fields are trimmed and stored with one trailing space. The load path trims
            ' them again, so the space never reaches the boxes.
            custrec0.first0 = BCaseF(Trim$(Firstbox.Text)) + " "

            ' The link is normalised through Val and Str$. "abc" is stored as "0" and " 7" as "7",
            ' with Str$'s leading sign space trimmed.
            custrec0.LINK0 = Trim$(Str$(Val(LinkBox.Text)))

            ' The pay flag can be "1" only for a supplier with a link of at least 1; every other
            ' case stores "0".
            If Val(LinkBox.Text) < 1 Then
                custrec0.ActToPay0 = "0"
            Else
                If payActCk.Checked = True And custrec0.ActType0 = "1" Then custrec0.ActToPay0 = "1" Else custrec0.ActToPay0 = "0"
            End If

            custrec0.contact0 = BCaseF(Trim$(Contactbox.Text)) + " "

            custrec0.add0 = BCaseF(Trim$(Addressbox1.Text)) + " "
            custrec0.city0 = BCaseF(Trim$(citybox1.Text)) + " "
            custrec0.post0 = Trim$(Pcodebox1.Text) + " "

            custrec0.Dadd0 = BCaseF(Trim$(AddressBox2.Text)) + " "
            custrec0.Dcity0 = BCaseF(Trim$(cityBox2.Text)) + " "
            custrec0.Dpost0 = Trim$(PcodeBox2.Text) + " "

            custrec0.ph0 = Trim$(phbox.Text) + " "
            custrec0.fax0 = Trim$(Faxbox.Text) + " "

            custrec0.MOB0 = Trim$(mobBox.Text) + " "

            custrec0.email0 = LCase$(Trim$(EmailBox.Text)) + " "
            custrec0.taxnum0 = Trim$(taxbox.Text) + " "
            custrec0.term0 = Trim$(Termsbox.Text)
            custrec0.md0 = Trim$(MDBox.Text)
            custrec0.code0 = Trim$(CodeBox.Text) + " "
            If UCase$(Trim$((KpointsBox.Text))) = "Y" Then custrec0.pointYN0 = "1" Else custrec0.pointYN0 = "0"
            ' The rate is reset first so only a recognised letter survives. A customer's "w"
            ' becomes "W"; "x" matches nothing, so the record and the box both fall back to "R".
            ' Suppliers always get "C".
            custrec0.rate0 = " "
            If custrec0.ActType0 = "0" Then


                custrec0.credact0 = Trim$(acctbox.Text) + " "
                If UCase$(Trim$(RateBox.Text)) = "W" Then custrec0.rate0 = "W"
                If UCase$(Trim$(RateBox.Text)) = "B" Then custrec0.rate0 = "B"
                If UCase$(Trim$(RateBox.Text)) = "T" Then custrec0.rate0 = "T"
                If UCase$(Trim$(RateBox.Text)) = "R" Then custrec0.rate0 = "R"
                If Trim$(custrec0.rate0) = "" Then
                    custrec0.rate0 = "R"
                    RateBox.Text = "R"
                End If
            Else
                custrec0.credact0 = Trim$(actnumbox.Text) + " "
                custrec0.rate0 = "C"
            End If

            custrec0.spare10 = Trim$(SpareBox.Text) + " "
            ' The points balance is stored as a whole number. "12.6" becomes "13" and non-numeric
            ' text becomes "0".
            custrec0.pointBAL0 = Format$(Val(PointBALBox.Text), "0")
            custrec0.serday0 = Trim$(ServDaysBox.Text) + " "
            custrec0.lastdate0 = Trim$(LastDatebox.Text) + " "
            custrec0.lastinv0 = Trim$(LastINVbox.Text) + " "
            ' Saving always clears the lock tag, which the exit path does too.
            custrec0.locktag0 = "0"

            notes0.TextNotes0 = Trim$(notesbox.Text) + " "

            If docCk.Checked = True Then custrec0.doc0 = "1" Else custrec0.doc0 = "0"

            custrec0.chTag0 = " "
            If MemoCk.Checked = True Then
                memo0.TextMemo0 = "*" + Trim$(memoBox.Text) + " "
            Else
                memo0.TextMemo0 = "-" + Trim$(memoBox.Text) + " "
            End If

            ' The memo is padded or cut to exactly 256 characters, matching the length passed when
            ' the memo is saved.
            memo0.TextMemo0 = Mid$(memo0.TextMemo0 + Space$(256), 1, 256)

            ' The record number is also kept inside the record, zero-padded to five digits, so 42
            ' becomes "00042".
            custrec0.custnum0 = Trim$(Format$(custrecnum, "00000"))
            ' Customers and suppliers alike go to the A files, where the list reads them, with the
            ' same record number for data, memo and notes.
            saveone("ANamedata.bw1", 0, custrecnum, 10, custln)
            saveone("ANameMemo.bw1", 0, custrecnum, 11, 256)
            saveone("ANameNote.bw1", 0, custrecnum, 12, 2000)


            ' Only a sender whose Name is "okbut" closes the form. Any other caller that reaches
            ' this point saves and stays on the form.
            If sender.NAME = "okbut" Then
                exitsub()
                Exit Sub
            End If
        End If
    End Sub


    ''' <summary>
    ''' Hiding instead of closing keeps the instance alive for the next show. custendi is reset to 0
    ''' on every exit path, saved or not.
    ''' </summary>
    Private Sub exitsub()
        On Error Resume Next
        custendi = 0
        Me.Hide()
    End Sub


    ''' <summary>
    ''' Both branches ask first, and "No" leaves the form open unchanged. A new record is cleared
    ''' before it is written back, while an edited one is rewritten with only its lock tag reset.
    ''' Memo and notes are not written here.
    ''' </summary>
    Private Sub exitbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles exitbut.Click
        If CUSTNEW = 1 Then
            If MsgBox("You are about to delete this NEW Contact" + vbCr + "Press Yes to delete record", MsgBoxStyle.YesNo + MsgBoxStyle.Question) = vbNo Then Exit Sub
            custrec0.locktag0 = "0"
            ClearcustRecord()
        Else
            If MsgBox("You are about to Abort changers" + vbCr + "Press Yes to Abort Changes", MsgBoxStyle.YesNo + MsgBoxStyle.Question) = vbNo Then Exit Sub
            custrec0.locktag0 = "0"
        End If
        custaray0(custrecnum) = custrec0
        saveone("ANamedata.bw1", 0, custrecnum, 10, custln)
        exitsub()

    End Sub
    ''' <summary>
    ''' The title-bar exit passes 0 as sender, so it always goes through the same confirmation as
    ''' the exit button.
    ''' </summary>
    Private Sub texitbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles texitbut.Click
        exitbut_Click(0, e)
        Exit Sub
    End Sub

    ''' <summary>
    ''' Enter and Down move forward and Up moves back through the tab order, wrapping at the ends.
    ''' Suppressing the key stops the text box from also acting on it.
    ''' </summary>
    Private Sub namebox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Addressbox1.KeyDown, AddressBox2.KeyDown, Contactbox.KeyDown, namebox.KeyDown, Firstbox.KeyDown, Pcodebox1.KeyDown, PcodeBox2.KeyDown, citybox1.KeyDown, cityBox2.KeyDown, phbox.KeyDown, Faxbox.KeyDown, mobBox.KeyDown, EmailBox.KeyDown, LinkBox.KeyDown, acctbox.KeyDown, ServDaysBox.KeyDown, taxbox.KeyDown, Termsbox.KeyDown, MDBox.KeyDown, CodeBox.KeyDown, RateBox.KeyDown, LastDatebox.KeyDown, LastINVbox.KeyDown, SpareBox.KeyDown, KpointsBox.KeyDown, PointBALBox.KeyDown, actnumbox.KeyDown
        If e.KeyData = Keys.Enter Or e.KeyData = Keys.Down Then
            Me.SelectNextControl(sender, True, True, True, True)
            e.SuppressKeyPress = True
        End If
        If e.KeyData = Keys.Up Then
            Me.SelectNextControl(sender, False, True, True, True)
            e.SuppressKeyPress = True
        End If
    End Sub
    ''' <summary>
    ''' Escape goes through the title-bar exit, with its confirmation, and F1 opens help.
    ''' </summary>
    Private Sub inputform_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyData = Keys.Escape Then
            texitbut_Click(0, e)
            e.SuppressKeyPress = True
        End If
        If e.KeyData = Keys.F1 Then
            helpBut_Click(0, e)
            e.SuppressKeyPress = True
        Else

        End If


    End Sub
    Private Sub Tminbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tminbut.Click
        WindowState = FormWindowState.Minimized
    End Sub
    ''' <summary>
    ''' Toggles between a 200 by 200 size and the full 620 by 779 size. The size counts as full only
    ''' when it is above both 600 high and 730 wide.
    ''' </summary>
    Private Sub tmaxbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmaxbut.Click
        If Me.Height > 600 And Me.Width > 730 Then
            Me.Height = 200
            Me.Width = 200
        Else
            Me.Height = 620
            Me.Width = 779
        End If
    End Sub
    ''' <summary>
    ''' Shows the hovered control's Tag text in the help box.
    ''' </summary>
    Private Sub exitbut_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs)
        helpbox.Text = sender.tag
    End Sub

    Private Sub helpBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles helpBut.Click

        loadhelp("dycustadd.htm")
    End Sub

    ''' <summary>
    ''' These four boxes are reformatted with BCaseF as focus leaves them. The city boxes are
    ''' reformatted only when OK saves.
    ''' </summary>
    Private Sub namebox_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles namebox.Leave, Firstbox.Leave, Contactbox.Leave, Addressbox1.Leave


        sender.Text = BCaseF(sender.Text)
    End Sub
    ''' <summary>
    ''' The address is lowercased, and a space or a missing "@" raises a warning. The value is kept
    ''' either way, and an empty box raises neither warning.
    ''' </summary>
    Private Sub EmailBox_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles EmailBox.Leave
        EmailBox.Text = LCase$(Trim$(EmailBox.Text))
        If InStr(EmailBox.Text, " ") > 0 Then MsgBox("EMAIL ADDRESS HAS A SPACE IN IT", MsgBoxStyle.Critical)
        If InStr(EmailBox.Text, "@") = 0 And Len(EmailBox.Text) > 0 Then MsgBox("EMAIL ADDRESS HAS NO @ IN IT", MsgBoxStyle.Critical)
    End Sub

    ''' <summary>
    ''' A width under 280 means the small panel is showing, so the click enlarges it; otherwise it
    ''' restores the small size, the same one set on each show.
    ''' </summary>
    Private Sub ResizeNoteBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResizeNoteBut.Click

        If Notepanel.Width < 280 Then
            Notepanel.Left = 14
            Notepanel.Width = 741
            Notepanel.Height = 423
        Else
            Notepanel.Left = 494
            Notepanel.Width = 261
            Notepanel.Height = 238
        End If
        notesbox.Focus()

    End Sub

    ''' <summary>
    ''' Escape or Tab leaves the notes instead of typing into them. The panel is shrunk back to its
    ''' small size and focus returns to the name box.
    ''' </summary>
    Private Sub notesbox_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles notesbox.KeyDown
        If e.KeyData = Keys.Escape Or e.KeyData = Keys.Tab Then
            e.SuppressKeyPress = True
            namebox.Focus()
            Notepanel.Left = 494
            Notepanel.Width = 261
            Notepanel.Height = 238
        End If
    End Sub

    ''' <summary>
    ''' Outside the notes, Escape only moves focus to the exit button and does not trigger it. The
    ''' notes box handles its own Escape.
    ''' </summary>
    Private Sub custInputForm_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        If e.KeyData = Keys.Escape Then
            If Not notesbox.Focused Then exitbut.Focus()
        End If
        If e.KeyData = Keys.F1 Then
            helpBut_Click(0, e)
            e.SuppressKeyPress = True
        Else

        End If

    End Sub


    ''' <summary>
    ''' Swaps the two address blocks through Rub. Nothing is written until OK saves the boxes.
    ''' </summary>
    Private Sub swapBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles swapBut.Click
        Rub = Addressbox1.Text
        Addressbox1.Text = AddressBox2.Text
        AddressBox2.Text = Rub
        Rub = citybox1.Text
        citybox1.Text = cityBox2.Text
        cityBox2.Text = Rub

        Rub = Pcodebox1.Text
        Pcodebox1.Text = PcodeBox2.Text
        PcodeBox2.Text = Rub


    End Sub
End Class
