''' <summary>
''' Opens each task screen from a lesson's tiles and checks what it shows and how it scores. The
''' tiles are flash cards, a word test, a typed test, a listening test, grammar tips and MegaSpeech;
''' the test-data screen is opened from MainForm's btnTestData. Every test runs on Session's UI
''' thread, opens its screen with OpenTask and closes it so that MainForm shows again for the next
''' test. Private grids and labels are read through Part, and content that loads in the browser
''' controls is waited for with WaitFor, because the documents load after the form has already
''' shown. Tests that change the SQLite data or MainModule state restore it in Finally blocks.
''' </summary>
Public Class TaskScreenTests

    ''' <summary>
    ''' Returns the inner HTML of the element with id content, or Nothing while the document or that
    ''' element has not loaded yet, so callers can wait on IsNot Nothing.
    ''' </summary>
    Private Shared Function Content(ByVal browser As WebBrowser) As String
        Return browser.Document?.GetElementById("content")?.InnerHtml
    End Function

    ''' <summary>
    ''' Closing a task screen must bring MainForm back, as the next test opens its tiles from there.
    ''' </summary>
    Private Shared Sub Finish(ByVal screen As Form)
        screen.Close()
        Assert.True(WaitFor(Function() MainForm.Visible))
    End Sub

    <Fact>
    Public Sub FlashCardsShowTheChosenWordsCardTableAndPlace()
        Session.Run(Sub()
                        OpenLesson(1, 1)
                        Dim cards As ObtaVio.FlashCards = OpenTask(Of ObtaVio.FlashCards)(MainForm.Tile2)
                        ' Part reaches private members by reflection, walking up the base types
                        ' until it finds a property or field with this name.
                        Dim list As C1FlexGrid = Part(cards, "FG_WordList")
                        Dim picture As C1FlexGrid = Part(cards, "FG_Picture")
                        Dim label As Integer = picture.Cols("label").Index
                        Dim words = ObtaVio.MainModule.mWords
                        ' Lesson 1 has 15 words and one row per word, so row 2 holds the third
                        ' word.
                        Assert.Equal(15, list.Rows.Count)
                        Assert.Equal("Word - 3", list(2, list.Cols("word").Index))
                        ' The back of the card loads asynchronously; the current word appears
                        ' wrapped in the bld_red markup followed by a space.
                        Assert.True(WaitFor(Function() Content(cards.webBack) IsNot Nothing AndAlso Content(cards.webBack).Contains("bld_red>" & words(0).Word & " <")))

                        ' Choosing row 2 shows words(2), and the label reads its one-based
                        ' position over the count, "# 3/15".
                        ClickCell(list, 2, list.Cols("word").Index)
                        Assert.Contains("bld_red>" & words(2).Word & " <", Content(cards.webBack))
                        Assert.Equal("# 3/15", picture(3, label))
                        Assert.Equal(320, picture.Styles("wc").BackgroundImage.Width)

                        ' The next cell moves on by one, to words(3) and "# 4/15".
                        ClickCell(picture, 3, picture.Cols("next").Index)
                        Assert.Contains("bld_red>" & words(3).Word & " <", Content(cards.webBack))
                        Assert.Equal("# 4/15", picture(3, label))

                        ' pTabFlashBack shows the back of the card and lbFlashCard hides it again.
                        Click(cards.pTabFlashBack)
                        Assert.True(cards.webBack.Visible)
                        Click(cards.lbFlashCard)
                        Assert.False(cards.webBack.Visible)
                        cards.btnBitir.PerformClick()
                        Assert.True(WaitFor(Function() MainForm.Visible))
                    End Sub)
    End Sub

    <Fact>
    Public Sub FlashCardsOfAOneWordLessonShowThatWord()
        Session.Run(Sub()
                        Session.SignedIn()
                        ' execute runs SQL on the program's own open SQLite connection, so the
                        ' changes are seen on the next load.
                        Dim execute = Sub(sql As String) Call New System.Data.SQLite.SQLiteCommand(sql, ObtaVio.DatabaseModule.dbConnection).ExecuteNonQuery()
                        ' Flags as deleted every word of group 12 except the one with the lowest
                        ' WordID, so that group keeps a single word.
                        execute("UPDATE words SET Silindi = 1 WHERE WordsGrupID = 12 AND WordID > (SELECT MIN(WordID) FROM words WHERE WordsGrupID = 12)")
                        Try
                            ' The test relies on lesson 2 of level 2 reading group 12, so its
                            ' cards show one word, "# 1/1".
                            OpenLesson(2, 2)
                            Dim cards As ObtaVio.FlashCards = OpenTask(Of ObtaVio.FlashCards)(MainForm.Tile2)
                            Dim picture As C1FlexGrid = Part(cards, "FG_Picture")
                            Assert.True(WaitFor(Function() Content(cards.webBack) IsNot Nothing AndAlso Content(cards.webBack).Contains("bld_red>" & ObtaVio.MainModule.mWords(0).Word & " <")))
                            Assert.Equal("# 1/1", picture(3, picture.Cols("label").Index))
                            Finish(cards)
                        Finally
                            ' Runs even when an assertion fails, so that later tests see group 12
                            ' with all its words.
                            execute("UPDATE words SET Silindi = 0 WHERE WordsGrupID = 12")
                        End Try
                    End Sub)
    End Sub

    <Fact>
    Public Sub AWordTestScoresTheShareOfRightChoicesAndMarksThem()
        Session.Run(Sub()
                        OpenLesson(1, 1)
                        Dim test As ObtaVio.WordTest = OpenTask(Of ObtaVio.WordTest)(MainForm.Tile3)
                        Dim options As C1FlexGrid = Part(test, "gTest")
                        Dim picture As C1FlexGrid = Part(test, "FG_Picture")
                        ' The fourteen option texts stand in rows 1, 3 .. 13, columns 2 and 4; each one's button is left of it.
                        Dim slots = (From r In Enumerable.Range(0, 7), c In {2, 4} Select (Row:=2 * r + 1, Col:=c)).ToList()
                        ' choose reads the shown word, looks up its meaning in mWords and clicks
                        ' the button left of the first option that matches the meaning (right) or
                        ' does not match it (wrong), then presses next.
                        Dim choose = Sub(right As Boolean)
                                         Dim shown As String = CType(Part(test, "LbEngWord"), Label).Text
                                         Dim meaning As String = ObtaVio.MainModule.mWords.First(Function(w) w.Word = shown).Meaning
                                         For Each slot In slots
                                             ' Comparing the match result with right picks a
                                             ' matching slot when right is True and a non-matching
                                             ' one when it is False.
                                             If (CStr(options(slot.Row, slot.Col)) = meaning) = right Then
                                                 ClickCell(options, slot.Row, slot.Col - 1)
                                                 ClickCell(picture, 3, picture.Cols("next").Index)
                                                 Return
                                             End If
                                         Next
                                         ' Throwing here fails the test when no option fits the
                                         ' request.
                                         Throw New Xunit.Sdk.XunitException("no such option for " & shown)
                                     End Sub
                        ' All fourteen option texts differ, so only one slot can match the
                        ' meaning.
                        Assert.Equal(14, slots.Select(Function(slot) CStr(options(slot.Row, slot.Col))).Distinct().Count())
                        ' Two right answers and one wrong one, out of the lesson's 15 words.
                        choose(True)
                        choose(True)
                        choose(False)

                        test.btnBitir.PerformClick()
                        ' 2 right out of 15 is 13.33 percent, so the questions left unanswered
                        ' count against the score.
                        Assert.Equal("% 13.33", CType(Part(test, "txtScore"), Control).Text)
                        Dim result As Integer = test.gPaper.Cols("sonuc").Index
                        ' The first two rows of the paper get the ok style in the sonuc column;
                        ' the third, answered wrongly, does not.
                        Assert.Same(test.gPaper.Styles("ok"), test.gPaper.GetCellStyle(0, result))
                        Assert.Same(test.gPaper.Styles("ok"), test.gPaper.GetCellStyle(1, result))
                        Assert.NotSame(test.gPaper.Styles("ok"), test.gPaper.GetCellStyle(2, result))
                        ' The first press of btnBitir only scores and keeps the test open; the
                        ' second press goes back to MainForm.
                        Assert.True(test.Visible)
                        test.btnBitir.PerformClick()
                        Assert.True(WaitFor(Function() MainForm.Visible))
                    End Sub)
    End Sub

    <Fact>
    Public Sub TypedAnswersCountOnlyWhenTheyMatchTheWordExactly()
        Session.Run(Sub()
                        OpenLesson(1, 1)
                        ' Tile5 opens the same WordTest form, where the meaning is shown and the
                        ' word has to be typed.
                        Dim test As ObtaVio.WordTest = OpenTask(Of ObtaVio.WordTest)(MainForm.Tile5)
                        Dim picture As C1FlexGrid = Part(test, "FG_Picture")
                        ' type finds the word whose meaning is shown, writes change(word) into
                        ' txtCevap and presses next.
                        Dim type = Sub(change As Func(Of String, String))
                                       Dim shown As String = CType(Part(test, "LbEngWord"), Label).Text
                                       test.txtCevap.Text = change(ObtaVio.MainModule.mWords.First(Function(w) w.Meaning = shown).Word)
                                       ClickCell(picture, 3, picture.Cols("next").Index)
                                   End Sub
                        type(Function(word) word)
                        ' The same word is typed again, this time in upper case.
                        type(Function(word) word.ToUpperInvariant())
                        Dim mark As Integer = test.gPaper.Cols("cevap").Index
                        test.txtCevap.Text = "wrong"
                        ' Typing and then moving the paper to row 5 marks the current question,
                        ' row 2, with optionfull in the cevap column; row 5 has no answer yet.
                        test.gPaper.Row = 5
                        Assert.Same(test.gPaper.Styles("optionfull"), test.gPaper.GetCellStyle(2, mark))
                        Assert.NotSame(test.gPaper.Styles("optionfull"), test.gPaper.GetCellStyle(5, mark))
                        test.btnBitir.PerformClick()
                        ' Only the exact typing counts, and 1 out of 15 gives 6.67 percent.
                        Assert.Equal("% 6.67", CType(Part(test, "txtScore"), Control).Text)
                        Assert.True(test.txtDogruCevap.Visible)
                        Finish(test)
                    End Sub)
    End Sub

    <Fact>
    Public Sub AListeningTestSpeaksTheWord()
        Session.Run(Sub()
                        OpenLesson(1, 1)
                        ' While the task opens, Console.Error goes into spoken, where the program
                        ' writes "speak: " followed by the word.
                        Dim spoken As New IO.StringWriter
                        Dim standardError As IO.TextWriter = Console.Error
                        Console.SetError(spoken)
                        Dim test As ObtaVio.WordTest
                        Try
                            test = OpenTask(Of ObtaVio.WordTest)(MainForm.Tile6)
                        Finally
                            ' The error stream is put back even if opening the task fails.
                            Console.SetError(standardError)
                        End Try
                        Dim word As Label = Part(test, "LbEngWord")
                        ' In the listening test the word is spoken and its label is hidden.
                        Assert.False(word.Visible)
                        Assert.Contains("speak: " & word.Text, spoken.ToString())
                        Finish(test)
                    End Sub)
    End Sub

    <Fact>
    Public Sub TestDataFillsBothPanesForTheChosenGroup()
        Session.Run(Sub()
                        Session.SignedIn()
                        Click(MainForm.btnTestData)
                        Dim data As ObtaVio.TestData = Application.OpenForms.OfType(Of ObtaVio.TestData)().Single()
                        ' The list offers 12 word groups.
                        Assert.Equal(12, data.cbWGID.Items.Count)
                        Assert.True(WaitFor(Function() Content(data.wbDetail) IsNot Nothing AndAlso Content(data.wbDetail).Contains("1 - APPLE")))
                        ' The apostrophe is escaped with a backslash so that the quoted text
                        ' inside speechText stays closed.
                        Assert.Contains("speechText('Don\'t run in the classroom.')", Content(data.wbDetail))

                        ' Index 10 is the eleventh item, and selecting it loads group 11 into
                        ' mWords.
                        data.cbWGID.SelectedIndex = 10
                        Dim word As ObtaVio.MainModule.lstWords = ObtaVio.MainModule.mWords(0)
                        Assert.Equal(11, word.WordsGrupID)
                        Assert.Contains("bld_red>" & word.Word & " <", Content(data.wbDetail))
                        Assert.Contains("extratag", Content(data.wbDetail))
                        Assert.Contains(word.Explanations(0).Aciklama, Content(data.wbExp))
                        ' The detail pane is replaced, so nothing of the first group is left in
                        ' it.
                        Assert.DoesNotContain("APPLE", Content(data.wbDetail))
                        Finish(data)

                        ' A connection to an empty in-memory database with only a words table is
                        ' swapped in to show that getMaxWordGroupID gives 0 when there are no
                        ' rows.
                        Dim synced As System.Data.SQLite.SQLiteConnection = ObtaVio.DatabaseModule.dbConnection
                        Using empty As New System.Data.SQLite.SQLiteConnection("Data Source=:memory:")
                            empty.Open()
                            Call New System.Data.SQLite.SQLiteCommand("CREATE TABLE words(WordsGrupID INTEGER)", empty).ExecuteNonQuery()
                            ObtaVio.DatabaseModule.dbConnection = empty
                            Try
                                Assert.Equal(0, ObtaVio.DatabaseModule.getMaxWordGroupID())
                            Finally
                                ' The synced connection goes back in place even if the assertion
                                ' fails, since every later test reads through it.
                                ObtaVio.DatabaseModule.dbConnection = synced
                            End Try
                        End Using
                    End Sub)
    End Sub

    <Fact>
    Public Sub GrammarTipsAskForTheActiveLessonsPage()
        Session.Run(Sub()
                        OpenLesson(1, 2)
                        Dim tips As ObtaVio.GrammerTips = OpenTask(Of ObtaVio.GrammerTips)(MainForm.Tile8)
                        ' The address carries the level, the lesson as ders and the access token
                        ' from the sign-in.
                        Dim address As String = "load_grammar_tips.asp?level=1&ders=2&access_token=" & ObtaVio.MainModule.mLoginInfo.access_token
                        Assert.True(WaitFor(Function() tips.webGrammerTips.Url IsNot Nothing AndAlso tips.webGrammerTips.Url.ToString().EndsWith(address)))
                        Assert.Equal("https", tips.webGrammerTips.Url.Scheme)
                        ' Cell 0,4 of the navigation grid names the active lesson.
                        Assert.Equal("Lesson 2", CType(Part(tips, "FG_Navigation"), C1FlexGrid)(0, 4))
                        Finish(tips)
                    End Sub)
    End Sub

    <Fact>
    Public Sub MegaSpeechShowsTheChosenExerciseAndDeletesItsCopy()
        Session.Run(Sub()
                        OpenLesson(1, 1)
                        Dim speech As ObtaVio.MegaSpeech = OpenTask(Of ObtaVio.MegaSpeech)(MainForm.Tile10)
                        ' Opening Tile10 chooses the exercise "You Say - 2".
                        Assert.Equal("You Say - 2", ObtaVio.MainModule.mMegaSpeechName)
                        Assert.True(WaitFor(Function() speech.WebMegaSpeech.Url IsNot Nothing AndAlso speech.WebMegaSpeech.Url.ToString().EndsWith("MegaSpeech1-2.html")))
                        Assert.Contains("You Say 2", speech.WebMegaSpeech.DocumentText)
                        ' The browser shows MegaSpeech1-2.html, and the copy under dataPath is
                        ' deleted once it has been shown.
                        Assert.True(WaitFor(Function() Not IO.File.Exists(ObtaVio.MainModule.dataPath & "/MegaSpeech1-2.html")))
                        Finish(speech)

                        ' With a file name that is not in the data, the form must still finish
                        ' loading a document.
                        ObtaVio.MainModule.mMegaSpeechFile = "MegaSpeech-none.html"
                        Dim missing As ObtaVio.MegaSpeech = Session.Forms.MegaSpeech
                        Dim loaded As Boolean = False
                        AddHandler missing.WebMegaSpeech.DocumentCompleted, Sub() loaded = True
                        missing.Show()
                        Assert.True(WaitFor(Function() loaded))
                        Finish(missing)
                    End Sub)
    End Sub
End Class
