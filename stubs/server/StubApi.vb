' Stand-in for the ObtaVio web API: the JSON calls of POST /api/json.asp?m_c=engsis&lang=tr.
' The body is a JSON object whose "islem" names the call; the answer is a JSON object whose
' "sonuc" is "200" on success, "1000" for an unknown or replaced access_token, and "400" with a
' "hata" text for everything else. Data come from data.json; passwords changed and tokens given
' out are kept in memory for the life of the server.
Friend Class StubApi

    Private Const OK As String = "200"
    Private Const TOKEN_INVALID As String = "1000"
    Private Const FAILED As String = "400"
    Private Const DATE_TIME_FORMAT As String = "dd.MM.yyyy HH:mm:ss"

    Private Class TokenInfo
        Public UserId As String
        Public ExpiresText As String
    End Class

    Private ReadOnly _lock As New Object()
    Private ReadOnly _data As JObject
    ' userid -> current password (starts from data.json, changed by sifredegistir)
    Private ReadOnly _passwords As New Dictionary(Of String, String)()
    ' access_token -> owner; a new login of the same user removes that user's previous token
    Private ReadOnly _tokens As New Dictionary(Of String, TokenInfo)()
    ' userid -> that user's current access_token
    Private ReadOnly _currentToken As New Dictionary(Of String, String)()

    ' Every call here but giris and sifreunuttum needs a valid access_token.
    Private Shared ReadOnly TokenCalls As String() = {
        "kullanicibilgi", "ogrencilevellari", "sinifbilgi", "egitmenbilgi", "temsilcibilgi",
        "ogrencigorevleri", "sifredegistir", "tokenbilgi",
        "kelimelistesi", "kelimedetaylari", "kelimeaciklamalari"}

    ' Fields of a user that are never sent back by kullanicibilgi.
    Private Shared ReadOnly PrivateUserFields As String() = {"sifre", "hesaptipi", "levellar"}

    Public Sub New(dataFile As String)
        If Not File.Exists(dataFile) Then
            Throw New FileNotFoundException("data file not found: " & dataFile, dataFile)
        End If
        _data = JObject.Parse(File.ReadAllText(dataFile, Encoding.UTF8))
        For Each user As JObject In Rows("users")
            _passwords(FieldText(user, "userid")) = FieldText(user, "sifre")
        Next
    End Sub

    ''' <summary>Answers one request body; never throws for bad input.</summary>
    Public Function Handle(body As String) As JObject
        Dim req As JObject
        Try
            req = JObject.Parse(If(body, ""))
        Catch ex As JsonException
            Return Fail("Geçersiz istek: JSON okunamadı.")
        End Try

        Dim islem As String = FieldText(req, "islem").Trim().ToLowerInvariant()

        SyncLock _lock
            Select Case islem
                Case "giris"
                    Return Login(req)
                Case "sifreunuttum"
                    Return ForgotPassword(req)
            End Select

            If Not TokenCalls.Contains(islem) Then
                Return Fail("Bilinmeyen işlem: '" & islem & "'.")
            End If

            Dim token As String = FieldText(req, "access_token")
            Dim info As TokenInfo = Nothing
            If token = "" OrElse Not _tokens.TryGetValue(token, info) Then
                Return Answer(TOKEN_INVALID, "hata", "Oturum süreniz dolmuş veya kullanıcı hesabınızla yeni bir oturum açılmış.")
            End If
            Dim caller As JObject = FindRow("users", "userid", info.UserId)

            Select Case islem
                Case "kullanicibilgi" : Return UserInfo(req, caller)
                Case "ogrencilevellari" : Return StudentLevels(req, caller)
                Case "sinifbilgi" : Return RowInfo("classes", "sinifid", FieldText(req, "sinifid"), "Sınıf bulunamadı.")
                Case "egitmenbilgi" : Return RowInfo("teachers", "egitmenid", FieldText(req, "egitmenid"), "Eğitmen bulunamadı.")
                Case "temsilcibilgi" : Return RowInfo("franchises", "temsilciid", FieldText(req, "temsilciid"), "Temsilci bulunamadı.")
                Case "ogrencigorevleri" : Return StudentTasks(caller)
                Case "sifredegistir" : Return ChangePassword(req, caller)
                Case "tokenbilgi" : Return Answer(OK, "kesinsonaermetarihi", info.ExpiresText)
                Case "kelimelistesi" : Return Words(req, "words", "wordLists")
                Case "kelimedetaylari" : Return Words(req, "wordDetails", "wordDetails")
                Case "kelimeaciklamalari" : Return Words(req, "wordExplanations", "wordExplanations")
            End Select
        End SyncLock
        Return Fail("Bilinmeyen işlem: '" & islem & "'.")
    End Function

    ' ---- giris: kullaniciadi, sifre, hesaptipi -> resLogin
    Private Function Login(req As JObject) As JObject
        Dim name As String = FieldText(req, "kullaniciadi").Trim()
        Dim user As JObject = Rows("users").FirstOrDefault(
            Function(u) String.Equals(FieldText(u, "kullaniciadi"), name, StringComparison.OrdinalIgnoreCase))
        If user Is Nothing OrElse name = "" Then Return Fail("Kullanıcı adı veya şifre hatalı.")

        Dim userId As String = FieldText(user, "userid")
        If _passwords(userId) <> FieldText(req, "sifre") Then Return Fail("Kullanıcı adı veya şifre hatalı.")
        If FieldText(user, "hesaptipi") <> FieldText(req, "hesaptipi").Trim() Then
            Return Fail("Bu hesap tipi ile giriş yapamazsınız.")
        End If
        If FieldText(user, "durum") <> "" AndAlso FieldText(user, "durum") <> "1" Then Return Fail("Hesabınız aktif değil.")
        Dim expiry As DateTime
        If DateTime.TryParseExact(FieldText(user, "sonkullanmatarihi"), "dd.MM.yyyy", CultureInfo.InvariantCulture,
                                  DateTimeStyles.None, expiry) AndAlso expiry.AddDays(1) <= DateTime.Now Then
            Return Fail("Kullanım süreniz dolmuştur.")
        End If

        ' A new login replaces the user's previous token.
        Dim oldToken As String = Nothing
        If _currentToken.TryGetValue(userId, oldToken) Then _tokens.Remove(oldToken)
        Dim token As String = Guid.NewGuid().ToString("N")
        Dim info As New TokenInfo With {
            .UserId = userId,
            .ExpiresText = DateTime.Now.AddDays(1).ToString(DATE_TIME_FORMAT, CultureInfo.InvariantCulture)}
        _tokens(token) = info
        _currentToken(userId) = token

        Dim res As New JObject()
        res("sonuc") = OK
        res("kisiid") = userId
        res("adi") = FieldText(user, "adi")
        res("soyadi") = FieldText(user, "soyadi")
        res("access_token") = token
        res("access_token_exp_date") = info.ExpiresText
        res("meganet_token") = ""
        res("meganet_kisiid") = ""
        res("hata") = ""
        Return res
    End Function

    ' ---- sifreunuttum: eposta, islemturuid -> resSifreUnuttum
    Private Function ForgotPassword(req As JObject) As JObject
        Dim mail As String = FieldText(req, "eposta").Trim()
        Dim known As Boolean = mail <> "" AndAlso Rows("users").Any(
            Function(u) String.Equals(FieldText(u, "eposta"), mail, StringComparison.OrdinalIgnoreCase))
        If Not known Then Return Fail("Bu e-posta adresine kayıtlı kullanıcı bulunamadı.")
        Return Answer(OK, "hata", "")
    End Function

    ' ---- kullanicibilgi: userid, usertype -> resUserInfo (userid empty: the token's user)
    Private Function UserInfo(req As JObject, caller As JObject) As JObject
        Dim user As JObject = UserFor(req, caller)
        If user Is Nothing Then Return Fail("Kullanıcı bulunamadı.")
        Dim res As New JObject()
        res("sonuc") = OK
        For Each p As JProperty In user.Properties()
            If Not PrivateUserFields.Contains(p.Name) Then res(p.Name) = AsText(p.Value)
        Next
        res("hata") = ""
        Return res
    End Function

    ' ---- ogrencilevellari: userid -> resStudentLevels
    Private Function StudentLevels(req As JObject, caller As JObject) As JObject
        Dim user As JObject = UserFor(req, caller)
        If user Is Nothing Then Return Fail("Kullanıcı bulunamadı.")
        Dim res As JObject = Answer(OK, "levellar", FieldText(user, "levellar"))
        res("hata") = ""
        Return res
    End Function

    ' ---- sinifbilgi / egitmenbilgi / temsilcibilgi: one row of the data file, all fields as text
    Private Function RowInfo(table As String, key As String, value As String, notFound As String) As JObject
        Dim row As JObject = FindRow(table, key, value)
        If row Is Nothing Then Return Fail(notFound)
        Dim res As New JObject()
        res("sonuc") = OK
        For Each p As JProperty In row.Properties()
            res(p.Name) = AsText(p.Value)
        Next
        res("hata") = ""
        Return res
    End Function

    ' ---- ogrencigorevleri -> resStudentTasks: the tasks of the token's user
    Private Function StudentTasks(caller As JObject) As JObject
        Dim userId As String = FieldText(caller, "userid")
        Dim list As New JArray(Rows("tasks").Where(Function(t) FieldText(t, "OgrenciID") = userId).Select(Function(t) t.DeepClone()))
        Dim res As New JObject()
        res("sonuc") = OK
        res("studentTasks") = list
        Return res
    End Function

    ' ---- sifredegistir: sifre, yenisifre, yenisifre2 -> resChangePassword
    Private Function ChangePassword(req As JObject, caller As JObject) As JObject
        Dim userId As String = FieldText(caller, "userid")
        Dim newPassword As String = FieldText(req, "yenisifre")
        If _passwords(userId) <> FieldText(req, "sifre") Then Return Fail("Mevcut şifreniz hatalı.")
        If newPassword = "" Then Return Fail("Yeni şifre boş olamaz.")
        If newPassword <> FieldText(req, "yenisifre2") Then Return Fail("Yeni şifreler birbiriyle uyuşmuyor.")
        _passwords(userId) = newPassword
        Return Answer(OK, "hata", "")
    End Function

    ' ---- kelimelistesi / kelimedetaylari / kelimeaciklamalari: word_last_modify_date
    ' Rows whose ModifyDate is greater than word_last_modify_date; all rows when it is empty.
    Private Function Words(req As JObject, table As String, answerField As String) As JObject
        Dim lastText As String = FieldText(req, "word_last_modify_date").Trim()
        Dim last As Double = Double.NegativeInfinity
        If lastText <> "" AndAlso
           Not Double.TryParse(lastText, NumberStyles.Float, CultureInfo.InvariantCulture, last) Then
            Return Fail("Geçersiz word_last_modify_date: '" & lastText & "'.")
        End If
        Dim list As New JArray(Rows(table).Where(Function(r) r.Value(Of Double)("ModifyDate") > last).Select(Function(r) r.DeepClone()))
        Dim res As New JObject()
        res("sonuc") = OK
        res(answerField) = list
        Return res
    End Function

    ' ---- helpers

    Private Function UserFor(req As JObject, caller As JObject) As JObject
        Dim userId As String = FieldText(req, "userid").Trim()
        If userId = "" Then Return caller
        Return FindRow("users", "userid", userId)
    End Function

    Private Function Rows(table As String) As IEnumerable(Of JObject)
        Dim arr = TryCast(_data(table), JArray)
        If arr Is Nothing Then Return Enumerable.Empty(Of JObject)()
        Return arr.OfType(Of JObject)()
    End Function

    Private Function FindRow(table As String, key As String, value As String) As JObject
        If value Is Nothing OrElse value.Trim() = "" Then Return Nothing
        Return Rows(table).FirstOrDefault(Function(r) FieldText(r, key) = value.Trim())
    End Function

    Private Shared Function Answer(sonuc As String, field As String, value As String) As JObject
        Dim res As New JObject()
        res("sonuc") = sonuc
        res(field) = value
        Return res
    End Function

    Private Shared Function Fail(message As String) As JObject
        Return Answer(FAILED, "hata", message)
    End Function

    ''' <summary>A field as text: "" when missing or null; numbers in invariant form.</summary>
    Private Shared Function FieldText(obj As JObject, name As String) As String
        If obj Is Nothing Then Return ""
        Return AsText(obj(name))
    End Function

    Private Shared Function AsText(tok As JToken) As String
        If tok Is Nothing OrElse tok.Type = JTokenType.Null OrElse tok.Type = JTokenType.Undefined Then Return ""
        Dim v = TryCast(tok, JValue)
        If v IsNot Nothing Then Return Convert.ToString(v.Value, CultureInfo.InvariantCulture)
        Return tok.ToString(Formatting.None)
    End Function

End Class
