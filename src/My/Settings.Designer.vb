Namespace My

    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Status:10 01 00 00 00 00")>  _
        Public ReadOnly Property cmnd0() As String
            Get
                Return CType(Me("cmnd0"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Transmit:10 02 ?? 00 00 00")>  _
        Public ReadOnly Property cmnd1() As String
            Get
                Return CType(Me("cmnd1"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Address:10 07 ?? 00 00 00")>  _
        Public ReadOnly Property cmnd2() As String
            Get
                Return CType(Me("cmnd2"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Frequency:10 03 01 ???? 00")>  _
        Public ReadOnly Property cmnd3() As String
            Get
                Return CType(Me("cmnd3"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Attenuation:10 04 01 ??????")>  _
        Public ReadOnly Property cmnd4() As String
            Get
                Return CType(Me("cmnd4"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("PS Monitor:10 05 00 00 00 00")>  _
        Public ReadOnly Property cmnd5() As String
            Get
                Return CType(Me("cmnd5"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Frequency Read:10 03 00 00 00 00")>  _
        Public ReadOnly Property cmnd6() As String
            Get
                Return CType(Me("cmnd6"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Temperature:10 06 00 00 00 00")>  _
        Public ReadOnly Property cmnd7() As String
            Get
                Return CType(Me("cmnd7"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Attenuation Read:10 04 00 00 00 00")>  _
        Public ReadOnly Property cmnd8() As String
            Get
                Return CType(Me("cmnd8"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Command-9:10 08 00 00 00 00")>  _
        Public ReadOnly Property cmnd9() As String
            Get
                Return CType(Me("cmnd9"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Command-10:10 09 00 00 00 00")>  _
        Public ReadOnly Property cmnd10() As String
            Get
                Return CType(Me("cmnd10"), String)
            End Get
        End Property

    End Class
End Namespace
