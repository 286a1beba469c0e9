Module StartUP
    Sub Main()
        Dim objFilesProcessed As FilesInformation
        objFilesProcessed = New FilesInformation
        Dim objFileInfomation As FileInformation

        ' Add with no arguments creates the FileInformation and stores it without a key.
        objFileInfomation = objFilesProcessed.Add()
        objFileInfomation.GetFileInfo("SomeFile")

        Dim objFileLevelTags As Tags
        ' This is the same collection the sample transaction holds.
        objFileLevelTags = objFileInfomation.GetFileLevelTags


        objFileInfomation = Nothing
        objFilesProcessed = Nothing

    End Sub
End Module
