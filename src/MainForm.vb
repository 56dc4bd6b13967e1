Imports System.Resources
Imports C1.C1Zip
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents activeGrammerTipsTask As C1.Win.C1Tile.Template
    Friend WithEvents Tile9 As C1.Win.C1Tile.Tile
    Friend WithEvents Tile10 As C1.Win.C1Tile.Tile
    Friend WithEvents Tile11 As C1.Win.C1Tile.Tile
    Friend WithEvents Tile12 As C1.Win.C1Tile.Tile
    ''' <summary>
    ''' openTask compares a tile's template against this one to choose the Mega Speech path over the
    ''' tag-based screens.
    ''' </summary>
    Friend WithEvents activeMegaSpeechTask As C1.Win.C1Tile.Template
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents pgBarUpdateOverAll As System.Windows.Forms.ProgressBar
    Friend WithEvents btnTestAllData As System.Windows.Forms.Button

#Region "Form Variables"

    Private mDataFileExists As Boolean = False
    ''' <summary>
    ''' Set when a lesson is picked, as dataPath\DataN.dat, and passed on as dataFile when a
    ''' non-Mega Speech task opens.
    ''' </summary>
    Private mDataFileName As String = ""
    Private mFileName As String
    ''' <summary>
    ''' The total and processed counts of missing files in the current updateDataFile call; they
    ''' drive the overall progress bar.
    ''' </summary>
    Private mToplamDosyaSayisi As Integer
    Private mIslenenDosyaSayisi As Integer
    Private panelAlpha As Integer = 0
    Private myZip As C1ZipFile
    Private veriTabanindaDersYok As Boolean = False
#End Region

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally makes sure the base form is disposed even if disposing the designer components
        ' throws.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    Private Sub MainForm_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' The labels read the user, teacher and franchiser records, so these must be filled before
        ' the form loads.
        AddLog("MainForm_Load")
        lbName.Text = mUserInfo.adi & " " & mUserInfo.soyadi
        lbDateLine.Text = mUserInfo.sonkullanmatarihi
        lbTeacher.Text = mTeacherInfo.adi & " " & mTeacherInfo.soyadi
        lbTemsilcilik.Text = mFranchiserInfo.adi

        ' A level tile is active when its number is in the user's package, e.g. levellar "1,2".
        Dim mLevels() As String = Split(mStudentLevels.levellar, ",")
        For Each t As C1.Win.C1Tile.Tile In grpLevels.Tiles
            ' Pieces of levellar are compared as written, without trimming; the tile at index 2
            ' checks for "3".
            t.Template = If(mLevels.Contains(CStr(grpLevels.Tiles.IndexOf(t) + 1)), activeLevels, disabledLevel)
        Next

        ' Each task tile gets the template of its screen; the Mega Speech tiles are offered too.
        For Each t As C1.Win.C1Tile.Tile In grpTasks.Tiles
            ' Tiles whose tag matches none of these cases keep the template set in the designer.
            Select Case t.Tag
                Case "FlashCards"
                    t.Template = activeFCTask
                Case "WordTest"
                    t.Template = activeWordTestTask
                Case "GrammarTips"
                    t.Template = activeGrammerTipsTask
            End Select
            t.Visible = True
        Next
        showGroup(grpLevels)
    End Sub

    Private Sub MainForm_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        AddLog("MainForm_Disposed")
        ' The app ends with this form, even while another screen is showing and this form is
        ' hidden.
        Application.Exit()
    End Sub

    ''' <summary>
    ''' Shows only the given tile group; the navigator offers the way back from lessons and tasks.
    ''' </summary>
    Private Sub showGroup(ByVal mGroup As C1.Win.C1Tile.Group)
        ' Exactly one group is visible; for grpTasks, for example, the navigator and the lessons
        ' link both show.
        grpLevels.Visible = mGroup Is grpLevels
        grpSessions.Visible = mGroup Is grpSessions
        grpTasks.Visible = mGroup Is grpTasks
        pnlNavigator.Visible = mGroup IsNot grpLevels
        linkLessons.Visible = mGroup Is grpTasks
    End Sub

    Private Sub navigator_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles linkLevels.LinkClicked, linkLessons.LinkClicked
        ' Any sender other than linkLevels leads back to the lesson list.
        showGroup(If(sender Is linkLevels, grpLevels, grpSessions))
    End Sub

    ''' <summary>
    ''' Tiles of disabled templates raise no click, so only active levels, lessons and tasks get here.
    ''' </summary>
    Private Sub tileLevels_TileClicked(sender As Object, e As C1.Win.C1Tile.TileEventArgs) Handles tileLevels.TileClicked
        AddLog("MainForm tile " & e.Tile.Name & " tıklandı.")
        ' The clicked tile's group decides the step: level, then lesson, then task.
        If e.Tile.Group Is grpLevels Then
            mActiveLevel = grpLevels.Tiles.IndexOf(e.Tile) + 1
            showLessons()
        ElseIf e.Tile.Group Is grpSessions Then
            mActiveLesson = grpSessions.Tiles.IndexOf(e.Tile) + 1
            ' Each level owns ten group IDs; level 2, lesson 3 gives (2 - 1) * 10 + 3 = 13, and
            ' the data file becomes Data13.dat.
            mActiveWordGroupID = (mActiveLevel - 1) * 10 + mActiveLesson
            getWordDetails(mActiveWordGroupID)
            mDataFileName = dataPath & "\Data" & mActiveWordGroupID & ".dat"
            lbUpdate.Text = "ObtaVio Level-" & mActiveLevel & " Ders-" & mActiveLesson & " verileri indiriliyor. Yükleme yapılana kadar bekleyiniz lütfen."
            Dim mMedia As New List(Of String)
            For Each mWord As lstWords In mWords
                ' A word with no explanations is treated as an empty list.
                For Each mExp As lstWordsExplanations In If(mWord.Explanations, {})
                    ' Blank or repeated names are allowed here, because updateDataFile drops them.
                    mMedia.AddRange({mExp.FC_Resim, mExp.WC_Resim, mExp.SesDosyasi})
                Next
            Next
            ' This call returns only after every missing file has been tried, so the task tiles
            ' show once the data is in place.
            updateDataFile(mDataFileName, mMedia)
            showTasks()
        Else
            openTask(e.Tile)
        End If
    End Sub

    ''' <summary>
    ''' Lesson k of the active level is active when getLessons lists its group (level - 1) * 10 + k.
    ''' </summary>
    Private Sub showLessons()
        getLessons()
        For Each t As C1.Win.C1Tile.Tile In grpSessions.Tiles
            Dim mGroupID As Integer = (mActiveLevel - 1) * 10 + grpSessions.Tiles.IndexOf(t) + 1
            ' If getLessons leaves mLessons as Nothing, every lesson tile is disabled.
            t.Template = If(mLessons IsNot Nothing AndAlso mLessons.Any(Function(l) l.WordsGrupID = mGroupID), activeLessons, disabledLessons)
        Next
        showGroup(grpSessions)
    End Sub

    ''' <summary>
    ''' Brings the password zip mZipFile up to date: each named file it lacks is fetched from the
    ''' server's files/ folder and added. pnlUpdate shows this file's progress and done/total; a
    ''' file the server cannot give is left out and asked again next time.
    ''' </summary>
    Private Sub updateDataFile(ByVal mZipFile As String, ByVal mFiles As IEnumerable(Of String))
        ' The password is set before any entry is added to the archive.
        myZip = New C1ZipFile
        myZip.Password = mDataPass
        mDataFileExists = IO.File.Exists(mZipFile)
        If mDataFileExists Then myZip.Open(mZipFile) Else myZip.Create(mZipFile)
        ' A name counts as missing when the zip has no entry under it; Distinct fetches media
        ' shared by several explanations only once.
        Dim mMissing As List(Of String) = mFiles.Where(Function(f) f <> "" AndAlso myZip.Entries(f) Is Nothing).Distinct().ToList()
        mToplamDosyaSayisi = mMissing.Count
        mIslenenDosyaSayisi = 0
        pgBarUpdateOverAll.Value = 0
        ' When nothing is missing, the panel stays hidden and the loop is skipped.
        pnlUpdate.Visible = mToplamDosyaSayisi > 0
        pnlUpdate.BringToFront()
        For Each mMissingFile As String In mMissing
            ' Each download lands in a temporary file in dataPath, named after the server file.
            mFileName = dataPath & "\" & mMissingFile
            pgBarUpdate.Value = 0
            Dim client As New Net.WebClient
            Dim mError As Exception = Nothing
            ' The handlers capture this loop pass's locals, so mError reports only this file's
            ' outcome.
            AddHandler client.DownloadProgressChanged, Sub(s, ev) pgBarUpdate.Value = ev.ProgressPercentage
            AddHandler client.DownloadFileCompleted, Sub(s, ev) mError = ev.Error
            client.DownloadFileAsync(New Uri(serverURL & "files/" & mMissingFile), mFileName)
            ' Pumping messages while the client is busy lets the progress handler repaint the bar,
            ' and the method still waits for each download before moving on.
            While client.IsBusy
                Application.DoEvents()
            End While
            If mError Is Nothing Then
                ' The entry takes the server file name, which is the same key the Entries lookup
                ' above uses.
                myZip.Entries.Add(mFileName, mMissingFile)
            Else
                AddLog("MainForm updateDataFile " & mMissingFile & " ---- " & mError.Message)
            End If
            ' The temporary file is removed whether the download succeeded or failed.
            If IO.File.Exists(mFileName) Then IO.File.Delete(mFileName)
            mIslenenDosyaSayisi += 1
            pgBarUpdate.Value = 100
            ' The loop runs only when the total is above zero, so there is no division by zero;
            ' with 3 of 4 done, 3 * 100 / 4 sets the bar to 75.
            pgBarUpdateOverAll.Value = mIslenenDosyaSayisi * 100 / mToplamDosyaSayisi
            pnlUpdate.Refresh()
        Next
        ' The archive is closed only after the last file, so everything added in this call is
        ' written together.
        myZip.Close()
        pnlUpdate.Visible = False
    End Sub

    ''' <summary>
    ''' Fills each task tile from the user's task whose LessonID is the active group and whose
    ''' DersTipID is the tile's place in grpTasks (1 for the first tile).
    ''' </summary>
    Private Sub showTasks()
        For Each t As C1.Win.C1Tile.Tile In grpTasks.Tiles
            Dim mDersTipID As Integer = grpTasks.Tiles.IndexOf(t) + 1
            Dim mTask As studentTasks = Nothing
            ' If several tasks match, the first is used; with no list at all, mTask stays Nothing.
            If mTasks.studentTasks IsNot Nothing Then mTask = mTasks.studentTasks.FirstOrDefault(Function(x) x.LessonID = mActiveWordGroupID And x.DersTipID = mDersTipID)
            ' A tile without a matching task takes its texts from a new studentTasks object's
            ' values.
            If mTask Is Nothing Then mTask = New studentTasks
            ' A nonzero finish date is what marks a task as completed.
            t.Text4 = If(mTask.CalismaBitisTarihi > 0, "COMPLETED!", "")
            t.Text5 = "%" & mTask.IlkTestPuani
            t.Text6 = taskDate(mTask.CalismaBaslamaTarihi)
            t.Text7 = "%" & mTask.MaksTestPuani
            t.Text8 = taskDate(mTask.CalismaBitisTarihi)
            t.Text9 = mTask.TekrarSayisi
        Next
        showGroup(grpTasks)
    End Sub

    ''' <summary>
    ''' A task date such as 20240315 reads "15/03/2024"; 0 means none.
    ''' </summary>
    Private Function taskDate(ByVal mDate As Integer) As String
        If mDate = 0 Then Return ""
        ' The invariant culture keeps the slashes on every locale; a value that is not a valid
        ' yyyyMMdd date makes ParseExact throw.
        Return Date.ParseExact(CStr(mDate), "yyyyMMdd", Globalization.CultureInfo.InvariantCulture).ToString("dd/MM/yyyy", Globalization.CultureInfo.InvariantCulture)
    End Function

    Private Sub openTask(ByVal mTile As C1.Win.C1Tile.Tile)
        ' If the token check fails, nothing opens and the main form stays visible.
        If Not checkTokenKey() Then Exit Sub
        Dim mForm As Form
        If mTile.Template Is activeMegaSpeechTask Then
            ' Tile9 to Tile12 hold the lesson's exercises 1 to 4.
            mMegaSpeechName = mTile.Text3
            ' Subtracting 7 makes the tile at index 8 exercise 1, so in group 13 it loads
            ' MegaSpeech13-1.html.
            mMegaSpeechFile = "MegaSpeech" & mActiveWordGroupID & "-" & (grpTasks.Tiles.IndexOf(mTile) - 7) & ".html"
            ' Mega Speech pages share their own archive, DataMS.dat, instead of the lesson's data
            ' file.
            updateDataFile(dataPath & "\DataMS.dat", {mMegaSpeechFile})
            mForm = MegaSpeech
        Else
            Select Case mTile.Tag
                Case "FlashCards", "WordCards"
                    mForm = FlashCards
                Case "WordTest"
                    ' The tile's IntValue picks which kind of word test WordTest runs.
                    mTestTipi = mTile.IntValue
                    mForm = WordTest
                Case "GrammarTips"
                    mForm = GrammerTips
                Case Else
                    ' A tile with an unknown tag opens nothing.
                    Exit Sub
            End Select
            ' Only the lesson-based screens read dataFile; the Mega Speech path leaves it
            ' unchanged.
            dataFile = mDataFileName
        End If
        mForm.Show()
        ' The main form is hidden, not closed, because closing it would end the application.
        Me.Hide()
    End Sub

    Private Sub btnTestData_Click(sender As Object, e As EventArgs) Handles btnTestData.Click
        TestData.Show()
        Me.Hide()
    End Sub

    Private Sub btnSifreDegistir_Click(sender As Object, e As EventArgs) Handles btnSifreDegistir.Click
        ' Filling the form lets the password panel cover the tile view until it is hidden again.
        pSifreDegistir.Dock = DockStyle.Fill
        pSifreDegistir.Visible = True
        pSifreDegistir.BringToFront()
        txtMevcutSifre.Focus()
    End Sub

    Private Sub btnSifreIptal_Click(sender As Object, e As EventArgs) Handles btnSifreIptal.Click
        pSifreDegistir.Visible = False
        ' The fields are cleared so no entered password is still there the next time the panel
        ' opens.
        txtMevcutSifre.Text = ""
        txtYeniSifre.Text = ""
        txtYeniSifreTekrar.Text = ""
    End Sub

    Private Sub btnSifreTamam_Click(sender As Object, e As EventArgs) Handles btnSifreTamam.Click
        AddLog("MainForm btnSifreTamam_Click")
        Dim mRequest As New reqChangePassword
        mRequest.islem = "sifredegistir"
        mRequest.access_token = mLoginInfo.access_token
        mRequest.sifre = txtMevcutSifre.Text
        mRequest.yenisifre = txtYeniSifre.Text
        mRequest.yenisifre2 = txtYeniSifreTekrar.Text
        Dim mResult As resChangePassword = postRequest(Of resChangePassword)(mRequest)
        ' A Nothing result ends the handler without a message and leaves the panel open.
        If mResult Is Nothing Then Exit Sub
        ' The server's result code is compared as the string "200".
        If mResult.sonuc = "200" Then
            MsgBox("Şifreniz değiştirildi.")
            ' Reusing the cancel button hides the panel and clears the three fields.
            btnSifreIptal.PerformClick()
        Else
            MsgBox(mResult.hata)
        End If
    End Sub

    Private Sub txtYeniSifreTekrar_KeyDown(sender As Object, e As KeyEventArgs) Handles txtYeniSifreTekrar.KeyDown
        If e.KeyCode = Keys.Enter Then
            btnSifreTamam.PerformClick()
            ' Suppressing the key keeps Enter from reaching the text box once the change has been
            ' submitted.
            e.SuppressKeyPress = True
        End If
    End Sub
End Class
