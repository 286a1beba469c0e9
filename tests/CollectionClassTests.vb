''' <summary>
''' Checks the Tags collection's two lookup styles, 1-based position and string key. Add returns the
''' instance it stores. A repeated key throws ArgumentException. Exists returns False for an unknown
''' key and for a position past Count. Enumeration follows insertion order, and removing by key
''' leaves Count at 1.
''' </summary>
Public Class CollectionClassTests
    <Fact>
    Public Sub KeyedCollectionAddsFindsRemovesAndEnumeratesInOrder()
        Dim objTags As New Tags
        Dim objUnkeyed As Tag = objTags.Add()
        Dim objKeyed As New Tag

        Assert.Same(objKeyed, objTags.Add(objKeyed, ":30:"))
        Assert.Same(objUnkeyed, objTags.Item(1))
        Assert.True(objTags.Exists(1))
        Assert.True(objTags.Exists(":30:"))
        Assert.Same(objKeyed, objTags.Item(":30:"))
        Assert.Throws(Of ArgumentException)(Sub() objTags.Add(New Tag, ":30:"))
        Assert.False(objTags.Exists(":99:"))
        Assert.False(objTags.Exists(3))
        Assert.Equal(New Object() {objUnkeyed, objKeyed}, objTags.Cast(Of Object)().ToArray())

        objTags.Remove(":30:")
        Assert.Equal(1L, objTags.Count)
        Assert.False(objTags.Exists(":30:"))
    End Sub
End Class
