Namespace DraviRix
    Partial Class Form1
        Inherits System.Windows.Forms.Form

        'Form overrides dispose to clean up the component list.
        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
            MyBase.Dispose(disposing)
        End Sub

        'Required by the Windows Form Designer
        Private components As System.ComponentModel.IContainer

        Private Sub InitializeComponent()
            Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
            Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
            Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
            Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
            Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
            Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
            Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
            Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
            Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
            Dim DataGridViewCellStyle25 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
            Dim DataGridViewCellStyle26 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
            Dim DataGridViewCellStyle27 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
            Dim DataGridViewCellStyle28 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
            Dim DataGridViewCellStyle29 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
            Me.components = New System.ComponentModel.Container()
            Me.textPonr = New System.Windows.Forms.TextBox()
            Me.textAfdrif = New System.Windows.Forms.TextBox()
            Me.labelAfdrif = New System.Windows.Forms.Label()
            Me.label5 = New System.Windows.Forms.Label()
            Me.progressBar1 = New System.Windows.Forms.ProgressBar()
            Me.tabPage2 = New System.Windows.Forms.TabPage()
            Me.BtnAfram = New System.Windows.Forms.Button()
            Me.BtnTilBaka = New System.Windows.Forms.Button()
            Me.label2 = New System.Windows.Forms.Label()
            Me.label10 = New System.Windows.Forms.Label()
            Me.label17 = New System.Windows.Forms.Label()
            Me.GridNafnalisti = New System.Windows.Forms.DataGridView()
            Me.wKenni = New System.Windows.Forms.DataGridViewTextBoxColumn()
            Me.wNafn = New System.Windows.Forms.DataGridViewTextBoxColumn()
            Me.wHeimili = New System.Windows.Forms.DataGridViewTextBoxColumn()
            Me.wPonr = New System.Windows.Forms.DataGridViewTextBoxColumn()
            Me.wPost = New System.Windows.Forms.DataGridViewTextBoxColumn()
            Me.wRRN1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
            Me.MnuAfrita = New System.Windows.Forms.ContextMenuStrip(Me.components)
            Me.MnuAfritaLinu = New System.Windows.Forms.ToolStripMenuItem()
            Me.MnuAfritaKtolu = New System.Windows.Forms.ToolStripMenuItem()
            Me.mnuAfritaNafn = New System.Windows.Forms.ToolStripMenuItem()
            Me.mnuAfritaKtoluNafn = New System.Windows.Forms.ToolStripMenuItem()
            Me.mnuAfritaHeimili = New System.Windows.Forms.ToolStripMenuItem()
            Me.saveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
            Me.label23 = New System.Windows.Forms.Label()
            Me.BtnGET = New System.Windows.Forms.Button()
            Me.IOUSER = New System.Windows.Forms.TextBox()
            Me.labelUser = New System.Windows.Forms.Label()
            Me.pictureBox2 = New System.Windows.Forms.PictureBox()
            Me.textHeimili = New System.Windows.Forms.TextBox()
            Me.label3 = New System.Windows.Forms.Label()
            Me.btnHreinsa = New System.Windows.Forms.Button()
            Me.IOKENN = New System.Windows.Forms.TextBox()
            Me.groupMain = New System.Windows.Forms.GroupBox()
            Me.LblMsg = New System.Windows.Forms.Label()
            Me.tabPage1 = New System.Windows.Forms.TabPage()
            Me.label21 = New System.Windows.Forms.Label()
            Me.label20 = New System.Windows.Forms.Label()
            Me.textAfdrifSkyr = New System.Windows.Forms.TextBox()
            Me.label19 = New System.Windows.Forms.Label()
            Me.LabelAfdrifSkyr = New System.Windows.Forms.Label()
            Me.textBann = New System.Windows.Forms.TextBox()
            Me.labelBann = New System.Windows.Forms.Label()
            Me.textAldur = New System.Windows.Forms.TextBox()
            Me.label15 = New System.Windows.Forms.Label()
            Me.textFaedDagur = New System.Windows.Forms.TextBox()
            Me.label14 = New System.Windows.Forms.Label()
            Me.textNafn = New System.Windows.Forms.TextBox()
            Me.label6 = New System.Windows.Forms.Label()
            Me.textKennitala = New System.Windows.Forms.TextBox()
            Me.textPostfang = New System.Windows.Forms.TextBox()
            Me.label11 = New System.Windows.Forms.Label()
            Me.tabControl1 = New System.Windows.Forms.TabControl()
            Me.tabPage3 = New System.Windows.Forms.TabPage()
            Me.label16 = New System.Windows.Forms.Label()
            Me.label9 = New System.Windows.Forms.Label()
            Me.label12 = New System.Windows.Forms.Label()
            Me.label13 = New System.Windows.Forms.Label()
            Me.GridLogheimili = New System.Windows.Forms.DataGridView()
            Me.zKenni = New System.Windows.Forms.DataGridViewTextBoxColumn()
            Me.zNafn = New System.Windows.Forms.DataGridViewTextBoxColumn()
            Me.zHeimili = New System.Windows.Forms.DataGridViewTextBoxColumn()
            Me.zPonr = New System.Windows.Forms.DataGridViewTextBoxColumn()
            Me.zPost = New System.Windows.Forms.DataGridViewTextBoxColumn()
            Me.zAldur = New System.Windows.Forms.DataGridViewTextBoxColumn()
            Me.zKyn = New System.Windows.Forms.DataGridViewTextBoxColumn()
            Me.zKynLys = New System.Windows.Forms.DataGridViewTextBoxColumn()
            Me.zRRN1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
            Me.Mnu2Afrita = New System.Windows.Forms.ContextMenuStrip(Me.components)
            Me.mnu2AfritaLinu = New System.Windows.Forms.ToolStripMenuItem()
            Me.mnu2AfritaKtolu = New System.Windows.Forms.ToolStripMenuItem()
            Me.mnu2AfritaNafn = New System.Windows.Forms.ToolStripMenuItem()
            Me.mnu2Afritaktoluognafn = New System.Windows.Forms.ToolStripMenuItem()
            Me.mnu2AfritaHeimili = New System.Windows.Forms.ToolStripMenuItem()
            Me.btnBuid = New System.Windows.Forms.Button()
            Me.IONAFN = New System.Windows.Forms.TextBox()
            Me.label1 = New System.Windows.Forms.Label()
            Me.label4 = New System.Windows.Forms.Label()
            Me.label7 = New System.Windows.Forms.Label()
            Me.label8 = New System.Windows.Forms.Label()
            Me.toolTip1 = New System.Windows.Forms.ToolTip(Me.components)
            Me.tabPage2.SuspendLayout()
            CType(Me.GridNafnalisti, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.MnuAfrita.SuspendLayout()
            CType(Me.pictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.groupMain.SuspendLayout()
            Me.tabPage1.SuspendLayout()
            Me.tabControl1.SuspendLayout()
            Me.tabPage3.SuspendLayout()
            CType(Me.GridLogheimili, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.Mnu2Afrita.SuspendLayout()
            Me.SuspendLayout()
            '
            'textPonr
            '
            Me.textPonr.BackColor = System.Drawing.Color.White
            Me.textPonr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.textPonr.Location = New System.Drawing.Point(126, 119)
            Me.textPonr.MaxLength = 12
            Me.textPonr.Name = "textPonr"
            Me.textPonr.ReadOnly = True
            Me.textPonr.Size = New System.Drawing.Size(41, 20)
            Me.textPonr.TabIndex = 9
            Me.textPonr.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
            '
            'textAfdrif
            '
            Me.textAfdrif.BackColor = System.Drawing.Color.White
            Me.textAfdrif.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.textAfdrif.Location = New System.Drawing.Point(126, 220)
            Me.textAfdrif.MaxLength = 12
            Me.textAfdrif.Name = "textAfdrif"
            Me.textAfdrif.ReadOnly = True
            Me.textAfdrif.Size = New System.Drawing.Size(103, 20)
            Me.textAfdrif.TabIndex = 14
            Me.textAfdrif.Visible = False
            '
            'labelAfdrif
            '
            Me.labelAfdrif.AutoSize = True
            Me.labelAfdrif.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.labelAfdrif.ForeColor = System.Drawing.Color.Red
            Me.labelAfdrif.Location = New System.Drawing.Point(43, 223)
            Me.labelAfdrif.Name = "labelAfdrif"
            Me.labelAfdrif.Size = New System.Drawing.Size(80, 13)
            Me.labelAfdrif.TabIndex = 100
            Me.labelAfdrif.Text = "Dags. afdrifa"
            Me.labelAfdrif.TextAlign = System.Drawing.ContentAlignment.MiddleRight
            Me.labelAfdrif.Visible = False
            '
            'label5
            '
            Me.label5.AutoSize = True
            Me.label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.label5.Location = New System.Drawing.Point(68, 71)
            Me.label5.Name = "label5"
            Me.label5.Size = New System.Drawing.Size(55, 13)
            Me.label5.TabIndex = 120
            Me.label5.Text = "Nafn aðila"
            Me.label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
            '
            'progressBar1
            '
            Me.progressBar1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
            Me.progressBar1.Location = New System.Drawing.Point(15, 553)
            Me.progressBar1.Name = "progressBar1"
            Me.progressBar1.Size = New System.Drawing.Size(284, 10)
            Me.progressBar1.Step = 1
            Me.progressBar1.TabIndex = 118
            Me.progressBar1.Visible = False
            '
            'tabPage2
            '
            Me.tabPage2.BackColor = System.Drawing.SystemColors.Control
            Me.tabPage2.Controls.Add(Me.BtnAfram)
            Me.tabPage2.Controls.Add(Me.BtnTilBaka)
            Me.tabPage2.Controls.Add(Me.label2)
            Me.tabPage2.Controls.Add(Me.label10)
            Me.tabPage2.Controls.Add(Me.label17)
            Me.tabPage2.Controls.Add(Me.GridNafnalisti)
            Me.tabPage2.Location = New System.Drawing.Point(4, 22)
            Me.tabPage2.Margin = New System.Windows.Forms.Padding(2)
            Me.tabPage2.Name = "tabPage2"
            Me.tabPage2.Padding = New System.Windows.Forms.Padding(2)
            Me.tabPage2.Size = New System.Drawing.Size(697, 368)
            Me.tabPage2.TabIndex = 1
            Me.tabPage2.Text = "Nafnalisti"
            Me.toolTip1.SetToolTip(Me.tabPage2, "Þessi flipi þarf að vera sýnilegur þegar leitað er eftir  nafni")
            '
            'BtnAfram
            '
            Me.BtnAfram.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
            Me.BtnAfram.Enabled = False
            Me.BtnAfram.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.BtnAfram.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
            Me.BtnAfram.Location = New System.Drawing.Point(365, 333)
            Me.BtnAfram.Name = "BtnAfram"
            Me.BtnAfram.Size = New System.Drawing.Size(118, 24)
            Me.BtnAfram.TabIndex = 132
            Me.BtnAfram.Text = "Fletta áfram -->"
            Me.BtnAfram.TextAlign = System.Drawing.ContentAlignment.MiddleRight
            Me.toolTip1.SetToolTip(Me.BtnAfram, "Athugaðu að réttur flipi sé efstur og fyrirspurnin miðar við að ná í gögn í þau s" &
            "væði sem þar sjást")
            Me.BtnAfram.UseVisualStyleBackColor = True
            '
            'BtnTilBaka
            '
            Me.BtnTilBaka.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
            Me.BtnTilBaka.Enabled = False
            Me.BtnTilBaka.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.BtnTilBaka.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
            Me.BtnTilBaka.Location = New System.Drawing.Point(226, 333)
            Me.BtnTilBaka.Name = "BtnTilBaka"
            Me.BtnTilBaka.Size = New System.Drawing.Size(116, 24)
            Me.BtnTilBaka.TabIndex = 131
            Me.BtnTilBaka.Text = "<-- Fletta til baka"
            Me.BtnTilBaka.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            Me.toolTip1.SetToolTip(Me.BtnTilBaka, "Athugaðu að réttur flipi sé efstur og fyrirspurnin miðar við að ná í gögn í þau s" &
            "væði sem þar sjást")
            Me.BtnTilBaka.UseVisualStyleBackColor = True
            '
            'label2
            '
            Me.label2.AutoSize = True
            Me.label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.label2.Location = New System.Drawing.Point(16, 24)
            Me.label2.Name = "label2"
            Me.label2.Size = New System.Drawing.Size(147, 13)
            Me.label2.TabIndex = 130
            Me.label2.Text = "Nafnalisti - leit eftir nafni"
            Me.label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
            '
            'label10
            '
            Me.label10.AutoSize = True
            Me.label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.label10.ForeColor = System.Drawing.Color.Navy
            Me.label10.Location = New System.Drawing.Point(483, 24)
            Me.label10.Name = "label10"
            Me.label10.Size = New System.Drawing.Size(198, 13)
            Me.label10.TabIndex = 129
            Me.label10.Text = "Valnero úthlutar leyfi fyrir þessa grunnaðgerð"
            '
            'label17
            '
            Me.label17.AutoSize = True
            Me.label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.label17.ForeColor = System.Drawing.Color.Navy
            Me.label17.Location = New System.Drawing.Point(400, 7)
            Me.label17.Name = "label17"
            Me.label17.Size = New System.Drawing.Size(285, 13)
            Me.label17.TabIndex = 125
            Me.label17.Text = "ATH: þessi flipi þarf að vera sýnilegur ef ná á í gögn í hann"
            '
            'GridNafnalisti
            '
            Me.GridNafnalisti.AllowUserToAddRows = False
            Me.GridNafnalisti.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
            Me.GridNafnalisti.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
            Me.GridNafnalisti.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
            Me.GridNafnalisti.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.wKenni, Me.wNafn, Me.wHeimili, Me.wPonr, Me.wPost, Me.wRRN1})
            Me.GridNafnalisti.ContextMenuStrip = Me.MnuAfrita
            Me.GridNafnalisti.GridColor = System.Drawing.SystemColors.ControlLight
            Me.GridNafnalisti.Location = New System.Drawing.Point(14, 45)
            Me.GridNafnalisti.MultiSelect = False
            Me.GridNafnalisti.Name = "GridNafnalisti"
            Me.GridNafnalisti.ReadOnly = True
            Me.GridNafnalisti.RowHeadersVisible = False
            Me.GridNafnalisti.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
            Me.GridNafnalisti.Size = New System.Drawing.Size(670, 277)
            Me.GridNafnalisti.TabIndex = 124
            '
            'wKenni
            '
            Me.wKenni.DataPropertyName = "mKenni"
            DataGridViewCellStyle17.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.wKenni.DefaultCellStyle = DataGridViewCellStyle17
            Me.wKenni.FillWeight = 50.0!
            Me.wKenni.HeaderText = "Kennitala"
            Me.wKenni.MaxInputLength = 11
            Me.wKenni.Name = "wKenni"
            Me.wKenni.ReadOnly = True
            Me.wKenni.Width = 80
            '
            'wNafn
            '
            Me.wNafn.DataPropertyName = "mNafn"
            DataGridViewCellStyle18.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.wNafn.DefaultCellStyle = DataGridViewCellStyle18
            Me.wNafn.FillWeight = 25.0!
            Me.wNafn.HeaderText = "Nafn aðila"
            Me.wNafn.MaxInputLength = 31
            Me.wNafn.Name = "wNafn"
            Me.wNafn.ReadOnly = True
            Me.wNafn.Width = 180
            '
            'wHeimili
            '
            Me.wHeimili.DataPropertyName = "mHeimili"
            DataGridViewCellStyle19.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.wHeimili.DefaultCellStyle = DataGridViewCellStyle19
            Me.wHeimili.HeaderText = "Heimili"
            Me.wHeimili.MaxInputLength = 21
            Me.wHeimili.Name = "wHeimili"
            Me.wHeimili.ReadOnly = True
            Me.wHeimili.Width = 175
            '
            'wPonr
            '
            Me.wPonr.DataPropertyName = "mPonr"
            DataGridViewCellStyle20.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.wPonr.DefaultCellStyle = DataGridViewCellStyle20
            Me.wPonr.FillWeight = 45.0!
            Me.wPonr.HeaderText = "Pónr"
            Me.wPonr.Name = "wPonr"
            Me.wPonr.ReadOnly = True
            Me.wPonr.Width = 45
            '
            'wPost
            '
            Me.wPost.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
            Me.wPost.DataPropertyName = "mPost"
            DataGridViewCellStyle21.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.wPost.DefaultCellStyle = DataGridViewCellStyle21
            Me.wPost.HeaderText = "Póstfang"
            Me.wPost.Name = "wPost"
            Me.wPost.ReadOnly = True
            '
            'wRRN1
            '
            Me.wRRN1.DataPropertyName = "mRRN1"
            Me.wRRN1.HeaderText = "Raðnúmer"
            Me.wRRN1.MaxInputLength = 2
            Me.wRRN1.Name = "wRRN1"
            Me.wRRN1.ReadOnly = True
            Me.wRRN1.Visible = False
            '
            'MnuAfrita
            '
            Me.MnuAfrita.ImageScalingSize = New System.Drawing.Size(20, 20)
            Me.MnuAfrita.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuAfritaLinu, Me.MnuAfritaKtolu, Me.mnuAfritaNafn, Me.mnuAfritaKtoluNafn, Me.mnuAfritaHeimili})
            Me.MnuAfrita.Name = "MnuAfrita"
            Me.MnuAfrita.Size = New System.Drawing.Size(201, 114)
            '
            'MnuAfritaLinu
            '
            Me.MnuAfritaLinu.Name = "MnuAfritaLinu"
            Me.MnuAfritaLinu.Size = New System.Drawing.Size(200, 22)
            Me.MnuAfritaLinu.Text = "Afrita línu"
            '
            'MnuAfritaKtolu
            '
            Me.MnuAfritaKtolu.Name = "MnuAfritaKtolu"
            Me.MnuAfritaKtolu.Size = New System.Drawing.Size(200, 22)
            Me.MnuAfritaKtolu.Text = "Afrita kennitölu"
            '
            'mnuAfritaNafn
            '
            Me.mnuAfritaNafn.Name = "mnuAfritaNafn"
            Me.mnuAfritaNafn.Size = New System.Drawing.Size(200, 22)
            Me.mnuAfritaNafn.Text = "Afrita nafn"
            '
            'mnuAfritaKtoluNafn
            '
            Me.mnuAfritaKtoluNafn.Name = "mnuAfritaKtoluNafn"
            Me.mnuAfritaKtoluNafn.Size = New System.Drawing.Size(200, 22)
            Me.mnuAfritaKtoluNafn.Text = "Afrita kennitölu og nafn"
            '
            'mnuAfritaHeimili
            '
            Me.mnuAfritaHeimili.Name = "mnuAfritaHeimili"
            Me.mnuAfritaHeimili.Size = New System.Drawing.Size(200, 22)
            Me.mnuAfritaHeimili.Text = "Afrita heimili"
            '
            'label23
            '
            Me.label23.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
            Me.label23.AutoSize = True
            Me.label23.Font = New System.Drawing.Font("Arial", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.label23.Location = New System.Drawing.Point(672, 59)
            Me.label23.Name = "label23"
            Me.label23.Size = New System.Drawing.Size(40, 10)
            Me.label23.TabIndex = 119
            Me.label23.Text = "Útgáfa 1.0"
            Me.label23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
            '
            'BtnGET
            '
            Me.BtnGET.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.BtnGET.Image = CType(resources.GetObject("BtnGET.Image"), System.Drawing.Image)
            Me.BtnGET.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
            Me.BtnGET.Location = New System.Drawing.Point(372, 100)
            Me.BtnGET.Name = "BtnGET"
            Me.BtnGET.Size = New System.Drawing.Size(92, 24)
            Me.BtnGET.TabIndex = 4
            Me.BtnGET.Text = "Ná í gögn"
            Me.BtnGET.TextAlign = System.Drawing.ContentAlignment.MiddleRight
            Me.toolTip1.SetToolTip(Me.BtnGET, "Athugaðu að réttur flipi sé efstur og fyrirspurnin miðar við að ná í gögn í þau s" &
            "væði sem þar sjást")
            Me.BtnGET.UseVisualStyleBackColor = True
            '
            'IOUSER
            '
            Me.IOUSER.Location = New System.Drawing.Point(107, 22)
            Me.IOUSER.MaxLength = 10
            Me.IOUSER.Name = "IOUSER"
            Me.IOUSER.PasswordChar = "*"c
            Me.IOUSER.Size = New System.Drawing.Size(114, 20)
            Me.IOUSER.TabIndex = 1
            Me.toolTip1.SetToolTip(Me.IOUSER, "Notendanafn getur bara verið 10 stafa langt")
            '
            'labelUser
            '
            Me.labelUser.AutoSize = True
            Me.labelUser.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.labelUser.Location = New System.Drawing.Point(21, 25)
            Me.labelUser.Name = "labelUser"
            Me.labelUser.Size = New System.Drawing.Size(80, 13)
            Me.labelUser.TabIndex = 35
            Me.labelUser.Text = "Notandanafn"
            Me.labelUser.TextAlign = System.Drawing.ContentAlignment.MiddleRight
            '
            'pictureBox2
            '
            Me.pictureBox2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
            Me.pictureBox2.BackColor = System.Drawing.SystemColors.Control
            Me.pictureBox2.Image = CType(resources.GetObject("pictureBox2.Image"), System.Drawing.Image)
            Me.pictureBox2.InitialImage = Nothing
            Me.pictureBox2.Location = New System.Drawing.Point(610, 6)
            Me.pictureBox2.Name = "pictureBox2"
            Me.pictureBox2.Size = New System.Drawing.Size(102, 50)
            Me.pictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
            Me.pictureBox2.TabIndex = 107
            Me.pictureBox2.TabStop = False
            '
            'textHeimili
            '
            Me.textHeimili.BackColor = System.Drawing.Color.White
            Me.textHeimili.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.textHeimili.Location = New System.Drawing.Point(126, 94)
            Me.textHeimili.MaxLength = 12
            Me.textHeimili.Name = "textHeimili"
            Me.textHeimili.ReadOnly = True
            Me.textHeimili.Size = New System.Drawing.Size(214, 20)
            Me.textHeimili.TabIndex = 8
            '
            'label3
            '
            Me.label3.AutoSize = True
            Me.label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.label3.Location = New System.Drawing.Point(86, 96)
            Me.label3.Name = "label3"
            Me.label3.Size = New System.Drawing.Size(37, 13)
            Me.label3.TabIndex = 116
            Me.label3.Text = "Heimili"
            Me.label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
            '
            'btnHreinsa
            '
            Me.btnHreinsa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.btnHreinsa.Image = CType(resources.GetObject("btnHreinsa.Image"), System.Drawing.Image)
            Me.btnHreinsa.ImageAlign = System.Drawing.ContentAlignment.TopLeft
            Me.btnHreinsa.Location = New System.Drawing.Point(480, 100)
            Me.btnHreinsa.Name = "btnHreinsa"
            Me.btnHreinsa.Size = New System.Drawing.Size(79, 24)
            Me.btnHreinsa.TabIndex = 5
            Me.btnHreinsa.Text = "Hreinsa"
            Me.btnHreinsa.TextAlign = System.Drawing.ContentAlignment.MiddleRight
            Me.toolTip1.SetToolTip(Me.btnHreinsa, "Hreinsa leitarsvæðin tvö")
            Me.btnHreinsa.UseVisualStyleBackColor = True
            '
            'IOKENN
            '
            Me.IOKENN.BackColor = System.Drawing.SystemColors.GradientActiveCaption
            Me.IOKENN.Location = New System.Drawing.Point(27, 103)
            Me.IOKENN.MaxLength = 10
            Me.IOKENN.Name = "IOKENN"
            Me.IOKENN.Size = New System.Drawing.Size(97, 20)
            Me.IOKENN.TabIndex = 2
            Me.toolTip1.SetToolTip(Me.IOKENN, "Hér verður að slá inn alla kennitöluna sem leita á eftir")
            '
            'groupMain
            '
            Me.groupMain.Controls.Add(Me.IOUSER)
            Me.groupMain.Controls.Add(Me.labelUser)
            Me.groupMain.FlatStyle = System.Windows.Forms.FlatStyle.Flat
            Me.groupMain.ForeColor = System.Drawing.Color.MidnightBlue
            Me.groupMain.Location = New System.Drawing.Point(10, 18)
            Me.groupMain.Name = "groupMain"
            Me.groupMain.Size = New System.Drawing.Size(309, 50)
            Me.groupMain.TabIndex = 105
            Me.groupMain.TabStop = False
            Me.groupMain.Text = "Sláðu inn aðgangsnafn, svo leita eftir nafni eða kennitölu"
            '
            'LblMsg
            '
            Me.LblMsg.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
            Me.LblMsg.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
            Me.LblMsg.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.LblMsg.ForeColor = System.Drawing.Color.Red
            Me.LblMsg.Location = New System.Drawing.Point(15, 533)
            Me.LblMsg.Name = "LblMsg"
            Me.LblMsg.Size = New System.Drawing.Size(697, 20)
            Me.LblMsg.TabIndex = 106
            Me.LblMsg.Text = "Athugið að hver aðgerð telur og innheimt er skv. teljara"
            '
            'tabPage1
            '
            Me.tabPage1.BackColor = System.Drawing.SystemColors.Control
            Me.tabPage1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
            Me.tabPage1.Controls.Add(Me.label21)
            Me.tabPage1.Controls.Add(Me.label20)
            Me.tabPage1.Controls.Add(Me.textAfdrifSkyr)
            Me.tabPage1.Controls.Add(Me.label19)
            Me.tabPage1.Controls.Add(Me.LabelAfdrifSkyr)
            Me.tabPage1.Controls.Add(Me.textBann)
            Me.tabPage1.Controls.Add(Me.textAfdrif)
            Me.tabPage1.Controls.Add(Me.labelAfdrif)
            Me.tabPage1.Controls.Add(Me.labelBann)
            Me.tabPage1.Controls.Add(Me.textAldur)
            Me.tabPage1.Controls.Add(Me.label15)
            Me.tabPage1.Controls.Add(Me.textFaedDagur)
            Me.tabPage1.Controls.Add(Me.label14)
            Me.tabPage1.Controls.Add(Me.textNafn)
            Me.tabPage1.Controls.Add(Me.textPonr)
            Me.tabPage1.Controls.Add(Me.label5)
            Me.tabPage1.Controls.Add(Me.textHeimili)
            Me.tabPage1.Controls.Add(Me.label3)
            Me.tabPage1.Controls.Add(Me.label6)
            Me.tabPage1.Controls.Add(Me.textKennitala)
            Me.tabPage1.Controls.Add(Me.textPostfang)
            Me.tabPage1.Controls.Add(Me.label11)
            Me.tabPage1.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.tabPage1.Location = New System.Drawing.Point(4, 22)
            Me.tabPage1.Margin = New System.Windows.Forms.Padding(2)
            Me.tabPage1.Name = "tabPage1"
            Me.tabPage1.Padding = New System.Windows.Forms.Padding(2)
            Me.tabPage1.Size = New System.Drawing.Size(697, 368)
            Me.tabPage1.TabIndex = 0
            Me.tabPage1.Text = "Grunnfærsla"
            Me.toolTip1.SetToolTip(Me.tabPage1, "Þessi flipi þarf að vera sýnilegur þegar leitað er eftir kennitölu")
            '
            'label21
            '
            Me.label21.AutoSize = True
            Me.label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.label21.ForeColor = System.Drawing.Color.Navy
            Me.label21.Location = New System.Drawing.Point(486, 24)
            Me.label21.Name = "label21"
            Me.label21.Size = New System.Drawing.Size(198, 13)
            Me.label21.TabIndex = 139
            Me.label21.Text = "Valnero úthlutar leyfi fyrir þessa grunnaðgerð"
            '
            'label20
            '
            Me.label20.AutoSize = True
            Me.label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.label20.Location = New System.Drawing.Point(14, 24)
            Me.label20.Name = "label20"
            Me.label20.Size = New System.Drawing.Size(114, 13)
            Me.label20.TabIndex = 138
            Me.label20.Text = "Leit eftir kennitölu:"
            Me.label20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
            '
            'textAfdrifSkyr
            '
            Me.textAfdrifSkyr.BackColor = System.Drawing.Color.White
            Me.textAfdrifSkyr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.textAfdrifSkyr.Location = New System.Drawing.Point(126, 245)
            Me.textAfdrifSkyr.MaxLength = 8
            Me.textAfdrifSkyr.Name = "textAfdrifSkyr"
            Me.textAfdrifSkyr.ReadOnly = True
            Me.textAfdrifSkyr.Size = New System.Drawing.Size(73, 20)
            Me.textAfdrifSkyr.TabIndex = 15
            Me.textAfdrifSkyr.Visible = False
            '
            'label19
            '
            Me.label19.AutoSize = True
            Me.label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.label19.ForeColor = System.Drawing.Color.Navy
            Me.label19.Location = New System.Drawing.Point(400, 7)
            Me.label19.Name = "label19"
            Me.label19.Size = New System.Drawing.Size(285, 13)
            Me.label19.TabIndex = 137
            Me.label19.Text = "ATH: þessi flipi þarf að vera sýnilegur ef ná á í gögn í hann"
            '
            'LabelAfdrifSkyr
            '
            Me.LabelAfdrifSkyr.AutoSize = True
            Me.LabelAfdrifSkyr.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.LabelAfdrifSkyr.ForeColor = System.Drawing.Color.Red
            Me.LabelAfdrifSkyr.Location = New System.Drawing.Point(74, 248)
            Me.LabelAfdrifSkyr.Name = "LabelAfdrifSkyr"
            Me.LabelAfdrifSkyr.Size = New System.Drawing.Size(49, 13)
            Me.LabelAfdrifSkyr.TabIndex = 102
            Me.LabelAfdrifSkyr.Text = "Skýring"
            Me.LabelAfdrifSkyr.TextAlign = System.Drawing.ContentAlignment.MiddleRight
            Me.LabelAfdrifSkyr.Visible = False
            '
            'textBann
            '
            Me.textBann.BackColor = System.Drawing.Color.White
            Me.textBann.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.textBann.ForeColor = System.Drawing.Color.Red
            Me.textBann.Location = New System.Drawing.Point(126, 195)
            Me.textBann.MaxLength = 3
            Me.textBann.Name = "textBann"
            Me.textBann.ReadOnly = True
            Me.textBann.Size = New System.Drawing.Size(41, 20)
            Me.textBann.TabIndex = 13
            Me.textBann.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
            Me.textBann.Visible = False
            '
            'labelBann
            '
            Me.labelBann.AutoSize = True
            Me.labelBann.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.labelBann.ForeColor = System.Drawing.Color.Red
            Me.labelBann.Location = New System.Drawing.Point(63, 198)
            Me.labelBann.Name = "labelBann"
            Me.labelBann.Size = New System.Drawing.Size(60, 13)
            Me.labelBann.TabIndex = 135
            Me.labelBann.Text = "Bannkódi"
            Me.labelBann.TextAlign = System.Drawing.ContentAlignment.MiddleRight
            Me.labelBann.Visible = False
            '
            'textAldur
            '
            Me.textAldur.BackColor = System.Drawing.Color.White
            Me.textAldur.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.textAldur.Location = New System.Drawing.Point(126, 170)
            Me.textAldur.MaxLength = 3
            Me.textAldur.Name = "textAldur"
            Me.textAldur.ReadOnly = True
            Me.textAldur.Size = New System.Drawing.Size(41, 20)
            Me.textAldur.TabIndex = 12
            Me.textAldur.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
            '
            'label15
            '
            Me.label15.AutoSize = True
            Me.label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.label15.Location = New System.Drawing.Point(92, 173)
            Me.label15.Name = "label15"
            Me.label15.Size = New System.Drawing.Size(31, 13)
            Me.label15.TabIndex = 133
            Me.label15.Text = "Aldur"
            Me.label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
            '
            'textFaedDagur
            '
            Me.textFaedDagur.BackColor = System.Drawing.Color.White
            Me.textFaedDagur.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.textFaedDagur.Location = New System.Drawing.Point(126, 145)
            Me.textFaedDagur.MaxLength = 8
            Me.textFaedDagur.Name = "textFaedDagur"
            Me.textFaedDagur.ReadOnly = True
            Me.textFaedDagur.Size = New System.Drawing.Size(73, 20)
            Me.textFaedDagur.TabIndex = 11
            Me.textFaedDagur.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
            '
            'label14
            '
            Me.label14.AutoSize = True
            Me.label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.label14.Location = New System.Drawing.Point(64, 148)
            Me.label14.Name = "label14"
            Me.label14.Size = New System.Drawing.Size(59, 13)
            Me.label14.TabIndex = 131
            Me.label14.Text = "Fæð.dagur"
            Me.label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
            '
            'textNafn
            '
            Me.textNafn.BackColor = System.Drawing.Color.White
            Me.textNafn.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.textNafn.Location = New System.Drawing.Point(126, 70)
            Me.textNafn.MaxLength = 12
            Me.textNafn.Name = "textNafn"
            Me.textNafn.ReadOnly = True
            Me.textNafn.Size = New System.Drawing.Size(214, 20)
            Me.textNafn.TabIndex = 7
            '
            'label6
            '
            Me.label6.AutoSize = True
            Me.label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.label6.Location = New System.Drawing.Point(72, 48)
            Me.label6.Name = "label6"
            Me.label6.Size = New System.Drawing.Size(51, 13)
            Me.label6.TabIndex = 113
            Me.label6.Text = "Kennitala"
            Me.label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'textKennitala
            '
            Me.textKennitala.BackColor = System.Drawing.Color.White
            Me.textKennitala.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.textKennitala.ForeColor = System.Drawing.SystemColors.InfoText
            Me.textKennitala.Location = New System.Drawing.Point(126, 45)
            Me.textKennitala.MaxLength = 12
            Me.textKennitala.Name = "textKennitala"
            Me.textKennitala.ReadOnly = True
            Me.textKennitala.Size = New System.Drawing.Size(84, 20)
            Me.textKennitala.TabIndex = 6
            '
            'textPostfang
            '
            Me.textPostfang.BackColor = System.Drawing.Color.White
            Me.textPostfang.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.textPostfang.Location = New System.Drawing.Point(177, 119)
            Me.textPostfang.MaxLength = 12
            Me.textPostfang.Name = "textPostfang"
            Me.textPostfang.ReadOnly = True
            Me.textPostfang.Size = New System.Drawing.Size(164, 20)
            Me.textPostfang.TabIndex = 10
            '
            'label11
            '
            Me.label11.AutoSize = True
            Me.label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.label11.Location = New System.Drawing.Point(74, 122)
            Me.label11.Name = "label11"
            Me.label11.Size = New System.Drawing.Size(49, 13)
            Me.label11.TabIndex = 100
            Me.label11.Text = "Póstfang"
            Me.label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
            '
            'tabControl1
            '
            Me.tabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
            Me.tabControl1.Controls.Add(Me.tabPage1)
            Me.tabControl1.Controls.Add(Me.tabPage2)
            Me.tabControl1.Controls.Add(Me.tabPage3)
            Me.tabControl1.Location = New System.Drawing.Point(11, 137)
            Me.tabControl1.Margin = New System.Windows.Forms.Padding(2)
            Me.tabControl1.Name = "tabControl1"
            Me.tabControl1.SelectedIndex = 0
            Me.tabControl1.Size = New System.Drawing.Size(705, 394)
            Me.tabControl1.TabIndex = 117
            '
            'tabPage3
            '
            Me.tabPage3.BackColor = System.Drawing.SystemColors.Control
            Me.tabPage3.Controls.Add(Me.label16)
            Me.tabPage3.Controls.Add(Me.label9)
            Me.tabPage3.Controls.Add(Me.label12)
            Me.tabPage3.Controls.Add(Me.label13)
            Me.tabPage3.Controls.Add(Me.GridLogheimili)
            Me.tabPage3.Location = New System.Drawing.Point(4, 22)
            Me.tabPage3.Name = "tabPage3"
            Me.tabPage3.Size = New System.Drawing.Size(697, 368)
            Me.tabPage3.TabIndex = 2
            Me.tabPage3.Text = "Lögheimilistengsl"
            Me.toolTip1.SetToolTip(Me.tabPage3, "Þessi flipi þarf að vera sýnilegur þegar leitað er eftir lögheimilistengslum")
            '
            'label16
            '
            Me.label16.AutoSize = True
            Me.label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.label16.ForeColor = System.Drawing.Color.Navy
            Me.label16.Location = New System.Drawing.Point(19, 325)
            Me.label16.Name = "label16"
            Me.label16.Size = New System.Drawing.Size(478, 13)
            Me.label16.TabIndex = 133
            Me.label16.Text = "Lögheimilistengsl sýna alla sem hafa sömu fjölskyldukennitölu á heimili og er það " &
            "kennitala eldri maka"
            '
            'label9
            '
            Me.label9.AutoSize = True
            Me.label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.label9.Location = New System.Drawing.Point(16, 24)
            Me.label9.Name = "label9"
            Me.label9.Size = New System.Drawing.Size(147, 13)
            Me.label9.TabIndex = 132
            Me.label9.Text = "Lögheimilistengsl birt hér"
            Me.label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
            '
            'label12
            '
            Me.label12.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
            Me.label12.AutoSize = True
            Me.label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.label12.ForeColor = System.Drawing.Color.Navy
            Me.label12.Location = New System.Drawing.Point(436, 24)
            Me.label12.Name = "label12"
            Me.label12.Size = New System.Drawing.Size(247, 13)
            Me.label12.TabIndex = 131
            Me.label12.Text = "Sérstakt leyfi frá Þjóðskrá þarf til að mega leita hér !"
            '
            'label13
            '
            Me.label13.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
            Me.label13.AutoSize = True
            Me.label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.label13.ForeColor = System.Drawing.Color.Navy
            Me.label13.Location = New System.Drawing.Point(404, 7)
            Me.label13.Name = "label13"
            Me.label13.Size = New System.Drawing.Size(285, 13)
            Me.label13.TabIndex = 130
            Me.label13.Text = "ATH: þessi flipi þarf að vera sýnilegur ef ná á í gögn í hann"
            '
            'GridLogheimili
            '
            Me.GridLogheimili.AllowUserToAddRows = False
            Me.GridLogheimili.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
            Me.GridLogheimili.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
            Me.GridLogheimili.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
            Me.GridLogheimili.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.zKenni, Me.zNafn, Me.zHeimili, Me.zPonr, Me.zPost, Me.zAldur, Me.zKyn, Me.zKynLys, Me.zRRN1})
            Me.GridLogheimili.ContextMenuStrip = Me.Mnu2Afrita
            Me.GridLogheimili.GridColor = System.Drawing.SystemColors.ControlLight
            Me.GridLogheimili.Location = New System.Drawing.Point(18, 71)
            Me.GridLogheimili.MultiSelect = False
            Me.GridLogheimili.Name = "GridLogheimili"
            Me.GridLogheimili.ReadOnly = True
            Me.GridLogheimili.RowHeadersVisible = False
            Me.GridLogheimili.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
            Me.GridLogheimili.Size = New System.Drawing.Size(657, 248)
            Me.GridLogheimili.TabIndex = 126
            '
            'zKenni
            '
            Me.zKenni.DataPropertyName = "nKenni"
            DataGridViewCellStyle22.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.zKenni.DefaultCellStyle = DataGridViewCellStyle22
            Me.zKenni.FillWeight = 50.0!
            Me.zKenni.HeaderText = "Kennitala"
            Me.zKenni.MaxInputLength = 11
            Me.zKenni.Name = "zKenni"
            Me.zKenni.ReadOnly = True
            Me.zKenni.Width = 70
            '
            'zNafn
            '
            Me.zNafn.DataPropertyName = "nNafn"
            DataGridViewCellStyle23.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.zNafn.DefaultCellStyle = DataGridViewCellStyle23
            Me.zNafn.FillWeight = 25.0!
            Me.zNafn.HeaderText = "Nafn aðila"
            Me.zNafn.MaxInputLength = 31
            Me.zNafn.Name = "zNafn"
            Me.zNafn.ReadOnly = True
            Me.zNafn.Width = 170
            '
            'zHeimili
            '
            Me.zHeimili.DataPropertyName = "nHeimili"
            DataGridViewCellStyle24.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.zHeimili.DefaultCellStyle = DataGridViewCellStyle24
            Me.zHeimili.HeaderText = "Heimili"
            Me.zHeimili.MaxInputLength = 21
            Me.zHeimili.Name = "zHeimili"
            Me.zHeimili.ReadOnly = True
            Me.zHeimili.Width = 140
            '
            'zPonr
            '
            Me.zPonr.DataPropertyName = "nPonr"
            DataGridViewCellStyle25.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
            DataGridViewCellStyle25.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.zPonr.DefaultCellStyle = DataGridViewCellStyle25
            Me.zPonr.FillWeight = 45.0!
            Me.zPonr.HeaderText = "Pónr"
            Me.zPonr.MaxInputLength = 3
            Me.zPonr.Name = "zPonr"
            Me.zPonr.ReadOnly = True
            Me.zPonr.Width = 40
            '
            'zPost
            '
            Me.zPost.DataPropertyName = "nPost"
            DataGridViewCellStyle26.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
            DataGridViewCellStyle26.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.zPost.DefaultCellStyle = DataGridViewCellStyle26
            Me.zPost.HeaderText = "Póstfang"
            Me.zPost.MaxInputLength = 21
            Me.zPost.Name = "zPost"
            Me.zPost.ReadOnly = True
            Me.zPost.Width = 110
            '
            'zAldur
            '
            Me.zAldur.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
            Me.zAldur.DataPropertyName = "nAldur"
            DataGridViewCellStyle27.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
            Me.zAldur.DefaultCellStyle = DataGridViewCellStyle27
            Me.zAldur.FillWeight = 50.0!
            Me.zAldur.HeaderText = "Aldur"
            Me.zAldur.MaxInputLength = 3
            Me.zAldur.Name = "zAldur"
            Me.zAldur.ReadOnly = True
            Me.zAldur.Width = 50
            '
            'zKyn
            '
            Me.zKyn.DataPropertyName = "nKyn"
            DataGridViewCellStyle28.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
            Me.zKyn.DefaultCellStyle = DataGridViewCellStyle28
            Me.zKyn.HeaderText = "Kyn"
            Me.zKyn.MaxInputLength = 1
            Me.zKyn.Name = "zKyn"
            Me.zKyn.ReadOnly = True
            Me.zKyn.Width = 40
            '
            'zKynLys
            '
            Me.zKynLys.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
            Me.zKynLys.DataPropertyName = "nKynLys"
            DataGridViewCellStyle29.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
            Me.zKynLys.DefaultCellStyle = DataGridViewCellStyle29
            Me.zKynLys.HeaderText = "Kynjalýsing"
            Me.zKynLys.MaxInputLength = 30
            Me.zKynLys.Name = "zKynLys"
            Me.zKynLys.ReadOnly = True
            '
            'zRRN1
            '
            Me.zRRN1.DataPropertyName = "nRRN1"
            Me.zRRN1.HeaderText = "Raðnúmer"
            Me.zRRN1.MaxInputLength = 5
            Me.zRRN1.Name = "zRRN1"
            Me.zRRN1.ReadOnly = True
            Me.zRRN1.Visible = False
            '
            'Mnu2Afrita
            '
            Me.Mnu2Afrita.ImageScalingSize = New System.Drawing.Size(20, 20)
            Me.Mnu2Afrita.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnu2AfritaLinu, Me.mnu2AfritaKtolu, Me.mnu2AfritaNafn, Me.mnu2Afritaktoluognafn, Me.mnu2AfritaHeimili})
            Me.Mnu2Afrita.Name = "Mnu2Afrita"
            Me.Mnu2Afrita.Size = New System.Drawing.Size(201, 114)
            '
            'mnu2AfritaLinu
            '
            Me.mnu2AfritaLinu.Name = "mnu2AfritaLinu"
            Me.mnu2AfritaLinu.Size = New System.Drawing.Size(200, 22)
            Me.mnu2AfritaLinu.Text = "Afrita línu"
            Me.mnu2AfritaLinu.ToolTipText = "Afritar helstu svæðin úr línunni"
            '
            'mnu2AfritaKtolu
            '
            Me.mnu2AfritaKtolu.Name = "mnu2AfritaKtolu"
            Me.mnu2AfritaKtolu.Size = New System.Drawing.Size(200, 22)
            Me.mnu2AfritaKtolu.Text = "Afrita kennitölu"
            Me.mnu2AfritaKtolu.ToolTipText = "Afritar kennitölu úr valinni línu"
            '
            'mnu2AfritaNafn
            '
            Me.mnu2AfritaNafn.Name = "mnu2AfritaNafn"
            Me.mnu2AfritaNafn.Size = New System.Drawing.Size(200, 22)
            Me.mnu2AfritaNafn.Text = "Afrita nafn"
            Me.mnu2AfritaNafn.ToolTipText = "Afritar nafn úr valinni línu"
            '
            'mnu2Afritaktoluognafn
            '
            Me.mnu2Afritaktoluognafn.Name = "mnu2Afritaktoluognafn"
            Me.mnu2Afritaktoluognafn.Size = New System.Drawing.Size(200, 22)
            Me.mnu2Afritaktoluognafn.Text = "Afrita kennitölu og nafn"
            Me.mnu2Afritaktoluognafn.ToolTipText = "Afritar kennitölu og nafn úr valinni línu"
            '
            'mnu2AfritaHeimili
            '
            Me.mnu2AfritaHeimili.Name = "mnu2AfritaHeimili"
            Me.mnu2AfritaHeimili.Size = New System.Drawing.Size(200, 22)
            Me.mnu2AfritaHeimili.Text = "Afrita heimili"
            Me.mnu2AfritaHeimili.ToolTipText = "Afritar heimili úr valinni línu"
            '
            'btnBuid
            '
            Me.btnBuid.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
            Me.btnBuid.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.btnBuid.Image = CType(resources.GetObject("btnBuid.Image"), System.Drawing.Image)
            Me.btnBuid.ImageAlign = System.Drawing.ContentAlignment.TopLeft
            Me.btnBuid.Location = New System.Drawing.Point(633, 559)
            Me.btnBuid.Name = "btnBuid"
            Me.btnBuid.Size = New System.Drawing.Size(79, 24)
            Me.btnBuid.TabIndex = 108
            Me.btnBuid.Text = "Hætta"
            Me.btnBuid.TextAlign = System.Drawing.ContentAlignment.MiddleRight
            Me.btnBuid.UseVisualStyleBackColor = True
            '
            'IONAFN
            '
            Me.IONAFN.BackColor = System.Drawing.SystemColors.GradientActiveCaption
            Me.IONAFN.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.IONAFN.ForeColor = System.Drawing.SystemColors.InfoText
            Me.IONAFN.Location = New System.Drawing.Point(142, 103)
            Me.IONAFN.MaxLength = 31
            Me.IONAFN.Name = "IONAFN"
            Me.IONAFN.Size = New System.Drawing.Size(212, 20)
            Me.IONAFN.TabIndex = 3
            Me.toolTip1.SetToolTip(Me.IONAFN, "Í nafnaleit er leitað með fornafni (og millinfani) en alltaf með eftirnafni")
            '
            'label1
            '
            Me.label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
            Me.label1.Font = New System.Drawing.Font("Arial", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.label1.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
            Me.label1.Location = New System.Drawing.Point(443, 18)
            Me.label1.Name = "label1"
            Me.label1.Size = New System.Drawing.Size(161, 26)
            Me.label1.TabIndex = 110
            Me.label1.Text = "ÞjóðarsýnXML"
            Me.label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
            '
            'label4
            '
            Me.label4.AutoSize = True
            Me.label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.label4.ForeColor = System.Drawing.Color.MidnightBlue
            Me.label4.Location = New System.Drawing.Point(139, 86)
            Me.label4.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
            Me.label4.Name = "label4"
            Me.label4.Size = New System.Drawing.Size(49, 13)
            Me.label4.TabIndex = 179
            Me.label4.Text = "Nafnaleit"
            '
            'label7
            '
            Me.label7.AutoSize = True
            Me.label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.label7.ForeColor = System.Drawing.Color.MidnightBlue
            Me.label7.Location = New System.Drawing.Point(192, 87)
            Me.label7.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
            Me.label7.Name = "label7"
            Me.label7.Size = New System.Drawing.Size(96, 13)
            Me.label7.TabIndex = 180
            Me.label7.Text = "(fornafn + eftirnafn)"
            '
            'label8
            '
            Me.label8.AutoSize = True
            Me.label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.label8.ForeColor = System.Drawing.Color.MidnightBlue
            Me.label8.Location = New System.Drawing.Point(24, 86)
            Me.label8.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
            Me.label8.Name = "label8"
            Me.label8.Size = New System.Drawing.Size(64, 13)
            Me.label8.TabIndex = 178
            Me.label8.Text = "Kennitöluleit"
            '
            'Form1
            '
            Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
            Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
            Me.ClientSize = New System.Drawing.Size(728, 595)
            Me.Controls.Add(Me.btnHreinsa)
            Me.Controls.Add(Me.label4)
            Me.Controls.Add(Me.label7)
            Me.Controls.Add(Me.label8)
            Me.Controls.Add(Me.progressBar1)
            Me.Controls.Add(Me.IOKENN)
            Me.Controls.Add(Me.label23)
            Me.Controls.Add(Me.BtnGET)
            Me.Controls.Add(Me.pictureBox2)
            Me.Controls.Add(Me.groupMain)
            Me.Controls.Add(Me.LblMsg)
            Me.Controls.Add(Me.tabControl1)
            Me.Controls.Add(Me.btnBuid)
            Me.Controls.Add(Me.IONAFN)
            Me.Controls.Add(Me.label1)
            Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
            Me.MinimumSize = New System.Drawing.Size(744, 634)
            Me.Name = "Form1"
            Me.Text = "ÞjóðarsýnXML - Uppflettingar í vefþjónustu Ferlis"
            Me.tabPage2.ResumeLayout(False)
            Me.tabPage2.PerformLayout()
            CType(Me.GridNafnalisti, System.ComponentModel.ISupportInitialize).EndInit()
            Me.MnuAfrita.ResumeLayout(False)
            CType(Me.pictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
            Me.groupMain.ResumeLayout(False)
            Me.groupMain.PerformLayout()
            Me.tabPage1.ResumeLayout(False)
            Me.tabPage1.PerformLayout()
            Me.tabControl1.ResumeLayout(False)
            Me.tabPage3.ResumeLayout(False)
            Me.tabPage3.PerformLayout()
            CType(Me.GridLogheimili, System.ComponentModel.ISupportInitialize).EndInit()
            Me.Mnu2Afrita.ResumeLayout(False)
            Me.ResumeLayout(False)
            Me.PerformLayout()

        End Sub

#Region " Grid og skjárinn "
        Private WithEvents label16 As System.Windows.Forms.Label
        Private WithEvents zKenni As System.Windows.Forms.DataGridViewTextBoxColumn
        Private WithEvents zNafn As System.Windows.Forms.DataGridViewTextBoxColumn
        Private WithEvents zHeimili As System.Windows.Forms.DataGridViewTextBoxColumn
        Private WithEvents zPonr As System.Windows.Forms.DataGridViewTextBoxColumn
        Private WithEvents zPost As System.Windows.Forms.DataGridViewTextBoxColumn
        Private WithEvents zAldur As System.Windows.Forms.DataGridViewTextBoxColumn
        Private WithEvents zKyn As System.Windows.Forms.DataGridViewTextBoxColumn
        Private WithEvents zKynLys As System.Windows.Forms.DataGridViewTextBoxColumn
        Private WithEvents zRRN1 As System.Windows.Forms.DataGridViewTextBoxColumn
        Private WithEvents Mnu2Afrita As System.Windows.Forms.ContextMenuStrip
        Private WithEvents mnu2AfritaLinu As System.Windows.Forms.ToolStripMenuItem
        Private WithEvents mnu2AfritaKtolu As System.Windows.Forms.ToolStripMenuItem
        Private WithEvents mnu2AfritaNafn As System.Windows.Forms.ToolStripMenuItem
        Private WithEvents mnu2Afritaktoluognafn As System.Windows.Forms.ToolStripMenuItem
        Private WithEvents mnu2AfritaHeimili As System.Windows.Forms.ToolStripMenuItem
        'Nafnalisti
        Private WithEvents BtnAfram As System.Windows.Forms.Button
        Private WithEvents BtnTilBaka As System.Windows.Forms.Button
        Private WithEvents MnuAfrita As System.Windows.Forms.ContextMenuStrip
        Private WithEvents MnuAfritaLinu As System.Windows.Forms.ToolStripMenuItem
        Private WithEvents MnuAfritaKtolu As System.Windows.Forms.ToolStripMenuItem
        Private WithEvents mnuAfritaNafn As System.Windows.Forms.ToolStripMenuItem
        Private WithEvents mnuAfritaKtoluNafn As System.Windows.Forms.ToolStripMenuItem
        Private WithEvents mnuAfritaHeimili As System.Windows.Forms.ToolStripMenuItem
        Private WithEvents wKenni As System.Windows.Forms.DataGridViewTextBoxColumn
        Private WithEvents wNafn As System.Windows.Forms.DataGridViewTextBoxColumn
        Private WithEvents wHeimili As System.Windows.Forms.DataGridViewTextBoxColumn
        Private WithEvents wPonr As System.Windows.Forms.DataGridViewTextBoxColumn
        Private WithEvents wPost As System.Windows.Forms.DataGridViewTextBoxColumn
        Private WithEvents wRRN1 As System.Windows.Forms.DataGridViewTextBoxColumn
        Private WithEvents labelAfdrif As System.Windows.Forms.Label
        Private WithEvents LabelAfdrifSkyr As System.Windows.Forms.Label
        Private WithEvents labelBann As System.Windows.Forms.Label
        Private WithEvents textAfdrif As System.Windows.Forms.TextBox
        Private WithEvents textAfdrifSkyr As System.Windows.Forms.TextBox
        Private WithEvents textBann As System.Windows.Forms.TextBox
        Private WithEvents textAldur As System.Windows.Forms.TextBox
        Private WithEvents textFaedDagur As System.Windows.Forms.TextBox
        Private WithEvents label21 As System.Windows.Forms.Label
        Private WithEvents label20 As System.Windows.Forms.Label
        Private WithEvents label19 As System.Windows.Forms.Label
        Private WithEvents label15 As System.Windows.Forms.Label
        Private WithEvents label14 As System.Windows.Forms.Label
        Private WithEvents toolTip1 As System.Windows.Forms.ToolTip
        Private WithEvents label2 As System.Windows.Forms.Label
        Private WithEvents label10 As System.Windows.Forms.Label
        Private WithEvents label17 As System.Windows.Forms.Label
        Private WithEvents GridNafnalisti As System.Windows.Forms.DataGridView
        Private WithEvents label9 As System.Windows.Forms.Label
        Private WithEvents label12 As System.Windows.Forms.Label
        Private WithEvents label13 As System.Windows.Forms.Label
        Private WithEvents GridLogheimili As System.Windows.Forms.DataGridView
        Private WithEvents textPonr As System.Windows.Forms.TextBox
        Private WithEvents textNafn As System.Windows.Forms.TextBox
        Private WithEvents IOUSER As System.Windows.Forms.TextBox
        Private WithEvents IONAFN As System.Windows.Forms.TextBox
        Private WithEvents BtnGET As System.Windows.Forms.Button
        Private WithEvents IOKENN As System.Windows.Forms.TextBox
        Private WithEvents label4 As System.Windows.Forms.Label
        Private WithEvents label7 As System.Windows.Forms.Label
        Private WithEvents label8 As System.Windows.Forms.Label
        Private WithEvents textHeimili As System.Windows.Forms.TextBox
        Private WithEvents textPostfang As System.Windows.Forms.TextBox
        Private WithEvents tabPage3 As System.Windows.Forms.TabPage
        Private WithEvents label5 As System.Windows.Forms.Label
        Private WithEvents progressBar1 As System.Windows.Forms.ProgressBar
        Private WithEvents tabPage2 As System.Windows.Forms.TabPage
        Private WithEvents saveFileDialog1 As System.Windows.Forms.SaveFileDialog
        Private WithEvents label23 As System.Windows.Forms.Label
        Private WithEvents labelUser As System.Windows.Forms.Label
        Private WithEvents pictureBox2 As System.Windows.Forms.PictureBox
        Private WithEvents label3 As System.Windows.Forms.Label
        Private WithEvents btnHreinsa As System.Windows.Forms.Button
        Private WithEvents groupMain As System.Windows.Forms.GroupBox
        Private WithEvents LblMsg As System.Windows.Forms.Label
        Private WithEvents tabPage1 As System.Windows.Forms.TabPage
        Private WithEvents label11 As System.Windows.Forms.Label
        Private WithEvents tabControl1 As System.Windows.Forms.TabControl
        Private WithEvents textKennitala As System.Windows.Forms.TextBox
        Private WithEvents label6 As System.Windows.Forms.Label
        Private WithEvents btnBuid As System.Windows.Forms.Button
        Private WithEvents label1 As System.Windows.Forms.Label
#End Region

    End Class
End Namespace
