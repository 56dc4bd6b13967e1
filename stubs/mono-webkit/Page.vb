' Stands in for the WebKit engine's document, elements and navigation (mono-webkit.dll): the page
' is its HTML text, and an element is found by its id attribute in that text.
Namespace Mono.WebKit

    ''' <summary>The IDocument members used: the page text, its address, and elements by id.</summary>
    Public Class Page
        Friend Const Blank As String = "<html><head></head><body></body></html>"
        Friend Html As String = Blank
        Private ReadOnly mEngine As Engine

        Friend Sub New(engine As Engine)
            mEngine = engine
        End Sub

        Public Property Url As String = "about:blank"

        Public ReadOnly Property DocumentElement As IElement
            Get
                Return Dispatch.Wrap(Of IElement)(New Element(Me, Nothing))
            End Get
        End Property

        Public Function GetElementById(id As String) As IElement
            If Not FindContent(id, 0, 0) Then Return Nothing
            Return Dispatch.Wrap(Of IElement)(New Element(Me, id))
        End Function

        ''' <summary>Shows text as the page at address at once; the load completes later.</summary>
        Friend Sub Show(text As String, address As String)
            Html = text
            Url = address
            mEngine.Loaded(address)
        End Sub

        ''' <summary>
        ''' Finds the content of the element with this id: the id may be quoted with " or ' or not
        ''' at all, and the content ends at the matching closing tag of the same name (or at the end
        ''' of the body when there is none).
        ''' </summary>
        Friend Function FindContent(id As String, ByRef start As Integer, ByRef length As Integer) As Boolean
            Dim q = Regex.Escape(id)
            Dim open = Regex.Match(Html, "<([a-z][\w:-]*)[^>]*?\sid\s*=\s*(?:""" & q & """|'" & q & "'|" & q & "(?=[\s/>]))[^>]*?(/?)>", RegexOptions.IgnoreCase)
            If Not open.Success Then Return False
            start = open.Index + open.Length
            length = 0
            If open.Groups(2).Value = "/" Then Return True
            ' An element left open ends where the body ends, as a browser closes it.
            Dim bodyEnd = Html.IndexOf("</body>", start, StringComparison.OrdinalIgnoreCase)
            length = If(bodyEnd < 0, Html.Length, bodyEnd) - start
            Dim depth = 1
            Dim tag = New Regex("<(/?)" & Regex.Escape(open.Groups(1).Value) & "\b[^>]*?(/?)>", RegexOptions.IgnoreCase).Match(Html, start)
            While tag.Success
                If tag.Groups(1).Value = "/" Then
                    depth -= 1
                    If depth = 0 Then
                        length = tag.Index - start
                        Exit While
                    End If
                ElseIf tag.Groups(2).Value = "" Then
                    depth += 1
                End If
                tag = tag.NextMatch()
            End While
            Return True
        End Function
    End Class

    ''' <summary>
    ''' The IElement members used: the whole page as the document element's OuterHTML, and an
    ''' element's InnerHTML, which is written into the page text.
    ''' </summary>
    Public Class Element
        Private ReadOnly mPage As Page
        Private ReadOnly mId As String   ' Nothing for the document element
        Private mInner As String

        Friend Sub New(page As Page, id As String)
            mPage = page
            mId = id
        End Sub

        Public Property OuterHTML As String
            Get
                If mId IsNot Nothing Then Throw New NotSupportedException("OuterHTML of an element")
                Return mPage.Html
            End Get
            Set(value As String)
                If mId IsNot Nothing Then Throw New NotSupportedException("OuterHTML of an element")
                mPage.Show(value, "about:blank")
            End Set
        End Property

        Public Property InnerHTML As String
            Get
                If mId Is Nothing Then Throw New NotSupportedException("InnerHTML of the document element")
                Dim start, length As Integer
                If mPage.FindContent(mId, start, length) Then Return mPage.Html.Substring(start, length)
                Return mInner
            End Get
            Set(value As String)
                If mId Is Nothing Then Throw New NotSupportedException("InnerHTML of the document element")
                Console.Error.WriteLine("innerhtml " & mId & ": " & Regex.Replace(If(value, ""), "\r\n|\r|\n", " "))
                mInner = value
                Dim start, length As Integer
                If mPage.FindContent(mId, start, length) Then mPage.Html = mPage.Html.Remove(start, length).Insert(start, If(value, ""))
            End Set
        End Property
    End Class

    ''' <summary>The INavigation members used: Go(url), which shows a local file's text or a blank page, and Reload.</summary>
    Public Class Navigator
        Private ReadOnly mPage As Page

        Friend Sub New(page As Page)
            mPage = page
        End Sub

        Public Sub Go(url As String)
            Console.Error.WriteLine("navigate: " & url)
            Dim path = url
            Dim address As Uri = Nothing
            If File.Exists(url) Then
                Uri.TryCreate(IO.Path.GetFullPath(url), UriKind.Absolute, address)
            ElseIf Uri.TryCreate(url, UriKind.Absolute, address) AndAlso address.IsFile Then
                path = address.LocalPath
            End If
            Dim text = Page.Blank
            If File.Exists(path) Then text = File.ReadAllText(path)
            mPage.Show(text, If(address Is Nothing, "about:blank", address.AbsoluteUri))
        End Sub

        ''' <summary>
        ''' Mono reloads when a browser is shown or hidden; the page stays as it is and, as a
        ''' refresh does, completes no new load.
        ''' </summary>
        Public Sub Reload(options As ReloadOption)
        End Sub
    End Class

End Namespace
