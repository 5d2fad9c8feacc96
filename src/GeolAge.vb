Option Strict On
Option Explicit On

Imports System.Windows.Forms

''' <summary>
''' Item n of each citation collection belongs to the same citation, so indexes run from 1 through
''' GCiteCount in all three. GCiteAdd and GCiteRemove touch all three, but GCiteUpdate touches only
''' cGeolCite and GLWCUpdate only the other two.
''' </summary>
Public Class GeolAge
    ' This class contains three corrollary collections that represent
    ' multiple citations.  These collections are designed to act as 
    ' synchronous arrays, and shifting values is to be done in tandem
    ' Because I have exposed the count as a property, and you will 
    '   always use this to process the values both in a For / Next
    '   loop, and a For Each / Next iteration loop.
    ' For Each uses objects by reference, For next uses objects by
    '   value (most times).
    ' Because you cannot return a collection element by value, another
    '   property is created to return it by reference.  This property
    '   mirrors Get/Fetch to give uniformity to this class

    Dim sGeoTimeScale As String = ""

    Public Property TimeScale() As String
        Get
            TimeScale = sGeoTimeScale
        End Get
        Set(ByVal Value As String)
            sGeoTimeScale = Value
        End Set
    End Property

    Dim sGeoAgeEst As String = ""

    Public Property Estim() As String
        Get
            Estim = sGeoAgeEst
        End Get
        Set(ByVal Value As String)
            sGeoAgeEst = Value
        End Set
    End Property

    Dim sGeoAgeUnc As String = ""

    Public Property Uncert() As String
        Get
            Uncert = sGeoAgeUnc
        End Get
        Set(ByVal Value As String)
            sGeoAgeUnc = Value
        End Set
    End Property

    Dim sGeoAgeExp As String = ""

    Public Property Explain() As String
        Get
            Explain = sGeoAgeExp
        End Get
        Set(ByVal Value As String)
            sGeoAgeExp = Value
        End Set
    End Property
    ''' <summary>
    ''' GCiteCount and every bounds check use cGeolCite alone, so they assume the other two
    ''' collections have the same length.
    ''' </summary>
    Dim cGeolCite As New Collection
    Dim cGCbLWC As New Collection
    Dim cGCiteLWC As New Collection

    Public ReadOnly Property GCiteCount() As Integer
        Get
            GCiteCount = cGeolCite.Count
        End Get
    End Property

    ''' <summary>
    ''' As the default property, an instance can be indexed directly, as in age(1). An index of 0 or
    ''' anything past the count shows an error dialog and returns Nothing, so callers must check for
    ''' Nothing.
    ''' </summary>
    Default Public ReadOnly Property GCiteFetch(ByVal cIndex As Integer) As CiteInfo
        Get
            ' Note the need to test the bounds of this collection or if the index value is
            '   greater than the maximum collecion size, trying to fetch the them causes
            '   the program to abort
            If cIndex > 0 And cIndex <= cGeolCite.Count Then
                GCiteFetch = CType(cGeolCite.Item(cIndex), CiteInfo)
            Else
                MessageBox.Show("Index out of bounds of collection", _
                    "Geologic Citations", _
                    MessageBoxButtons.OK, _
                    MessageBoxIcon.Error)
                Return Nothing
            End If
        End Get
    End property

    ''' <summary>
    ''' Returning Nothing from a Boolean property gives False. A bad index therefore looks like an
    ''' unflagged citation, apart from the dialog.
    ''' </summary>
    Public ReadOnly Property GCbFetchLWC(ByVal cIndex As Integer) As Boolean
        Get
            ' Note the need to test the bounds of this collection or if the index value is
            '   greater than the maximum collecion size, trying to fetch the them causes
            '   the program to abort
            If cIndex > 0 And cIndex <= cGeolCite.Count Then
                GCbFetchLWC = CType(cGCbLWC.Item(cIndex), Boolean)
            Else
                MessageBox.Show("Index out of bounds of collection", _
                    "Geologic Citations", _
                    MessageBoxButtons.OK, _
                    MessageBoxIcon.Error)
                Return Nothing
            End If
        End Get
    End Property

    ''' <summary>
    ''' Follows the same bounds rule as GCiteFetch and also returns Nothing when the index is out of
    ''' range.
    ''' </summary>
    Public ReadOnly Property GCiteFetchLWC(ByVal cIndex As Integer) As CiteInfo
        Get
            ' Note the need to test the bounds of this collection or if the index value is
            '   greater than the maximum collecion size, trying to fetch the them causes
            '   the program to abort
            If cIndex > 0 And cIndex <= cGeolCite.Count Then
                GCiteFetchLWC = CType(cGCiteLWC.Item(cIndex), CiteInfo)
            Else
                MessageBox.Show("Index out of bounds of collection", _
                    "Geologic Citations", _
                    MessageBoxButtons.OK, _
                    MessageBoxIcon.Error)
                Return Nothing
            End If
        End Get
    End Property


    ''' <summary>
    ''' Valid indexes run from 1 through the count. An index below 1 and one above the count give
    ''' different messages, and nothing is removed in either case.
    ''' </summary>
    Public Sub GCiteRemove(ByVal value As Integer)
        Dim sTemp As String
        sTemp = "Attempt to remove citation " & value.ToString & " failed." & vbNewLine
        If value < 1 Then
            sTemp = sTemp & "Index values must be greater than zero!"
            MessageBox.Show(sTemp, "Index outside of lower bound", _
                MessageBoxButtons.OK, MessageBoxIcon.Error)
        ElseIf value <= cGeolCite.Count Then
            ' A cheap way to shift elements down in order to remove average is to downdate
            '   and remove.
            cGeolCite.Remove(value)
            ' Removing the same index from each collection shifts later entries down together. For
            ' example, removing 2 of 4 turns the old 3 and 4 into 2 and 3 in all three.
            cGCbLWC.Remove(value)
            cGCiteLWC.Remove(value)

        Else
            sTemp = sTemp & "There are only " & cGeolCite.Count.ToString & " citations!"
            MessageBox.Show(sTemp, "Index value error", _
                MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    ''' <summary>
    ''' Appends one entry to each collection so that their counts stay equal. Each new entry starts
    ''' with a new CiteInfo and a False flag.
    ''' </summary>
    Public Sub GCiteAdd()
        ' This subroutine expects that as it expands the citation-collection
        '  it also considers appending citations to the other synchronous collections
        ' Expects that all initializations are as desired
        Dim objCite As New CiteInfo
        Dim btemp As New Boolean

        btemp = False

        cGeolCite.Add(objCite)
        cGCbLWC.Add(btemp)
        cGCiteLWC.Add(New CiteInfo)

    End Sub

    ''' <summary>
    ''' Collection has no indexed setter, so this inserts before curindex and then removes the old
    ''' item, which has shifted to curindex + 1. For example, with 3 items and curindex 2, the count
    ''' goes to 4 and then back to 3. curindex is not bounds-checked here and must be from 1 through
    ''' the count.
    ''' </summary>
    Public Sub GCiteUpdate(ByVal objCite As CiteInfo, ByVal curindex As Integer)
        ' This subroutine is the standard for updating the current collection citation
        cGeolCite.Add(objCite, Before:=curindex)
        ' Must follow the Add. Removing first would leave too few items for Before:=curindex when
        ' curindex is the last index, and the Add would then fail.
        cGeolCite.Remove(curindex + 1)

    End Sub
    ''' <summary>
    ''' Uses the same insert-then-remove replacement as GCiteUpdate, applied at curindex to both the
    ''' flag and the citation collections.
    ''' </summary>
    Public Sub GLWCUpdate(ByVal bLWC As Boolean, ByVal objCite As CiteInfo, ByVal curindex As Integer)
        ' Please note that these subroutines should be called in sync and where
        '   other citations collections exist they should be done simultaneously
        ' This subroutine is also the standard for updating the current collection LWC status
        cGCbLWC.Add(bLWC, Before:=curindex)
        cGCbLWC.Remove(curindex + 1)


        ' This subroutine is also the standard for updating the current collection
        '   LWC citation
        cGCiteLWC.Add(objCite, Before:=curindex)
        cGCiteLWC.Remove(curindex + 1)
    End Sub

End Class
