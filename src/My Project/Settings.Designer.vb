Namespace My

    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()> _
    Partial Friend NotInheritable Class MySettings
        Inherits ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Synchronized(New MySettings()), MySettings)

        Private Shared addedHandler As Boolean

        Private Shared Sub AutoSaveSettings(sender As Object, e As EventArgs)
            If My.Application.SaveMySettingsOnExit Then
                My.Settings.Save()
            End If
        End Sub

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                If Not addedHandler Then
                    AddHandler My.Application.Shutdown, AddressOf AutoSaveSettings
                    addedHandler = True
                End If
                Return defaultInstance
            End Get
        End Property

        ''' <summary>
        ''' Mono writes a setting that was never read as empty, and a StringCollection changed in place
        ''' not at all, so every setting is read and assigned again before the settings are written.
        ''' </summary>
        Public Overrides Sub Save()
            For Each setting As SettingsProperty In Properties
                Me(setting.Name) = Me(setting.Name)
            Next
            MyBase.Save()
        End Sub

        <UserScopedSetting(), DefaultSettingValue("")> _
        Public Property username() As String
            Get
                Return CType(Me("username"), String)
            End Get
            Set(value As String)
                Me("username") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("")> _
        Public Property Email() As String
            Get
                Return CType(Me("Email"), String)
            End Get
            Set(value As String)
                Me("Email") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("")> _
        Public Property pwd() As String
            Get
                Return CType(Me("pwd"), String)
            End Get
            Set(value As String)
                Me("pwd") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("")> _
        Public Property advpwd() As String
            Get
                Return CType(Me("advpwd"), String)
            End Get
            Set(value As String)
                Me("advpwd") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("")> _
        Public Property passhint() As String
            Get
                Return CType(Me("passhint"), String)
            End Get
            Set(value As String)
                Me("passhint") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("")> _
        Public Property showtxt() As String
            Get
                Return CType(Me("showtxt"), String)
            End Get
            Set(value As String)
                Me("showtxt") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("")> _
        Public Property stname() As String
            Get
                Return CType(Me("stname"), String)
            End Get
            Set(value As String)
                Me("stname") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("")> _
        Public Property stpass() As String
            Get
                Return CType(Me("stpass"), String)
            End Get
            Set(value As String)
                Me("stpass") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("------------------------------")> _
        Public Property Regel() As String
            Get
                Return CType(Me("Regel"), String)
            End Get
            Set(value As String)
                Me("Regel") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("")> _
        Public Property plek() As String
            Get
                Return CType(Me("plek"), String)
            End Get
            Set(value As String)
                Me("plek") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("")> _
        Public Property backup() As String
            Get
                Return CType(Me("backup"), String)
            End Get
            Set(value As String)
                Me("backup") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("")> _
        Public Property month() As String
            Get
                Return CType(Me("month"), String)
            End Get
            Set(value As String)
                Me("month") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("<ArrayOfString />")> _
        Public Property strings() As StringCollection
            Get
                Return CType(Me("strings"), StringCollection)
            End Get
            Set(value As StringCollection)
                Me("strings") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("<ArrayOfString />")> _
        Public Property strings2() As StringCollection
            Get
                Return CType(Me("strings2"), StringCollection)
            End Get
            Set(value As StringCollection)
                Me("strings2") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("<ArrayOfString />")> _
        Public Property strings3() As StringCollection
            Get
                Return CType(Me("strings3"), StringCollection)
            End Get
            Set(value As StringCollection)
                Me("strings3") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("<ArrayOfString />")> _
        Public Property bar() As StringCollection
            Get
                Return CType(Me("bar"), StringCollection)
            End Get
            Set(value As StringCollection)
                Me("bar") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("Control")> _
        Public Property bgcolor() As Color
            Get
                Return CType(Me("bgcolor"), Color)
            End Get
            Set(value As Color)
                Me("bgcolor") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("ScrollBar")> _
        Public Property txtcolor() As Color
            Get
                Return CType(Me("txtcolor"), Color)
            End Get
            Set(value As Color)
                Me("txtcolor") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("ScrollBar")> _
        Public Property btncolor() As Color
            Get
                Return CType(Me("btncolor"), Color)
            End Get
            Set(value As Color)
                Me("btncolor") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("True")> _
        Public Property balloon() As Boolean
            Get
                Return CType(Me("balloon"), Boolean)
            End Get
            Set(value As Boolean)
                Me("balloon") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("False")> _
        Public Property show() As Boolean
            Get
                Return CType(Me("show"), Boolean)
            End Get
            Set(value As Boolean)
                Me("show") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("False")> _
        Public Property showpass() As Boolean
            Get
                Return CType(Me("showpass"), Boolean)
            End Get
            Set(value As Boolean)
                Me("showpass") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("False")> _
        Public Property passtxt() As Boolean
            Get
                Return CType(Me("passtxt"), Boolean)
            End Get
            Set(value As Boolean)
                Me("passtxt") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("False")> _
        Public Property passcopy() As Boolean
            Get
                Return CType(Me("passcopy"), Boolean)
            End Get
            Set(value As Boolean)
                Me("passcopy") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("False")> _
        Public Property top() As Boolean
            Get
                Return CType(Me("top"), Boolean)
            End Get
            Set(value As Boolean)
                Me("top") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("False")> _
        Public Property win7() As Boolean
            Get
                Return CType(Me("win7"), Boolean)
            End Get
            Set(value As Boolean)
                Me("win7") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("False")> _
        Public Property autoback() As Boolean
            Get
                Return CType(Me("autoback"), Boolean)
            End Get
            Set(value As Boolean)
                Me("autoback") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("False")> _
        Public Property resave() As Boolean
            Get
                Return CType(Me("resave"), Boolean)
            End Get
            Set(value As Boolean)
                Me("resave") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("False")> _
        Public Property question() As Boolean
            Get
                Return CType(Me("question"), Boolean)
            End Get
            Set(value As Boolean)
                Me("question") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("False")> _
        Public Property lost() As Boolean
            Get
                Return CType(Me("lost"), Boolean)
            End Get
            Set(value As Boolean)
                Me("lost") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("False")> _
        Public Property one() As Boolean
            Get
                Return CType(Me("one"), Boolean)
            End Get
            Set(value As Boolean)
                Me("one") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("True")> _
        Public Property nopass() As Boolean
            Get
                Return CType(Me("nopass"), Boolean)
            End Get
            Set(value As Boolean)
                Me("nopass") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("True")> _
        Public Property m1() As Boolean
            Get
                Return CType(Me("m1"), Boolean)
            End Get
            Set(value As Boolean)
                Me("m1") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("True")> _
        Public Property m2() As Boolean
            Get
                Return CType(Me("m2"), Boolean)
            End Get
            Set(value As Boolean)
                Me("m2") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("True")> _
        Public Property m3() As Boolean
            Get
                Return CType(Me("m3"), Boolean)
            End Get
            Set(value As Boolean)
                Me("m3") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("True")> _
        Public Property m4() As Boolean
            Get
                Return CType(Me("m4"), Boolean)
            End Get
            Set(value As Boolean)
                Me("m4") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("True")> _
        Public Property m5() As Boolean
            Get
                Return CType(Me("m5"), Boolean)
            End Get
            Set(value As Boolean)
                Me("m5") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("True")> _
        Public Property m6() As Boolean
            Get
                Return CType(Me("m6"), Boolean)
            End Get
            Set(value As Boolean)
                Me("m6") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("True")> _
        Public Property m7() As Boolean
            Get
                Return CType(Me("m7"), Boolean)
            End Get
            Set(value As Boolean)
                Me("m7") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("True")> _
        Public Property m8() As Boolean
            Get
                Return CType(Me("m8"), Boolean)
            End Get
            Set(value As Boolean)
                Me("m8") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("True")> _
        Public Property m9() As Boolean
            Get
                Return CType(Me("m9"), Boolean)
            End Get
            Set(value As Boolean)
                Me("m9") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("True")> _
        Public Property m10() As Boolean
            Get
                Return CType(Me("m10"), Boolean)
            End Get
            Set(value As Boolean)
                Me("m10") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("True")> _
        Public Property m11() As Boolean
            Get
                Return CType(Me("m11"), Boolean)
            End Get
            Set(value As Boolean)
                Me("m11") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("5")> _
        Public Property copy() As Decimal
            Get
                Return CType(Me("copy"), Decimal)
            End Get
            Set(value As Decimal)
                Me("copy") = value
            End Set
        End Property
    End Class

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module MySettingsProperty
        Friend ReadOnly Property Settings() As MySettings
            Get
                Return MySettings.Default
            End Get
        End Property
    End Module
End Namespace
