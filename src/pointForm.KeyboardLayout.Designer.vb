Partial Class pointForm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(pointForm))
        Label56.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.key13.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.key13.BackColor = System.Drawing.Color.Transparent
        Me.key13.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.key13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.key13.Image = CType(resources.GetObject("key13.Image"), System.Drawing.Image)
        Me.key13.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.key13.Location = New System.Drawing.Point(490, 389)
        Me.key13.Margin = New System.Windows.Forms.Padding(0)
        Me.key13.Name = "key13"
        Me.key13.Size = New System.Drawing.Size(52, 40)
        Me.key13.TabIndex = 44
        Me.key13.Text = "M"
        Me.key13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label54
        '
        Me.Label54.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label54.BackColor = System.Drawing.Color.Transparent
        Me.Label54.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label54.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label54.Image = CType(resources.GetObject("Label54.Image"), System.Drawing.Image)
        Me.Label54.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label54.Location = New System.Drawing.Point(641, 303)
        Me.Label54.Margin = New System.Windows.Forms.Padding(0)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(52, 40)
        Me.Label54.TabIndex = 23
        Me.Label54.Text = "-"
        Me.Label54.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'key16
        '
        Me.key16.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.key16.BackColor = System.Drawing.Color.Transparent
        Me.key16.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.key16.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.key16.Image = CType(resources.GetObject("key16.Image"), System.Drawing.Image)
        Me.key16.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.key16.Location = New System.Drawing.Point(590, 303)
        Me.key16.Margin = New System.Windows.Forms.Padding(0)
        Me.key16.Name = "key16"
        Me.key16.Size = New System.Drawing.Size(52, 40)
        Me.key16.TabIndex = 22
        Me.key16.Text = "P"
        Me.key16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'key15
        '
        Me.key15.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.key15.BackColor = System.Drawing.Color.Transparent
        Me.key15.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.key15.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.key15.Image = CType(resources.GetObject("key15.Image"), System.Drawing.Image)
        Me.key15.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.key15.Location = New System.Drawing.Point(539, 303)
        Me.key15.Margin = New System.Windows.Forms.Padding(0)
        Me.key15.Name = "key15"
        Me.key15.Size = New System.Drawing.Size(52, 40)
        Me.key15.TabIndex = 21
        Me.key15.Text = "O"
        Me.key15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'key14
        '
        Me.key14.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.key14.BackColor = System.Drawing.Color.Transparent
        Me.key14.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.key14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.key14.Image = CType(resources.GetObject("key14.Image"), System.Drawing.Image)
        Me.key14.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.key14.Location = New System.Drawing.Point(439, 389)
        Me.key14.Margin = New System.Windows.Forms.Padding(0)
        Me.key14.Name = "key14"
        Me.key14.Size = New System.Drawing.Size(52, 40)
        Me.key14.TabIndex = 43
        Me.key14.Text = "N"
        Me.key14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'key10
        '
        Me.key10.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.key10.BackColor = System.Drawing.Color.Transparent
        Me.key10.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.key10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.key10.Image = CType(resources.GetObject("key10.Image"), System.Drawing.Image)
        Me.key10.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.key10.Location = New System.Drawing.Point(465, 346)
        Me.key10.Margin = New System.Windows.Forms.Padding(0)
        Me.key10.Name = "key10"
        Me.key10.Size = New System.Drawing.Size(52, 40)
        Me.key10.TabIndex = 32
        Me.key10.Text = "J"
        Me.key10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'key9
        '
        Me.key9.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.key9.BackColor = System.Drawing.Color.Transparent
        Me.key9.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.key9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.key9.Image = CType(resources.GetObject("key9.Image"), System.Drawing.Image)
        Me.key9.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.key9.Location = New System.Drawing.Point(488, 303)
        Me.key9.Margin = New System.Windows.Forms.Padding(0)
        Me.key9.Name = "key9"
        Me.key9.Size = New System.Drawing.Size(52, 40)
        Me.key9.TabIndex = 20
        Me.key9.Text = "I"
        Me.key9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'key2
        '
        Me.key2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.key2.BackColor = System.Drawing.Color.Transparent
        Me.key2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.key2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.key2.Image = CType(resources.GetObject("key2.Image"), System.Drawing.Image)
        Me.key2.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.key2.Location = New System.Drawing.Point(388, 389)
        Me.key2.Margin = New System.Windows.Forms.Padding(0)
        Me.key2.Name = "key2"
        Me.key2.Size = New System.Drawing.Size(52, 40)
        Me.key2.TabIndex = 42
        Me.key2.Text = "B"
        Me.key2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'key22
        '
        Me.key22.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.key22.BackColor = System.Drawing.Color.Transparent
        Me.key22.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.key22.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.key22.Image = CType(resources.GetObject("key22.Image"), System.Drawing.Image)
        Me.key22.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.key22.Location = New System.Drawing.Point(337, 389)
        Me.key22.Margin = New System.Windows.Forms.Padding(0)
        Me.key22.Name = "key22"
        Me.key22.Size = New System.Drawing.Size(52, 40)
        Me.key22.TabIndex = 41
        Me.key22.Text = "V"
        Me.key22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'key3
        '
        Me.key3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.key3.BackColor = System.Drawing.Color.Transparent
        Me.key3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.key3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.key3.Image = CType(resources.GetObject("key3.Image"), System.Drawing.Image)
        Me.key3.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.key3.Location = New System.Drawing.Point(286, 389)
        Me.key3.Margin = New System.Windows.Forms.Padding(0)
        Me.key3.Name = "key3"
        Me.key3.Size = New System.Drawing.Size(52, 40)
        Me.key3.TabIndex = 40
        Me.key3.Text = "C"
        Me.key3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'key24
        '
        Me.key24.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.key24.BackColor = System.Drawing.Color.Transparent
        Me.key24.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.key24.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.key24.Image = CType(resources.GetObject("key24.Image"), System.Drawing.Image)
        Me.key24.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.key24.Location = New System.Drawing.Point(235, 389)
        Me.key24.Margin = New System.Windows.Forms.Padding(0)
        Me.key24.Name = "key24"
        Me.key24.Size = New System.Drawing.Size(52, 40)
        Me.key24.TabIndex = 39
        Me.key24.Text = "X"
        Me.key24.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'key26
        '
        Me.key26.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.key26.BackColor = System.Drawing.Color.Transparent
        Me.key26.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.key26.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.key26.Image = CType(resources.GetObject("key26.Image"), System.Drawing.Image)
        Me.key26.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.key26.Location = New System.Drawing.Point(184, 389)
        Me.key26.Margin = New System.Windows.Forms.Padding(0)
        Me.key26.Name = "key26"
        Me.key26.Size = New System.Drawing.Size(52, 40)
        Me.key26.TabIndex = 38
        Me.key26.Text = "Z"
        Me.key26.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Nkey0
        '
        Me.Nkey0.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Nkey0.BackColor = System.Drawing.Color.Transparent
        Me.Nkey0.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Nkey0.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Nkey0.Image = CType(resources.GetObject("Nkey0.Image"), System.Drawing.Image)
        Me.Nkey0.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Nkey0.Location = New System.Drawing.Point(567, 260)
        Me.Nkey0.Margin = New System.Windows.Forms.Padding(0)
        Me.Nkey0.Name = "Nkey0"
        Me.Nkey0.Size = New System.Drawing.Size(52, 40)
        Me.Nkey0.TabIndex = 10
        Me.Nkey0.Text = "0"
        Me.Nkey0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Nkey9
        '
        Me.Nkey9.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Nkey9.BackColor = System.Drawing.Color.Transparent
        Me.Nkey9.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Nkey9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Nkey9.Image = CType(resources.GetObject("Nkey9.Image"), System.Drawing.Image)
        Me.Nkey9.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Nkey9.Location = New System.Drawing.Point(516, 260)
        Me.Nkey9.Margin = New System.Windows.Forms.Padding(0)
        Me.Nkey9.Name = "Nkey9"
        Me.Nkey9.Size = New System.Drawing.Size(52, 40)
        Me.Nkey9.TabIndex = 9
        Me.Nkey9.Text = "9"
        Me.Nkey9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Nkey8
        '
        Me.Nkey8.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Nkey8.BackColor = System.Drawing.Color.Transparent
        Me.Nkey8.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Nkey8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Nkey8.Image = CType(resources.GetObject("Nkey8.Image"), System.Drawing.Image)
        Me.Nkey8.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Nkey8.Location = New System.Drawing.Point(465, 260)
        Me.Nkey8.Margin = New System.Windows.Forms.Padding(0)
        Me.Nkey8.Name = "Nkey8"
        Me.Nkey8.Size = New System.Drawing.Size(52, 40)
        Me.Nkey8.TabIndex = 8
        Me.Nkey8.Text = "8"
        Me.Nkey8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Nkey7
        '
        Me.Nkey7.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Nkey7.BackColor = System.Drawing.Color.Transparent
        Me.Nkey7.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Nkey7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Nkey7.Image = CType(resources.GetObject("Nkey7.Image"), System.Drawing.Image)
        Me.Nkey7.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Nkey7.Location = New System.Drawing.Point(414, 260)
        Me.Nkey7.Margin = New System.Windows.Forms.Padding(0)
        Me.Nkey7.Name = "Nkey7"
        Me.Nkey7.Size = New System.Drawing.Size(52, 40)
        Me.Nkey7.TabIndex = 7
        Me.Nkey7.Text = "7"
        Me.Nkey7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'key21
        '
        Me.key21.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.key21.BackColor = System.Drawing.Color.Transparent
        Me.key21.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.key21.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.key21.Image = CType(resources.GetObject("key21.Image"), System.Drawing.Image)
        Me.key21.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.key21.Location = New System.Drawing.Point(437, 303)
        Me.key21.Margin = New System.Windows.Forms.Padding(0)
        Me.key21.Name = "key21"
        Me.key21.Size = New System.Drawing.Size(52, 40)
        Me.key21.TabIndex = 19
        Me.key21.Text = "U"
        Me.key21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'key8
        '
        Me.key8.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.key8.BackColor = System.Drawing.Color.Transparent
        Me.key8.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.key8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.key8.Image = CType(resources.GetObject("key8.Image"), System.Drawing.Image)
        Me.key8.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.key8.Location = New System.Drawing.Point(414, 346)
        Me.key8.Margin = New System.Windows.Forms.Padding(0)
        Me.key8.Name = "key8"
        Me.key8.Size = New System.Drawing.Size(52, 40)
        Me.key8.TabIndex = 31
        Me.key8.Text = "H"
        Me.key8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Nkey6
        '
        Me.Nkey6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Nkey6.BackColor = System.Drawing.Color.Transparent
        Me.Nkey6.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Nkey6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Nkey6.Image = CType(resources.GetObject("Nkey6.Image"), System.Drawing.Image)
        Me.Nkey6.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Nkey6.Location = New System.Drawing.Point(363, 260)
        Me.Nkey6.Margin = New System.Windows.Forms.Padding(0)
        Me.Nkey6.Name = "Nkey6"
        Me.Nkey6.Size = New System.Drawing.Size(52, 40)
        Me.Nkey6.TabIndex = 6
        Me.Nkey6.Text = "6"
        Me.Nkey6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'key25
        '
        Me.key25.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.key25.BackColor = System.Drawing.Color.Transparent
        Me.key25.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.key25.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.key25.Image = CType(resources.GetObject("key25.Image"), System.Drawing.Image)
        Me.key25.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.key25.Location = New System.Drawing.Point(386, 303)
        Me.key25.Margin = New System.Windows.Forms.Padding(0)
        Me.key25.Name = "key25"
        Me.key25.Size = New System.Drawing.Size(52, 40)
        Me.key25.TabIndex = 18
        Me.key25.Text = "Y"
        Me.key25.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Nkey5
        '
        Me.Nkey5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Nkey5.BackColor = System.Drawing.Color.Transparent
        Me.Nkey5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Nkey5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Nkey5.Image = CType(resources.GetObject("Nkey5.Image"), System.Drawing.Image)
        Me.Nkey5.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Nkey5.Location = New System.Drawing.Point(312, 260)
        Me.Nkey5.Margin = New System.Windows.Forms.Padding(0)
        Me.Nkey5.Name = "Nkey5"
        Me.Nkey5.Size = New System.Drawing.Size(52, 40)
        Me.Nkey5.TabIndex = 5
        Me.Nkey5.Text = "5"
        Me.Nkey5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'key7
        '
        Me.key7.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.key7.BackColor = System.Drawing.Color.Transparent
        Me.key7.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.key7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.key7.Image = CType(resources.GetObject("key7.Image"), System.Drawing.Image)
        Me.key7.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.key7.Location = New System.Drawing.Point(363, 346)
        Me.key7.Margin = New System.Windows.Forms.Padding(0)
        Me.key7.Name = "key7"
        Me.key7.Size = New System.Drawing.Size(52, 40)
        Me.key7.TabIndex = 30
        Me.key7.Text = "G"
        Me.key7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'key20
        '
        Me.key20.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.key20.BackColor = System.Drawing.Color.Transparent
        Me.key20.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.key20.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.key20.Image = CType(resources.GetObject("key20.Image"), System.Drawing.Image)
        Me.key20.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.key20.Location = New System.Drawing.Point(335, 303)
        Me.key20.Margin = New System.Windows.Forms.Padding(0)
        Me.key20.Name = "key20"
        Me.key20.Size = New System.Drawing.Size(52, 40)
        Me.key20.TabIndex = 17
        Me.key20.Text = "T"
        Me.key20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Nkey4
        '
        Me.Nkey4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Nkey4.BackColor = System.Drawing.Color.Transparent
        Me.Nkey4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Nkey4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Nkey4.Image = CType(resources.GetObject("Nkey4.Image"), System.Drawing.Image)
        Me.Nkey4.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Nkey4.Location = New System.Drawing.Point(261, 260)
        Me.Nkey4.Margin = New System.Windows.Forms.Padding(0)
        Me.Nkey4.Name = "Nkey4"
        Me.Nkey4.Size = New System.Drawing.Size(52, 40)
        Me.Nkey4.TabIndex = 4
        Me.Nkey4.Text = "4"
        Me.Nkey4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'key6
        '
        Me.key6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.key6.BackColor = System.Drawing.Color.Transparent
        Me.key6.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.key6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.key6.Image = CType(resources.GetObject("key6.Image"), System.Drawing.Image)
        Me.key6.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.key6.Location = New System.Drawing.Point(312, 346)
        Me.key6.Margin = New System.Windows.Forms.Padding(0)
        Me.key6.Name = "key6"
        Me.key6.Size = New System.Drawing.Size(52, 40)
        Me.key6.TabIndex = 29
        Me.key6.Text = "F"
        Me.key6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'key4
        '
        Me.key4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.key4.BackColor = System.Drawing.Color.Transparent
        Me.key4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.key4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.key4.Image = CType(resources.GetObject("key4.Image"), System.Drawing.Image)
        Me.key4.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.key4.Location = New System.Drawing.Point(261, 346)
        Me.key4.Margin = New System.Windows.Forms.Padding(0)
        Me.key4.Name = "key4"
        Me.key4.Size = New System.Drawing.Size(52, 40)
        Me.key4.TabIndex = 28
        Me.key4.Text = "D"
        Me.key4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'key19
        '
        Me.key19.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.key19.BackColor = System.Drawing.Color.Transparent
        Me.key19.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.key19.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.key19.Image = CType(resources.GetObject("key19.Image"), System.Drawing.Image)
        Me.key19.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.key19.Location = New System.Drawing.Point(210, 346)
        Me.key19.Margin = New System.Windows.Forms.Padding(0)
        Me.key19.Name = "key19"
        Me.key19.Size = New System.Drawing.Size(52, 40)
        Me.key19.TabIndex = 27
        Me.key19.Text = "S"
        Me.key19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Nkey3
        '
        Me.Nkey3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Nkey3.BackColor = System.Drawing.Color.Transparent
        Me.Nkey3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Nkey3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Nkey3.Image = CType(resources.GetObject("Nkey3.Image"), System.Drawing.Image)
        Me.Nkey3.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Nkey3.Location = New System.Drawing.Point(210, 260)
        Me.Nkey3.Margin = New System.Windows.Forms.Padding(0)
        Me.Nkey3.Name = "Nkey3"
        Me.Nkey3.Size = New System.Drawing.Size(52, 40)
        Me.Nkey3.TabIndex = 3
        Me.Nkey3.Text = "3"
        Me.Nkey3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'key18
        '
        Me.key18.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.key18.BackColor = System.Drawing.Color.Transparent
        Me.key18.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.key18.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.key18.Image = CType(resources.GetObject("key18.Image"), System.Drawing.Image)
        Me.key18.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.key18.Location = New System.Drawing.Point(284, 303)
        Me.key18.Margin = New System.Windows.Forms.Padding(0)
        Me.key18.Name = "key18"
        Me.key18.Size = New System.Drawing.Size(52, 40)
        Me.key18.TabIndex = 16
        Me.key18.Text = "R"
        Me.key18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Nkey2
        '
        Me.Nkey2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Nkey2.BackColor = System.Drawing.Color.Transparent
        Me.Nkey2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Nkey2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Nkey2.Image = CType(resources.GetObject("Nkey2.Image"), System.Drawing.Image)
        Me.Nkey2.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Nkey2.Location = New System.Drawing.Point(159, 260)
        Me.Nkey2.Margin = New System.Windows.Forms.Padding(0)
        Me.Nkey2.Name = "Nkey2"
        Me.Nkey2.Size = New System.Drawing.Size(52, 40)
        Me.Nkey2.TabIndex = 2
        Me.Nkey2.Text = "2"
        Me.Nkey2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label23
        '
        Me.Label23.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label23.Image = My.Resources.Resources.butkey3
        Me.Label23.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label23.Location = New System.Drawing.Point(541, 389)
        Me.Label23.Margin = New System.Windows.Forms.Padding(0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(78, 40)
        Me.Label23.TabIndex = 45
        Me.Label23.Text = "."
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'key1
        '
        Me.key1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.key1.BackColor = System.Drawing.Color.Transparent
        Me.key1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.key1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.key1.Image = CType(resources.GetObject("key1.Image"), System.Drawing.Image)
        Me.key1.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.key1.Location = New System.Drawing.Point(159, 346)
        Me.key1.Margin = New System.Windows.Forms.Padding(0)
        Me.key1.Name = "key1"
        Me.key1.Size = New System.Drawing.Size(52, 40)
        Me.key1.TabIndex = 26
        Me.key1.Text = "A"
        Me.key1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Nkey1
        '
        Me.Nkey1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Nkey1.BackColor = System.Drawing.Color.Transparent
        Me.Nkey1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Nkey1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Nkey1.Image = CType(resources.GetObject("Nkey1.Image"), System.Drawing.Image)
        Me.Nkey1.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Nkey1.Location = New System.Drawing.Point(108, 260)
        Me.Nkey1.Margin = New System.Windows.Forms.Padding(0)
        Me.Nkey1.Name = "Nkey1"
        Me.Nkey1.Size = New System.Drawing.Size(52, 40)
        Me.Nkey1.TabIndex = 1
        Me.Nkey1.Text = "1"
        Me.Nkey1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Spacekey1
        '
        Me.Spacekey1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Spacekey1.BackColor = System.Drawing.Color.Transparent
        Me.Spacekey1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Spacekey1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Spacekey1.Image = My.Resources.Resources.butkey4
        Me.Spacekey1.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Spacekey1.Location = New System.Drawing.Point(81, 389)
        Me.Spacekey1.Margin = New System.Windows.Forms.Padding(0)
        Me.Spacekey1.Name = "Spacekey1"
        Me.Spacekey1.Size = New System.Drawing.Size(102, 40)
        Me.Spacekey1.TabIndex = 37
        Me.Spacekey1.Text = "Space"
        Me.Spacekey1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'key5
        '
        Me.key5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.key5.BackColor = System.Drawing.Color.Transparent
        Me.key5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.key5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.key5.Image = CType(resources.GetObject("key5.Image"), System.Drawing.Image)
        Me.key5.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.key5.Location = New System.Drawing.Point(233, 303)
        Me.key5.Margin = New System.Windows.Forms.Padding(0)
        Me.key5.Name = "key5"
        Me.key5.Size = New System.Drawing.Size(52, 40)
        Me.key5.TabIndex = 15
        Me.key5.Text = "E"
        Me.key5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'key17
        '
        Me.key17.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.key17.BackColor = System.Drawing.Color.Transparent
        Me.key17.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.key17.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.key17.Image = CType(resources.GetObject("key17.Image"), System.Drawing.Image)
        Me.key17.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.key17.Location = New System.Drawing.Point(131, 303)
        Me.key17.Margin = New System.Windows.Forms.Padding(0)
        Me.key17.Name = "key17"
        Me.key17.Size = New System.Drawing.Size(52, 40)
        Me.key17.TabIndex = 13
        Me.key17.Text = "Q"
        Me.key17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'key23
        '
        Me.key23.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.key23.BackColor = System.Drawing.Color.Transparent
        Me.key23.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.key23.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.key23.Image = CType(resources.GetObject("key23.Image"), System.Drawing.Image)
        Me.key23.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.key23.Location = New System.Drawing.Point(182, 303)
        Me.key23.Margin = New System.Windows.Forms.Padding(0)
        Me.key23.Name = "key23"
        Me.key23.Size = New System.Drawing.Size(52, 40)
        Me.key23.TabIndex = 14
        Me.key23.Text = "W"
        Me.key23.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'capskey
        '
        Me.capskey.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.capskey.BackColor = System.Drawing.Color.Transparent
        Me.capskey.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.capskey.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.capskey.Image = My.Resources.Resources.butkey3
        Me.capskey.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.capskey.Location = New System.Drawing.Point(81, 346)
        Me.capskey.Margin = New System.Windows.Forms.Padding(0)
        Me.capskey.Name = "capskey"
        Me.capskey.Size = New System.Drawing.Size(78, 40)
        Me.capskey.TabIndex = 25
        Me.capskey.Text = "Caps"
        Me.capskey.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'nameBotPan
        '
        Me.nameBotPan.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.nameBotPan.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.nameBotPan.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nameBotPan.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.nameBotPan.Location = New System.Drawing.Point(303, 503)
        Me.nameBotPan.Name = "nameBotPan"
        Me.nameBotPan.Size = New System.Drawing.Size(425, 25)
        Me.nameBotPan.TabIndex = 225
        Me.nameBotPan.Tag = "Customer Name on Invoice. F7 or click to change."
        Me.nameBotPan.Text = "CASH SALE"
        Me.nameBotPan.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.nameBotPan.UseMnemonic = False
        '
        'pointForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(187, Byte), Integer))
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ClientSize = New System.Drawing.Size(1008, 696)
        Me.ControlBox = False
        Me.Controls.Add(Me.custPanel)
        Me.Controls.Add(Me.botpanel)
        Me.Controls.Add(Me.HotKeyPanel)
        Me.Controls.Add(Me.stockpanel)
        Me.Controls.Add(Me.staffPanel)
        Me.Controls.Add(Me.FileListBox)
        Me.Controls.Add(Me.toppanel)
        Me.Controls.Add(Me.scanPanel)
        Me.Controls.Add(Me.itemPanel)
        Me.Controls.Add(Me.keyPanel)
        Me.Controls.Add(Me.nameBotPan)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximumSize = New System.Drawing.Size(1024, 730)
        Me.MinimizeBox = False
        Me.Name = "pointForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Form1"
        Me.toppanel.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.topbutpanel.ResumeLayout(False)
        Me.staffPanel.ResumeLayout(False)
        Me.staffPanel.PerformLayout()
        Me.stockpanel.ResumeLayout(False)
        Me.stockpanel.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        Me.custPanel.ResumeLayout(False)
        Me.custPanel.PerformLayout()
        Me.ratePanel.ResumeLayout(False)
        Me.HotKeyPanel.ResumeLayout(False)
        Me.scanPanel.ResumeLayout(False)
        Me.scanPanel.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.botpanel.ResumeLayout(False)
        Me.itemPanel.ResumeLayout(False)
        Me.toolsPanel.ResumeLayout(False)
        Me.itemlistPanel.ResumeLayout(False)
        Me.itemlistPanel.PerformLayout()
        Me.keyPanel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
