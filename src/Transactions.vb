''' <summary>
''' Collection of Transaction objects, keyed optionally.
''' </summary>
Public Class Transactions
    Inherits CollectionClass(Of Transaction)

End Class
