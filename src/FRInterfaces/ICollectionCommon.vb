' Contract shared by every collection here. T is declared Out, so a collection of Tag can be
' handed out as a collection of ITag.
Namespace FRInterfaces
Public Interface ICollectionCommon(Of Out T As Class)
    Inherits System.Collections.IEnumerable
    Function Exists(ByVal oKey As Object) As Boolean
    Sub Remove(ByVal oKey As Object)
    Function Add(Optional ByVal oObject As Object = Nothing, Optional ByVal sKey As String = "") As T
End Interface
End Namespace
