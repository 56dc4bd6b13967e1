' Shows one word group at a time in two embedded browsers: one page holds each word's header, its
' English–Turkish example table and the extra details, and the other holds the words'
' explanations. On Load the form fills the group picker, prepares a speech voice and loads HTML
' templates from resources into both browsers, exposing itself to their script. Once both pages
' report complete, loadDetails fills their "content" elements, and after that each picker change
' rebuilds them. Example rows carry onclick handlers that call speechText with a cleaned copy of
' the English text.
Imports System.Speech.Synthesis
''' <summary>
''' ComVisible is required for an object used as a WebBrowser ObjectForScripting, which lets script
''' in wbDetail and wbExp reach this form's public members such as speechText.
''' </summary>
<System.Runtime.InteropServices.ComVisible(True)> _
<System.Security.Permissions.PermissionSet(System.Security.Permissions.SecurityAction.Demand, Name:="FullTrust")> _
Public Class TestData
    ''' <summary>
    ''' Highest word group ID, read once on Load; the picker offers every integer from 1 up to it.
    ''' </summary>
    Dim mMaxGroupID As Integer
    ''' <summary>
    ''' One synthesizer for the form's lifetime, reused by every speechText call.
    ''' </summary>
    Dim mSpeaker As New SpeechSynthesizer
    ''' <summary>
    ''' Stays True until wbDetail and wbExp have finished loading their pages, because loadDetails
    ''' writes into an element of each.
    ''' </summary>
    Dim firstLoad As Boolean

    ''' <summary>
    ''' Once this form is disposed, the main form is shown again.
    ''' </summary>
    Private Sub TestData_Disposed(sender As Object, e As System.EventArgs) Handles Me.Disposed
        MainForm.Show()
    End Sub
    Private Sub TestData_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        firstLoad = True
        ' If the highest ID is below 1 the loop adds nothing, but the picker text is still set to
        ' 1 below.
        mMaxGroupID = getMaxWordGroupID()
        For i As Integer = 1 To mMaxGroupID
            cbWGID.Items.Add(i)
        Next i
        ' Only sets the starting group; nothing renders yet because firstLoad is still True and
        ' the pages have not loaded.
        cbWGID.Text = 1

        If mSpeaker IsNot Nothing Then 'text to speech
            mSpeaker.SetOutputToDefaultAudioDevice()
            Try
                ' Rate 0 is normal speed on the -10 to 10 scale and Volume 100 is the maximum. If
                ' choosing a voice throws, the fallback takes the first installed voice; if that
                ' also fails (First throws when no voices are installed) the synthesizer keeps its
                ' default voice.
                mSpeaker.SelectVoiceByHints(VoiceGender.Female, VoiceAge.Adult, 0, New Globalization.CultureInfo("en-US"))
                mSpeaker.Rate = 0
                mSpeaker.Volume = 100
            Catch ex As Exception
                Try
                    mSpeaker.SelectVoice(mSpeaker.GetInstalledVoices.First.VoiceInfo.Name)
                    mSpeaker.Rate = 0
                    mSpeaker.Volume = 100
                Catch ex2 As Exception

                End Try
            End Try
        End If

        ' Each page sees this form as window.external, and each DocumentText assignment starts an
        ' asynchronous load that ends in DocumentCompleted.
        wbDetail.ObjectForScripting = Me
        wbDetail.DocumentText = My.Resources.default_fc

        wbExp.ObjectForScripting = Me
        wbExp.DocumentText = My.Resources._default
    End Sub
    ''' <summary>
    ''' Cancelling first means a new click interrupts the current speech instead of queueing behind
    ''' it; neither call waits for speech to finish.
    ''' </summary>
    Public Sub speechText(ByVal mText As String)
        If mSpeaker IsNot Nothing Then
            mSpeaker.SpeakAsyncCancelAll()
            mSpeaker.SpeakAsync(mText)
        End If
    End Sub
    ''' <summary>
    ''' wbFront collects each word's header and example table, strEkstra gathers the non-table
    ''' details of all words into one block placed after every table, and wbRear collects
    ''' explanation blocks for wbExp. Both documents must already be loaded, because the results are
    ''' written through GetElementById.
    ''' </summary>
    Private Sub loadDetails()
        Dim currentWord As lstWords
        Dim wbsonuc As String
        Dim strEkstra As String = "<div id='ekstra'>"
        Dim wbFront As String = ""
        Dim wbRear As String = ""
        ' Runs exactly once, for the group number in the picker text; CInt throws if that text is
        ' not a number.
        For i As Integer = CInt(cbWGID.Text) To CInt(cbWGID.Text)
            getWordDetails(i)
            For z As Integer = 0 To mWords.Count - 1
                currentWord = mWords(z)
                wbFront &= "<p class=headerword>[Big_Word]</p><div id=word><p><span class=bld_red>[Small_Word] </span><span class=bld>( [Word_Pron] )</span> : <span class=wordtype>( [Word_Type] )</span> [Word_Mean]</p></div><div id=tablecontainer><table id=sampletable style='border-top: #888888 1px solid; border-right: #888888 1px solid; width: 100%; border-bottom: #888888 1px solid; border-left: #888888 1px solid' cellSpacing=0 cellPadding=0><tbody><tr><td class=tableheader><strong>ENGLISH</strong></td><td class=tableheader><strong>TÜRKÇE (TURKISH)</strong></td></tr>"
                ' Replace scans the whole accumulated string, but earlier words' tokens are
                ' already filled. UCase follows the current culture, which under Turkish turns i
                ' into İ, and the inner Replace restores plain I: WordID 12 with "edit" gives "12
                ' - EDIT".
                wbFront = Replace(wbFront, "[Big_Word]", currentWord.WordID & " - " & Replace(UCase(currentWord.Word), "İ", "I"))
                wbFront = Replace(wbFront, "[Small_Word]", currentWord.Word)
                wbFront = Replace(wbFront, "[Word_Pron]", currentWord.Pronunciation)
                wbFront = Replace(wbFront, "[Word_Type]", currentWord.Type)
                wbFront = Replace(wbFront, "[Word_Mean]", currentWord.Meaning)
                ' The counter restarts at 1 for each word, so a word's first example row gets
                ' maintdeven and its second gets maintdodd; non-table details do not advance it.
                Dim intTabloSayi As Integer = 1
                Dim strRowClass As String = ""
                Dim strEkstraEtiket As String = ""
                For x As Long = 0 To currentWord.Details.Count - 1
                    If currentWord.Details(x).Type = "7" Then 'its a table row
                        If intTabloSayi Mod 2 <> 0 Then
                            strRowClass = "maintdeven"
                        Else
                            strRowClass = "maintdodd"
                        End If
                        ' clearSpeachText drops tags, double quotes and line breaks and escapes
                        ' single quotes, because the text sits in a single-quoted script string
                        ' inside a double-quoted onclick attribute.
                        wbFront &= "<tr><td class=" & strRowClass & "><div onclick="" speechText('" & clearSpeachText(currentWord.Details(x).English) & "')"" class=bgSpeaker>" & currentWord.Details(x).English & "</div></td><td class=" & strRowClass & ">" & currentWord.Details(x).Turkish & "</td></tr>"
                        intTabloSayi += 1
                    Else
                        ' Codes 1 to 6 and 8 set a label. Any other code keeps the label of this
                        ' word's previous extra detail, or an empty label if there was none.
                        Select Case currentWord.Details(x).Type 'different details to show
                            Case "1"
                                strEkstraEtiket = "SYNONYM"
                            Case "2"
                                strEkstraEtiket = "ANTONYM"
                            Case "3"
                                strEkstraEtiket = "ADJECTIVE"
                            Case "4"
                                strEkstraEtiket = "ADVERB"
                            Case "5"
                                strEkstraEtiket = "NOUN"
                            Case "6"
                                strEkstraEtiket = "VERB"
                            Case "8"
                                strEkstraEtiket = "PHRASAL VERB"
                        End Select
                        strEkstra &= "<p><span class='extratag'>" & strEkstraEtiket & " :</span> " & currentWord.Details(x).English & " (" & currentWord.Details(x).Turkish & ") </p>"
                    End If
                Next
                ' Closes this word's table; the extra details gathered so far stay in strEkstra
                ' until every word has been processed.
                wbFront &= "</tbody></table></div>"

                '####################################exp part
                For s As Integer = 0 To currentWord.Explanations.Count - 1
                    ' One block per explanation, each repeating the word's header, so a word with
                    ' three explanations shows its header three times in wbExp.
                    Dim wbExpBlock As String = "<div id='word'><p><span class='bld_red'>[WORD] </span><span class='bld'>( [W_PRO] )</span> : <span class='wordtype'>( [W_TYPE] )</span> [W_MEAN]</p></div><div id='aciklama'><p>[W_EXP]</p></div>"
                    wbExpBlock = Replace(wbExpBlock, "[WORD]", currentWord.Word)
                    wbExpBlock = Replace(wbExpBlock, "[W_PRO]", currentWord.Pronunciation)
                    wbExpBlock = Replace(wbExpBlock, "[W_TYPE]", currentWord.Type)
                    wbExpBlock = Replace(wbExpBlock, "[W_MEAN]", currentWord.Meaning)
                    wbExpBlock = Replace(wbExpBlock, "[W_EXP]", currentWord.Explanations(s).Aciklama)
                    wbRear &= wbExpBlock
                Next
            Next
        Next
        wbsonuc = wbFront & strEkstra
        ' Both assignments replace the whole content element, so a new selection fully overwrites
        ' the previous group.
        wbDetail.Document.GetElementById("content").InnerHtml = wbsonuc
        wbExp.Document.GetElementById("content").InnerHtml = wbRear
    End Sub
    ''' <summary>
    ''' The lazy pattern removes each &lt;...&gt; span on its own, so "a &lt;b&gt;big&lt;/b&gt; dog"
    ''' becomes "a big dog"; because "." does not match a line break, a tag split across lines is
    ''' left in place.
    ''' </summary>
    Public Function StripTags(ByVal html As String) As String
        ' Remove HTML tags.
        Return System.Text.RegularExpressions.Regex.Replace(html, "<.*?>", "")
    End Function
    ''' <summary>
    ''' For example, It's "fine"&lt;br&gt; becomes It\'s fine.
    ''' </summary>
    Public Function clearSpeachText(ByVal mText As String) As String
        mText = StripTags(mText)
        mText = Replace(mText, """", "")
        mText = Replace(mText, vbCr, "")
        mText = Replace(mText, vbLf, "")
        mText = Replace(mText, "'", "\'")
        Return mText
    End Function
    ''' <summary>
    ''' The content is rendered once both pages have loaded, whichever finishes last; later loads do
    ''' not render it again.
    ''' </summary>
    Private Sub wbDetail_DocumentCompleted(sender As System.Object, e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs) Handles wbDetail.DocumentCompleted, wbExp.DocumentCompleted
        If firstLoad And wbDetail.ReadyState = WebBrowserReadyState.Complete And wbExp.ReadyState = WebBrowserReadyState.Complete Then
            loadDetails()
            firstLoad = False
        End If
    End Sub
    ''' <summary>
    ''' Builds the same header, example table and extra-detail markup as loadDetails for the
    ''' selected group, but skips explanations and writes only to wbDetail, leaving wbExp as it was.
    ''' </summary>
    Private Sub loadExp()
        Dim currentWord As lstWords
        Dim wbsonuc As String
        Dim strEkstra As String = "<div id='ekstra'>"
        Dim wbFront As String = ""
        For i As Integer = CInt(cbWGID.Text) To CInt(cbWGID.Text)
            getWordDetails(i)
            For z As Integer = 0 To mWords.Count - 1
                currentWord = mWords(z)
                wbFront &= "<p class=headerword>[Big_Word]</p><div id=word><p><span class=bld_red>[Small_Word] </span><span class=bld>( [Word_Pron] )</span> : <span class=wordtype>( [Word_Type] )</span> [Word_Mean]</p></div><div id=tablecontainer><table id=sampletable style='border-top: #888888 1px solid; border-right: #888888 1px solid; width: 100%; border-bottom: #888888 1px solid; border-left: #888888 1px solid' cellSpacing=0 cellPadding=0><tbody><tr><td class=tableheader><strong>ENGLISH</strong></td><td class=tableheader><strong>TÜRKÇE (TURKISH)</strong></td></tr>"
                wbFront = Replace(wbFront, "[Big_Word]", currentWord.WordID & " - " & Replace(UCase(currentWord.Word), "İ", "I"))
                wbFront = Replace(wbFront, "[Small_Word]", currentWord.Word)
                wbFront = Replace(wbFront, "[Word_Pron]", currentWord.Pronunciation)
                wbFront = Replace(wbFront, "[Word_Type]", currentWord.Type)
                wbFront = Replace(wbFront, "[Word_Mean]", currentWord.Meaning)
                Dim intTabloSayi As Integer = 1
                Dim strRowClass As String = ""
                Dim strEkstraEtiket As String = ""
                For x As Long = 0 To currentWord.Details.Count - 1
                    If currentWord.Details(x).Type = "7" Then 'its a table row
                        If intTabloSayi Mod 2 <> 0 Then
                            strRowClass = "maintdeven"
                        Else
                            strRowClass = "maintdodd"
                        End If
                        wbFront &= "<tr><td class=" & strRowClass & "><div onclick="" speechText('" & clearSpeachText(currentWord.Details(x).English) & "')"" class=bgSpeaker>" & currentWord.Details(x).English & "</div></td><td class=" & strRowClass & ">" & currentWord.Details(x).Turkish & "</td></tr>"
                        intTabloSayi += 1
                    Else
                        Select Case currentWord.Details(x).Type 'different details to show
                            Case "1"
                                strEkstraEtiket = "SYNONYM"
                            Case "2"
                                strEkstraEtiket = "ANTONYM"
                            Case "3"
                                strEkstraEtiket = "ADJECTIVE"
                            Case "4"
                                strEkstraEtiket = "ADVERB"
                            Case "5"
                                strEkstraEtiket = "NOUN"
                            Case "6"
                                strEkstraEtiket = "VERB"
                            Case "8"
                                strEkstraEtiket = "PHRASAL VERB"
                        End Select
                        strEkstra &= "<p><span class='extratag'>" & strEkstraEtiket & " :</span> " & currentWord.Details(x).English & " (" & currentWord.Details(x).Turkish & ") </p>"
                    End If
                Next
                wbFront &= "</tbody></table></div>"
            Next
        Next
        wbsonuc = wbFront & strEkstra
        wbDetail.Document.GetElementById("content").InnerHtml = wbsonuc
    End Sub
    ''' <summary>
    ''' Ignored until the first render, because the content elements the rebuild writes into may not
    ''' exist before both pages finish loading.
    ''' </summary>
    Private Sub cbWGID_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cbWGID.SelectedIndexChanged
        If Not firstLoad Then
            loadDetails()
        End If
    End Sub
    Public Sub ContentTopChanged()

    End Sub
End Class
