''' <summary>
''' Two plain holder classes: KakaoBizModel carries one record's values, and KakaoNeedsforSearch
''' carries paired s- and e- prefixed values plus a SearchKindOfSex. Saup, Weibgu and Jinchal appear
''' in both with the same type, so a caller can copy them across unchanged. Neither class computes
''' anything; every property returns whatever was last assigned to its private backing field. No
''' setter trims, validates or converts, so dates, phone numbers and ages stay in the caller's text
''' form. Until it is set, each String property reads Nothing rather than an empty string.
''' </summary>
Public Class KakaoBizModel
    ''' <summary>
    ''' Backing fields are private and read only through the matching property below; with no
    ''' constructor assigning them, each one starts as Nothing.
    ''' </summary>
    Private _Saup As String
    Private _Chart As String
    Private _SuName As String
    Private _Birth As String
    ''' <summary>
    ''' Age is stored apart from Birth, and nothing here derives one from the other, so a caller
    ''' that changes Birth must also set Age or the two will disagree.
    ''' </summary>
    Private _Age As String
    Private _Sex As String

    Private _Jinchal As String
    Private _Weibgu As String
    ''' <summary>
    ''' Ymd, like every date field in this class, is a String, so no calendar check happens on
    ''' assignment and an impossible day is stored exactly as given.
    ''' </summary>
    Private _Ymd As String

    Private _HpPhone As String
    Private _Htel As String
    ''' <summary>
    ''' ykYmd/ykTime and NewYkYmd/NewYkTime are two independent date-time pairs; setting one pair
    ''' never touches the other, so both can be held at once.
    ''' </summary>
    Private _ykYmd As String
    Private _ykTime As String
    Private _NewYkYmd As String
    Private _NewYkTime As String
    Private _SendTime As String
    ''' <summary>
    ''' ykSendYN is text, not Boolean, so any string may be stored here; SendToPRModel has the same
    ''' name and type, so the value passes across directly.
    ''' </summary>
    Private _ykSendYN As String
    ''' <summary>
    ''' Button slots are five fixed fields rather than a collection, so the count is set here, and
    ''' an unused slot is simply left as Nothing.
    ''' </summary>
    Private _Button1 As String
    Private _Button2 As String
    Private _Button3 As String
    Private _Button4 As String
    Private _Button5 As String

    ''' <summary>
    ''' Properties declared without an access modifier are Public in a VB class, so every one of
    ''' these can be read and written by any caller.
    ''' </summary>
    Property Saup As String
        Get
            Return _Saup
        End Get
        Set(value As String)
            _Saup = value
        End Set
    End Property

    Property Chart As String
        Get
            Return _Chart
        End Get
        Set(value As String)
            _Chart = value
        End Set
    End Property

    Property SuName As String
        Get
            Return _SuName
        End Get
        Set(value As String)
            _SuName = value
        End Set
    End Property

    Property Birth As String
        Get
            Return _Birth
        End Get
        Set(value As String)
            _Birth = value
        End Set
    End Property
    Property Age As String
        Get
            Return _Age
        End Get
        Set(value As String)
            _Age = value
        End Set
    End Property

    Property Sex As String
        Get
            Return _Sex
        End Get
        Set(value As String)
            _Sex = value
        End Set
    End Property

    Property Jinchal As String
        Get
            Return _Jinchal
        End Get
        Set(value As String)
            _Jinchal = value
        End Set
    End Property

    Property Weibgu As String
        Get
            Return _Weibgu
        End Get
        Set(value As String)
            _Weibgu = value
        End Set
    End Property

    Property Ymd As String
        Get
            Return _Ymd
        End Get
        Set(value As String)
            _Ymd = value
        End Set
    End Property

    ''' <summary>
    ''' HpPhone and Htel are separate values, each stored verbatim, including any dashes or spaces
    ''' the caller passes.
    ''' </summary>
    Property HpPhone As String
        Get
            Return _HpPhone
        End Get
        Set(value As String)
            _HpPhone = value
        End Set
    End Property

    Property Htel As String
        Get
            Return _Htel
        End Get
        Set(value As String)
            _Htel = value
        End Set
    End Property

    Property ykYmd As String
        Get
            Return _ykYmd
        End Get
        Set(value As String)
            _ykYmd = value
        End Set
    End Property

    Property ykTime As String
        Get
            Return _ykTime
        End Get
        Set(value As String)
            _ykTime = value
        End Set
    End Property

    Property NewYkYmd As String
        Get
            Return _NewYkYmd
        End Get
        Set(value As String)
            _NewYkYmd = value
        End Set
    End Property

    Property NewYkTime As String
        Get
            Return _NewYkTime
        End Get
        Set(value As String)
            _NewYkTime = value
        End Set
    End Property

    Property SendTime As String
        Get
            Return _SendTime
        End Get
        Set(value As String)
            _SendTime = value
        End Set
    End Property

    Property ykSendYN As String
        Get
            Return _ykSendYN
        End Get
        Set(value As String)
            _ykSendYN = value
        End Set
    End Property

    Property Button1 As String
        Get
            Return _Button1
        End Get
        Set(value As String)
            _Button1 = value
        End Set
    End Property

    Property Button2 As String
        Get
            Return _Button2
        End Get
        Set(value As String)
            _Button2 = value
        End Set
    End Property

    Property Button3 As String
        Get
            Return _Button3
        End Get
        Set(value As String)
            _Button3 = value
        End Set
    End Property

    Property Button4 As String
        Get
            Return _Button4
        End Get
        Set(value As String)
            _Button4 = value
        End Set
    End Property

    Property Button5 As String
        Get
            Return _Button5
        End Get
        Set(value As String)
            _Button5 = value
        End Set
    End Property
End Class

''' <summary>
''' Apart from SexKind and its SearchKindOfSex type, every member is a String, including the age,
''' birth and chart range ends, so any numeric meaning is applied by whoever reads them.
''' </summary>
Public Class KakaoNeedsforSearch

    Private _Saup As String
    Private _Weibgu As String
    Private _Jinchal As String
    ''' <summary>
    ''' NowYmd is a separate value from Symd and Eymd; nothing here fills it with the current date,
    ''' so it stays Nothing until a caller assigns it.
    ''' </summary>
    Private _NowYmd As String
    Private _Symd As String
    Private _Eymd As String
    Private _Jogun As String
    ''' <summary>
    ''' Each s/e pair (sChart/eChart, sAge/eAge, sBirth/eBirth, sSido/eSido, sPost/ePost) is stored
    ''' independently; the class does not keep the start before the end, so swapped or half-filled
    ''' pairs are kept exactly as set.
    ''' </summary>
    Private _sChart As String
    Private _eChart As String
    Private _Jupjong As String
    Private _sAge As String
    Private _eAge As String
    Private _sBirth As String
    Private _eBirth As String
    ''' <summary>
    ''' _SexKind holds the default value of SearchKindOfSex until SexKind is assigned, whereas the
    ''' String fields start as Nothing.
    ''' </summary>
    Private _SexKind As SearchKindOfSex
    Private _sSido As String
    Private _eSido As String
    Private _sPost As String
    Private _ePost As String
    ''' <summary>
    ''' JYgubun is stored verbatim; any distinction it encodes is read by callers and is not checked
    ''' by this class.
    ''' </summary>
    Private _JYgubun As String
    Property Saup As String
        Get
            Return _Saup
        End Get
        Set(value As String)
            _Saup = value
        End Set
    End Property

    Property Weibgu As String
        Get
            Return _Weibgu
        End Get
        Set(value As String)
            _Weibgu = value
        End Set
    End Property

    Property Jinchal As String
        Get
            Return _Jinchal
        End Get
        Set(value As String)
            _Jinchal = value
        End Set
    End Property

    Property NowYmd As String
        Get
            Return _NowYmd
        End Get
        Set(value As String)
            _NowYmd = value
        End Set
    End Property

    Property Symd As String
        Get
            Return _Symd
        End Get
        Set(value As String)
            _Symd = value
        End Set
    End Property

    Property Eymd As String
        Get
            Return _Eymd
        End Get
        Set(value As String)
            _Eymd = value
        End Set
    End Property

    Property Jogun As String
        Get
            Return _Jogun
        End Get
        Set(value As String)
            _Jogun = value
        End Set
    End Property

    Property sChart As String
        Get
            Return _sChart
        End Get
        Set(value As String)
            _sChart = value
        End Set
    End Property

    Property eChart As String
        Get
            Return _eChart
        End Get
        Set(value As String)
            _eChart = value
        End Set
    End Property

    Property Jupjong As String
        Get
            Return _Jupjong
        End Get
        Set(value As String)
            _Jupjong = value
        End Set
    End Property

    Property sAge As String
        Get
            Return _sAge
        End Get
        Set(value As String)
            _sAge = value
        End Set
    End Property

    Property eAge As String
        Get
            Return _eAge
        End Get
        Set(value As String)
            _eAge = value
        End Set
    End Property

    Property sBirth As String
        Get
            Return _sBirth
        End Get
        Set(value As String)
            _sBirth = value
        End Set
    End Property

    Property eBirth As String
        Get
            Return _eBirth
        End Get
        Set(value As String)
            _eBirth = value
        End Set
    End Property


    ''' <summary>
    ''' SexKind is the only member marked Public explicitly; the others are Public by default, so
    ''' access is the same for all of them.
    ''' </summary>
    Public Property SexKind As SearchKindOfSex
        Get
            Return _SexKind
        End Get
        Set(value As SearchKindOfSex)
            _SexKind = value
        End Set
    End Property

    Property sSido As String
        Get
            Return _sSido
        End Get
        Set(value As String)
            _sSido = value
        End Set
    End Property

    Property eSido As String
        Get
            Return _eSido
        End Get
        Set(value As String)
            _eSido = value
        End Set
    End Property

    Property sPost As String
        Get
            Return _sPost
        End Get
        Set(value As String)
            _sPost = value
        End Set
    End Property

    Property ePost As String
        Get
            Return _ePost
        End Get
        Set(value As String)
            _ePost = value
        End Set
    End Property

    Property JYgubun As String
        Get
            Return _JYgubun
        End Get
        Set(value As String)
            _JYgubun = value
        End Set
    End Property
End Class
