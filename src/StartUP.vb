''' <summary>
''' Creates a file list, adds a default entry, has it fill itself via GetFileInfo, then reads its
''' file-level tags back.
''' </summary>
Module StartUP
    Sub Main()
        Dim objFilesProcessed As FilesInformation
        objFilesProcessed = New FilesInformation
        Dim objFileInformation As FileInformation

        objFileInformation = objFilesProcessed.Add()
        objFileInformation.GetFileInfo("SomeFile")

        Dim objFileLevelTags As Tags
        ' The narrowing to Tags succeeds because the object is the Tags built in GetFileInfo.
        objFileLevelTags = objFileInformation.GetFileLevelTags


        objFileInformation = Nothing
        objFilesProcessed = Nothing

    End Sub
End Module
