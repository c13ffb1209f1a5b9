<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOptions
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmOptions))
        Me.pnlLanguage = New System.Windows.Forms.Panel()
        Me.rbnHebrew = New System.Windows.Forms.RadioButton()
        Me.rbnEnglish = New System.Windows.Forms.RadioButton()
        Me.Tc1 = New System.Windows.Forms.TabControl()
        Me.tpAbout = New System.Windows.Forms.TabPage()
        Me.lnkCredit = New System.Windows.Forms.LinkLabel()
        Me.lnkUpdate = New System.Windows.Forms.LinkLabel()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.lnkWebsite = New System.Windows.Forms.LinkLabel()
        Me.lnkMail = New System.Windows.Forms.LinkLabel()
        Me.lblAuthor = New System.Windows.Forms.Label()
        Me.pnlLogo = New System.Windows.Forms.Panel()
        Me.pctLogo = New System.Windows.Forms.PictureBox()
        Me.tpInterface = New System.Windows.Forms.TabPage()
        Me.pnlJewish = New System.Windows.Forms.Panel()
        Me.rbnJewishNo = New System.Windows.Forms.RadioButton()
        Me.rbnJewishYes = New System.Windows.Forms.RadioButton()
        Me.lblJewish = New System.Windows.Forms.Label()
        Me.lblLang = New System.Windows.Forms.Label()
        Me.pnlRight = New System.Windows.Forms.Panel()
        Me.pnlLeft = New System.Windows.Forms.Panel()
        Me.tpFeedback = New System.Windows.Forms.TabPage()
        Me.lblFeedBackTitle = New System.Windows.Forms.Label()
        Me.lblEmailAddress = New System.Windows.Forms.Label()
        Me.lblFeedBack = New System.Windows.Forms.Label()
        Me.txtFeedback = New System.Windows.Forms.TextBox()
        Me.txtMailAddress = New System.Windows.Forms.TextBox()
        Me.btnSendFeedback = New System.Windows.Forms.Button()
        Me.tpLicense = New System.Windows.Forms.TabPage()
        Me.btnImport = New System.Windows.Forms.Button()
        Me.btnCheckLicenceStatus = New System.Windows.Forms.Button()
        Me.lblLicence = New System.Windows.Forms.Label()
        Me.tpOthers = New System.Windows.Forms.TabPage()
        Me.chkInternet = New System.Windows.Forms.CheckBox()
        Me.chkEnableDryContact = New System.Windows.Forms.CheckBox()
        Me.lblComm = New System.Windows.Forms.Label()
        Me.cmbDefaultComm = New System.Windows.Forms.ComboBox()
        Me.btnTeamViewer = New System.Windows.Forms.Button()
        Me.chkShowSimulationButton = New System.Windows.Forms.CheckBox()
        Me.nudVolume = New System.Windows.Forms.NumericUpDown()
        Me.lblVolume = New System.Windows.Forms.Label()
        Me.btnPlayManualSound = New System.Windows.Forms.Button()
        Me.lblManuelAlarmFile = New System.Windows.Forms.Label()
        Me.btnSelectManuelAlarmFile = New System.Windows.Forms.Button()
        Me.cmbAudioDevices = New System.Windows.Forms.ComboBox()
        Me.lblAudioDevices = New System.Windows.Forms.Label()
        Me.lblOthers = New System.Windows.Forms.Label()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.tsbHelp = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbShowTables = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbRecord = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbCutMusic = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.tpCleverSign = New System.Windows.Forms.TabPage()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.btnProspect = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.btnCleverSignWebSite = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.pnlRbnOptions = New System.Windows.Forms.Panel()
        Me.rbnAbout = New System.Windows.Forms.RadioButton()
        Me.rbnCleverSign = New System.Windows.Forms.RadioButton()
        Me.rbnOther = New System.Windows.Forms.RadioButton()
        Me.rbnLicense = New System.Windows.Forms.RadioButton()
        Me.rbnLanguage = New System.Windows.Forms.RadioButton()
        Me.rbnFeedback = New System.Windows.Forms.RadioButton()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.BtnOK = New System.Windows.Forms.Button()
        Me.lblAdvanceOptions = New System.Windows.Forms.Label()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.pnlLanguage.SuspendLayout()
        Me.Tc1.SuspendLayout()
        Me.tpAbout.SuspendLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlLogo.SuspendLayout()
        CType(Me.pctLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpInterface.SuspendLayout()
        Me.pnlJewish.SuspendLayout()
        Me.tpFeedback.SuspendLayout()
        Me.tpLicense.SuspendLayout()
        Me.tpOthers.SuspendLayout()
        CType(Me.nudVolume, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip1.SuspendLayout()
        Me.tpCleverSign.SuspendLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlRbnOptions.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlLanguage
        '
        Me.pnlLanguage.BackColor = System.Drawing.Color.Transparent
        Me.pnlLanguage.Controls.Add(Me.rbnHebrew)
        Me.pnlLanguage.Controls.Add(Me.rbnEnglish)
        Me.pnlLanguage.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlLanguage.ForeColor = System.Drawing.Color.FromArgb(CType(CType(214, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.pnlLanguage.Location = New System.Drawing.Point(33, 60)
        Me.pnlLanguage.Name = "pnlLanguage"
        Me.pnlLanguage.Size = New System.Drawing.Size(258, 71)
        Me.pnlLanguage.TabIndex = 25
        '
        'rbnHebrew
        '
        Me.rbnHebrew.BackColor = System.Drawing.Color.Transparent
        Me.rbnHebrew.Dock = System.Windows.Forms.DockStyle.Top
        Me.rbnHebrew.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.rbnHebrew.ForeColor = System.Drawing.Color.FromArgb(CType(CType(214, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.rbnHebrew.Location = New System.Drawing.Point(0, 27)
        Me.rbnHebrew.Name = "rbnHebrew"
        Me.rbnHebrew.Size = New System.Drawing.Size(258, 27)
        Me.rbnHebrew.TabIndex = 2
        Me.rbnHebrew.Text = "עברית"
        Me.rbnHebrew.UseVisualStyleBackColor = False
        '
        'rbnEnglish
        '
        Me.rbnEnglish.BackColor = System.Drawing.Color.Transparent
        Me.rbnEnglish.Checked = True
        Me.rbnEnglish.Dock = System.Windows.Forms.DockStyle.Top
        Me.rbnEnglish.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.rbnEnglish.ForeColor = System.Drawing.Color.FromArgb(CType(CType(214, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.rbnEnglish.Location = New System.Drawing.Point(0, 0)
        Me.rbnEnglish.Name = "rbnEnglish"
        Me.rbnEnglish.Size = New System.Drawing.Size(258, 27)
        Me.rbnEnglish.TabIndex = 1
        Me.rbnEnglish.TabStop = True
        Me.rbnEnglish.Text = "English"
        Me.rbnEnglish.UseVisualStyleBackColor = False
        '
        'Tc1
        '
        Me.Tc1.Controls.Add(Me.tpAbout)
        Me.Tc1.Controls.Add(Me.tpInterface)
        Me.Tc1.Controls.Add(Me.tpFeedback)
        Me.Tc1.Controls.Add(Me.tpLicense)
        Me.Tc1.Controls.Add(Me.tpOthers)
        Me.Tc1.Controls.Add(Me.tpCleverSign)
        Me.Tc1.Location = New System.Drawing.Point(-2, 25)
        Me.Tc1.Name = "Tc1"
        Me.Tc1.SelectedIndex = 0
        Me.Tc1.Size = New System.Drawing.Size(332, 428)
        Me.Tc1.TabIndex = 94
        '
        'tpAbout
        '
        Me.tpAbout.BackColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(231, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.tpAbout.BackgroundImage = CType(resources.GetObject("tpAbout.BackgroundImage"), System.Drawing.Image)
        Me.tpAbout.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.tpAbout.Controls.Add(Me.lnkCredit)
        Me.tpAbout.Controls.Add(Me.lnkUpdate)
        Me.tpAbout.Controls.Add(Me.PictureBox4)
        Me.tpAbout.Controls.Add(Me.PictureBox3)
        Me.tpAbout.Controls.Add(Me.PictureBox2)
        Me.tpAbout.Controls.Add(Me.lnkWebsite)
        Me.tpAbout.Controls.Add(Me.lnkMail)
        Me.tpAbout.Controls.Add(Me.lblAuthor)
        Me.tpAbout.Controls.Add(Me.pnlLogo)
        Me.tpAbout.Location = New System.Drawing.Point(4, 22)
        Me.tpAbout.Name = "tpAbout"
        Me.tpAbout.Padding = New System.Windows.Forms.Padding(3)
        Me.tpAbout.Size = New System.Drawing.Size(324, 402)
        Me.tpAbout.TabIndex = 0
        Me.tpAbout.Text = "about"
        '
        'lnkCredit
        '
        Me.lnkCredit.BackColor = System.Drawing.Color.Transparent
        Me.lnkCredit.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lnkCredit.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lnkCredit.ForeColor = System.Drawing.Color.FromArgb(CType(CType(214, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.lnkCredit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lnkCredit.LinkColor = System.Drawing.Color.FromArgb(CType(CType(214, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.lnkCredit.Location = New System.Drawing.Point(3, 378)
        Me.lnkCredit.Name = "lnkCredit"
        Me.lnkCredit.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lnkCredit.Size = New System.Drawing.Size(318, 21)
        Me.lnkCredit.TabIndex = 125
        Me.lnkCredit.TabStop = True
        Me.lnkCredit.Text = "עיצוב האייקונים: איקוניה"
        Me.lnkCredit.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lnkUpdate
        '
        Me.lnkUpdate.BackColor = System.Drawing.Color.Transparent
        Me.lnkUpdate.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.lnkUpdate.ForeColor = System.Drawing.Color.FromArgb(CType(CType(214, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.lnkUpdate.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lnkUpdate.LinkColor = System.Drawing.Color.FromArgb(CType(CType(214, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.lnkUpdate.Location = New System.Drawing.Point(23, 331)
        Me.lnkUpdate.Name = "lnkUpdate"
        Me.lnkUpdate.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lnkUpdate.Size = New System.Drawing.Size(271, 25)
        Me.lnkUpdate.TabIndex = 126
        Me.lnkUpdate.TabStop = True
        Me.lnkUpdate.Text = "עדכן גירסת התוכנה"
        Me.lnkUpdate.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lnkUpdate.Visible = False
        '
        'PictureBox4
        '
        Me.PictureBox4.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox4.Image = CType(resources.GetObject("PictureBox4.Image"), System.Drawing.Image)
        Me.PictureBox4.Location = New System.Drawing.Point(146, 305)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(25, 24)
        Me.PictureBox4.TabIndex = 123
        Me.PictureBox4.TabStop = False
        Me.PictureBox4.Visible = False
        '
        'PictureBox3
        '
        Me.PictureBox3.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(146, 242)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(25, 24)
        Me.PictureBox3.TabIndex = 122
        Me.PictureBox3.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(146, 178)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(25, 20)
        Me.PictureBox2.TabIndex = 121
        Me.PictureBox2.TabStop = False
        '
        'lnkWebsite
        '
        Me.lnkWebsite.BackColor = System.Drawing.Color.Transparent
        Me.lnkWebsite.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.lnkWebsite.ForeColor = System.Drawing.Color.FromArgb(CType(CType(214, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.lnkWebsite.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lnkWebsite.LinkColor = System.Drawing.Color.FromArgb(CType(CType(214, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.lnkWebsite.Location = New System.Drawing.Point(23, 269)
        Me.lnkWebsite.Name = "lnkWebsite"
        Me.lnkWebsite.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lnkWebsite.Size = New System.Drawing.Size(271, 25)
        Me.lnkWebsite.TabIndex = 16
        Me.lnkWebsite.TabStop = True
        Me.lnkWebsite.Text = "http://www.bellsoft.example"
        Me.lnkWebsite.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lnkMail
        '
        Me.lnkMail.BackColor = System.Drawing.Color.Transparent
        Me.lnkMail.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.lnkMail.ForeColor = System.Drawing.Color.FromArgb(CType(CType(214, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.lnkMail.LinkColor = System.Drawing.Color.FromArgb(CType(CType(214, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.lnkMail.Location = New System.Drawing.Point(23, 201)
        Me.lnkMail.Name = "lnkMail"
        Me.lnkMail.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lnkMail.Size = New System.Drawing.Size(271, 25)
        Me.lnkMail.TabIndex = 23
        Me.lnkMail.TabStop = True
        Me.lnkMail.Text = "support@bellsoft.example"
        Me.lnkMail.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblAuthor
        '
        Me.lblAuthor.BackColor = System.Drawing.Color.Transparent
        Me.lblAuthor.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblAuthor.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.lblAuthor.ForeColor = System.Drawing.Color.FromArgb(CType(CType(214, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.lblAuthor.Location = New System.Drawing.Point(3, 105)
        Me.lblAuthor.Name = "lblAuthor"
        Me.lblAuthor.Size = New System.Drawing.Size(318, 71)
        Me.lblAuthor.TabIndex = 15
        Me.lblAuthor.Text = "פותח ע""י בלסופט" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "רח' הדוגמה 1  עיר לדוגמה 0000000" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "טל' 03-5550100"
        Me.lblAuthor.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnlLogo
        '
        Me.pnlLogo.BackColor = System.Drawing.Color.Transparent
        Me.pnlLogo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pnlLogo.Controls.Add(Me.pctLogo)
        Me.pnlLogo.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlLogo.Location = New System.Drawing.Point(3, 3)
        Me.pnlLogo.Name = "pnlLogo"
        Me.pnlLogo.Size = New System.Drawing.Size(318, 102)
        Me.pnlLogo.TabIndex = 118
        '
        'pctLogo
        '
        Me.pctLogo.BackColor = System.Drawing.Color.Transparent
        Me.pctLogo.BackgroundImage = CType(resources.GetObject("pctLogo.BackgroundImage"), System.Drawing.Image)
        Me.pctLogo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.pctLogo.Location = New System.Drawing.Point(-2, 3)
        Me.pctLogo.Name = "pctLogo"
        Me.pctLogo.Size = New System.Drawing.Size(327, 99)
        Me.pctLogo.TabIndex = 0
        Me.pctLogo.TabStop = False
        '
        'tpInterface
        '
        Me.tpInterface.BackColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(231, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.tpInterface.BackgroundImage = CType(resources.GetObject("tpInterface.BackgroundImage"), System.Drawing.Image)
        Me.tpInterface.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.tpInterface.Controls.Add(Me.pnlJewish)
        Me.tpInterface.Controls.Add(Me.lblJewish)
        Me.tpInterface.Controls.Add(Me.pnlLanguage)
        Me.tpInterface.Controls.Add(Me.lblLang)
        Me.tpInterface.Controls.Add(Me.pnlRight)
        Me.tpInterface.Controls.Add(Me.pnlLeft)
        Me.tpInterface.Location = New System.Drawing.Point(4, 22)
        Me.tpInterface.Name = "tpInterface"
        Me.tpInterface.Padding = New System.Windows.Forms.Padding(3)
        Me.tpInterface.Size = New System.Drawing.Size(324, 402)
        Me.tpInterface.TabIndex = 1
        Me.tpInterface.Text = "Interface"
        '
        'pnlJewish
        '
        Me.pnlJewish.BackColor = System.Drawing.Color.Transparent
        Me.pnlJewish.Controls.Add(Me.rbnJewishNo)
        Me.pnlJewish.Controls.Add(Me.rbnJewishYes)
        Me.pnlJewish.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlJewish.ForeColor = System.Drawing.Color.FromArgb(CType(CType(214, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.pnlJewish.Location = New System.Drawing.Point(33, 176)
        Me.pnlJewish.Name = "pnlJewish"
        Me.pnlJewish.Size = New System.Drawing.Size(258, 71)
        Me.pnlJewish.TabIndex = 30
        '
        'rbnJewishNo
        '
        Me.rbnJewishNo.BackColor = System.Drawing.Color.Transparent
        Me.rbnJewishNo.Dock = System.Windows.Forms.DockStyle.Top
        Me.rbnJewishNo.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.rbnJewishNo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(214, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.rbnJewishNo.Location = New System.Drawing.Point(0, 27)
        Me.rbnJewishNo.Name = "rbnJewishNo"
        Me.rbnJewishNo.Size = New System.Drawing.Size(258, 27)
        Me.rbnJewishNo.TabIndex = 2
        Me.rbnJewishNo.Text = "לא"
        Me.rbnJewishNo.UseVisualStyleBackColor = False
        '
        'rbnJewishYes
        '
        Me.rbnJewishYes.BackColor = System.Drawing.Color.Transparent
        Me.rbnJewishYes.Checked = True
        Me.rbnJewishYes.Dock = System.Windows.Forms.DockStyle.Top
        Me.rbnJewishYes.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.rbnJewishYes.ForeColor = System.Drawing.Color.FromArgb(CType(CType(214, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.rbnJewishYes.Location = New System.Drawing.Point(0, 0)
        Me.rbnJewishYes.Name = "rbnJewishYes"
        Me.rbnJewishYes.Size = New System.Drawing.Size(258, 27)
        Me.rbnJewishYes.TabIndex = 1
        Me.rbnJewishYes.TabStop = True
        Me.rbnJewishYes.Text = "כן"
        Me.rbnJewishYes.UseVisualStyleBackColor = False
        '
        'lblJewish
        '
        Me.lblJewish.BackColor = System.Drawing.Color.Transparent
        Me.lblJewish.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblJewish.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Underline)
        Me.lblJewish.ForeColor = System.Drawing.Color.FromArgb(CType(CType(214, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.lblJewish.Location = New System.Drawing.Point(33, 131)
        Me.lblJewish.Name = "lblJewish"
        Me.lblJewish.Size = New System.Drawing.Size(258, 45)
        Me.lblJewish.TabIndex = 31
        Me.lblJewish.Text = "לוח שנה יהודי"
        Me.lblJewish.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblLang
        '
        Me.lblLang.BackColor = System.Drawing.Color.Transparent
        Me.lblLang.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblLang.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Underline)
        Me.lblLang.ForeColor = System.Drawing.Color.FromArgb(CType(CType(214, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.lblLang.Location = New System.Drawing.Point(33, 3)
        Me.lblLang.Name = "lblLang"
        Me.lblLang.Size = New System.Drawing.Size(258, 57)
        Me.lblLang.TabIndex = 27
        Me.lblLang.Text = "בחירת שפת מימשק"
        Me.lblLang.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlRight
        '
        Me.pnlRight.BackColor = System.Drawing.Color.Transparent
        Me.pnlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnlRight.Location = New System.Drawing.Point(291, 3)
        Me.pnlRight.Name = "pnlRight"
        Me.pnlRight.Size = New System.Drawing.Size(30, 396)
        Me.pnlRight.TabIndex = 32
        '
        'pnlLeft
        '
        Me.pnlLeft.BackColor = System.Drawing.Color.Transparent
        Me.pnlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlLeft.Location = New System.Drawing.Point(3, 3)
        Me.pnlLeft.Name = "pnlLeft"
        Me.pnlLeft.Size = New System.Drawing.Size(30, 396)
        Me.pnlLeft.TabIndex = 33
        '
        'tpFeedback
        '
        Me.tpFeedback.BackColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(78, Byte), Integer), CType(CType(162, Byte), Integer))
        Me.tpFeedback.BackgroundImage = CType(resources.GetObject("tpFeedback.BackgroundImage"), System.Drawing.Image)
        Me.tpFeedback.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.tpFeedback.Controls.Add(Me.lblFeedBackTitle)
        Me.tpFeedback.Controls.Add(Me.lblEmailAddress)
        Me.tpFeedback.Controls.Add(Me.lblFeedBack)
        Me.tpFeedback.Controls.Add(Me.txtFeedback)
        Me.tpFeedback.Controls.Add(Me.txtMailAddress)
        Me.tpFeedback.Controls.Add(Me.btnSendFeedback)
        Me.tpFeedback.Location = New System.Drawing.Point(4, 22)
        Me.tpFeedback.Name = "tpFeedback"
        Me.tpFeedback.Padding = New System.Windows.Forms.Padding(3)
        Me.tpFeedback.Size = New System.Drawing.Size(324, 402)
        Me.tpFeedback.TabIndex = 3
        Me.tpFeedback.Text = "Feedback"
        '
        'lblFeedBackTitle
        '
        Me.lblFeedBackTitle.BackColor = System.Drawing.Color.Transparent
        Me.lblFeedBackTitle.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Underline)
        Me.lblFeedBackTitle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(214, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.lblFeedBackTitle.Location = New System.Drawing.Point(26, 127)
        Me.lblFeedBackTitle.Name = "lblFeedBackTitle"
        Me.lblFeedBackTitle.Size = New System.Drawing.Size(272, 20)
        Me.lblFeedBackTitle.TabIndex = 125
        Me.lblFeedBackTitle.Text = "תוכן המכתב"
        Me.lblFeedBackTitle.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblEmailAddress
        '
        Me.lblEmailAddress.BackColor = System.Drawing.Color.Transparent
        Me.lblEmailAddress.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Underline)
        Me.lblEmailAddress.ForeColor = System.Drawing.Color.FromArgb(CType(CType(214, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.lblEmailAddress.Location = New System.Drawing.Point(23, 66)
        Me.lblEmailAddress.Name = "lblEmailAddress"
        Me.lblEmailAddress.Size = New System.Drawing.Size(275, 20)
        Me.lblEmailAddress.TabIndex = 124
        Me.lblEmailAddress.Text = "כתובת דוא""ל של השולח"
        Me.lblEmailAddress.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblFeedBack
        '
        Me.lblFeedBack.BackColor = System.Drawing.Color.Transparent
        Me.lblFeedBack.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblFeedBack.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Underline)
        Me.lblFeedBack.ForeColor = System.Drawing.Color.FromArgb(CType(CType(214, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.lblFeedBack.Location = New System.Drawing.Point(3, 3)
        Me.lblFeedBack.Name = "lblFeedBack"
        Me.lblFeedBack.Size = New System.Drawing.Size(318, 57)
        Me.lblFeedBack.TabIndex = 123
        Me.lblFeedBack.Text = "משוב"
        Me.lblFeedBack.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtFeedback
        '
        Me.txtFeedback.BackColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(231, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtFeedback.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtFeedback.Font = New System.Drawing.Font("Tahoma", 11.0!)
        Me.txtFeedback.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(78, Byte), Integer), CType(CType(162, Byte), Integer))
        Me.txtFeedback.Location = New System.Drawing.Point(23, 150)
        Me.txtFeedback.MaxLength = 0
        Me.txtFeedback.Multiline = True
        Me.txtFeedback.Name = "txtFeedback"
        Me.txtFeedback.Size = New System.Drawing.Size(275, 188)
        Me.txtFeedback.TabIndex = 116
        '
        'txtMailAddress
        '
        Me.txtMailAddress.BackColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(231, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtMailAddress.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtMailAddress.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.txtMailAddress.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(78, Byte), Integer), CType(CType(162, Byte), Integer))
        Me.txtMailAddress.Location = New System.Drawing.Point(23, 89)
        Me.txtMailAddress.MaxLength = 40
        Me.txtMailAddress.Name = "txtMailAddress"
        Me.txtMailAddress.Size = New System.Drawing.Size(275, 26)
        Me.txtMailAddress.TabIndex = 115
        '
        'btnSendFeedback
        '
        Me.btnSendFeedback.BackColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(231, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.btnSendFeedback.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.btnSendFeedback.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(78, Byte), Integer), CType(CType(162, Byte), Integer))
        Me.btnSendFeedback.Image = CType(resources.GetObject("btnSendFeedback.Image"), System.Drawing.Image)
        Me.btnSendFeedback.Location = New System.Drawing.Point(101, 354)
        Me.btnSendFeedback.Name = "btnSendFeedback"
        Me.btnSendFeedback.Size = New System.Drawing.Size(120, 39)
        Me.btnSendFeedback.TabIndex = 114
        Me.btnSendFeedback.Text = "שלח מכתב"
        Me.btnSendFeedback.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnSendFeedback.UseVisualStyleBackColor = False
        '
        'tpLicense
        '
        Me.tpLicense.BackColor = System.Drawing.SystemColors.Control
        Me.tpLicense.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.tpLicense.Controls.Add(Me.btnImport)
        Me.tpLicense.Controls.Add(Me.btnCheckLicenceStatus)
        Me.tpLicense.Controls.Add(Me.lblLicence)
        Me.tpLicense.ForeColor = System.Drawing.Color.FromArgb(CType(CType(101, Byte), Integer), CType(CType(126, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.tpLicense.Location = New System.Drawing.Point(4, 22)
        Me.tpLicense.Name = "tpLicense"
        Me.tpLicense.Padding = New System.Windows.Forms.Padding(3)
        Me.tpLicense.Size = New System.Drawing.Size(324, 402)
        Me.tpLicense.TabIndex = 4
        Me.tpLicense.Text = "License & Updates"
        '
        'btnImport
        '
        Me.btnImport.BackColor = System.Drawing.Color.FromArgb(CType(CType(214, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.btnImport.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.btnImport.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(162, Byte), Integer))
        Me.btnImport.Location = New System.Drawing.Point(168, 364)
        Me.btnImport.Name = "btnImport"
        Me.btnImport.Size = New System.Drawing.Size(143, 29)
        Me.btnImport.TabIndex = 117
        Me.btnImport.Text = "ייבא רישיון"
        Me.btnImport.UseVisualStyleBackColor = False
        '
        'btnCheckLicenceStatus
        '
        Me.btnCheckLicenceStatus.BackColor = System.Drawing.Color.FromArgb(CType(CType(214, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.btnCheckLicenceStatus.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.btnCheckLicenceStatus.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(162, Byte), Integer))
        Me.btnCheckLicenceStatus.Location = New System.Drawing.Point(19, 365)
        Me.btnCheckLicenceStatus.Name = "btnCheckLicenceStatus"
        Me.btnCheckLicenceStatus.Size = New System.Drawing.Size(143, 29)
        Me.btnCheckLicenceStatus.TabIndex = 115
        Me.btnCheckLicenceStatus.Text = "בדוק מצב רישיון"
        Me.btnCheckLicenceStatus.UseVisualStyleBackColor = False
        '
        'lblLicence
        '
        Me.lblLicence.BackColor = System.Drawing.Color.Transparent
        Me.lblLicence.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblLicence.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Underline)
        Me.lblLicence.ForeColor = System.Drawing.Color.FromArgb(CType(CType(214, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.lblLicence.Location = New System.Drawing.Point(3, 3)
        Me.lblLicence.Name = "lblLicence"
        Me.lblLicence.Size = New System.Drawing.Size(318, 46)
        Me.lblLicence.TabIndex = 109
        Me.lblLicence.Text = "רישיון תוכנה"
        Me.lblLicence.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tpOthers
        '
        Me.tpOthers.BackColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(231, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.tpOthers.Controls.Add(Me.chkInternet)
        Me.tpOthers.Controls.Add(Me.chkEnableDryContact)
        Me.tpOthers.Controls.Add(Me.lblComm)
        Me.tpOthers.Controls.Add(Me.cmbDefaultComm)
        Me.tpOthers.Controls.Add(Me.btnTeamViewer)
        Me.tpOthers.Controls.Add(Me.chkShowSimulationButton)
        Me.tpOthers.Controls.Add(Me.nudVolume)
        Me.tpOthers.Controls.Add(Me.lblVolume)
        Me.tpOthers.Controls.Add(Me.btnPlayManualSound)
        Me.tpOthers.Controls.Add(Me.lblManuelAlarmFile)
        Me.tpOthers.Controls.Add(Me.btnSelectManuelAlarmFile)
        Me.tpOthers.Controls.Add(Me.cmbAudioDevices)
        Me.tpOthers.Controls.Add(Me.lblAudioDevices)
        Me.tpOthers.Controls.Add(Me.lblOthers)
        Me.tpOthers.Controls.Add(Me.ToolStrip1)
        Me.tpOthers.Location = New System.Drawing.Point(4, 22)
        Me.tpOthers.Name = "tpOthers"
        Me.tpOthers.Padding = New System.Windows.Forms.Padding(3)
        Me.tpOthers.Size = New System.Drawing.Size(324, 402)
        Me.tpOthers.TabIndex = 9
        Me.tpOthers.Text = "Shonot"
        '
        'chkInternet
        '
        Me.chkInternet.Enabled = False
        Me.chkInternet.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.chkInternet.Location = New System.Drawing.Point(197, 232)
        Me.chkInternet.Name = "chkInternet"
        Me.chkInternet.Size = New System.Drawing.Size(109, 19)
        Me.chkInternet.TabIndex = 206
        Me.chkInternet.Text = "Internet"
        Me.chkInternet.UseVisualStyleBackColor = True
        '
        'chkEnableDryContact
        '
        Me.chkEnableDryContact.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.chkEnableDryContact.Location = New System.Drawing.Point(22, 232)
        Me.chkEnableDryContact.Name = "chkEnableDryContact"
        Me.chkEnableDryContact.Size = New System.Drawing.Size(146, 19)
        Me.chkEnableDryContact.TabIndex = 205
        Me.chkEnableDryContact.Text = "Enable dry contact"
        Me.chkEnableDryContact.UseVisualStyleBackColor = True
        Me.chkEnableDryContact.Visible = False
        '
        'lblComm
        '
        Me.lblComm.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblComm.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblComm.ForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(106, Byte), Integer))
        Me.lblComm.Image = My.Resources.Resources.Z_Atzmaut
        Me.lblComm.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblComm.Location = New System.Drawing.Point(25, 266)
        Me.lblComm.Name = "lblComm"
        Me.lblComm.Size = New System.Drawing.Size(284, 27)
        Me.lblComm.TabIndex = 204
        Me.lblComm.Text = "Comm. Input"
        Me.lblComm.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.lblComm.Visible = False
        '
        'cmbDefaultComm
        '
        Me.cmbDefaultComm.BackColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(231, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.cmbDefaultComm.FormattingEnabled = True
        Me.cmbDefaultComm.Location = New System.Drawing.Point(22, 299)
        Me.cmbDefaultComm.Name = "cmbDefaultComm"
        Me.cmbDefaultComm.Size = New System.Drawing.Size(284, 21)
        Me.cmbDefaultComm.TabIndex = 203
        Me.cmbDefaultComm.Visible = False
        '
        'btnTeamViewer
        '
        Me.btnTeamViewer.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.btnTeamViewer.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnTeamViewer.FlatAppearance.BorderSize = 0
        Me.btnTeamViewer.Font = New System.Drawing.Font("Arial", 11.0!)
        Me.btnTeamViewer.ForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(106, Byte), Integer))
        Me.btnTeamViewer.Image = My.Resources.Resources.Teamviewer_32
        Me.btnTeamViewer.Location = New System.Drawing.Point(22, 332)
        Me.btnTeamViewer.Name = "btnTeamViewer"
        Me.btnTeamViewer.Size = New System.Drawing.Size(277, 65)
        Me.btnTeamViewer.TabIndex = 202
        Me.btnTeamViewer.Text = "תמיכה מרחוק"
        Me.btnTeamViewer.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnTeamViewer.UseVisualStyleBackColor = False
        '
        'chkShowSimulationButton
        '
        Me.chkShowSimulationButton.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.chkShowSimulationButton.Location = New System.Drawing.Point(22, 207)
        Me.chkShowSimulationButton.Name = "chkShowSimulationButton"
        Me.chkShowSimulationButton.Size = New System.Drawing.Size(146, 19)
        Me.chkShowSimulationButton.TabIndex = 201
        Me.chkShowSimulationButton.Text = "הצג לחצן זמן מדומה"
        Me.chkShowSimulationButton.UseVisualStyleBackColor = True
        '
        'nudVolume
        '
        Me.nudVolume.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.nudVolume.ForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(106, Byte), Integer))
        Me.nudVolume.Location = New System.Drawing.Point(184, 115)
        Me.nudVolume.Name = "nudVolume"
        Me.nudVolume.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.nudVolume.Size = New System.Drawing.Size(55, 24)
        Me.nudVolume.TabIndex = 196
        Me.nudVolume.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'lblVolume
        '
        Me.lblVolume.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblVolume.ForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(106, Byte), Integer))
        Me.lblVolume.Location = New System.Drawing.Point(246, 115)
        Me.lblVolume.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblVolume.Name = "lblVolume"
        Me.lblVolume.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblVolume.Size = New System.Drawing.Size(53, 20)
        Me.lblVolume.TabIndex = 195
        Me.lblVolume.Text = "עוצמה"
        Me.lblVolume.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnPlayManualSound
        '
        Me.btnPlayManualSound.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.btnPlayManualSound.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnPlayManualSound.FlatAppearance.BorderSize = 0
        Me.btnPlayManualSound.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.btnPlayManualSound.ForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(106, Byte), Integer))
        Me.btnPlayManualSound.Image = CType(resources.GetObject("btnPlayManualSound.Image"), System.Drawing.Image)
        Me.btnPlayManualSound.Location = New System.Drawing.Point(262, 46)
        Me.btnPlayManualSound.Name = "btnPlayManualSound"
        Me.btnPlayManualSound.Size = New System.Drawing.Size(44, 38)
        Me.btnPlayManualSound.TabIndex = 194
        Me.btnPlayManualSound.TextImageRelation = System.Windows.Forms.TextImageRelation.TextAboveImage
        Me.btnPlayManualSound.UseVisualStyleBackColor = False
        '
        'lblManuelAlarmFile
        '
        Me.lblManuelAlarmFile.BackColor = System.Drawing.Color.Transparent
        Me.lblManuelAlarmFile.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblManuelAlarmFile.ForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(106, Byte), Integer))
        Me.lblManuelAlarmFile.Location = New System.Drawing.Point(25, 87)
        Me.lblManuelAlarmFile.Name = "lblManuelAlarmFile"
        Me.lblManuelAlarmFile.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblManuelAlarmFile.Size = New System.Drawing.Size(220, 23)
        Me.lblManuelAlarmFile.TabIndex = 138
        Me.lblManuelAlarmFile.Text = "bell1.mp3"
        Me.lblManuelAlarmFile.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnSelectManuelAlarmFile
        '
        Me.btnSelectManuelAlarmFile.BackColor = System.Drawing.Color.Transparent
        Me.btnSelectManuelAlarmFile.BackgroundImage = CType(resources.GetObject("btnSelectManuelAlarmFile.BackgroundImage"), System.Drawing.Image)
        Me.btnSelectManuelAlarmFile.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.btnSelectManuelAlarmFile.ForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(106, Byte), Integer))
        Me.btnSelectManuelAlarmFile.Image = CType(resources.GetObject("btnSelectManuelAlarmFile.Image"), System.Drawing.Image)
        Me.btnSelectManuelAlarmFile.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSelectManuelAlarmFile.Location = New System.Drawing.Point(25, 46)
        Me.btnSelectManuelAlarmFile.Name = "btnSelectManuelAlarmFile"
        Me.btnSelectManuelAlarmFile.Size = New System.Drawing.Size(220, 38)
        Me.btnSelectManuelAlarmFile.TabIndex = 137
        Me.btnSelectManuelAlarmFile.Text = "Manuel Alarm"
        Me.btnSelectManuelAlarmFile.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.btnSelectManuelAlarmFile, "Select manuel alarm file")
        Me.btnSelectManuelAlarmFile.UseVisualStyleBackColor = False
        '
        'cmbAudioDevices
        '
        Me.cmbAudioDevices.BackColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(231, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.cmbAudioDevices.FormattingEnabled = True
        Me.cmbAudioDevices.Location = New System.Drawing.Point(22, 180)
        Me.cmbAudioDevices.Name = "cmbAudioDevices"
        Me.cmbAudioDevices.Size = New System.Drawing.Size(284, 21)
        Me.cmbAudioDevices.TabIndex = 133
        '
        'lblAudioDevices
        '
        Me.lblAudioDevices.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblAudioDevices.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblAudioDevices.ForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(106, Byte), Integer))
        Me.lblAudioDevices.Image = CType(resources.GetObject("lblAudioDevices.Image"), System.Drawing.Image)
        Me.lblAudioDevices.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblAudioDevices.Location = New System.Drawing.Point(22, 150)
        Me.lblAudioDevices.Name = "lblAudioDevices"
        Me.lblAudioDevices.Size = New System.Drawing.Size(284, 27)
        Me.lblAudioDevices.TabIndex = 134
        Me.lblAudioDevices.Text = "רשימת התקני השמע"
        Me.lblAudioDevices.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lblOthers
        '
        Me.lblOthers.BackColor = System.Drawing.Color.Transparent
        Me.lblOthers.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblOthers.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Underline)
        Me.lblOthers.ForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(106, Byte), Integer))
        Me.lblOthers.Location = New System.Drawing.Point(3, 3)
        Me.lblOthers.Name = "lblOthers"
        Me.lblOthers.Size = New System.Drawing.Size(318, 46)
        Me.lblOthers.TabIndex = 113
        Me.lblOthers.Text = "שונות"
        Me.lblOthers.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ToolStrip1
        '
        Me.ToolStrip1.AutoSize = False
        Me.ToolStrip1.BackColor = System.Drawing.Color.Transparent
        Me.ToolStrip1.BackgroundImage = CType(resources.GetObject("ToolStrip1.BackgroundImage"), System.Drawing.Image)
        Me.ToolStrip1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ToolStrip1.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStrip1.GripMargin = New System.Windows.Forms.Padding(0)
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbHelp, Me.ToolStripSeparator3, Me.tsbShowTables, Me.ToolStripSeparator4, Me.tsbRecord, Me.ToolStripSeparator1, Me.tsbCutMusic, Me.ToolStripSeparator2})
        Me.ToolStrip1.Location = New System.Drawing.Point(22, 49)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(281, 56)
        Me.ToolStrip1.TabIndex = 197
        Me.ToolStrip1.Text = "ToolStrip1"
        Me.ToolStrip1.Visible = False
        '
        'tsbHelp
        '
        Me.tsbHelp.AutoSize = False
        Me.tsbHelp.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.tsbHelp.ForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(106, Byte), Integer))
        Me.tsbHelp.Image = CType(resources.GetObject("tsbHelp.Image"), System.Drawing.Image)
        Me.tsbHelp.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.tsbHelp.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbHelp.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbHelp.Name = "tsbHelp"
        Me.tsbHelp.Size = New System.Drawing.Size(65, 53)
        Me.tsbHelp.Text = "עזרה"
        Me.tsbHelp.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.tsbHelp.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 56)
        '
        'tsbShowTables
        '
        Me.tsbShowTables.AutoSize = False
        Me.tsbShowTables.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.tsbShowTables.ForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(106, Byte), Integer))
        Me.tsbShowTables.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.tsbShowTables.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbShowTables.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbShowTables.Name = "tsbShowTables"
        Me.tsbShowTables.Size = New System.Drawing.Size(65, 53)
        Me.tsbShowTables.Text = "הצג טבלאות"
        Me.tsbShowTables.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.tsbShowTables.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 56)
        '
        'tsbRecord
        '
        Me.tsbRecord.AutoSize = False
        Me.tsbRecord.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.tsbRecord.ForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(106, Byte), Integer))
        Me.tsbRecord.Image = CType(resources.GetObject("tsbRecord.Image"), System.Drawing.Image)
        Me.tsbRecord.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.tsbRecord.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbRecord.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbRecord.Name = "tsbRecord"
        Me.tsbRecord.Size = New System.Drawing.Size(65, 53)
        Me.tsbRecord.Text = "הקלטה"
        Me.tsbRecord.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.tsbRecord.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 56)
        '
        'tsbCutMusic
        '
        Me.tsbCutMusic.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.tsbCutMusic.ForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(106, Byte), Integer))
        Me.tsbCutMusic.Image = CType(resources.GetObject("tsbCutMusic.Image"), System.Drawing.Image)
        Me.tsbCutMusic.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.tsbCutMusic.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbCutMusic.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbCutMusic.Name = "tsbCutMusic"
        Me.tsbCutMusic.Size = New System.Drawing.Size(46, 53)
        Me.tsbCutMusic.Text = "מנגינות"
        Me.tsbCutMusic.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 56)
        '
        'tpCleverSign
        '
        Me.tpCleverSign.BackColor = System.Drawing.Color.White
        Me.tpCleverSign.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.tpCleverSign.Controls.Add(Me.PictureBox5)
        Me.tpCleverSign.Controls.Add(Me.btnProspect)
        Me.tpCleverSign.Controls.Add(Me.PictureBox1)
        Me.tpCleverSign.Controls.Add(Me.btnCleverSignWebSite)
        Me.tpCleverSign.Location = New System.Drawing.Point(4, 22)
        Me.tpCleverSign.Name = "tpCleverSign"
        Me.tpCleverSign.Padding = New System.Windows.Forms.Padding(3)
        Me.tpCleverSign.Size = New System.Drawing.Size(324, 402)
        Me.tpCleverSign.TabIndex = 10
        Me.tpCleverSign.Text = "TabPage1"
        '
        'PictureBox5
        '
        Me.PictureBox5.BackgroundImage = My.Resources.Resources.צג
        Me.PictureBox5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox5.Location = New System.Drawing.Point(10, 15)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(308, 104)
        Me.PictureBox5.TabIndex = 4
        Me.PictureBox5.TabStop = False
        '
        'btnProspect
        '
        Me.btnProspect.BackColor = System.Drawing.Color.White
        Me.btnProspect.Font = New System.Drawing.Font("Arial", 13.0!)
        Me.btnProspect.Image = My.Resources.Resources.new_document
        Me.btnProspect.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnProspect.Location = New System.Drawing.Point(175, 342)
        Me.btnProspect.Name = "btnProspect"
        Me.btnProspect.Size = New System.Drawing.Size(143, 51)
        Me.btnProspect.TabIndex = 3
        Me.btnProspect.Text = "הצג פרוספקט"
        Me.btnProspect.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnProspect.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnProspect.UseVisualStyleBackColor = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox1.Location = New System.Drawing.Point(8, 138)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(310, 189)
        Me.PictureBox1.TabIndex = 2
        Me.PictureBox1.TabStop = False
        '
        'btnCleverSignWebSite
        '
        Me.btnCleverSignWebSite.BackColor = System.Drawing.Color.White
        Me.btnCleverSignWebSite.Font = New System.Drawing.Font("Arial", 13.0!)
        Me.btnCleverSignWebSite.Image = My.Resources.Resources.expPng
        Me.btnCleverSignWebSite.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnCleverSignWebSite.Location = New System.Drawing.Point(10, 342)
        Me.btnCleverSignWebSite.Name = "btnCleverSignWebSite"
        Me.btnCleverSignWebSite.Size = New System.Drawing.Size(143, 51)
        Me.btnCleverSignWebSite.TabIndex = 1
        Me.btnCleverSignWebSite.Text = "הכנס לאתר"
        Me.btnCleverSignWebSite.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCleverSignWebSite.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnCleverSignWebSite.UseVisualStyleBackColor = False
        '
        'pnlRbnOptions
        '
        Me.pnlRbnOptions.Controls.Add(Me.rbnAbout)
        Me.pnlRbnOptions.Controls.Add(Me.rbnCleverSign)
        Me.pnlRbnOptions.Controls.Add(Me.rbnOther)
        Me.pnlRbnOptions.Controls.Add(Me.rbnLicense)
        Me.pnlRbnOptions.Controls.Add(Me.rbnLanguage)
        Me.pnlRbnOptions.Controls.Add(Me.rbnFeedback)
        Me.pnlRbnOptions.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.pnlRbnOptions.ForeColor = System.Drawing.Color.White
        Me.pnlRbnOptions.Location = New System.Drawing.Point(329, 53)
        Me.pnlRbnOptions.Name = "pnlRbnOptions"
        Me.pnlRbnOptions.Size = New System.Drawing.Size(191, 400)
        Me.pnlRbnOptions.TabIndex = 23
        '
        'rbnAbout
        '
        Me.rbnAbout.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbnAbout.BackColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(78, Byte), Integer), CType(CType(162, Byte), Integer))
        Me.rbnAbout.Dock = System.Windows.Forms.DockStyle.Top
        Me.rbnAbout.Font = New System.Drawing.Font("Arial", 13.0!)
        Me.rbnAbout.ForeColor = System.Drawing.Color.FromArgb(CType(CType(214, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.rbnAbout.Location = New System.Drawing.Point(0, 165)
        Me.rbnAbout.Name = "rbnAbout"
        Me.rbnAbout.Size = New System.Drawing.Size(191, 33)
        Me.rbnAbout.TabIndex = 26
        Me.rbnAbout.Text = "אודות"
        Me.rbnAbout.UseVisualStyleBackColor = False
        Me.rbnAbout.Visible = False
        '
        'rbnCleverSign
        '
        Me.rbnCleverSign.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbnCleverSign.BackColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(78, Byte), Integer), CType(CType(162, Byte), Integer))
        Me.rbnCleverSign.Dock = System.Windows.Forms.DockStyle.Top
        Me.rbnCleverSign.Font = New System.Drawing.Font("Arial", 13.0!)
        Me.rbnCleverSign.ForeColor = System.Drawing.Color.FromArgb(CType(CType(214, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.rbnCleverSign.Location = New System.Drawing.Point(0, 132)
        Me.rbnCleverSign.Name = "rbnCleverSign"
        Me.rbnCleverSign.Size = New System.Drawing.Size(191, 33)
        Me.rbnCleverSign.TabIndex = 31
        Me.rbnCleverSign.Text = "הצג החכם"
        Me.rbnCleverSign.UseVisualStyleBackColor = False
        Me.rbnCleverSign.Visible = False
        '
        'rbnOther
        '
        Me.rbnOther.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbnOther.BackColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(78, Byte), Integer), CType(CType(162, Byte), Integer))
        Me.rbnOther.Dock = System.Windows.Forms.DockStyle.Top
        Me.rbnOther.Font = New System.Drawing.Font("Arial", 13.0!)
        Me.rbnOther.ForeColor = System.Drawing.Color.FromArgb(CType(CType(214, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.rbnOther.Location = New System.Drawing.Point(0, 99)
        Me.rbnOther.Name = "rbnOther"
        Me.rbnOther.Size = New System.Drawing.Size(191, 33)
        Me.rbnOther.TabIndex = 29
        Me.rbnOther.Text = "שונות"
        Me.rbnOther.UseVisualStyleBackColor = False
        '
        'rbnLicense
        '
        Me.rbnLicense.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbnLicense.BackColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(78, Byte), Integer), CType(CType(162, Byte), Integer))
        Me.rbnLicense.Dock = System.Windows.Forms.DockStyle.Top
        Me.rbnLicense.Font = New System.Drawing.Font("Arial", 13.0!)
        Me.rbnLicense.ForeColor = System.Drawing.Color.FromArgb(CType(CType(214, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.rbnLicense.Location = New System.Drawing.Point(0, 66)
        Me.rbnLicense.Name = "rbnLicense"
        Me.rbnLicense.Size = New System.Drawing.Size(191, 33)
        Me.rbnLicense.TabIndex = 25
        Me.rbnLicense.Text = "רישיון תוכנה"
        Me.rbnLicense.UseVisualStyleBackColor = False
        '
        'rbnLanguage
        '
        Me.rbnLanguage.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbnLanguage.BackColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(78, Byte), Integer), CType(CType(162, Byte), Integer))
        Me.rbnLanguage.Dock = System.Windows.Forms.DockStyle.Top
        Me.rbnLanguage.Font = New System.Drawing.Font("Arial", 13.0!)
        Me.rbnLanguage.ForeColor = System.Drawing.Color.FromArgb(CType(CType(214, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.rbnLanguage.Location = New System.Drawing.Point(0, 33)
        Me.rbnLanguage.Name = "rbnLanguage"
        Me.rbnLanguage.Size = New System.Drawing.Size(191, 33)
        Me.rbnLanguage.TabIndex = 24
        Me.rbnLanguage.Text = "בחירת שפה ומיקום"
        Me.rbnLanguage.UseVisualStyleBackColor = False
        '
        'rbnFeedback
        '
        Me.rbnFeedback.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbnFeedback.BackColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(78, Byte), Integer), CType(CType(162, Byte), Integer))
        Me.rbnFeedback.Dock = System.Windows.Forms.DockStyle.Top
        Me.rbnFeedback.Font = New System.Drawing.Font("Arial", 13.0!)
        Me.rbnFeedback.ForeColor = System.Drawing.Color.FromArgb(CType(CType(214, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.rbnFeedback.Location = New System.Drawing.Point(0, 0)
        Me.rbnFeedback.Name = "rbnFeedback"
        Me.rbnFeedback.Size = New System.Drawing.Size(191, 33)
        Me.rbnFeedback.TabIndex = 30
        Me.rbnFeedback.Text = "משוב"
        Me.rbnFeedback.UseVisualStyleBackColor = False
        '
        'Panel1
        '
        Me.Panel1.BackgroundImage = CType(resources.GetObject("Panel1.BackgroundImage"), System.Drawing.Image)
        Me.Panel1.Controls.Add(Me.BtnOK)
        Me.Panel1.Controls.Add(Me.lblAdvanceOptions)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(520, 53)
        Me.Panel1.TabIndex = 24
        '
        'BtnOK
        '
        Me.BtnOK.BackColor = System.Drawing.Color.Transparent
        Me.BtnOK.BackgroundImage = CType(resources.GetObject("BtnOK.BackgroundImage"), System.Drawing.Image)
        Me.BtnOK.Font = New System.Drawing.Font("Arial", 11.0!)
        Me.BtnOK.ForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(106, Byte), Integer))
        Me.BtnOK.Location = New System.Drawing.Point(10, 12)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.Size = New System.Drawing.Size(81, 28)
        Me.BtnOK.TabIndex = 22
        Me.BtnOK.Text = "Close"
        Me.BtnOK.UseVisualStyleBackColor = False
        '
        'lblAdvanceOptions
        '
        Me.lblAdvanceOptions.BackColor = System.Drawing.Color.Transparent
        Me.lblAdvanceOptions.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblAdvanceOptions.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAdvanceOptions.ForeColor = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(113, Byte), Integer), CType(CType(134, Byte), Integer))
        Me.lblAdvanceOptions.Location = New System.Drawing.Point(120, 0)
        Me.lblAdvanceOptions.Name = "lblAdvanceOptions"
        Me.lblAdvanceOptions.Size = New System.Drawing.Size(400, 53)
        Me.lblAdvanceOptions.TabIndex = 21
        Me.lblAdvanceOptions.Text = "אפשרויות"
        Me.lblAdvanceOptions.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmOptions
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(231, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(520, 452)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Tc1)
        Me.Controls.Add(Me.pnlRbnOptions)
        Me.ForeColor = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(113, Byte), Integer), CType(CType(134, Byte), Integer))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmOptions"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "אפשרויות"
        Me.pnlLanguage.ResumeLayout(False)
        Me.Tc1.ResumeLayout(False)
        Me.tpAbout.ResumeLayout(False)
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlLogo.ResumeLayout(False)
        CType(Me.pctLogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpInterface.ResumeLayout(False)
        Me.pnlJewish.ResumeLayout(False)
        Me.tpFeedback.ResumeLayout(False)
        Me.tpFeedback.PerformLayout()
        Me.tpLicense.ResumeLayout(False)
        Me.tpOthers.ResumeLayout(False)
        CType(Me.nudVolume, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.tpCleverSign.ResumeLayout(False)
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlRbnOptions.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents rbnAbout As System.Windows.Forms.RadioButton
    Friend WithEvents pnlRbnOptions As System.Windows.Forms.Panel
    Friend WithEvents rbnLicense As System.Windows.Forms.RadioButton
    Friend WithEvents rbnLanguage As System.Windows.Forms.RadioButton
    Friend WithEvents lblAdvanceOptions As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents pnlLanguage As System.Windows.Forms.Panel
    Friend WithEvents rbnHebrew As System.Windows.Forms.RadioButton
    Friend WithEvents rbnEnglish As System.Windows.Forms.RadioButton
    Friend WithEvents lnkMail As System.Windows.Forms.LinkLabel
    Friend WithEvents lnkWebsite As System.Windows.Forms.LinkLabel
    Friend WithEvents lblAuthor As System.Windows.Forms.Label
    Friend WithEvents Tc1 As System.Windows.Forms.TabControl
    Friend WithEvents tpAbout As System.Windows.Forms.TabPage
    Friend WithEvents tpInterface As System.Windows.Forms.TabPage
    Friend WithEvents tpFeedback As System.Windows.Forms.TabPage
    Friend WithEvents tpLicense As System.Windows.Forms.TabPage
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents rbnOther As System.Windows.Forms.RadioButton
    Friend WithEvents tpOthers As System.Windows.Forms.TabPage
    Friend WithEvents BtnOK As System.Windows.Forms.Button
    Friend WithEvents lblLang As System.Windows.Forms.Label
    Friend WithEvents lblLicence As System.Windows.Forms.Label
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents pnlJewish As System.Windows.Forms.Panel
    Friend WithEvents rbnJewishNo As System.Windows.Forms.RadioButton
    Friend WithEvents rbnJewishYes As System.Windows.Forms.RadioButton
    Friend WithEvents lblJewish As System.Windows.Forms.Label
    Friend WithEvents lblOthers As System.Windows.Forms.Label
    Friend WithEvents cmbAudioDevices As System.Windows.Forms.ComboBox
    Friend WithEvents lblAudioDevices As System.Windows.Forms.Label
    Friend WithEvents lblManuelAlarmFile As System.Windows.Forms.Label
    Friend WithEvents btnSelectManuelAlarmFile As System.Windows.Forms.Button
    Friend WithEvents btnPlayManualSound As System.Windows.Forms.Button
    Friend WithEvents nudVolume As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblVolume As System.Windows.Forms.Label
    Friend WithEvents pnlLogo As System.Windows.Forms.Panel
    Friend WithEvents pctLogo As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents lnkCredit As System.Windows.Forms.LinkLabel
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents lnkUpdate As System.Windows.Forms.LinkLabel
    Friend WithEvents rbnFeedback As System.Windows.Forms.RadioButton
    Friend WithEvents lblFeedBack As System.Windows.Forms.Label
    Friend WithEvents txtFeedback As System.Windows.Forms.TextBox
    Friend WithEvents txtMailAddress As System.Windows.Forms.TextBox
    Friend WithEvents btnSendFeedback As System.Windows.Forms.Button
    Friend WithEvents lblFeedBackTitle As System.Windows.Forms.Label
    Friend WithEvents lblEmailAddress As System.Windows.Forms.Label
    Friend WithEvents pnlLeft As System.Windows.Forms.Panel
    Friend WithEvents pnlRight As System.Windows.Forms.Panel
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents tsbHelp As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbShowTables As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbRecord As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbCutMusic As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents chkShowSimulationButton As System.Windows.Forms.CheckBox
    Friend WithEvents btnCheckLicenceStatus As System.Windows.Forms.Button
    Friend WithEvents btnTeamViewer As System.Windows.Forms.Button
    Friend WithEvents rbnCleverSign As System.Windows.Forms.RadioButton
    Friend WithEvents tpCleverSign As System.Windows.Forms.TabPage
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents btnCleverSignWebSite As System.Windows.Forms.Button
    Friend WithEvents btnProspect As System.Windows.Forms.Button
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents lblComm As System.Windows.Forms.Label
    Friend WithEvents cmbDefaultComm As System.Windows.Forms.ComboBox
    Friend WithEvents chkEnableDryContact As System.Windows.Forms.CheckBox
    Friend WithEvents chkInternet As System.Windows.Forms.CheckBox
    Friend WithEvents btnImport As System.Windows.Forms.Button
End Class
