Namespace Hlutafelagasyn
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'MIKILVÆGT: Eftirfarandi er krafist fyrir Windows Forms-hönnuðinn
    'Það er hægt að nota Windows Forms-hönnuðinn til að breyta forminu.
    'Ekki breyta þessu með kóðaritlinum.
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.LblMsg = New System.Windows.Forms.Label()
        Me.BtnExcel = New System.Windows.Forms.Button()
        Me.BtnTextaskra = New System.Windows.Forms.Button()
        Me.BtnExit = New System.Windows.Forms.Button()
        Me.groupMain = New System.Windows.Forms.GroupBox()
        Me.btnHreinsa = New System.Windows.Forms.Button()
        Me.txtKennitala = New System.Windows.Forms.TextBox()
        Me.labelKennitala = New System.Windows.Forms.Label()
        Me.TxtUser = New System.Windows.Forms.TextBox()
        Me.labelUser = New System.Windows.Forms.Label()
        Me.groupAdgerd = New System.Windows.Forms.GroupBox()
        Me.radioTS = New System.Windows.Forms.RadioButton()
        Me.radioHF = New System.Windows.Forms.RadioButton()
        Me.BtnHlutaf = New System.Windows.Forms.Button()
        Me.pictureBox2 = New System.Windows.Forms.PictureBox()
        Me.btnExcel1 = New System.Windows.Forms.Button()
        Me.btnBuid = New System.Windows.Forms.Button()
        Me.label1 = New System.Windows.Forms.Label()
        Me.label2 = New System.Windows.Forms.Label()
        Me.textHlutafelag = New System.Windows.Forms.TextBox()
        Me.textKennitala = New System.Windows.Forms.TextBox()
        Me.label6 = New System.Windows.Forms.Label()
        Me.label7 = New System.Windows.Forms.Label()
        Me.textDags = New System.Windows.Forms.TextBox()
        Me.tabControl1 = New System.Windows.Forms.TabControl()
        Me.tabPage1 = New System.Windows.Forms.TabPage()
        Me.textGjaldmidill = New System.Windows.Forms.TextBox()
        Me.groupBrottfellt = New System.Windows.Forms.GroupBox()
        Me.textAstBrottf = New System.Windows.Forms.TextBox()
        Me.label22 = New System.Windows.Forms.Label()
        Me.label17 = New System.Windows.Forms.Label()
        Me.GridHlutafelag = New System.Windows.Forms.DataGridView()
        Me.wLysing = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.wStada = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.wKenni = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.wNafn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.wHeimili = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.wPonr = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.wPost = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.textHFFulltNafn = New System.Windows.Forms.TextBox()
        Me.label5 = New System.Windows.Forms.Label()
        Me.textLogheimili = New System.Windows.Forms.TextBox()
        Me.label4 = New System.Windows.Forms.Label()
        Me.textAdsetur = New System.Windows.Forms.TextBox()
        Me.label3 = New System.Windows.Forms.Label()
        Me.textLausnarskylda = New System.Windows.Forms.TextBox()
        Me.label14 = New System.Windows.Forms.Label()
        Me.textHomlur = New System.Windows.Forms.TextBox()
        Me.label12 = New System.Windows.Forms.Label()
        Me.textKtalaVidtak = New System.Windows.Forms.TextBox()
        Me.label9 = New System.Windows.Forms.Label()
        Me.textNafnVidtak = New System.Windows.Forms.TextBox()
        Me.label10 = New System.Windows.Forms.Label()
        Me.textISAT = New System.Windows.Forms.TextBox()
        Me.label16 = New System.Windows.Forms.Label()
        Me.textTilgangur = New System.Windows.Forms.TextBox()
        Me.label15 = New System.Windows.Forms.Label()
        Me.textFirmadRita = New System.Windows.Forms.TextBox()
        Me.label13 = New System.Windows.Forms.Label()
        Me.textHlutafe = New System.Windows.Forms.TextBox()
        Me.label11 = New System.Windows.Forms.Label()
        Me.textRekstarform = New System.Windows.Forms.TextBox()
        Me.label8 = New System.Windows.Forms.Label()
        Me.tabPage2 = New System.Windows.Forms.TabPage()
        Me.label18 = New System.Windows.Forms.Label()
        Me.GridIStjornum = New System.Windows.Forms.DataGridView()
        Me.ttKenni = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ttHlutafelag = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ttLysing = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ttStada = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ttHeimili = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ttPonr = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ttPost = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ttBrottfellt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ttBrottDags = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.textNafnAdila = New System.Windows.Forms.TextBox()
        Me.label19 = New System.Windows.Forms.Label()
        Me.textPostfangAdila = New System.Windows.Forms.TextBox()
        Me.label20 = New System.Windows.Forms.Label()
        Me.textHeimiliAdila = New System.Windows.Forms.TextBox()
        Me.label21 = New System.Windows.Forms.Label()
        Me.saveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.progressBar1 = New System.Windows.Forms.ProgressBar()
        Me.label23 = New System.Windows.Forms.Label()
        Me.groupMain.SuspendLayout()
        Me.groupAdgerd.SuspendLayout()
        CType(Me.pictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabControl1.SuspendLayout()
        Me.tabPage1.SuspendLayout()
        Me.groupBrottfellt.SuspendLayout()
        CType(Me.GridHlutafelag, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabPage2.SuspendLayout()
        CType(Me.GridIStjornum, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LblMsg
        '
        Me.LblMsg.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblMsg.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblMsg.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblMsg.ForeColor = System.Drawing.Color.Red
        Me.LblMsg.Location = New System.Drawing.Point(6, 525)
        Me.LblMsg.Name = "LblMsg"
        Me.LblMsg.Size = New System.Drawing.Size(704, 18)
        Me.LblMsg.TabIndex = 59
        Me.LblMsg.Text = "Fyllið í svæðin og smellið á hnappinn Ná í gögn"
        '
        'BtnExcel
        '
        Me.BtnExcel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnExcel.Enabled = False
        Me.BtnExcel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnExcel.Image = CType(resources.GetObject("BtnExcel.Image"), System.Drawing.Image)
        Me.BtnExcel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnExcel.Location = New System.Drawing.Point(602, 618)
        Me.BtnExcel.Name = "BtnExcel"
        Me.BtnExcel.Size = New System.Drawing.Size(139, 29)
        Me.BtnExcel.TabIndex = 55
        Me.BtnExcel.Text = "Setja í Excel"
        Me.BtnExcel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnExcel.UseVisualStyleBackColor = True
        '
        'BtnTextaskra
        '
        Me.BtnTextaskra.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnTextaskra.Enabled = False
        Me.BtnTextaskra.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnTextaskra.Image = CType(resources.GetObject("BtnTextaskra.Image"), System.Drawing.Image)
        Me.BtnTextaskra.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnTextaskra.Location = New System.Drawing.Point(438, 618)
        Me.BtnTextaskra.Name = "BtnTextaskra"
        Me.BtnTextaskra.Size = New System.Drawing.Size(141, 29)
        Me.BtnTextaskra.TabIndex = 54
        Me.BtnTextaskra.Text = "Setja í textaskjal"
        Me.BtnTextaskra.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnTextaskra.UseVisualStyleBackColor = True
        '
        'BtnExit
        '
        Me.BtnExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BtnExit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnExit.Image = CType(resources.GetObject("BtnExit.Image"), System.Drawing.Image)
        Me.BtnExit.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.BtnExit.Location = New System.Drawing.Point(-10, 618)
        Me.BtnExit.Name = "BtnExit"
        Me.BtnExit.Size = New System.Drawing.Size(82, 29)
        Me.BtnExit.TabIndex = 53
        Me.BtnExit.Text = "Loka"
        Me.BtnExit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnExit.UseVisualStyleBackColor = True
        '
        'groupMain
        '
        Me.groupMain.Controls.Add(Me.btnHreinsa)
        Me.groupMain.Controls.Add(Me.txtKennitala)
        Me.groupMain.Controls.Add(Me.labelKennitala)
        Me.groupMain.Controls.Add(Me.TxtUser)
        Me.groupMain.Controls.Add(Me.labelUser)
        Me.groupMain.Controls.Add(Me.groupAdgerd)
        Me.groupMain.Controls.Add(Me.BtnHlutaf)
        Me.groupMain.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.groupMain.ForeColor = System.Drawing.Color.MidnightBlue
        Me.groupMain.Location = New System.Drawing.Point(9, 10)
        Me.groupMain.Name = "groupMain"
        Me.groupMain.Size = New System.Drawing.Size(490, 89)
        Me.groupMain.TabIndex = 58
        Me.groupMain.TabStop = False
        Me.groupMain.Text = "Sláðu inn aðgangsnafn, veldu aðgerð og settu kennitölu"
        '
        'btnHreinsa
        '
        Me.btnHreinsa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnHreinsa.Image = CType(resources.GetObject("btnHreinsa.Image"), System.Drawing.Image)
        Me.btnHreinsa.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.btnHreinsa.Location = New System.Drawing.Point(379, 51)
        Me.btnHreinsa.Name = "btnHreinsa"
        Me.btnHreinsa.Size = New System.Drawing.Size(92, 26)
        Me.btnHreinsa.TabIndex = 5
        Me.btnHreinsa.Text = "Hreinsa"
        Me.btnHreinsa.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnHreinsa.UseVisualStyleBackColor = True
        '
        'txtKennitala
        '
        Me.txtKennitala.Location = New System.Drawing.Point(124, 45)
        Me.txtKennitala.MaxLength = 10
        Me.txtKennitala.Name = "txtKennitala"
        Me.txtKennitala.Size = New System.Drawing.Size(114, 20)
        Me.txtKennitala.TabIndex = 2
        '
        'labelKennitala
        '
        Me.labelKennitala.AutoSize = True
        Me.labelKennitala.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labelKennitala.Location = New System.Drawing.Point(7, 46)
        Me.labelKennitala.Name = "labelKennitala"
        Me.labelKennitala.Size = New System.Drawing.Size(116, 13)
        Me.labelKennitala.TabIndex = 38
        Me.labelKennitala.Text = "Kennitala fyrirtækis"
        Me.labelKennitala.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtUser
        '
        Me.TxtUser.Location = New System.Drawing.Point(124, 25)
        Me.TxtUser.MaxLength = 10
        Me.TxtUser.Name = "TxtUser"
        Me.TxtUser.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TxtUser.Size = New System.Drawing.Size(114, 20)
        Me.TxtUser.TabIndex = 1
        '
        'labelUser
        '
        Me.labelUser.AutoSize = True
        Me.labelUser.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labelUser.Location = New System.Drawing.Point(43, 27)
        Me.labelUser.Name = "labelUser"
        Me.labelUser.Size = New System.Drawing.Size(80, 13)
        Me.labelUser.TabIndex = 35
        Me.labelUser.Text = "Notandanafn"
        Me.labelUser.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'groupAdgerd
        '
        Me.groupAdgerd.Controls.Add(Me.radioTS)
        Me.groupAdgerd.Controls.Add(Me.radioHF)
        Me.groupAdgerd.Location = New System.Drawing.Point(250, 17)
        Me.groupAdgerd.Name = "groupAdgerd"
        Me.groupAdgerd.Size = New System.Drawing.Size(116, 60)
        Me.groupAdgerd.TabIndex = 3
        Me.groupAdgerd.TabStop = False
        Me.groupAdgerd.Text = "Veldu aðgerð"
        '
        'radioTS
        '
        Me.radioTS.AutoSize = True
        Me.radioTS.Location = New System.Drawing.Point(12, 35)
        Me.radioTS.Name = "radioTS"
        Me.radioTS.Size = New System.Drawing.Size(102, 17)
        Me.radioTS.TabIndex = 4
        Me.radioTS.TabStop = True
        Me.radioTS.Text = "Tengist stjórnum"
        Me.radioTS.UseVisualStyleBackColor = True
        '
        'radioHF
        '
        Me.radioHF.AutoSize = True
        Me.radioHF.Checked = True
        Me.radioHF.Location = New System.Drawing.Point(12, 19)
        Me.radioHF.Name = "radioHF"
        Me.radioHF.Size = New System.Drawing.Size(73, 17)
        Me.radioHF.TabIndex = 3
        Me.radioHF.TabStop = True
        Me.radioHF.Text = "Hlutafélag"
        Me.radioHF.UseVisualStyleBackColor = True
        '
        'BtnHlutaf
        '
        Me.BtnHlutaf.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnHlutaf.Image = CType(resources.GetObject("BtnHlutaf.Image"), System.Drawing.Image)
        Me.BtnHlutaf.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnHlutaf.Location = New System.Drawing.Point(379, 21)
        Me.BtnHlutaf.Name = "BtnHlutaf"
        Me.BtnHlutaf.Size = New System.Drawing.Size(92, 26)
        Me.BtnHlutaf.TabIndex = 4
        Me.BtnHlutaf.Text = "Ná í gögn"
        Me.BtnHlutaf.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnHlutaf.UseVisualStyleBackColor = True
        '
        'pictureBox2
        '
        Me.pictureBox2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pictureBox2.BackColor = System.Drawing.SystemColors.Control
        Me.pictureBox2.Image = CType(resources.GetObject("pictureBox2.Image"), System.Drawing.Image)
        Me.pictureBox2.InitialImage = Nothing
        Me.pictureBox2.Location = New System.Drawing.Point(606, 8)
        Me.pictureBox2.Name = "pictureBox2"
        Me.pictureBox2.Size = New System.Drawing.Size(107, 50)
        Me.pictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pictureBox2.TabIndex = 61
        Me.pictureBox2.TabStop = False
        '
        'btnExcel1
        '
        Me.btnExcel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnExcel1.Enabled = False
        Me.btnExcel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExcel1.Image = CType(resources.GetObject("btnExcel1.Image"), System.Drawing.Image)
        Me.btnExcel1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnExcel1.Location = New System.Drawing.Point(581, 565)
        Me.btnExcel1.Name = "btnExcel1"
        Me.btnExcel1.Size = New System.Drawing.Size(128, 29)
        Me.btnExcel1.TabIndex = 64
        Me.btnExcel1.Text = "Setja í Excel"
        Me.btnExcel1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnExcel1.UseVisualStyleBackColor = True
        '
        'btnBuid
        '
        Me.btnBuid.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnBuid.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuid.Image = CType(resources.GetObject("btnBuid.Image"), System.Drawing.Image)
        Me.btnBuid.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.btnBuid.Location = New System.Drawing.Point(6, 565)
        Me.btnBuid.Name = "btnBuid"
        Me.btnBuid.Size = New System.Drawing.Size(82, 29)
        Me.btnBuid.TabIndex = 62
        Me.btnBuid.Text = "Loka"
        Me.btnBuid.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnBuid.UseVisualStyleBackColor = True
        '
        'label1
        '
        Me.label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.label1.AutoSize = True
        Me.label1.Font = New System.Drawing.Font("Arial", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label1.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.label1.Location = New System.Drawing.Point(550, 61)
        Me.label1.Name = "label1"
        Me.label1.Size = New System.Drawing.Size(163, 26)
        Me.label1.TabIndex = 65
        Me.label1.Text = "Hlutafélagasýn"
        Me.label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'label2
        '
        Me.label2.AutoSize = True
        Me.label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label2.Location = New System.Drawing.Point(386, 110)
        Me.label2.Name = "label2"
        Me.label2.Size = New System.Drawing.Size(65, 13)
        Me.label2.TabIndex = 66
        Me.label2.Text = "Hlutafélag"
        Me.label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'textHlutafelag
        '
        Me.textHlutafelag.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.textHlutafelag.Enabled = False
        Me.textHlutafelag.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textHlutafelag.ForeColor = System.Drawing.SystemColors.InfoText
        Me.textHlutafelag.Location = New System.Drawing.Point(457, 108)
        Me.textHlutafelag.MaxLength = 12
        Me.textHlutafelag.Name = "textHlutafelag"
        Me.textHlutafelag.ReadOnly = True
        Me.textHlutafelag.Size = New System.Drawing.Size(229, 19)
        Me.textHlutafelag.TabIndex = 68
        '
        'textKennitala
        '
        Me.textKennitala.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.textKennitala.Enabled = False
        Me.textKennitala.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textKennitala.ForeColor = System.Drawing.SystemColors.InfoText
        Me.textKennitala.Location = New System.Drawing.Point(260, 108)
        Me.textKennitala.MaxLength = 12
        Me.textKennitala.Name = "textKennitala"
        Me.textKennitala.ReadOnly = True
        Me.textKennitala.Size = New System.Drawing.Size(114, 19)
        Me.textKennitala.TabIndex = 75
        Me.textKennitala.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'label6
        '
        Me.label6.AutoSize = True
        Me.label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label6.Location = New System.Drawing.Point(196, 110)
        Me.label6.Name = "label6"
        Me.label6.Size = New System.Drawing.Size(60, 13)
        Me.label6.TabIndex = 74
        Me.label6.Text = "Kennitala"
        Me.label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'label7
        '
        Me.label7.AutoSize = True
        Me.label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label7.Location = New System.Drawing.Point(10, 110)
        Me.label7.Name = "label7"
        Me.label7.Size = New System.Drawing.Size(71, 13)
        Me.label7.TabIndex = 78
        Me.label7.Text = "Dagsetning"
        Me.label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'textDags
        '
        Me.textDags.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.textDags.Enabled = False
        Me.textDags.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textDags.ForeColor = System.Drawing.SystemColors.InfoText
        Me.textDags.Location = New System.Drawing.Point(85, 108)
        Me.textDags.MaxLength = 12
        Me.textDags.Name = "textDags"
        Me.textDags.ReadOnly = True
        Me.textDags.Size = New System.Drawing.Size(96, 19)
        Me.textDags.TabIndex = 79
        '
        'tabControl1
        '
        Me.tabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tabControl1.Appearance = System.Windows.Forms.TabAppearance.Buttons
        Me.tabControl1.Controls.Add(Me.tabPage1)
        Me.tabControl1.Controls.Add(Me.tabPage2)
        Me.tabControl1.Location = New System.Drawing.Point(6, 132)
        Me.tabControl1.Margin = New System.Windows.Forms.Padding(2)
        Me.tabControl1.Name = "tabControl1"
        Me.tabControl1.SelectedIndex = 0
        Me.tabControl1.Size = New System.Drawing.Size(707, 389)
        Me.tabControl1.TabIndex = 98
        '
        'tabPage1
        '
        Me.tabPage1.BackColor = System.Drawing.SystemColors.Control
        Me.tabPage1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tabPage1.Controls.Add(Me.textGjaldmidill)
        Me.tabPage1.Controls.Add(Me.groupBrottfellt)
        Me.tabPage1.Controls.Add(Me.label17)
        Me.tabPage1.Controls.Add(Me.GridHlutafelag)
        Me.tabPage1.Controls.Add(Me.textHFFulltNafn)
        Me.tabPage1.Controls.Add(Me.label5)
        Me.tabPage1.Controls.Add(Me.textLogheimili)
        Me.tabPage1.Controls.Add(Me.label4)
        Me.tabPage1.Controls.Add(Me.textAdsetur)
        Me.tabPage1.Controls.Add(Me.label3)
        Me.tabPage1.Controls.Add(Me.textLausnarskylda)
        Me.tabPage1.Controls.Add(Me.label14)
        Me.tabPage1.Controls.Add(Me.textHomlur)
        Me.tabPage1.Controls.Add(Me.label12)
        Me.tabPage1.Controls.Add(Me.textKtalaVidtak)
        Me.tabPage1.Controls.Add(Me.label9)
        Me.tabPage1.Controls.Add(Me.textNafnVidtak)
        Me.tabPage1.Controls.Add(Me.label10)
        Me.tabPage1.Controls.Add(Me.textISAT)
        Me.tabPage1.Controls.Add(Me.label16)
        Me.tabPage1.Controls.Add(Me.textTilgangur)
        Me.tabPage1.Controls.Add(Me.label15)
        Me.tabPage1.Controls.Add(Me.textFirmadRita)
        Me.tabPage1.Controls.Add(Me.label13)
        Me.tabPage1.Controls.Add(Me.textHlutafe)
        Me.tabPage1.Controls.Add(Me.label11)
        Me.tabPage1.Controls.Add(Me.textRekstarform)
        Me.tabPage1.Controls.Add(Me.label8)
        Me.tabPage1.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabPage1.Location = New System.Drawing.Point(4, 25)
        Me.tabPage1.Margin = New System.Windows.Forms.Padding(2)
        Me.tabPage1.Name = "tabPage1"
        Me.tabPage1.Padding = New System.Windows.Forms.Padding(2)
        Me.tabPage1.Size = New System.Drawing.Size(699, 360)
        Me.tabPage1.TabIndex = 0
        Me.tabPage1.Text = "Upplýsingar um hlutafélag"
        '
        'textGjaldmidill
        '
        Me.textGjaldmidill.BackColor = System.Drawing.Color.White
        Me.textGjaldmidill.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textGjaldmidill.Location = New System.Drawing.Point(170, 65)
        Me.textGjaldmidill.MaxLength = 12
        Me.textGjaldmidill.Name = "textGjaldmidill"
        Me.textGjaldmidill.ReadOnly = True
        Me.textGjaldmidill.Size = New System.Drawing.Size(41, 19)
        Me.textGjaldmidill.TabIndex = 125
        Me.textGjaldmidill.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'groupBrottfellt
        '
        Me.groupBrottfellt.Controls.Add(Me.textAstBrottf)
        Me.groupBrottfellt.Controls.Add(Me.label22)
        Me.groupBrottfellt.ForeColor = System.Drawing.Color.Red
        Me.groupBrottfellt.Location = New System.Drawing.Point(332, 129)
        Me.groupBrottfellt.Name = "groupBrottfellt"
        Me.groupBrottfellt.Size = New System.Drawing.Size(327, 49)
        Me.groupBrottfellt.TabIndex = 124
        Me.groupBrottfellt.TabStop = False
        Me.groupBrottfellt.Text = "Brottfellt !"
        Me.groupBrottfellt.Visible = False
        '
        'textAstBrottf
        '
        Me.textAstBrottf.BackColor = System.Drawing.Color.White
        Me.textAstBrottf.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textAstBrottf.Location = New System.Drawing.Point(117, 18)
        Me.textAstBrottf.MaxLength = 12
        Me.textAstBrottf.Name = "textAstBrottf"
        Me.textAstBrottf.ReadOnly = True
        Me.textAstBrottf.Size = New System.Drawing.Size(204, 19)
        Me.textAstBrottf.TabIndex = 101
        '
        'label22
        '
        Me.label22.AutoSize = True
        Me.label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label22.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.label22.Location = New System.Drawing.Point(6, 22)
        Me.label22.Name = "label22"
        Me.label22.Size = New System.Drawing.Size(104, 13)
        Me.label22.TabIndex = 100
        Me.label22.Text = "Ástæða brottfellingar"
        Me.label22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'label17
        '
        Me.label17.AutoSize = True
        Me.label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label17.Location = New System.Drawing.Point(17, 185)
        Me.label17.Name = "label17"
        Me.label17.Size = New System.Drawing.Size(54, 13)
        Me.label17.TabIndex = 123
        Me.label17.Text = "Stjórn o.fl."
        Me.label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GridHlutafelag
        '
        Me.GridHlutafelag.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GridHlutafelag.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.GridHlutafelag.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GridHlutafelag.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.wLysing, Me.wStada, Me.wKenni, Me.wNafn, Me.wHeimili, Me.wPonr, Me.wPost})
        Me.GridHlutafelag.GridColor = System.Drawing.SystemColors.ControlLight
        Me.GridHlutafelag.Location = New System.Drawing.Point(18, 202)
        Me.GridHlutafelag.MultiSelect = False
        Me.GridHlutafelag.Name = "GridHlutafelag"
        Me.GridHlutafelag.ReadOnly = True
        Me.GridHlutafelag.RowHeadersVisible = False
        Me.GridHlutafelag.Size = New System.Drawing.Size(667, 145)
        Me.GridHlutafelag.TabIndex = 122
        '
        'wLysing
        '
        Me.wLysing.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.wLysing.DataPropertyName = "mLysing"
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.wLysing.DefaultCellStyle = DataGridViewCellStyle1
        Me.wLysing.HeaderText = "Lýsing"
        Me.wLysing.MaxInputLength = 30
        Me.wLysing.Name = "wLysing"
        Me.wLysing.ReadOnly = True
        Me.wLysing.Width = 68
        '
        'wStada
        '
        Me.wStada.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.wStada.DataPropertyName = "mStada"
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.wStada.DefaultCellStyle = DataGridViewCellStyle2
        Me.wStada.HeaderText = "Staða"
        Me.wStada.MaxInputLength = 30
        Me.wStada.Name = "wStada"
        Me.wStada.ReadOnly = True
        Me.wStada.Width = 65
        '
        'wKenni
        '
        Me.wKenni.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.wKenni.DataPropertyName = "mKenni"
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.wKenni.DefaultCellStyle = DataGridViewCellStyle3
        Me.wKenni.HeaderText = "Kennitala"
        Me.wKenni.MaxInputLength = 11
        Me.wKenni.Name = "wKenni"
        Me.wKenni.ReadOnly = True
        Me.wKenni.Width = 85
        '
        'wNafn
        '
        Me.wNafn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.wNafn.DataPropertyName = "mNafn"
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.wNafn.DefaultCellStyle = DataGridViewCellStyle4
        Me.wNafn.HeaderText = "Nafn aðila"
        Me.wNafn.MaxInputLength = 31
        Me.wNafn.Name = "wNafn"
        Me.wNafn.ReadOnly = True
        Me.wNafn.Width = 90
        '
        'wHeimili
        '
        Me.wHeimili.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.wHeimili.DataPropertyName = "mHeimili"
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.wHeimili.DefaultCellStyle = DataGridViewCellStyle5
        Me.wHeimili.HeaderText = "Heimili"
        Me.wHeimili.MaxInputLength = 21
        Me.wHeimili.Name = "wHeimili"
        Me.wHeimili.ReadOnly = True
        Me.wHeimili.Width = 69
        '
        'wPonr
        '
        Me.wPonr.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.wPonr.DataPropertyName = "mPonr"
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.wPonr.DefaultCellStyle = DataGridViewCellStyle6
        Me.wPonr.HeaderText = "Pónr"
        Me.wPonr.Name = "wPonr"
        Me.wPonr.ReadOnly = True
        Me.wPonr.Width = 58
        '
        'wPost
        '
        Me.wPost.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.wPost.DataPropertyName = "mPost"
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.wPost.DefaultCellStyle = DataGridViewCellStyle7
        Me.wPost.HeaderText = "Póstfang"
        Me.wPost.Name = "wPost"
        Me.wPost.ReadOnly = True
        Me.wPost.Width = 82
        '
        'textHFFulltNafn
        '
        Me.textHFFulltNafn.BackColor = System.Drawing.Color.White
        Me.textHFFulltNafn.Location = New System.Drawing.Point(75, 6)
        Me.textHFFulltNafn.MaxLength = 12
        Me.textHFFulltNafn.Name = "textHFFulltNafn"
        Me.textHFFulltNafn.ReadOnly = True
        Me.textHFFulltNafn.Size = New System.Drawing.Size(214, 19)
        Me.textHFFulltNafn.TabIndex = 121
        '
        'label5
        '
        Me.label5.AutoSize = True
        Me.label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label5.Location = New System.Drawing.Point(20, 8)
        Me.label5.Name = "label5"
        Me.label5.Size = New System.Drawing.Size(50, 13)
        Me.label5.TabIndex = 120
        Me.label5.Text = "Fullt nafn"
        Me.label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'textLogheimili
        '
        Me.textLogheimili.BackColor = System.Drawing.Color.White
        Me.textLogheimili.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textLogheimili.Location = New System.Drawing.Point(75, 45)
        Me.textLogheimili.MaxLength = 12
        Me.textLogheimili.Name = "textLogheimili"
        Me.textLogheimili.ReadOnly = True
        Me.textLogheimili.Size = New System.Drawing.Size(214, 19)
        Me.textLogheimili.TabIndex = 119
        '
        'label4
        '
        Me.label4.AutoSize = True
        Me.label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label4.Location = New System.Drawing.Point(16, 49)
        Me.label4.Name = "label4"
        Me.label4.Size = New System.Drawing.Size(53, 13)
        Me.label4.TabIndex = 118
        Me.label4.Text = "Lögheimili"
        Me.label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'textAdsetur
        '
        Me.textAdsetur.BackColor = System.Drawing.Color.White
        Me.textAdsetur.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textAdsetur.Location = New System.Drawing.Point(75, 26)
        Me.textAdsetur.MaxLength = 12
        Me.textAdsetur.Name = "textAdsetur"
        Me.textAdsetur.ReadOnly = True
        Me.textAdsetur.Size = New System.Drawing.Size(214, 19)
        Me.textAdsetur.TabIndex = 117
        '
        'label3
        '
        Me.label3.AutoSize = True
        Me.label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label3.Location = New System.Drawing.Point(26, 28)
        Me.label3.Name = "label3"
        Me.label3.Size = New System.Drawing.Size(43, 13)
        Me.label3.TabIndex = 116
        Me.label3.Text = "Aðsetur"
        Me.label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'textLausnarskylda
        '
        Me.textLausnarskylda.BackColor = System.Drawing.Color.White
        Me.textLausnarskylda.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textLausnarskylda.Location = New System.Drawing.Point(448, 65)
        Me.textLausnarskylda.MaxLength = 12
        Me.textLausnarskylda.Name = "textLausnarskylda"
        Me.textLausnarskylda.ReadOnly = True
        Me.textLausnarskylda.Size = New System.Drawing.Size(102, 19)
        Me.textLausnarskylda.TabIndex = 115
        '
        'label14
        '
        Me.label14.AutoSize = True
        Me.label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label14.Location = New System.Drawing.Point(324, 67)
        Me.label14.Name = "label14"
        Me.label14.Size = New System.Drawing.Size(118, 13)
        Me.label14.TabIndex = 114
        Me.label14.Text = "Lausnarskylda á hlutum"
        Me.label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'textHomlur
        '
        Me.textHomlur.BackColor = System.Drawing.Color.White
        Me.textHomlur.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textHomlur.Location = New System.Drawing.Point(447, 45)
        Me.textHomlur.MaxLength = 12
        Me.textHomlur.Name = "textHomlur"
        Me.textHomlur.ReadOnly = True
        Me.textHomlur.Size = New System.Drawing.Size(103, 19)
        Me.textHomlur.TabIndex = 113
        '
        'label12
        '
        Me.label12.AutoSize = True
        Me.label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label12.Location = New System.Drawing.Point(301, 47)
        Me.label12.Name = "label12"
        Me.label12.Size = New System.Drawing.Size(140, 13)
        Me.label12.TabIndex = 112
        Me.label12.Text = "Hömlur á meðferð hlutabréfa"
        Me.label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'textKtalaVidtak
        '
        Me.textKtalaVidtak.BackColor = System.Drawing.Color.White
        Me.textKtalaVidtak.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textKtalaVidtak.Location = New System.Drawing.Point(447, 5)
        Me.textKtalaVidtak.MaxLength = 12
        Me.textKtalaVidtak.Name = "textKtalaVidtak"
        Me.textKtalaVidtak.ReadOnly = True
        Me.textKtalaVidtak.Size = New System.Drawing.Size(104, 19)
        Me.textKtalaVidtak.TabIndex = 111
        '
        'label9
        '
        Me.label9.AutoSize = True
        Me.label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label9.Location = New System.Drawing.Point(340, 10)
        Me.label9.Name = "label9"
        Me.label9.Size = New System.Drawing.Size(107, 13)
        Me.label9.TabIndex = 110
        Me.label9.Text = "Kennitala viðtakanda"
        Me.label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'textNafnVidtak
        '
        Me.textNafnVidtak.BackColor = System.Drawing.Color.White
        Me.textNafnVidtak.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textNafnVidtak.Location = New System.Drawing.Point(447, 25)
        Me.textNafnVidtak.MaxLength = 12
        Me.textNafnVidtak.Name = "textNafnVidtak"
        Me.textNafnVidtak.ReadOnly = True
        Me.textNafnVidtak.Size = New System.Drawing.Size(212, 19)
        Me.textNafnVidtak.TabIndex = 109
        '
        'label10
        '
        Me.label10.AutoSize = True
        Me.label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label10.Location = New System.Drawing.Point(360, 28)
        Me.label10.Name = "label10"
        Me.label10.Size = New System.Drawing.Size(86, 13)
        Me.label10.TabIndex = 108
        Me.label10.Text = "Nafn viðtakanda"
        Me.label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'textISAT
        '
        Me.textISAT.BackColor = System.Drawing.Color.White
        Me.textISAT.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textISAT.Location = New System.Drawing.Point(448, 105)
        Me.textISAT.MaxLength = 12
        Me.textISAT.Name = "textISAT"
        Me.textISAT.ReadOnly = True
        Me.textISAT.Size = New System.Drawing.Size(212, 19)
        Me.textISAT.TabIndex = 107
        '
        'label16
        '
        Me.label16.AutoSize = True
        Me.label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label16.Location = New System.Drawing.Point(378, 107)
        Me.label16.Name = "label16"
        Me.label16.Size = New System.Drawing.Size(66, 13)
        Me.label16.TabIndex = 106
        Me.label16.Text = "ISAT flokkur"
        Me.label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'textTilgangur
        '
        Me.textTilgangur.BackColor = System.Drawing.Color.White
        Me.textTilgangur.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textTilgangur.Location = New System.Drawing.Point(75, 105)
        Me.textTilgangur.MaxLength = 12
        Me.textTilgangur.Multiline = True
        Me.textTilgangur.Name = "textTilgangur"
        Me.textTilgangur.ReadOnly = True
        Me.textTilgangur.Size = New System.Drawing.Size(210, 74)
        Me.textTilgangur.TabIndex = 105
        '
        'label15
        '
        Me.label15.AutoSize = True
        Me.label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label15.Location = New System.Drawing.Point(20, 107)
        Me.label15.Name = "label15"
        Me.label15.Size = New System.Drawing.Size(51, 13)
        Me.label15.TabIndex = 104
        Me.label15.Text = "Tilgangur"
        Me.label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'textFirmadRita
        '
        Me.textFirmadRita.BackColor = System.Drawing.Color.White
        Me.textFirmadRita.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textFirmadRita.Location = New System.Drawing.Point(76, 84)
        Me.textFirmadRita.MaxLength = 12
        Me.textFirmadRita.Name = "textFirmadRita"
        Me.textFirmadRita.ReadOnly = True
        Me.textFirmadRita.Size = New System.Drawing.Size(210, 19)
        Me.textFirmadRita.TabIndex = 103
        '
        'label13
        '
        Me.label13.AutoSize = True
        Me.label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label13.Location = New System.Drawing.Point(14, 87)
        Me.label13.Name = "label13"
        Me.label13.Size = New System.Drawing.Size(55, 13)
        Me.label13.TabIndex = 102
        Me.label13.Text = "Firmað rita"
        Me.label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'textHlutafe
        '
        Me.textHlutafe.BackColor = System.Drawing.Color.White
        Me.textHlutafe.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textHlutafe.Location = New System.Drawing.Point(76, 65)
        Me.textHlutafe.MaxLength = 12
        Me.textHlutafe.Name = "textHlutafe"
        Me.textHlutafe.ReadOnly = True
        Me.textHlutafe.Size = New System.Drawing.Size(90, 19)
        Me.textHlutafe.TabIndex = 101
        Me.textHlutafe.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'label11
        '
        Me.label11.AutoSize = True
        Me.label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label11.Location = New System.Drawing.Point(26, 67)
        Me.label11.Name = "label11"
        Me.label11.Size = New System.Drawing.Size(41, 13)
        Me.label11.TabIndex = 100
        Me.label11.Text = "Hlutafé"
        Me.label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'textRekstarform
        '
        Me.textRekstarform.BackColor = System.Drawing.Color.White
        Me.textRekstarform.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textRekstarform.Location = New System.Drawing.Point(448, 85)
        Me.textRekstarform.MaxLength = 12
        Me.textRekstarform.Name = "textRekstarform"
        Me.textRekstarform.ReadOnly = True
        Me.textRekstarform.Size = New System.Drawing.Size(212, 19)
        Me.textRekstarform.TabIndex = 99
        '
        'label8
        '
        Me.label8.AutoSize = True
        Me.label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label8.Location = New System.Drawing.Point(378, 87)
        Me.label8.Name = "label8"
        Me.label8.Size = New System.Drawing.Size(64, 13)
        Me.label8.TabIndex = 98
        Me.label8.Text = "Rekstarform"
        Me.label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tabPage2
        '
        Me.tabPage2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tabPage2.Controls.Add(Me.label18)
        Me.tabPage2.Controls.Add(Me.GridIStjornum)
        Me.tabPage2.Controls.Add(Me.textNafnAdila)
        Me.tabPage2.Controls.Add(Me.label19)
        Me.tabPage2.Controls.Add(Me.textPostfangAdila)
        Me.tabPage2.Controls.Add(Me.label20)
        Me.tabPage2.Controls.Add(Me.textHeimiliAdila)
        Me.tabPage2.Controls.Add(Me.label21)
        Me.tabPage2.Location = New System.Drawing.Point(4, 25)
        Me.tabPage2.Margin = New System.Windows.Forms.Padding(2)
        Me.tabPage2.Name = "tabPage2"
        Me.tabPage2.Padding = New System.Windows.Forms.Padding(2)
        Me.tabPage2.Size = New System.Drawing.Size(699, 360)
        Me.tabPage2.TabIndex = 1
        Me.tabPage2.Text = "Aðili í stjórnum"
        Me.tabPage2.UseVisualStyleBackColor = True
        '
        'label18
        '
        Me.label18.AutoSize = True
        Me.label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label18.Location = New System.Drawing.Point(15, 79)
        Me.label18.Name = "label18"
        Me.label18.Size = New System.Drawing.Size(171, 13)
        Me.label18.TabIndex = 131
        Me.label18.Text = "Þessi aðili tengist þessum stjórnum:"
        Me.label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GridIStjornum
        '
        Me.GridIStjornum.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GridIStjornum.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.GridIStjornum.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GridIStjornum.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ttKenni, Me.ttHlutafelag, Me.ttLysing, Me.ttStada, Me.ttHeimili, Me.ttPonr, Me.ttPost, Me.ttBrottfellt, Me.ttBrottDags})
        Me.GridIStjornum.GridColor = System.Drawing.SystemColors.ControlLight
        Me.GridIStjornum.Location = New System.Drawing.Point(17, 96)
        Me.GridIStjornum.MultiSelect = False
        Me.GridIStjornum.Name = "GridIStjornum"
        Me.GridIStjornum.ReadOnly = True
        Me.GridIStjornum.RowHeadersVisible = False
        Me.GridIStjornum.Size = New System.Drawing.Size(639, 255)
        Me.GridIStjornum.TabIndex = 130
        '
        'ttKenni
        '
        Me.ttKenni.DataPropertyName = "tKenni"
        Me.ttKenni.HeaderText = "Kennitala"
        Me.ttKenni.MaxInputLength = 11
        Me.ttKenni.Name = "ttKenni"
        Me.ttKenni.ReadOnly = True
        '
        'ttHlutafelag
        '
        Me.ttHlutafelag.DataPropertyName = "tHlutafelag"
        Me.ttHlutafelag.HeaderText = "Hlutafélag"
        Me.ttHlutafelag.Name = "ttHlutafelag"
        Me.ttHlutafelag.ReadOnly = True
        '
        'ttLysing
        '
        Me.ttLysing.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ttLysing.DataPropertyName = "tLysing"
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ttLysing.DefaultCellStyle = DataGridViewCellStyle8
        Me.ttLysing.HeaderText = "Lýsing"
        Me.ttLysing.MaxInputLength = 30
        Me.ttLysing.Name = "ttLysing"
        Me.ttLysing.ReadOnly = True
        Me.ttLysing.Width = 62
        '
        'ttStada
        '
        Me.ttStada.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ttStada.DataPropertyName = "tStada"
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ttStada.DefaultCellStyle = DataGridViewCellStyle9
        Me.ttStada.HeaderText = "Staða"
        Me.ttStada.MaxInputLength = 30
        Me.ttStada.Name = "ttStada"
        Me.ttStada.ReadOnly = True
        Me.ttStada.Width = 60
        '
        'ttHeimili
        '
        Me.ttHeimili.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ttHeimili.DataPropertyName = "tHeimili"
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ttHeimili.DefaultCellStyle = DataGridViewCellStyle10
        Me.ttHeimili.HeaderText = "Heimili"
        Me.ttHeimili.MaxInputLength = 21
        Me.ttHeimili.Name = "ttHeimili"
        Me.ttHeimili.ReadOnly = True
        Me.ttHeimili.Width = 62
        '
        'ttPonr
        '
        Me.ttPonr.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ttPonr.DataPropertyName = "tPonr"
        DataGridViewCellStyle11.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ttPonr.DefaultCellStyle = DataGridViewCellStyle11
        Me.ttPonr.HeaderText = "Pónr"
        Me.ttPonr.Name = "ttPonr"
        Me.ttPonr.ReadOnly = True
        Me.ttPonr.Width = 54
        '
        'ttPost
        '
        Me.ttPost.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ttPost.DataPropertyName = "tPost"
        DataGridViewCellStyle12.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ttPost.DefaultCellStyle = DataGridViewCellStyle12
        Me.ttPost.HeaderText = "Póstfang"
        Me.ttPost.Name = "ttPost"
        Me.ttPost.ReadOnly = True
        Me.ttPost.Width = 74
        '
        'ttBrottfellt
        '
        Me.ttBrottfellt.DataPropertyName = "tBrottfellt"
        Me.ttBrottfellt.HeaderText = "Brottfellt"
        Me.ttBrottfellt.MaxInputLength = 5
        Me.ttBrottfellt.Name = "ttBrottfellt"
        Me.ttBrottfellt.ReadOnly = True
        '
        'ttBrottDags
        '
        Me.ttBrottDags.DataPropertyName = "tBrottDags"
        Me.ttBrottDags.HeaderText = "Dags. ef brottfellt"
        Me.ttBrottDags.Name = "ttBrottDags"
        Me.ttBrottDags.ReadOnly = True
        '
        'textNafnAdila
        '
        Me.textNafnAdila.BackColor = System.Drawing.Color.White
        Me.textNafnAdila.Location = New System.Drawing.Point(74, 9)
        Me.textNafnAdila.MaxLength = 12
        Me.textNafnAdila.Name = "textNafnAdila"
        Me.textNafnAdila.ReadOnly = True
        Me.textNafnAdila.Size = New System.Drawing.Size(214, 20)
        Me.textNafnAdila.TabIndex = 129
        '
        'label19
        '
        Me.label19.AutoSize = True
        Me.label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label19.Location = New System.Drawing.Point(10, 11)
        Me.label19.Name = "label19"
        Me.label19.Size = New System.Drawing.Size(50, 13)
        Me.label19.TabIndex = 128
        Me.label19.Text = "Fullt nafn"
        Me.label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'textPostfangAdila
        '
        Me.textPostfangAdila.BackColor = System.Drawing.Color.White
        Me.textPostfangAdila.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textPostfangAdila.Location = New System.Drawing.Point(74, 48)
        Me.textPostfangAdila.MaxLength = 12
        Me.textPostfangAdila.Name = "textPostfangAdila"
        Me.textPostfangAdila.ReadOnly = True
        Me.textPostfangAdila.Size = New System.Drawing.Size(214, 19)
        Me.textPostfangAdila.TabIndex = 127
        '
        'label20
        '
        Me.label20.AutoSize = True
        Me.label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label20.Location = New System.Drawing.Point(12, 50)
        Me.label20.Name = "label20"
        Me.label20.Size = New System.Drawing.Size(49, 13)
        Me.label20.TabIndex = 126
        Me.label20.Text = "Póstfang"
        Me.label20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'textHeimiliAdila
        '
        Me.textHeimiliAdila.BackColor = System.Drawing.Color.White
        Me.textHeimiliAdila.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textHeimiliAdila.Location = New System.Drawing.Point(74, 29)
        Me.textHeimiliAdila.MaxLength = 12
        Me.textHeimiliAdila.Name = "textHeimiliAdila"
        Me.textHeimiliAdila.ReadOnly = True
        Me.textHeimiliAdila.Size = New System.Drawing.Size(214, 19)
        Me.textHeimiliAdila.TabIndex = 125
        '
        'label21
        '
        Me.label21.AutoSize = True
        Me.label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label21.Location = New System.Drawing.Point(23, 32)
        Me.label21.Name = "label21"
        Me.label21.Size = New System.Drawing.Size(37, 13)
        Me.label21.TabIndex = 124
        Me.label21.Text = "Heimili"
        Me.label21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'progressBar1
        '
        Me.progressBar1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.progressBar1.Location = New System.Drawing.Point(6, 546)
        Me.progressBar1.Name = "progressBar1"
        Me.progressBar1.Size = New System.Drawing.Size(277, 10)
        Me.progressBar1.TabIndex = 100
        Me.progressBar1.Visible = False
        '
        'label23
        '
        Me.label23.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.label23.AutoSize = True
        Me.label23.Font = New System.Drawing.Font("Arial", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label23.Location = New System.Drawing.Point(647, 89)
        Me.label23.Name = "label23"
        Me.label23.Size = New System.Drawing.Size(65, 10)
        Me.label23.TabIndex = 101
        Me.label23.Text = "Útgáfa mars 2026"
        Me.label23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.ClientSize = New System.Drawing.Size(730, 605)
        Me.Controls.Add(Me.label23)
        Me.Controls.Add(Me.progressBar1)
        Me.Controls.Add(Me.tabControl1)
        Me.Controls.Add(Me.textDags)
        Me.Controls.Add(Me.label7)
        Me.Controls.Add(Me.textKennitala)
        Me.Controls.Add(Me.label6)
        Me.Controls.Add(Me.textHlutafelag)
        Me.Controls.Add(Me.label2)
        Me.Controls.Add(Me.label1)
        Me.Controls.Add(Me.btnExcel1)
        Me.Controls.Add(Me.btnBuid)
        Me.Controls.Add(Me.pictureBox2)
        Me.Controls.Add(Me.LblMsg)
        Me.Controls.Add(Me.BtnExcel)
        Me.Controls.Add(Me.BtnTextaskra)
        Me.Controls.Add(Me.BtnExit)
        Me.Controls.Add(Me.groupMain)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.Name = "Form1"
        Me.Text = "Hlutafélagasýn - leit og skoðun í Hlutafélagaskrá Skattsins  (hjá Dæmahús ehf)"
        Me.groupMain.ResumeLayout(False)
        Me.groupMain.PerformLayout()
        Me.groupAdgerd.ResumeLayout(False)
        Me.groupAdgerd.PerformLayout()
        CType(Me.pictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabControl1.ResumeLayout(False)
        Me.tabPage1.ResumeLayout(False)
        Me.tabPage1.PerformLayout()
        Me.groupBrottfellt.ResumeLayout(False)
        Me.groupBrottfellt.PerformLayout()
        CType(Me.GridHlutafelag, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabPage2.ResumeLayout(False)
        Me.tabPage2.PerformLayout()
        CType(Me.GridIStjornum, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
End Namespace
