Namespace My

    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "9.0.0.0"), _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings), MySettings)

#Region "My.Settings Auto-Save Functionality"
#If _MyType = "WindowsForms" Then
        Private Shared addedHandler As Boolean

        Private Shared addedHandlerLockObject As New Object

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Private Shared Sub AutoSaveSettings(ByVal sender As Global.System.Object, ByVal e As Global.System.EventArgs)
            If My.Application.SaveMySettingsOnExit Then
                My.Settings.Save()
            End If
        End Sub
#End If
#End Region

        Public Shared ReadOnly Property [Default]() As MySettings
            Get

#If _MyType = "WindowsForms" Then
                   If Not addedHandler Then
                        SyncLock addedHandlerLockObject
                            If Not addedHandler Then
                                AddHandler My.Application.Shutdown, AddressOf AutoSaveSettings
                                addedHandler = True
                            End If
                        End SyncLock
                    End If
#End If
                Return defaultInstance
            End Get
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("480x360")> _
        Public Property Videosize() As String
            Get
                Return CType(Me("Videosize"), String)
            End Get
            Set(ByVal value As String)
                Me("Videosize") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("25")> _
        Public Property Videoframerate() As String
            Get
                Return CType(Me("Videoframerate"), String)
            End Get
            Set(ByVal value As String)
                Me("Videoframerate") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("200")> _
        Public Property Videobitrate() As String
            Get
                Return CType(Me("Videobitrate"), String)
            End Get
            Set(ByVal value As String)
                Me("Videobitrate") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("0")> _
        Public Property Videostartsec() As String
            Get
                Return CType(Me("Videostartsec"), String)
            End Get
            Set(ByVal value As String)
                Me("Videostartsec") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("0")> _
        Public Property Videopaddingleft() As String
            Get
                Return CType(Me("Videopaddingleft"), String)
            End Get
            Set(ByVal value As String)
                Me("Videopaddingleft") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("0")> _
        Public Property Videopaddingright() As String
            Get
                Return CType(Me("Videopaddingright"), String)
            End Get
            Set(ByVal value As String)
                Me("Videopaddingright") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("0")> _
        Public Property Videopaddingtop() As String
            Get
                Return CType(Me("Videopaddingtop"), String)
            End Get
            Set(ByVal value As String)
                Me("Videopaddingtop") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("0")> _
        Public Property Videopaddingbottom() As String
            Get
                Return CType(Me("Videopaddingbottom"), String)
            End Get
            Set(ByVal value As String)
                Me("Videopaddingbottom") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("22050")> _
        Public Property AudioSamplingrate() As String
            Get
                Return CType(Me("AudioSamplingrate"), String)
            End Get
            Set(ByVal value As String)
                Me("AudioSamplingrate") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property Videoendsec() As String
            Get
                Return CType(Me("Videoendsec"), String)
            End Get
            Set(ByVal value As String)
                Me("Videoendsec") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("Deinterlace")> _
        Public Property Videointerlace() As String
            Get
                Return CType(Me("Videointerlace"), String)
            End Get
            Set(ByVal value As String)
                Me("Videointerlace") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("56")> _
        Public Property AudioBitrate() As String
            Get
                Return CType(Me("AudioBitrate"), String)
            End Get
            Set(ByVal value As String)
                Me("AudioBitrate") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("Stereo")> _
        Public Property AudioChannels() As String
            Get
                Return CType(Me("AudioChannels"), String)
            End Get
            Set(ByVal value As String)
                Me("AudioChannels") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("2")> _
        Public Property Selectedfiletype() As Integer
            Get
                Return CType(Me("Selectedfiletype"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("Selectedfiletype") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property Firstrun() As Boolean
            Get
                Return CType(Me("Firstrun"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("Firstrun") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("FileIO.SpecialDirectories.MyDocuments")> _
        Public Property Targetdirectory() As String
            Get
                Return CType(Me("Targetdirectory"), String)
            End Get
            Set(ByVal value As String)
                Me("Targetdirectory") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("0")> _
        Public Property Session() As Integer
            Get
                Return CType(Me("Session"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("Session") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property Fullname() As String
            Get
                Return CType(Me("Fullname"), String)
            End Get
            Set(ByVal value As String)
                Me("Fullname") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property fullversion() As Boolean
            Get
                Return CType(Me("fullversion"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("fullversion") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property registered() As Boolean
            Get
                Return CType(Me("registered"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("registered") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("0")> _
        Public Property clientnumber() As Integer
            Get
                Return CType(Me("clientnumber"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("clientnumber") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property sessionstart() As Date
            Get
                Return CType(Me("sessionstart"), Date)
            End Get
            Set(ByVal value As Date)
                Me("sessionstart") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property sessionend() As Date
            Get
                Return CType(Me("sessionend"), Date)
            End Get
            Set(ByVal value As Date)
                Me("sessionend") = value
            End Set
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("sender@mail.example")> _
        Public ReadOnly Property FromEmailAddress() As String
            Get
                Return CType(Me("FromEmailAddress"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("YOUR_SMTP_PASSWORD")> _
        Public ReadOnly Property SMTPPassword() As String
            Get
                Return CType(Me("SMTPPassword"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("webmaster@mail.example")> _
        Public ReadOnly Property SMTPUserName() As String
            Get
                Return CType(Me("SMTPUserName"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("webmaster@mail.example")> _
        Public ReadOnly Property SendToEmailAddress() As String
            Get
                Return CType(Me("SendToEmailAddress"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("mail.example")> _
        Public ReadOnly Property SMTPServerName() As String
            Get
                Return CType(Me("SMTPServerName"), String)
            End Get
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Evaluationenddate() As Date
            Get
                Return CType(Me("Evaluationenddate"), Date)
            End Get
            Set(ByVal value As Date)
                Me("Evaluationenddate") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Evaluationstartdate() As Date
            Get
                Return CType(Me("Evaluationstartdate"), Date)
            End Get
            Set(ByVal value As Date)
                Me("Evaluationstartdate") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property Timeexpired() As Boolean
            Get
                Return CType(Me("Timeexpired"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("Timeexpired") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("1")> _
        Public Property Addfilefilterindex() As Integer
            Get
                Return CType(Me("Addfilefilterindex"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("Addfilefilterindex") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("223")> _
        Public Property Inputfilenamecolumnwidth() As Integer
            Get
                Return CType(Me("Inputfilenamecolumnwidth"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("Inputfilenamecolumnwidth") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("96")> _
        Public Property Inputsizecolumnwidth() As Integer
            Get
                Return CType(Me("Inputsizecolumnwidth"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("Inputsizecolumnwidth") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("198")> _
        Public Property Outputfilenamecolumnwidth() As Integer
            Get
                Return CType(Me("Outputfilenamecolumnwidth"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("Outputfilenamecolumnwidth") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("96")> _
        Public Property Outputsizecolumnwidth() As Integer
            Get
                Return CType(Me("Outputsizecolumnwidth"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("Outputsizecolumnwidth") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("55")> _
        Public Property Resultcolumnwidth() As Integer
            Get
                Return CType(Me("Resultcolumnwidth"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("Resultcolumnwidth") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("120")> _
        Public Property Timecolumnwidth() As Integer
            Get
                Return CType(Me("Timecolumnwidth"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("Timecolumnwidth") = value
            End Set
        End Property
    End Class
End Namespace

Namespace My

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Friend Module MySettingsProperty

        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")> _
        Friend ReadOnly Property Settings() As Global.ZalveRo.My.MySettings
            Get
                Return Global.ZalveRo.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
