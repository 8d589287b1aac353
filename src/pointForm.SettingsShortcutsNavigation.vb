' Loads the point-of-sale settings onto the form's check boxes and drives the main navigation,
' where five toolbar buttons and a keyboard handler switch which panel is visible. Each navigation
' handler first resets every toolbar button to the raised image with popupBut and marks its own
' button as pressed. It then settles the mode it is leaving through the shared posmode field
' before storing its own mode, for example by saving the Curbot file when leaving mode 4 or the
' customer name when leaving mode 5 or 7. pointForm_KeyDown maps function and editing keys onto
' those handlers, choosing by which panels are visible at the time.
Imports Microsoft
Imports System
Imports System.Drawing
Imports System.Windows.Forms
Imports System.IO

Partial Public Class pointForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' When zero, scanBut_Click shows the hot-key panel on entering scan mode; any other value
    ''' keeps it hidden there.
    ''' </summary>
    Dim hotkeyShowoff%
    ''' <summary>
    ''' Current screen mode, read and rewritten by each navigation handler here: 1 after
    ''' scanBut_Click, 5 after staffBut_Click, 7 after custBut_Click and 8 while the setup dialog is
    ''' open. Modes 3 and 4 are set elsewhere but are acted on here when they are left.
    ''' </summary>
    Public posmode%

    ''' <summary>
    ''' Reads the per-computer POS and inventory setup files and copies their flags onto the check
    ''' boxes. It then loads AllSetup.fil, forces its category and bank numbers into range and
    ''' writes the file straight back.
    ''' </summary>
    Private Sub loadsetings()
        Dim File$, ans%, fileread%
        File$ = "posSetup" + computer + ".fil"
        ans% = 0
        fileread% = 1
        ' The variable names are swapped between the two loadone calls, but with the values set
        ' just before each call, both calls pass 0 then 1 as the second and third arguments.
        loadone(File$, ans%, fileread%, 17, posCompSetupln)
        File$ = "invSetup" + computer + ".fil"
        fileread% = 0
        ans% = 1
        loadone(File$, fileread%, ans%, 7, compsetupln)
        filebox.Text = Trim(posCompSetup0.PartFileName0)


        ' A blank part file name shows as NONE, which stockfilebut_Click later looks for as
        ' NONE.Pbf in the file list.
        If Trim(filebox.Text) = "" Then filebox.Text = "NONE"

        'reset settings on check boxes
        If Val(posCompSetup0.StaffLocked0) > 0 Then
            LockStaffCk.Checked = True
        Else
            LockStaffCk.Checked = False
        End If

        ' Locking staff takes the ask-for-staff box out of the user's hands, but its checked state
        ' is still loaded below.
        If LockStaffCk.Checked = True Then staffCk.Enabled = False Else staffCk.Enabled = True

        If Val(posCompSetup0.StaffAsk0) > 0 Then
            staffCk.Checked = True
        Else
            staffCk.Checked = False
        End If

        ' Unlike the Val tests around them, this flag and the next two must equal the exact string
        ' 1. A stored 2 therefore leaves the box unchecked, whereas Val-tested fields treat any
        ' positive number, even with spaces around it, as on.
        If posCompSetup0.CustomerAsk0 = "1" Then
            AskcustCk.Checked = True
        Else
            AskcustCk.Checked = False
        End If

        If posCompSetup0.Customerlistshow0 = "1" Then
            ShowCustListCk.Checked = True
        Else
            ShowCustListCk.Checked = False
        End If

        If posCompSetup0.dontShowOutStanding0 = "1" Then
            odueCk.Checked = True
        Else
            odueCk.Checked = False
        End If

        If Val(posCompSetup0.IAskQut0) > 0 Then
            AskQutCk.Checked = True
        Else
            AskQutCk.Checked = False
        End If

        If Val(posCompSetup0.IAskPrice0) > 0 Then
            AskPriceCk.Checked = True
        Else
            AskPriceCk.Checked = False
        End If

        If Val(posCompSetup0.IAskDis0) > 0 Then
            AskDisCk.Checked = True
        Else
            AskDisCk.Checked = False
        End If

        If Val(posCompSetup0.DontCollate0) > 0 Then
            DCollateCk.Checked = True
        Else
            DCollateCk.Checked = False
        End If

        If Val(posCompSetup0.findreturn0) > 0 Then
            FindRetCk.Checked = True
        Else
            FindRetCk.Checked = False
        End If

        If Val(posCompSetup0.findpartnum0) > 0 Then
            partnumCk.Checked = True
        Else
            partnumCk.Checked = False
        End If

        If Val(posCompSetup0.findpartdes0) > 0 Then
            descripCk.Checked = True
        Else
            descripCk.Checked = False
        End If

        If Val(posCompSetup0.findpartcatalog0) > 0 Then
            catalogCk.Checked = True
        Else
            catalogCk.Checked = False
        End If

        If Val(posCompSetup0.findpartgroup0) > 0 Then
            groupCk.Checked = True
        Else
            groupCk.Checked = False
        End If

        If Val(posCompSetup0.findpartnote0) > 0 Then
            noteCk.Checked = True
        Else
            noteCk.Checked = False
        End If

        If Val(posCompSetup0.QCashCk0) > 0 Then
            setupform.qcashCk.Checked = True
        Else
            setupform.qcashCk.Checked = False
        End If

        If Val(posCompSetup0.CashOutCk0) > 0 Then
            setupform.cashoutCk.Checked = True
        Else
            setupform.cashoutCk.Checked = False
        End If

        ' Hiding the lay-by button moves the exit button into its place; showing it puts the exit
        ' button back at the fixed position 450, 148.
        If Val(posCompSetup0.hidelayby0) > 0 Then
            setupform.laybyCk.Checked = True
            utilform.layByBut.Visible = False
            utilform.exitPay.Location = utilform.layByBut.Location
        Else
            setupform.laybyCk.Checked = False
            utilform.layByBut.Visible = True
            utilform.exitPay.Top = 148
            utilform.exitPay.Left = 450
        End If

        ' A non-numeric stored date reads through Val as 0, and CInt rounds any fractional value.
        newdate = CInt(Val(posCompSetup0.datenew0))

        'setup files
        File$ = "AllSetup.fil"
        fileread% = 0
        ans% = 1
        loadone(File$, fileread%, ans%, 6, 1024)

        ' Each payment category must lie in 101 to 150, and anything else becomes 101. For
        ' example, 175 fails the upper test and is stored as 101, and text such as abc reads
        ' through Val as 0 and fails the lower test.
        If Val(AllSetup0.card1cat0) < 101 Or Val(AllSetup0.card1cat0) > 150 Then AllSetup0.card1cat0 = "101"
        If Val(AllSetup0.card2cat0) < 101 Or Val(AllSetup0.card2cat0) > 150 Then AllSetup0.card2cat0 = "101"
        If Val(AllSetup0.card3cat0) < 101 Or Val(AllSetup0.card3cat0) > 150 Then AllSetup0.card3cat0 = "101"
        If Val(AllSetup0.card4cat0) < 101 Or Val(AllSetup0.card4cat0) > 150 Then AllSetup0.card4cat0 = "101"
        If Val(AllSetup0.card5cat0) < 101 Or Val(AllSetup0.card5cat0) > 150 Then AllSetup0.card5cat0 = "101"
        If Val(AllSetup0.eftposcat0) < 101 Or Val(AllSetup0.eftposcat0) > 150 Then AllSetup0.eftposcat0 = "101"
        If Val(AllSetup0.chequecat0) < 101 Or Val(AllSetup0.chequecat0) > 150 Then AllSetup0.chequecat0 = "101"
        If Val(AllSetup0.cashcat0) < 101 Or Val(AllSetup0.cashcat0) > 150 Then AllSetup0.cashcat0 = "101"

        ' Bank numbers are kept to 1 to 20 in the same way and fall back to 1.
        If Val(AllSetup0.card1bank0) < 1 Or Val(AllSetup0.card1bank0) > 20 Then AllSetup0.card1bank0 = "1"
        If Val(AllSetup0.card2bank0) < 1 Or Val(AllSetup0.card2bank0) > 20 Then AllSetup0.card2bank0 = "1"
        If Val(AllSetup0.card3bank0) < 1 Or Val(AllSetup0.card3bank0) > 20 Then AllSetup0.card3bank0 = "1"
        If Val(AllSetup0.card4bank0) < 1 Or Val(AllSetup0.card4bank0) > 20 Then AllSetup0.card4bank0 = "1"
        If Val(AllSetup0.card5bank0) < 1 Or Val(AllSetup0.card5bank0) > 20 Then AllSetup0.card5bank0 = "1"
        If Val(AllSetup0.eftposbank0) < 1 Or Val(AllSetup0.eftposbank0) > 20 Then AllSetup0.eftposbank0 = "1"
        If Val(AllSetup0.chequebank0) < 1 Or Val(AllSetup0.chequebank0) > 20 Then AllSetup0.chequebank0 = "1"
        If Val(AllSetup0.cashbank0) < 1 Or Val(AllSetup0.cashbank0) > 20 Then AllSetup0.cashbank0 = "1"
        ' taxL becomes GST only when the flag reads as zero; any non-zero number selects Tax.
        If Val(AllSetup0.TaxBeforMarkup0) = 0 Then taxL = "GST" Else taxL = "Tax"

        ' Writing the file back makes the range corrections above permanent; without it the file
        ' would keep the out-of-range values and they would be corrected again on every load.
        File$ = "AllSetup.fil"
        fileread% = 0
        ans% = 1
        saveone(File$, fileread%, ans%, 6, 1024)
    End Sub

    ''' <summary>
    ''' The global keys F1, F2, F5, F6, F7, F8 and F9 are tested first and mostly fall through.
    ''' Later blocks can therefore see the same key after the called handler has changed which
    ''' panels are visible, and only the blocks ending in Exit Sub prevent that.
    ''' </summary>
    Private Sub pointForm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F1 Then
            e.SuppressKeyPress = True
            helpBut_Click(Nothing, Nothing)
        End If

        If e.KeyCode = Keys.F2 Then
            e.SuppressKeyPress = True
            setupform.draw()
        End If

        If e.KeyCode = Keys.F5 Then
            e.SuppressKeyPress = True
            staffBut_Click(Nothing, Nothing)
        End If

        If e.KeyCode = Keys.F6 Then
            e.SuppressKeyPress = True
            scanBut_Click(Nothing, Nothing)
        End If

        ' Opens the customer panel only when it is hidden. The Exit Sub stops the custPanel block
        ' below, which now matches, from also treating the same F7 as a request for the customer
        ' list.
        If e.KeyCode = Keys.F7 And Me.custPanel.Visible = False Then
            e.SuppressKeyPress = True
            custBut_Click(Nothing, Nothing)
            Exit Sub
        End If

        If e.KeyCode = Keys.F8 Then
            e.SuppressKeyPress = True
            setupBut_Click(Nothing, Nothing)
        End If

        If e.KeyCode = Keys.F9 Then
            e.SuppressKeyPress = True
            payBut_Click(Nothing, Nothing)
        End If

        If itemPanel.Visible = True And scanPanel.Visible = True Then
            If e.KeyCode = Keys.F4 Then
                e.SuppressKeyPress = True
                editBut_Click(Nothing, Nothing)
                Exit Sub
            End If

            ' Keypad plus or shifted Oemplus clears both search boxes and runs a refined find.
            ' This test must stay ahead of the plain Oemplus test because a shifted Oemplus also
            ' matches Keys.Oemplus, and the Exit Sub stops the key being handled twice.
            If e.KeyCode = Keys.Add Or (e.KeyCode = Keys.Oemplus And e.Shift = True) Then
                e.SuppressKeyPress = True
                scanBox.Text = ""
                findbox.Text = ""
                refineCK_Click(Nothing, Nothing)
                findBut_Click(Nothing, Nothing)
                Exit Sub
            End If

            ' Reached only for unshifted Oemplus or F3, which clear the boxes and run an ordinary
            ' find.
            If e.KeyCode = Keys.Oemplus Or e.KeyCode = Keys.F3 Then
                e.SuppressKeyPress = True
                scanBox.Text = ""
                findbox.Text = ""
                findCk_Click(Nothing, Nothing)
                findBut_Click(Nothing, Nothing)
            End If

            If e.KeyCode = Keys.F10 Then
                e.SuppressKeyPress = True
                ' F10, F11 and F12 flip their check box in code and then call its click handler
                ' with the box as sender, because setting Checked does not raise Click.
                If QtyNCk.Checked = True Then QtyNCk.Checked = False Else QtyNCk.Checked = True
                QtyNCk_Click(QtyNCk, Nothing)
            End If

            If e.KeyCode = Keys.F11 Then
                e.SuppressKeyPress = True
                If PriceNxCk.Checked = True Then PriceNxCk.Checked = False Else PriceNxCk.Checked = True
                PriceNxCk_Click(PriceNxCk, Nothing)
            End If

            If e.KeyCode = Keys.F12 Then
                e.SuppressKeyPress = True
                If DiscountNxCk.Checked = True Then DiscountNxCk.Checked = False Else DiscountNxCk.Checked = True
                DiscountNxCk_Click(DiscountNxCk, Nothing)
            End If
            ' Up and Down are consumed here and open editing through editBut_Click.
            If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Then
                e.SuppressKeyPress = True
                editBut_Click(Nothing, Nothing)

            End If
        End If

        If custPanel.Visible = True Then
            ' custBut_Click leaves the item panel shown with the scan panel hidden, so without
            ' this Exit Sub the same Escape could also reach the item-panel block below and call
            ' editBut_Click.
            If e.KeyCode = Keys.Escape Then
                e.SuppressKeyPress = True
                custdoneBut_Click(Nothing, Nothing)
                Exit Sub
            End If

            ' Tests KeyData rather than KeyCode, so F7 pressed with Shift, Ctrl or Alt does not
            ' open the list.
            If e.KeyData = Keys.F7 Then CustListBut_Click(Nothing, Nothing)
        End If

        If staffPanel.Visible = True Then
            If e.KeyCode = Keys.Escape Then
                e.SuppressKeyPress = True
                staffOKBut_Click(Nothing, Nothing)
                Exit Sub
            End If

        End If

        ' While the item panel is shown and scanning is hidden, both F4 and Escape go to
        ' editBut_Click.
        If itemPanel.Visible = True And scanPanel.Visible = False Then
            If e.KeyCode = Keys.F4 Then
                e.SuppressKeyPress = True
                editBut_Click(Nothing, Nothing)
            End If

            If e.KeyCode = Keys.Escape Then
                e.SuppressKeyPress = True
                editBut_Click(Nothing, Nothing)
            End If
        End If

        ' Uses the same key mapping as the scan block while the stock panel is shown, but does not
        ' clear the search boxes or start a find.
        If stockpanel.Visible = True Then
            If e.KeyCode = Keys.Add Or (e.KeyCode = Keys.Oemplus And e.Shift = True) Then
                e.SuppressKeyPress = True
                refineCK_Click(Nothing, Nothing)
                Exit Sub
            End If

            If e.KeyCode = Keys.Oemplus Then
                e.SuppressKeyPress = True
                findCk_Click(Nothing, Nothing)
            End If

            If e.KeyCode = Keys.F10 Then
                e.SuppressKeyPress = True
                If QtyNCk.Checked = True Then QtyNCk.Checked = False Else QtyNCk.Checked = True
                QtyNCk_Click(QtyNCk, Nothing)
            End If

            If e.KeyCode = Keys.F11 Then
                e.SuppressKeyPress = True
                If PriceNxCk.Checked = True Then PriceNxCk.Checked = False Else PriceNxCk.Checked = True
                PriceNxCk_Click(PriceNxCk, Nothing)
            End If

            If e.KeyCode = Keys.F12 Then
                e.SuppressKeyPress = True
                If DiscountNxCk.Checked = True Then DiscountNxCk.Checked = False Else DiscountNxCk.Checked = True
                DiscountNxCk_Click(DiscountNxCk, Nothing)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Resets all six toolbar buttons to the raised image, and each caller then sets its own button
    ''' to butbarIn, so at most one button looks pressed.
    ''' </summary>
    Private Sub popupBut()
        AbortBut.BackgroundImage = My.Resources.butbar1
        scanBut.BackgroundImage = My.Resources.butbar1
        staffBut.BackgroundImage = My.Resources.butbar1
        custBut.BackgroundImage = My.Resources.butbar1
        setupBut.BackgroundImage = My.Resources.butbar1
        stockfilebut.BackgroundImage = My.Resources.butbar1
    End Sub

    Private Sub scanBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles scanBut.Click
        Dim filename$
        popupBut()

        scanBut.BackgroundImage = My.Resources.butbarIn
        ' Each navigation handler passes an open file list to FileListBox_DoubleClick before
        ' switching panels.
        If FileListBox.Visible = True Then FileListBox_DoubleClick(sender, e)
        custPanel.Visible = False
        stockpanel.Visible = False
        staffPanel.Visible = False
        scanPanel.Visible = True

        toolsPanel.Visible = True
        itemPanel.Visible = True
        itemPanel.Enabled = True
        If hotkeyShowoff% = 0 Then Me.HotKeyPanel.Visible = True

        ' Leaving mode 3 reloads all parts. Leaving mode 4 refreshes the boxes, retotals, restores
        ' the edit button and saves this computer's Curbot file, a step repeated in each
        ' navigation handler.
        If posmode = 3 Then loadAllParts()

        If posmode = 4 Then
            fillboxs()
            editRetotal(1)
            editBut.Visible = True
            editokBut.Visible = False
            filename$ = "Curbot" + computer + ".pos"
            saveone(filename$, 1, 1, 27, posbotln)
        End If

        ' These tests read the previous mode, so they must run before posmode is overwritten on
        ' the next line.
        If posmode = 7 Or posmode = 5 Then savecustname()

        posmode = 1
        keyPanel.Visible = True
        hotkeyshow.Visible = True

        scanBox.Text = ""
        keysfind = ""
        scanBox.Select()

    End Sub

    ''' <summary>
    ''' Asks for the PIN only when staff selection is locked and a PIN is set. password is preset to
    ''' 12 before the dialog, and a 0 afterwards cancels the switch without changing any panel.
    ''' </summary>
    Private Sub staffBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles staffBut.Click
        Dim filename$
        If LockStaffCk.Checked = True Then
            If Val(pinSetup0.pinChange0) <> 0 Then
                PasswordForm.Label2.Text = "Bizz Wizz Change Pin"
                password = 12
                PasswordForm.ShowDialog()
                Me.BringToFront()
                If password = 0 Then Exit Sub
            End If
        End If

        If FileListBox.Visible = True Then FileListBox_DoubleClick(sender, e)


        popupBut()
        staffBut.BackgroundImage = My.Resources.butbarIn
        custPanel.Visible = False
        staffPanel.Visible = True
        stockpanel.Visible = False
        scanPanel.Visible = False
        toolsPanel.Visible = False
        itemPanel.Visible = False
        itemPanel.Enabled = True
        keyPanel.Visible = False
        HotKeyPanel.Visible = False

        If posmode = 4 Then
            fillboxs()
            editRetotal(1)
            editBut.Visible = True
            editokBut.Visible = False
            filename$ = "Curbot" + computer + ".pos"
            saveone(filename$, 1, 1, 27, posbotln)
        End If
        ' Only mode 7 saves the customer name here, since this handler is itself entering mode 5.
        If posmode = 7 Then savecustname()
        posmode = 5
        hotkeyshow.Visible = False
        salesCombo.Select()

    End Sub


    ''' <summary>
    ''' Also wired to the customer name label, so clicking the name opens the same panel.
    ''' </summary>
    Private Sub custBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles custBut.Click, CustNameLabel.Click
        Dim filename$
        If FileListBox.Visible = True Then FileListBox_DoubleClick(sender, e)
        popupBut()
        custBut.BackgroundImage = My.Resources.butbarIn
        custPanel.Left = 1
        custPanel.Top = 50

        scanPanel.Visible = False
        toolsPanel.Visible = False
        itemPanel.Visible = True
        ' The item panel stays visible but disabled, so the sale lines remain on screen but cannot
        ' be edited while the customer panel is open.
        itemPanel.Enabled = False
        stockpanel.Visible = False
        staffPanel.Visible = False
        custPanel.Visible = True
        HotKeyPanel.Visible = False

        If posmode = 4 Then
            fillboxs()
            editRetotal(1)
            editBut.Visible = True
            editokBut.Visible = False
            filename$ = "Curbot" + computer + ".pos"
            saveone(filename$, 1, 1, 27, posbotln)
        End If
        keyPanel.Visible = True
        hotkeyshow.Visible = False
        posmode = 7

        ' The outstanding list is shown only when the flag is exactly 0. Any other value,
        ' including the 1 that checks odueCk in loadsetings, blanks the box with a single space.
        If posCompSetup0.dontShowOutStanding0 = "0" Then
            bookBox.Text = Trim(ivCompSetup0.ivprelist0)
        Else
            bookBox.Text = " "
        End If

        ' With a PIN set and price locking on, the four price-level boxes are disabled, and
        ' nothing in this file enables them again.
        If Val(Trim(pinSetup0.pinChange0)) <> 0 And posCompSetup0.pricePinLock0 = "1" Then
            WholeCk.Enabled = False
            bulkCk.Enabled = False
            RetailCk.Enabled = False
            TradeCk.Enabled = False
        End If

        nameBox.Select()

    End Sub
    ''' <summary>
    ''' Unlike staffBut_Click, this asks for the PIN whenever one is set, regardless of LockStaffCk.
    ''' A cancelled prompt calls popupBut again, so no toolbar button stays pressed.
    ''' </summary>
    Private Sub setupBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles setupBut.Click
        Dim filename$
        popupBut()
        setupBut.BackgroundImage = My.Resources.butbarIn
        If Val(Trim(pinSetup0.pinChange0)) <> 0 Then
            PasswordForm.Label2.Text = "Bizz Wizz Change Pin"
            password = 12
            PasswordForm.ShowDialog()
            If password = 0 Then
                popupBut()
                Exit Sub
            End If
        End If
        staffPanel.Visible = False
        If FileListBox.Visible = True Then FileListBox_DoubleClick(sender, e)
        If posmode = 4 Then
            fillboxs()
            editRetotal(1)
            editBut.Visible = True
            editokBut.Visible = False
            filename$ = "Curbot" + computer + ".pos"
            saveone(filename$, 1, 1, 27, posbotln)
        End If
        If posmode = 7 Or posmode = 5 Then savecustname()
        ' Mode 8 lasts only while the modal setup form is open, because scanBut_Click afterwards
        ' sets the mode to 1 and rebuilds the scan screen.
        posmode = 8



        setupform.ShowDialog()
        scanBut_Click(sender, e)
        ' Reactivates the form after the dialog so that scanBox is selected on the active window.
        Activate()
        BringToFront()

        scanBox.Select()

    End Sub

    ''' <summary>
    ''' Toggles the file list. If the list is already visible, it is handed to
    ''' FileListBox_DoubleClick and the toolbar look is restored; otherwise the list is placed at
    ''' the right of the form and the current part file is selected.
    ''' </summary>
    Private Sub stockfilebut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles stockfilebut.Click
        Dim filename$
        If FileListBox.Visible = True Then
            FileListBox_DoubleClick(sender, e)
            stockfilebut.BackgroundImage = My.Resources.butbar1
            If scanPanel.Visible = True Then scanBut.BackgroundImage = My.Resources.butbarIn
            ' The key panel comes back only for modes 7, 3 and 1.
            If posmode = 7 Or posmode = 3 Or posmode = 1 Then keyPanel.Visible = True
        Else
            popupBut()
            stockfilebut.BackgroundImage = My.Resources.butbarIn
            If posmode = 4 Then
                fillboxs()
                editRetotal(1)
                filename$ = "Curbot" + computer + ".pos"
                saveone(filename$, 1, 1, 27, posbotln)
            End If
            If posmode = 7 Or posmode = 5 Then savecustname()
            itemPanel.Enabled = True
            keyPanel.Visible = False
            staffPanel.Visible = False
            custPanel.Visible = False
            FileListBox.Left = 577
            FileListBox.Top = 50
            FileListBox.BringToFront()
            FileListBox.Visible = True
            FileListBox.Refresh()
            ' Selects each item in turn and compares its text, ignoring case, with the part file
            ' name plus .Pbf; GoTo 10 leaves at the first match. For example, a filebox of Stock
            ' matches an item named stock.pbf. With no match the loop runs to the end, and with an
            ' empty list it does not run at all, but either way focus moves to the list.
            For I = 0 To FileListBox.Items.Count - 1
                FileListBox.SetSelected(I, True)
                If UCase(Trim(FileListBox.Text)) = UCase(Trim(filebox.Text) & ".Pbf") Then

                    GoTo 10
                End If
            Next I
10:         FileListBox.Focus()
        End If


    End Sub

End Class
