' Implements the ISemaphoreCallback interface with every method left empty, so each notification
' is accepted and then discarded. Nothing is stored and nothing is called back. The methods
' therefore depend on no call order and share no state between calls.
Imports callatro.workQ.CommonObjects
Namespace Helpers
Public Class DummyCallBackInstance
    Implements ISemaphoreCallback

    Public Sub ClientEntered(Client As User) Implements ISemaphoreCallback.ClientEntered

    End Sub

    Public Sub ClientLeft(Cleint As User) Implements ISemaphoreCallback.ClientLeft

    End Sub

    Public Sub ContactPublished(workQClientView As ContactView) Implements ISemaphoreCallback.ContactPublished

    End Sub

    ''' <summary>
    ''' The value of boolReLoginRequired is ignored, so a keep-alive that asks for a new login
    ''' starts no login here.
    ''' </summary>
    Public Sub KeepAlive(boolReLoginRequired As Boolean) Implements ISemaphoreCallback.KeepAlive

    End Sub

    Public Sub DocumentAddedToIndex(strDocumentName As String) Implements ISemaphoreCallback.DocumentAddedToIndex

    End Sub

    Public Sub MessageReceived(sender As User, message As String) Implements ISemaphoreCallback.MessageReceived

    End Sub

    Public Sub PrivateMessageReceived(sender As User, message As String) Implements ISemaphoreCallback.PrivateMessageReceived

    End Sub

    Public Sub TaskPublished(TaskView As TaskView) Implements ISemaphoreCallback.TaskPublished

    End Sub

    Public Sub PerpetualTaskPublished(TaskView As TaskView) Implements ISemaphoreCallback.PerpetualTaskPublished

    End Sub

    ''' <summary>
    ''' The list is never read, so Nothing, an empty list or repeated IDs all pass without effect.
    ''' </summary>
    Public Sub TaskUnassignable(intTaskMastIDs As System.Collections.Generic.List(Of Integer)) Implements ISemaphoreCallback.TaskUnassignable

    End Sub

    Public Sub UserPublished(workQUserView As UserView) Implements ISemaphoreCallback.UserPublished

    End Sub

    Public Sub BusinessPublished(workQClientView As BusinessView) Implements ISemaphoreCallback.BusinessPublished

    End Sub

    Public Sub ClientPublished(workQClientView As ClientView) Implements ISemaphoreCallback.ClientPublished

    End Sub

    Public Sub DocumentPublished(workQDocumentView As DocumentView) Implements ISemaphoreCallback.DocumentPublished

    End Sub

    Public Sub ProjectPublished(workQProjectView As ProjectView) Implements ISemaphoreCallback.ProjectPublished

    End Sub

    ''' <summary>
    ''' The parameters of this method and all the others are never dereferenced, so Nothing is
    ''' accepted without an error.
    ''' </summary>
    Public Sub CustomObjectPublished(workQCustomObjectView As CustomObjectView) Implements ISemaphoreCallback.CustomObjectPublished

    End Sub
End Class

End Namespace
