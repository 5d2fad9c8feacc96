' Holds one entity's label, type definition, definition source and a hidden type string, plus a
' collection of attributes. Clear resets every field to empty in place, and Duplicate builds a new
' instance from the four strings only.
Imports System.Configuration.ConfigurationSettings

Public Class EAdetailClass
    'Private variables
    Private sEntityLabel As String = ""
    Private sEntityTypeDef As String = ""
    Private sEntityDefSource As String = ""
    Private sEntityType As String = "" 'hidden, not in xml schema
    Private cAttribs As New Collection
    'Constructors and Methods
    Public Sub Clear() 'clear combobox and text and collection
        sEntityLabel = ""
        sEntityDefSource = ""
        sEntityTypeDef = ""
        sEntityType = ""
        cAttribs.Clear()
    End Sub
    ''' <summary>
    ''' The copy keeps its own new, empty attribute collection, because only the four strings are
    ''' assigned; attributes added later to either object never show up in the other.
    ''' </summary>
    Public Function Duplicate() As EAdetailClass
        Dim oNewDetail As New EAdetailClass
        oNewDetail.EntityLabel = sEntityLabel
        oNewDetail.DefSource = sEntityDefSource
        oNewDetail.EntityDef = sEntityTypeDef
        oNewDetail.EntityType = sEntityType
        Return oNewDetail
    End Function
    Public Property EntityLabel() As String
        Get
            Return sEntityLabel
        End Get
        Set(ByVal Value As String)
            sEntityLabel = Value
        End Set
    End Property
    Public Property EntityDef() As String
        Get
            Return sEntityTypeDef
        End Get
        Set(ByVal Value As String)
            sEntityTypeDef = Value
        End Set
    End Property
    Public Property DefSource() As String
        Get
            Return sEntityDefSource
        End Get
        Set(ByVal Value As String)
            sEntityDefSource = Value
        End Set
    End Property
    Public Property EntityType() As String
        Get
            Return sEntityType
        End Get
        Set(ByVal Value As String)
            sEntityType = Value
        End Set
    End Property
    Public Property AttribColl() As Collection
        Get
            Return cAttribs
        End Get
        Set(ByVal Value As Collection)
            cAttribs = Value
        End Set
    End Property
End Class
