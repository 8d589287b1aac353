Partial Class setupform
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(setupform))
        Me.TestDrawBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.TestDrawBut.UseVisualStyleBackColor = False
        '
        'testdocbut
        '
        Me.testdocbut.BackColor = System.Drawing.Color.Transparent
        Me.testdocbut.BackgroundImage = CType(resources.GetObject("testdocbut.BackgroundImage"), System.Drawing.Image)
        Me.testdocbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.testdocbut.FlatAppearance.BorderColor = System.Drawing.Color.DarkSeaGreen
        Me.testdocbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LimeGreen
        Me.testdocbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Honeydew
        Me.testdocbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.testdocbut.ForeColor = System.Drawing.Color.Black
        Me.testdocbut.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.testdocbut.Location = New System.Drawing.Point(706, 61)
        Me.testdocbut.Name = "testdocbut"
        Me.testdocbut.Size = New System.Drawing.Size(172, 79)
        Me.testdocbut.TabIndex = 11
        Me.testdocbut.Tag = "Click to save setups and test the printer works."
        Me.testdocbut.Text = "                            Click to Test" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                            Docket" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "               " & _
            "             &Printer"
        Me.testdocbut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.testdocbut.UseVisualStyleBackColor = False
        '
        'Label32
        '
        Me.Label32.BackColor = System.Drawing.Color.Transparent
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label32.Location = New System.Drawing.Point(446, 28)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(209, 21)
        Me.Label32.TabIndex = 271
        Me.Label32.Text = "Set When to Print to a Docket."
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(187, Byte), Integer))
        Me.Panel2.Controls.Add(Me.paidOnlyopt)
        Me.Panel2.Controls.Add(Me.ask2printopt)
        Me.Panel2.Controls.Add(Me.allPrintopt)
        Me.Panel2.Location = New System.Drawing.Point(412, 51)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(275, 102)
        Me.Panel2.TabIndex = 9
        Me.Panel2.Tag = "Select when to print a docket."
        '
        'paidOnlyopt
        '
        Me.paidOnlyopt.AutoSize = True
        Me.paidOnlyopt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.paidOnlyopt.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.paidOnlyopt.Location = New System.Drawing.Point(17, 42)
        Me.paidOnlyopt.Name = "paidOnlyopt"
        Me.paidOnlyopt.Size = New System.Drawing.Size(255, 19)
        Me.paidOnlyopt.TabIndex = 1
        Me.paidOnlyopt.Text = "&2 Print Paid Invoices to Docket Printer Only"
        Me.paidOnlyopt.UseVisualStyleBackColor = True
        '
        'ask2printopt
        '
        Me.ask2printopt.AutoSize = True
        Me.ask2printopt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ask2printopt.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ask2printopt.Location = New System.Drawing.Point(17, 67)
        Me.ask2printopt.Name = "ask2printopt"
        Me.ask2printopt.Size = New System.Drawing.Size(210, 19)
        Me.ask2printopt.TabIndex = 2
        Me.ask2printopt.Text = "&3 Ask to print to the Docket Printer."
        Me.ask2printopt.UseVisualStyleBackColor = True
        '
        'allPrintopt
        '
        Me.allPrintopt.AutoSize = True
        Me.allPrintopt.Checked = True
        Me.allPrintopt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.allPrintopt.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.allPrintopt.Location = New System.Drawing.Point(17, 17)
        Me.allPrintopt.Name = "allPrintopt"
        Me.allPrintopt.Size = New System.Drawing.Size(216, 19)
        Me.allPrintopt.TabIndex = 0
        Me.allPrintopt.TabStop = True
        Me.allPrintopt.Text = "&1 Print all Invoices to Docket Printer"
        Me.allPrintopt.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(187, Byte), Integer))
        Me.Panel1.Controls.Add(Me.StarCk)
        Me.Panel1.Controls.Add(Me.CitizenCk)
        Me.Panel1.Controls.Add(Me.epsonCk)
        Me.Panel1.Location = New System.Drawing.Point(270, 51)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(121, 102)
        Me.Panel1.TabIndex = 7
        Me.Panel1.Tag = "Select the brand or emulation for docket printer codes."
        '
        'StarCk
        '
        Me.StarCk.AutoSize = True
        Me.StarCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StarCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.StarCk.Location = New System.Drawing.Point(17, 42)
        Me.StarCk.Name = "StarCk"
        Me.StarCk.Size = New System.Drawing.Size(47, 19)
        Me.StarCk.TabIndex = 1
        Me.StarCk.Text = "Star"
        Me.StarCk.UseVisualStyleBackColor = True
        '
        'CitizenCk
        '
        Me.CitizenCk.AutoSize = True
        Me.CitizenCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CitizenCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CitizenCk.Location = New System.Drawing.Point(17, 67)
        Me.CitizenCk.Name = "CitizenCk"
        Me.CitizenCk.Size = New System.Drawing.Size(62, 19)
        Me.CitizenCk.TabIndex = 2
        Me.CitizenCk.Text = "Citizen"
        Me.CitizenCk.UseVisualStyleBackColor = True
        '
        'epsonCk
        '
        Me.epsonCk.AutoSize = True
        Me.epsonCk.Checked = True
        Me.epsonCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.epsonCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.epsonCk.Location = New System.Drawing.Point(17, 17)
        Me.epsonCk.Name = "epsonCk"
        Me.epsonCk.Size = New System.Drawing.Size(60, 19)
        Me.epsonCk.TabIndex = 0
        Me.epsonCk.TabStop = True
        Me.epsonCk.Text = "Epson"
        Me.epsonCk.UseVisualStyleBackColor = True
        '
        'CuterCk
        '
        Me.CuterCk.AutoSize = True
        Me.CuterCk.BackColor = System.Drawing.Color.Transparent
        Me.CuterCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CuterCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CuterCk.Location = New System.Drawing.Point(36, 135)
        Me.CuterCk.Name = "CuterCk"
        Me.CuterCk.Size = New System.Drawing.Size(203, 19)
        Me.CuterCk.TabIndex = 4
        Me.CuterCk.Tag = "Tick if Printer &has an Auto Paper Cutter.  Not used with windows driver. "
        Me.CuterCk.Text = "Printer &has an Auto Paper Cutter."
        Me.CuterCk.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CuterCk.UseVisualStyleBackColor = False
        '
        'Label33
        '
        Me.Label33.BackColor = System.Drawing.Color.Transparent
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label33.Location = New System.Drawing.Point(233, 28)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(182, 21)
        Me.Label33.TabIndex = 268
        Me.Label33.Text = "Printer Brand or Emulation"
        '
        'CashDrawCK
        '
        Me.CashDrawCK.AutoSize = True
        Me.CashDrawCK.BackColor = System.Drawing.Color.Transparent
        Me.CashDrawCK.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CashDrawCK.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CashDrawCK.Location = New System.Drawing.Point(36, 278)
        Me.CashDrawCK.Name = "CashDrawCK"
        Me.CashDrawCK.Size = New System.Drawing.Size(137, 19)
        Me.CashDrawCK.TabIndex = 13
        Me.CashDrawCK.Tag = "Tick this option if you have a cash draw."
        Me.CashDrawCK.Text = "Use Cash Drawer"
        Me.CashDrawCK.UseVisualStyleBackColor = False
        '
        'DrawPort
        '
        Me.DrawPort.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.DrawPort.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.DrawPort.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DrawPort.FormattingEnabled = True
        Me.DrawPort.Items.AddRange(New Object() {"Printer Socket", "COM1", "COM2", "COM3", "COM4", "COM5", "COM6"})
        Me.DrawPort.Location = New System.Drawing.Point(274, 266)
        Me.DrawPort.Name = "DrawPort"
        Me.DrawPort.Size = New System.Drawing.Size(124, 23)
        Me.DrawPort.TabIndex = 14
        Me.DrawPort.Tag = "Select the port the draw is connected too."
        Me.DrawPort.Text = "COM2"
        '
        'DBaudRate
        '
        Me.DBaudRate.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.DBaudRate.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.DBaudRate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DBaudRate.FormattingEnabled = True
        Me.DBaudRate.Items.AddRange(New Object() {"4800", "9600", "19200", "38400"})
        Me.DBaudRate.Location = New System.Drawing.Point(274, 297)
        Me.DBaudRate.Name = "DBaudRate"
        Me.DBaudRate.Size = New System.Drawing.Size(124, 23)
        Me.DBaudRate.TabIndex = 15
        Me.DBaudRate.Tag = "Select the baud rate if using a com port."
        Me.DBaudRate.Text = "9600"
        '
        'Label36
        '
        Me.Label36.BackColor = System.Drawing.Color.Transparent
        Me.Label36.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label36.Location = New System.Drawing.Point(202, 269)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(73, 21)
        Me.Label36.TabIndex = 267
        Me.Label36.Text = "Port Name"
        '
        'cdBaudRLabel
        '
        Me.cdBaudRLabel.BackColor = System.Drawing.Color.Transparent
        Me.cdBaudRLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cdBaudRLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cdBaudRLabel.Location = New System.Drawing.Point(202, 300)
        Me.cdBaudRLabel.Name = "cdBaudRLabel"
        Me.cdBaudRLabel.Size = New System.Drawing.Size(102, 21)
        Me.cdBaudRLabel.TabIndex = 266
        Me.cdBaudRLabel.Text = "Baud Rate"
        '
        'DocketPrnCk
        '
        Me.DocketPrnCk.AutoSize = True
        Me.DocketPrnCk.BackColor = System.Drawing.Color.Transparent
        Me.DocketPrnCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DocketPrnCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DocketPrnCk.Location = New System.Drawing.Point(36, 27)
        Me.DocketPrnCk.Name = "DocketPrnCk"
        Me.DocketPrnCk.Size = New System.Drawing.Size(146, 19)
        Me.DocketPrnCk.TabIndex = 0
        Me.DocketPrnCk.Tag = "Tick this option to Use a docket printer"
        Me.DocketPrnCk.Text = "Use Docket Printer"
        Me.DocketPrnCk.UseVisualStyleBackColor = False
        '
        'PComport
        '
        Me.PComport.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.PComport.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.PComport.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PComport.FormattingEnabled = True
        Me.PComport.Items.AddRange(New Object() {"COM1", "COM2", "COM3", "COM4", "COM5", "COM6", "LPT1", "LPT2", "Windows Driver"})
        Me.PComport.Location = New System.Drawing.Point(105, 76)
        Me.PComport.MaxDropDownItems = 9
        Me.PComport.Name = "PComport"
        Me.PComport.Size = New System.Drawing.Size(124, 23)
        Me.PComport.TabIndex = 2
        Me.PComport.Tag = "Select the port or driver for the docket printer. Note usb is set to a com port i" & _
            "f the driver."
        Me.PComport.Text = "COM1"
        '
        'PBaudRate
        '
        Me.PBaudRate.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.PBaudRate.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.PBaudRate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBaudRate.FormattingEnabled = True
        Me.PBaudRate.Items.AddRange(New Object() {"4800", "9600", "19200", "38400", "V-PORT"})
        Me.PBaudRate.Location = New System.Drawing.Point(105, 107)
        Me.PBaudRate.Name = "PBaudRate"
        Me.PBaudRate.Size = New System.Drawing.Size(124, 23)
        Me.PBaudRate.TabIndex = 3
        Me.PBaudRate.Tag = "Select the Baud rate if using a com port. "
        Me.PBaudRate.Text = "9600"
        '
        'Label39
        '
        Me.Label39.BackColor = System.Drawing.Color.Transparent
        Me.Label39.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label39.Location = New System.Drawing.Point(35, 79)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(73, 21)
        Me.Label39.TabIndex = 265
        Me.Label39.Text = "Port Name"
        '
        'pbaudrLabel
        '
        Me.pbaudrLabel.BackColor = System.Drawing.Color.Transparent
        Me.pbaudrLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pbaudrLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.pbaudrLabel.Location = New System.Drawing.Point(33, 110)
        Me.pbaudrLabel.Name = "pbaudrLabel"
        Me.pbaudrLabel.Size = New System.Drawing.Size(102, 21)
        Me.pbaudrLabel.TabIndex = 264
        Me.pbaudrLabel.Text = "Baud Rate"
        '
        'Label42
        '
        Me.Label42.BackColor = System.Drawing.Color.Transparent
        Me.Label42.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label42.Location = New System.Drawing.Point(552, 166)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(321, 21)
        Me.Label42.TabIndex = 274
        Me.Label42.Text = "Picture size Windows Driver only (From your Letter head)"
        '
        'ExittotBut
        '
        Me.ExittotBut.BackColor = System.Drawing.Color.Transparent
        Me.ExittotBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ExittotBut.FlatAppearance.BorderColor = System.Drawing.Color.DarkSeaGreen
        Me.ExittotBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LimeGreen
        Me.ExittotBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.ExittotBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ExittotBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExittotBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ExittotBut.Image = CType(resources.GetObject("ExittotBut.Image"), System.Drawing.Image)
        Me.ExittotBut.Location = New System.Drawing.Point(802, 470)
        Me.ExittotBut.Name = "ExittotBut"
        Me.ExittotBut.Size = New System.Drawing.Size(100, 70)
        Me.ExittotBut.TabIndex = 0
        Me.ExittotBut.Tag = "Click to return to Main Screen"
        Me.ExittotBut.Text = "&Save Return"
        Me.ExittotBut.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ExittotBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ExittotBut.UseVisualStyleBackColor = False
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.White
        Me.Label17.Location = New System.Drawing.Point(0, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(188, 2)
        Me.Label17.TabIndex = 31
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.OliveDrab
        Me.Label14.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label14.Location = New System.Drawing.Point(922, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(2, 563)
        Me.Label14.TabIndex = 30
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.OliveDrab
        Me.Label15.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Label15.Location = New System.Drawing.Point(2, 563)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(922, 2)
        Me.Label15.TabIndex = 29
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.White
        Me.Label12.Location = New System.Drawing.Point(367, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(563, 2)
        Me.Label12.TabIndex = 26
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.White
        Me.Label13.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label13.Location = New System.Drawing.Point(0, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(2, 565)
        Me.Label13.TabIndex = 25
        '
        'Label30
        '
        Me.Label30.BackColor = System.Drawing.Color.Transparent
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label30.Location = New System.Drawing.Point(70, 166)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(194, 21)
        Me.Label30.TabIndex = 276
        Me.Label30.Tag = "If not sure set Characters to 40 or 35 or 33"
        Me.Label30.Text = "(40) Characters across docket paper."
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.Transparent
        Me.Button1.Enabled = False
        Me.Button1.FlatAppearance.BorderColor = System.Drawing.Color.DarkSeaGreen
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Location = New System.Drawing.Point(22, 14)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(880, 214)
        Me.Button1.TabIndex = 277
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.Transparent
        Me.Button2.Enabled = False
        Me.Button2.FlatAppearance.BorderColor = System.Drawing.Color.DarkSeaGreen
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Location = New System.Drawing.Point(22, 240)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(880, 101)
        Me.Button2.TabIndex = 12
        Me.Button2.UseVisualStyleBackColor = False
        '
        'Label46
        '
        Me.Label46.BackColor = System.Drawing.Color.Transparent
        Me.Label46.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label46.Location = New System.Drawing.Point(441, 395)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(76, 21)
        Me.Label46.TabIndex = 23
        Me.Label46.Text = "Pole Type"
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.Transparent
        Me.Button3.Enabled = False
        Me.Button3.FlatAppearance.BorderColor = System.Drawing.Color.DarkSeaGreen
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button3.Location = New System.Drawing.Point(22, 353)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(880, 105)
        Me.Button3.TabIndex = 280
        Me.Button3.UseVisualStyleBackColor = False
        '
        'setupPanel
        '
        Me.setupPanel.BackColor = System.Drawing.Color.Transparent
        Me.setupPanel.BackgroundImage = CType(resources.GetObject("setupPanel.BackgroundImage"), System.Drawing.Image)
        Me.setupPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.setupPanel.Controls.Add(Me.LineDiscShowCk)
        Me.setupPanel.Controls.Add(Me.hotlockCk)
        Me.setupPanel.Controls.Add(Me.TotLockCk)
        Me.setupPanel.Controls.Add(Me.EditLockCk)
        Me.setupPanel.Controls.Add(Me.DisLockCk)
        Me.setupPanel.Controls.Add(Me.priceLockCk)
        Me.setupPanel.Controls.Add(Me.AddAndPhCk)
        Me.setupPanel.Controls.Add(Me.custPreBox)
        Me.setupPanel.Controls.Add(Me.Label40)
        Me.setupPanel.Controls.Add(Me.OrderOnlyUnpaidCk)
        Me.setupPanel.Controls.Add(Me.ArchLockCk)
        Me.setupPanel.Controls.Add(Me.showCostCk)
        Me.setupPanel.Controls.Add(Me.term7daysCk)
        Me.setupPanel.Controls.Add(Me.LastInvNoBox)
        Me.setupPanel.Controls.Add(Me.lastInvNoBut)
        Me.setupPanel.Controls.Add(Me.askChequeCk)
        Me.setupPanel.Controls.Add(Me.OrderCk)
        Me.setupPanel.Controls.Add(Me.bookDnBut)
        Me.setupPanel.Controls.Add(Me.BookUpbut)
        Me.setupPanel.Controls.Add(Me.Label59)
        Me.setupPanel.Controls.Add(Me.ArchivesCK)
        Me.setupPanel.Controls.Add(Me.Button11)
        Me.setupPanel.Controls.Add(Me.PointsBox)
        Me.setupPanel.Controls.Add(Me.defaultTaxBox)
        Me.setupPanel.Controls.Add(Me.SoundCk)
        Me.setupPanel.Controls.Add(Me.loadLastBut)
        Me.setupPanel.Controls.Add(Me.PrintSetBut)
        Me.setupPanel.Controls.Add(Me.okBut)
        Me.setupPanel.Controls.Add(Me.lettHeadBut)
        Me.setupPanel.Controls.Add(Me.AutoTaxRateCk)
        Me.setupPanel.Controls.Add(Me.InvBookBox)
        Me.setupPanel.Controls.Add(Me.FourDecCk)
        Me.setupPanel.Controls.Add(Me.FiveCentCk)
        Me.setupPanel.Controls.Add(Me.GstCk)
        Me.setupPanel.Controls.Add(Me.LaybuyBox)
        Me.setupPanel.Controls.Add(Me.Label41)
        Me.setupPanel.Controls.Add(Me.Label38)
        Me.setupPanel.Controls.Add(Me.PaidBox)
        Me.setupPanel.Controls.Add(Me.notpaidBox)
        Me.setupPanel.Controls.Add(Me.Label34)
        Me.setupPanel.Controls.Add(Me.Label35)
        Me.setupPanel.Controls.Add(Me.noteBox2)
        Me.setupPanel.Controls.Add(Me.noteBox1)
        Me.setupPanel.Controls.Add(Me.Label27)
        Me.setupPanel.Controls.Add(Me.Label26)
        Me.setupPanel.Controls.Add(Me.Label7)
        Me.setupPanel.Controls.Add(Me.Label6)
        Me.setupPanel.Controls.Add(Me.Label5)
        Me.setupPanel.Controls.Add(Me.Label4)
        Me.setupPanel.Controls.Add(Me.Label3)
        Me.setupPanel.Controls.Add(Me.Label48)
        Me.setupPanel.Location = New System.Drawing.Point(398, 177)
        Me.setupPanel.Name = "setupPanel"
        Me.setupPanel.Size = New System.Drawing.Size(924, 541)
        Me.setupPanel.TabIndex = 12
        Me.setupPanel.Tag = "Sample Software  00 0000 0000    info@vendor.example"
        '
        'LineDiscShowCk
        '
        Me.LineDiscShowCk.AutoSize = True
        Me.LineDiscShowCk.BackColor = System.Drawing.Color.Transparent
        Me.LineDiscShowCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LineDiscShowCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LineDiscShowCk.Location = New System.Drawing.Point(28, 352)
        Me.LineDiscShowCk.Name = "LineDiscShowCk"
        Me.LineDiscShowCk.Size = New System.Drawing.Size(230, 19)
        Me.LineDiscShowCk.TabIndex = 307
        Me.LineDiscShowCk.Tag = "Tick to have the Discount shown under the line item on the invoice."
        Me.LineDiscShowCk.Text = "Show Line Discounts under Item Line"
        Me.LineDiscShowCk.UseVisualStyleBackColor = False
        '
        'hotlockCk
        '
        Me.hotlockCk.AutoSize = True
        Me.hotlockCk.BackColor = System.Drawing.Color.Transparent
        Me.hotlockCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hotlockCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.hotlockCk.Location = New System.Drawing.Point(402, 324)
        Me.hotlockCk.Name = "hotlockCk"
        Me.hotlockCk.Size = New System.Drawing.Size(353, 19)
        Me.hotlockCk.TabIndex = 306
        Me.hotlockCk.Tag = "Tick this option to ""Change Pin"" Lock Hot Key setup changes.  Only if a Pin is use" & _
            "d."
        Me.hotlockCk.Text = "Tick this option to 'Change Pin' Lock Hot Key setup changes."
        Me.hotlockCk.UseVisualStyleBackColor = False
        '
        'TotLockCk
        '
        Me.TotLockCk.AutoSize = True
        Me.TotLockCk.BackColor = System.Drawing.Color.Transparent
        Me.TotLockCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TotLockCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TotLockCk.Location = New System.Drawing.Point(402, 424)
        Me.TotLockCk.Name = "TotLockCk"
        Me.TotLockCk.Size = New System.Drawing.Size(325, 19)
        Me.TotLockCk.TabIndex = 305
        Me.TotLockCk.Tag = "Tick this option to ""Change Pin"" Lock  Total Adjustments.  Only  if a Pin is used." & _
            ""
        Me.TotLockCk.Text = "Tick this option to 'Change Pin' Lock Total Adjustments."
        Me.TotLockCk.UseVisualStyleBackColor = False
        '
        'EditLockCk
        '
        Me.EditLockCk.AutoSize = True
        Me.EditLockCk.BackColor = System.Drawing.Color.Transparent
        Me.EditLockCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EditLockCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.EditLockCk.Location = New System.Drawing.Point(402, 399)
        Me.EditLockCk.Name = "EditLockCk"
        Me.EditLockCk.Size = New System.Drawing.Size(357, 19)
        Me.EditLockCk.TabIndex = 304
        Me.EditLockCk.Tag = "Tick this option to ""Change Pin"" Lock Editing Lines on Invoice.  Only if a Pin is us" & _
            "ed."
        Me.EditLockCk.Text = "Tick this option to 'Change Pin' Lock Editing Lines on Invoice."
        Me.EditLockCk.UseVisualStyleBackColor = False
        '
        'DisLockCk
        '
        Me.DisLockCk.AutoSize = True
        Me.DisLockCk.BackColor = System.Drawing.Color.Transparent
        Me.DisLockCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DisLockCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DisLockCk.Location = New System.Drawing.Point(402, 374)
        Me.DisLockCk.Name = "DisLockCk"
        Me.DisLockCk.Size = New System.Drawing.Size(282, 19)
        Me.DisLockCk.TabIndex = 303
        Me.DisLockCk.Tag = "Tick this option to ""Change Pin"" Lock Discounts. only if a Pin is used."
        Me.DisLockCk.Text = "Tick this option to 'Change Pin' Lock Discounts."
        Me.DisLockCk.UseVisualStyleBackColor = False
        '
        'priceLockCk
        '
        Me.priceLockCk.AutoSize = True
        Me.priceLockCk.BackColor = System.Drawing.Color.Transparent
        Me.priceLockCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.priceLockCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.priceLockCk.Location = New System.Drawing.Point(402, 349)
        Me.priceLockCk.Name = "priceLockCk"
        Me.priceLockCk.Size = New System.Drawing.Size(306, 19)
        Me.priceLockCk.TabIndex = 302
        Me.priceLockCk.Tag = "Tick this option to ""Change Pin"" Lock Price changes.  Only if a Pin is used."
        Me.priceLockCk.Text = "Tick this option to 'Change Pin' Lock Price changes."
        Me.priceLockCk.UseVisualStyleBackColor = False
        '
        'AddAndPhCk
        '
        Me.AddAndPhCk.AutoSize = True
        Me.AddAndPhCk.BackColor = System.Drawing.Color.Transparent
        Me.AddAndPhCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AddAndPhCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.AddAndPhCk.Location = New System.Drawing.Point(28, 325)
        Me.AddAndPhCk.Name = "AddAndPhCk"
        Me.AddAndPhCk.Size = New System.Drawing.Size(358, 19)
        Me.AddAndPhCk.TabIndex = 12
        Me.AddAndPhCk.Tag = "Tick to enshore Address and Phone No. details are entered on Account and Labys Sal" & _
            "es "
        Me.AddAndPhCk.Text = "Account Sales and Laybys must have Address and Phone No."
        Me.AddAndPhCk.UseVisualStyleBackColor = False
        '
        'custPreBox
        '
        Me.custPreBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.custPreBox.Location = New System.Drawing.Point(792, 297)
        Me.custPreBox.MaxLength = 5
        Me.custPreBox.Name = "custPreBox"
        Me.custPreBox.Size = New System.Drawing.Size(48, 21)
        Me.custPreBox.TabIndex = 21
        Me.custPreBox.Tag = "Enter  a code to put in front of customer scan card to select accounts by barcode " & _
            "scan.  "
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.BackColor = System.Drawing.Color.Transparent
        Me.Label40.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label40.Location = New System.Drawing.Point(393, 300)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(396, 15)
        Me.Label40.TabIndex = 301
        Me.Label40.Tag = "Enter up to Four Letters on start of barcode for account cards . "
        Me.Label40.Text = "Pre Code for Customer Cards when Scanning customers account cards."
        '
        'OrderOnlyUnpaidCk
        '
        Me.OrderOnlyUnpaidCk.AutoSize = True
        Me.OrderOnlyUnpaidCk.BackColor = System.Drawing.Color.Transparent
        Me.OrderOnlyUnpaidCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OrderOnlyUnpaidCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.OrderOnlyUnpaidCk.Location = New System.Drawing.Point(287, 217)
        Me.OrderOnlyUnpaidCk.Name = "OrderOnlyUnpaidCk"
        Me.OrderOnlyUnpaidCk.Size = New System.Drawing.Size(94, 19)
        Me.OrderOnlyUnpaidCk.TabIndex = 8
        Me.OrderOnlyUnpaidCk.Tag = "Tick to ask for the order number only if sale was not paid."
        Me.OrderOnlyUnpaidCk.Text = "Unpaid only."
        Me.OrderOnlyUnpaidCk.UseVisualStyleBackColor = False
        '
        'ArchLockCk
        '
        Me.ArchLockCk.AutoSize = True
        Me.ArchLockCk.BackColor = System.Drawing.Color.Transparent
        Me.ArchLockCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ArchLockCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ArchLockCk.Location = New System.Drawing.Point(38, 437)
        Me.ArchLockCk.Name = "ArchLockCk"
        Me.ArchLockCk.Size = New System.Drawing.Size(336, 20)
        Me.ArchLockCk.TabIndex = 23
        Me.ArchLockCk.Tag = "Tick this option to ""Change Pin"" Lock Archives of sales only work if a Pin is used" & _
            "."
        Me.ArchLockCk.Text = "Tick this option to 'Change Pin' Lock Sales Archives."
        Me.ArchLockCk.UseVisualStyleBackColor = False
        '
        'showCostCk
        '
        Me.showCostCk.AutoSize = True
        Me.showCostCk.BackColor = System.Drawing.Color.Transparent
        Me.showCostCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.showCostCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.showCostCk.Location = New System.Drawing.Point(28, 271)
        Me.showCostCk.Name = "showCostCk"
        Me.showCostCk.Size = New System.Drawing.Size(349, 19)
        Me.showCostCk.TabIndex = 10
        Me.showCostCk.Tag = "Tick to show Date / Cost Price when entering sell price  and maximun Discount on i" & _
            "nput Dialogs."
        Me.showCostCk.Text = "Show Cost Price and Maximun Discounts on input Dialogs. "
        Me.showCostCk.UseVisualStyleBackColor = False
        '
        'term7daysCk
        '
        Me.term7daysCk.AutoSize = True
        Me.term7daysCk.BackColor = System.Drawing.Color.Transparent
        Me.term7daysCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.term7daysCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.term7daysCk.Location = New System.Drawing.Point(28, 298)
        Me.term7daysCk.Name = "term7daysCk"
        Me.term7daysCk.Size = New System.Drawing.Size(287, 19)
        Me.term7daysCk.TabIndex = 11
        Me.term7daysCk.Tag = "Tick to have only Accounts with Terms greater than 7 Days to put goods on account" & _
            " , the rest must pay."
        Me.term7daysCk.Text = "Accounts must have Terms greater than 7 Days ."
        Me.term7daysCk.UseVisualStyleBackColor = False
        '
        'LastInvNoBox
        '
        Me.LastInvNoBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LastInvNoBox.Location = New System.Drawing.Point(555, 251)
        Me.LastInvNoBox.MaxLength = 10
        Me.LastInvNoBox.Name = "LastInvNoBox"
        Me.LastInvNoBox.Size = New System.Drawing.Size(226, 24)
        Me.LastInvNoBox.TabIndex = 20
        Me.LastInvNoBox.Tag = "Enter the Invoice number for the cash sales to start from."
        Me.LastInvNoBox.Visible = False
        '
        'lastInvNoBut
        '
        Me.lastInvNoBut.BackColor = System.Drawing.Color.Transparent
        Me.lastInvNoBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.lastInvNoBut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(183, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.lastInvNoBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(183, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.lastInvNoBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Linen
        Me.lastInvNoBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lastInvNoBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lastInvNoBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lastInvNoBut.Image = CType(resources.GetObject("lastInvNoBut.Image"), System.Drawing.Image)
        Me.lastInvNoBut.Location = New System.Drawing.Point(393, 239)
        Me.lastInvNoBut.Name = "lastInvNoBut"
        Me.lastInvNoBut.Size = New System.Drawing.Size(145, 52)
        Me.lastInvNoBut.TabIndex = 19
        Me.lastInvNoBut.Tag = "Click to change the last Invoice Number for cash sales only."
        Me.lastInvNoBut.Text = " Change last" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "   Invoice Number"
        Me.lastInvNoBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.lastInvNoBut.UseVisualStyleBackColor = False
        '
        'askChequeCk
        '
        Me.askChequeCk.AutoSize = True
        Me.askChequeCk.BackColor = System.Drawing.Color.Transparent
        Me.askChequeCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.askChequeCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.askChequeCk.Location = New System.Drawing.Point(28, 244)
        Me.askChequeCk.Name = "askChequeCk"
        Me.askChequeCk.Size = New System.Drawing.Size(285, 19)
        Me.askChequeCk.TabIndex = 9
        Me.askChequeCk.Tag = "Tick to Ask for Cheque Number when finalising Invoice."
        Me.askChequeCk.Text = "Ask for Cheque Number when finalising Invoice."
        Me.askChequeCk.UseVisualStyleBackColor = False
        '
        'OrderCk
        '
        Me.OrderCk.AutoSize = True
        Me.OrderCk.BackColor = System.Drawing.Color.Transparent
        Me.OrderCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OrderCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.OrderCk.Location = New System.Drawing.Point(28, 217)
        Me.OrderCk.Name = "OrderCk"
        Me.OrderCk.Size = New System.Drawing.Size(263, 19)
        Me.OrderCk.TabIndex = 7
        Me.OrderCk.Tag = "Tick to Ask for Order Number when finalising Invoice."
        Me.OrderCk.Text = "Ask for Order Number when finalising Sale. "
        Me.OrderCk.UseVisualStyleBackColor = False
        '
        'bookDnBut
        '
        Me.bookDnBut.BackColor = System.Drawing.Color.Transparent
        Me.bookDnBut.BackgroundImage = CType(resources.GetObject("bookDnBut.BackgroundImage"), System.Drawing.Image)
        Me.bookDnBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.bookDnBut.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.bookDnBut.FlatAppearance.BorderSize = 0
        Me.bookDnBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGoldenrod
        Me.bookDnBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(202, Byte), Integer))
        Me.bookDnBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bookDnBut.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.bookDnBut.Location = New System.Drawing.Point(142, 33)
        Me.bookDnBut.Name = "bookDnBut"
        Me.bookDnBut.Size = New System.Drawing.Size(46, 42)
        Me.bookDnBut.TabIndex = 287
        Me.bookDnBut.Tag = "Click to go Down 1 Invoice Book"
        Me.bookDnBut.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.bookDnBut.UseVisualStyleBackColor = False
        '
        'BookUpbut
        '
        Me.BookUpbut.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(193, Byte), Integer))
        Me.BookUpbut.BackgroundImage = CType(resources.GetObject("BookUpbut.BackgroundImage"), System.Drawing.Image)
        Me.BookUpbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BookUpbut.FlatAppearance.BorderSize = 0
        Me.BookUpbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGoldenrod
        Me.BookUpbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(202, Byte), Integer))
        Me.BookUpbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BookUpbut.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BookUpbut.Location = New System.Drawing.Point(28, 33)
        Me.BookUpbut.Name = "BookUpbut"
        Me.BookUpbut.Size = New System.Drawing.Size(46, 42)
        Me.BookUpbut.TabIndex = 288
        Me.BookUpbut.Tag = "Click to go Up 1 Invoice Book"
        Me.BookUpbut.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.BookUpbut.UseVisualStyleBackColor = False
        '
        'Label59
        '
        Me.Label59.BackColor = System.Drawing.Color.Transparent
        Me.Label59.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label59.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label59.Location = New System.Drawing.Point(35, 383)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(205, 21)
        Me.Label59.TabIndex = 286
        Me.Label59.Text = "Archive Options"
        '
        'ArchivesCK
        '
        Me.ArchivesCK.AutoSize = True
        Me.ArchivesCK.BackColor = System.Drawing.Color.Transparent
        Me.ArchivesCK.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ArchivesCK.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ArchivesCK.Location = New System.Drawing.Point(38, 411)
        Me.ArchivesCK.Name = "ArchivesCK"
        Me.ArchivesCK.Size = New System.Drawing.Size(289, 20)
        Me.ArchivesCK.TabIndex = 22
        Me.ArchivesCK.Tag = "Tick this option to Turn on Archives of sales to keep track of sales."
        Me.ArchivesCK.Text = "Tick this option to Turn on Archives of sales, "
        Me.ArchivesCK.UseVisualStyleBackColor = False
        '
        'Button11
        '
        Me.Button11.BackColor = System.Drawing.Color.Transparent
        Me.Button11.Enabled = False
        Me.Button11.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(183, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.Button11.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button11.Location = New System.Drawing.Point(26, 376)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(355, 91)
        Me.Button11.TabIndex = 284
        Me.Button11.UseVisualStyleBackColor = False
        '
        'PointsBox
        '
        Me.PointsBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PointsBox.Location = New System.Drawing.Point(518, 210)
        Me.PointsBox.MaxLength = 1
        Me.PointsBox.Name = "PointsBox"
        Me.PointsBox.Size = New System.Drawing.Size(32, 21)
        Me.PointsBox.TabIndex = 18
        Me.PointsBox.Tag = "Enter the number of Point per Dollar as a Default Minimum for all Invoice Lines."
        '
        'defaultTaxBox
        '
        Me.defaultTaxBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.defaultTaxBox.Location = New System.Drawing.Point(235, 107)
        Me.defaultTaxBox.MaxLength = 4
        Me.defaultTaxBox.Name = "defaultTaxBox"
        Me.defaultTaxBox.Size = New System.Drawing.Size(41, 21)
        Me.defaultTaxBox.TabIndex = 3
        Me.defaultTaxBox.Tag = "Enter the Tax rate eg:  10   "
        Me.defaultTaxBox.Text = "10"
        Me.defaultTaxBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'SoundCk
        '
        Me.SoundCk.AutoSize = True
        Me.SoundCk.BackColor = System.Drawing.Color.Transparent
        Me.SoundCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SoundCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SoundCk.Location = New System.Drawing.Point(28, 190)
        Me.SoundCk.Name = "SoundCk"
        Me.SoundCk.Size = New System.Drawing.Size(111, 19)
        Me.SoundCk.TabIndex = 6
        Me.SoundCk.Tag = "Tick to Turn Sounds Off."
        Me.SoundCk.Text = "Turn Sound Off."
        Me.SoundCk.UseVisualStyleBackColor = False
        '
        'loadLastBut
        '
        Me.loadLastBut.BackColor = System.Drawing.Color.Transparent
        Me.loadLastBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.loadLastBut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(183, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.loadLastBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(183, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.loadLastBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Linen
        Me.loadLastBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.loadLastBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.loadLastBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.loadLastBut.Image = CType(resources.GetObject("loadLastBut.Image"), System.Drawing.Image)
        Me.loadLastBut.Location = New System.Drawing.Point(456, 455)
        Me.loadLastBut.Name = "loadLastBut"
        Me.loadLastBut.Size = New System.Drawing.Size(100, 70)
        Me.loadLastBut.TabIndex = 36
        Me.loadLastBut.Tag = "Click to Load the last saved settings. "
        Me.loadLastBut.Text = "Load Last Saved Settings"
        Me.loadLastBut.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.loadLastBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.loadLastBut.UseVisualStyleBackColor = False
        '
        'PrintSetBut
        '
        Me.PrintSetBut.BackColor = System.Drawing.Color.Transparent
        Me.PrintSetBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PrintSetBut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(183, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.PrintSetBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(183, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.PrintSetBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Linen
        Me.PrintSetBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.PrintSetBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PrintSetBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PrintSetBut.Image = CType(resources.GetObject("PrintSetBut.Image"), System.Drawing.Image)
        Me.PrintSetBut.Location = New System.Drawing.Point(682, 455)
        Me.PrintSetBut.Name = "PrintSetBut"
        Me.PrintSetBut.Size = New System.Drawing.Size(100, 70)
        Me.PrintSetBut.TabIndex = 33
        Me.PrintSetBut.Tag = "Click to Select the printer and it's setting."
        Me.PrintSetBut.Text = "Pri&nter Setup"
        Me.PrintSetBut.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PrintSetBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.PrintSetBut.UseVisualStyleBackColor = False
        '
        'okBut
        '
        Me.okBut.BackColor = System.Drawing.Color.Transparent
        Me.okBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.okBut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(183, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.okBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(183, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.okBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Linen
        Me.okBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.okBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.okBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.okBut.Image = CType(resources.GetObject("okBut.Image"), System.Drawing.Image)
        Me.okBut.Location = New System.Drawing.Point(795, 455)
        Me.okBut.Name = "okBut"
        Me.okBut.Size = New System.Drawing.Size(100, 70)
        Me.okBut.TabIndex = 32
        Me.okBut.Tag = "Click to return to main screen and save. "
        Me.okBut.Text = "&Save Return"
        Me.okBut.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.okBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.okBut.UseVisualStyleBackColor = False
        '
        'lettHeadBut
        '
        Me.lettHeadBut.BackColor = System.Drawing.Color.Transparent
        Me.lettHeadBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.lettHeadBut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(183, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.lettHeadBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(183, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.lettHeadBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Linen
        Me.lettHeadBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lettHeadBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lettHeadBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lettHeadBut.Image = CType(resources.GetObject("lettHeadBut.Image"), System.Drawing.Image)
        Me.lettHeadBut.Location = New System.Drawing.Point(569, 455)
        Me.lettHeadBut.Name = "lettHeadBut"
        Me.lettHeadBut.Size = New System.Drawing.Size(100, 70)
        Me.lettHeadBut.TabIndex = 34
        Me.lettHeadBut.Tag = "Click to show  and edit your letter head."
        Me.lettHeadBut.Text = "Letter Head"
        Me.lettHeadBut.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.lettHeadBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.lettHeadBut.UseVisualStyleBackColor = False
        '
        'AutoTaxRateCk
        '
        Me.AutoTaxRateCk.AutoSize = True
        Me.AutoTaxRateCk.BackColor = System.Drawing.Color.Transparent
        Me.AutoTaxRateCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AutoTaxRateCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.AutoTaxRateCk.Location = New System.Drawing.Point(28, 109)
        Me.AutoTaxRateCk.Name = "AutoTaxRateCk"
        Me.AutoTaxRateCk.Size = New System.Drawing.Size(350, 19)
        Me.AutoTaxRateCk.TabIndex = 2
        Me.AutoTaxRateCk.Tag = "Tick to Automatically put Tax rate in Tax column if a Rate is not typed in, You mu" & _
            "st enter 0 for No GST. "
        Me.AutoTaxRateCk.Text = "Automatically put Default Tax rate                  in Tax column.   "
        Me.AutoTaxRateCk.UseVisualStyleBackColor = False
        '
        'InvBookBox
        '
        Me.InvBookBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.InvBookBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InvBookBox.Location = New System.Drawing.Point(85, 36)
        Me.InvBookBox.MaxLength = 1
        Me.InvBookBox.Name = "InvBookBox"
        Me.InvBookBox.Size = New System.Drawing.Size(46, 35)
        Me.InvBookBox.TabIndex = 0
        Me.InvBookBox.Tag = "Cick to enter a invoice book Prefix ."
        Me.InvBookBox.Text = "A"
        Me.InvBookBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'FourDecCk
        '
        Me.FourDecCk.AutoSize = True
        Me.FourDecCk.BackColor = System.Drawing.Color.Transparent
        Me.FourDecCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FourDecCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FourDecCk.Location = New System.Drawing.Point(28, 163)
        Me.FourDecCk.Name = "FourDecCk"
    End Sub

End Class
