''' <summary>
''' Signs a user in, then loads their data through a chain of server requests, each built from ids
''' in an earlier answer (kisiid, then sinifid, then egitmenid and temsilciid), so the requests must
''' keep this order. Every request goes through askServer, which turns a refused answer into a
''' status message and Nothing. The answers are kept in variables declared outside this form. After
''' that, prepareDatabase runs, and veriGuncellemeTamamlandi replaces this form with MainForm.
''' </summary>
Public Class Login

    ''' <summary>
    ''' Signs in with giris, then loads the profile, class, teacher, franchise, levels and tasks
    ''' into their globals and syncs the words; DatabaseModule calls veriGuncellemeTamamlandi when
    ''' the sync is done. A refused sign-in shows the server's text and leaves mLoginInfo empty.
    ''' </summary>
    Private Sub btnGiris_Click(sender As Object, e As EventArgs) Handles btnGiris.Click
        AddLog("Login btnGiris_Click")
        Dim mLogin As New reqLogin
        mLogin.islem = "giris"
        mLogin.kullaniciadi = txtKullaniciAdi.Text
        mLogin.sifre = txtSifre.Text
        mLogin.hesaptipi = mHesapTipi

        ' Disabled so a second click cannot start another sign-in; only a refused sign-in enables
        ' it again.
        btnGiris.Enabled = False
        lbStatus.Text = "Giriş yapılıyor. Lütfen Bekleyiniz."
        ' askServer blocks until the reply arrives, so the label must be painted now or the
        ' message would not appear.
        lbStatus.Refresh()
        Dim mResult As resLogin = askServer(Of resLogin)(mLogin)
        If mResult Is Nothing Then
            btnGiris.Enabled = True
            Exit Sub
        End If
        mLoginInfo = mResult

        Dim mUser As New reqUserInfo
        mUser.islem = "kullanicibilgi"
        mUser.userid = mLoginInfo.kisiid
        mUser.usertype = mHesapTipi
        mUser.access_token = mLoginInfo.access_token
        mUserInfo = askServer(Of resUserInfo)(mUser)

        Dim mClass As New reqClassInfo
        mClass.islem = "sinifbilgi"
        mClass.sinifid = mUserInfo.sinifid
        mClass.access_token = mLoginInfo.access_token
        mClassInfo = askServer(Of resClassInfo)(mClass)

        Dim mTeacher As New reqTeacherInfo
        mTeacher.islem = "egitmenbilgi"
        mTeacher.egitmenid = mClassInfo.egitmenid
        mTeacher.access_token = mLoginInfo.access_token
        mTeacherInfo = askServer(Of resTeacherInfo)(mTeacher)

        Dim mFranchiser As New reqFranchiserInfo
        mFranchiser.islem = "temsilcibilgi"
        mFranchiser.temsilciid = mClassInfo.temsilciid
        mFranchiser.access_token = mLoginInfo.access_token
        mFranchiserInfo = askServer(Of resFranchiserInfo)(mFranchiser)

        ' Reuses the kullanicibilgi request with only islem changed, so userid, usertype and
        ' access_token stay the same.
        mUser.islem = "ogrencilevellari"
        mStudentLevels = askServer(Of resStudentLevels)(mUser)

        Dim mStudentTasks As New reqStudentTasks
        mStudentTasks.islem = "ogrencigorevleri"
        mStudentTasks.ogrenciid = mLoginInfo.kisiid
        mStudentTasks.access_token = mLoginInfo.access_token
        mTasks = askServer(Of resStudentTasks)(mStudentTasks)

        prepareDatabase()
    End Sub

    ''' <summary>
    ''' Posts the request; an answer whose sonuc is not 200 shows its hata in lbStatus and, like a
    ''' web error, gives Nothing.
    ''' </summary>
    Private Function askServer(Of T)(ByVal mRequest As Object) As T
        Dim mAnswer As Object = postRequest(Of T)(mRequest)
        ' mAnswer is typed Object, so sonuc and hata are looked up at run time, and every T used
        ' here needs both members. sonuc is compared as text, so an answer of "401" shows its hata
        ' and gives Nothing.
        If mAnswer Is Nothing OrElse mAnswer.sonuc = "200" Then Return mAnswer
        lbStatus.Text = mAnswer.hata
        Return Nothing
    End Function

    Public Sub veriGuncellemeTamamlandi()
        AddLog("Login veriGuncellemeTamamlandi")
        lbStatus.Text = "Veri dosyaları güncellendi."
        MainForm.Show()
        Me.Hide()
    End Sub

    Private Sub lnkSifremiUnuttum_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lnkSifremiUnuttum.LinkClicked
        Dim mRequest As New reqSifreUnuttum
        mRequest.islem = "sifreunuttum"
        mRequest.eposta = InputBox("E-posta adresinizi yazınız.", "Şifremi Unuttum")
        ' A cancelled or empty InputBox gives an empty string, so nothing is sent.
        If mRequest.eposta = "" Then Exit Sub
        Dim mResult As resSifreUnuttum = askServer(Of resSifreUnuttum)(mRequest)
        If mResult IsNot Nothing Then MsgBox("Yeni şifreniz e-posta adresinize gönderildi.")
    End Sub
End Class
