Partial Class pointForm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(pointForm))
        '
        'onholdbut
        '
        Me.onholdbut.BackColor = System.Drawing.Color.Transparent
        Me.onholdbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.onholdbut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(190, Byte), Integer))
        Me.onholdbut.FlatAppearance.CheckedBackColor = System.Drawing.Color.LimeGreen
        Me.onholdbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LimeGreen
        Me.onholdbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Honeydew
        Me.onholdbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.onholdbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.onholdbut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.onholdbut.Image = CType(resources.GetObject("onholdbut.Image"), System.Drawing.Image)
        Me.onholdbut.Location = New System.Drawing.Point(34, 110)
        Me.onholdbut.Name = "onholdbut"
        Me.onholdbut.Size = New System.Drawing.Size(122, 42)
        Me.onholdbut.TabIndex = 224
        Me.onholdbut.Tag = "Click to place a Iinvoice just started on hold   or   return one from hold."
        Me.onholdbut.Text = "    &On Hold"
        Me.onholdbut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.onholdbut.UseVisualStyleBackColor = False
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label16.Location = New System.Drawing.Point(792, 4)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(50, 13)
        Me.Label16.TabIndex = 223
        Me.Label16.Text = "Ver15.12"
        '
        'TillNumlabel
        '
        Me.TillNumlabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer))
        Me.TillNumlabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TillNumlabel.ForeColor = System.Drawing.Color.Cyan
        Me.TillNumlabel.Location = New System.Drawing.Point(915, 6)
        Me.TillNumlabel.Name = "TillNumlabel"
        Me.TillNumlabel.Size = New System.Drawing.Size(53, 15)
        Me.TillNumlabel.TabIndex = 222
        Me.TillNumlabel.Text = "Till 99"
        Me.TillNumlabel.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'StaffLabel
        '
        Me.StaffLabel.BackColor = System.Drawing.Color.DarkGreen
        Me.StaffLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StaffLabel.ForeColor = System.Drawing.Color.Yellow
        Me.StaffLabel.Location = New System.Drawing.Point(826, 31)
        Me.StaffLabel.Name = "StaffLabel"
        Me.StaffLabel.Size = New System.Drawing.Size(83, 52)
        Me.StaffLabel.TabIndex = 221
        Me.StaffLabel.Tag = "Staff sales persons name. "
        Me.StaffLabel.Text = "Staff"
        Me.StaffLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DCollateCk
        '
        Me.DCollateCk.AutoSize = True
        Me.DCollateCk.BackColor = System.Drawing.Color.Transparent
        Me.DCollateCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DCollateCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DCollateCk.Location = New System.Drawing.Point(520, 137)
        Me.DCollateCk.Name = "DCollateCk"
        Me.DCollateCk.Size = New System.Drawing.Size(96, 19)
        Me.DCollateCk.TabIndex = 9
        Me.DCollateCk.Tag = "Tick to Stop parts from collating on the invoice."
        Me.DCollateCk.Text = "Don't Collate"
        Me.DCollateCk.UseVisualStyleBackColor = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.BackgroundImage = CType(resources.GetObject("PictureBox1.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox1.InitialImage = Nothing
        Me.PictureBox1.Location = New System.Drawing.Point(787, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(215, 161)
        Me.PictureBox1.TabIndex = 215
        Me.PictureBox1.TabStop = False
        Me.PictureBox1.Tag = "Click Cash Drawer Picture   or  Press F2  to open drawer."
        '
        'Panel3
        '
        Me.Panel3.BackgroundImage = CType(resources.GetObject("Panel3.BackgroundImage"), System.Drawing.Image)
        Me.Panel3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel3.Controls.Add(Me.partDesLabel)
        Me.Panel3.Controls.Add(Me.partnumLabel)
        Me.Panel3.Controls.Add(Me.ScanOkBut)
        Me.Panel3.Controls.Add(Me.CustNameLabel)
        Me.Panel3.Controls.Add(Me.scanBox)
        Me.Panel3.Controls.Add(Me.Label24)
        Me.Panel3.Controls.Add(Me.findBut)
        Me.Panel3.Location = New System.Drawing.Point(185, 14)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(446, 118)
        Me.Panel3.TabIndex = 0
        '
        'partDesLabel
        '
        Me.partDesLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.partDesLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.partDesLabel.Location = New System.Drawing.Point(150, 95)
        Me.partDesLabel.Name = "partDesLabel"
        Me.partDesLabel.Size = New System.Drawing.Size(286, 15)
        Me.partDesLabel.TabIndex = 57
        Me.partDesLabel.Tag = "Description of found part."
        '
        'partnumLabel
        '
        Me.partnumLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.partnumLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.partnumLabel.Location = New System.Drawing.Point(10, 95)
        Me.partnumLabel.Name = "partnumLabel"
        Me.partnumLabel.Size = New System.Drawing.Size(134, 15)
        Me.partnumLabel.TabIndex = 56
        Me.partnumLabel.Tag = "Part Number found."
        '
        'ScanOkBut
        '
        Me.ScanOkBut.BackColor = System.Drawing.Color.Transparent
        Me.ScanOkBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ScanOkBut.FlatAppearance.BorderColor = System.Drawing.Color.DarkSeaGreen
        Me.ScanOkBut.FlatAppearance.CheckedBackColor = System.Drawing.Color.LimeGreen
        Me.ScanOkBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LimeGreen
        Me.ScanOkBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Honeydew
        Me.ScanOkBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ScanOkBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ScanOkBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ScanOkBut.Image = CType(resources.GetObject("ScanOkBut.Image"), System.Drawing.Image)
        Me.ScanOkBut.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ScanOkBut.Location = New System.Drawing.Point(272, 34)
        Me.ScanOkBut.Name = "ScanOkBut"
        Me.ScanOkBut.Size = New System.Drawing.Size(77, 54)
        Me.ScanOkBut.TabIndex = 1
        Me.ScanOkBut.Tag = "Click to except the part found."
        Me.ScanOkBut.Text = "Ok"
        Me.ScanOkBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ScanOkBut.UseVisualStyleBackColor = False
        '
        'CustNameLabel
        '
        Me.CustNameLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.CustNameLabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.CustNameLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CustNameLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CustNameLabel.Location = New System.Drawing.Point(11, 3)
        Me.CustNameLabel.Name = "CustNameLabel"
        Me.CustNameLabel.Size = New System.Drawing.Size(425, 25)
        Me.CustNameLabel.TabIndex = 220
        Me.CustNameLabel.Tag = "Customer Name on Invoice. F7 or click to change."
        Me.CustNameLabel.Text = "CASH SALE"
        Me.CustNameLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CustNameLabel.UseMnemonic = False
        '
        'scanBox
        '
        Me.scanBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.scanBox.Location = New System.Drawing.Point(11, 48)
        Me.scanBox.Name = "scanBox"
        Me.scanBox.Size = New System.Drawing.Size(254, 35)
        Me.scanBox.TabIndex = 0
        Me.scanBox.Tag = "Scan Barcode number into this box or just type in number."
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label24.Location = New System.Drawing.Point(10, 32)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(235, 15)
        Me.Label24.TabIndex = 55
        Me.Label24.Text = "SCAN BARCODE  or TYPE NUMBER"
        '
        'findBut
        '
        Me.findBut.BackColor = System.Drawing.Color.Transparent
        Me.findBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.findBut.FlatAppearance.BorderColor = System.Drawing.Color.DarkSeaGreen
        Me.findBut.FlatAppearance.CheckedBackColor = System.Drawing.Color.LimeGreen
        Me.findBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LimeGreen
        Me.findBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Honeydew
        Me.findBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.findBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.findBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.findBut.Image = CType(resources.GetObject("findBut.Image"), System.Drawing.Image)
        Me.findBut.Location = New System.Drawing.Point(359, 34)
        Me.findBut.Name = "findBut"
        Me.findBut.Size = New System.Drawing.Size(77, 54)
        Me.findBut.TabIndex = 2
        Me.findBut.Tag = "Click to List and Find Parts and select them for Invoice."
        Me.findBut.Text = "F3 &Find  ="
        Me.findBut.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.findBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.findBut.UseVisualStyleBackColor = False
        '
        'AskDisCk
        '
        Me.AskDisCk.AutoSize = True
        Me.AskDisCk.BackColor = System.Drawing.Color.Transparent
        Me.AskDisCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AskDisCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.AskDisCk.Location = New System.Drawing.Point(403, 137)
        Me.AskDisCk.Name = "AskDisCk"
        Me.AskDisCk.Size = New System.Drawing.Size(96, 19)
        Me.AskDisCk.TabIndex = 8
        Me.AskDisCk.Tag = "Tick to ask for a Discount on parts entered."
        Me.AskDisCk.Text = "Ask Discount"
        Me.AskDisCk.UseVisualStyleBackColor = False
        '
        'AskPriceCk
        '
        Me.AskPriceCk.AutoSize = True
        Me.AskPriceCk.BackColor = System.Drawing.Color.Transparent
        Me.AskPriceCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AskPriceCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.AskPriceCk.Location = New System.Drawing.Point(306, 137)
        Me.AskPriceCk.Name = "AskPriceCk"
        Me.AskPriceCk.Size = New System.Drawing.Size(76, 19)
        Me.AskPriceCk.TabIndex = 7
        Me.AskPriceCk.Tag = "Tick to ask for the Price on parts entered."
        Me.AskPriceCk.Text = "Ask Price"
        Me.AskPriceCk.UseVisualStyleBackColor = False
        '
        'AskQutCk
        '
        Me.AskQutCk.AutoSize = True
        Me.AskQutCk.BackColor = System.Drawing.Color.Transparent
        Me.AskQutCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AskQutCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.AskQutCk.Location = New System.Drawing.Point(190, 137)
        Me.AskQutCk.Name = "AskQutCk"
        Me.AskQutCk.Size = New System.Drawing.Size(95, 19)
        Me.AskQutCk.TabIndex = 6
        Me.AskQutCk.Tag = "Tick to ask for the Quantity on parts entered."
        Me.AskQutCk.Text = "Ask Quantity "
        Me.AskQutCk.UseVisualStyleBackColor = False
        '
        'discountTotBut
        '
        Me.discountTotBut.BackColor = System.Drawing.Color.Transparent
        Me.discountTotBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.discountTotBut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(190, Byte), Integer))
        Me.discountTotBut.FlatAppearance.CheckedBackColor = System.Drawing.Color.LimeGreen
        Me.discountTotBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LimeGreen
        Me.discountTotBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Honeydew
        Me.discountTotBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.discountTotBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.discountTotBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.discountTotBut.Image = CType(resources.GetObject("discountTotBut.Image"), System.Drawing.Image)
        Me.discountTotBut.Location = New System.Drawing.Point(34, 62)
        Me.discountTotBut.Name = "discountTotBut"
        Me.discountTotBut.Size = New System.Drawing.Size(122, 42)
        Me.discountTotBut.TabIndex = 1
        Me.discountTotBut.Tag = "Click to Discount the final invoice price."
        Me.discountTotBut.Text = "   &Discount Total"
        Me.discountTotBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.discountTotBut.UseVisualStyleBackColor = False
        '
        'adjTotBut
        '
        Me.adjTotBut.BackColor = System.Drawing.Color.Transparent
        Me.adjTotBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.adjTotBut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.adjTotBut.FlatAppearance.CheckedBackColor = System.Drawing.Color.LimeGreen
        Me.adjTotBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LimeGreen
        Me.adjTotBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Honeydew
        Me.adjTotBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.adjTotBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.adjTotBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.adjTotBut.Image = CType(resources.GetObject("adjTotBut.Image"), System.Drawing.Image)
        Me.adjTotBut.Location = New System.Drawing.Point(34, 14)
        Me.adjTotBut.Name = "adjTotBut"
        Me.adjTotBut.Size = New System.Drawing.Size(122, 42)
        Me.adjTotBut.TabIndex = 0
        Me.adjTotBut.Tag = "Click to Adjust Total of the final Invoice Total. "
        Me.adjTotBut.Text = "  &Adjust Total"
        Me.adjTotBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.adjTotBut.UseVisualStyleBackColor = False
        '
        'DiscountNxCk
        '
        Me.DiscountNxCk.Appearance = System.Windows.Forms.Appearance.Button
        Me.DiscountNxCk.BackColor = System.Drawing.Color.Transparent
        Me.DiscountNxCk.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.DiscountNxCk.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(187, Byte), Integer))
        Me.DiscountNxCk.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.DiscountNxCk.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Honeydew
        Me.DiscountNxCk.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.DiscountNxCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DiscountNxCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DiscountNxCk.Image = CType(resources.GetObject("DiscountNxCk.Image"), System.Drawing.Image)
        Me.DiscountNxCk.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.DiscountNxCk.Location = New System.Drawing.Point(661, 110)
        Me.DiscountNxCk.Name = "DiscountNxCk"
        Me.DiscountNxCk.Size = New System.Drawing.Size(122, 42)
        Me.DiscountNxCk.TabIndex = 5
        Me.DiscountNxCk.Tag = "Click to ask for a Discount on the next part entered then reset Button."
        Me.DiscountNxCk.Text = "F12 Discount" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " On Next"
        Me.DiscountNxCk.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.DiscountNxCk.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.DiscountNxCk.UseVisualStyleBackColor = False
        '
        'PriceNxCk
        '
        Me.PriceNxCk.Appearance = System.Windows.Forms.Appearance.Button
        Me.PriceNxCk.BackColor = System.Drawing.Color.Transparent
        Me.PriceNxCk.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PriceNxCk.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(190, Byte), Integer))
        Me.PriceNxCk.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.PriceNxCk.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Honeydew
        Me.PriceNxCk.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.PriceNxCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PriceNxCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PriceNxCk.Image = CType(resources.GetObject("PriceNxCk.Image"), System.Drawing.Image)
        Me.PriceNxCk.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PriceNxCk.Location = New System.Drawing.Point(661, 62)
        Me.PriceNxCk.Name = "PriceNxCk"
        Me.PriceNxCk.Size = New System.Drawing.Size(122, 42)
        Me.PriceNxCk.TabIndex = 4
        Me.PriceNxCk.Tag = "Click to ask for the Price on the next part entered then reset Button."
        Me.PriceNxCk.Text = "  F11  Price" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " On Next"
        Me.PriceNxCk.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.PriceNxCk.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.PriceNxCk.UseVisualStyleBackColor = False
        '
        'QtyNxCk
        '
        Me.QtyNxCk.Appearance = System.Windows.Forms.Appearance.Button
        Me.QtyNxCk.BackColor = System.Drawing.Color.Transparent
        Me.QtyNxCk.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.QtyNxCk.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.QtyNxCk.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.QtyNxCk.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Honeydew
        Me.QtyNxCk.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.QtyNxCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.QtyNxCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.QtyNxCk.Image = CType(resources.GetObject("QtyNxCk.Image"), System.Drawing.Image)
        Me.QtyNxCk.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.QtyNxCk.Location = New System.Drawing.Point(661, 14)
        Me.QtyNxCk.Name = "QtyNxCk"
        Me.QtyNxCk.Size = New System.Drawing.Size(122, 42)
        Me.QtyNxCk.TabIndex = 3
        Me.QtyNxCk.Tag = "Click to ask for the Quantity on the next part entered then reset Button."
        Me.QtyNxCk.Text = "F10 Quantity " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "On Next "
        Me.QtyNxCk.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.QtyNxCk.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.QtyNxCk.UseVisualStyleBackColor = False
        '
        'botpanel
        '
        Me.botpanel.BackColor = System.Drawing.Color.Silver
        Me.botpanel.BackgroundImage = Global.Point.My.Resources.Resources.butbar1
        Me.botpanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.botpanel.Controls.Add(Me.Label83)
        Me.botpanel.Controls.Add(Me.helpbox)
        Me.botpanel.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.botpanel.Location = New System.Drawing.Point(0, 663)
        Me.botpanel.Name = "botpanel"
        Me.botpanel.Size = New System.Drawing.Size(1008, 33)
        Me.botpanel.TabIndex = 202
        '
        'Label83
        '
        Me.Label83.BackColor = System.Drawing.Color.White
        Me.Label83.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label83.Location = New System.Drawing.Point(0, 0)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(1008, 1)
        Me.Label83.TabIndex = 2
        Me.Label83.Text = "Label83"
        '
        'helpbox
        '
        Me.helpbox.BackColor = System.Drawing.Color.Gainsboro
        Me.helpbox.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.helpbox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.helpbox.ForeColor = System.Drawing.Color.Black
        Me.helpbox.Location = New System.Drawing.Point(13, 7)
        Me.helpbox.Name = "helpbox"
        Me.helpbox.Size = New System.Drawing.Size(1048, 19)
        Me.helpbox.TabIndex = 0
        Me.helpbox.Tag = "Counter Systems  00 55501234    info@counter-systems.example"
        Me.helpbox.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'itemPanel
        '
        Me.itemPanel.BackgroundImage = CType(resources.GetObject("itemPanel.BackgroundImage"), System.Drawing.Image)
        Me.itemPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.itemPanel.Controls.Add(Me.toolsPanel)
        Me.itemPanel.Controls.Add(Me.editokBut)
        Me.itemPanel.Controls.Add(Me.listUpBut)
        Me.itemPanel.Controls.Add(Me.deletebut)
        Me.itemPanel.Controls.Add(Me.listDnBut)
        Me.itemPanel.Controls.Add(Me.editBut)
        Me.itemPanel.Controls.Add(Me.itemlistPanel)
        Me.itemPanel.Location = New System.Drawing.Point(1, 51)
        Me.itemPanel.Name = "itemPanel"
        Me.itemPanel.Size = New System.Drawing.Size(1021, 410)
        Me.itemPanel.TabIndex = 3
        Me.itemPanel.Visible = False
        '
        'toolsPanel
        '
        Me.toolsPanel.BackColor = System.Drawing.Color.Transparent
        Me.toolsPanel.Controls.Add(Me.payEftBut)
        Me.toolsPanel.Controls.Add(Me.PayCashBut)
        Me.toolsPanel.Controls.Add(Me.ArchiveBut)
        Me.toolsPanel.Controls.Add(Me.printlastBut)
        Me.toolsPanel.Controls.Add(Me.listInvBut)
        Me.toolsPanel.Controls.Add(Me.paywizBut)
        Me.toolsPanel.Location = New System.Drawing.Point(917, 161)
        Me.toolsPanel.Name = "toolsPanel"
        Me.toolsPanel.Size = New System.Drawing.Size(130, 249)
        Me.toolsPanel.TabIndex = 0
        '
        'payEftBut
        '
        Me.payEftBut.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.payEftBut.BackColor = System.Drawing.Color.Transparent
        Me.payEftBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.payEftBut.FlatAppearance.BorderColor = System.Drawing.Color.DarkSeaGreen
        Me.payEftBut.FlatAppearance.CheckedBackColor = System.Drawing.Color.LimeGreen
        Me.payEftBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LimeGreen
        Me.payEftBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Honeydew
        Me.payEftBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.payEftBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.payEftBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.payEftBut.Image = CType(resources.GetObject("payEftBut.Image"), System.Drawing.Image)
        Me.payEftBut.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.payEftBut.Location = New System.Drawing.Point(18, 144)
        Me.payEftBut.Name = "payEftBut"
        Me.payEftBut.Size = New System.Drawing.Size(80, 52)
        Me.payEftBut.TabIndex = 5
        Me.payEftBut.Tag = "Click to Find, List, View and Pay Invoices and Laybys."
        Me.payEftBut.Text = "Paid &Eftpos"
        Me.payEftBut.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.payEftBut.UseVisualStyleBackColor = False
        '
        'PayCashBut
        '
        Me.PayCashBut.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PayCashBut.BackColor = System.Drawing.Color.Transparent
        Me.PayCashBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PayCashBut.FlatAppearance.BorderColor = System.Drawing.Color.DarkSeaGreen
        Me.PayCashBut.FlatAppearance.CheckedBackColor = System.Drawing.Color.LimeGreen
        Me.PayCashBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LimeGreen
        Me.PayCashBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Honeydew
        Me.PayCashBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.PayCashBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PayCashBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PayCashBut.Image = CType(resources.GetObject("PayCashBut.Image"), System.Drawing.Image)
        Me.PayCashBut.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.PayCashBut.Location = New System.Drawing.Point(21, 86)
        Me.PayCashBut.Name = "PayCashBut"
        Me.PayCashBut.Size = New System.Drawing.Size(80, 52)
        Me.PayCashBut.TabIndex = 4
        Me.PayCashBut.Tag = "Click to Find, List, View and Pay Invoices and Laybys."
        Me.PayCashBut.Text = "Paid &Cash"
        Me.PayCashBut.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PayCashBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.PayCashBut.UseVisualStyleBackColor = False
        '
        'ArchiveBut
        '
        Me.ArchiveBut.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ArchiveBut.BackColor = System.Drawing.Color.Transparent
        Me.ArchiveBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ArchiveBut.FlatAppearance.BorderColor = System.Drawing.Color.DarkSeaGreen
        Me.ArchiveBut.FlatAppearance.CheckedBackColor = System.Drawing.Color.LimeGreen
        Me.ArchiveBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LimeGreen
        Me.ArchiveBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Honeydew
        Me.ArchiveBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ArchiveBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ArchiveBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ArchiveBut.Image = CType(resources.GetObject("ArchiveBut.Image"), System.Drawing.Image)
        Me.ArchiveBut.Location = New System.Drawing.Point(2, 123)
        Me.ArchiveBut.Name = "ArchiveBut"
        Me.ArchiveBut.Size = New System.Drawing.Size(80, 52)
        Me.ArchiveBut.TabIndex = 2
        Me.ArchiveBut.Tag = "Click to Show Archives list of Sales."
        Me.ArchiveBut.Text = "Archives"
        Me.ArchiveBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ArchiveBut.UseVisualStyleBackColor = False
        '
        'printlastBut
        '
        Me.printlastBut.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.printlastBut.BackColor = System.Drawing.Color.Transparent
        Me.printlastBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.printlastBut.FlatAppearance.BorderColor = System.Drawing.Color.DarkSeaGreen
        Me.printlastBut.FlatAppearance.CheckedBackColor = System.Drawing.Color.LimeGreen
        Me.printlastBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LimeGreen
        Me.printlastBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Honeydew
        Me.printlastBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.printlastBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.printlastBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.printlastBut.Image = CType(resources.GetObject("printlastBut.Image"), System.Drawing.Image)
        Me.printlastBut.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.printlastBut.Location = New System.Drawing.Point(2, 178)
        Me.printlastBut.Name = "printlastBut"
        Me.printlastBut.Size = New System.Drawing.Size(80, 52)
        Me.printlastBut.TabIndex = 3
        Me.printlastBut.Tag = "Click to Print last Invoice Written or Viewed."
        Me.printlastBut.Text = "&Print Last "
        Me.printlastBut.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.printlastBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.printlastBut.UseVisualStyleBackColor = False
        '
        'listInvBut
        '
        Me.listInvBut.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.listInvBut.BackColor = System.Drawing.Color.Transparent
        Me.listInvBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.listInvBut.FlatAppearance.BorderColor = System.Drawing.Color.DarkSeaGreen
        Me.listInvBut.FlatAppearance.CheckedBackColor = System.Drawing.Color.LimeGreen
        Me.listInvBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LimeGreen
        Me.listInvBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Honeydew
        Me.listInvBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.listInvBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.listInvBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.listInvBut.Image = CType(resources.GetObject("listInvBut.Image"), System.Drawing.Image)
        Me.listInvBut.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.listInvBut.Location = New System.Drawing.Point(2, 68)
        Me.listInvBut.Name = "listInvBut"
        Me.listInvBut.Size = New System.Drawing.Size(80, 52)
        Me.listInvBut.TabIndex = 1
        Me.listInvBut.Tag = "Click to Find, List, View and Pay Invoices and Laybys."
        Me.listInvBut.Text = " Inv / Layby"
        Me.listInvBut.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.listInvBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.listInvBut.UseVisualStyleBackColor = False
        '
        'paywizBut
        '
        Me.paywizBut.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.paywizBut.BackColor = System.Drawing.Color.Transparent
        Me.paywizBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.paywizBut.FlatAppearance.BorderColor = System.Drawing.Color.DarkSeaGreen
        Me.paywizBut.FlatAppearance.CheckedBackColor = System.Drawing.Color.LimeGreen
        Me.paywizBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LimeGreen
        Me.paywizBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Honeydew
        Me.paywizBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.paywizBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.paywizBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.paywizBut.Image = CType(resources.GetObject("paywizBut.Image"), System.Drawing.Image)
        Me.paywizBut.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.paywizBut.Location = New System.Drawing.Point(2, 13)
        Me.paywizBut.Name = "paywizBut"
        Me.paywizBut.Size = New System.Drawing.Size(80, 52)
        Me.paywizBut.TabIndex = 0
        Me.paywizBut.Tag = "Click to open stock control program."
        Me.paywizBut.Text = "F9                " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Pay Wizard"
        Me.paywizBut.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.paywizBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.paywizBut.UseVisualStyleBackColor = False
        '
        'editokBut
        '
        Me.editokBut.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.editokBut.BackColor = System.Drawing.Color.Transparent
        Me.editokBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.editokBut.FlatAppearance.BorderColor = System.Drawing.Color.DarkSeaGreen
        Me.editokBut.FlatAppearance.CheckedBackColor = System.Drawing.Color.LimeGreen
        Me.editokBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LimeGreen
        Me.editokBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Honeydew
        Me.editokBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.editokBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.editokBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.editokBut.Image = CType(resources.GetObject("editokBut.Image"), System.Drawing.Image)
        Me.editokBut.Location = New System.Drawing.Point(838, 355)
        Me.editokBut.Name = "editokBut"
        Me.editokBut.Size = New System.Drawing.Size(76, 52)
        Me.editokBut.TabIndex = 3
        Me.editokBut.Tag = "Click to Save Parts in list and exit to scan mode."
        Me.editokBut.Text = "F4 Done"
        Me.editokBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.editokBut.UseVisualStyleBackColor = False
        Me.editokBut.Visible = False
        '
        'listUpBut
        '
        Me.listUpBut.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.listUpBut.BackColor = System.Drawing.Color.Transparent
        Me.listUpBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.listUpBut.FlatAppearance.BorderColor = System.Drawing.Color.DarkSeaGreen
        Me.listUpBut.FlatAppearance.CheckedBackColor = System.Drawing.Color.LimeGreen
        Me.listUpBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LimeGreen
        Me.listUpBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Honeydew
        Me.listUpBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.listUpBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.listUpBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.listUpBut.Image = CType(resources.GetObject("listUpBut.Image"), System.Drawing.Image)
        Me.listUpBut.Location = New System.Drawing.Point(837, 174)
        Me.listUpBut.Name = "listUpBut"
        Me.listUpBut.Size = New System.Drawing.Size(76, 52)
        Me.listUpBut.TabIndex = 0
        Me.listUpBut.TabStop = False
        Me.listUpBut.Tag = "Click or hold down to Scroll Up the list.    "
        Me.listUpBut.Text = "Up"
        Me.listUpBut.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.listUpBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.listUpBut.UseVisualStyleBackColor = False
        '
        'deletebut
        '
        Me.deletebut.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.deletebut.BackColor = System.Drawing.Color.Transparent
        Me.deletebut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.deletebut.FlatAppearance.BorderColor = System.Drawing.Color.DarkSeaGreen
        Me.deletebut.FlatAppearance.CheckedBackColor = System.Drawing.Color.LimeGreen
        Me.deletebut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LimeGreen
        Me.deletebut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Honeydew
        Me.deletebut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.deletebut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.deletebut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.deletebut.Image = CType(resources.GetObject("deletebut.Image"), System.Drawing.Image)
        Me.deletebut.Location = New System.Drawing.Point(837, 284)
        Me.deletebut.Name = "deletebut"
        Me.deletebut.Size = New System.Drawing.Size(76, 52)
        Me.deletebut.TabIndex = 2
        Me.deletebut.Tag = "Click to Clear and or Again to delete the line."
        Me.deletebut.Text = "Clear / Del"
        Me.deletebut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.deletebut.UseVisualStyleBackColor = False
        '
        'listDnBut
        '
        Me.listDnBut.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.listDnBut.BackColor = System.Drawing.Color.Transparent
        Me.listDnBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.listDnBut.FlatAppearance.BorderColor = System.Drawing.Color.DarkSeaGreen
        Me.listDnBut.FlatAppearance.CheckedBackColor = System.Drawing.Color.LimeGreen
        Me.listDnBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LimeGreen
        Me.listDnBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Honeydew
        Me.listDnBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.listDnBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.listDnBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.listDnBut.Image = CType(resources.GetObject("listDnBut.Image"), System.Drawing.Image)
        Me.listDnBut.Location = New System.Drawing.Point(837, 229)
        Me.listDnBut.Name = "listDnBut"
        Me.listDnBut.Size = New System.Drawing.Size(76, 52)
        Me.listDnBut.TabIndex = 1
        Me.listDnBut.TabStop = False
        Me.listDnBut.Tag = "Click or hold down to Scroll Down the list.    "
        Me.listDnBut.Text = "Down"
        Me.listDnBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.listDnBut.UseVisualStyleBackColor = False
        '
        'editBut
        '
        Me.editBut.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.editBut.BackColor = System.Drawing.Color.Transparent
        Me.editBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.editBut.FlatAppearance.BorderColor = System.Drawing.Color.DarkSeaGreen
        Me.editBut.FlatAppearance.CheckedBackColor = System.Drawing.Color.LimeGreen
        Me.editBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LimeGreen
        Me.editBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Honeydew
        Me.editBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.editBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.editBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.editBut.Image = CType(resources.GetObject("editBut.Image"), System.Drawing.Image)
        Me.editBut.Location = New System.Drawing.Point(837, 339)
        Me.editBut.Name = "editBut"
        Me.editBut.Size = New System.Drawing.Size(76, 52)
        Me.editBut.TabIndex = 7
        Me.editBut.Tag = "Click to Edit Parts in list."
        Me.editBut.Text = "F4           " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Edit Parts"
        Me.editBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.editBut.UseVisualStyleBackColor = False
        '
        'itemlistPanel
        '
        Me.itemlistPanel.BackColor = System.Drawing.Color.Transparent
        Me.itemlistPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.itemlistPanel.Controls.Add(Me.lpt1label)
        Me.itemlistPanel.Controls.Add(Me.ppaylabel)
        Me.itemlistPanel.Controls.Add(Me.taxtotLabel)
        Me.itemlistPanel.Controls.Add(Me.changeLabel)
        Me.itemlistPanel.Controls.Add(Me.GtotLabel)
        Me.itemlistPanel.Controls.Add(Me.Label8)
        Me.itemlistPanel.Controls.Add(Me.Label7)
        Me.itemlistPanel.Controls.Add(Me.Label6)
        Me.itemlistPanel.Controls.Add(Me.editmodeLabel)
        Me.itemlistPanel.Controls.Add(Me.Label5)
        Me.itemlistPanel.Controls.Add(Me.Label4)
        Me.itemlistPanel.Controls.Add(Me.Label3)
        Me.itemlistPanel.Controls.Add(Me.Label2)
        Me.itemlistPanel.Controls.Add(Me.partBox7)
        Me.itemlistPanel.Controls.Add(Me.partBox6)
        Me.itemlistPanel.Controls.Add(Me.partBox5)
        Me.itemlistPanel.Controls.Add(Me.partBox4)
        Me.itemlistPanel.Controls.Add(Me.partBox3)
        Me.itemlistPanel.Controls.Add(Me.partBox2)
        Me.itemlistPanel.Controls.Add(Me.partBox1)
        Me.itemlistPanel.Controls.Add(Me.Label1)
        Me.itemlistPanel.Controls.Add(Me.TextBox7)
        Me.itemlistPanel.Controls.Add(Me.priceBox7)
        Me.itemlistPanel.Controls.Add(Me.TaxBox7)
        Me.itemlistPanel.Controls.Add(Me.QtyBox7)
        Me.itemlistPanel.Controls.Add(Me.TextBox6)
        Me.itemlistPanel.Controls.Add(Me.priceBox6)
        Me.itemlistPanel.Controls.Add(Me.TaxBox6)
        Me.itemlistPanel.Controls.Add(Me.QtyBox6)
        Me.itemlistPanel.Controls.Add(Me.TextBox5)
        Me.itemlistPanel.Controls.Add(Me.priceBox5)
        Me.itemlistPanel.Controls.Add(Me.TaxBox5)
        Me.itemlistPanel.Controls.Add(Me.QtyBox5)
        Me.itemlistPanel.Controls.Add(Me.TextBox4)
        Me.itemlistPanel.Controls.Add(Me.priceBox4)
        Me.itemlistPanel.Controls.Add(Me.TaxBox4)
        Me.itemlistPanel.Controls.Add(Me.QtyBox4)
        Me.itemlistPanel.Controls.Add(Me.TextBox3)
        Me.itemlistPanel.Controls.Add(Me.priceBox3)
        Me.itemlistPanel.Controls.Add(Me.TaxBox3)
        Me.itemlistPanel.Controls.Add(Me.QtyBox3)
        Me.itemlistPanel.Controls.Add(Me.TextBox2)
        Me.itemlistPanel.Controls.Add(Me.priceBox2)
        Me.itemlistPanel.Controls.Add(Me.TaxBox2)
        Me.itemlistPanel.Controls.Add(Me.QtyBox2)
        Me.itemlistPanel.Controls.Add(Me.TextBox1)
        Me.itemlistPanel.Controls.Add(Me.priceBox1)
        Me.itemlistPanel.Controls.Add(Me.TaxBox1)
        Me.itemlistPanel.Controls.Add(Me.QtyBox1)
        Me.itemlistPanel.Controls.Add(Me.Labelnum7)
        Me.itemlistPanel.Controls.Add(Me.Labelnum6)
        Me.itemlistPanel.Controls.Add(Me.Labelnum5)
        Me.itemlistPanel.Controls.Add(Me.Labelnum4)
        Me.itemlistPanel.Controls.Add(Me.Labelnum3)
        Me.itemlistPanel.Controls.Add(Me.Labelnum2)
        Me.itemlistPanel.Controls.Add(Me.Labelnum1)
        Me.itemlistPanel.Dock = System.Windows.Forms.DockStyle.Left
        Me.itemlistPanel.Location = New System.Drawing.Point(0, 0)
        Me.itemlistPanel.Name = "itemlistPanel"
        Me.itemlistPanel.Size = New System.Drawing.Size(833, 410)
        Me.itemlistPanel.TabIndex = 0
        Me.itemlistPanel.Tag = "2"
        '
        'lpt1label
        '
        Me.lpt1label.BackColor = System.Drawing.Color.Gold
        Me.lpt1label.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lpt1label.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lpt1label.Location = New System.Drawing.Point(287, 172)
        Me.lpt1label.Name = "lpt1label"
        Me.lpt1label.Size = New System.Drawing.Size(356, 90)
        Me.lpt1label.TabIndex = 225
        Me.lpt1label.Text = "Sending Data to the Docket Printer " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "If Program Freezes che" & _
            "ck Printer is" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "on and has paper."
        Me.lpt1label.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lpt1label.Visible = False
        '
        'ppaylabel
        '
        Me.ppaylabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ppaylabel.ForeColor = System.Drawing.Color.Firebrick
        Me.ppaylabel.Location = New System.Drawing.Point(488, 389)
        Me.ppaylabel.Name = "ppaylabel"
        Me.ppaylabel.Size = New System.Drawing.Size(284, 21)
        Me.ppaylabel.TabIndex = 210
        Me.ppaylabel.Text = "ppaylabel"
        Me.ppaylabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.ppaylabel.Visible = False
        '
        'taxtotLabel
        '
        Me.taxtotLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.taxtotLabel.BackColor = System.Drawing.Color.Honeydew
        Me.taxtotLabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.taxtotLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.taxtotLabel.ForeColor = System.Drawing.Color.Green
        Me.taxtotLabel.Location = New System.Drawing.Point(409, 365)
        Me.taxtotLabel.Name = "taxtotLabel"
        Me.taxtotLabel.Size = New System.Drawing.Size(114, 21)
        Me.taxtotLabel.TabIndex = 50
        Me.taxtotLabel.Tag = "Tax on Invoice."
        Me.taxtotLabel.Text = "$0.00"
        Me.taxtotLabel.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'changeLabel
        '
        Me.changeLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.changeLabel.BackColor = System.Drawing.Color.Honeydew
        Me.changeLabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.changeLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.changeLabel.ForeColor = System.Drawing.Color.RoyalBlue
        Me.changeLabel.Location = New System.Drawing.Point(125, 359)
        Me.changeLabel.Name = "changeLabel"
        Me.changeLabel.Size = New System.Drawing.Size(189, 30)
        Me.changeLabel.TabIndex = 49
        Me.changeLabel.Tag = "Change to be given."
        Me.changeLabel.Text = "$0.00"
        Me.changeLabel.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'GtotLabel
        '
        Me.GtotLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GtotLabel.BackColor = System.Drawing.Color.Honeydew
        Me.GtotLabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.GtotLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GtotLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.GtotLabel.Location = New System.Drawing.Point(624, 359)
        Me.GtotLabel.Name = "GtotLabel"
        Me.GtotLabel.Size = New System.Drawing.Size(199, 30)
        Me.GtotLabel.TabIndex = 48
        Me.GtotLabel.Tag = "Amount to be Paid on this Invoice."
        Me.GtotLabel.Text = "$0.00"
        Me.GtotLabel.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label8
        '
        Me.Label8.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(578, 366)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(44, 20)
        Me.Label8.TabIndex = 47
        Me.Label8.Text = "PAY"
        '
        'Label7
        '
        Me.Label7.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(360, 366)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(43, 20)
        Me.Label7.TabIndex = 46
        Me.Label7.Text = "TAX"
        '
        'Label6
        '
        Me.Label6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(766, 172)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(59, 15)
        Me.Label6.TabIndex = 45
        Me.Label6.Text = "Quantity"
        '
        'editmodeLabel
        '
        Me.editmodeLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.editmodeLabel.BackColor = System.Drawing.Color.Transparent
        Me.editmodeLabel.Font = New System.Drawing.Font("Times New Roman", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.editmodeLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.editmodeLabel.Location = New System.Drawing.Point(333, 113)
        Me.editmodeLabel.Name = "editmodeLabel"
        Me.editmodeLabel.Size = New System.Drawing.Size(326, 40)
        Me.editmodeLabel.TabIndex = 209
        Me.editmodeLabel.Text = "Edit Item Details Mode"
        Me.editmodeLabel.Visible = False
        '
        'Label5
        '
        Me.Label5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(733, 172)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(30, 15)
        Me.Label5.TabIndex = 44
        Me.Label5.Text = "Tax"
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(644, 172)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(69, 15)
        Me.Label4.TabIndex = 43
        Me.Label4.Text = "Sell Price"
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(362, 172)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(80, 15)
        Me.Label3.TabIndex = 42
        Me.Label3.Text = "Description"
        '
    End Sub
End Class
