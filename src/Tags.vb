''' <summary>
''' Collection of Tag objects, keyed optionally.
''' </summary>
Public Class Tags
    Inherits CollectionClass(Of Tag)

End Class
