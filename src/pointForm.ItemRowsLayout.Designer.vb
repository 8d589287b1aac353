Partial Class pointForm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(pointForm))
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(57, 172)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(98, 15)
        Me.Label2.TabIndex = 41
        Me.Label2.Tag = "0"
        Me.Label2.Text = "Part / Barcode"
        '
        'partBox7
        '
        Me.partBox7.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.partBox7.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.partBox7.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.partBox7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer))
        Me.partBox7.Location = New System.Drawing.Point(46, 333)
        Me.partBox7.Margin = New System.Windows.Forms.Padding(0)
        Me.partBox7.MaxLength = 15
        Me.partBox7.Name = "partBox7"
        Me.partBox7.ReadOnly = True
        Me.partBox7.Size = New System.Drawing.Size(135, 24)
        Me.partBox7.TabIndex = 30
        Me.partBox7.TabStop = False
        Me.partBox7.Tag = "7"
        '
        'partBox6
        '
        Me.partBox6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.partBox6.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.partBox6.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.partBox6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer))
        Me.partBox6.Location = New System.Drawing.Point(46, 309)
        Me.partBox6.Margin = New System.Windows.Forms.Padding(0)
        Me.partBox6.MaxLength = 15
        Me.partBox6.Name = "partBox6"
        Me.partBox6.ReadOnly = True
        Me.partBox6.Size = New System.Drawing.Size(135, 24)
        Me.partBox6.TabIndex = 25
        Me.partBox6.TabStop = False
        Me.partBox6.Tag = "6"
        '
        'partBox5
        '
        Me.partBox5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.partBox5.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.partBox5.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.partBox5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer))
        Me.partBox5.Location = New System.Drawing.Point(46, 285)
        Me.partBox5.Margin = New System.Windows.Forms.Padding(0)
        Me.partBox5.MaxLength = 15
        Me.partBox5.Name = "partBox5"
        Me.partBox5.ReadOnly = True
        Me.partBox5.Size = New System.Drawing.Size(135, 24)
        Me.partBox5.TabIndex = 20
        Me.partBox5.TabStop = False
        Me.partBox5.Tag = "5"
        '
        'partBox4
        '
        Me.partBox4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.partBox4.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.partBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.partBox4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer))
        Me.partBox4.Location = New System.Drawing.Point(46, 261)
        Me.partBox4.Margin = New System.Windows.Forms.Padding(0)
        Me.partBox4.MaxLength = 15
        Me.partBox4.Name = "partBox4"
        Me.partBox4.ReadOnly = True
        Me.partBox4.Size = New System.Drawing.Size(135, 24)
        Me.partBox4.TabIndex = 15
        Me.partBox4.TabStop = False
        Me.partBox4.Tag = "4"
        '
        'partBox3
        '
        Me.partBox3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.partBox3.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.partBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.partBox3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer))
        Me.partBox3.Location = New System.Drawing.Point(46, 237)
        Me.partBox3.Margin = New System.Windows.Forms.Padding(0)
        Me.partBox3.MaxLength = 15
        Me.partBox3.Name = "partBox3"
        Me.partBox3.ReadOnly = True
        Me.partBox3.Size = New System.Drawing.Size(135, 24)
        Me.partBox3.TabIndex = 10
        Me.partBox3.TabStop = False
        Me.partBox3.Tag = "3"
        '
        'partBox2
        '
        Me.partBox2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.partBox2.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.partBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.partBox2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer))
        Me.partBox2.Location = New System.Drawing.Point(46, 213)
        Me.partBox2.Margin = New System.Windows.Forms.Padding(0)
        Me.partBox2.MaxLength = 15
        Me.partBox2.Name = "partBox2"
        Me.partBox2.ReadOnly = True
        Me.partBox2.Size = New System.Drawing.Size(135, 24)
        Me.partBox2.TabIndex = 5
        Me.partBox2.TabStop = False
        Me.partBox2.Tag = "2"
        '
        'partBox1
        '
        Me.partBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.partBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.partBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.partBox1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer))
        Me.partBox1.Location = New System.Drawing.Point(46, 189)
        Me.partBox1.Margin = New System.Windows.Forms.Padding(0)
        Me.partBox1.MaxLength = 15
        Me.partBox1.Name = "partBox1"
        Me.partBox1.ReadOnly = True
        Me.partBox1.Size = New System.Drawing.Size(135, 24)
        Me.partBox1.TabIndex = 0
        Me.partBox1.TabStop = False
        Me.partBox1.Tag = "1"
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(35, 366)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(84, 20)
        Me.Label1.TabIndex = 33
        Me.Label1.Text = "CHANGE"
        '
        'TextBox7
        '
        Me.TextBox7.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBox7.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.TextBox7.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer))
        Me.TextBox7.Location = New System.Drawing.Point(183, 333)
        Me.TextBox7.Margin = New System.Windows.Forms.Padding(0)
        Me.TextBox7.MaxLength = 45
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(440, 24)
        Me.TextBox7.TabIndex = 31
        Me.TextBox7.Tag = "7"
        '
        'priceBox7
        '
        Me.priceBox7.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.priceBox7.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.priceBox7.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.priceBox7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer))
        Me.priceBox7.Location = New System.Drawing.Point(625, 333)
        Me.priceBox7.Margin = New System.Windows.Forms.Padding(0)
        Me.priceBox7.Name = "priceBox7"
        Me.priceBox7.Size = New System.Drawing.Size(102, 24)
        Me.priceBox7.TabIndex = 32
        Me.priceBox7.Tag = "7"
        Me.priceBox7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TaxBox7
        '
        Me.TaxBox7.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TaxBox7.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.TaxBox7.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TaxBox7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer))
        Me.TaxBox7.Location = New System.Drawing.Point(729, 333)
        Me.TaxBox7.Margin = New System.Windows.Forms.Padding(0)
        Me.TaxBox7.Name = "TaxBox7"
        Me.TaxBox7.Size = New System.Drawing.Size(37, 24)
        Me.TaxBox7.TabIndex = 33
        Me.TaxBox7.Tag = "7"
        Me.TaxBox7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'QtyBox7
        '
        Me.QtyBox7.AcceptsTab = True
        Me.QtyBox7.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.QtyBox7.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.QtyBox7.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.QtyBox7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer))
        Me.QtyBox7.Location = New System.Drawing.Point(768, 333)
        Me.QtyBox7.Margin = New System.Windows.Forms.Padding(0)
        Me.QtyBox7.Name = "QtyBox7"
        Me.QtyBox7.Size = New System.Drawing.Size(55, 24)
        Me.QtyBox7.TabIndex = 34
        Me.QtyBox7.Tag = "7"
        Me.QtyBox7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox6
        '
        Me.TextBox6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBox6.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.TextBox6.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer))
        Me.TextBox6.Location = New System.Drawing.Point(183, 309)
        Me.TextBox6.Margin = New System.Windows.Forms.Padding(0)
        Me.TextBox6.MaxLength = 45
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(440, 24)
        Me.TextBox6.TabIndex = 26
        Me.TextBox6.Tag = "6"
        '
        'priceBox6
        '
        Me.priceBox6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.priceBox6.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.priceBox6.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.priceBox6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer))
        Me.priceBox6.Location = New System.Drawing.Point(625, 309)
        Me.priceBox6.Margin = New System.Windows.Forms.Padding(0)
        Me.priceBox6.Name = "priceBox6"
        Me.priceBox6.Size = New System.Drawing.Size(102, 24)
        Me.priceBox6.TabIndex = 27
        Me.priceBox6.Tag = "6"
        Me.priceBox6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TaxBox6
        '
        Me.TaxBox6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TaxBox6.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.TaxBox6.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TaxBox6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer))
        Me.TaxBox6.Location = New System.Drawing.Point(729, 309)
        Me.TaxBox6.Margin = New System.Windows.Forms.Padding(0)
        Me.TaxBox6.Name = "TaxBox6"
        Me.TaxBox6.Size = New System.Drawing.Size(37, 24)
        Me.TaxBox6.TabIndex = 28
        Me.TaxBox6.Tag = "6"
        Me.TaxBox6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'QtyBox6
        '
        Me.QtyBox6.AcceptsTab = True
        Me.QtyBox6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.QtyBox6.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.QtyBox6.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.QtyBox6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer))
        Me.QtyBox6.Location = New System.Drawing.Point(768, 309)
        Me.QtyBox6.Margin = New System.Windows.Forms.Padding(0)
        Me.QtyBox6.Name = "QtyBox6"
        Me.QtyBox6.Size = New System.Drawing.Size(55, 24)
        Me.QtyBox6.TabIndex = 29
        Me.QtyBox6.Tag = "6"
        Me.QtyBox6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox5
        '
        Me.TextBox5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBox5.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.TextBox5.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer))
        Me.TextBox5.Location = New System.Drawing.Point(183, 285)
        Me.TextBox5.Margin = New System.Windows.Forms.Padding(0)
        Me.TextBox5.MaxLength = 45
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(440, 24)
        Me.TextBox5.TabIndex = 21
        Me.TextBox5.Tag = "5"
        '
        'priceBox5
        '
        Me.priceBox5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.priceBox5.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.priceBox5.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.priceBox5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer))
        Me.priceBox5.Location = New System.Drawing.Point(625, 285)
        Me.priceBox5.Margin = New System.Windows.Forms.Padding(0)
        Me.priceBox5.Name = "priceBox5"
        Me.priceBox5.Size = New System.Drawing.Size(102, 24)
        Me.priceBox5.TabIndex = 22
        Me.priceBox5.Tag = "5"
        Me.priceBox5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TaxBox5
        '
        Me.TaxBox5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TaxBox5.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.TaxBox5.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TaxBox5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer))
        Me.TaxBox5.Location = New System.Drawing.Point(729, 285)
        Me.TaxBox5.Margin = New System.Windows.Forms.Padding(0)
        Me.TaxBox5.Name = "TaxBox5"
        Me.TaxBox5.Size = New System.Drawing.Size(37, 24)
        Me.TaxBox5.TabIndex = 23
        Me.TaxBox5.Tag = "5"
        Me.TaxBox5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'QtyBox5
        '
        Me.QtyBox5.AcceptsTab = True
        Me.QtyBox5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.QtyBox5.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.QtyBox5.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.QtyBox5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer))
        Me.QtyBox5.Location = New System.Drawing.Point(768, 285)
        Me.QtyBox5.Margin = New System.Windows.Forms.Padding(0)
        Me.QtyBox5.Name = "QtyBox5"
        Me.QtyBox5.Size = New System.Drawing.Size(55, 24)
        Me.QtyBox5.TabIndex = 24
        Me.QtyBox5.Tag = "5"
        Me.QtyBox5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox4
        '
        Me.TextBox4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBox4.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.TextBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer))
        Me.TextBox4.Location = New System.Drawing.Point(183, 261)
        Me.TextBox4.Margin = New System.Windows.Forms.Padding(0)
        Me.TextBox4.MaxLength = 45
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(440, 24)
        Me.TextBox4.TabIndex = 16
        Me.TextBox4.Tag = "4"
        '
        'priceBox4
        '
        Me.priceBox4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.priceBox4.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.priceBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.priceBox4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer))
        Me.priceBox4.Location = New System.Drawing.Point(625, 261)
        Me.priceBox4.Margin = New System.Windows.Forms.Padding(0)
        Me.priceBox4.Name = "priceBox4"
        Me.priceBox4.Size = New System.Drawing.Size(102, 24)
        Me.priceBox4.TabIndex = 17
        Me.priceBox4.Tag = "4"
        Me.priceBox4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TaxBox4
        '
        Me.TaxBox4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TaxBox4.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.TaxBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TaxBox4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer))
        Me.TaxBox4.Location = New System.Drawing.Point(729, 261)
        Me.TaxBox4.Margin = New System.Windows.Forms.Padding(0)
        Me.TaxBox4.Name = "TaxBox4"
        Me.TaxBox4.Size = New System.Drawing.Size(37, 24)
        Me.TaxBox4.TabIndex = 18
        Me.TaxBox4.Tag = "4"
        Me.TaxBox4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'QtyBox4
        '
        Me.QtyBox4.AcceptsTab = True
        Me.QtyBox4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.QtyBox4.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.QtyBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.QtyBox4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer))
        Me.QtyBox4.Location = New System.Drawing.Point(768, 261)
        Me.QtyBox4.Margin = New System.Windows.Forms.Padding(0)
        Me.QtyBox4.Name = "QtyBox4"
        Me.QtyBox4.Size = New System.Drawing.Size(55, 24)
        Me.QtyBox4.TabIndex = 19
        Me.QtyBox4.Tag = "4"
        Me.QtyBox4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox3
        '
        Me.TextBox3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBox3.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.TextBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer))
        Me.TextBox3.Location = New System.Drawing.Point(183, 237)
        Me.TextBox3.Margin = New System.Windows.Forms.Padding(0)
        Me.TextBox3.MaxLength = 45
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(440, 24)
        Me.TextBox3.TabIndex = 11
        Me.TextBox3.Tag = "3"
        '
        'priceBox3
        '
        Me.priceBox3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.priceBox3.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.priceBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.priceBox3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer))
        Me.priceBox3.Location = New System.Drawing.Point(625, 237)
        Me.priceBox3.Margin = New System.Windows.Forms.Padding(0)
        Me.priceBox3.Name = "priceBox3"
        Me.priceBox3.Size = New System.Drawing.Size(102, 24)
        Me.priceBox3.TabIndex = 12
        Me.priceBox3.Tag = "3"
        Me.priceBox3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TaxBox3
        '
        Me.TaxBox3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TaxBox3.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.TaxBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TaxBox3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer))
        Me.TaxBox3.Location = New System.Drawing.Point(729, 237)
        Me.TaxBox3.Margin = New System.Windows.Forms.Padding(0)
        Me.TaxBox3.Name = "TaxBox3"
        Me.TaxBox3.Size = New System.Drawing.Size(37, 24)
        Me.TaxBox3.TabIndex = 13
        Me.TaxBox3.Tag = "3"
        Me.TaxBox3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'QtyBox3
        '
        Me.QtyBox3.AcceptsTab = True
        Me.QtyBox3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.QtyBox3.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.QtyBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.QtyBox3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer))
        Me.QtyBox3.Location = New System.Drawing.Point(768, 237)
        Me.QtyBox3.Margin = New System.Windows.Forms.Padding(0)
        Me.QtyBox3.Name = "QtyBox3"
        Me.QtyBox3.Size = New System.Drawing.Size(55, 24)
        Me.QtyBox3.TabIndex = 14
        Me.QtyBox3.Tag = "3"
        Me.QtyBox3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox2
        '
        Me.TextBox2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBox2.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.TextBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer))
        Me.TextBox2.Location = New System.Drawing.Point(183, 213)
        Me.TextBox2.Margin = New System.Windows.Forms.Padding(0)
        Me.TextBox2.MaxLength = 45
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(440, 24)
        Me.TextBox2.TabIndex = 6
        Me.TextBox2.Tag = "2"
        '
        'priceBox2
        '
        Me.priceBox2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.priceBox2.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.priceBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.priceBox2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer))
        Me.priceBox2.Location = New System.Drawing.Point(625, 213)
        Me.priceBox2.Margin = New System.Windows.Forms.Padding(0)
        Me.priceBox2.Name = "priceBox2"
        Me.priceBox2.Size = New System.Drawing.Size(102, 24)
        Me.priceBox2.TabIndex = 7
        Me.priceBox2.Tag = "2"
        Me.priceBox2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TaxBox2
        '
        Me.TaxBox2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TaxBox2.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.TaxBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TaxBox2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer))
        Me.TaxBox2.Location = New System.Drawing.Point(729, 213)
        Me.TaxBox2.Margin = New System.Windows.Forms.Padding(0)
        Me.TaxBox2.Name = "TaxBox2"
        Me.TaxBox2.Size = New System.Drawing.Size(37, 24)
        Me.TaxBox2.TabIndex = 8
        Me.TaxBox2.Tag = "2"
        Me.TaxBox2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'QtyBox2
        '
        Me.QtyBox2.AcceptsTab = True
        Me.QtyBox2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.QtyBox2.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.QtyBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.QtyBox2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer))
        Me.QtyBox2.Location = New System.Drawing.Point(768, 213)
        Me.QtyBox2.Margin = New System.Windows.Forms.Padding(0)
        Me.QtyBox2.Name = "QtyBox2"
        Me.QtyBox2.Size = New System.Drawing.Size(55, 24)
        Me.QtyBox2.TabIndex = 9
        Me.QtyBox2.Tag = "2"
        Me.QtyBox2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox1
        '
        Me.TextBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.TextBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer))
        Me.TextBox1.Location = New System.Drawing.Point(183, 189)
        Me.TextBox1.Margin = New System.Windows.Forms.Padding(0)
        Me.TextBox1.MaxLength = 45
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(440, 24)
        Me.TextBox1.TabIndex = 1
        Me.TextBox1.Tag = "1"
        '
        'priceBox1
        '
        Me.priceBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.priceBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.priceBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.priceBox1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer))
        Me.priceBox1.Location = New System.Drawing.Point(625, 189)
        Me.priceBox1.Margin = New System.Windows.Forms.Padding(0)
        Me.priceBox1.Name = "priceBox1"
        Me.priceBox1.Size = New System.Drawing.Size(102, 24)
        Me.priceBox1.TabIndex = 2
        Me.priceBox1.Tag = "1"
        Me.priceBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TaxBox1
        '
        Me.TaxBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TaxBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.TaxBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TaxBox1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer))
        Me.TaxBox1.Location = New System.Drawing.Point(729, 189)
        Me.TaxBox1.Margin = New System.Windows.Forms.Padding(0)
        Me.TaxBox1.Name = "TaxBox1"
        Me.TaxBox1.Size = New System.Drawing.Size(37, 24)
        Me.TaxBox1.TabIndex = 3
        Me.TaxBox1.Tag = "1"
        Me.TaxBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'QtyBox1
        '
        Me.QtyBox1.AcceptsTab = True
        Me.QtyBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.QtyBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.QtyBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.QtyBox1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer))
        Me.QtyBox1.Location = New System.Drawing.Point(768, 189)
        Me.QtyBox1.Margin = New System.Windows.Forms.Padding(0)
        Me.QtyBox1.Name = "QtyBox1"
        Me.QtyBox1.Size = New System.Drawing.Size(55, 24)
        Me.QtyBox1.TabIndex = 4
        Me.QtyBox1.Tag = "1"
        Me.QtyBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Labelnum7
        '
        Me.Labelnum7.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Labelnum7.BackColor = System.Drawing.Color.Transparent
        Me.Labelnum7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Labelnum7.Location = New System.Drawing.Point(17, 333)
        Me.Labelnum7.Name = "Labelnum7"
        Me.Labelnum7.Size = New System.Drawing.Size(27, 24)
        Me.Labelnum7.TabIndex = 57
        Me.Labelnum7.Tag = "7"
        Me.Labelnum7.Text = "7"
        Me.Labelnum7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Labelnum6
        '
        Me.Labelnum6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Labelnum6.BackColor = System.Drawing.Color.Transparent
        Me.Labelnum6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Labelnum6.Location = New System.Drawing.Point(17, 309)
        Me.Labelnum6.Name = "Labelnum6"
        Me.Labelnum6.Size = New System.Drawing.Size(27, 24)
        Me.Labelnum6.TabIndex = 56
        Me.Labelnum6.Tag = "6"
        Me.Labelnum6.Text = "6"
        Me.Labelnum6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Labelnum5
        '
        Me.Labelnum5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Labelnum5.BackColor = System.Drawing.Color.Transparent
        Me.Labelnum5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Labelnum5.Location = New System.Drawing.Point(17, 285)
        Me.Labelnum5.Name = "Labelnum5"
        Me.Labelnum5.Size = New System.Drawing.Size(27, 24)
        Me.Labelnum5.TabIndex = 55
        Me.Labelnum5.Tag = "5"
        Me.Labelnum5.Text = "5"
        Me.Labelnum5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Labelnum4
        '
        Me.Labelnum4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Labelnum4.BackColor = System.Drawing.Color.Transparent
        Me.Labelnum4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Labelnum4.Location = New System.Drawing.Point(17, 261)
        Me.Labelnum4.Name = "Labelnum4"
        Me.Labelnum4.Size = New System.Drawing.Size(27, 24)
        Me.Labelnum4.TabIndex = 54
        Me.Labelnum4.Tag = "4"
        Me.Labelnum4.Text = "4"
        Me.Labelnum4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Labelnum3
        '
        Me.Labelnum3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Labelnum3.BackColor = System.Drawing.Color.Transparent
        Me.Labelnum3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Labelnum3.Location = New System.Drawing.Point(17, 237)
        Me.Labelnum3.Name = "Labelnum3"
        Me.Labelnum3.Size = New System.Drawing.Size(27, 24)
        Me.Labelnum3.TabIndex = 53
        Me.Labelnum3.Tag = "3"
        Me.Labelnum3.Text = "3"
        Me.Labelnum3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Labelnum2
        '
        Me.Labelnum2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Labelnum2.BackColor = System.Drawing.Color.Transparent
        Me.Labelnum2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Labelnum2.Location = New System.Drawing.Point(17, 213)
        Me.Labelnum2.Name = "Labelnum2"
        Me.Labelnum2.Size = New System.Drawing.Size(27, 24)
        Me.Labelnum2.TabIndex = 52
        Me.Labelnum2.Tag = "2"
        Me.Labelnum2.Text = "2"
        Me.Labelnum2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Labelnum1
        '
        Me.Labelnum1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Labelnum1.BackColor = System.Drawing.Color.Transparent
        Me.Labelnum1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Labelnum1.Location = New System.Drawing.Point(17, 189)
        Me.Labelnum1.Name = "Labelnum1"
        Me.Labelnum1.Size = New System.Drawing.Size(27, 24)
        Me.Labelnum1.TabIndex = 51
        Me.Labelnum1.Tag = "1"
        Me.Labelnum1.Text = "1"
        Me.Labelnum1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'keyPanel
        '
        Me.keyPanel.AccessibleDescription = ""
        Me.keyPanel.BackgroundImage = CType(resources.GetObject("keyPanel.BackgroundImage"), System.Drawing.Image)
        Me.keyPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.keyPanel.Controls.Add(Me.ClearKey)
        Me.keyPanel.Controls.Add(Me.hotkeyshow)
        Me.keyPanel.Controls.Add(Me.RightKey)
        Me.keyPanel.Controls.Add(Me.LeftKey)
        Me.keyPanel.Controls.Add(Me.DelKey)
        Me.keyPanel.Controls.Add(Me.enterKey)
        Me.keyPanel.Controls.Add(Me.Label62)
        Me.keyPanel.Controls.Add(Me.Spacekey)
        Me.keyPanel.Controls.Add(Me.backkey)
        Me.keyPanel.Controls.Add(Me.key11)
        Me.keyPanel.Controls.Add(Me.key12)
        Me.keyPanel.Controls.Add(Me.Label57)
        Me.keyPanel.Controls.Add(Me.Label56)
        Me.keyPanel.Controls.Add(Me.key13)
        Me.keyPanel.Controls.Add(Me.Label54)
        Me.keyPanel.Controls.Add(Me.key16)
        Me.keyPanel.Controls.Add(Me.key15)
        Me.keyPanel.Controls.Add(Me.key14)
        Me.keyPanel.Controls.Add(Me.key10)
        Me.keyPanel.Controls.Add(Me.key9)
        Me.keyPanel.Controls.Add(Me.key2)
        Me.keyPanel.Controls.Add(Me.key22)
        Me.keyPanel.Controls.Add(Me.key3)
        Me.keyPanel.Controls.Add(Me.key24)
        Me.keyPanel.Controls.Add(Me.key26)
        Me.keyPanel.Controls.Add(Me.Nkey0)
        Me.keyPanel.Controls.Add(Me.Nkey9)
        Me.keyPanel.Controls.Add(Me.Nkey8)
        Me.keyPanel.Controls.Add(Me.Nkey7)
        Me.keyPanel.Controls.Add(Me.key21)
        Me.keyPanel.Controls.Add(Me.key8)
        Me.keyPanel.Controls.Add(Me.Nkey6)
        Me.keyPanel.Controls.Add(Me.key25)
        Me.keyPanel.Controls.Add(Me.Nkey5)
        Me.keyPanel.Controls.Add(Me.key7)
        Me.keyPanel.Controls.Add(Me.key20)
        Me.keyPanel.Controls.Add(Me.Nkey4)
        Me.keyPanel.Controls.Add(Me.key6)
        Me.keyPanel.Controls.Add(Me.key4)
        Me.keyPanel.Controls.Add(Me.key19)
        Me.keyPanel.Controls.Add(Me.Nkey3)
        Me.keyPanel.Controls.Add(Me.key18)
        Me.keyPanel.Controls.Add(Me.Nkey2)
        Me.keyPanel.Controls.Add(Me.Label23)
        Me.keyPanel.Controls.Add(Me.key1)
        Me.keyPanel.Controls.Add(Me.Nkey1)
        Me.keyPanel.Controls.Add(Me.Spacekey1)
        Me.keyPanel.Controls.Add(Me.key5)
        Me.keyPanel.Controls.Add(Me.key17)
        Me.keyPanel.Controls.Add(Me.key23)
        Me.keyPanel.Controls.Add(Me.capskey)
        Me.keyPanel.Location = New System.Drawing.Point(1, 218)
        Me.keyPanel.Name = "keyPanel"
        Me.keyPanel.Size = New System.Drawing.Size(1021, 462)
        Me.keyPanel.TabIndex = 2
        '
        'ClearKey
        '
        Me.ClearKey.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ClearKey.BackColor = System.Drawing.Color.Transparent
        Me.ClearKey.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ClearKey.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ClearKey.Image = My.Resources.Resources.butkey4
        Me.ClearKey.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.ClearKey.Location = New System.Drawing.Point(810, 323)
        Me.ClearKey.Margin = New System.Windows.Forms.Padding(0)
        Me.ClearKey.Name = "ClearKey"
        Me.ClearKey.Size = New System.Drawing.Size(102, 40)
        Me.ClearKey.TabIndex = 50
        Me.ClearKey.Text = "Clear Box"
        Me.ClearKey.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'hotkeyshow
        '
        Me.hotkeyshow.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.hotkeyshow.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(187, Byte), Integer))
        Me.hotkeyshow.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hotkeyshow.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.hotkeyshow.Image = My.Resources.Resources.butkey4
        Me.hotkeyshow.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.hotkeyshow.Location = New System.Drawing.Point(893, 260)
        Me.hotkeyshow.Margin = New System.Windows.Forms.Padding(0)
        Me.hotkeyshow.Name = "hotkeyshow"
        Me.hotkeyshow.Size = New System.Drawing.Size(102, 40)
        Me.hotkeyshow.TabIndex = 0
        Me.hotkeyshow.Tag = "Click to view Hot Keys for selecting Stock."
        Me.hotkeyshow.Text = "Hot Keys"
        Me.hotkeyshow.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'RightKey
        '
        Me.RightKey.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.RightKey.BackColor = System.Drawing.Color.Transparent
        Me.RightKey.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RightKey.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.RightKey.Image = My.Resources.Resources.butkey3
        Me.RightKey.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.RightKey.Location = New System.Drawing.Point(864, 389)
        Me.RightKey.Margin = New System.Windows.Forms.Padding(0)
        Me.RightKey.Name = "RightKey"
        Me.RightKey.Size = New System.Drawing.Size(78, 40)
        Me.RightKey.TabIndex = 49
        Me.RightKey.Text = "Right"
        Me.RightKey.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LeftKey
        '
        Me.LeftKey.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LeftKey.BackColor = System.Drawing.Color.Transparent
        Me.LeftKey.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LeftKey.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LeftKey.Image = My.Resources.Resources.butkey3
        Me.LeftKey.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LeftKey.Location = New System.Drawing.Point(784, 389)
        Me.LeftKey.Margin = New System.Windows.Forms.Padding(0)
        Me.LeftKey.Name = "LeftKey"
        Me.LeftKey.Size = New System.Drawing.Size(78, 40)
        Me.LeftKey.TabIndex = 48
        Me.LeftKey.Text = "Left"
        Me.LeftKey.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DelKey
        '
        Me.DelKey.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.DelKey.BackColor = System.Drawing.Color.Transparent
        Me.DelKey.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DelKey.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DelKey.Image = My.Resources.Resources.butkey3
        Me.DelKey.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.DelKey.Location = New System.Drawing.Point(694, 303)
        Me.DelKey.Margin = New System.Windows.Forms.Padding(0)
        Me.DelKey.Name = "DelKey"
        Me.DelKey.Size = New System.Drawing.Size(78, 40)
        Me.DelKey.TabIndex = 24
        Me.DelKey.Text = "Del"
        Me.DelKey.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'enterKey
        '
        Me.enterKey.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.enterKey.BackColor = System.Drawing.Color.Transparent
        Me.enterKey.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.enterKey.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.enterKey.Image = My.Resources.Resources.butkey4
        Me.enterKey.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.enterKey.Location = New System.Drawing.Point(671, 346)
        Me.enterKey.Margin = New System.Windows.Forms.Padding(0)
        Me.enterKey.Name = "enterKey"
        Me.enterKey.Size = New System.Drawing.Size(102, 40)
        Me.enterKey.TabIndex = 36
        Me.enterKey.Text = "Enter"
        Me.enterKey.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label62
        '
        Me.Label62.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label62.BackColor = System.Drawing.Color.Transparent
        Me.Label62.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label62.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label62.Image = CType(resources.GetObject("Label62.Image"), System.Drawing.Image)
        Me.Label62.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label62.Location = New System.Drawing.Point(618, 346)
        Me.Label62.Margin = New System.Windows.Forms.Padding(0)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(52, 40)
        Me.Label62.TabIndex = 35
        Me.Label62.Text = """"
        Me.Label62.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Spacekey
        '
        Me.Spacekey.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Spacekey.BackColor = System.Drawing.Color.Transparent
        Me.Spacekey.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Spacekey.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Spacekey.Image = My.Resources.Resources.butkey4
        Me.Spacekey.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Spacekey.Location = New System.Drawing.Point(671, 389)
        Me.Spacekey.Margin = New System.Windows.Forms.Padding(0)
        Me.Spacekey.Name = "Spacekey"
        Me.Spacekey.Size = New System.Drawing.Size(102, 40)
        Me.Spacekey.TabIndex = 47
        Me.Spacekey.Text = "Space"
        Me.Spacekey.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'backkey
        '
        Me.backkey.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.backkey.BackColor = System.Drawing.Color.Transparent
        Me.backkey.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.backkey.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.backkey.Image = My.Resources.Resources.butkey4
        Me.backkey.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.backkey.Location = New System.Drawing.Point(670, 260)
        Me.backkey.Margin = New System.Windows.Forms.Padding(0)
        Me.backkey.Name = "backkey"
        Me.backkey.Size = New System.Drawing.Size(102, 40)
        Me.backkey.TabIndex = 12
        Me.backkey.Text = "Backspace"
        Me.backkey.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'key11
        '
        Me.key11.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.key11.BackColor = System.Drawing.Color.Transparent
        Me.key11.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.key11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.key11.Image = CType(resources.GetObject("key11.Image"), System.Drawing.Image)
        Me.key11.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.key11.Location = New System.Drawing.Point(516, 346)
        Me.key11.Margin = New System.Windows.Forms.Padding(0)
        Me.key11.Name = "key11"
        Me.key11.Size = New System.Drawing.Size(52, 40)
        Me.key11.TabIndex = 33
        Me.key11.Text = "K"
        Me.key11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'key12
        '
        Me.key12.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.key12.BackColor = System.Drawing.Color.Transparent
        Me.key12.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.key12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.key12.Image = CType(resources.GetObject("key12.Image"), System.Drawing.Image)
        Me.key12.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.key12.Location = New System.Drawing.Point(567, 346)
        Me.key12.Margin = New System.Windows.Forms.Padding(0)
        Me.key12.Name = "key12"
        Me.key12.Size = New System.Drawing.Size(52, 40)
        Me.key12.TabIndex = 34
        Me.key12.Text = "L"
        Me.key12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label57
        '
        Me.Label57.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label57.BackColor = System.Drawing.Color.Transparent
        Me.Label57.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label57.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label57.Image = CType(resources.GetObject("Label57.Image"), System.Drawing.Image)
        Me.Label57.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label57.Location = New System.Drawing.Point(619, 389)
        Me.Label57.Margin = New System.Windows.Forms.Padding(0)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(52, 40)
        Me.Label57.TabIndex = 46
        Me.Label57.Text = "/"
        Me.Label57.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label56
        '
        Me.Label56.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label56.BackColor = System.Drawing.Color.Transparent
        Me.Label56.Font = New System.Drawing.Font("Microsoft Sans Serif", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label56.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label56.Image = CType(resources.GetObject("Label56.Image"), System.Drawing.Image)
        Me.Label56.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label56.Location = New System.Drawing.Point(618, 260)
        Me.Label56.Margin = New System.Windows.Forms.Padding(0)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(52, 40)
        Me.Label56.TabIndex = 11
        Me.Label56.Text = "."
    End Sub

End Class
