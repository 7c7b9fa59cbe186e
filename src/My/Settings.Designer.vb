Option Strict On
Option Explicit On

Namespace My

    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "17.0.0.0"),
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property DBConnection() As String
            Get
                Return CType(Me("DBConnection"), String)
            End Get
            Set
                Me("DBConnection") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("Control")>
        Public Property ColorSetting() As Global.System.Drawing.Color
            Get
                Return CType(Me("ColorSetting"), Global.System.Drawing.Color)
            End Get
            Set
                Me("ColorSetting") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("Microsoft Sans Serif, 8.25pt")>
        Public Property SystemFont() As Global.System.Drawing.Font
            Get
                Return CType(Me("SystemFont"), Global.System.Drawing.Font)
            End Get
            Set
                Me("SystemFont") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("Legacy")>
        Public Property TerminalReportType() As String
            Get
                Return CType(Me("TerminalReportType"), String)
            End Get
            Set
                Me("TerminalReportType") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("HEAD MASTER")>
        Public Property HeadType() As String
            Get
                Return CType(Me("HeadType"), String)
            End Get
            Set
                Me("HeadType") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property Exdate() As String
            Get
                Return CType(Me("Exdate"), String)
            End Get
            Set
                Me("Exdate") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property Register() As String
            Get
                Return CType(Me("Register"), String)
            End Get
            Set
                Me("Register") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property ActivationCode() As String
            Get
                Return CType(Me("ActivationCode"), String)
            End Get
            Set
                Me("ActivationCode") = Value
            End Set
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public ReadOnly Property ArrearsMessage() As String
            Get
                Return CType(Me("ArrearsMessage"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public ReadOnly Property LicenseFileLocation() As String
            Get
                Return CType(Me("LicenseFileLocation"), String)
            End Get
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("rslr.connectbind.com")>
        Public Property SMSGatewayHost() As String
            Get
                Return CType(Me("SMSGatewayHost"), String)
            End Get
            Set
                Me("SMSGatewayHost") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("8080")>
        Public Property SMSGatewayPort() As String
            Get
                Return CType(Me("SMSGatewayPort"), String)
            End Get
            Set
                Me("SMSGatewayPort") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("mail.vendor.example")>
        Public Property SmtpHost() As String
            Get
                Return CType(Me("SmtpHost"), String)
            End Get
            Set
                Me("SmtpHost") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("25")>
        Public Property SmtpPort() As Integer
            Get
                Return CType(Me("SmtpPort"), Integer)
            End Get
            Set
                Me("SmtpPort") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("c:\sasDocs\saspix\")>
        Public Property PhotoFolder() As String
            Get
                Return CType(Me("PhotoFolder"), String)
            End Get
            Set
                Me("PhotoFolder") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("c:\")>
        Public Property PrintFolder() As String
            Get
                Return CType(Me("PrintFolder"), String)
            End Get
            Set
                Me("PrintFolder") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("C:\StoreKeeperDocs\Pix\pix.jpg")>
        Public Property ProductPictureFile() As String
            Get
                Return CType(Me("ProductPictureFile"), String)
            End Get
            Set
                Me("ProductPictureFile") = Value
            End Set
        End Property

        ' The typed TableAdapters read these two names; the program keeps its connection in DBConnection.
        Public ReadOnly Property GalvezaConnectionString() As String
            Get
                Return DBConnection
            End Get
        End Property

        Public ReadOnly Property sasConnectionString1() As String
            Get
                Return DBConnection
            End Get
        End Property
    End Class
End Namespace
