''' <summary>
''' Tests that drive MainForm through its levels, lessons, task tiles and password panel, each
''' inside Session.Run on the one UI thread. OpenLesson and Session.SignedIn sign in only once, so
''' every test starts from the same signed-in MainForm and the same data folder under dataPath.
''' Clicks raise the controls' own handlers, and the checks read MainModule's shared state and the
''' lesson archive that opening a lesson leaves on disk. A test that changes the account's password
''' changes it back before it ends.
''' </summary>
Public Class MainFormTests

    <Fact>
    Public Sub LevelLessonAndTaskReachFlashCardsWithTheLessonsMedia()
        Session.Run(Sub()
                        OpenLesson(1, 1)
                        ' After lesson 1 of level 1 opens, its data is expected in Data1.dat, a
                        ' zip archive that opens only with the program's mDataPass.
                        Dim lessonFile As String = ObtaVio.MainModule.dataPath & "/Data1.dat"
                        Dim zip As New C1.C1Zip.C1ZipFile
                        zip.Password = ObtaVio.MainModule.mDataPass
                        zip.Open(lessonFile)
                        ' Each word loaded for the lesson names a picture entry (FC_Resim) and a
                        ' sound entry (SesDosyasi) in its first explanation, and both must be in
                        ' the archive.
                        For Each word In ObtaVio.MainModule.mWords
                            Assert.NotNull(zip.Entries(word.Explanations(0).FC_Resim))
                            Assert.NotNull(zip.Entries(word.Explanations(0).SesDosyasi))
                        Next
                        ' Tile3's fifth and seventh texts carry percentages written with the sign
                        ' first, for example %60.
                        Assert.Equal("%60", MainForm.Tile3.Text5)
                        Assert.Equal("%85", MainForm.Tile3.Text7)

                        ' OpenTask clicks Tile2, finds the open FlashCards form, waits until it
                        ' shows and checks that MainForm has hidden.
                        Dim cards As ObtaVio.FlashCards = OpenTask(Of ObtaVio.FlashCards)(MainForm.Tile2)
                        ' dataFile may hold backslashes, so they are turned into slashes before
                        ' comparing it with the path built above.
                        Assert.Equal(lessonFile, ObtaVio.MainModule.dataFile.Replace("\", "/"))
                        ' Finishing the cards has to bring MainForm back; WaitFor pumps messages
                        ' for up to 30 seconds.
                        cards.btnBitir.PerformClick()
                        Assert.True(WaitFor(Function() MainForm.Visible))
                    End Sub)
    End Sub

    <Fact>
    Public Sub LevelsAndLessonsOutsideThePackageDoNotOpen()
        Session.Run(Sub()
                        Session.SignedIn()
                        ClickLink(MainForm.linkLevels)
                        ' Level 3 carries the disabledLevel template, so clicking it must leave
                        ' the levels group on screen.
                        Assert.Same(MainForm.disabledLevel, MainForm.Level3.Template)
                        Click(MainForm.Level3)
                        Assert.True(MainForm.grpLevels.Visible)
                        ' Level 2 is open, so clicking it switches to the lessons group.
                        Click(MainForm.Level2)
                        Assert.True(MainForm.grpSessions.Visible)
                        Assert.Same(MainForm.activeLessons, MainForm.Lesson2.Template)
                        Assert.Same(MainForm.disabledLessons, MainForm.Lesson3.Template)
                        ' Lesson 3 is disabled, so the lessons group stays and the active level is
                        ' still the 2 chosen before.
                        Click(MainForm.Lesson3)
                        Assert.True(MainForm.grpSessions.Visible)
                        Assert.Equal(2, ObtaVio.MainModule.mActiveLevel)
                    End Sub)
    End Sub

    <Fact>
    Public Sub TheLessonDataUpdateAddsOnlyWhatTheFileLacks()
        Session.Run(Sub()
                        Session.SignedIn()
                        ' Data2.dat is made beforehand with one entry, fc_6.png, whose content is
                        ' the text "kept".
                        Dim lessonFile As String = ObtaVio.MainModule.dataPath & "/Data2.dat"
                        Dim own As String = IO.Path.GetTempFileName()
                        IO.File.WriteAllText(own, "kept")
                        Dim zip As New C1.C1Zip.C1ZipFile
                        zip.Password = ObtaVio.MainModule.mDataPass
                        zip.Create(lessonFile)
                        zip.Entries.Add(own, "fc_6.png")
                        zip.Close()

                        ' Opening lesson 2 of level 1 runs the data update against the archive
                        ' made above.
                        OpenLesson(1, 2)
                        zip.Open(lessonFile)
                        ' The archive ends with 15 entries, counting the fc_6.png that was already
                        ' there.
                        Assert.Equal(15, zip.Entries.Count)
                        ' Extracting over the temp file and reading back "kept" shows the update
                        ' left the existing entry as it was.
                        zip.Entries("fc_6.png").Extract(own)
                        Assert.Equal("kept", IO.File.ReadAllText(own))
                        Assert.False(MainForm.pnlUpdate.Visible)
                        Assert.Equal(100, MainForm.pgBarUpdateOverAll.Value)
                    End Sub)
    End Sub

    <Fact>
    Public Sub ThePasswordPanelChangesThePasswordOnlyWithTheCurrentOne()
        Session.Run(Sub()
                        Session.SignedIn()
                        ' change opens the panel, fills the current password and the new one
                        ' twice, then presses OK and returns the texts of the message boxes that
                        ' show meanwhile.
                        Dim change = Function(current As String, newOne As String) As List(Of String)
                                         MainForm.btnSifreDegistir.PerformClick()
                                         MainForm.txtMevcutSifre.Text = current
                                         MainForm.txtYeniSifre.Text = newOne
                                         MainForm.txtYeniSifreTekrar.Text = newOne
                                         Return MessageBoxesOf(Sub() MainForm.btnSifreTamam.PerformClick())
                                     End Function
                        ' A wrong current password gives one message that is not the success text,
                        ' and the panel stays open.
                        Dim refused As List(Of String) = change("yanlis", "yeni1")
                        Assert.Single(refused)
                        Assert.NotEqual("Şifreniz değiştirildi.", refused(0))
                        Assert.True(MainForm.pSifreDegistir.Visible)

                        ' With the right password only the success text appears, the panel closes
                        ' and its current-password box is emptied.
                        Assert.Equal({"Şifreniz değiştirildi."}, change(Session.Password, "yeni1"))
                        Assert.False(MainForm.pSifreDegistir.Visible)
                        Assert.Equal("", MainForm.txtMevcutSifre.Text)
                        ' Changing back to Session.Password leaves the shared account with the
                        ' password it started with.
                        Assert.Equal({"Şifreniz değiştirildi."}, change("yeni1", Session.Password))
                    End Sub)
    End Sub
End Class
