''' <summary>
''' Holds the description of one digital order form. It covers the format name, version number and
''' date, and specification, plus an ASCII flag and layout details: record delimiter, header count
''' and text, orientation, case sensitivity, authentication and quote character. It also keeps data
''' fields, format info, decompression, transfer size and a collection of transfer options. The
''' scalar values are strings or a single Boolean, with direct getters and setters and no
''' validation. The two collections are created empty with the object and handed out by reference,
''' so callers fill them in place.
''' </summary>
Public Class DigitalOrderClass
    Private sFormatName As String = ""          'format name
    Private sFormVerNumber As String = ""       'format version number
    Private sFormatVerDate As String = ""       'format version date
    Private sFormatSpec As String = ""          'format specification

    'ASCII structure
    Private bASCII As Boolean = False

    'non-ASCII options
    Private sRecDelim As String = ""
    ''' <summary>
    ''' Kept as a string rather than an integer, so a count such as "3" is never parsed or
    ''' range-checked here.
    ''' </summary>
    Private sN_header As String = ""   'number of header entries   HEADER BLOCK
    Private sHeader As String = ""      'header information
    Private sOrient As String = ""      'data orientation
    Private sCaseSens As String = ""
    Private sAuthentic As String = ""
    Private sQuoteChar As String = ""

    'data record layout
    'An attribute value collection
    Private sDataFields As New Specialized.StringCollection
    'format info
    Private sFormatInfo As String = ""
    'table of compression types and decompression options
    Private sDecompress As String = ""
    ''' <summary>
    ''' The transfer size is text as well, and any numeric meaning is left to the caller.
    ''' </summary>
    Private sTransferSize As String = ""
    ''' <summary>
    ''' Untyped, one-based VB Collection; the class doesn't limit what its items are.
    ''' </summary>
    Private cTransferOpts As New Collection

    Public Property FormatName() As String
        Get
            Return Me.sFormatName
        End Get
        Set(ByVal strValue As String)
            Me.sFormatName = strValue
        End Set
    End Property
    Public Property FormatVNum() As String
        Get
            Return Me.sFormVerNumber
        End Get
        Set(ByVal strValue As String)
            Me.sFormVerNumber = strValue
        End Set
    End Property
    Public Property FormatVDate() As String
        Get
            Return Me.sFormatVerDate
        End Get
        Set(ByVal strValue As String)
            Me.sFormatVerDate = strValue
        End Set
    End Property
    Public Property FormatSpec() As String
        Get
            Return Me.sFormatSpec
        End Get
        Set(ByVal strValue As String)
            Me.sFormatSpec = strValue
        End Set
    End Property
    Public Property ASCIIstruct() As Boolean
        Get
            Return Me.bASCII
        End Get
        Set(ByVal Value As Boolean)
            Me.bASCII = Value
        End Set
    End Property
    Public Property RecordDelim() As String
        Get
            Return Me.sRecDelim
        End Get
        Set(ByVal strValue As String)
            Me.sRecDelim = strValue
        End Set
    End Property
    Public Property NumHeaders() As String
        Get
            Return Me.sN_header
        End Get
        Set(ByVal strValue As String)
            Me.sN_header = strValue
        End Set
    End Property
    Public Property Header() As String
        Get
            Return Me.sHeader
        End Get
        Set(ByVal strValue As String)
            Me.sHeader = strValue
        End Set
    End Property
    Public Property Orientation() As String
        Get
            Return Me.sOrient
        End Get
        Set(ByVal strValue As String)
            Me.sOrient = strValue
        End Set
    End Property
    Public Property CaseSensitive() As String
        Get
            Return Me.sCaseSens
        End Get
        Set(ByVal strValue As String)
            Me.sCaseSens = strValue
        End Set
    End Property
    Public Property Authentic() As String
        Get
            Return Me.sAuthentic
        End Get
        Set(ByVal strValue As String)
            Me.sAuthentic = strValue
        End Set
    End Property
    Public Property QuoteChar() As String
        Get
            Return Me.sQuoteChar
        End Get
        Set(ByVal strValue As String)
            Me.sQuoteChar = strValue
        End Set
    End Property
    ''' <summary>
    ''' The getter returns the live collection rather than a copy, so calling DataFields.Add on the
    ''' returned value changes this object.
    ''' </summary>
    Public Property DataFields() As Specialized.StringCollection
        Get
            Return Me.sDataFields
        End Get
        Set(ByVal csValue As Specialized.StringCollection)
            Me.sDataFields = csValue
        End Set
    End Property
    Public Property FormatInfo() As String
        Get
            Return Me.sFormatInfo
        End Get
        Set(ByVal strValue As String)
            Me.sFormatInfo = strValue
        End Set
    End Property
    Public Property Decompress() As String
        Get
            Return Me.sDecompress
        End Get
        Set(ByVal strValue As String)
            Me.sDecompress = strValue
        End Set
    End Property
    Public Property TransferSize() As String
        Get
            Return Me.sTransferSize
        End Get
        Set(ByVal strValue As String)
            Me.sTransferSize = strValue
        End Set
    End Property
    ''' <summary>
    ''' Works by reference like DataFields, so items added to the returned Collection belong to this
    ''' order.
    ''' </summary>
    Public Property TransOptions() As Collection
        Get
            Return Me.cTransferOpts
        End Get
        Set(ByVal ccValue As Collection)
            Me.cTransferOpts = ccValue
        End Set
    End Property

End Class
