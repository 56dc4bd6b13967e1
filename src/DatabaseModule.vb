Imports System.Data.SQLite
Imports C1.C1Zip
''' <summary>
''' Keeps a local, password-protected SQLite copy of word, word-detail and explanation data in step
''' with a server, and loads it into shared arrays for the rest of the program. prepareDatabase is
''' the entry point: when the database file is missing it starts an asynchronous download of a
''' zipped copy and the download-completed handler carries on, otherwise it goes straight to
''' createDatabaseConnection. That method opens the one shared dbConnection, makes sure the three
''' tables exist, then calls getCurrentData once per table. getCurrentData asks the server for rows
''' newer than the newest local ModifyDate and upserts them, moving Login.pgBar through thirds.
''' getLessons, getWordDetails, getMaxWordGroupID and checkIfFileExists all expect dbConnection to
''' be open already.
''' </summary>
Module DatabaseModule
    ''' <summary>
    ''' Single connection shared by every method here; it gets a new ConnectionString before each
    ''' Open, first without a password in setDBPassword and then with one in
    ''' createDatabaseConnection.
    ''' </summary>
    Public dbConnection As New SQLiteConnection
    ''' <summary>
    ''' Set by veriTabaniDosyasiYukle and read back in update_DBDownloadCompleted, so it carries the
    ''' zip path across the asynchronous download.
    ''' </summary>
    Dim databaseZipFile As String = ""
    ''' <summary>
    ''' Set only in prepareDatabase, so prepareDatabase must run before any other method that opens
    ''' or recreates the file.
    ''' </summary>
    Dim DBFile As String = ""
    ''' <summary>
    ''' Given to a newly created file by setDBPassword and sent in the connection string by
    ''' createDatabaseConnection, so both places use this one value.
    ''' </summary>
    Dim dbPassword = "<DB_PASSWORD>"
    ''' <summary>
    ''' Counts calls to createDatabaseConnection over the life of the process; nothing in this
    ''' module resets it, so a successful open also uses up one of the three attempts.
    ''' </summary>
    Dim mConnectionTryCount As Integer = 0
    Public Sub prepareDatabase()
        If Not IO.Directory.Exists(dataPath) Then
            IO.Directory.CreateDirectory(dataPath)
        End If

        DBFile = dataPath + "\ObtaVioWords.db3"
        ' A missing file takes the download path, which returns at once and opens the connection
        ' later from the download-completed handler; an existing file is opened right away.
        If Not IO.File.Exists(DBFile) Then
            veriTabaniDosyasiYukle()
        Else
            createDatabaseConnection()
        End If
    End Sub

    Public Sub createDatabaseConnection()
        Dim mQuery As String
        mConnectionTryCount = mConnectionTryCount + 1
        ' Each failed table creation deletes the file and comes back through prepareDatabase, so
        ' this guard stops the loop on the fourth call: 0 / 0 is a Double division giving NaN, and
        ' storing NaN back into an Integer throws OverflowException.
        If mConnectionTryCount > 3 Then
            AddLog("Database bağlantısı 3 kezden fazla denendi. Bağlantı kurulamıyor.")
            Dim x As Integer = 0
            x = x / x
        End If

        ' New=False expects an existing file, and the password here has to match the one
        ' setDBPassword gave to a newly created file.
        dbConnection.ConnectionString = "Data Source=" + DBFile + ";Version=3;New=False;Compress=True;Password=" & dbPassword & ";"
        dbConnection.Open()

        'Check if words table exits..
        Try
            ' INTEGER PRIMARY KEY ON CONFLICT REPLACE makes a row with an existing WordID replace
            ' the old one, which lets the update methods resend changed records. Any failure here
            ' marks the file as unusable: it is closed, deleted and prepared again from a fresh
            ' download, and that counts as another attempt against mConnectionTryCount.
            mQuery = "CREATE TABLE If Not Exists words(WordID INTEGER PRIMARY KEY ON CONFLICT REPLACE, WordsGrupID INTEGER, Word VARCHAR(50), Type VARCHAR(50), Pronunciation VARCHAR(50), Meaning VARCHAR(500), English_Meaning VARCHAR(500), Alternatives Integer, Level INTEGER, Lesson INTEGER, Silindi INTEGER, ModifyDate INTEGER);"
            Dim cmd As New SQLiteCommand(mQuery, dbConnection)
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            dbConnection.Close()
            IO.File.Delete(DBFile)
            prepareDatabase()
            Exit Sub
        End Try

        'Check if words_details table exits..
        Try
            ' Same create-or-recover pattern as the words table; detail rows point back to words
            ' through WordID.
            mQuery = "CREATE TABLE If Not Exists words_details(WordDetailID INTEGER PRIMARY KEY ON CONFLICT REPLACE, WordID INTEGER, SiraNo INTEGER, Type INTEGER, English VARCHAR(255), Turkish VARCHAR(255), Silindi INTEGER, ModifyDate INTEGER);"
            Dim cmd As New SQLiteCommand(mQuery, dbConnection)
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            dbConnection.Close()
            IO.File.Delete(DBFile)
            prepareDatabase()
            Exit Sub
        End Try

        'Check if word_explanations table exits..
        Try
            mQuery = "CREATE TABLE If Not Exists word_explanations(WordExplanationID INTEGER PRIMARY KEY ON CONFLICT REPLACE, WordID INTEGER, SiraNo INTEGER, LinkWord VARCHAR(255), Aciklama TEXT, WC_Resim VARCHAR(255), FC_Resim VARCHAR(255), SesDosyasi VARCHAR(255), Silindi INTEGER, ModifyDate INTEGER);"
            Dim cmd As New SQLiteCommand(mQuery, dbConnection)
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            dbConnection.Close()
            IO.File.Delete(DBFile)
            prepareDatabase()
            Exit Sub
        End Try

        Login.lbStatus.Text = "Veri dosyaları güncelleniyor. Lütfen Bekleyiniz."
        Login.lbStatus.Refresh()
        ' The three fetches run in this fixed order because each update method fills a fixed third
        ' of the progress bar: words up to 33, details up to 67, explanations up to 100.
        getCurrentData("kelimelistesi", True)
        getCurrentData("kelimedetaylari", True)
        getCurrentData("kelimeaciklamalari", True)
        Login.veriGuncellemeTamamlandi()
    End Sub

    ''' <summary>
    ''' Fetches and stores the changes for one table: dataType selects both the table whose newest
    ''' ModifyDate is sent and the update method that consumes the reply.
    ''' </summary>
    Public Sub getCurrentData(ByVal dataType As String, ByVal showProgress As Boolean)
        Dim mData As New reqWordList
        mData.islem = dataType
        mData.word_last_modify_date = ""
        mData.access_token = mLoginInfo.access_token

        'Get Current word modify last date
        Dim mQuery As String = ""
        Select Case dataType
            Case "kelimelistesi"
                mQuery = "Select MAX(ModifyDate) As LastDate From words;"
            Case "kelimedetaylari"
                mQuery = "Select MAX(ModifyDate) As LastDate From words_details;"
            Case "kelimeaciklamalari"
                mQuery = "Select MAX(ModifyDate) As LastDate From word_explanations;"
        End Select

        Dim cmd As New SQLiteCommand(mQuery, dbConnection)
        Dim dr As SQLiteDataReader = cmd.ExecuteReader()
        While dr.Read()
            ' On an empty table MAX returns NULL, and concatenating DBNull with an empty string
            ' gives an empty string, so word_last_modify_date stays empty in that case.
            mData.word_last_modify_date = dr(0) & ""
        End While
        dr.Close()
        Dim mPostJSON As String = Newtonsoft.Json.JsonConvert.SerializeObject(mData)
        ' The request goes to the same URL for every dataType; only the islem and date fields in
        ' the posted JSON differ.
        Dim sRes As resWebRequest = wRequest(serverURL + loginPagesURL, "POST", "application/json; encoding='utf-8'", mPostJSON)

        ' statusCode is compared as text; 1001 and 1002 are shown under WebException and Exception
        ' labels, and any other code is shown as an HTTP error together with the URL.
        Select Case sRes.statusCode
            Case "200"
                'dataType : kelimelistesi
                'dataType : kelimedetaylari
                'dataType : kelimeaciklamalari
                Select Case dataType
                    Case "kelimelistesi"
                        mCurrentWordList = Newtonsoft.Json.JsonConvert.DeserializeObject(Of resWordList)(sRes.postData)
                        ' After the HTTP status, sonuc inside the body is checked too: only 200
                        ' writes rows, 1000 asks the user to sign in again and ends the process,
                        ' and any other value leaves the table unchanged without a message.
                        Select Case mCurrentWordList.sonuc
                            Case "200"
                                updateWordList(showProgress)
                            Case "1000"
                                MsgBox("Oturum süreniz dolmuş veya kullanıcı hesabınızla yeni bir oturum açılmış." & vbNewLine & "Tekrar giriş yapmalısınız!")
                                Environment.Exit(0)
                        End Select
                    Case "kelimedetaylari"
                        mCurrentWordDetails = Newtonsoft.Json.JsonConvert.DeserializeObject(Of resWordDetails)(sRes.postData)
                        Select Case mCurrentWordDetails.sonuc
                            Case "200"
                                updateWordDetails(showProgress)
                            Case "1000"
                                MsgBox("Oturum süreniz dolmuş veya kullanıcı hesabınızla yeni bir oturum açılmış." & vbNewLine & "Tekrar giriş yapmalısınız!")
                                Environment.Exit(0)
                        End Select
                    Case "kelimeaciklamalari"
                        mCurrentWordExplanations = Newtonsoft.Json.JsonConvert.DeserializeObject(Of resWordExplanations)(sRes.postData)
                        Select Case mCurrentWordExplanations.sonuc
                            Case "200"
                                updateWordExplanations(showProgress)
                            Case "1000"
                                MsgBox("Oturum süreniz dolmuş veya kullanıcı hesabınızla yeni bir oturum açılmış." & vbNewLine & "Tekrar giriş yapmalısınız!")
                                Environment.Exit(0)
                        End Select
                End Select
            Case "1001"
                MsgBox("Web WebException : " & vbNewLine & sRes.postData)
            Case "1002"
                MsgBox("Exception : " & vbNewLine & sRes.postData)
            Case Else
                MsgBox("HTTP Error : " & vbNewLine & serverURL + loginPagesURL & vbNewLine & sRes.postData)
        End Select
    End Sub

    ''' <summary>
    ''' Upserts every received word and then clears mCurrentWordList, so it has to run right after
    ''' getCurrentData fills that field.
    ''' </summary>
    Public Sub updateWordList(ByVal showProgress As Boolean)
        Dim mQuery As String
        Dim pgCount As Double = 0

        For Each wItem In mCurrentWordList.wordLists
            ' Numeric fields are concatenated into the SQL, while text fields go through
            ' parameters. ModifyDate is sent as a quoted literal, and the column's INTEGER
            ' affinity stores integer-looking text as an integer, so MAX(ModifyDate) in
            ' getCurrentData compares numbers.
            mQuery = "INSERT Or Replace INTO words (WordID, WordsGrupID, Word, Type, Pronunciation, Meaning, English_Meaning, Alternatives, Level, Lesson, Silindi, ModifyDate) VALUES(" & wItem.WordID & ", " & wItem.WordsGrupID & ",@Word,@Type,@Pronunciation,@Meaning,@English_Meaning," & wItem.Alternatives & "," & wItem.Level & "," & wItem.Lesson & "," & wItem.Silindi & ",'" & wItem.ModifyDate & "');"

            Dim cmd As New SQLiteCommand(mQuery, dbConnection)
            cmd.Parameters.AddWithValue("@Word", wItem.Word & "")
            cmd.Parameters.AddWithValue("@Type", wItem.Type & "")
            cmd.Parameters.AddWithValue("@Pronunciation", wItem.Pronunciation & "")
            cmd.Parameters.AddWithValue("@Meaning", wItem.Meaning & "")
            cmd.Parameters.AddWithValue("@English_Meaning", wItem.English_Meaning & "")
            cmd.ExecuteNonQuery()

            If showProgress = True Then
                pgCount = pgCount + 1
                ' Words fill the first third of the bar: after 50 of 200 items the value is 50 /
                ' 200 * 33.3333 = 8.33, which becomes 8 when assigned to the Integer Value
                ' property. An empty list never enters the loop, so Count is never zero in this
                ' division.
                Dim progressValue As Double = 0 + pgCount / mCurrentWordList.wordLists.Count * 33.3333
                If progressValue > 100 Then progressValue = 100
                Login.pgBar.Value = progressValue
            End If
        Next
        mCurrentWordList = Nothing
    End Sub

    Public Sub updateWordDetails(ByVal showProgress As Boolean)
        Dim mQuery As String
        Dim pgCount As Double = 0
        For Each wItem As wordDetails In mCurrentWordDetails.wordDetails
            mQuery = "INSERT Or Replace INTO words_details (WordDetailID, WordID, SiraNo, Type, English, Turkish, Silindi, ModifyDate) VALUES(" & wItem.WordDetailID & ", " & wItem.WordID & "," & wItem.SiraNo & "," & wItem.Type & ",@English,@Turkish," & wItem.Silindi & ",'" & wItem.ModifyDate & "');"
            Dim cmd As New SQLiteCommand(mQuery, dbConnection)
            cmd.Parameters.AddWithValue("@English", wItem.English & "")
            cmd.Parameters.AddWithValue("@Turkish", wItem.Turkish & "")
            cmd.ExecuteNonQuery()

            If showProgress = True Then
                pgCount = pgCount + 1
                ' Details start where words stopped: the last item gives 33.33333 + 33.3333 =
                ' 66.67, which is stored as 67.
                Dim progressValue As Double = 33.33333 + pgCount / mCurrentWordDetails.wordDetails.Count * 33.3333
                If progressValue > 100 Then progressValue = 100
                Login.pgBar.Value = progressValue
            End If
        Next
        mCurrentWordDetails = Nothing
    End Sub

    Public Sub updateWordExplanations(ByVal showProgress As Boolean)
        Dim mQuery As String
        Dim pgCount As Double = 0
        For Each wItem In mCurrentWordExplanations.wordExplanations
            mQuery = "INSERT Or Replace INTO word_explanations (WordExplanationID, WordID, SiraNo, LinkWord, Aciklama, WC_Resim, FC_Resim, SesDosyasi, Silindi, ModifyDate) VALUES(" & wItem.WordExplanationID & ", " & wItem.WordID & "," & wItem.SiraNo & ",@LinkWord,@Aciklama,@WC_Resim,@FC_Resim,@SesDosyasi," & wItem.Silindi & ",'" & wItem.ModifyDate & "');"
            Dim cmd As New SQLiteCommand(mQuery, dbConnection)
            cmd.Parameters.AddWithValue("@LinkWord", wItem.LinkWord & "")
            cmd.Parameters.AddWithValue("@Aciklama", wItem.Aciklama & "")
            cmd.Parameters.AddWithValue("@WC_Resim", wItem.WC_Resim & "")
            cmd.Parameters.AddWithValue("@FC_Resim", wItem.FC_Resim & "")
            cmd.Parameters.AddWithValue("@SesDosyasi", wItem.SesDosyasi & "")
            cmd.ExecuteNonQuery()

            If showProgress = True Then
                pgCount = pgCount + 1
                ' The last explanation gives 66.6666666 + 33.3333 = 99.9999666, which rounds to
                ' 100 on assignment, so the bar ends full.
                Dim progressValue As Double = 66.6666666 + pgCount / mCurrentWordExplanations.wordExplanations.Count * 33.3333
                If progressValue > 100 Then progressValue = 100
                Login.pgBar.Value = progressValue
            End If
        Next
        mCurrentWordExplanations = Nothing
    End Sub

    ''' <summary>
    ''' Starts the download and returns at once; the progress handler moves Login.pgBar as bytes
    ''' arrive, and the completed handler unpacks the file and opens the connection.
    ''' </summary>
    Private Sub veriTabaniDosyasiYukle()
        Dim client As New Net.WebClient
        Dim downloadURL As String = "https://www.wordsdata.example/data/ObtaVioWords.zip"
        databaseZipFile = dataPath + "\ObtaVioWords.zip"
        AddHandler client.DownloadProgressChanged, AddressOf update_DBProgressChanged
        AddHandler client.DownloadFileCompleted, AddressOf update_DBDownloadCompleted
        Login.lbStatus.Text = "Veri dosyaları yükleniyor. Lütfen Bekleyiniz."
        Login.lbStatus.Refresh()
        client.DownloadFileAsync(New Uri(downloadURL), databaseZipFile)
    End Sub
    Private Sub update_DBProgressChanged(sender As Object, e As System.Net.DownloadProgressChangedEventArgs)
        Dim rBytes As Double
        Dim tBytes As Double
        rBytes = e.BytesReceived
        tBytes = e.TotalBytesToReceive
        ' TotalBytesToReceive is -1 when the size is unknown, so the percentage is applied only
        ' when the total is positive; for example, 512000 of 2048000 bytes shows 25.
        Dim perc = (rBytes / tBytes) * 100
        If tBytes > 0 Then Login.pgBar.Value = CInt(Math.Truncate(perc))
    End Sub

    Private Sub update_DBDownloadCompleted(sender As Object, e As System.ComponentModel.AsyncCompletedEventArgs)
        ' The branch depends only on whether the zip is on disk. Without it, an empty encrypted
        ' file is created, createDatabaseConnection builds the tables, and the sync starts with an
        ' empty last date.
        If Not IO.File.Exists(databaseZipFile) Then 'BoŞ Veri Tabanı
            IO.File.Delete(DBFile)
            SQLiteConnection.CreateFile(DBFile)
            setDBPassword()
        Else
            'unzip file that we downloaded
            Dim zip As New C1ZipFile()
            Try
                zip.Open(databaseZipFile)
                ' Only the database entry is extracted, straight to DBFile; a damaged archive or a
                ' missing entry ends up in the catch below.
                zip.Entries("ObtaVioWords.db3").Extract(DBFile)
                zip.Close()
                zip = Nothing
                IO.File.Delete(databaseZipFile)
            Catch exp As Exception
                ' The zip is removed on this path as well, and the database is recreated empty and
                ' encrypted, the same as when no zip was downloaded.
                IO.File.Delete(databaseZipFile)

                'Zip Dosyası Bozuk
                IO.File.Delete(DBFile)
                SQLiteConnection.CreateFile(DBFile)
                setDBPassword()
            End Try
        End If

        ' Runs for every outcome; a file that still cannot be used sends control back through
        ' prepareDatabase, limited by mConnectionTryCount.
        createDatabaseConnection()
    End Sub
    ''' <summary>
    ''' Opens the new file without a password, encrypts it with dbPassword and closes it again, so
    ''' createDatabaseConnection can reopen it with the password in its connection string.
    ''' </summary>
    Private Sub setDBPassword()
        dbConnection.ConnectionString = "Data Source=" + DBFile + ";Version=3;New=False;Compress=True;"
        dbConnection.Open()
        dbConnection.ChangePassword(dbPassword)
        dbConnection.Close()
    End Sub

    ''' <summary>
    ''' Builds mLessons with one entry per word group, counting only rows whose Silindi is 0, in
    ''' ascending WordsGrupID order.
    ''' </summary>
    Public Sub getLessons()
        Dim mQuery As String = ""

        'Get Lessons..
        Dim lessonCounter As Integer = 0
        mQuery = "Select WordsGrupID,COUNT(WordID) As WordCount From words Where Silindi=0 Group By WordsGrupID Order By WordsGrupID;"
        Dim cmd As New SQLiteCommand(mQuery, dbConnection)
        Dim drLesson As SQLiteDataReader = cmd.ExecuteReader()
        While drLesson.Read()
            Dim lItem As New lstLessons
            lItem.WordsGrupID = drLesson.Item("WordsGrupID")
            lItem.wordCount = drLesson.Item("WordCount")
            ' ReDim Preserve grows the array by one element per row, so it ends with exactly as
            ' many elements as rows; when there are no rows it is left untouched and keeps its
            ' earlier contents.
            ReDim Preserve mLessons(lessonCounter)
            mLessons(lessonCounter) = lItem
            lessonCounter = lessonCounter + 1
        End While
        drLesson.Close()
    End Sub

    ''' <summary>
    ''' Loads every word of one group whose Silindi is 0 into mWords, each with its own details and
    ''' explanations arrays, by running two more queries for each word while the word reader is
    ''' still open.
    ''' </summary>
    Public Sub getWordDetails(mWordGroupID As Integer)

        Dim mQuery As String = ""
        Dim wordCounter As Integer = 0
        Dim detailsCounter As Integer = 0
        Dim explanationsCounter As Integer = 0

        ' Erase sets mWords to Nothing, so a group with no words leaves it Nothing rather than an
        ' empty array.
        Erase mWords

        'Get Words...
        mQuery = "Select * From words Where Silindi=0 And WordsGrupID=" & mWordGroupID & " Order By WordsGrupID,Word;"
        ' The query, with the group id concatenated in, is logged before it runs; because the
        ' group is fixed, its ORDER BY effectively sorts words alphabetically.
        AddLog(mQuery)
        Dim cmd As New SQLiteCommand(mQuery, dbConnection)
        Dim drWords As SQLiteDataReader = cmd.ExecuteReader()
        While drWords.Read()
            'Setup mWord
            Dim mWord As New lstWords
            mWord.WordID = drWords("WordID")
            mWord.WordsGrupID = drWords("WordsGrupID")
            mWord.Word = drWords("Word")
            mWord.Type = drWords("Type")
            mWord.Pronunciation = drWords("Pronunciation")
            mWord.Meaning = drWords("Meaning")
            ReDim Preserve mWords(wordCounter)
            mWords(wordCounter) = mWord

            'Get Details
            Dim mDetails() As lstWordsDetails = Nothing
            ' mDetails starts as Nothing for each word, so a word without details gets Nothing in
            ' Details; details come back in no set order, while explanations below are sorted by
            ' SiraNo.
            detailsCounter = 0
            mQuery = "Select * From words_details Where Silindi=0 And WordID=" & drWords("WordID") & ";"
            Dim cmdDetail As New SQLiteCommand(mQuery, dbConnection)
            Dim drDetails As SQLiteDataReader = cmdDetail.ExecuteReader()
            While drDetails.Read()
                Dim mDetail As New lstWordsDetails
                mDetail.WordDetailID = drDetails.Item("WordDetailID")
                mDetail.WordID = drDetails.Item("WordID")
                mDetail.SiraNo = drDetails.Item("SiraNo")
                mDetail.Type = drDetails.Item("Type")
                mDetail.English = drDetails.Item("English")
                mDetail.Turkish = drDetails.Item("Turkish")
                ReDim Preserve mDetails(detailsCounter)
                mDetails(detailsCounter) = mDetail
                detailsCounter = detailsCounter + 1
            End While
            drDetails.Close()
            mWords(wordCounter).Details = mDetails

            'Get Explanations
            Dim mExplanations() As lstWordsExplanations = Nothing
            explanationsCounter = 0
            mQuery = "Select * From word_explanations Where Silindi=0 And WordID=" & drWords("WordID") & " Order By SiraNo;"
            Dim cmdExplanations As New SQLiteCommand(mQuery, dbConnection)
            Dim drExp As SQLiteDataReader = cmdExplanations.ExecuteReader()
            While drExp.Read()
                Dim mExplanation As New lstWordsExplanations
                mExplanation.WordExplanationID = drExp("WordExplanationID")
                mExplanation.WordID = drExp("WordID")
                mExplanation.SiraNo = drExp("SiraNo")
                mExplanation.LinkWord = drExp("LinkWord")
                mExplanation.Aciklama = drExp("Aciklama")
                mExplanation.WC_Resim = drExp("WC_Resim")
                mExplanation.FC_Resim = drExp("FC_Resim")
                mExplanation.SesDosyasi = drExp("SesDosyasi")
                ReDim Preserve mExplanations(explanationsCounter)
                mExplanations(explanationsCounter) = mExplanation
                explanationsCounter = explanationsCounter + 1
            End While
            drExp.Close()
            mWords(wordCounter).Explanations = mExplanations

            wordCounter = wordCounter + 1
        End While
        drWords.Close()
    End Sub

    ''' <summary>
    ''' Returns the highest WordsGrupID in the table, deleted rows included, or 0 when the table is
    ''' empty and MAX yields NULL.
    ''' </summary>
    Public Function getMaxWordGroupID() As Integer
        Dim mQuery As String = ""
        getMaxWordGroupID = 0
        'Get highest word group id
        mQuery = "Select MAX(WordsGrupID) As MaxGroup From words;"
        Dim cmd As New SQLiteCommand(mQuery, dbConnection)
        Dim dr As SQLiteDataReader = cmd.ExecuteReader()
        While dr.Read()
            If Not IsDBNull(dr(0)) Then getMaxWordGroupID = dr(0)
        End While
        dr.Close()
    End Function

    ''' <summary>
    ''' Answers whether a file name is still referenced by an explanation whose Silindi is 0, not
    ''' whether the file is on disk: mType picks the column, wc for WC_Resim, fc for FC_Resim and sn
    ''' for SesDosyasi.
    ''' </summary>
    Public Function checkIfFileExists(ByVal mType As String, ByVal mFileName As String) As Boolean
        Dim mQuery As String = ""
        Dim dr As SQLiteDataReader
        'Find explanation that uses the file
        Select Case mType
            Case "wc"
                mQuery = "Select * From word_explanations Where WC_Resim = @FileName And Silindi = 0;"
            Case "fc"
                mQuery = "Select * From word_explanations Where FC_Resim = @FileName And Silindi = 0;"
            Case "sn"
                mQuery = "Select * From word_explanations Where SesDosyasi = @FileName And Silindi = 0;"
        End Select

        Dim lastWordExpID = ""
        Dim cmd As New SQLiteCommand(mQuery, dbConnection)
        cmd.Parameters.AddWithValue("@FileName", mFileName & "")
        dr = cmd.ExecuteReader()
        While dr.Read()
            lastWordExpID = dr("WordExplanationID") & ""
        End While
        dr.Close()

        ' Only whether any row matched matters; the loop keeps the last WordExplanationID just so
        ' that a match leaves the string non-empty.
        checkIfFileExists = Not lastWordExpID = ""
    End Function
End Module
