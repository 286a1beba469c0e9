''' <summary>
''' Holds what is known about one file. Both collections exist from construction, so the tag and
''' transaction properties are non-null even before GetFileInfo runs. GetFileInfo records the name
''' and builds one tag set holding ":20:" and ":30:". That same set becomes both the file-level tags
''' and the tags of a newly appended transaction. Each later call adds another transaction and
''' replaces the file-level tags.
''' </summary>
Public Class FileInformation
    Implements FRInterfaces.IFileInformation
    Private strFileName As String
    Private intFileType As FRInterfaces.FileType
    Private strBICForwardingBank As String
    Private strBICExecutingBank As String
    Private strTimeStamp As String
    Private objFileLevelTags As Tags
    Private objTransactions As Transactions


    Public Sub New()
        objFileLevelTags = New Tags
        objTransactions = New Transactions
    End Sub

    Public ReadOnly Property BICExecutingBank() As String Implements FRInterfaces.IFileInformation.BICExecutingBank
        Get
            Return strBICExecutingBank
        End Get
    End Property

    Public ReadOnly Property BICForwardingBank() As String Implements FRInterfaces.IFileInformation.BICForwardingBank
        Get
            Return strBICForwardingBank
        End Get
    End Property

    Public ReadOnly Property FileName() As String Implements FRInterfaces.IFileInformation.FileName
        Get
            Return strFileName
        End Get
    End Property

    Public ReadOnly Property FileType() As FRInterfaces.FileType Implements FRInterfaces.IFileInformation.FileType
        Get
            Return intFileType
        End Get
    End Property

    Public Sub GetFileInfo(ByVal sFileName As String) Implements FRInterfaces.IFileInformation.GetFileInfo
        Dim TagObject As Tag

        Dim objTags As Tags

        strFileName = sFileName
        objTags = New Tags
        ' The first tag is unkeyed and reachable only by position 1.
        TagObject = objTags.Add()
        TagObject.Tag = ":20:"
        TagObject.TagValue = ":20: Value"
        ' This tag is keyed ":30:". A duplicate-key failure cannot occur because objTags is new on
        ' every call.
        TagObject = objTags.Add(,":30:")
        TagObject.Tag = ":30:"
        TagObject.TagValue = ":30: Value"

        Dim transObject As Transaction

        transObject = objTransactions.Add
        ' The transaction and the file share one Tags object, so a change through either is seen
        ' by both.
        transObject.Tags = objTags
        objFileLevelTags = objTags

    End Sub

    Public ReadOnly Property GetFileLevelTags() As FRInterfaces.ICollectionCommon(Of FRInterfaces.ITag) Implements FRInterfaces.IFileInformation.GetFileLevelTags
        Get
            ' A Tags object is returned as ICollectionCommon(Of ITag) through the interface's
            ' covariance.
            Return objFileLevelTags
        End Get
    End Property

    Public ReadOnly Property TimeStamp() As String Implements FRInterfaces.IFileInformation.TimeStamp
        Get
            Return strTimeStamp
        End Get
    End Property

    Public ReadOnly Property Transactions() As FRInterfaces.ICollectionCommon(Of FRInterfaces.ITransaction) Implements FRInterfaces.IFileInformation.Transactions
        Get
            Return objTransactions
        End Get
    End Property
End Class
