Namespace My

    ''' <summary>
    ''' HideModuleName lets callers write My.Settings without naming this module; the property
    ''' simply returns the Default instance of MySettings.
    ''' </summary>
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute(),
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()>
    Friend Module MySettingsProperty

        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")>
        Friend ReadOnly Property Settings() As Global.Beihilfe.My.MySettings
            Get
                Return Global.Beihilfe.My.MySettings.Default
            End Get
        End Property

    End Module

End Namespace
