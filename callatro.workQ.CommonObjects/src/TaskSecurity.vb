''' <summary>
''' Which attachments and notes a task shows, written into the task's MetaData XML through
''' GenericFunctions.SerialiseObjectToXML.
''' </summary>
<Serializable()> _
Public Class TaskSecurity
    Public Property ShowAllAttachments As Boolean
    Public Property ShowAllNotes As Boolean
    Public Property HideAttachmentsFromParallelPaths As Boolean
    Public Property HideNotesFromParallelPaths As Boolean
End Class
