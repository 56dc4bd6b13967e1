' Stands in for System.Speech.Synthesis (System.Speech.dll), which Mono lacks: no voices are
' installed, and speaking writes "speak: <text>" to standard error instead of to a sound device.
Namespace System.Speech.Synthesis

    Public Enum VoiceGender
        NotSet
        Male
        Female
        Neutral
    End Enum

    Public Enum VoiceAge
        NotSet = 0
        Child = 10
        Teen = 15
        Adult = 30
        Senior = 65
    End Enum

    Public Class VoiceInfo
        Public ReadOnly Property Name As String
        Friend Sub New(name As String)
            Me.Name = name
        End Sub
    End Class

    Public Class InstalledVoice
        Public ReadOnly Property VoiceInfo As VoiceInfo
        Friend Sub New(info As VoiceInfo)
            VoiceInfo = info
        End Sub
    End Class

    Public Class SpeechSynthesizer
        ' Always empty: callers fall back to their own handling when no voice is found.
        Private ReadOnly mVoices As New List(Of InstalledVoice)

        Public Property Rate As Integer
        Public Property Volume As Integer

        Public Sub SetOutputToDefaultAudioDevice()
        End Sub

        ''' <summary>Throws InvalidOperationException: no installed voice matches any hint.</summary>
        Public Sub SelectVoiceByHints(gender As VoiceGender, age As VoiceAge, voiceAlternate As Integer, culture As CultureInfo)
            Throw New InvalidOperationException("No installed voice matches the hints (" & gender.ToString() & ", " & age.ToString() & ", " & voiceAlternate & ", " & If(culture Is Nothing, "", culture.Name) & ").")
        End Sub

        ''' <summary>Throws ArgumentException: no voice of that name is installed.</summary>
        Public Sub SelectVoice(name As String)
            Throw New ArgumentException("No installed voice is named '" & name & "'.", "name")
        End Sub

        Public Function GetInstalledVoices() As ReadOnlyCollection(Of InstalledVoice)
            Return mVoices.AsReadOnly()
        End Function

        Public Sub SpeakAsync(textToSpeak As String)
            Console.Error.WriteLine("speak: " & textToSpeak)
        End Sub

        Public Sub SpeakAsyncCancelAll()
        End Sub
    End Class

End Namespace
