Option Strict On
Option Explicit On

Namespace My

    'Application settings of the add-in. LANDMANConnectionString is the connection the dictionary's
    'TableAdapter starts with; Dialog then sets the one from config.ini (dbconnect).
    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()>  _
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.ConnectionString),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Data Source=127.0.0.1,14330;Initial Catalog=LANDMAN;User ID=landman;Password=landman")>  _
        Public ReadOnly Property LANDMANConnectionString() As String
            Get
                Return CType(Me("LANDMANConnectionString"), String)
            End Get
        End Property
    End Class
End Namespace
