''' <summary>
''' Shows the active lesson's Mega Speech page in a web browser control, reading it from a
''' password-protected zip archive. Load sets dataFile and builds a one-row navigation grid. Shown
''' and every exercise selection change call loadWordData, which extracts the entry named by
''' mMegaSpeechFile into the data folder and navigates the browser to that copy. When the page
''' finishes loading, the copy is deleted, so it stays on disk only until DocumentCompleted.
''' Disposing the form shows MainForm again. Load runs before Shown, so dataFile is already set when
''' loadWordData first runs.
''' </summary>
Public Class MegaSpeech

    Private Sub MegaSpeech_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        AddLog("MegaSpeech MegaSpeech_Disposed")
        MainForm.Show()
    End Sub

    Private Sub MegaSpeech_Load(sender As Object, e As EventArgs) Handles Me.Load
        dataFile = dataPath & "\DataMS.dat"
        lbl_userName.Text = mUserInfo.adi & " " & mUserInfo.soyadi
        With FG_Navigation
            .Styles.Add("level1")
            .Styles("level1").BackColor = Color.FromArgb(105, 117, 122)
            .Styles.Add("level2")
            .Styles("level2").BackColor = Color.FromArgb(125, 139, 145)
            .Styles.Add("level3")
            .Styles("level3").BackColor = Color.FromArgb(145, 161, 168)

            ' The grid is a single non-fixed row of nine columns. Even columns 0 to 6 are
            ' 175-pixel text cells styled from darker to lighter. Odd columns 1 to 7 are 19-pixel
            ' image cells. Column 8 fills the remaining width through ExtendLastCol.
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
            .SetData(0, 2, "Mega Speech")
            .SetData(0, 4, "Lesson " & mActiveLesson)
            .SetData(0, 6, mMegaSpeechName)

        End With
    End Sub
    Dim myZip As C1.C1Zip.C1ZipFile
    Private Sub loadWordData()
        myZip = New C1.C1Zip.C1ZipFile
        myZip.Password = mDataPass
        myZip.Open(dataFile)
        Dim mEntry As C1.C1Zip.C1ZipEntry = myZip.Entries.Item(mMegaSpeechFile)

        If mEntry IsNot Nothing Then
            mExtractedFileName = dataPath & "\" & mMegaSpeechFile
            mEntry.Extract(mExtractedFileName)
            WebMegaSpeech.Navigate(mExtractedFileName)
        Else
            WebMegaSpeech.Navigate("")
        End If
        myZip.Close()
    End Sub
    Dim mExtractedFileName As String
    
    Private Sub WebMegaSpeech_DocumentCompleted(sender As Object, e As WebBrowserDocumentCompletedEventArgs) Handles WebMegaSpeech.DocumentCompleted
        ' Deletes the extracted copy once the browser has finished with it. The path is only
        ' assigned in loadWordData, when an entry is found.
        If mExtractedFileName IsNot Nothing Then System.IO.File.Delete(mExtractedFileName)
    End Sub

    Private Sub listExercises_SelectedIndexChanged(sender As Object, e As EventArgs) Handles listExercises.SelectedIndexChanged
        loadWordData()
    End Sub

    Private Sub MegaSpeech_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        loadWordData()
    End Sub
End Class
