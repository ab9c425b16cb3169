Namespace My

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()> _
    Friend Module MySettingsProperty

        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")> _
        Friend ReadOnly Property Settings() As Global.Abjad.My.MySettings
            Get
                Return Global.Abjad.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace

Namespace My

    Partial Friend NotInheritable Class MySettings

        ''' <summary>
        ''' Mono's settings provider writes a setting that was never read as an empty value, and a
        ''' Keys setting that was never read makes Save throw; every value is read before saving.
        ''' </summary>
        Public Overrides Sub Save()
            For Each p As Global.System.Configuration.SettingsProperty In Properties
                Dim value As Object = Me(p.Name)
            Next
            MyBase.Save()
        End Sub
    End Class
End Namespace
