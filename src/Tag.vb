''' <summary>
''' Tag identifier and value, both empty strings unless given. The public constructor satisfies the
''' New constraint of CollectionClass. Setters and the other constructors are Friend, so code
''' outside the assembly can only read them.
''' </summary>
Public Class Tag
    Implements FRInterfaces.ITag
    Private strTagID As String
    Private strTagValue As String

    Public Sub New()
        strTagID = ""
        strTagValue = ""
    End Sub
    Friend Sub New(ByVal sTagID As String)
        strTagID = sTagID
        strTagValue = ""
    End Sub
    Friend Sub New(ByVal sTagID As String, ByVal sTagValue As String)
        strTagID = sTagID
        strTagValue = sTagValue
    End Sub

    Public Property Tag() As String Implements FRInterfaces.ITag.Tag
        Get
            Return strTagID
        End Get
        Friend Set(ByVal value As String)
            strTagID = value
        End Set
    End Property

    Public Property TagValue() As String Implements FRInterfaces.ITag.TagValue
        Get
            Return strTagValue
        End Get
        Friend Set(ByVal value As String)
            strTagValue = value
        End Set
    End Property
End Class
