Namespace My
    ''' <summary>
    ''' Application-scoped settings, read from DICTEE.exe.config (src/app.config).
    ''' </summary>
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        ''' <summary>Dossier des dictées: Ouvrir commence là, ddj.txt y est déposé.</summary>
        <Global.System.Configuration.ApplicationScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("c:\Dictées")> _
        Public ReadOnly Property Dossier() As String
            Get
                Return CType(Me("Dossier"), String)
            End Get
        End Property

        ''' <summary>Dossier des bilans: ses sous-dossiers sont les classes, leurs fichiers les élèves.</summary>
        <Global.System.Configuration.ApplicationScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("c:\Dictées\Bilans")> _
        Public ReadOnly Property DossierBilans() As String
            Get
                Return CType(Me("DossierBilans"), String)
            End Get
        End Property

        ''' <summary>Adresse de la dictée du jour sur le serveur de l'école.</summary>
        <Global.System.Configuration.ApplicationScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("http://ecole.example/DDJ/ddj.txt")> _
        Public ReadOnly Property AdresseDDJ() As String
            Get
                Return CType(Me("AdresseDDJ"), String)
            End Get
        End Property
    End Class

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module MySettingsProperty
        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")> _
        Friend ReadOnly Property Settings() As Global.DICTEE.My.MySettings
            Get
                Return Global.DICTEE.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
