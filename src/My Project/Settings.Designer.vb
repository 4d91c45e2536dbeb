Namespace My

    ''' <summary>
    ''' The user settings that the program reads and writes, with their first-run values.
    ''' </summary>
    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()> _
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        ''' <summary>
        ''' Mono's settings provider writes an empty value for each setting that still holds the value
        ''' it was loaded with, so every setting is set again before it is saved.
        ''' </summary>
        Private Sub MySettings_SettingsSaving(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CancelEventArgs) Handles Me.SettingsSaving
            For Each setting As Global.System.Configuration.SettingsProperty In Me.Properties
                Me(setting.Name) = Me(setting.Name)
            Next
        End Sub

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("1900-01-01")> _
        Public Property FirstRun() As Global.System.DateTime
            Get
                Return CType(Me("FirstRun"), Global.System.DateTime)
            End Get
            Set(ByVal value As Global.System.DateTime)
                Me("FirstRun") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("english")> _
        Public Property Language() As String
            Get
                Return CType(Me("Language"), String)
            End Get
            Set(ByVal value As String)
                Me("Language") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("0")> _
        Public Property Windowsize() As Integer
            Get
                Return CType(Me("Windowsize"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("Windowsize") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("Limited Trial User")> _
        Public Property Name() As String
            Get
                Return CType(Me("Name"), String)
            End Get
            Set(ByVal value As String)
                Me("Name") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("z/4I/89TfFnMg1Z//XEXxqQMyN2ZgWBhgG20SZrWQW0SS94NonPnDtkwpilYj8kh")> _
        Public Property Licencenumber() As String
            Get
                Return CType(Me("Licencenumber"), String)
            End Get
            Set(ByVal value As String)
                Me("Licencenumber") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("0")> _
        Public Property complexity() As Integer
            Get
                Return CType(Me("complexity"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("complexity") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property advanced() As Boolean
            Get
                Return CType(Me("advanced"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("advanced") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property Studentanalysis() As Boolean
            Get
                Return CType(Me("Studentanalysis"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("Studentanalysis") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property autoreadin() As Boolean
            Get
                Return CType(Me("autoreadin"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("autoreadin") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("0")> _
        Public Property treatmentscounter() As Integer
            Get
                Return CType(Me("treatmentscounter"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("treatmentscounter") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property startpath() As String
            Get
                Return CType(Me("startpath"), String)
            End Get
            Set(ByVal value As String)
                Me("startpath") = value
            End Set
        End Property
    End Class
End Namespace

Namespace My

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute(), _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()> _
    Friend Module MySettingsProperty

        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")> _
        Friend ReadOnly Property Settings() As Global.Virtual_Instrument.My.MySettings
            Get
                Return Global.Virtual_Instrument.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
