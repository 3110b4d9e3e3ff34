Option Strict On
Option Explicit On

Namespace My

    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "16.0.0.0"), _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("localhost")> _
        Public Property dbserver() As String
            Get
                Return CType(Me("dbserver"), String)
            End Get
            Set(ByVal value As String)
                Me("dbserver") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("3050")> _
        Public Property dbport() As Integer
            Get
                Return CType(Me("dbport"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("dbport") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("/var/lib/firebird/3.0/data/taxi.fdb")> _
        Public Property dbpath() As String
            Get
                Return CType(Me("dbpath"), String)
            End Get
            Set(ByVal value As String)
                Me("dbpath") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("/var/lib/firebird/3.0/data/inventory.fdb")> _
        Public Property dbpath2() As String
            Get
                Return CType(Me("dbpath2"), String)
            End Get
            Set(ByVal value As String)
                Me("dbpath2") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("SYSDBA")> _
        Public Property dbuser() As String
            Get
                Return CType(Me("dbuser"), String)
            End Get
            Set(ByVal value As String)
                Me("dbuser") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("masterkey")> _
        Public Property dbpassword() As String
            Get
                Return CType(Me("dbpassword"), String)
            End Get
            Set(ByVal value As String)
                Me("dbpassword") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property otherprinter() As String
            Get
                Return CType(Me("otherprinter"), String)
            End Get
            Set(ByVal value As String)
                Me("otherprinter") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("A4")> _
        Public Property otherpaper() As String
            Get
                Return CType(Me("otherpaper"), String)
            End Get
            Set(ByVal value As String)
                Me("otherpaper") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property businessname() As String
            Get
                Return CType(Me("businessname"), String)
            End Get
            Set(ByVal value As String)
                Me("businessname") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property MustUpgrade() As Boolean
            Get
                Return CType(Me("MustUpgrade"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("MustUpgrade") = value
            End Set
        End Property
    End Class
End Namespace

Namespace My

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()> _
    Friend Module MySettingsProperty

        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")> _
        Friend ReadOnly Property Settings() As Global.Taxi_Management_System.My.MySettings
            Get
                Return Global.Taxi_Management_System.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
