''' <summary>
''' Holds a transaction's tags under the interface type. The field is Nothing until Tags is set;
''' FileInformation.GetFileInfo sets it to the file's shared tag set.
''' </summary>
Public Class Transaction
    Implements FRInterfaces.ITransaction

    Private objTags As FRInterfaces.ICollectionCommon(Of FRInterfaces.ITag)

    Public Property Tags() As FRInterfaces.ICollectionCommon(Of FRInterfaces.ITag) Implements FRInterfaces.ITransaction.Tags
        Get
            Return objTags
        End Get
        Set(ByVal value As FRInterfaces.ICollectionCommon(Of FRInterfaces.ITag))
            objTags = value
        End Set
    End Property
End Class
