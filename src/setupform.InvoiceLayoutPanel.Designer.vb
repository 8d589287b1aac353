Partial Class setupform
	Inherits System.Windows.Forms.Form

		'NOTE: The following procedure is required by the Windows Form Designer
        'It can be modified using the Windows Form Designer.  
        'Do not modify it using the code editor.
        <System.Diagnostics.DebuggerStepThrough()> _
        Private Sub InitializeComponentPart3()
            Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(setupform))
            Me.FourDecCk.Size = New System.Drawing.Size(293, 19)
            Me.FourDecCk.TabIndex = 5
            Me.FourDecCk.Tag = "Tick to Total ExTax Amounts to 4 decimal places .  Always Tick with G.S.T.)"
            Me.FourDecCk.Text = "Total ExTax to 4 decimal places (Tick with G.S.T.)"
            Me.FourDecCk.UseVisualStyleBackColor = False
            '
            'FiveCentCk
            '
            Me.FiveCentCk.AutoSize = True
            Me.FiveCentCk.BackColor = System.Drawing.Color.Transparent
            Me.FiveCentCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.FiveCentCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
            Me.FiveCentCk.Location = New System.Drawing.Point(28, 136)
            Me.FiveCentCk.Name = "FiveCentCk"
            Me.FiveCentCk.Size = New System.Drawing.Size(147, 19)
            Me.FiveCentCk.TabIndex = 4
            Me.FiveCentCk.Tag = "Tick to Round the total of the Invoice to 5 cents."
            Me.FiveCentCk.Text = "Round total to 5 cents."
            Me.FiveCentCk.UseVisualStyleBackColor = False
            '
            'GstCk
            '
            Me.GstCk.AutoSize = True
            Me.GstCk.BackColor = System.Drawing.Color.Transparent
            Me.GstCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.GstCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
            Me.GstCk.Location = New System.Drawing.Point(28, 83)
            Me.GstCk.Name = "GstCk"
            Me.GstCk.Size = New System.Drawing.Size(359, 19)
            Me.GstCk.TabIndex = 1
            Me.GstCk.Tag = "Tick to use G.S.T = Tax on sell Price OR Untick for Sales Tax = Tax on Buy Price"
            Me.GstCk.Text = "G.S.Tax =  Tax on sell Price   OR   Untick for Tax on Buy Price."
            Me.GstCk.UseVisualStyleBackColor = False
            '
            'LaybuyBox
            '
            Me.LaybuyBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.LaybuyBox.Location = New System.Drawing.Point(485, 139)
            Me.LaybuyBox.MaxLength = 60
            Me.LaybuyBox.Name = "LaybuyBox"
            Me.LaybuyBox.Size = New System.Drawing.Size(411, 21)
            Me.LaybuyBox.TabIndex = 16
            Me.LaybuyBox.Tag = "Enter a message you would like to print on your Layby's only"
            '
            'Label41
            '
            Me.Label41.AutoSize = True
            Me.Label41.BackColor = System.Drawing.Color.Transparent
            Me.Label41.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.Label41.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
            Me.Label41.Location = New System.Drawing.Point(390, 142)
            Me.Label41.Name = "Label41"
            Me.Label41.Size = New System.Drawing.Size(87, 15)
            Me.Label41.TabIndex = 109
            Me.Label41.Text = "Lay by Notpaid"
            '
            'Label38
            '
            Me.Label38.AutoSize = True
            Me.Label38.BackColor = System.Drawing.Color.Transparent
            Me.Label38.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.Label38.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
            Me.Label38.Location = New System.Drawing.Point(194, 39)
            Me.Label38.Name = "Label38"
            Me.Label38.Size = New System.Drawing.Size(168, 30)
            Me.Label38.TabIndex = 106
            Me.Label38.Text = "Save Account Invoices and" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Layby's to the Book Select" & _
                "ed. "
            '
            'PaidBox
            '
            Me.PaidBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.PaidBox.Location = New System.Drawing.Point(486, 174)
            Me.PaidBox.MaxLength = 60
            Me.PaidBox.Name = "PaidBox"
            Me.PaidBox.Size = New System.Drawing.Size(411, 21)
            Me.PaidBox.TabIndex = 17
            Me.PaidBox.Tag = "Enter a message you would like to print on your Paid Invoices only."
            '
            'notpaidBox
            '
            Me.notpaidBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.notpaidBox.Location = New System.Drawing.Point(485, 104)
            Me.notpaidBox.MaxLength = 60
            Me.notpaidBox.Name = "notpaidBox"
            Me.notpaidBox.Size = New System.Drawing.Size(411, 21)
            Me.notpaidBox.TabIndex = 15
            Me.notpaidBox.Tag = "Enter a message you would like to print on your not paid only Invoices ."
            '
            'Label34
            '
            Me.Label34.AutoSize = True
            Me.Label34.BackColor = System.Drawing.Color.Transparent
            Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.Label34.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
            Me.Label34.Location = New System.Drawing.Point(390, 177)
            Me.Label34.Name = "Label34"
            Me.Label34.Size = New System.Drawing.Size(83, 15)
            Me.Label34.TabIndex = 98
            Me.Label34.Text = "Paid / Receipt"
            '
            'Label35
            '
            Me.Label35.AutoSize = True
            Me.Label35.BackColor = System.Drawing.Color.Transparent
            Me.Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.Label35.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
            Me.Label35.Location = New System.Drawing.Point(390, 107)
            Me.Label35.Name = "Label35"
            Me.Label35.Size = New System.Drawing.Size(91, 15)
            Me.Label35.TabIndex = 97
            Me.Label35.Text = "Invoice Notpaid"
            '
            'noteBox2
            '
            Me.noteBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.noteBox2.Location = New System.Drawing.Point(486, 68)
            Me.noteBox2.MaxLength = 60
            Me.noteBox2.Name = "noteBox2"
            Me.noteBox2.Size = New System.Drawing.Size(411, 21)
            Me.noteBox2.TabIndex = 14
            Me.noteBox2.Tag = "Enter a 2nd message you would like to print on your invoice."
            '
            'noteBox1
            '
            Me.noteBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.noteBox1.Location = New System.Drawing.Point(486, 33)
            Me.noteBox1.MaxLength = 60
            Me.noteBox1.Name = "noteBox1"
            Me.noteBox1.Size = New System.Drawing.Size(411, 21)
            Me.noteBox1.TabIndex = 13
            Me.noteBox1.Tag = "Enter any message you would like to print on your invoice."
            '
            'Label27
            '
            Me.Label27.AutoSize = True
            Me.Label27.BackColor = System.Drawing.Color.Transparent
            Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.Label27.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
            Me.Label27.Location = New System.Drawing.Point(391, 71)
            Me.Label27.Name = "Label27"
            Me.Label27.Size = New System.Drawing.Size(90, 15)
            Me.Label27.TabIndex = 94
            Me.Label27.Text = "Message No 2."
            '
            'Label26
            '
            Me.Label26.AutoSize = True
            Me.Label26.BackColor = System.Drawing.Color.Transparent
            Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.Label26.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
            Me.Label26.Location = New System.Drawing.Point(390, 36)
            Me.Label26.Name = "Label26"
            Me.Label26.Size = New System.Drawing.Size(90, 15)
            Me.Label26.TabIndex = 93
            Me.Label26.Text = "Message No 1."
            '
            'Label7
            '
            Me.Label7.BackColor = System.Drawing.Color.White
            Me.Label7.Location = New System.Drawing.Point(0, 0)
            Me.Label7.Name = "Label7"
            Me.Label7.Size = New System.Drawing.Size(373, 2)
            Me.Label7.TabIndex = 24
            '
            'Label6
            '
            Me.Label6.BackColor = System.Drawing.Color.White
            Me.Label6.Location = New System.Drawing.Point(552, 0)
            Me.Label6.Name = "Label6"
            Me.Label6.Size = New System.Drawing.Size(375, 2)
            Me.Label6.TabIndex = 23
            '
            'Label5
            '
            Me.Label5.BackColor = System.Drawing.Color.White
            Me.Label5.Dock = System.Windows.Forms.DockStyle.Left
            Me.Label5.Location = New System.Drawing.Point(0, 0)
            Me.Label5.Name = "Label5"
            Me.Label5.Size = New System.Drawing.Size(2, 539)
            Me.Label5.TabIndex = 22
            '
            'Label4
            '
            Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(183, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(108, Byte), Integer))
            Me.Label4.Dock = System.Windows.Forms.DockStyle.Right
            Me.Label4.Location = New System.Drawing.Point(922, 0)
            Me.Label4.Name = "Label4"
            Me.Label4.Size = New System.Drawing.Size(2, 539)
            Me.Label4.TabIndex = 21
            '
            'Label3
            '
            Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(183, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(108, Byte), Integer))
            Me.Label3.Dock = System.Windows.Forms.DockStyle.Bottom
            Me.Label3.Location = New System.Drawing.Point(0, 539)
            Me.Label3.Name = "Label3"
            Me.Label3.Size = New System.Drawing.Size(924, 2)
            Me.Label3.TabIndex = 20
            '
            'Label48
            '
            Me.Label48.AutoSize = True
            Me.Label48.BackColor = System.Drawing.Color.Transparent
            Me.Label48.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.Label48.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
            Me.Label48.Location = New System.Drawing.Point(390, 213)
            Me.Label48.Name = "Label48"
            Me.Label48.Size = New System.Drawing.Size(414, 15)
            Me.Label48.TabIndex = 11
            Me.Label48.Tag = "Enter the number of Point per Dollar as a Default Minimum for all Invoice Lines. "
            Me.Label48.Text = "Points Per Dollar 1-9                  this is also the Default Minimum for all lines." & _
                ""
            '
            'invsetupPanel
            '
            Me.invsetupPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(255, Byte), Integer))
            Me.invsetupPanel.BackgroundImage = CType(resources.GetObject("invsetupPanel.BackgroundImage"), System.Drawing.Image)
            Me.invsetupPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
            Me.invsetupPanel.Controls.Add(Me.buildAskCk)
            Me.invsetupPanel.Controls.Add(Me.UnitWithTaxCk)
            Me.invsetupPanel.Controls.Add(Me.printInvCk)
            Me.invsetupPanel.Controls.Add(Me.LayBy2xCk)
            Me.invsetupPanel.Controls.Add(Me.taxpriceCk)
            Me.invsetupPanel.Controls.Add(Me.Label57)
            Me.invsetupPanel.Controls.Add(Me.prnCondCk)
            Me.invsetupPanel.Controls.Add(Me.BackPrnBut)
            Me.invsetupPanel.Controls.Add(Me.CondishBut)
            Me.invsetupPanel.Controls.Add(Me.loadLastBut1)
            Me.invsetupPanel.Controls.Add(Me.PrintSetBut1)
            Me.invsetupPanel.Controls.Add(Me.okBut1)
            Me.invsetupPanel.Controls.Add(Me.InvStatementCk)
            Me.invsetupPanel.Controls.Add(Me.IndentCk)
            Me.invsetupPanel.Controls.Add(Me.LineAmtCk)
            Me.invsetupPanel.Controls.Add(Me.NoPartCk)
            Me.invsetupPanel.Controls.Add(Me.ExtaxTotCk)
            Me.invsetupPanel.Controls.Add(Me.I2xCk)
            Me.invsetupPanel.Controls.Add(Me.RetailCk)
            Me.invsetupPanel.Controls.Add(Me.InvFormBox)
            Me.invsetupPanel.Controls.Add(Me.Label29)
            Me.invsetupPanel.Controls.Add(Me.Label28)
            Me.invsetupPanel.Controls.Add(Me.Label25)
            Me.invsetupPanel.Controls.Add(Me.Label24)
            Me.invsetupPanel.Controls.Add(Me.Label23)
            Me.invsetupPanel.Controls.Add(Me.alineleftbox)
            Me.invsetupPanel.Controls.Add(Me.alinetopbox)
            Me.invsetupPanel.Controls.Add(Me.Label2)
            Me.invsetupPanel.Controls.Add(Me.Label1)
            Me.invsetupPanel.Controls.Add(Me.LheadBut)
            Me.invsetupPanel.Controls.Add(Me.BlueChk)
            Me.invsetupPanel.Controls.Add(Me.boxsChk)
            Me.invsetupPanel.Controls.Add(Me.LHeadChk)
            Me.invsetupPanel.Controls.Add(Me.PictureBox5)
            Me.invsetupPanel.Controls.Add(Me.PictureBox4)
            Me.invsetupPanel.Controls.Add(Me.PictureBox3)
            Me.invsetupPanel.Controls.Add(Me.PictureBox2)
            Me.invsetupPanel.Controls.Add(Me.Label18)
            Me.invsetupPanel.Controls.Add(Me.Label19)
            Me.invsetupPanel.Controls.Add(Me.Label20)
            Me.invsetupPanel.Controls.Add(Me.Label21)
            Me.invsetupPanel.Controls.Add(Me.Label22)
            Me.invsetupPanel.Controls.Add(Me.Label85)
            Me.invsetupPanel.Controls.Add(Me.Label86)
            Me.invsetupPanel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.invsetupPanel.Location = New System.Drawing.Point(30, 101)
            Me.invsetupPanel.Name = "invsetupPanel"
            Me.invsetupPanel.Size = New System.Drawing.Size(924, 565)
            Me.invsetupPanel.TabIndex = 59
            Me.invsetupPanel.Tag = "GarroNex Software  08 55501234    info@garronex.example"
            '
            'UnitWithTaxCk
            '
            Me.UnitWithTaxCk.AutoSize = True
            Me.UnitWithTaxCk.BackColor = System.Drawing.Color.Transparent
            Me.UnitWithTaxCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.UnitWithTaxCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
            Me.UnitWithTaxCk.Location = New System.Drawing.Point(30, 165)
            Me.UnitWithTaxCk.Name = "UnitWithTaxCk"
            Me.UnitWithTaxCk.Size = New System.Drawing.Size(281, 19)
            Me.UnitWithTaxCk.TabIndex = 150
            Me.UnitWithTaxCk.Tag = "Tick to Show Line Item Unit prices with tax amount on Printout."
            Me.UnitWithTaxCk.Text = "Show Line Item Unit prices with tax on Printout."
            Me.UnitWithTaxCk.UseVisualStyleBackColor = False
            '
            'printInvCk
            '
            Me.printInvCk.AutoSize = True
            Me.printInvCk.BackColor = System.Drawing.Color.Transparent
            Me.printInvCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.printInvCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
            Me.printInvCk.Location = New System.Drawing.Point(30, 18)
            Me.printInvCk.Name = "printInvCk"
            Me.printInvCk.Size = New System.Drawing.Size(271, 20)
            Me.printInvCk.TabIndex = 0
            Me.printInvCk.Tag = "Tick to always print the Invoice when finalised. "
            Me.printInvCk.Text = "Always Print Invoice when finalised."
            Me.printInvCk.UseVisualStyleBackColor = False
            '
            'LayBy2xCk
            '
            Me.LayBy2xCk.BackColor = System.Drawing.Color.Transparent
            Me.LayBy2xCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.LayBy2xCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
            Me.LayBy2xCk.Location = New System.Drawing.Point(447, 124)
            Me.LayBy2xCk.Name = "LayBy2xCk"
            Me.LayBy2xCk.Size = New System.Drawing.Size(191, 24)
            Me.LayBy2xCk.TabIndex = 15
            Me.LayBy2xCk.Tag = "Tick to print Layby 2 times only when 'Print 2 times' is unticked above."
            Me.LayBy2xCk.Text = "Print Layby 2 times only."
            Me.LayBy2xCk.UseVisualStyleBackColor = False
            '
            'taxpriceCk
            '
            Me.taxpriceCk.BackColor = System.Drawing.Color.Transparent
            Me.taxpriceCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
            Me.taxpriceCk.Location = New System.Drawing.Point(30, 93)
            Me.taxpriceCk.Name = "taxpriceCk"
            Me.taxpriceCk.Size = New System.Drawing.Size(403, 19)
            Me.taxpriceCk.TabIndex = 3
            Me.taxpriceCk.Tag = "Tick to print tax as an amount not as a percentage.  If tax amount can be greater " &
                "than 999.99 then untick. (Unticked is standard) "
            Me.taxpriceCk.Text = "Print Tax Price - Not Percentage.  Untick if tax is > 999.99"
            Me.taxpriceCk.UseVisualStyleBackColor = False
            '
            'Label57
            '
            Me.Label57.AutoSize = True
            Me.Label57.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.Label57.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
            Me.Label57.Location = New System.Drawing.Point(151, 528)
            Me.Label57.Name = "Label57"
            Me.Label57.Size = New System.Drawing.Size(389, 15)
            Me.Label57.TabIndex = 149
            Me.Label57.Text = "NOTE : Payment options are set from within the Letter Head Designer. "
            '
            'prnCondCk
            '
            Me.prnCondCk.BackColor = System.Drawing.Color.White
            Me.prnCondCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.prnCondCk.Location = New System.Drawing.Point(415, 488)
            Me.prnCondCk.Name = "prnCondCk"
            Me.prnCondCk.Size = New System.Drawing.Size(156, 20)
            Me.prnCondCk.TabIndex = 16
            Me.prnCondCk.Tag = "Tick to Print conditions of sales on this Invoice layout 2 only"
            Me.prnCondCk.Text = "Print Conditions of Sale"
            Me.prnCondCk.UseCompatibleTextRendering = True
            Me.prnCondCk.UseVisualStyleBackColor = False
            '
            'BackPrnBut
            '
            Me.BackPrnBut.BackColor = System.Drawing.Color.Transparent
            Me.BackPrnBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
            Me.BackPrnBut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(155, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(220, Byte), Integer))
            Me.BackPrnBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.CornflowerBlue
            Me.BackPrnBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.AliceBlue
            Me.BackPrnBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
            Me.BackPrnBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.BackPrnBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
            Me.BackPrnBut.Image = CType(resources.GetObject("BackPrnBut.Image"), System.Drawing.Image)
            Me.BackPrnBut.Location = New System.Drawing.Point(788, 195)
            Me.BackPrnBut.Name = "BackPrnBut"
            Me.BackPrnBut.Size = New System.Drawing.Size(107, 70)
            Me.BackPrnBut.TabIndex = 31
            Me.BackPrnBut.Tag = "Click to Print Conditions of sales on the back of Invoices."
            Me.BackPrnBut.Text = "Print &Back of Page"
            Me.BackPrnBut.TextAlign = System.Drawing.ContentAlignment.BottomCenter
            Me.BackPrnBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
            Me.BackPrnBut.UseVisualStyleBackColor = False
            '
            'CondishBut
            '
            Me.CondishBut.BackColor = System.Drawing.Color.Transparent
            Me.CondishBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
            Me.CondishBut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(155, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(220, Byte), Integer))
            Me.CondishBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.CornflowerBlue
            Me.CondishBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.AliceBlue
            Me.CondishBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
            Me.CondishBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.CondishBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
            Me.CondishBut.Image = CType(resources.GetObject("CondishBut.Image"), System.Drawing.Image)
            Me.CondishBut.Location = New System.Drawing.Point(788, 111)
            Me.CondishBut.Name = "CondishBut"
            Me.CondishBut.Size = New System.Drawing.Size(107, 70)
            Me.CondishBut.TabIndex = 32
            Me.CondishBut.Tag = "Click to Input conditions of sales."
            Me.CondishBut.Text = "&Conditions of Sales"
            Me.CondishBut.TextAlign = System.Drawing.ContentAlignment.BottomCenter
            Me.CondishBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
            Me.CondishBut.UseVisualStyleBackColor = False
            '
            'loadLastBut1
            '
            Me.loadLastBut1.BackColor = System.Drawing.Color.Transparent
            Me.loadLastBut1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
            Me.loadLastBut1.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(155, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(220, Byte), Integer))
            Me.loadLastBut1.FlatAppearance.MouseDownBackColor = System.Drawing.Color.CornflowerBlue
            Me.loadLastBut1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.AliceBlue
            Me.loadLastBut1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
            Me.loadLastBut1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.loadLastBut1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
            Me.loadLastBut1.Image = CType(resources.GetObject("loadLastBut1.Image"), System.Drawing.Image)
            Me.loadLastBut1.Location = New System.Drawing.Point(788, 27)
            Me.loadLastBut1.Name = "loadLastBut1"
            Me.loadLastBut1.Size = New System.Drawing.Size(107, 70)
            Me.loadLastBut1.TabIndex = 33
            Me.loadLastBut1.Tag = "Click to Load the last saved settings, "
            Me.loadLastBut1.Text = "Load Last Saved Settings"
            Me.loadLastBut1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
            Me.loadLastBut1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
            Me.loadLastBut1.UseVisualStyleBackColor = False
            '
            'PrintSetBut1
            '
            Me.PrintSetBut1.BackColor = System.Drawing.Color.Transparent
            Me.PrintSetBut1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
            Me.PrintSetBut1.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(155, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(220, Byte), Integer))
            Me.PrintSetBut1.FlatAppearance.MouseDownBackColor = System.Drawing.Color.CornflowerBlue
            Me.PrintSetBut1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.AliceBlue
            Me.PrintSetBut1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
            Me.PrintSetBut1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.PrintSetBut1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
            Me.PrintSetBut1.Image = CType(resources.GetObject("PrintSetBut1.Image"), System.Drawing.Image)
            Me.PrintSetBut1.Location = New System.Drawing.Point(788, 363)
            Me.PrintSetBut1.Name = "PrintSetBut1"
            Me.PrintSetBut1.Size = New System.Drawing.Size(107, 70)
            Me.PrintSetBut1.TabIndex = 29
            Me.PrintSetBut1.Tag = "Click to Select the printer and it's setting."
            Me.PrintSetBut1.Text = "Pri&nter Setup"
            Me.PrintSetBut1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
            Me.PrintSetBut1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
            Me.PrintSetBut1.UseVisualStyleBackColor = False
            '
            'okBut1
            '
            Me.okBut1.BackColor = System.Drawing.Color.Transparent
            Me.okBut1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
            Me.okBut1.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(155, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(220, Byte), Integer))
            Me.okBut1.FlatAppearance.MouseDownBackColor = System.Drawing.Color.CornflowerBlue
            Me.okBut1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.AliceBlue
            Me.okBut1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
            Me.okBut1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.okBut1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
            Me.okBut1.Image = CType(resources.GetObject("okBut1.Image"), System.Drawing.Image)
            Me.okBut1.Location = New System.Drawing.Point(788, 451)
            Me.okBut1.Name = "okBut1"
            Me.okBut1.Size = New System.Drawing.Size(107, 70)
            Me.okBut1.TabIndex = 28
            Me.okBut1.Tag = "Click to return to main screen and save. "
            Me.okBut1.Text = "&Save Return"
            Me.okBut1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
            Me.okBut1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
            Me.okBut1.UseVisualStyleBackColor = False
            '
            'InvStatementCk
            '
            Me.InvStatementCk.AutoSize = True
            Me.InvStatementCk.BackColor = System.Drawing.Color.Transparent
            Me.InvStatementCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.InvStatementCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
            Me.InvStatementCk.Location = New System.Drawing.Point(30, 69)
            Me.InvStatementCk.Name = "InvStatementCk"
            Me.InvStatementCk.Size = New System.Drawing.Size(388, 19)
            Me.InvStatementCk.TabIndex = 2
            Me.InvStatementCk.Tag = "Tick to Print "" Invoice / Statement "" on Invoices as No Statement will be sent.  "
            Me.InvStatementCk.Text = "Print ""Invoice / Statement"" on Invoices as no Statement will be sent."
            Me.InvStatementCk.UseVisualStyleBackColor = False
            '
            'IndentCk
            '
            Me.IndentCk.AutoSize = True
            Me.IndentCk.BackColor = System.Drawing.Color.Transparent
            Me.IndentCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.IndentCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
            Me.IndentCk.Location = New System.Drawing.Point(30, 211)
            Me.IndentCk.Name = "IndentCk"
            Me.IndentCk.Size = New System.Drawing.Size(293, 19)
            Me.IndentCk.TabIndex = 7
            Me.IndentCk.Tag = "Tick to Indent the description to make Part number look like it has its own colum" &
                "n."
            Me.IndentCk.Text = "Put part numbers in column ( Indent Description )"
            Me.IndentCk.UseVisualStyleBackColor = False
            '
            'LineAmtCk
            '
            Me.LineAmtCk.AutoSize = True
            Me.LineAmtCk.BackColor = System.Drawing.Color.Transparent
            Me.LineAmtCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.LineAmtCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
            Me.LineAmtCk.Location = New System.Drawing.Point(30, 234)
            Me.LineAmtCk.Name = "LineAmtCk"
            Me.LineAmtCk.Size = New System.Drawing.Size(235, 19)
            Me.LineAmtCk.TabIndex = 8
            Me.LineAmtCk.Tag = "Tick to ask if you wish to print the each Item's  amounts on the form. "
            Me.LineAmtCk.Text = "Ask before printing Line Item amounts."
            Me.LineAmtCk.UseVisualStyleBackColor = False
            '
            'NoPartCk
            '
            Me.NoPartCk.BackColor = System.Drawing.Color.Transparent
            Me.NoPartCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.NoPartCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
            Me.NoPartCk.ImageAlign = System.Drawing.ContentAlignment.TopCenter
            Me.NoPartCk.Location = New System.Drawing.Point(30, 181)
            Me.NoPartCk.Name = "NoPartCk"
            Me.NoPartCk.Size = New System.Drawing.Size(217, 34)
            Me.NoPartCk.TabIndex = 6
            Me.NoPartCk.Tag = "Tick to stop Part numbers from printing on Forms."
            Me.NoPartCk.Text = "Dont Print Part Numbers on Forms."
            Me.NoPartCk.UseVisualStyleBackColor = False
            '
            'ExtaxTotCk
            '
            Me.ExtaxTotCk.BackColor = System.Drawing.Color.Transparent
            Me.ExtaxTotCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.ExtaxTotCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
            Me.ExtaxTotCk.Location = New System.Drawing.Point(30, 137)
            Me.ExtaxTotCk.Name = "ExtaxTotCk"
            Me.ExtaxTotCk.Size = New System.Drawing.Size(261, 28)
            Me.ExtaxTotCk.TabIndex = 5
            Me.ExtaxTotCk.Tag = "Tick to Show Line Item Totals as  a Extax amount on Printout."
            Me.ExtaxTotCk.Text = "Show Line Item Totals as Extax on Printout."
            Me.ExtaxTotCk.UseVisualStyleBackColor = False
            '
            'I2xCk
            '
            Me.I2xCk.AutoSize = True
            Me.I2xCk.BackColor = System.Drawing.Color.Transparent
            Me.I2xCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.I2xCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
            Me.I2xCk.Location = New System.Drawing.Point(661, 102)
            Me.I2xCk.Name = "I2xCk"
            Me.I2xCk.Size = New System.Drawing.Size(97, 19)
            Me.I2xCk.TabIndex = 14
            Me.I2xCk.Tag = "Tick to print out 2 copies when this form type is used."
            Me.I2xCk.Text = "Print 2 times."
            Me.I2xCk.UseVisualStyleBackColor = False
            '
            'RetailCk
            '
            Me.RetailCk.AutoSize = True
            Me.RetailCk.BackColor = System.Drawing.Color.Transparent
            Me.RetailCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.RetailCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
            Me.RetailCk.Location = New System.Drawing.Point(30, 117)
            Me.RetailCk.Name = "RetailCk"
            Me.RetailCk.Size = New System.Drawing.Size(345, 19)
            Me.RetailCk.TabIndex = 4
            Me.RetailCk.Tag = "Tick to Show Retail Prices on forms with Customer with ( Wholesale, Bulk && Trade" &
                " ) discounts."
            Me.RetailCk.Text = "Show Retail on forms with Rate( Wholesale, Bulk && Trade )"
            Me.RetailCk.UseVisualStyleBackColor = False
            '
            'InvFormBox
            '
            Me.InvFormBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.InvFormBox.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
            Me.InvFormBox.Location = New System.Drawing.Point(624, 99)
            Me.InvFormBox.MaxLength = 1
            Me.InvFormBox.Name = "InvFormBox"
            Me.InvFormBox.Size = New System.Drawing.Size(31, 21)
            Me.InvFormBox.TabIndex = 13
            Me.InvFormBox.Tag = "Enter the number of the form below you wish to use for Invoicing."
            Me.InvFormBox.Text = "1"
            Me.InvFormBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
            '
            'Label29
            '
            Me.Label29.AutoSize = True
            Me.Label29.BackColor = System.Drawing.Color.Transparent
            Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.Label29.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
            Me.Label29.Location = New System.Drawing.Point(444, 101)
            Me.Label29.Name = "Label29"
            Me.Label29.Size = New System.Drawing.Size(170, 15)
            Me.Label29.TabIndex = 15
            Me.Label29.Text = "Invoice, Layby form layout .....="
            '
            'Label28
            '
            Me.Label28.AutoSize = True
            Me.Label28.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
            Me.Label28.Enabled = False
            Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.Label28.Location = New System.Drawing.Point(615, 297)
            Me.Label28.Name = "Label28"
            Me.Label28.Size = New System.Drawing.Size(41, 27)
            Me.Label28.TabIndex = 56
            Me.Label28.Text = " 3 "
            '
            'Label25
            '
            Me.Label25.AutoSize = True
            Me.Label25.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
            Me.Label25.Enabled = False
            Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.Label25.Location = New System.Drawing.Point(427, 297)
            Me.Label25.Name = "Label25"
            Me.Label25.Size = New System.Drawing.Size(41, 27)
            Me.Label25.TabIndex = 55
            Me.Label25.Text = " 2 "
            '
            'Label24
            '
            Me.Label24.AutoSize = True
            Me.Label24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
            Me.Label24.Enabled = False
            Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.Label24.Location = New System.Drawing.Point(238, 297)
            Me.Label24.Name = "Label24"
            Me.Label24.Size = New System.Drawing.Size(41, 27)
            Me.Label24.TabIndex = 54
            Me.Label24.Text = " 1 "
            '
            'Label23
            '
            Me.Label23.AutoSize = True
            Me.Label23.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
            Me.Label23.Enabled = False
            Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.Label23.Location = New System.Drawing.Point(50, 297)
            Me.Label23.Name = "Label23"
            Me.Label23.Size = New System.Drawing.Size(41, 27)
            Me.Label23.TabIndex = 53
            Me.Label23.Text = " 0 "
            '
            'alineleftbox
            '
            Me.alineleftbox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.alineleftbox.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
            Me.alineleftbox.Location = New System.Drawing.Point(446, 72)
            Me.alineleftbox.Name = "alineleftbox"
            Me.alineleftbox.Size = New System.Drawing.Size(38, 21)
            Me.alineleftbox.TabIndex = 12
            Me.alineleftbox.Tag = "Click to enter number of mm to print from the Left of the page for the start of p" &
                "rinting "
            Me.alineleftbox.Text = "0"
            Me.alineleftbox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
            '
            'alinetopbox
            '
            Me.alinetopbox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.alinetopbox.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
            Me.alinetopbox.Location = New System.Drawing.Point(446, 44)
            Me.alinetopbox.Name = "alinetopbox"
            Me.alinetopbox.Size = New System.Drawing.Size(38, 21)
            Me.alinetopbox.TabIndex = 11
            Me.alinetopbox.Tag = "Click to enter number of mm to print from the top of the page for the start of pr" &
                "inting "
            Me.alinetopbox.Text = "0"
            Me.alinetopbox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
            '
            'Label2
            '
            Me.Label2.AutoSize = True
            Me.Label2.BackColor = System.Drawing.Color.Transparent
            Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
            Me.Label2.Location = New System.Drawing.Point(483, 75)
            Me.Label2.Name = "Label2"
            Me.Label2.Size = New System.Drawing.Size(272, 15)
            Me.Label2.TabIndex = 50
            Me.Label2.Text = "mm  Alignment to start Printing from Left of page."
            '
            'Label1
            '
            Me.Label1.AutoSize = True
            Me.Label1.BackColor = System.Drawing.Color.Transparent
            Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
            Me.Label1.Location = New System.Drawing.Point(483, 47)
            Me.Label1.Name = "Label1"
            Me.Label1.Size = New System.Drawing.Size(273, 15)
            Me.Label1.TabIndex = 49
            Me.Label1.Text = "mm  Alignment to start Printing from Top of page."
            '
            'LheadBut
            '
            Me.LheadBut.BackColor = System.Drawing.Color.Transparent
            Me.LheadBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
            Me.LheadBut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(155, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(220, Byte), Integer))
            Me.LheadBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.CornflowerBlue
            Me.LheadBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.AliceBlue
            Me.LheadBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
            Me.LheadBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.LheadBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
            Me.LheadBut.Image = CType(resources.GetObject("LheadBut.Image"), System.Drawing.Image)
            Me.LheadBut.Location = New System.Drawing.Point(788, 279)
            Me.LheadBut.Name = "LheadBut"
            Me.LheadBut.Size = New System.Drawing.Size(107, 70)
            Me.LheadBut.TabIndex = 30
            Me.LheadBut.Tag = "Click to show  and edit your letter head."
            Me.LheadBut.Text = "Letter Head"
            Me.LheadBut.TextAlign = System.Drawing.ContentAlignment.BottomCenter
            Me.LheadBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
            Me.LheadBut.UseVisualStyleBackColor = False
            '
            'BlueChk
            '
            Me.BlueChk.BackColor = System.Drawing.Color.Transparent
            Me.BlueChk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.BlueChk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
            Me.BlueChk.Location = New System.Drawing.Point(627, 29)
            Me.BlueChk.Name = "BlueChk"
            Me.BlueChk.Size = New System.Drawing.Size(152, 24)
            Me.BlueChk.TabIndex = 10
            Me.BlueChk.Tag = "Tick to print boxes in blue instead of black"
            Me.BlueChk.Text = "Print Boxes in Blue. "
            Me.BlueChk.UseVisualStyleBackColor = False
            '
            'boxsChk
            '
            Me.boxsChk.AutoSize = True
            Me.boxsChk.BackColor = System.Drawing.Color.Transparent
            Me.boxsChk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.boxsChk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
            Me.boxsChk.Location = New System.Drawing.Point(447, 19)
            Me.boxsChk.Name = "boxsChk"
            Me.boxsChk.Size = New System.Drawing.Size(183, 19)
            Me.boxsChk.TabIndex = 9
            Me.boxsChk.Tag = "Tick to print boxes if using plain white paper and not pre-printed forms"
            Me.boxsChk.Text = "Print Boxes on Plain Paper --"
            Me.boxsChk.UseVisualStyleBackColor = False
            '
            'LHeadChk
            '
            Me.LHeadChk.AutoSize = True
            Me.LHeadChk.BackColor = System.Drawing.Color.Transparent
            Me.LHeadChk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.LHeadChk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
            Me.LHeadChk.Location = New System.Drawing.Point(30, 45)
            Me.LHeadChk.Name = "LHeadChk"
            Me.LHeadChk.Size = New System.Drawing.Size(192, 19)
            Me.LHeadChk.TabIndex = 1
            Me.LHeadChk.Tag = "Tick to print the Letter Head on the Form Print outs. if you are not using your o" &
                "wn pre-printed Letter Heads"
            Me.LHeadChk.Text = "Print Letter Head on all Forms."
            Me.LHeadChk.UseVisualStyleBackColor = False
            '
            'PictureBox5
            '
            Me.PictureBox5.BackgroundImage = CType(resources.GetObject("PictureBox5.BackgroundImage"), System.Drawing.Image)
            Me.PictureBox5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
            Me.PictureBox5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
            Me.PictureBox5.Location = New System.Drawing.Point(407, 288)
            Me.PictureBox5.Name = "PictureBox5"
            Me.PictureBox5.Size = New System.Drawing.Size(168, 235)
            Me.PictureBox5.TabIndex = 38
            Me.PictureBox5.TabStop = False
            Me.PictureBox5.Tag = "Invoice layout samples"
            '
            'PictureBox4
            '
            Me.PictureBox4.BackgroundImage = CType(resources.GetObject("PictureBox4.BackgroundImage"), System.Drawing.Image)
            Me.PictureBox4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
            Me.PictureBox4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
            Me.PictureBox4.Location = New System.Drawing.Point(218, 288)
            Me.PictureBox4.Name = "PictureBox4"
            Me.PictureBox4.Size = New System.Drawing.Size(168, 235)
            Me.PictureBox4.TabIndex = 36
            Me.PictureBox4.TabStop = False
            Me.PictureBox4.Tag = "Invoice layout samples"
            '
            'PictureBox3
            '
            Me.PictureBox3.BackgroundImage = CType(resources.GetObject("PictureBox3.BackgroundImage"), System.Drawing.Image)
            Me.PictureBox3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
            Me.PictureBox3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
            Me.PictureBox3.Location = New System.Drawing.Point(596, 288)
            Me.PictureBox3.Name = "PictureBox3"
            Me.PictureBox3.Size = New System.Drawing.Size(168, 235)
            Me.PictureBox3.TabIndex = 34
            Me.PictureBox3.TabStop = False
            Me.PictureBox3.Tag = "Invoice layout samples"
            '
            'PictureBox2
            '
            Me.PictureBox2.BackgroundImage = CType(resources.GetObject("PictureBox2.BackgroundImage"), System.Drawing.Image)
            Me.PictureBox2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
            Me.PictureBox2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
            Me.PictureBox2.Location = New System.Drawing.Point(29, 288)
            Me.PictureBox2.Name = "PictureBox2"
            Me.PictureBox2.Size = New System.Drawing.Size(168, 235)
            Me.PictureBox2.TabIndex = 33
            Me.PictureBox2.TabStop = False
            Me.PictureBox2.Tag = "Invoice layout samples"
            '
            'Label18
            '
            Me.Label18.BackColor = System.Drawing.Color.White
            Me.Label18.Location = New System.Drawing.Point(0, 0)
            Me.Label18.Name = "Label18"
            Me.Label18.Size = New System.Drawing.Size(558, 2)
            Me.Label18.TabIndex = 31
            '
            'Label19
            '
            Me.Label19.BackColor = System.Drawing.Color.CornflowerBlue
            Me.Label19.Dock = System.Windows.Forms.DockStyle.Right
            Me.Label19.Location = New System.Drawing.Point(922, 0)
            Me.Label19.Name = "Label19"
            Me.Label19.Size = New System.Drawing.Size(2, 563)
            Me.Label19.TabIndex = 30
            '
            'Label20
            '
            Me.Label20.BackColor = System.Drawing.Color.CornflowerBlue
            Me.Label20.Dock = System.Windows.Forms.DockStyle.Bottom
            Me.Label20.Location = New System.Drawing.Point(2, 563)
            Me.Label20.Name = "Label20"
            Me.Label20.Size = New System.Drawing.Size(922, 2)
            Me.Label20.TabIndex = 29
            '
            'Label21
            '
            Me.Label21.BackColor = System.Drawing.Color.White
            Me.Label21.Location = New System.Drawing.Point(737, 0)
            Me.Label21.Name = "Label21"
            Me.Label21.Size = New System.Drawing.Size(200, 2)
            Me.Label21.TabIndex = 26
            '
            'Label22
            '
            Me.Label22.BackColor = System.Drawing.Color.White
            Me.Label22.Dock = System.Windows.Forms.DockStyle.Left
            Me.Label22.Location = New System.Drawing.Point(0, 0)
            Me.Label22.Name = "Label22"
            Me.Label22.Size = New System.Drawing.Size(2, 565)
            Me.Label22.TabIndex = 25
            '
            'Label85
            '
            Me.Label85.BackColor = System.Drawing.Color.Transparent
            Me.Label85.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
            Me.Label85.Location = New System.Drawing.Point(19, 150)
            Me.Label85.Name = "Label85"
            Me.Label85.Size = New System.Drawing.Size(18, 24)
            Me.Label85.TabIndex = 151
            '
            'Label86
            '
            Me.Label86.BackColor = System.Drawing.Color.Transparent
            Me.Label86.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
            Me.Label86.Location = New System.Drawing.Point(19, 197)
            Me.Label86.Name = "Label86"
            Me.Label86.Size = New System.Drawing.Size(18, 23)
            Me.Label86.TabIndex = 152
            '
            'mainpanel
            '
            Me.mainpanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(158, Byte), Integer))
            Me.mainpanel.BackgroundImage = CType(resources.GetObject("mainpanel.BackgroundImage"), System.Drawing.Image)
            Me.mainpanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
            Me.mainpanel.Controls.Add(Me.Label89)
            Me.mainpanel.Controls.Add(Me.NotesLabel)
            Me.mainpanel.Controls.Add(Me.printcalcBut)
            Me.mainpanel.Controls.Add(Me.Label84)
            Me.mainpanel.Controls.Add(Me.doCalcBut)
            Me.mainpanel.Controls.Add(Me.resetzeroBut)
            Me.mainpanel.Controls.Add(Me.lastlogBut)
            Me.mainpanel.Controls.Add(Me.CalcDayBut)
            Me.mainpanel.Controls.Add(Me.TextBox16)
            Me.mainpanel.Controls.Add(Me.Label78)
            Me.mainpanel.Controls.Add(Me.TextBox15)
            Me.mainpanel.Controls.Add(Me.Label77)
            Me.mainpanel.Controls.Add(Me.TextBox14)
            Me.mainpanel.Controls.Add(Me.Label75)
            Me.mainpanel.Controls.Add(Me.TextBox13)
            Me.mainpanel.Controls.Add(Me.Label76)
            Me.mainpanel.Controls.Add(Me.totLabel11)
            Me.mainpanel.Controls.Add(Me.totLabel10)
            Me.mainpanel.Controls.Add(Me.totLabel9)
            Me.mainpanel.Controls.Add(Me.totLabel8)
            Me.mainpanel.Controls.Add(Me.totLabel7)
            Me.mainpanel.Controls.Add(Me.totLabel6)
            Me.mainpanel.Controls.Add(Me.totLabel5)
            Me.mainpanel.Controls.Add(Me.totLabel4)
            Me.mainpanel.Controls.Add(Me.totLabel3)
            Me.mainpanel.Controls.Add(Me.totLabel2)
            Me.mainpanel.Controls.Add(Me.totLabel1)
            Me.mainpanel.Controls.Add(Me.TextBox12)
            Me.mainpanel.Controls.Add(Me.TextBox11)
            Me.mainpanel.Controls.Add(Me.TextBox10)
            Me.mainpanel.Controls.Add(Me.TextBox9)
            Me.mainpanel.Controls.Add(Me.TextBox8)
            Me.mainpanel.Controls.Add(Me.TextBox7)
            Me.mainpanel.Controls.Add(Me.TextBox6)
            Me.mainpanel.Controls.Add(Me.TextBox5)
            Me.mainpanel.Controls.Add(Me.TextBox4)
            Me.mainpanel.Controls.Add(Me.TextBox3)
            Me.mainpanel.Controls.Add(Me.TextBox2)
            Me.mainpanel.Controls.Add(Me.TextBox1)
            Me.mainpanel.Controls.Add(Me.Label74)
            Me.mainpanel.Controls.Add(Me.Label73)
            Me.mainpanel.Controls.Add(Me.Label72)
            Me.mainpanel.Controls.Add(Me.Label71)
            Me.mainpanel.Controls.Add(Me.Label70)
            Me.mainpanel.Controls.Add(Me.Label65)
            Me.mainpanel.Controls.Add(Me.Label64)
            Me.mainpanel.Controls.Add(Me.Label63)
            Me.mainpanel.Controls.Add(Me.Label62)
            Me.mainpanel.Controls.Add(Me.Label61)
            Me.mainpanel.Controls.Add(Me.Label60)
            Me.mainpanel.Controls.Add(Me.Label52)
            Me.mainpanel.Controls.Add(Me.viewdaytakeBut)
            Me.mainpanel.Controls.Add(Me.LogDaybut)
            Me.mainpanel.Controls.Add(Me.loadlast3but)
            Me.mainpanel.Controls.Add(Me.printset3but)
            Me.mainpanel.Controls.Add(Me.lhead3but)
            Me.mainpanel.Controls.Add(Me.Button7)
            Me.mainpanel.Controls.Add(Me.Label58)
            Me.mainpanel.Controls.Add(Me.DaysTakeCk)
            Me.mainpanel.Controls.Add(Me.Button6)
            Me.mainpanel.Controls.Add(Me.Label10)
            Me.mainpanel.Controls.Add(Me.Label11)
            Me.mainpanel.Controls.Add(Me.Label8)
            Me.mainpanel.Controls.Add(Me.Label9)
            Me.mainpanel.Controls.Add(Me.Label80)
            Me.mainpanel.Controls.Add(Me.Label79)
            Me.mainpanel.Controls.Add(Me.Label81)
            Me.mainpanel.Controls.Add(Me.Label82)
            Me.mainpanel.Controls.Add(Me.Label83)
            Me.mainpanel.Controls.Add(Me.Label87)
            Me.mainpanel.Controls.Add(Me.coinLabel)
            Me.mainpanel.Location = New System.Drawing.Point(13, 383)
            Me.mainpanel.Name = "mainpanel"
            Me.mainpanel.Size = New System.Drawing.Size(924, 554)
            Me.mainpanel.TabIndex = 11
            Me.mainpanel.Tag = "GarroNex Software  08 55501234    info@garronex.example"
            '
            'Label89
            '
            Me.Label89.BackColor = System.Drawing.Color.Transparent
            Me.Label89.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.Label89.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
            Me.Label89.Location = New System.Drawing.Point(150, 332)
            Me.Label89.Name = "Label89"
            Me.Label89.Size = New System.Drawing.Size(115, 22)
            Me.Label89.TabIndex = 355
            Me.Label89.Text = "Total only Notes"
            Me.Label89.TextAlign = System.Drawing.ContentAlignment.MiddleRight
            '
            'NotesLabel
            '
            Me.NotesLabel.BackColor = System.Drawing.Color.Transparent
            Me.NotesLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.NotesLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
            Me.NotesLabel.Location = New System.Drawing.Point(266, 332)
            Me.NotesLabel.Name = "NotesLabel"
            Me.NotesLabel.Size = New System.Drawing.Size(100, 22)
            Me.NotesLabel.TabIndex = 354
            Me.NotesLabel.Text = "0.00"
            Me.NotesLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
            '
            'printcalcBut
            '
            Me.printcalcBut.Location = New System.Drawing.Point(736, 289)
            Me.printcalcBut.Name = "printcalcBut"
            Me.printcalcBut.Size = New System.Drawing.Size(87, 36)
            Me.printcalcBut.TabIndex = 351
            Me.printcalcBut.Tag = "Prints cash drawer amounts."
            Me.printcalcBut.Text = "Print"
            Me.printcalcBut.UseVisualStyleBackColor = True
            '
            'Label84
            '
            Me.Label84.BackColor = System.Drawing.Color.Transparent
            Me.Label84.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.Label84.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
            Me.Label84.Location = New System.Drawing.Point(392, 32)
            Me.Label84.Name = "Label84"
            Me.Label84.Size = New System.Drawing.Size(257, 21)
            Me.Label84.TabIndex = 350
            Me.Label84.Text = "TILL DRAWER CALCULATOR "
            '
            'doCalcBut
            '
            Me.doCalcBut.Location = New System.Drawing.Point(641, 289)
            Me.doCalcBut.Name = "doCalcBut"
            Me.doCalcBut.Size = New System.Drawing.Size(87, 36)
            Me.doCalcBut.TabIndex = 19
            Me.doCalcBut.Tag = "Calculates the Difference in drawer cash "
            Me.doCalcBut.Text = "Do Calc"
            Me.doCalcBut.UseVisualStyleBackColor = True
            '
        End Sub
End Class
