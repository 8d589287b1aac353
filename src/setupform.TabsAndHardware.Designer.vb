Partial Class setupform
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(setupform))
        Me.TabbutPanel = New System.Windows.Forms.Panel
        Me.takSetBut = New System.Windows.Forms.Button
        Me.invSetupBut = New System.Windows.Forms.Button
        Me.mainbut = New System.Windows.Forms.Button
        Me.setupBut = New System.Windows.Forms.Button
        Me.totalBut = New System.Windows.Forms.Button
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog
        Me.conNotepanel = New System.Windows.Forms.Panel
        Me.Label56 = New System.Windows.Forms.Label
        Me.Label53 = New System.Windows.Forms.Label
        Me.condBox = New System.Windows.Forms.TextBox
        Me.spellnoteBut = New System.Windows.Forms.Button
        Me.conditNoteBox = New System.Windows.Forms.TextBox
        Me.condexitBut = New System.Windows.Forms.Button
        Me.Label147 = New System.Windows.Forms.Label
        Me.Label146 = New System.Windows.Forms.Label
        Me.Label145 = New System.Windows.Forms.Label
        Me.Label144 = New System.Windows.Forms.Label
        Me.Label142 = New System.Windows.Forms.Label
        Me.SerialPort1 = New System.IO.Ports.SerialPort(Me.components)
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument
        Me.C1Spell1 = New C1.Win.C1Spell.C1Spell
        Me.TotalPanel = New System.Windows.Forms.Panel
        Me.smallreceiptCk = New System.Windows.Forms.CheckBox
        Me.Button8 = New System.Windows.Forms.Button
        Me.Button9 = New System.Windows.Forms.Button
        Me.Button10 = New System.Windows.Forms.Button
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.poleCD5520Ck = New System.Windows.Forms.RadioButton
        Me.poleEpsonCk = New System.Windows.Forms.RadioButton
        Me.PoleItemCk = New System.Windows.Forms.CheckBox
        Me.PoleTestBut = New System.Windows.Forms.Button
        Me.PrintCk = New System.Windows.Forms.CheckBox
        Me.PoleMessBox = New System.Windows.Forms.TextBox
        Me.Label45 = New System.Windows.Forms.Label
        Me.poleOnCk = New System.Windows.Forms.CheckBox
        Me.PolePortCombo = New System.Windows.Forms.ComboBox
        Me.PoleRateCombo = New System.Windows.Forms.ComboBox
        Me.Label43 = New System.Windows.Forms.Label
        Me.Label44 = New System.Windows.Forms.Label
        Me.DrawStopCk = New System.Windows.Forms.CheckBox
        Me.chrBox = New System.Windows.Forms.TextBox
        Me.pictureBox = New System.Windows.Forms.ComboBox
        Me.Label31 = New System.Windows.Forms.Label
        Me.linesBox = New System.Windows.Forms.TextBox
        Me.TestDrawBut = New System.Windows.Forms.Button
        Me.testdocbut = New System.Windows.Forms.Button
        Me.Label32 = New System.Windows.Forms.Label
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.paidOnlyopt = New System.Windows.Forms.RadioButton
        Me.ask2printopt = New System.Windows.Forms.RadioButton
        Me.allPrintopt = New System.Windows.Forms.RadioButton
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.StarCk = New System.Windows.Forms.RadioButton
        Me.CitizenCk = New System.Windows.Forms.RadioButton
        Me.epsonCk = New System.Windows.Forms.RadioButton
        Me.CuterCk = New System.Windows.Forms.CheckBox
        Me.Label33 = New System.Windows.Forms.Label
        Me.CashDrawCK = New System.Windows.Forms.CheckBox
        Me.DrawPort = New System.Windows.Forms.ComboBox
        Me.DBaudRate = New System.Windows.Forms.ComboBox
        Me.Label36 = New System.Windows.Forms.Label
        Me.cdBaudRLabel = New System.Windows.Forms.Label
        Me.DocketPrnCk = New System.Windows.Forms.CheckBox
        Me.PComport = New System.Windows.Forms.ComboBox
        Me.PBaudRate = New System.Windows.Forms.ComboBox
        Me.Label39 = New System.Windows.Forms.Label
        Me.pbaudrLabel = New System.Windows.Forms.Label
        Me.Label42 = New System.Windows.Forms.Label
        Me.ExittotBut = New System.Windows.Forms.Button
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.Button1 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.Label46 = New System.Windows.Forms.Label
        Me.Button3 = New System.Windows.Forms.Button
        Me.setupPanel = New System.Windows.Forms.Panel
        Me.LineDiscShowCk = New System.Windows.Forms.CheckBox
        Me.hotlockCk = New System.Windows.Forms.CheckBox
        Me.TotLockCk = New System.Windows.Forms.CheckBox
        Me.EditLockCk = New System.Windows.Forms.CheckBox
        Me.DisLockCk = New System.Windows.Forms.CheckBox
        Me.priceLockCk = New System.Windows.Forms.CheckBox
        Me.AddAndPhCk = New System.Windows.Forms.CheckBox
        Me.custPreBox = New System.Windows.Forms.TextBox
        Me.Label40 = New System.Windows.Forms.Label
        Me.OrderOnlyUnpaidCk = New System.Windows.Forms.CheckBox
        Me.ArchLockCk = New System.Windows.Forms.CheckBox
        Me.showCostCk = New System.Windows.Forms.CheckBox
        Me.term7daysCk = New System.Windows.Forms.CheckBox
        Me.LastInvNoBox = New System.Windows.Forms.TextBox
        Me.lastInvNoBut = New System.Windows.Forms.Button
        Me.askChequeCk = New System.Windows.Forms.CheckBox
        Me.OrderCk = New System.Windows.Forms.CheckBox
        Me.bookDnBut = New System.Windows.Forms.Button
        Me.BookUpbut = New System.Windows.Forms.Button
        Me.Label59 = New System.Windows.Forms.Label
        Me.ArchivesCK = New System.Windows.Forms.CheckBox
        Me.Button11 = New System.Windows.Forms.Button
        Me.PointsBox = New System.Windows.Forms.TextBox
        Me.defaultTaxBox = New System.Windows.Forms.TextBox
        Me.SoundCk = New System.Windows.Forms.CheckBox
        Me.loadLastBut = New System.Windows.Forms.Button
        Me.PrintSetBut = New System.Windows.Forms.Button
        Me.okBut = New System.Windows.Forms.Button
        Me.lettHeadBut = New System.Windows.Forms.Button
        Me.AutoTaxRateCk = New System.Windows.Forms.CheckBox
        Me.InvBookBox = New System.Windows.Forms.TextBox
        Me.FourDecCk = New System.Windows.Forms.CheckBox
        Me.FiveCentCk = New System.Windows.Forms.CheckBox
        Me.GstCk = New System.Windows.Forms.CheckBox
        Me.LaybuyBox = New System.Windows.Forms.TextBox
        Me.Label41 = New System.Windows.Forms.Label
        Me.Label38 = New System.Windows.Forms.Label
        Me.PaidBox = New System.Windows.Forms.TextBox
        Me.notpaidBox = New System.Windows.Forms.TextBox
        Me.Label34 = New System.Windows.Forms.Label
        Me.Label35 = New System.Windows.Forms.Label
        Me.noteBox2 = New System.Windows.Forms.TextBox
        Me.noteBox1 = New System.Windows.Forms.TextBox
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label48 = New System.Windows.Forms.Label
        Me.invsetupPanel = New System.Windows.Forms.Panel
        Me.UnitWithTaxCk = New System.Windows.Forms.CheckBox
        Me.printInvCk = New System.Windows.Forms.CheckBox
        Me.LayBy2xCk = New System.Windows.Forms.CheckBox
        Me.taxpriceCk = New System.Windows.Forms.CheckBox
        Me.Label57 = New System.Windows.Forms.Label
        Me.prnCondCk = New System.Windows.Forms.CheckBox
        Me.BackPrnBut = New System.Windows.Forms.Button
        Me.CondishBut = New System.Windows.Forms.Button
        Me.loadLastBut1 = New System.Windows.Forms.Button
        Me.PrintSetBut1 = New System.Windows.Forms.Button
        Me.okBut1 = New System.Windows.Forms.Button
        Me.InvStatementCk = New System.Windows.Forms.CheckBox
        Me.IndentCk = New System.Windows.Forms.CheckBox
        Me.LineAmtCk = New System.Windows.Forms.CheckBox
        Me.NoPartCk = New System.Windows.Forms.CheckBox
        Me.ExtaxTotCk = New System.Windows.Forms.CheckBox
        Me.I2xCk = New System.Windows.Forms.CheckBox
        Me.RetailCk = New System.Windows.Forms.CheckBox
        Me.InvFormBox = New System.Windows.Forms.TextBox
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.alineleftbox = New System.Windows.Forms.TextBox
        Me.alinetopbox = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.LheadBut = New System.Windows.Forms.Button
        Me.BlueChk = New System.Windows.Forms.CheckBox
        Me.boxsChk = New System.Windows.Forms.CheckBox
        Me.LHeadChk = New System.Windows.Forms.CheckBox
        Me.PictureBox5 = New System.Windows.Forms.PictureBox
        Me.PictureBox4 = New System.Windows.Forms.PictureBox
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label85 = New System.Windows.Forms.Label
        Me.Label86 = New System.Windows.Forms.Label
        Me.mainpanel = New System.Windows.Forms.Panel
        Me.Label89 = New System.Windows.Forms.Label
        Me.NotesLabel = New System.Windows.Forms.Label
        Me.printcalcBut = New System.Windows.Forms.Button
        Me.Label84 = New System.Windows.Forms.Label
        Me.doCalcBut = New System.Windows.Forms.Button
        Me.resetzeroBut = New System.Windows.Forms.Button
        Me.lastlogBut = New System.Windows.Forms.Button
        Me.CalcDayBut = New System.Windows.Forms.Button
        Me.TextBox16 = New System.Windows.Forms.TextBox
        Me.Label78 = New System.Windows.Forms.Label
        Me.TextBox15 = New System.Windows.Forms.TextBox
        Me.Label77 = New System.Windows.Forms.Label
        Me.TextBox14 = New System.Windows.Forms.TextBox
        Me.Label75 = New System.Windows.Forms.Label
        Me.TextBox13 = New System.Windows.Forms.TextBox
        Me.Label76 = New System.Windows.Forms.Label
        Me.totLabel11 = New System.Windows.Forms.Label
        Me.totLabel10 = New System.Windows.Forms.Label
        Me.totLabel9 = New System.Windows.Forms.Label
        Me.totLabel8 = New System.Windows.Forms.Label
        Me.totLabel7 = New System.Windows.Forms.Label
        Me.totLabel6 = New System.Windows.Forms.Label
        Me.totLabel5 = New System.Windows.Forms.Label
        Me.totLabel4 = New System.Windows.Forms.Label
        Me.totLabel3 = New System.Windows.Forms.Label
        Me.totLabel2 = New System.Windows.Forms.Label
        Me.totLabel1 = New System.Windows.Forms.Label
        Me.TextBox12 = New System.Windows.Forms.TextBox
        Me.TextBox11 = New System.Windows.Forms.TextBox
        Me.TextBox10 = New System.Windows.Forms.TextBox
        Me.TextBox9 = New System.Windows.Forms.TextBox
        Me.TextBox8 = New System.Windows.Forms.TextBox
        Me.TextBox7 = New System.Windows.Forms.TextBox
        Me.TextBox6 = New System.Windows.Forms.TextBox
        Me.TextBox5 = New System.Windows.Forms.TextBox
        Me.TextBox4 = New System.Windows.Forms.TextBox
        Me.TextBox3 = New System.Windows.Forms.TextBox
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.Label74 = New System.Windows.Forms.Label
        Me.Label73 = New System.Windows.Forms.Label
        Me.Label72 = New System.Windows.Forms.Label
        Me.Label71 = New System.Windows.Forms.Label
        Me.Label70 = New System.Windows.Forms.Label
        Me.Label65 = New System.Windows.Forms.Label
        Me.Label64 = New System.Windows.Forms.Label
        Me.Label63 = New System.Windows.Forms.Label
        Me.Label62 = New System.Windows.Forms.Label
        Me.Label61 = New System.Windows.Forms.Label
        Me.Label60 = New System.Windows.Forms.Label
        Me.Label52 = New System.Windows.Forms.Label
        Me.viewdaytakeBut = New System.Windows.Forms.Button
        Me.LogDaybut = New System.Windows.Forms.Button
        Me.loadlast3but = New System.Windows.Forms.Button
        Me.printset3but = New System.Windows.Forms.Button
        Me.lhead3but = New System.Windows.Forms.Button
        Me.Button7 = New System.Windows.Forms.Button
        Me.Label58 = New System.Windows.Forms.Label
        Me.DaysTakeCk = New System.Windows.Forms.CheckBox
        Me.Button6 = New System.Windows.Forms.Button
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label80 = New System.Windows.Forms.Label
        Me.Label79 = New System.Windows.Forms.Label
        Me.Label81 = New System.Windows.Forms.Label
        Me.Label82 = New System.Windows.Forms.Label
        Me.Label83 = New System.Windows.Forms.Label
        Me.Label87 = New System.Windows.Forms.Label
        Me.coinLabel = New System.Windows.Forms.Label
        Me.laybyCk = New System.Windows.Forms.CheckBox
        Me.qcashCk = New System.Windows.Forms.CheckBox
        Me.cashoutCk = New System.Windows.Forms.CheckBox
        Me.BothLogCk = New System.Windows.Forms.RadioButton
        Me.AllToInvCk = New System.Windows.Forms.CheckBox
        Me.Label55 = New System.Windows.Forms.Label
        Me.logDayCk = New System.Windows.Forms.RadioButton
        Me.LogInvCK = New System.Windows.Forms.RadioButton
        Me.Label54 = New System.Windows.Forms.Label
        Me.Label51 = New System.Windows.Forms.Label
        Me.bankCombo = New System.Windows.Forms.ComboBox
        Me.catCombo = New System.Windows.Forms.ComboBox
        Me.ButtNameBox = New System.Windows.Forms.TextBox
        Me.Label50 = New System.Windows.Forms.Label
        Me.Label49 = New System.Windows.Forms.Label
        Me.card2Ck = New System.Windows.Forms.CheckBox
        Me.Card3Ck = New System.Windows.Forms.CheckBox
        Me.card4Ck = New System.Windows.Forms.CheckBox
        Me.Card5Ck = New System.Windows.Forms.CheckBox
        Me.cashCk = New System.Windows.Forms.CheckBox
        Me.EftposCk = New System.Windows.Forms.CheckBox
        Me.ChequeCk = New System.Windows.Forms.CheckBox
        Me.card1ck = New System.Windows.Forms.CheckBox
        Me.Button4 = New System.Windows.Forms.Button
        Me.Button5 = New System.Windows.Forms.Button
        Me.topbarPanel = New System.Windows.Forms.Panel
        Me.topbutpanel = New System.Windows.Forms.Panel
        Me.helpBut = New System.Windows.Forms.Button
        Me.tmaxbut = New System.Windows.Forms.Button
        Me.texitbut = New System.Windows.Forms.Button
        Me.Tminbut = New System.Windows.Forms.Button
        Me.biznamelabel = New System.Windows.Forms.Label
        Me.botpanel = New System.Windows.Forms.Panel
        Me.Label47 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.helpbox = New System.Windows.Forms.Label
        Me.takSetPanel = New System.Windows.Forms.Panel
        Me.Button14 = New System.Windows.Forms.Button
        Me.Button15 = New System.Windows.Forms.Button
        Me.Button16 = New System.Windows.Forms.Button
        Me.Button17 = New System.Windows.Forms.Button
        Me.Label66 = New System.Windows.Forms.Label
        Me.Label67 = New System.Windows.Forms.Label
        Me.Label68 = New System.Windows.Forms.Label
        Me.Label69 = New System.Windows.Forms.Label
        Me.buildAskCk = New System.Windows.Forms.CheckBox
        Me.TabbutPanel.SuspendLayout()
        Me.conNotepanel.SuspendLayout()
        Me.TotalPanel.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.setupPanel.SuspendLayout()
        Me.invsetupPanel.SuspendLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.mainpanel.SuspendLayout()
        Me.topbarPanel.SuspendLayout()
        Me.topbutpanel.SuspendLayout()
        Me.botpanel.SuspendLayout()
        Me.takSetPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabbutPanel
        '
        Me.TabbutPanel.BackColor = System.Drawing.Color.Gray
        Me.TabbutPanel.Controls.Add(Me.takSetBut)
        Me.TabbutPanel.Controls.Add(Me.invSetupBut)
        Me.TabbutPanel.Controls.Add(Me.mainbut)
        Me.TabbutPanel.Controls.Add(Me.setupBut)
        Me.TabbutPanel.Controls.Add(Me.totalBut)
        Me.TabbutPanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.TabbutPanel.Location = New System.Drawing.Point(0, 48)
        Me.TabbutPanel.Name = "TabbutPanel"
        Me.TabbutPanel.Size = New System.Drawing.Size(926, 45)
        Me.TabbutPanel.TabIndex = 58
        '
        'takSetBut
        '
        Me.takSetBut.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.takSetBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.takSetBut.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.takSetBut.FlatAppearance.BorderSize = 2
        Me.takSetBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.PaleGoldenrod
        Me.takSetBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.PaleGoldenrod
        Me.takSetBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.takSetBut.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.takSetBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.takSetBut.Location = New System.Drawing.Point(741, 3)
        Me.takSetBut.Name = "takSetBut"
        Me.takSetBut.Size = New System.Drawing.Size(183, 45)
        Me.takSetBut.TabIndex = 4
        Me.takSetBut.Tag = "End of Day and Takings Setup."
        Me.takSetBut.Text = "&Takings Setup"
        Me.takSetBut.UseVisualStyleBackColor = False
        '
        'invSetupBut
        '
        Me.invSetupBut.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.invSetupBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.invSetupBut.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.invSetupBut.FlatAppearance.BorderSize = 2
        Me.invSetupBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.invSetupBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.invSetupBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.invSetupBut.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.invSetupBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.invSetupBut.Location = New System.Drawing.Point(556, 3)
        Me.invSetupBut.Name = "invSetupBut"
        Me.invSetupBut.Size = New System.Drawing.Size(183, 45)
        Me.invSetupBut.TabIndex = 3
        Me.invSetupBut.Tag = "Setup Print Layouts and setings for full size A4 and some docket printer settings."
        Me.invSetupBut.Text = "&A4 Print Layouts"
        Me.invSetupBut.UseVisualStyleBackColor = False
        '
        'mainbut
        '
        Me.mainbut.BackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(158, Byte), Integer))
        Me.mainbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.mainbut.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.mainbut.FlatAppearance.BorderSize = 2
        Me.mainbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(158, Byte), Integer))
        Me.mainbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(158, Byte), Integer))
        Me.mainbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.mainbut.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mainbut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.mainbut.Location = New System.Drawing.Point(0, 3)
        Me.mainbut.Name = "mainbut"
        Me.mainbut.Size = New System.Drawing.Size(183, 45)
        Me.mainbut.TabIndex = 0
        Me.mainbut.Tag = "End of Day and Takings Setup."
        Me.mainbut.Text = "&Days Takings"
        Me.mainbut.UseVisualStyleBackColor = False
        '
        'setupBut
        '
        Me.setupBut.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(193, Byte), Integer))
        Me.setupBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.setupBut.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.setupBut.FlatAppearance.BorderSize = 2
        Me.setupBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(193, Byte), Integer))
        Me.setupBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(193, Byte), Integer))
        Me.setupBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.setupBut.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.setupBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.setupBut.Location = New System.Drawing.Point(371, 3)
        Me.setupBut.Name = "setupBut"
        Me.setupBut.Size = New System.Drawing.Size(183, 45)
        Me.setupBut.TabIndex = 2
        Me.setupBut.Tag = "Click to set up general settings and messages."
        Me.setupBut.Text = "&General Setups"
        Me.setupBut.UseVisualStyleBackColor = False
        '
        'totalBut
        '
        Me.totalBut.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(187, Byte), Integer))
        Me.totalBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.totalBut.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.totalBut.FlatAppearance.BorderSize = 2
        Me.totalBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(187, Byte), Integer))
        Me.totalBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(187, Byte), Integer))
        Me.totalBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.totalBut.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.totalBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.totalBut.Location = New System.Drawing.Point(186, 3)
        Me.totalBut.Name = "totalBut"
        Me.totalBut.Size = New System.Drawing.Size(183, 45)
        Me.totalBut.TabIndex = 1
        Me.totalBut.Tag = "Click to set up the docket printer , cash drawer and display pole."
        Me.totalBut.Text = "Pos &Hardware"
        Me.totalBut.UseVisualStyleBackColor = False
        '
        'PrintDialog1
        '
        Me.PrintDialog1.AllowPrintToFile = False
        Me.PrintDialog1.UseEXDialog = True
        '
        'conNotepanel
        '
        Me.conNotepanel.BackColor = System.Drawing.Color.LightGray
        Me.conNotepanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.conNotepanel.Controls.Add(Me.Label56)
        Me.conNotepanel.Controls.Add(Me.Label53)
        Me.conNotepanel.Controls.Add(Me.condBox)
        Me.conNotepanel.Controls.Add(Me.spellnoteBut)
        Me.conNotepanel.Controls.Add(Me.conditNoteBox)
        Me.conNotepanel.Controls.Add(Me.condexitBut)
        Me.conNotepanel.Controls.Add(Me.Label147)
        Me.conNotepanel.Controls.Add(Me.Label146)
        Me.conNotepanel.Controls.Add(Me.Label145)
        Me.conNotepanel.Controls.Add(Me.Label144)
        Me.conNotepanel.Controls.Add(Me.Label142)
        Me.conNotepanel.Location = New System.Drawing.Point(95, 227)
        Me.conNotepanel.MaximumSize = New System.Drawing.Size(774, 267)
        Me.conNotepanel.MinimumSize = New System.Drawing.Size(774, 267)
        Me.conNotepanel.Name = "conNotepanel"
        Me.conNotepanel.Size = New System.Drawing.Size(774, 267)
        Me.conNotepanel.TabIndex = 182
        Me.conNotepanel.Tag = "Help Box."
        Me.conNotepanel.Visible = False
        '
        'Label56
        '
        Me.Label56.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label56.AutoSize = True
        Me.Label56.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label56.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label56.Location = New System.Drawing.Point(30, 240)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(712, 15)
        Me.Label56.TabIndex = 154
        Me.Label56.Text = "NOTE : Do note make the text wider than the box press ENTER for a new line.  Use o" & _
            "nly 12 lines with layout 2. "
        '
        'Label53
        '
        Me.Label53.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label53.AutoSize = True
        Me.Label53.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label53.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label53.Location = New System.Drawing.Point(241, 8)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(253, 24)
        Me.Label53.TabIndex = 153
        Me.Label53.Text = "Conditions of Sale Message"
        '
        'condBox
        '
        Me.condBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.condBox.Location = New System.Drawing.Point(227, 46)
        Me.condBox.MaxLength = 30
        Me.condBox.Name = "condBox"
        Me.condBox.Size = New System.Drawing.Size(325, 22)
        Me.condBox.TabIndex = 152
        Me.condBox.Text = "Conditions of Sales"
        Me.condBox.WordWrap = False
        '
        'spellnoteBut
        '
        Me.spellnoteBut.Image = CType(resources.GetObject("spellnoteBut.Image"), System.Drawing.Image)
        Me.spellnoteBut.Location = New System.Drawing.Point(12, 9)
        Me.spellnoteBut.Name = "spellnoteBut"
        Me.spellnoteBut.Size = New System.Drawing.Size(80, 58)
        Me.spellnoteBut.TabIndex = 151
        Me.spellnoteBut.Text = "Spell Check"
        Me.spellnoteBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.spellnoteBut.UseVisualStyleBackColor = True
        '
        'conditNoteBox
        '
        Me.conditNoteBox.AcceptsTab = True
        Me.conditNoteBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.conditNoteBox.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.conditNoteBox.Location = New System.Drawing.Point(12, 73)
        Me.conditNoteBox.Multiline = True
        Me.conditNoteBox.Name = "conditNoteBox"
        Me.conditNoteBox.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.conditNoteBox.Size = New System.Drawing.Size(749, 165)
        Me.conditNoteBox.TabIndex = 150
        Me.conditNoteBox.WordWrap = False
        '
        'condexitBut
        '
        Me.condexitBut.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.condexitBut.Image = CType(resources.GetObject("condexitBut.Image"), System.Drawing.Image)
        Me.condexitBut.Location = New System.Drawing.Point(680, 9)
        Me.condexitBut.Name = "condexitBut"
        Me.condexitBut.Size = New System.Drawing.Size(80, 58)
        Me.condexitBut.TabIndex = 149
        Me.condexitBut.Text = "Exit"
        Me.condexitBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.condexitBut.UseVisualStyleBackColor = True
        '
        'Label147
        '
        Me.Label147.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label147.AutoSize = True
        Me.Label147.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label147.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label147.Location = New System.Drawing.Point(154, 48)
        Me.Label147.Name = "Label147"
        Me.Label147.Size = New System.Drawing.Size(66, 18)
        Me.Label147.TabIndex = 148
        Me.Label147.Text = "Caption"
        '
        'Label146
        '
        Me.Label146.BackColor = System.Drawing.Color.DimGray
        Me.Label146.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Label146.Location = New System.Drawing.Point(2, 263)
        Me.Label146.Name = "Label146"
        Me.Label146.Size = New System.Drawing.Size(768, 2)
        Me.Label146.TabIndex = 147
        Me.Label146.Text = " "
        '
        'Label145
        '
        Me.Label145.BackColor = System.Drawing.Color.White
        Me.Label145.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label145.Location = New System.Drawing.Point(0, 2)
        Me.Label145.Name = "Label145"
        Me.Label145.Size = New System.Drawing.Size(2, 263)
        Me.Label145.TabIndex = 146
        Me.Label145.Text = " "
        '
        'Label144
        '
        Me.Label144.BackColor = System.Drawing.Color.DimGray
        Me.Label144.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label144.Location = New System.Drawing.Point(770, 2)
        Me.Label144.Name = "Label144"
        Me.Label144.Size = New System.Drawing.Size(2, 263)
        Me.Label144.TabIndex = 145
        Me.Label144.Text = " "
        '
        'Label142
        '
        Me.Label142.BackColor = System.Drawing.Color.White
        Me.Label142.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label142.Location = New System.Drawing.Point(0, 0)
        Me.Label142.Name = "Label142"
        Me.Label142.Size = New System.Drawing.Size(772, 2)
        Me.Label142.TabIndex = 144
        Me.Label142.Text = " "
        '
        'SerialPort1
        '
        Me.SerialPort1.Handshake = System.IO.Ports.Handshake.RequestToSend
        '
        'C1Spell1
        '
        Me.C1Spell1.CustomDictFiles = New String() {"custom.txt"}
        Me.C1Spell1.DialogChangedWord = ""
        Me.C1Spell1.DialogProp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.C1Spell1.DialogProp.Location = New System.Drawing.Point(0, 0)
        Me.C1Spell1.DialogProp.Title = "Spelling Check"
        Me.C1Spell1.HelpBtnVisible = True
        Me.C1Spell1.IgnoreWithNumbers = True
        Me.C1Spell1.IntegerTag = 0
        Me.C1Spell1.MainDictFile = ""
        Me.C1Spell1.OptionBtnVisible = True
        Me.C1Spell1.Tag = ""
        Me.C1Spell1.UnderlineColor = System.Drawing.Color.Red
        '
        'TotalPanel
        '
        Me.TotalPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(187, Byte), Integer))
        Me.TotalPanel.BackgroundImage = CType(resources.GetObject("TotalPanel.BackgroundImage"), System.Drawing.Image)
        Me.TotalPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.TotalPanel.Controls.Add(Me.smallreceiptCk)
        Me.TotalPanel.Controls.Add(Me.Button8)
        Me.TotalPanel.Controls.Add(Me.Button9)
        Me.TotalPanel.Controls.Add(Me.Button10)
        Me.TotalPanel.Controls.Add(Me.Panel3)
        Me.TotalPanel.Controls.Add(Me.PoleItemCk)
        Me.TotalPanel.Controls.Add(Me.PoleTestBut)
        Me.TotalPanel.Controls.Add(Me.PrintCk)
        Me.TotalPanel.Controls.Add(Me.PoleMessBox)
        Me.TotalPanel.Controls.Add(Me.Label45)
        Me.TotalPanel.Controls.Add(Me.poleOnCk)
        Me.TotalPanel.Controls.Add(Me.PolePortCombo)
        Me.TotalPanel.Controls.Add(Me.PoleRateCombo)
        Me.TotalPanel.Controls.Add(Me.Label43)
        Me.TotalPanel.Controls.Add(Me.Label44)
        Me.TotalPanel.Controls.Add(Me.DrawStopCk)
        Me.TotalPanel.Controls.Add(Me.chrBox)
        Me.TotalPanel.Controls.Add(Me.pictureBox)
        Me.TotalPanel.Controls.Add(Me.Label31)
        Me.TotalPanel.Controls.Add(Me.linesBox)
        Me.TotalPanel.Controls.Add(Me.TestDrawBut)
        Me.TotalPanel.Controls.Add(Me.testdocbut)
        Me.TotalPanel.Controls.Add(Me.Label32)
        Me.TotalPanel.Controls.Add(Me.Panel2)
        Me.TotalPanel.Controls.Add(Me.Panel1)
        Me.TotalPanel.Controls.Add(Me.CuterCk)
        Me.TotalPanel.Controls.Add(Me.Label33)
        Me.TotalPanel.Controls.Add(Me.CashDrawCK)
        Me.TotalPanel.Controls.Add(Me.DrawPort)
        Me.TotalPanel.Controls.Add(Me.DBaudRate)
        Me.TotalPanel.Controls.Add(Me.Label36)
        Me.TotalPanel.Controls.Add(Me.cdBaudRLabel)
        Me.TotalPanel.Controls.Add(Me.DocketPrnCk)
        Me.TotalPanel.Controls.Add(Me.PComport)
        Me.TotalPanel.Controls.Add(Me.PBaudRate)
        Me.TotalPanel.Controls.Add(Me.Label39)
        Me.TotalPanel.Controls.Add(Me.pbaudrLabel)
        Me.TotalPanel.Controls.Add(Me.Label42)
        Me.TotalPanel.Controls.Add(Me.ExittotBut)
        Me.TotalPanel.Controls.Add(Me.Label17)
        Me.TotalPanel.Controls.Add(Me.Label14)
        Me.TotalPanel.Controls.Add(Me.Label15)
        Me.TotalPanel.Controls.Add(Me.Label12)
        Me.TotalPanel.Controls.Add(Me.Label13)
        Me.TotalPanel.Controls.Add(Me.Label30)
        Me.TotalPanel.Controls.Add(Me.Button1)
        Me.TotalPanel.Controls.Add(Me.Button2)
        Me.TotalPanel.Controls.Add(Me.Label46)
        Me.TotalPanel.Controls.Add(Me.Button3)
        Me.TotalPanel.Location = New System.Drawing.Point(810, 99)
        Me.TotalPanel.Name = "TotalPanel"
        Me.TotalPanel.Size = New System.Drawing.Size(924, 565)
        Me.TotalPanel.TabIndex = 13
        Me.TotalPanel.Tag = "GarroNex Software  00 00000000    info@example.example"
        '
        'smallreceiptCk
        '
        Me.smallreceiptCk.BackColor = System.Drawing.Color.Transparent
        Me.smallreceiptCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.smallreceiptCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.smallreceiptCk.Location = New System.Drawing.Point(36, 195)
        Me.smallreceiptCk.Name = "smallreceiptCk"
        Me.smallreceiptCk.Size = New System.Drawing.Size(699, 21)
        Me.smallreceiptCk.TabIndex = 6
        Me.smallreceiptCk.Tag = "Tick to stop items from printing on the docket printout."
        Me.smallreceiptCk.Text = "When Paying an old Invoice and using the docket printer,  show payment only on pr" & _
            "intout.  ( Using less paper )."
        Me.smallreceiptCk.UseVisualStyleBackColor = False
        '
        'Button8
        '
        Me.Button8.BackColor = System.Drawing.Color.Transparent
        Me.Button8.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Button8.FlatAppearance.BorderColor = System.Drawing.Color.DarkSeaGreen
        Me.Button8.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LimeGreen
        Me.Button8.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.Button8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button8.Image = CType(resources.GetObject("Button8.Image"), System.Drawing.Image)
        Me.Button8.Location = New System.Drawing.Point(465, 470)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(100, 70)
        Me.Button8.TabIndex = 295
        Me.Button8.Tag = "Click to Load the last saved settings,  "
        Me.Button8.Text = "Load Last Saved Settings"
        Me.Button8.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button8.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button8.UseVisualStyleBackColor = False
        '
        'Button9
        '
        Me.Button9.BackColor = System.Drawing.Color.Transparent
        Me.Button9.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Button9.FlatAppearance.BorderColor = System.Drawing.Color.DarkSeaGreen
        Me.Button9.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LimeGreen
        Me.Button9.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.Button9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button9.Image = CType(resources.GetObject("Button9.Image"), System.Drawing.Image)
        Me.Button9.Location = New System.Drawing.Point(690, 470)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(100, 70)
        Me.Button9.TabIndex = 293
        Me.Button9.Tag = "Click to Select the printer and it's setting."
        Me.Button9.Text = "Pri&nter Setup"
        Me.Button9.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button9.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button9.UseVisualStyleBackColor = False
        '
        'Button10
        '
        Me.Button10.BackColor = System.Drawing.Color.Transparent
        Me.Button10.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Button10.FlatAppearance.BorderColor = System.Drawing.Color.DarkSeaGreen
        Me.Button10.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LimeGreen
        Me.Button10.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.Button10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button10.Image = CType(resources.GetObject("Button10.Image"), System.Drawing.Image)
        Me.Button10.Location = New System.Drawing.Point(577, 470)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(100, 70)
        Me.Button10.TabIndex = 294
        Me.Button10.Tag = "Click to show  and edit your letter head."
        Me.Button10.Text = "Letter Head"
        Me.Button10.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button10.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button10.UseVisualStyleBackColor = False
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Transparent
        Me.Panel3.Controls.Add(Me.poleCD5520Ck)
        Me.Panel3.Controls.Add(Me.poleEpsonCk)
        Me.Panel3.Location = New System.Drawing.Point(508, 392)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(147, 24)
        Me.Panel3.TabIndex = 291
        '
        'poleCD5520Ck
        '
        Me.poleCD5520Ck.AutoSize = True
        Me.poleCD5520Ck.Checked = True
        Me.poleCD5520Ck.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.poleCD5520Ck.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.poleCD5520Ck.Location = New System.Drawing.Point(73, 1)
        Me.poleCD5520Ck.Name = "poleCD5520Ck"
        Me.poleCD5520Ck.Size = New System.Drawing.Size(70, 19)
        Me.poleCD5520Ck.TabIndex = 1
        Me.poleCD5520Ck.TabStop = True
        Me.poleCD5520Ck.Tag = "Select one of the two brands of display pole to set type."
        Me.poleCD5520Ck.Text = "CD5520"
        Me.poleCD5520Ck.UseVisualStyleBackColor = True
        '
        'poleEpsonCk
        '
        Me.poleEpsonCk.AutoSize = True
        Me.poleEpsonCk.Checked = True
        Me.poleEpsonCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.poleEpsonCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.poleEpsonCk.Location = New System.Drawing.Point(5, 1)
        Me.poleEpsonCk.Name = "poleEpsonCk"
        Me.poleEpsonCk.Size = New System.Drawing.Size(60, 19)
        Me.poleEpsonCk.TabIndex = 0
        Me.poleEpsonCk.TabStop = True
        Me.poleEpsonCk.Tag = "Select one of the two brands of display pole to set type."
        Me.poleEpsonCk.Text = "Epson"
        Me.poleEpsonCk.UseVisualStyleBackColor = True
        '
        'PoleItemCk
        '
        Me.PoleItemCk.BackColor = System.Drawing.Color.Transparent
        Me.PoleItemCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PoleItemCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PoleItemCk.Location = New System.Drawing.Point(419, 366)
        Me.PoleItemCk.Name = "PoleItemCk"
        Me.PoleItemCk.Size = New System.Drawing.Size(281, 21)
        Me.PoleItemCk.TabIndex = 22
        Me.PoleItemCk.Tag = "Tick to show Items prices on the Display Pole"
        Me.PoleItemCk.Text = "Tick to show Items prices on the Display Pole."
        Me.PoleItemCk.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.PoleItemCk.UseVisualStyleBackColor = False
        '
        'PoleTestBut
        '
        Me.PoleTestBut.BackColor = System.Drawing.Color.Transparent
        Me.PoleTestBut.BackgroundImage = CType(resources.GetObject("PoleTestBut.BackgroundImage"), System.Drawing.Image)
        Me.PoleTestBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PoleTestBut.FlatAppearance.BorderColor = System.Drawing.Color.DarkSeaGreen
        Me.PoleTestBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LimeGreen
        Me.PoleTestBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Honeydew
        Me.PoleTestBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PoleTestBut.ForeColor = System.Drawing.Color.Black
        Me.PoleTestBut.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PoleTestBut.Location = New System.Drawing.Point(706, 367)
        Me.PoleTestBut.Name = "PoleTestBut"
        Me.PoleTestBut.Padding = New System.Windows.Forms.Padding(4, 0, 0, 0)
        Me.PoleTestBut.Size = New System.Drawing.Size(172, 79)
        Me.PoleTestBut.TabIndex = 24
        Me.PoleTestBut.Tag = "Click to save setups and test the Display Pole works."
        Me.PoleTestBut.Text = "                     &Test        " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " Display Pole"
        Me.PoleTestBut.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PoleTestBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.PoleTestBut.UseVisualStyleBackColor = False
        '
        'PrintCk
        '
        Me.PrintCk.AutoSize = True
        Me.PrintCk.BackColor = System.Drawing.Color.Transparent
        Me.PrintCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PrintCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PrintCk.Location = New System.Drawing.Point(36, 53)
        Me.PrintCk.Name = "PrintCk"
        Me.PrintCk.Size = New System.Drawing.Size(220, 19)
        Me.PrintCk.TabIndex = 1
        Me.PrintCk.Tag = "Tick to Always Print Invoice when finalising the Invoice."
        Me.PrintCk.Text = "Always Print Invoice when finalising."
        Me.PrintCk.UseVisualStyleBackColor = False
        '
        'PoleMessBox
        '
        Me.PoleMessBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PoleMessBox.Location = New System.Drawing.Point(273, 426)
        Me.PoleMessBox.MaxLength = 52
        Me.PoleMessBox.Name = "PoleMessBox"
        Me.PoleMessBox.Size = New System.Drawing.Size(414, 21)
        Me.PoleMessBox.TabIndex = 21
        Me.PoleMessBox.Tag = "Enter the message to show on the display pole."
        '
        'Label45
        '
        Me.Label45.BackColor = System.Drawing.Color.Transparent
        Me.Label45.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label45.Location = New System.Drawing.Point(36, 429)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(239, 21)
        Me.Label45.TabIndex = 287
        Me.Label45.Text = "Type Message to display on Display Pole. "
        '
        'poleOnCk
        '
        Me.poleOnCk.AutoSize = True
        Me.poleOnCk.BackColor = System.Drawing.Color.Transparent
        Me.poleOnCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.poleOnCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.poleOnCk.Location = New System.Drawing.Point(37, 375)
        Me.poleOnCk.Name = "poleOnCk"
        Me.poleOnCk.Size = New System.Drawing.Size(135, 19)
        Me.poleOnCk.TabIndex = 18
        Me.poleOnCk.Tag = "Tick this option if you have a Display Pole."
        Me.poleOnCk.Text = "Use Display Pole"
        Me.poleOnCk.UseVisualStyleBackColor = False
        '
        'PolePortCombo
        '
        Me.PolePortCombo.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.PolePortCombo.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.PolePortCombo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PolePortCombo.FormattingEnabled = True
        Me.PolePortCombo.Items.AddRange(New Object() {"COM1", "COM2", "COM3", "COM4", "COM5", "COM6"})
        Me.PolePortCombo.Location = New System.Drawing.Point(274, 363)
        Me.PolePortCombo.Name = "PolePortCombo"
        Me.PolePortCombo.Size = New System.Drawing.Size(124, 23)
        Me.PolePortCombo.TabIndex = 19
        Me.PolePortCombo.Tag = "Select the port the draw is connected too."
        Me.PolePortCombo.Text = "COM2"
        '
        'PoleRateCombo
        '
        Me.PoleRateCombo.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.PoleRateCombo.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.PoleRateCombo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PoleRateCombo.FormattingEnabled = True
        Me.PoleRateCombo.Items.AddRange(New Object() {"4800", "9600", "19200", "38400"})
        Me.PoleRateCombo.Location = New System.Drawing.Point(274, 394)
        Me.PoleRateCombo.Name = "PoleRateCombo"
        Me.PoleRateCombo.Size = New System.Drawing.Size(124, 23)
        Me.PoleRateCombo.TabIndex = 20
        Me.PoleRateCombo.Tag = "Select the baud rate if using a com port."
        Me.PoleRateCombo.Text = "9600"
        '
        'Label43
        '
        Me.Label43.BackColor = System.Drawing.Color.Transparent
        Me.Label43.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label43.Location = New System.Drawing.Point(202, 366)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(73, 21)
        Me.Label43.TabIndex = 285
        Me.Label43.Text = "Port Name"
        '
        'Label44
        '
        Me.Label44.BackColor = System.Drawing.Color.Transparent
        Me.Label44.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label44.Location = New System.Drawing.Point(202, 397)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(102, 21)
        Me.Label44.TabIndex = 284
        Me.Label44.Text = "Baud Rate"
        '
        'DrawStopCk
        '
        Me.DrawStopCk.BackColor = System.Drawing.Color.Transparent
        Me.DrawStopCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DrawStopCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DrawStopCk.Location = New System.Drawing.Point(450, 272)
        Me.DrawStopCk.Name = "DrawStopCk"
        Me.DrawStopCk.Size = New System.Drawing.Size(181, 39)
        Me.DrawStopCk.TabIndex = 16
        Me.DrawStopCk.Tag = "Tick if to stop cash draw from opening on card sales"
        Me.DrawStopCk.Text = "Tick to Stop cash draw from opening on card Sales."
        Me.DrawStopCk.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.DrawStopCk.UseVisualStyleBackColor = False
        '
        'chrBox
        '
        Me.chrBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.chrBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chrBox.Location = New System.Drawing.Point(36, 163)
        Me.chrBox.MaxLength = 2
        Me.chrBox.Name = "chrBox"
        Me.chrBox.Size = New System.Drawing.Size(29, 21)
        Me.chrBox.TabIndex = 5
        Me.chrBox.Tag = "If not sure set Characters to 40 or 35 or 33"
        Me.chrBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'pictureBox
        '
        Me.pictureBox.FormattingEnabled = True
        Me.pictureBox.Items.AddRange(New Object() {"NONE", "Full", "2/3", "1/2", "1/3", "1/4"})
        Me.pictureBox.Location = New System.Drawing.Point(488, 165)
        Me.pictureBox.Name = "pictureBox"
        Me.pictureBox.Size = New System.Drawing.Size(58, 21)
        Me.pictureBox.TabIndex = 10
        Me.pictureBox.Tag = "Select the size of the Picture to Print. Note only work with Windows driver. "
        Me.pictureBox.Text = "NONE"
        '
        'Label31
        '
        Me.Label31.BackColor = System.Drawing.Color.Transparent
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label31.Location = New System.Drawing.Point(288, 166)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(194, 21)
        Me.Label31.TabIndex = 272
        Me.Label31.Text = "Line to feed paper at end of Print."
        '
        'linesBox
        '
        Me.linesBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.linesBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.linesBox.Location = New System.Drawing.Point(256, 163)
        Me.linesBox.MaxLength = 2
        Me.linesBox.Name = "linesBox"
        Me.linesBox.Size = New System.Drawing.Size(29, 21)
        Me.linesBox.TabIndex = 8
        Me.linesBox.Tag = "Enter the number of line to feed at the end of the docket."
        Me.linesBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TestDrawBut
        '
        Me.TestDrawBut.BackColor = System.Drawing.Color.Transparent
        Me.TestDrawBut.BackgroundImage = CType(resources.GetObject("TestDrawBut.BackgroundImage"), System.Drawing.Image)
        Me.TestDrawBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.TestDrawBut.FlatAppearance.BorderColor = System.Drawing.Color.DarkSeaGreen
        Me.TestDrawBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LimeGreen
        Me.TestDrawBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Honeydew
        Me.TestDrawBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TestDrawBut.ForeColor = System.Drawing.Color.Black
        Me.TestDrawBut.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.TestDrawBut.Location = New System.Drawing.Point(706, 251)
        Me.TestDrawBut.Name = "TestDrawBut"
        Me.TestDrawBut.Padding = New System.Windows.Forms.Padding(4, 0, 0, 0)
        Me.TestDrawBut.Size = New System.Drawing.Size(172, 79)
        Me.TestDrawBut.TabIndex = 17
        Me.TestDrawBut.Tag = "Click to save setups and test the cash draw works."
        Me.TestDrawBut.Text = "                   Test         " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&Cash Draw  "
        Me.TestDrawBut.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()
        Me.InitializeComponentPart5()
    End Sub
End Class
