<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class utilform
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(utilform))
        Me.payPanel = New System.Windows.Forms.Panel()
        Me.helpBut = New System.Windows.Forms.Button()
        Me.cashoutBut = New System.Windows.Forms.Button()
        Me.payLabel = New System.Windows.Forms.Label()
        Me.layByBut = New System.Windows.Forms.Button()
        Me.onActBut = New System.Windows.Forms.Button()
        Me.card2Ck = New System.Windows.Forms.CheckBox()
        Me.Card3Ck = New System.Windows.Forms.CheckBox()
        Me.card4Ck = New System.Windows.Forms.CheckBox()
        Me.Card5Ck = New System.Windows.Forms.CheckBox()
        Me.cashCk = New System.Windows.Forms.CheckBox()
        Me.EftposCk = New System.Windows.Forms.CheckBox()
        Me.ChequeCk = New System.Windows.Forms.CheckBox()
        Me.card1ck = New System.Windows.Forms.CheckBox()
        Me.paidSaleBut = New System.Windows.Forms.Button()
        Me.exitPay = New System.Windows.Forms.Button()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.PrintPanel = New System.Windows.Forms.Panel()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.viewbut = New System.Windows.Forms.Button()
        Me.Printtobut = New System.Windows.Forms.Button()
        Me.Printbut = New System.Windows.Forms.Button()
        Me.PExitbut = New System.Windows.Forms.Button()
        Me.condPrintbut = New System.Windows.Forms.Button()
        Me.inputPanel = New System.Windows.Forms.Panel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.costLabel = New System.Windows.Forms.Label()
        Me.ExTaxKey = New System.Windows.Forms.Label()
        Me.ClearKey = New System.Windows.Forms.Label()
        Me.RightKey = New System.Windows.Forms.Label()
        Me.LeftKey = New System.Windows.Forms.Label()
        Me.DelKey = New System.Windows.Forms.Label()
        Me.backkey = New System.Windows.Forms.Label()
        Me.ukeydot = New System.Windows.Forms.Label()
        Me.ukey0 = New System.Windows.Forms.Label()
        Me.ukey9 = New System.Windows.Forms.Label()
        Me.ukey8 = New System.Windows.Forms.Label()
        Me.ukey7 = New System.Windows.Forms.Label()
        Me.ukey6 = New System.Windows.Forms.Label()
        Me.ukey5 = New System.Windows.Forms.Label()
        Me.ukey4 = New System.Windows.Forms.Label()
        Me.ukey3 = New System.Windows.Forms.Label()
        Me.ukey2 = New System.Windows.Forms.Label()
        Me.ukey1 = New System.Windows.Forms.Label()
        Me.TextBox = New System.Windows.Forms.TextBox()
        Me.InputLabel = New System.Windows.Forms.Label()
        Me.okBut = New System.Windows.Forms.Button()
        Me.canBut = New System.Windows.Forms.Button()
        Me.dollarPanel = New System.Windows.Forms.Panel()
        Me.payPanel.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PrintPanel.SuspendLayout()
        Me.inputPanel.SuspendLayout()
        Me.dollarPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'payPanel
        '
        Me.payPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(187, Byte), Integer))
        Me.payPanel.BackgroundImage = My.Resources.Resources.lGreenbaklt
        Me.payPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.payPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.payPanel.Controls.Add(Me.helpBut)
        Me.payPanel.Controls.Add(Me.cashoutBut)
        Me.payPanel.Controls.Add(Me.payLabel)
        Me.payPanel.Controls.Add(Me.layByBut)
        Me.payPanel.Controls.Add(Me.onActBut)
        Me.payPanel.Controls.Add(Me.card2Ck)
        Me.payPanel.Controls.Add(Me.Card3Ck)
        Me.payPanel.Controls.Add(Me.card4Ck)
        Me.payPanel.Controls.Add(Me.Card5Ck)
        Me.payPanel.Controls.Add(Me.cashCk)
        Me.payPanel.Controls.Add(Me.EftposCk)
        Me.payPanel.Controls.Add(Me.ChequeCk)
        Me.payPanel.Controls.Add(Me.card1ck)
        Me.payPanel.Controls.Add(Me.paidSaleBut)
        Me.payPanel.Controls.Add(Me.exitPay)
        Me.payPanel.Controls.Add(Me.PictureBox2)
        Me.payPanel.Controls.Add(Me.Label1)
        Me.payPanel.Controls.Add(Me.PictureBox1)
        Me.payPanel.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.payPanel.Location = New System.Drawing.Point(1, 233)
        Me.payPanel.Name = "payPanel"
        Me.payPanel.Size = New System.Drawing.Size(1008, 216)
        Me.payPanel.TabIndex = 13
        Me.payPanel.Visible = False
        '
        'helpBut
        '
        Me.helpBut.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.helpBut.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.helpBut.BackgroundImage = My.Resources.Resources.buthelp
        Me.helpBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.helpBut.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.helpBut.FlatAppearance.BorderSize = 0
        Me.helpBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Green
        Me.helpBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.helpBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.helpBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.helpBut.ForeColor = System.Drawing.Color.White
        Me.helpBut.Location = New System.Drawing.Point(7, 9)
        Me.helpBut.Margin = New System.Windows.Forms.Padding(0)
        Me.helpBut.Name = "helpBut"
        Me.helpBut.Size = New System.Drawing.Size(28, 28)
        Me.helpBut.TabIndex = 246
        Me.helpBut.TabStop = False
        Me.helpBut.Tag = "Click for Help Files."
        Me.helpBut.UseVisualStyleBackColor = False
        '
        'cashoutBut
        '
        Me.cashoutBut.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cashoutBut.BackColor = System.Drawing.Color.Transparent
        Me.cashoutBut.BackgroundImage = My.Resources.Resources.butlong
        Me.cashoutBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cashoutBut.Enabled = False
        Me.cashoutBut.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me.cashoutBut.FlatAppearance.BorderSize = 0
        Me.cashoutBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.cashoutBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.cashoutBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cashoutBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cashoutBut.ForeColor = System.Drawing.Color.Black
        Me.cashoutBut.Image = CType(resources.GetObject("cashoutBut.Image"), System.Drawing.Image)
        Me.cashoutBut.Location = New System.Drawing.Point(602, 15)
        Me.cashoutBut.Name = "cashoutBut"
        Me.cashoutBut.Size = New System.Drawing.Size(126, 52)
        Me.cashoutBut.TabIndex = 245
        Me.cashoutBut.Tag = "Click to do Cash Out on this sale."
        Me.cashoutBut.Text = " &9 Cash Out"
        Me.cashoutBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cashoutBut.UseVisualStyleBackColor = False
        '
        'payLabel
        '
        Me.payLabel.BackColor = System.Drawing.Color.Transparent
        Me.payLabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.payLabel.Location = New System.Drawing.Point(105, 31)
        Me.payLabel.Name = "payLabel"
        Me.payLabel.Size = New System.Drawing.Size(480, 26)
        Me.payLabel.TabIndex = 244
        Me.payLabel.Text = "Label1"
        Me.payLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'layByBut
        '
        Me.layByBut.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.layByBut.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.layByBut.BackgroundImage = My.Resources.Resources.butlong
        Me.layByBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.layByBut.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me.layByBut.FlatAppearance.BorderSize = 0
        Me.layByBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.layByBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.layByBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.layByBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.layByBut.ForeColor = System.Drawing.Color.Black
        Me.layByBut.Image = CType(resources.GetObject("layByBut.Image"), System.Drawing.Image)
        Me.layByBut.Location = New System.Drawing.Point(855, 81)
        Me.layByBut.Name = "layByBut"
        Me.layByBut.Size = New System.Drawing.Size(126, 52)
        Me.layByBut.TabIndex = 243
        Me.layByBut.Tag = "Click if the sale was a Layby and is not fully paid."
        Me.layByBut.Text = " &Layby Sale" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "or Installment"
        Me.layByBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.layByBut.UseCompatibleTextRendering = True
        Me.layByBut.UseVisualStyleBackColor = False
        '
        'onActBut
        '
        Me.onActBut.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.onActBut.BackColor = System.Drawing.Color.PowderBlue
        Me.onActBut.BackgroundImage = My.Resources.Resources.butlong
        Me.onActBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.onActBut.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me.onActBut.FlatAppearance.BorderSize = 0
        Me.onActBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.onActBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.onActBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.onActBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.onActBut.ForeColor = System.Drawing.Color.Black
        Me.onActBut.Image = CType(resources.GetObject("onActBut.Image"), System.Drawing.Image)
        Me.onActBut.Location = New System.Drawing.Point(855, 15)
        Me.onActBut.Name = "onActBut"
        Me.onActBut.Size = New System.Drawing.Size(126, 52)
        Me.onActBut.TabIndex = 242
        Me.onActBut.Tag = "Click to save to invoicing and put all or part payment on there account."
        Me.onActBut.Text = " On &Account" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "or Part Pay"
        Me.onActBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.onActBut.UseVisualStyleBackColor = False
        '
        'card2Ck
        '
        Me.card2Ck.Appearance = System.Windows.Forms.Appearance.Button
        Me.card2Ck.BackColor = System.Drawing.Color.Transparent
        Me.card2Ck.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.card2Ck.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.card2Ck.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.card2Ck.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.card2Ck.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.card2Ck.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.card2Ck.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.card2Ck.ForeColor = System.Drawing.Color.Black
        Me.card2Ck.Location = New System.Drawing.Point(183, 81)
        Me.card2Ck.Name = "card2Ck"
        Me.card2Ck.Size = New System.Drawing.Size(82, 52)
        Me.card2Ck.TabIndex = 241
        Me.card2Ck.TabStop = False
        Me.card2Ck.Tag = "Highlight this button to pay by Card.  If more than one button is pressed an amou" & _
            "nt will be asked for."
        Me.card2Ck.Text = "&2 Card"
        Me.card2Ck.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.card2Ck.UseVisualStyleBackColor = False
        '
        'Card3Ck
        '
        Me.Card3Ck.Appearance = System.Windows.Forms.Appearance.Button
        Me.Card3Ck.BackColor = System.Drawing.Color.Transparent
        Me.Card3Ck.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Card3Ck.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.Card3Ck.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Card3Ck.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.Card3Ck.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.Card3Ck.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Card3Ck.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Card3Ck.ForeColor = System.Drawing.Color.Black
        Me.Card3Ck.Location = New System.Drawing.Point(271, 81)
        Me.Card3Ck.Name = "Card3Ck"
        Me.Card3Ck.Size = New System.Drawing.Size(82, 52)
        Me.Card3Ck.TabIndex = 240
        Me.Card3Ck.TabStop = False
        Me.Card3Ck.Tag = "Highlight this button to pay by Card.  If more than one button is pressed an amou" & _
            "nt will be asked for."
        Me.Card3Ck.Text = "&3 Card"
        Me.Card3Ck.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Card3Ck.UseVisualStyleBackColor = False
        '
        'card4Ck
        '
        Me.card4Ck.Appearance = System.Windows.Forms.Appearance.Button
        Me.card4Ck.BackColor = System.Drawing.Color.Transparent
        Me.card4Ck.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.card4Ck.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.card4Ck.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.card4Ck.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.card4Ck.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.card4Ck.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.card4Ck.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.card4Ck.ForeColor = System.Drawing.Color.Black
        Me.card4Ck.Location = New System.Drawing.Point(359, 81)
        Me.card4Ck.Name = "card4Ck"
        Me.card4Ck.Size = New System.Drawing.Size(82, 52)
        Me.card4Ck.TabIndex = 239
        Me.card4Ck.TabStop = False
        Me.card4Ck.Tag = "Highlight this button to pay by Card.  If more than one button is pressed an amou" & _
            "nt will be asked for."
        Me.card4Ck.Text = "&4 Card"
        Me.card4Ck.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.card4Ck.UseVisualStyleBackColor = False
        '
        'Card5Ck
        '
        Me.Card5Ck.Appearance = System.Windows.Forms.Appearance.Button
        Me.Card5Ck.BackColor = System.Drawing.Color.Transparent
        Me.Card5Ck.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Card5Ck.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.Card5Ck.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Card5Ck.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.Card5Ck.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.Card5Ck.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Card5Ck.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Card5Ck.ForeColor = System.Drawing.Color.Black
        Me.Card5Ck.Location = New System.Drawing.Point(447, 81)
        Me.Card5Ck.Name = "Card5Ck"
        Me.Card5Ck.Size = New System.Drawing.Size(82, 52)
        Me.Card5Ck.TabIndex = 238
        Me.Card5Ck.TabStop = False
        Me.Card5Ck.Tag = "Highlight this button to pay by Card.  If more than one button is pressed an amou" & _
            "nt will be asked for."
        Me.Card5Ck.Text = "&5 Card"
        Me.Card5Ck.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Card5Ck.UseVisualStyleBackColor = False
        '
        'cashCk
        '
        Me.cashCk.Appearance = System.Windows.Forms.Appearance.Button
        Me.cashCk.BackColor = System.Drawing.Color.Transparent
        Me.cashCk.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cashCk.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.cashCk.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cashCk.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.cashCk.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.cashCk.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cashCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cashCk.ForeColor = System.Drawing.Color.Black
        Me.cashCk.Location = New System.Drawing.Point(715, 81)
        Me.cashCk.Name = "cashCk"
        Me.cashCk.Size = New System.Drawing.Size(82, 52)
        Me.cashCk.TabIndex = 237
        Me.cashCk.TabStop = False
        Me.cashCk.Tag = "Highlight this button to pay by cash and ask for the amount tendered to work out " & _
            "change."
        Me.cashCk.Text = "&8 Cash"
        Me.cashCk.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cashCk.UseVisualStyleBackColor = False
        '
        'EftposCk
        '
        Me.EftposCk.Appearance = System.Windows.Forms.Appearance.Button
        Me.EftposCk.BackColor = System.Drawing.Color.Transparent
        Me.EftposCk.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.EftposCk.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.EftposCk.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.EftposCk.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.EftposCk.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.EftposCk.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.EftposCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EftposCk.ForeColor = System.Drawing.Color.Black
        Me.EftposCk.Location = New System.Drawing.Point(623, 81)
        Me.EftposCk.Name = "EftposCk"
        Me.EftposCk.Size = New System.Drawing.Size(82, 52)
        Me.EftposCk.TabIndex = 236
        Me.EftposCk.TabStop = False
        Me.EftposCk.Tag = "Highlight this button to pay by effpos.  If more than one button is pressed an am" & _
            "ount will be asked for."
        Me.EftposCk.Text = "&7 Eftpos"
        Me.EftposCk.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.EftposCk.UseVisualStyleBackColor = False
        '
        'ChequeCk
        '
        Me.ChequeCk.Appearance = System.Windows.Forms.Appearance.Button
        Me.ChequeCk.BackColor = System.Drawing.Color.Transparent
        Me.ChequeCk.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ChequeCk.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.ChequeCk.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ChequeCk.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.ChequeCk.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.ChequeCk.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ChequeCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChequeCk.ForeColor = System.Drawing.Color.Black
        Me.ChequeCk.Location = New System.Drawing.Point(535, 81)
        Me.ChequeCk.Name = "ChequeCk"
        Me.ChequeCk.Size = New System.Drawing.Size(82, 52)
        Me.ChequeCk.TabIndex = 235
        Me.ChequeCk.TabStop = False
        Me.ChequeCk.Tag = "Highlight this button to pay by Cheque, If more than one button is pressed an amo" & _
            "unt will be asked for."
        Me.ChequeCk.Text = "&6 Cheque"
        Me.ChequeCk.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChequeCk.UseVisualStyleBackColor = False
        '
        'card1ck
        '
        Me.card1ck.Appearance = System.Windows.Forms.Appearance.Button
        Me.card1ck.BackColor = System.Drawing.Color.Transparent
        Me.card1ck.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.card1ck.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.card1ck.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.card1ck.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.card1ck.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.card1ck.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.card1ck.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.card1ck.ForeColor = System.Drawing.Color.Black
        Me.card1ck.Location = New System.Drawing.Point(95, 81)
        Me.card1ck.Name = "card1ck"
        Me.card1ck.Size = New System.Drawing.Size(82, 52)
        Me.card1ck.TabIndex = 234
        Me.card1ck.TabStop = False
        Me.card1ck.Tag = "Highlight this button to pay by Card.  If more than one button is pressed an amou" & _
            "nt will be asked for."
        Me.card1ck.Text = "&1 Card"
        Me.card1ck.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.card1ck.UseVisualStyleBackColor = False
        '
        'paidSaleBut
        '
        Me.paidSaleBut.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.paidSaleBut.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.paidSaleBut.BackgroundImage = My.Resources.Resources.butlong
        Me.paidSaleBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.paidSaleBut.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me.paidSaleBut.FlatAppearance.BorderSize = 0
        Me.paidSaleBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.paidSaleBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.paidSaleBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.paidSaleBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.paidSaleBut.ForeColor = System.Drawing.Color.Black
        Me.paidSaleBut.Image = CType(resources.GetObject("paidSaleBut.Image"), System.Drawing.Image)
        Me.paidSaleBut.Location = New System.Drawing.Point(855, 148)
        Me.paidSaleBut.Name = "paidSaleBut"
        Me.paidSaleBut.Size = New System.Drawing.Size(126, 52)
        Me.paidSaleBut.TabIndex = 3
        Me.paidSaleBut.Tag = "Click if the sale was paid in full."
        Me.paidSaleBut.Text = "  Fully &Paid Sale"
        Me.paidSaleBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.paidSaleBut.UseVisualStyleBackColor = False
        '
        'exitPay
        '
        Me.exitPay.BackColor = System.Drawing.Color.Transparent
        Me.exitPay.BackgroundImage = My.Resources.Resources.butlong
        Me.exitPay.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.exitPay.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me.exitPay.FlatAppearance.BorderSize = 0
        Me.exitPay.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.exitPay.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.exitPay.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.exitPay.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.exitPay.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.exitPay.Image = CType(resources.GetObject("exitPay.Image"), System.Drawing.Image)
        Me.exitPay.Location = New System.Drawing.Point(450, 148)
        Me.exitPay.Name = "exitPay"
        Me.exitPay.Size = New System.Drawing.Size(126, 52)
        Me.exitPay.TabIndex = 4
        Me.exitPay.Tag = "Exit to scan mode."
        Me.exitPay.Text = "&Cancel"
        Me.exitPay.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.exitPay.UseVisualStyleBackColor = False
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox2.BackgroundImage = CType(resources.GetObject("PictureBox2.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox2.Location = New System.Drawing.Point(655, 68)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(22, 25)
        Me.PictureBox2.TabIndex = 257
        Me.PictureBox2.TabStop = False
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(84, 104)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(723, 7)
        Me.Label1.TabIndex = 258
        Me.Label1.Text = "Label1"
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.BackgroundImage = CType(resources.GetObject("PictureBox1.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox1.Location = New System.Drawing.Point(799, 64)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(92, 95)
        Me.PictureBox1.TabIndex = 256
        Me.PictureBox1.TabStop = False
        '
        'PrintPanel
        '
        Me.PrintPanel.BackColor = System.Drawing.Color.Gray
        Me.PrintPanel.BackgroundImage = CType(resources.GetObject("PrintPanel.BackgroundImage"), System.Drawing.Image)
        Me.PrintPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PrintPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PrintPanel.Controls.Add(Me.Button1)
        Me.PrintPanel.Controls.Add(Me.viewbut)
        Me.PrintPanel.Controls.Add(Me.Printtobut)
        Me.PrintPanel.Controls.Add(Me.Printbut)
        Me.PrintPanel.Controls.Add(Me.PExitbut)
        Me.PrintPanel.Controls.Add(Me.condPrintbut)
        Me.PrintPanel.Location = New System.Drawing.Point(12, 455)
        Me.PrintPanel.Name = "PrintPanel"
        Me.PrintPanel.Size = New System.Drawing.Size(239, 248)
        Me.PrintPanel.TabIndex = 12
        Me.PrintPanel.Visible = False
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.LightGray
        Me.Button1.BackgroundImage = CType(resources.GetObject("Button1.BackgroundImage"), System.Drawing.Image)
        Me.Button1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me.Button1.FlatAppearance.BorderSize = 0
        Me.Button1.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.Button1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Location = New System.Drawing.Point(124, 57)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(87, 41)
        Me.Button1.TabIndex = 15
        Me.Button1.Tag = "Click to print list with less lines per transaction"
        Me.Button1.Text = "spare"
        Me.Button1.UseVisualStyleBackColor = False
        Me.Button1.Visible = False
        '
        'viewbut
        '
        Me.viewbut.BackColor = System.Drawing.Color.LightGray
        Me.viewbut.BackgroundImage = CType(resources.GetObject("viewbut.BackgroundImage"), System.Drawing.Image)
        Me.viewbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.viewbut.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me.viewbut.FlatAppearance.BorderSize = 0
        Me.viewbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.viewbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.viewbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.viewbut.Location = New System.Drawing.Point(25, 123)
        Me.viewbut.Name = "viewbut"
        Me.viewbut.Size = New System.Drawing.Size(87, 41)
        Me.viewbut.TabIndex = 14
        Me.viewbut.Tag = "Click to View printout before Printing."
        Me.viewbut.Text = "&VIEW"
        Me.viewbut.UseVisualStyleBackColor = False
        Me.viewbut.Visible = False
        '
        'Printtobut
        '
        Me.Printtobut.BackColor = System.Drawing.Color.LightGray
        Me.Printtobut.BackgroundImage = CType(resources.GetObject("Printtobut.BackgroundImage"), System.Drawing.Image)
        Me.Printtobut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Printtobut.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me.Printtobut.FlatAppearance.BorderSize = 0
        Me.Printtobut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.Printtobut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.Printtobut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Printtobut.Location = New System.Drawing.Point(25, 57)
        Me.Printtobut.Name = "Printtobut"
        Me.Printtobut.Size = New System.Drawing.Size(87, 41)
        Me.Printtobut.TabIndex = 2
        Me.Printtobut.Tag = "Click to print to another printer or devise or fax devise"
        Me.Printtobut.Text = "&SETUP PRINTER"
        Me.Printtobut.UseVisualStyleBackColor = False
        '
        'Printbut
        '
        Me.Printbut.BackColor = System.Drawing.Color.LightGray
        Me.Printbut.BackgroundImage = CType(resources.GetObject("Printbut.BackgroundImage"), System.Drawing.Image)
        Me.Printbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Printbut.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me.Printbut.FlatAppearance.BorderSize = 0
        Me.Printbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.Printbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.Printbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Printbut.Location = New System.Drawing.Point(25, 12)
        Me.Printbut.Name = "Printbut"
        Me.Printbut.Size = New System.Drawing.Size(87, 41)
        Me.Printbut.TabIndex = 0
        Me.Printbut.Tag = "Click to print directly to the default printer"
        Me.Printbut.Text = "&PRINT"
        Me.Printbut.UseVisualStyleBackColor = False
        '
        'PExitbut
        '
        Me.PExitbut.BackColor = System.Drawing.Color.LightGray
        Me.PExitbut.BackgroundImage = CType(resources.GetObject("PExitbut.BackgroundImage"), System.Drawing.Image)
        Me.PExitbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PExitbut.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me.PExitbut.FlatAppearance.BorderSize = 0
        Me.PExitbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.PExitbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.PExitbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.PExitbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PExitbut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PExitbut.Location = New System.Drawing.Point(25, 192)
        Me.PExitbut.Name = "PExitbut"
        Me.PExitbut.Size = New System.Drawing.Size(87, 41)
        Me.PExitbut.TabIndex = 5
        Me.PExitbut.Tag = "Exit the print job."
        Me.PExitbut.Text = "E&XIT"
        Me.PExitbut.UseVisualStyleBackColor = False
        '
        'condPrintbut
        '
        Me.condPrintbut.BackColor = System.Drawing.Color.LightGray
        Me.condPrintbut.BackgroundImage = CType(resources.GetObject("condPrintbut.BackgroundImage"), System.Drawing.Image)
        Me.condPrintbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.condPrintbut.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me.condPrintbut.FlatAppearance.BorderSize = 0
        Me.condPrintbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.condPrintbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.condPrintbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.condPrintbut.Location = New System.Drawing.Point(124, 12)
        Me.condPrintbut.Name = "condPrintbut"
        Me.condPrintbut.Size = New System.Drawing.Size(87, 41)
        Me.condPrintbut.TabIndex = 1
        Me.condPrintbut.Tag = "Click to print list with less lines per transaction"
        Me.condPrintbut.Text = "PRINT &CONDENSED"
        Me.condPrintbut.UseVisualStyleBackColor = False
        Me.condPrintbut.Visible = False
        '
        'inputPanel
        '
        Me.inputPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(187, Byte), Integer))
        Me.inputPanel.BackgroundImage = My.Resources.Resources.yelbacklt
        Me.inputPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.inputPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.inputPanel.Controls.Add(Me.dollarPanel)
        Me.inputPanel.Controls.Add(Me.Label2)
        Me.inputPanel.Controls.Add(Me.costLabel)
        Me.inputPanel.Controls.Add(Me.ExTaxKey)
        Me.inputPanel.Controls.Add(Me.ClearKey)
        Me.inputPanel.Controls.Add(Me.RightKey)
        Me.inputPanel.Controls.Add(Me.LeftKey)
        Me.inputPanel.Controls.Add(Me.DelKey)
        Me.inputPanel.Controls.Add(Me.backkey)
        Me.inputPanel.Controls.Add(Me.ukeydot)
        Me.inputPanel.Controls.Add(Me.ukey0)
        Me.inputPanel.Controls.Add(Me.ukey9)
        Me.inputPanel.Controls.Add(Me.ukey8)
        Me.inputPanel.Controls.Add(Me.ukey7)
        Me.inputPanel.Controls.Add(Me.ukey6)
        Me.inputPanel.Controls.Add(Me.ukey5)
        Me.inputPanel.Controls.Add(Me.ukey4)
        Me.inputPanel.Controls.Add(Me.ukey3)
        Me.inputPanel.Controls.Add(Me.ukey2)
        Me.inputPanel.Controls.Add(Me.ukey1)
        Me.inputPanel.Controls.Add(Me.TextBox)
        Me.inputPanel.Controls.Add(Me.InputLabel)
        Me.inputPanel.Controls.Add(Me.okBut)
        Me.inputPanel.Controls.Add(Me.canBut)
        Me.inputPanel.Location = New System.Drawing.Point(1, 0)
        Me.inputPanel.Name = "inputPanel"
        Me.inputPanel.Size = New System.Drawing.Size(1008, 216)
        Me.inputPanel.TabIndex = 0
        Me.inputPanel.Visible = False
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label3.Image = CType(resources.GetObject("Label3.Image"), System.Drawing.Image)
        Me.Label3.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label3.Location = New System.Drawing.Point(14, 94)
        Me.Label3.Margin = New System.Windows.Forms.Padding(0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(52, 40)
        Me.Label3.TabIndex = 85
        Me.Label3.Tag = "40"
        Me.Label3.Text = "$40"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label4.Image = CType(resources.GetObject("Label4.Image"), System.Drawing.Image)
        Me.Label4.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label4.Location = New System.Drawing.Point(14, 10)
        Me.Label4.Margin = New System.Windows.Forms.Padding(0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(52, 40)
        Me.Label4.TabIndex = 84
        Me.Label4.Tag = "2"
        Me.Label4.Text = "$2"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label5.Image = CType(resources.GetObject("Label5.Image"), System.Drawing.Image)
        Me.Label5.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label5.Location = New System.Drawing.Point(118, 94)
        Me.Label5.Margin = New System.Windows.Forms.Padding(0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(52, 40)
        Me.Label5.TabIndex = 83
        Me.Label5.Tag = "100"
        Me.Label5.Text = "$100"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label6.Image = CType(resources.GetObject("Label6.Image"), System.Drawing.Image)
        Me.Label6.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label6.Location = New System.Drawing.Point(118, 52)
        Me.Label6.Margin = New System.Windows.Forms.Padding(0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(52, 40)
        Me.Label6.TabIndex = 82
        Me.Label6.Tag = "25"
        Me.Label6.Text = "$25"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label7.Image = CType(resources.GetObject("Label7.Image"), System.Drawing.Image)
        Me.Label7.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label7.Location = New System.Drawing.Point(66, 94)
        Me.Label7.Margin = New System.Windows.Forms.Padding(0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(52, 40)
        Me.Label7.TabIndex = 81
        Me.Label7.Tag = "50"
        Me.Label7.Text = "$50"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label8
        '
        Me.Label8.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label8.Image = CType(resources.GetObject("Label8.Image"), System.Drawing.Image)
        Me.Label8.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label8.Location = New System.Drawing.Point(66, 52)
        Me.Label8.Margin = New System.Windows.Forms.Padding(0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(52, 40)
        Me.Label8.TabIndex = 80
        Me.Label8.Tag = "20"
        Me.Label8.Text = "$20"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label9
        '
        Me.Label9.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label9.Image = CType(resources.GetObject("Label9.Image"), System.Drawing.Image)
        Me.Label9.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label9.Location = New System.Drawing.Point(118, 10)
        Me.Label9.Margin = New System.Windows.Forms.Padding(0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(52, 40)
        Me.Label9.TabIndex = 79
        Me.Label9.Tag = "10"
        Me.Label9.Text = "$10"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label10
        '
        Me.Label10.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label10.Image = CType(resources.GetObject("Label10.Image"), System.Drawing.Image)
        Me.Label10.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label10.Location = New System.Drawing.Point(14, 52)
        Me.Label10.Margin = New System.Windows.Forms.Padding(0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(52, 40)
        Me.Label10.TabIndex = 78
        Me.Label10.Tag = "15"
        Me.Label10.Text = "$15"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label11
        '
        Me.Label11.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label11.Image = CType(resources.GetObject("Label11.Image"), System.Drawing.Image)
        Me.Label11.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label11.Location = New System.Drawing.Point(66, 10)
        Me.Label11.Margin = New System.Windows.Forms.Padding(0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(52, 40)
        Me.Label11.TabIndex = 77
        Me.Label11.Tag = "5"
        Me.Label11.Text = "$5"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label2.Image = CType(resources.GetObject("Label2.Image"), System.Drawing.Image)
        Me.Label2.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label2.Location = New System.Drawing.Point(765, 165)
        Me.Label2.Margin = New System.Windows.Forms.Padding(0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(52, 40)
        Me.Label2.TabIndex = 76
        Me.Label2.Text = "+/-"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'costLabel
        '
        Me.costLabel.BackColor = System.Drawing.Color.Transparent
        Me.costLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.costLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.costLabel.Location = New System.Drawing.Point(334, 71)
        Me.costLabel.Name = "costLabel"
        Me.costLabel.Size = New System.Drawing.Size(313, 16)
        Me.costLabel.TabIndex = 75
        Me.costLabel.Text = "costlabel"
        Me.costLabel.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.costLabel.Visible = False
        '
        'ExTaxKey
        '
        Me.ExTaxKey.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ExTaxKey.BackColor = System.Drawing.Color.Transparent
        Me.ExTaxKey.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExTaxKey.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ExTaxKey.Image = My.Resources.Resources.butkey3
        Me.ExTaxKey.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.ExTaxKey.Location = New System.Drawing.Point(452, 146)
        Me.ExTaxKey.Margin = New System.Windows.Forms.Padding(0)
        Me.ExTaxKey.Name = "ExTaxKey"
        Me.ExTaxKey.Size = New System.Drawing.Size(78, 40)
        Me.ExTaxKey.TabIndex = 74
        Me.ExTaxKey.Text = "Add Tax"
        Me.ExTaxKey.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ClearKey
        '
        Me.ClearKey.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ClearKey.BackColor = System.Drawing.Color.Transparent
        Me.ClearKey.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ClearKey.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ClearKey.Image = My.Resources.Resources.butkey4
        Me.ClearKey.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.ClearKey.Location = New System.Drawing.Point(222, 62)
        Me.ClearKey.Margin = New System.Windows.Forms.Padding(0)
        Me.ClearKey.Name = "ClearKey"
        Me.ClearKey.Size = New System.Drawing.Size(102, 40)
        Me.ClearKey.TabIndex = 73
        Me.ClearKey.Text = "Clear Box"
        Me.ClearKey.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'RightKey
        '
        Me.RightKey.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.RightKey.BackColor = System.Drawing.Color.Transparent
        Me.RightKey.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RightKey.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.RightKey.Image = My.Resources.Resources.butkey3
        Me.RightKey.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.RightKey.Location = New System.Drawing.Point(557, 146)
        Me.RightKey.Margin = New System.Windows.Forms.Padding(0)
        Me.RightKey.Name = "RightKey"
        Me.RightKey.Size = New System.Drawing.Size(78, 40)
        Me.RightKey.TabIndex = 72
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
        Me.LeftKey.Location = New System.Drawing.Point(346, 146)
        Me.LeftKey.Margin = New System.Windows.Forms.Padding(0)
        Me.LeftKey.Name = "LeftKey"
        Me.LeftKey.Size = New System.Drawing.Size(78, 40)
        Me.LeftKey.TabIndex = 71
        Me.LeftKey.Text = "Left"
        Me.LeftKey.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DelKey
        '
        Me.DelKey.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.DelKey.BackColor = System.Drawing.Color.Transparent
        Me.DelKey.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DelKey.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DelKey.Image = My.Resources.Resources.butkey4
        Me.DelKey.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.DelKey.Location = New System.Drawing.Point(222, 104)
        Me.DelKey.Margin = New System.Windows.Forms.Padding(0)
        Me.DelKey.Name = "DelKey"
        Me.DelKey.Size = New System.Drawing.Size(102, 40)
        Me.DelKey.TabIndex = 70
        Me.DelKey.Text = "Delete"
        Me.DelKey.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'backkey
        '
        Me.backkey.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.backkey.BackColor = System.Drawing.Color.Transparent
        Me.backkey.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.backkey.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.backkey.Image = My.Resources.Resources.butkey4
        Me.backkey.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.backkey.Location = New System.Drawing.Point(222, 146)
        Me.backkey.Margin = New System.Windows.Forms.Padding(0)
        Me.backkey.Name = "backkey"
        Me.backkey.Size = New System.Drawing.Size(102, 40)
        Me.backkey.TabIndex = 69
        Me.backkey.Text = "Backspace"
        Me.backkey.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ukeydot
        '
        Me.ukeydot.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ukeydot.BackColor = System.Drawing.Color.Transparent
        Me.ukeydot.Font = New System.Drawing.Font("Microsoft Sans Serif", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ukeydot.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ukeydot.Image = CType(resources.GetObject("ukeydot.Image"), System.Drawing.Image)
        Me.ukeydot.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.ukeydot.Location = New System.Drawing.Point(661, 165)
        Me.ukeydot.Margin = New System.Windows.Forms.Padding(0)
        Me.ukeydot.Name = "ukeydot"
        Me.ukeydot.Size = New System.Drawing.Size(52, 40)
        Me.ukeydot.TabIndex = 68
        Me.ukeydot.Text = "."
        Me.ukeydot.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'ukey0
        '
        Me.ukey0.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ukey0.BackColor = System.Drawing.Color.Transparent
        Me.ukey0.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ukey0.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ukey0.Image = CType(resources.GetObject("ukey0.Image"), System.Drawing.Image)
        Me.ukey0.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.ukey0.Location = New System.Drawing.Point(713, 165)
        Me.ukey0.Margin = New System.Windows.Forms.Padding(0)
        Me.ukey0.Name = "ukey0"
        Me.ukey0.Size = New System.Drawing.Size(52, 40)
        Me.ukey0.TabIndex = 67
        Me.ukey0.Text = "0"
        Me.ukey0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ukey9
        '
        Me.ukey9.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ukey9.BackColor = System.Drawing.Color.Transparent
        Me.ukey9.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ukey9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ukey9.Image = CType(resources.GetObject("ukey9.Image"), System.Drawing.Image)
        Me.ukey9.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.ukey9.Location = New System.Drawing.Point(765, 125)
        Me.ukey9.Margin = New System.Windows.Forms.Padding(0)
        Me.ukey9.Name = "ukey9"
        Me.ukey9.Size = New System.Drawing.Size(52, 40)
        Me.ukey9.TabIndex = 66
        Me.ukey9.Text = "9"
        Me.ukey9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ukey8
        '
        Me.ukey8.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ukey8.BackColor = System.Drawing.Color.Transparent
        Me.ukey8.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ukey8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ukey8.Image = CType(resources.GetObject("ukey8.Image"), System.Drawing.Image)
        Me.ukey8.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.ukey8.Location = New System.Drawing.Point(713, 125)
        Me.ukey8.Margin = New System.Windows.Forms.Padding(0)
        Me.ukey8.Name = "ukey8"
        Me.ukey8.Size = New System.Drawing.Size(52, 40)
        Me.ukey8.TabIndex = 65
        Me.ukey8.Text = "8"
        Me.ukey8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ukey7
        '
        Me.ukey7.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ukey7.BackColor = System.Drawing.Color.Transparent
        Me.ukey7.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ukey7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ukey7.Image = CType(resources.GetObject("ukey7.Image"), System.Drawing.Image)
        Me.ukey7.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.ukey7.Location = New System.Drawing.Point(661, 125)
        Me.ukey7.Margin = New System.Windows.Forms.Padding(0)
        Me.ukey7.Name = "ukey7"
        Me.ukey7.Size = New System.Drawing.Size(52, 40)
        Me.ukey7.TabIndex = 64
        Me.ukey7.Text = "7"
        Me.ukey7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ukey6
        '
        Me.ukey6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ukey6.BackColor = System.Drawing.Color.Transparent
        Me.ukey6.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ukey6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ukey6.Image = CType(resources.GetObject("ukey6.Image"), System.Drawing.Image)
        Me.ukey6.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.ukey6.Location = New System.Drawing.Point(765, 85)
        Me.ukey6.Margin = New System.Windows.Forms.Padding(0)
        Me.ukey6.Name = "ukey6"
        Me.ukey6.Size = New System.Drawing.Size(52, 40)
        Me.ukey6.TabIndex = 63
        Me.ukey6.Text = "6"
        Me.ukey6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ukey5
        '
        Me.ukey5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ukey5.BackColor = System.Drawing.Color.Transparent
        Me.ukey5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ukey5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ukey5.Image = CType(resources.GetObject("ukey5.Image"), System.Drawing.Image)
        Me.ukey5.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.ukey5.Location = New System.Drawing.Point(713, 85)
        Me.ukey5.Margin = New System.Windows.Forms.Padding(0)
        Me.ukey5.Name = "ukey5"
        Me.ukey5.Size = New System.Drawing.Size(52, 40)
        Me.ukey5.TabIndex = 62
        Me.ukey5.Text = "5"
        Me.ukey5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ukey4
        '
        Me.ukey4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ukey4.BackColor = System.Drawing.Color.Transparent
        Me.ukey4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ukey4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ukey4.Image = CType(resources.GetObject("ukey4.Image"), System.Drawing.Image)
        Me.ukey4.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.ukey4.Location = New System.Drawing.Point(661, 85)
        Me.ukey4.Margin = New System.Windows.Forms.Padding(0)
        Me.ukey4.Name = "ukey4"
        Me.ukey4.Size = New System.Drawing.Size(52, 40)
        Me.ukey4.TabIndex = 61
        Me.ukey4.Text = "4"
        Me.ukey4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ukey3
        '
        Me.ukey3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ukey3.BackColor = System.Drawing.Color.Transparent
        Me.ukey3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ukey3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ukey3.Image = CType(resources.GetObject("ukey3.Image"), System.Drawing.Image)
        Me.ukey3.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.ukey3.Location = New System.Drawing.Point(765, 45)
        Me.ukey3.Margin = New System.Windows.Forms.Padding(0)
        Me.ukey3.Name = "ukey3"
        Me.ukey3.Size = New System.Drawing.Size(52, 40)
        Me.ukey3.TabIndex = 60
        Me.ukey3.Text = "3"
        Me.ukey3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ukey2
        '
        Me.ukey2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ukey2.BackColor = System.Drawing.Color.Transparent
        Me.ukey2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ukey2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ukey2.Image = CType(resources.GetObject("ukey2.Image"), System.Drawing.Image)
        Me.ukey2.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.ukey2.Location = New System.Drawing.Point(713, 45)
        Me.ukey2.Margin = New System.Windows.Forms.Padding(0)
        Me.ukey2.Name = "ukey2"
        Me.ukey2.Size = New System.Drawing.Size(52, 40)
        Me.ukey2.TabIndex = 59
        Me.ukey2.Text = "2"
        Me.ukey2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ukey1
        '
        Me.ukey1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ukey1.BackColor = System.Drawing.Color.Transparent
        Me.ukey1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ukey1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ukey1.Image = CType(resources.GetObject("ukey1.Image"), System.Drawing.Image)
        Me.ukey1.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.ukey1.Location = New System.Drawing.Point(661, 45)
        Me.ukey1.Margin = New System.Windows.Forms.Padding(0)
        Me.ukey1.Name = "ukey1"
        Me.ukey1.Size = New System.Drawing.Size(52, 40)
        Me.ukey1.TabIndex = 58
        Me.ukey1.Text = "1"
        Me.ukey1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBox
        '
        Me.TextBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox.Location = New System.Drawing.Point(348, 94)
        Me.TextBox.Name = "TextBox"
        Me.TextBox.Size = New System.Drawing.Size(286, 35)
        Me.TextBox.TabIndex = 0
        '
        'InputLabel
        '
        Me.InputLabel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.InputLabel.BackColor = System.Drawing.Color.Transparent
        Me.InputLabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.InputLabel.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InputLabel.Location = New System.Drawing.Point(43, 10)
        Me.InputLabel.Name = "InputLabel"
        Me.InputLabel.Size = New System.Drawing.Size(914, 28)
        Me.InputLabel.TabIndex = 13
        Me.InputLabel.Text = "InputLabel"
        Me.InputLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'okBut
        '
        Me.okBut.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.okBut.BackColor = System.Drawing.Color.Transparent
        Me.okBut.BackgroundImage = My.Resources.Resources.butlong
        Me.okBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.okBut.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me.okBut.FlatAppearance.BorderSize = 0
        Me.okBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.okBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.okBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.okBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.okBut.Image = CType(resources.GetObject("okBut.Image"), System.Drawing.Image)
        Me.okBut.Location = New System.Drawing.Point(833, 139)
        Me.okBut.Name = "okBut"
        Me.okBut.Size = New System.Drawing.Size(95, 52)
        Me.okBut.TabIndex = 1
        Me.okBut.Tag = "Click to export to excel note results are unpredictable depending on what is expo" & _
            "rted."
        Me.okBut.Text = "&Ok"
        Me.okBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.okBut.UseVisualStyleBackColor = False
        '
        'canBut
        '
        Me.canBut.BackColor = System.Drawing.Color.Transparent
        Me.canBut.BackgroundImage = My.Resources.Resources.butlong
        Me.canBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.canBut.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me.canBut.FlatAppearance.BorderSize = 0
        Me.canBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.canBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.canBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.canBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.canBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.canBut.Image = CType(resources.GetObject("canBut.Image"), System.Drawing.Image)
        Me.canBut.Location = New System.Drawing.Point(833, 68)
        Me.canBut.Name = "canBut"
        Me.canBut.Size = New System.Drawing.Size(95, 52)
        Me.canBut.TabIndex = 2
        Me.canBut.Tag = "Exit the export job."
        Me.canBut.Text = "&Cancel"
        Me.canBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.canBut.UseVisualStyleBackColor = False
        '
        'dollarPanel
        '
        Me.dollarPanel.BackColor = System.Drawing.Color.Transparent
        Me.dollarPanel.Controls.Add(Me.Label3)
        Me.dollarPanel.Controls.Add(Me.Label4)
        Me.dollarPanel.Controls.Add(Me.Label5)
        Me.dollarPanel.Controls.Add(Me.Label6)
        Me.dollarPanel.Controls.Add(Me.Label7)
        Me.dollarPanel.Controls.Add(Me.Label8)
        Me.dollarPanel.Controls.Add(Me.Label9)
        Me.dollarPanel.Controls.Add(Me.Label10)
        Me.dollarPanel.Controls.Add(Me.Label11)
        Me.dollarPanel.Location = New System.Drawing.Point(40, 52)
        Me.dollarPanel.Name = "dollarPanel"
        Me.dollarPanel.Size = New System.Drawing.Size(179, 152)
        Me.dollarPanel.TabIndex = 86
        Me.dollarPanel.Visible = False
        '
        'utilform
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.PeachPuff
        Me.ClientSize = New System.Drawing.Size(1030, 505)
        Me.Controls.Add(Me.PrintPanel)
        Me.Controls.Add(Me.payPanel)
        Me.Controls.Add(Me.inputPanel)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "utilform"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.TransparencyKey = System.Drawing.Color.PeachPuff
        Me.payPanel.ResumeLayout(False)
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PrintPanel.ResumeLayout(False)
        Me.inputPanel.ResumeLayout(False)
        Me.inputPanel.PerformLayout()
        Me.dollarPanel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PrintPanel As System.Windows.Forms.Panel
    Friend WithEvents Printtobut As System.Windows.Forms.Button
    Friend WithEvents Printbut As System.Windows.Forms.Button
    Friend WithEvents PExitbut As System.Windows.Forms.Button
    Friend WithEvents condPrintbut As System.Windows.Forms.Button
    Friend WithEvents viewbut As System.Windows.Forms.Button
    Friend WithEvents inputPanel As System.Windows.Forms.Panel
    Friend WithEvents InputLabel As System.Windows.Forms.Label
    Friend WithEvents okBut As System.Windows.Forms.Button
    Friend WithEvents canBut As System.Windows.Forms.Button
    Friend WithEvents TextBox As System.Windows.Forms.TextBox
    Friend WithEvents ClearKey As System.Windows.Forms.Label
    Friend WithEvents RightKey As System.Windows.Forms.Label
    Friend WithEvents LeftKey As System.Windows.Forms.Label
    Friend WithEvents DelKey As System.Windows.Forms.Label
    Friend WithEvents backkey As System.Windows.Forms.Label
    Friend WithEvents ukeydot As System.Windows.Forms.Label
    Friend WithEvents ukey0 As System.Windows.Forms.Label
    Friend WithEvents ukey9 As System.Windows.Forms.Label
    Friend WithEvents ukey8 As System.Windows.Forms.Label
    Friend WithEvents ukey7 As System.Windows.Forms.Label
    Friend WithEvents ukey6 As System.Windows.Forms.Label
    Friend WithEvents ukey5 As System.Windows.Forms.Label
    Friend WithEvents ukey4 As System.Windows.Forms.Label
    Friend WithEvents ukey3 As System.Windows.Forms.Label
    Friend WithEvents ukey2 As System.Windows.Forms.Label
    Friend WithEvents ukey1 As System.Windows.Forms.Label
    Friend WithEvents ExTaxKey As System.Windows.Forms.Label
    Friend WithEvents payPanel As System.Windows.Forms.Panel
    Friend WithEvents paidSaleBut As System.Windows.Forms.Button
    Friend WithEvents exitPay As System.Windows.Forms.Button
    Friend WithEvents onActBut As System.Windows.Forms.Button
    Friend WithEvents card2Ck As System.Windows.Forms.CheckBox
    Friend WithEvents Card3Ck As System.Windows.Forms.CheckBox
    Friend WithEvents card4Ck As System.Windows.Forms.CheckBox
    Friend WithEvents Card5Ck As System.Windows.Forms.CheckBox
    Friend WithEvents cashCk As System.Windows.Forms.CheckBox
    Friend WithEvents EftposCk As System.Windows.Forms.CheckBox
    Friend WithEvents ChequeCk As System.Windows.Forms.CheckBox
    Friend WithEvents card1ck As System.Windows.Forms.CheckBox
    Friend WithEvents layByBut As System.Windows.Forms.Button
    Friend WithEvents payLabel As System.Windows.Forms.Label
    Friend WithEvents cashoutBut As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents costLabel As System.Windows.Forms.Label
    Friend WithEvents helpBut As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents dollarPanel As System.Windows.Forms.Panel
End Class
