<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FlashCards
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FlashCards))
        Me.webFlashCards = New System.Windows.Forms.WebBrowser()
        Me.FG_WordList = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.GridTopButton = New System.Windows.Forms.PictureBox()
        Me.GridBottomButton = New System.Windows.Forms.PictureBox()
        Me.FG_Navigation = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.PanelTitle = New System.Windows.Forms.Panel()
        Me.pictureBox_MenuButton = New System.Windows.Forms.PictureBox()
        Me.lbl_subTitle = New System.Windows.Forms.Label()
        Me.lbl_Title = New System.Windows.Forms.Label()
        Me.lbl_userName = New System.Windows.Forms.Label()
        Me.lbl_welcome = New System.Windows.Forms.Label()
        Me.FG_Picture = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.webBack = New System.Windows.Forms.WebBrowser()
        Me.btnBitir = New System.Windows.Forms.Button()
        Me.TimerWorking = New System.Windows.Forms.Timer(Me.components)
        Me.RightPanel = New System.Windows.Forms.Panel()
        Me.lbWordCard = New System.Windows.Forms.Label()
        Me.lbCardBack = New System.Windows.Forms.Label()
        Me.lbFlashCard = New System.Windows.Forms.Label()
        Me.pTabBottom = New System.Windows.Forms.PictureBox()
        Me.pTabWordCard = New System.Windows.Forms.PictureBox()
        Me.pTabFlashBack = New System.Windows.Forms.PictureBox()
        Me.pTabFlashCard = New System.Windows.Forms.PictureBox()
        CType(Me.FG_WordList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridTopButton, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridBottomButton, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FG_Navigation, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelTitle.SuspendLayout()
        CType(Me.pictureBox_MenuButton, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FG_Picture, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.RightPanel.SuspendLayout()
        CType(Me.pTabBottom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pTabWordCard, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pTabFlashBack, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pTabFlashCard, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'webFlashCards
        '
        Me.webFlashCards.IsWebBrowserContextMenuEnabled = False
        Me.webFlashCards.Location = New System.Drawing.Point(555, 243)
        Me.webFlashCards.MinimumSize = New System.Drawing.Size(20, 20)
        Me.webFlashCards.Name = "webFlashCards"
        Me.webFlashCards.Size = New System.Drawing.Size(109, 85)
        Me.webFlashCards.TabIndex = 0
        Me.webFlashCards.Visible = False
        Me.webFlashCards.WebBrowserShortcutsEnabled = False
        '
        'FG_WordList
        '
        Me.FG_WordList.AllowEditing = False
        Me.FG_WordList.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.FG_WordList.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(55, Byte), Integer), CType(CType(60, Byte), Integer))
        Me.FG_WordList.BorderStyle = C1.Win.C1FlexGrid.Util.BaseControls.BorderStyleEnum.None
        Me.FG_WordList.ColumnInfo = "10,0,0,0,0,95,Columns:"
        Me.FG_WordList.Cursor = System.Windows.Forms.Cursors.Hand
        Me.FG_WordList.ExtendLastCol = True
        Me.FG_WordList.FocusRect = C1.Win.C1FlexGrid.FocusRectEnum.Solid
        Me.FG_WordList.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.FG_WordList.HighLight = C1.Win.C1FlexGrid.HighLightEnum.Never
        Me.FG_WordList.Location = New System.Drawing.Point(0, 102)
        Me.FG_WordList.Name = "FG_WordList"
        Me.FG_WordList.Rows.DefaultSize = 19
        Me.FG_WordList.Rows.Fixed = 0
        Me.FG_WordList.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.Cell
        Me.FG_WordList.Size = New System.Drawing.Size(138, 226)
        Me.FG_WordList.StyleInfo = resources.GetString("FG_WordList.StyleInfo")
        Me.FG_WordList.TabIndex = 24
        '
        'GridTopButton
        '
        Me.GridTopButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(55, Byte), Integer), CType(CType(60, Byte), Integer))
        Me.GridTopButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.GridTopButton.Image = My.Resources.grid_top_button_n
        Me.GridTopButton.Location = New System.Drawing.Point(0, 78)
        Me.GridTopButton.Name = "GridTopButton"
        Me.GridTopButton.Size = New System.Drawing.Size(138, 18)
        Me.GridTopButton.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.GridTopButton.TabIndex = 28
        Me.GridTopButton.TabStop = False
        '
        'GridBottomButton
        '
        Me.GridBottomButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GridBottomButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(55, Byte), Integer), CType(CType(60, Byte), Integer))
        Me.GridBottomButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.GridBottomButton.Image = My.Resources.grid_bottom_button_n
        Me.GridBottomButton.Location = New System.Drawing.Point(0, 340)
        Me.GridBottomButton.Name = "GridBottomButton"
        Me.GridBottomButton.Size = New System.Drawing.Size(138, 18)
        Me.GridBottomButton.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.GridBottomButton.TabIndex = 27
        Me.GridBottomButton.TabStop = False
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
        Me.FG_Navigation.Size = New System.Drawing.Size(1079, 38)
        Me.FG_Navigation.StyleInfo = resources.GetString("FG_Navigation.StyleInfo")
        Me.FG_Navigation.TabIndex = 30
        '
        'PanelTitle
        '
        Me.PanelTitle.BackgroundImage = My.Resources.panel_background
        Me.PanelTitle.Controls.Add(Me.pictureBox_MenuButton)
        Me.PanelTitle.Controls.Add(Me.lbl_subTitle)
        Me.PanelTitle.Controls.Add(Me.lbl_Title)
        Me.PanelTitle.Controls.Add(Me.lbl_userName)
        Me.PanelTitle.Controls.Add(Me.lbl_welcome)
        Me.PanelTitle.Cursor = System.Windows.Forms.Cursors.Default
        Me.PanelTitle.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelTitle.Location = New System.Drawing.Point(0, 0)
        Me.PanelTitle.Name = "PanelTitle"
        Me.PanelTitle.Size = New System.Drawing.Size(1079, 34)
        Me.PanelTitle.TabIndex = 29
        '
        'pictureBox_MenuButton
        '
        Me.pictureBox_MenuButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pictureBox_MenuButton.Image = My.Resources.menu_button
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
        Me.lbl_subTitle.Location = New System.Drawing.Point(533, 7)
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
        Me.lbl_Title.Location = New System.Drawing.Point(425, 7)
        Me.lbl_Title.Name = "lbl_Title"
        Me.lbl_Title.Size = New System.Drawing.Size(111, 18)
        Me.lbl_Title.TabIndex = 3
        Me.lbl_Title.Text = "CONTOSO EĞİTİM"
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
        Me.lbl_userName.Text = "Deniz Yılmaz"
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
        'FG_Picture
        '
        Me.FG_Picture.AllowEditing = False
        Me.FG_Picture.BackColor = System.Drawing.Color.White
        Me.FG_Picture.BorderStyle = C1.Win.C1FlexGrid.Util.BaseControls.BorderStyleEnum.None
        Me.FG_Picture.ColumnInfo = "10,0,0,0,0,95,Columns:"
        Me.FG_Picture.ExtendLastCol = True
        Me.FG_Picture.FocusRect = C1.Win.C1FlexGrid.FocusRectEnum.Solid
        Me.FG_Picture.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.FG_Picture.Location = New System.Drawing.Point(228, 119)
        Me.FG_Picture.Name = "FG_Picture"
        Me.FG_Picture.Rows.DefaultSize = 19
        Me.FG_Picture.Rows.Fixed = 0
        Me.FG_Picture.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.FG_Picture.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.Cell
        Me.FG_Picture.Size = New System.Drawing.Size(131, 114)
        Me.FG_Picture.StyleInfo = resources.GetString("FG_Picture.StyleInfo")
        Me.FG_Picture.TabIndex = 31
        '
        'webBack
        '
        Me.webBack.IsWebBrowserContextMenuEnabled = False
        Me.webBack.Location = New System.Drawing.Point(555, 119)
        Me.webBack.MinimumSize = New System.Drawing.Size(20, 20)
        Me.webBack.Name = "webBack"
        Me.webBack.Size = New System.Drawing.Size(109, 85)
        Me.webBack.TabIndex = 32
        Me.webBack.Visible = False
        Me.webBack.WebBrowserShortcutsEnabled = False
        '
        'btnBitir
        '
        Me.btnBitir.BackColor = System.Drawing.Color.DarkSlateBlue
        Me.btnBitir.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnBitir.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.btnBitir.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnBitir.Font = New System.Drawing.Font("Arial Unicode MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBitir.ForeColor = System.Drawing.Color.White
        Me.btnBitir.Location = New System.Drawing.Point(229, 340)
        Me.btnBitir.Name = "btnBitir"
        Me.btnBitir.Size = New System.Drawing.Size(130, 28)
        Me.btnBitir.TabIndex = 42
        Me.btnBitir.Text = "BİTİR"
        Me.btnBitir.UseVisualStyleBackColor = False
        '
        'TimerWorking
        '
        Me.TimerWorking.Interval = 10
        '
        'RightPanel
        '
        Me.RightPanel.BackColor = System.Drawing.Color.Transparent
        Me.RightPanel.Controls.Add(Me.lbWordCard)
        Me.RightPanel.Controls.Add(Me.lbCardBack)
        Me.RightPanel.Controls.Add(Me.lbFlashCard)
        Me.RightPanel.Controls.Add(Me.pTabBottom)
        Me.RightPanel.Controls.Add(Me.pTabWordCard)
        Me.RightPanel.Controls.Add(Me.pTabFlashBack)
        Me.RightPanel.Controls.Add(Me.pTabFlashCard)
        Me.RightPanel.Location = New System.Drawing.Point(374, 119)
        Me.RightPanel.Name = "RightPanel"
        Me.RightPanel.Size = New System.Drawing.Size(175, 160)
        Me.RightPanel.TabIndex = 43
        '
        'lbWordCard
        '
        Me.lbWordCard.AutoSize = True
        Me.lbWordCard.BackColor = System.Drawing.Color.DarkGray
        Me.lbWordCard.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbWordCard.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lbWordCard.ForeColor = System.Drawing.Color.White
        Me.lbWordCard.Location = New System.Drawing.Point(16, 79)
        Me.lbWordCard.Name = "lbWordCard"
        Me.lbWordCard.Size = New System.Drawing.Size(133, 16)
        Me.lbWordCard.TabIndex = 6
        Me.lbWordCard.Text = "Preview Word Card"
        Me.lbWordCard.Visible = False
        '
        'lbCardBack
        '
        Me.lbCardBack.AutoSize = True
        Me.lbCardBack.BackColor = System.Drawing.Color.Gray
        Me.lbCardBack.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbCardBack.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lbCardBack.ForeColor = System.Drawing.Color.White
        Me.lbCardBack.Location = New System.Drawing.Point(16, 45)
        Me.lbCardBack.Name = "lbCardBack"
        Me.lbCardBack.Size = New System.Drawing.Size(122, 16)
        Me.lbCardBack.TabIndex = 5
        Me.lbCardBack.Text = "Show Card's Back"
        '
        'lbFlashCard
        '
        Me.lbFlashCard.AutoSize = True
        Me.lbFlashCard.BackColor = System.Drawing.Color.DarkGray
        Me.lbFlashCard.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbFlashCard.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lbFlashCard.ForeColor = System.Drawing.Color.White
        Me.lbFlashCard.Location = New System.Drawing.Point(15, 10)
        Me.lbFlashCard.Name = "lbFlashCard"
        Me.lbFlashCard.Size = New System.Drawing.Size(113, 16)
        Me.lbFlashCard.TabIndex = 4
        Me.lbFlashCard.Text = "Show Flash Card"
        '
        'pTabBottom
        '
        Me.pTabBottom.BackgroundImage = My.Resources.fc_tab_bottom
        Me.pTabBottom.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.pTabBottom.Dock = System.Windows.Forms.DockStyle.Top
        Me.pTabBottom.Location = New System.Drawing.Point(0, 105)
        Me.pTabBottom.Name = "pTabBottom"
        Me.pTabBottom.Size = New System.Drawing.Size(175, 32)
        Me.pTabBottom.TabIndex = 3
        Me.pTabBottom.TabStop = False
        '
        'pTabWordCard
        '
        Me.pTabWordCard.BackgroundImage = My.Resources.fc_tab_bottom
        Me.pTabWordCard.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.pTabWordCard.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pTabWordCard.Dock = System.Windows.Forms.DockStyle.Top
        Me.pTabWordCard.Location = New System.Drawing.Point(0, 70)
        Me.pTabWordCard.Name = "pTabWordCard"
        Me.pTabWordCard.Size = New System.Drawing.Size(175, 35)
        Me.pTabWordCard.TabIndex = 2
        Me.pTabWordCard.TabStop = False
        Me.pTabWordCard.Visible = False
        '
        'pTabFlashBack
        '
        Me.pTabFlashBack.BackgroundImage = My.Resources.fc_active_tab
        Me.pTabFlashBack.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.pTabFlashBack.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pTabFlashBack.Dock = System.Windows.Forms.DockStyle.Top
        Me.pTabFlashBack.Location = New System.Drawing.Point(0, 35)
        Me.pTabFlashBack.Name = "pTabFlashBack"
        Me.pTabFlashBack.Size = New System.Drawing.Size(175, 35)
        Me.pTabFlashBack.TabIndex = 1
        Me.pTabFlashBack.TabStop = False
        '
        'pTabFlashCard
        '
        Me.pTabFlashCard.BackgroundImage = My.Resources.fc_passive_tab
        Me.pTabFlashCard.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.pTabFlashCard.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pTabFlashCard.Dock = System.Windows.Forms.DockStyle.Top
        Me.pTabFlashCard.Location = New System.Drawing.Point(0, 0)
        Me.pTabFlashCard.Name = "pTabFlashCard"
        Me.pTabFlashCard.Size = New System.Drawing.Size(175, 35)
        Me.pTabFlashCard.TabIndex = 0
        Me.pTabFlashCard.TabStop = False
        '
        'FlashCards
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = My.Resources.background
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(1079, 612)
        Me.Controls.Add(Me.RightPanel)
        Me.Controls.Add(Me.webBack)
        Me.Controls.Add(Me.btnBitir)
        Me.Controls.Add(Me.FG_Picture)
        Me.Controls.Add(Me.FG_Navigation)
        Me.Controls.Add(Me.PanelTitle)
        Me.Controls.Add(Me.GridTopButton)
        Me.Controls.Add(Me.GridBottomButton)
        Me.Controls.Add(Me.FG_WordList)
        Me.Controls.Add(Me.webFlashCards)
        Me.DoubleBuffered = True
        Me.MinimumSize = New System.Drawing.Size(1095, 651)
        Me.Name = "FlashCards"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Mega İnglizce - Flash Cards"
        CType(Me.FG_WordList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridTopButton, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridBottomButton, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FG_Navigation, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelTitle.ResumeLayout(False)
        Me.PanelTitle.PerformLayout()
        CType(Me.pictureBox_MenuButton, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FG_Picture, System.ComponentModel.ISupportInitialize).EndInit()
        Me.RightPanel.ResumeLayout(False)
        Me.RightPanel.PerformLayout()
        CType(Me.pTabBottom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pTabWordCard, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pTabFlashBack, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pTabFlashCard, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents webFlashCards As System.Windows.Forms.WebBrowser
    Private WithEvents FG_WordList As C1.Win.C1FlexGrid.C1FlexGrid
    Private WithEvents GridTopButton As System.Windows.Forms.PictureBox
    Private WithEvents GridBottomButton As System.Windows.Forms.PictureBox
    Private WithEvents FG_Navigation As C1.Win.C1FlexGrid.C1FlexGrid
    Private WithEvents PanelTitle As System.Windows.Forms.Panel
    Private WithEvents pictureBox_MenuButton As System.Windows.Forms.PictureBox
    Private WithEvents lbl_subTitle As System.Windows.Forms.Label
    Private WithEvents lbl_Title As System.Windows.Forms.Label
    Private WithEvents lbl_userName As System.Windows.Forms.Label
    Private WithEvents lbl_welcome As System.Windows.Forms.Label
    Private WithEvents FG_Picture As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents webBack As System.Windows.Forms.WebBrowser
    Friend WithEvents btnBitir As System.Windows.Forms.Button
    Friend WithEvents TimerWorking As System.Windows.Forms.Timer
    Friend WithEvents RightPanel As System.Windows.Forms.Panel
    Friend WithEvents pTabFlashCard As System.Windows.Forms.PictureBox
    Friend WithEvents pTabWordCard As System.Windows.Forms.PictureBox
    Friend WithEvents pTabFlashBack As System.Windows.Forms.PictureBox
    Friend WithEvents pTabBottom As System.Windows.Forms.PictureBox
    Friend WithEvents lbFlashCard As System.Windows.Forms.Label
    Friend WithEvents lbCardBack As System.Windows.Forms.Label
    Friend WithEvents lbWordCard As System.Windows.Forms.Label
End Class
