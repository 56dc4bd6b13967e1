' Runs a vocabulary quiz over the loaded word list. Load builds an in-memory XML document with one
' shuffled question per word, each with 14 shuffled options that include the right word, then lays
' out the frame grid, the answer sheet, the option grid and the breadcrumb bar. mTestTipi picks
' one of five modes: choose a meaning for a shown or spoken word, choose the word for a shown
' meaning, or type the word for a meaning or a spoken word. soruGoster renders the question at
' questionNo, and every way of moving (prev/next cells, Enter, answer-sheet rows) first saves
' typed answers through cevabiKaydet, while choice answers are written on click. Answers live only
' in each question's "cevap" attribute, which sonucuDegerlendir grades after the finish button;
' WordCardGrid_Yerlestir repositions everything on each resize once readyState is set.
Imports System.Xml
Imports System.Speech
Imports C1.Win.C1FlexGrid
Public Class WordTest

    ''' <summary>
    ''' Layout of the document: root ObtaVio, child MegaWords, one Words element per question
    ''' holding an Options child of 14 Words; the user's answer is written back as a "cevap"
    ''' attribute on the question element.
    ''' </summary>
    Dim questionXML As New XmlDocument '// Bütün soruların ve cevapların yazıldığı XML
    ''' <summary>
    ''' Zero-based index shared by the XML question list and the gPaper rows, which are built in the
    ''' same order.
    ''' </summary>
    Dim questionNo As Integer = 0 '// kullanıcının bulunduğu sorunun numarası için bir sayaç
    ''' <summary>
    ''' Highest question index rather than the count: 20 words give 19.
    ''' </summary>
    Dim maxSoruNo As Integer '// Toplam soru sayısı
    ''' <summary>
    ''' Set by soruGoster; cevabiKaydet and gTest_MouseDown write the answer into it, so soruGoster
    ''' must have run before either of them.
    ''' </summary>
    Dim questionNode As XmlElement '// XML içinden soru numarasının okunduğu dugum
    ''' <summary>
    ''' WordCardGrid_Yerlestir does nothing until Load sets this, because it uses named columns and
    ''' row counts that Load creates.
    ''' </summary>
    Dim readyState As Boolean = False '// Formun ready olayındayken 
    ''' <summary>
    ''' soruGoster raises it around its gPaper.Row assignment so gPaper_AfterRowColChange does not
    ''' save and redraw a second time.
    ''' </summary>
    Dim gridKoddanDegisti As Boolean = False '// grid kod ile değişirken, değişimin kontrolü için tutulur.
    ''' <summary>
    ''' Once True, option clicks are ignored and soruGoster colours the correct option.
    ''' </summary>
    Dim cevapEtabiBitti As Boolean = False '// Cevaplamanın bitip bitmediğini kontrolü içindir.
    Dim mSpeaker As New System.Speech.Synthesis.SpeechSynthesizer()

    ''' <summary>
    ''' Disposing the quiz brings MainForm back into view.
    ''' </summary>
    Private Sub WordTest_Disposed(sender As Object, e As System.EventArgs) Handles Me.Disposed
        MainForm.Show()
    End Sub

    ''' <summary>
    ''' Order inside Load matters: the XML is built before the grids, gPaper gets its row count from
    ''' the XML, and readyState, the layout call and the first soruGoster come last.
    ''' </summary>
    Private Sub WordTest_Load(sender As Object, e As System.EventArgs) Handles Me.Load

        ' Ends the whole process, not only this form, when dataFile is missing; the message shows
        ' dataPath.
        If Not System.IO.File.Exists(dataFile) Then
            MessageBox.Show("Data dosyası bulunamadı!" & vbCrLf & dataPath)
            Environment.Exit(0)
        End If

        Me.MinimumSize = New Size(1095, 651)

        lbl_userName.Text = mUserInfo.adi & " " & mUserInfo.soyadi

        '''''''''''''''''''''''''''''''''''''''''''''
        '' -- voice ayarları ---------------
        If (Not mSpeaker Is Nothing) Then
            ' Asks for an adult female en-US voice; if that call throws, the first installed voice
            ' is tried, and if that throws too the failure is only logged. Rate 0 is normal speed
            ' and Volume 100 the maximum.
            mSpeaker.SetOutputToDefaultAudioDevice()
            Try
                mSpeaker.SelectVoiceByHints(System.Speech.Synthesis.VoiceGender.Female, System.Speech.Synthesis.VoiceAge.Adult, 0, New System.Globalization.CultureInfo("en-US"))
                mSpeaker.Rate = 0
                mSpeaker.Volume = 100
            Catch ex As Exception
                AddLog("Word Test Load  mSpeaker.SelectVoiceByHints(VoiceGender.Female) ---- " & ex.Message)
                Try
                    mSpeaker.SelectVoice(mSpeaker.GetInstalledVoices.First.VoiceInfo.Name)
                    mSpeaker.Rate = 0
                    mSpeaker.Volume = 100
                Catch ex2 As Exception
                    AddLog("Word Test Load  mSpeaker.SelectVoice(mSpeaker.GetInstalledVoices.First.VoiceInfo.Name) ---- " & ex2.Message)
                End Try
            End Try
        End If

        ''##################################################
        '' Soruları hazırlama
        Dim mX As Integer
        Dim newNode As XmlElement = Nothing

        ' DocumentElement is still Nothing here, so the declaration becomes the document's first
        ' node.
        Dim xmlDeclaration As XmlDeclaration = questionXML.CreateXmlDeclaration("1.0", "utf-8", "")
        questionXML.InsertBefore(xmlDeclaration, questionXML.DocumentElement)

        newNode = questionXML.CreateElement("ObtaVio")
        questionXML.AppendChild(newNode)

        ' newNode now points to MegaWords; every question is appended under it.
        newNode = newNode.AppendChild(questionXML.CreateElement("MegaWords"))
        maxSoruNo = mWords.Count - 1

        '' Sorular karıştırılıyor.
        Dim mWordsIndex(maxSoruNo) As String
        ' Fills the index list 0..maxSoruNo as strings; shuffling this copy sets the question
        ' order while mWords keeps its own order.
        For mX = 0 To maxSoruNo
            mWordsIndex(mX) = mX
        Next
        RandomizeArray(mWordsIndex)

        ' Each question stores the word's id, word, pronunciation and meaning as attributes, the
        ' last two passed through clearText.
        For mX = 0 To maxSoruNo
            Dim wordNode As XmlElement = newNode.AppendChild(questionXML.CreateElement("Words"))
            wordNode.SetAttribute("id", mWords(mWordsIndex(mX)).WordID)
            wordNode.SetAttribute("kelime", mWords(mWordsIndex(mX)).Word)
            wordNode.SetAttribute("okunusu", clearText(mWords(mWordsIndex(mX)).Pronunciation))
            wordNode.SetAttribute("anlami", clearText(mWords(mWordsIndex(mX)).Meaning))

            '' cevapları yerleştiriliyor.
            Dim optList() As String = RemoveAt(mWordsIndex, mX)
            RandomizeArray(optList)

            ' Worked example with 20 words and word 7 as the question: RemoveAt gives the 19 other
            ' indexes, which are shuffled and cut to 14 entries here; slot 0, a random wrong
            ' answer, is replaced by "7", and the last shuffle moves the right answer to a random
            ' slot. Fourteen entries match the 7 × 2 option cells of gTest.
            ReDim Preserve optList(13)
            optList(0) = mWordsIndex(mX)
            RandomizeArray(optList)

            Dim optionsNode As XmlElement = wordNode.AppendChild(questionXML.CreateElement("Options"))

            ' optlist keeps the option order as mWords indexes; the Words children below repeat
            ' that order, and a stored answer is a position in it.
            optionsNode.SetAttribute("optlist", String.Join(",", optList))

            Dim y As Integer = 0
            For y = 0 To UBound(optList)
                Dim subwordNode As XmlElement = optionsNode.AppendChild(questionXML.CreateElement("Words"))
                subwordNode.SetAttribute("id", mWords(optList(y)).WordID)
                subwordNode.SetAttribute("kelime", mWords(optList(y)).Word)
                subwordNode.SetAttribute("okunusu", clearText(mWords(optList(y)).Pronunciation))
                subwordNode.SetAttribute("anlami", clearText(mWords(optList(y)).Meaning))
            Next
        Next

        '' Resimler gridini başlatıyoruz.
        With FG_Picture
            ' Five rows by nine columns form a frame drawn from background images: row 1 is the
            ' open area covered by panelTest, row 3 holds the prev and next buttons around the
            ' counter label, and rows 0, 2 and 4 are border strips. Row 1 gets its height in
            ' WordCardGrid_Yerlestir.
            .Rows.Count = 5
            .Cols.Count = 9
            .ExtendLastCol = False

            .AllowMerging = AllowMergingEnum.Free
            .BackColor = Color.FromArgb(33, 36, 39)
            .Rows(0).Height = 11 ' üst panel
            .Rows(2).Height = 12 ' kontrol panel
            .Rows(3).Height = 50 ' orta blok için
            .Rows(4).Height = 9 ' alt blok için

            ' Named columns let the layout code and the mouse handlers find the buttons and
            ' spacers by name.
            .Cols(0).Name = "left"
            .Cols(1).Name = "prev"
            .Cols(2).Name = "scpleft"
            .Cols(3).Name = "leftcurve"
            .Cols(4).Name = "label"
            .Cols(5).Name = "rightcurve"
            .Cols(6).Name = "scpright"
            .Cols(7).Name = "next"
            .Cols(8).Name = "right"

            .Cols("left").Width = 11
            .Cols("prev").Width = 130
            .Cols("scpleft").Width = 10
            .Cols("leftcurve").Width = 100
            .Cols("label").Width = 197
            .Cols("rightcurve").Width = 100
            .Cols("scpright").Width = 10
            .Cols("next").Width = 130
            .Cols("right").Width = 11

            '''''''''''''''''''''''''''''''''''''''''''
            ''' Stiller oluştur.
            .Styles.Add("lefttop")
            ' Each style is one frame piece and is assigned to cells further down; the prev and
            ' next styles are later switched between normal, hover and pressed images.
            .Styles("lefttop").BackgroundImage = My.Resources.cg_left_top
            .Styles("lefttop").BackgroundImageLayout = ImageAlignEnum.LeftTop

            .Styles.Add("righttop")
            .Styles("righttop").BackgroundImage = My.Resources.cg_right_top
            .Styles("righttop").BackgroundImageLayout = ImageAlignEnum.RightTop

            .Styles.Add("leftbottom")
            .Styles("leftbottom").BackgroundImage = My.Resources.cg_left_bottom
            .Styles("leftbottom").BackgroundImageLayout = ImageAlignEnum.LeftBottom

            .Styles.Add("rightbottom")
            .Styles("rightbottom").BackgroundImage = My.Resources.cg_right_bottom
            .Styles("rightbottom").BackgroundImageLayout = ImageAlignEnum.RightBottom

            .Styles.Add("sidetop")
            .Styles("sidetop").BackgroundImage = My.Resources.cg_top_side_bg
            .Styles("sidetop").BackgroundImageLayout = ImageAlignEnum.Tile

            .Styles.Add("sidebottom")
            .Styles("sidebottom").BackgroundImage = My.Resources.cg_bottom_side_bg
            .Styles("sidebottom").BackgroundImageLayout = ImageAlignEnum.Tile

            .Styles.Add("sideleft")
            .Styles("sideleft").BackgroundImage = My.Resources.cg_left_side_bg
            .Styles("sideleft").BackgroundImageLayout = ImageAlignEnum.Tile

            .Styles.Add("sideright")
            .Styles("sideright").BackgroundImage = My.Resources.cg_right_side_bg
            .Styles("sideright").BackgroundImageLayout = ImageAlignEnum.Tile

            .Styles.Add("controltop")
            .Styles("controltop").BackgroundImage = My.Resources.cg_center_side_bg
            .Styles("controltop").BackgroundImageLayout = ImageAlignEnum.Tile

            .Styles.Add("centerleft")
            .Styles("centerleft").BackgroundImage = My.Resources.cg_center_left
            .Styles("centerleft").BackgroundImageLayout = ImageAlignEnum.RightTop

            .Styles.Add("centerright")
            .Styles("centerright").BackgroundImage = My.Resources.cg_center_right
            .Styles("centerright").BackgroundImageLayout = ImageAlignEnum.LeftTop

            .Styles.Add("left")
            .Styles("left").BackgroundImage = My.Resources.cg_left_bg
            .Styles("left").BackgroundImageLayout = ImageAlignEnum.Tile

            .Styles.Add("prev")
            .Styles("prev").BackgroundImage = My.Resources.cg_prev_btn_n
            .Styles("prev").BackgroundImageLayout = ImageAlignEnum.LeftCenter

            .Styles.Add("scp")
            .Styles("scp").BackgroundImage = My.Resources.cg_space_bg
            .Styles("scp").BackgroundImageLayout = ImageAlignEnum.Tile

            .Styles.Add("leftcurve")
            .Styles("leftcurve").BackgroundImage = My.Resources.cg_left_curve
            .Styles("leftcurve").BackgroundImageLayout = ImageAlignEnum.RightCenter

            .Styles.Add("leftcurvebot")
            .Styles("leftcurvebot").BackgroundImage = My.Resources.cg_left_curve_bot
            .Styles("leftcurvebot").BackgroundImageLayout = ImageAlignEnum.RightCenter


            .Styles.Add("label")
            .Styles("label").BackgroundImage = My.Resources.cg_label_bg
            .Styles("label").BackgroundImageLayout = ImageAlignEnum.Tile
            .Styles("label").TextAlign = TextAlignEnum.CenterCenter
            .Styles("label").Font = New System.Drawing.Font("Tahoma", 15, System.Drawing.FontStyle.Bold)
            .Styles("label").ForeColor = Color.FromArgb(196, 197, 198)
            .Styles("label").Margins.Top = 15

            .Styles.Add("labelbot")
            .Styles("labelbot").BackgroundImage = My.Resources.cg_label_bot_bg
            .Styles("labelbot").BackgroundImageLayout = ImageAlignEnum.Tile

            .Styles.Add("rightcurve")
            .Styles("rightcurve").BackgroundImage = My.Resources.cg_right_curve
            .Styles("rightcurve").BackgroundImageLayout = ImageAlignEnum.LeftCenter

            .Styles.Add("rightcurvebot")
            .Styles("rightcurvebot").BackgroundImage = My.Resources.cg_right_curve_bot
            .Styles("rightcurvebot").BackgroundImageLayout = ImageAlignEnum.LeftCenter

            .Styles.Add("next")
            .Styles("next").BackgroundImage = My.Resources.cg_next_btn_n
            .Styles("next").BackgroundImageLayout = ImageAlignEnum.RightCenter

            .Styles.Add("right")
            .Styles("right").BackgroundImage = My.Resources.cg_right_bg
            .Styles("right").BackgroundImageLayout = ImageAlignEnum.Tile

            ' "wc" removes the background and makes the text transparent so the merge text in row
            ' 1 never shows.
            .Styles.Add("wc")
            .Styles("wc").BackgroundImage = Nothing
            .Styles("wc").BackgroundImageLayout = ImageAlignEnum.Stretch
            .Styles("wc").ForeColor = Color.Transparent


            '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            ''' Tüm Grid üzerinde stiller ataması yapılıyor.
            .SetCellStyle(0, .Cols("left").Index, .Styles("lefttop"))
            ' Columns 1 to 7 of the top and control strips share one tiled style; the corner
            ' columns get their own.
            .GetCellRange(0, 1, 0, 7).Style = .Styles("sidetop")
            .SetCellStyle(0, .Cols("right").Index, .Styles("righttop"))

            .SetCellStyle(1, .Cols("left").Index, .Styles("sideleft"))
            .SetCellStyle(1, .Cols("right").Index, .Styles("sideright"))

            .SetCellStyle(2, .Cols("left").Index, .Styles("centerleft"))
            .GetCellRange(2, 1, 2, 7).Style = .Styles("controltop")
            .SetCellStyle(2, .Cols("right").Index, .Styles("centerright"))

            .SetCellStyle(3, .Cols("left").Index, .Styles("left"))
            .SetCellStyle(3, .Cols("prev").Index, .Styles("prev"))
            .SetCellStyle(3, .Cols("scpleft").Index, .Styles("scp"))
            .SetCellStyle(3, .Cols("leftcurve").Index, .Styles("leftcurve"))
            .SetCellStyle(3, .Cols("label").Index, .Styles("label"))
            .SetCellStyle(3, .Cols("rightcurve").Index, .Styles("rightcurve"))
            .SetCellStyle(3, .Cols("scpright").Index, .Styles("scp"))
            .SetCellStyle(3, .Cols("next").Index, .Styles("next"))
            .SetCellStyle(3, .Cols("right").Index, .Styles("right"))

            .SetCellStyle(4, .Cols("left").Index, .Styles("leftbottom"))
            .SetCellStyle(4, .Cols("prev").Index, .Styles("sidebottom"))
            .SetCellStyle(4, .Cols("scpleft").Index, .Styles("sidebottom"))
            .SetCellStyle(4, .Cols("leftcurve").Index, .Styles("leftcurvebot"))
            .SetCellStyle(4, .Cols("label").Index, .Styles("labelbot"))
            .SetCellStyle(4, .Cols("rightcurve").Index, .Styles("rightcurvebot"))
            .SetCellStyle(4, .Cols("scpright").Index, .Styles("sidebottom"))
            .SetCellStyle(4, .Cols("next").Index, .Styles("sidebottom"))
            .SetCellStyle(4, .Cols("right").Index, .Styles("rightbottom"))

            '' Kelime alanın birleştiriyoruz.
            ' Every cell from column 1 to 7 gets the same text so that AllowMergingEnum.Free can
            ' merge them into one area. panelTest is later placed on that area.
            .SetData(.GetCellRange(1, 1, 1, 7), "wc")

            .Rows(1).AllowMerging = True
            .SetCellStyle(1, 1, .Styles("wc"))

            ' Placeholder counter; soruGoster overwrites it at the end of Load.
            FG_Picture.SetData(3, .Cols("label").Index, "# 20/20")

            .Left = 15
        End With

        ''##################################################
        '' Soları listeliyoruz.
        Dim mySNL As XmlNodeList
        ' Question nodes in shuffled order; their count sizes the answer sheet.
        mySNL = questionXML.SelectSingleNode("ObtaVio").SelectSingleNode("MegaWords").SelectNodes("Words")

        '' Cevap : Soruların yerleştirildiği sağdaki değerlendirme alanı.
        With gPaper
            ' optionempty and optionfull show whether a question has an answer; ok marks a correct
            ' one after grading.
            .Styles.Add("centertext")
            .Styles("centertext").TextAlign = C1.Win.C1FlexGrid.TextAlignEnum.CenterCenter

            .Styles.Add("optionempty")
            .Styles("optionempty").BackgroundImage = My.Resources.option_empty
            .Styles("optionempty").BackgroundImageLayout = ImageAlignEnum.CenterCenter

            .Styles.Add("optionfull")
            .Styles("optionfull").BackgroundImage = My.Resources.option_full
            .Styles("optionfull").BackgroundImageLayout = ImageAlignEnum.CenterCenter

            .Styles.Add("ok")
            .Styles("ok").BackgroundImage = My.Resources.option_ok
            .Styles("ok").BackgroundImageLayout = ImageAlignEnum.CenterCenter

            ' Column id is hidden, no shows the 1-based number, cevap the answered marker and
            ' sonuc the grade marker.
            .Cols.Count = 4

            .Cols(0).Name = "id"
            .Cols(1).Name = "no"
            .Cols(2).Name = "cevap"
            .Cols(3).Name = "sonuc"

            ' Provisional bounds; WordCardGrid_Yerlestir sets width, position and height again
            ' once readyState is True.
            .Width = 210
            .Left = Me.ClientSize.Width - .Width - 15

            .Top = FG_Navigation.Top + FG_Navigation.Height + 15

            .Height = Me.ClientSize.Height - .Top - 15

            ' One row per question; the code treats the row index as the question index, as in
            ' gPaper.Row = questionNo.
            .Rows.Count = mySNL.Count

            .Cols("no").Width = 50
            .Cols("cevap").Width = 60

            .GetCellRange(0, .Cols("no").Index, .Rows.Count - 1, .Cols("no").Index).Style = .Styles("centertext")
            ' Every row starts with the empty marker and its 1-based number: row 0 shows 1.
            For mX = 0 To .Rows.Count - 1
                .SetCellStyle(mX, .Cols("cevap").Index, .Styles("optionempty"))
                gPaper(mX, .Cols("no").Index) = mX + 1
                .Rows(mX).Height = 21
            Next

            .Cols("id").Visible = False
        End With

        ''#################################################
        '' Test gridini oluşturma
        With gTest
            ' Columns 0 and 5 and rows 0 and 14 form a red border, columns 1 and 3 hold option
            ' markers, columns 2 and 4 option texts, and odd rows 1 to 13 are the seven option
            ' rows split by 5-pixel spacer rows.
            .Cols.Count = 6
            .Rows.Count = 15


            .Cols(0).Width = 5
            .Cols(1).Width = 60
            .Cols(3).Width = 60
            .Cols(5).Width = 5

            ' Spacer rows stay 5 pixels; WordCardGrid_Yerlestir shares the remaining height among
            ' the odd rows and uses row 0's height for every spacer.
            .Rows(0).Height = 5
            .Rows(2).Height = 5
            .Rows(4).Height = 5
            .Rows(6).Height = 5
            .Rows(8).Height = 5
            .Rows(10).Height = 5
            .Rows(12).Height = 5
            .Rows(14).Height = 5


            .Styles.Add("border")
            .Styles("border").BackColor = Color.FromArgb(213, 44, 44)

            .Styles.Add("dogrucevap")
            .Styles("dogrucevap").BackColor = Color.FromArgb(114, 67, 160)
            .Styles("dogrucevap").TextAlign = C1.Win.C1FlexGrid.TextAlignEnum.LeftCenter
            .Styles("dogrucevap").Font = New System.Drawing.Font("Tahoma", 12, FontStyle.Regular)
            .Styles("dogrucevap").ForeColor = Color.FromArgb(255, 255, 255)
            .Styles("dogrucevap").Margins.Left = 5
            .Styles("dogrucevap").WordWrap = True

            .Styles.Add("text")
            .Styles("text").BackColor = Color.FromArgb(51, 55, 60)
            .Styles("text").TextAlign = C1.Win.C1FlexGrid.TextAlignEnum.LeftCenter
            .Styles("text").Font = New System.Drawing.Font("Tahoma", 12, FontStyle.Regular)
            .Styles("text").ForeColor = Color.FromArgb(255, 255, 255)
            .Styles("text").Margins.Left = 5
            .Styles("text").WordWrap = True

            .Styles.Add("option")
            .Styles("option").BackgroundImage = My.Resources._option
            .Styles("option").BackgroundImageLayout = ImageAlignEnum.CenterCenter

            .Styles.Add("optionSelected")
            .Styles("optionSelected").BackgroundImage = My.Resources.option_selected
            .Styles("optionSelected").BackgroundImageLayout = ImageAlignEnum.CenterCenter


            ' Styles are set cell by cell; rows 0 and 14 override the column style with the
            ' border, and even spacer rows in the marker columns keep the default style.
            Dim X, Y As Integer
            For X = 0 To .Rows.Count - 1
                For Y = 0 To .Cols.Count - 1

                    Select Case Y
                        Case 0, 5 '' Border

                            .SetCellStyle(X, Y, .Styles("border"))
                        Case 2, 4 '' Text

                            .SetCellStyle(X, Y, .Styles("text"))
                            Select Case X
                                Case 0, .Rows.Count - 1
                                    .SetCellStyle(X, Y, .Styles("border"))
                            End Select
                        Case 1, 3 '' options

                            Select Case X
                                Case 1, 3, 5, 7, 9, 11, 13
                                    .SetCellStyle(X, Y, .Styles("option"))
                                Case 0, .Rows.Count - 1
                                    .SetCellStyle(X, Y, .Styles("border"))
                            End Select
                        Case Else

                            Select Case X
                                Case 0, .Rows.Count - 1
                                    .SetCellStyle(X, Y, .Styles("border"))
                            End Select
                    End Select
                Next Y
            Next X


        End With

        ''################################################
        '' Sayfa Numarası Oluştur
        With FG_Navigation
            ' Breadcrumb bar: four text cells in shades of grey with an image between each, the
            ' third showing mActiveLesson.
            .Styles.Add("level1")
            .Styles("level1").BackColor = Color.FromArgb(105, 117, 122)

            .Styles.Add("level2")
            .Styles("level2").BackColor = Color.FromArgb(125, 139, 145)

            .Styles.Add("level3")
            .Styles("level3").BackColor = Color.FromArgb(145, 161, 168)

            .Rows.Count = 1
            .Rows.Fixed = 0

            .Cols.Count = 9
            .Cols.Fixed = 0

            .ExtendLastCol = True
            .Rows(0).Height = 38

            .BackColor = Color.FromArgb(165, 183, 191)

            .Cols(0).Width = 175
            .Cols(1).Width = 19
            .Cols(2).Width = 175
            .Cols(3).Width = 19
            .Cols(4).Width = 175
            .Cols(5).Width = 19
            .Cols(6).Width = 175
            .Cols(7).Width = 19


            .SetCellStyle(0, 0, .Styles("level1"))
            .SetCellStyle(0, 2, .Styles("level2"))
            .SetCellStyle(0, 4, .Styles("level3"))
            .SetCellStyle(0, 6, .Styles("level3"))

            .SetCellImage(0, 1, My.Resources.nav_pic1)
            .SetCellImage(0, 3, My.Resources.nav_pic2)
            .SetCellImage(0, 5, My.Resources.nav_pic3)
            .SetCellImage(0, 7, My.Resources.nav_pic4)

            .SetData(0, 0, "ObtaVio")
            .SetData(0, 2, "Mega Words")
            .SetData(0, 4, "Lesson " & mActiveLesson)
            .SetData(0, 6, "Word Test")

            '' End Navigation
        End With

        ' Mode 1 shows the word and pronunciation with meaning options, 2 shows the meaning with
        ' word options, 3 shows the meaning and takes the word typed, 4 hides the word and speaks
        ' it with meaning options, and 5 speaks it and takes it typed. Any other value changes no
        ' visibility here.
        Select Case mTestTipi
            Case 1
                Me.PBigSound.Visible = True
                Me.LbPronon.Visible = True
                Me.LbEngWord.Location = New Point(88, 14)
                Me.gTest.Visible = True
                Me.panelText.Visible = False
            Case 2
                Me.PBigSound.Visible = False
                Me.LbPronon.Visible = False
                Me.LbEngWord.Location = New Point(25, 25)
                Me.gTest.Visible = True
                Me.panelText.Visible = False
            Case 3
                Me.PBigSound.Visible = False
                Me.LbPronon.Visible = False
                Me.LbEngWord.Location = New Point(25, 25)
                Me.gTest.Visible = False
                Me.panelText.Visible = True
            Case 4
                Me.PBigSound.Visible = True
                Me.LbPronon.Visible = True
                Me.LbEngWord.Visible = False
                Me.gTest.Visible = True
                Me.panelText.Visible = False
            Case 5
                Me.PBigSound.Visible = True
                Me.LbPronon.Visible = True
                Me.gTest.Visible = False
                Me.LbEngWord.Visible = False
                Me.panelText.Visible = True
        End Select

        ' readyState must be set before the layout call or WordCardGrid_Yerlestir returns without
        ' placing anything; the first question is shown after layout so labelAyarla measures
        ' against the final header width.
        readyState = True
        WordCardGrid_Yerlestir()

        questionNo = 0
        soruGoster()
    End Sub

    Private Function clearText(mText As String) As String
        ' Turns the "&#145;" sequence found in the word data back into an apostrophe.
        Return Replace(mText, "&#145;", "'")
    End Function

    ''' <summary>
    ''' Any direction other than "next" or "prev" does nothing. At the first or last question the
    ''' typed answer is still saved but the question stays.
    ''' </summary>
    Private Sub ChangeWord(mDirection As String)
        If mDirection = "next" Then
            cevabiKaydet()

            If questionNo < maxSoruNo Then
                questionNo += 1
                soruGoster()
            End If
        End If

        If mDirection = "prev" Then
            cevabiKaydet()

            If questionNo > 0 Then
                questionNo -= 1
                soruGoster()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Only typed modes 3 and 5 save here; choice modes store the answer in gTest_MouseDown at
    ''' click time. The gPaper marker is set from questionNo, so callers must run this before
    ''' changing questionNo; an empty box sets the marker back to empty.
    ''' </summary>
    Private Sub cevabiKaydet()

        Select Case mTestTipi
            Case 3, 5
                questionNode.SetAttribute("cevap", txtCevap.Text)
                If txtCevap.Text = "" Then
                    gPaper.SetCellStyle(questionNo, gPaper.Cols("cevap").Index, gPaper.Styles("optionempty"))
                Else
                    gPaper.SetCellStyle(questionNo, gPaper.Cols("cevap").Index, gPaper.Styles("optionfull"))
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Grades every question in XML order, with mX as the matching gPaper row. In choice modes the
    ''' stored answer is an option position, and the option at that position must carry the
    ''' question's id; in typed modes the text must equal the stored word. Wrong or empty answers
    ''' leave sonuc unmarked.
    ''' </summary>
    Private Sub sonucuDegerlendir()
        Dim doneCount As Integer = 0
        Dim mX As Integer = 0

        Dim mySNL As XmlElement = CType(questionXML.SelectSingleNode("ObtaVio").SelectSingleNode("MegaWords"), XmlElement)

        For Each myNode As XmlElement In mySNL.SelectNodes("Words")
            Select Case mTestTipi
                Case 1, 2, 4
                    Dim myOPT As XmlElement = CType(myNode.SelectSingleNode("Options"), XmlElement)
                    ' A missing or empty answer stops the OrElse chain before the option lookup,
                    ' so unanswered questions count as wrong. Example: answer "5" reads the sixth
                    ' option and compares its id with the question's id.
                    If myNode.Attributes("cevap") Is Nothing OrElse myNode.GetAttribute("cevap") = "" OrElse CType(myOPT.SelectNodes("Words").Item(myNode.GetAttribute("cevap")), XmlElement).GetAttribute("id") <> myNode.GetAttribute("id") Then

                    Else
                        doneCount += 1
                        gPaper.SetCellStyle(mX, gPaper.Cols("sonuc").Index, gPaper.Styles("ok"))
                    End If
                Case 3, 5
                    ' The typed text is compared as entered, so extra spaces make it wrong.
                    If myNode.GetAttribute("cevap") = myNode.GetAttribute("kelime") Then
                        doneCount += 1
                        gPaper.SetCellStyle(mX, gPaper.Cols("sonuc").Index, gPaper.Styles("ok"))
                    End If
            End Select

            mX += 1
        Next
        ' This is a percentage of all questions, rounded to two decimals.
        txtScore.Text = "% " & Math.Round((doneCount / mySNL.SelectNodes("Words").Count) * 100, 2)
        ' Worked: 17 correct of 20 shows "% 85"; 1 of 3 shows "% 33.33".
        txtScore.Visible = True
    End Sub

    ''' <summary>
    ''' Callers set questionNo first and save the previous answer before calling. The header is
    ''' filled for the mode, the gPaper row selected without a reload, the label fitted, and then
    ''' the answer area filled and the word spoken in listening modes.
    ''' </summary>
    Private Sub soruGoster()

        '' Aktif olan sorunun değerlerini yapıştırıyoruz.
        Dim mySNL As XmlElement = CType(questionXML.SelectSingleNode("ObtaVio").SelectSingleNode("MegaWords"), XmlElement)
        ' questionNo has to be within 0..maxSoruNo; ChangeWord and the gPaper handler keep it
        ' there.
        questionNode = CType(mySNL.SelectNodes("Words").Item(questionNo), XmlElement)

        Select Case mTestTipi
            Case 1
                Me.LbEngWord.Text = questionNode.GetAttribute("kelime")
                Me.LbPronon.Text = questionNode.GetAttribute("okunusu")
            Case 2
                Me.LbEngWord.Text = questionNode.GetAttribute("anlami")
                ' Centres the label; labelAyarla centres it again after shrinking the font.
                Me.LbEngWord.Left = (Me.panelTestHeader.Width - Me.LbEngWord.Width) / 2
            Case 3
                Me.LbEngWord.Text = questionNode.GetAttribute("anlami")
                Me.LbEngWord.Left = (Me.panelTestHeader.Width - Me.LbEngWord.Width) / 2
            Case 4
                Me.LbEngWord.Text = questionNode.GetAttribute("kelime")
                ' Listening modes show "Listen" while the hidden LbEngWord still holds the word,
                ' which the speech calls read from it.
                Me.LbPronon.Text = "Listen"
            Case 5
                Me.LbEngWord.Text = questionNode.GetAttribute("kelime")
                Me.LbPronon.Text = "Listen"
        End Select
        ' Without the flag, setting gPaper.Row would fire gPaper_AfterRowColChange, which would
        ' save and call soruGoster again.
        gridKoddanDegisti = True
        gPaper.Row = questionNo
        gridKoddanDegisti = False

        ' Label ataması yapılıyor.
        labelAyarla()

        ' Gives every visited question an empty answer attribute, so later reads find "" instead
        ' of no attribute.
        If questionNode.Attributes("cevap") Is Nothing Then
            questionNode.SetAttribute("cevap", "")
        End If

        ' The stored option position as text, compared with CStr(mX) below to restore the selected
        ' marker.
        Dim seen As String = questionNode.GetAttribute("cevap")
        Select Case mTestTipi
            Case 1, 2, 4
                Dim myOPT As XmlElement = CType(questionNode.SelectSingleNode("Options"), XmlElement)
                Dim mX As Integer = 0
                Dim grRow, grCol As Integer

                For Each myNode As XmlElement In myOPT.SelectNodes("Words")

                    ' Places option mX two per row on the odd rows 1 to 13. Even mX goes in text
                    ' column 2 and odd mX in text column 4, with each option's marker one column
                    ' to the left. The 14 options fill the 7 option rows exactly.
                    grRow = (Int(mX / 2) * 2) + 1

                    If mX Mod 2 = 0 Then
                        grCol = 2
                    Else
                        grCol = 4
                    End If

                    ' Mode 2 lists words, the others meanings. After finishing, the option whose
                    ' text equals the question's word or meaning gets the dogrucevap style and
                    ' every other option is set back to text, so a highlight left from another
                    ' question does not remain.
                    If mTestTipi = 2 Then
                        gTest(grRow, grCol) = myNode.GetAttribute("kelime")
                        If cevapEtabiBitti = True Then

                            If questionNode.GetAttribute("kelime") = myNode.GetAttribute("kelime") Then
                                gTest.SetCellStyle(grRow, grCol, gTest.Styles("dogrucevap"))
                            Else
                                gTest.SetCellStyle(grRow, grCol, gTest.Styles("text"))
                            End If
                        End If
                    Else
                        gTest(grRow, grCol) = myNode.GetAttribute("anlami")
                        If cevapEtabiBitti = True Then

                            If questionNode.GetAttribute("anlami") = myNode.GetAttribute("anlami") Then
                                gTest.SetCellStyle(grRow, grCol, gTest.Styles("dogrucevap"))
                            Else
                                gTest.SetCellStyle(grRow, grCol, gTest.Styles("text"))
                            End If
                        End If
                    End If

                    ' Every marker is rewritten, which clears the selection of the question shown
                    ' before.
                    If seen = CStr(mX) Then
                        gTest.SetCellStyle(grRow, (grCol - 1), gTest.Styles("optionSelected"))
                    Else
                        gTest.SetCellStyle(grRow, (grCol - 1), gTest.Styles("option"))
                    End If
                    mX += 1
                Next
            Case 3, 5
                ' Typed modes load the saved text back and put the right word into txtDogruCevap,
                ' which btnBitir_Click makes visible.
                Me.txtCevap.Text = questionNode.GetAttribute("cevap")
                Me.txtDogruCevap.Text = questionNode.GetAttribute("kelime")
                Me.txtCevap.Focus()
        End Select

        Select Case mTestTipi
            Case 4, 5
                '' ses ayarları
                If (Not mSpeaker Is Nothing) Then
                    ' Queued speech is cancelled so quick navigation speaks only the current word.
                    mSpeaker.SpeakAsyncCancelAll()
                    mSpeaker.SpeakAsync(Me.LbEngWord.Text)
                End If
        End Select

        ' The counter is 1-based: questionNo 0 of 20 words shows "# 1/20".
        FG_Picture.SetData(3, FG_Picture.Cols("label").Index, "# " & questionNo + 1 & "/" & maxSoruNo + 1)
    End Sub

    ''' <summary>
    ''' Only modes 2 and 3 show meanings in the header, which can be long. Starting at 20.25 pt, the
    ''' font drops by 0.25 pt until the label fits within the header width minus 50 or reaches 11
    ''' pt, at most 37 steps; the loop depends on the label's width following its font. The label is
    ''' then centred.
    ''' </summary>
    Private Sub labelAyarla()
        Select Case mTestTipi
            Case 2, 3

                ' label fontunu otomatik genişlete göre küçültürüyoruz.
                Dim fontSize As Single = 20.25
                Me.LbEngWord.Font = New Font("Tahoma", fontSize, FontStyle.Bold)
                While True
                    If Me.LbEngWord.Width <= panelTestHeader.Width - 50 Or fontSize <= 11 Then
                        Exit While
                    End If
                    fontSize -= 0.25
                    Me.LbEngWord.Font = New Font("Tahoma", fontSize, FontStyle.Bold)
                End While

                Me.LbEngWord.Left = (panelTestHeader.Width - LbEngWord.Width) / 2
        End Select
    End Sub

    '' Random functions
    Private Sub RandomizeArray(ByVal items() As String)
        ' Walks each position i and swaps it with j = Int(ubound * Rnd()), so j runs from 0 to
        ' ubound - 1: four items give ubound 3 and j in 0..2. The caller's array is shuffled in
        ' place because ByVal passes the array reference. temp is Integer, so the items must be
        ' numeric strings such as the indexes used here.
        Dim ubound As Integer = items.Length - 1
        Dim temp As Integer
        Dim i As Integer
        Dim j As Integer
        ' Seeds Rnd from the system timer on each call.
        Randomize()
        'Loop through the array 
        For i = 0 To ubound
            ' Pick an item at random
            j = CInt(Int(ubound * Rnd()))
            ' Swap the items
            temp = items(i)
            items(i) = items(j)
            items(j) = temp
        Next i
    End Sub


    ''' <summary>
    ''' Positions everything from the client size: the score panel and answer sheet on the right,
    ''' btnBitir under them, FG_Picture filling the rest, and panelTest, gTest and panelText inside
    ''' FG_Picture's open row. Called at the end of Load and on every Resize.
    ''' </summary>
    Private Sub WordCardGrid_Yerlestir()
        If readyState Then
            Dim scoreSide As Integer = 260

            pScore.Width = scoreSide
            pScore.Left = Me.ClientSize.Width - pScore.Width - 15
            pScore.Top = FG_Navigation.Top + FG_Navigation.Height + 15
            pScore.Height = 100

            With gPaper
                Dim height As Integer = 0
                Dim satir As Integer

                ' Sheet height is the sum of its rows, capped so 40 pixels plus the 15-pixel
                ' margin stay free at the bottom, where btnBitir goes.
                For satir = 0 To .Rows.Count - 1
                    height += .Rows(satir).Height
                Next

                .Width = scoreSide
                .Left = Me.ClientSize.Width - .Width - 15
                .Top = pScore.Top + pScore.Height + 5
                If height > (Me.ClientSize.Height - .Top - 15 - 40) Then
                    .Height = Me.ClientSize.Height - .Top - 15 - 40
                Else
                    .Height = height
                End If
            End With


            ' btnBitir is centred under the answer sheet at the bottom margin.
            btnBitir.Left = gPaper.Left + ((gPaper.Width - btnBitir.Width) / 2)
            btnBitir.Top = Me.ClientSize.Height - btnBitir.Height - 15

            ' FG_Picture takes the width left of the answer sheet minus 30 pixels of margin.
            FG_Picture.Width = gPaper.Left - 30

            Dim fixedWidth As Integer = 482
            Dim fullLabelWidth As Integer = 297

            ' 482 is the sum of the fixed columns: left 11 + prev 130 + leftcurve 100 + rightcurve
            ' 100 + next 130 + right 11. The remainder goes to the label and the two spacer
            ' columns.
            Dim scpWidth As Integer = FG_Picture.Width - fixedWidth

            ' Worked: width 901 gives scpWidth 419 and spacers (419 - 297) / 2 = 61, so 482 + 297
            ' + 122 = 901. Width 700 gives scpWidth 218 and a negative margin, so spacers become 1
            ' and the label 216, still 700. Assigning the half to an Integer rounds to even, so an
            ' odd remainder can leave the total a pixel off.
            Dim labelWidth As Integer = fullLabelWidth
            Dim scpMargin As Integer = (scpWidth - labelWidth) / 2
            If scpMargin < 1 Then
                scpMargin = 1
                labelWidth = scpWidth - 2
            End If

            FG_Picture.Top = FG_Navigation.Top + FG_Navigation.Height + 15
            FG_Picture.Height = Me.ClientSize.Height - FG_Picture.Top - 15

            ' Row 1 takes whatever height rows 0, 2, 3 and 4 leave: 11 + 12 + 50 + 9 = 82 pixels.
            FG_Picture.Rows(1).Height = FG_Picture.Height - (FG_Picture.Rows(0).Height + FG_Picture.Rows(2).Height + FG_Picture.Rows(3).Height + FG_Picture.Rows(4).Height)

            FG_Picture.Cols("scpleft").Width = scpMargin
            FG_Picture.Cols("label").Width = labelWidth
            FG_Picture.Cols("scpright").Width = scpMargin

            ' GetCellRect gives the cell in grid coordinates, so FG_Picture's own offset is added
            ' to place panelTest over it.
            Dim mBounds As Rectangle = FG_Picture.GetCellRect(1, 1)

            panelTest.Left = mBounds.Left + FG_Picture.Left
            panelTest.Top = mBounds.Top + FG_Picture.Top
            panelTest.Width = mBounds.Width
            panelTest.Height = mBounds.Height

            ' Inside panelTest: an 85-pixel header strip with 15-pixel margins, and gTest or
            ' panelText below it.
            panelTestHeader.Left = 15
            panelTestHeader.Top = 15
            panelTestHeader.Width = panelTest.Width - 30
            panelTestHeader.Height = 85


            gTest.Left = 15
            gTest.Top = panelTestHeader.Top + panelTestHeader.Height + 15
            gTest.Width = panelTest.Width - 30
            gTest.Height = panelTest.Height - ((panelTestHeader.Top + panelTestHeader.Height + 15) + 15)

            With gTest
                ' Text columns share what the border and marker columns leave: gTest width 600
                ' gives (600 - (5 + 60) * 2) / 2 = 235 each.
                .Cols(2).Width = (gTest.Width - ((.Cols(0).Width + .Cols(1).Width) * 2)) / 2
                .Cols(4).Width = (gTest.Width - ((.Cols(0).Width + .Cols(1).Width) * 2)) / 2

                Dim R As Integer
                ' Worked: gTest height 440 gives (440 - 40) / 7 ≈ 57.14, stored as 57 for each
                ' option row.
                For R = 1 To 13 Step 2
                    ' Seven option rows share the height left after the eight spacer rows of 5
                    ' each.
                    .Rows(R).Height = (gTest.Height - (.Rows(0).Height * 8)) / 7
                Next

                ' After rounding, the grid is shrunk to the exact sum of its rows and columns so
                ' no empty strip shows past the cells; with the rows above, 7 × 57 + 40 = 439
                ' instead of 440.
                Dim mGridHeight As Integer = 0
                Dim mX As Integer

                For mX = 0 To gTest.Rows.Count - 1
                    mGridHeight += .Rows(mX).Height
                Next
                gTest.Height = mGridHeight

                Dim mGridWidth As Integer = 0
                For mX = 0 To gTest.Cols.Count - 1
                    mGridWidth += .Cols(mX).Width
                Next
                gTest.Width = mGridWidth
            End With

            '' text paneli için

            panelText.Left = panelTestHeader.Left
            ' panelText takes the same area as gTest; Load makes only one of them visible for each
            ' mode.
            panelText.Top = panelTestHeader.Top + panelTestHeader.Height + 15
            panelText.Width = panelTestHeader.Width
            panelText.Height = panelTest.Height - (panelTestHeader.Top + panelTestHeader.Height + 30)

            ' Answer box 350 × 43, centred across and 25 pixels above the vertical centre; the
            ' right-word box has the same size 20 pixels below it.
            txtCevap.Left = (panelText.Width - 350) / 2
            txtCevap.Top = ((panelText.Height - 43) / 2) - 25
            txtCevap.Width = 350
            txtCevap.Height = 43

            txtDogruCevap.Left = txtCevap.Left
            txtDogruCevap.Width = txtCevap.Width
            txtDogruCevap.Height = txtCevap.Height

            txtDogruCevap.Top = txtCevap.Top + txtCevap.Height + 20

        End If

    End Sub

    ''' <summary>
    ''' Layout follows every resize; MinimumSize set in Load keeps the form at 1095 × 651 or larger.
    ''' </summary>
    Private Sub WordTest_Resize(sender As Object, e As System.EventArgs) Handles MyBase.Resize
        WordCardGrid_Yerlestir()
    End Sub


    ''' <summary>
    ''' Only row 3 of the prev or next column reacts: the pressed image is shown and the quiz moves.
    ''' MouseMove or MouseLeave later replaces the pressed image.
    ''' </summary>
    Private Sub FG_Picture_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles FG_Picture.MouseDown
        With FG_Picture
            If .MouseCol = .Cols("prev").Index And .MouseRow = 3 Then
                .Styles("prev").BackgroundImage = My.Resources.cg_prev_btn_p
                ChangeWord("prev")
            ElseIf .MouseCol = .Cols("next").Index And .MouseRow = 3 Then
                .Styles("next").BackgroundImage = My.Resources.cg_next_btn_p
                ChangeWord("next")

            End If
        End With
    End Sub

    ''' <summary>
    ''' Resets both buttons when the pointer leaves the grid, since MouseMove no longer fires there.
    ''' </summary>
    Private Sub FG_Picture_MouseLeave(sender As Object, e As System.EventArgs) Handles FG_Picture.MouseLeave
        FG_Picture.Styles("prev").BackgroundImage = My.Resources.cg_prev_btn_n
        FG_Picture.Styles("next").BackgroundImage = My.Resources.cg_next_btn_n
    End Sub

    ''' <summary>
    ''' Hover image and hand cursor follow the pointer; moving off a button restores both normal
    ''' images and the arrow.
    ''' </summary>
    Private Sub FG_Picture_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles FG_Picture.MouseMove
        With FG_Picture
            If .MouseCol = .Cols("prev").Index And .MouseRow = 3 Then
                .Styles("prev").BackgroundImage = My.Resources.cg_prev_btn_h
                .Cursor = Cursors.Hand
            ElseIf .MouseCol = .Cols("next").Index And .MouseRow = 3 Then
                .Styles("next").BackgroundImage = My.Resources.cg_next_btn_h
                .Cursor = Cursors.Hand
            Else
                .Styles("prev").BackgroundImage = My.Resources.cg_prev_btn_n
                .Styles("next").BackgroundImage = My.Resources.cg_next_btn_n
                .Cursor = Cursors.Arrow
            End If
        End With
    End Sub

    ''' <summary>
    ''' Clicks after finishing are ignored. A click on a marker or text cell of an odd row clears
    ''' every marker and selects the clicked row's marker, text column 2 mapping to marker 1 and 4
    ''' to 3. The answer is stored at once, so choice modes need no save on navigation.
    ''' </summary>
    Private Sub gTest_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles gTest.MouseDown
        AddLog("Word Test gTest_MouseDown")
        If cevapEtabiBitti = False Then
            With gTest

                Dim mX, mY As Integer

                If (.MouseCol = 1 Or .MouseCol = 3 Or .MouseCol = 2 Or .MouseCol = 4) And .MouseRow Mod 2 = 1 Then

                    For mX = 0 To .Rows.Count - 1
                        For mY = 0 To .Cols.Count - 1

                            If mY = 1 Or mY = 3 Then
                                Select Case mX
                                    Case 1, 3, 5, 7, 9, 11, 13
                                        .SetCellStyle(mX, mY, .Styles("option"))
                                End Select
                            End If
                        Next mY
                    Next mX
                    '' Yeni koordinatları alıyoruz.

                    Dim mRow, mCol As Integer
                    mCol = -1

                    mRow = .MouseRow
                    Select Case .MouseCol
                        Case 1, 2
                            mCol = 1

                        Case 3, 4
                            mCol = 3
                    End Select


                    .SetCellStyle(mRow, mCol, .Styles("optionSelected"))
                    ' Reverses the placement in soruGoster: row 5, marker 3 gives (5 - 1) + ((3 +
                    ' 1) / 2 - 1) = 5, the sixth option, which soruGoster put in row 5, column 4.
                    Dim cevap As Integer = (mRow - 1) + (((mCol + 1) / 2) - 1)

                    questionNode.SetAttribute("cevap", cevap)
                    ' gPaper.Row is the current question's row, kept in step by soruGoster.
                    gPaper.SetCellStyle(gPaper.Row, gPaper.Cols("cevap").Index, gPaper.Styles("optionfull"))
                Else
                    .Cursor = System.Windows.Forms.Cursors.Arrow
                End If
            End With
        End If
    End Sub

    ''' <summary>
    ''' Shows the hand cursor over the same cells that MouseDown accepts.
    ''' </summary>
    Private Sub gTest_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles gTest.MouseMove
        With gTest
            If (.MouseCol = 1 Or .MouseCol = 3 Or .MouseCol = 2 Or .MouseCol = 4) And .MouseRow Mod 2 = 1 Then
                .Cursor = System.Windows.Forms.Cursors.Hand
            Else
                .Cursor = System.Windows.Forms.Cursors.Arrow
            End If
        End With
    End Sub

    '' remove item
    Public Function RemoveAt(Of T)(ByVal arr As T(), ByVal index As Integer) As T()
        ' Returns a new array without the element at index and leaves arr as it is; an index out
        ' of range throws. Example: five elements and index 2 give four, elements 0–1 copied as
        ' they are and 3–4 moved to 2–3. The copies start at 0, so a zero-based array is expected.
        Dim uBoundArr As Integer = arr.GetUpperBound(0)
        Dim lBoundArr As Integer = arr.GetLowerBound(0)
        Dim arrLen As Integer = uBoundArr - lBoundArr

        If index < lBoundArr OrElse index > uBoundArr Then
            Throw New ArgumentOutOfRangeException(String.Format("Index must be from {0} to {1}.", lBoundArr, uBoundArr))
        End If

        'create an array 1 element less than the input array
        Dim outArr(arrLen - 1) As T
        'copy the first part of the input array
        Array.Copy(arr, 0, outArr, 0, index)
        'then copy the second part of the input array
        Array.Copy(arr, index + 1, outArr, index, uBoundArr - index)

        Return outArr
    End Function

    ''' <summary>
    ''' In modes 1, 4 and 5, where Load shows this button, LbEngWord holds the word even when the
    ''' label is hidden.
    ''' </summary>
    Private Sub PBigSound_Click(sender As Object, e As System.EventArgs) Handles PBigSound.Click
        AddLog("Word Test PBigSound_Click")
        '' ses ayarları
        If (Not mSpeaker Is Nothing) Then
            mSpeaker.SpeakAsyncCancelAll()
            mSpeaker.SpeakAsync(Me.LbEngWord.Text)
        End If
    End Sub
    ''' <summary>
    ''' The speaker icon shows pressed on press, hover on release and enter, normal on leave.
    ''' </summary>
    Private Sub PBigSound_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles PBigSound.MouseDown
        Me.PBigSound.Image = My.Resources.big_volume_p
    End Sub

    Private Sub PBigSound_MouseEnter(sender As Object, e As System.EventArgs) Handles PBigSound.MouseEnter
        PBigSound.Image = My.Resources.big_volume_h
    End Sub

    Private Sub PBigSound_MouseLeave(sender As Object, e As System.EventArgs) Handles PBigSound.MouseLeave
        Me.PBigSound.Image = My.Resources.big_volume_n
    End Sub

    Private Sub PBigSound_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles PBigSound.MouseUp
        Me.PBigSound.Image = My.Resources.big_volume_h
    End Sub

    ''' <summary>
    ''' Enter saves and moves on like the next button; at the last question it only saves.
    ''' SuppressKeyPress keeps the key from reaching the text box.
    ''' </summary>
    Private Sub txtCevap_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtCevap.KeyDown
        If e.KeyCode = Keys.Enter Then
            AddLog("Word Test txtCevap_KeyDown ENTER")
            ChangeWord("next")
            e.Handled = True
            e.SuppressKeyPress = True
        End If
    End Sub

    ''' <summary>
    ''' Refits the header label whenever layout changes the header size.
    ''' </summary>
    Private Sub panelTestHeader_Resize(sender As Object, e As System.EventArgs) Handles panelTestHeader.Resize
        labelAyarla()
    End Sub

    '' Tamamlanan sonucu hesaplama
    Private Sub gPaper_AfterRowColChange(sender As Object, e As C1.Win.C1FlexGrid.RangeEventArgs) Handles gPaper.AfterRowColChange
        ' Reacts only to user row changes inside the sheet; changes made by soruGoster are
        ' filtered by gridKoddanDegisti. cevabiKaydet runs while questionNo still points at the
        ' old question, so the typed answer and its marker go to the row being left.
        AddLog("Word Test gPaper_AfterRowColChange")

        If (e.OldRange.r1 <> e.NewRange.r1) Then
            If e.NewRange.r1 >= 0 And e.NewRange.r1 <= gPaper.Rows.Count - 1 Then
                If Not gridKoddanDegisti Then
                    cevabiKaydet()
                    questionNo = gPaper.Row
                    soruGoster()
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' First press finishes, the second closes. cevapEtabiBitti is set first so soruGoster
    ''' highlights the right option; cevabiKaydet runs before soruGoster, which reloads txtCevap
    ''' from the stored answer and would drop unsaved typing; grading comes last.
    ''' </summary>
    Private Sub btnBitir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBitir.Click
        AddLog("Word Test btnBitir_Click")
        If cevapEtabiBitti = False Then
            btnBitir.Text = "KAPAT"
            txtCevap.Enabled = False
            txtDogruCevap.Visible = True
            cevapEtabiBitti = True
            cevabiKaydet()
            soruGoster()
            sonucuDegerlendir()
        Else
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Keeps the score box 10 pixels in from each side and centred vertically: panel height 100 and
    ''' box height 30 give top 35.
    ''' </summary>
    Private Sub pScore_Resize(sender As Object, e As System.EventArgs) Handles pScore.Resize
        txtScore.Left = 10
        txtScore.Width = pScore.Width - 20
        txtScore.Top = (pScore.Height - txtScore.Height) / 2
    End Sub


End Class
