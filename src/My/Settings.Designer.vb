Namespace My

    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),
     Global.System.Configuration.SettingsProvider(GetType(LocalXmlSettingsProvider))>
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("http://localhost:8731/")>
        Public Property BaseWebServiceAddress() As String
            Get
                Return CType(Me("BaseWebServiceAddress"), String)
            End Get
            Set
                Me("BaseWebServiceAddress") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("http://localhost:8731/")>
        Public Property WebServiceAddressCompany1() As String
            Get
                Return CType(Me("WebServiceAddressCompany1"), String)
            End Get
            Set
                Me("WebServiceAddressCompany1") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("http://localhost:8731/")>
        Public Property WebServiceAddressCompany2() As String
            Get
                Return CType(Me("WebServiceAddressCompany2"), String)
            End Get
            Set
                Me("WebServiceAddressCompany2") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property CompanyList1() As String
            Get
                Return CType(Me("CompanyList1"), String)
            End Get
            Set
                Me("CompanyList1") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property CompanyList2() As String
            Get
                Return CType(Me("CompanyList2"), String)
            End Get
            Set
                Me("CompanyList2") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public Property MultiCompany() As Boolean
            Get
                Return CType(Me("MultiCompany"), Boolean)
            End Get
            Set
                Me("MultiCompany") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public Property SSO() As Boolean
            Get
                Return CType(Me("SSO"), Boolean)
            End Get
            Set
                Me("SSO") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public Property DomainAuthentication() As Boolean
            Get
                Return CType(Me("DomainAuthentication"), Boolean)
            End Get
            Set
                Me("DomainAuthentication") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public Property DllSigningCheck() As Boolean
            Get
                Return CType(Me("DllSigningCheck"), Boolean)
            End Get
            Set
                Me("DllSigningCheck") = value
            End Set
        End Property
    End Class
End Namespace

Namespace My

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute(),
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()>
    Friend Module MySettingsProperty

        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")>
        Friend ReadOnly Property Settings() As Global.ObreRo.My.MySettings
            Get
                Return Global.ObreRo.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
