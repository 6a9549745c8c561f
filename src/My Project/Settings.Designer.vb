Namespace My

    ''' <summary>
    ''' The user-scoped settings behind the twelve saved configurations: slot N is every setting
    ''' whose name ends in N. Each default is what the main window shows before Load applies slot 1.
    ''' </summary>
    Partial Friend NotInheritable Class MySettings
        Inherits ApplicationSettingsBase

        Public Shared ReadOnly Property [Default] As MySettings = CType(Synchronized(New MySettings()), MySettings)

        <UserScopedSetting(), DefaultSettingValue("")>
        Public Property CboPuertos1() As String
            Get
                Return CType(Me("CboPuertos1"), String)
            End Get
            Set(value As String)
                Me("CboPuertos1") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("True")>
        Public Property CheckHAd1() As Boolean
            Get
                Return CType(Me("CheckHAd1"), Boolean)
            End Get
            Set(value As Boolean)
                Me("CheckHAd1") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("0")>
        Public Property TextNP1() As String
            Get
                Return CType(Me("TextNP1"), String)
            End Get
            Set(value As String)
                Me("TextNP1") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("0")>
        Public Property TextmmP1() As String
            Get
                Return CType(Me("TextmmP1"), String)
            End Get
            Set(value As String)
                Me("TextmmP1") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("0")>
        Public Property TextDmm1() As String
            Get
                Return CType(Me("TextDmm1"), String)
            End Get
            Set(value As String)
                Me("TextDmm1") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("0")>
        Public Property TextDT1() As String
            Get
                Return CType(Me("TextDT1"), String)
            End Get
            Set(value As String)
                Me("TextDT1") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("10")>
        Public Property LabelV1() As String
            Get
                Return CType(Me("LabelV1"), String)
            End Get
            Set(value As String)
                Me("LabelV1") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("10")>
        Public Property TrackBarV1() As String
            Get
                Return CType(Me("TrackBarV1"), String)
            End Get
            Set(value As String)
                Me("TrackBarV1") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("True")>
        Public Property Checktf1() As Boolean
            Get
                Return CType(Me("Checktf1"), Boolean)
            End Get
            Set(value As Boolean)
                Me("Checktf1") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("0")>
        Public Property Textnft1() As String
            Get
                Return CType(Me("Textnft1"), String)
            End Get
            Set(value As String)
                Me("Textnft1") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("Programa (Tecla)")>
        Public Property ComboDisparo1() As String
            Get
                Return CType(Me("ComboDisparo1"), String)
            End Get
            Set(value As String)
                Me("ComboDisparo1") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("F8")>
        Public Property ComboTecla1() As String
            Get
                Return CType(Me("ComboTecla1"), String)
            End Get
            Set(value As String)
                Me("ComboTecla1") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("True")>
        Public Property Checkesp1() As Boolean
            Get
                Return CType(Me("Checkesp1"), Boolean)
            End Get
            Set(value As Boolean)
                Me("Checkesp1") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("1")>
        Public Property Textted1() As String
            Get
                Return CType(Me("Textted1"), String)
            End Get
            Set(value As String)
                Me("Textted1") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("1")>
        Public Property Texttpf1() As String
            Get
                Return CType(Me("Texttpf1"), String)
            End Get
            Set(value As String)
                Me("Texttpf1") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("4")>
        Public Property Texttaf1() As String
            Get
                Return CType(Me("Texttaf1"), String)
            End Get
            Set(value As String)
                Me("Texttaf1") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("")>
        Public Property Nombre1() As String
            Get
                Return CType(Me("Nombre1"), String)
            End Get
            Set(value As String)
                Me("Nombre1") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("")>
        Public Property CboPuertos2() As String
            Get
                Return CType(Me("CboPuertos2"), String)
            End Get
            Set(value As String)
                Me("CboPuertos2") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("True")>
        Public Property CheckHAd2() As Boolean
            Get
                Return CType(Me("CheckHAd2"), Boolean)
            End Get
            Set(value As Boolean)
                Me("CheckHAd2") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("0")>
        Public Property TextNP2() As String
            Get
                Return CType(Me("TextNP2"), String)
            End Get
            Set(value As String)
                Me("TextNP2") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("0")>
        Public Property TextmmP2() As String
            Get
                Return CType(Me("TextmmP2"), String)
            End Get
            Set(value As String)
                Me("TextmmP2") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("0")>
        Public Property TextDmm2() As String
            Get
                Return CType(Me("TextDmm2"), String)
            End Get
            Set(value As String)
                Me("TextDmm2") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("0")>
        Public Property TextDT2() As String
            Get
                Return CType(Me("TextDT2"), String)
            End Get
            Set(value As String)
                Me("TextDT2") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("10")>
        Public Property LabelV2() As String
            Get
                Return CType(Me("LabelV2"), String)
            End Get
            Set(value As String)
                Me("LabelV2") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("10")>
        Public Property TrackBarV2() As String
            Get
                Return CType(Me("TrackBarV2"), String)
            End Get
            Set(value As String)
                Me("TrackBarV2") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("True")>
        Public Property Checktf2() As Boolean
            Get
                Return CType(Me("Checktf2"), Boolean)
            End Get
            Set(value As Boolean)
                Me("Checktf2") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("0")>
        Public Property Textnft2() As String
            Get
                Return CType(Me("Textnft2"), String)
            End Get
            Set(value As String)
                Me("Textnft2") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("Programa (Tecla)")>
        Public Property ComboDisparo2() As String
            Get
                Return CType(Me("ComboDisparo2"), String)
            End Get
            Set(value As String)
                Me("ComboDisparo2") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("F8")>
        Public Property ComboTecla2() As String
            Get
                Return CType(Me("ComboTecla2"), String)
            End Get
            Set(value As String)
                Me("ComboTecla2") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("True")>
        Public Property Checkesp2() As Boolean
            Get
                Return CType(Me("Checkesp2"), Boolean)
            End Get
            Set(value As Boolean)
                Me("Checkesp2") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("1")>
        Public Property Textted2() As String
            Get
                Return CType(Me("Textted2"), String)
            End Get
            Set(value As String)
                Me("Textted2") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("1")>
        Public Property Texttpf2() As String
            Get
                Return CType(Me("Texttpf2"), String)
            End Get
            Set(value As String)
                Me("Texttpf2") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("4")>
        Public Property Texttaf2() As String
            Get
                Return CType(Me("Texttaf2"), String)
            End Get
            Set(value As String)
                Me("Texttaf2") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("")>
        Public Property Nombre2() As String
            Get
                Return CType(Me("Nombre2"), String)
            End Get
            Set(value As String)
                Me("Nombre2") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("")>
        Public Property CboPuertos3() As String
            Get
                Return CType(Me("CboPuertos3"), String)
            End Get
            Set(value As String)
                Me("CboPuertos3") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("True")>
        Public Property CheckHAd3() As Boolean
            Get
                Return CType(Me("CheckHAd3"), Boolean)
            End Get
            Set(value As Boolean)
                Me("CheckHAd3") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("0")>
        Public Property TextNP3() As String
            Get
                Return CType(Me("TextNP3"), String)
            End Get
            Set(value As String)
                Me("TextNP3") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("0")>
        Public Property TextmmP3() As String
            Get
                Return CType(Me("TextmmP3"), String)
            End Get
            Set(value As String)
                Me("TextmmP3") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("0")>
        Public Property TextDmm3() As String
            Get
                Return CType(Me("TextDmm3"), String)
            End Get
            Set(value As String)
                Me("TextDmm3") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("0")>
        Public Property TextDT3() As String
            Get
                Return CType(Me("TextDT3"), String)
            End Get
            Set(value As String)
                Me("TextDT3") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("10")>
        Public Property LabelV3() As String
            Get
                Return CType(Me("LabelV3"), String)
            End Get
            Set(value As String)
                Me("LabelV3") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("10")>
        Public Property TrackBarV3() As String
            Get
                Return CType(Me("TrackBarV3"), String)
            End Get
            Set(value As String)
                Me("TrackBarV3") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("True")>
        Public Property Checktf3() As Boolean
            Get
                Return CType(Me("Checktf3"), Boolean)
            End Get
            Set(value As Boolean)
                Me("Checktf3") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("0")>
        Public Property Textnft3() As String
            Get
                Return CType(Me("Textnft3"), String)
            End Get
            Set(value As String)
                Me("Textnft3") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("Programa (Tecla)")>
        Public Property ComboDisparo3() As String
            Get
                Return CType(Me("ComboDisparo3"), String)
            End Get
            Set(value As String)
                Me("ComboDisparo3") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("F8")>
        Public Property ComboTecla3() As String
            Get
                Return CType(Me("ComboTecla3"), String)
            End Get
            Set(value As String)
                Me("ComboTecla3") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("True")>
        Public Property Checkesp3() As Boolean
            Get
                Return CType(Me("Checkesp3"), Boolean)
            End Get
            Set(value As Boolean)
                Me("Checkesp3") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("1")>
        Public Property Textted3() As String
            Get
                Return CType(Me("Textted3"), String)
            End Get
            Set(value As String)
                Me("Textted3") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("1")>
        Public Property Texttpf3() As String
            Get
                Return CType(Me("Texttpf3"), String)
            End Get
            Set(value As String)
                Me("Texttpf3") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("4")>
        Public Property Texttaf3() As String
            Get
                Return CType(Me("Texttaf3"), String)
            End Get
            Set(value As String)
                Me("Texttaf3") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("")>
        Public Property Nombre3() As String
            Get
                Return CType(Me("Nombre3"), String)
            End Get
            Set(value As String)
                Me("Nombre3") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("")>
        Public Property CboPuertos4() As String
            Get
                Return CType(Me("CboPuertos4"), String)
            End Get
            Set(value As String)
                Me("CboPuertos4") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("True")>
        Public Property CheckHAd4() As Boolean
            Get
                Return CType(Me("CheckHAd4"), Boolean)
            End Get
            Set(value As Boolean)
                Me("CheckHAd4") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("0")>
        Public Property TextNP4() As String
            Get
                Return CType(Me("TextNP4"), String)
            End Get
            Set(value As String)
                Me("TextNP4") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("0")>
        Public Property TextmmP4() As String
            Get
                Return CType(Me("TextmmP4"), String)
            End Get
            Set(value As String)
                Me("TextmmP4") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("0")>
        Public Property TextDmm4() As String
            Get
                Return CType(Me("TextDmm4"), String)
            End Get
            Set(value As String)
                Me("TextDmm4") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("0")>
        Public Property TextDT4() As String
            Get
                Return CType(Me("TextDT4"), String)
            End Get
            Set(value As String)
                Me("TextDT4") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("10")>
        Public Property LabelV4() As String
            Get
                Return CType(Me("LabelV4"), String)
            End Get
            Set(value As String)
                Me("LabelV4") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("10")>
        Public Property TrackBarV4() As String
            Get
                Return CType(Me("TrackBarV4"), String)
            End Get
            Set(value As String)
                Me("TrackBarV4") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("True")>
        Public Property Checktf4() As Boolean
            Get
                Return CType(Me("Checktf4"), Boolean)
            End Get
            Set(value As Boolean)
                Me("Checktf4") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("0")>
        Public Property Textnft4() As String
            Get
                Return CType(Me("Textnft4"), String)
            End Get
            Set(value As String)
                Me("Textnft4") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("Programa (Tecla)")>
        Public Property ComboDisparo4() As String
            Get
                Return CType(Me("ComboDisparo4"), String)
            End Get
            Set(value As String)
                Me("ComboDisparo4") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("F8")>
        Public Property ComboTecla4() As String
            Get
                Return CType(Me("ComboTecla4"), String)
            End Get
            Set(value As String)
                Me("ComboTecla4") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("True")>
        Public Property Checkesp4() As Boolean
            Get
                Return CType(Me("Checkesp4"), Boolean)
            End Get
            Set(value As Boolean)
                Me("Checkesp4") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("1")>
        Public Property Textted4() As String
            Get
                Return CType(Me("Textted4"), String)
            End Get
            Set(value As String)
                Me("Textted4") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("1")>
        Public Property Texttpf4() As String
            Get
                Return CType(Me("Texttpf4"), String)
            End Get
            Set(value As String)
                Me("Texttpf4") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("4")>
        Public Property Texttaf4() As String
            Get
                Return CType(Me("Texttaf4"), String)
            End Get
            Set(value As String)
                Me("Texttaf4") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("")>
        Public Property Nombre4() As String
            Get
                Return CType(Me("Nombre4"), String)
            End Get
            Set(value As String)
                Me("Nombre4") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("")>
        Public Property CboPuertos5() As String
            Get
                Return CType(Me("CboPuertos5"), String)
            End Get
            Set(value As String)
                Me("CboPuertos5") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("True")>
        Public Property CheckHAd5() As Boolean
            Get
                Return CType(Me("CheckHAd5"), Boolean)
            End Get
            Set(value As Boolean)
                Me("CheckHAd5") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("0")>
        Public Property TextNP5() As String
            Get
                Return CType(Me("TextNP5"), String)
            End Get
            Set(value As String)
                Me("TextNP5") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("0")>
        Public Property TextmmP5() As String
            Get
                Return CType(Me("TextmmP5"), String)
            End Get
            Set(value As String)
                Me("TextmmP5") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("0")>
        Public Property TextDmm5() As String
            Get
                Return CType(Me("TextDmm5"), String)
            End Get
            Set(value As String)
                Me("TextDmm5") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("0")>
        Public Property TextDT5() As String
            Get
                Return CType(Me("TextDT5"), String)
            End Get
            Set(value As String)
                Me("TextDT5") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("10")>
        Public Property LabelV5() As String
            Get
                Return CType(Me("LabelV5"), String)
            End Get
            Set(value As String)
                Me("LabelV5") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("10")>
        Public Property TrackBarV5() As String
            Get
                Return CType(Me("TrackBarV5"), String)
            End Get
            Set(value As String)
                Me("TrackBarV5") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("True")>
        Public Property Checktf5() As Boolean
            Get
                Return CType(Me("Checktf5"), Boolean)
            End Get
            Set(value As Boolean)
                Me("Checktf5") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("0")>
        Public Property Textnft5() As String
            Get
                Return CType(Me("Textnft5"), String)
            End Get
            Set(value As String)
                Me("Textnft5") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("Programa (Tecla)")>
        Public Property ComboDisparo5() As String
            Get
                Return CType(Me("ComboDisparo5"), String)
            End Get
            Set(value As String)
                Me("ComboDisparo5") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("F8")>
        Public Property ComboTecla5() As String
            Get
                Return CType(Me("ComboTecla5"), String)
            End Get
            Set(value As String)
                Me("ComboTecla5") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("True")>
        Public Property Checkesp5() As Boolean
            Get
                Return CType(Me("Checkesp5"), Boolean)
            End Get
            Set(value As Boolean)
                Me("Checkesp5") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("1")>
        Public Property Textted5() As String
            Get
                Return CType(Me("Textted5"), String)
            End Get
            Set(value As String)
                Me("Textted5") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("1")>
        Public Property Texttpf5() As String
            Get
                Return CType(Me("Texttpf5"), String)
            End Get
            Set(value As String)
                Me("Texttpf5") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("4")>
        Public Property Texttaf5() As String
            Get
                Return CType(Me("Texttaf5"), String)
            End Get
            Set(value As String)
                Me("Texttaf5") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("")>
        Public Property Nombre5() As String
            Get
                Return CType(Me("Nombre5"), String)
            End Get
            Set(value As String)
                Me("Nombre5") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("")>
        Public Property CboPuertos6() As String
            Get
                Return CType(Me("CboPuertos6"), String)
            End Get
            Set(value As String)
                Me("CboPuertos6") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("True")>
        Public Property CheckHAd6() As Boolean
            Get
                Return CType(Me("CheckHAd6"), Boolean)
            End Get
            Set(value As Boolean)
                Me("CheckHAd6") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("0")>
        Public Property TextNP6() As String
            Get
                Return CType(Me("TextNP6"), String)
            End Get
            Set(value As String)
                Me("TextNP6") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("0")>
        Public Property TextmmP6() As String
            Get
                Return CType(Me("TextmmP6"), String)
            End Get
            Set(value As String)
                Me("TextmmP6") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("0")>
        Public Property TextDmm6() As String
            Get
                Return CType(Me("TextDmm6"), String)
            End Get
            Set(value As String)
                Me("TextDmm6") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("0")>
        Public Property TextDT6() As String
            Get
                Return CType(Me("TextDT6"), String)
            End Get
            Set(value As String)
                Me("TextDT6") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("10")>
        Public Property LabelV6() As String
            Get
                Return CType(Me("LabelV6"), String)
            End Get
            Set(value As String)
                Me("LabelV6") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("10")>
        Public Property TrackBarV6() As String
            Get
                Return CType(Me("TrackBarV6"), String)
            End Get
            Set(value As String)
                Me("TrackBarV6") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("True")>
        Public Property Checktf6() As Boolean
            Get
                Return CType(Me("Checktf6"), Boolean)
            End Get
            Set(value As Boolean)
                Me("Checktf6") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("0")>
        Public Property Textnft6() As String
            Get
                Return CType(Me("Textnft6"), String)
            End Get
            Set(value As String)
                Me("Textnft6") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("Programa (Tecla)")>
        Public Property ComboDisparo6() As String
            Get
                Return CType(Me("ComboDisparo6"), String)
            End Get
            Set(value As String)
                Me("ComboDisparo6") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("F8")>
        Public Property ComboTecla6() As String
            Get
                Return CType(Me("ComboTecla6"), String)
            End Get
            Set(value As String)
                Me("ComboTecla6") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("True")>
        Public Property Checkesp6() As Boolean
            Get
                Return CType(Me("Checkesp6"), Boolean)
            End Get
            Set(value As Boolean)
                Me("Checkesp6") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("1")>
        Public Property Textted6() As String
            Get
                Return CType(Me("Textted6"), String)
            End Get
            Set(value As String)
                Me("Textted6") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("1")>
        Public Property Texttpf6() As String
            Get
                Return CType(Me("Texttpf6"), String)
            End Get
            Set(value As String)
                Me("Texttpf6") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("4")>
        Public Property Texttaf6() As String
            Get
                Return CType(Me("Texttaf6"), String)
            End Get
            Set(value As String)
                Me("Texttaf6") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("")>
        Public Property Nombre6() As String
            Get
                Return CType(Me("Nombre6"), String)
            End Get
            Set(value As String)
                Me("Nombre6") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("")>
        Public Property CboPuertos7() As String
            Get
                Return CType(Me("CboPuertos7"), String)
            End Get
            Set(value As String)
                Me("CboPuertos7") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("True")>
        Public Property CheckHAd7() As Boolean
            Get
                Return CType(Me("CheckHAd7"), Boolean)
            End Get
            Set(value As Boolean)
                Me("CheckHAd7") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("0")>
        Public Property TextNP7() As String
            Get
                Return CType(Me("TextNP7"), String)
            End Get
            Set(value As String)
                Me("TextNP7") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("0")>
        Public Property TextmmP7() As String
            Get
                Return CType(Me("TextmmP7"), String)
            End Get
            Set(value As String)
                Me("TextmmP7") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("0")>
        Public Property TextDmm7() As String
            Get
                Return CType(Me("TextDmm7"), String)
            End Get
            Set(value As String)
                Me("TextDmm7") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("0")>
        Public Property TextDT7() As String
            Get
                Return CType(Me("TextDT7"), String)
            End Get
            Set(value As String)
                Me("TextDT7") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("10")>
        Public Property LabelV7() As String
            Get
                Return CType(Me("LabelV7"), String)
            End Get
            Set(value As String)
                Me("LabelV7") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("10")>
        Public Property TrackBarV7() As String
            Get
                Return CType(Me("TrackBarV7"), String)
            End Get
            Set(value As String)
                Me("TrackBarV7") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("True")>
        Public Property Checktf7() As Boolean
            Get
                Return CType(Me("Checktf7"), Boolean)
            End Get
            Set(value As Boolean)
                Me("Checktf7") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("0")>
        Public Property Textnft7() As String
            Get
                Return CType(Me("Textnft7"), String)
            End Get
            Set(value As String)
                Me("Textnft7") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("Programa (Tecla)")>
        Public Property ComboDisparo7() As String
            Get
                Return CType(Me("ComboDisparo7"), String)
            End Get
            Set(value As String)
                Me("ComboDisparo7") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("F8")>
        Public Property ComboTecla7() As String
            Get
                Return CType(Me("ComboTecla7"), String)
            End Get
            Set(value As String)
                Me("ComboTecla7") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("True")>
        Public Property Checkesp7() As Boolean
            Get
                Return CType(Me("Checkesp7"), Boolean)
            End Get
            Set(value As Boolean)
                Me("Checkesp7") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("1")>
        Public Property Textted7() As String
            Get
                Return CType(Me("Textted7"), String)
            End Get
            Set(value As String)
                Me("Textted7") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("1")>
        Public Property Texttpf7() As String
            Get
                Return CType(Me("Texttpf7"), String)
            End Get
            Set(value As String)
                Me("Texttpf7") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("4")>
        Public Property Texttaf7() As String
            Get
                Return CType(Me("Texttaf7"), String)
            End Get
            Set(value As String)
                Me("Texttaf7") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("")>
        Public Property Nombre7() As String
            Get
                Return CType(Me("Nombre7"), String)
            End Get
            Set(value As String)
                Me("Nombre7") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("")>
        Public Property CboPuertos8() As String
            Get
                Return CType(Me("CboPuertos8"), String)
            End Get
            Set(value As String)
                Me("CboPuertos8") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("True")>
        Public Property CheckHAd8() As Boolean
            Get
                Return CType(Me("CheckHAd8"), Boolean)
            End Get
            Set(value As Boolean)
                Me("CheckHAd8") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("0")>
        Public Property TextNP8() As String
            Get
                Return CType(Me("TextNP8"), String)
            End Get
            Set(value As String)
                Me("TextNP8") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("0")>
        Public Property TextmmP8() As String
            Get
                Return CType(Me("TextmmP8"), String)
            End Get
            Set(value As String)
                Me("TextmmP8") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("0")>
        Public Property TextDmm8() As String
            Get
                Return CType(Me("TextDmm8"), String)
            End Get
            Set(value As String)
                Me("TextDmm8") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("0")>
        Public Property TextDT8() As String
            Get
                Return CType(Me("TextDT8"), String)
            End Get
            Set(value As String)
                Me("TextDT8") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("10")>
        Public Property LabelV8() As String
            Get
                Return CType(Me("LabelV8"), String)
            End Get
            Set(value As String)
                Me("LabelV8") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("10")>
        Public Property TrackBarV8() As String
            Get
                Return CType(Me("TrackBarV8"), String)
            End Get
            Set(value As String)
                Me("TrackBarV8") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("True")>
        Public Property Checktf8() As Boolean
            Get
                Return CType(Me("Checktf8"), Boolean)
            End Get
            Set(value As Boolean)
                Me("Checktf8") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("0")>
        Public Property Textnft8() As String
            Get
                Return CType(Me("Textnft8"), String)
            End Get
            Set(value As String)
                Me("Textnft8") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("Programa (Tecla)")>
        Public Property ComboDisparo8() As String
            Get
                Return CType(Me("ComboDisparo8"), String)
            End Get
            Set(value As String)
                Me("ComboDisparo8") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("F8")>
        Public Property ComboTecla8() As String
            Get
                Return CType(Me("ComboTecla8"), String)
            End Get
            Set(value As String)
                Me("ComboTecla8") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("True")>
        Public Property Checkesp8() As Boolean
            Get
                Return CType(Me("Checkesp8"), Boolean)
            End Get
            Set(value As Boolean)
                Me("Checkesp8") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("1")>
        Public Property Textted8() As String
            Get
                Return CType(Me("Textted8"), String)
            End Get
            Set(value As String)
                Me("Textted8") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("1")>
        Public Property Texttpf8() As String
            Get
                Return CType(Me("Texttpf8"), String)
            End Get
            Set(value As String)
                Me("Texttpf8") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("4")>
        Public Property Texttaf8() As String
            Get
                Return CType(Me("Texttaf8"), String)
            End Get
            Set(value As String)
                Me("Texttaf8") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("")>
        Public Property Nombre8() As String
            Get
                Return CType(Me("Nombre8"), String)
            End Get
            Set(value As String)
                Me("Nombre8") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("")>
        Public Property CboPuertos9() As String
            Get
                Return CType(Me("CboPuertos9"), String)
            End Get
            Set(value As String)
                Me("CboPuertos9") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("True")>
        Public Property CheckHAd9() As Boolean
            Get
                Return CType(Me("CheckHAd9"), Boolean)
            End Get
            Set(value As Boolean)
                Me("CheckHAd9") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("0")>
        Public Property TextNP9() As String
            Get
                Return CType(Me("TextNP9"), String)
            End Get
            Set(value As String)
                Me("TextNP9") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("0")>
        Public Property TextmmP9() As String
            Get
                Return CType(Me("TextmmP9"), String)
            End Get
            Set(value As String)
                Me("TextmmP9") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("0")>
        Public Property TextDmm9() As String
            Get
                Return CType(Me("TextDmm9"), String)
            End Get
            Set(value As String)
                Me("TextDmm9") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("0")>
        Public Property TextDT9() As String
            Get
                Return CType(Me("TextDT9"), String)
            End Get
            Set(value As String)
                Me("TextDT9") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("10")>
        Public Property LabelV9() As String
            Get
                Return CType(Me("LabelV9"), String)
            End Get
            Set(value As String)
                Me("LabelV9") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("10")>
        Public Property TrackBarV9() As String
            Get
                Return CType(Me("TrackBarV9"), String)
            End Get
            Set(value As String)
                Me("TrackBarV9") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("True")>
        Public Property Checktf9() As Boolean
            Get
                Return CType(Me("Checktf9"), Boolean)
            End Get
            Set(value As Boolean)
                Me("Checktf9") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("0")>
        Public Property Textnft9() As String
            Get
                Return CType(Me("Textnft9"), String)
            End Get
            Set(value As String)
                Me("Textnft9") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("Programa (Tecla)")>
        Public Property ComboDisparo9() As String
            Get
                Return CType(Me("ComboDisparo9"), String)
            End Get
            Set(value As String)
                Me("ComboDisparo9") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("F8")>
        Public Property ComboTecla9() As String
            Get
                Return CType(Me("ComboTecla9"), String)
            End Get
            Set(value As String)
                Me("ComboTecla9") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("True")>
        Public Property Checkesp9() As Boolean
            Get
                Return CType(Me("Checkesp9"), Boolean)
            End Get
            Set(value As Boolean)
                Me("Checkesp9") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("1")>
        Public Property Textted9() As String
            Get
                Return CType(Me("Textted9"), String)
            End Get
            Set(value As String)
                Me("Textted9") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("1")>
        Public Property Texttpf9() As String
            Get
                Return CType(Me("Texttpf9"), String)
            End Get
            Set(value As String)
                Me("Texttpf9") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("4")>
        Public Property Texttaf9() As String
            Get
                Return CType(Me("Texttaf9"), String)
            End Get
            Set(value As String)
                Me("Texttaf9") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("")>
        Public Property Nombre9() As String
            Get
                Return CType(Me("Nombre9"), String)
            End Get
            Set(value As String)
                Me("Nombre9") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("")>
        Public Property CboPuertos10() As String
            Get
                Return CType(Me("CboPuertos10"), String)
            End Get
            Set(value As String)
                Me("CboPuertos10") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("True")>
        Public Property CheckHAd10() As Boolean
            Get
                Return CType(Me("CheckHAd10"), Boolean)
            End Get
            Set(value As Boolean)
                Me("CheckHAd10") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("0")>
        Public Property TextNP10() As String
            Get
                Return CType(Me("TextNP10"), String)
            End Get
            Set(value As String)
                Me("TextNP10") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("0")>
        Public Property TextmmP10() As String
            Get
                Return CType(Me("TextmmP10"), String)
            End Get
            Set(value As String)
                Me("TextmmP10") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("0")>
        Public Property TextDmm10() As String
            Get
                Return CType(Me("TextDmm10"), String)
            End Get
            Set(value As String)
                Me("TextDmm10") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("0")>
        Public Property TextDT10() As String
            Get
                Return CType(Me("TextDT10"), String)
            End Get
            Set(value As String)
                Me("TextDT10") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("10")>
        Public Property LabelV10() As String
            Get
                Return CType(Me("LabelV10"), String)
            End Get
            Set(value As String)
                Me("LabelV10") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("10")>
        Public Property TrackBarV10() As String
            Get
                Return CType(Me("TrackBarV10"), String)
            End Get
            Set(value As String)
                Me("TrackBarV10") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("True")>
        Public Property Checktf10() As Boolean
            Get
                Return CType(Me("Checktf10"), Boolean)
            End Get
            Set(value As Boolean)
                Me("Checktf10") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("0")>
        Public Property Textnft10() As String
            Get
                Return CType(Me("Textnft10"), String)
            End Get
            Set(value As String)
                Me("Textnft10") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("Programa (Tecla)")>
        Public Property ComboDisparo10() As String
            Get
                Return CType(Me("ComboDisparo10"), String)
            End Get
            Set(value As String)
                Me("ComboDisparo10") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("F8")>
        Public Property ComboTecla10() As String
            Get
                Return CType(Me("ComboTecla10"), String)
            End Get
            Set(value As String)
                Me("ComboTecla10") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("True")>
        Public Property Checkesp10() As Boolean
            Get
                Return CType(Me("Checkesp10"), Boolean)
            End Get
            Set(value As Boolean)
                Me("Checkesp10") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("1")>
        Public Property Textted10() As String
            Get
                Return CType(Me("Textted10"), String)
            End Get
            Set(value As String)
                Me("Textted10") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("1")>
        Public Property Texttpf10() As String
            Get
                Return CType(Me("Texttpf10"), String)
            End Get
            Set(value As String)
                Me("Texttpf10") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("4")>
        Public Property Texttaf10() As String
            Get
                Return CType(Me("Texttaf10"), String)
            End Get
            Set(value As String)
                Me("Texttaf10") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("")>
        Public Property Nombre10() As String
            Get
                Return CType(Me("Nombre10"), String)
            End Get
            Set(value As String)
                Me("Nombre10") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("")>
        Public Property CboPuertos11() As String
            Get
                Return CType(Me("CboPuertos11"), String)
            End Get
            Set(value As String)
                Me("CboPuertos11") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("True")>
        Public Property CheckHAd11() As Boolean
            Get
                Return CType(Me("CheckHAd11"), Boolean)
            End Get
            Set(value As Boolean)
                Me("CheckHAd11") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("0")>
        Public Property TextNP11() As String
            Get
                Return CType(Me("TextNP11"), String)
            End Get
            Set(value As String)
                Me("TextNP11") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("0")>
        Public Property TextmmP11() As String
            Get
                Return CType(Me("TextmmP11"), String)
            End Get
            Set(value As String)
                Me("TextmmP11") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("0")>
        Public Property TextDmm11() As String
            Get
                Return CType(Me("TextDmm11"), String)
            End Get
            Set(value As String)
                Me("TextDmm11") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("0")>
        Public Property TextDT11() As String
            Get
                Return CType(Me("TextDT11"), String)
            End Get
            Set(value As String)
                Me("TextDT11") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("10")>
        Public Property LabelV11() As String
            Get
                Return CType(Me("LabelV11"), String)
            End Get
            Set(value As String)
                Me("LabelV11") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("10")>
        Public Property TrackBarV11() As String
            Get
                Return CType(Me("TrackBarV11"), String)
            End Get
            Set(value As String)
                Me("TrackBarV11") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("True")>
        Public Property Checktf11() As Boolean
            Get
                Return CType(Me("Checktf11"), Boolean)
            End Get
            Set(value As Boolean)
                Me("Checktf11") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("0")>
        Public Property Textnft11() As String
            Get
                Return CType(Me("Textnft11"), String)
            End Get
            Set(value As String)
                Me("Textnft11") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("Programa (Tecla)")>
        Public Property ComboDisparo11() As String
            Get
                Return CType(Me("ComboDisparo11"), String)
            End Get
            Set(value As String)
                Me("ComboDisparo11") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("F8")>
        Public Property ComboTecla11() As String
            Get
                Return CType(Me("ComboTecla11"), String)
            End Get
            Set(value As String)
                Me("ComboTecla11") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("True")>
        Public Property Checkesp11() As Boolean
            Get
                Return CType(Me("Checkesp11"), Boolean)
            End Get
            Set(value As Boolean)
                Me("Checkesp11") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("1")>
        Public Property Textted11() As String
            Get
                Return CType(Me("Textted11"), String)
            End Get
            Set(value As String)
                Me("Textted11") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("1")>
        Public Property Texttpf11() As String
            Get
                Return CType(Me("Texttpf11"), String)
            End Get
            Set(value As String)
                Me("Texttpf11") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("4")>
        Public Property Texttaf11() As String
            Get
                Return CType(Me("Texttaf11"), String)
            End Get
            Set(value As String)
                Me("Texttaf11") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("")>
        Public Property Nombre11() As String
            Get
                Return CType(Me("Nombre11"), String)
            End Get
            Set(value As String)
                Me("Nombre11") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("")>
        Public Property CboPuertos12() As String
            Get
                Return CType(Me("CboPuertos12"), String)
            End Get
            Set(value As String)
                Me("CboPuertos12") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("True")>
        Public Property CheckHAd12() As Boolean
            Get
                Return CType(Me("CheckHAd12"), Boolean)
            End Get
            Set(value As Boolean)
                Me("CheckHAd12") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("0")>
        Public Property TextNP12() As String
            Get
                Return CType(Me("TextNP12"), String)
            End Get
            Set(value As String)
                Me("TextNP12") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("0")>
        Public Property TextmmP12() As String
            Get
                Return CType(Me("TextmmP12"), String)
            End Get
            Set(value As String)
                Me("TextmmP12") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("0")>
        Public Property TextDmm12() As String
            Get
                Return CType(Me("TextDmm12"), String)
            End Get
            Set(value As String)
                Me("TextDmm12") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("0")>
        Public Property TextDT12() As String
            Get
                Return CType(Me("TextDT12"), String)
            End Get
            Set(value As String)
                Me("TextDT12") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("10")>
        Public Property LabelV12() As String
            Get
                Return CType(Me("LabelV12"), String)
            End Get
            Set(value As String)
                Me("LabelV12") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("10")>
        Public Property TrackBarV12() As String
            Get
                Return CType(Me("TrackBarV12"), String)
            End Get
            Set(value As String)
                Me("TrackBarV12") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("True")>
        Public Property Checktf12() As Boolean
            Get
                Return CType(Me("Checktf12"), Boolean)
            End Get
            Set(value As Boolean)
                Me("Checktf12") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("0")>
        Public Property Textnft12() As String
            Get
                Return CType(Me("Textnft12"), String)
            End Get
            Set(value As String)
                Me("Textnft12") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("Programa (Tecla)")>
        Public Property ComboDisparo12() As String
            Get
                Return CType(Me("ComboDisparo12"), String)
            End Get
            Set(value As String)
                Me("ComboDisparo12") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("F8")>
        Public Property ComboTecla12() As String
            Get
                Return CType(Me("ComboTecla12"), String)
            End Get
            Set(value As String)
                Me("ComboTecla12") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("True")>
        Public Property Checkesp12() As Boolean
            Get
                Return CType(Me("Checkesp12"), Boolean)
            End Get
            Set(value As Boolean)
                Me("Checkesp12") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("1")>
        Public Property Textted12() As String
            Get
                Return CType(Me("Textted12"), String)
            End Get
            Set(value As String)
                Me("Textted12") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("1")>
        Public Property Texttpf12() As String
            Get
                Return CType(Me("Texttpf12"), String)
            End Get
            Set(value As String)
                Me("Texttpf12") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("4")>
        Public Property Texttaf12() As String
            Get
                Return CType(Me("Texttaf12"), String)
            End Get
            Set(value As String)
                Me("Texttaf12") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("")>
        Public Property Nombre12() As String
            Get
                Return CType(Me("Nombre12"), String)
            End Get
            Set(value As String)
                Me("Nombre12") = value
            End Set
        End Property

    End Class

    <HideModuleName()>
    Friend Module MySettingsProperty

        Friend ReadOnly Property Settings As MySettings
            Get
                Return MySettings.Default
            End Get
        End Property

    End Module

End Namespace
