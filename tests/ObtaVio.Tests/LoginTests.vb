''' <summary>
''' Tests the client's sign-in, wrong-password handling, incremental word sync and
''' forgotten-password link. Each test runs its body inside Session.Run and first calls
''' Session.SignedIn, then checks the state the client keeps in MainModule and DatabaseModule. Those
''' modules are shared across tests, so any test that changes that state puts it back. Test
''' parallelization is switched off for the assembly so that no two tests touch it at once.
''' </summary>
Public Class LoginTests

    <Fact>
    Public Sub SigningInLoadsTheProfileAndSyncsTheWordsIntoAnEncryptedFile()
        Session.Run(Sub()
                        Session.SignedIn()
                        Assert.False(String.IsNullOrEmpty(ObtaVio.MainModule.mLoginInfo.access_token))
                        Assert.Equal("Ayşe", ObtaVio.MainModule.mUserInfo.adi)
                        Assert.Equal("1,2", ObtaVio.MainModule.mStudentLevels.levellar)
                        Assert.Equal("Elif", ObtaVio.MainModule.mTeacherInfo.adi)
                        ObtaVio.DatabaseModule.getLessons()
                        Assert.Equal({1, 2, 11, 12}, ObtaVio.MainModule.mLessons.Select(Function(l) l.WordsGrupID).ToArray())
                        ObtaVio.DatabaseModule.getWordDetails(1)
                        Assert.Equal(15, ObtaVio.MainModule.mWords.Length)
                        Assert.All(ObtaVio.MainModule.mWords, Sub(w) Assert.NotEmpty(w.Details))
                        ' A bound of 15 gives 16 bytes. Only the first 15 are compared against the
                        ' ASCII text that opens every plain SQLite file, so a match would mean the
                        ' words file was written unencrypted.
                        Dim head(15) As Byte
                        Using f As IO.Stream = IO.File.OpenRead(ObtaVio.MainModule.dataPath & "/ObtaVioWords.db3")
                            f.Read(head, 0, 16)
                        End Using
                        Assert.NotEqual("SQLite format 3", Text.Encoding.ASCII.GetString(head, 0, 15))
                    End Sub)
    End Sub

    <Fact>
    Public Sub AWrongPasswordShowsTheServersTextAndLeavesTheSignInEmpty()
        Session.Run(Sub()
                        Session.SignedIn()
                        Dim signedIn As ObtaVio.MainModule.resLogin = ObtaVio.MainModule.mLoginInfo
                        ' The field is cleared so the Assert.Null below proves that the failed
                        ' click set nothing. The Finally block restores it so later code still
                        ' sees a signed-in user.
                        ObtaVio.MainModule.mLoginInfo = Nothing
                        Using login As New ObtaVio.Login
                            Try
                                login.Show()
                                login.txtKullaniciAdi.Text = Session.UserName
                                login.txtSifre.Text = "yanlis"
                                login.btnGiris.PerformClick()
                                Assert.Null(ObtaVio.MainModule.mLoginInfo)
                                Assert.Contains("hatalı", login.lbStatus.Text)
                                Assert.True(login.btnGiris.Enabled)
                            Finally
                                ObtaVio.MainModule.mLoginInfo = signedIn
                            End Try
                        End Using
                    End Sub)
    End Sub

    <Fact>
    Public Sub TheSyncAsksOnlyForRowsNewerThanTheNewestItHolds()
        Session.Run(Sub()
                        Session.SignedIn()
                        ' Runs SQL on the client's own open connection and returns the first
                        ' column of the first row, which is enough for both the updates and the
                        ' single-value reads below.
                        Dim execute = Function(sql As String) New System.Data.SQLite.SQLiteCommand(sql, ObtaVio.DatabaseModule.dbConnection).ExecuteScalar()
                        ' Only the word text changes here, not its ModifyDate. The value stays
                        ' "changed" after the sync only if row 1 was not sent again, that is, only
                        ' if the client asked for rows newer than the newest ModifyDate it already
                        ' holds.
                        execute("UPDATE words SET Word = 'changed' WHERE WordID = 1")
                        ObtaVio.DatabaseModule.getCurrentData("kelimelistesi", False)
                        Assert.Equal("changed", execute("SELECT Word FROM words WHERE WordID = 1"))

                        ' With every ModifyDate at 0, the newest one held is 0, so the next sync
                        ' gets the rows again. Row 1 is then overwritten, and 30 rows are expected
                        ' to carry a positive ModifyDate once more.
                        execute("UPDATE words SET ModifyDate = 0")
                        ObtaVio.DatabaseModule.getCurrentData("kelimelistesi", False)
                        Assert.NotEqual("changed", execute("SELECT Word FROM words WHERE WordID = 1"))
                        Assert.Equal(30L, execute("SELECT COUNT(*) FROM words WHERE ModifyDate > 0"))
                    End Sub)
    End Sub
    <Fact>
    Public Sub TheForgottenPasswordLinkSendsTheEmailAndShowsTheAnswer()
        Session.Run(Sub()
                        Session.SignedIn()
                        Using login As New ObtaVio.Login
                            login.Show()
                            ' A registered address gives exactly one message box with the success
                            ' text. The second click, with an address matching no user, gives
                            ' none, and the status label is expected to hold the answer instead.
                            Assert.Equal({"Yeni şifreniz e-posta adresinize gönderildi."}, MessageBoxesOf(Sub() ClickLink(login.lnkSifremiUnuttum), "ayse.yilmaz@example.com"))
                            Assert.Empty(MessageBoxesOf(Sub() ClickLink(login.lnkSifremiUnuttum), "kimse@example.com"))
                            Assert.NotEqual("", login.lbStatus.Text)
                        End Using
                    End Sub)
    End Sub
End Class
