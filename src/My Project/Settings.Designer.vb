Namespace My

    ''' <summary>
    ''' The user-scoped settings of the plug-in. Each default is the value that the Standard
    ''' buttons and the style combos restore.
    ''' </summary>
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        ''' <summary>
        ''' Mono writes a setting that still holds its default as an empty value, which reads back
        ''' as Color.Empty or "". Each value is set to itself first, so it is written in full.
        ''' </summary>
        Public Overrides Sub Save()
            For Each p As Global.System.Configuration.SettingsProperty In Me.Properties
                Me(p.Name) = Me(p.Name)
            Next
            MyBase.Save()
        End Sub

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("Arial, 55pt")> _
        Public Property DigitalSchriftart() As Font
            Get
                Return CType(Me("DigitalSchriftart"), Font)
            End Get
            Set(ByVal value As Font)
                Me("DigitalSchriftart") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("Times New Roman, 12pt")> _
        Public Property AnalogUhrSchriftart() As Font
            Get
                Return CType(Me("AnalogUhrSchriftart"), Font)
            End Get
            Set(ByVal value As Font)
                Me("AnalogUhrSchriftart") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("Black")> _
        Public Property DigitalSchriftfarbe() As Color
            Get
                Return CType(Me("DigitalSchriftfarbe"), Color)
            End Get
            Set(ByVal value As Color)
                Me("DigitalSchriftfarbe") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("Transparent")> _
        Public Property DigitalHintergrundfarbe() As Color
            Get
                Return CType(Me("DigitalHintergrundfarbe"), Color)
            End Get
            Set(ByVal value As Color)
                Me("DigitalHintergrundfarbe") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("Control")> _
        Public Property DigitalHindergrundHintergrundfarbe() As Color
            Get
                Return CType(Me("DigitalHindergrundHintergrundfarbe"), Color)
            End Get
            Set(ByVal value As Color)
                Me("DigitalHindergrundHintergrundfarbe") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("Black")> _
        Public Property AnalogUhrRahmenFarbe() As Color
            Get
                Return CType(Me("AnalogUhrRahmenFarbe"), Color)
            End Get
            Set(ByVal value As Color)
                Me("AnalogUhrRahmenFarbe") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("White")> _
        Public Property AnalogUhrZiffernblatFarbe() As Color
            Get
                Return CType(Me("AnalogUhrZiffernblatFarbe"), Color)
            End Get
            Set(ByVal value As Color)
                Me("AnalogUhrZiffernblatFarbe") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("Black")> _
        Public Property AnalogUhrMittelpunktFarbe() As Color
            Get
                Return CType(Me("AnalogUhrMittelpunktFarbe"), Color)
            End Get
            Set(ByVal value As Color)
                Me("AnalogUhrMittelpunktFarbe") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("Black")> _
        Public Property AnalogUhrMinutenzeigerFarbe() As Color
            Get
                Return CType(Me("AnalogUhrMinutenzeigerFarbe"), Color)
            End Get
            Set(ByVal value As Color)
                Me("AnalogUhrMinutenzeigerFarbe") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("Black")> _
        Public Property AnalogUhrStundenzeigerFarbe() As Color
            Get
                Return CType(Me("AnalogUhrStundenzeigerFarbe"), Color)
            End Get
            Set(ByVal value As Color)
                Me("AnalogUhrStundenzeigerFarbe") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("Black")> _
        Public Property AnalogUhrSekundenzeigerFarbe() As Color
            Get
                Return CType(Me("AnalogUhrSekundenzeigerFarbe"), Color)
            End Get
            Set(ByVal value As Color)
                Me("AnalogUhrSekundenzeigerFarbe") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("Black")> _
        Public Property AnalogUhrSchriftfarbe() As Color
            Get
                Return CType(Me("AnalogUhrSchriftfarbe"), Color)
            End Get
            Set(ByVal value As Color)
                Me("AnalogUhrSchriftfarbe") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("3")> _
        Public Property AnalogUhrRahmenDicke() As Long
            Get
                Return CType(Me("AnalogUhrRahmenDicke"), Long)
            End Get
            Set(ByVal value As Long)
                Me("AnalogUhrRahmenDicke") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("2")> _
        Public Property AnalogUhrSekundenzeigerDicke() As Long
            Get
                Return CType(Me("AnalogUhrSekundenzeigerDicke"), Long)
            End Get
            Set(ByVal value As Long)
                Me("AnalogUhrSekundenzeigerDicke") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("7")> _
        Public Property AnalogUhrStundenzeigerDicke() As Long
            Get
                Return CType(Me("AnalogUhrStundenzeigerDicke"), Long)
            End Get
            Set(ByVal value As Long)
                Me("AnalogUhrStundenzeigerDicke") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("4")> _
        Public Property AnalogUhrMinutenzeigerDicke() As Long
            Get
                Return CType(Me("AnalogUhrMinutenzeigerDicke"), Long)
            End Get
            Set(ByVal value As Long)
                Me("AnalogUhrMinutenzeigerDicke") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("3")> _
        Public Property AnalogUhrMittelpunktGröße() As Long
            Get
                Return CType(Me("AnalogUhrMittelpunktGröße"), Long)
            End Get
            Set(ByVal value As Long)
                Me("AnalogUhrMittelpunktGröße") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("90")> _
        Public Property AnalogUhrSekundenzeigerLänge() As Double
            Get
                Return CType(Me("AnalogUhrSekundenzeigerLänge"), Double)
            End Get
            Set(ByVal value As Double)
                Me("AnalogUhrSekundenzeigerLänge") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("84")> _
        Public Property AnalogUhrMinutenzeigerLänge() As Double
            Get
                Return CType(Me("AnalogUhrMinutenzeigerLänge"), Double)
            End Get
            Set(ByVal value As Double)
                Me("AnalogUhrMinutenzeigerLänge") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("75")> _
        Public Property AnalogUhrStundenzeigerLänge() As Double
            Get
                Return CType(Me("AnalogUhrStundenzeigerLänge"), Double)
            End Get
            Set(ByVal value As Double)
                Me("AnalogUhrStundenzeigerLänge") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("0")> _
        Public Property DigitalHindergrundWert() As Integer
            Get
                Return CType(Me("DigitalHindergrundWert"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("DigitalHindergrundWert") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("Standard")> _
        Public Property DigitalUhrStyle() As String
            Get
                Return CType(Me("DigitalUhrStyle"), String)
            End Get
            Set(ByVal value As String)
                Me("DigitalUhrStyle") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("Standard")> _
        Public Property AnalogUhrFarbSettings() As String
            Get
                Return CType(Me("AnalogUhrFarbSettings"), String)
            End Get
            Set(ByVal value As String)
                Me("AnalogUhrFarbSettings") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("Standard")> _
        Public Property AnalogUhrUhrStyleRahmen() As String
            Get
                Return CType(Me("AnalogUhrUhrStyleRahmen"), String)
            End Get
            Set(ByVal value As String)
                Me("AnalogUhrUhrStyleRahmen") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property DigitalHintergrundBild() As String
            Get
                Return CType(Me("DigitalHintergrundBild"), String)
            End Get
            Set(ByVal value As String)
                Me("DigitalHintergrundBild") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property AnalogUhrHindergrundbild() As String
            Get
                Return CType(Me("AnalogUhrHindergrundbild"), String)
            End Get
            Set(ByVal value As String)
                Me("AnalogUhrHindergrundbild") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property AnalogUhrAlarm() As String
            Get
                Return CType(Me("AnalogUhrAlarm"), String)
            End Get
            Set(ByVal value As String)
                Me("AnalogUhrAlarm") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property AnalogUhrDatumInClock() As Boolean
            Get
                Return CType(Me("AnalogUhrDatumInClock"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("AnalogUhrDatumInClock") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property AnalogUhrStundenstriche() As Boolean
            Get
                Return CType(Me("AnalogUhrStundenstriche"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("AnalogUhrStundenstriche") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property AnalogUhrSekundenZeiger() As Boolean
            Get
                Return CType(Me("AnalogUhrSekundenZeiger"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("AnalogUhrSekundenZeiger") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property AnalogUhrZeigerSchatten() As Boolean
            Get
                Return CType(Me("AnalogUhrZeigerSchatten"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("AnalogUhrZeigerSchatten") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property AnalogUhrAlle15min() As Boolean
            Get
                Return CType(Me("AnalogUhrAlle15min"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("AnalogUhrAlle15min") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property AnalogUhrAlle30min() As Boolean
            Get
                Return CType(Me("AnalogUhrAlle30min"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("AnalogUhrAlle30min") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property AnalogUhrAlle45min() As Boolean
            Get
                Return CType(Me("AnalogUhrAlle45min"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("AnalogUhrAlle45min") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property AnalogUhrAlle60min() As Boolean
            Get
                Return CType(Me("AnalogUhrAlle60min"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("AnalogUhrAlle60min") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property TabPageDirekt() As Boolean
            Get
                Return CType(Me("TabPageDirekt"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("TabPageDirekt") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property Update() As Boolean
            Get
                Return CType(Me("Update"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("Update") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property ÄnderungenGespeichert() As Boolean
            Get
                Return CType(Me("ÄnderungenGespeichert"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("ÄnderungenGespeichert") = value
            End Set
        End Property
    End Class

    <Global.Microsoft.VisualBasic.HideModuleName()> _
    Friend Module MySettingsProperty
        Friend ReadOnly Property Settings() As Global.EigeneUhr.My.MySettings
            Get
                Return Global.EigeneUhr.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
