Imports System.Windows.Forms
Imports Newtonsoft.Json
Imports System.Security.Cryptography
Imports System.Text
Imports System.Text.RegularExpressions
Imports System.IO
Imports System.Net
Imports System.Reflection
''' <summary>
''' Holds the app's client-side state and the JSON contracts it exchanges with a single JSON
''' endpoint, plus helpers that gather machine details and keep an in-memory log. Each exchange
''' pairs a req class, serialized by postRequest, with a res class that postRequest deserializes.
''' Almost every res field is typed String, so status codes such as sonuc are compared as text like
''' "200". checkTokenKey needs mLoginInfo to be set by an earlier login call, because it reads
''' access_token from it and writes the refreshed expiry back into it. GetSystemInfo fills the
''' shared mSystemInfo object from DNS, an IP-echo web page and several WMI queries, and any WMI
''' section that throws keeps whatever it had gathered so far.
''' </summary>
Module MainModule

    ''' <summary>
    ''' Request body for a version check; it carries the client version as a string, while
    ''' appVersion below is an Integer.
    ''' </summary>
    Public Class reqVersionCheck
        Public Property versiyon As String
    End Class
    ''' <summary>
    ''' Version-check answer, kept in mVersionInfo; path and updaterpath are plain strings, so any
    ''' URL or file meaning comes from the code that reads them.
    ''' </summary>
    Public Class resVersionCheck
        Public Property sonuc As String
        Public Property path As String
        Public Property updaterpath As String
    End Class
    ''' <summary>
    ''' Login request; islem picks the server operation, as it does in every req class here.
    ''' </summary>
    Public Class reqLogin
        Public Property islem As String
        Public Property kullaniciadi As String
        Public Property sifre As String
        Public Property hesaptipi As String
    End Class
    ''' <summary>
    ''' Login answer stored in mLoginInfo. Its access_token is reused by every later token-bearing
    ''' request, and checkTokenKey overwrites access_token_exp_date in place.
    ''' </summary>
    Public Class resLogin
        Public Property sonuc As String
        Public Property kisiid As String
        Public Property adi As String
        Public Property soyadi As String
        Public Property access_token As String
        Public Property access_token_exp_date As String
        Public Property meganet_token As String
        Public Property meganet_kisiid As String
        Public Property hata As String
    End Class
    Public Class reqUserInfo
        Public Property islem As String
        Public Property userid As String
        Public Property usertype As String
        Public Property access_token As String
    End Class
    ''' <summary>
    ''' User profile answer; dates arrive both as text and as a _DBL companion string, and both stay
    ''' strings here.
    ''' </summary>
    Public Class resUserInfo
        Public Property sonuc As String
        Public Property userid As String
        Public Property durum As String
        Public Property eklenmetarihi As String
        Public Property eklenmetarihi_DBL As String
        Public Property sonkullanmatarihi As String
        Public Property sonkullanmatarihi_DBL As String
        Public Property adi As String
        Public Property soyadi As String
        Public Property eposta As String
        Public Property kimlikno As String
        Public Property gsm As String
        Public Property dtarihgun As String
        Public Property dtarihay As String
        Public Property dtarihyil As String
        Public Property cinsiyet As String
        Public Property tcyok As String
        Public Property gsm2 As String
        Public Property telefon As String
        Public Property telefon2 As String
        Public Property aciklama As String
        Public Property durumaciklama As String
        Public Property adres As String
        Public Property epostadogrulandi As String
        Public Property kullaniciadi As String
        Public Property megaid As String
        Public Property varsayilandil As String
        Public Property guncellenmetarihi As String
        Public Property guncellenmetarihi_DBL As String
        Public Property ulkeid As String
        Public Property ilid As String
        Public Property ilceid As String
        Public Property sifreotomatikmi As String
        Public Property ilkgiris As String
        Public Property sinifid As String
        Public Property resim As String
        Public Property hata As String
    End Class
    Public Class resStudentLevels
        Public Property sonuc As String
        Public Property levellar As String
        Public Property hata As String
    End Class
    Public Class reqClassInfo
        Public Property islem As String
        Public Property sinifid As String
        Public Property access_token As String
    End Class
    Public Class resClassInfo
        Public Property sonuc As String
        Public Property sinifid As String
        Public Property adi As String
        Public Property aciklama As String
        Public Property maxlimit As String
        Public Property temsilciid As String
        Public Property ogrencisayisi As String
        Public Property egitmenid As String
        Public Property hata As String
    End Class
    Public Class reqTeacherInfo
        Public Property islem As String
        Public Property egitmenid As String
        Public Property access_token As String
    End Class
    Public Class resTeacherInfo
        Public Property sonuc As String
        Public Property egitmenid As String
        Public Property durum As String
        Public Property eklenmetarihi As String
        Public Property eklenmetarihi_DBL As String
        Public Property adi As String
        Public Property soyadi As String
        Public Property eposta As String
        Public Property kimlikno As String
        Public Property gsm As String
        Public Property resim As String
        Public Property dtarihgun As String
        Public Property dtarihay As String
        Public Property dtarihyil As String
        Public Property cinsiyet As String
        Public Property tcyok As String
        Public Property gsm2 As String
        Public Property telefon2 As String
        Public Property telefon As String
        Public Property aciklama As String
        Public Property durumaciklama As String
        Public Property adres As String
        Public Property epostadogrulandi As String
        Public Property kullaniciadi As String
        Public Property megaid As String
        Public Property varsayilandil As String
        Public Property guncellenmetarihi As String
        Public Property guncellenmetarihi_DBL As String
        Public Property sonkullanmatarihi As String
        Public Property sonkullanmatarihi_DBL As String
        Public Property ulkeid As String
        Public Property ilid As String
        Public Property ilceid As String
        Public Property sifreotomatikmi As String
        Public Property ilkgiris As String
        Public Property hata As String
    End Class
    Public Class reqFranchiserInfo
        Public Property islem As String
        Public Property temsilciid As String
        Public Property access_token As String
    End Class
    Public Class resFranchiserInfo
        Public Property sonuc As String
        Public Property temsilciid As String
        Public Property hid As String
        Public Property resmiadi As String
        Public Property adi As String
        Public Property ulkekodu As String
        Public Property temsilcitipid As String
        Public Property yetkili As String
        Public Property eposta As String
        Public Property telefon As String
        Public Property telefon2 As String
        Public Property gsm As String
        Public Property gsm2 As String
        Public Property fax As String
        Public Property fax2 As String
        Public Property adres As String
        Public Property silinmetarihi As String
        Public Property silinmetarihi_DBL As String
        Public Property durum As String
        Public Property durumaciklama As String
        Public Property aciklama As String
        Public Property ulkeid As String
        Public Property ilid As String
        Public Property ilceid As String
        Public Property epostadogrulandi As String
        Public Property oncelik As String
        Public Property googlex As String
        Public Property googley As String
        Public Property googlezoom As String
        Public Property web As String
        Public Property web2 As String
        Public Property hata As String
    End Class
    Public Class reqExeVersions
        Public Property islem As String
        Public Property access_token As String
    End Class
    ''' <summary>
    ''' exeVersions is deserialized from a JSON array of Versions objects; Required and
    ''' PreRequiredVersion stay strings, so callers must compare them as text.
    ''' </summary>
    Public Class resExeVersions
        Public Property sonuc As String
        Public Property exeVersions As Versions()
        Public Property hata As String
    End Class
    Public Class Versions
        Public Property VersionID As String
        Public Property VersionNo As String
        Public Property ReleaseDate As String
        Public Property Required As String
        Public Property PreRequiredVersion As String
    End Class
    Public Class reqTokenKey
        Public Property islem As String
        Public Property access_token As String
    End Class
    ''' <summary>
    ''' Token status answer; checkTokenKey copies kesinsonaermetarihi into mLoginInfo when sonuc is
    ''' "200".
    ''' </summary>
    Public Class resTokenKey
        Public Property sonuc As String
        Public Property kesinsonaermetarihi As String
    End Class
    Public Class reqStudentTasks
        Public Property islem As String
        Public Property ogrenciid As String
        Public Property access_token As String
    End Class
    Public Class resStudentTasks
        Public Property sonuc As String
        Public Property studentTasks As studentTasks()
    End Class
    ''' <summary>
    ''' Unlike the other response items, every field here is Integer, including the date fields and
    ''' their _DBL forms, so the JSON values must convert to whole numbers.
    ''' </summary>
    Public Class studentTasks
        Public Property TaskID As Integer
        Public Property OgrenciID As Integer
        Public Property LessonID As Integer
        Public Property DersTipID As Integer
        Public Property TekrarSayisi As Integer
        Public Property Ilk_KelimeDataNo As Integer
        Public Property Son_KelimeDataNo As Integer
        Public Property CalismaBaslamaTarihi As Integer
        Public Property CalismaBaslamaTarihi_DBL As Integer
        Public Property CalismaBitisTarihi As Integer
        Public Property CalismaBitisTarihi_DBL As Integer
        Public Property ToplamCalismaSüresi As Integer
        Public Property IlkTestPuani As Integer
        Public Property MaksTestPuani As Integer
    End Class
    Public Class reqSifreUnuttum
        Public Property islem As String
        Public Property eposta As String
        Public Property islemturuid As String
    End Class
    Public Class resSifreUnuttum
        Public Property sonuc As String
        Public Property hata As String
    End Class
    Public Class reqChangePassword
        Public Property islem As String
        Public Property access_token As String
        Public Property sifre As String
        Public Property yenisifre As String
        Public Property yenisifre2 As String
    End Class
    Public Class resChangePassword
        Public Property sonuc As String
        Public Property hata As String
    End Class
    ''' <summary>
    ''' Holds one Version number per Level and Ders pair, kept in mDataVersionsInfo.
    ''' </summary>
    Public Class resDataVersions
        Public Property versions As mDataVersions()
    End Class
    Public Class mDataVersions
        Public Property Level As Integer
        Public Property Ders As Integer
        Public Property Version As Integer
    End Class
    ''' <summary>
    ''' word_last_modify_date lets the request name a modification cutoff; it is sent as a string.
    ''' </summary>
    Public Class reqWordList
        Public Property islem As String
        Public Property word_last_modify_date As String
        Public Property access_token As String
    End Class
    ''' <summary>
    ''' The empty parentheses after wordLists only belong to the property declaration; the property
    ''' type is the wordLists() array.
    ''' </summary>
    Public Class resWordList
        Public Property sonuc As String
        Public Property wordLists() As wordLists()
    End Class
    Public Class wordLists
        Public Property WordID As Integer
        Public Property WordsGrupID As Integer
        Public Property Word As String
        Public Property Type As String
        Public Property Pronunciation As String
        Public Property Meaning As String
        Public Property English_Meaning As String
        Public Property Alternatives As Integer
        Public Property Level As Integer
        Public Property Lesson As Integer
        Public Property Silindi As Integer
        ''' <summary>
        ''' ModifyDate is a Double, unlike the Integer date fields in studentTasks, so fractional
        ''' values survive deserialization.
        ''' </summary>
        Public Property ModifyDate As Double
    End Class
    Public Class resWordDetails
        Public Property sonuc As String
        Public Property wordDetails() As wordDetails()
    End Class
    Public Class wordDetails
        Public Property WordDetailID As Integer
        Public Property WordID As Integer
        Public Property SiraNo As Integer
        Public Property Type As Integer
        Public Property English As String
        Public Property Turkish As String
        Public Property Silindi As Integer
        Public Property ModifyDate As Double
    End Class
    Public Class resWordExplanations
        Public Property sonuc As String
        Public Property wordExplanations() As wordExplanations()
    End Class
    Public Class wordExplanations
        Public Property WordExplanationID As Integer
        Public Property WordID As Integer
        Public Property SiraNo As Integer
        Public Property LinkWord As String
        Public Property Aciklama As String
        Public Property WC_Resim As String
        Public Property FC_Resim As String
        Public Property SesDosyasi As String
        Public Property Silindi As Integer
        Public Property ModifyDate As Double
    End Class
    ''' <summary>
    ''' wordCount is a public field rather than a property; Json.NET still reads and writes public
    ''' fields by default.
    ''' </summary>
    Public Class lstLessons
        Public Property WordsGrupID As Integer
        Public wordCount As Integer
    End Class
    ''' <summary>
    ''' Per-word view that carries the word row together with its detail and explanation rows. Those
    ''' rows repeat the wordDetails and wordExplanations fields minus Silindi and ModifyDate.
    ''' </summary>
    Public Class lstWords
        Public Property WordID As Integer
        Public Property WordsGrupID As Integer
        Public Property Word As String
        Public Property Type As String
        Public Property Pronunciation As String
        Public Property Meaning As String
        Public Property Details As lstWordsDetails()
        Public Property Explanations As lstWordsExplanations()
    End Class
    Public Class lstWordsDetails
        Public Property WordDetailID As Integer
        Public Property WordID As Integer
        Public Property SiraNo As Integer
        Public Property Type As Integer
        Public Property English As String
        Public Property Turkish As String
    End Class
    Public Class lstWordsExplanations
        Public Property WordExplanationID As Integer
        Public Property WordID As Integer
        Public Property SiraNo As Integer
        Public Property LinkWord As String
        Public Property Aciklama As String
        Public Property WC_Resim As String
        Public Property FC_Resim As String
        Public Property SesDosyasi As String
    End Class

    'Classes for System Information
    Public Class mHDDInfo
        Public Property hddModel As String
        Public Property hddInterfaceType As String
        Public Property hddSerialNo As String
    End Class
    ''' <summary>
    ''' Mirrors Win32_SoundDevice properties by name; GetSystemInfo copies each one through a string
    ''' concatenation, so the non-String members get their values by implicit VB conversion.
    ''' </summary>
    Public Class mSoundDeviceInfo
        Public Property Caption As String
        Public Property ConfigManagerErrorCode As Integer
        Public Property ConfigManagerUserConfig As Boolean
        Public Property CreationClassName As String
        Public Property Description As String
        Public Property DeviceID As String
        Public Property Manufacturer As String
        Public Property Name As String
        Public Property PNPDeviceID As String
        Public Property PowerManagementSupported As Boolean
        Public Property ProductName As String
        Public Property Status As String
        Public Property StatusInfo As Int16
        Public Property SystemCreationClassName As String
        Public Property SystemName As String
    End Class
    ''' <summary>
    ''' Snapshot of the machine, filled only by GetSystemInfo. HDDInfo and SoundDevices stay Nothing
    ''' when their WMI queries return no usable rows.
    ''' </summary>
    Public Class typeSystemInfo
        Public Property HostName As String
        Public Property IPAdress As String
        Public Property ComputerName As String
        Public Property Manufacturer As String
        Public Property Model As String
        Public Property OsName As String
        Public Property OSVersion As String
        Public Property SystemType As String
        Public Property TotalPhysicalMemory As String
        Public Property HDDInfo As mHDDInfo()
        Public Property SoundDevices() As mSoundDeviceInfo()
    End Class
    ''' <summary>
    ''' Shared, module-wide instance that GetSystemInfo fills in place, so a second call overwrites
    ''' fields and reuses the existing arrays.
    ''' </summary>
    Public mSystemInfo As New typeSystemInfo
    Public mStrSystemInfo As String = ""

    ''' <summary>
    ''' Runs synchronously, including a web download and three WMI queries, so it blocks the caller
    ''' until all of them finish or fail.
    ''' </summary>
    Public Sub GetSystemInfo()
        mSystemInfo.HostName = System.Net.Dns.GetHostName()
        ' Comes back Nothing when the download or the address match fails.
        mSystemInfo.IPAdress = GetExternalIp()

        ' clsWMI runs its queries in its constructor, and no Try wraps this line, so an exception
        ' there propagates out of GetSystemInfo before the disk and sound sections run.
        Dim wmi As New clsWMI()
        mSystemInfo.ComputerName = wmi.ComputerName
        mSystemInfo.Manufacturer = wmi.Manufacturer
        mSystemInfo.Model = wmi.Model
        mSystemInfo.OsName = wmi.OsName
        mSystemInfo.OSVersion = wmi.OSVersion
        mSystemInfo.SystemType = wmi.SystemType
        mSystemInfo.TotalPhysicalMemory = wmi.TotalPhysicalMemory

        ' cntr is reused as the next free index for the disk array, the serial pairing and the
        ' sound array in turn.
        Dim cntr As Integer = 0
        Try
            Dim objHddDisks As New Management.ManagementObjectSearcher("SELECT * FROM Win32_DiskDrive")
            For Each objHDDs As Management.ManagementObject In objHddDisks.Get
                ' Drives without a Model are skipped, so HDDInfo stays dense and is indexed 0..n-1
                ' with no gaps.
                If Not objHDDs("Model") Is Nothing Then
                    ' Grows the array by one slot per kept drive while keeping earlier entries.
                    ' For example, the third kept drive gives ReDim Preserve to index 2.
                    ReDim Preserve mSystemInfo.HDDInfo(cntr)
                    mSystemInfo.HDDInfo(cntr) = New mHDDInfo
                    ' Appending "" turns a Nothing InterfaceType into an empty string instead of
                    ' failing.
                    mSystemInfo.HDDInfo(cntr).hddInterfaceType = objHDDs("InterfaceType") & ""
                    mSystemInfo.HDDInfo(cntr).hddModel = objHDDs("Model").ToString
                    cntr += 1
                End If
            Next
            'Second WmiObject for serialno
            Dim objHddPhys As New Management.ManagementObjectSearcher("SELECT * FROM Win32_PhysicalMedia")
            ' Serials are paired with drives purely by position: the nth Win32_PhysicalMedia row
            ' that has a SerialNumber goes into HDDInfo(n). The pairing is correct only when both
            ' WMI lists come back in the same order.
            cntr = 0
            For Each objPhys As Management.ManagementObject In objHddPhys.Get
                If Not objPhys("SerialNumber") Is Nothing Then
                    ' This line assumes HDDInfo already has a slot at cntr. Any exception here
                    ' ends the whole disk block through the Catch, and the drives and serials set
                    ' so far are kept.
                    mSystemInfo.HDDInfo(cntr).hddSerialNo = objPhys("SerialNumber").ToString
                    cntr += 1
                End If
            Next
        Catch ex As Exception
        End Try

        ' The sound devices get their own Try, so a disk query failure does not stop this section.
        Try
            Dim objSound As New Management.ManagementObjectSearcher("SELECT * FROM Win32_SoundDevice")
            cntr = 0
            For Each objItem As Management.ManagementObject In objSound.Get
                ' Same append pattern as the disk loop, but with no filter: every
                ' Win32_SoundDevice row gets a slot.
                ReDim Preserve mSystemInfo.SoundDevices(cntr)
                mSystemInfo.SoundDevices(cntr) = New mSoundDeviceInfo
                mSystemInfo.SoundDevices(cntr).Caption = objItem.GetPropertyValue("Caption") & ""
                ' The property value is concatenated with "" and the resulting string is converted
                ' implicitly to Integer, Boolean or Int16 on the numeric and boolean members. Any
                ' exception ends the loop, and the devices already added are kept.
                mSystemInfo.SoundDevices(cntr).ConfigManagerErrorCode = objItem.GetPropertyValue("ConfigManagerErrorCode") & ""
                mSystemInfo.SoundDevices(cntr).ConfigManagerUserConfig = objItem.GetPropertyValue("ConfigManagerUserConfig") & ""
                mSystemInfo.SoundDevices(cntr).CreationClassName = objItem.GetPropertyValue("CreationClassName") & ""
                mSystemInfo.SoundDevices(cntr).Description = objItem.GetPropertyValue("Description") & ""
                mSystemInfo.SoundDevices(cntr).DeviceID = objItem.GetPropertyValue("DeviceID") & ""
                mSystemInfo.SoundDevices(cntr).Manufacturer = objItem.GetPropertyValue("Manufacturer") & ""
                mSystemInfo.SoundDevices(cntr).Name = objItem.GetPropertyValue("Name") & ""
                mSystemInfo.SoundDevices(cntr).PNPDeviceID = objItem.GetPropertyValue("PNPDeviceID") & ""
                mSystemInfo.SoundDevices(cntr).PowerManagementSupported = objItem.GetPropertyValue("PowerManagementSupported") & ""
                mSystemInfo.SoundDevices(cntr).ProductName = objItem.GetPropertyValue("ProductName") & ""
                mSystemInfo.SoundDevices(cntr).Status = objItem.GetPropertyValue("Status") & ""
                mSystemInfo.SoundDevices(cntr).StatusInfo = objItem.GetPropertyValue("StatusInfo") & ""
                mSystemInfo.SoundDevices(cntr).SystemCreationClassName = objItem.GetPropertyValue("SystemCreationClassName") & ""
                mSystemInfo.SoundDevices(cntr).SystemName = objItem.GetPropertyValue("SystemName") & ""
                cntr = cntr + 1
            Next
        Catch ex As Exception
        End Try

    End Sub
    ''' <summary>
    ''' Returns the first dotted-quad found in the page text, or Nothing on any network or parsing
    ''' failure.
    ''' </summary>
    Private Function GetExternalIp() As String
        Try
            ' A new WebClient is made per call, and the download blocks the calling thread.
            Dim whatIsMyIp = (New WebClient()).DownloadString("http://checkip.dyndns.org/")
            ' The pattern only checks shape, with one to three digits per part, not octet ranges.
            ' If there is no match, Matches(0) throws and the Catch returns Nothing.
            whatIsMyIp = (New Regex("\d{1,3}\.\d{1,3}\.\d{1,3}\.\d{1,3}")).Matches(whatIsMyIp)(0).ToString()
            Return whatIsMyIp
        Catch
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Reads OS and computer-system details once, in its constructor, and then serves them through
    ''' read-only properties.
    ''' </summary>
    Public Class clsWMI
        Private objOS As Management.ManagementObjectSearcher
        Private objCS As Management.ManagementObjectSearcher

        ''' <summary>
        ''' Used as the For Each control variable in the constructor, so after construction it holds
        ''' the last object returned by the last query.
        ''' </summary>
        Private objMgmt As Management.ManagementObject

        Private m_strComputerName As String
        Private m_strManufacturer As String
        Private m_StrModel As String
        Private m_strOSName As String
        Private m_strOSVersion As String
        Private m_strSystemType As String
        Private m_strTPM As String
        Private m_strWindowsDir As String

        Public Sub New()

            ' Both searchers are only built here; the WMI queries actually run when .Get is
            ' enumerated below.
            objOS = New Management.ManagementObjectSearcher("SELECT * FROM Win32_OperatingSystem")
            objCS = New Management.ManagementObjectSearcher("SELECT * FROM Win32_ComputerSystem")

            ' If WMI returns several rows, the last row's values win. A missing property makes
            ' ToString throw, and that exception leaves the constructor.
            For Each objMgmt In objOS.Get
                m_strOSName = objMgmt("name").ToString()
                m_strOSVersion = objMgmt("version").ToString()
                m_strComputerName = objMgmt("csname").ToString()
                m_strWindowsDir = objMgmt("windowsdirectory").ToString()
            Next

            For Each objMgmt In objCS.Get
                m_strManufacturer = objMgmt("manufacturer").ToString()
                m_StrModel = objMgmt("model").ToString()
                m_strSystemType = objMgmt("systemtype").ToString()
                ' Stored as the string form of the WMI value, a byte count, and passed on
                ' unchanged into mSystemInfo.TotalPhysicalMemory.
                m_strTPM = objMgmt("totalphysicalmemory").ToString()
            Next
        End Sub

        ''' <summary>
        ''' Declared with no As clause, so these getters return Object holding the cached string.
        ''' </summary>
        ReadOnly Property ComputerName()
            Get
                Return m_strComputerName
            End Get
        End Property

        ReadOnly Property Manufacturer()
            Get
                Return m_strManufacturer
            End Get
        End Property
        ReadOnly Property Model()
            Get
                Return m_StrModel
            End Get
        End Property
        ReadOnly Property OsName()
            Get
                Return m_strOSName
            End Get
        End Property
        ReadOnly Property OSVersion()
            Get
                Return m_strOSVersion
            End Get
        End Property
        ReadOnly Property SystemType()
            Get
                Return m_strSystemType
            End Get
        End Property
        ReadOnly Property TotalPhysicalMemory()
            Get
                Return m_strTPM
            End Get
        End Property
        ReadOnly Property WindowsDirectory()
            Get
                Return m_strWindowsDir
            End Get
        End Property

    End Class

    'using for Log Files
    Public Class usingLog
        ''' <summary>
        ''' The log array grows by one entry per AddLog call and lives only in memory in mUsingLog.
        ''' </summary>
        Public Property log() As String()
    End Class
    Public mUsingLog As New usingLog

    ''' <summary>
    ''' Appends one message at the end of the shared log array, creating the array on the first
    ''' call.
    ''' </summary>
    Public Sub AddLog(ByVal mLog As String)
        Dim cnt As Integer
        If mUsingLog.log Is Nothing Then
            cnt = 0
        Else
            ' The next index is one past the current upper bound. For example, with three entries
            ' UBound is 2, so the new message goes to index 3.
            cnt = UBound(mUsingLog.log) + 1
        End If

        ' Each call reallocates and copies the whole array, so the cost grows with the log's
        ' length.
        ReDim Preserve mUsingLog.log(cnt)
        mUsingLog.log(cnt) = mLog
    End Sub

    ''' <summary>
    ''' Folder of the running assembly, taken from its Location.
    ''' </summary>
    Public appPath As String = Path.GetDirectoryName(Assembly.GetExecutingAssembly().Location)
    ''' <summary>
    ''' Data lives under the current user's roaming application-data folder, not next to the
    ''' executable.
    ''' </summary>
    Public dataPath As String = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\ObtaVio\Data"
    Public dataFile As String = ""
    Public mVersionInfo As resVersionCheck
    Public mDataVersionsInfo As resDataVersions
    ''' <summary>
    ''' Integer client version kept by the app, separate from the string versiyon sent in
    ''' reqVersionCheck.
    ''' </summary>
    Public appVersion As Integer = 17
    Public mTestTipi As Integer
    Public mHesapTipi As Integer = 1
    Public mActiveLevel As Integer
    Public mActiveLesson As Integer
    Public mActiveWordGroupID As Integer
    Public mDataPass As Object = "DATA_PASSWORD_PLACEHOLDER"
    Public mMegaSpeechFile As String
    Public mMegaSpeechName As String
    Public mCurrentWordList As resWordList
    Public mCurrentWordDetails As resWordDetails
    Public mCurrentWordExplanations As resWordExplanations
    Public mLessons() As lstLessons
    Public mWords() As lstWords
    Public mNetUpdateRequired As Boolean = False

    Public mLoginInfo As resLogin
    Public mUserInfo As resUserInfo
    Public mStudentLevels As resStudentLevels
    Public mClassInfo As resClassInfo
    Public mTeacherInfo As resTeacherInfo
    Public mFranchiserInfo As resFranchiserInfo
    Public mExeVersions As resExeVersions
    Public mTasks As resStudentTasks
    Public mTokenKeyStatus As resTokenKey

    ''' <summary>
    ''' The OBTAVIO_SERVER_URL environment variable overrides the built-in base address. If() falls
    ''' back to the default only when the variable is unset, which makes GetEnvironmentVariable
    ''' return Nothing.
    ''' </summary>
    Public serverURL As String = If(Environment.GetEnvironmentVariable("OBTAVIO_SERVER_URL"), "http://server.example/")
    Public loginPagesURLRoot As String = "api/json.asp?m_c=engsis&lang=tr"
    ''' <summary>
    ''' postRequest appends this path directly to serverURL with no separator, so the base must end
    ''' in "/".
    ''' </summary>
    Public loginPagesURL As String = loginPagesURLRoot
    Public loginURLparameter As String = "?c=test"

    ''' <summary>
    ''' Asks the server about the current access token. The result is True only on sonuc "200",
    ''' after the stored expiry date has been refreshed.
    ''' </summary>
    Public Function checkTokenKey() As Boolean
        Dim reqTokenKeyInfo As New reqTokenKey
        Dim result As Boolean = False

        ' Needs a completed login, because mLoginInfo must not be Nothing here.
        reqTokenKeyInfo.access_token = mLoginInfo.access_token
        reqTokenKeyInfo.islem = "tokenbilgi"
        mTokenKeyStatus = postRequest(Of resTokenKey)(reqTokenKeyInfo)
        ' postRequest already showed a message for a web failure, so the function just returns
        ' False.
        If mTokenKeyStatus Is Nothing Then Return result

        Select Case mTokenKeyStatus.sonuc
            Case "200"
                mLoginInfo.access_token_exp_date = mTokenKeyStatus.kesinsonaermetarihi 'token suresini guncelle
                result = True
            ' Code "1000" shows a message and then calls Application.Exit, which asks the message
            ' loops to close rather than stopping the process at once. Execution continues, and
            ' the function still returns False.
            Case "1000"
                MsgBox("Oturum süreniz dolmuş veya kullanıcı hesabınızla yeni bir oturum açılmış." & vbNewLine _
                       & "Tekrar giriş yapmalısınız!")
                Application.Exit()
        End Select
        ' Any sonuc other than "200" or "1000" returns False without telling the user.
        Return result
    End Function
    ''' <summary>
    ''' Posts mRequest as JSON to the login pages and reads the answer as T. A web error is shown
    ''' in a message box and gives Nothing.
    ''' </summary>
    Public Function postRequest(Of T)(ByVal mRequest As Object) As T
        ' wRequest's statusCode is a string. "200" carries the response body in postData, while
        ' the other codes carry error text in the same field.
        Dim mResult As resWebRequest = wRequest(serverURL & loginPagesURL, "POST", "application/json; encoding='utf-8'", JsonConvert.SerializeObject(mRequest))
        Select Case mResult.statusCode
            Case "200"
                ' Json.NET maps the body onto T by member name. JSON names with no matching member
                ' are ignored, and members with no JSON value keep their defaults.
                Return JsonConvert.DeserializeObject(Of T)(mResult.postData)
            ' Codes "1001" and "1002" are told apart only by the label in the message box; both
            ' end in Nothing.
            Case "1001"
                MsgBox("Web WebException : " & vbNewLine & mResult.postData)
            Case "1002"
                MsgBox("Exception : " & vbNewLine & mResult.postData)
            ' Any other status shows the full request address along with the returned text.
            Case Else
                MsgBox("HTTP Error : " & vbNewLine & serverURL & loginPagesURL & vbNewLine & mResult.postData)
        End Select
        ' For a class type T this is a null reference, which callers such as checkTokenKey test
        ' with Is Nothing.
        Return Nothing
    End Function
End Module
