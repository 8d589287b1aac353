Partial Class setupform
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(setupform))
        '
        'card2Ck
        '
        Me.card2Ck.Location = New System.Drawing.Point(189, 245)
        Me.card2Ck.Name = "card2Ck"
        Me.card2Ck.Size = New System.Drawing.Size(82, 52)
        Me.card2Ck.TabIndex = 5
        Me.card2Ck.TabStop = False
        Me.card2Ck.Tag = "Card names  and categories for payments to ledger and number of bank its paid too " & _
            "can be changed. "
        Me.card2Ck.Text = "&2 Card"
        Me.card2Ck.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.card2Ck.UseVisualStyleBackColor = False
        '
        'Card3Ck
        '
        Me.Card3Ck.Appearance = System.Windows.Forms.Appearance.Button
        Me.Card3Ck.BackColor = System.Drawing.Color.Transparent
        Me.Card3Ck.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Card3Ck.FlatAppearance.BorderColor = System.Drawing.Color.DarkKhaki
        Me.Card3Ck.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Card3Ck.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.Card3Ck.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.Card3Ck.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Card3Ck.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Card3Ck.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Card3Ck.Location = New System.Drawing.Point(277, 245)
        Me.Card3Ck.Name = "Card3Ck"
        Me.Card3Ck.Size = New System.Drawing.Size(82, 52)
        Me.Card3Ck.TabIndex = 6
        Me.Card3Ck.TabStop = False
        Me.Card3Ck.Tag = "Card names  and categories for payments to ledger and number of bank its paid too " & _
            "can be changed. "
        Me.Card3Ck.Text = "&3 Card"
        Me.Card3Ck.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Card3Ck.UseVisualStyleBackColor = False
        '
        'card4Ck
        '
        Me.card4Ck.Appearance = System.Windows.Forms.Appearance.Button
        Me.card4Ck.BackColor = System.Drawing.Color.Transparent
        Me.card4Ck.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.card4Ck.FlatAppearance.BorderColor = System.Drawing.Color.DarkKhaki
        Me.card4Ck.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.card4Ck.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.card4Ck.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.card4Ck.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.card4Ck.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.card4Ck.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.card4Ck.Location = New System.Drawing.Point(365, 245)
        Me.card4Ck.Name = "card4Ck"
        Me.card4Ck.Size = New System.Drawing.Size(82, 52)
        Me.card4Ck.TabIndex = 7
        Me.card4Ck.TabStop = False
        Me.card4Ck.Tag = "Card names  and categories for payments to ledger and number of bank its paid too " & _
            "can be changed. "
        Me.card4Ck.Text = "&4 Card"
        Me.card4Ck.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.card4Ck.UseVisualStyleBackColor = False
        '
        'Card5Ck
        '
        Me.Card5Ck.Appearance = System.Windows.Forms.Appearance.Button
        Me.Card5Ck.BackColor = System.Drawing.Color.Transparent
        Me.Card5Ck.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Card5Ck.FlatAppearance.BorderColor = System.Drawing.Color.DarkKhaki
        Me.Card5Ck.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Card5Ck.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.Card5Ck.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.Card5Ck.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Card5Ck.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Card5Ck.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Card5Ck.Location = New System.Drawing.Point(453, 245)
        Me.Card5Ck.Name = "Card5Ck"
        Me.Card5Ck.Size = New System.Drawing.Size(82, 52)
        Me.Card5Ck.TabIndex = 8
        Me.Card5Ck.TabStop = False
        Me.Card5Ck.Tag = "Card names  and categories for payments to ledger and number of bank its paid too " & _
            "can be changed. "
        Me.Card5Ck.Text = "&5 Card"
        Me.Card5Ck.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Card5Ck.UseVisualStyleBackColor = False
        '
        'cashCk
        '
        Me.cashCk.Appearance = System.Windows.Forms.Appearance.Button
        Me.cashCk.BackColor = System.Drawing.Color.Transparent
        Me.cashCk.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cashCk.FlatAppearance.BorderColor = System.Drawing.Color.DarkKhaki
        Me.cashCk.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cashCk.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.cashCk.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.cashCk.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cashCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cashCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cashCk.Location = New System.Drawing.Point(717, 245)
        Me.cashCk.Name = "cashCk"
        Me.cashCk.Size = New System.Drawing.Size(82, 52)
        Me.cashCk.TabIndex = 11
        Me.cashCk.TabStop = False
        Me.cashCk.Tag = "Click to set category and bank paid to number for this button."
        Me.cashCk.Text = "&8 Cash"
        Me.cashCk.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cashCk.UseVisualStyleBackColor = False
        '
        'EftposCk
        '
        Me.EftposCk.Appearance = System.Windows.Forms.Appearance.Button
        Me.EftposCk.BackColor = System.Drawing.Color.Transparent
        Me.EftposCk.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.EftposCk.FlatAppearance.BorderColor = System.Drawing.Color.DarkKhaki
        Me.EftposCk.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.EftposCk.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.EftposCk.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.EftposCk.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.EftposCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EftposCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.EftposCk.Location = New System.Drawing.Point(629, 245)
        Me.EftposCk.Name = "EftposCk"
        Me.EftposCk.Size = New System.Drawing.Size(82, 52)
        Me.EftposCk.TabIndex = 10
        Me.EftposCk.TabStop = False
        Me.EftposCk.Tag = "Click to set category and bank paid to number for this button."
        Me.EftposCk.Text = "&7 Eftpos"
        Me.EftposCk.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.EftposCk.UseVisualStyleBackColor = False
        '
        'ChequeCk
        '
        Me.ChequeCk.Appearance = System.Windows.Forms.Appearance.Button
        Me.ChequeCk.BackColor = System.Drawing.Color.Transparent
        Me.ChequeCk.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ChequeCk.FlatAppearance.BorderColor = System.Drawing.Color.DarkKhaki
        Me.ChequeCk.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ChequeCk.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.ChequeCk.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.ChequeCk.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ChequeCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChequeCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ChequeCk.Location = New System.Drawing.Point(541, 245)
        Me.ChequeCk.Name = "ChequeCk"
        Me.ChequeCk.Size = New System.Drawing.Size(82, 52)
        Me.ChequeCk.TabIndex = 9
        Me.ChequeCk.TabStop = False
        Me.ChequeCk.Tag = "Click to set category and bank paid to number for this button."
        Me.ChequeCk.Text = "&6 Cheque"
        Me.ChequeCk.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChequeCk.UseVisualStyleBackColor = False
        '
        'card1ck
        '
        Me.card1ck.Appearance = System.Windows.Forms.Appearance.Button
        Me.card1ck.BackColor = System.Drawing.Color.Transparent
        Me.card1ck.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.card1ck.FlatAppearance.BorderColor = System.Drawing.Color.DarkKhaki
        Me.card1ck.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.card1ck.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.card1ck.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.card1ck.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.card1ck.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.card1ck.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.card1ck.Location = New System.Drawing.Point(101, 245)
        Me.card1ck.Name = "card1ck"
        Me.card1ck.Size = New System.Drawing.Size(82, 52)
        Me.card1ck.TabIndex = 4
        Me.card1ck.TabStop = False
        Me.card1ck.Tag = "Card names  and categories for payments to ledger and number of bank its paid too " & _
            "can be changed. "
        Me.card1ck.Text = "&1 Card"
        Me.card1ck.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.card1ck.UseVisualStyleBackColor = False
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.Color.Transparent
        Me.Button4.Enabled = False
        Me.Button4.FlatAppearance.BorderColor = System.Drawing.Color.DarkKhaki
        Me.Button4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button4.Location = New System.Drawing.Point(47, 195)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(819, 232)
        Me.Button4.TabIndex = 276
        Me.Button4.UseVisualStyleBackColor = False
        '
        'Button5
        '
        Me.Button5.BackColor = System.Drawing.Color.Transparent
        Me.Button5.Enabled = False
        Me.Button5.FlatAppearance.BorderColor = System.Drawing.Color.DarkKhaki
        Me.Button5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button5.Location = New System.Drawing.Point(47, 18)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(819, 158)
        Me.Button5.TabIndex = 277
        Me.Button5.UseVisualStyleBackColor = False
        '
        'topbarPanel
        '
        Me.topbarPanel.BackColor = System.Drawing.Color.Silver
        Me.topbarPanel.BackgroundImage = My.Resources.Resources.butbar1
        Me.topbarPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.topbarPanel.Controls.Add(Me.topbutpanel)
        Me.topbarPanel.Controls.Add(Me.biznamelabel)
        Me.topbarPanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.topbarPanel.Location = New System.Drawing.Point(0, 0)
        Me.topbarPanel.Name = "topbarPanel"
        Me.topbarPanel.Size = New System.Drawing.Size(926, 48)
        Me.topbarPanel.TabIndex = 57
        '
        'topbutpanel
        '
        Me.topbutpanel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.topbutpanel.BackColor = System.Drawing.Color.LightGray
        Me.topbutpanel.Controls.Add(Me.helpBut)
        Me.topbutpanel.Controls.Add(Me.tmaxbut)
        Me.topbutpanel.Controls.Add(Me.texitbut)
        Me.topbutpanel.Controls.Add(Me.Tminbut)
        Me.topbutpanel.Location = New System.Drawing.Point(798, 9)
        Me.topbutpanel.Name = "topbutpanel"
        Me.topbutpanel.Size = New System.Drawing.Size(116, 28)
        Me.topbutpanel.TabIndex = 55
        '
        'helpBut
        '
        Me.helpBut.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.helpBut.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.helpBut.BackgroundImage = CType(resources.GetObject("helpBut.BackgroundImage"), System.Drawing.Image)
        Me.helpBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.helpBut.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.helpBut.FlatAppearance.BorderSize = 0
        Me.helpBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Green
        Me.helpBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.helpBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.helpBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.helpBut.ForeColor = System.Drawing.Color.White
        Me.helpBut.Location = New System.Drawing.Point(1, 0)
        Me.helpBut.Margin = New System.Windows.Forms.Padding(0)
        Me.helpBut.Name = "helpBut"
        Me.helpBut.Size = New System.Drawing.Size(28, 28)
        Me.helpBut.TabIndex = 22
        Me.helpBut.TabStop = False
        Me.helpBut.Tag = "Click to view help files."
        Me.helpBut.UseVisualStyleBackColor = False
        '
        'tmaxbut
        '
        Me.tmaxbut.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tmaxbut.BackColor = System.Drawing.Color.Blue
        Me.tmaxbut.BackgroundImage = My.Resources.Resources.butmax1
        Me.tmaxbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.tmaxbut.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.tmaxbut.FlatAppearance.BorderSize = 0
        Me.tmaxbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Navy
        Me.tmaxbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.tmaxbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.tmaxbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tmaxbut.ForeColor = System.Drawing.Color.White
        Me.tmaxbut.Location = New System.Drawing.Point(59, 0)
        Me.tmaxbut.Margin = New System.Windows.Forms.Padding(0)
        Me.tmaxbut.Name = "tmaxbut"
        Me.tmaxbut.Size = New System.Drawing.Size(28, 28)
        Me.tmaxbut.TabIndex = 21
        Me.tmaxbut.TabStop = False
        Me.tmaxbut.Tag = "Click to re-size window."
        Me.tmaxbut.UseVisualStyleBackColor = False
        '
        'texitbut
        '
        Me.texitbut.BackColor = System.Drawing.Color.Red
        Me.texitbut.BackgroundImage = My.Resources.Resources.butexit
        Me.texitbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.texitbut.Dock = System.Windows.Forms.DockStyle.Right
        Me.texitbut.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.texitbut.FlatAppearance.BorderSize = 0
        Me.texitbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Maroon
        Me.texitbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.texitbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.texitbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.texitbut.ForeColor = System.Drawing.Color.White
        Me.texitbut.Location = New System.Drawing.Point(88, 0)
        Me.texitbut.Margin = New System.Windows.Forms.Padding(0)
        Me.texitbut.Name = "texitbut"
        Me.texitbut.Size = New System.Drawing.Size(28, 28)
        Me.texitbut.TabIndex = 19
        Me.texitbut.TabStop = False
        Me.texitbut.Tag = "Click to exit Creditors"
        Me.texitbut.Text = "      X"
        Me.texitbut.UseVisualStyleBackColor = False
        '
        'Tminbut
        '
        Me.Tminbut.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Tminbut.BackColor = System.Drawing.Color.Blue
        Me.Tminbut.BackgroundImage = CType(resources.GetObject("Tminbut.BackgroundImage"), System.Drawing.Image)
        Me.Tminbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Tminbut.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.Tminbut.FlatAppearance.BorderSize = 0
        Me.Tminbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Navy
        Me.Tminbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Tminbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Tminbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tminbut.ForeColor = System.Drawing.Color.White
        Me.Tminbut.Location = New System.Drawing.Point(30, 0)
        Me.Tminbut.Margin = New System.Windows.Forms.Padding(0)
        Me.Tminbut.Name = "Tminbut"
        Me.Tminbut.Size = New System.Drawing.Size(28, 28)
        Me.Tminbut.TabIndex = 20
        Me.Tminbut.TabStop = False
        Me.Tminbut.Tag = "Click to minimize to toolbar."
        Me.Tminbut.UseVisualStyleBackColor = False
        '
        'biznamelabel
        '
        Me.biznamelabel.BackColor = System.Drawing.Color.Transparent
        Me.biznamelabel.Dock = System.Windows.Forms.DockStyle.Top
        Me.biznamelabel.Font = New System.Drawing.Font("Times New Roman", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.biznamelabel.ForeColor = System.Drawing.Color.Black
        Me.biznamelabel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.biznamelabel.Location = New System.Drawing.Point(0, 0)
        Me.biznamelabel.Margin = New System.Windows.Forms.Padding(0)
        Me.biznamelabel.Name = "biznamelabel"
        Me.biznamelabel.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.biznamelabel.Size = New System.Drawing.Size(926, 44)
        Me.biznamelabel.TabIndex = 6
        Me.biznamelabel.Text = "Point  of  Sale  Setups    "
        Me.biznamelabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'botpanel
        '
        Me.botpanel.BackColor = System.Drawing.Color.Silver
        Me.botpanel.BackgroundImage = My.Resources.Resources.butbar1
        Me.botpanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.botpanel.Controls.Add(Me.Label47)
        Me.botpanel.Controls.Add(Me.Label16)
        Me.botpanel.Controls.Add(Me.helpbox)
        Me.botpanel.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.botpanel.Location = New System.Drawing.Point(0, 652)
        Me.botpanel.Name = "botpanel"
        Me.botpanel.Size = New System.Drawing.Size(926, 38)
        Me.botpanel.TabIndex = 10
        '
        'Label47
        '
        Me.Label47.BackColor = System.Drawing.Color.Gainsboro
        Me.Label47.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label47.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.ForeColor = System.Drawing.Color.Black
        Me.Label47.Location = New System.Drawing.Point(834, 11)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(81, 18)
        Me.Label47.TabIndex = 3
        Me.Label47.Text = "Computer 00"
        Me.Label47.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.White
        Me.Label16.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label16.Location = New System.Drawing.Point(0, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(926, 1)
        Me.Label16.TabIndex = 2
        Me.Label16.Text = "Label16"
        '
        'helpbox
        '
        Me.helpbox.BackColor = System.Drawing.Color.Gainsboro
        Me.helpbox.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.helpbox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.helpbox.ForeColor = System.Drawing.Color.Black
        Me.helpbox.Location = New System.Drawing.Point(13, 11)
        Me.helpbox.Name = "helpbox"
        Me.helpbox.Size = New System.Drawing.Size(811, 18)
        Me.helpbox.TabIndex = 0
        Me.helpbox.Tag = "Acme Ltd  00 55501234    info@acme.example"
        Me.helpbox.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'takSetPanel
        '
        Me.takSetPanel.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.takSetPanel.BackgroundImage = My.Resources.Resources.yelbacklt
        Me.takSetPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.takSetPanel.Controls.Add(Me.laybyCk)
        Me.takSetPanel.Controls.Add(Me.qcashCk)
        Me.takSetPanel.Controls.Add(Me.cashoutCk)
        Me.takSetPanel.Controls.Add(Me.Button14)
        Me.takSetPanel.Controls.Add(Me.Button15)
        Me.takSetPanel.Controls.Add(Me.BothLogCk)
        Me.takSetPanel.Controls.Add(Me.Button16)
        Me.takSetPanel.Controls.Add(Me.AllToInvCk)
        Me.takSetPanel.Controls.Add(Me.Button17)
        Me.takSetPanel.Controls.Add(Me.Label66)
        Me.takSetPanel.Controls.Add(Me.Label67)
        Me.takSetPanel.Controls.Add(Me.Label68)
        Me.takSetPanel.Controls.Add(Me.Label69)
        Me.takSetPanel.Controls.Add(Me.Label55)
        Me.takSetPanel.Controls.Add(Me.logDayCk)
        Me.takSetPanel.Controls.Add(Me.card1ck)
        Me.takSetPanel.Controls.Add(Me.LogInvCK)
        Me.takSetPanel.Controls.Add(Me.ChequeCk)
        Me.takSetPanel.Controls.Add(Me.Label54)
        Me.takSetPanel.Controls.Add(Me.EftposCk)
        Me.takSetPanel.Controls.Add(Me.Label51)
        Me.takSetPanel.Controls.Add(Me.cashCk)
        Me.takSetPanel.Controls.Add(Me.bankCombo)
        Me.takSetPanel.Controls.Add(Me.Card5Ck)
        Me.takSetPanel.Controls.Add(Me.catCombo)
        Me.takSetPanel.Controls.Add(Me.card4Ck)
        Me.takSetPanel.Controls.Add(Me.ButtNameBox)
        Me.takSetPanel.Controls.Add(Me.Card3Ck)
        Me.takSetPanel.Controls.Add(Me.Label50)
        Me.takSetPanel.Controls.Add(Me.card2Ck)
        Me.takSetPanel.Controls.Add(Me.Label49)
        Me.takSetPanel.Controls.Add(Me.Button4)
        Me.takSetPanel.Controls.Add(Me.Button5)
        Me.takSetPanel.Location = New System.Drawing.Point(140, 207)
        Me.takSetPanel.Name = "takSetPanel"
        Me.takSetPanel.Size = New System.Drawing.Size(924, 554)
        Me.takSetPanel.TabIndex = 183
        Me.takSetPanel.Tag = "Acme Ltd  00 55501234    info@acme.example"
        '
        'Button14
        '
        Me.Button14.BackColor = System.Drawing.Color.Transparent
        Me.Button14.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Button14.FlatAppearance.BorderColor = System.Drawing.Color.DarkKhaki
        Me.Button14.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Goldenrod
        Me.Button14.FlatAppearance.MouseOverBackColor = System.Drawing.Color.SeaShell
        Me.Button14.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button14.Image = CType(resources.GetObject("Button14.Image"), System.Drawing.Image)
        Me.Button14.Location = New System.Drawing.Point(428, 454)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(100, 70)
        Me.Button14.TabIndex = 288
        Me.Button14.Tag = "Click to Load the last saved settings, "
        Me.Button14.Text = "Load Last Saved Settings"
        Me.Button14.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button14.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button14.UseVisualStyleBackColor = False
        '
        'Button15
        '
        Me.Button15.BackColor = System.Drawing.Color.Transparent
        Me.Button15.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Button15.FlatAppearance.BorderColor = System.Drawing.Color.DarkKhaki
        Me.Button15.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Goldenrod
        Me.Button15.FlatAppearance.MouseOverBackColor = System.Drawing.Color.SeaShell
        Me.Button15.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button15.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button15.Image = CType(resources.GetObject("Button15.Image"), System.Drawing.Image)
        Me.Button15.Location = New System.Drawing.Point(653, 454)
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(100, 70)
        Me.Button15.TabIndex = 285
        Me.Button15.Tag = "Click to Select the printer and it's setting."
        Me.Button15.Text = "Pri&nter Setup"
        Me.Button15.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button15.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button15.UseVisualStyleBackColor = False
        '
        'Button16
        '
        Me.Button16.BackColor = System.Drawing.Color.Transparent
        Me.Button16.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Button16.FlatAppearance.BorderColor = System.Drawing.Color.DarkKhaki
        Me.Button16.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Goldenrod
        Me.Button16.FlatAppearance.MouseOverBackColor = System.Drawing.Color.SeaShell
        Me.Button16.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button16.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button16.Image = CType(resources.GetObject("Button16.Image"), System.Drawing.Image)
        Me.Button16.Location = New System.Drawing.Point(540, 454)
        Me.Button16.Name = "Button16"
        Me.Button16.Size = New System.Drawing.Size(100, 70)
        Me.Button16.TabIndex = 286
        Me.Button16.Tag = "Click to show  and edit your letter head."
        Me.Button16.Text = "Letter Head"
        Me.Button16.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button16.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button16.UseVisualStyleBackColor = False
        '
        'Button17
        '
        Me.Button17.BackColor = System.Drawing.Color.Transparent
        Me.Button17.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Button17.FlatAppearance.BorderColor = System.Drawing.Color.DarkKhaki
        Me.Button17.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Goldenrod
        Me.Button17.FlatAppearance.MouseOverBackColor = System.Drawing.Color.SeaShell
        Me.Button17.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button17.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button17.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button17.Image = CType(resources.GetObject("Button17.Image"), System.Drawing.Image)
        Me.Button17.Location = New System.Drawing.Point(766, 454)
        Me.Button17.Name = "Button17"
        Me.Button17.Size = New System.Drawing.Size(100, 70)
        Me.Button17.TabIndex = 284
        Me.Button17.Tag = "Click to return to main screen and save. "
        Me.Button17.Text = "&Save Return"
        Me.Button17.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button17.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button17.UseVisualStyleBackColor = False
        '
        'Label66
        '
        Me.Label66.BackColor = System.Drawing.Color.DarkKhaki
        Me.Label66.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label66.Location = New System.Drawing.Point(922, 0)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(2, 552)
        Me.Label66.TabIndex = 28
        '
        'Label67
        '
        Me.Label67.BackColor = System.Drawing.Color.DarkKhaki
        Me.Label67.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Label67.Location = New System.Drawing.Point(2, 552)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(922, 2)
        Me.Label67.TabIndex = 27
        '
        'Label68
        '
        Me.Label68.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label68.BackColor = System.Drawing.Color.White
        Me.Label68.Location = New System.Drawing.Point(0, 0)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(742, 2)
        Me.Label68.TabIndex = 26
        '
        'Label69
        '
        Me.Label69.BackColor = System.Drawing.Color.White
        Me.Label69.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label69.Location = New System.Drawing.Point(0, 0)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(2, 554)
        Me.Label69.TabIndex = 25
        '
        'buildAskCk
        '
        Me.buildAskCk.AutoSize = True
        Me.buildAskCk.BackColor = System.Drawing.Color.Transparent
        Me.buildAskCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buildAskCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.buildAskCk.Location = New System.Drawing.Point(30, 258)
        Me.buildAskCk.Name = "buildAskCk"
        Me.buildAskCk.Size = New System.Drawing.Size(342, 19)
        Me.buildAskCk.TabIndex = 157
        Me.buildAskCk.Tag = "Tick to: Do not ask to Reduse  build items stock Qty. when invoicing items with bu" & _
            "ild lists."
        Me.buildAskCk.Text = "Do not ask to reduse build items stock Qty. when invoicing."
        Me.buildAskCk.UseVisualStyleBackColor = False
        '
        'setupform
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(926, 690)
        Me.ControlBox = False
        Me.Controls.Add(Me.invsetupPanel)
        Me.Controls.Add(Me.TotalPanel)
        Me.Controls.Add(Me.mainpanel)
        Me.Controls.Add(Me.setupPanel)
        Me.Controls.Add(Me.botpanel)
        Me.Controls.Add(Me.takSetPanel)
        Me.Controls.Add(Me.TabbutPanel)
        Me.Controls.Add(Me.topbarPanel)
        Me.Controls.Add(Me.conNotepanel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximumSize = New System.Drawing.Size(942, 724)
        Me.MinimumSize = New System.Drawing.Size(200, 200)
        Me.Name = "setupform"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "942, 724"
        Me.Text = "Form1"
        Me.TabbutPanel.ResumeLayout(False)
        Me.conNotepanel.ResumeLayout(False)
        Me.conNotepanel.PerformLayout()
        Me.TotalPanel.ResumeLayout(False)
        Me.TotalPanel.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.setupPanel.ResumeLayout(False)
        Me.setupPanel.PerformLayout()
        Me.invsetupPanel.ResumeLayout(False)
        Me.invsetupPanel.PerformLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.mainpanel.ResumeLayout(False)
        Me.mainpanel.PerformLayout()
        Me.topbarPanel.ResumeLayout(False)
        Me.topbutpanel.ResumeLayout(False)
        Me.botpanel.ResumeLayout(False)
        Me.takSetPanel.ResumeLayout(False)
        Me.takSetPanel.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
