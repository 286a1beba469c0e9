''' <summary>
''' Exercises FileInformation directly and through its read-only view, IFileInformation. The first
''' test passes if the assembly entry point runs without throwing. In the second, GetFileInfo is
''' called twice on an instance from FilesInformation.Add. FileName then holds the last name passed,
''' FileType stays frFileTypeUnknown, and the file-level tags are ":20:" and ":30:", each with "
''' Value" appended. Each call adds one Transaction; only the latest transaction shares the current
''' Tags instance. Through ITag and ITransaction, the third test sees the tags in insertion order
''' and one transaction after one call.
''' </summary>
Public Class FileInformationTests
    <Fact>
    Public Sub ProgramStartRunsToItsEnd()
        GetType(FileInformation).Assembly.EntryPoint.Invoke(Nothing, Nothing)
    End Sub

    <Fact>
    Public Sub GetFileInfoFillsTagsAndAddsATransactionEachCall()
        Dim objFilesProcessed As New FilesInformation
        Dim objFileInformation As FileInformation = objFilesProcessed.Add()
        objFileInformation.GetFileInfo("FirstFile")
        objFileInformation.GetFileInfo("SecondFile")

        Dim objTags As Tags = objFileInformation.GetFileLevelTags
        Dim arrTransactions = objFileInformation.Transactions.Cast(Of Transaction)().ToArray()
        Assert.Equal("SecondFile", objFileInformation.FileName)
        Assert.Equal(FileType.frFileTypeUnknown, objFileInformation.FileType)
        Assert.Equal(":20:", objTags.Item(1).Tag)
        Assert.Equal(":20: Value", objTags.Item(1).TagValue)
        Assert.Equal(":30:", objTags.Item(":30:").Tag)
        Assert.Equal(":30: Value", objTags.Item(":30:").TagValue)
        Assert.Equal(2, arrTransactions.Length)
        Assert.Same(objTags, arrTransactions(1).Tags)
        Assert.NotNull(arrTransactions(0).Tags)
        Assert.NotSame(objTags, arrTransactions(0).Tags)
    End Sub

    <Fact>
    Public Sub ReadOnlyViewEnumeratesTagsAndTransactions()
        Dim objView As IFileInformation = New FileInformation
        objView.GetFileInfo("SomeFile")

        Assert.Equal({":20:", ":30:"}, objView.GetFileLevelTags.Cast(Of ITag)().Select(Function(t) t.Tag))
        Assert.Equal({":20: Value", ":30: Value"}, objView.GetFileLevelTags.Cast(Of ITag)().Select(Function(t) t.TagValue))
        Dim objTransaction As ITransaction = objView.Transactions.Cast(Of ITransaction)().Single()
        Assert.True(objTransaction.Tags.Exists(":30:"))
    End Sub
End Class
