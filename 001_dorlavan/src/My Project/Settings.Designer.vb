Option Strict On
Option Explicit On

Namespace My

    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "11.0.0.0"), _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property ackey() As String
            Get
                Return CType(Me("ackey"), String)
            End Get
            Set(value As String)
                Me("ackey") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property verifydate() As String
            Get
                Return CType(Me("verifydate"), String)
            End Get
            Set(value As String)
                Me("verifydate") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property keyid() As String
            Get
                Return CType(Me("keyid"), String)
            End Get
            Set(value As String)
                Me("keyid") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("0")> _
        Public Property whatsapp() As Integer
            Get
                Return CType(Me("whatsapp"), Integer)
            End Get
            Set(value As Integer)
                Me("whatsapp") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("auto")> _
        Public Property invno() As String
            Get
                Return CType(Me("invno"), String)
            End Get
            Set(value As String)
                Me("invno") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("0")> _
        Public Property agentfeature() As Integer
            Get
                Return CType(Me("agentfeature"), Integer)
            End Get
            Set(value As Integer)
                Me("agentfeature") = value
            End Set
        End Property

        ' The program's database, as dbsetup saves it; PP_Create_Connection opens it.
        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute(".")> _
        Public Property dbserver() As String
            Get
                Return CType(Me("dbserver"), String)
            End Get
            Set(value As String)
                Me("dbserver") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("oxylabdb")> _
        Public Property dbname() As String
            Get
                Return CType(Me("dbname"), String)
            End Get
            Set(value As String)
                Me("dbname") = value
            End Set
        End Property

        ' The licence server (SQL Server with the lab_registry database); app.config points it at this machine.
        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("203.0.113.10")> _
        Public ReadOnly Property licenceserver() As String
            Get
                Return CType(Me("licenceserver"), String)
            End Get
        End Property

        ' The typed datasets' connections: the program's database.
        <Global.System.Configuration.ApplicationScopedSettingAttribute(), _
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.ConnectionString), Global.System.Configuration.DefaultSettingValueAttribute("Data Source=.;Initial Catalog=oxylabdb;Integrated Security=True")> _
        Public ReadOnly Property dnabillingConnectionString() As String
            Get
                Return CType(Me("dnabillingConnectionString"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), _
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.ConnectionString), Global.System.Configuration.DefaultSettingValueAttribute("Data Source=.;Initial Catalog=oxylabdb;Integrated Security=True")> _
        Public ReadOnly Property dorlavan_doorstepConnectionString() As String
            Get
                Return CType(Me("dorlavan_doorstepConnectionString"), String)
            End Get
        End Property
    End Class
End Namespace

Namespace My

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()> _
    Friend Module MySettingsProperty

        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")> _
        Friend ReadOnly Property Settings() As Global.dorlavan.My.MySettings
            Get
                Return Global.dorlavan.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
