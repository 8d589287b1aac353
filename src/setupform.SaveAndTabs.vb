' Copies the setup form's checkboxes and text boxes into the posCompSetup0 and AllSetup0 records,
' then writes them to disk through saveone. Most options are stored as "1"/"0" strings, and a few
' are stored as short codes. The panel buttons call savesetups and then loadsetups before they
' switch the visible panel, so edits are stored on every panel change. The exit paths save and
' then hide the form. The book up and down buttons step the invoice prefix through a cycle of
' characters, load that book's top file and save the per-computer setup. Many Enter and MouseEnter
' handlers copy the sender's Tag into helpbox.
Imports System.Math
Imports System.IO.Ports
Partial Public Class setupform
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds the whole setup record from the controls and finishes with the file writes, so every
    ''' field must be set above the saveone calls. For fields set by several checks in a row (docket
    ''' brand, printer option, logging mode), the last check that is true wins. If none of them is
    ''' checked, the field keeps whatever value it had before.
    ''' </summary>
    Sub savesetups()

        If AutoTaxRateCk.Checked = True Then posCompSetup0.autotax0 = "1" Else posCompSetup0.autotax0 = "0"

        If FiveCentCk.Checked = True Then posCompSetup0.round0 = "1" Else posCompSetup0.round0 = "0"

        ' Also sets the shared format string CF. "0.00##" shows two to four decimals, so 1.5
        ' formats as "1.50" and 1.23456 as "1.2346". "0.00" always gives two decimals, so 1.23456
        ' formats as "1.23".
        If FourDecCk.Checked = True Then posCompSetup0.Calc4Dec0 = "1" : CF = "0.00##" Else posCompSetup0.Calc4Dec0 = "0" : CF = "0.00"
        If SoundCk.Checked Then posCompSetup0.Isoundoff0 = "1" Else posCompSetup0.Isoundoff0 = "0"

        If OrderCk.Checked Then posCompSetup0.AskOrderNo0 = "1" Else posCompSetup0.AskOrderNo0 = "0"
        If OrderOnlyUnpaidCk.Checked Then posCompSetup0.OrderOnlyUnpaid0 = "1" Else posCompSetup0.OrderOnlyUnpaid0 = "0"

        If askChequeCk.Checked Then posCompSetup0.AskchequeNo0 = "1" Else posCompSetup0.AskchequeNo0 = "0"
        If showCostCk.Checked Then posCompSetup0.showcost0 = "1" Else posCompSetup0.showcost0 = "0"
        If AllToInvCk.Checked Then posCompSetup0.AllToInvoicing0 = "1" Else posCompSetup0.AllToInvoicing0 = "0"
        If term7daysCk.Checked Then posCompSetup0.MustHave8days0 = "1" Else posCompSetup0.MustHave8days0 = "0"
        If AddAndPhCk.Checked Then posCompSetup0.AddAndPhSet0 = "1" Else posCompSetup0.AddAndPhSet0 = "0"
        If LineDiscShowCk.Checked Then posCompSetup0.LineDiscountShow0 = "1" Else posCompSetup0.LineDiscountShow0 = "0"
        If ArchLockCk.Checked Then posCompSetup0.ArchPinLock0 = "1" Else posCompSetup0.ArchPinLock0 = "0"

        If ArchivesCK.Checked Then posCompSetup0.KeepArchives0 = "1" Else posCompSetup0.KeepArchives0 = "0"
        ' Each note is trimmed and then given one trailing space, so an empty box is stored as " "
        ' rather than as an empty string.
        posCompSetup0.invnote10 = Trim(noteBox1.Text) + " "
        posCompSetup0.invnote20 = Trim(noteBox2.Text) + " "
        posCompSetup0.notPaidNote0 = Trim(notpaidBox.Text) + " "
        posCompSetup0.LaybuyNote0 = Trim(LaybuyBox.Text) + " "
        posCompSetup0.paidNote0 = Trim(PaidBox.Text) + " "

        posCompSetup0.TOPaline0 = Trim(alinetopbox.Text) + " "
        posCompSetup0.LEFTaline0 = Trim(alineleftbox.Text) + " "


        If printInvCk.Checked Then posCompSetup0.Alwaysprint0 = "1" Else posCompSetup0.Alwaysprint0 = "0"
        If LHeadChk.Checked Then posCompSetup0.printLhead0 = "1" Else posCompSetup0.printLhead0 = "0"
        If boxsChk.Checked Then posCompSetup0.printBox0 = "1" Else posCompSetup0.printBox0 = "0"
        If BlueChk.Checked Then posCompSetup0.blueBox0 = "1" Else posCompSetup0.blueBox0 = "0"
        If taxpriceCk.Checked Then posCompSetup0.PrintTaxPrice0 = "1" Else posCompSetup0.PrintTaxPrice0 = "0"
        If RetailCk.Checked Then posCompSetup0.Printretail0 = "1" Else posCompSetup0.Printretail0 = "0"
        If ExtaxTotCk.Checked Then posCompSetup0.printExTax0 = "1" Else posCompSetup0.printExTax0 = "0"
        If UnitWithTaxCk.Checked Then posCompSetup0.printunitwithTax0 = "1" Else posCompSetup0.printunitwithTax0 = "0"
        If NoPartCk.Checked Then posCompSetup0.printNoPart0 = "1" Else posCompSetup0.printNoPart0 = "0"
        If IndentCk.Checked Then posCompSetup0.ColumnPart0 = "1" Else posCompSetup0.ColumnPart0 = "0"
        If LineAmtCk.Checked Then posCompSetup0.AskAmounts0 = "1" Else posCompSetup0.AskAmounts0 = "0"
        If InvStatementCk.Checked Then posCompSetup0.InvStatement0 = "1" Else posCompSetup0.InvStatement0 = "0"
        If buildAskCk.Checked Then posCompSetup0.buildAskQty0 = "1" Else posCompSetup0.buildAskQty0 = "0"
        If priceLockCk.Checked Then posCompSetup0.pricePinLock0 = "1" Else posCompSetup0.pricePinLock0 = "0"
        If EditLockCk.Checked Then posCompSetup0.editPinLock0 = "1" Else posCompSetup0.editPinLock0 = "0"
        If DisLockCk.Checked Then posCompSetup0.dissPinLock0 = "1" Else posCompSetup0.dissPinLock0 = "0"
        If hotlockCk.Checked Then posCompSetup0.hotPinLock0 = "1" Else posCompSetup0.hotPinLock0 = "0"
        If TotLockCk.Checked Then posCompSetup0.totPinLock0 = "1" Else posCompSetup0.totPinLock0 = "0"
        ' Text that reads as a number below 4 is kept as typed, so "2" is stored as "2" and "5"
        ' becomes "0". InvFormBox_Leave has normally reset values outside 0 to 3 before this runs.
        If Val(InvFormBox.Text) < 4 Then posCompSetup0.InvLayout0 = Trim(InvFormBox.Text) Else posCompSetup0.InvLayout0 = "0"
        If I2xCk.Checked Then posCompSetup0.IxTwo0 = "1" Else posCompSetup0.IxTwo0 = "0"
        If LayBy2xCk.Checked Then posCompSetup0.Printlaybyx20 = "1" Else posCompSetup0.Printlaybyx20 = "0"
        If prnCondCk.Checked Then posCompSetup0.condPrn0 = "1" Else posCompSetup0.condPrn0 = "0"

        If DocketPrnCk.Checked Then posCompSetup0.IDockPrint0 = "1" Else posCompSetup0.IDockPrint0 = "0"
        ' The brand code is 0, 1 or 2. If more than one box is checked, the later line overwrites
        ' the earlier one, so Citizen beats Star and Star beats Epson.
        If epsonCk.Checked = True Then posCompSetup0.IDocketBrand0 = "0"
        If StarCk.Checked = True Then posCompSetup0.IDocketBrand0 = "1"
        If CitizenCk.Checked = True Then posCompSetup0.IDocketBrand0 = "2"

        ' The port text is compared in upper case after trimming. A Windows driver port is stored
        ' as the code "WD". GetDocketPrinter is asked for a printer name only when none is stored
        ' yet. Any other port name is stored trimmed, with its case unchanged.
        If UCase(Trim(PComport.Text)) = "WINDOWS DRIVER" Then
            If Trim(posCompSetup0.docketName0) = "" Then GetDocketPrinter(posCompSetup0.docketName0)
            posCompSetup0.IDocketPort0 = "WD"
        Else
            posCompSetup0.IDocketPort0 = Trim(PComport.Text)
        End If


        posCompSetup0.IDocketBaud0 = Trim(PBaudRate.Text)

        If CuterCk.Checked = True Then posCompSetup0.IDCuter0 = "1" Else posCompSetup0.IDCuter0 = "0"
        If smallreceiptCk.Checked = True Then posCompSetup0.smallreceipt0 = "1" Else posCompSetup0.smallreceipt0 = "0"


        ' Precedence runs from bottom to top: allPrintopt ("0") overrides paidOnlyopt ("1"), which
        ' overrides ask2printopt ("2").
        If ask2printopt.Checked = True Then posCompSetup0.IusePrinterOpt0 = "2"

        If paidOnlyopt.Checked = True Then posCompSetup0.IusePrinterOpt0 = "1"


        If allPrintopt.Checked = True Then posCompSetup0.IusePrinterOpt0 = "0"


        posCompSetup0.DocketWD0 = Trim(chrBox.Text)
        ' The docket width is limited to 30 to 42 characters. "36" is kept, while "25", "50" or an
        ' empty box (Val gives 0) are all replaced by "40".
        If Val(posCompSetup0.DocketWD0) < 30 Or Val(posCompSetup0.DocketWD0) > 42 Then posCompSetup0.DocketWD0 = "40"

        ' Val followed by ToString normalises the text: "12abc" is stored as "12" and an empty box
        ' as "0".
        posCompSetup0.docLines0 = Val(linesBox.Text).ToString()

        posCompSetup0.IDPictSize0 = UCase(Trim(pictureBox.Text))

        If CashDrawCK.Checked = True Then posCompSetup0.IDrawPrint0 = "1" Else posCompSetup0.IDrawPrint0 = "0"
        ' "PRINTER SOCKET" becomes the code "PS". Unlike the docket port, any other drawer port
        ' name is stored in upper case.
        If UCase(Trim(DrawPort.Text)) = "PRINTER SOCKET" Then
            posCompSetup0.IDrawPort0 = "PS"
        Else
            posCompSetup0.IDrawPort0 = UCase(Trim(DrawPort.Text))
        End If
        posCompSetup0.IDrawBaud0 = Trim(DBaudRate.Text)
        If DrawStopCk.Checked = True Then posCompSetup0.StopDrawCards0 = "1" Else posCompSetup0.StopDrawCards0 = "0"

        If poleOnCk.Checked = True Then posCompSetup0.poleOn0 = "1" Else posCompSetup0.poleOn0 = "0"
        posCompSetup0.polePort0 = Trim(PolePortCombo.Text)
        posCompSetup0.poleBaud0 = Trim(PoleRateCombo.Text)
        If PoleItemCk.Checked = True Then posCompSetup0.itemsOnPole0 = "1" Else posCompSetup0.itemsOnPole0 = "0"
        posCompSetup0.poleMess0 = PoleMessBox.Text
        If poleCD5520Ck.Checked = True Then posCompSetup0.poleType0 = "1" Else posCompSetup0.poleType0 = "0"
        ' The logging mode is decided in steps. This line gives "1" or "0", logDayCk then forces
        ' "0", LogInvCK puts "1" back, and BothLogCk overrides both with "2". The result is that
        ' "both" beats per-invoice, and per-invoice beats end of day.
        If LogInvCK.Checked = True Then posCompSetup0.logByInv0 = "1" Else posCompSetup0.logByInv0 = "0"

        If logDayCk.Checked = True Then
            posCompSetup0.logByInv0 = "0"
        End If

        If LogInvCK.Checked = True Then
            posCompSetup0.logByInv0 = "1"
        End If

        If BothLogCk.Checked = True Then
            posCompSetup0.logByInv0 = "2"
        End If

        If DaysTakeCk.Checked = True Then posCompSetup0.KeepDaysTakings0 = "1" Else posCompSetup0.KeepDaysTakings0 = "0"

        ' Modes "0" and "2" both log at end of day and depend on the days takings report. Pressing
        ' OK switches it on; pressing Cancel leaves it off, and the record is saved anyway.
        If posCompSetup0.logByInv0 <> "1" And posCompSetup0.KeepDaysTakings0 = "0" Then
            If MsgBox("Loging At End of Day needs to have Days takings report turned on!" + Chr(13) + "Press Ok to turn on now", _
                      MsgBoxStyle.Exclamation + MsgBoxStyle.OkCancel, "Note:") = MsgBoxResult.Ok Then posCompSetup0.KeepDaysTakings0 = "1"
        End If

        If qcashCk.Checked = True Then posCompSetup0.QCashCk0 = "1" Else posCompSetup0.QCashCk0 = "0"
        If cashoutCk.Checked = True Then posCompSetup0.CashOutCk0 = "1" Else posCompSetup0.CashOutCk0 = "0"
        ' Hiding lay-by also changes utilform directly. Its exitPay button moves into the hidden
        ' lay-by button's place, and is returned to the fixed position 450,148 when lay-by is
        ' shown again.
        If laybyCk.Checked Then
            posCompSetup0.hidelayby0 = "1"
            utilform.layByBut.Visible = False
            utilform.exitPay.Location = utilform.layByBut.Location
        Else
            posCompSetup0.hidelayby0 = "0"
            utilform.layByBut.Visible = True
            utilform.exitPay.Top = 148
            utilform.exitPay.Left = 450
        End If


        ' The same record is written twice: to the per-computer file, whose name includes
        ' computer, and to the shared posSetup.fil. loadLastBut_Click later reads the shared file
        ' as the last saved setups.
        saveone("posSetup" & computer & ".fil", 0, 1, 17, posCompSetupln)
        saveone("posSetup.fil", 0, 1, 17, posCompSetupln)

        ' Val then ToString stores a clean number, so an empty or non-numeric box becomes "0".
        AllSetup0.PointsPerDoll0 = Val(PointsBox.Text).ToString()
        AllSetup0.taxdefault0 = Val(defaultTaxBox.Text).ToString()
        AllSetup0.custCardPre0 = UCase(Trim(custPreBox.Text))
        ' The flag is inverted: ticking GstCk stores "0" in TaxBeforMarkup0.
        If GstCk.Checked Then AllSetup0.TaxBeforMarkup0 = "0" Else AllSetup0.TaxBeforMarkup0 = "1"

        ' AllSetup0 goes to its own file, separate from the per-computer setup.
        saveone("AllSetup.fil", 0, 1, 6, 1024)
    End Sub
    ''' <summary>
    ''' The panel buttons share one pattern. The condition-note panel is closed first through its
    ''' exit handler. Then savesetups writes the current edits, and loadsetups refreshes the
    ''' controls from the stored values, so corrections such as the docket width reset to "40" show
    ''' up. Finally exactly one of the five panels is made visible.
    ''' </summary>
    Private Sub mainbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mainbut.Click
        If conNotepanel.Visible = True Then condexitBut_Click(sender, e)
        savesetups()
        loadsetups()
        mainpanel.Visible = True
        TotalPanel.Visible = False
        setupPanel.Visible = False
        invsetupPanel.Visible = False
        takSetPanel.Visible = False
    End Sub


    Private Sub totalsBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles totalBut.Click
        If conNotepanel.Visible = True Then condexitBut_Click(sender, e)
        savesetups()
        loadsetups()
        mainpanel.Visible = False
        TotalPanel.Visible = True
        setupPanel.Visible = False
        invsetupPanel.Visible = False
        takSetPanel.Visible = False
    End Sub

    Private Sub setupBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles setupBut.Click
        If conNotepanel.Visible = True Then condexitBut_Click(sender, e)
        savesetups()
        loadsetups()
        mainpanel.Visible = False
        TotalPanel.Visible = False
        setupPanel.Visible = True
        invsetupPanel.Visible = False
        takSetPanel.Visible = False
    End Sub

    Private Sub invSetupBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles invSetupBut.Click
        If conNotepanel.Visible = True Then condexitBut_Click(sender, e)

        savesetups()
        loadsetups()
        mainpanel.Visible = False
        TotalPanel.Visible = False
        setupPanel.Visible = False
        invsetupPanel.Visible = True
        takSetPanel.Visible = False


    End Sub

    Private Sub takSetBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles takSetBut.Click
        If conNotepanel.Visible = True Then condexitBut_Click(sender, e)

        savesetups()
        loadsetups()
        mainpanel.Visible = False
        TotalPanel.Visible = False
        setupPanel.Visible = False
        invsetupPanel.Visible = False
        takSetPanel.Visible = True


    End Sub

    ''' <summary>
    ''' This handler has no Handles clause and is reached through texitbut. Answering No hides the
    ''' form without calling savesetups.
    ''' </summary>
    Private Sub mainExitbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If MsgBox("Do you wish to save changes?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Exit Setup") = MsgBoxResult.Yes Then
            savesetups()

        End If

        Hide()

    End Sub

    Private Sub texitbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles texitbut.Click
        ' Passes 0 as sender, which mainExitbut_Click does not use.
        mainExitbut_Click(0, e)
    End Sub


    Private Sub Tminbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tminbut.Click
        WindowState = FormWindowState.Minimized
    End Sub

    Private Sub tmaxbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmaxbut.Click
        ' Sets a fixed size of 942 by 724 rather than using the Maximized window state.
        Height = 724
        Width = 942
    End Sub

    ''' <summary>
    ''' Unlike texitbut, these exit buttons save without asking first.
    ''' </summary>
    Private Sub ExittotBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExittotBut.Click, Button17.Click, Button7.Click
        savesetups()
        Hide()

    End Sub

    Private Sub helpBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles helpBut.Click
        loadhelp("possetup.htm")

    End Sub

    ''' <summary>
    ''' sender.tag is resolved late-bound, so any control listed here shows its own Tag text in
    ''' helpbox. The handlers below use the same line and differ only in the controls they are wired
    ''' to.
    ''' </summary>
    Private Sub addbut_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles helpBut.MouseEnter, mainbut.MouseEnter, mainbut.Enter, tmaxbut.MouseEnter, texitbut.MouseEnter, Tminbut.MouseEnter, _
        invSetupBut.MouseEnter, invSetupBut.Enter, setupBut.MouseEnter, setupBut.Enter, totalBut.MouseEnter, totalBut.Enter

        helpbox.Text = sender.tag

    End Sub
    Private Sub ExitAgeBut_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ExittotBut.Enter, ExittotBut.MouseEnter, Button8.MouseEnter, Button9.MouseEnter, Button10.MouseEnter

        helpbox.Text = sender.tag
    End Sub


    Private Sub TotInvBox_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles InvBookBox.Enter, InvBookBox.MouseEnter, AutoTaxRateCk.MouseEnter, FourDecCk.MouseEnter, FiveCentCk.MouseEnter, GstCk.MouseEnter, SoundCk.MouseEnter
        helpbox.Text = sender.tag
    End Sub


    Private Sub noteBox1_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles PointsBox.Enter, PointsBox.MouseEnter, noteBox1.MouseEnter, noteBox2.MouseEnter, notpaidBox.MouseEnter, PaidBox.MouseEnter, LaybuyBox.MouseEnter, Label48.MouseEnter
        helpbox.Text = sender.tag


    End Sub

    Private Sub okBut_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles mainpanel.MouseEnter, setupPanel.MouseEnter, TotalPanel.MouseEnter, invsetupPanel.MouseEnter, lettHeadBut.Enter, lettHeadBut.MouseEnter, okBut.Enter, okBut.MouseEnter, PrintSetBut.Enter, PrintSetBut.MouseEnter, helpbox.MouseEnter, loadLastBut.MouseEnter, loadLastBut.Enter

        helpbox.Text = sender.tag
    End Sub
    Private Sub okBut1_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles BackPrnBut.MouseEnter, BackPrnBut.Enter, okBut1.MouseEnter, okBut1.Enter, PrintSetBut1.Enter, PrintSetBut1.MouseEnter, CondishBut.MouseEnter, CondishBut.Enter, PictureBox5.MouseEnter, PictureBox4.MouseEnter, PictureBox3.MouseEnter, PictureBox2.MouseEnter, LheadBut.MouseEnter, LheadBut.Enter, loadLastBut1.Enter, loadLastBut1.MouseEnter

        helpbox.Text = sender.tag
    End Sub

    Private Sub alinetopbox_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles alineleftbox.MouseEnter, alineleftbox.Enter, alinetopbox.Enter, alinetopbox.MouseEnter, InvFormBox.MouseEnter, InvFormBox.Enter, I2xCk.MouseEnter

        helpbox.Text = sender.tag
    End Sub

    Private Sub LHeadChk_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles BlueChk.MouseEnter, boxsChk.MouseEnter, prnCondCk.MouseEnter, LHeadChk.MouseEnter, RetailCk.MouseEnter, IndentCk.MouseEnter, LineAmtCk.MouseEnter, NoPartCk.MouseEnter, ExtaxTotCk.MouseEnter, taxpriceCk.MouseEnter, InvStatementCk.MouseEnter, LayBy2xCk.MouseEnter, printInvCk.MouseEnter, UnitWithTaxCk.MouseEnter, buildAskCk.MouseEnter
        helpbox.Text = sender.tag
    End Sub

    Private Sub NoPartCk_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NoPartCk.CheckedChanged
        ' Checking NoPartCk unchecks and disables IndentCk. As a result, savesetups stores
        ' ColumnPart0 as "0" whenever printNoPart0 is "1". Unchecking NoPartCk only re-enables the
        ' box and leaves it unticked.
        If NoPartCk.Checked = True Then IndentCk.Checked = False : IndentCk.Enabled = False Else IndentCk.Enabled = True

    End Sub
    Private Sub okBut1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles okBut1.Click, okBut.Click
        savesetups()
        Hide()
    End Sub

    Private Sub PrintSetBut1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintSetBut1.Click, printset3but.Click, PrintSetBut.Click, Button9.Click, Button15.Click
        ' After the print dialog closes, BringToFront puts the setup form back on top.
        PrintDialog1.ShowDialog()
        BringToFront()
    End Sub

    Private Sub lettHeadBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LheadBut.Click, lhead3but.Click, lettHeadBut.Click, Button10.Click, Button16.Click

        ' Several buttons on different panels start the same external Designer.exe through
        ' loadprogram.
        loadprogram("Designer.exe")

    End Sub

    ''' <summary>
    ''' DefaultButton2 makes Cancel the default choice. On OK, the shared posSetup.fil is read,
    ''' copied over this computer's per-computer file, and loadsetups then refreshes the controls
    ''' from it.
    ''' </summary>
    Private Sub loadLastBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles loadLastBut.Click, loadLastBut1.Click, loadlast3but.Click, Button8.Click, Button14.Click
        If MsgBox("You are about to load the last saved setups ", MsgBoxStyle.OkCancel + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2) = MsgBoxResult.Cancel Then
            Exit Sub

        End If
        loadone("posSetup.fil", 0, 1, 17, compsetupln)

        saveone("posSetup" & computer & ".fil", 0, 1, 17, compsetupln)
        loadsetups()
    End Sub

    Private Sub BookUpbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BookUpbut.Click

        ' Steps the invoice book prefix backwards. Digits 1 to 9 go to the previous digit and "0"
        ' goes to "Z". Letters B to Z go to the previous letter and "A" goes to "Z". Any other
        ' character becomes "A". For example, "C" gives "B" and "A" gives "Z". Stepping back from
        ' letters never reaches the digits.
        If Asc(UCase(posCompSetup0.ivprefix0)) > 48 And Asc(UCase(posCompSetup0.ivprefix0)) < 58 Then
            posCompSetup0.ivprefix0 = Chr(Asc(UCase(posCompSetup0.ivprefix0)) - 1)
        ElseIf Asc(UCase(posCompSetup0.ivprefix0)) = 48 Then
            posCompSetup0.ivprefix0 = "Z"
        ElseIf Asc(UCase(posCompSetup0.ivprefix0)) > 65 And Asc(UCase(posCompSetup0.ivprefix0)) < 91 Then
            posCompSetup0.ivprefix0 = Chr(Asc(UCase(posCompSetup0.ivprefix0)) - 1)
        ElseIf Asc(UCase(posCompSetup0.ivprefix0)) = 65 Then
            posCompSetup0.ivprefix0 = "Z"
        Else
            posCompSetup0.ivprefix0 = "A"
        End If
        ' Pre is shared state that builds the book's file name; prefix "C" loads "Cinvtop.iv4"
        ' into the IvTopLn record. Only the per-computer setup file is saved here, and the shared
        ' posSetup.fil is not written.
        Pre = Trim(posCompSetup0.ivprefix0)

        loadone(Pre & "invtop.iv4", InvEndi, 1, 0, IvTopLn)
        InvBookBox.Text = Trim(posCompSetup0.ivprefix0)
        saveone("posSetup" & computer & ".fil", 0, 1, 17, posCompSetupln)
    End Sub

    Private Sub bookDnBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bookDnBut.Click


        ' Steps the prefix forwards, mirroring BookUpbut_Click. "0" to "8" go to the next digit
        ' and "9" goes to "A". "A" to "Y" go to the next letter and "Z" wraps to "A". Anything
        ' else becomes "A". For example, "9" gives "A" and "Z" gives "A". Once on letters, neither
        ' button leads back into the digits.
        If Asc(UCase(posCompSetup0.ivprefix0)) > 47 And Asc(UCase(posCompSetup0.ivprefix0)) < 57 Then
            posCompSetup0.ivprefix0 = Chr(Asc(UCase(posCompSetup0.ivprefix0)) + 1)
        ElseIf Asc(UCase(posCompSetup0.ivprefix0)) = 57 Then
            posCompSetup0.ivprefix0 = "A"
        ElseIf Asc(UCase(posCompSetup0.ivprefix0)) > 64 And Asc(UCase(posCompSetup0.ivprefix0)) < 90 Then
            posCompSetup0.ivprefix0 = Chr(Asc(UCase(posCompSetup0.ivprefix0)) + 1)
        ElseIf Asc(UCase(posCompSetup0.ivprefix0)) = 90 Then
            posCompSetup0.ivprefix0 = "A"
        Else
            posCompSetup0.ivprefix0 = "A"
        End If
        Pre = Trim(posCompSetup0.ivprefix0)
        loadone(Pre & "invtop.iv4", InvEndi, 1, 0, IvTopLn)
        InvBookBox.Text = Trim(posCompSetup0.ivprefix0)
        saveone("posSetup" & computer & ".fil", 0, 1, 17, posCompSetupln)

    End Sub


    ''' <summary>
    ''' Each note box passes itself to C1Spell1.CheckTyping when it gains focus. The four handlers
    ''' below repeat this for the other note boxes.
    ''' </summary>
    Private Sub noteBox1_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles noteBox1.Enter
        C1Spell1.CheckTyping(CType(noteBox1, Control))
    End Sub

    Private Sub noteBox2_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles noteBox2.Enter
        C1Spell1.CheckTyping(CType(noteBox2, Control))


    End Sub

    Private Sub notpaidBox_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles notpaidBox.Enter
        C1Spell1.CheckTyping(CType(notpaidBox, Control))

    End Sub

    Private Sub LaybuyBox_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LaybuyBox.Enter
        C1Spell1.CheckTyping(CType(LaybuyBox, Control))

    End Sub

    Private Sub PaidBox_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PaidBox.Enter
        C1Spell1.CheckTyping(CType(PaidBox, Control))

    End Sub

    Private Sub InvFormBox_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles InvFormBox.Leave
        ' Runs when focus leaves the layout box. Any value above 3 or below 0 is replaced with
        ' "0", so "7" and "-1" both become "0", while "2" is left as typed.
        If Val(sender.text) > 3 Or Val(sender.text) < 0 Then sender.text = "0"

    End Sub
End Class
