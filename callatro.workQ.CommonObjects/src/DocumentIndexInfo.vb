''' <summary>
''' Serializable request to add a document to, or remove it from, a search index, carrying its text
''' and metadata plus the user and licence IDs to notify; new instances have empty strings, Type All
''' and Operation AddToIndex.
''' </summary>
<Serializable()> Public Class DocumentIndexInfo
    Public Enum OperationType
        AddToIndex
        RemoveFromIndex
    End Enum

    Public Sub New()
        ID = ""
        DocumentContents = ""
        Title = ""
        Author = ""
        Type = Enums.StorageSearchType.All
        AzureAccountName = ""
    End Sub

    Public Property ID As String
    Public Property DocumentContents As String
    Public Property Title As String
    Public Property Author As String
    Public Property Type As Enums.StorageSearchType
    Public Property AzureAccountName As String

    Public Property Operation As OperationType

    Public Property NotifyUser_ID As Integer
    Public Property NotifyLicence_ID As Integer

End Class
