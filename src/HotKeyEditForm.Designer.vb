<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class HotKeyEditForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(HotKeyEditForm))
        Me.listfullCk = New System.Windows.Forms.CheckBox
        Me.AskPriceCk = New System.Windows.Forms.CheckBox
        Me.askQutCk = New System.Windows.Forms.CheckBox
        Me.AskDisCk = New System.Windows.Forms.CheckBox
        Me.noteCk = New System.Windows.Forms.CheckBox
        Me.Label91 = New System.Windows.Forms.Label
        Me.groupCk = New System.Windows.Forms.CheckBox
        Me.catalogCk = New System.Windows.Forms.CheckBox
        Me.descripCk = New System.Windows.Forms.CheckBox
        Me.partnumCk = New System.Windows.Forms.CheckBox
        Me.topPanel = New System.Windows.Forms.Panel
        Me.topbutpanel = New System.Windows.Forms.Panel
        Me.helpBut = New System.Windows.Forms.Button
        Me.texitbut = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.okbut = New System.Windows.Forms.Button
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.RefineCk = New System.Windows.Forms.RadioButton
        Me.FindCk = New System.Windows.Forms.RadioButton
        Me.scanCk = New System.Windows.Forms.RadioButton
        Me.Label3 = New System.Windows.Forms.Label
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Label4 = New System.Windows.Forms.Label
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.Label5 = New System.Windows.Forms.Label
        Me.AppendCk = New System.Windows.Forms.CheckBox
        Me.PrecodeCk = New System.Windows.Forms.CheckBox
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.helpbox = New System.Windows.Forms.Label
        Me.captionBox = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.C8Ck = New System.Windows.Forms.RadioButton
        Me.C7Ck = New System.Windows.Forms.RadioButton
        Me.C6Ck = New System.Windows.Forms.RadioButton
        Me.C5Ck = New System.Windows.Forms.RadioButton
        Me.C4Ck = New System.Windows.Forms.RadioButton
        Me.C3Ck = New System.Windows.Forms.RadioButton
        Me.C2Ck = New System.Windows.Forms.RadioButton
        Me.c1Ck = New System.Windows.Forms.RadioButton
        Me.C0Ck = New System.Windows.Forms.RadioButton
        Me.topPanel.SuspendLayout()
        Me.topbutpanel.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.SuspendLayout()
        '
        'listfullCk
        '
        Me.listfullCk.AutoSize = True
        Me.listfullCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.listfullCk.ForeColor = System.Drawing.SystemColors.ControlText
        Me.listfullCk.Location = New System.Drawing.Point(23, 128)
        Me.listfullCk.Name = "listfullCk"
        Me.listfullCk.Size = New System.Drawing.Size(134, 19)
        Me.listfullCk.TabIndex = 206
        Me.listfullCk.Tag = "Tick this option to always Show the Stock list full screen in find mode."
        Me.listfullCk.Text = "Show List Full Page"
        Me.listfullCk.UseVisualStyleBackColor = True
        '
        'AskPriceCk
        '
        Me.AskPriceCk.AutoSize = True
        Me.AskPriceCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AskPriceCk.ForeColor = System.Drawing.SystemColors.ControlText
        Me.AskPriceCk.Location = New System.Drawing.Point(97, 30)
        Me.AskPriceCk.Name = "AskPriceCk"
        Me.AskPriceCk.Size = New System.Drawing.Size(76, 19)
        Me.AskPriceCk.TabIndex = 204
        Me.AskPriceCk.Tag = "Tick this option to ask for the Price if it may need to be changed."
        Me.AskPriceCk.Text = "Ask &Price"
        Me.AskPriceCk.UseVisualStyleBackColor = True
        '
        'askQutCk
        '
        Me.askQutCk.AutoSize = True
        Me.askQutCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.askQutCk.ForeColor = System.Drawing.SystemColors.ControlText
        Me.askQutCk.Location = New System.Drawing.Point(23, 30)
        Me.askQutCk.Name = "askQutCk"
        Me.askQutCk.Size = New System.Drawing.Size(68, 19)
        Me.askQutCk.TabIndex = 203
        Me.askQutCk.Tag = "Tick this option to ask for a quantity ."
        Me.askQutCk.Text = "Ask &Qty."
        Me.askQutCk.UseVisualStyleBackColor = True
        '
        'AskDisCk
        '
        Me.AskDisCk.AutoSize = True
        Me.AskDisCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AskDisCk.ForeColor = System.Drawing.SystemColors.ControlText
        Me.AskDisCk.Location = New System.Drawing.Point(179, 30)
        Me.AskDisCk.Name = "AskDisCk"
        Me.AskDisCk.Size = New System.Drawing.Size(96, 19)
        Me.AskDisCk.TabIndex = 205
        Me.AskDisCk.Tag = "Tick this option to ask for a Discount on the Price."
        Me.AskDisCk.Text = "Ask &Discount"
        Me.AskDisCk.UseVisualStyleBackColor = True
        '
        'noteCk
        '
        Me.noteCk.AutoSize = True
        Me.noteCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.noteCk.ForeColor = System.Drawing.SystemColors.ControlText
        Me.noteCk.Location = New System.Drawing.Point(23, 107)
        Me.noteCk.Name = "noteCk"
        Me.noteCk.Size = New System.Drawing.Size(179, 19)
        Me.noteCk.TabIndex = 202
        Me.noteCk.Tag = "Tick this option to search for the entered data in the Part Note field."
        Me.noteCk.Text = "&5 Search on Part Note Field."
        Me.noteCk.UseVisualStyleBackColor = True
        '
        'Label91
        '
        Me.Label91.AutoSize = True
        Me.Label91.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label91.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label91.Location = New System.Drawing.Point(19, 3)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(111, 20)
        Me.Label91.TabIndex = 201
        Me.Label91.Text = "Find Options"
        '
        'groupCk
        '
        Me.groupCk.AutoSize = True
        Me.groupCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.groupCk.ForeColor = System.Drawing.SystemColors.ControlText
        Me.groupCk.Location = New System.Drawing.Point(23, 87)
        Me.groupCk.Name = "groupCk"
        Me.groupCk.Size = New System.Drawing.Size(199, 19)
        Me.groupCk.TabIndex = 200
        Me.groupCk.Tag = "Tick this option to search for the entered data in the Group Name field."
        Me.groupCk.Text = "&4 Search on Group Name Field."
        Me.groupCk.UseVisualStyleBackColor = True
        '
        'catalogCk
        '
        Me.catalogCk.AutoSize = True
        Me.catalogCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.catalogCk.ForeColor = System.Drawing.SystemColors.ControlText
        Me.catalogCk.Location = New System.Drawing.Point(23, 67)
        Me.catalogCk.Name = "catalogCk"
        Me.catalogCk.Size = New System.Drawing.Size(232, 19)
        Me.catalogCk.TabIndex = 199
        Me.catalogCk.Tag = "Tick this option to search for the entered data in the Catalogue number field."
        Me.catalogCk.Text = "&3 Search on Catalogue Number Field."
        Me.catalogCk.UseVisualStyleBackColor = True
        '
        'descripCk
        '
        Me.descripCk.AutoSize = True
        Me.descripCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.descripCk.ForeColor = System.Drawing.SystemColors.ControlText
        Me.descripCk.Location = New System.Drawing.Point(23, 47)
        Me.descripCk.Name = "descripCk"
        Me.descripCk.Size = New System.Drawing.Size(215, 19)
        Me.descripCk.TabIndex = 198
        Me.descripCk.Tag = "Tick this option to search for the entered data in the Description field."
        Me.descripCk.Text = "&2 Search on Part Description Field."
        Me.descripCk.UseVisualStyleBackColor = True
        '
        'partnumCk
        '
        Me.partnumCk.AutoSize = True
        Me.partnumCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.partnumCk.ForeColor = System.Drawing.SystemColors.ControlText
        Me.partnumCk.Location = New System.Drawing.Point(23, 27)
        Me.partnumCk.Name = "partnumCk"
        Me.partnumCk.Size = New System.Drawing.Size(198, 19)
        Me.partnumCk.TabIndex = 197
        Me.partnumCk.Tag = "Tick this option to search for the entered data in the Part number /Barcode field" & _
            "."
        Me.partnumCk.Text = "&1 Search on Part Number Field."
        Me.partnumCk.UseVisualStyleBackColor = True
        '
        'topPanel
        '
        Me.topPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.topPanel.BackgroundImage = My.Resources.Resources.butbar1
        Me.topPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.topPanel.Controls.Add(Me.topbutpanel)
        Me.topPanel.Controls.Add(Me.Label1)
        Me.topPanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.topPanel.Location = New System.Drawing.Point(0, 0)
        Me.topPanel.Name = "topPanel"
        Me.topPanel.Size = New System.Drawing.Size(549, 42)
        Me.topPanel.TabIndex = 208
        '
        'topbutpanel
        '
        Me.topbutpanel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.topbutpanel.BackColor = System.Drawing.Color.Silver
        Me.topbutpanel.Controls.Add(Me.helpBut)
        Me.topbutpanel.Controls.Add(Me.texitbut)
        Me.topbutpanel.Location = New System.Drawing.Point(480, 7)
        Me.topbutpanel.Name = "topbutpanel"
        Me.topbutpanel.Size = New System.Drawing.Size(57, 28)
        Me.topbutpanel.TabIndex = 60
        '
        'helpBut
        '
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
        Me.helpBut.Location = New System.Drawing.Point(1, 0)
        Me.helpBut.Margin = New System.Windows.Forms.Padding(0)
        Me.helpBut.Name = "helpBut"
        Me.helpBut.Size = New System.Drawing.Size(28, 28)
        Me.helpBut.TabIndex = 23
        Me.helpBut.TabStop = False
        Me.helpBut.Tag = "Click to bring up help files"
        Me.helpBut.UseVisualStyleBackColor = False
        '
        'texitbut
        '
        Me.texitbut.BackColor = System.Drawing.Color.Red
        Me.texitbut.BackgroundImage = My.Resources.Resources.butexit
        Me.texitbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.texitbut.Dock = System.Windows.Forms.DockStyle.Right
        Me.texitbut.FlatAppearance.BorderSize = 0
        Me.texitbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Maroon
        Me.texitbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.texitbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.texitbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.texitbut.ForeColor = System.Drawing.Color.White
        Me.texitbut.Location = New System.Drawing.Point(29, 0)
        Me.texitbut.Margin = New System.Windows.Forms.Padding(0)
        Me.texitbut.Name = "texitbut"
        Me.texitbut.Size = New System.Drawing.Size(28, 28)
        Me.texitbut.TabIndex = 2
        Me.texitbut.TabStop = False
        Me.texitbut.Tag = "Click to exit screen"
        Me.texitbut.Text = "    X"
        Me.texitbut.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(9, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(230, 25)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "  Hot Keys Setup Wizard"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'okbut
        '
        Me.okbut.Image = CType(resources.GetObject("okbut.Image"), System.Drawing.Image)
        Me.okbut.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.okbut.Location = New System.Drawing.Point(423, 397)
        Me.okbut.Name = "okbut"
        Me.okbut.Padding = New System.Windows.Forms.Padding(4, 0, 0, 0)
        Me.okbut.Size = New System.Drawing.Size(95, 53)
        Me.okbut.TabIndex = 209
        Me.okbut.Tag = "Click to save setups and Exit ."
        Me.okbut.Text = "  &SAVE"
        Me.okbut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.okbut.UseVisualStyleBackColor = True
        '
        'TextBox1
        '
        Me.TextBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.Location = New System.Drawing.Point(279, 55)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(225, 22)
        Me.TextBox1.TabIndex = 210
        Me.TextBox1.Tag = "Enter text to find in the selected fields."
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(310, 13)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(148, 15)
        Me.Label2.TabIndex = 211
        Me.Label2.Text = "Enter Number to Scan"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.RefineCk)
        Me.Panel1.Controls.Add(Me.FindCk)
        Me.Panel1.Controls.Add(Me.scanCk)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Location = New System.Drawing.Point(14, 116)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(517, 51)
        Me.Panel1.TabIndex = 215
        '
        'RefineCk
        '
        Me.RefineCk.AutoSize = True
        Me.RefineCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RefineCk.Location = New System.Drawing.Point(325, 26)
        Me.RefineCk.Name = "RefineCk"
        Me.RefineCk.Size = New System.Drawing.Size(170, 19)
        Me.RefineCk.TabIndex = 218
        Me.RefineCk.TabStop = True
        Me.RefineCk.Tag = "Select this Function to search in the current list or sub list only."
        Me.RefineCk.Text = "ReFine Find in Current List"
        Me.RefineCk.UseVisualStyleBackColor = True
        '
        'FindCk
        '
        Me.FindCk.AutoSize = True
        Me.FindCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FindCk.Location = New System.Drawing.Point(159, 26)
        Me.FindCk.Name = "FindCk"
        Me.FindCk.Size = New System.Drawing.Size(136, 19)
        Me.FindCk.TabIndex = 217
        Me.FindCk.TabStop = True
        Me.FindCk.Tag = "Select this Function to  search in the current Full list (All Data). "
        Me.FindCk.Text = "Find Text in Full List."
        Me.FindCk.UseVisualStyleBackColor = True
        '
        'scanCk
        '
        Me.scanCk.AutoSize = True
        Me.scanCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.scanCk.Location = New System.Drawing.Point(23, 26)
        Me.scanCk.Name = "scanCk"
        Me.scanCk.Size = New System.Drawing.Size(88, 19)
        Me.scanCk.TabIndex = 216
        Me.scanCk.TabStop = True
        Me.scanCk.Tag = "Select this Function to Scan for a part number or barcode and add to Invoice."
        Me.scanCk.Text = "Scan a Part"
        Me.scanCk.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(19, 3)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(135, 20)
        Me.Label3.TabIndex = 215
        Me.Label3.Text = "Select Function"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Transparent
        Me.Panel2.Controls.Add(Me.Label4)
        Me.Panel2.Controls.Add(Me.listfullCk)
        Me.Panel2.Controls.Add(Me.noteCk)
        Me.Panel2.Controls.Add(Me.Label91)
        Me.Panel2.Controls.Add(Me.TextBox1)
        Me.Panel2.Controls.Add(Me.groupCk)
        Me.Panel2.Controls.Add(Me.catalogCk)
        Me.Panel2.Controls.Add(Me.descripCk)
        Me.Panel2.Controls.Add(Me.partnumCk)
        Me.Panel2.Location = New System.Drawing.Point(14, 297)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(517, 154)
        Me.Panel2.TabIndex = 216
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(294, 38)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(188, 15)
        Me.Label4.TabIndex = 212
        Me.Label4.Text = "Enter Number or Text to find"
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Transparent
        Me.Panel3.Controls.Add(Me.Label5)
        Me.Panel3.Controls.Add(Me.AppendCk)
        Me.Panel3.Controls.Add(Me.PrecodeCk)
        Me.Panel3.Controls.Add(Me.TextBox2)
        Me.Panel3.Controls.Add(Me.askQutCk)
        Me.Panel3.Controls.Add(Me.Label2)
        Me.Panel3.Controls.Add(Me.AskPriceCk)
        Me.Panel3.Controls.Add(Me.AskDisCk)
        Me.Panel3.Location = New System.Drawing.Point(14, 183)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(517, 97)
        Me.Panel3.TabIndex = 217
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(19, 3)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(117, 20)
        Me.Label5.TabIndex = 214
        Me.Label5.Text = "Scan Options"
        '
        'AppendCk
        '
        Me.AppendCk.AutoSize = True
        Me.AppendCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AppendCk.ForeColor = System.Drawing.SystemColors.ControlText
        Me.AppendCk.Location = New System.Drawing.Point(159, 58)
        Me.AppendCk.Name = "AppendCk"
        Me.AppendCk.Size = New System.Drawing.Size(159, 19)
        Me.AppendCk.TabIndex = 213
        Me.AppendCk.Tag = "Tick this option to append to a pre code number and ok the selection."
        Me.AppendCk.Text = "Append To Last Number"
        Me.AppendCk.UseVisualStyleBackColor = True
        '
        'PrecodeCk
        '
        Me.PrecodeCk.AutoSize = True
        Me.PrecodeCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PrecodeCk.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PrecodeCk.Location = New System.Drawing.Point(23, 58)
        Me.PrecodeCk.Name = "PrecodeCk"
        Me.PrecodeCk.Size = New System.Drawing.Size(125, 19)
        Me.PrecodeCk.TabIndex = 212
        Me.PrecodeCk.Tag = "Tick this option to Enter the first half of a part number and wait for the rest. "
        Me.PrecodeCk.Text = "Pre Code Number"
        Me.PrecodeCk.UseVisualStyleBackColor = True
        '
        'TextBox2
        '
        Me.TextBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox2.Location = New System.Drawing.Point(279, 30)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(225, 22)
        Me.TextBox2.TabIndex = 211
        Me.TextBox2.Tag = "Enter a barcode or part number to scan for."
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel4.BackgroundImage = My.Resources.Resources.butbar1
        Me.Panel4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel4.Controls.Add(Me.helpbox)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel4.Location = New System.Drawing.Point(0, 472)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(549, 38)
        Me.Panel4.TabIndex = 218
        '
        'helpbox
        '
        Me.helpbox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.helpbox.BackColor = System.Drawing.Color.Gainsboro
        Me.helpbox.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.helpbox.ForeColor = System.Drawing.Color.Black
        Me.helpbox.Location = New System.Drawing.Point(12, 10)
        Me.helpbox.Name = "helpbox"
        Me.helpbox.Size = New System.Drawing.Size(525, 18)
        Me.helpbox.TabIndex = 1
        Me.helpbox.Tag = "Sample Software  00 00000000    info@sample.example"
        Me.helpbox.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'captionBox
        '
        Me.captionBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.captionBox.Location = New System.Drawing.Point(278, 28)
        Me.captionBox.Name = "captionBox"
        Me.captionBox.Size = New System.Drawing.Size(225, 22)
        Me.captionBox.TabIndex = 219
        Me.captionBox.Tag = "Enter the Caption to show on the button."
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(33, 45)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(265, 20)
        Me.Label6.TabIndex = 220
        Me.Label6.Text = "Select Button Colour & Caption "
        Me.Label6.UseMnemonic = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(346, 10)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(101, 15)
        Me.Label7.TabIndex = 221
        Me.Label7.Text = "Button Caption"
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.Transparent
        Me.Panel5.Controls.Add(Me.C8Ck)
        Me.Panel5.Controls.Add(Me.C7Ck)
        Me.Panel5.Controls.Add(Me.C6Ck)
        Me.Panel5.Controls.Add(Me.C5Ck)
        Me.Panel5.Controls.Add(Me.C4Ck)
        Me.Panel5.Controls.Add(Me.C3Ck)
        Me.Panel5.Controls.Add(Me.C2Ck)
        Me.Panel5.Controls.Add(Me.c1Ck)
        Me.Panel5.Controls.Add(Me.C0Ck)
        Me.Panel5.Controls.Add(Me.Label7)
        Me.Panel5.Controls.Add(Me.captionBox)
        Me.Panel5.Location = New System.Drawing.Point(15, 49)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(515, 58)
        Me.Panel5.TabIndex = 222
        '
        'C8Ck
        '
        Me.C8Ck.Appearance = System.Windows.Forms.Appearance.Button
        Me.C8Ck.BackColor = System.Drawing.Color.DarkOrange
        Me.C8Ck.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.C8Ck.Location = New System.Drawing.Point(243, 28)
        Me.C8Ck.Name = "C8Ck"
        Me.C8Ck.Size = New System.Drawing.Size(26, 21)
        Me.C8Ck.TabIndex = 230
        Me.C8Ck.TabStop = True
        Me.C8Ck.Tag = "8"
        Me.C8Ck.UseVisualStyleBackColor = False
        '
        'C7Ck
        '
        Me.C7Ck.Appearance = System.Windows.Forms.Appearance.Button
        Me.C7Ck.BackColor = System.Drawing.Color.MediumOrchid
        Me.C7Ck.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.C7Ck.Location = New System.Drawing.Point(214, 28)
        Me.C7Ck.Name = "C7Ck"
        Me.C7Ck.Size = New System.Drawing.Size(26, 21)
        Me.C7Ck.TabIndex = 229
        Me.C7Ck.TabStop = True
        Me.C7Ck.Tag = "7"
        Me.C7Ck.UseVisualStyleBackColor = False
        '
        'C6Ck
        '
        Me.C6Ck.Appearance = System.Windows.Forms.Appearance.Button
        Me.C6Ck.BackColor = System.Drawing.Color.Tomato
        Me.C6Ck.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.C6Ck.Location = New System.Drawing.Point(185, 28)
        Me.C6Ck.Name = "C6Ck"
        Me.C6Ck.Size = New System.Drawing.Size(26, 21)
        Me.C6Ck.TabIndex = 228
        Me.C6Ck.TabStop = True
        Me.C6Ck.Tag = "6"
        Me.C6Ck.UseVisualStyleBackColor = False
        '
        'C5Ck
        '
        Me.C5Ck.Appearance = System.Windows.Forms.Appearance.Button
        Me.C5Ck.BackColor = System.Drawing.Color.Goldenrod
        Me.C5Ck.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.C5Ck.Location = New System.Drawing.Point(156, 28)
        Me.C5Ck.Name = "C5Ck"
        Me.C5Ck.Size = New System.Drawing.Size(26, 21)
        Me.C5Ck.TabIndex = 227
        Me.C5Ck.TabStop = True
        Me.C5Ck.Tag = "5"
        Me.C5Ck.UseVisualStyleBackColor = False
        '
        'C4Ck
        '
        Me.C4Ck.Appearance = System.Windows.Forms.Appearance.Button
        Me.C4Ck.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.C4Ck.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.C4Ck.Location = New System.Drawing.Point(127, 28)
        Me.C4Ck.Name = "C4Ck"
        Me.C4Ck.Size = New System.Drawing.Size(26, 21)
        Me.C4Ck.TabIndex = 226
        Me.C4Ck.TabStop = True
        Me.C4Ck.Tag = "4"
        Me.C4Ck.UseVisualStyleBackColor = False
        '
        'C3Ck
        '
        Me.C3Ck.Appearance = System.Windows.Forms.Appearance.Button
        Me.C3Ck.BackColor = System.Drawing.Color.LimeGreen
        Me.C3Ck.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.C3Ck.Location = New System.Drawing.Point(98, 28)
        Me.C3Ck.Name = "C3Ck"
        Me.C3Ck.Size = New System.Drawing.Size(26, 21)
        Me.C3Ck.TabIndex = 225
        Me.C3Ck.TabStop = True
        Me.C3Ck.Tag = "3"
        Me.C3Ck.UseVisualStyleBackColor = False
        '
        'C2Ck
        '
        Me.C2Ck.Appearance = System.Windows.Forms.Appearance.Button
        Me.C2Ck.BackColor = System.Drawing.Color.Blue
        Me.C2Ck.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.C2Ck.Location = New System.Drawing.Point(69, 28)
        Me.C2Ck.Name = "C2Ck"
        Me.C2Ck.Size = New System.Drawing.Size(26, 21)
        Me.C2Ck.TabIndex = 224
        Me.C2Ck.TabStop = True
        Me.C2Ck.Tag = "2"
        Me.C2Ck.UseVisualStyleBackColor = False
        '
        'c1Ck
        '
        Me.c1Ck.Appearance = System.Windows.Forms.Appearance.Button
        Me.c1Ck.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.c1Ck.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.c1Ck.Location = New System.Drawing.Point(40, 28)
        Me.c1Ck.Name = "c1Ck"
        Me.c1Ck.Size = New System.Drawing.Size(26, 21)
        Me.c1Ck.TabIndex = 223
        Me.c1Ck.TabStop = True
        Me.c1Ck.Tag = "1"
        Me.c1Ck.UseVisualStyleBackColor = False
        '
        'C0Ck
        '
        Me.C0Ck.Appearance = System.Windows.Forms.Appearance.Button
        Me.C0Ck.BackColor = System.Drawing.Color.DeepPink
        Me.C0Ck.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.C0Ck.Location = New System.Drawing.Point(11, 28)
        Me.C0Ck.Name = "C0Ck"
        Me.C0Ck.Size = New System.Drawing.Size(26, 21)
        Me.C0Ck.TabIndex = 222
        Me.C0Ck.TabStop = True
        Me.C0Ck.Tag = "0"
        Me.C0Ck.UseVisualStyleBackColor = False
        '
        'HotKeyEditForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(549, 510)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.okbut)
        Me.Controls.Add(Me.topPanel)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel5)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MinimizeBox = False
        Me.Name = "HotKeyEditForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "HotKeyEditForm"
        Me.TopMost = True
        Me.topPanel.ResumeLayout(False)
        Me.topbutpanel.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents listfullCk As System.Windows.Forms.CheckBox
    Friend WithEvents AskPriceCk As System.Windows.Forms.CheckBox
    Friend WithEvents askQutCk As System.Windows.Forms.CheckBox
    Friend WithEvents AskDisCk As System.Windows.Forms.CheckBox
    Friend WithEvents noteCk As System.Windows.Forms.CheckBox
    Friend WithEvents Label91 As System.Windows.Forms.Label
    Friend WithEvents groupCk As System.Windows.Forms.CheckBox
    Friend WithEvents catalogCk As System.Windows.Forms.CheckBox
    Friend WithEvents descripCk As System.Windows.Forms.CheckBox
    Friend WithEvents partnumCk As System.Windows.Forms.CheckBox
    Friend WithEvents topPanel As System.Windows.Forms.Panel
    Friend WithEvents topbutpanel As System.Windows.Forms.Panel
    Friend WithEvents helpBut As System.Windows.Forms.Button
    Friend WithEvents texitbut As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents okbut As System.Windows.Forms.Button
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents scanCk As System.Windows.Forms.RadioButton
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents RefineCk As System.Windows.Forms.RadioButton
    Friend WithEvents FindCk As System.Windows.Forms.RadioButton
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents PrecodeCk As System.Windows.Forms.CheckBox
    Friend WithEvents AppendCk As System.Windows.Forms.CheckBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents helpbox As System.Windows.Forms.Label
    Friend WithEvents captionBox As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents C8Ck As System.Windows.Forms.RadioButton
    Friend WithEvents C7Ck As System.Windows.Forms.RadioButton
    Friend WithEvents C6Ck As System.Windows.Forms.RadioButton
    Friend WithEvents C5Ck As System.Windows.Forms.RadioButton
    Friend WithEvents C4Ck As System.Windows.Forms.RadioButton
    Friend WithEvents C3Ck As System.Windows.Forms.RadioButton
    Friend WithEvents C2Ck As System.Windows.Forms.RadioButton
    Friend WithEvents c1Ck As System.Windows.Forms.RadioButton
    Friend WithEvents C0Ck As System.Windows.Forms.RadioButton

End Class
