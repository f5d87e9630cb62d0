''' <summary>
''' Holds one template's settings: a code and title, body text in three separate strings, up to five
''' links each described by a title, path and type, and a Boolean stop flag. Every property only
''' returns or replaces its private field; no text is merged, trimmed or checked for length. The
''' link slots are fixed at five and are filled by number, so a sixth link has no place here.
''' </summary>
Public Class KakaoBizTempManagerModel
    ''' <summary>
    ''' Code is a String with no uniqueness or format rule here, so two instances can hold the same
    ''' code.
    ''' </summary>
    Private _Code As String
    Private _Title As String
    Private _Yuhyung As String
    Private _Content As String
    ''' <summary>
    ''' Content, AddContent and ADmsg are kept apart and never joined by this class, so any assembly
    ''' into a single text happens wherever they are read.
    ''' </summary>
    Private _AddContent As String
    Private _ADmsg As String
    ''' <summary>
    ''' Link fields come in Title/Path/Type triples per slot; the class does not require a triple to
    ''' be complete, so a slot may hold a path with no title or type.
    ''' </summary>
    Private _Link1Title As String
    Private _Link1Path As String
    Private _Link1Type As String
    Private _Link2Title As String
    Private _Link2Path As String
    Private _Link2Type As String
    Private _Link3Title As String
    Private _Link3Path As String
    Private _Link3Type As String
    Private _Link4Title As String
    Private _Link4Path As String
    Private _Link4Type As String
    Private _Link5Title As String
    Private _Link5Path As String
    Private _Link5Type As String
    ''' <summary>
    ''' _UseStop is the only non-String field; as a Boolean it starts False, while the String fields
    ''' start as Nothing.
    ''' </summary>
    Private _UseStop As Boolean
    ''' <summary>
    ''' Properties without an access modifier default to Public, so any caller can read and replace
    ''' each setting below.
    ''' </summary>
    Property Code As String
        Get
            Return _Code
        End Get
        Set(value As String)
            _Code = value
        End Set
    End Property

    Property Title As String
        Get
            Return _Title
        End Get
        Set(value As String)
            _Title = value
        End Set
    End Property

    Property Yuhyung As String
        Get
            Return _Yuhyung
        End Get
        Set(value As String)
            _Yuhyung = value
        End Set
    End Property

    Property Content As String
        Get
            Return _Content
        End Get
        Set(value As String)
            _Content = value
        End Set
    End Property

    Property AddContent As String
        Get
            Return _AddContent
        End Get
        Set(value As String)
            _AddContent = value
        End Set
    End Property

    Property ADmsg As String
        Get
            Return _ADmsg
        End Get
        Set(value As String)
            _ADmsg = value
        End Set
    End Property

    Property Link1Title As String
        Get
            Return _Link1Title
        End Get
        Set(value As String)
            _Link1Title = value
        End Set
    End Property

    Property Link1Path As String
        Get
            Return _Link1Path
        End Get
        Set(value As String)
            _Link1Path = value
        End Set
    End Property

    Property Link1Type As String
        Get
            Return _Link1Type
        End Get
        Set(value As String)
            _Link1Type = value
        End Set
    End Property

    Property Link2Title As String
        Get
            Return _Link2Title
        End Get
        Set(value As String)
            _Link2Title = value
        End Set
    End Property

    Property Link2Path As String
        Get
            Return _Link2Path
        End Get
        Set(value As String)
            _Link2Path = value
        End Set
    End Property

    Property Link2Type As String
        Get
            Return _Link2Type
        End Get
        Set(value As String)
            _Link2Type = value
        End Set
    End Property

    Property Link3Title As String
        Get
            Return _Link3Title
        End Get
        Set(value As String)
            _Link3Title = value
        End Set
    End Property

    Property Link3Path As String
        Get
            Return _Link3Path
        End Get
        Set(value As String)
            _Link3Path = value
        End Set
    End Property

    Property Link3Type As String
        Get
            Return _Link3Type
        End Get
        Set(value As String)
            _Link3Type = value
        End Set
    End Property

    Property Link4Title As String
        Get
            Return _Link4Title
        End Get
        Set(value As String)
            _Link4Title = value
        End Set
    End Property

    Property Link4Path As String
        Get
            Return _Link4Path
        End Get
        Set(value As String)
            _Link4Path = value
        End Set
    End Property

    Property Link4Type As String
        Get
            Return _Link4Type
        End Get
        Set(value As String)
            _Link4Type = value
        End Set
    End Property

    ''' <summary>
    ''' Link5 is the last slot; nothing here maps a link number to its fields, so code that loops
    ''' over links must name each slot's three properties.
    ''' </summary>
    Property Link5Title As String
        Get
            Return _Link5Title
        End Get
        Set(value As String)
            _Link5Title = value
        End Set
    End Property

    Property Link5Path As String
        Get
            Return _Link5Path
        End Get
        Set(value As String)
            _Link5Path = value
        End Set
    End Property

    Property Link5Type As String
        Get
            Return _Link5Type
        End Get
        Set(value As String)
            _Link5Type = value
        End Set
    End Property

    ''' <summary>
    ''' UseStop returns only what was last assigned; nothing in this class reads it, so whether a
    ''' stopped template is skipped is decided by callers.
    ''' </summary>
    Property UseStop As Boolean
        Get
            Return _UseStop
        End Get
        Set(value As Boolean)
            _UseStop = value
        End Set
    End Property
End Class
