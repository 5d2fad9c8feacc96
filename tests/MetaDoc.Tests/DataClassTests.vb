''' <summary>The data classes whose parallel lists the dialogs and writers rely on.</summary>
Public Class DataClassTests

    ''' <summary>
    ''' Builds a CiteInfo that differs from the others only by its title, so positions can be
    ''' checked by title.
    ''' </summary>
    Private Shared Function Cite(ByVal title As String) As CiteInfo
        Dim c As New CiteInfo
        c.Title = title
        Return c
    End Function

    <Fact>
    Public Sub GeolAgeKeepsItsCitationListsInStep()
        Dim age As New GeolAge
        ' Each Add appends an empty slot that the Update calls then fill at the same 1-based
        ' index; only i = 2 gets the larger-work flag.
        For i = 1 To 3
            age.GCiteAdd()
            age.GCiteUpdate(Cite("c" & i), i)
            age.GLWCUpdate(i = 2, Cite("lwc" & i), i)
        Next
        ' Removing position 1 shifts the rest down: the old position 2, with its flag and
        ' larger-work citation, becomes position 1.
        age.GCiteRemove(1)
        Assert.Equal(2, age.GCiteCount)
        Assert.Equal("c2", age.GCiteFetch(1).Title)
        Assert.True(age.GCbFetchLWC(1))
        Assert.Equal("lwc2", age.GCiteFetchLWC(1).Title)
        Assert.Equal("c3", age.GCiteFetch(2).Title)
        Assert.False(age.GCbFetchLWC(2))
        ' Position 5 of 2 is refused with a message naming the count, and nothing is removed.
        Dim shown = UI.Answering(Sub() age.GCiteRemove(5))
        Assert.Contains("only 2", Assert.Single(shown))
        Assert.Equal(2, age.GCiteCount)
    End Sub

    <Fact>
    Public Sub MethodClassKeepsItsCitationListsInStep()
        Dim m As New MethodClass
        For i = 1 To 3
            m.CiteAdd()
            m.CiteUpdate(Cite("m" & i), i)
            ' Only i = 3 gets the larger-work flag, so that flag must follow "m3" when it moves.
            m.LWCUpdate(i = 3, Cite("l" & i), i)
        Next
        ' Removing position 2 moves "m3" and its larger-work entries into position 2, while
        ' position 1 is untouched.
        m.CiteRemove(2)
        Assert.Equal(2, m.CiteCount)
        Assert.Equal("m3", m.FetchCite(2).Title)
        Assert.True(m.FetchLWC_b(2))
        Assert.Equal("l3", m.FetchLWC(2).Title)
        Assert.Equal("m1", m.FetchCite(1).Title)
    End Sub

    <Fact>
    Public Sub ContactAddressesUpdateAndRemoveInPlace()
        Dim c As New ContactInfo
        ' Addresses use 0-based positions, unlike the 1-based citation lists above.
        c.AddressAdd("mailing£A£c£s£1£US")
        c.AddressAdd("physical£B£c£s£2£US")
        c.AddressAdd("both£C£c£s£3£US")
        ' Replaces the "B" address in place; removing position 0 then shifts it to position 0.
        c.AddrUpdate("mailing£X£c£s£1£US", 1)
        c.AddrRemove(0)
        Assert.Equal(2, c.AddrCount)
        Assert.Equal("mailing£X£c£s£1£US", c.AddrFetch(0))
        Assert.Equal("both£C£c£s£3£US", c.AddrFetch(1))
        ' Position 2 is past the end of a two-address list and is refused.
        Dim shown = UI.Answering(Sub() c.AddrRemove(2))
        Assert.Contains("only 2", Assert.Single(shown))
    End Sub

End Class
