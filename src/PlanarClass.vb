' Holds one planar coordinate description. It has three flags for map projection, grid system and
' local planar, and a 30-slot string array of parameters that is read and written by index or
' through named properties pinned to fixed slots. The rest are plain values: local description,
' georeference, encoding, the coordinate and bearing flags, and resolutions and units. The
' constructor blanks every slot, so each parameter starts as an empty string. No property checks
' the flags, so the caller decides which values matter.
Option Strict On
Option Explicit On

Public Class PlanarClass
    ''' <summary>
    ''' Field initializers run before this body, so sParams already has 30 slots, 0 through 29,
    ''' because a VB array bound is an upper bound. The loop runs a from 0 up to and including
    ''' nParam, so it blanks every slot.
    ''' </summary>
    Public sub new()
        dim a as integer

        a = 0
        Do While a <= nParam
            sParams(a) = ""
            a = a + 1
        Loop
    End sub
    ''' <summary>
    ''' Returns the constant 29, which is the array's upper bound; the array itself holds 30 slots.
    ''' </summary>
    Public ReadOnly Property nParams() As Integer
        Get
            nParams = nParam
        End Get
    End Property
    ''' <summary>
    ''' MapProj, GridSys and LocalPlanar are stored separately, and no setter clears the others, so
    ''' more than one can be True at once.
    ''' </summary>
    Dim bMapProj As Boolean = False
    Public Property MapProj() As Boolean
        Get
            MapProj = bMapProj
        End Get
        Set(ByVal Value As Boolean)
            bMapProj = Value
        End Set
    End Property
    Dim bGrid As Boolean = False

    Public Property GridSys() As Boolean
        Get
            GridSys = bGrid
        End Get
        Set(ByVal Value As Boolean)
            bGrid = Value
        End Set
    End Property
    Dim bLocalP As Boolean = False

    Public Property LocalPlanar() As Boolean
        Get
            LocalPlanar = bLocalP
        End Get
        Set(ByVal Value As Boolean)
            bLocalP = Value
        End Set
    End Property

    ' So here is the reason for a wrapper class.  The param array is never really referenced
    '   directly, rather everything is a reference to the parameter names, never to an index
    ' As a member of a class this can properly be encapsulated (at least as well as the VB
    '   language comes close to being able to)
    ' Also note the use of the wrapper standard getter to cope with the lack of arrays of variants
    '   as initial language variables.  Note that VB also doesn't permit indexers (thus the use of the
    '   estranged cousin property "getParam(index)" to access an indexed property.

    Const nParam As Integer = 29
    Dim sParams(nParam) As String

    ''' <summary>
    ''' The strict less-than test limits valid indices to 0 through 28. Any other index, such as -1
    ''' or 29, returns an empty string instead of raising an error, so a caller cannot tell an unset
    ''' slot from an out-of-range index.
    ''' </summary>
    Public Function getParam(ByVal arrayIndex As Integer) As String

        getParam = ""
        If arrayIndex > -1 And arrayIndex < nParam Then getParam = sParams(arrayIndex)

    End Function
    ''' <summary>
    ''' Uses the same 0 to 28 range as getParam and ignores any other index without a message. A
    ''' write to index 29 therefore changes nothing.
    ''' </summary>
    Public Sub setParam(ByVal arrayIndex As Integer, ByVal sTemp As String)

        If arrayIndex > -1 And arrayIndex < nParam Then sParams(arrayIndex) = sTemp

    End Sub

    ''' <summary>
    ''' Shares slot 0 with GridName, so assigning either name overwrites the other. Neither property
    ''' consults the MapProj or GridSys flag.
    ''' </summary>
    Public Property MapProjName() As String

        Get
            MapProjName = sParams(0)
        End Get
        Set(ByVal Value As String)
            sParams(0) = Value
        End Set

    End Property
    Public Property GridName() As String

        Get
            GridName = sParams(0)
        End Get
        Set(ByVal Value As String)
            sParams(0) = Value
        End Set
    End Property
    ''' <summary>
    ''' Uses slot 1, which is the same value as getParam(1).
    ''' </summary>
    Public Property GridProjName() As String

        Get
            GridProjName = sParams(1)
        End Get
        Set(ByVal Value As String)
            sParams(1) = Value
        End Set
    End Property
    Dim sLocalDesc As String = ""

    Public Property LocalDesc() As String
        Get
            LocalDesc = sLocalDesc
        End Get
        Set(ByVal Value As String)
            sLocalDesc = Value
        End Set
    End Property

    Dim sLocalGeoRef As String = ""

    Public Property LocalGeoRef() As String
        Get
            LocalGeoRef = sLocalGeoRef
        End Get
        Set(ByVal Value As String)
            sLocalGeoRef = Value
        End Set
    End Property

    Dim sEncoding As String = ""

    Public Property Encoding() As String
        Get
            Encoding = sEncoding
        End Get
        Set(ByVal Value As String)
            sEncoding = Value
        End Set
    End Property

    ''' <summary>
    ''' CoorRep and BearingRep are likewise independent, and setting one does not clear the other.
    ''' </summary>
    Dim bCoord As Boolean = False

    Public Property CoorRep() As Boolean
        Get
            CoorRep = bCoord
        End Get
        Set(ByVal Value As Boolean)
            bCoord = Value
        End Set
    End Property
    Dim bBearing As Boolean = False

    Public Property BearingRep() As Boolean
        Get
            BearingRep = bBearing
        End Get
        Set(ByVal Value As Boolean)
            bBearing = Value
        End Set
    End Property

    'Bounding box is provided by getParm 2 through 5

    Dim dAbscissa As Decimal = CDec(0.0#)

    ''' <summary>
    ''' Abscissa, Ordinate, DistanceRes and BearingRes all start at Decimal zero and take any value
    ''' with no range check.
    ''' </summary>
    Public Property Abscissa() As Decimal
        Get
            Abscissa = dAbscissa
        End Get
        Set(ByVal Value As Decimal)
            dAbscissa = Value
        End Set
    End Property
    Dim dOrdinate As Decimal = CDec(0.0#)

    Public Property Ordinate() As Decimal
        Get
            Ordinate = dOrdinate
        End Get
        Set(ByVal Value As Decimal)
            dOrdinate = Value
        End Set
    End Property
    Dim dDistRes As Decimal = CDec(0.0#)

    Public Property DistanceRes() As Decimal
        Get
            DistanceRes = dDistRes
        End Get
        Set(ByVal Value As Decimal)
            dDistRes = Value
        End Set
    End Property
    Dim dBearingRes As Decimal = CDec(0.0#)

    Public Property BearingRes() As Decimal
        Get
            BearingRes = dBearingRes
        End Get
        Set(ByVal Value As Decimal)
            dBearingRes = Value
        End Set
    End Property


    Dim sBearUnits As String = ""

    Public Property BearingUnits() As String
        Get
            BearingUnits = sBearUnits
        End Get
        Set(ByVal Value As String)
            sBearUnits = Value
        End Set
    End Property
    Dim sBearDirection As String = ""

    Public Property BearingDir() As String
        Get
            BearingDir = sBearDirection
        End Get
        Set(ByVal Value As String)
            sBearDirection = Value
        End Set
    End Property
    Dim sBearMerid As String = ""

    Public Property BearingMerid() As String
        Get
            BearingMerid = sBearMerid
        End Get
        Set(ByVal Value As String)
            sBearMerid = Value
        End Set
    End Property
    Dim sPlanarUnits As String = ""

    Public Property PlanarUnits() As String
        Get
            PlanarUnits = sPlanarUnits
        End Get
        Set(ByVal Value As String)
            sPlanarUnits = Value
        End Set
    End Property

End Class
