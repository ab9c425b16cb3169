' Stand-in for the SAPI COM interop SpeechLib.SpVoice (speech is a device): it makes no sound.
Namespace SpeechLib
    Public Enum SpeechVoiceSpeakFlags
        SVSFDefault = 0
        SVSFlagsAsync = 1
    End Enum
    Public Class SpVoice
        Public Function Speak(Text As String, Optional Flags As SpeechVoiceSpeakFlags = SpeechVoiceSpeakFlags.SVSFDefault) As Integer
            Return 0
        End Function
        Public Sub Pause()
        End Sub
        Public Sub [Resume]()
        End Sub
    End Class
End Namespace
