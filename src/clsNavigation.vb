''' <summary>
''' Holds state that the program's forms share while the user moves through them: flags and texts
''' that callers set, and form references kept as Object. The other properties are computed on every
''' read and not stored. Exposure and Protection pick an English or Portuguese caption from
''' My.Settings.UserLanguagePreference. The Has... flags combine option fields of _Geral, so they
''' follow changes there without any call here.
''' </summary>
Public Class clsNavigation
    Private m_isProfileI As Boolean
    Private m_mechanical As String
    Private m_onlywebText As String
    Private m_onlyweb As Boolean

    ''' <summary>
    ''' Typed as Object, so any form can be stored; callers cast it to reach its members.
    ''' </summary>
    Public MechanicalForm, MechanicalResultsForm As Object
    Public Property isProfileI() As Boolean
        Get
            Return m_isProfileI
        End Get
        Set(ByVal value As Boolean)
            m_isProfileI = value
        End Set
    End Property
    Public Property Mechanical() As String
        Get
            Return m_mechanical
        End Get
        Set(ByVal value As String)
            m_mechanical = value
        End Set
    End Property
    Public ReadOnly Property Exposure() As String
        Get
            ' Any language code other than "en" or "pt" yields an empty caption.
            If My.Settings.UserLanguagePreference = "en" Then Return "Fire exposure"
            If My.Settings.UserLanguagePreference = "pt" Then Return "Características da exposição"
            Return ""
        End Get
    End Property

    Public ReadOnly Property Protection() As String
        Get
            ' Empty whenever _Geral.protecção is False, whatever the language.
            If _Geral.protecção Then
                If My.Settings.UserLanguagePreference = "en" Then Return "Protection"
                If My.Settings.UserLanguagePreference = "pt" Then Return "Protecção"
                Return ""
            Else
                Return ""
            End If
        End Get
    End Property
    Public Property OnlyWebText() As String
        Get
            Return m_onlywebText
        End Get
        Set(ByVal value As String)
            m_onlywebText = value
        End Set
    End Property
    Public Property OnlyWeb() As Boolean
        Get
            Return m_onlyweb
        End Get
        Set(ByVal value As Boolean)
            m_onlyweb = value
        End Set
    End Property
    Private m_ExposicaoOutroSolid As Boolean
    Public Property ExposicaoOutroSolido() As Boolean
        Get
            Return m_ExposicaoOutroSolid
        End Get
        Set(ByVal value As Boolean)
            m_ExposicaoOutroSolid = value
        End Set
    End Property

    Private m_HasLocalizedFire As Boolean = False
    Public Property HasLocalizedFire() As Boolean
        Get
            Return m_HasLocalizedFire
        End Get
        Set(ByVal value As Boolean)
            m_HasLocalizedFire = value
        End Set
    End Property

    Public ReadOnly Property HasCompartmentOnly As Boolean
        Get
            ' True when at least one of the two option flags is set.
            If _Geral.opção7_1 Or _Geral.opção8_1 Then Return True Else Return False
        End Get
    End Property

    Public ReadOnly Property HasThermalOnly As Boolean
        Get
            If _Geral.opção7 Or _Geral.opção8 Then Return True Else Return False
        End Get
    End Property

    Public ReadOnly Property HasK1 As Boolean
        Get
            ' True if any one of the five option flags is set.
            If _Geral.opçãoB Or _Geral.opção4 Or _Geral.opção5 Or _Geral.opção4b Or _Geral.opção4c Then Return True Else Return False
        End Get
    End Property

    Public ExpositionForm As Object

End Class
