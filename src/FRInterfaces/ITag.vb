Namespace FRInterfaces
''' <summary>
''' Read-only view of one tag and its value.
''' </summary>
Public Interface ITag
    ReadOnly Property Tag() As String
    ReadOnly Property TagValue() As String
End Interface
End Namespace
