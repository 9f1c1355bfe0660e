Namespace My

    ''' <summary>
    ''' The program's settings (application scope, in CadastroUI.exe.config): the database server,
    ''' the database names and, as a plain stand-in for the larger program's sign-in, the user and
    ''' the service post.
    ''' </summary>
    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()>
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("127.0.0.1")>
        Public ReadOnly Property Servidor() As String
            Get
                Return CType(Me("Servidor"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("3317")>
        Public ReadOnly Property Porta() As Integer
            Get
                Return CType(Me("Porta"), Integer)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("cadastro")>
        Public ReadOnly Property Usuario() As String
            Get
                Return CType(Me("Usuario"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("cadastro")>
        Public ReadOnly Property Senha() As String
            Get
                Return CType(Me("Senha"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("linkcenter")>
        Public ReadOnly Property BancoPrincipal() As String
            Get
                Return CType(Me("BancoPrincipal"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("fatwin")>
        Public ReadOnly Property BancoFatWin() As String
            Get
                Return CType(Me("BancoFatWin"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("veiculos")>
        Public ReadOnly Property BancoVeiculos() As String
            Get
                Return CType(Me("BancoVeiculos"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("almox")>
        Public ReadOnly Property BancoAlmox() As String
            Get
                Return CType(Me("BancoAlmox"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("contab")>
        Public ReadOnly Property BancoContab() As String
            Get
                Return CType(Me("BancoContab"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("vida")>
        Public ReadOnly Property BancoVida() As String
            Get
                Return CType(Me("BancoVida"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("1")>
        Public ReadOnly Property UsuarioId() As Integer
            Get
                Return CType(Me("UsuarioId"), Integer)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("ADMINISTRADOR")>
        Public ReadOnly Property UsuarioNome() As String
            Get
                Return CType(Me("UsuarioNome"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("1")>
        Public ReadOnly Property PostoAtendimentoId() As Integer
            Get
                Return CType(Me("PostoAtendimentoId"), Integer)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("SEDE")>
        Public ReadOnly Property PostoAtendimentoDescricao() As String
            Get
                Return CType(Me("PostoAtendimentoDescricao"), String)
            End Get
        End Property
    End Class

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module MySettingsProperty

        Friend ReadOnly Property Settings() As Global.Cadastro.UI.My.MySettings
            Get
                Return Global.Cadastro.UI.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
