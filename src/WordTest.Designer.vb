<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class WordTest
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(WordTest))
        Me.FG_Picture = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.FG_Navigation = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.PanelTitle = New System.Windows.Forms.Panel()
        Me.pictureBox_MenuButton = New System.Windows.Forms.PictureBox()
        Me.lbl_subTitle = New System.Windows.Forms.Label()
        Me.lbl_Title = New System.Windows.Forms.Label()
        Me.lbl_userName = New System.Windows.Forms.Label()
        Me.lbl_welcome = New System.Windows.Forms.Label()
        Me.panelTest = New System.Windows.Forms.Panel()
        Me.panelText = New System.Windows.Forms.Panel()
        Me.txtDogruCevap = New System.Windows.Forms.TextBox()
        Me.txtCevap = New System.Windows.Forms.TextBox()
        Me.panelTestHeader = New System.Windows.Forms.Panel()
        Me.LbPronon = New System.Windows.Forms.Label()
        Me.LbEngWord = New System.Windows.Forms.Label()
        Me.PBigSound = New System.Windows.Forms.PictureBox()
        Me.gTest = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.gPaper = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.pScore = New System.Windows.Forms.Panel()
        Me.txtScore = New System.Windows.Forms.Label()
        Me.btnBitir = New System.Windows.Forms.Button()
        CType(Me.FG_Picture, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FG_Navigation, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelTitle.SuspendLayout()
        CType(Me.pictureBox_MenuButton, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panelTest.SuspendLayout()
        Me.panelText.SuspendLayout()
        Me.panelTestHeader.SuspendLayout()
        CType(Me.PBigSound, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gTest, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gPaper, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pScore.SuspendLayout()
        Me.SuspendLayout()
        '
        'FG_Picture
        '
        Me.FG_Picture.AllowEditing = False
        Me.FG_Picture.BackColor = System.Drawing.Color.White
        Me.FG_Picture.BorderStyle = C1.Win.C1FlexGrid.Util.BaseControls.BorderStyleEnum.None
        Me.FG_Picture.ColumnInfo = "10,0,0,0,0,95,Columns:"
        Me.FG_Picture.ExtendLastCol = True
        Me.FG_Picture.FocusRect = C1.Win.C1FlexGrid.FocusRectEnum.Solid
        Me.FG_Picture.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.FG_Picture.Location = New System.Drawing.Point(49, 114)
        Me.FG_Picture.Name = "FG_Picture"
        Me.FG_Picture.Rows.DefaultSize = 19
        Me.FG_Picture.Rows.Fixed = 0
        Me.FG_Picture.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.FG_Picture.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.Cell
        Me.FG_Picture.Size = New System.Drawing.Size(191, 150)
        Me.FG_Picture.StyleInfo = resources.GetString("FG_Picture.StyleInfo")
        Me.FG_Picture.TabIndex = 29
        '
        'FG_Navigation
        '
        Me.FG_Navigation.AllowEditing = False
        Me.FG_Navigation.BackColor = System.Drawing.Color.White
        Me.FG_Navigation.BorderStyle = C1.Win.C1FlexGrid.Util.BaseControls.BorderStyleEnum.None
        Me.FG_Navigation.ColumnInfo = "10,0,0,0,0,95,Columns:"
        Me.FG_Navigation.Dock = System.Windows.Forms.DockStyle.Top
        Me.FG_Navigation.ExtendLastCol = True
        Me.FG_Navigation.FocusRect = C1.Win.C1FlexGrid.FocusRectEnum.Solid
        Me.FG_Navigation.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.FG_Navigation.ForeColor = System.Drawing.Color.White
        Me.FG_Navigation.HighLight = C1.Win.C1FlexGrid.HighLightEnum.Never
        Me.FG_Navigation.Location = New System.Drawing.Point(0, 34)
        Me.FG_Navigation.Name = "FG_Navigation"
        Me.FG_Navigation.Rows.DefaultSize = 24
        Me.FG_Navigation.Rows.Fixed = 0
        Me.FG_Navigation.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.FG_Navigation.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.Cell
        Me.FG_Navigation.Size = New System.Drawing.Size(867, 38)
        Me.FG_Navigation.StyleInfo = resources.GetString("FG_Navigation.StyleInfo")
        Me.FG_Navigation.TabIndex = 31
        '
        'PanelTitle
        '
        Me.PanelTitle.BackgroundImage = My.Resources.Resources.panel_background
        Me.PanelTitle.Controls.Add(Me.pictureBox_MenuButton)
        Me.PanelTitle.Controls.Add(Me.lbl_subTitle)
        Me.PanelTitle.Controls.Add(Me.lbl_Title)
        Me.PanelTitle.Controls.Add(Me.lbl_userName)
        Me.PanelTitle.Controls.Add(Me.lbl_welcome)
        Me.PanelTitle.Cursor = System.Windows.Forms.Cursors.Default
        Me.PanelTitle.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelTitle.Location = New System.Drawing.Point(0, 0)
        Me.PanelTitle.Name = "PanelTitle"
        Me.PanelTitle.Size = New System.Drawing.Size(867, 34)
        Me.PanelTitle.TabIndex = 30
        '
        'pictureBox_MenuButton
        '
        Me.pictureBox_MenuButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pictureBox_MenuButton.Image = My.Resources.Resources.menu_button
        Me.pictureBox_MenuButton.Location = New System.Drawing.Point(0, 0)
        Me.pictureBox_MenuButton.Name = "pictureBox_MenuButton"
        Me.pictureBox_MenuButton.Size = New System.Drawing.Size(51, 34)
        Me.pictureBox_MenuButton.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pictureBox_MenuButton.TabIndex = 2
        Me.pictureBox_MenuButton.TabStop = False
        '
        'lbl_subTitle
        '
        Me.lbl_subTitle.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lbl_subTitle.AutoSize = True
        Me.lbl_subTitle.BackColor = System.Drawing.Color.Transparent
        Me.lbl_subTitle.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lbl_subTitle.ForeColor = System.Drawing.Color.White
        Me.lbl_subTitle.Location = New System.Drawing.Point(427, 7)
        Me.lbl_subTitle.Name = "lbl_subTitle"
        Me.lbl_subTitle.Size = New System.Drawing.Size(126, 18)
        Me.lbl_subTitle.TabIndex = 4
        Me.lbl_subTitle.Text = "-  OBTAVIO"
        '
        'lbl_Title
        '
        Me.lbl_Title.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lbl_Title.AutoSize = True
        Me.lbl_Title.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Title.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lbl_Title.ForeColor = System.Drawing.Color.White
        Me.lbl_Title.Location = New System.Drawing.Point(319, 7)
        Me.lbl_Title.Name = "lbl_Title"
        Me.lbl_Title.Size = New System.Drawing.Size(111, 18)
        Me.lbl_Title.TabIndex = 3
        Me.lbl_Title.Text = "MEGA HAFIZA"
        '
        'lbl_userName
        '
        Me.lbl_userName.AutoSize = True
        Me.lbl_userName.BackColor = System.Drawing.Color.Transparent
        Me.lbl_userName.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lbl_userName.ForeColor = System.Drawing.Color.White
        Me.lbl_userName.Location = New System.Drawing.Point(115, 9)
        Me.lbl_userName.Name = "lbl_userName"
        Me.lbl_userName.Size = New System.Drawing.Size(67, 16)
        Me.lbl_userName.TabIndex = 2
        Me.lbl_userName.Text = "Deniz Kaya"
        '
        'lbl_welcome
        '
        Me.lbl_welcome.AutoSize = True
        Me.lbl_welcome.BackColor = System.Drawing.Color.Transparent
        Me.lbl_welcome.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lbl_welcome.ForeColor = System.Drawing.Color.White
        Me.lbl_welcome.Location = New System.Drawing.Point(58, 9)
        Me.lbl_welcome.Name = "lbl_welcome"
        Me.lbl_welcome.Size = New System.Drawing.Size(58, 16)
        Me.lbl_welcome.TabIndex = 1
        Me.lbl_welcome.Text = "Merhaba"
        '
        'panelTest
        '
        Me.panelTest.BackColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.panelTest.Controls.Add(Me.panelText)
        Me.panelTest.Controls.Add(Me.panelTestHeader)
        Me.panelTest.Controls.Add(Me.gTest)
        Me.panelTest.Location = New System.Drawing.Point(272, 96)
        Me.panelTest.Name = "panelTest"
        Me.panelTest.Size = New System.Drawing.Size(314, 372)
        Me.panelTest.TabIndex = 33
        '
        'panelText
        '
        Me.panelText.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(55, Byte), Integer), CType(CType(60, Byte), Integer))
        Me.panelText.Controls.Add(Me.txtDogruCevap)
        Me.panelText.Controls.Add(Me.txtCevap)
        Me.panelText.Location = New System.Drawing.Point(58, 123)
        Me.panelText.Name = "panelText"
        Me.panelText.Size = New System.Drawing.Size(200, 158)
        Me.panelText.TabIndex = 35
        '
        'txtDogruCevap
        '
        Me.txtDogruCevap.BackColor = System.Drawing.Color.Silver
        Me.txtDogruCevap.Enabled = False
        Me.txtDogruCevap.Font = New System.Drawing.Font("Tahoma", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtDogruCevap.Location = New System.Drawing.Point(32, 86)
        Me.txtDogruCevap.Name = "txtDogruCevap"
        Me.txtDogruCevap.Size = New System.Drawing.Size(125, 43)
        Me.txtDogruCevap.TabIndex = 1
        Me.txtDogruCevap.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtDogruCevap.Visible = False
        '
        'txtCevap
        '
        Me.txtCevap.Font = New System.Drawing.Font("Tahoma", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtCevap.Location = New System.Drawing.Point(32, 23)
        Me.txtCevap.Name = "txtCevap"
        Me.txtCevap.Size = New System.Drawing.Size(125, 43)
        Me.txtCevap.TabIndex = 0
        Me.txtCevap.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'panelTestHeader
        '
        Me.panelTestHeader.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(55, Byte), Integer), CType(CType(60, Byte), Integer))
        Me.panelTestHeader.Controls.Add(Me.LbPronon)
        Me.panelTestHeader.Controls.Add(Me.LbEngWord)
        Me.panelTestHeader.Controls.Add(Me.PBigSound)
        Me.panelTestHeader.Location = New System.Drawing.Point(36, 21)
        Me.panelTestHeader.Name = "panelTestHeader"
        Me.panelTestHeader.Size = New System.Drawing.Size(250, 83)
        Me.panelTestHeader.TabIndex = 34
        '
        'LbPronon
        '
        Me.LbPronon.AutoSize = True
        Me.LbPronon.BackColor = System.Drawing.Color.Transparent
        Me.LbPronon.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.LbPronon.ForeColor = System.Drawing.Color.FromArgb(CType(CType(117, Byte), Integer), CType(CType(117, Byte), Integer), CType(CType(117, Byte), Integer))
        Me.LbPronon.Location = New System.Drawing.Point(90, 49)
        Me.LbPronon.Name = "LbPronon"
        Me.LbPronon.Size = New System.Drawing.Size(59, 19)
        Me.LbPronon.TabIndex = 39
        Me.LbPronon.Text = "label1"
        '
        'LbEngWord
        '
        Me.LbEngWord.AutoSize = True
        Me.LbEngWord.BackColor = System.Drawing.Color.Transparent
        Me.LbEngWord.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbEngWord.ForeColor = System.Drawing.Color.White
        Me.LbEngWord.Location = New System.Drawing.Point(88, 14)
        Me.LbEngWord.Name = "LbEngWord"
        Me.LbEngWord.Size = New System.Drawing.Size(140, 20)
        Me.LbEngWord.TabIndex = 38
        Me.LbEngWord.Text = "label1cxvxcvxcvx"
        '
        'PBigSound
        '
        Me.PBigSound.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PBigSound.Image = My.Resources.Resources.big_volume_n
        Me.PBigSound.Location = New System.Drawing.Point(22, 14)
        Me.PBigSound.Name = "PBigSound"
        Me.PBigSound.Size = New System.Drawing.Size(60, 54)
        Me.PBigSound.TabIndex = 37
        Me.PBigSound.TabStop = False
        '
        'gTest
        '
        Me.gTest.AllowEditing = False
        Me.gTest.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(55, Byte), Integer), CType(CType(60, Byte), Integer))
        Me.gTest.BorderStyle = C1.Win.C1FlexGrid.Util.BaseControls.BorderStyleEnum.None
        Me.gTest.ColumnInfo = "10,0,0,0,0,95,Columns:"
        Me.gTest.ExtendLastCol = True
        Me.gTest.FocusRect = C1.Win.C1FlexGrid.FocusRectEnum.Solid
        Me.gTest.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.gTest.HighLight = C1.Win.C1FlexGrid.HighLightEnum.Never
        Me.gTest.Location = New System.Drawing.Point(104, 303)
        Me.gTest.Name = "gTest"
        Me.gTest.Rows.DefaultSize = 19
        Me.gTest.Rows.Fixed = 0
        Me.gTest.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.gTest.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.Cell
        Me.gTest.ShowCellLabels = True
        Me.gTest.Size = New System.Drawing.Size(97, 48)
        Me.gTest.StyleInfo = resources.GetString("gTest.StyleInfo")
        Me.gTest.TabIndex = 33
        '
        'gPaper
        '
        Me.gPaper.AllowEditing = False
        Me.gPaper.BackgroundImage = My.Resources.Resources.editor_bg
        Me.gPaper.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.gPaper.BorderStyle = C1.Win.C1FlexGrid.Util.BaseControls.BorderStyleEnum.None
        Me.gPaper.ColumnInfo = "10,0,0,0,0,110,Columns:"
        Me.gPaper.ExtendLastCol = True
        Me.gPaper.FocusRect = C1.Win.C1FlexGrid.FocusRectEnum.None
        Me.gPaper.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.gPaper.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.gPaper.Location = New System.Drawing.Point(624, 191)
        Me.gPaper.Name = "gPaper"
        Me.gPaper.Rows.DefaultSize = 22
        Me.gPaper.Rows.Fixed = 0
        Me.gPaper.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.gPaper.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.Row
        Me.gPaper.Size = New System.Drawing.Size(149, 216)
        Me.gPaper.StyleInfo = resources.GetString("gPaper.StyleInfo")
        Me.gPaper.TabIndex = 43
        '
        'pScore
        '
        Me.pScore.BackColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.pScore.Controls.Add(Me.txtScore)
        Me.pScore.Location = New System.Drawing.Point(624, 99)
        Me.pScore.Name = "pScore"
        Me.pScore.Size = New System.Drawing.Size(154, 86)
        Me.pScore.TabIndex = 35
        '
        'txtScore
        '
        Me.txtScore.BackColor = System.Drawing.Color.Transparent
        Me.txtScore.Font = New System.Drawing.Font("Tahoma", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtScore.ForeColor = System.Drawing.Color.White
        Me.txtScore.Location = New System.Drawing.Point(29, 27)
        Me.txtScore.Name = "txtScore"
        Me.txtScore.Size = New System.Drawing.Size(97, 38)
        Me.txtScore.TabIndex = 39
        Me.txtScore.Text = "label1"
        Me.txtScore.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.txtScore.Visible = False
        '
        'btnBitir
        '
        Me.btnBitir.BackColor = System.Drawing.Color.DarkSlateBlue
        Me.btnBitir.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnBitir.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.btnBitir.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnBitir.Font = New System.Drawing.Font("Arial Unicode MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBitir.ForeColor = System.Drawing.Color.White
        Me.btnBitir.Location = New System.Drawing.Point(624, 440)
        Me.btnBitir.Name = "btnBitir"
        Me.btnBitir.Size = New System.Drawing.Size(130, 28)
        Me.btnBitir.TabIndex = 42
        Me.btnBitir.Text = "BİTİR"
        Me.btnBitir.UseVisualStyleBackColor = False
        '
        'WordTest
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = My.Resources.Resources.background
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(867, 497)
        Me.Controls.Add(Me.btnBitir)
        Me.Controls.Add(Me.pScore)
        Me.Controls.Add(Me.gPaper)
        Me.Controls.Add(Me.panelTest)
        Me.Controls.Add(Me.FG_Navigation)
        Me.Controls.Add(Me.PanelTitle)
        Me.Controls.Add(Me.FG_Picture)
        Me.DoubleBuffered = True
        Me.Name = "WordTest"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "ObtaVio - Word Test"
        CType(Me.FG_Picture, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FG_Navigation, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelTitle.ResumeLayout(False)
        Me.PanelTitle.PerformLayout()
        CType(Me.pictureBox_MenuButton, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panelTest.ResumeLayout(False)
        Me.panelText.ResumeLayout(False)
        Me.panelText.PerformLayout()
        Me.panelTestHeader.ResumeLayout(False)
        Me.panelTestHeader.PerformLayout()
        CType(Me.PBigSound, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gTest, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gPaper, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pScore.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Private WithEvents FG_Picture As C1.Win.C1FlexGrid.C1FlexGrid
    Private WithEvents FG_Navigation As C1.Win.C1FlexGrid.C1FlexGrid
    Private WithEvents PanelTitle As System.Windows.Forms.Panel
    Private WithEvents pictureBox_MenuButton As System.Windows.Forms.PictureBox
    Private WithEvents lbl_subTitle As System.Windows.Forms.Label
    Private WithEvents lbl_Title As System.Windows.Forms.Label
    Private WithEvents lbl_userName As System.Windows.Forms.Label
    Private WithEvents lbl_welcome As System.Windows.Forms.Label
    Friend WithEvents panelTest As System.Windows.Forms.Panel
    Private WithEvents gTest As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents panelTestHeader As System.Windows.Forms.Panel
    Private WithEvents LbPronon As System.Windows.Forms.Label
    Private WithEvents LbEngWord As System.Windows.Forms.Label
    Private WithEvents PBigSound As System.Windows.Forms.PictureBox
    Friend WithEvents panelText As System.Windows.Forms.Panel
    Friend WithEvents txtCevap As System.Windows.Forms.TextBox
    Friend WithEvents pScore As System.Windows.Forms.Panel
    Friend WithEvents btnBitir As System.Windows.Forms.Button
    Friend WithEvents gPaper As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents txtDogruCevap As System.Windows.Forms.TextBox
    Private WithEvents txtScore As System.Windows.Forms.Label

End Class
