Partial Class listForm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(listForm))
        Me.Listall = New System.Windows.Forms.ListView
        Me.araynumcol = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.InvNumcol = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.actcol = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.NameCol = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.Statcol = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.TermCol = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.crDateCol = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.DateCol = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.printcol = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.TotalCol = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.JobCol = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.OrderCol = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.contactCol = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.paycol = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.salescol = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument
        Me.newIvListPanel = New System.Windows.Forms.Panel
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.savebookBut = New System.Windows.Forms.Button
        Me.Label14 = New System.Windows.Forms.Label
        Me.EnteredBkCk = New System.Windows.Forms.CheckBox
        Me.CurrentBkCk = New System.Windows.Forms.CheckBox
        Me.BookAllCk = New System.Windows.Forms.CheckBox
        Me.bookBox = New System.Windows.Forms.TextBox
        Me.bookTrigerLabel = New System.Windows.Forms.Label
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Label20 = New System.Windows.Forms.Label
        Me.Button1 = New System.Windows.Forms.Button
        Me.OkAllBut = New System.Windows.Forms.Button
        Me.Ok20But = New System.Windows.Forms.Button
        Me.OkTopBut = New System.Windows.Forms.Button
        Me.SalesCk = New System.Windows.Forms.CheckBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.EstCk = New System.Windows.Forms.CheckBox
        Me.QuoteCk = New System.Windows.Forms.CheckBox
        Me.BorderCk = New System.Windows.Forms.CheckBox
        Me.JobCk = New System.Windows.Forms.CheckBox
        Me.HireCk = New System.Windows.Forms.CheckBox
        Me.LaybuyCk = New System.Windows.Forms.CheckBox
        Me.IvCk = New System.Windows.Forms.CheckBox
        Me.FormAllCk = New System.Windows.Forms.CheckBox
        Me.PaidCk = New System.Windows.Forms.CheckBox
        Me.NotPaidCk = New System.Windows.Forms.CheckBox
        Me.PayAllCk = New System.Windows.Forms.CheckBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.salesCombo = New System.Windows.Forms.ComboBox
        Me.findBox = New System.Windows.Forms.TextBox
        Me.salesTrigerlabel = New System.Windows.Forms.Label
        Me.UserLabel = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.orderLabel = New System.Windows.Forms.Label
        Me.FindTopLabel = New System.Windows.Forms.Label
        Me.ExitListSetupBut = New System.Windows.Forms.Button
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.qkLaybuyBut = New System.Windows.Forms.Button
        Me.Label17 = New System.Windows.Forms.Label
        Me.npaidBut = New System.Windows.Forms.Button
        Me.AllBut = New System.Windows.Forms.Button
        Me.paidBut = New System.Windows.Forms.Button
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.LoadingLabel = New System.Windows.Forms.Label
        Me.toppanel = New System.Windows.Forms.Panel
        Me.topbutpanel = New System.Windows.Forms.Panel
        Me.helpBut = New System.Windows.Forms.Button
        Me.tmaxbut = New System.Windows.Forms.Button
        Me.texitbut = New System.Windows.Forms.Button
        Me.Tminbut = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.countLabel = New System.Windows.Forms.Label
        Me.toplabel = New System.Windows.Forms.Label
        Me.totalPanel = New System.Windows.Forms.Panel
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.PHBox = New System.Windows.Forms.Label
        Me.Mobbox = New System.Windows.Forms.Label
        Me.taggedbut = New System.Windows.Forms.Button
        Me.nottagbut = New System.Windows.Forms.Button
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.PaidLabel = New System.Windows.Forms.Label
        Me.NotPaidLabel = New System.Windows.Forms.Label
        Me.totLabel = New System.Windows.Forms.Label
        Me.listPanel = New System.Windows.Forms.Panel
        Me.paynumberBut = New System.Windows.Forms.Button
        Me.loadInvProBut = New System.Windows.Forms.Button
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.AllActBut = New System.Windows.Forms.Button
        Me.PayBut = New System.Windows.Forms.Button
        Me.cashbut = New System.Windows.Forms.Button
        Me.printBut = New System.Windows.Forms.Button
        Me.OneActBut = New System.Windows.Forms.Button
        Me.showbut = New System.Windows.Forms.Button
        Me.exitbut = New System.Windows.Forms.Button
        Me.chokbut = New System.Windows.Forms.Button
        Me.exitchbut = New System.Windows.Forms.Button
        Me.botpanel = New System.Windows.Forms.Panel
        Me.LoadunpaidCk = New System.Windows.Forms.CheckBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.helpbox = New System.Windows.Forms.Label
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer
        Me.LineShape1 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape2 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape3 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.newIvListPanel.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.toppanel.SuspendLayout()
        Me.topbutpanel.SuspendLayout()
        Me.totalPanel.SuspendLayout()
        Me.listPanel.SuspendLayout()
        Me.botpanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'Listall
        '
        Me.Listall.Alignment = System.Windows.Forms.ListViewAlignment.[Default]
        Me.Listall.AllowColumnReorder = True
        Me.Listall.AutoArrange = False
        Me.Listall.BackColor = System.Drawing.SystemColors.Control
        Me.Listall.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.araynumcol, Me.InvNumcol, Me.actcol, Me.NameCol, Me.Statcol, Me.TermCol, Me.crDateCol, Me.DateCol, Me.printcol, Me.TotalCol, Me.JobCol, Me.OrderCol, Me.contactCol, Me.paycol, Me.salescol})
        Me.Listall.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Listall.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Listall.ForeColor = System.Drawing.Color.Black
        Me.Listall.FullRowSelect = True
        Me.Listall.GridLines = True
        Me.Listall.HideSelection = False
        Me.Listall.Location = New System.Drawing.Point(0, 42)
        Me.Listall.Margin = New System.Windows.Forms.Padding(0)
        Me.Listall.Name = "Listall"
        Me.Listall.Size = New System.Drawing.Size(1008, 491)
        Me.Listall.TabIndex = 0
        Me.Listall.Tag = "To highlight more than 1 Invoice, hold down the [Ctrl] key and click.    To Sort l" & _
            "ist click on the column header.   Just drag column at top to move column.      "
        Me.Listall.UseCompatibleStateImageBehavior = False
        Me.Listall.View = System.Windows.Forms.View.Details
        Me.Listall.VirtualMode = True
        '
        'araynumcol
        '
        Me.araynumcol.Text = "ArayNum"
        Me.araynumcol.Width = 5
        '
        'InvNumcol
        '
        Me.InvNumcol.Text = "Invoice"
        '
        'actcol
        '
        Me.actcol.Text = "Account"
        Me.actcol.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'NameCol
        '
        Me.NameCol.Text = "    Name"
        Me.NameCol.Width = 260
        '
        'Statcol
        '
        Me.Statcol.Text = "Status"
        Me.Statcol.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Statcol.Width = 70
        '
        'TermCol
        '
        Me.TermCol.Text = "Terms"
        Me.TermCol.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TermCol.Width = 50
        '
        'crDateCol
        '
        Me.crDateCol.Text = "Created"
        Me.crDateCol.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.crDateCol.Width = 120
        '
        'DateCol
        '
        Me.DateCol.Text = "Issued"
        Me.DateCol.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.DateCol.Width = 80
        '
        'printcol
        '
        Me.printcol.Text = "Printed"
        Me.printcol.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.printcol.Width = 80
        '
        'TotalCol
        '
        Me.TotalCol.Text = "Total   "
        Me.TotalCol.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TotalCol.Width = 90
        '
        'JobCol
        '
        Me.JobCol.Text = " Job Number"
        Me.JobCol.Width = 100
        '
        'OrderCol
        '
        Me.OrderCol.Text = "Order Field"
        Me.OrderCol.Width = 100
        '
        'contactCol
        '
        Me.contactCol.Text = "Contact Name"
        Me.contactCol.Width = 150
        '
        'paycol
        '
        Me.paycol.Text = "PayType"
        Me.paycol.Width = 100
        '
        'salescol
        '
        Me.salescol.Text = "  Sales Rep"
        Me.salescol.Width = 100
        '
        'newIvListPanel
        '
        Me.newIvListPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(195, Byte), Integer), CType(CType(212, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.newIvListPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.newIvListPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.newIvListPanel.Controls.Add(Me.Panel4)
        Me.newIvListPanel.Controls.Add(Me.FindTopLabel)
        Me.newIvListPanel.Controls.Add(Me.ExitListSetupBut)
        Me.newIvListPanel.Controls.Add(Me.Label8)
        Me.newIvListPanel.Controls.Add(Me.Label9)
        Me.newIvListPanel.Controls.Add(Me.Label10)
        Me.newIvListPanel.Controls.Add(Me.Label11)
        Me.newIvListPanel.Controls.Add(Me.Panel3)
        Me.newIvListPanel.Controls.Add(Me.Panel2)
        Me.newIvListPanel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.newIvListPanel.Location = New System.Drawing.Point(139, 81)
        Me.newIvListPanel.Name = "newIvListPanel"
        Me.newIvListPanel.Size = New System.Drawing.Size(701, 425)
        Me.newIvListPanel.TabIndex = 23
        Me.newIvListPanel.Visible = False
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel4.Controls.Add(Me.savebookBut)
        Me.Panel4.Controls.Add(Me.Label14)
        Me.Panel4.Controls.Add(Me.EnteredBkCk)
        Me.Panel4.Controls.Add(Me.CurrentBkCk)
        Me.Panel4.Controls.Add(Me.BookAllCk)
        Me.Panel4.Controls.Add(Me.bookBox)
        Me.Panel4.Controls.Add(Me.bookTrigerLabel)
        Me.Panel4.Location = New System.Drawing.Point(15, 55)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(411, 58)
        Me.Panel4.TabIndex = 68
        '
        'savebookBut
        '
        Me.savebookBut.Location = New System.Drawing.Point(15, 7)
        Me.savebookBut.Name = "savebookBut"
        Me.savebookBut.Size = New System.Drawing.Size(94, 23)
        Me.savebookBut.TabIndex = 4
        Me.savebookBut.Tag = "Saves the settings for Prefix books to look in."
        Me.savebookBut.Text = "Save Settings"
        Me.savebookBut.UseVisualStyleBackColor = True
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label14.Location = New System.Drawing.Point(14, 33)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(95, 16)
        Me.Label14.TabIndex = 58
        Me.Label14.Text = "Book Prefixs"
        '
        'EnteredBkCk
        '
        Me.EnteredBkCk.AutoSize = True
        Me.EnteredBkCk.BackColor = System.Drawing.Color.Transparent
        Me.EnteredBkCk.Checked = True
        Me.EnteredBkCk.CheckState = System.Windows.Forms.CheckState.Checked
        Me.EnteredBkCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EnteredBkCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.EnteredBkCk.Location = New System.Drawing.Point(121, 6)
        Me.EnteredBkCk.Name = "EnteredBkCk"
        Me.EnteredBkCk.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.EnteredBkCk.Size = New System.Drawing.Size(103, 20)
        Me.EnteredBkCk.TabIndex = 0
        Me.EnteredBkCk.TabStop = False
        Me.EnteredBkCk.Tag = "Tick to Enter the books to look in."
        Me.EnteredBkCk.Text = "&6 - Selected"
        Me.EnteredBkCk.UseVisualStyleBackColor = False
        '
        'CurrentBkCk
        '
        Me.CurrentBkCk.AutoSize = True
        Me.CurrentBkCk.BackColor = System.Drawing.Color.Transparent
        Me.CurrentBkCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CurrentBkCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.CurrentBkCk.Location = New System.Drawing.Point(226, 6)
        Me.CurrentBkCk.Name = "CurrentBkCk"
        Me.CurrentBkCk.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.CurrentBkCk.Size = New System.Drawing.Size(91, 20)
        Me.CurrentBkCk.TabIndex = 1
        Me.CurrentBkCk.TabStop = False
        Me.CurrentBkCk.Tag = "Tick to List only in the Current Book."
        Me.CurrentBkCk.Text = "&7 - Current"
        Me.CurrentBkCk.UseVisualStyleBackColor = False
        '
        'BookAllCk
        '
        Me.BookAllCk.AutoSize = True
        Me.BookAllCk.BackColor = System.Drawing.Color.Transparent
        Me.BookAllCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BookAllCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BookAllCk.Location = New System.Drawing.Point(322, 6)
        Me.BookAllCk.Name = "BookAllCk"
        Me.BookAllCk.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.BookAllCk.Size = New System.Drawing.Size(64, 20)
        Me.BookAllCk.TabIndex = 2
        Me.BookAllCk.TabStop = False
        Me.BookAllCk.Tag = "Tick to show Forms in books A- Z ."
        Me.BookAllCk.Text = "&8 - All"
        Me.BookAllCk.UseVisualStyleBackColor = False
        '
        'bookBox
        '
        Me.bookBox.BackColor = System.Drawing.Color.White
        Me.bookBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.bookBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bookBox.Location = New System.Drawing.Point(123, 30)
        Me.bookBox.Name = "bookBox"
        Me.bookBox.Size = New System.Drawing.Size(272, 21)
        Me.bookBox.TabIndex = 3
        Me.bookBox.Tag = "Enter the Invoice Prefix's Books to look in."
        Me.bookBox.Text = "ABCDEFGHIJKLMNOPQRSTUVWXYZ"
        '
        'bookTrigerLabel
        '
        Me.bookTrigerLabel.BackColor = System.Drawing.Color.Transparent
        Me.bookTrigerLabel.Location = New System.Drawing.Point(117, 29)
        Me.bookTrigerLabel.Name = "bookTrigerLabel"
        Me.bookTrigerLabel.Size = New System.Drawing.Size(278, 24)
        Me.bookTrigerLabel.TabIndex = 47
        Me.bookTrigerLabel.Text = "bookTrigerLabel"
        Me.bookTrigerLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel2
        '
        Me.Panel2.BackgroundImage = CType(resources.GetObject("Panel2.BackgroundImage"), System.Drawing.Image)
        Me.Panel2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel2.Controls.Add(Me.Label20)
        Me.Panel2.Controls.Add(Me.Button1)
        Me.Panel2.Controls.Add(Me.OkAllBut)
        Me.Panel2.Controls.Add(Me.Ok20But)
        Me.Panel2.Controls.Add(Me.OkTopBut)
        Me.Panel2.Controls.Add(Me.SalesCk)
        Me.Panel2.Controls.Add(Me.Panel1)
        Me.Panel2.Controls.Add(Me.FormAllCk)
        Me.Panel2.Controls.Add(Me.PaidCk)
        Me.Panel2.Controls.Add(Me.NotPaidCk)
        Me.Panel2.Controls.Add(Me.PayAllCk)
        Me.Panel2.Controls.Add(Me.Label12)
        Me.Panel2.Controls.Add(Me.Label4)
        Me.Panel2.Controls.Add(Me.salesCombo)
        Me.Panel2.Controls.Add(Me.findBox)
        Me.Panel2.Controls.Add(Me.salesTrigerlabel)
        Me.Panel2.Controls.Add(Me.UserLabel)
        Me.Panel2.Controls.Add(Me.Label15)
        Me.Panel2.Controls.Add(Me.orderLabel)
        Me.Panel2.Controls.Add(Me.ShapeContainer1)
        Me.Panel2.Location = New System.Drawing.Point(15, 123)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(529, 286)
        Me.Panel2.TabIndex = 66
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label20.Location = New System.Drawing.Point(421, 15)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(94, 19)
        Me.Label20.TabIndex = 64
        Me.Label20.Text = "FIND DATA"
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.Transparent
        Me.Button1.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(155, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.Button1.FlatAppearance.MouseDownBackColor = System.Drawing.Color.CornflowerBlue
        Me.Button1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.AliceBlue
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button1.Location = New System.Drawing.Point(27, 244)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(74, 24)
        Me.Button1.TabIndex = 10
        Me.Button1.Tag = "Clears the text to find box."
        Me.Button1.Text = "Clear Text"
        Me.Button1.UseCompatibleTextRendering = True
        Me.Button1.UseVisualStyleBackColor = False
        '
        'OkAllBut
        '
        Me.OkAllBut.BackColor = System.Drawing.Color.Transparent
        Me.OkAllBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.OkAllBut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(155, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.OkAllBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.CornflowerBlue
        Me.OkAllBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.AliceBlue
        Me.OkAllBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.OkAllBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OkAllBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.OkAllBut.Image = CType(resources.GetObject("OkAllBut.Image"), System.Drawing.Image)
        Me.OkAllBut.Location = New System.Drawing.Point(422, 203)
        Me.OkAllBut.Name = "OkAllBut"
        Me.OkAllBut.Size = New System.Drawing.Size(95, 72)
        Me.OkAllBut.TabIndex = 9
        Me.OkAllBut.Tag = "Click to Find the above setting in Invoce top and the 80 lines on the invoice.  (" & _
            "May take longer to load )"
        Me.OkAllBut.Text = "Find in &All (Slow)"
        Me.OkAllBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.OkAllBut.UseVisualStyleBackColor = False
        '
        'Ok20But
        '
        Me.Ok20But.BackColor = System.Drawing.Color.Transparent
        Me.Ok20But.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Ok20But.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(155, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.Ok20But.FlatAppearance.MouseDownBackColor = System.Drawing.Color.CornflowerBlue
        Me.Ok20But.FlatAppearance.MouseOverBackColor = System.Drawing.Color.AliceBlue
        Me.Ok20But.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Ok20But.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ok20But.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Ok20But.Image = CType(resources.GetObject("Ok20But.Image"), System.Drawing.Image)
        Me.Ok20But.Location = New System.Drawing.Point(422, 123)
        Me.Ok20But.Name = "Ok20But"
        Me.Ok20But.Size = New System.Drawing.Size(95, 72)
        Me.Ok20But.TabIndex = 8
        Me.Ok20But.Tag = "Click to Find the above setting in Invoce top and first 20 lines on the invoice."
        Me.Ok20But.Text = "&Find in Top && First 20 Lines"
        Me.Ok20But.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Ok20But.UseVisualStyleBackColor = False
        '
        'OkTopBut
        '
        Me.OkTopBut.BackColor = System.Drawing.Color.Transparent
        Me.OkTopBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.OkTopBut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(155, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.OkTopBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.CornflowerBlue
        Me.OkTopBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.AliceBlue
        Me.OkTopBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.OkTopBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OkTopBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.OkTopBut.Image = CType(resources.GetObject("OkTopBut.Image"), System.Drawing.Image)
        Me.OkTopBut.Location = New System.Drawing.Point(422, 44)
        Me.OkTopBut.Name = "OkTopBut"
        Me.OkTopBut.Size = New System.Drawing.Size(95, 72)
        Me.OkTopBut.TabIndex = 7
        Me.OkTopBut.Tag = "Click to Find the above setting in Invoce top only on the invoice.  ( Fast to load" & _
            " )"
        Me.OkTopBut.Text = "Find in Inv &Top (Fast)"
        Me.OkTopBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.OkTopBut.UseVisualStyleBackColor = False
        '
        'SalesCk
        '
        Me.SalesCk.AutoSize = True
        Me.SalesCk.BackColor = System.Drawing.Color.Transparent
        Me.SalesCk.Checked = True
        Me.SalesCk.CheckState = System.Windows.Forms.CheckState.Checked
        Me.SalesCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SalesCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.SalesCk.Location = New System.Drawing.Point(123, 20)
        Me.SalesCk.Name = "SalesCk"
        Me.SalesCk.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.SalesCk.Size = New System.Drawing.Size(64, 20)
        Me.SalesCk.TabIndex = 1
        Me.SalesCk.TabStop = False
        Me.SalesCk.Tag = "Tick to List Forms for All Sales Persons."
        Me.SalesCk.Text = "&5 - All"
        Me.SalesCk.UseVisualStyleBackColor = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.EstCk)
        Me.Panel1.Controls.Add(Me.QuoteCk)
        Me.Panel1.Controls.Add(Me.BorderCk)
        Me.Panel1.Controls.Add(Me.JobCk)
        Me.Panel1.Controls.Add(Me.HireCk)
        Me.Panel1.Controls.Add(Me.LaybuyCk)
        Me.Panel1.Controls.Add(Me.IvCk)
        Me.Panel1.Location = New System.Drawing.Point(120, 111)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(274, 86)
        Me.Panel1.TabIndex = 43
        '
        'EstCk
        '
        Me.EstCk.AutoSize = True
        Me.EstCk.BackColor = System.Drawing.Color.Transparent
        Me.EstCk.Checked = True
        Me.EstCk.CheckState = System.Windows.Forms.CheckState.Checked
        Me.EstCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EstCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.EstCk.Location = New System.Drawing.Point(144, 44)
        Me.EstCk.Name = "EstCk"
        Me.EstCk.Size = New System.Drawing.Size(102, 19)
        Me.EstCk.TabIndex = 5
        Me.EstCk.TabStop = False
        Me.EstCk.Tag = "Tick to List Estimates"
        Me.EstCk.Text = "List &Estimates"
        Me.EstCk.UseVisualStyleBackColor = False
        '
        'QuoteCk
        '
        Me.QuoteCk.AutoSize = True
        Me.QuoteCk.BackColor = System.Drawing.Color.Transparent
        Me.QuoteCk.Checked = True
        Me.QuoteCk.CheckState = System.Windows.Forms.CheckState.Checked
        Me.QuoteCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.QuoteCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.QuoteCk.Location = New System.Drawing.Point(144, 25)
        Me.QuoteCk.Name = "QuoteCk"
        Me.QuoteCk.Size = New System.Drawing.Size(87, 19)
        Me.QuoteCk.TabIndex = 3
        Me.QuoteCk.TabStop = False
        Me.QuoteCk.Tag = "Tick to List Quotes"
        Me.QuoteCk.Text = "List &Quotes"
        Me.QuoteCk.UseVisualStyleBackColor = False
        '
        'BorderCk
        '
        Me.BorderCk.AutoSize = True
        Me.BorderCk.BackColor = System.Drawing.Color.Transparent
        Me.BorderCk.Checked = True
        Me.BorderCk.CheckState = System.Windows.Forms.CheckState.Checked
        Me.BorderCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BorderCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BorderCk.Location = New System.Drawing.Point(144, 6)
        Me.BorderCk.Name = "BorderCk"
        Me.BorderCk.Size = New System.Drawing.Size(110, 19)
        Me.BorderCk.TabIndex = 1
        Me.BorderCk.TabStop = False
        Me.BorderCk.Tag = "Tick to List Backorders."
        Me.BorderCk.Text = "List &Backorders"
        Me.BorderCk.UseVisualStyleBackColor = False
        '
        'JobCk
        '
        Me.JobCk.AutoSize = True
        Me.JobCk.BackColor = System.Drawing.Color.Transparent
        Me.JobCk.Checked = True
        Me.JobCk.CheckState = System.Windows.Forms.CheckState.Checked
        Me.JobCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JobCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.JobCk.Location = New System.Drawing.Point(20, 62)
        Me.JobCk.Name = "JobCk"
        Me.JobCk.Size = New System.Drawing.Size(97, 19)
        Me.JobCk.TabIndex = 6
        Me.JobCk.TabStop = False
        Me.JobCk.Tag = "Tick to show Job Cards."
        Me.JobCk.Text = "List &Job Card"
        Me.JobCk.UseVisualStyleBackColor = False
        '
        'HireCk
        '
        Me.HireCk.AutoSize = True
        Me.HireCk.BackColor = System.Drawing.Color.Transparent
        Me.HireCk.Checked = True
        Me.HireCk.CheckState = System.Windows.Forms.CheckState.Checked
        Me.HireCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HireCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.HireCk.Location = New System.Drawing.Point(20, 43)
        Me.HireCk.Name = "HireCk"
        Me.HireCk.Size = New System.Drawing.Size(92, 19)
        Me.HireCk.TabIndex = 4
        Me.HireCk.TabStop = False
        Me.HireCk.Tag = "Tick to show Hire Invoices not paid."
        Me.HireCk.Text = "List &Hire Inv."
        Me.HireCk.UseVisualStyleBackColor = False
        '
        'LaybuyCk
        '
        Me.LaybuyCk.AutoSize = True
        Me.LaybuyCk.BackColor = System.Drawing.Color.Transparent
        Me.LaybuyCk.Checked = True
        Me.LaybuyCk.CheckState = System.Windows.Forms.CheckState.Checked
        Me.LaybuyCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LaybuyCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LaybuyCk.Location = New System.Drawing.Point(20, 24)
        Me.LaybuyCk.Name = "LaybuyCk"
        Me.LaybuyCk.Size = New System.Drawing.Size(79, 19)
        Me.LaybuyCk.TabIndex = 2
        Me.LaybuyCk.TabStop = False
        Me.LaybuyCk.Tag = "Tick to show Layby's not paid."
        Me.LaybuyCk.Text = "List &Layby"
        Me.LaybuyCk.UseVisualStyleBackColor = False
        '
        'IvCk
        '
        Me.IvCk.AutoSize = True
        Me.IvCk.BackColor = System.Drawing.Color.Transparent
        Me.IvCk.Checked = True
        Me.IvCk.CheckState = System.Windows.Forms.CheckState.Checked
        Me.IvCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IvCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.IvCk.Location = New System.Drawing.Point(20, 6)
        Me.IvCk.Name = "IvCk"
        Me.IvCk.Size = New System.Drawing.Size(92, 19)
        Me.IvCk.TabIndex = 0
        Me.IvCk.TabStop = False
        Me.IvCk.Tag = "Tick to show Invoices paid or not paid as per above."
        Me.IvCk.Text = "List &Invoices"
        Me.IvCk.UseVisualStyleBackColor = False
        '
        'FormAllCk
        '
        Me.FormAllCk.AutoSize = True
        Me.FormAllCk.BackColor = System.Drawing.Color.Transparent
        Me.FormAllCk.Checked = True
        Me.FormAllCk.CheckState = System.Windows.Forms.CheckState.Checked
        Me.FormAllCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormAllCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.FormAllCk.Location = New System.Drawing.Point(32, 146)
        Me.FormAllCk.Name = "FormAllCk"
        Me.FormAllCk.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.FormAllCk.Size = New System.Drawing.Size(64, 20)
        Me.FormAllCk.TabIndex = 6
        Me.FormAllCk.TabStop = False
        Me.FormAllCk.Tag = "Tick to show All Form Types"
        Me.FormAllCk.Text = "&4 - All"
        Me.FormAllCk.UseVisualStyleBackColor = False
        '
        'PaidCk
        '
        Me.PaidCk.AutoSize = True
        Me.PaidCk.BackColor = System.Drawing.Color.Transparent
        Me.PaidCk.Checked = True
        Me.PaidCk.CheckState = System.Windows.Forms.CheckState.Checked
        Me.PaidCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PaidCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.PaidCk.Location = New System.Drawing.Point(309, 65)
        Me.PaidCk.Name = "PaidCk"
        Me.PaidCk.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.PaidCk.Size = New System.Drawing.Size(77, 20)
        Me.PaidCk.TabIndex = 5
        Me.PaidCk.TabStop = False
        Me.PaidCk.Tag = "Tick to show All Paid Invoices."
        Me.PaidCk.Text = "&3 - Paid"
        Me.PaidCk.UseVisualStyleBackColor = False
        '
        'NotPaidCk
        '
        Me.NotPaidCk.AutoSize = True
        Me.NotPaidCk.BackColor = System.Drawing.Color.Transparent
        Me.NotPaidCk.Checked = True
        Me.NotPaidCk.CheckState = System.Windows.Forms.CheckState.Checked
        Me.NotPaidCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NotPaidCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.NotPaidCk.Location = New System.Drawing.Point(194, 65)
        Me.NotPaidCk.Name = "NotPaidCk"
        Me.NotPaidCk.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.NotPaidCk.Size = New System.Drawing.Size(101, 20)
        Me.NotPaidCk.TabIndex = 4
        Me.NotPaidCk.TabStop = False
        Me.NotPaidCk.Tag = "Tick to show All Not Paid Invoices."
        Me.NotPaidCk.Text = "&2 - Not Paid"
        Me.NotPaidCk.UseVisualStyleBackColor = False
        '
        'PayAllCk
        '
        Me.PayAllCk.AutoSize = True
        Me.PayAllCk.BackColor = System.Drawing.Color.Transparent
        Me.PayAllCk.Checked = True
        Me.PayAllCk.CheckState = System.Windows.Forms.CheckState.Checked
        Me.PayAllCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PayAllCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.PayAllCk.Location = New System.Drawing.Point(121, 65)
        Me.PayAllCk.Name = "PayAllCk"
        Me.PayAllCk.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.PayAllCk.Size = New System.Drawing.Size(64, 20)
        Me.PayAllCk.TabIndex = 3
        Me.PayAllCk.TabStop = False
        Me.PayAllCk.Tag = "Tick to show All Paid and Not Paid Invoices."
        Me.PayAllCk.Text = "&1 - All"
        Me.PayAllCk.UseVisualStyleBackColor = False
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label12.Location = New System.Drawing.Point(12, 103)
        Me.Label12.Name = "Label12"
        Me.Label12.Padding = New System.Windows.Forms.Padding(0, 0, 170, 0)
        Me.Label12.Size = New System.Drawing.Size(399, 100)
        Me.Label12.TabIndex = 38
        Me.Label12.Tag = ""
        Me.Label12.Text = vbCrLf & "   Form Type"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(12, 66)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(84, 16)
        Me.Label4.TabIndex = 37
        Me.Label4.Tag = ""
        Me.Label4.Text = "   Payment "
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'salesCombo
        '
        Me.salesCombo.DropDownHeight = 150
        Me.salesCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.salesCombo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.salesCombo.IntegralHeight = False
        Me.salesCombo.Location = New System.Drawing.Point(202, 17)
        Me.salesCombo.Name = "salesCombo"
        Me.salesCombo.Size = New System.Drawing.Size(193, 24)
        Me.salesCombo.TabIndex = 2
        Me.salesCombo.Tag = "Drop down list to select sales Person. "
        '
        'findBox
        '
        Me.findBox.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.findBox.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.findBox.BackColor = System.Drawing.Color.White
        Me.findBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.findBox.Location = New System.Drawing.Point(122, 221)
        Me.findBox.Name = "findBox"
        Me.findBox.Size = New System.Drawing.Size(272, 22)
        Me.findBox.TabIndex = 0
        Me.findBox.Tag = "Enter the Text to Find on Form. "
        '
        'salesTrigerlabel
        '
        Me.salesTrigerlabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.salesTrigerlabel.Location = New System.Drawing.Point(201, 14)
        Me.salesTrigerlabel.Name = "salesTrigerlabel"
        Me.salesTrigerlabel.Size = New System.Drawing.Size(195, 24)
        Me.salesTrigerlabel.TabIndex = 46
        Me.salesTrigerlabel.Text = "salesTrigerlabel"
        Me.salesTrigerlabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'UserLabel
        '
        Me.UserLabel.AutoSize = True
        Me.UserLabel.BackColor = System.Drawing.Color.Transparent
        Me.UserLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UserLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.UserLabel.Location = New System.Drawing.Point(14, 20)
        Me.UserLabel.Name = "UserLabel"
        Me.UserLabel.Size = New System.Drawing.Size(105, 16)
        Me.UserLabel.TabIndex = 35
        Me.UserLabel.Tag = "This Field is renamable in setup"
        Me.UserLabel.Text = "Sales Person "
        Me.UserLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label15.Location = New System.Drawing.Point(137, 242)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(244, 15)
        Me.Label15.TabIndex = 56
        Me.Label15.Text = "Leave blank to list all and speed up search. "
        '
        'orderLabel
        '
        Me.orderLabel.BackColor = System.Drawing.Color.Transparent
        Me.orderLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.orderLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.orderLabel.Location = New System.Drawing.Point(12, 215)
        Me.orderLabel.Name = "orderLabel"
        Me.orderLabel.Padding = New System.Windows.Forms.Padding(0, 10, 170, 0)
        Me.orderLabel.Size = New System.Drawing.Size(399, 60)
        Me.orderLabel.TabIndex = 20
        Me.orderLabel.Tag = ""
        Me.orderLabel.Text = " Text To Find   "
        '
        'FindTopLabel
        '
        Me.FindTopLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.FindTopLabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.FindTopLabel.Font = New System.Drawing.Font("Times New Roman", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FindTopLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.FindTopLabel.Location = New System.Drawing.Point(15, 15)
        Me.FindTopLabel.Name = "FindTopLabel"
        Me.FindTopLabel.Size = New System.Drawing.Size(668, 30)
        Me.FindTopLabel.TabIndex = 32
        Me.FindTopLabel.Text = "List Invoices "
        Me.FindTopLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ExitListSetupBut
        '
        Me.ExitListSetupBut.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ExitListSetupBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ExitListSetupBut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(155, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.ExitListSetupBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.CornflowerBlue
        Me.ExitListSetupBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.AliceBlue
        Me.ExitListSetupBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ExitListSetupBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExitListSetupBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ExitListSetupBut.Image = CType(resources.GetObject("ExitListSetupBut.Image"), System.Drawing.Image)
        Me.ExitListSetupBut.Location = New System.Drawing.Point(437, 54)
        Me.ExitListSetupBut.Name = "ExitListSetupBut"
        Me.ExitListSetupBut.Size = New System.Drawing.Size(95, 59)
        Me.ExitListSetupBut.TabIndex = 3
        Me.ExitListSetupBut.Tag = "Click to Exit "
        Me.ExitListSetupBut.Text = "E&xit"
        Me.ExitListSetupBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ExitListSetupBut.UseVisualStyleBackColor = False
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.FromArgb(CType(CType(155, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.Label8.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label8.Location = New System.Drawing.Point(697, 3)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(2, 418)
        Me.Label8.TabIndex = 7
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.White
        Me.Label9.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label9.Location = New System.Drawing.Point(0, 3)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(3, 418)
        Me.Label9.TabIndex = 10
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.FromArgb(CType(CType(155, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.Label10.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Label10.Location = New System.Drawing.Point(0, 421)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(699, 2)
        Me.Label10.TabIndex = 9
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.White
        Me.Label11.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label11.Location = New System.Drawing.Point(0, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(699, 3)
        Me.Label11.TabIndex = 8
        '
        'Panel3
        '
        Me.Panel3.BackgroundImage = CType(resources.GetObject("Panel3.BackgroundImage"), System.Drawing.Image)
        Me.Panel3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel3.Controls.Add(Me.qkLaybuyBut)
        Me.Panel3.Controls.Add(Me.Label17)
        Me.Panel3.Controls.Add(Me.npaidBut)
        Me.Panel3.Controls.Add(Me.AllBut)
        Me.Panel3.Controls.Add(Me.paidBut)
        Me.Panel3.Location = New System.Drawing.Point(558, 55)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(125, 354)
        Me.Panel3.TabIndex = 67
        '
        'qkLaybuyBut
        '
        Me.qkLaybuyBut.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.qkLaybuyBut.BackColor = System.Drawing.Color.Transparent
        Me.qkLaybuyBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.qkLaybuyBut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(155, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.qkLaybuyBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.CornflowerBlue
        Me.qkLaybuyBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.AliceBlue
        Me.qkLaybuyBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.qkLaybuyBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.qkLaybuyBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.qkLaybuyBut.Image = CType(resources.GetObject("qkLaybuyBut.Image"), System.Drawing.Image)
        Me.qkLaybuyBut.Location = New System.Drawing.Point(15, 31)
        Me.qkLaybuyBut.Name = "qkLaybuyBut"
        Me.qkLaybuyBut.Size = New System.Drawing.Size(95, 72)
        Me.qkLaybuyBut.TabIndex = 63
        Me.qkLaybuyBut.Tag = "Click to list not paid Layby Invoices."
        Me.qkLaybuyBut.Text = "Quick List" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Laybys"
        Me.qkLaybuyBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.qkLaybuyBut.UseVisualStyleBackColor = False
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(11, 9)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(100, 19)
        Me.Label17.TabIndex = 62
        Me.Label17.Text = "QUICK LIST"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'npaidBut
        '
        Me.npaidBut.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.npaidBut.BackColor = System.Drawing.Color.Transparent
        Me.npaidBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.npaidBut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(155, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.npaidBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.CornflowerBlue
        Me.npaidBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.AliceBlue
        Me.npaidBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.npaidBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.npaidBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.npaidBut.Image = CType(resources.GetObject("npaidBut.Image"), System.Drawing.Image)
        Me.npaidBut.Location = New System.Drawing.Point(15, 111)
        Me.npaidBut.Name = "npaidBut"
        Me.npaidBut.Size = New System.Drawing.Size(95, 72)
        Me.npaidBut.TabIndex = 0
        Me.npaidBut.Tag = "Click to list not paid invvoices."
        Me.npaidBut.Text = "Quick List" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Not Paid"
        Me.npaidBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.npaidBut.UseVisualStyleBackColor = False
        '
        'AllBut
        '
        Me.AllBut.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.AllBut.BackColor = System.Drawing.Color.Transparent
        Me.AllBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.AllBut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(155, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.AllBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.CornflowerBlue
        Me.AllBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.AliceBlue
        Me.AllBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.AllBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AllBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.AllBut.Image = CType(resources.GetObject("AllBut.Image"), System.Drawing.Image)
        Me.AllBut.Location = New System.Drawing.Point(15, 271)
        Me.AllBut.Name = "AllBut"
        Me.AllBut.Size = New System.Drawing.Size(95, 72)
        Me.AllBut.TabIndex = 2
        Me.AllBut.Tag = "Click to list all invoices"
        Me.AllBut.Text = "Quick List" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "All "
        Me.AllBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.AllBut.UseVisualStyleBackColor = False
        '
        'paidBut
        '
        Me.paidBut.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.paidBut.BackColor = System.Drawing.Color.Transparent
        Me.paidBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.paidBut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(155, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.paidBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.CornflowerBlue
        Me.paidBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.AliceBlue
        Me.paidBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.paidBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.paidBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.paidBut.Image = CType(resources.GetObject("paidBut.Image"), System.Drawing.Image)
        Me.paidBut.Location = New System.Drawing.Point(15, 191)
        Me.paidBut.Name = "paidBut"
        Me.paidBut.Size = New System.Drawing.Size(95, 72)
        Me.paidBut.TabIndex = 1
        Me.paidBut.Tag = "Click to list Paid invoices"
        Me.paidBut.Text = "Quick List" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Paid"
        Me.paidBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.paidBut.UseVisualStyleBackColor = False
        '
        'LoadingLabel
        '
        Me.LoadingLabel.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.LoadingLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LoadingLabel.Font = New System.Drawing.Font("Times New Roman", 27.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LoadingLabel.Location = New System.Drawing.Point(256, 265)
        Me.LoadingLabel.Name = "LoadingLabel"
        Me.LoadingLabel.Size = New System.Drawing.Size(467, 68)
        Me.LoadingLabel.TabIndex = 24
        Me.LoadingLabel.Text = "Loading Invoices"
        Me.LoadingLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LoadingLabel.Visible = False
        '
        'toppanel
        '
        Me.toppanel.BackColor = System.Drawing.Color.Silver
        Me.toppanel.BackgroundImage = Global.Point.My.Resources.Resources.butbar1
        Me.toppanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.toppanel.Controls.Add(Me.topbutpanel)
        Me.toppanel.Controls.Add(Me.Label2)
        Me.toppanel.Controls.Add(Me.countLabel)
        Me.toppanel.Controls.Add(Me.toplabel)
        Me.toppanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.toppanel.Location = New System.Drawing.Point(0, 0)
        Me.toppanel.Name = "toppanel"
        Me.toppanel.Size = New System.Drawing.Size(1008, 42)
        Me.toppanel.TabIndex = 0
        '
        'topbutpanel
        '
        Me.topbutpanel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.topbutpanel.BackColor = System.Drawing.Color.Silver
        Me.topbutpanel.Controls.Add(Me.helpBut)
        Me.topbutpanel.Controls.Add(Me.tmaxbut)
        Me.topbutpanel.Controls.Add(Me.texitbut)
        Me.topbutpanel.Controls.Add(Me.Tminbut)
        Me.topbutpanel.Location = New System.Drawing.Point(884, 7)
        Me.topbutpanel.Name = "topbutpanel"
        Me.topbutpanel.Size = New System.Drawing.Size(113, 28)
        Me.topbutpanel.TabIndex = 59
        '
        'helpBut
        '
        Me.helpBut.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.helpBut.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.helpBut.BackgroundImage = Global.Point.My.Resources.Resources.buthelp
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
        Me.helpBut.TabIndex = 23
        Me.helpBut.TabStop = False
        Me.helpBut.Tag = "Click to bring up help files"
        Me.helpBut.UseVisualStyleBackColor = False
        '
        'tmaxbut
        '
        Me.tmaxbut.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tmaxbut.BackColor = System.Drawing.Color.Blue
        Me.tmaxbut.BackgroundImage = Global.Point.My.Resources.Resources.butmax1
        Me.tmaxbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.tmaxbut.FlatAppearance.BorderSize = 0
        Me.tmaxbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Navy
        Me.tmaxbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.tmaxbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.tmaxbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tmaxbut.ForeColor = System.Drawing.Color.White
        Me.tmaxbut.Location = New System.Drawing.Point(57, 0)
        Me.tmaxbut.Margin = New System.Windows.Forms.Padding(0)
        Me.tmaxbut.Name = "tmaxbut"
        Me.tmaxbut.Size = New System.Drawing.Size(28, 28)
        Me.tmaxbut.TabIndex = 1
        Me.tmaxbut.TabStop = False
        Me.tmaxbut.Tag = "Click to re size screen"
        Me.tmaxbut.UseVisualStyleBackColor = False
        '
        'texitbut
        '
        Me.texitbut.BackColor = System.Drawing.Color.Red
        Me.texitbut.BackgroundImage = Global.Point.My.Resources.Resources.butexit
        Me.texitbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.texitbut.Dock = System.Windows.Forms.DockStyle.Right
        Me.texitbut.FlatAppearance.BorderSize = 0
        Me.texitbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Maroon
        Me.texitbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.texitbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.texitbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.texitbut.ForeColor = System.Drawing.Color.White
        Me.texitbut.Location = New System.Drawing.Point(85, 0)
        Me.texitbut.Margin = New System.Windows.Forms.Padding(0)
        Me.texitbut.Name = "texitbut"
        Me.texitbut.Size = New System.Drawing.Size(28, 28)
        Me.texitbut.TabIndex = 2
        Me.texitbut.TabStop = False
        Me.texitbut.Tag = "Click to exit screen"
        Me.texitbut.Text = "    X"
        Me.texitbut.UseVisualStyleBackColor = False
        '
        'Tminbut
        '
        Me.Tminbut.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Tminbut.BackColor = System.Drawing.Color.Blue
        Me.Tminbut.BackgroundImage = Global.Point.My.Resources.Resources.butmin1
        Me.Tminbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Tminbut.FlatAppearance.BorderSize = 0
        Me.Tminbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Navy
        Me.Tminbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Tminbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Tminbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tminbut.ForeColor = System.Drawing.Color.White
        Me.Tminbut.Location = New System.Drawing.Point(29, 0)
        Me.Tminbut.Margin = New System.Windows.Forms.Padding(0)
        Me.Tminbut.Name = "Tminbut"
        Me.Tminbut.Size = New System.Drawing.Size(28, 28)
        Me.Tminbut.TabIndex = 0
        Me.Tminbut.TabStop = False
        Me.Tminbut.Tag = "Click to minimze to windows toolbar"
        Me.Tminbut.UseVisualStyleBackColor = False
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(8, 7)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(159, 28)
        Me.Label2.TabIndex = 60
        Me.Label2.Tag = "List Legend for markers."
        Me.Label2.Text = "# = Linked to another Account. < = Part Payment Removed."
        '
        'countLabel
        '
        Me.countLabel.BackColor = System.Drawing.Color.Transparent
        Me.countLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.countLabel.Location = New System.Drawing.Point(824, 13)
        Me.countLabel.Name = "countLabel"
        Me.countLabel.Size = New System.Drawing.Size(58, 20)
        Me.countLabel.TabIndex = 61
        Me.countLabel.Text = "00000"
        '
        'toplabel
        '
        Me.toplabel.BackColor = System.Drawing.Color.Transparent
        Me.toplabel.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.toplabel.ForeColor = System.Drawing.Color.Black
        Me.toplabel.Location = New System.Drawing.Point(152, 0)
        Me.toplabel.Name = "toplabel"
        Me.toplabel.Size = New System.Drawing.Size(675, 42)
        Me.toplabel.TabIndex = 2
        Me.toplabel.Text = "List Invoices Screen"
        Me.toplabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'totalPanel
        '
        Me.totalPanel.BackColor = System.Drawing.Color.Silver
        Me.totalPanel.BackgroundImage = Global.Point.My.Resources.Resources.butbar1
        Me.totalPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.totalPanel.Controls.Add(Me.Label19)
        Me.totalPanel.Controls.Add(Me.Label16)
        Me.totalPanel.Controls.Add(Me.PHBox)
        Me.totalPanel.Controls.Add(Me.Mobbox)
        Me.totalPanel.Controls.Add(Me.taggedbut)
        Me.totalPanel.Controls.Add(Me.nottagbut)
        Me.totalPanel.Controls.Add(Me.Label7)
        Me.totalPanel.Controls.Add(Me.Label6)
        Me.totalPanel.Controls.Add(Me.Label5)
        Me.totalPanel.Controls.Add(Me.PaidLabel)
        Me.totalPanel.Controls.Add(Me.NotPaidLabel)
        Me.totalPanel.Controls.Add(Me.totLabel)
        Me.totalPanel.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.totalPanel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.totalPanel.Location = New System.Drawing.Point(0, 533)
        Me.totalPanel.Name = "totalPanel"
        Me.totalPanel.Size = New System.Drawing.Size(1008, 39)
        Me.totalPanel.TabIndex = 3
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.DodgerBlue
        Me.Label19.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.White
        Me.Label19.Location = New System.Drawing.Point(189, 10)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(54, 20)
        Me.Label19.TabIndex = 10
        Me.Label19.Tag = ""
        Me.Label19.Text = "Mobile"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.DodgerBlue
        Me.Label16.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.White
        Me.Label16.Location = New System.Drawing.Point(11, 10)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(54, 20)
        Me.Label16.TabIndex = 9
        Me.Label16.Tag = ""
        Me.Label16.Text = "Phone"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'PHBox
        '
        Me.PHBox.BackColor = System.Drawing.Color.Lavender
        Me.PHBox.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PHBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PHBox.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.PHBox.Location = New System.Drawing.Point(66, 10)
        Me.PHBox.Name = "PHBox"
        Me.PHBox.Padding = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.PHBox.Size = New System.Drawing.Size(115, 20)
        Me.PHBox.TabIndex = 8
        Me.PHBox.Tag = "Double Click to Dial Number."
        Me.PHBox.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Mobbox
        '
        Me.Mobbox.BackColor = System.Drawing.Color.Lavender
        Me.Mobbox.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Mobbox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Mobbox.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Mobbox.Location = New System.Drawing.Point(244, 10)
        Me.Mobbox.Name = "Mobbox"
        Me.Mobbox.Padding = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.Mobbox.Size = New System.Drawing.Size(117, 20)
        Me.Mobbox.TabIndex = 7
        Me.Mobbox.Tag = "Double Click to Dial Number."
        Me.Mobbox.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'taggedbut
        '
        Me.taggedbut.BackColor = System.Drawing.Color.Gainsboro
        Me.taggedbut.BackgroundImage = CType(resources.GetObject("taggedbut.BackgroundImage"), System.Drawing.Image)
        Me.taggedbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.taggedbut.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.taggedbut.FlatAppearance.BorderSize = 0
        Me.taggedbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.taggedbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.taggedbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.taggedbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.taggedbut.ForeColor = System.Drawing.Color.Black
        Me.taggedbut.Location = New System.Drawing.Point(368, 7)
        Me.taggedbut.Name = "taggedbut"
        Me.taggedbut.Size = New System.Drawing.Size(66, 26)
        Me.taggedbut.TabIndex = 0
        Me.taggedbut.Tag = "This button shows the total of all tagged transactions in the total boxes to the " & _
            "right  in yellow."
        Me.taggedbut.Text = "&Tagged"
        Me.taggedbut.UseVisualStyleBackColor = False
        '
        'nottagbut
        '
        Me.nottagbut.BackColor = System.Drawing.Color.Gainsboro
        Me.nottagbut.BackgroundImage = CType(resources.GetObject("nottagbut.BackgroundImage"), System.Drawing.Image)
        Me.nottagbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.nottagbut.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.nottagbut.FlatAppearance.BorderSize = 0
        Me.nottagbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.nottagbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.nottagbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.nottagbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nottagbut.ForeColor = System.Drawing.Color.Black
        Me.nottagbut.Location = New System.Drawing.Point(432, 7)
        Me.nottagbut.Name = "nottagbut"
        Me.nottagbut.Size = New System.Drawing.Size(66, 26)
        Me.nottagbut.TabIndex = 1
        Me.nottagbut.Tag = "This button shows the total of All listed transactions in grey to the right."
        Me.nottagbut.Text = "All Liste&d"
        Me.nottagbut.UseVisualStyleBackColor = False
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Firebrick
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.White
        Me.Label7.Location = New System.Drawing.Point(503, 10)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(72, 20)
        Me.Label7.TabIndex = 5
        Me.Label7.Tag = ""
        Me.Label7.Text = "Not Paid"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.DimGray
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(683, 10)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(45, 20)
        Me.Label6.TabIndex = 4
        Me.Label6.Text = "Paid"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.RoyalBlue
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(846, 10)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(31, 20)
        Me.Label5.TabIndex = 3
        Me.Label5.Text = "All"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'PaidLabel
        '
        Me.PaidLabel.BackColor = System.Drawing.Color.Lavender
        Me.PaidLabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PaidLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PaidLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.PaidLabel.Location = New System.Drawing.Point(729, 10)
        Me.PaidLabel.Name = "PaidLabel"
        Me.PaidLabel.Padding = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.PaidLabel.Size = New System.Drawing.Size(111, 20)
        Me.PaidLabel.TabIndex = 2
        Me.PaidLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'NotPaidLabel
        '
        Me.NotPaidLabel.BackColor = System.Drawing.Color.Lavender
        Me.NotPaidLabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.NotPaidLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NotPaidLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.NotPaidLabel.Location = New System.Drawing.Point(576, 10)
        Me.NotPaidLabel.Name = "NotPaidLabel"
        Me.NotPaidLabel.Padding = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.NotPaidLabel.Size = New System.Drawing.Size(100, 20)
        Me.NotPaidLabel.TabIndex = 1
        Me.NotPaidLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'totLabel
        '
        Me.totLabel.BackColor = System.Drawing.Color.Lavender
        Me.totLabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.totLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.totLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.totLabel.Location = New System.Drawing.Point(878, 10)
        Me.totLabel.Name = "totLabel"
        Me.totLabel.Padding = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.totLabel.Size = New System.Drawing.Size(120, 20)
        Me.totLabel.TabIndex = 0
        Me.totLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'listPanel
        '
        Me.listPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(205, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.listPanel.BackgroundImage = CType(resources.GetObject("listPanel.BackgroundImage"), System.Drawing.Image)
        Me.listPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.listPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.listPanel.Controls.Add(Me.paynumberBut)
        Me.listPanel.Controls.Add(Me.loadInvProBut)
        Me.listPanel.Controls.Add(Me.Label13)
        Me.listPanel.Controls.Add(Me.Label3)
        Me.listPanel.Controls.Add(Me.AllActBut)
        Me.listPanel.Controls.Add(Me.PayBut)
        Me.listPanel.Controls.Add(Me.cashbut)
        Me.listPanel.Controls.Add(Me.printBut)
        Me.listPanel.Controls.Add(Me.OneActBut)
        Me.listPanel.Controls.Add(Me.showbut)
        Me.listPanel.Controls.Add(Me.exitbut)
        Me.listPanel.Controls.Add(Me.chokbut)
        Me.listPanel.Controls.Add(Me.exitchbut)
        Me.listPanel.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.listPanel.Location = New System.Drawing.Point(0, 572)
        Me.listPanel.Name = "listPanel"
        Me.listPanel.Size = New System.Drawing.Size(1008, 74)
        Me.listPanel.TabIndex = 1
        '
        'paynumberBut
        '
        Me.paynumberBut.BackColor = System.Drawing.Color.Transparent
        Me.paynumberBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.paynumberBut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(155, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.paynumberBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.CornflowerBlue
        Me.paynumberBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.AliceBlue
        Me.paynumberBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.paynumberBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.paynumberBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.paynumberBut.Image = CType(resources.GetObject("paynumberBut.Image"), System.Drawing.Image)
        Me.paynumberBut.Location = New System.Drawing.Point(332, 5)
        Me.paynumberBut.Name = "paynumberBut"
        Me.paynumberBut.Size = New System.Drawing.Size(101, 63)
        Me.paynumberBut.TabIndex = 50
        Me.paynumberBut.Tag = "Click to Pay Invoices Highlighted to Bookkeeping ledger.  Note:  Invoices must be" & _
            " for the same customer and Not Paid.   "
        Me.paynumberBut.Text = "Pay By Number"
        Me.paynumberBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.paynumberBut.UseVisualStyleBackColor = False
        '
        'loadInvProBut
        '
        Me.loadInvProBut.BackColor = System.Drawing.Color.Transparent
        Me.loadInvProBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.loadInvProBut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(155, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.loadInvProBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.CornflowerBlue
        Me.loadInvProBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.AliceBlue
        Me.loadInvProBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.loadInvProBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.loadInvProBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.loadInvProBut.Image = CType(resources.GetObject("loadInvProBut.Image"), System.Drawing.Image)
        Me.loadInvProBut.Location = New System.Drawing.Point(895, 5)
        Me.loadInvProBut.Name = "loadInvProBut"
        Me.loadInvProBut.Size = New System.Drawing.Size(99, 63)
        Me.loadInvProBut.TabIndex = 49
        Me.loadInvProBut.Tag = "Click to load Invoicing program."
        Me.loadInvProBut.Text = "Load Invoicing"
        Me.loadInvProBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.loadInvProBut.UseVisualStyleBackColor = False
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.RoyalBlue
        Me.Label13.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label13.Location = New System.Drawing.Point(882, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(5, 74)
        Me.Label13.TabIndex = 48
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.RoyalBlue
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label3.Location = New System.Drawing.Point(549, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(5, 74)
        Me.Label3.TabIndex = 47
        '
        'AllActBut
        '
        Me.AllActBut.BackColor = System.Drawing.Color.Transparent
        Me.AllActBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.AllActBut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(155, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.AllActBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.CornflowerBlue
        Me.AllActBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.AliceBlue
        Me.AllActBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.AllActBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AllActBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.AllActBut.Image = CType(resources.GetObject("AllActBut.Image"), System.Drawing.Image)
        Me.AllActBut.Location = New System.Drawing.Point(562, 4)
        Me.AllActBut.Name = "AllActBut"
        Me.AllActBut.Size = New System.Drawing.Size(102, 63)
        Me.AllActBut.TabIndex = 0
        Me.AllActBut.Tag = "Click to load Invoices for All accounts or Find sub groups."
        Me.AllActBut.Text = "&All Accounts"
        Me.AllActBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.AllActBut.UseVisualStyleBackColor = False
        '
        'PayBut
        '
        Me.PayBut.BackColor = System.Drawing.Color.Transparent
        Me.PayBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PayBut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(155, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.PayBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.CornflowerBlue
        Me.PayBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.AliceBlue
        Me.PayBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.PayBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PayBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.PayBut.Image = CType(resources.GetObject("PayBut.Image"), System.Drawing.Image)
        Me.PayBut.Location = New System.Drawing.Point(225, 5)
        Me.PayBut.Name = "PayBut"
        Me.PayBut.Size = New System.Drawing.Size(101, 63)
        Me.PayBut.TabIndex = 4
        Me.PayBut.Tag = "Click to Pay Invoices Highlighted to Bookkeeping ledger.  Note:  Invoices must be" & _
            " for the same customer and Not Paid.   "
        Me.PayBut.Text = "Pay To &Ledger"
        Me.PayBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.PayBut.UseVisualStyleBackColor = False
        '
        'cashbut
        '
        Me.cashbut.BackColor = System.Drawing.Color.Transparent
        Me.cashbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cashbut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(155, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.cashbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.CornflowerBlue
        Me.cashbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.AliceBlue
        Me.cashbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cashbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cashbut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.cashbut.Image = CType(resources.GetObject("cashbut.Image"), System.Drawing.Image)
        Me.cashbut.Location = New System.Drawing.Point(775, 5)
        Me.cashbut.Name = "cashbut"
        Me.cashbut.Size = New System.Drawing.Size(99, 63)
        Me.cashbut.TabIndex = 2
        Me.cashbut.Tag = "Click to load Invoices for Cash accounts or Find sub groups."
        Me.cashbut.Text = "&Cash"
        Me.cashbut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cashbut.UseVisualStyleBackColor = False
        '
        'printBut
        '
        Me.printBut.BackColor = System.Drawing.Color.Transparent
        Me.printBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.printBut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(155, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.printBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.CornflowerBlue
        Me.printBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.AliceBlue
        Me.printBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.printBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.printBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.printBut.Image = CType(resources.GetObject("printBut.Image"), System.Drawing.Image)
        Me.printBut.Location = New System.Drawing.Point(439, 5)
        Me.printBut.Name = "printBut"
        Me.printBut.Size = New System.Drawing.Size(101, 63)
        Me.printBut.TabIndex = 5
        Me.printBut.Tag = "Click to print  all or selected items as listed by the way the list is sorted. "
        Me.printBut.Text = "&Print List"
        Me.printBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.printBut.UseVisualStyleBackColor = False
        '
        'OneActBut
        '
        Me.OneActBut.BackColor = System.Drawing.Color.Transparent
        Me.OneActBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.OneActBut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(155, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.OneActBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.CornflowerBlue
        Me.OneActBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.AliceBlue
        Me.OneActBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.OneActBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OneActBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.OneActBut.Image = CType(resources.GetObject("OneActBut.Image"), System.Drawing.Image)
        Me.OneActBut.Location = New System.Drawing.Point(670, 5)
        Me.OneActBut.Name = "OneActBut"
        Me.OneActBut.Size = New System.Drawing.Size(99, 63)
        Me.OneActBut.TabIndex = 1
        Me.OneActBut.Tag = "Click to load Invoices for One accounts or Find sub groups."
        Me.OneActBut.Text = "&1 Account"
        Me.OneActBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.OneActBut.UseVisualStyleBackColor = False
        '
        'showbut
        '
        Me.showbut.BackColor = System.Drawing.Color.Transparent
        Me.showbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.showbut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(155, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.showbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.CornflowerBlue
        Me.showbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.AliceBlue
        Me.showbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.showbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.showbut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.showbut.Image = CType(resources.GetObject("showbut.Image"), System.Drawing.Image)
        Me.showbut.Location = New System.Drawing.Point(118, 5)
        Me.showbut.Name = "showbut"
        Me.showbut.Size = New System.Drawing.Size(101, 63)
        Me.showbut.TabIndex = 3
        Me.showbut.Tag = "Click to Show the Invoice Highlighted."
        Me.showbut.Text = "Show &Invoice"
        Me.showbut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.showbut.UseVisualStyleBackColor = False
        '
        'exitbut
        '
        Me.exitbut.BackColor = System.Drawing.Color.Transparent
        Me.exitbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.exitbut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(155, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.exitbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.CornflowerBlue
        Me.exitbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.AliceBlue
        Me.exitbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.exitbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.exitbut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.exitbut.Image = CType(resources.GetObject("exitbut.Image"), System.Drawing.Image)
        Me.exitbut.Location = New System.Drawing.Point(11, 5)
        Me.exitbut.Name = "exitbut"
        Me.exitbut.Size = New System.Drawing.Size(101, 63)
        Me.exitbut.TabIndex = 7
        Me.exitbut.Tag = "Click to exit Invoice list."
        Me.exitbut.Text = "E&xit"
        Me.exitbut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.exitbut.UseVisualStyleBackColor = False
        '
        'chokbut
        '
        Me.chokbut.Image = CType(resources.GetObject("chokbut.Image"), System.Drawing.Image)
        Me.chokbut.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.chokbut.Location = New System.Drawing.Point(620, 266)
        Me.chokbut.Name = "chokbut"
        Me.chokbut.Size = New System.Drawing.Size(65, 61)
        Me.chokbut.TabIndex = 11
        Me.chokbut.Tag = "&Ok"
        Me.chokbut.Text = "&Ok  "
        Me.chokbut.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'exitchbut
        '
        Me.exitchbut.Image = CType(resources.GetObject("exitchbut.Image"), System.Drawing.Image)
        Me.exitchbut.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.exitchbut.Location = New System.Drawing.Point(329, 266)
        Me.exitchbut.Name = "exitchbut"
        Me.exitchbut.Size = New System.Drawing.Size(65, 61)
        Me.exitchbut.TabIndex = 12
        Me.exitchbut.Text = "E&xit"
        Me.exitchbut.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'botpanel
        '
        Me.botpanel.BackColor = System.Drawing.Color.Silver
        Me.botpanel.BackgroundImage = Global.Point.My.Resources.Resources.butbar1
        Me.botpanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.botpanel.Controls.Add(Me.LoadunpaidCk)
        Me.botpanel.Controls.Add(Me.Label1)
        Me.botpanel.Controls.Add(Me.helpbox)
        Me.botpanel.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.botpanel.Location = New System.Drawing.Point(0, 646)
        Me.botpanel.Name = "botpanel"
        Me.botpanel.Size = New System.Drawing.Size(1008, 38)
        Me.botpanel.TabIndex = 12
        '
        'LoadunpaidCk
        '
        Me.LoadunpaidCk.AutoSize = True
        Me.LoadunpaidCk.BackColor = System.Drawing.Color.Transparent
        Me.LoadunpaidCk.Checked = True
        Me.LoadunpaidCk.CheckState = System.Windows.Forms.CheckState.Checked
        Me.LoadunpaidCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LoadunpaidCk.ForeColor = System.Drawing.Color.Black
        Me.LoadunpaidCk.Location = New System.Drawing.Point(11, 10)
        Me.LoadunpaidCk.Name = "LoadunpaidCk"
        Me.LoadunpaidCk.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.LoadunpaidCk.Size = New System.Drawing.Size(214, 20)
        Me.LoadunpaidCk.TabIndex = 3
        Me.LoadunpaidCk.TabStop = False
        Me.LoadunpaidCk.Tag = "Tick to Enter the books to look in."
        Me.LoadunpaidCk.Text = "&Default to Not Paid List on load"
        Me.LoadunpaidCk.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.White
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(1008, 1)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Label1"
        '
        'helpbox
        '
        Me.helpbox.BackColor = System.Drawing.Color.Gainsboro
        Me.helpbox.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.helpbox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.helpbox.ForeColor = System.Drawing.Color.Black
        Me.helpbox.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.helpbox.Location = New System.Drawing.Point(236, 10)
        Me.helpbox.Name = "helpbox"
        Me.helpbox.Size = New System.Drawing.Size(762, 19)
        Me.helpbox.TabIndex = 0
        Me.helpbox.Tag = "Sample Software  00 0000 0000          info@sample.example"
        Me.helpbox.Text = "Sample Software  00 0000 0000 "
        Me.helpbox.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.LineShape3, Me.LineShape2, Me.LineShape1})
        Me.ShapeContainer1.Size = New System.Drawing.Size(529, 286)
        Me.ShapeContainer1.TabIndex = 65
        Me.ShapeContainer1.TabStop = False
        '
        'LineShape1
        '
        Me.LineShape1.BorderColor = System.Drawing.Color.SteelBlue
        Me.LineShape1.Name = "LineShape1"
        Me.LineShape1.X1 = 23
        Me.LineShape1.X2 = 396
        Me.LineShape1.Y1 = 55
        Me.LineShape1.Y2 = 55
        '
        'LineShape2
        '
        Me.LineShape2.BorderColor = System.Drawing.Color.SteelBlue
        Me.LineShape2.Name = "LineShape2"
        Me.LineShape2.X1 = 23
        Me.LineShape2.X2 = 396
        Me.LineShape2.Y1 = 98
        Me.LineShape2.Y2 = 98
        '
        'LineShape3
        '
        Me.LineShape3.BorderColor = System.Drawing.Color.SteelBlue
        Me.LineShape3.Name = "LineShape3"
        Me.LineShape3.X1 = 23
        Me.LineShape3.X2 = 396
        Me.LineShape3.Y1 = 208
        Me.LineShape3.Y2 = 208
        '
        'listForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1008, 684)
        Me.ControlBox = False
        Me.Controls.Add(Me.newIvListPanel)
        Me.Controls.Add(Me.LoadingLabel)
        Me.Controls.Add(Me.Listall)
        Me.Controls.Add(Me.toppanel)
        Me.Controls.Add(Me.totalPanel)
        Me.Controls.Add(Me.listPanel)
        Me.Controls.Add(Me.botpanel)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(150, 150)
        Me.Name = "listForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Form1"
        Me.newIvListPanel.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.toppanel.ResumeLayout(False)
        Me.topbutpanel.ResumeLayout(False)
        Me.totalPanel.ResumeLayout(False)
        Me.listPanel.ResumeLayout(False)
        Me.botpanel.ResumeLayout(False)
        Me.botpanel.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
