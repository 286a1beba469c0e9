' Contract for the details of one processed file. It exposes name, type, bank codes, timestamp,
' file-level tags and transactions, all read-only. GetFileInfo is what populates them.
Namespace FRInterfaces
Public Enum FileType
    frFileTypeUnknown
    frFileTypeDriectDebit
    frFileTypeDirectCredit
End Enum

Public Interface IFileInformation
    ReadOnly Property FileName() As String
    ReadOnly Property FileType() As FileType
    ReadOnly Property BICForwardingBank() As String
    ReadOnly Property BICExecutingBank() As String
    ReadOnly Property GetFileLevelTags() As ICollectionCommon(Of ITag)
    ReadOnly Property TimeStamp() As String
    ReadOnly Property Transactions() As ICollectionCommon(Of ITransaction)
    Sub GetFileInfo(ByVal sFileName As String)
End Interface
End Namespace
