<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Login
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
        Me.pnlLogin = New System.Windows.Forms.Panel()
        Me.lbKullaniciAdi = New System.Windows.Forms.Label()
        Me.txtKullaniciAdi = New System.Windows.Forms.TextBox()
        Me.lbSifre = New System.Windows.Forms.Label()
        Me.txtSifre = New System.Windows.Forms.TextBox()
        Me.btnGiris = New System.Windows.Forms.Button()
        Me.lnkSifremiUnuttum = New System.Windows.Forms.LinkLabel()
        Me.lbStatus = New System.Windows.Forms.Label()
        Me.pgBar = New System.Windows.Forms.ProgressBar()
        Me.pnlLogin.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlLogin
        '
        Me.pnlLogin.BackColor = System.Drawing.Color.LightSteelBlue
        Me.pnlLogin.BackgroundImage = My.Resources.Resources.login_box_bg
        Me.pnlLogin.Controls.Add(Me.lbKullaniciAdi)
        Me.pnlLogin.Controls.Add(Me.txtKullaniciAdi)
        Me.pnlLogin.Controls.Add(Me.lbSifre)
        Me.pnlLogin.Controls.Add(Me.txtSifre)
        Me.pnlLogin.Controls.Add(Me.btnGiris)
        Me.pnlLogin.Controls.Add(Me.lnkSifremiUnuttum)
        Me.pnlLogin.Location = New System.Drawing.Point(75, 30)
        Me.pnlLogin.Name = "pnlLogin"
        Me.pnlLogin.Size = New System.Drawing.Size(300, 190)
        Me.pnlLogin.TabIndex = 0
        '
        'lbKullaniciAdi
        '
        Me.lbKullaniciAdi.BackColor = System.Drawing.Color.Transparent
        Me.lbKullaniciAdi.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lbKullaniciAdi.Location = New System.Drawing.Point(20, 15)
        Me.lbKullaniciAdi.Name = "lbKullaniciAdi"
        Me.lbKullaniciAdi.Size = New System.Drawing.Size(260, 18)
        Me.lbKullaniciAdi.TabIndex = 0
        Me.lbKullaniciAdi.Text = "Kullanıcı Adı"
        '
        'txtKullaniciAdi
        '
        Me.txtKullaniciAdi.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtKullaniciAdi.Location = New System.Drawing.Point(20, 35)
        Me.txtKullaniciAdi.Name = "txtKullaniciAdi"
        Me.txtKullaniciAdi.Size = New System.Drawing.Size(260, 23)
        Me.txtKullaniciAdi.TabIndex = 1
        '
        'lbSifre
        '
        Me.lbSifre.BackColor = System.Drawing.Color.Transparent
        Me.lbSifre.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lbSifre.Location = New System.Drawing.Point(20, 68)
        Me.lbSifre.Name = "lbSifre"
        Me.lbSifre.Size = New System.Drawing.Size(260, 18)
        Me.lbSifre.TabIndex = 2
        Me.lbSifre.Text = "Şifre"
        '
        'txtSifre
        '
        Me.txtSifre.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtSifre.Location = New System.Drawing.Point(20, 88)
        Me.txtSifre.Name = "txtSifre"
        Me.txtSifre.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtSifre.Size = New System.Drawing.Size(260, 23)
        Me.txtSifre.TabIndex = 3
        '
        'btnGiris
        '
        Me.btnGiris.BackColor = System.Drawing.Color.DarkGreen
        Me.btnGiris.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnGiris.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnGiris.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.btnGiris.ForeColor = System.Drawing.Color.White
        Me.btnGiris.Location = New System.Drawing.Point(180, 125)
        Me.btnGiris.Name = "btnGiris"
        Me.btnGiris.Size = New System.Drawing.Size(100, 28)
        Me.btnGiris.TabIndex = 4
        Me.btnGiris.Text = "Giriş"
        Me.btnGiris.UseVisualStyleBackColor = False
        '
        'lnkSifremiUnuttum
        '
        Me.lnkSifremiUnuttum.AutoSize = True
        Me.lnkSifremiUnuttum.BackColor = System.Drawing.Color.Transparent
        Me.lnkSifremiUnuttum.Location = New System.Drawing.Point(20, 132)
        Me.lnkSifremiUnuttum.Name = "lnkSifremiUnuttum"
        Me.lnkSifremiUnuttum.Size = New System.Drawing.Size(90, 13)
        Me.lnkSifremiUnuttum.TabIndex = 5
        Me.lnkSifremiUnuttum.TabStop = True
        Me.lnkSifremiUnuttum.Text = "Şifremi unuttum"
        '
        'lbStatus
        '
        Me.lbStatus.BackColor = System.Drawing.Color.Transparent
        Me.lbStatus.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lbStatus.ForeColor = System.Drawing.Color.White
        Me.lbStatus.Location = New System.Drawing.Point(20, 230)
        Me.lbStatus.Name = "lbStatus"
        Me.lbStatus.Size = New System.Drawing.Size(410, 20)
        Me.lbStatus.TabIndex = 6
        Me.lbStatus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pgBar
        '
        Me.pgBar.Location = New System.Drawing.Point(20, 255)
        Me.pgBar.Name = "pgBar"
        Me.pgBar.Size = New System.Drawing.Size(410, 18)
        Me.pgBar.TabIndex = 7
        '
        'Login
        '
        Me.AcceptButton = Me.btnGiris
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.SlateGray
        Me.BackgroundImage = My.Resources.Resources.login_bg
        Me.ClientSize = New System.Drawing.Size(450, 290)
        Me.Controls.Add(Me.pnlLogin)
        Me.Controls.Add(Me.lbStatus)
        Me.Controls.Add(Me.pgBar)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "Login"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ObtaVio - Giriş"
        Me.pnlLogin.ResumeLayout(False)
        Me.pnlLogin.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlLogin As System.Windows.Forms.Panel
    Friend WithEvents lbKullaniciAdi As System.Windows.Forms.Label
    Friend WithEvents txtKullaniciAdi As System.Windows.Forms.TextBox
    Friend WithEvents lbSifre As System.Windows.Forms.Label
    Friend WithEvents txtSifre As System.Windows.Forms.TextBox
    Friend WithEvents btnGiris As System.Windows.Forms.Button
    Friend WithEvents lnkSifremiUnuttum As System.Windows.Forms.LinkLabel
    Friend WithEvents lbStatus As System.Windows.Forms.Label
    Friend WithEvents pgBar As System.Windows.Forms.ProgressBar

End Class
