' Sets up the point-of-sale screen for one till and restores any sale left open on it. The Load
' handler maps the numbered controls into arrays and reads the utility and setup files, creating
' per-till copies when they are missing. It then loads or creates the current sale's line and
' header files and fills the screen from them. Till number, company path and sale records are
' shared module state, so the order of steps matters. The Shown handler loads customer and parts
' data once the form is visible, then starts either staff login or customer selection.
Imports System.IO

Partial Public Class pointForm
    Inherits System.Windows.Forms.Form

    Public Sub pointForm_Load(sender As Object, _
                       e As System.EventArgs) _
                       Handles MyBase.Load

        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

        ' Sale rows are addressed by number, so slots 1 to 7 of each array get one on-screen row;
        ' slot 0 is not set here.
        partbox(1) = partBox1
        desbox(1) = TextBox1
        taxbox(1) = TaxBox1
        sellbox(1) = priceBox1
        Qtybox(1) = QtyBox1

        partbox(2) = partBox2
        desbox(2) = TextBox2
        taxbox(2) = TaxBox2
        sellbox(2) = priceBox2
        Qtybox(2) = QtyBox2

        partbox(3) = partBox3
        desbox(3) = TextBox3
        taxbox(3) = TaxBox3
        sellbox(3) = priceBox3
        Qtybox(3) = QtyBox3

        partbox(4) = partBox4
        desbox(4) = TextBox4
        taxbox(4) = TaxBox4
        sellbox(4) = priceBox4
        Qtybox(4) = QtyBox4

        partbox(5) = partBox5
        desbox(5) = TextBox5
        taxbox(5) = TaxBox5
        sellbox(5) = priceBox5
        Qtybox(5) = QtyBox5

        partbox(6) = partBox6
        desbox(6) = TextBox6
        taxbox(6) = TaxBox6
        sellbox(6) = priceBox6
        Qtybox(6) = QtyBox6

        partbox(7) = partBox7
        desbox(7) = TextBox7
        taxbox(7) = TaxBox7
        sellbox(7) = priceBox7
        Qtybox(7) = QtyBox7

        ' Slots 1 to 40 hold the b buttons and 41 to 44 the m buttons; the caption loop further
        ' down fills slots 41 to 44.
        hotbut(1) = b1
        hotbut(2) = b2
        hotbut(3) = b3
        hotbut(4) = b4
        hotbut(5) = b5
        hotbut(6) = b6
        hotbut(7) = b7
        hotbut(8) = b8
        hotbut(9) = b9
        hotbut(10) = b10
        hotbut(11) = b11
        hotbut(12) = b12
        hotbut(13) = b13
        hotbut(14) = b14
        hotbut(15) = b15
        hotbut(16) = b16
        hotbut(17) = b17
        hotbut(18) = b18
        hotbut(19) = b19
        hotbut(20) = b20
        hotbut(21) = b21
        hotbut(22) = b22
        hotbut(23) = b23
        hotbut(24) = b24
        hotbut(25) = b25
        hotbut(26) = b26
        hotbut(27) = b27
        hotbut(28) = b28
        hotbut(29) = b29
        hotbut(30) = b30
        hotbut(31) = b31
        hotbut(32) = b32
        hotbut(33) = b33
        hotbut(34) = b34
        hotbut(35) = b35
        hotbut(36) = b36
        hotbut(37) = b37
        hotbut(38) = b38
        hotbut(39) = b39
        hotbut(40) = b40

        hotbut(41) = m1
        hotbut(42) = m2
        hotbut(43) = m3
        hotbut(44) = m4

        Me.BringToFront()

        Dim resolution As System.Drawing.Rectangle = System.Windows.Forms.Screen.PrimaryScreen.WorkingArea
        Dim screen As System.Drawing.Size = resolution.Size

        ' A small working area only brings up a warning; loading goes on and the form is still
        ' sized to 1024 by 730.
        If screen.Width < 1000 Then
            MsgBox("Screen Size is set too Small For Bizz Wizz!  Minimum size is 1024 x 768 Pixels", MsgBoxStyle.Information Or MsgBoxStyle.SystemModal)
        End If
        Me.Height = 730
        Me.Width = 1024

        ' These give 20 slots (0 to 19) and 60 slots (0 to 59).
        ReDim IvBot10.line0(19)
        ReDim IvBot20.line0(59)
        '==========================================================================
        rwmod.loadNoPath("Util.fil", 0, 1, 2, utln)

        ' The till number read from Util.fil goes into per-till file names. Blank, non-numeric or
        ' zero values (Val gives 0) become "1", so till 1 uses posSetup1.fil.
        computer = Trim(Utilfile0.ComputerNum0)

        If Val(computer) < 1 Then
            computer = "1"
        End If

        TillNumlabel.Text = "Till " & computer

        '=================================================================================================

        If tagCompany = 0 Then

            ' Company 0 is treated as company 1. A number above 5 matches no branch, leaving
            ' bizName and the path as they were. tagCompany stops this selection from running
            ' again on a later load.
            If Val(Utilfile0.CompanyNum0) = 0 Then
                Utilfile0.CompanyNum0 = "1"
            End If

            If Val(Utilfile0.CompanyNum0) = 1 Then
                rwmod.LoadNetPath(Trim(Utilfile0.Bpath10))
                bizName = Trim(Utilfile0.Bname10)
            End If
            If Val(Utilfile0.CompanyNum0) = 2 Then
                rwmod.LoadNetPath(Trim(Utilfile0.Bpath20))
                bizName = Trim(Utilfile0.Bname20)
            End If
            If Val(Utilfile0.CompanyNum0) = 3 Then
                rwmod.LoadNetPath(Trim(Utilfile0.Bpath30))
                bizName = Trim(Utilfile0.Bname30)
            End If
            If Val(Utilfile0.CompanyNum0) = 4 Then
                rwmod.LoadNetPath(Trim(Utilfile0.Bpath40))
                bizName = Trim(Utilfile0.Bname40)
            End If
            If Val(Utilfile0.CompanyNum0) = 5 Then
                rwmod.LoadNetPath(Trim(Utilfile0.Bpath50))
                bizName = Trim(Utilfile0.Bname50)
            End If
            tagCompany = 1
        End If
        Me.Text = CurDir() & "\ POS - " & bizName   'position in the name tab

        rwmod.loadone("AllSetup.fil", 0, 1, 6, 1024)
        ' A blank serial, or one that starts with a NUL character from an unwritten record, is
        ' replaced by "Trial" and saved, so the next load reads "Trial".
        If Trim(Utilfile0.serialNum0) = "" Or Mid(Utilfile0.serialNum0, 1, 1) = Chr(0) Then
            Utilfile0.serialNum0 = "Trial"
            rwmod.saveone("AllSetup.fil", 0, 1, 6, 1024)
        End If

        PUP(Mid(Utilfile0.serialNum0, 1, 3), D, 4)

        rwmod.loadone("pinSetup" & computer & ".fil", 0, 1, 26, pinsetupln)

        loaddate()

        Dim strFileName As String
        Dim fiFileInfo As FileInfo
        ' A till without its own POS settings gets a copy of the shared posSetup.fil. For example,
        ' till 2 gets posSetup2.fil. The invoicing settings below work the same way.
        strFileName = NetPath & "posSetup" & computer & ".fil"
        fiFileInfo = New FileInfo(strFileName)
        If fiFileInfo.Exists = False Then
            MsgBox("Starting new POS settings file Please check Setups", MsgBoxStyle.SystemModal)
            rwmod.loadone("posSetup.fil", 0, 1, 17, posCompSetupln)
            rwmod.saveone("posSetup" & computer & ".fil", 0, 1, 17, posCompSetupln)
            fiFileInfo = Nothing
        End If

        strFileName = NetPath & "invSetup" & computer & ".fil"
        fiFileInfo = New FileInfo(strFileName)
        If fiFileInfo.Exists = False Then
            MsgBox("Starting new INVOICING settings file Please check Setups", MsgBoxStyle.SystemModal)
            rwmod.loadone("invSetup.fil", 0, 1, 7, compsetupln)
            rwmod.saveone("invSetup" & computer & ".fil", 0, 1, 7, compsetupln)
            fiFileInfo = Nothing
        End If
        ' These steps run only after both per-till settings files are sure to exist.
        LOADHEAD()
        loadsetings()
        setupform.loadsetups()

        rwmod.LOADFile("catnames.fil", 150, 2, catln)
        rwmod.LOADFile("UserName.fil", 0, 4, Userln)

        salesCombo.Items.Clear()
        ' Item I-1 of the combo shows user I, so selecting user "03" sets index 2. The combo
        ' always gets 50 entries, even when some user records are empty.
        For I = 1 To 50
            salesCombo.Items.Add(User0(I).userNum0 & " - " & User0(I).username0)
        Next I

        If Val(pinSetup0.user0) < 1 Then pinSetup0.user0 = "01"

        custrecnum = 1  'this recnum found in ANamedata

        scanPanel.Left = 1 : scanPanel.Top = 50
        itemPanel.Left = 1 : itemPanel.Top = 50
        stockpanel.Left = 1 : stockpanel.Top = 50
        HotKeyPanel.Top = Me.Height - (HotKeyPanel.Height + botpanel.Height + 26)
        HotKeyPanel.Left = 0
        keyPanel.Top = Me.Height - (keyPanel.Height + botpanel.Height + 24)
        keyPanel.Left = 0

        staffPanel.Left = 1 : staffPanel.Top = 50

        ''=========================================================
        payEftBut.Visible = False
        PayCashBut.Visible = False

        payEftBut.Location = ArchiveBut.Location
        PayCashBut.Location = listInvBut.Location
        editokBut.Location = editBut.Location
        HoldLabel.Top = 23
        HoldLabel.Left = 169


        ' The sale holds 80 lines (0 to 79). Only the Curbot file is checked. If it is missing,
        ' blank line and header records are written for both files; if it exists, both files are
        ' loaded.
        ReDim posBot0.posItem0(79)
        newInv = 1
        Dim fi As FileInfo
        fi = New FileInfo(NetPath & "Curbot" & computer & ".pos")
        If fi.Exists = False Then   'set up new files
            For I = 0 To 79
                cleanposbot(posBot0.posItem0(I))
            Next I
            cleanpostop()
            rwmod.saveone("Curbot" & computer & ".pos", 1, 1, 27, posbotln)
            rwmod.saveone("Curtop" & computer & ".pos", 1, 1, 28, postopln)
        Else
            rwmod.loadone("Curbot" & computer & ".pos", 1, 1, 27, posbotln)
            rwmod.loadone("Curtop" & computer & ".pos", 1, 1, 28, postopln)
        End If


        ' A sale counts as new only when no line has a non-zero sell price. Any priced line means
        ' an invoice was already started.
        For I = 0 To 79
            If Val(posBot0.posItem0(I).Sell0) <> 0 Then newInv = 0
        Next I
        ' A new sale, or one with no staff number, takes the till's default user from pin setup.
        ' Otherwise the staff number saved with the sale is kept.
        If newInv = 1 Or Val(PosTop0.Staff0) = 0 Then
            salesCombo.SelectedIndex = Val(pinSetup0.user0) - 1
            PosTop0.Staff0 = pinSetup0.user0

        Else
            salesCombo.SelectedIndex = Val(PosTop0.Staff0) - 1

        End If
        ' Padding to 30 and taking characters 6 to 29 drops the number prefix. With a
        ' two-character user number, "03 - Counter" becomes "Counter".
        StaffLabel.Text = Trim(Mid(salesCombo.SelectedItem.PadRight(30), 6, 24))

        ' The sale header is always stamped with the date set by loaddate, even for a resumed
        ' sale.
        PosTop0.day0 = dateday0 : PosTop0.month0 = datemonth0 : PosTop0.year0 = dateyear0

        nameBox.Text = Trim(PosTop0.Name0)

        ' The label is built before the zero default is applied, so account 0 shows "Account No.0"
        ' while the record number becomes 1.
        customerLabel.Text = "Account No." & (Val(PosTop0.actnum0)).ToString & " Customer Details"
        If Val(PosTop0.actnum0) = 0 Then
            PosTop0.actnum0 = "    1"
        End If

        custrecnum = Val(PosTop0.actnum0) 'this recnum found in ANamedata

        ' The warning shows for any account other than record 1.
        If custrecnum > 1 Then
            custWarnLabel.Visible = True
        Else : custWarnLabel.Visible = False
        End If
        CustNameLabel.Text = nameBox.Text
        nameBotPan.Text = CustNameLabel.Text

        addBox.Text = Trim(PosTop0.add0) : CityBox.Text = Trim(PosTop0.city0)
        PostBox.Text = Trim(PosTop0.post0) : phBox.Text = Trim(PosTop0.ph0)
        If PosTop0.taxempt0 = "1" Then taxexempCk.Checked = True Else taxexempCk.Checked = False

        ' Only the box matching the rate letter is checked and highlighted. The others lose their
        ' highlight but are not unchecked here, and a letter other than R, W, B or T checks none.
        If PosTop0.rate0 = "R" Then   'type of customer
            RetailCk.Checked = True
            RetailCk.BackgroundImage = My.Resources.butinorg
        Else : RetailCk.BackgroundImage = Nothing
        End If
        If PosTop0.rate0 = "W" Then
            WholeCk.Checked = True
            WholeCk.BackgroundImage = My.Resources.butinorg
        Else : WholeCk.BackgroundImage = Nothing
        End If
        If PosTop0.rate0 = "B" Then
            bulkCk.Checked = True
            bulkCk.BackgroundImage = My.Resources.butinorg
        Else : bulkCk.BackgroundImage = Nothing
        End If
        If PosTop0.rate0 = "T" Then
            TradeCk.Checked = True
            TradeCk.BackgroundImage = My.Resources.butinorg
        Else : TradeCk.BackgroundImage = Nothing
        End If


        rowstart = 0   '=next record number to be saved to
        botrecnum = 0  '=currect record number (line)
        lastRec = 0
        lastposline0 = posBot0.posItem0(botrecnum)


        fillboxs()


        'STOCKLIST STUFF 
        FileListBox.Path = NetPath


        rwmod.Loadhotkeys("hotkeys.fil", 0, hotln)


        colorbut(0) = Color.DeepPink
        colorbut(1) = Color.DarkSeaGreen

        colorbut(2) = Color.Blue
        colorbut(3) = Color.LimeGreen
        colorbut(4) = Color.DeepSkyBlue
        colorbut(5) = Color.Goldenrod
        colorbut(6) = Color.Tomato
        colorbut(7) = Color.MediumOrchid
        colorbut(8) = Color.DarkOrange

        ' Hotkey records 161 to 164 give the captions for slots 41 to 44 (m1 to m4), since 161 -
        ' 120 = 41.
        For I = 161 To 164
            hotbut(I - 120).Text = Trim(hotkey0(I).caption0)
        Next I

        m1_Click(Nothing, Nothing)
        ' restart is set after the first load, so the found-invoice notice appears only once per
        ' run.
        If newInv = 0 And restart = 0 Then
            MsgBox("An already started invoice has been found", MsgBoxStyle.Information Or MsgBoxStyle.SystemModal, "Found Invoice")

        End If
        restart = 1

        Holdform.FileListBox1.Path = NetPath
        ' Held sales for this till match the till number as two digits; till 3 gives "*.h03". If
        ' any file matches, the on-hold button is highlighted.
        Holdform.FileListBox1.Pattern = "*.h" & Format(Val(computer), "00")
        Holdform.FileListBox1.Refresh()
        If Holdform.FileListBox1.Items.Count > 0 Then
            onholdbut.BackgroundImage = My.Resources.butinorg
        Else : onholdbut.BackgroundImage = Nothing
        End If

        If custrecnum < 1 Then custrecnum = 1  'if customer record number is too small

        ' The form is shown here, before the PIN prompt and before the Shown handler's data
        ' loading.
        Me.Show()


        scanBut_Click(Nothing, Nothing)  ' shows scan panel
        ' loadtest limits the PIN prompt to the first load. password is set to 9 before the dialog
        ' opens, and if the dialog leaves it at 0 the program ends with End.
        If loadtest = 0 Then
            loadtest = 1

            If Val(Trim(pinSetup0.pinPoint0)) <> 0 Then
                PasswordForm.Label2.Text = "Bizz Wizz P.O.S. Pin"
                password = 9
                PasswordForm.ShowDialog()
                If password = 0 Then
                    End
                End If
            End If
            Application.DoEvents()
            Me.Cursor = Cursors.Default
            Me.BringToFront()
        End If
        ' The cursor is reset here as well, because it is otherwise reset only on the first load.
        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Customer and parts data are loaded after the form is visible. When the staff option is both
    ''' checked and enabled, login starts first. Otherwise the customer prompt may run, and for a
    ''' new sale the customer list may follow. newInv is cleared first, so the list opens only once.
    ''' </summary>
    Private Sub pointForm_Shown(sender As Object, e As System.EventArgs) Handles Me.Shown

        Me.Cursor = Cursors.WaitCursor
        rwmod.Loadcust("ANamedata.bw1", custendi, custln)

        loadparts()
        resetStocklist()
        If staffCk.Checked = True And staffCk.Enabled = True Then   'start by logging in.  
            staffBut_Click(Nothing, Nothing)
        Else   'skip login
            If posCompSetup0.CustomerAsk0 = "1" Then   'ask for customer
                custBut_Click(Nothing, Nothing)
                If newInv = 1 And posCompSetup0.Customerlistshow0 = "1" Then
                    newInv = 0
                    CustListBut_Click(Nothing, Nothing)
                End If
            End If

        End If
        Me.Cursor = Cursors.Default
    End Sub
End Class
