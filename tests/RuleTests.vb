Imports L4_Bibl2

''' <summary>
''' The rules that the builds rest on: Parse and the book item conversions.
''' </summary>
Public Class RuleTests

    <Fact>
    Public Sub ParseCutsAtEveryDelimiterAndCountsEmptyPieces()
        ' Parse returns the piece at a 1-based position, treating every character of the delimiter
        ' string as a cut. Adjacent cuts give empty pieces: "><" makes piece 3 empty, and vbCrLf
        ' splits "A", "", "B". With too few pieces it returns False and an empty field.
        Dim field As String = Nothing
        Assert.True(Module1.Parse("Document:Notes:0007", field, 2, " ,:", False))
        Assert.Equal("Notes", field)
        Assert.True(Module1.Parse("<Paragraph><Run Text=""x""/>", field, 3, "<>", False))
        Assert.Equal("", field)
        Assert.True(Module1.Parse("A" & vbCrLf & "B", field, 3, vbCrLf, False))
        Assert.Equal("B", field)
        Assert.False(Module1.Parse("Document", field, 2, " ,:", False))
        Assert.Equal("", field)
    End Sub

    <Fact>
    Public Sub TagsPublishersAndAuthorsAreJoinedForPrinting()
        ' ConvertTags drops the empty first tag, turns colons into spaces, and joins tags with ",
        ' ".
        OnUi(Sub()
                 ChooseFolder("JohnDoe")
                 With Forms.BuildForm
                     Assert.Equal("Gospels John, favorite", .ConvertTags(CatalogIndex("The Gospel according to John")))
                     Assert.Equal("Acts Luke-Acts, to read", .ConvertTags(CatalogIndex("Acts: An Exegetical Commentary")))
                     Assert.Equal("", .ConvertTags(CatalogIndex("Genesis 1-15")))
                     Assert.Equal("Eerdmans; Apollos", .ConvertPublisher(CatalogIndex("The Gospel according to John")))
                     Assert.Equal("Green, Joel B.; McKnight, Scot; Marshall, I. Howard", .ConvertAuthor(CatalogIndex("Dictionary of Jesus and the Gospels")))
                 End With
             End Sub)
    End Sub

End Class
