Partial Public Class pointForm
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(pointForm))
        '
        'PriceNCk
        '
        Me.PriceNCk.BackColor = System.Drawing.Color.Transparent
        Me.PriceNCk.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PriceNCk.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(187, Byte), Integer))
        Me.PriceNCk.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.PriceNCk.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Honeydew
        Me.PriceNCk.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.PriceNCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PriceNCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PriceNCk.Image = CType(resources.GetObject("PriceNCk.Image"), System.Drawing.Image)
        Me.PriceNCk.Location = New System.Drawing.Point(879, 87)
        Me.PriceNCk.Name = "PriceNCk"
        Me.PriceNCk.Size = New System.Drawing.Size(55, 40)
        Me.PriceNCk.TabIndex = 10
        Me.PriceNCk.Tag = "Click to ask for the Price on the next part entered then reset Button."
        Me.PriceNCk.Text = " "
        Me.PriceNCk.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.PriceNCk.UseVisualStyleBackColor = False
        '
        'QtyNCk
        '
        Me.QtyNCk.Appearance = System.Windows.Forms.Appearance.Button
        Me.QtyNCk.BackColor = System.Drawing.Color.Transparent
        Me.QtyNCk.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.QtyNCk.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(187, Byte), Integer))
        Me.QtyNCk.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.QtyNCk.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Honeydew
        Me.QtyNCk.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.QtyNCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.QtyNCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.QtyNCk.Image = CType(resources.GetObject("QtyNCk.Image"), System.Drawing.Image)
        Me.QtyNCk.Location = New System.Drawing.Point(820, 87)
        Me.QtyNCk.Name = "QtyNCk"
        Me.QtyNCk.Size = New System.Drawing.Size(54, 40)
        Me.QtyNCk.TabIndex = 9
        Me.QtyNCk.Tag = "Click to ask for the Quantity on the next part entered then reset Button."
        Me.QtyNCk.Text = " "
        Me.QtyNCk.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.QtyNCk.UseVisualStyleBackColor = False
        '
        'refineCk
        '
        Me.refineCk.Appearance = System.Windows.Forms.Appearance.Button
        Me.refineCk.BackColor = System.Drawing.Color.Transparent
        Me.refineCk.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.refineCk.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(190, Byte), Integer))
        Me.refineCk.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.refineCk.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.refineCk.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Honeydew
        Me.refineCk.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.refineCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.refineCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.refineCk.Location = New System.Drawing.Point(911, 7)
        Me.refineCk.Name = "refineCk"
        Me.refineCk.Size = New System.Drawing.Size(82, 40)
        Me.refineCk.TabIndex = 8
        Me.refineCk.TabStop = False
        Me.refineCk.Tag = "Click to refine the find in the items listed only."
        Me.refineCk.Text = "+ &Refine"
        Me.refineCk.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.refineCk.UseVisualStyleBackColor = False
        '
        'Label10
        '
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label10.Location = New System.Drawing.Point(820, 149)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(174, 3)
        Me.Label10.TabIndex = 232
        '
        'noteCk
        '
        Me.noteCk.AutoSize = True
        Me.noteCk.BackColor = System.Drawing.Color.Transparent
        Me.noteCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.noteCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.noteCk.Location = New System.Drawing.Point(822, 226)
        Me.noteCk.Name = "noteCk"
        Me.noteCk.Size = New System.Drawing.Size(132, 19)
        Me.noteCk.TabIndex = 17
        Me.noteCk.Tag = "Tick this option to search for the entered data in the Part Note field."
        Me.noteCk.Text = "&5 Search Part Note."
        Me.noteCk.UseVisualStyleBackColor = False
        '
        'groupCk
        '
        Me.groupCk.AutoSize = True
        Me.groupCk.BackColor = System.Drawing.Color.Transparent
        Me.groupCk.Checked = True
        Me.groupCk.CheckState = System.Windows.Forms.CheckState.Checked
        Me.groupCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.groupCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.groupCk.Location = New System.Drawing.Point(822, 208)
        Me.groupCk.Name = "groupCk"
        Me.groupCk.Size = New System.Drawing.Size(152, 19)
        Me.groupCk.TabIndex = 16
        Me.groupCk.Tag = "Tick this option to search for the entered data in the Group Name field."
        Me.groupCk.Text = "&4 Search Group Name."
        Me.groupCk.UseVisualStyleBackColor = False
        '
        'catalogCk
        '
        Me.catalogCk.AutoSize = True
        Me.catalogCk.BackColor = System.Drawing.Color.Transparent
        Me.catalogCk.Checked = True
        Me.catalogCk.CheckState = System.Windows.Forms.CheckState.Checked
        Me.catalogCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.catalogCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.catalogCk.Location = New System.Drawing.Point(822, 190)
        Me.catalogCk.Name = "catalogCk"
        Me.catalogCk.Size = New System.Drawing.Size(156, 19)
        Me.catalogCk.TabIndex = 15
        Me.catalogCk.Tag = "Tick this option to search for the entered data in the Catalogue number field."
        Me.catalogCk.Text = "&3 Search Catalogue No."
        Me.catalogCk.UseVisualStyleBackColor = False
        '
        'descripCk
        '
        Me.descripCk.AutoSize = True
        Me.descripCk.BackColor = System.Drawing.Color.Transparent
        Me.descripCk.Checked = True
        Me.descripCk.CheckState = System.Windows.Forms.CheckState.Checked
        Me.descripCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.descripCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.descripCk.Location = New System.Drawing.Point(822, 172)
        Me.descripCk.Name = "descripCk"
        Me.descripCk.Size = New System.Drawing.Size(146, 19)
        Me.descripCk.TabIndex = 14
        Me.descripCk.Tag = "Tick this option to search for the entered data in the Description field."
        Me.descripCk.Text = "&2 Search  Description."
        Me.descripCk.UseVisualStyleBackColor = False
        '
        'partnumCk
        '
        Me.partnumCk.AutoSize = True
        Me.partnumCk.BackColor = System.Drawing.Color.Transparent
        Me.partnumCk.Checked = True
        Me.partnumCk.CheckState = System.Windows.Forms.CheckState.Checked
        Me.partnumCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.partnumCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.partnumCk.Location = New System.Drawing.Point(822, 154)
        Me.partnumCk.Name = "partnumCk"
        Me.partnumCk.Size = New System.Drawing.Size(122, 19)
        Me.partnumCk.TabIndex = 13
        Me.partnumCk.Tag = "Tick this option to search for the entered data in the Part number /Barcode fiel" & _
            "d."
        Me.partnumCk.Text = "&1 Search Part No."
        Me.partnumCk.UseVisualStyleBackColor = False
        '
        'PartPgDnBut
        '
        Me.PartPgDnBut.BackColor = System.Drawing.Color.Transparent
        Me.PartPgDnBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PartPgDnBut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(187, Byte), Integer))
        Me.PartPgDnBut.FlatAppearance.CheckedBackColor = System.Drawing.Color.LimeGreen
        Me.PartPgDnBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LimeGreen
        Me.PartPgDnBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Honeydew
        Me.PartPgDnBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.PartPgDnBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PartPgDnBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PartPgDnBut.Image = CType(resources.GetObject("PartPgDnBut.Image"), System.Drawing.Image)
        Me.PartPgDnBut.Location = New System.Drawing.Point(740, 271)
        Me.PartPgDnBut.Name = "PartPgDnBut"
        Me.PartPgDnBut.Size = New System.Drawing.Size(69, 60)
        Me.PartPgDnBut.TabIndex = 5
        Me.PartPgDnBut.TabStop = False
        Me.PartPgDnBut.Tag = "Click or Hold down to page DOWN the list. "
        Me.PartPgDnBut.Text = "Pg Dn"
        Me.PartPgDnBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.PartPgDnBut.UseVisualStyleBackColor = False
        '
        'ExitFindBut
        '
        Me.ExitFindBut.BackColor = System.Drawing.Color.Transparent
        Me.ExitFindBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ExitFindBut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(187, Byte), Integer))
        Me.ExitFindBut.FlatAppearance.CheckedBackColor = System.Drawing.Color.LimeGreen
        Me.ExitFindBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LimeGreen
        Me.ExitFindBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Honeydew
        Me.ExitFindBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ExitFindBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExitFindBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ExitFindBut.Image = CType(resources.GetObject("ExitFindBut.Image"), System.Drawing.Image)
        Me.ExitFindBut.Location = New System.Drawing.Point(740, 340)
        Me.ExitFindBut.Name = "ExitFindBut"
        Me.ExitFindBut.Size = New System.Drawing.Size(69, 60)
        Me.ExitFindBut.TabIndex = 6
        Me.ExitFindBut.Tag = "Click to Exit and Return to Sacan mode. "
        Me.ExitFindBut.Text = "E&xit Find"
        Me.ExitFindBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ExitFindBut.UseVisualStyleBackColor = False
        '
        'findCk
        '
        Me.findCk.Appearance = System.Windows.Forms.Appearance.Button
        Me.findCk.BackColor = System.Drawing.Color.Transparent
        Me.findCk.BackgroundImage = My.Resources.Resources.butInOrg2
        Me.findCk.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.findCk.Checked = True
        Me.findCk.CheckState = System.Windows.Forms.CheckState.Checked
        Me.findCk.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(190, Byte), Integer))
        Me.findCk.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.findCk.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.findCk.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Honeydew
        Me.findCk.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.findCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.findCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.findCk.Location = New System.Drawing.Point(821, 7)
        Me.findCk.Name = "findCk"
        Me.findCk.Size = New System.Drawing.Size(82, 40)
        Me.findCk.TabIndex = 7
        Me.findCk.TabStop = False
        Me.findCk.Tag = "Click to find in the full data base."
        Me.findCk.Text = "= &Find"
        Me.findCk.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.findCk.UseVisualStyleBackColor = False
        '
        'selectBut
        '
        Me.selectBut.BackColor = System.Drawing.Color.Transparent
        Me.selectBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.selectBut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(190, Byte), Integer))
        Me.selectBut.FlatAppearance.CheckedBackColor = System.Drawing.Color.LimeGreen
        Me.selectBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LimeGreen
        Me.selectBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Honeydew
        Me.selectBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.selectBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.selectBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.selectBut.Image = CType(resources.GetObject("selectBut.Image"), System.Drawing.Image)
        Me.selectBut.Location = New System.Drawing.Point(740, 7)
        Me.selectBut.Name = "selectBut"
        Me.selectBut.Size = New System.Drawing.Size(69, 60)
        Me.selectBut.TabIndex = 1
        Me.selectBut.Tag = "Click to Select the part highlighted in the list."
        Me.selectBut.Text = "Ok Select"
        Me.selectBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.selectBut.UseVisualStyleBackColor = False
        '
        'PartupBut
        '
        Me.PartupBut.BackColor = System.Drawing.Color.Transparent
        Me.PartupBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PartupBut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(187, Byte), Integer))
        Me.PartupBut.FlatAppearance.CheckedBackColor = System.Drawing.Color.LimeGreen
        Me.PartupBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LimeGreen
        Me.PartupBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Honeydew
        Me.PartupBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.PartupBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PartupBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PartupBut.Image = CType(resources.GetObject("PartupBut.Image"), System.Drawing.Image)
        Me.PartupBut.Location = New System.Drawing.Point(740, 76)
        Me.PartupBut.Name = "PartupBut"
        Me.PartupBut.Size = New System.Drawing.Size(69, 60)
        Me.PartupBut.TabIndex = 2
        Me.PartupBut.TabStop = False
        Me.PartupBut.Tag = "Click or hold down to scroll UP the list. "
        Me.PartupBut.Text = "&Up"
        Me.PartupBut.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PartupBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.PartupBut.UseVisualStyleBackColor = False
        '
        'PartDnBut
        '
        Me.PartDnBut.BackColor = System.Drawing.Color.Transparent
        Me.PartDnBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PartDnBut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(190, Byte), Integer))
        Me.PartDnBut.FlatAppearance.CheckedBackColor = System.Drawing.Color.LimeGreen
        Me.PartDnBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LimeGreen
        Me.PartDnBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Honeydew
        Me.PartDnBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.PartDnBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PartDnBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PartDnBut.Image = CType(resources.GetObject("PartDnBut.Image"), System.Drawing.Image)
        Me.PartDnBut.Location = New System.Drawing.Point(740, 139)
        Me.PartDnBut.Name = "PartDnBut"
        Me.PartDnBut.Size = New System.Drawing.Size(69, 60)
        Me.PartDnBut.TabIndex = 3
        Me.PartDnBut.TabStop = False
        Me.PartDnBut.Tag = "Click or hold down to scroll DOWN the list. "
        Me.PartDnBut.Text = "&Down"
        Me.PartDnBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.PartDnBut.UseVisualStyleBackColor = False
        '
        'findbox
        '
        Me.findbox.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.findbox.Location = New System.Drawing.Point(820, 53)
        Me.findbox.Name = "findbox"
        Me.findbox.Size = New System.Drawing.Size(174, 29)
        Me.findbox.TabIndex = 0
        Me.findbox.Tag = "Scan number  or  type data to find."
        '
        'PartPgUpBut
        '
        Me.PartPgUpBut.BackColor = System.Drawing.Color.Transparent
        Me.PartPgUpBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PartPgUpBut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(187, Byte), Integer))
        Me.PartPgUpBut.FlatAppearance.CheckedBackColor = System.Drawing.Color.LimeGreen
        Me.PartPgUpBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LimeGreen
        Me.PartPgUpBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Honeydew
        Me.PartPgUpBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.PartPgUpBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PartPgUpBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PartPgUpBut.Image = CType(resources.GetObject("PartPgUpBut.Image"), System.Drawing.Image)
        Me.PartPgUpBut.Location = New System.Drawing.Point(740, 208)
        Me.PartPgUpBut.Name = "PartPgUpBut"
        Me.PartPgUpBut.Size = New System.Drawing.Size(69, 60)
        Me.PartPgUpBut.TabIndex = 4
        Me.PartPgUpBut.TabStop = False
        Me.PartPgUpBut.Tag = "Click or Hold down to page UP the list. "
        Me.PartPgUpBut.Text = "Pg Up"
        Me.PartPgUpBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.PartPgUpBut.UseVisualStyleBackColor = False
        '
        'PartsList
        '
        Me.PartsList.AllowColumnReorder = True
        Me.PartsList.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PartsList.BackColor = System.Drawing.Color.Gainsboro
        Me.PartsList.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.recnum, Me.Part, Me.des, Me.catalogue, Me.Price})
        Me.PartsList.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PartsList.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.PartsList.FullRowSelect = True
        Me.PartsList.GridLines = True
        Me.PartsList.HideSelection = False
        Me.PartsList.Location = New System.Drawing.Point(6, 5)
        Me.PartsList.MultiSelect = False
        Me.PartsList.Name = "PartsList"
        Me.PartsList.Size = New System.Drawing.Size(728, 379)
        Me.PartsList.TabIndex = 0
        Me.PartsList.Tag = "Click column header to sort by.     "
        Me.PartsList.UseCompatibleStateImageBehavior = False
        Me.PartsList.View = System.Windows.Forms.View.Details
        Me.PartsList.VirtualMode = True
        '
        'recnum
        '
        Me.recnum.Text = "recnom"
        Me.recnum.Width = 3
        '
        'Part
        '
        Me.Part.Text = "    Part Number"
        Me.Part.Width = 130
        '
        'des
        '
        Me.des.Text = "      Part Description"
        Me.des.Width = 328
        '
        'catalogue
        '
        Me.catalogue.Text = "    Catalogue No."
        Me.catalogue.Width = 148
        '
        'Price
        '
        Me.Price.Text = "    Price     "
        Me.Price.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Price.Width = 95
        '
        'Panel4
        '
        Me.Panel4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Panel4.BackColor = System.Drawing.Color.Black
        Me.Panel4.BackgroundImage = My.Resources.Resources.butbar1
        Me.Panel4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel4.Controls.Add(Me.retailLabel)
        Me.Panel4.Controls.Add(Me.binLabel)
        Me.Panel4.Controls.Add(Me.GroupLabel)
        Me.Panel4.Controls.Add(Me.stocklabel)
        Me.Panel4.Controls.Add(Me.PointListLabel)
        Me.Panel4.Controls.Add(Me.DateLabel)
        Me.Panel4.Controls.Add(Me.Label141)
        Me.Panel4.Controls.Add(Me.Label117)
        Me.Panel4.Controls.Add(Me.Label82)
        Me.Panel4.Controls.Add(Me.Label113)
        Me.Panel4.Controls.Add(Me.Label115)
        Me.Panel4.Controls.Add(Me.Label119)
        Me.Panel4.Location = New System.Drawing.Point(6, 384)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(728, 18)
        Me.Panel4.TabIndex = 203
        '
        'retailLabel
        '
        Me.retailLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.retailLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.retailLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.retailLabel.ForeColor = System.Drawing.Color.Black
        Me.retailLabel.Location = New System.Drawing.Point(446, -1)
        Me.retailLabel.Name = "retailLabel"
        Me.retailLabel.Size = New System.Drawing.Size(75, 18)
        Me.retailLabel.TabIndex = 189
        Me.retailLabel.Text = "00000000"
        Me.retailLabel.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'binLabel
        '
        Me.binLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.binLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.binLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.binLabel.ForeColor = System.Drawing.Color.Black
        Me.binLabel.Location = New System.Drawing.Point(320, -1)
        Me.binLabel.Name = "binLabel"
        Me.binLabel.Size = New System.Drawing.Size(75, 18)
        Me.binLabel.TabIndex = 185
        Me.binLabel.Text = "00000000"
        Me.binLabel.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'GroupLabel
        '
        Me.GroupLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.GroupLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GroupLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupLabel.ForeColor = System.Drawing.Color.Black
        Me.GroupLabel.Location = New System.Drawing.Point(574, -1)
        Me.GroupLabel.Name = "GroupLabel"
        Me.GroupLabel.Size = New System.Drawing.Size(133, 18)
        Me.GroupLabel.TabIndex = 187
        Me.GroupLabel.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'stocklabel
        '
        Me.stocklabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.stocklabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.stocklabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.stocklabel.ForeColor = System.Drawing.Color.Black
        Me.stocklabel.Location = New System.Drawing.Point(45, -1)
        Me.stocklabel.Name = "stocklabel"
        Me.stocklabel.Size = New System.Drawing.Size(69, 18)
        Me.stocklabel.TabIndex = 179
        Me.stocklabel.Text = "00000000"
        Me.stocklabel.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'PointListLabel
        '
        Me.PointListLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.PointListLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PointListLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PointListLabel.ForeColor = System.Drawing.Color.Black
        Me.PointListLabel.Location = New System.Drawing.Point(167, -1)
        Me.PointListLabel.Name = "PointListLabel"
        Me.PointListLabel.Size = New System.Drawing.Size(27, 18)
        Me.PointListLabel.TabIndex = 181
        Me.PointListLabel.Text = "00"
        Me.PointListLabel.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'DateLabel
        '
        Me.DateLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.DateLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DateLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateLabel.ForeColor = System.Drawing.Color.Black
        Me.DateLabel.Location = New System.Drawing.Point(237, -1)
        Me.DateLabel.Name = "DateLabel"
        Me.DateLabel.Size = New System.Drawing.Size(46, 18)
        Me.DateLabel.TabIndex = 183
        Me.DateLabel.Text = "00-00"
        Me.DateLabel.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label141
        '
        Me.Label141.BackColor = System.Drawing.Color.Transparent
        Me.Label141.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label141.ForeColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer))
        Me.Label141.Location = New System.Drawing.Point(398, 0)
        Me.Label141.Name = "Label141"
        Me.Label141.Size = New System.Drawing.Size(49, 18)
        Me.Label141.TabIndex = 188
        Me.Label141.Text = "Retail"
        Me.Label141.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label117
        '
        Me.Label117.BackColor = System.Drawing.Color.Transparent
        Me.Label117.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label117.ForeColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer))
        Me.Label117.Location = New System.Drawing.Point(286, 0)
        Me.Label117.Name = "Label117"
        Me.Label117.Size = New System.Drawing.Size(35, 18)
        Me.Label117.TabIndex = 184
        Me.Label117.Text = "Bin"
        Me.Label117.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label82
        '
        Me.Label82.BackColor = System.Drawing.Color.Transparent
        Me.Label82.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label82.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label82.ForeColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer))
        Me.Label82.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Label82.Location = New System.Drawing.Point(0, 0)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(45, 18)
        Me.Label82.TabIndex = 178
        Me.Label82.Text = "Stock"
        Me.Label82.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label113
        '
        Me.Label113.BackColor = System.Drawing.Color.Transparent
        Me.Label113.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label113.ForeColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer))
        Me.Label113.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Label113.Location = New System.Drawing.Point(117, 0)
        Me.Label113.Name = "Label113"
        Me.Label113.Size = New System.Drawing.Size(51, 18)
        Me.Label113.TabIndex = 180
        Me.Label113.Text = "Points"
        Me.Label113.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label115
        '
        Me.Label115.BackColor = System.Drawing.Color.Transparent
        Me.Label115.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label115.ForeColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer))
        Me.Label115.Location = New System.Drawing.Point(197, 0)
        Me.Label115.Name = "Label115"
        Me.Label115.Size = New System.Drawing.Size(41, 18)
        Me.Label115.TabIndex = 182
        Me.Label115.Text = "Date"
        Me.Label115.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label119
        '
        Me.Label119.BackColor = System.Drawing.Color.Transparent
        Me.Label119.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label119.ForeColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer))
        Me.Label119.Location = New System.Drawing.Point(524, 0)
        Me.Label119.Margin = New System.Windows.Forms.Padding(0)
        Me.Label119.Name = "Label119"
        Me.Label119.Size = New System.Drawing.Size(53, 18)
        Me.Label119.TabIndex = 186
        Me.Label119.Text = "Group"
        Me.Label119.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'FindRetCk
        '
        Me.FindRetCk.AutoSize = True
        Me.FindRetCk.BackColor = System.Drawing.Color.Transparent
        Me.FindRetCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FindRetCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FindRetCk.Location = New System.Drawing.Point(822, 130)
        Me.FindRetCk.Name = "FindRetCk"
        Me.FindRetCk.Size = New System.Drawing.Size(157, 19)
        Me.FindRetCk.TabIndex = 12
        Me.FindRetCk.Tag = "Tick this option to return from find after a part has been selected."
        Me.FindRetCk.Text = "&0 Return After Selection."
        Me.FindRetCk.UseVisualStyleBackColor = False
        '
        'custPanel
        '
        Me.custPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.custPanel.BackgroundImage = CType(resources.GetObject("custPanel.BackgroundImage"), System.Drawing.Image)
        Me.custPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.custPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.custPanel.Controls.Add(Me.HoldLabel)
        Me.custPanel.Controls.Add(Me.ratePanel)
        Me.custPanel.Controls.Add(Me.Label22)
        Me.custPanel.Controls.Add(Me.Label21)
        Me.custPanel.Controls.Add(Me.Label20)
        Me.custPanel.Controls.Add(Me.Label19)
        Me.custPanel.Controls.Add(Me.odueCk)
        Me.custPanel.Controls.Add(Me.bookBox)
        Me.custPanel.Controls.Add(Me.totbox)
        Me.custPanel.Controls.Add(Me.oduebox)
        Me.custPanel.Controls.Add(Me.duebox)
        Me.custPanel.Controls.Add(Me.Label18)
        Me.custPanel.Controls.Add(Me.ShowCustListCk)
        Me.custPanel.Controls.Add(Me.AskcustCk)
        Me.custPanel.Controls.Add(Me.custWarnLabel)
        Me.custPanel.Controls.Add(Me.Label28)
        Me.custPanel.Controls.Add(Me.PostBox)
        Me.custPanel.Controls.Add(Me.addCustBut)
        Me.custPanel.Controls.Add(Me.customerLabel)
        Me.custPanel.Controls.Add(Me.custdoneBut)
        Me.custPanel.Controls.Add(Me.CustListBut)
        Me.custPanel.Controls.Add(Me.Label15)
        Me.custPanel.Controls.Add(Me.phBox)
        Me.custPanel.Controls.Add(Me.CityBox)
        Me.custPanel.Controls.Add(Me.addBox)
        Me.custPanel.Controls.Add(Me.nameBox)
        Me.custPanel.Controls.Add(Me.Label14)
        Me.custPanel.Controls.Add(Me.Label13)
        Me.custPanel.Controls.Add(Me.Label12)
        Me.custPanel.Controls.Add(Me.taxexempCk)
        Me.custPanel.Location = New System.Drawing.Point(1026, 238)
        Me.custPanel.Name = "custPanel"
        Me.custPanel.Size = New System.Drawing.Size(1012, 356)
        Me.custPanel.TabIndex = 5
        Me.custPanel.Visible = False
        '
        'HoldLabel
        '
        Me.HoldLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.HoldLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.HoldLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HoldLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.HoldLabel.Location = New System.Drawing.Point(282, 3)
        Me.HoldLabel.Name = "HoldLabel"
        Me.HoldLabel.Size = New System.Drawing.Size(451, 69)
        Me.HoldLabel.TabIndex = 72
        Me.HoldLabel.Text = "Do you wish to input a Name for HOLD" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " Press [Done] if not or if completed"
        Me.HoldLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.HoldLabel.Visible = False
        '
        'ratePanel
        '
        Me.ratePanel.BackColor = System.Drawing.Color.Transparent
        Me.ratePanel.Controls.Add(Me.RetailCk)
        Me.ratePanel.Controls.Add(Me.TradeCk)
        Me.ratePanel.Controls.Add(Me.bulkCk)
        Me.ratePanel.Controls.Add(Me.WholeCk)
        Me.ratePanel.Location = New System.Drawing.Point(352, 214)
        Me.ratePanel.Name = "ratePanel"
        Me.ratePanel.Size = New System.Drawing.Size(278, 60)
        Me.ratePanel.TabIndex = 71
        '
        'RetailCk
        '
        Me.RetailCk.Appearance = System.Windows.Forms.Appearance.Button
        Me.RetailCk.BackColor = System.Drawing.Color.Transparent
        Me.RetailCk.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.RetailCk.Checked = True
        Me.RetailCk.FlatAppearance.BorderColor = System.Drawing.Color.DarkGoldenrod
        Me.RetailCk.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.RetailCk.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.RetailCk.FlatAppearance.MouseOverBackColor = System.Drawing.Color.PaleGoldenrod
        Me.RetailCk.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.RetailCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RetailCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.RetailCk.Location = New System.Drawing.Point(206, 6)
        Me.RetailCk.Name = "RetailCk"
        Me.RetailCk.Size = New System.Drawing.Size(62, 42)
        Me.RetailCk.TabIndex = 8
        Me.RetailCk.TabStop = True
        Me.RetailCk.Tag = "Set the discount rate for this customer."
        Me.RetailCk.Text = "Retail"
        Me.RetailCk.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RetailCk.UseVisualStyleBackColor = False
        '
        'TradeCk
        '
        Me.TradeCk.Appearance = System.Windows.Forms.Appearance.Button
        Me.TradeCk.BackColor = System.Drawing.Color.Transparent
        Me.TradeCk.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.TradeCk.FlatAppearance.BorderColor = System.Drawing.Color.DarkGoldenrod
        Me.TradeCk.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.TradeCk.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.TradeCk.FlatAppearance.MouseOverBackColor = System.Drawing.Color.PaleGoldenrod
        Me.TradeCk.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.TradeCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TradeCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TradeCk.Location = New System.Drawing.Point(138, 6)
        Me.TradeCk.Name = "TradeCk"
        Me.TradeCk.Size = New System.Drawing.Size(62, 42)
        Me.TradeCk.TabIndex = 7
        Me.TradeCk.Tag = "Set the discount rate for this customer."
        Me.TradeCk.Text = "Trade"
        Me.TradeCk.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.TradeCk.UseVisualStyleBackColor = False
        '
        'bulkCk
        '
        Me.bulkCk.Appearance = System.Windows.Forms.Appearance.Button
        Me.bulkCk.BackColor = System.Drawing.Color.Transparent
        Me.bulkCk.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.bulkCk.FlatAppearance.BorderColor = System.Drawing.Color.DarkGoldenrod
        Me.bulkCk.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.bulkCk.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.bulkCk.FlatAppearance.MouseOverBackColor = System.Drawing.Color.PaleGoldenrod
        Me.bulkCk.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bulkCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bulkCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.bulkCk.Location = New System.Drawing.Point(70, 6)
        Me.bulkCk.Name = "bulkCk"
        Me.bulkCk.Size = New System.Drawing.Size(62, 42)
        Me.bulkCk.TabIndex = 6
        Me.bulkCk.Tag = "Set the discount rate for this customer."
        Me.bulkCk.Text = "Bulk"
        Me.bulkCk.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.bulkCk.UseVisualStyleBackColor = False
        '
        'WholeCk
        '
        Me.WholeCk.Appearance = System.Windows.Forms.Appearance.Button
        Me.WholeCk.BackColor = System.Drawing.Color.Transparent
        Me.WholeCk.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.WholeCk.FlatAppearance.BorderColor = System.Drawing.Color.DarkGoldenrod
        Me.WholeCk.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.WholeCk.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.WholeCk.FlatAppearance.MouseOverBackColor = System.Drawing.Color.PaleGoldenrod
        Me.WholeCk.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.WholeCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WholeCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.WholeCk.Location = New System.Drawing.Point(2, 6)
        Me.WholeCk.Name = "WholeCk"
        Me.WholeCk.Size = New System.Drawing.Size(62, 42)
        Me.WholeCk.TabIndex = 5
        Me.WholeCk.Tag = "Set the discount rate for this customer."
        Me.WholeCk.Text = "Whole Sale"
        Me.WholeCk.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.WholeCk.UseVisualStyleBackColor = False
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label22.Location = New System.Drawing.Point(880, 233)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(87, 16)
        Me.Label22.TabIndex = 70
        Me.Label22.Text = "Total Amount"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label21.Location = New System.Drawing.Point(859, 171)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(113, 16)
        Me.Label21.TabIndex = 69
        Me.Label21.Text = "Over Due Amount"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label20.Location = New System.Drawing.Point(880, 105)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(81, 16)
        Me.Label20.TabIndex = 68
        Me.Label20.Text = "Due Amount"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label19.Location = New System.Drawing.Point(731, 19)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(256, 15)
        Me.Label19.TabIndex = 67
        Me.Label19.Text = "Search books below for out standing amounts"
        '
        'odueCk
        '
        Me.odueCk.AutoSize = True
        Me.odueCk.BackColor = System.Drawing.Color.Transparent
        Me.odueCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.odueCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.odueCk.Location = New System.Drawing.Point(760, 68)
        Me.odueCk.Name = "odueCk"
        Me.odueCk.Size = New System.Drawing.Size(220, 20)
        Me.odueCk.TabIndex = 66
        Me.odueCk.Tag = "Tick to Stop the Customers out standind Invoice amounts from showing.  Can Speeds" & _
            " up selection."
        Me.odueCk.Text = "Dont Show Outstanding Amounts"
        Me.odueCk.UseVisualStyleBackColor = False
        '
        'bookBox
        '
        Me.bookBox.BackColor = System.Drawing.SystemColors.Window
        Me.bookBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.bookBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bookBox.ForeColor = System.Drawing.SystemColors.WindowText
        Me.bookBox.Location = New System.Drawing.Point(733, 38)
        Me.bookBox.Name = "bookBox"
        Me.bookBox.Size = New System.Drawing.Size(247, 22)
        Me.bookBox.TabIndex = 65
        Me.bookBox.TabStop = False
        Me.bookBox.Tag = "Type in Invoice book Prefix's to check for unpaid Invoices  Eg  ABC"
        '
        'totbox
        '
        Me.totbox.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.totbox.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.totbox.Location = New System.Drawing.Point(837, 252)
        Me.totbox.Name = "totbox"
        Me.totbox.Size = New System.Drawing.Size(143, 23)
        Me.totbox.TabIndex = 64
        Me.totbox.Tag = "Out standing Invoice totals for customer"
        Me.totbox.Text = " "
        Me.totbox.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'oduebox
        '
        Me.oduebox.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.oduebox.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.oduebox.Location = New System.Drawing.Point(837, 190)
        Me.oduebox.Name = "oduebox"
        Me.oduebox.Size = New System.Drawing.Size(143, 23)
        Me.oduebox.TabIndex = 63
        Me.oduebox.Tag = "Out standing Invoice totals for customer"
        Me.oduebox.Text = " "
        Me.oduebox.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'duebox
        '
        Me.duebox.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.duebox.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.duebox.Location = New System.Drawing.Point(837, 125)
        Me.duebox.Name = "duebox"
        Me.duebox.Size = New System.Drawing.Size(143, 23)
        Me.duebox.TabIndex = 62
        Me.duebox.Tag = "Out standing Invoice totals for customer"
        Me.duebox.Text = " "
        Me.duebox.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.DarkRed
        Me.Label18.Location = New System.Drawing.Point(242, 287)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(389, 23)
        Me.Label18.TabIndex = 61
        Me.Label18.Text = "NOTE all boxes must be filled in for a Layby sale."
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ShowCustListCk
        '
        Me.ShowCustListCk.AutoSize = True
        Me.ShowCustListCk.BackColor = System.Drawing.Color.Transparent
        Me.ShowCustListCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ShowCustListCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ShowCustListCk.Location = New System.Drawing.Point(487, 68)
        Me.ShowCustListCk.Name = "ShowCustListCk"
        Me.ShowCustListCk.Size = New System.Drawing.Size(133, 20)
        Me.ShowCustListCk.TabIndex = 60
        Me.ShowCustListCk.Tag = "Show the Customer list at start of an invoice when  'Always select' is ticked."
        Me.ShowCustListCk.Text = "And Show the list. "
        Me.ShowCustListCk.UseVisualStyleBackColor = False
        '
        'AskcustCk
        '
        Me.AskcustCk.AutoSize = True
        Me.AskcustCk.BackColor = System.Drawing.Color.Transparent
        Me.AskcustCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AskcustCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.AskcustCk.Location = New System.Drawing.Point(169, 68)
        Me.AskcustCk.Name = "AskcustCk"
        Me.AskcustCk.Size = New System.Drawing.Size(296, 20)
        Me.AskcustCk.TabIndex = 13
        Me.AskcustCk.Tag = "Asks for the Customer to be selected before each invoice. "
        Me.AskcustCk.Text = "Always select Customer before each invoice. "
        Me.AskcustCk.UseVisualStyleBackColor = False
        '
        'custWarnLabel
        '
        Me.custWarnLabel.AutoSize = True
        Me.custWarnLabel.BackColor = System.Drawing.Color.Transparent
        Me.custWarnLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.custWarnLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.custWarnLabel.Location = New System.Drawing.Point(166, 103)
        Me.custWarnLabel.Name = "custWarnLabel"
        Me.custWarnLabel.Size = New System.Drawing.Size(457, 13)
        Me.custWarnLabel.TabIndex = 14
        Me.custWarnLabel.Text = "Note: Only account no.1 ( Cash Customer ) should be edited, use accounts list to " & _
            "edit accounts."
        Me.custWarnLabel.Visible = False
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.BackColor = System.Drawing.Color.Transparent
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label28.Location = New System.Drawing.Point(471, 191)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(43, 16)
        Me.Label28.TabIndex = 57
        Me.Label28.Text = "Post "
        '
        'PostBox
        '
        Me.PostBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PostBox.Location = New System.Drawing.Point(517, 188)
        Me.PostBox.Name = "PostBox"
        Me.PostBox.Size = New System.Drawing.Size(103, 22)
        Me.PostBox.TabIndex = 3
        '
        'addCustBut
        '
        Me.addCustBut.BackColor = System.Drawing.Color.Transparent
        Me.addCustBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.addCustBut.FlatAppearance.BorderColor = System.Drawing.Color.DarkGoldenrod
        Me.addCustBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Goldenrod
        Me.addCustBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.PaleGoldenrod
        Me.addCustBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.addCustBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.addCustBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.addCustBut.Image = CType(resources.GetObject("addCustBut.Image"), System.Drawing.Image)
        Me.addCustBut.Location = New System.Drawing.Point(680, 162)
        Me.addCustBut.Name = "addCustBut"
        Me.addCustBut.Size = New System.Drawing.Size(113, 58)
        Me.addCustBut.TabIndex = 11
        Me.addCustBut.Tag = "Click to add a new account Customer."
        Me.addCustBut.Text = "Add New Account"
        Me.addCustBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.addCustBut.UseVisualStyleBackColor = False
        '
        'customerLabel
        '
        Me.customerLabel.AutoSize = True
        Me.customerLabel.BackColor = System.Drawing.Color.Transparent
        Me.customerLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.customerLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.customerLabel.Location = New System.Drawing.Point(242, 26)
        Me.customerLabel.Name = "customerLabel"
        Me.customerLabel.Size = New System.Drawing.Size(277, 24)
        Me.customerLabel.TabIndex = 54
        Me.customerLabel.Text = "CASH CUSTOMER DETAILS"
        '
        'custdoneBut
        '
        Me.custdoneBut.BackColor = System.Drawing.Color.Transparent
        Me.custdoneBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.custdoneBut.FlatAppearance.BorderColor = System.Drawing.Color.DarkGoldenrod
        Me.custdoneBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Goldenrod
        Me.custdoneBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.PaleGoldenrod
        Me.custdoneBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.custdoneBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.custdoneBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.custdoneBut.Image = CType(resources.GetObject("custdoneBut.Image"), System.Drawing.Image)
        Me.custdoneBut.Location = New System.Drawing.Point(680, 225)
        Me.custdoneBut.Name = "custdoneBut"
        Me.custdoneBut.Size = New System.Drawing.Size(113, 58)
        Me.custdoneBut.TabIndex = 10
        Me.custdoneBut.Tag = "Click to return when done to scan mode."
        Me.custdoneBut.Text = "&Done"
        Me.custdoneBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.custdoneBut.UseVisualStyleBackColor = False
        '
        'CustListBut
        '
        Me.CustListBut.BackColor = System.Drawing.Color.Transparent
        Me.CustListBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CustListBut.FlatAppearance.BorderColor = System.Drawing.Color.DarkGoldenrod
        Me.CustListBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Goldenrod
        Me.CustListBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.PaleGoldenrod
        Me.CustListBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
    End Sub

End Class
