''' <summary>
''' The page's first view: LoadParameters fills the 48 boxes from the stored rows.
''' </summary>
Public Class LoadTests

    <Fact>
    Public Sub StoredRowsShowBandByBandInSavedOrder()
        ' Saved with RK first and each type's bands in falling values, so neither the
        ' type nor the values give the order.
        Dim rows As String() = AllRows(100).Reverse().ToArray()
        StoreRows(rows)
        Dim shown As Dictionary(Of String, String) = Fields(SignedInClient().GetStringAsync(PageUrl).Result)
        For t As Integer = 0 To 3
            Dim type As String = Types(t)
            Dim ofType As String() = rows.Where(Function(r) r.StartsWith(type)).ToArray()
            For b As Integer = 0 To 3
                Dim values As String() = ofType(b).Split(" "c)
                Assert.Equal(values(1), shown($"txt{Boxes(t)}From{Bands(b)}"))
                Assert.Equal(values(2), shown($"txt{Boxes(t)}To{Bands(b)}"))
                Assert.Equal(values(3), shown($"txt{Boxes(t)}Weightage{Bands(b)}"))
            Next
        Next
    End Sub

    <Fact>
    Public Sub TypeWithFewerThanFourRowsShowsLoadErrorAndKeepsEarlierTypes()
        StoreRows(AllRows(100).Where(Function(r, i) i <> 7).ToArray())
        Dim html As String = SignedInClient().GetStringAsync(PageUrl).Result
        Dim shown As Dictionary(Of String, String) = Fields(html)
        Assert.Contains("ShowError('Error','Error On Load Parameters');", html)
        Assert.Equal("130", shown("txtCrFromFour"))
        Assert.Equal("140", shown("txtDvFromOne"))
        Assert.Equal("", shown("txtQAFromOne"))
    End Sub

    <Fact>
    Public Sub EmptyTableLeavesBoxesEmptyWithNoMessage()
        StoreRows()
        Dim html As String = SignedInClient().GetStringAsync(PageUrl).Result
        Assert.Equal("", Fields(html)("txtCrFromOne"))
        Assert.DoesNotContain("ShowError('", html)
    End Sub
End Class
