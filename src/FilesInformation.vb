''' <summary>
''' Collection of FileInformation objects, each keyed optionally.
''' </summary>
Public Class FilesInformation
    Inherits CollectionClass(Of FileInformation)

End Class
