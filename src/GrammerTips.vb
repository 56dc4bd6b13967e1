Imports C1.Win.C1FlexGrid

''' <summary>
''' Shows grammar tips for the active level and lesson in an embedded browser, beneath a one-row
''' breadcrumb grid. Loading fills in the user's name, builds the grid and starts navigation.
''' Disposal logs the event and shows MainForm again, so closing this form returns to the main
''' screen.
''' </summary>
Public Class GrammerTips

    Private Sub GrammerTips_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        AddLog("Grammar Tips GrammerTips_Disposed.")
        MainForm.Show()
    End Sub

    Private Sub GrammerTips_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        lbl_userName.Text = mUserInfo.adi & " " & mUserInfo.soyadi

        ' The single row has nine columns. Even indices 0–6 hold text and odd indices 1–7 hold
        ' 19-pixel icons. Column 8 stretches to fill the remaining width.
        With FG_Navigation
            ' Each deeper level gets a lighter gray, and the grid background is lighter still.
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

            ' Columns 4 and 6 both use level3, so the last two crumbs share a shade.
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
            .SetData(0, 6, "Grammer Tips")

        End With

        ' The query carries the level, the lesson as ders, and the login token. Navigate returns
        ' before the page finishes loading.
        webGrammerTips.Navigate("https://www.englishcourse.example/portal/api/load_grammar_tips.asp?level=" & mActiveLevel & "&ders=" & mActiveLesson & "&access_token=" & mLoginInfo.access_token)

    End Sub
End Class
