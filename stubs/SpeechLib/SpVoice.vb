' Stand-in for the SAPI COM interop SpeechLib.SpVoice (speech is a device): it makes no sound. It keeps
' the text it was last asked to speak and whether it is speaking or paused, so a run can see them.
Namespace SpeechLib
    Public Enum SpeechVoiceSpeakFlags
        SVSFDefault = 0
        SVSFlagsAsync = 1
    End Enum
    Public Class SpVoice
        Public Property LastText As String = ""
        Public Property Speaking As Boolean
        Public Property Paused As Boolean
        Public Function Speak(Text As String, Optional Flags As SpeechVoiceSpeakFlags = SpeechVoiceSpeakFlags.SVSFDefault) As Integer
            LastText = Text
            Speaking = True
            Return 0
        End Function
        Public Sub Pause()
            Paused = True
        End Sub
        Public Sub [Resume]()
            Paused = False
        End Sub
    End Class
End Namespace
