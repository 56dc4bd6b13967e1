<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MegaSpeech
    Inherits System.Windows.Forms.Form

    'Form, bileşen listesini temizlemek için dispose geçersiz kılar.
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

    'Windows Form Tasarımcısı için gereklidir
    Private components As System.ComponentModel.IContainer

    'NOT: Aşağıdaki yordam Windows Form Tasarımcısı için gereklidir
    'Windows Form Tasarımcısı kullanılarak değiştirilebilir.  
    'Kod düzenleyicisini kullanarak değiştirmeyin.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MegaSpeech))
        Me.WebMegaSpeech = New System.Windows.Forms.WebBrowser()
        Me.FG_Navigation = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.PanelTitle = New System.Windows.Forms.Panel()
        Me.pictureBox_MenuButton = New System.Windows.Forms.PictureBox()
        Me.lbl_subTitle = New System.Windows.Forms.Label()
        Me.lbl_Title = New System.Windows.Forms.Label()
        Me.lbl_userName = New System.Windows.Forms.Label()
        Me.lbl_welcome = New System.Windows.Forms.Label()
        Me.listExercises = New System.Windows.Forms.ListBox()
        CType(Me.FG_Navigation, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelTitle.SuspendLayout()
        CType(Me.pictureBox_MenuButton, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'WebMegaSpeech
        '
        Me.WebMegaSpeech.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.WebMegaSpeech.IsWebBrowserContextMenuEnabled = False
        Me.WebMegaSpeech.Location = New System.Drawing.Point(12, 87)
        Me.WebMegaSpeech.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebMegaSpeech.Name = "WebMegaSpeech"
        Me.WebMegaSpeech.Size = New System.Drawing.Size(1011, 473)
        Me.WebMegaSpeech.TabIndex = 0
        Me.WebMegaSpeech.Url = New System.Uri("", System.UriKind.Relative)
        Me.WebMegaSpeech.WebBrowserShortcutsEnabled = False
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
        Me.FG_Navigation.Size = New System.Drawing.Size(1035, 38)
        Me.FG_Navigation.StyleInfo = resources.GetString("FG_Navigation.StyleInfo")
        Me.FG_Navigation.TabIndex = 22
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
        Me.PanelTitle.Size = New System.Drawing.Size(1035, 34)
        Me.PanelTitle.TabIndex = 21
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
        Me.lbl_subTitle.Location = New System.Drawing.Point(511, 7)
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
        Me.lbl_Title.Location = New System.Drawing.Point(403, 7)
        Me.lbl_Title.Name = "lbl_Title"
        Me.lbl_Title.Size = New System.Drawing.Size(111, 18)
        Me.lbl_Title.TabIndex = 3
        Me.lbl_Title.Text = "ÖRNEK YAZILIM"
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
        Me.lbl_userName.Text = "Deniz Örnek"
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
        'listExercises
        '
        Me.listExercises.Dock = System.Windows.Forms.DockStyle.Right
        Me.listExercises.FormattingEnabled = True
        Me.listExercises.Items.AddRange(New Object() {"l1gr1-a.swf", "l1gr2-a.swf", "l1se1-a.swf", "l1se2-a.swf", "l1se3-a.swf", "l1se4-a.swf", "l1se5-a.swf", "l1se6-a.swf", "l1ys1-a.swf", "l1ys2-a.swf", "l1ys3-a.swf", "l1ys4-a.swf", "l1ys5-a.swf", "l1ys6-a.swf", "l1ys7-a.swf", "l1ys8-a.swf", "l1ys9-a.swf", "l1ys10-a.swf", "l1ys11-a.swf", "l1ys12-a.swf", "l1ys13-a.swf", "l1ys14-a.swf", "l1ys15-a.swf", "l1ys16-a.swf", "l1ys17-a.swf", "l1ys18-a.swf", "l1ys19-a.swf", "l1ys20-a.swf", "l1ys21-a.swf"})
        Me.listExercises.Location = New System.Drawing.Point(897, 72)
        Me.listExercises.Name = "listExercises"
        Me.listExercises.Size = New System.Drawing.Size(138, 500)
        Me.listExercises.TabIndex = 23
        Me.listExercises.Visible = False
        '
        'MegaSpeech
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1035, 572)
        Me.Controls.Add(Me.listExercises)
        Me.Controls.Add(Me.FG_Navigation)
        Me.Controls.Add(Me.PanelTitle)
        Me.Controls.Add(Me.WebMegaSpeech)
        Me.Name = "MegaSpeech"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "MegaSpeech"
        CType(Me.FG_Navigation, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelTitle.ResumeLayout(False)
        Me.PanelTitle.PerformLayout()
        CType(Me.pictureBox_MenuButton, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents WebMegaSpeech As System.Windows.Forms.WebBrowser
    Private WithEvents FG_Navigation As C1.Win.C1FlexGrid.C1FlexGrid
    Private WithEvents PanelTitle As System.Windows.Forms.Panel
    Private WithEvents pictureBox_MenuButton As System.Windows.Forms.PictureBox
    Private WithEvents lbl_subTitle As System.Windows.Forms.Label
    Private WithEvents lbl_Title As System.Windows.Forms.Label
    Private WithEvents lbl_userName As System.Windows.Forms.Label
    Private WithEvents lbl_welcome As System.Windows.Forms.Label
    Friend WithEvents listExercises As System.Windows.Forms.ListBox
End Class
