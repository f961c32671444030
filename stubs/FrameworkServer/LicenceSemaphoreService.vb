' Part of the stand-in for the workQ framework server (see Program.vb): the licence and semaphore services, one class for both (Mono can host only one service on
' net.tcp port 6091). The licence service refuses every call that needs a licence with its AuthenticationException
' fault; the semaphore keeps its subscribers' callbacks and hands each published custom object on to them.
' Operations that no code of the project calls throw NotSupportedException.

Public Class LicenceSemaphoreService
    Implements ILicence, ISemaphore

    ''' <summary>No licence server is here, so no sign-in and no session is ever valid.</summary>
    Private Const RefusalMessage As String = "The licence service refuses every sign-in and session."

    ''' <summary>The semaphore's subscribers by session: the user each subscribed as and its callback.</summary>
    Private Shared ReadOnly mSubscribers As New Dictionary(Of String, Tuple(Of User, ISemaphoreCallback))

    Public Function GetLicenceEnvironment(ByVal strLoginName As String, ByVal strPassword As String, ByVal strCallingExecutingAssembly As String) As workQEnvironment Implements ILicence.GetLicenceEnvironment
        Throw New FaultException(Of Security.Authentication.AuthenticationException)(New Security.Authentication.AuthenticationException(RefusalMessage), RefusalMessage)
    End Function

    Public Function ValidateSession(ByVal wQEnvironment As workQEnvironment) As workQEnvironment Implements ILicence.ValidateSession
        Throw New FaultException(Of Security.Authentication.AuthenticationException)(New Security.Authentication.AuthenticationException(RefusalMessage), RefusalMessage)
    End Function

    Public Function CheckSession(ByVal wQEnvironment As workQEnvironment) As Boolean Implements ILicence.CheckSession
        Throw New NotSupportedException()
    End Function

    Public Function GetAvailableLicences(ByVal intLM_ID As Integer, ByVal wQEnvironment As workQEnvironment) As DataSet Implements ILicence.GetAvailableLicences
        Throw New NotSupportedException()
    End Function

    Public Function GetAuxLicenceCount(ByVal intLM_ID As Integer, ByVal wQEnvironment As workQEnvironment) As DataSet Implements ILicence.GetAuxLicenceCount
        Throw New NotSupportedException()
    End Function

    Public Function GetAllValidworkQLicences() As DataSet Implements ILicence.GetAllValidworkQLicences
        Throw New NotSupportedException()
    End Function

    Public Function GetConnectorSyncList() As DataSet Implements ILicence.GetConnectorSyncList
        Throw New NotSupportedException()
    End Function

    Public Function UpdateConnectorSyncDate(ByVal intLicence_ID As Integer, ByVal strConnectorAssembly As String, ByVal dteDateLastSynced As Date, ByVal wQEnvironment As workQEnvironment) As Boolean Implements ILicence.UpdateConnectorSyncDate
        Throw New NotSupportedException()
    End Function

    Public Function AddworkQLicence(ByVal strKey As String, ByVal strLicenceName As String, ByVal strLicenceTypeCode As String, ByVal dteStartDate As Date,                             ByVal dteExpiryDate As Date, ByVal boolPerpetual As Boolean, ByVal intStudioCnt As Integer,                             ByVal intMonitorCnt As Integer, ByVal strLoginName As String, ByVal strLastName As String) As DataSet Implements ILicence.AddworkQLicence
        Throw New NotSupportedException()
    End Function

    Public Function AddworkQLogin(ByVal strUserName As String, ByVal strPassword As String, ByVal workQEnvironment As workQEnvironment) As Integer Implements ILicence.AddworkQLogin
        Throw New NotSupportedException()
    End Function

    Public Sub Broadcast(ByVal msg As String, ByVal receiveCallback As Boolean) Implements ISemaphore.Broadcast
        Throw New NotSupportedException()
    End Sub

    Public Sub SendPrivateMessage(ByVal ToUserID As Integer, ByVal msg As String, ByVal workQEnvironment As workQEnvironment) Implements ISemaphore.SendPrivateMessage
        Throw New NotSupportedException()
    End Sub

    Public Function Subscribe(ByVal SemUser As User, ByVal workQEnvironment As workQEnvironment) As User() Implements ISemaphore.Subscribe
        SyncLock mSubscribers
            mSubscribers(OperationContext.Current.SessionId) = Tuple.Create(SemUser, OperationContext.Current.GetCallbackChannel(Of ISemaphoreCallback)())
            Return mSubscribers.Values.Select(Function(s) s.Item1).ToArray()
        End SyncLock
    End Function

    Public Sub Unsubscribe() Implements ISemaphore.Unsubscribe
        SyncLock mSubscribers
            mSubscribers.Remove(OperationContext.Current.SessionId)
        End SyncLock
    End Sub

    Public Function GetClientList(ByVal workQEnvironment As workQEnvironment) As User() Implements ISemaphore.GetClientList
        Throw New NotSupportedException()
    End Function

    Public Sub SendSystemEmail(ByVal strMessage As String) Implements ISemaphore.SendSystemEmail
        Throw New NotSupportedException()
    End Sub

    Public Sub PublishTask(ByVal Task As Task, ByVal workQEnvironment As workQEnvironment) Implements ISemaphore.PublishTask
        Throw New NotSupportedException()
    End Sub

    Public Sub PublishPerpetualTask(ByVal Task As Task, ByVal workQEnvironment As workQEnvironment) Implements ISemaphore.PublishPerpetualTask
        Throw New NotSupportedException()
    End Sub

    Public Sub PublishUnassignableTaskList(ByVal lstTaskMastIDs As List(Of Integer), ByVal workQEnvironment As workQEnvironment) Implements ISemaphore.PublishUnassignableTaskList
        Throw New NotSupportedException()
    End Sub

    Public Sub PublishContact(ByVal workQClient As Contact, ByVal workQEnvironment As workQEnvironment) Implements ISemaphore.PublishContact
        Throw New NotSupportedException()
    End Sub

    Public Sub PublishBusiness(ByVal workQBusiness As Business, ByVal workQEnvironment As workQEnvironment) Implements ISemaphore.PublishBusiness
        Throw New NotSupportedException()
    End Sub

    Public Sub PublishClient(ByVal workQClient As Client, ByVal workQEnvironment As workQEnvironment) Implements ISemaphore.PublishClient
        Throw New NotSupportedException()
    End Sub

    Public Sub PublishUser(ByVal workQUser As User, ByVal workQEnvironment As workQEnvironment) Implements ISemaphore.PublishUser
        Throw New NotSupportedException()
    End Sub

    Public Sub PublishDocument(ByVal workQDocument As Document, ByVal workQEnvironment As workQEnvironment) Implements ISemaphore.PublishDocument
        Throw New NotSupportedException()
    End Sub

    Public Sub PublishProject(ByVal workQProject As Project, ByVal workQEnvironment As workQEnvironment) Implements ISemaphore.PublishProject
        Throw New NotSupportedException()
    End Sub

    Public Sub PublishCustomObject(ByVal workQCustomObject As CustomObject, ByVal workQEnvironment As workQEnvironment) Implements ISemaphore.PublishCustomObject
        Dim view As New CustomObjectView
        view.ObjectName = workQCustomObject.ObjectName
        view.DataCache.CustomObject.Merge(workQCustomObject.Tables.CustomObject)
        Dim callbacks As List(Of ISemaphoreCallback)
        SyncLock mSubscribers
            callbacks = mSubscribers.Values.Select(Function(s) s.Item2).ToList()
        End SyncLock
        For Each callback As ISemaphoreCallback In callbacks
            Try
                callback.CustomObjectPublished(view)
            Catch ex As Exception
                ' A subscriber that has gone away or is closing misses the news.
            End Try
        Next
    End Sub

    Public Sub AddDocumentToIndex(ByVal strDocumentContents As String, ByVal strTitle As String, ByVal strID As String, ByVal strAuthor As String, ByVal docType As Enums.StorageSearchType, ByVal opType As DocumentIndexInfo.OperationType, ByVal strAzureAccountName As String, ByVal strAzureAccountKey As String, ByVal workQEnvironment As workQEnvironment) Implements ISemaphore.AddDocumentToIndex
        Throw New NotSupportedException()
    End Sub

End Class
