Partial Class Form1
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtOmgevingsCode = New System.Windows.Forms.TextBox()
        Me.btnMaakJournaalpost = New System.Windows.Forms.Button()
        Me.btnLogin = New System.Windows.Forms.Button()
        Me.btnLogout = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtPartnerKey = New System.Windows.Forms.TextBox()
        Me.btnMeerdereJournaalposten = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtPrimarykey = New System.Windows.Forms.TextBox()
        Me.btnPasJournaalpostAan = New System.Windows.Forms.Button()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtOmschr = New System.Windows.Forms.TextBox()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.lblKeepSession = New System.Windows.Forms.Label()
        Me.btnKeepSession = New System.Windows.Forms.Button()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtDebNaam = New System.Windows.Forms.TextBox()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.combometh = New System.Windows.Forms.ComboBox()
        Me.txtSessionId = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.TabControl2 = New System.Windows.Forms.TabControl()
        Me.TabPage7 = New System.Windows.Forms.TabPage()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.Button14 = New System.Windows.Forms.Button()
        Me.Button13 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.btnGetStamtabelRecords = New System.Windows.Forms.Button()
        Me.DataGridView5 = New System.Windows.Forms.DataGridView()
        Me.DataGridView3 = New System.Windows.Forms.DataGridView()
        Me.DataGridView2 = New System.Windows.Forms.DataGridView()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TabPage8 = New System.Windows.Forms.TabPage()
        Me.btn_TotvrijeVoorraad = New System.Windows.Forms.Button()
        Me.Button18 = New System.Windows.Forms.Button()
        Me.Button17 = New System.Windows.Forms.Button()
        Me.Button16 = New System.Windows.Forms.Button()
        Me.Button15 = New System.Windows.Forms.Button()
        Me.btnCnt = New System.Windows.Forms.Button()
        Me.btnPrijslst = New System.Windows.Forms.Button()
        Me.btnPrijs = New System.Windows.Forms.Button()
        Me.Button12 = New System.Windows.Forms.Button()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.ComboBoxArtCategorie = New System.Windows.Forms.ComboBox()
        Me.DataGridViewArt = New System.Windows.Forms.DataGridView()
        Me.LabelArt = New System.Windows.Forms.Label()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.checktm = New System.Windows.Forms.CheckBox()
        Me.datagrid_proefsaldi = New System.Windows.Forms.DataGridView()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.txtPn = New System.Windows.Forms.NumericUpDown()
        Me.txtJrTm = New System.Windows.Forms.NumericUpDown()
        Me.txtJrVanaf = New System.Windows.Forms.NumericUpDown()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.TabPage9 = New System.Windows.Forms.TabPage()
        Me.Button19 = New System.Windows.Forms.Button()
        Me.NumericUpDown1 = New System.Windows.Forms.NumericUpDown()
        Me.DataGridView7 = New System.Windows.Forms.DataGridView()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.btnMeerdereJournaalpostenAPI = New System.Windows.Forms.Button()
        Me.btnJournaalpostJSON = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.txtfactboekingsregel = New System.Windows.Forms.TextBox()
        Me.chkdigdos = New System.Windows.Forms.CheckBox()
        Me.btnDeleteJournaalpost = New System.Windows.Forms.Button()
        Me.txtOphFactNr = New System.Windows.Forms.TextBox()
        Me.txtOphJr = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.txtOphDagb = New System.Windows.Forms.TextBox()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.txtFactNr = New System.Windows.Forms.TextBox()
        Me.DataGridView6 = New System.Windows.Forms.DataGridView()
        Me.DataGridView4 = New System.Windows.Forms.DataGridView()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.txtCreNrInfo = New System.Windows.Forms.TextBox()
        Me.txtFactNrInfo = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Button21 = New System.Windows.Forms.Button()
        Me.Button20 = New System.Windows.Forms.Button()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.btnCreateNewDeb = New System.Windows.Forms.Button()
        Me.txtZKSLNieuw = New System.Windows.Forms.TextBox()
        Me.txtNrNieuw = New System.Windows.Forms.TextBox()
        Me.btnDeleteStamTabelRecord = New System.Windows.Forms.Button()
        Me.btnUpdateStamTabelRecord = New System.Windows.Forms.Button()
        Me.txtDebNr = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.lblOrdnr = New System.Windows.Forms.Label()
        Me.txtOrdNr = New System.Windows.Forms.TextBox()
        Me.ButtonVerkord = New System.Windows.Forms.Button()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabControl2.SuspendLayout()
        Me.TabPage7.SuspendLayout()
        CType(Me.DataGridView5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage8.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridViewArt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage5.SuspendLayout()
        CType(Me.datagrid_proefsaldi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtJrTm, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtJrVanaf, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage9.SuspendLayout()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.DataGridView6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage4.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(13, 69)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(87, 13)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Omgevingscode:"
        '
        'txtOmgevingsCode
        '
        Me.txtOmgevingsCode.Location = New System.Drawing.Point(114, 66)
        Me.txtOmgevingsCode.Name = "txtOmgevingsCode"
        Me.txtOmgevingsCode.Size = New System.Drawing.Size(205, 20)
        Me.txtOmgevingsCode.TabIndex = 3
        '
        'btnMaakJournaalpost
        '
        Me.btnMaakJournaalpost.Location = New System.Drawing.Point(13, 7)
        Me.btnMaakJournaalpost.Name = "btnMaakJournaalpost"
        Me.btnMaakJournaalpost.Size = New System.Drawing.Size(206, 24)
        Me.btnMaakJournaalpost.TabIndex = 5
        Me.btnMaakJournaalpost.Text = "Maak 1 journaalpost (SOAP)"
        Me.btnMaakJournaalpost.UseVisualStyleBackColor = True
        '
        'btnLogin
        '
        Me.btnLogin.Location = New System.Drawing.Point(114, 110)
        Me.btnLogin.Name = "btnLogin"
        Me.btnLogin.Size = New System.Drawing.Size(206, 23)
        Me.btnLogin.TabIndex = 5
        Me.btnLogin.Text = "Login"
        Me.btnLogin.UseVisualStyleBackColor = True
        '
        'btnLogout
        '
        Me.btnLogout.Location = New System.Drawing.Point(114, 206)
        Me.btnLogout.Name = "btnLogout"
        Me.btnLogout.Size = New System.Drawing.Size(205, 21)
        Me.btnLogout.TabIndex = 5
        Me.btnLogout.Text = "Logout"
        Me.btnLogout.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(13, 43)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(62, 13)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "PartnerKey:"
        '
        'txtPartnerKey
        '
        Me.txtPartnerKey.Location = New System.Drawing.Point(114, 40)
        Me.txtPartnerKey.Name = "txtPartnerKey"
        Me.txtPartnerKey.Size = New System.Drawing.Size(205, 20)
        Me.txtPartnerKey.TabIndex = 3
        '
        'btnMeerdereJournaalposten
        '
        Me.btnMeerdereJournaalposten.Location = New System.Drawing.Point(12, 39)
        Me.btnMeerdereJournaalposten.Name = "btnMeerdereJournaalposten"
        Me.btnMeerdereJournaalposten.Size = New System.Drawing.Size(206, 23)
        Me.btnMeerdereJournaalposten.TabIndex = 8
        Me.btnMeerdereJournaalposten.Text = "Maak 2 journaalposten (uitsplitsing)"
        Me.btnMeerdereJournaalposten.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(284, 268)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(131, 13)
        Me.Label5.TabIndex = 9
        Me.Label5.Text = "MessageId boekingsregel:"
        '
        'txtPrimarykey
        '
        Me.txtPrimarykey.Location = New System.Drawing.Point(284, 285)
        Me.txtPrimarykey.Name = "txtPrimarykey"
        Me.txtPrimarykey.ReadOnly = True
        Me.txtPrimarykey.Size = New System.Drawing.Size(205, 20)
        Me.txtPrimarykey.TabIndex = 10
        '
        'btnPasJournaalpostAan
        '
        Me.btnPasJournaalpostAan.Enabled = False
        Me.btnPasJournaalpostAan.Location = New System.Drawing.Point(10, 185)
        Me.btnPasJournaalpostAan.Name = "btnPasJournaalpostAan"
        Me.btnPasJournaalpostAan.Size = New System.Drawing.Size(206, 23)
        Me.btnPasJournaalpostAan.TabIndex = 11
        Me.btnPasJournaalpostAan.Text = "Pas journaalpost aan"
        Me.btnPasJournaalpostAan.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(11, 138)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(139, 13)
        Me.Label6.TabIndex = 9
        Me.Label6.Text = "Omschrijving boekingsregel:"
        '
        'txtOmschr
        '
        Me.txtOmschr.Enabled = False
        Me.txtOmschr.Location = New System.Drawing.Point(11, 154)
        Me.txtOmschr.MaxLength = 40
        Me.txtOmschr.Name = "txtOmschr"
        Me.txtOmschr.Size = New System.Drawing.Size(205, 20)
        Me.txtOmschr.TabIndex = 10
        Me.txtOmschr.Text = "Voorbeeld omschrijving"
        '
        'Timer1
        '
        Me.Timer1.Interval = 60000
        '
        'lblKeepSession
        '
        Me.lblKeepSession.AutoSize = True
        Me.lblKeepSession.Location = New System.Drawing.Point(901, 9)
        Me.lblKeepSession.Name = "lblKeepSession"
        Me.lblKeepSession.Size = New System.Drawing.Size(107, 13)
        Me.lblKeepSession.TabIndex = 4
        Me.lblKeepSession.Text = "Laatste keepsession:"
        '
        'btnKeepSession
        '
        Me.btnKeepSession.Location = New System.Drawing.Point(113, 177)
        Me.btnKeepSession.Name = "btnKeepSession"
        Me.btnKeepSession.Size = New System.Drawing.Size(206, 23)
        Me.btnKeepSession.TabIndex = 12
        Me.btnKeepSession.Text = "KeepSession"
        Me.btnKeepSession.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(220, 87)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(116, 13)
        Me.Label7.TabIndex = 9
        Me.Label7.Text = "Nieuwe naam debiteur:"
        '
        'txtDebNaam
        '
        Me.txtDebNaam.Location = New System.Drawing.Point(220, 103)
        Me.txtDebNaam.MaxLength = 40
        Me.txtDebNaam.Name = "txtDebNaam"
        Me.txtDebNaam.Size = New System.Drawing.Size(274, 20)
        Me.txtDebNaam.TabIndex = 10
        Me.txtDebNaam.Text = "Nieuwe naam"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Controls.Add(Me.TabPage9)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage6)
        Me.TabControl1.Location = New System.Drawing.Point(2, 25)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(1167, 696)
        Me.TabControl1.TabIndex = 13
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.CheckBox2)
        Me.TabPage1.Controls.Add(Me.combometh)
        Me.TabPage1.Controls.Add(Me.txtSessionId)
        Me.TabPage1.Controls.Add(Me.btnKeepSession)
        Me.TabPage1.Controls.Add(Me.txtOmgevingsCode)
        Me.TabPage1.Controls.Add(Me.txtPartnerKey)
        Me.TabPage1.Controls.Add(Me.Label14)
        Me.TabPage1.Controls.Add(Me.Label2)
        Me.TabPage1.Controls.Add(Me.Label13)
        Me.TabPage1.Controls.Add(Me.Label28)
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Controls.Add(Me.Label8)
        Me.TabPage1.Controls.Add(Me.btnLogin)
        Me.TabPage1.Controls.Add(Me.btnLogout)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(1159, 670)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Inloggen"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Location = New System.Drawing.Point(113, 89)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(103, 17)
        Me.CheckBox2.TabIndex = 15
        Me.CheckBox2.Text = "Demo omgeving"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'combometh
        '
        Me.combometh.FormattingEnabled = True
        Me.combometh.Items.AddRange(New Object() {"SOAP", "XML", "API"})
        Me.combometh.Location = New System.Drawing.Point(113, 16)
        Me.combometh.Name = "combometh"
        Me.combometh.Size = New System.Drawing.Size(206, 21)
        Me.combometh.TabIndex = 14
        '
        'txtSessionId
        '
        Me.txtSessionId.Location = New System.Drawing.Point(113, 151)
        Me.txtSessionId.Name = "txtSessionId"
        Me.txtSessionId.ReadOnly = True
        Me.txtSessionId.Size = New System.Drawing.Size(206, 20)
        Me.txtSessionId.TabIndex = 13
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(325, 69)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(411, 13)
        Me.Label14.TabIndex = 4
        Me.Label14.Text = "Is een unieke code voor een specifieke administratie. Deze code krijg je van de k" & _
    "lant."
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(325, 43)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(91, 13)
        Me.Label13.TabIndex = 4
        Me.Label13.Text = "Is uniek voor jullie"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(13, 16)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(83, 13)
        Me.Label28.TabIndex = 4
        Me.Label28.Text = "Comm.methode:"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(13, 151)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(56, 13)
        Me.Label8.TabIndex = 4
        Me.Label8.Text = "SessionId:"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.TabControl2)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(1159, 670)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Ophalen data"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'TabControl2
        '
        Me.TabControl2.Controls.Add(Me.TabPage7)
        Me.TabControl2.Controls.Add(Me.TabPage8)
        Me.TabControl2.Location = New System.Drawing.Point(6, 6)
        Me.TabControl2.Name = "TabControl2"
        Me.TabControl2.SelectedIndex = 0
        Me.TabControl2.Size = New System.Drawing.Size(1150, 658)
        Me.TabControl2.TabIndex = 14
        '
        'TabPage7
        '
        Me.TabPage7.Controls.Add(Me.Button10)
        Me.TabPage7.Controls.Add(Me.Button14)
        Me.TabPage7.Controls.Add(Me.Button13)
        Me.TabPage7.Controls.Add(Me.Button4)
        Me.TabPage7.Controls.Add(Me.Button1)
        Me.TabPage7.Controls.Add(Me.btnGetStamtabelRecords)
        Me.TabPage7.Controls.Add(Me.DataGridView5)
        Me.TabPage7.Controls.Add(Me.DataGridView3)
        Me.TabPage7.Controls.Add(Me.DataGridView2)
        Me.TabPage7.Controls.Add(Me.DataGridView1)
        Me.TabPage7.Controls.Add(Me.Label4)
        Me.TabPage7.Location = New System.Drawing.Point(4, 22)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage7.Size = New System.Drawing.Size(1142, 632)
        Me.TabPage7.TabIndex = 1
        Me.TabPage7.Text = "Financieel"
        Me.TabPage7.UseVisualStyleBackColor = True
        '
        'Button10
        '
        Me.Button10.Location = New System.Drawing.Point(214, 35)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(211, 23)
        Me.Button10.TabIndex = 25
        Me.Button10.Text = "GetStamTabelRecords (Betalingscond)"
        Me.Button10.UseVisualStyleBackColor = True
        '
        'Button14
        '
        Me.Button14.Location = New System.Drawing.Point(3, 35)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(205, 23)
        Me.Button14.TabIndex = 24
        Me.Button14.Text = "GetStamTabelRecords (Debiteuren)"
        Me.Button14.UseVisualStyleBackColor = True
        '
        'Button13
        '
        Me.Button13.Location = New System.Drawing.Point(1, 35)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(205, 23)
        Me.Button13.TabIndex = 24
        Me.Button13.Text = "GetStamTabelRecords (Crediteuren)"
        Me.Button13.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(3, 6)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(205, 23)
        Me.Button4.TabIndex = 24
        Me.Button4.Text = "GetStamTabelRecords (Crediteuren)"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(872, 6)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(264, 23)
        Me.Button1.TabIndex = 23
        Me.Button1.Text = "BasAlg, Periodedatums, PeriodeInfo"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'btnGetStamtabelRecords
        '
        Me.btnGetStamtabelRecords.Location = New System.Drawing.Point(214, 6)
        Me.btnGetStamtabelRecords.Name = "btnGetStamtabelRecords"
        Me.btnGetStamtabelRecords.Size = New System.Drawing.Size(211, 23)
        Me.btnGetStamtabelRecords.TabIndex = 18
        Me.btnGetStamtabelRecords.Text = "GetStamtabelRecords (Grootboek)"
        Me.btnGetStamtabelRecords.UseVisualStyleBackColor = True
        '
        'DataGridView5
        '
        Me.DataGridView5.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView5.Location = New System.Drawing.Point(644, 374)
        Me.DataGridView5.Name = "DataGridView5"
        Me.DataGridView5.Size = New System.Drawing.Size(501, 205)
        Me.DataGridView5.TabIndex = 22
        '
        'DataGridView3
        '
        Me.DataGridView3.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView3.Location = New System.Drawing.Point(644, 247)
        Me.DataGridView3.Name = "DataGridView3"
        Me.DataGridView3.Size = New System.Drawing.Size(501, 121)
        Me.DataGridView3.TabIndex = 19
        '
        'DataGridView2
        '
        Me.DataGridView2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView2.Location = New System.Drawing.Point(644, 113)
        Me.DataGridView2.Name = "DataGridView2"
        Me.DataGridView2.Size = New System.Drawing.Size(501, 128)
        Me.DataGridView2.TabIndex = 21
        '
        'DataGridView1
        '
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Location = New System.Drawing.Point(-2, 113)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.Size = New System.Drawing.Size(640, 466)
        Me.DataGridView1.TabIndex = 20
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(-2, 88)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(33, 13)
        Me.Label4.TabIndex = 17
        Me.Label4.Text = "Data:"
        '
        'TabPage8
        '
        Me.TabPage8.Controls.Add(Me.btn_TotvrijeVoorraad)
        Me.TabPage8.Controls.Add(Me.Button18)
        Me.TabPage8.Controls.Add(Me.Button17)
        Me.TabPage8.Controls.Add(Me.Button16)
        Me.TabPage8.Controls.Add(Me.Button15)
        Me.TabPage8.Controls.Add(Me.btnCnt)
        Me.TabPage8.Controls.Add(Me.btnPrijslst)
        Me.TabPage8.Controls.Add(Me.btnPrijs)
        Me.TabPage8.Controls.Add(Me.Button12)
        Me.TabPage8.Controls.Add(Me.Button11)
        Me.TabPage8.Controls.Add(Me.Button9)
        Me.TabPage8.Controls.Add(Me.CheckBox1)
        Me.TabPage8.Controls.Add(Me.DateTimePicker1)
        Me.TabPage8.Controls.Add(Me.Label29)
        Me.TabPage8.Controls.Add(Me.PictureBox1)
        Me.TabPage8.Controls.Add(Me.Button8)
        Me.TabPage8.Controls.Add(Me.Button7)
        Me.TabPage8.Controls.Add(Me.ComboBoxArtCategorie)
        Me.TabPage8.Controls.Add(Me.DataGridViewArt)
        Me.TabPage8.Controls.Add(Me.LabelArt)
        Me.TabPage8.Controls.Add(Me.Button6)
        Me.TabPage8.Location = New System.Drawing.Point(4, 22)
        Me.TabPage8.Name = "TabPage8"
        Me.TabPage8.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage8.Size = New System.Drawing.Size(1142, 632)
        Me.TabPage8.TabIndex = 2
        Me.TabPage8.Text = "Artikelen / Verkoop / Inkoop"
        Me.TabPage8.UseVisualStyleBackColor = True
        '
        'btn_TotvrijeVoorraad
        '
        Me.btn_TotvrijeVoorraad.Location = New System.Drawing.Point(908, 208)
        Me.btn_TotvrijeVoorraad.Name = "btn_TotvrijeVoorraad"
        Me.btn_TotvrijeVoorraad.Size = New System.Drawing.Size(228, 25)
        Me.btn_TotvrijeVoorraad.TabIndex = 32
        Me.btn_TotvrijeVoorraad.Text = "Ophalen TotaalVrijeVoorraad"
        Me.btn_TotvrijeVoorraad.UseVisualStyleBackColor = True
        '
        'Button18
        '
        Me.Button18.Location = New System.Drawing.Point(702, 177)
        Me.Button18.Name = "Button18"
        Me.Button18.Size = New System.Drawing.Size(201, 25)
        Me.Button18.TabIndex = 31
        Me.Button18.Text = "InkoopOrderKop"
        Me.Button18.UseVisualStyleBackColor = True
        '
        'Button17
        '
        Me.Button17.Location = New System.Drawing.Point(909, 117)
        Me.Button17.Name = "Button17"
        Me.Button17.Size = New System.Drawing.Size(227, 23)
        Me.Button17.TabIndex = 30
        Me.Button17.Text = "Artikel magazijn"
        Me.Button17.UseVisualStyleBackColor = True
        '
        'Button16
        '
        Me.Button16.Location = New System.Drawing.Point(701, 117)
        Me.Button16.Name = "Button16"
        Me.Button16.Size = New System.Drawing.Size(202, 21)
        Me.Button16.TabIndex = 29
        Me.Button16.Text = "Artikel Link"
        Me.Button16.UseVisualStyleBackColor = True
        '
        'Button15
        '
        Me.Button15.Location = New System.Drawing.Point(909, 177)
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(227, 25)
        Me.Button15.TabIndex = 28
        Me.Button15.Text = "Inkooporder regels"
        Me.Button15.UseVisualStyleBackColor = True
        '
        'btnCnt
        '
        Me.btnCnt.Location = New System.Drawing.Point(909, 89)
        Me.btnCnt.Name = "btnCnt"
        Me.btnCnt.Size = New System.Drawing.Size(227, 22)
        Me.btnCnt.TabIndex = 27
        Me.btnCnt.Text = "Contactpersonen"
        Me.btnCnt.UseVisualStyleBackColor = True
        '
        'btnPrijslst
        '
        Me.btnPrijslst.Location = New System.Drawing.Point(701, 62)
        Me.btnPrijslst.Name = "btnPrijslst"
        Me.btnPrijslst.Size = New System.Drawing.Size(202, 21)
        Me.btnPrijslst.TabIndex = 14
        Me.btnPrijslst.Text = "Prijslijsten"
        Me.btnPrijslst.UseVisualStyleBackColor = True
        '
        'btnPrijs
        '
        Me.btnPrijs.Location = New System.Drawing.Point(701, 35)
        Me.btnPrijs.Name = "btnPrijs"
        Me.btnPrijs.Size = New System.Drawing.Size(202, 23)
        Me.btnPrijs.TabIndex = 13
        Me.btnPrijs.Text = "Prijzen"
        Me.btnPrijs.UseVisualStyleBackColor = True
        '
        'Button12
        '
        Me.Button12.Location = New System.Drawing.Point(701, 6)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(202, 23)
        Me.Button12.TabIndex = 12
        Me.Button12.Text = "Ophalen art-taal"
        Me.Button12.UseVisualStyleBackColor = True
        '
        'Button11
        '
        Me.Button11.Location = New System.Drawing.Point(374, 12)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(171, 21)
        Me.Button11.TabIndex = 11
        Me.Button11.Text = "Ophalen art.afbeeldingen"
        Me.Button11.UseVisualStyleBackColor = True
        '
        'Button9
        '
        Me.Button9.Location = New System.Drawing.Point(909, 33)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(227, 23)
        Me.Button9.TabIndex = 10
        Me.Button9.Text = "Ophalen artikel voorraad"
        Me.Button9.UseVisualStyleBackColor = True
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(150, 50)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(101, 17)
        Me.CheckBox1.TabIndex = 9
        Me.CheckBox1.Text = "Gewijzigd sinds:"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'DateTimePicker1
        '
        Me.DateTimePicker1.CustomFormat = "dd-MM-yyyy HH:mm"
        Me.DateTimePicker1.Enabled = False
        Me.DateTimePicker1.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker1.Location = New System.Drawing.Point(257, 47)
        Me.DateTimePicker1.Name = "DateTimePicker1"
        Me.DateTimePicker1.Size = New System.Drawing.Size(111, 20)
        Me.DateTimePicker1.TabIndex = 8
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(698, 369)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(104, 13)
        Me.Label29.TabIndex = 7
        Me.Label29.Text = "Aantal afbeeldingen:"
        '
        'PictureBox1
        '
        Me.PictureBox1.Location = New System.Drawing.Point(701, 385)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(435, 179)
        Me.PictureBox1.TabIndex = 6
        Me.PictureBox1.TabStop = False
        '
        'Button8
        '
        Me.Button8.Location = New System.Drawing.Point(909, 62)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(227, 21)
        Me.Button8.TabIndex = 5
        Me.Button8.Text = "Get afbeeldingen van geselecteerd artikel"
        Me.Button8.UseVisualStyleBackColor = True
        '
        'Button7
        '
        Me.Button7.Location = New System.Drawing.Point(909, 6)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(227, 21)
        Me.Button7.TabIndex = 4
        Me.Button7.Text = "Ophalen artikelgroepen"
        Me.Button7.UseVisualStyleBackColor = True
        '
        'ComboBoxArtCategorie
        '
        Me.ComboBoxArtCategorie.FormattingEnabled = True
        Me.ComboBoxArtCategorie.Items.AddRange(New Object() {"Artikelen", "Werksoorten", "Beide"})
        Me.ComboBoxArtCategorie.Location = New System.Drawing.Point(11, 12)
        Me.ComboBoxArtCategorie.Name = "ComboBoxArtCategorie"
        Me.ComboBoxArtCategorie.Size = New System.Drawing.Size(121, 21)
        Me.ComboBoxArtCategorie.TabIndex = 3
        '
        'DataGridViewArt
        '
        Me.DataGridViewArt.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridViewArt.Location = New System.Drawing.Point(11, 93)
        Me.DataGridViewArt.Name = "DataGridViewArt"
        Me.DataGridViewArt.Size = New System.Drawing.Size(663, 533)
        Me.DataGridViewArt.TabIndex = 2
        '
        'LabelArt
        '
        Me.LabelArt.AutoSize = True
        Me.LabelArt.Location = New System.Drawing.Point(14, 71)
        Me.LabelArt.Name = "LabelArt"
        Me.LabelArt.Size = New System.Drawing.Size(33, 13)
        Me.LabelArt.TabIndex = 1
        Me.LabelArt.Text = "Data:"
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(143, 12)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(225, 21)
        Me.Button6.TabIndex = 0
        Me.Button6.Text = "Ophalen artikelen"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.checktm)
        Me.TabPage5.Controls.Add(Me.datagrid_proefsaldi)
        Me.TabPage5.Controls.Add(Me.Label24)
        Me.TabPage5.Controls.Add(Me.Label23)
        Me.TabPage5.Controls.Add(Me.txtPn)
        Me.TabPage5.Controls.Add(Me.txtJrTm)
        Me.TabPage5.Controls.Add(Me.txtJrVanaf)
        Me.TabPage5.Controls.Add(Me.Button5)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage5.Size = New System.Drawing.Size(1159, 670)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "Periode-saldi"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'checktm
        '
        Me.checktm.AutoSize = True
        Me.checktm.Location = New System.Drawing.Point(241, 8)
        Me.checktm.Name = "checktm"
        Me.checktm.Size = New System.Drawing.Size(84, 17)
        Me.checktm.TabIndex = 4
        Me.checktm.Text = "T/m periode"
        Me.checktm.UseVisualStyleBackColor = True
        '
        'datagrid_proefsaldi
        '
        Me.datagrid_proefsaldi.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.datagrid_proefsaldi.Location = New System.Drawing.Point(17, 42)
        Me.datagrid_proefsaldi.Name = "datagrid_proefsaldi"
        Me.datagrid_proefsaldi.Size = New System.Drawing.Size(1137, 490)
        Me.datagrid_proefsaldi.TabIndex = 3
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(327, 10)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(46, 13)
        Me.Label24.TabIndex = 2
        Me.Label24.Text = "Periode:"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(111, 10)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(23, 13)
        Me.Label23.TabIndex = 2
        Me.Label23.Text = "t/m"
        '
        'txtPn
        '
        Me.txtPn.Location = New System.Drawing.Point(377, 8)
        Me.txtPn.Maximum = New Decimal(New Integer() {14, 0, 0, 0})
        Me.txtPn.Name = "txtPn"
        Me.txtPn.Size = New System.Drawing.Size(48, 20)
        Me.txtPn.TabIndex = 1
        Me.txtPn.Value = New Decimal(New Integer() {4, 0, 0, 0})
        '
        'txtJrTm
        '
        Me.txtJrTm.Location = New System.Drawing.Point(139, 6)
        Me.txtJrTm.Maximum = New Decimal(New Integer() {2099, 0, 0, 0})
        Me.txtJrTm.Minimum = New Decimal(New Integer() {1980, 0, 0, 0})
        Me.txtJrTm.Name = "txtJrTm"
        Me.txtJrTm.Size = New System.Drawing.Size(90, 20)
        Me.txtJrTm.TabIndex = 1
        Me.txtJrTm.Value = New Decimal(New Integer() {2013, 0, 0, 0})
        '
        'txtJrVanaf
        '
        Me.txtJrVanaf.Location = New System.Drawing.Point(17, 6)
        Me.txtJrVanaf.Maximum = New Decimal(New Integer() {2099, 0, 0, 0})
        Me.txtJrVanaf.Minimum = New Decimal(New Integer() {1980, 0, 0, 0})
        Me.txtJrVanaf.Name = "txtJrVanaf"
        Me.txtJrVanaf.Size = New System.Drawing.Size(90, 20)
        Me.txtJrVanaf.TabIndex = 1
        Me.txtJrVanaf.Value = New Decimal(New Integer() {2012, 0, 0, 0})
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(431, 6)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(160, 23)
        Me.Button5.TabIndex = 0
        Me.Button5.Text = "Periode-saldi"
        Me.Button5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button5.UseVisualStyleBackColor = True
        '
        'TabPage9
        '
        Me.TabPage9.Controls.Add(Me.Button19)
        Me.TabPage9.Controls.Add(Me.NumericUpDown1)
        Me.TabPage9.Controls.Add(Me.DataGridView7)
        Me.TabPage9.Location = New System.Drawing.Point(4, 22)
        Me.TabPage9.Name = "TabPage9"
        Me.TabPage9.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage9.Size = New System.Drawing.Size(1159, 670)
        Me.TabPage9.TabIndex = 6
        Me.TabPage9.Text = "Grootboekmutaties"
        Me.TabPage9.UseVisualStyleBackColor = True
        '
        'Button19
        '
        Me.Button19.Location = New System.Drawing.Point(68, 5)
        Me.Button19.Name = "Button19"
        Me.Button19.Size = New System.Drawing.Size(75, 23)
        Me.Button19.TabIndex = 2
        Me.Button19.Text = "OK"
        Me.Button19.UseVisualStyleBackColor = True
        '
        'NumericUpDown1
        '
        Me.NumericUpDown1.Location = New System.Drawing.Point(9, 6)
        Me.NumericUpDown1.Maximum = New Decimal(New Integer() {2099, 0, 0, 0})
        Me.NumericUpDown1.Minimum = New Decimal(New Integer() {1900, 0, 0, 0})
        Me.NumericUpDown1.Name = "NumericUpDown1"
        Me.NumericUpDown1.Size = New System.Drawing.Size(56, 20)
        Me.NumericUpDown1.TabIndex = 1
        Me.NumericUpDown1.Value = New Decimal(New Integer() {2013, 0, 0, 0})
        '
        'DataGridView7
        '
        Me.DataGridView7.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView7.Location = New System.Drawing.Point(6, 31)
        Me.DataGridView7.Name = "DataGridView7"
        Me.DataGridView7.Size = New System.Drawing.Size(1147, 633)
        Me.DataGridView7.TabIndex = 0
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.Panel2)
        Me.TabPage3.Controls.Add(Me.Panel1)
        Me.TabPage3.Controls.Add(Me.txtOphFactNr)
        Me.TabPage3.Controls.Add(Me.txtOphJr)
        Me.TabPage3.Controls.Add(Me.Label15)
        Me.TabPage3.Controls.Add(Me.txtOphDagb)
        Me.TabPage3.Controls.Add(Me.Label5)
        Me.TabPage3.Controls.Add(Me.Button3)
        Me.TabPage3.Controls.Add(Me.txtFactNr)
        Me.TabPage3.Controls.Add(Me.txtPrimarykey)
        Me.TabPage3.Controls.Add(Me.DataGridView6)
        Me.TabPage3.Controls.Add(Me.DataGridView4)
        Me.TabPage3.Controls.Add(Me.Button2)
        Me.TabPage3.Controls.Add(Me.txtCreNrInfo)
        Me.TabPage3.Controls.Add(Me.txtFactNrInfo)
        Me.TabPage3.Controls.Add(Me.Label19)
        Me.TabPage3.Controls.Add(Me.Label17)
        Me.TabPage3.Controls.Add(Me.Label21)
        Me.TabPage3.Controls.Add(Me.Label22)
        Me.TabPage3.Controls.Add(Me.Label18)
        Me.TabPage3.Controls.Add(Me.Label20)
        Me.TabPage3.Controls.Add(Me.Label16)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(1159, 670)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Journaalposten"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.btnMeerdereJournaalpostenAPI)
        Me.Panel2.Controls.Add(Me.btnJournaalpostJSON)
        Me.Panel2.Location = New System.Drawing.Point(325, 12)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(242, 250)
        Me.Panel2.TabIndex = 27
        '
        'btnMeerdereJournaalpostenAPI
        '
        Me.btnMeerdereJournaalpostenAPI.Location = New System.Drawing.Point(14, 38)
        Me.btnMeerdereJournaalpostenAPI.Name = "btnMeerdereJournaalpostenAPI"
        Me.btnMeerdereJournaalpostenAPI.Size = New System.Drawing.Size(224, 23)
        Me.btnMeerdereJournaalpostenAPI.TabIndex = 7
        Me.btnMeerdereJournaalpostenAPI.Text = "2 journaalposten (uitsplitsing) (XML/API)"
        Me.btnMeerdereJournaalpostenAPI.UseVisualStyleBackColor = True
        '
        'btnJournaalpostJSON
        '
        Me.btnJournaalpostJSON.Location = New System.Drawing.Point(12, 7)
        Me.btnJournaalpostJSON.Name = "btnJournaalpostJSON"
        Me.btnJournaalpostJSON.Size = New System.Drawing.Size(227, 24)
        Me.btnJournaalpostJSON.TabIndex = 5
        Me.btnJournaalpostJSON.Text = "Maak 1 journaalpost (XML/API)"
        Me.btnJournaalpostJSON.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Label27)
        Me.Panel1.Controls.Add(Me.Label26)
        Me.Panel1.Controls.Add(Me.txtfactboekingsregel)
        Me.Panel1.Controls.Add(Me.chkdigdos)
        Me.Panel1.Controls.Add(Me.btnDeleteJournaalpost)
        Me.Panel1.Controls.Add(Me.btnPasJournaalpostAan)
        Me.Panel1.Controls.Add(Me.btnMaakJournaalpost)
        Me.Panel1.Controls.Add(Me.btnMeerdereJournaalposten)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.txtOmschr)
        Me.Panel1.Location = New System.Drawing.Point(5, 12)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(314, 250)
        Me.Panel1.TabIndex = 26
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(9, 92)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(110, 13)
        Me.Label27.TabIndex = 27
        Me.Label27.Text = "Intern factuurnummer:"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(111, 112)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(181, 13)
        Me.Label26.TabIndex = 27
        Me.Label26.Text = "Standaard wordt deze opgenummerd"
        '
        'txtfactboekingsregel
        '
        Me.txtfactboekingsregel.Location = New System.Drawing.Point(11, 108)
        Me.txtfactboekingsregel.Name = "txtfactboekingsregel"
        Me.txtfactboekingsregel.Size = New System.Drawing.Size(92, 20)
        Me.txtfactboekingsregel.TabIndex = 26
        Me.txtfactboekingsregel.Text = "0"
        '
        'chkdigdos
        '
        Me.chkdigdos.AutoSize = True
        Me.chkdigdos.Checked = True
        Me.chkdigdos.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkdigdos.Location = New System.Drawing.Point(12, 68)
        Me.chkdigdos.Name = "chkdigdos"
        Me.chkdigdos.Size = New System.Drawing.Size(290, 17)
        Me.chkdigdos.TabIndex = 25
        Me.chkdigdos.Text = "Plaats dossierstuk bij journaalpost voorbeeldbestand.pdf"
        Me.chkdigdos.UseVisualStyleBackColor = True
        '
        'btnDeleteJournaalpost
        '
        Me.btnDeleteJournaalpost.Enabled = False
        Me.btnDeleteJournaalpost.Location = New System.Drawing.Point(11, 214)
        Me.btnDeleteJournaalpost.Name = "btnDeleteJournaalpost"
        Me.btnDeleteJournaalpost.Size = New System.Drawing.Size(206, 23)
        Me.btnDeleteJournaalpost.TabIndex = 12
        Me.btnDeleteJournaalpost.Text = "Verwijder journaalpost"
        Me.btnDeleteJournaalpost.UseVisualStyleBackColor = True
        '
        'txtOphFactNr
        '
        Me.txtOphFactNr.Location = New System.Drawing.Point(795, 242)
        Me.txtOphFactNr.Name = "txtOphFactNr"
        Me.txtOphFactNr.Size = New System.Drawing.Size(100, 20)
        Me.txtOphFactNr.TabIndex = 24
        '
        'txtOphJr
        '
        Me.txtOphJr.Location = New System.Drawing.Point(689, 242)
        Me.txtOphJr.Name = "txtOphJr"
        Me.txtOphJr.Size = New System.Drawing.Size(100, 20)
        Me.txtOphJr.TabIndex = 24
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(283, 318)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(83, 13)
        Me.Label15.TabIndex = 9
        Me.Label15.Text = "Factuurnummer:"
        '
        'txtOphDagb
        '
        Me.txtOphDagb.Location = New System.Drawing.Point(578, 242)
        Me.txtOphDagb.Name = "txtOphDagb"
        Me.txtOphDagb.Size = New System.Drawing.Size(100, 20)
        Me.txtOphDagb.TabIndex = 24
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(983, 238)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(171, 22)
        Me.Button3.TabIndex = 23
        Me.Button3.Text = "Ophalen journaalpost"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'txtFactNr
        '
        Me.txtFactNr.Location = New System.Drawing.Point(284, 334)
        Me.txtFactNr.Name = "txtFactNr"
        Me.txtFactNr.ReadOnly = True
        Me.txtFactNr.Size = New System.Drawing.Size(79, 20)
        Me.txtFactNr.TabIndex = 0
        '
        'DataGridView6
        '
        Me.DataGridView6.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView6.Location = New System.Drawing.Point(578, 268)
        Me.DataGridView6.Name = "DataGridView6"
        Me.DataGridView6.Size = New System.Drawing.Size(576, 80)
        Me.DataGridView6.TabIndex = 15
        '
        'DataGridView4
        '
        Me.DataGridView4.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView4.Location = New System.Drawing.Point(578, 106)
        Me.DataGridView4.Name = "DataGridView4"
        Me.DataGridView4.Size = New System.Drawing.Size(576, 80)
        Me.DataGridView4.TabIndex = 15
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(1046, 65)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(108, 22)
        Me.Button2.TabIndex = 22
        Me.Button2.Text = "Ophalen factinfo"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'txtCreNrInfo
        '
        Me.txtCreNrInfo.Location = New System.Drawing.Point(578, 68)
        Me.txtCreNrInfo.Name = "txtCreNrInfo"
        Me.txtCreNrInfo.Size = New System.Drawing.Size(100, 20)
        Me.txtCreNrInfo.TabIndex = 20
        '
        'txtFactNrInfo
        '
        Me.txtFactNrInfo.Location = New System.Drawing.Point(689, 67)
        Me.txtFactNrInfo.Name = "txtFactNrInfo"
        Me.txtFactNrInfo.Size = New System.Drawing.Size(100, 20)
        Me.txtFactNrInfo.TabIndex = 21
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(575, 204)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(110, 13)
        Me.Label19.TabIndex = 9
        Me.Label19.Text = "Ophalen journaalpost:"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(575, 25)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(175, 13)
        Me.Label17.TabIndex = 9
        Me.Label17.Text = "Ophalen crediteur-factuurinformatie:"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(575, 226)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(54, 13)
        Me.Label21.TabIndex = 9
        Me.Label21.Text = "Dagboek:"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(792, 226)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(82, 13)
        Me.Label22.TabIndex = 9
        Me.Label22.Text = "Intern factuurnr:"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(575, 51)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(89, 13)
        Me.Label18.TabIndex = 9
        Me.Label18.Text = "Crediteurnummer:"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(686, 226)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(30, 13)
        Me.Label20.TabIndex = 9
        Me.Label20.Text = "Jaar:"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(686, 51)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(83, 13)
        Me.Label16.TabIndex = 9
        Me.Label16.Text = "Factuurnummer:"
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.TextBox1)
        Me.TabPage4.Controls.Add(Me.Button21)
        Me.TabPage4.Controls.Add(Me.Button20)
        Me.TabPage4.Controls.Add(Me.Label25)
        Me.TabPage4.Controls.Add(Me.btnCreateNewDeb)
        Me.TabPage4.Controls.Add(Me.txtZKSLNieuw)
        Me.TabPage4.Controls.Add(Me.txtNrNieuw)
        Me.TabPage4.Controls.Add(Me.btnDeleteStamTabelRecord)
        Me.TabPage4.Controls.Add(Me.btnUpdateStamTabelRecord)
        Me.TabPage4.Controls.Add(Me.txtDebNr)
        Me.TabPage4.Controls.Add(Me.txtDebNaam)
        Me.TabPage4.Controls.Add(Me.Label12)
        Me.TabPage4.Controls.Add(Me.Label11)
        Me.TabPage4.Controls.Add(Me.Label9)
        Me.TabPage4.Controls.Add(Me.Label10)
        Me.TabPage4.Controls.Add(Me.Label31)
        Me.TabPage4.Controls.Add(Me.Label30)
        Me.TabPage4.Controls.Add(Me.Label1)
        Me.TabPage4.Controls.Add(Me.Label7)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(1159, 670)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Muteren stamtabel"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(547, 52)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(100, 20)
        Me.TextBox1.TabIndex = 20
        '
        'Button21
        '
        Me.Button21.Location = New System.Drawing.Point(547, 100)
        Me.Button21.Name = "Button21"
        Me.Button21.Size = New System.Drawing.Size(100, 23)
        Me.Button21.TabIndex = 19
        Me.Button21.Text = "Aanmaken"
        Me.Button21.UseVisualStyleBackColor = True
        '
        'Button20
        '
        Me.Button20.Location = New System.Drawing.Point(14, 257)
        Me.Button20.Name = "Button20"
        Me.Button20.Size = New System.Drawing.Size(154, 23)
        Me.Button20.TabIndex = 18
        Me.Button20.Text = "Maak artikel/werksoort aan"
        Me.Button20.UseVisualStyleBackColor = True
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(13, 231)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(92, 13)
        Me.Label25.TabIndex = 16
        Me.Label25.Text = "Aanmaken artikel:"
        '
        'btnCreateNewDeb
        '
        Me.btnCreateNewDeb.Location = New System.Drawing.Point(9, 79)
        Me.btnCreateNewDeb.Name = "btnCreateNewDeb"
        Me.btnCreateNewDeb.Size = New System.Drawing.Size(159, 23)
        Me.btnCreateNewDeb.TabIndex = 15
        Me.btnCreateNewDeb.Text = "Maak debiteur aan"
        Me.btnCreateNewDeb.UseVisualStyleBackColor = True
        '
        'txtZKSLNieuw
        '
        Me.txtZKSLNieuw.Location = New System.Drawing.Point(9, 53)
        Me.txtZKSLNieuw.MaxLength = 20
        Me.txtZKSLNieuw.Name = "txtZKSLNieuw"
        Me.txtZKSLNieuw.Size = New System.Drawing.Size(159, 20)
        Me.txtZKSLNieuw.TabIndex = 14
        '
        'txtNrNieuw
        '
        Me.txtNrNieuw.Enabled = False
        Me.txtNrNieuw.Location = New System.Drawing.Point(9, 161)
        Me.txtNrNieuw.Name = "txtNrNieuw"
        Me.txtNrNieuw.Size = New System.Drawing.Size(159, 20)
        Me.txtNrNieuw.TabIndex = 13
        '
        'btnDeleteStamTabelRecord
        '
        Me.btnDeleteStamTabelRecord.Location = New System.Drawing.Point(220, 158)
        Me.btnDeleteStamTabelRecord.Name = "btnDeleteStamTabelRecord"
        Me.btnDeleteStamTabelRecord.Size = New System.Drawing.Size(137, 23)
        Me.btnDeleteStamTabelRecord.TabIndex = 12
        Me.btnDeleteStamTabelRecord.Text = "Verwijder debiteur"
        Me.btnDeleteStamTabelRecord.UseVisualStyleBackColor = True
        '
        'btnUpdateStamTabelRecord
        '
        Me.btnUpdateStamTabelRecord.Location = New System.Drawing.Point(220, 129)
        Me.btnUpdateStamTabelRecord.Name = "btnUpdateStamTabelRecord"
        Me.btnUpdateStamTabelRecord.Size = New System.Drawing.Size(137, 23)
        Me.btnUpdateStamTabelRecord.TabIndex = 11
        Me.btnUpdateStamTabelRecord.Text = "Pas debiteur aan"
        Me.btnUpdateStamTabelRecord.UseVisualStyleBackColor = True
        '
        'txtDebNr
        '
        Me.txtDebNr.Location = New System.Drawing.Point(220, 52)
        Me.txtDebNr.MaxLength = 40
        Me.txtDebNr.Name = "txtDebNr"
        Me.txtDebNr.Size = New System.Drawing.Size(88, 20)
        Me.txtDebNr.TabIndex = 10
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(6, 37)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(37, 13)
        Me.Label12.TabIndex = 9
        Me.Label12.Text = "ZKSL:"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(6, 145)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(80, 13)
        Me.Label11.TabIndex = 9
        Me.Label11.Text = "Nieuw nummer:"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(220, 36)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(26, 13)
        Me.Label9.TabIndex = 9
        Me.Label9.Text = "NR:"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(6, 12)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(102, 13)
        Me.Label10.TabIndex = 9
        Me.Label10.Text = "Aanmaken debiteur:"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(544, 11)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(154, 13)
        Me.Label30.TabIndex = 9
        Me.Label30.Text = "Aanmaken incasso-machtiging:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(220, 11)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(104, 13)
        Me.Label1.TabIndex = 9
        Me.Label1.Text = "Aanpassen debiteur:"
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.lblOrdnr)
        Me.TabPage6.Controls.Add(Me.txtOrdNr)
        Me.TabPage6.Controls.Add(Me.ButtonVerkord)
        Me.TabPage6.Location = New System.Drawing.Point(4, 22)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Size = New System.Drawing.Size(1159, 670)
        Me.TabPage6.TabIndex = 5
        Me.TabPage6.Text = "Verkooporder"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'lblOrdnr
        '
        Me.lblOrdnr.AutoSize = True
        Me.lblOrdnr.Location = New System.Drawing.Point(13, 22)
        Me.lblOrdnr.Name = "lblOrdnr"
        Me.lblOrdnr.Size = New System.Drawing.Size(104, 13)
        Me.lblOrdnr.TabIndex = 2
        Me.lblOrdnr.Text = "Nieuw ordernummer:"
        '
        'txtOrdNr
        '
        Me.txtOrdNr.Enabled = False
        Me.txtOrdNr.Location = New System.Drawing.Point(119, 19)
        Me.txtOrdNr.Name = "txtOrdNr"
        Me.txtOrdNr.Size = New System.Drawing.Size(155, 20)
        Me.txtOrdNr.TabIndex = 1
        '
        'ButtonVerkord
        '
        Me.ButtonVerkord.Location = New System.Drawing.Point(16, 68)
        Me.ButtonVerkord.Name = "ButtonVerkord"
        Me.ButtonVerkord.Size = New System.Drawing.Size(258, 23)
        Me.ButtonVerkord.TabIndex = 0
        Me.ButtonVerkord.Text = "Maak verkooporder"
        Me.ButtonVerkord.UseVisualStyleBackColor = True
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(544, 36)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(47, 13)
        Me.Label31.TabIndex = 9
        Me.Label31.Text = "Deb.Nr.:"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1172, 723)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.lblKeepSession)
        Me.MaximizeBox = False
        Me.Name = "Form1"
        Me.Text = "garnebex.imuisonline.com 2.5 (juli 2014)"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabControl2.ResumeLayout(False)
        Me.TabPage7.ResumeLayout(False)
        Me.TabPage7.PerformLayout()
        CType(Me.DataGridView5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage8.ResumeLayout(False)
        Me.TabPage8.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridViewArt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        CType(Me.datagrid_proefsaldi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtJrTm, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtJrVanaf, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage9.ResumeLayout(False)
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.DataGridView6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.TabPage6.ResumeLayout(False)
        Me.TabPage6.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
