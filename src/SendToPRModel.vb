''' <summary>
''' Holds fifteen string values for one message record, among them two phone numbers (rPhone,
''' sPhone), a template code, a profile key, the message text, ykSendYN and five button strings.
''' Each property returns its private field as last assigned, with no formatting or checks. Saup,
''' ykSendYN and Button1 to Button5 match KakaoBizModel by name and type, so those values can be
''' copied across directly.
''' </summary>
Public Class SendToPRModel
    Private _Saup As String
    ''' <summary>
    ''' SendDate is a String, so its date format is whatever the caller wrote; no parsing happens on
    ''' assignment.
    ''' </summary>
    Private _SendDate As String
    Private _ktID As String
    Private _MsgType As String
    ''' <summary>
    ''' rPhone and sPhone are stored verbatim, without normalising digits or separators.
    ''' </summary>
    Private _rPhone As String
    Private _sPhone As String
    Private _TempCode As String
    ''' <summary>
    ''' ProfileKey is held as plain text and is returned unchanged by its getter.
    ''' </summary>
    Private _ProfileKey As String
    ''' <summary>
    ''' Msg holds the full text as a single string; nothing here splits it or limits its length.
    ''' </summary>
    Private _Msg As String
    Private _ykSendYN As String
    ''' <summary>
    ''' Button1 to Button5 keep their slot order; a value set on one slot never shifts into another.
    ''' </summary>
    Private _Button1 As String
    Private _Button2 As String
    Private _Button3 As String
    Private _Button4 As String
    Private _Button5 As String
    Property Saup As String
        Get
            Return _Saup
        End Get
        Set(value As String)
            _Saup = value
        End Set
    End Property

    Property SendDate As String
        Get
            Return _SendDate
        End Get
        Set(value As String)
            _SendDate = value
        End Set
    End Property

    Property ktID As String
        Get
            Return _ktID
        End Get
        Set(value As String)
            _ktID = value
        End Set
    End Property

    Property MsgType As String
        Get
            Return _MsgType
        End Get
        Set(value As String)
            _MsgType = value
        End Set
    End Property

    Property rPhone As String
        Get
            Return _rPhone
        End Get
        Set(value As String)
            _rPhone = value
        End Set
    End Property

    Property sPhone As String
        Get
            Return _sPhone
        End Get
        Set(value As String)
            _sPhone = value
        End Set
    End Property

    Property TempCode As String
        Get
            Return _TempCode
        End Get
        Set(value As String)
            _TempCode = value
        End Set
    End Property

    Property ProfileKey As String
        Get
            Return _ProfileKey
        End Get
        Set(value As String)
            _ProfileKey = value
        End Set
    End Property

    Property Msg As String
        Get
            Return _Msg
        End Get
        Set(value As String)
            _Msg = value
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
