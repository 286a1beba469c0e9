''' <summary>
''' Base for the typed collections, wrapping a Visual Basic Collection that stores items by 1-based
''' position and optional string key. Add either stores a caller-supplied object or creates a new T,
''' which is why T needs a parameterless constructor. Item, Exists and Remove accept either a key or
''' a position. Enumeration walks the items in insertion order.
''' </summary>
Public MustInherit Class CollectionClass(Of T As {Class, New})
    Implements FRInterfaces.ICollectionCommon(Of T)

    Private clnCollectionOfObjects As Collection

    ''' <summary>
    ''' Stores an item only under a non-blank key; a duplicate key makes Collection.Add throw
    ''' ArgumentException. With no object given, a fresh T is created and returned so the caller can
    ''' fill it in.
    ''' </summary>
    Public Function Add(Optional ByVal oAnyObject As Object = Nothing, Optional ByVal sKey As String = "") As T Implements FRInterfaces.ICollectionCommon(Of T).Add
        Dim oItem As T

        If oAnyObject Is Nothing Then
            oItem = New T
        Else
            ' A supplied object that is not a T fails in this conversion.
            oItem = oAnyObject
        End If

        ' The trimmed key only decides whether a key is used; the untrimmed key is what gets
        ' stored.
        If sKey.Trim.Length = 0 Then
            clnCollectionOfObjects.Add(oItem)
        Else
            clnCollectionOfObjects.Add(oItem, sKey)
        End If
        Return oItem

    End Function

    Public ReadOnly Property Count() As Long
        Get
            Return clnCollectionOfObjects.Count
        End Get
    End Property

    Public Function Exists(ByVal oKey As Object) As Boolean Implements FRInterfaces.ICollectionCommon(Of T).Exists
        Try
            ' Collection.Item throws ArgumentException for an unknown key and
            ' IndexOutOfRangeException for a bad position, and both count as absent.
            If clnCollectionOfObjects.Item(oKey) Is Nothing Then
                Return False
            Else
                Return True
            End If
        Catch ex As ArgumentException
            Return False
        Catch ex As IndexOutOfRangeException
            Return False
        End Try
    End Function

    Public ReadOnly Property Item(ByVal oKey As Object) As T
        Get
            Return clnCollectionOfObjects.Item(oKey)
        End Get
    End Property

    Public Sub Remove(ByVal oKey As Object) Implements FRInterfaces.ICollectionCommon(Of T).Remove
        clnCollectionOfObjects.Remove(oKey)
    End Sub

    Public Function GetEnumerator() As System.Collections.IEnumerator Implements FRInterfaces.ICollectionCommon(Of T).GetEnumerator
        Return clnCollectionOfObjects.GetEnumerator
    End Function


    Public Sub New()
        clnCollectionOfObjects = New Collection
    End Sub
End Class
