' Holds one taxon node: rank name and value, a common name, a depth level and a child count. The
' count is stepped by ChildInc and ChildDecr or set outright through Nchildren.
Option Strict On
Option Explicit On
Imports System.Windows.Forms

Public Class TaxonClass
#Region " Accessors "
    Dim sTaxonRankName As String = ""

    Public Property RankName() As String
        Get
            RankName = sTaxonRankName
        End Get
        Set(ByVal Value As String)
            sTaxonRankName = Value
        End Set
    End Property
    Dim sTaxonRankValue As String = ""

    Public Property RankValue() As String
        Get
            RankValue = sTaxonRankValue
        End Get
        Set(ByVal Value As String)
            sTaxonRankValue = Value
        End Set
    End Property
    Dim sApplicableCommonName As String = ""

    Public Property CommonName() As String
        Get
            CommonName = sApplicableCommonName
        End Get
        Set(ByVal Value As String)
            sApplicableCommonName = Value
        End Set
    End Property
    Dim iChildren As Integer = 0

    Public Property Nchildren() As Integer
        Get
            Nchildren = iChildren
        End Get
        Set(ByVal Value As Integer)
            iChildren = Value
        End Set
    End Property
    Dim iLevel As Integer = 0

    Public Property Level() As Integer
        Get
            Level = iLevel
        End Get
        Set(ByVal Value As Integer)
            iLevel = Value
        End Set
    End Property

#End Region
    Public Sub ChildInc()
        iChildren = iChildren + 1
    End Sub
    ''' <summary>
    ''' The decrement comes before the check. From 0 the count becomes -1, a message box appears,
    ''' and -1 stays stored. The Nchildren setter skips this check entirely.
    ''' </summary>
    Public Sub ChildDecr()
        iChildren = iChildren - 1
        If iChildren < 0 Then MessageBox.Show("Number of children below zero", _
        "Error adjusting taxa child count", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Sub


End Class
