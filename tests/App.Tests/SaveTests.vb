''' <summary>
''' The Save postback: btSaveCommonParameters_Click stores the sixteen bands when hdntriggerbtnOrnot is "true".
''' </summary>
Public Class SaveTests

    ''' <summary>
    ''' Maps row i to box Boxes(i \ 4) and band Bands(i Mod 4). For example, i = 6 of AllRows(500)
    ''' is "DL 560 565 506", which sets txtDvFromThree to 560, txtDvToThree to 565 and
    ''' txtDvWeightageThree to 506.
    ''' </summary>
    Private Shared Function Changes(rows As String(), trigger As String) As Dictionary(Of String, String)
        Dim result As New Dictionary(Of String, String) From {{"hdntriggerbtnOrnot", trigger}}
        For i As Integer = 0 To 15
            Dim values As String() = rows(i).Split(" "c)
            result($"txt{Boxes(i \ 4)}From{Bands(i Mod 4)}") = values(1)
            result($"txt{Boxes(i \ 4)}To{Bands(i Mod 4)}") = values(2)
            result($"txt{Boxes(i \ 4)}Weightage{Bands(i Mod 4)}") = values(3)
        Next
        Return result
    End Function

    <Fact>
    Public Sub ChangedValuesAreStoredInPageOrder()
        StoreRows(AllRows(100))
        Dim response As String = PostBack(Changes(AllRows(500), "true"))
        Assert.Contains("ShowError('Info','Data Updated');", response)
        ' Comparing whole arrays in order shows that the page saves CP to RK and bands One to
        ' Four, in that order.
        Assert.Equal(AllRows(500), StoredRows())
    End Sub

    <Fact>
    Public Sub EmptyBoxGivesWarningAndKeepsStoredRows()
        StoreRows(AllRows(100))
        Dim changed As Dictionary(Of String, String) = Changes(AllRows(500), "true")
        ' An empty box fails the integer cast in PostgreSQL, so the rollback keeps the rows from
        ' AllRows(100).
        changed("txtRKWeightageFour") = ""
        Dim response As String = PostBack(changed)
        Assert.Contains("ShowError('Warning','Error,Unable to Update Data ');", response)
        Assert.Equal(AllRows(100), StoredRows())
    End Sub

    <Fact>
    Public Sub PostBackWithoutTriggerStoresNothingAndShowsNoMessage()
        StoreRows(AllRows(100))
        ' "True" differs from "true" only in case, so this postback must store nothing and show no
        ' message.
        Dim response As String = PostBack(Changes(AllRows(500), "True"))
        Assert.DoesNotContain("ShowError('", response)
        Assert.Equal(AllRows(100), StoredRows())
    End Sub
End Class
