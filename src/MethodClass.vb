''' <summary>
''' Holds one methodology entry: a type string that starts as "Field", a collection of ID strings, a
''' description, and a list of citations. The citations live in three 1-based collections kept in
''' step by index: the citation itself, a Boolean flag, and a second CiteInfo read back through
''' FetchLWC. CiteAdd and CiteRemove change all three at once, so one index always addresses
''' matching entries. The fetch properties and CiteRemove report a bad index with a message box
''' instead of throwing.
''' </summary>
Public Class MethodClass
    Dim sMethType As String = "Field"
    Dim sMethID As New Specialized.StringCollection
    Dim sMethDesc As String = ""
    ''' <summary>
    ''' Entries here, in cLWC_b and in cCiteLWC share indexes, so adding or removing in only one of
    ''' them would misalign the others.
    ''' </summary>
    Dim cCite As New Collection
    Dim cLWC_b As New Collection
    Dim cCiteLWC As New Collection

    Public Property MethodType() As String
        Get
            Return sMethType
        End Get
        Set(ByVal Value As String)
            sMethType = Value
        End Set
    End Property

    Public Property MethodID() As Specialized.StringCollection
        Get
            Return sMethID
        End Get
        Set(ByVal Value As Specialized.StringCollection)
            sMethID = Value
        End Set
    End Property

    Public Property MethodDesc() As String
        Get
            Return sMethDesc
        End Get
        Set(ByVal Value As String)
            sMethDesc = Value
        End Set
    End Property

    Public ReadOnly Property CiteCount() As Integer
        Get
            Return cCite.Count
        End Get
    End Property

    Default Public ReadOnly Property FetchCite(ByVal cIndex As Integer) As CiteInfo
        Get
            ' Bounds are checked against cCite alone. On a bad index the message shows and the
            ' getter falls through, returning Nothing, so callers must handle that.
            If (cIndex > 0 And cIndex <= cCite.Count) Then
                Return cCite(cIndex)
            Else
                MessageBox.Show("Index out of bounds of collection", _
                                "Methodology Citations", _
                                MessageBoxButtons.OK, _
                                MessageBoxIcon.Error)
            End If
        End Get
    End Property

    Public ReadOnly Property FetchLWC_b(ByVal cIndex As Integer) As Boolean
        Get
            ' This check uses cCite.Count, which is valid only while cLWC_b has the same length. A
            ' bad index returns False after the message.
            If (cIndex > 0 And cIndex <= cCite.Count) Then
                Return cLWC_b(cIndex)
            Else
                MessageBox.Show("Index out of bounds of collection", _
                                "Methodology Citations", _
                                MessageBoxButtons.OK, _
                                MessageBoxIcon.Error)
            End If
        End Get
    End Property

    Public ReadOnly Property FetchLWC(ByVal cIndex As Integer) As CiteInfo
        Get
            If (cIndex > 0 And cIndex <= cCite.Count) Then
                Return cCiteLWC(cIndex)
            Else
                MessageBox.Show("Index out of bounds of collection", _
                                "Methodology Citations", _
                                MessageBoxButtons.OK, _
                                MessageBoxIcon.Error)
            End If
        End Get
    End Property

    Public Sub CiteRemove(ByVal value As Integer)
        Dim sMsg As String = "Attempt to remove citation " & value.ToString & _
            " failed." & vbCrLf
        ' The same index is removed from all three collections, so the entries after it shift down
        ' together and stay aligned.
        If value < 1 Then
            sMsg += "Index values must be greater than zero!"
            MessageBox.Show(sMsg, _
                            "Index outside of lower bound", _
                            MessageBoxButtons.OK, _
                            MessageBoxIcon.Error)
        ElseIf value <= cCite.Count Then
            cCite.Remove(value)
            cLWC_b.Remove(value)
            cCiteLWC.Remove(value)
        Else
            sMsg += "There are only " & cCite.Count.ToString & " citations!"
            MessageBox.Show(sMsg, _
                            "Index value error", _
                            MessageBoxButtons.OK, _
                            MessageBoxIcon.Error)
        End If
    End Sub

    Public Sub CiteAdd()
        cCite.Add(New CiteInfo)
        ' New Boolean is False, so each new citation starts with its flag set to True. Its LWC
        ' entry starts as an empty CiteInfo.
        cLWC_b.Add(Not New Boolean)
        cCiteLWC.Add(New CiteInfo)
    End Sub

    Public Sub CiteUpdate(ByVal objCite As CiteInfo, ByVal curindex As Integer)
        ' Inserting before curindex pushes the old entry to curindex + 1, which the next line
        ' removes, so the entry is replaced in place. With 3 items and curindex 2, the count goes
        ' 3, 4, 3. curindex must lie between 1 and the count, because Before must name an existing
        ' item.
        cCite.Add(objCite, , curindex)
        cCite.Remove(curindex + 1)
    End Sub

    Public Sub LWCUpdate(ByVal bLWC As Boolean, _
                         ByVal objCite As CiteInfo, _
                         ByVal curindex As Integer)
        ' This uses the same insert-then-remove replacement as CiteUpdate, applied to the flag and
        ' the LWC citation at one index so both stay aligned with cCite.
        cLWC_b.Add(bLWC, , curindex)
        cLWC_b.Remove(curindex + 1)
        cCiteLWC.Add(objCite, , curindex)
        cCiteLWC.Remove(curindex + 1)
    End Sub

End Class
