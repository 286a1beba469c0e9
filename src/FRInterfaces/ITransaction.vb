' A transaction is only its set of tags.
Namespace FRInterfaces
Public Interface ITransaction
    Property Tags As ICollectionCommon(Of ITag)
End Interface
End Namespace
