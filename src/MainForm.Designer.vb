Partial Class MainForm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim TextElement1 As C1.Win.C1Tile.TextElement = New C1.Win.C1Tile.TextElement()
        Dim PanelElement1 As C1.Win.C1Tile.PanelElement = New C1.Win.C1Tile.PanelElement()
        Dim TextElement2 As C1.Win.C1Tile.TextElement = New C1.Win.C1Tile.TextElement()
        Dim PanelElement2 As C1.Win.C1Tile.PanelElement = New C1.Win.C1Tile.PanelElement()
        Dim TextElement3 As C1.Win.C1Tile.TextElement = New C1.Win.C1Tile.TextElement()
        Dim TextElement4 As C1.Win.C1Tile.TextElement = New C1.Win.C1Tile.TextElement()
        Dim PanelElement3 As C1.Win.C1Tile.PanelElement = New C1.Win.C1Tile.PanelElement()
        Dim TextElement5 As C1.Win.C1Tile.TextElement = New C1.Win.C1Tile.TextElement()
        Dim PanelElement4 As C1.Win.C1Tile.PanelElement = New C1.Win.C1Tile.PanelElement()
        Dim TextElement6 As C1.Win.C1Tile.TextElement = New C1.Win.C1Tile.TextElement()
        Dim PanelElement5 As C1.Win.C1Tile.PanelElement = New C1.Win.C1Tile.PanelElement()
        Dim TextElement7 As C1.Win.C1Tile.TextElement = New C1.Win.C1Tile.TextElement()
        Dim PanelElement6 As C1.Win.C1Tile.PanelElement = New C1.Win.C1Tile.PanelElement()
        Dim TextElement8 As C1.Win.C1Tile.TextElement = New C1.Win.C1Tile.TextElement()
        Dim PanelElement7 As C1.Win.C1Tile.PanelElement = New C1.Win.C1Tile.PanelElement()
        Dim TextElement9 As C1.Win.C1Tile.TextElement = New C1.Win.C1Tile.TextElement()
        Dim PanelElement8 As C1.Win.C1Tile.PanelElement = New C1.Win.C1Tile.PanelElement()
        Dim ImageElement1 As C1.Win.C1Tile.ImageElement = New C1.Win.C1Tile.ImageElement()
        Dim PanelElement9 As C1.Win.C1Tile.PanelElement = New C1.Win.C1Tile.PanelElement()
        Dim TextElement10 As C1.Win.C1Tile.TextElement = New C1.Win.C1Tile.TextElement()
        Dim TextElement11 As C1.Win.C1Tile.TextElement = New C1.Win.C1Tile.TextElement()
        Dim ImageElement2 As C1.Win.C1Tile.ImageElement = New C1.Win.C1Tile.ImageElement()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainForm))
        Dim PanelElement10 As C1.Win.C1Tile.PanelElement = New C1.Win.C1Tile.PanelElement()
        Dim ImageElement3 As C1.Win.C1Tile.ImageElement = New C1.Win.C1Tile.ImageElement()
        Dim PanelElement11 As C1.Win.C1Tile.PanelElement = New C1.Win.C1Tile.PanelElement()
        Dim TextElement12 As C1.Win.C1Tile.TextElement = New C1.Win.C1Tile.TextElement()
        Dim PanelElement12 As C1.Win.C1Tile.PanelElement = New C1.Win.C1Tile.PanelElement()
        Dim ImageElement4 As C1.Win.C1Tile.ImageElement = New C1.Win.C1Tile.ImageElement()
        Dim PanelElement13 As C1.Win.C1Tile.PanelElement = New C1.Win.C1Tile.PanelElement()
        Dim TextElement13 As C1.Win.C1Tile.TextElement = New C1.Win.C1Tile.TextElement()
        Dim TextElement14 As C1.Win.C1Tile.TextElement = New C1.Win.C1Tile.TextElement()
        Dim TextElement15 As C1.Win.C1Tile.TextElement = New C1.Win.C1Tile.TextElement()
        Dim PanelElement14 As C1.Win.C1Tile.PanelElement = New C1.Win.C1Tile.PanelElement()
        Dim ImageElement5 As C1.Win.C1Tile.ImageElement = New C1.Win.C1Tile.ImageElement()
        Dim PanelElement15 As C1.Win.C1Tile.PanelElement = New C1.Win.C1Tile.PanelElement()
        Dim TextElement16 As C1.Win.C1Tile.TextElement = New C1.Win.C1Tile.TextElement()
        Dim TextElement17 As C1.Win.C1Tile.TextElement = New C1.Win.C1Tile.TextElement()
        Dim TextElement18 As C1.Win.C1Tile.TextElement = New C1.Win.C1Tile.TextElement()
        Dim PanelElement16 As C1.Win.C1Tile.PanelElement = New C1.Win.C1Tile.PanelElement()
        Dim ImageElement6 As C1.Win.C1Tile.ImageElement = New C1.Win.C1Tile.ImageElement()
        Dim PanelElement17 As C1.Win.C1Tile.PanelElement = New C1.Win.C1Tile.PanelElement()
        Dim TextElement19 As C1.Win.C1Tile.TextElement = New C1.Win.C1Tile.TextElement()
        Dim TextElement20 As C1.Win.C1Tile.TextElement = New C1.Win.C1Tile.TextElement()
        Dim ImageElement7 As C1.Win.C1Tile.ImageElement = New C1.Win.C1Tile.ImageElement()
        Dim PanelElement18 As C1.Win.C1Tile.PanelElement = New C1.Win.C1Tile.PanelElement()
        Dim ImageElement8 As C1.Win.C1Tile.ImageElement = New C1.Win.C1Tile.ImageElement()
        Dim PanelElement19 As C1.Win.C1Tile.PanelElement = New C1.Win.C1Tile.PanelElement()
        Dim TextElement21 As C1.Win.C1Tile.TextElement = New C1.Win.C1Tile.TextElement()
        Dim TextElement22 As C1.Win.C1Tile.TextElement = New C1.Win.C1Tile.TextElement()
        Dim TextElement23 As C1.Win.C1Tile.TextElement = New C1.Win.C1Tile.TextElement()
        Dim PanelElement20 As C1.Win.C1Tile.PanelElement = New C1.Win.C1Tile.PanelElement()
        Dim ImageElement9 As C1.Win.C1Tile.ImageElement = New C1.Win.C1Tile.ImageElement()
        Dim PanelElement21 As C1.Win.C1Tile.PanelElement = New C1.Win.C1Tile.PanelElement()
        Dim TextElement24 As C1.Win.C1Tile.TextElement = New C1.Win.C1Tile.TextElement()
        Dim PanelElement22 As C1.Win.C1Tile.PanelElement = New C1.Win.C1Tile.PanelElement()
        Dim PanelElement23 As C1.Win.C1Tile.PanelElement = New C1.Win.C1Tile.PanelElement()
        Dim ImageElement10 As C1.Win.C1Tile.ImageElement = New C1.Win.C1Tile.ImageElement()
        Dim PanelElement24 As C1.Win.C1Tile.PanelElement = New C1.Win.C1Tile.PanelElement()
        Dim TextElement25 As C1.Win.C1Tile.TextElement = New C1.Win.C1Tile.TextElement()
        Dim TextElement26 As C1.Win.C1Tile.TextElement = New C1.Win.C1Tile.TextElement()
        Dim PanelElement25 As C1.Win.C1Tile.PanelElement = New C1.Win.C1Tile.PanelElement()
        Dim TextElement27 As C1.Win.C1Tile.TextElement = New C1.Win.C1Tile.TextElement()
        Dim ImageElement11 As C1.Win.C1Tile.ImageElement = New C1.Win.C1Tile.ImageElement()
        Dim PanelElement26 As C1.Win.C1Tile.PanelElement = New C1.Win.C1Tile.PanelElement()
        Dim PanelElement27 As C1.Win.C1Tile.PanelElement = New C1.Win.C1Tile.PanelElement()
        Dim PanelElement28 As C1.Win.C1Tile.PanelElement = New C1.Win.C1Tile.PanelElement()
        Dim TextElement28 As C1.Win.C1Tile.TextElement = New C1.Win.C1Tile.TextElement()
        Dim PanelElement29 As C1.Win.C1Tile.PanelElement = New C1.Win.C1Tile.PanelElement()
        Dim TextElement29 As C1.Win.C1Tile.TextElement = New C1.Win.C1Tile.TextElement()
        Dim PanelElement30 As C1.Win.C1Tile.PanelElement = New C1.Win.C1Tile.PanelElement()
        Dim PanelElement31 As C1.Win.C1Tile.PanelElement = New C1.Win.C1Tile.PanelElement()
        Dim TextElement30 As C1.Win.C1Tile.TextElement = New C1.Win.C1Tile.TextElement()
        Dim PanelElement32 As C1.Win.C1Tile.PanelElement = New C1.Win.C1Tile.PanelElement()
        Dim TextElement31 As C1.Win.C1Tile.TextElement = New C1.Win.C1Tile.TextElement()
        Dim PanelElement33 As C1.Win.C1Tile.PanelElement = New C1.Win.C1Tile.PanelElement()
        Dim PanelElement34 As C1.Win.C1Tile.PanelElement = New C1.Win.C1Tile.PanelElement()
        Dim TextElement32 As C1.Win.C1Tile.TextElement = New C1.Win.C1Tile.TextElement()
        Dim PanelElement35 As C1.Win.C1Tile.PanelElement = New C1.Win.C1Tile.PanelElement()
        Dim TextElement33 As C1.Win.C1Tile.TextElement = New C1.Win.C1Tile.TextElement()
        Dim PanelElement36 As C1.Win.C1Tile.PanelElement = New C1.Win.C1Tile.PanelElement()
        Dim PanelElement37 As C1.Win.C1Tile.PanelElement = New C1.Win.C1Tile.PanelElement()
        Dim TextElement34 As C1.Win.C1Tile.TextElement = New C1.Win.C1Tile.TextElement()
        Dim PanelElement38 As C1.Win.C1Tile.PanelElement = New C1.Win.C1Tile.PanelElement()
        Dim TextElement35 As C1.Win.C1Tile.TextElement = New C1.Win.C1Tile.TextElement()
        Dim PanelElement39 As C1.Win.C1Tile.PanelElement = New C1.Win.C1Tile.PanelElement()
        Dim PanelElement40 As C1.Win.C1Tile.PanelElement = New C1.Win.C1Tile.PanelElement()
        Dim TextElement36 As C1.Win.C1Tile.TextElement = New C1.Win.C1Tile.TextElement()
        Dim PanelElement41 As C1.Win.C1Tile.PanelElement = New C1.Win.C1Tile.PanelElement()
        Dim TextElement37 As C1.Win.C1Tile.TextElement = New C1.Win.C1Tile.TextElement()
        Dim PanelElement42 As C1.Win.C1Tile.PanelElement = New C1.Win.C1Tile.PanelElement()
        Dim TextElement38 As C1.Win.C1Tile.TextElement = New C1.Win.C1Tile.TextElement()
        Dim TextElement39 As C1.Win.C1Tile.TextElement = New C1.Win.C1Tile.TextElement()
        Dim TextElement40 As C1.Win.C1Tile.TextElement = New C1.Win.C1Tile.TextElement()
        Dim PanelElement43 As C1.Win.C1Tile.PanelElement = New C1.Win.C1Tile.PanelElement()
        Dim ImageElement12 As C1.Win.C1Tile.ImageElement = New C1.Win.C1Tile.ImageElement()
        Dim PanelElement44 As C1.Win.C1Tile.PanelElement = New C1.Win.C1Tile.PanelElement()
        Dim TextElement41 As C1.Win.C1Tile.TextElement = New C1.Win.C1Tile.TextElement()
        Dim TextElement42 As C1.Win.C1Tile.TextElement = New C1.Win.C1Tile.TextElement()
        Dim TextElement43 As C1.Win.C1Tile.TextElement = New C1.Win.C1Tile.TextElement()
        Dim PanelElement45 As C1.Win.C1Tile.PanelElement = New C1.Win.C1Tile.PanelElement()
        Dim ImageElement13 As C1.Win.C1Tile.ImageElement = New C1.Win.C1Tile.ImageElement()
        Me.InfoPanel = New System.Windows.Forms.SplitContainer()
        Me.pSifreDegistir = New System.Windows.Forms.Panel()
        Me.lbSifreCaption = New System.Windows.Forms.Label()
        Me.txtYeniSifreTekrar = New System.Windows.Forms.TextBox()
        Me.lbYeniSifreTekrar = New System.Windows.Forms.Label()
        Me.txtYeniSifre = New System.Windows.Forms.TextBox()
        Me.lbYeniSifre = New System.Windows.Forms.Label()
        Me.txtMevcutSifre = New System.Windows.Forms.TextBox()
        Me.lbMevcutSifre = New System.Windows.Forms.Label()
        Me.btnSifreIptal = New System.Windows.Forms.Button()
        Me.btnSifreTamam = New System.Windows.Forms.Button()
        Me.btnSifreDegistir = New System.Windows.Forms.Button()
        Me.pOgrenci = New System.Windows.Forms.PictureBox()
        Me.lbDateLine = New System.Windows.Forms.Label()
        Me.lbDateLineCaption = New System.Windows.Forms.Label()
        Me.lbName = New System.Windows.Forms.Label()
        Me.btnTestAllData = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnTestData = New System.Windows.Forms.Button()
        Me.lbTemsilcilik = New System.Windows.Forms.Label()
        Me.lbTeacher = New System.Windows.Forms.Label()
        Me.lbEgitmenCaption = New System.Windows.Forms.Label()
        Me.pTeacher = New System.Windows.Forms.PictureBox()
        Me.tileLevels = New C1.Win.C1Tile.C1TileControl()
        Me.grpLevels = New C1.Win.C1Tile.Group()
        Me.Level1 = New C1.Win.C1Tile.Tile()
        Me.activeLevels = New C1.Win.C1Tile.Template()
        Me.Level2 = New C1.Win.C1Tile.Tile()
        Me.Level3 = New C1.Win.C1Tile.Tile()
        Me.Level4 = New C1.Win.C1Tile.Tile()
        Me.Level5 = New C1.Win.C1Tile.Tile()
        Me.disabledLevel = New C1.Win.C1Tile.Template()
        Me.Level6 = New C1.Win.C1Tile.Tile()
        Me.Level7 = New C1.Win.C1Tile.Tile()
        Me.Level8 = New C1.Win.C1Tile.Tile()
        Me.Level9 = New C1.Win.C1Tile.Tile()
        Me.Level10 = New C1.Win.C1Tile.Tile()
        Me.grpSessions = New C1.Win.C1Tile.Group()
        Me.Lesson1 = New C1.Win.C1Tile.Tile()
        Me.activeLessons = New C1.Win.C1Tile.Template()
        Me.Lesson2 = New C1.Win.C1Tile.Tile()
        Me.Lesson3 = New C1.Win.C1Tile.Tile()
        Me.Lesson4 = New C1.Win.C1Tile.Tile()
        Me.Lesson5 = New C1.Win.C1Tile.Tile()
        Me.Lesson6 = New C1.Win.C1Tile.Tile()
        Me.Lesson7 = New C1.Win.C1Tile.Tile()
        Me.Lesson8 = New C1.Win.C1Tile.Tile()
        Me.Lesson9 = New C1.Win.C1Tile.Tile()
        Me.Lesson10 = New C1.Win.C1Tile.Tile()
        Me.grpTasks = New C1.Win.C1Tile.Group()
        Me.Tile1 = New C1.Win.C1Tile.Tile()
        Me.activeWCTask = New C1.Win.C1Tile.Template()
        Me.Tile2 = New C1.Win.C1Tile.Tile()
        Me.Tile3 = New C1.Win.C1Tile.Tile()
        Me.Tile4 = New C1.Win.C1Tile.Tile()
        Me.Tile5 = New C1.Win.C1Tile.Tile()
        Me.Tile6 = New C1.Win.C1Tile.Tile()
        Me.Tile7 = New C1.Win.C1Tile.Tile()
        Me.Tile8 = New C1.Win.C1Tile.Tile()
        Me.Tile9 = New C1.Win.C1Tile.Tile()
        Me.activeMegaSpeechTask = New C1.Win.C1Tile.Template()
        Me.Tile10 = New C1.Win.C1Tile.Tile()
        Me.Tile11 = New C1.Win.C1Tile.Tile()
        Me.Tile12 = New C1.Win.C1Tile.Tile()
        Me.disabledLessons = New C1.Win.C1Tile.Template()
        Me.activeFCTask = New C1.Win.C1Tile.Template()
        Me.activeWordTestTask = New C1.Win.C1Tile.Template()
        Me.activeGrammerTipsTask = New C1.Win.C1Tile.Template()
        Me.disabledTask = New C1.Win.C1Tile.Template()
        Me.pnlNavigator = New System.Windows.Forms.Panel()
        Me.linkLessons = New System.Windows.Forms.LinkLabel()
        Me.linkLevels = New System.Windows.Forms.LinkLabel()
        Me.pnlUpdate = New System.Windows.Forms.Panel()
        Me.pgBarUpdateOverAll = New System.Windows.Forms.ProgressBar()
        Me.lbUpdate = New System.Windows.Forms.Label()
        Me.pgBarUpdate = New System.Windows.Forms.ProgressBar()
        CType(Me.InfoPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.InfoPanel.Panel1.SuspendLayout()
        Me.InfoPanel.Panel2.SuspendLayout()
        Me.InfoPanel.SuspendLayout()
        Me.pSifreDegistir.SuspendLayout()
        CType(Me.pOgrenci, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pTeacher, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlNavigator.SuspendLayout()
        Me.pnlUpdate.SuspendLayout()
        Me.SuspendLayout()
        '
        'InfoPanel
        '
        Me.InfoPanel.BackColor = System.Drawing.Color.SlateGray
        Me.InfoPanel.Dock = System.Windows.Forms.DockStyle.Right
        Me.InfoPanel.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.InfoPanel.IsSplitterFixed = True
        Me.InfoPanel.Location = New System.Drawing.Point(920, 0)
        Me.InfoPanel.Margin = New System.Windows.Forms.Padding(0)
        Me.InfoPanel.Name = "InfoPanel"
        Me.InfoPanel.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'InfoPanel.Panel1
        '
        Me.InfoPanel.Panel1.BackColor = System.Drawing.Color.SlateGray
        Me.InfoPanel.Panel1.Controls.Add(Me.pSifreDegistir)
        Me.InfoPanel.Panel1.Controls.Add(Me.btnSifreDegistir)
        Me.InfoPanel.Panel1.Controls.Add(Me.pOgrenci)
        Me.InfoPanel.Panel1.Controls.Add(Me.lbDateLine)
        Me.InfoPanel.Panel1.Controls.Add(Me.lbDateLineCaption)
        Me.InfoPanel.Panel1.Controls.Add(Me.lbName)
        '
        'InfoPanel.Panel2
        '
        Me.InfoPanel.Panel2.BackColor = System.Drawing.Color.LightSlateGray
        Me.InfoPanel.Panel2.Controls.Add(Me.btnTestAllData)
        Me.InfoPanel.Panel2.Controls.Add(Me.Panel1)
        Me.InfoPanel.Panel2.Controls.Add(Me.btnTestData)
        Me.InfoPanel.Panel2.Controls.Add(Me.lbTemsilcilik)
        Me.InfoPanel.Panel2.Controls.Add(Me.lbTeacher)
        Me.InfoPanel.Panel2.Controls.Add(Me.lbEgitmenCaption)
        Me.InfoPanel.Panel2.Controls.Add(Me.pTeacher)
        Me.InfoPanel.Size = New System.Drawing.Size(200, 591)
        Me.InfoPanel.SplitterDistance = 227
        Me.InfoPanel.SplitterWidth = 1
        Me.InfoPanel.TabIndex = 9
        '
        'pSifreDegistir
        '
        Me.pSifreDegistir.BackColor = System.Drawing.Color.LightSteelBlue
        Me.pSifreDegistir.Controls.Add(Me.lbSifreCaption)
        Me.pSifreDegistir.Controls.Add(Me.txtYeniSifreTekrar)
        Me.pSifreDegistir.Controls.Add(Me.lbYeniSifreTekrar)
        Me.pSifreDegistir.Controls.Add(Me.txtYeniSifre)
        Me.pSifreDegistir.Controls.Add(Me.lbYeniSifre)
        Me.pSifreDegistir.Controls.Add(Me.txtMevcutSifre)
        Me.pSifreDegistir.Controls.Add(Me.lbMevcutSifre)
        Me.pSifreDegistir.Controls.Add(Me.btnSifreIptal)
        Me.pSifreDegistir.Controls.Add(Me.btnSifreTamam)
        Me.pSifreDegistir.Location = New System.Drawing.Point(3, 3)
        Me.pSifreDegistir.Name = "pSifreDegistir"
        Me.pSifreDegistir.Size = New System.Drawing.Size(41, 91)
        Me.pSifreDegistir.TabIndex = 12
        Me.pSifreDegistir.Visible = False
        '
        'lbSifreCaption
        '
        Me.lbSifreCaption.BackColor = System.Drawing.Color.DarkCyan
        Me.lbSifreCaption.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbSifreCaption.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lbSifreCaption.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.lbSifreCaption.Location = New System.Drawing.Point(3, 4)
        Me.lbSifreCaption.Name = "lbSifreCaption"
        Me.lbSifreCaption.Padding = New System.Windows.Forms.Padding(3)
        Me.lbSifreCaption.Size = New System.Drawing.Size(188, 24)
        Me.lbSifreCaption.TabIndex = 8
        Me.lbSifreCaption.Text = "Şifre Değiştir"
        Me.lbSifreCaption.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtYeniSifreTekrar
        '
        Me.txtYeniSifreTekrar.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtYeniSifreTekrar.Location = New System.Drawing.Point(17, 149)
        Me.txtYeniSifreTekrar.Name = "txtYeniSifreTekrar"
        Me.txtYeniSifreTekrar.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtYeniSifreTekrar.Size = New System.Drawing.Size(166, 23)
        Me.txtYeniSifreTekrar.TabIndex = 9
        '
        'lbYeniSifreTekrar
        '
        Me.lbYeniSifreTekrar.BackColor = System.Drawing.Color.Transparent
        Me.lbYeniSifreTekrar.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lbYeniSifreTekrar.ForeColor = System.Drawing.Color.Black
        Me.lbYeniSifreTekrar.Location = New System.Drawing.Point(16, 130)
        Me.lbYeniSifreTekrar.Name = "lbYeniSifreTekrar"
        Me.lbYeniSifreTekrar.Size = New System.Drawing.Size(169, 18)
        Me.lbYeniSifreTekrar.TabIndex = 11
        Me.lbYeniSifreTekrar.Text = "Yeni Şifre (Tekrar)"
        Me.lbYeniSifreTekrar.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtYeniSifre
        '
        Me.txtYeniSifre.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtYeniSifre.Location = New System.Drawing.Point(17, 102)
        Me.txtYeniSifre.Name = "txtYeniSifre"
        Me.txtYeniSifre.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtYeniSifre.Size = New System.Drawing.Size(166, 23)
        Me.txtYeniSifre.TabIndex = 8
        '
        'lbYeniSifre
        '
        Me.lbYeniSifre.BackColor = System.Drawing.Color.Transparent
        Me.lbYeniSifre.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lbYeniSifre.ForeColor = System.Drawing.Color.Black
        Me.lbYeniSifre.Location = New System.Drawing.Point(13, 83)
        Me.lbYeniSifre.Name = "lbYeniSifre"
        Me.lbYeniSifre.Size = New System.Drawing.Size(169, 18)
        Me.lbYeniSifre.TabIndex = 9
        Me.lbYeniSifre.Text = "Yeni Şifre"
        Me.lbYeniSifre.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtMevcutSifre
        '
        Me.txtMevcutSifre.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtMevcutSifre.Location = New System.Drawing.Point(17, 55)
        Me.txtMevcutSifre.Name = "txtMevcutSifre"
        Me.txtMevcutSifre.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtMevcutSifre.Size = New System.Drawing.Size(166, 23)
        Me.txtMevcutSifre.TabIndex = 7
        '
        'lbMevcutSifre
        '
        Me.lbMevcutSifre.BackColor = System.Drawing.Color.Transparent
        Me.lbMevcutSifre.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lbMevcutSifre.ForeColor = System.Drawing.Color.Black
        Me.lbMevcutSifre.Location = New System.Drawing.Point(14, 36)
        Me.lbMevcutSifre.Name = "lbMevcutSifre"
        Me.lbMevcutSifre.Size = New System.Drawing.Size(169, 18)
        Me.lbMevcutSifre.TabIndex = 6
        Me.lbMevcutSifre.Text = "Mevcut Şifre"
        Me.lbMevcutSifre.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnSifreIptal
        '
        Me.btnSifreIptal.BackColor = System.Drawing.Color.Tomato
        Me.btnSifreIptal.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSifreIptal.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.btnSifreIptal.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSifreIptal.Font = New System.Drawing.Font("Arial Unicode MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSifreIptal.ForeColor = System.Drawing.Color.White
        Me.btnSifreIptal.Location = New System.Drawing.Point(14, 185)
        Me.btnSifreIptal.Name = "btnSifreIptal"
        Me.btnSifreIptal.Size = New System.Drawing.Size(78, 28)
        Me.btnSifreIptal.TabIndex = 11
        Me.btnSifreIptal.Text = "İptal"
        Me.btnSifreIptal.UseVisualStyleBackColor = False
        '
        'btnSifreTamam
        '
        Me.btnSifreTamam.BackColor = System.Drawing.Color.DarkGreen
        Me.btnSifreTamam.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSifreTamam.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.btnSifreTamam.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSifreTamam.Font = New System.Drawing.Font("Arial Unicode MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSifreTamam.ForeColor = System.Drawing.Color.White
        Me.btnSifreTamam.Location = New System.Drawing.Point(105, 185)
        Me.btnSifreTamam.Name = "btnSifreTamam"
        Me.btnSifreTamam.Size = New System.Drawing.Size(78, 28)
        Me.btnSifreTamam.TabIndex = 10
        Me.btnSifreTamam.Text = "Tamam"
        Me.btnSifreTamam.UseVisualStyleBackColor = False
        '
        'btnSifreDegistir
        '
        Me.btnSifreDegistir.BackColor = System.Drawing.Color.DarkSlateGray
        Me.btnSifreDegistir.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSifreDegistir.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.btnSifreDegistir.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSifreDegistir.Font = New System.Drawing.Font("Arial Unicode MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSifreDegistir.ForeColor = System.Drawing.Color.White
        Me.btnSifreDegistir.Location = New System.Drawing.Point(39, 193)
        Me.btnSifreDegistir.Name = "btnSifreDegistir"
        Me.btnSifreDegistir.Size = New System.Drawing.Size(122, 28)
        Me.btnSifreDegistir.TabIndex = 11
        Me.btnSifreDegistir.Text = "Şifre Değiştir"
        Me.btnSifreDegistir.UseVisualStyleBackColor = False
        '
        'pOgrenci
        '
        Me.pOgrenci.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pOgrenci.Image = My.Resources.Resources.person
        Me.pOgrenci.Location = New System.Drawing.Point(50, 12)
        Me.pOgrenci.Name = "pOgrenci"
        Me.pOgrenci.Size = New System.Drawing.Size(106, 100)
        Me.pOgrenci.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pOgrenci.TabIndex = 10
        Me.pOgrenci.TabStop = False
        '
        'lbDateLine
        '
        Me.lbDateLine.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbDateLine.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lbDateLine.ForeColor = System.Drawing.Color.Indigo
        Me.lbDateLine.Location = New System.Drawing.Point(0, 174)
        Me.lbDateLine.Name = "lbDateLine"
        Me.lbDateLine.Size = New System.Drawing.Size(200, 16)
        Me.lbDateLine.TabIndex = 9
        Me.lbDateLine.Text = "Deniz Yılmaz"
        Me.lbDateLine.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbDateLineCaption
        '
        Me.lbDateLineCaption.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbDateLineCaption.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lbDateLineCaption.ForeColor = System.Drawing.Color.Maroon
        Me.lbDateLineCaption.Location = New System.Drawing.Point(0, 158)
        Me.lbDateLineCaption.Name = "lbDateLineCaption"
        Me.lbDateLineCaption.Size = New System.Drawing.Size(200, 16)
        Me.lbDateLineCaption.TabIndex = 8
        Me.lbDateLineCaption.Text = "Son Kullanma Tarihi"
        Me.lbDateLineCaption.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbName
        '
        Me.lbName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbName.BackColor = System.Drawing.Color.Transparent
        Me.lbName.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lbName.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lbName.Location = New System.Drawing.Point(0, 119)
        Me.lbName.Name = "lbName"
        Me.lbName.Size = New System.Drawing.Size(200, 27)
        Me.lbName.TabIndex = 7
        Me.lbName.Text = "Deniz Yılmaz"
        Me.lbName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnTestAllData
        '
        Me.btnTestAllData.Location = New System.Drawing.Point(65, 57)
        Me.btnTestAllData.Name = "btnTestAllData"
        Me.btnTestAllData.Size = New System.Drawing.Size(78, 19)
        Me.btnTestAllData.TabIndex = 2
        Me.btnTestAllData.Text = "Test All Data"
        Me.btnTestAllData.UseVisualStyleBackColor = True
        Me.btnTestAllData.Visible = False
        '
        'Panel1
        '
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 349)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(200, 14)
        Me.Panel1.TabIndex = 10
        '
        'btnTestData
        '
        Me.btnTestData.Location = New System.Drawing.Point(68, 82)
        Me.btnTestData.Name = "btnTestData"
        Me.btnTestData.Size = New System.Drawing.Size(75, 23)
        Me.btnTestData.TabIndex = 9
        Me.btnTestData.Text = "Button1"
        Me.btnTestData.UseVisualStyleBackColor = True
        Me.btnTestData.Visible = False
        '
        'lbTemsilcilik
        '
        Me.lbTemsilcilik.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbTemsilcilik.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lbTemsilcilik.ForeColor = System.Drawing.Color.Indigo
        Me.lbTemsilcilik.Location = New System.Drawing.Point(0, 9)
        Me.lbTemsilcilik.Name = "lbTemsilcilik"
        Me.lbTemsilcilik.Size = New System.Drawing.Size(200, 56)
        Me.lbTemsilcilik.TabIndex = 8
        Me.lbTemsilcilik.Text = "Deniz Yılmaz"
        Me.lbTemsilcilik.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbTeacher
        '
        Me.lbTeacher.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbTeacher.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lbTeacher.ForeColor = System.Drawing.Color.Crimson
        Me.lbTeacher.Location = New System.Drawing.Point(0, 280)
        Me.lbTeacher.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.lbTeacher.Name = "lbTeacher"
        Me.lbTeacher.Size = New System.Drawing.Size(200, 16)
        Me.lbTeacher.TabIndex = 6
        Me.lbTeacher.Text = "Deniz Yılmaz"
        Me.lbTeacher.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbEgitmenCaption
        '
        Me.lbEgitmenCaption.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbEgitmenCaption.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lbEgitmenCaption.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.lbEgitmenCaption.Location = New System.Drawing.Point(0, 259)
        Me.lbEgitmenCaption.Margin = New System.Windows.Forms.Padding(3, 5, 3, 0)
        Me.lbEgitmenCaption.Name = "lbEgitmenCaption"
        Me.lbEgitmenCaption.Size = New System.Drawing.Size(200, 16)
        Me.lbEgitmenCaption.TabIndex = 5
        Me.lbEgitmenCaption.Text = "Eğitmen"
        Me.lbEgitmenCaption.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pTeacher
        '
        Me.pTeacher.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pTeacher.Location = New System.Drawing.Point(47, 309)
        Me.pTeacher.Margin = New System.Windows.Forms.Padding(3, 3, 3, 10)
        Me.pTeacher.Name = "pTeacher"
        Me.pTeacher.Size = New System.Drawing.Size(106, 100)
        Me.pTeacher.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pTeacher.TabIndex = 4
        Me.pTeacher.TabStop = False
        '
        'tileLevels
        '
        Me.tileLevels.BackgroundImage = My.Resources.Resources.background
        TextElement1.Alignment = System.Drawing.ContentAlignment.TopLeft
        TextElement1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        TextElement1.Margin = New System.Windows.Forms.Padding(3)
        TextElement1.TextSelector = C1.Win.C1Tile.TextSelector.Text1
        Me.tileLevels.DefaultTemplate.Elements.Add(TextElement1)
        Me.tileLevels.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tileLevels.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.tileLevels.ForeColor = System.Drawing.Color.GhostWhite
        Me.tileLevels.GroupFont = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.tileLevels.GroupForeColor = System.Drawing.Color.LightGray
        Me.tileLevels.Groups.Add(Me.grpLevels)
        Me.tileLevels.Groups.Add(Me.grpSessions)
        Me.tileLevels.Groups.Add(Me.grpTasks)
        Me.tileLevels.GroupTextBold = C1.Win.C1Tile.ThreeStateBoolean.[False]
        Me.tileLevels.GroupTextSize = 16.0!
        Me.tileLevels.Location = New System.Drawing.Point(0, 30)
        Me.tileLevels.Name = "tileLevels"
        Me.tileLevels.Padding = New System.Windows.Forms.Padding(0, 30, 10, 0)
        Me.tileLevels.ScrollBarStyle = C1.Win.C1Tile.ScrollBarStyle.Normal
        Me.tileLevels.Size = New System.Drawing.Size(920, 561)
        Me.tileLevels.SurfaceContentAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.tileLevels.TabIndex = 10
        Me.tileLevels.Templates.Add(Me.activeLevels)
        Me.tileLevels.Templates.Add(Me.disabledLevel)
        Me.tileLevels.Templates.Add(Me.activeLessons)
        Me.tileLevels.Templates.Add(Me.disabledLessons)
        Me.tileLevels.Templates.Add(Me.activeWCTask)
        Me.tileLevels.Templates.Add(Me.activeFCTask)
        Me.tileLevels.Templates.Add(Me.activeWordTestTask)
        Me.tileLevels.Templates.Add(Me.activeGrammerTipsTask)
        Me.tileLevels.Templates.Add(Me.activeMegaSpeechTask)
        Me.tileLevels.Templates.Add(Me.disabledTask)
        Me.tileLevels.Text = "ObtaVio"
        Me.tileLevels.TextBold = C1.Win.C1Tile.ThreeStateBoolean.[False]
        Me.tileLevels.TextSize = 16.0!
        '
        'grpLevels
        '
        Me.grpLevels.Name = "grpLevels"
        Me.grpLevels.Text = "Levels"
        Me.grpLevels.Tiles.Add(Me.Level1)
        Me.grpLevels.Tiles.Add(Me.Level2)
        Me.grpLevels.Tiles.Add(Me.Level3)
        Me.grpLevels.Tiles.Add(Me.Level4)
        Me.grpLevels.Tiles.Add(Me.Level5)
        Me.grpLevels.Tiles.Add(Me.Level6)
        Me.grpLevels.Tiles.Add(Me.Level7)
        Me.grpLevels.Tiles.Add(Me.Level8)
        Me.grpLevels.Tiles.Add(Me.Level9)
        Me.grpLevels.Tiles.Add(Me.Level10)
        '
        'Level1
        '
        Me.Level1.BackColor = System.Drawing.Color.Teal
        Me.Level1.HorizontalSize = 2
        Me.Level1.Name = "Level1"
        Me.Level1.Template = Me.activeLevels
        Me.Level1.Text = "Level 1"
        Me.Level1.Text1 = "Level 1"
        Me.Level1.VerticalSize = 2
        '
        'activeLevels
        '
        Me.activeLevels.Description = "Active Level Templates"
        PanelElement1.BackColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        TextElement2.BackColor = System.Drawing.Color.Transparent
        TextElement2.BackColorSelector = C1.Win.C1Tile.BackColorSelector.Unbound
        TextElement2.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        TextElement2.FontBold = C1.Win.C1Tile.ThreeStateBoolean.[True]
        TextElement2.FontItalic = C1.Win.C1Tile.ThreeStateBoolean.[False]
        TextElement2.ForeColor = System.Drawing.Color.Brown
        TextElement2.ForeColorSelector = C1.Win.C1Tile.ForeColorSelector.Unbound
        TextElement2.TextSelector = C1.Win.C1Tile.TextSelector.Text1
        PanelElement1.Children.Add(TextElement2)
        PanelElement1.Dock = System.Windows.Forms.DockStyle.Top
        PanelElement1.Padding = New System.Windows.Forms.Padding(10, 1, 1, 1)
        PanelElement2.AlignmentOfContents = System.Drawing.ContentAlignment.MiddleLeft
        PanelElement2.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(7, Byte), Integer), CType(CType(137, Byte), Integer))
        TextElement3.BackColor = System.Drawing.Color.Transparent
        TextElement3.BackColorSelector = C1.Win.C1Tile.BackColorSelector.Unbound
        TextElement3.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        TextElement3.Margin = New System.Windows.Forms.Padding(10, 0, 0, 0)
        TextElement3.Text = "Week 1"
        TextElement3.TextSelector = C1.Win.C1Tile.TextSelector.Unbound
        TextElement4.Alignment = System.Drawing.ContentAlignment.MiddleRight
        TextElement4.AlignmentOfContents = System.Drawing.ContentAlignment.MiddleRight
        TextElement4.BackColor = System.Drawing.Color.Transparent
        TextElement4.BackColorSelector = C1.Win.C1Tile.BackColorSelector.Unbound
        TextElement4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        TextElement4.ForeColorSelector = C1.Win.C1Tile.ForeColorSelector.Unbound
        TextElement4.TextSelector = C1.Win.C1Tile.TextSelector.Text9
        PanelElement2.Children.Add(TextElement3)
        PanelElement2.Children.Add(TextElement4)
        PanelElement2.Dock = System.Windows.Forms.DockStyle.Top
        PanelElement2.FixedHeight = 26
        PanelElement3.AlignmentOfContents = System.Drawing.ContentAlignment.MiddleLeft
        PanelElement3.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(7, Byte), Integer), CType(CType(137, Byte), Integer))
        TextElement5.BackColor = System.Drawing.Color.Transparent
        TextElement5.BackColorSelector = C1.Win.C1Tile.BackColorSelector.Unbound
        TextElement5.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        TextElement5.Margin = New System.Windows.Forms.Padding(10, 0, 0, 0)
        TextElement5.Text = "Week 2"
        TextElement5.TextSelector = C1.Win.C1Tile.TextSelector.Unbound
        PanelElement3.Children.Add(TextElement5)
        PanelElement3.Dock = System.Windows.Forms.DockStyle.Top
        PanelElement3.FixedHeight = 26
        PanelElement4.AlignmentOfContents = System.Drawing.ContentAlignment.MiddleLeft
        PanelElement4.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(7, Byte), Integer), CType(CType(137, Byte), Integer))
        TextElement6.BackColor = System.Drawing.Color.Transparent
        TextElement6.BackColorSelector = C1.Win.C1Tile.BackColorSelector.Unbound
        TextElement6.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        TextElement6.Margin = New System.Windows.Forms.Padding(10, 0, 0, 0)
        TextElement6.Text = "Week 3"
        TextElement6.TextSelector = C1.Win.C1Tile.TextSelector.Unbound
        PanelElement4.Children.Add(TextElement6)
        PanelElement4.Dock = System.Windows.Forms.DockStyle.Top
        PanelElement4.FixedHeight = 26
        PanelElement5.AlignmentOfContents = System.Drawing.ContentAlignment.MiddleLeft
        PanelElement5.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(7, Byte), Integer), CType(CType(137, Byte), Integer))
        TextElement7.BackColor = System.Drawing.Color.Transparent
        TextElement7.BackColorSelector = C1.Win.C1Tile.BackColorSelector.Unbound
        TextElement7.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        TextElement7.Margin = New System.Windows.Forms.Padding(10, 0, 0, 0)
        TextElement7.Text = "Week 4"
        TextElement7.TextSelector = C1.Win.C1Tile.TextSelector.Unbound
        PanelElement5.Children.Add(TextElement7)
        PanelElement5.Dock = System.Windows.Forms.DockStyle.Top
        PanelElement5.FixedHeight = 26
        PanelElement6.AlignmentOfContents = System.Drawing.ContentAlignment.MiddleLeft
        PanelElement6.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(7, Byte), Integer), CType(CType(137, Byte), Integer))
        TextElement8.BackColor = System.Drawing.Color.Transparent
        TextElement8.BackColorSelector = C1.Win.C1Tile.BackColorSelector.Unbound
        TextElement8.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        TextElement8.Margin = New System.Windows.Forms.Padding(10, 0, 0, 0)
        TextElement8.Text = "Week 5"
        TextElement8.TextSelector = C1.Win.C1Tile.TextSelector.Unbound
        PanelElement6.Children.Add(TextElement8)
        PanelElement6.Dock = System.Windows.Forms.DockStyle.Top
        PanelElement6.FixedHeight = 26
        PanelElement7.AlignmentOfContents = System.Drawing.ContentAlignment.MiddleLeft
        PanelElement7.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(7, Byte), Integer), CType(CType(137, Byte), Integer))
        TextElement9.BackColor = System.Drawing.Color.Transparent
        TextElement9.BackColorSelector = C1.Win.C1Tile.BackColorSelector.Unbound
        TextElement9.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        TextElement9.Margin = New System.Windows.Forms.Padding(10, 0, 0, 0)
        TextElement9.Text = "Week 6"
        TextElement9.TextSelector = C1.Win.C1Tile.TextSelector.Unbound
        PanelElement7.Children.Add(TextElement9)
        PanelElement7.Dock = System.Windows.Forms.DockStyle.Top
        PanelElement7.FixedHeight = 26
        PanelElement8.Alignment = System.Drawing.ContentAlignment.BottomCenter
        PanelElement8.AlignmentOfContents = System.Drawing.ContentAlignment.BottomRight
        PanelElement8.BackColor = System.Drawing.Color.WhiteSmoke
        ImageElement1.Alignment = System.Drawing.ContentAlignment.MiddleRight
        ImageElement1.AlignmentOfContents = System.Drawing.ContentAlignment.MiddleRight
        ImageElement1.FixedHeight = 20
        ImageElement1.FixedWidth = 70
        ImageElement1.Image = My.Resources.Resources.level_status
        ImageElement1.ImageColumns = 3
        ImageElement1.ImageLayout = C1.Win.C1Tile.ForeImageLayout.Center
        ImageElement1.ImageSelector = C1.Win.C1Tile.ImageSelector.Unbound
        PanelElement8.Children.Add(ImageElement1)
        PanelElement8.Dock = System.Windows.Forms.DockStyle.Bottom
        PanelElement8.Padding = New System.Windows.Forms.Padding(2)
        Me.activeLevels.Elements.Add(PanelElement1)
        Me.activeLevels.Elements.Add(PanelElement2)
        Me.activeLevels.Elements.Add(PanelElement3)
        Me.activeLevels.Elements.Add(PanelElement4)
        Me.activeLevels.Elements.Add(PanelElement5)
        Me.activeLevels.Elements.Add(PanelElement6)
        Me.activeLevels.Elements.Add(PanelElement7)
        Me.activeLevels.Elements.Add(PanelElement8)
        Me.activeLevels.Name = "activeLevels"
        Me.activeLevels.Padding = New System.Windows.Forms.Padding(3)
        '
        'Level2
        '
        Me.Level2.BackColor = System.Drawing.Color.SteelBlue
        Me.Level2.HorizontalSize = 2
        Me.Level2.Name = "Level2"
        Me.Level2.Template = Me.activeLevels
        Me.Level2.Text = "Level 2"
        Me.Level2.Text1 = "Level 2"
        Me.Level2.VerticalSize = 2
        '
        'Level3
        '
        Me.Level3.BackColor = System.Drawing.Color.SteelBlue
        Me.Level3.HorizontalSize = 2
        Me.Level3.Name = "Level3"
        Me.Level3.Template = Me.activeLevels
        Me.Level3.Text = "Level 3"
        Me.Level3.Text1 = "Level 3"
        Me.Level3.VerticalSize = 2
        '
        'Level4
        '
        Me.Level4.HorizontalSize = 2
        Me.Level4.Name = "Level4"
        Me.Level4.Template = Me.activeLevels
        Me.Level4.Text = "Level 4"
        Me.Level4.Text1 = "Level 4"
        Me.Level4.VerticalSize = 2
        '
        'Level5
        '
        Me.Level5.HorizontalSize = 2
        Me.Level5.IntValue1 = 2
        Me.Level5.Name = "Level5"
        Me.Level5.Template = Me.disabledLevel
        Me.Level5.Text = "Level 5"
        Me.Level5.Text1 = "Level 5"
        Me.Level5.VerticalSize = 2
        '
        'disabledLevel
        '
        Me.disabledLevel.BackColor = System.Drawing.Color.DarkGray
        Me.disabledLevel.BackColorSelector = C1.Win.C1Tile.BackColorSelector.Unbound
        Me.disabledLevel.Description = "Disabled Level Templates"
        PanelElement9.BackColor = System.Drawing.Color.FromArgb(CType(CType(154, Byte), Integer), CType(CType(154, Byte), Integer), CType(CType(154, Byte), Integer))
        TextElement10.BackColor = System.Drawing.Color.Transparent
        TextElement10.BackColorSelector = C1.Win.C1Tile.BackColorSelector.Unbound
        TextElement10.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        TextElement10.FontBold = C1.Win.C1Tile.ThreeStateBoolean.[True]
        TextElement10.FontItalic = C1.Win.C1Tile.ThreeStateBoolean.[False]
        TextElement10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        TextElement10.ForeColorSelector = C1.Win.C1Tile.ForeColorSelector.Unbound
        TextElement10.TextSelector = C1.Win.C1Tile.TextSelector.Text1
        PanelElement9.Children.Add(TextElement10)
        PanelElement9.Dock = System.Windows.Forms.DockStyle.Top
        PanelElement9.Padding = New System.Windows.Forms.Padding(10, 1, 1, 1)
        TextElement11.AlignmentOfContents = System.Drawing.ContentAlignment.MiddleCenter
        TextElement11.BackColor = System.Drawing.Color.Transparent
        TextElement11.BackColorSelector = C1.Win.C1Tile.BackColorSelector.Unbound
        TextElement11.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        TextElement11.ForeColor = System.Drawing.Color.DarkSlateGray
        TextElement11.ForeColorSelector = C1.Win.C1Tile.ForeColorSelector.Unbound
        TextElement11.Text = "Bu bölüm sahip olduğunuz pakete dahil değildir."
        TextElement11.TextSelector = C1.Win.C1Tile.TextSelector.Unbound
        ImageElement2.Image = CType(resources.GetObject("ımageElement2.Image"), System.Drawing.Image)
        ImageElement2.ImageSelector = C1.Win.C1Tile.ImageSelector.Unbound
        PanelElement10.Alignment = System.Drawing.ContentAlignment.BottomCenter
        PanelElement10.AlignmentOfContents = System.Drawing.ContentAlignment.BottomRight
        PanelElement10.BackColor = System.Drawing.Color.WhiteSmoke
        ImageElement3.Alignment = System.Drawing.ContentAlignment.MiddleRight
        ImageElement3.AlignmentOfContents = System.Drawing.ContentAlignment.MiddleRight
        ImageElement3.FixedHeight = 20
        ImageElement3.FixedWidth = 70
        ImageElement3.Image = My.Resources.Resources.level_status
        ImageElement3.ImageColumns = 3
        ImageElement3.ImageLayout = C1.Win.C1Tile.ForeImageLayout.Center
        ImageElement3.ImageSelector = C1.Win.C1Tile.ImageSelector.Unbound
        PanelElement10.Children.Add(ImageElement3)
        PanelElement10.Dock = System.Windows.Forms.DockStyle.Bottom
        PanelElement10.Padding = New System.Windows.Forms.Padding(2)
        Me.disabledLevel.Elements.Add(PanelElement9)
        Me.disabledLevel.Elements.Add(TextElement11)
        Me.disabledLevel.Elements.Add(ImageElement2)
        Me.disabledLevel.Elements.Add(PanelElement10)
        Me.disabledLevel.Enabled = False
        Me.disabledLevel.Name = "disabledLevel"
        Me.disabledLevel.Padding = New System.Windows.Forms.Padding(3)
        '
        'Level6
        '
        Me.Level6.HorizontalSize = 2
        Me.Level6.IntValue1 = 2
        Me.Level6.Name = "Level6"
        Me.Level6.Template = Me.disabledLevel
        Me.Level6.Text = "Level 6"
        Me.Level6.Text1 = "Level 6"
        Me.Level6.VerticalSize = 2
        '
        'Level7
        '
        Me.Level7.HorizontalSize = 2
        Me.Level7.IntValue1 = 2
        Me.Level7.Name = "Level7"
        Me.Level7.Template = Me.disabledLevel
        Me.Level7.Text = "Level 7"
        Me.Level7.Text1 = "Level 7"
        Me.Level7.VerticalSize = 2
        '
        'Level8
        '
        Me.Level8.HorizontalSize = 2
        Me.Level8.IntValue1 = 2
        Me.Level8.Name = "Level8"
        Me.Level8.Template = Me.disabledLevel
        Me.Level8.Text = "Level 8"
        Me.Level8.Text1 = "Level 8"
        Me.Level8.VerticalSize = 2
        '
        'Level9
        '
        Me.Level9.HorizontalSize = 2
        Me.Level9.IntValue1 = 2
        Me.Level9.Name = "Level9"
        Me.Level9.Template = Me.disabledLevel
        Me.Level9.Text = "Level 9"
        Me.Level9.Text1 = "Level 9"
        Me.Level9.VerticalSize = 2
        '
        'Level10
        '
        Me.Level10.HorizontalSize = 2
        Me.Level10.IntValue1 = 2
        Me.Level10.Name = "Level10"
        Me.Level10.Template = Me.disabledLevel
        Me.Level10.Text = "Level 10"
        Me.Level10.Text1 = "Level 10"
        Me.Level10.VerticalSize = 2
        '
        'grpSessions
        '
        Me.grpSessions.Name = "grpSessions"
        Me.grpSessions.Text = "Lessions"
        Me.grpSessions.Tiles.Add(Me.Lesson1)
        Me.grpSessions.Tiles.Add(Me.Lesson2)
        Me.grpSessions.Tiles.Add(Me.Lesson3)
        Me.grpSessions.Tiles.Add(Me.Lesson4)
        Me.grpSessions.Tiles.Add(Me.Lesson5)
        Me.grpSessions.Tiles.Add(Me.Lesson6)
        Me.grpSessions.Tiles.Add(Me.Lesson7)
        Me.grpSessions.Tiles.Add(Me.Lesson8)
        Me.grpSessions.Tiles.Add(Me.Lesson9)
        Me.grpSessions.Tiles.Add(Me.Lesson10)
        '
        'Lesson1
        '
        Me.Lesson1.HorizontalSize = 2
        Me.Lesson1.Name = "Lesson1"
        Me.Lesson1.Template = Me.activeLessons
        Me.Lesson1.Text = "Tile 1"
        Me.Lesson1.Text1 = "Lesson 1"
        '
        'activeLessons
        '
        Me.activeLessons.Description = "Active Lesson Templates"
        PanelElement11.BackColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        TextElement12.BackColor = System.Drawing.Color.Transparent
        TextElement12.BackColorSelector = C1.Win.C1Tile.BackColorSelector.Unbound
        TextElement12.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        TextElement12.FontBold = C1.Win.C1Tile.ThreeStateBoolean.[True]
        TextElement12.FontItalic = C1.Win.C1Tile.ThreeStateBoolean.[False]
        TextElement12.ForeColor = System.Drawing.Color.Brown
        TextElement12.ForeColorSelector = C1.Win.C1Tile.ForeColorSelector.Unbound
        TextElement12.TextSelector = C1.Win.C1Tile.TextSelector.Text1
        PanelElement11.Children.Add(TextElement12)
        PanelElement11.Dock = System.Windows.Forms.DockStyle.Top
        PanelElement11.Padding = New System.Windows.Forms.Padding(10, 1, 1, 1)
        PanelElement12.Alignment = System.Drawing.ContentAlignment.BottomCenter
        PanelElement12.AlignmentOfContents = System.Drawing.ContentAlignment.BottomRight
        PanelElement12.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        ImageElement4.Alignment = System.Drawing.ContentAlignment.MiddleRight
        ImageElement4.AlignmentOfContents = System.Drawing.ContentAlignment.MiddleRight
        ImageElement4.FixedHeight = 20
        ImageElement4.FixedWidth = 70
        ImageElement4.Image = My.Resources.Resources.level_status
        ImageElement4.ImageColumns = 3
        ImageElement4.ImageLayout = C1.Win.C1Tile.ForeImageLayout.Center
        ImageElement4.ImageSelector = C1.Win.C1Tile.ImageSelector.Unbound
        PanelElement12.Children.Add(ImageElement4)
        PanelElement12.Dock = System.Windows.Forms.DockStyle.Bottom
        PanelElement12.Padding = New System.Windows.Forms.Padding(2)
        Me.activeLessons.Elements.Add(PanelElement11)
        Me.activeLessons.Elements.Add(PanelElement12)
        Me.activeLessons.Name = "activeLessons"
        Me.activeLessons.Padding = New System.Windows.Forms.Padding(3)
        '
        'Lesson2
        '
        Me.Lesson2.HorizontalSize = 2
        Me.Lesson2.Name = "Lesson2"
        Me.Lesson2.Template = Me.activeLessons
        Me.Lesson2.Text = "Tile 2"
        Me.Lesson2.Text1 = "Lesson 2"
        '
        'Lesson3
        '
        Me.Lesson3.HorizontalSize = 2
        Me.Lesson3.Name = "Lesson3"
        Me.Lesson3.Template = Me.activeLessons
        Me.Lesson3.Text = "Tile 3"
        Me.Lesson3.Text1 = "Lesson 3"
        '
        'Lesson4
        '
        Me.Lesson4.HorizontalSize = 2
        Me.Lesson4.Name = "Lesson4"
        Me.Lesson4.Template = Me.activeLessons
        Me.Lesson4.Text = "Tile 4"
        Me.Lesson4.Text1 = "Lesson 4"
        '
        'Lesson5
        '
        Me.Lesson5.HorizontalSize = 2
        Me.Lesson5.Name = "Lesson5"
        Me.Lesson5.Template = Me.activeLessons
        Me.Lesson5.Text = "Tile 5"
        Me.Lesson5.Text1 = "Lesson 5"
        '
        'Lesson6
        '
        Me.Lesson6.HorizontalSize = 2
        Me.Lesson6.Name = "Lesson6"
        Me.Lesson6.Template = Me.activeLessons
        Me.Lesson6.Text = "Tile 6"
        Me.Lesson6.Text1 = "Lesson 6"
        '
        'Lesson7
        '
        Me.Lesson7.HorizontalSize = 2
        Me.Lesson7.Name = "Lesson7"
        Me.Lesson7.Template = Me.activeLessons
        Me.Lesson7.Text = "Tile 7"
        Me.Lesson7.Text1 = "Lesson 7"
        '
        'Lesson8
        '
        Me.Lesson8.HorizontalSize = 2
        Me.Lesson8.Name = "Lesson8"
        Me.Lesson8.Template = Me.activeLessons
        Me.Lesson8.Text = "Tile 8"
        Me.Lesson8.Text1 = "Lesson 8"
        '
        'Lesson9
        '
        Me.Lesson9.HorizontalSize = 2
        Me.Lesson9.Name = "Lesson9"
        Me.Lesson9.Template = Me.activeLessons
        Me.Lesson9.Text = "Tile 9"
        Me.Lesson9.Text1 = "Lesson 9"
        '
        'Lesson10
        '
        Me.Lesson10.HorizontalSize = 2
        Me.Lesson10.Name = "Lesson10"
        Me.Lesson10.Template = Me.activeLessons
        Me.Lesson10.Text = "Tile 10"
        Me.Lesson10.Text1 = "Lesson 10"
        '
        'grpTasks
        '
        Me.grpTasks.Name = "grpTasks"
        Me.grpTasks.Text = "Tasks"
        Me.grpTasks.Tiles.Add(Me.Tile1)
        Me.grpTasks.Tiles.Add(Me.Tile2)
        Me.grpTasks.Tiles.Add(Me.Tile3)
        Me.grpTasks.Tiles.Add(Me.Tile4)
        Me.grpTasks.Tiles.Add(Me.Tile5)
        Me.grpTasks.Tiles.Add(Me.Tile6)
        Me.grpTasks.Tiles.Add(Me.Tile7)
        Me.grpTasks.Tiles.Add(Me.Tile8)
        Me.grpTasks.Tiles.Add(Me.Tile9)
        Me.grpTasks.Tiles.Add(Me.Tile10)
        Me.grpTasks.Tiles.Add(Me.Tile11)
        Me.grpTasks.Tiles.Add(Me.Tile12)
        '
        'Tile1
        '
        Me.Tile1.HorizontalSize = 2
        Me.Tile1.Image1 = My.Resources.Resources.big_volume_n
        Me.Tile1.Name = "Tile1"
        Me.Tile1.Tag = "WordCards"
        Me.Tile1.Template = Me.activeWCTask
        Me.Tile1.Text = "Tile 1"
        Me.Tile1.Text1 = "Task 1"
        Me.Tile1.Text2 = "Mega Words"
        Me.Tile1.Text3 = "Set 1"
        Me.Tile1.Text5 = "%85.46"
        Me.Tile1.Text6 = "25/06/2015"
        Me.Tile1.Text7 = "%100"
        Me.Tile1.Text8 = "12/09/2016"
        Me.Tile1.Text9 = "66"
        '
        'activeWCTask
        '
        Me.activeWCTask.BackColor = System.Drawing.Color.Tomato
        Me.activeWCTask.BackColorSelector = C1.Win.C1Tile.BackColorSelector.Unbound
        Me.activeWCTask.Description = "Active Word Cards Task Template"
        PanelElement13.BackColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        TextElement13.BackColor = System.Drawing.Color.Transparent
        TextElement13.BackColorSelector = C1.Win.C1Tile.BackColorSelector.Unbound
        TextElement13.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        TextElement13.FontBold = C1.Win.C1Tile.ThreeStateBoolean.[True]
        TextElement13.FontItalic = C1.Win.C1Tile.ThreeStateBoolean.[False]
        TextElement13.ForeColor = System.Drawing.Color.Brown
        TextElement13.ForeColorSelector = C1.Win.C1Tile.ForeColorSelector.Unbound
        TextElement13.TextSelector = C1.Win.C1Tile.TextSelector.Text1
        PanelElement13.Children.Add(TextElement13)
        PanelElement13.Dock = System.Windows.Forms.DockStyle.Top
        PanelElement13.Padding = New System.Windows.Forms.Padding(10, 1, 1, 1)
        TextElement14.BackColor = System.Drawing.Color.Transparent
        TextElement14.BackColorSelector = C1.Win.C1Tile.BackColorSelector.Unbound
        TextElement14.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        TextElement14.ForeColor = System.Drawing.Color.White
        TextElement14.ForeColorSelector = C1.Win.C1Tile.ForeColorSelector.Unbound
        TextElement14.Margin = New System.Windows.Forms.Padding(0, -20, 0, 0)
        TextElement14.TextSelector = C1.Win.C1Tile.TextSelector.Text2
        TextElement15.BackColor = System.Drawing.Color.Transparent
        TextElement15.BackColorSelector = C1.Win.C1Tile.BackColorSelector.Unbound
        TextElement15.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        TextElement15.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        TextElement15.ForeColorSelector = C1.Win.C1Tile.ForeColorSelector.Unbound
        TextElement15.Margin = New System.Windows.Forms.Padding(0, 15, 0, 0)
        TextElement15.TextSelector = C1.Win.C1Tile.TextSelector.Text3
        PanelElement14.Alignment = System.Drawing.ContentAlignment.BottomCenter
        PanelElement14.AlignmentOfContents = System.Drawing.ContentAlignment.BottomRight
        PanelElement14.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        ImageElement5.Alignment = System.Drawing.ContentAlignment.MiddleRight
        ImageElement5.AlignmentOfContents = System.Drawing.ContentAlignment.MiddleRight
        ImageElement5.FixedHeight = 20
        ImageElement5.FixedWidth = 48
        ImageElement5.Image = My.Resources.Resources.task_status
        ImageElement5.ImageColumns = 2
        ImageElement5.ImageLayout = C1.Win.C1Tile.ForeImageLayout.Center
        ImageElement5.ImageSelector = C1.Win.C1Tile.ImageSelector.Unbound
        PanelElement14.Children.Add(ImageElement5)
        PanelElement14.Dock = System.Windows.Forms.DockStyle.Bottom
        PanelElement14.Padding = New System.Windows.Forms.Padding(2)
        Me.activeWCTask.Elements.Add(PanelElement13)
        Me.activeWCTask.Elements.Add(TextElement14)
        Me.activeWCTask.Elements.Add(TextElement15)
        Me.activeWCTask.Elements.Add(PanelElement14)
        Me.activeWCTask.Name = "activeWCTask"
        Me.activeWCTask.Padding = New System.Windows.Forms.Padding(3)
        '
        'Tile2
        '
        Me.Tile2.HorizontalSize = 2
        Me.Tile2.Name = "Tile2"
        Me.Tile2.Tag = "FlashCards"
        Me.Tile2.Template = Me.activeWCTask
        Me.Tile2.Text = "Tile 2"
        Me.Tile2.Text1 = "Task 2"
        Me.Tile2.Text2 = "Flash Cards"
        Me.Tile2.Text3 = "Set 1"
        '
        'Tile3
        '
        Me.Tile3.HorizontalSize = 2
        Me.Tile3.IntValue = 1
        Me.Tile3.Name = "Tile3"
        Me.Tile3.Tag = "WordTest"
        Me.Tile3.Template = Me.activeWCTask
        Me.Tile3.Text = "Tile 3"
        Me.Tile3.Text1 = "Task 3"
        Me.Tile3.Text2 = "Word Test - 1"
        Me.Tile3.Text3 = "Test Type 1"
        Me.Tile3.Text4 = "COMPLETED!"
        '
        'Tile4
        '
        Me.Tile4.HorizontalSize = 2
        Me.Tile4.IntValue = 2
        Me.Tile4.Name = "Tile4"
        Me.Tile4.Tag = "WordTest"
        Me.Tile4.Template = Me.activeWCTask
        Me.Tile4.Text = "Tile 4"
        Me.Tile4.Text1 = "Task 4"
        Me.Tile4.Text2 = "Word Test - 2"
        Me.Tile4.Text3 = "Test Type 2"
        '
        'Tile5
        '
        Me.Tile5.HorizontalSize = 2
        Me.Tile5.IntValue = 3
        Me.Tile5.Name = "Tile5"
        Me.Tile5.Tag = "WordTest"
        Me.Tile5.Template = Me.activeWCTask
        Me.Tile5.Text = "Tile 5"
        Me.Tile5.Text1 = "Task 5"
        Me.Tile5.Text2 = "Word Test - 3"
        Me.Tile5.Text3 = "Test Type 3"
        '
        'Tile6
        '
        Me.Tile6.HorizontalSize = 2
        Me.Tile6.IntValue = 4
        Me.Tile6.Name = "Tile6"
        Me.Tile6.Tag = "WordTest"
        Me.Tile6.Template = Me.activeWCTask
        Me.Tile6.Text = "Tile 6"
        Me.Tile6.Text1 = "Task 6"
        Me.Tile6.Text2 = "Word Test - 4"
        Me.Tile6.Text3 = "Test Type 4"
        '
        'Tile7
        '
        Me.Tile7.HorizontalSize = 2
        Me.Tile7.IntValue = 5
        Me.Tile7.Name = "Tile7"
        Me.Tile7.Tag = "WordTest"
        Me.Tile7.Template = Me.activeWCTask
        Me.Tile7.Text = "Tile 7"
        Me.Tile7.Text1 = "Task 7"
        Me.Tile7.Text2 = "Word Test - 5"
        Me.Tile7.Text3 = "Test Type 5"
        '
        'Tile8
        '
        Me.Tile8.HorizontalSize = 2
        Me.Tile8.Name = "Tile8"
        Me.Tile8.Tag = "GrammarTips"
        Me.Tile8.Template = Me.activeWCTask
        Me.Tile8.Text = "Tile 8"
        Me.Tile8.Text1 = "Task 8"
        Me.Tile8.Text2 = "Grammar Tips - 1"
        '
        'Tile9
        '
        Me.Tile9.HorizontalSize = 2
        Me.Tile9.Name = "Tile9"
        Me.Tile9.Template = Me.activeMegaSpeechTask
        Me.Tile9.Text = "Tile 9"
        Me.Tile9.Text1 = "Task 9"
        Me.Tile9.Text2 = "Mega Speech"
        Me.Tile9.Text3 = "You Say - 1"
        Me.Tile9.Visible = False
        '
        'activeMegaSpeechTask
        '
        Me.activeMegaSpeechTask.BackColor = System.Drawing.Color.Purple
        Me.activeMegaSpeechTask.BackColorSelector = C1.Win.C1Tile.BackColorSelector.Unbound
        Me.activeMegaSpeechTask.Description = "Active Mega Speech Task Template"
        PanelElement15.BackColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        TextElement16.BackColor = System.Drawing.Color.Transparent
        TextElement16.BackColorSelector = C1.Win.C1Tile.BackColorSelector.Unbound
        TextElement16.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        TextElement16.FontBold = C1.Win.C1Tile.ThreeStateBoolean.[True]
        TextElement16.FontItalic = C1.Win.C1Tile.ThreeStateBoolean.[False]
        TextElement16.ForeColor = System.Drawing.Color.Thistle
        TextElement16.ForeColorSelector = C1.Win.C1Tile.ForeColorSelector.Unbound
        TextElement16.TextSelector = C1.Win.C1Tile.TextSelector.Text1
        PanelElement15.Children.Add(TextElement16)
        PanelElement15.Dock = System.Windows.Forms.DockStyle.Top
        PanelElement15.Padding = New System.Windows.Forms.Padding(10, 1, 1, 1)
        TextElement17.BackColor = System.Drawing.Color.Transparent
        TextElement17.BackColorSelector = C1.Win.C1Tile.BackColorSelector.Unbound
        TextElement17.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        TextElement17.ForeColor = System.Drawing.Color.Thistle
        TextElement17.ForeColorSelector = C1.Win.C1Tile.ForeColorSelector.Unbound
        TextElement17.Margin = New System.Windows.Forms.Padding(0, -20, 0, 0)
        TextElement17.TextSelector = C1.Win.C1Tile.TextSelector.Text2
        TextElement18.BackColor = System.Drawing.Color.Transparent
        TextElement18.BackColorSelector = C1.Win.C1Tile.BackColorSelector.Unbound
        TextElement18.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        TextElement18.ForeColor = System.Drawing.Color.Pink
        TextElement18.ForeColorSelector = C1.Win.C1Tile.ForeColorSelector.Unbound
        TextElement18.Margin = New System.Windows.Forms.Padding(0, 15, 0, 0)
        TextElement18.TextSelector = C1.Win.C1Tile.TextSelector.Text3
        PanelElement16.Alignment = System.Drawing.ContentAlignment.BottomCenter
        PanelElement16.AlignmentOfContents = System.Drawing.ContentAlignment.BottomRight
        PanelElement16.BackColor = System.Drawing.Color.DarkMagenta
        ImageElement6.Alignment = System.Drawing.ContentAlignment.MiddleRight
        ImageElement6.AlignmentOfContents = System.Drawing.ContentAlignment.MiddleRight
        ImageElement6.FixedHeight = 20
        ImageElement6.FixedWidth = 48
        ImageElement6.Image = My.Resources.Resources.task_status
        ImageElement6.ImageColumns = 2
        ImageElement6.ImageLayout = C1.Win.C1Tile.ForeImageLayout.Center
        ImageElement6.ImageSelector = C1.Win.C1Tile.ImageSelector.Unbound
        PanelElement16.Children.Add(ImageElement6)
        PanelElement16.Dock = System.Windows.Forms.DockStyle.Bottom
        PanelElement16.Padding = New System.Windows.Forms.Padding(2)
        Me.activeMegaSpeechTask.Elements.Add(PanelElement15)
        Me.activeMegaSpeechTask.Elements.Add(TextElement17)
        Me.activeMegaSpeechTask.Elements.Add(TextElement18)
        Me.activeMegaSpeechTask.Elements.Add(PanelElement16)
        Me.activeMegaSpeechTask.Name = "activeMegaSpeechTask"
        Me.activeMegaSpeechTask.Padding = New System.Windows.Forms.Padding(3)
        '
        'Tile10
        '
        Me.Tile10.HorizontalSize = 2
        Me.Tile10.Name = "Tile10"
        Me.Tile10.Template = Me.activeMegaSpeechTask
        Me.Tile10.Text = "Tile 10"
        Me.Tile10.Text1 = "Task 10"
        Me.Tile10.Text2 = "Mega Speech"
        Me.Tile10.Text3 = "You Say - 2"
        Me.Tile10.Visible = False
        '
        'Tile11
        '
        Me.Tile11.HorizontalSize = 2
        Me.Tile11.Name = "Tile11"
        Me.Tile11.Template = Me.activeMegaSpeechTask
        Me.Tile11.Text = "Tile 11"
        Me.Tile11.Text1 = "Task 11"
        Me.Tile11.Text2 = "Mega Speech"
        Me.Tile11.Text3 = "You Say - 3"
        Me.Tile11.Visible = False
        '
        'Tile12
        '
        Me.Tile12.HorizontalSize = 2
        Me.Tile12.Name = "Tile12"
        Me.Tile12.Template = Me.activeMegaSpeechTask
        Me.Tile12.Text = "Tile 12"
        Me.Tile12.Text1 = "Task 12"
        Me.Tile12.Text2 = "Mega Speech"
        Me.Tile12.Text3 = "You Say - 4"
        Me.Tile12.Visible = False
        '
        'disabledLessons
        '
        Me.disabledLessons.BackColor = System.Drawing.Color.DarkGray
        Me.disabledLessons.BackColorSelector = C1.Win.C1Tile.BackColorSelector.Unbound
        Me.disabledLessons.Description = "Disabled Lesson Templates"
        PanelElement17.BackColor = System.Drawing.Color.FromArgb(CType(CType(154, Byte), Integer), CType(CType(154, Byte), Integer), CType(CType(154, Byte), Integer))
        TextElement19.BackColor = System.Drawing.Color.Transparent
        TextElement19.BackColorSelector = C1.Win.C1Tile.BackColorSelector.Unbound
        TextElement19.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        TextElement19.FontBold = C1.Win.C1Tile.ThreeStateBoolean.[True]
        TextElement19.FontItalic = C1.Win.C1Tile.ThreeStateBoolean.[False]
        TextElement19.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        TextElement19.ForeColorSelector = C1.Win.C1Tile.ForeColorSelector.Unbound
        TextElement19.TextSelector = C1.Win.C1Tile.TextSelector.Text1
        PanelElement17.Children.Add(TextElement19)
        PanelElement17.Dock = System.Windows.Forms.DockStyle.Top
        PanelElement17.Padding = New System.Windows.Forms.Padding(10, 1, 1, 1)
        TextElement20.AlignmentOfContents = System.Drawing.ContentAlignment.MiddleCenter
        TextElement20.BackColor = System.Drawing.Color.Transparent
        TextElement20.BackColorSelector = C1.Win.C1Tile.BackColorSelector.Unbound
        TextElement20.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        TextElement20.ForeColor = System.Drawing.Color.DarkSlateGray
        TextElement20.ForeColorSelector = C1.Win.C1Tile.ForeColorSelector.Unbound
        TextElement20.Text = "Bu bölüm önceki bölümü tamamladığınızda aktif olacaktır."
        TextElement20.TextSelector = C1.Win.C1Tile.TextSelector.Unbound
        ImageElement7.Image = CType(resources.GetObject("ımageElement7.Image"), System.Drawing.Image)
        ImageElement7.ImageSelector = C1.Win.C1Tile.ImageSelector.Unbound
        PanelElement18.Alignment = System.Drawing.ContentAlignment.BottomCenter
        PanelElement18.AlignmentOfContents = System.Drawing.ContentAlignment.BottomRight
        PanelElement18.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        ImageElement8.Alignment = System.Drawing.ContentAlignment.MiddleRight
        ImageElement8.AlignmentOfContents = System.Drawing.ContentAlignment.MiddleRight
        ImageElement8.FixedHeight = 20
        ImageElement8.FixedWidth = 70
        ImageElement8.Image = My.Resources.Resources.level_status
        ImageElement8.ImageColumns = 3
        ImageElement8.ImageLayout = C1.Win.C1Tile.ForeImageLayout.Center
        ImageElement8.ImageSelector = C1.Win.C1Tile.ImageSelector.Unbound
        PanelElement18.Children.Add(ImageElement8)
        PanelElement18.Dock = System.Windows.Forms.DockStyle.Bottom
        PanelElement18.Padding = New System.Windows.Forms.Padding(2)
        Me.disabledLessons.Elements.Add(PanelElement17)
        Me.disabledLessons.Elements.Add(TextElement20)
        Me.disabledLessons.Elements.Add(ImageElement7)
        Me.disabledLessons.Elements.Add(PanelElement18)
        Me.disabledLessons.Enabled = False
        Me.disabledLessons.Name = "disabledLessons"
        Me.disabledLessons.Padding = New System.Windows.Forms.Padding(3)
        '
        'activeFCTask
        '
        Me.activeFCTask.BackColor = System.Drawing.Color.DarkOliveGreen
        Me.activeFCTask.BackColorSelector = C1.Win.C1Tile.BackColorSelector.Unbound
        Me.activeFCTask.Description = "Active Flash Cards Task Template"
        PanelElement19.BackColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        TextElement21.BackColor = System.Drawing.Color.Transparent
        TextElement21.BackColorSelector = C1.Win.C1Tile.BackColorSelector.Unbound
        TextElement21.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        TextElement21.FontBold = C1.Win.C1Tile.ThreeStateBoolean.[True]
        TextElement21.FontItalic = C1.Win.C1Tile.ThreeStateBoolean.[False]
        TextElement21.ForeColor = System.Drawing.Color.Brown
        TextElement21.ForeColorSelector = C1.Win.C1Tile.ForeColorSelector.Unbound
        TextElement21.TextSelector = C1.Win.C1Tile.TextSelector.Text1
        PanelElement19.Children.Add(TextElement21)
        PanelElement19.Dock = System.Windows.Forms.DockStyle.Top
        PanelElement19.Padding = New System.Windows.Forms.Padding(10, 1, 1, 1)
        TextElement22.BackColor = System.Drawing.Color.Transparent
        TextElement22.BackColorSelector = C1.Win.C1Tile.BackColorSelector.Unbound
        TextElement22.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        TextElement22.ForeColor = System.Drawing.Color.White
        TextElement22.ForeColorSelector = C1.Win.C1Tile.ForeColorSelector.Unbound
        TextElement22.Margin = New System.Windows.Forms.Padding(0, -20, 0, 0)
        TextElement22.TextSelector = C1.Win.C1Tile.TextSelector.Text2
        TextElement23.BackColor = System.Drawing.Color.Transparent
        TextElement23.BackColorSelector = C1.Win.C1Tile.BackColorSelector.Unbound
        TextElement23.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        TextElement23.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        TextElement23.ForeColorSelector = C1.Win.C1Tile.ForeColorSelector.Unbound
        TextElement23.Margin = New System.Windows.Forms.Padding(0, 15, 0, 0)
        TextElement23.TextSelector = C1.Win.C1Tile.TextSelector.Text3
        PanelElement20.Alignment = System.Drawing.ContentAlignment.BottomCenter
        PanelElement20.AlignmentOfContents = System.Drawing.ContentAlignment.BottomRight
        PanelElement20.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        ImageElement9.Alignment = System.Drawing.ContentAlignment.MiddleRight
        ImageElement9.AlignmentOfContents = System.Drawing.ContentAlignment.MiddleRight
        ImageElement9.FixedHeight = 20
        ImageElement9.FixedWidth = 48
        ImageElement9.Image = My.Resources.Resources.task_status
        ImageElement9.ImageColumns = 2
        ImageElement9.ImageLayout = C1.Win.C1Tile.ForeImageLayout.Center
        ImageElement9.ImageSelector = C1.Win.C1Tile.ImageSelector.Unbound
        PanelElement20.Children.Add(ImageElement9)
        PanelElement20.Dock = System.Windows.Forms.DockStyle.Bottom
        PanelElement20.Padding = New System.Windows.Forms.Padding(2)
        Me.activeFCTask.Elements.Add(PanelElement19)
        Me.activeFCTask.Elements.Add(TextElement22)
        Me.activeFCTask.Elements.Add(TextElement23)
        Me.activeFCTask.Elements.Add(PanelElement20)
        Me.activeFCTask.Name = "activeFCTask"
        Me.activeFCTask.Padding = New System.Windows.Forms.Padding(3)
        '
        'activeWordTestTask
        '
        Me.activeWordTestTask.BackColor = System.Drawing.Color.DarkCyan
        Me.activeWordTestTask.BackColorSelector = C1.Win.C1Tile.BackColorSelector.Unbound
        Me.activeWordTestTask.Description = "Active Word Test Task Template"
        PanelElement21.BackColor = System.Drawing.Color.DarkTurquoise
        TextElement24.BackColor = System.Drawing.Color.Transparent
        TextElement24.BackColorSelector = C1.Win.C1Tile.BackColorSelector.Unbound
        TextElement24.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        TextElement24.FontBold = C1.Win.C1Tile.ThreeStateBoolean.[True]
        TextElement24.FontItalic = C1.Win.C1Tile.ThreeStateBoolean.[False]
        TextElement24.ForeColor = System.Drawing.Color.Maroon
        TextElement24.ForeColorSelector = C1.Win.C1Tile.ForeColorSelector.Unbound
        TextElement24.TextSelector = C1.Win.C1Tile.TextSelector.Text1
        PanelElement21.Children.Add(TextElement24)
        PanelElement21.Dock = System.Windows.Forms.DockStyle.Top
        PanelElement21.Padding = New System.Windows.Forms.Padding(10, 1, 1, 1)
        PanelElement22.AlignmentOfContents = System.Drawing.ContentAlignment.MiddleCenter
        PanelElement22.BackColor = System.Drawing.Color.Transparent
        PanelElement23.Alignment = System.Drawing.ContentAlignment.MiddleLeft
        PanelElement23.BackColor = System.Drawing.Color.Transparent
        ImageElement10.ImageLayout = C1.Win.C1Tile.ForeImageLayout.TopLeft
        ImageElement10.ImageSelector = C1.Win.C1Tile.ImageSelector.Image9
        PanelElement23.Children.Add(ImageElement10)
        PanelElement23.FixedHeight = 49
        PanelElement23.FixedWidth = 50
        PanelElement24.Alignment = System.Drawing.ContentAlignment.MiddleRight
        PanelElement24.AlignmentOfContents = System.Drawing.ContentAlignment.MiddleCenter
        PanelElement24.BackColor = System.Drawing.Color.Transparent
        TextElement25.BackColor = System.Drawing.Color.Transparent
        TextElement25.BackColorSelector = C1.Win.C1Tile.BackColorSelector.Unbound
        TextElement25.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        TextElement25.FontBold = C1.Win.C1Tile.ThreeStateBoolean.[True]
        TextElement25.ForeColor = System.Drawing.Color.Maroon
        TextElement25.ForeColorSelector = C1.Win.C1Tile.ForeColorSelector.Unbound
        TextElement25.TextSelector = C1.Win.C1Tile.TextSelector.Text2
        TextElement26.BackColor = System.Drawing.Color.Transparent
        TextElement26.BackColorSelector = C1.Win.C1Tile.BackColorSelector.Unbound
        TextElement26.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        TextElement26.FontBold = C1.Win.C1Tile.ThreeStateBoolean.[True]
        TextElement26.ForeColor = System.Drawing.Color.Black
        TextElement26.ForeColorSelector = C1.Win.C1Tile.ForeColorSelector.Unbound
        TextElement26.TextSelector = C1.Win.C1Tile.TextSelector.Text3
        PanelElement24.Children.Add(TextElement25)
        PanelElement24.Children.Add(TextElement26)
        PanelElement24.FixedHeight = 49
        PanelElement24.FixedWidth = 154
        PanelElement24.Orientation = C1.Win.C1Tile.LayoutOrientation.Vertical
        PanelElement22.Children.Add(PanelElement23)
        PanelElement22.Children.Add(PanelElement24)
        PanelElement22.ChildSpacing = 0
        PanelElement22.Dock = System.Windows.Forms.DockStyle.Top
        PanelElement22.FixedHeight = 51
        PanelElement25.AlignmentOfContents = System.Drawing.ContentAlignment.MiddleRight
        PanelElement25.BackColor = System.Drawing.Color.DarkSlateGray
        TextElement27.Alignment = System.Drawing.ContentAlignment.MiddleLeft
        TextElement27.BackColor = System.Drawing.Color.Transparent
        TextElement27.BackColorSelector = C1.Win.C1Tile.BackColorSelector.Unbound
        TextElement27.FixedWidth = 147
        TextElement27.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        TextElement27.FontBold = C1.Win.C1Tile.ThreeStateBoolean.[True]
        TextElement27.FontPadding = True
        TextElement27.FontUnderline = C1.Win.C1Tile.ThreeStateBoolean.[False]
        TextElement27.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        TextElement27.ForeColorSelector = C1.Win.C1Tile.ForeColorSelector.Unbound
        TextElement27.SingleLine = True
        TextElement27.TextSelector = C1.Win.C1Tile.TextSelector.Text4
        ImageElement11.Alignment = System.Drawing.ContentAlignment.MiddleRight
        ImageElement11.AlignmentOfContents = System.Drawing.ContentAlignment.MiddleRight
        ImageElement11.FixedHeight = 20
        ImageElement11.FixedWidth = 48
        ImageElement11.Image = My.Resources.Resources.task_status
        ImageElement11.ImageColumns = 2
        ImageElement11.ImageLayout = C1.Win.C1Tile.ForeImageLayout.Center
        ImageElement11.ImageSelector = C1.Win.C1Tile.ImageSelector.Unbound
        PanelElement25.Children.Add(TextElement27)
        PanelElement25.Children.Add(ImageElement11)
        PanelElement25.Dock = System.Windows.Forms.DockStyle.Bottom
        PanelElement25.Padding = New System.Windows.Forms.Padding(2)
        PanelElement26.AlignmentOfContents = System.Drawing.ContentAlignment.MiddleCenter
        PanelElement26.BackColor = System.Drawing.Color.DarkSlateGray
        PanelElement27.AlignmentOfContents = System.Drawing.ContentAlignment.MiddleCenter
        PanelElement27.BackColor = System.Drawing.Color.LightSeaGreen
        PanelElement28.Alignment = System.Drawing.ContentAlignment.MiddleLeft
        PanelElement28.AlignmentOfContents = System.Drawing.ContentAlignment.MiddleRight
        PanelElement28.BackColor = System.Drawing.Color.Transparent
        TextElement28.Alignment = System.Drawing.ContentAlignment.MiddleLeft
        TextElement28.BackColor = System.Drawing.Color.Transparent
        TextElement28.BackColorSelector = C1.Win.C1Tile.BackColorSelector.Unbound
        TextElement28.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        TextElement28.FontPadding = True
        TextElement28.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        TextElement28.ForeColorSelector = C1.Win.C1Tile.ForeColorSelector.Unbound
        TextElement28.Text = "İlk Test Puanı :"
        TextElement28.TextSelector = C1.Win.C1Tile.TextSelector.Unbound
        PanelElement28.Children.Add(TextElement28)
        PanelElement28.Dock = System.Windows.Forms.DockStyle.Left
        PanelElement28.FixedHeight = 22
        PanelElement28.FixedWidth = 120
        PanelElement28.Padding = New System.Windows.Forms.Padding(0, 0, 5, 0)
        PanelElement29.Alignment = System.Drawing.ContentAlignment.MiddleLeft
        PanelElement29.AlignmentOfContents = System.Drawing.ContentAlignment.MiddleLeft
        PanelElement29.BackColor = System.Drawing.Color.Transparent
        TextElement29.Alignment = System.Drawing.ContentAlignment.MiddleLeft
        TextElement29.BackColor = System.Drawing.Color.Transparent
        TextElement29.BackColorSelector = C1.Win.C1Tile.BackColorSelector.Unbound
        TextElement29.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        TextElement29.FontBold = C1.Win.C1Tile.ThreeStateBoolean.[False]
        TextElement29.FontPadding = True
        TextElement29.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        TextElement29.ForeColorSelector = C1.Win.C1Tile.ForeColorSelector.Unbound
        TextElement29.TextSelector = C1.Win.C1Tile.TextSelector.Text5
        PanelElement29.Children.Add(TextElement29)
        PanelElement29.Dock = System.Windows.Forms.DockStyle.Right
        PanelElement29.FixedHeight = 22
        PanelElement29.FixedWidth = 90
        PanelElement29.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        PanelElement27.Children.Add(PanelElement28)
        PanelElement27.Children.Add(PanelElement29)
        PanelElement27.Dock = System.Windows.Forms.DockStyle.Top
        PanelElement27.FixedHeight = 22
        PanelElement30.AlignmentOfContents = System.Drawing.ContentAlignment.MiddleCenter
        PanelElement30.BackColor = System.Drawing.Color.LightSeaGreen
        PanelElement31.Alignment = System.Drawing.ContentAlignment.MiddleLeft
        PanelElement31.AlignmentOfContents = System.Drawing.ContentAlignment.MiddleRight
        PanelElement31.BackColor = System.Drawing.Color.Transparent
        TextElement30.Alignment = System.Drawing.ContentAlignment.MiddleLeft
        TextElement30.BackColor = System.Drawing.Color.Transparent
        TextElement30.BackColorSelector = C1.Win.C1Tile.BackColorSelector.Unbound
        TextElement30.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        TextElement30.FontBold = C1.Win.C1Tile.ThreeStateBoolean.[False]
        TextElement30.FontPadding = True
        TextElement30.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        TextElement30.ForeColorSelector = C1.Win.C1Tile.ForeColorSelector.Unbound
        TextElement30.Text = "İlk Test Tarihi :"
        TextElement30.TextSelector = C1.Win.C1Tile.TextSelector.Unbound
        PanelElement31.Children.Add(TextElement30)
        PanelElement31.Dock = System.Windows.Forms.DockStyle.Left
        PanelElement31.FixedHeight = 22
        PanelElement31.FixedWidth = 120
        PanelElement31.Padding = New System.Windows.Forms.Padding(0, 0, 5, 0)
        PanelElement32.Alignment = System.Drawing.ContentAlignment.MiddleLeft
        PanelElement32.AlignmentOfContents = System.Drawing.ContentAlignment.MiddleLeft
        PanelElement32.BackColor = System.Drawing.Color.Transparent
        TextElement31.Alignment = System.Drawing.ContentAlignment.MiddleLeft
        TextElement31.BackColor = System.Drawing.Color.Transparent
        TextElement31.BackColorSelector = C1.Win.C1Tile.BackColorSelector.Unbound
        TextElement31.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        TextElement31.FontBold = C1.Win.C1Tile.ThreeStateBoolean.[False]
        TextElement31.FontPadding = True
        TextElement31.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        TextElement31.ForeColorSelector = C1.Win.C1Tile.ForeColorSelector.Unbound
        TextElement31.TextSelector = C1.Win.C1Tile.TextSelector.Text6
        PanelElement32.Children.Add(TextElement31)
        PanelElement32.Dock = System.Windows.Forms.DockStyle.Right
        PanelElement32.FixedHeight = 22
        PanelElement32.FixedWidth = 90
        PanelElement32.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        PanelElement30.Children.Add(PanelElement31)
        PanelElement30.Children.Add(PanelElement32)
        PanelElement30.Dock = System.Windows.Forms.DockStyle.Top
        PanelElement30.FixedHeight = 22
        PanelElement33.AlignmentOfContents = System.Drawing.ContentAlignment.MiddleCenter
        PanelElement33.BackColor = System.Drawing.Color.LightSeaGreen
        PanelElement34.Alignment = System.Drawing.ContentAlignment.MiddleLeft
        PanelElement34.AlignmentOfContents = System.Drawing.ContentAlignment.MiddleRight
        PanelElement34.BackColor = System.Drawing.Color.Transparent
        TextElement32.Alignment = System.Drawing.ContentAlignment.MiddleLeft
        TextElement32.BackColor = System.Drawing.Color.Transparent
        TextElement32.BackColorSelector = C1.Win.C1Tile.BackColorSelector.Unbound
        TextElement32.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        TextElement32.FontBold = C1.Win.C1Tile.ThreeStateBoolean.[False]
        TextElement32.FontPadding = True
        TextElement32.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        TextElement32.ForeColorSelector = C1.Win.C1Tile.ForeColorSelector.Unbound
        TextElement32.Text = "Son Test Puanı :"
        TextElement32.TextSelector = C1.Win.C1Tile.TextSelector.Unbound
        PanelElement34.Children.Add(TextElement32)
        PanelElement34.Dock = System.Windows.Forms.DockStyle.Left
        PanelElement34.FixedHeight = 22
        PanelElement34.FixedWidth = 120
        PanelElement34.Padding = New System.Windows.Forms.Padding(0, 0, 5, 0)
        PanelElement35.Alignment = System.Drawing.ContentAlignment.MiddleLeft
        PanelElement35.AlignmentOfContents = System.Drawing.ContentAlignment.MiddleLeft
        PanelElement35.BackColor = System.Drawing.Color.Transparent
        TextElement33.Alignment = System.Drawing.ContentAlignment.MiddleLeft
        TextElement33.BackColor = System.Drawing.Color.Transparent
        TextElement33.BackColorSelector = C1.Win.C1Tile.BackColorSelector.Unbound
        TextElement33.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        TextElement33.FontBold = C1.Win.C1Tile.ThreeStateBoolean.[False]
        TextElement33.FontPadding = True
        TextElement33.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        TextElement33.ForeColorSelector = C1.Win.C1Tile.ForeColorSelector.Unbound
        TextElement33.TextSelector = C1.Win.C1Tile.TextSelector.Text7
        PanelElement35.Children.Add(TextElement33)
        PanelElement35.Dock = System.Windows.Forms.DockStyle.Right
        PanelElement35.FixedHeight = 22
        PanelElement35.FixedWidth = 90
        PanelElement35.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        PanelElement33.Children.Add(PanelElement34)
        PanelElement33.Children.Add(PanelElement35)
        PanelElement33.Dock = System.Windows.Forms.DockStyle.Top
        PanelElement33.FixedHeight = 22
        PanelElement36.AlignmentOfContents = System.Drawing.ContentAlignment.MiddleCenter
        PanelElement36.BackColor = System.Drawing.Color.LightSeaGreen
        PanelElement37.Alignment = System.Drawing.ContentAlignment.MiddleLeft
        PanelElement37.AlignmentOfContents = System.Drawing.ContentAlignment.MiddleRight
        PanelElement37.BackColor = System.Drawing.Color.Transparent
        TextElement34.Alignment = System.Drawing.ContentAlignment.MiddleLeft
        TextElement34.BackColor = System.Drawing.Color.Transparent
        TextElement34.BackColorSelector = C1.Win.C1Tile.BackColorSelector.Unbound
        TextElement34.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        TextElement34.FontBold = C1.Win.C1Tile.ThreeStateBoolean.[False]
        TextElement34.FontPadding = True
        TextElement34.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        TextElement34.ForeColorSelector = C1.Win.C1Tile.ForeColorSelector.Unbound
        TextElement34.Text = "Son Test Tarihi :"
        TextElement34.TextSelector = C1.Win.C1Tile.TextSelector.Unbound
        PanelElement37.Children.Add(TextElement34)
        PanelElement37.Dock = System.Windows.Forms.DockStyle.Left
        PanelElement37.FixedHeight = 22
        PanelElement37.FixedWidth = 120
        PanelElement37.Padding = New System.Windows.Forms.Padding(0, 0, 5, 0)
        PanelElement38.Alignment = System.Drawing.ContentAlignment.MiddleLeft
        PanelElement38.AlignmentOfContents = System.Drawing.ContentAlignment.MiddleLeft
        PanelElement38.BackColor = System.Drawing.Color.Transparent
        TextElement35.Alignment = System.Drawing.ContentAlignment.MiddleLeft
        TextElement35.BackColor = System.Drawing.Color.Transparent
        TextElement35.BackColorSelector = C1.Win.C1Tile.BackColorSelector.Unbound
        TextElement35.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        TextElement35.FontBold = C1.Win.C1Tile.ThreeStateBoolean.[False]
        TextElement35.FontPadding = True
        TextElement35.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        TextElement35.ForeColorSelector = C1.Win.C1Tile.ForeColorSelector.Unbound
        TextElement35.TextSelector = C1.Win.C1Tile.TextSelector.Text8
        PanelElement38.Children.Add(TextElement35)
        PanelElement38.Dock = System.Windows.Forms.DockStyle.Right
        PanelElement38.FixedHeight = 22
        PanelElement38.FixedWidth = 90
        PanelElement38.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        PanelElement36.Children.Add(PanelElement37)
        PanelElement36.Children.Add(PanelElement38)
        PanelElement36.Dock = System.Windows.Forms.DockStyle.Top
        PanelElement36.FixedHeight = 22
        PanelElement39.AlignmentOfContents = System.Drawing.ContentAlignment.MiddleCenter
        PanelElement39.BackColor = System.Drawing.Color.LightSeaGreen
        PanelElement40.Alignment = System.Drawing.ContentAlignment.MiddleLeft
        PanelElement40.AlignmentOfContents = System.Drawing.ContentAlignment.MiddleRight
        PanelElement40.BackColor = System.Drawing.Color.Transparent
        TextElement36.Alignment = System.Drawing.ContentAlignment.MiddleLeft
        TextElement36.BackColor = System.Drawing.Color.Transparent
        TextElement36.BackColorSelector = C1.Win.C1Tile.BackColorSelector.Unbound
        TextElement36.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        TextElement36.FontBold = C1.Win.C1Tile.ThreeStateBoolean.[False]
        TextElement36.FontPadding = True
        TextElement36.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        TextElement36.ForeColorSelector = C1.Win.C1Tile.ForeColorSelector.Unbound
        TextElement36.Text = "Toplam Tekrar :"
        TextElement36.TextSelector = C1.Win.C1Tile.TextSelector.Unbound
        PanelElement40.Children.Add(TextElement36)
        PanelElement40.Dock = System.Windows.Forms.DockStyle.Left
        PanelElement40.FixedHeight = 22
        PanelElement40.FixedWidth = 120
        PanelElement40.Padding = New System.Windows.Forms.Padding(0, 0, 5, 0)
        PanelElement41.Alignment = System.Drawing.ContentAlignment.MiddleLeft
        PanelElement41.AlignmentOfContents = System.Drawing.ContentAlignment.MiddleLeft
        PanelElement41.BackColor = System.Drawing.Color.Transparent
        TextElement37.Alignment = System.Drawing.ContentAlignment.MiddleLeft
        TextElement37.BackColor = System.Drawing.Color.Transparent
        TextElement37.BackColorSelector = C1.Win.C1Tile.BackColorSelector.Unbound
        TextElement37.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        TextElement37.FontBold = C1.Win.C1Tile.ThreeStateBoolean.[False]
        TextElement37.FontPadding = True
        TextElement37.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        TextElement37.ForeColorSelector = C1.Win.C1Tile.ForeColorSelector.Unbound
        TextElement37.TextSelector = C1.Win.C1Tile.TextSelector.Text9
        PanelElement41.Children.Add(TextElement37)
        PanelElement41.Dock = System.Windows.Forms.DockStyle.Right
        PanelElement41.FixedHeight = 22
        PanelElement41.FixedWidth = 90
        PanelElement41.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        PanelElement39.Children.Add(PanelElement40)
        PanelElement39.Children.Add(PanelElement41)
        PanelElement39.Dock = System.Windows.Forms.DockStyle.Top
        PanelElement39.FixedHeight = 20
        PanelElement26.Children.Add(PanelElement27)
        PanelElement26.Children.Add(PanelElement30)
        PanelElement26.Children.Add(PanelElement33)
        PanelElement26.Children.Add(PanelElement36)
        PanelElement26.Children.Add(PanelElement39)
        PanelElement26.Dock = System.Windows.Forms.DockStyle.Bottom
        PanelElement26.FixedHeight = 110
        PanelElement26.Padding = New System.Windows.Forms.Padding(1)
        Me.activeWordTestTask.Elements.Add(PanelElement21)
        Me.activeWordTestTask.Elements.Add(PanelElement22)
        Me.activeWordTestTask.Elements.Add(PanelElement25)
        Me.activeWordTestTask.Elements.Add(PanelElement26)
        Me.activeWordTestTask.Name = "activeWordTestTask"
        Me.activeWordTestTask.Padding = New System.Windows.Forms.Padding(3)
        '
        'activeGrammerTipsTask
        '
        Me.activeGrammerTipsTask.BackColor = System.Drawing.Color.CornflowerBlue
        Me.activeGrammerTipsTask.BackColorSelector = C1.Win.C1Tile.BackColorSelector.Unbound
        Me.activeGrammerTipsTask.Description = "Active Grammer Tips Task Template"
        PanelElement42.BackColor = System.Drawing.Color.DeepSkyBlue
        TextElement38.BackColor = System.Drawing.Color.Transparent
        TextElement38.BackColorSelector = C1.Win.C1Tile.BackColorSelector.Unbound
        TextElement38.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        TextElement38.FontBold = C1.Win.C1Tile.ThreeStateBoolean.[True]
        TextElement38.FontItalic = C1.Win.C1Tile.ThreeStateBoolean.[False]
        TextElement38.ForeColor = System.Drawing.Color.RoyalBlue
        TextElement38.ForeColorSelector = C1.Win.C1Tile.ForeColorSelector.Unbound
        TextElement38.TextSelector = C1.Win.C1Tile.TextSelector.Text1
        PanelElement42.Children.Add(TextElement38)
        PanelElement42.Dock = System.Windows.Forms.DockStyle.Top
        PanelElement42.Padding = New System.Windows.Forms.Padding(10, 1, 1, 1)
        TextElement39.BackColor = System.Drawing.Color.Transparent
        TextElement39.BackColorSelector = C1.Win.C1Tile.BackColorSelector.Unbound
        TextElement39.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        TextElement39.ForeColor = System.Drawing.Color.AliceBlue
        TextElement39.ForeColorSelector = C1.Win.C1Tile.ForeColorSelector.Unbound
        TextElement39.Margin = New System.Windows.Forms.Padding(0, -20, 0, 0)
        TextElement39.TextSelector = C1.Win.C1Tile.TextSelector.Text2
        TextElement40.BackColor = System.Drawing.Color.Transparent
        TextElement40.BackColorSelector = C1.Win.C1Tile.BackColorSelector.Unbound
        TextElement40.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        TextElement40.ForeColor = System.Drawing.Color.Azure
        TextElement40.ForeColorSelector = C1.Win.C1Tile.ForeColorSelector.Unbound
        TextElement40.Margin = New System.Windows.Forms.Padding(0, 15, 0, 0)
        TextElement40.TextSelector = C1.Win.C1Tile.TextSelector.Text3
        PanelElement43.Alignment = System.Drawing.ContentAlignment.BottomCenter
        PanelElement43.AlignmentOfContents = System.Drawing.ContentAlignment.BottomRight
        PanelElement43.BackColor = System.Drawing.Color.SteelBlue
        ImageElement12.Alignment = System.Drawing.ContentAlignment.MiddleRight
        ImageElement12.AlignmentOfContents = System.Drawing.ContentAlignment.MiddleRight
        ImageElement12.FixedHeight = 20
        ImageElement12.FixedWidth = 48
        ImageElement12.Image = My.Resources.Resources.task_status
        ImageElement12.ImageColumns = 2
        ImageElement12.ImageLayout = C1.Win.C1Tile.ForeImageLayout.Center
        ImageElement12.ImageSelector = C1.Win.C1Tile.ImageSelector.Unbound
        PanelElement43.Children.Add(ImageElement12)
        PanelElement43.Dock = System.Windows.Forms.DockStyle.Bottom
        PanelElement43.Padding = New System.Windows.Forms.Padding(2)
        Me.activeGrammerTipsTask.Elements.Add(PanelElement42)
        Me.activeGrammerTipsTask.Elements.Add(TextElement39)
        Me.activeGrammerTipsTask.Elements.Add(TextElement40)
        Me.activeGrammerTipsTask.Elements.Add(PanelElement43)
        Me.activeGrammerTipsTask.Name = "activeGrammerTipsTask"
        Me.activeGrammerTipsTask.Padding = New System.Windows.Forms.Padding(3)
        '
        'disabledTask
        '
        Me.disabledTask.BackColor = System.Drawing.Color.DarkSlateGray
        Me.disabledTask.BackColorSelector = C1.Win.C1Tile.BackColorSelector.Unbound
        Me.disabledTask.Description = "Disabled Task Template"
        PanelElement44.BackColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        TextElement41.BackColor = System.Drawing.Color.Transparent
        TextElement41.BackColorSelector = C1.Win.C1Tile.BackColorSelector.Unbound
        TextElement41.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        TextElement41.FontBold = C1.Win.C1Tile.ThreeStateBoolean.[True]
        TextElement41.FontItalic = C1.Win.C1Tile.ThreeStateBoolean.[False]
        TextElement41.ForeColor = System.Drawing.Color.Silver
        TextElement41.ForeColorSelector = C1.Win.C1Tile.ForeColorSelector.Unbound
        TextElement41.TextSelector = C1.Win.C1Tile.TextSelector.Text1
        PanelElement44.Children.Add(TextElement41)
        PanelElement44.Dock = System.Windows.Forms.DockStyle.Top
        PanelElement44.Padding = New System.Windows.Forms.Padding(10, 1, 1, 1)
        TextElement42.BackColor = System.Drawing.Color.Transparent
        TextElement42.BackColorSelector = C1.Win.C1Tile.BackColorSelector.Unbound
        TextElement42.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        TextElement42.ForeColor = System.Drawing.Color.Silver
        TextElement42.ForeColorSelector = C1.Win.C1Tile.ForeColorSelector.Unbound
        TextElement42.Margin = New System.Windows.Forms.Padding(0, -20, 0, 0)
        TextElement42.TextSelector = C1.Win.C1Tile.TextSelector.Text2
        TextElement43.BackColor = System.Drawing.Color.Transparent
        TextElement43.BackColorSelector = C1.Win.C1Tile.BackColorSelector.Unbound
        TextElement43.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        TextElement43.ForeColor = System.Drawing.Color.Silver
        TextElement43.ForeColorSelector = C1.Win.C1Tile.ForeColorSelector.Unbound
        TextElement43.Margin = New System.Windows.Forms.Padding(0, 15, 0, 0)
        TextElement43.TextSelector = C1.Win.C1Tile.TextSelector.Text3
        PanelElement45.Alignment = System.Drawing.ContentAlignment.BottomCenter
        PanelElement45.AlignmentOfContents = System.Drawing.ContentAlignment.BottomRight
        PanelElement45.BackColor = System.Drawing.Color.Silver
        ImageElement13.Alignment = System.Drawing.ContentAlignment.MiddleRight
        ImageElement13.AlignmentOfContents = System.Drawing.ContentAlignment.MiddleRight
        ImageElement13.FixedHeight = 20
        ImageElement13.FixedWidth = 48
        ImageElement13.Image = My.Resources.Resources.task_status
        ImageElement13.ImageColumns = 2
        ImageElement13.ImageLayout = C1.Win.C1Tile.ForeImageLayout.Center
        ImageElement13.ImageSelector = C1.Win.C1Tile.ImageSelector.Unbound
        PanelElement45.Children.Add(ImageElement13)
        PanelElement45.Dock = System.Windows.Forms.DockStyle.Bottom
        PanelElement45.Padding = New System.Windows.Forms.Padding(2)
        Me.disabledTask.Elements.Add(PanelElement44)
        Me.disabledTask.Elements.Add(TextElement42)
        Me.disabledTask.Elements.Add(TextElement43)
        Me.disabledTask.Elements.Add(PanelElement45)
        Me.disabledTask.Enabled = False
        Me.disabledTask.Name = "disabledTask"
        Me.disabledTask.Padding = New System.Windows.Forms.Padding(3)
        '
        'pnlNavigator
        '
        Me.pnlNavigator.BackColor = System.Drawing.Color.FromArgb(CType(CType(60, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(60, Byte), Integer))
        Me.pnlNavigator.Controls.Add(Me.linkLessons)
        Me.pnlNavigator.Controls.Add(Me.linkLevels)
        Me.pnlNavigator.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlNavigator.Location = New System.Drawing.Point(0, 0)
        Me.pnlNavigator.Name = "pnlNavigator"
        Me.pnlNavigator.Size = New System.Drawing.Size(920, 30)
        Me.pnlNavigator.TabIndex = 11
        Me.pnlNavigator.Visible = False
        '
        'linkLessons
        '
        Me.linkLessons.AutoSize = True
        Me.linkLessons.Cursor = System.Windows.Forms.Cursors.Hand
        Me.linkLessons.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.linkLessons.LinkColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.linkLessons.Location = New System.Drawing.Point(79, 9)
        Me.linkLessons.Name = "linkLessons"
        Me.linkLessons.Size = New System.Drawing.Size(53, 16)
        Me.linkLessons.TabIndex = 1
        Me.linkLessons.TabStop = True
        Me.linkLessons.Text = "Lessons"
        '
        'linkLevels
        '
        Me.linkLevels.AutoSize = True
        Me.linkLevels.Cursor = System.Windows.Forms.Cursors.Hand
        Me.linkLevels.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.linkLevels.LinkColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.linkLevels.Location = New System.Drawing.Point(30, 9)
        Me.linkLevels.Name = "linkLevels"
        Me.linkLevels.Size = New System.Drawing.Size(43, 16)
        Me.linkLevels.TabIndex = 0
        Me.linkLevels.TabStop = True
        Me.linkLevels.Text = "Levels"
        '
        'pnlUpdate
        '
        Me.pnlUpdate.BackColor = System.Drawing.Color.DimGray
        Me.pnlUpdate.BackgroundImage = My.Resources.Resources.update_box_bg
        Me.pnlUpdate.Controls.Add(Me.pgBarUpdateOverAll)
        Me.pnlUpdate.Controls.Add(Me.lbUpdate)
        Me.pnlUpdate.Controls.Add(Me.pgBarUpdate)
        Me.pnlUpdate.Location = New System.Drawing.Point(12, 321)
        Me.pnlUpdate.Name = "pnlUpdate"
        Me.pnlUpdate.Size = New System.Drawing.Size(502, 227)
        Me.pnlUpdate.TabIndex = 12
        Me.pnlUpdate.Visible = False
        '
        'pgBarUpdateOverAll
        '
        Me.pgBarUpdateOverAll.Location = New System.Drawing.Point(24, 175)
        Me.pgBarUpdateOverAll.Name = "pgBarUpdateOverAll"
        Me.pgBarUpdateOverAll.Size = New System.Drawing.Size(451, 23)
        Me.pgBarUpdateOverAll.TabIndex = 6
        '
        'lbUpdate
        '
        Me.lbUpdate.BackColor = System.Drawing.Color.Transparent
        Me.lbUpdate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lbUpdate.Location = New System.Drawing.Point(78, 84)
        Me.lbUpdate.Name = "lbUpdate"
        Me.lbUpdate.Size = New System.Drawing.Size(349, 44)
        Me.lbUpdate.TabIndex = 5
        Me.lbUpdate.Text = "Mega İngilizce programı Level-1 Ders-1 verileri indiriliyor. Yükleme yapılana kad" & _
    "ar bekleyiniz lütfen."
        Me.lbUpdate.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pgBarUpdate
        '
        Me.pgBarUpdate.Location = New System.Drawing.Point(24, 146)
        Me.pgBarUpdate.Name = "pgBarUpdate"
        Me.pgBarUpdate.Size = New System.Drawing.Size(451, 23)
        Me.pgBarUpdate.TabIndex = 4
        '
        'MainForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1120, 591)
        Me.Controls.Add(Me.pnlUpdate)
        Me.Controls.Add(Me.tileLevels)
        Me.Controls.Add(Me.pnlNavigator)
        Me.Controls.Add(Me.InfoPanel)
        Me.MinimumSize = New System.Drawing.Size(600, 400)
        Me.Name = "MainForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ObtaVio"
        Me.InfoPanel.Panel1.ResumeLayout(False)
        Me.InfoPanel.Panel2.ResumeLayout(False)
        CType(Me.InfoPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.InfoPanel.ResumeLayout(False)
        Me.pSifreDegistir.ResumeLayout(False)
        Me.pSifreDegistir.PerformLayout()
        CType(Me.pOgrenci, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pTeacher, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlNavigator.ResumeLayout(False)
        Me.pnlNavigator.PerformLayout()
        Me.pnlUpdate.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents InfoPanel As System.Windows.Forms.SplitContainer
    Friend WithEvents lbName As System.Windows.Forms.Label
    Friend WithEvents lbTeacher As System.Windows.Forms.Label
    Friend WithEvents lbEgitmenCaption As System.Windows.Forms.Label
    Friend WithEvents pTeacher As System.Windows.Forms.PictureBox
    Friend WithEvents tileLevels As C1.Win.C1Tile.C1TileControl
    Friend WithEvents Level1 As C1.Win.C1Tile.Tile
    Friend WithEvents Level2 As C1.Win.C1Tile.Tile
    Friend WithEvents Level3 As C1.Win.C1Tile.Tile
    Friend WithEvents activeLevels As C1.Win.C1Tile.Template
    Friend WithEvents lbTemsilcilik As System.Windows.Forms.Label
    Friend WithEvents lbDateLine As System.Windows.Forms.Label
    Friend WithEvents lbDateLineCaption As System.Windows.Forms.Label
    Friend WithEvents pOgrenci As System.Windows.Forms.PictureBox
    Friend WithEvents Level4 As C1.Win.C1Tile.Tile
    Friend WithEvents Level5 As C1.Win.C1Tile.Tile
    Friend WithEvents disabledLevel As C1.Win.C1Tile.Template
    Friend WithEvents grpLevels As C1.Win.C1Tile.Group
    Friend WithEvents Level6 As C1.Win.C1Tile.Tile
    Friend WithEvents Level7 As C1.Win.C1Tile.Tile
    Friend WithEvents Level8 As C1.Win.C1Tile.Tile
    Friend WithEvents Level9 As C1.Win.C1Tile.Tile
    Friend WithEvents Level10 As C1.Win.C1Tile.Tile
    Friend WithEvents grpSessions As C1.Win.C1Tile.Group
    Friend WithEvents Lesson1 As C1.Win.C1Tile.Tile
    Friend WithEvents Lesson2 As C1.Win.C1Tile.Tile
    Friend WithEvents Lesson3 As C1.Win.C1Tile.Tile
    Friend WithEvents Lesson4 As C1.Win.C1Tile.Tile
    Friend WithEvents Lesson5 As C1.Win.C1Tile.Tile
    Friend WithEvents Lesson6 As C1.Win.C1Tile.Tile
    Friend WithEvents Lesson7 As C1.Win.C1Tile.Tile
    Friend WithEvents Lesson8 As C1.Win.C1Tile.Tile
    Friend WithEvents Lesson9 As C1.Win.C1Tile.Tile
    Friend WithEvents Lesson10 As C1.Win.C1Tile.Tile
    Friend WithEvents pnlNavigator As System.Windows.Forms.Panel
    Friend WithEvents linkLevels As System.Windows.Forms.LinkLabel
    Friend WithEvents activeLessons As C1.Win.C1Tile.Template
    Friend WithEvents disabledLessons As C1.Win.C1Tile.Template
    Friend WithEvents grpTasks As C1.Win.C1Tile.Group
    Friend WithEvents Tile1 As C1.Win.C1Tile.Tile
    Friend WithEvents Tile2 As C1.Win.C1Tile.Tile
    Friend WithEvents Tile3 As C1.Win.C1Tile.Tile
    Friend WithEvents Tile4 As C1.Win.C1Tile.Tile
    Friend WithEvents Tile5 As C1.Win.C1Tile.Tile
    Friend WithEvents Tile6 As C1.Win.C1Tile.Tile
    Friend WithEvents Tile7 As C1.Win.C1Tile.Tile
    Friend WithEvents Tile8 As C1.Win.C1Tile.Tile
    Friend WithEvents activeWCTask As C1.Win.C1Tile.Template
    Friend WithEvents disabledTask As C1.Win.C1Tile.Template
    Friend WithEvents linkLessons As System.Windows.Forms.LinkLabel
    Friend WithEvents pnlUpdate As System.Windows.Forms.Panel
    Friend WithEvents lbUpdate As System.Windows.Forms.Label
    Friend WithEvents pgBarUpdate As System.Windows.Forms.ProgressBar
    Friend WithEvents btnSifreDegistir As System.Windows.Forms.Button
    Friend WithEvents pSifreDegistir As System.Windows.Forms.Panel
    Friend WithEvents btnSifreIptal As System.Windows.Forms.Button
    Friend WithEvents btnSifreTamam As System.Windows.Forms.Button
    Friend WithEvents lbMevcutSifre As System.Windows.Forms.Label
    Friend WithEvents lbSifreCaption As System.Windows.Forms.Label
    Friend WithEvents txtMevcutSifre As System.Windows.Forms.TextBox
    Friend WithEvents txtYeniSifreTekrar As System.Windows.Forms.TextBox
    Friend WithEvents lbYeniSifreTekrar As System.Windows.Forms.Label
    Friend WithEvents txtYeniSifre As System.Windows.Forms.TextBox
    Friend WithEvents lbYeniSifre As System.Windows.Forms.Label
    Friend WithEvents btnTestData As System.Windows.Forms.Button
    Friend WithEvents activeFCTask As C1.Win.C1Tile.Template
    Friend WithEvents activeWordTestTask As C1.Win.C1Tile.Template
End Class
