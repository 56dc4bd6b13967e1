' Steps through a word list and shows two sides for each word: a picture card loaded from a
' password-protected zip data file, and an HTML back side built from the word's details, with
' spoken example sentences. Load builds three FlexGrids (the word list, the picture frame and a
' breadcrumb strip), fills the list from mWords and starts loading an HTML page from resources
' into webBack. readyState holds back layout and row-change handling until setup is done, and
' webContentLoaded holds back word loading until that page has finished. A row change in the word
' list, from a click, the arrow buttons or the prev/next cells, reaches showNewWord through
' AfterRowColChange, which restyles the rows, records currentWordNo and calls loadWordData. Page
' script calls back into speechText and WebClicked through ObjectForScripting, and mActiveTab with
' ArrangeTabs keeps the tab strip in step with the side that is showing.
Imports C1.Win.C1FlexGrid
Imports C1.C1Zip
Imports System.Security.Permissions

''' <summary>
''' ComVisible lets the WebBrowser use this form as ObjectForScripting, so page script can call its
''' public members such as speechText and WebClicked; the permission attribute demands full trust
''' from callers.
''' </summary>
<PermissionSet(SecurityAction.Demand, Name:="FullTrust")> <System.Runtime.InteropServices.ComVisible(True)> _
Public Class FlashCards
    ''' <summary>
    ''' Created and opened in each loadWordData call and closed at its end, so it is not kept open
    ''' between words.
    ''' </summary>
    Dim myZip As C1ZipFile

    ''' <summary>
    ''' False during Load's grid setup, so AfterRowColChange and WordCardGrid_Yerlestir do nothing
    ''' until the grids are built; Load sets it just before the first real row change.
    ''' </summary>
    Private readyState As Boolean = False
    ''' <summary>
    ''' Set by webBack_DocumentCompleted. Until then showNewWord only restyles rows and records
    ''' currentWordNo, because loadWordData writes into the page's content element.
    ''' </summary>
    Private webContentLoaded As Boolean = False
    ''' <summary>
    ''' Copied from mWords.Count in Load and used as the denominator of the '# n/total' label.
    ''' </summary>
    Private totalWords As Integer = 0
    ''' <summary>
    ''' Row index of the current word in FG_WordList, and -1 until the first row change or the
    ''' single-row case in Load sets it; loadWordData and the timer index grid rows with it.
    ''' </summary>
    Private currentWordNo As Integer = -1
    ''' <summary>
    ''' 1 means the picture side is showing, 2 the HTML back (webBack visible), and 3 only
    ''' highlights the third tab; ArrangeTabs paints the strip from this value.
    ''' </summary>
    Private mActiveTab As Integer = 1

    ''' <summary>
    ''' WordID read from the hidden-text 'right' column of the current row and used to look up
    ''' mWord.
    ''' </summary>
    Private wordID As Long = 0
    ''' <summary>
    ''' Index into the word's Explanations for the card picture; nothing in this form changes it
    ''' from 0.
    ''' </summary>
    Private mExpID As Integer = 0

    ''' <summary>
    ''' Word whose picture and HTML are currently shown; Nothing if no entry in mWords has the row's
    ''' WordID.
    ''' </summary>
    Private mWord As lstWords
    ''' <summary>
    ''' Created with the form and reused for every phrase; speechText cancels queued speech before
    ''' each new one.
    ''' </summary>
    Private mSpeaker As New System.Speech.Synthesis.SpeechSynthesizer

    ''' <summary>
    ''' Brings MainForm back once this form is disposed, for example after btnBitir closes it.
    ''' </summary>
    Private Sub FlashCards_Disposed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Disposed
        MainForm.Show()
    End Sub

    ''' <summary>
    ''' The order matters. The data file is checked first, the page load into webBack is started,
    ''' and the grids are built while readyState is False. Then readyState is set and the first row
    ''' chosen, and only at the end is the layout done and the timer started.
    ''' </summary>
    Private Sub FlashCards_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'kontroller yapılıyor
        If IO.File.Exists(dataFile) = False Then
            ' Nothing can be shown without the data file, so the message names dataPath and
            ' Environment.Exit ends the whole process, not just this form.
            MessageBox.Show("Data dosyası bulunamadı!" & vbCrLf & dataPath)
            Environment.Exit(0)
        End If
        Me.MinimumSize = New System.Drawing.Size(1095, 651)

        lbl_userName.Text = mUserInfo.adi & " " & mUserInfo.soyadi

        If Not mSpeaker Is Nothing Then
            mSpeaker.SetOutputToDefaultAudioDevice()
            Try
                ' Prefers an adult female en-US voice at normal rate and full volume; if this
                ' throws, the fallback below picks the first installed voice. Both failures are
                ' only logged, so the form still opens.
                mSpeaker.SelectVoiceByHints(System.Speech.Synthesis.VoiceGender.Female, System.Speech.Synthesis.VoiceAge.Adult, 0, New System.Globalization.CultureInfo("en-US"))
                mSpeaker.Rate = 0
                mSpeaker.Volume = 100
            Catch ex As Exception
                AddLog("Flash Cards Load  " & "mSpeaker.SelectVoiceByHints(VoiceGender.Female) ---- " & ex.Message)
                Try
                    ' First installed voice; this throws when no voice is installed, and that is
                    ' caught and logged.
                    mSpeaker.SelectVoice(mSpeaker.GetInstalledVoices.First.VoiceInfo.Name)
                    mSpeaker.Rate = 0
                    mSpeaker.Volume = 100
                Catch ex2 As Exception
                    AddLog("Flash Cards Load  " & "mSpeaker.SelectVoice(mSpeaker.GetInstalledVoices.First.VoiceInfo.Name) ---- " & ex2.Message)
                End Try
            End Try
        End If


        ' Exposes this form to the page's script; see speechText and WebClicked.
        Me.webBack.ObjectForScripting = Me
        ' Setting DocumentText starts loading the resource page; webBack_DocumentCompleted then
        ' sets webContentLoaded and loads the current word.
        Me.webBack.DocumentText = My.Resources.default_fc


        'wordlist grid
        With Me.FG_WordList
            ' Redraw stays off while rows are filled and is turned back on after the row setup.
            .Redraw = False

            .AllowMerging = AllowMergingEnum.Free
            .ScrollBars = ScrollBars.None
            .BackColor = Color.FromArgb(33, 36, 39)
            .Styles("EmptyArea").BackColor = Color.FromArgb(51, 55, 60)
            .Styles.Highlight.BackColor = Color.Transparent

            ' Five columns with no fixed rows or columns. 'id' and 'time' are hidden, 'left' holds
            ' the zero-based word index, 'word' the caption and 'right' the WordID. The visible
            ' width is 25 + 147 + 10 = 182 px.
            .Cols.Count = 5
            .Cols.Fixed = 0
            .Rows.Count = 0
            .Rows.Fixed = 0

            .Cols(0).Name = "id"
            .Cols(1).Name = "left"
            .Cols(2).Name = "word"
            .Cols(3).Name = "right"
            .Cols(4).Name = "time"

            .Cols("left").Width = 25
            .Cols("word").Width = 147
            .Cols("right").Width = 10
            .Cols("time").Width = 120

            .Cols("id").Visible = False
            .Cols("time").Visible = False

            ' Each visible column has a normal style and a Selected style, and showNewWord swaps
            ' them between the old and new row.
            .Styles.Add("stylLeft")
            .Styles("stylLeft").ForeColor = Color.Transparent
            .Styles("stylLeft").BackColor = Color.FromArgb(33, 36, 39)
            .Styles("stylLeft").BackgroundImage = My.Resources.wordlist_leftColumn
            .Styles("stylLeft").BackgroundImageLayout = ImageAlignEnum.LeftTop
            .Styles("stylLeft").Border.Color = Color.FromArgb(29, 31, 34)
            .Styles("stylLeft").Border.Style = BorderStyleEnum.Flat
            .Styles("stylLeft").Border.Width = 1
            .Styles("stylLeft").Border.Direction = BorderDirEnum.Horizontal

            .Styles.Add("stylLeftSelected")
            .Styles("stylLeftSelected").ForeColor = Color.Transparent
            .Styles("stylLeftSelected").BackColor = Color.FromArgb(61, 191, 217)
            .Styles("stylLeftSelected").BackgroundImage = My.Resources.wordlist_leftColumn_Selected
            .Styles("stylLeftSelected").BackgroundImageLayout = ImageAlignEnum.LeftTop

            .Styles("stylLeftSelected").Border.Color = Color.FromArgb(29, 31, 34)
            .Styles("stylLeftSelected").Border.Style = BorderStyleEnum.Flat
            .Styles("stylLeftSelected").Border.Width = 1
            .Styles("stylLeftSelected").Border.Direction = BorderDirEnum.Horizontal

            .Styles.Add("stylWord")
            .Styles("stylWord").Font = New Font("Tahoma", 10, FontStyle.Bold)
            .Styles("stylWord").ForeColor = Color.FromArgb(165, 183, 191)
            .Styles("stylWord").BackColor = Color.FromArgb(33, 36, 39)

            .Styles("stylWord").Border.Color = Color.FromArgb(29, 31, 34)
            .Styles("stylWord").Border.Style = BorderStyleEnum.Flat
            .Styles("stylWord").Border.Width = 1
            .Styles("stylWord").Border.Direction = BorderDirEnum.Horizontal

            .Styles.Add("stylWordSelected")
            .Styles("stylWordSelected").Font = New Font("Tahoma", 10, FontStyle.Bold)
            .Styles("stylWordSelected").ForeColor = Color.FromArgb(70, 70, 70)
            .Styles("stylWordSelected").BackColor = Color.FromArgb(61, 191, 217)
            .Styles("stylWordSelected").Border.Color = Color.FromArgb(29, 31, 34)
            .Styles("stylWordSelected").Border.Style = BorderStyleEnum.Flat
            .Styles("stylWordSelected").Border.Width = 1
            .Styles("stylWordSelected").Border.Direction = BorderDirEnum.Horizontal

            .Styles.Add("stylRight")
            .Styles("stylRight").ForeColor = Color.Transparent
            .Styles("stylRight").BackColor = Color.FromArgb(51, 55, 60)

            .Styles.Add("stylRightSelected")
            .Styles("stylRightSelected").ForeColor = Color.Transparent
            .Styles("stylRightSelected").BackgroundImage = My.Resources.wordlist_rightColumn
            .Styles("stylRightSelected").BackgroundImageLayout = ImageAlignEnum.Stretch

            .Styles.Add("stylTime")
            .Styles("stylTime").Font = New Font("Tahoma", 10, FontStyle.Bold)
            .Styles("stylTime").ForeColor = Color.FromArgb(255, 255, 255)

        End With

        'picture grid
        With Me.FG_Picture

            ' The picture frame is a 5 x 9 grid of border pieces. Rows 0, 2 and 4 are thin edges
            ' (11, 12 and 9 px), row 3 (50 px) holds the prev, label and next cells, and
            ' WordCardGrid_Yerlestir sizes row 1 to fill the rest.
            .Rows.Count = 5
            .Cols.Count = 9

            .ExtendLastCol = False
            .AllowMerging = AllowMergingEnum.Free


            .BackColor = Color.FromArgb(&H0, &H21, &H24, &H27)

            .Rows(0).Height = 11
            .Rows(2).Height = 12
            .Rows(3).Height = 50
            .Rows(4).Height = 9

            .Cols(0).Name = "left"
            .Cols(1).Name = "prev"
            .Cols(2).Name = "scpleft"
            .Cols(3).Name = "leftcurve"
            .Cols(4).Name = "label"
            .Cols(5).Name = "rightcurve"
            .Cols(6).Name = "scpright"
            .Cols(7).Name = "next"
            .Cols(8).Name = "right"


            ' Only scpleft, label and scpright are resized later; the other six columns add up to
            ' the 491 px used in WordCardGrid_Yerlestir.
            .Cols("left").Width = 11
            .Cols("prev").Width = 130
            .Cols("scpleft").Width = 10
            .Cols("leftcurve").Width = 100
            .Cols("label").Width = 197
            .Cols("rightcurve").Width = 100
            .Cols("scpright").Width = 10
            .Cols("next").Width = 130
            .Cols("right").Width = 20

            .Styles.Add("lefttop")
            .Styles("lefttop").BackgroundImage = My.Resources.cg_left_top
            .Styles("lefttop").BackgroundImageLayout = ImageAlignEnum.LeftTop

            .Styles.Add("righttop")
            .Styles("righttop").BackgroundImage = My.Resources.fc_rigside_right_top
            .Styles("righttop").BackgroundImageLayout = ImageAlignEnum.RightTop

            .Styles.Add("leftbottom")
            .Styles("leftbottom").BackgroundImage = My.Resources.cg_left_bottom
            .Styles("leftbottom").BackgroundImageLayout = ImageAlignEnum.LeftBottom

            .Styles.Add("rightbottom")
            .Styles("rightbottom").BackgroundImage = My.Resources.fc_rigside_right_bottom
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
            .Styles("sideright").BackgroundImage = My.Resources.fc_rigside_right_bg
            .Styles("sideright").BackgroundImageLayout = ImageAlignEnum.Tile

            .Styles.Add("controltop")
            .Styles("controltop").BackgroundImage = My.Resources.cg_center_side_bg
            .Styles("controltop").BackgroundImageLayout = ImageAlignEnum.Tile

            .Styles.Add("centerleft")
            .Styles("centerleft").BackgroundImage = My.Resources.cg_center_left
            .Styles("centerleft").BackgroundImageLayout = ImageAlignEnum.RightTop

            .Styles.Add("centerright")
            .Styles("centerright").BackgroundImage = My.Resources.fc_rigside_right_bg
            .Styles("centerright").BackgroundImageLayout = ImageAlignEnum.Tile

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
            .Styles("label").Font = New Font("Tahoma", 15, FontStyle.Bold)
            .Styles("label").ForeColor = Color.FromArgb(&HFF, &HC4, &HC5, &HC6)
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
            .Styles("right").BackgroundImage = My.Resources.fc_rigside_right_bg
            .Styles("right").BackgroundImageLayout = ImageAlignEnum.Tile
            ' Style for the merged card cell. loadWordData puts the marked card image into its
            ' BackgroundImage, stretched over the cell.
            .Styles.Add("wc")
            .Styles("wc").BackgroundImage = Nothing
            .Styles("wc").BackgroundImageLayout = ImageAlignEnum.Stretch
            .Styles("wc").ForeColor = Color.Transparent

            ' Corner, edge and centre pieces: row 0 is the top edge, row 2 the bar above the
            ' controls and row 4 the bottom edge, with their own corner styles in columns 0 and 8.
            .SetCellStyle(0, .Cols("left").Index, .Styles("lefttop"))

            Dim r As CellRange = .GetCellRange(0, 1, 0, 7)
            r.Style = .Styles("sidetop")

            .SetCellStyle(0, .Cols("right").Index, .Styles("righttop"))

            .SetCellStyle(1, .Cols("left").Index, .Styles("sideleft"))


            .SetCellStyle(1, .Cols("right").Index, .Styles("sideright"))

            .SetCellStyle(2, .Cols("left").Index, .Styles("centerleft"))

            r = .GetCellRange(2, 1, 2, 7)
            r.Style = .Styles("controltop")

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

            ' Row 1, columns 1 to 7, all hold the same text 'wc', so free merging joins them into
            ' one cell. The 'wc' style on (1,1) then covers the whole card area, and its
            ' transparent ForeColor hides the text itself.
            r = .GetCellRange(1, 1, 1, 7)
            .SetData(r, "wc")
            .Rows(1).AllowMerging = True
            .SetCellStyle(1, 1, .Styles("wc"))

            ' Placeholder until loadWordData writes the real '# n/total' position.
            Me.FG_Picture(3, .Cols("label").Index) = "# 20/20"

            ' Provisional position; WordCardGrid_Yerlestir recomputes the left edge, width and
            ' height on every resize.
            .Left = Me.FG_WordList.Left + Me.FG_WordList.Width + 15

        End With

        ' Each entry of mWords becomes one row, in list order; with zero entries the list stays
        ' empty.
        totalWords = mWords.Count
        With Me.FG_WordList


            'kelimeler yüklenecek
            For i As Integer = 0 To mWords.Count - 1
                Dim strEnglish = mWords(i).Word
                Dim strTurkish = "(" & mWords(i).Pronunciation & ")"

                .Rows.Add()
                Dim newR = .Rows.Count - 1

                ' Zero-based position, which loadWordData turns into the '# n/total' label by
                ' adding 1.
                Me.FG_WordList.Item(newR, .Cols("left").Index) = i

                ' The caption shows a one-based number, not the word itself: i = 0 gives 'Word -
                ' 1'.
                Me.FG_WordList.Item(newR, .Cols("word").Index) = "Word - " & (i + 1)
                .SetCellStyle(newR, .Cols("word").Index, .Styles("stylWord"))

                ' The WordID lives in the 'right' column; loadWordData reads it back to find the
                ' word in mWords.
                Me.FG_WordList.Item(newR, .Cols("right").Index) = mWords(i).WordID

                Me.FG_WordList.Item(newR, .Cols("time").Index) = 0
                .SetCellStyle(newR, .Cols("time").Index, .Styles("stylTime"))

                ' Every row is 38 px; WordCardGrid_Yerlestir sums these heights to cap the grid's
                ' height.
                .Rows(newR).Height = 19 * 2
            Next

            .Cols("left").Style = .Styles("stylLeft")
            .Cols("right").Style = .Styles("stylRight")

            ' Only visible columns count.
            Dim totalWidth As Long = 0
            For i As Integer = 0 To .Cols.Count - 1
                If .Cols(i).Visible Then totalWidth += .Cols(i).Width
            Next

            ' With the visible widths above this gives 182 + 1 = 183 px.
            .Width = totalWidth + 1
            .Top = 92
            .Left = 0
            ' Set again in WordCardGrid_Yerlestir, there capped to the rows' total height.
            .Height = Me.ClientSize.Height - (.Top + 19)


            ' Both buttons span the grid minus the 10 px 'right' column, 173 px. The top one fills
            ' the 19 px just above the grid (Top 73), and WordCardGrid_Yerlestir places the bottom
            ' one under the grid.
            Me.GridTopButton.Width = .Width - .Cols("right").Width
            Me.GridTopButton.Top = .Top - 19
            Me.GridTopButton.Left = 0
            Me.GridTopButton.Height = 19

            Me.GridBottomButton.Width = .Width - .Cols("right").Width
            Me.GridBottomButton.Left = 0
            Me.GridBottomButton.Height = 19

            ' Puts the cursor in the 'right' column from the start, the same column
            ' AfterRowColChange keeps forcing it back to.
            .Col = .Cols("right").Index
            ' Moving the cursor to the last row before readyState is set, and then to row 0 after
            ' it, makes the second move a real row change. That change fires AfterRowColChange,
            ' which styles and loads the first word. With a single row, old and new are both 0, so
            ' no change is reported and that row is made the current word here.
            .Row = .Rows.Count - 1

            readyState = True
            ' With zero words neither line changes anything and currentWordNo stays -1.
            If .Rows.Count >= 1 Then .Row = 0
            If .Rows.Count = 1 Then currentWordNo = 0

        End With
        Me.FG_WordList.Redraw = True

        ' Breadcrumb strip with text cells 0, 2, 4 and 6 (175 px) and arrow images in the 19 px
        ' cells between them; the last column stretches to fill the width.
        With Me.FG_Navigation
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

            ' mActiveLesson supplies the lesson number shown in the third crumb.
            .SetData(0, 4, "Lesson " & mActiveLesson)

            .SetData(0, 6, "Flash Cards")
        End With

        ' Tab labels stacked 35 px apart.
        Me.lbFlashCard.Location = New Point(15, 10)
        Me.lbCardBack.Location = New Point(15, 45)
        Me.lbWordCard.Location = New Point(15, 80)

        ' ArrangeTabs paints tab 1 as active, and WordCardGrid_Yerlestir now does its work because
        ' readyState is True.
        ArrangeTabs()
        WordCardGrid_Yerlestir()

        ' Starts counting time on the current word; see TimerWorking_Tick.
        Me.TimerWorking.Enabled = True
    End Sub

    ''' <summary>
    ''' Paints the tab in mActiveTab with the active image and dark label background, and the other
    ''' two as passive. Any value other than 1, 2 or 3 leaves the strip unchanged.
    ''' </summary>
    Private Sub ArrangeTabs()
        Select Case mActiveTab
            Case 1
                Me.pTabFlashCard.BackgroundImage = My.Resources.fc_active_tab
                Me.pTabFlashBack.BackgroundImage = My.Resources.fc_passive_tab
                Me.pTabWordCard.BackgroundImage = My.Resources.fc_passive_tab

                Me.lbFlashCard.BackColor = Color.FromArgb(33, 36, 39)
                Me.lbCardBack.BackColor = Color.FromArgb(71, 84, 90)
                Me.lbWordCard.BackColor = Color.FromArgb(71, 84, 90)

            Case 2
                Me.pTabFlashCard.BackgroundImage = My.Resources.fc_passive_tab
                Me.pTabFlashBack.BackgroundImage = My.Resources.fc_active_tab
                Me.pTabWordCard.BackgroundImage = My.Resources.fc_passive_tab

                Me.lbFlashCard.BackColor = Color.FromArgb(71, 84, 90)
                Me.lbCardBack.BackColor = Color.FromArgb(33, 36, 39)
                Me.lbWordCard.BackColor = Color.FromArgb(71, 84, 90)

            Case 3
                Me.pTabFlashCard.BackgroundImage = My.Resources.fc_passive_tab
                Me.pTabFlashBack.BackgroundImage = My.Resources.fc_passive_tab
                Me.pTabWordCard.BackgroundImage = My.Resources.fc_active_tab

                Me.lbFlashCard.BackColor = Color.FromArgb(71, 84, 90)
                Me.lbCardBack.BackColor = Color.FromArgb(71, 84, 90)
                Me.lbWordCard.BackColor = Color.FromArgb(33, 36, 39)

        End Select
    End Sub


    Private Sub webFlashCards_DocumentCompleted(ByVal sender As System.Object, ByVal e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs) Handles webFlashCards.DocumentCompleted

    End Sub

    ''' <summary>
    ''' The layout depends on ClientSize, so it is redone on each resize; before readyState is set
    ''' the call returns at once.
    ''' </summary>
    Private Sub FlashCards_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        WordCardGrid_Yerlestir()
    End Sub

    ''' <summary>
    ''' Lays out btnBitir, the picture frame, webBack, RightPanel and the word list from the current
    ''' client size. For a 1500 px client width the frame gets 1500 - (0 + 183 + 235) = 1082 px and
    ''' startMargin is 1082 - 491 = 591. The label keeps 297 px and each spacer gets (591 - 297) / 2
    ''' = 147, so the columns add back up to 1082.
    ''' </summary>
    Private Sub WordCardGrid_Yerlestir()
        If readyState = True Then

            ' Width kept free to the right of the frame, where btnBitir and RightPanel sit.
            Dim mBotMargin As Integer = 235
            Me.btnBitir.Width = 120
            ' The button is centred in the 235 px strip on the right.
            Me.btnBitir.Left = Me.ClientSize.Width - Me.btnBitir.Width - ((mBotMargin - Me.btnBitir.Width) / 2)
            Me.btnBitir.Top = Me.ClientSize.Height - Me.btnBitir.Height - 15

            Me.FG_Picture.Width = Me.ClientSize.Width - (Me.FG_WordList.Left + Me.FG_WordList.Width + mBotMargin)
            Me.FG_Picture.Left = Me.FG_WordList.Left + Me.FG_WordList.Width + 15

            Dim mFixedColsWidth As Integer = 491
            Dim mLabelWidth As Integer = 297
            ' 491 is the sum of the fixed columns (11 + 130 + 100 + 100 + 130 + 20), so
            ' startMargin is the width left for the two spacers and the label.
            Dim startMargin = Me.FG_Picture.Width - mFixedColsWidth
            Dim mColWidth = mLabelWidth
            ' '/' yields a Double, and assigning it to an Integer rounds half to even, so 148.5
            ' becomes 148.
            Dim mMargin As Integer = (startMargin - mColWidth) / 2
            ' If the frame is too narrow for a 297 px label, the spacers shrink to 1 px and the
            ' label takes the rest. With a 1079 px client the frame is 661 and startMargin is 170,
            ' and (170 - 297) / 2 is negative. The spacers become 1 and the label 168, again 661
            ' in total.
            If mMargin < 1 Then
                mMargin = 1
                mColWidth = startMargin - 2
            End If

            Me.FG_Picture.Top = Me.FG_Navigation.Top + Me.FG_Navigation.Height + 15
            Me.FG_Picture.Height = ClientSize.Height - (Me.FG_Picture.Top + 14)
            ' Row 1 gets whatever the other rows (11 + 12 + 50 + 9 = 82 px) leave, so a 500 px
            ' high frame gives a 418 px card area.
            Me.FG_Picture.Rows(1).Height = Me.FG_Picture.Height - (Me.FG_Picture.Rows(0).Height + Me.FG_Picture.Rows(2).Height + Me.FG_Picture.Rows(3).Height + Me.FG_Picture.Rows(4).Height)
            Me.FG_Picture.Cols("scpleft").Width = mMargin
            Me.FG_Picture.Cols("label").Width = mColWidth
            Me.FG_Picture.Cols("scpright").Width = mMargin

            Dim totalWidth As Integer = 0
            For i As Integer = 0 To Me.FG_Picture.Cols.Count - 1
                totalWidth += Me.FG_Picture.Cols(i).Width
            Next

            ' The width is reset to the exact column sum so the frame's right edge, and RightPanel
            ' placed 5 px inside it, line up with the last column.
            Me.FG_Picture.Width = totalWidth
            Me.RightPanel.Location = New System.Drawing.Point(Me.FG_Picture.Left + Me.FG_Picture.Width - 5, Me.FG_Picture.Top)
            Me.RightPanel.Size = New System.Drawing.Size(160, 74)


            ' webBack is laid over the rectangle of cell (1,1), the start of the merged card area,
            ' so the HTML side covers the picture when shown.
            Dim mRect As System.Drawing.Rectangle = Me.FG_Picture.GetCellRect(1, 1)
            Me.webBack.Left = mRect.Left + Me.FG_Picture.Left
            Me.webBack.Top = mRect.Top + Me.FG_Picture.Top
            Me.webBack.Width = mRect.Width
            Me.webBack.Height = mRect.Height

            ' Sum of the visible row heights at 38 px each; 5 words give 190 px.
            Dim rowTotalHeight As Integer = 0
            For i As Integer = 0 To Me.FG_WordList.Rows.Count - 1
                If Me.FG_WordList.Rows(i).Visible = True Then
                    rowTotalHeight += Me.FG_WordList.Rows(i).Height
                End If
            Next

            Me.FG_WordList.Height = ClientSize.Height - (Me.FG_WordList.Top + 19)
            ' The grid never grows past its rows. On a short list GridBottomButton sits straight
            ' under the last row, and on a long one it fills the last 19 px of the client area.
            If Me.FG_WordList.Height > rowTotalHeight Then
                Me.FG_WordList.Height = rowTotalHeight
            End If

            Me.GridBottomButton.Top = Me.FG_WordList.Top + Me.FG_WordList.Height

        End If
    End Sub


    ''' <summary>
    ''' Handles every cursor move in the word list, from clicks, the arrow buttons and ChangeWord.
    ''' </summary>
    Private Sub FG_WordList_AfterRowColChange(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.RangeEventArgs) Handles FG_WordList.AfterRowColChange
        AddLog("Flash Cards FG_WordList_AfterRowColChange tıklandı.")
        With Me.FG_WordList
            ' Both the old and new rows must be valid indexes, which skips moves from or to row
            ' -1. Setting Col below can raise this handler again, but then the old and new rows
            ' are equal, so showNewWord is not repeated.
            If readyState = True And e.NewRange.r1 >= 0 And e.NewRange.r1 <= .Rows.Count - 1 And e.OldRange.r1 >= 0 And e.OldRange.r1 <= .Rows.Count - 1 Then

                'sadece satır değiştirildi ise
                If e.OldRange.r1 <> e.NewRange.r1 Then
                    showNewWord(e.OldRange.r1, e.NewRange.r1)
                End If

                'SAG BUTONA DOKUNMASIN DIYE
                If .Col <> .Cols("right").Index Then Me.FG_WordList.Col = Me.FG_WordList.Cols("right").Index
            End If
        End With
    End Sub

    ''' <summary>
    ''' Moves the selected look from oldRow to newRow in all three visible columns, scrolls newRow
    ''' into view and makes it the current word. Once the page is ready it then calls kelimeDegistir
    ''' and loadWordData. Before that, webBack_DocumentCompleted does the first load for whatever
    ''' row is current.
    ''' </summary>
    Private Sub showNewWord(ByVal oldRow As Integer, ByVal newRow As Integer)
        AddLog("Flash Cards showNewWord(" & oldRow & "," & newRow & ") tıklandı.")
        With Me.FG_WordList
            If oldRow <> newRow Then

                .SetCellStyle(oldRow, .Cols("left").Index, .Styles("stylLeft"))
                .SetCellStyle(newRow, .Cols("left").Index, .Styles("stylLeftSelected"))
                .SetCellStyle(oldRow, .Cols("word").Index, .Styles("stylWord"))
                .SetCellStyle(newRow, .Cols("word").Index, .Styles("stylWordSelected"))
                .SetCellStyle(oldRow, .Cols("right").Index, .Styles("stylRight"))
                .SetCellStyle(newRow, .Cols("right").Index, .Styles("stylRightSelected"))

                ' Scrolls the new row into view, above or below the visible rows.
                .ShowCell(newRow, .Cols("left").Index)

                ' From the next tick, TimerWorking_Tick adds to this row's time cell.
                currentWordNo = newRow

                If webContentLoaded = True Then Call kelimeDegistir()
                If webContentLoaded = True Then loadWordData()

            End If
        End With

    End Sub

    Private Sub kelimeDegistir()

    End Sub

    ''' <summary>
    ''' Builds both sides of the card for the word in row currentWordNo. It reads the row's WordID,
    ''' finds that word in mWords and puts a marked copy of its picture from the data file into the
    ''' 'wc' style. It then fills the page's 'content' element with the HTML back and resets the
    ''' view to the picture side. It needs the page loaded, because it uses webBack.Document, and
    ''' currentWordNo must be a valid row.
    ''' </summary>
    Public Sub loadWordData()
        wordID = CLng(Me.FG_WordList(currentWordNo, Me.FG_WordList.Cols("right").Index))
        ' Where plus ElementAtOrDefault(0) yields the first word with this ID, or Nothing when
        ' none matches; a later word with the same ID is never shown.
        mWord = mWords.Where(Function(x) x.WordID = wordID).ElementAtOrDefault(0)


        ''wordcard load
        'flash card img
        myZip = New C1.C1Zip.C1ZipFile
        ' The data file is a password-protected zip, and mDataPass is its password.
        myZip.Password = mDataPass
        myZip.Open(dataFile)
        ' Entry name of the card picture; an empty name or a missing entry clears the card image
        ' instead.
        Dim mResim As String = mWord.Explanations(mExpID).FC_Resim
        Dim mEntry As C1.C1Zip.C1ZipEntry
        If Not mResim = "" Then
            mEntry = myZip.Entries(mResim)
            If Not mEntry Is Nothing Then
                ' The entry is extracted to a file under dataPath, read back through a stream and
                ' deleted again, so the file exists only while it is being read.
                mEntry.Extract(dataPath & "\" & mResim)
                Dim fs As New System.IO.FileStream(dataPath & "\" & mResim, IO.FileMode.Open, System.IO.FileAccess.Read)
                Dim mSourceImage As Image = Image.FromStream(fs)
                fs.Close()
                System.IO.File.Delete(dataPath & "\" & mResim)
                ' Copied onto a new bitmap of the same size, so the marks are drawn on a separate
                ' image and the source can be disposed.
                Dim mBmp As New Bitmap(mSourceImage.Width, mSourceImage.Height)
                Dim mg As Graphics = Graphics.FromImage(mBmp)
                mg.DrawImage(mSourceImage, 0, 0, mSourceImage.Width, mSourceImage.Height)
                ' Diagonal mark in 100 px bold text, red with alpha 35 of 255, so it stays faint
                ' over the picture.
                Dim mFont As Font = New Font("Verdana", 100, FontStyle.Bold, GraphicsUnit.Pixel)
                Dim mColor As Color = Color.FromArgb(35, 255, 0, 0)
                Dim mPoint As New Point(-220, mSourceImage.Height - 150)
                Dim mBrush As SolidBrush = New SolidBrush(mColor)
                ' The mark text is the user's kimlikno. When that has six characters or fewer,
                ' including an empty or Nothing value (Len gives 0), mLoginInfo.access_token is
                ' used instead.
                Dim mKimlikNo = mUserInfo.kimlikno
                If Len(mKimlikNo) <= 6 Then
                    mKimlikNo = mLoginInfo.access_token
                End If


                ' Rotating the drawing by -33 degrees slants the mark, and the point (-220, height
                ' - 150) is in rotated coordinates. Turning back by 33 restores the unrotated
                ' space for the box drawn below.
                mg.RotateTransform(-33)
                mg.DrawString(mKimlikNo, mFont, mBrush, mPoint)
                mg.RotateTransform(33)

                Dim mFont2 As Font
                ' Fixed notice, drawn in 14 px black Arial over a light grey box in the
                ' bottom-right corner.
                Dim mCopyright As String = "copyright© Contoso Eğitim. Tüm Hakları Saklıdır."
                mFont2 = New Font("Arial", 14, FontStyle.Regular, GraphicsUnit.Pixel)
                Dim stringSize As SizeF = mg.MeasureString(mCopyright, mFont2)
                ' The grey box is 8 px wider and 4 px taller than the measured text and touches
                ' the bottom-right corner.
                mg.FillRectangle(New SolidBrush(Color.FromArgb(255, 200, 200, 200)), mSourceImage.Width - stringSize.Width - 8, mSourceImage.Height - stringSize.Height - 4, stringSize.Width + 8, stringSize.Height + 4)

                ' The text starts exactly stringSize back from the bottom-right corner, inside the
                ' box drawn above, which reaches 8 px further left and 4 px further up.
                mPoint = New Point(mSourceImage.Width - stringSize.Width, mSourceImage.Height - stringSize.Height)
                mColor = Color.FromArgb(255, 0, 0, 0)
                mBrush = New SolidBrush(mColor)
                mg.DrawString(mCopyright, mFont2, mBrush, mPoint)
                mg.Dispose()
                mSourceImage.Dispose()

                ' Assigning the bitmap to the shared 'wc' style updates the merged card cell.
                Me.FG_Picture.Styles("wc").BackgroundImage = mBmp
            Else
                Me.FG_Picture.Styles("wc").BackgroundImage = Nothing
            End If
        Else
            Me.FG_Picture.Styles("wc").BackgroundImage = Nothing
        End If
        ' Closed on every path, whether or not a picture was found.
        myZip.Close()

        'html
        Dim strContent As String
        Dim strHtml As String
        Dim strEkstra As String = "<div id='ekstra'>"
        ' Template for the back side: a big heading, the word line with pronunciation, type and
        ' meaning, and the start of a two-column ENGLISH / TURKISH example table. The bracketed
        ' markers are filled in below.
        Dim strHtmlHeader As String = "<p class=headerword>[Big_Word]</p>" & "<div id=word><p><span class=bld_red>[Small_Word] </span>" & "<span class=bld>( [Word_Pron] )</span> : <span class=wordtype>( [Word_Type] )</span> [Word_Mean]" & "</p></div>" & "<div id=tablecontainer><table id=sampletable style='border-top: #888888 1px solid; border-right: #888888 1px solid; width: 100%; border-bottom: #888888 1px solid; border-left: #888888 1px solid' cellSpacing=0 cellPadding=0><tbody>" & "<tr><td class=tableheader><strong>ENGLISH</strong></td>" & "<td class=tableheader><strong>TÜRKÇE (TURKISH)</strong></td></tr>"
        strHtml = strHtmlHeader


        ' UCase follows the current culture, which under Turkish turns 'i' into the dotted capital
        ' 'İ'; the inner Replace maps it back, so 'idea' becomes 'IDEA'.
        strHtml = Replace(strHtml, "[Big_Word]", Replace(UCase(mWord.Word), "İ", "I"))
        strHtml = Replace(strHtml, "[Small_Word]", mWord.Word)
        strHtml = Replace(strHtml, "[Word_Pron]", mWord.Pronunciation)
        strHtml = Replace(strHtml, "[Word_Type]", mWord.Type)
        strHtml = Replace(strHtml, "[Word_Mean]", mWord.Meaning)
        Dim i As Integer
        Dim classtag As String = ""
        ' i counts example rows from 1 to alternate their class: rows 1, 3 and 5 get maintdeven,
        ' and rows 2 and 4 get maintdodd.
        i = 1
        Dim mCatstr As String = ""
        For j As Long = 0 To mWord.Details.Count - 1

            ' Type '7' entries become rows of the example table. All other types go to the
            ' 'ekstra' block as 'LABEL : English (Turkish)' lines.
            Select Case mWord.Details(j).Type
                Case "7"
                    If i Mod 2 <> 0 Then
                        classtag = "maintdeven"
                    Else
                        classtag = "maintdodd"
                    End If

                    ' The English cell's click calls the page's speechText with the text prepared
                    ' for a script string by clearSpeachText, while the displayed text keeps its
                    ' markup.
                    strHtml = strHtml & "<tr><td class=" & classtag & "><div onclick="" speechText('" & clearSpeachText(mWord.Details(j).English) & "')"" class=bgSpeaker>" & mWord.Details(j).English & "</div></td><td class=" & classtag & ">" & mWord.Details(j).Turkish & "</td></tr>"

                    i = i + 1
                Case Else

                    ' Types 1 to 6 and 8 map to labels. Any other type keeps mCatstr from the
                    ' previous extra entry, or '' before the first one.
                    Select Case mWord.Details(j).Type
                        Case "1"
                            mCatstr = "SYNONYM"

                        Case "2"
                            mCatstr = "ANTONYM"

                        Case "3"
                            mCatstr = "ADJECTIVE"

                        Case "4"
                            mCatstr = "ADVERB"

                        Case "5"
                            mCatstr = "NOUN"

                        Case "6"
                            mCatstr = "VERB"

                        Case "8"
                            mCatstr = "PHRASAL VERB"

                    End Select
                    strEkstra = strEkstra & "<p><span class='extratag'>" & mCatstr & " :</span> " & mWord.Details(j).English & " (" & mWord.Details(j).Turkish & ") </p>"

            End Select
        Next
        strHtml = strHtml & "</tbody></table></div>"
        ' The block is kept only if at least one extra entry was added; otherwise it is dropped
        ' entirely instead of being left as an empty div.
        If strEkstra <> "<div id='ekstra'>" Then
            strEkstra = strEkstra & "</div>"
        Else
            strEkstra = ""
        End If

        strContent = strHtml & strEkstra
        ' Requires the page loaded into webBack to contain an element with id 'content'.
        webBack.Document.GetElementById("content").InnerHtml = strContent
        ' Each new word starts on the picture side. The label shows the one-based position, so row
        ' 2 of 20 gives '# 3/20', and tab 1 is repainted.
        Me.webBack.Visible = False

        Me.FG_Picture(3, Me.FG_Picture.Cols("label").Index) = "# " & (CInt(FG_WordList(currentWordNo, FG_WordList.Cols("left").Index)) + 1) & "/" & totalWords
        mActiveTab = 1
        ArrangeTabs()
    End Sub

    ''' <summary>
    ''' The non-greedy match removes each tag on its own: '&lt;b&gt;go&lt;/b&gt; on' becomes 'go
    ''' on'.
    ''' </summary>
    Public Function StripTags(html As String) As String
        ' Remove HTML tags.
        Return System.Text.RegularExpressions.Regex.Replace(html, "<.*?>", "")
    End Function

    ''' <summary>
    ''' Prepares text for a single-quoted script string in a double-quoted HTML attribute. Tags and
    ''' double quotes are removed, line breaks are dropped, and single quotes are escaped: "don't"
    ''' becomes "don\'t".
    ''' </summary>
    Public Function clearSpeachText(mText As String) As String
        mText = StripTags(mText)
        mText = Replace(mText, """", "")
        mText = Replace(mText, vbCr, "")
        mText = Replace(mText, vbLf, "")
        mText = Replace(mText, "'", "\'")
        Return mText
    End Function

    ''' <summary>
    ''' Switches between the picture and the HTML side. It either hides webBack and marks tab 1, or
    ''' sizes webBack to the card cell, shows it and marks tab 2. Clicks on tabs 1 and 2, clicks on
    ''' the card area and WebClicked all come through here.
    ''' </summary>
    Private Sub browserGoster()
        Dim mRect As System.Drawing.Rectangle = Me.FG_Picture.GetCellRect(1, 1)

        If Me.webBack.Visible Then
            Me.webBack.Visible = False
            mActiveTab = 1
            ArrangeTabs()
        Else
            Me.webBack.Width = mRect.Width
            Me.webBack.Height = mRect.Height
            Me.webBack.Visible = True
            mActiveTab = 2
            ArrangeTabs()

        End If

    End Sub

    ''' <summary>
    ''' Returns the whole text of fileName, or '' when the file does not exist.
    ''' </summary>
    Private Function GetHtmlExplanation(ByVal fileName As String) As String
        Dim returnValue As String = ""
        If IO.File.Exists(fileName) Then
            Dim mReader As New IO.StreamReader(fileName)
            returnValue = mReader.ReadToEnd
            mReader.Close()
            Dim mSpIndex As Integer = 0
            Dim mEpIndex As Integer = 0
            If returnValue.Contains("<body>") And returnValue.Contains("</body>") Then
                mSpIndex = returnValue.IndexOf("<body>", 0) + "<body>".Length
                mEpIndex = returnValue.IndexOf("</body>", mSpIndex)
                Dim myStr As String = returnValue.Substring(mSpIndex, mEpIndex - mSpIndex)
                myStr = myStr.Replace("\\", "'").Replace("\r", "").Replace("\n", "")
            End If

        End If

        Return returnValue
    End Function

    ''' <summary>
    ''' Changing the height and changing it back raises Resize, so WordCardGrid_Yerlestir lays out
    ''' against the final client size once the form is shown.
    ''' </summary>
    Private Sub FlashCards_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        Me.Height += 1
        Me.Height -= 1
    End Sub

    ''' <summary>
    ''' Shows the pressed image and moves to the next row; MouseUp brings back the hover image. The
    ''' row move fires AfterRowColChange, which loads the word.
    ''' </summary>
    Private Sub GridBottomButton_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GridBottomButton.MouseDown
        AddLog("Flash Cards GridBottomButton_MouseDown tıklandı.")
        Me.GridBottomButton.Image = My.Resources.grid_bottom_button_p
        ChangeWord("next")
    End Sub

    Private Sub GridBottomButton_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridBottomButton.MouseEnter
        Me.GridBottomButton.Image = My.Resources.grid_bottom_button_h
    End Sub

    Private Sub GridBottomButton_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridBottomButton.MouseLeave
        Me.GridBottomButton.Image = My.Resources.grid_bottom_button_n
    End Sub

    Private Sub GridBottomButton_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GridBottomButton.MouseUp
        Me.GridBottomButton.Image = My.Resources.grid_bottom_button_h
    End Sub

    ''' <summary>
    ''' Same as the bottom button, but moves to the previous row.
    ''' </summary>
    Private Sub GridTopButton_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GridTopButton.MouseDown
        AddLog("Flash Cards GridTopButton_MouseDown tıklandı.")
        Me.GridTopButton.Image = My.Resources.grid_top_button_p
        ChangeWord("prev")
    End Sub

    Private Sub GridTopButton_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridTopButton.MouseEnter
        Me.GridTopButton.Image = My.Resources.grid_top_button_h
    End Sub

    Private Sub GridTopButton_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridTopButton.MouseLeave
        Me.GridTopButton.Image = My.Resources.grid_top_button_n
    End Sub

    Private Sub GridTopButton_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GridTopButton.MouseUp
        Me.GridTopButton.Image = My.Resources.grid_top_button_h
    End Sub
    ''' <summary>
    ''' Moves the word list cursor one row, staying inside 0 .. Rows.Count - 1; at either end the
    ''' call does nothing, and any other direction string is ignored.
    ''' </summary>
    Private Sub ChangeWord(ByVal mDirection As String)
        If mDirection = "next" Then
            If Me.FG_WordList.Row < (Me.FG_WordList.Rows.Count - 1) Then
                Me.FG_WordList.Row += 1
            End If
        ElseIf mDirection = "prev" Then
            If Me.FG_WordList.Row > 0 Then
                Me.FG_WordList.Row -= 1
            End If
        End If
    End Sub
    ''' <summary>
    ''' Raised when the resource page set in Load has loaded. From then on row changes load words
    ''' directly, and this call loads the word that is current at that moment.
    ''' </summary>
    Private Sub webBack_DocumentCompleted(ByVal sender As Object, ByVal e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs) Handles webBack.DocumentCompleted
        webContentLoaded = True
        loadWordData()
    End Sub

    ''' <summary>
    ''' Reached from page script through ObjectForScripting; switches between the picture and HTML
    ''' side.
    ''' </summary>
    Public Sub WebClicked()
        browserGoster()
    End Sub

    ''' <summary>
    ''' Called from page script with the example sentence. Cancelling first means a new click stops
    ''' a sentence still being spoken instead of queuing behind it.
    ''' </summary>
    Public Sub speechText(ByVal mText As String)
        AddLog("Flash cards speechText")
        If Not mSpeaker Is Nothing Then
            mSpeaker.SpeakAsyncCancelAll()
            mSpeaker.SpeakAsync(mText)
        End If
    End Sub

    ''' <summary>
    ''' Clicks inside row 1, columns 1 to 7 (the merged card area) switch sides; border and control
    ''' cells are ignored.
    ''' </summary>
    Private Sub FG_Picture_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles FG_Picture.Click
        AddLog("Flash Cards FG_Picture_Click tıklandı.")
        With Me.FG_Picture
            If .Col >= 1 And .Col <= .Cols.Count - 2 And .Row = 1 Then
                browserGoster()
            End If
        End With
    End Sub

    ''' <summary>
    ''' Pressing the prev or next cell in row 3 shows the pressed image and moves the word list.
    ''' MouseUp and MouseMove switch back to the hover image, and MouseLeave to the normal one.
    ''' </summary>
    Private Sub FG_Picture_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles FG_Picture.MouseDown
        With Me.FG_Picture
            If .MouseCol = .Cols("prev").Index And .MouseRow = 3 Then
                .Styles("prev").BackgroundImage = My.Resources.cg_prev_btn_p
                ChangeWord("prev")
            ElseIf .MouseCol = .Cols("next").Index And .MouseRow = 3 Then
                .Styles("next").BackgroundImage = My.Resources.cg_next_btn_p
                ChangeWord("next")

            End If
        End With

    End Sub

    Private Sub FG_Picture_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles FG_Picture.MouseLeave
        Me.FG_Picture.Styles("prev").BackgroundImage = My.Resources.cg_prev_btn_n
        Me.FG_Picture.Styles("next").BackgroundImage = My.Resources.cg_next_btn_n
    End Sub

    ''' <summary>
    ''' Hover feedback: a hand cursor and the hover image over prev or next, and a hand cursor over
    ''' the card area. Anywhere else both buttons reset to normal and the arrow cursor returns.
    ''' </summary>
    Private Sub FG_Picture_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles FG_Picture.MouseMove
        With Me.FG_Picture
            If .MouseCol = .Cols("prev").Index And .MouseRow = 3 Then
                .Styles("prev").BackgroundImage = My.Resources.cg_prev_btn_h
                .Cursor = Cursors.Hand
            ElseIf .MouseCol = .Cols("next").Index And .MouseRow = 3 Then
                .Styles("next").BackgroundImage = My.Resources.cg_next_btn_h
                .Cursor = Cursors.Hand
            ElseIf .MouseCol >= 1 And .MouseCol <= .Cols.Count - 2 And .MouseRow = 1 Then
                .Cursor = Cursors.Hand

            Else
                .Styles("prev").BackgroundImage = My.Resources.cg_prev_btn_n
                .Styles("next").BackgroundImage = My.Resources.cg_next_btn_n
                .Cursor = Cursors.Arrow
            End If
        End With
    End Sub

    Private Sub FG_Picture_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles FG_Picture.MouseUp
        With Me.FG_Picture
            If .MouseCol = .Cols("prev").Index And .MouseRow = 3 Then
                .Styles("prev").BackgroundImage = My.Resources.cg_prev_btn_h
            ElseIf .MouseCol = .Cols("next").Index And .MouseRow = 3 Then
                .Styles("next").BackgroundImage = My.Resources.cg_next_btn_h
            End If
        End With
    End Sub


    ''' <summary>
    ''' Closes the form; once it is disposed, FlashCards_Disposed shows MainForm.
    ''' </summary>
    Private Sub btnBitir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBitir.Click
        AddLog("Flash Cards btnBitir_Click tıklandı.")
        Me.Close()
    End Sub

    ''' <summary>
    ''' Adds 1 to the hidden 'time' cell of the current row on each tick, stopping at 999999999, so
    ''' each word keeps its own count across visits.
    ''' </summary>
    Private Sub TimerWorking_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TimerWorking.Tick
        If Me.FG_WordList(currentWordNo, Me.FG_WordList.Cols("time").Index) < 999999999 Then
            Me.FG_WordList(currentWordNo, Me.FG_WordList.Cols("time").Index) += 1
        End If
    End Sub

    ''' <summary>
    ''' Clicks on tabs 1 and 2, on the image or the label, act only when that tab is not already
    ''' active, and then switch sides through browserGoster.
    ''' </summary>
    Private Sub pTabFlashCard_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles pTabFlashCard.Click
        AddLog("Flash Cards pTabFlashCard_Click tıklandı.")
        If mActiveTab <> 1 Then
            browserGoster()
        End If
    End Sub

    Private Sub lbFlashCard_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbFlashCard.Click
        AddLog("Flash Cards lbFlashCard_Click tıklandı.")
        If mActiveTab <> 1 Then
            browserGoster()
        End If
    End Sub

    Private Sub pTabFlashBack_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles pTabFlashBack.Click
        AddLog("Flash Cards pTabFlashBack_Click tıklandı.")
        If mActiveTab <> 2 Then
            browserGoster()
        End If
    End Sub

    Private Sub lbCardBack_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbCardBack.Click
        AddLog("Flash Cards lbCardBack_Click tıklandı.")
        If mActiveTab <> 2 Then
            browserGoster()
        End If
    End Sub

    ''' <summary>
    ''' The third tab only repaints the strip; it does not hide or show webBack.
    ''' </summary>
    Private Sub pTabWordCard_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles pTabWordCard.Click
        AddLog("Flash Cards pTabWordCard_Click tıklandı.")
        If mActiveTab <> 3 Then
            mActiveTab = 3
            ArrangeTabs()
        End If

    End Sub

    Private Sub lbWordCard_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbWordCard.Click
        AddLog("Flash Cards lbWordCard_Click tıklandı.")
        If mActiveTab <> 3 Then
            mActiveTab = 3
            ArrangeTabs()
        End If
    End Sub

    ''' <summary>
    ''' Each tab's image and label share TabMouseEnter and TabMouseLeave with that tab's number.
    ''' </summary>
    Private Sub lbFlashCard_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbFlashCard.MouseEnter
        TabMouseEnter(1)
    End Sub

    Private Sub lbFlashCard_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbFlashCard.MouseLeave
        TabMouseLeave()
    End Sub

    Private Sub pTabFlashCard_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles pTabFlashCard.MouseEnter
        TabMouseEnter(1)
    End Sub

    Private Sub pTabFlashCard_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles pTabFlashCard.MouseLeave
        TabMouseLeave()
    End Sub

    Private Sub lbCardBack_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbCardBack.MouseEnter
        TabMouseEnter(2)
    End Sub

    Private Sub lbCardBack_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbCardBack.MouseLeave
        TabMouseLeave()
    End Sub

    Private Sub pTabFlashBack_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles pTabFlashBack.MouseEnter
        TabMouseEnter(2)
    End Sub

    Private Sub pTabFlashBack_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles pTabFlashBack.MouseLeave
        TabMouseLeave()
    End Sub

    Private Sub lbWordCard_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbWordCard.MouseEnter
        TabMouseEnter(3)
    End Sub

    Private Sub lbWordCard_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbWordCard.MouseLeave
        TabMouseLeave()
    End Sub

    Private Sub pTabWordCard_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles pTabWordCard.MouseEnter
        TabMouseEnter(3)
    End Sub

    Private Sub pTabWordCard_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles pTabWordCard.MouseLeave
        TabMouseLeave()
    End Sub

    ''' <summary>
    ''' Turns the hovered tab's label yellow unless that tab is active, so the active tab never
    ''' takes the hover colour.
    ''' </summary>
    Private Sub TabMouseEnter(ByVal mTabNo As Integer)
        Select Case mTabNo
            Case 1
                If mActiveTab <> 1 Then Me.lbFlashCard.ForeColor = Color.FromArgb(255, 255, 0)
            Case 2
                If mActiveTab <> 2 Then Me.lbCardBack.ForeColor = Color.FromArgb(255, 255, 0)
            Case 3
                If mActiveTab <> 3 Then Me.lbWordCard.ForeColor = Color.FromArgb(255, 255, 0)
        End Select
    End Sub

    ''' <summary>
    ''' Resets all three labels to white, not only the one just left, which also clears any hover
    ''' colour left on another tab.
    ''' </summary>
    Private Sub TabMouseLeave()
        Me.lbFlashCard.ForeColor = Color.FromArgb(255, 255, 255)
        Me.lbCardBack.ForeColor = Color.FromArgb(255, 255, 255)
        Me.lbWordCard.ForeColor = Color.FromArgb(255, 255, 255)
    End Sub


End Class
