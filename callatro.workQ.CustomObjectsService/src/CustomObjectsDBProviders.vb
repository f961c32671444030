' Routes reads, paged views, saves and deletes of custom objects, each chosen by the connector
' rows stored for the object name. A row whose ConnectorCode is not 'workQ' sends the call to a
' web service when it is remote, or to a connector assembly invoked by reflection when it is
' local. Otherwise the object is handled in the workQ database through stored procedures and
' GenericFilterSearch. Database saves run in one SQL transaction, and every save then publishes
' the object through the semaphore service and fires workflow triggers, in that order; deletes
' take the same save path with the row marked deleted. The only instance state is the remainder
' cache that lets GetCustomObjectView page over-limit results across calls.
Imports callatro.Common
Imports callatro.workQ.CommonObjects
Imports callatro.workQ.CommonObjects.Enums
Imports callatro.workQ.LoggingService
Imports callatro.workQ.TableHandlers
Imports System.ServiceModel

Public Class CustomObjectsDBProviders
    Implements ICustomObjects

    ''' <summary>
    ''' Holds the rows left over from the last over-limit search in GetCustomObjectView, and the
    ''' object name and params of the filter that found them. It is instance state, so paging only
    ''' continues across calls on the same provider object.
    ''' </summary>
    Dim mCustomObjectView As callatro.workQ.CommonObjects.CustomObjectView
    ''' <summary>
    ''' Key of the filter behind the cached remainder, in the form ObjectName:SerialisableParams; it
    ''' is only written together with mCustomObjectView.
    ''' </summary>
    Dim mstrCustomObjectViewFilter As String
    ''' <summary>
    ''' Rows per page in GetCustomObjectView, where the copy loop hard-codes 0 To 99 to match it; it
    ''' is also the size of the output parameter in ExecProcGetDerivationByObjectName, so a change
    ''' here reaches both.
    ''' </summary>
    Const mintBusinessSearchLimit As Integer = 100

    ''' <summary>
    ''' Runs dbo.GetExternalAppCallbackParamsByGBinding for one binding ID and returns its rows in a
    ''' table of the same name. The Return inside Try still passes through Finally, so the
    ''' connection is closed and disposed on success and failure alike, and any error leaves wrapped
    ''' in a TraceableException.
    ''' </summary>
    Public Shared Function ExecProcGetExternalAppCallbackParamsByGBinding(ByVal intGBinding_ID As Integer, ByVal workQEnvironment As workQEnvironment) As DataSet
        Dim qSql As SqlClient.SqlConnection = New SqlClient.SqlConnection(GetConnectionString(workQEnvironment))
        Try
            qSql.Open()
            Dim dstGetCustomObjectDerivationByObjectName As DataSet = New DataSet("GetExternalAppCallbackParamsByGBinding")
            Dim dadGetCustomObjectDerivationByObjectName As SqlClient.SqlDataAdapter
            Dim cmmGetCustomObjectDerivationByObjectName As SqlClient.SqlCommand = New SqlClient.SqlCommand("dbo.GetExternalAppCallbackParamsByGBinding", qSql)
            cmmGetCustomObjectDerivationByObjectName.CommandType = CommandType.StoredProcedure
            Dim prmGetCustomObjectDerivationByObjectName As SqlClient.SqlParameter
            prmGetCustomObjectDerivationByObjectName = cmmGetCustomObjectDerivationByObjectName.Parameters.Add("@GBinding_ID", SqlDbType.Int)
            prmGetCustomObjectDerivationByObjectName.Value = intGBinding_ID
            dadGetCustomObjectDerivationByObjectName = New SqlClient.SqlDataAdapter(cmmGetCustomObjectDerivationByObjectName)
            dadGetCustomObjectDerivationByObjectName.Fill(dstGetCustomObjectDerivationByObjectName, "GetExternalAppCallbackParamsByGBinding")
            dadGetCustomObjectDerivationByObjectName.Dispose()
            Return dstGetCustomObjectDerivationByObjectName
        Catch Ex As Exception
            Throw New TraceableException(Ex, workQEnvironment, "CustomObjectsDBProviders", "ExecProcGetExternalAppCallbackParamsByGBinding")
        Finally
            qSql.Close()
            qSql.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Fetches the connector rows for an object name. GetCustomObjects, GetCustomObjectView and
    ''' UpdateCustomObject all read Tables(0) of this result and route on rows whose ConnectorCode
    ''' is not 'workQ'. Connection handling and error wrapping match the callback-params method
    ''' above.
    ''' </summary>
    Public Shared Function ExecProcGetExternalAppConnectionParamsByOwnerObject(ByVal strOwnerObject As String, ByVal workQEnvironment As workQEnvironment) As DataSet
        Dim qSql As SqlClient.SqlConnection = New SqlClient.SqlConnection(GetConnectionString(workQEnvironment))
        Try
            qSql.Open()
            Dim dstGetCustomObjectDerivationByObjectName As DataSet = New DataSet("GetExternalAppConnectionParamsByOwnerObject")
            Dim dadGetCustomObjectDerivationByObjectName As SqlClient.SqlDataAdapter
            Dim cmmGetCustomObjectDerivationByObjectName As SqlClient.SqlCommand = New SqlClient.SqlCommand("dbo.GetExternalAppConnectionParamsByOwnerObject", qSql)
            cmmGetCustomObjectDerivationByObjectName.CommandType = CommandType.StoredProcedure
            Dim prmGetCustomObjectDerivationByObjectName As SqlClient.SqlParameter
            prmGetCustomObjectDerivationByObjectName = cmmGetCustomObjectDerivationByObjectName.Parameters.Add("@OwnerObject", SqlDbType.VarChar)
            prmGetCustomObjectDerivationByObjectName.Value = strOwnerObject
            dadGetCustomObjectDerivationByObjectName = New SqlClient.SqlDataAdapter(cmmGetCustomObjectDerivationByObjectName)
            dadGetCustomObjectDerivationByObjectName.Fill(dstGetCustomObjectDerivationByObjectName, "GetExternalAppConnectionParamsByOwnerObject")
            dadGetCustomObjectDerivationByObjectName.Dispose()
            Return dstGetCustomObjectDerivationByObjectName
        Catch Ex As Exception
            Throw New TraceableException(Ex, workQEnvironment, "CustomObjectsDBProviders", "ExecProcGetExternalAppConnectionParamsByOwnerObject")
        Finally
            qSql.Close()
            qSql.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Builds a code-to-full-name map of the current user's applications from the first two columns
    ''' of the first result table.
    ''' </summary>
    Public Function ExecProcGetUserApplications(ByVal workQEnvironment As workQEnvironment) As Dictionary(Of String, String) Implements ICustomObjects.GetUserApplications
        Dim qSql As SqlClient.SqlConnection = New SqlClient.SqlConnection(GetConnectionString(workQEnvironment))
        Try
            Dim dicApps As New Dictionary(Of String, String)
            qSql.Open()
            Dim dadGetCustomObjectDerivationByObjectName As SqlClient.SqlDataAdapter
            Dim dstGetCustomObjectDerivationByObjectName As DataSet
            dstGetCustomObjectDerivationByObjectName = New DataSet
            Dim cmmGetCustomObjectDerivationByObjectName As SqlClient.SqlCommand = New SqlClient.SqlCommand("dbo.GetUserApplications", qSql)
            cmmGetCustomObjectDerivationByObjectName.CommandType = CommandType.StoredProcedure
            Dim prmGetCustomObjectDerivationByObjectName As SqlClient.SqlParameter
            prmGetCustomObjectDerivationByObjectName = cmmGetCustomObjectDerivationByObjectName.Parameters.Add("@User_ID", SqlDbType.VarChar)
            prmGetCustomObjectDerivationByObjectName.Value = workQEnvironment.User_ID
            dadGetCustomObjectDerivationByObjectName = New SqlClient.SqlDataAdapter(cmmGetCustomObjectDerivationByObjectName)
            dadGetCustomObjectDerivationByObjectName.Fill(dstGetCustomObjectDerivationByObjectName)

            'Assuming the first column contains the Code, and the second one contains the FullName
            For Each drCurrent As DataRow In dstGetCustomObjectDerivationByObjectName.Tables(0).Rows
                ' Dictionary.Add throws on a repeated code and CType throws on a DBNull cell;
                ' either lands in the Catch and leaves as a TraceableException, so one bad row
                ' fails the whole call.
                dicApps.Add(CType(drCurrent(0), String), CType(drCurrent(1), String))
            Next

            Return dicApps
        Catch Ex As Exception
            Throw New TraceableException(Ex, workQEnvironment, "CustomObjectsDBProviders", "GetDerivationByObjectName")
        Finally
            qSql.Close()
            qSql = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Asks dbo.GetCustomObjectDerivationByObjectName for the name of the object this one derives
    ''' from, which comes back through an output parameter rather than a result set.
    ''' </summary>
    Public Function ExecProcGetDerivationByObjectName(ByVal strObjectName As String, ByVal workQEnvironment As workQEnvironment) As String Implements ICustomObjects.GetObjectDerivation
        Dim strDerivationFromObjectName As String = ""
        Dim qSql As SqlClient.SqlConnection = New SqlClient.SqlConnection(GetConnectionString(workQEnvironment))
        Try
            qSql.Open()
            Dim daeExecProcGetDerivationByObjectName As SqlClient.SqlCommand = New SqlClient.SqlCommand("dbo.GetCustomObjectDerivationByObjectName", qSql)
            daeExecProcGetDerivationByObjectName.CommandType = CommandType.StoredProcedure
            Dim prmGetDerivationByObjectName As SqlClient.SqlParameter
            prmGetDerivationByObjectName = daeExecProcGetDerivationByObjectName.Parameters.Add("@ObjectName", SqlDbType.VarChar)
            prmGetDerivationByObjectName.Value = strObjectName
            ' The output size is the search-limit constant, 100, so the returned name is capped at
            ' that width and a change to the paging limit changes it too.
            prmGetDerivationByObjectName = daeExecProcGetDerivationByObjectName.Parameters.Add("@DerivedFromObjectName", SqlDbType.VarChar, mintBusinessSearchLimit)
            prmGetDerivationByObjectName.Direction = ParameterDirection.Output
            daeExecProcGetDerivationByObjectName.ExecuteNonQuery()
            ' CStr fails on a DBNull output, which then surfaces as a TraceableException from the
            ' Catch below.
            strDerivationFromObjectName = CStr(prmGetDerivationByObjectName.Value)
            Return strDerivationFromObjectName
        Catch Ex As Exception
            Throw New TraceableException(Ex, workQEnvironment, "CustomObjectsDBProviders", "GetDerivationByObjectName")
        Finally
            qSql.Close()
        End Try
    End Function

    ''' <summary>
    ''' Returns only the matching IDs; no rows are loaded.
    ''' </summary>
    Public Function SearchBusinesssByFilter(ByVal filter As Filter, ByVal workQEnvironment As workQEnvironment) As List(Of Integer) Implements ICustomObjects.SearchCustomObjects
        Return GenericFilterSearch.ExecuteGenericFilterSearch(filter, workQEnvironment)
    End Function

    ''' <summary>
    ''' Deletes by loading the object with an ID-equals filter and sending its row, marked deleted,
    ''' through UpdateCustomObject, so a delete gets the same connector routing, transaction,
    ''' publish and workflow steps as an update.
    ''' </summary>
    Public Function DeleteCustomObject(ByVal strObjectName As String, ByVal intID As Integer, ByVal workQEnvironment As workQEnvironment) As Boolean Implements ICustomObjects.DeleteCustomObject
        Dim blnDeleteResult As Boolean = False
        Dim fltDelete As New Filter
        fltDelete.ObjectName = strObjectName
        fltDelete.Params.Add("ID", KeyOpValuePair.Operators.Equals, CStr(intID), KeyOpValuePair.AvailableDataTypes.Number)
        Dim dstCustomObject As CustomObject = GetCustomObjects(fltDelete, workQEnvironment)
        ' Only an exact single match is deleted; zero or several rows leave the data alone and the
        ' method returns False. UpdateCustomObject recognises the delete from the Deleted state of
        ' Rows(0).
        If dstCustomObject.Tables.CustomObject.Rows.Count = 1 Then
            dstCustomObject.Tables.CustomObject.Rows(0).Delete()
            UpdateCustomObject(dstCustomObject, workQEnvironment)
            blnDeleteResult = True
        End If
        Return blnDeleteResult
    End Function

    ''' <summary>
    ''' Loads a custom object for a filter by one of three routes chosen from the connector rows of
    ''' filter.ObjectName; when several non-workQ rows exist, only the first is used.
    ''' </summary>
    Public Overridable Function GetCustomObjects(ByVal filter As Filter, ByVal workQEnvironment As workQEnvironment) As CustomObject Implements ICustomObjects.GetCustomObjects
        ' And evaluates both sides; the check only rejects a filter with neither name set, while
        ' the routing below goes by ObjectName alone.
        If String.IsNullOrEmpty(filter.ObjectName) And String.IsNullOrEmpty(filter.MasterTableName) Then Throw New InvalidOperationException("Either the ObjectName property or the MasterTableName property has to be set on the filter")
        Dim dstCustomObjectView As New CustomObject(workQEnvironment)
        dstCustomObjectView.ObjectName = filter.ObjectName
        Dim dstConnectionParams As DataSet = ExecProcGetExternalAppConnectionParamsByOwnerObject(filter.ObjectName, workQEnvironment)
        Dim draConnectionParams() As DataRow = dstConnectionParams.Tables(0).Select("ConnectorCode <> 'workQ'")
        If draConnectionParams.Length > 0 Then
            If CType(draConnectionParams(0).Item("IsRemote"), Boolean) Then
                ' A remote connector's result is returned as is, in a fresh CustomObject built
                ' without the environment and without ObjectName set.
                Dim dstCustomObject As New CustomObject
                dstCustomObject.Tables = CType(ServiceFactory.ExecuteWebServiceCall(CStr(draConnectionParams(0).Item("WebserviceURL")), CStr(draConnectionParams(0).Item("ServiceMethodName")), {GetType(Filter)}, {filter, workQEnvironment}), CustomObjectSTDS)
                Return dstCustomObject
            Else
                ' A local connector is called through reflection as the method named Get plus the
                ' object name, e.g. GetInvoice; a connector that cannot be resolved yields
                ' Nothing.
                dstCustomObjectView = Me.ActionCustomObjectWithReflection(CStr(draConnectionParams(0).Item("ConnectorAssembly")), filter.ObjectName, ConnectorAction.Get, {filter, workQEnvironment})
            End If
        Else
            ' This writes the master table name back onto the caller's filter object, replacing
            ' any value it held.
            filter.MasterTableName = GenericFilterSearch.GetMasterTableNameByOwnerObject(filter.ObjectName, workQEnvironment)
            ' The filter columns and the virtual columns end up in one table named
            ' AvailableFilterColumns, the name ExecProcGetFilterColumnData gives its first table.
            dstCustomObjectView.Tables.Tables.Add(Me.ExecProcGetFilterColumnData(filter, workQEnvironment).Tables(0).Copy)
            dstCustomObjectView.Tables.Tables("AvailableFilterColumns").Merge(GenericFilterSearch.GetFilterVirtualColumnData(AvailableFilters.CustomObject, workQEnvironment).Tables(0).Copy)
            ' With no params no search runs. With params, the matching IDs select the rows through
            ' ExecProcSelectCustomObjectByIDList, whose set is assigned as Tables in place of the
            ' set built above.
            If filter.Params.Count > 0 Then
                dstCustomObjectView.Tables = Me.ExecProcSelectCustomObjectByIDList(filter.MasterTableName, GenericFilterSearch.ExecuteGenericFilterSearch(filter, workQEnvironment), workQEnvironment)
            End If
        End If
        Return dstCustomObjectView
    End Function

    ''' <summary>
    ''' For workQ-native objects, returns at most 100 rows per call unless ReturnAllResults is set,
    ''' keeping the rest in mCustomObjectView for the following calls on this instance.
    ''' </summary>
    Public Overridable Function GetCustomObjectView(ByVal filter As Filter, ByVal workQEnvironment As workQEnvironment) As CustomObjectView Implements ICustomObjects.GetCustomObjectsView
        If String.IsNullOrEmpty(filter.ObjectName) And String.IsNullOrEmpty(filter.MasterTableName) Then Throw New InvalidOperationException("Either the ObjectName property or the MasterTableName property has to be set on the filter")
        Dim dstCustomObjectView As New CustomObjectView
        dstCustomObjectView.ObjectName = filter.ObjectName
        'The only use case where the base filter was loaded from a 'built-in' filter and additional
        ' params were applied in the IF part of the If-Then-Else below was focussed on the search screen.
        If filter.ID > AvailableFilters.Last AndAlso filter.Params.Count <= 0 Then
            Dim intSavedFilterID As Integer = filter.ID
            Dim blnSavedReturnAllResultsFlag As Boolean = filter.ReturnAllResults
            filter = GenericFilterSearch.GetFilterByFilterID(filter.ID, workQEnvironment)
            filter.ID = intSavedFilterID
            filter.ReturnAllResults = blnSavedReturnAllResultsFlag
        ElseIf Not filter.IsSet And filter.ID <= AvailableFilters.Last Then
            Throw New ArgumentException("Either Filter ID or other filter properties have to be set")
        End If
        Dim dstConnectionParams As DataSet = ExecProcGetExternalAppConnectionParamsByOwnerObject(filter.ObjectName, workQEnvironment)
        Dim draConnectionParams() As DataRow = dstConnectionParams.Tables(0).Select("ConnectorCode <> 'workQ'")
        If draConnectionParams.Length > 0 Then
            If CType(draConnectionParams(0).Item("IsRemote"), Boolean) Then
                ' Remote results skip the row limit and the cache, and the returned view has no
                ' ObjectName.
                Dim dstRemoteCustomObjectView As New CustomObjectView
                dstRemoteCustomObjectView.DataCache = CType(ServiceFactory.ExecuteWebServiceCall(CStr(draConnectionParams(0).Item("WebserviceURL")), CStr(draConnectionParams(0).Item("ServiceMethodName")), {GetType(Filter)}, {filter, workQEnvironment}), CustomObjectSTDS)
                Return dstRemoteCustomObjectView
            Else
                ' Local connector rows are merged into the view and returned whole, because paging
                ' applies only to the native branch.
                dstCustomObjectView.DataCache.CustomObject.Merge(Me.ActionCustomObjectWithReflection(CStr(draConnectionParams(0).Item("ConnectorAssembly")), filter.ObjectName, ConnectorAction.Get, {filter, workQEnvironment}).Tables.CustomObject)
            End If
        Else
            ' Once mCustomObjectView holds a remainder, later calls on this instance with the
            ' same filter reuse it and skip the query. The next over-limit pass pages it again;
            ' otherwise the remainder itself is returned, once. Another filter drops it.
            Dim strFilterKey As String = filter.ObjectName & ":" & filter.SerialisableParams
            ' The key joins ObjectName and SerialisableParams with a colon, so neither
            ' ReturnAllResults nor ID is part of it. A ReturnAllResults call with the same filter
            ' while a remainder is held therefore gets that remainder rather than a fresh full
            ' result.
            If mCustomObjectView IsNot Nothing AndAlso mstrCustomObjectViewFilter <> strFilterKey Then mCustomObjectView = Nothing
            If mCustomObjectView Is Nothing Then
                ' Only the CustomObject table of the loaded object is merged in. A filter without
                ' params yields no rows here, because GetCustomObjects runs no search in that
                ' case.
                dstCustomObjectView.DataCache.CustomObject.Merge(GetCustomObjects(filter, workQEnvironment).Tables.CustomObject)
            Else
                dstCustomObjectView = mCustomObjectView
            End If

            ' Worked example with 250 matches: the first call returns 100 rows with
            ' QtyResultsYielded 250 and caches 150. The next call with the same key pages that
            ' cache, returning 100 with QtyResultsYielded 150 and caching 50. The third returns
            ' the 50 through the Else branch and clears the cache, and a fourth queries again.
            If Not filter.ReturnAllResults And dstCustomObjectView.DataCache.CustomObject.Rows.Count > mintBusinessSearchLimit Then
                Dim dstCustomObjectViewPartial As New CustomObjectView
                dstCustomObjectViewPartial.ResultsOverLimit = True
                dstCustomObjectViewPartial.QtyResultsYielded = dstCustomObjectView.DataCache.CustomObject.Rows.Count
                dstCustomObjectViewPartial.QtyResultsReturned = mintBusinessSearchLimit
                Dim intRowNumber As Integer
                ' The bound 99 is the limit minus one written out; it has to follow
                ' mintBusinessSearchLimit, which is what QtyResultsReturned reports.
                For intRowNumber = 0 To 99
                    ' Each row is copied before it is deleted, so the copy keeps its unchanged
                    ' state. Delete on a row that is not newly added only marks it, so indices 0
                    ' to 99 still address the same rows until AcceptChanges.
                    dstCustomObjectViewPartial.DataCache.Merge(New DataRow() {dstCustomObjectView.DataCache.Tables(0).Rows(intRowNumber)})
                    dstCustomObjectView.DataCache.Tables(0).Rows(intRowNumber).Delete()
                Next
                ' AcceptChanges on the full set removes the 100 deleted rows and leaves only the
                ' remainder to cache; on the partial set it just settles the copied rows.
                dstCustomObjectViewPartial.DataCache.AcceptChanges()
                dstCustomObjectView.DataCache.AcceptChanges()
                ' Cache and key are set together so the next call can tell whether the remainder
                ' belongs to its filter.
                mCustomObjectView = dstCustomObjectView
                mstrCustomObjectViewFilter = strFilterKey
                dstCustomObjectView = dstCustomObjectViewPartial
                Return dstCustomObjectView
            Else
                ' Reached when the result fits the limit or ReturnAllResults is set. A held
                ' remainder is handed out once and the cache cleared, so the next call with this
                ' key queries afresh.
                If mCustomObjectView IsNot Nothing Then
                    dstCustomObjectView = mCustomObjectView
                    mCustomObjectView = Nothing
                End If
            End If
        End If
        Return dstCustomObjectView
    End Function

    ''' <summary>
    ''' Saves a custom object: a local connector receives it through its Update method by
    ''' reflection, and any other object is written to the database in one transaction. Both routes
    ''' then publish the result and fire workflow triggers.
    ''' </summary>
    Public Overridable Function UpdateCustomObject(ByVal CustomObject As CustomObject, ByVal workQEnvironment As workQEnvironment) As CustomObject Implements ICustomObjects.UpdateCustomObject
        Dim qSql As New SqlClient.SqlConnection(GetConnectionString(workQEnvironment))
        Dim sqlTransaction As SqlClient.SqlTransaction = Nothing
        Dim blnNewRecord As Boolean = False
        Dim blnSuccessFlag As Boolean = True
        Dim dstChangedData As New DataSet
        Dim intPreviousObjectID As Integer
        Dim strMasterTableName As String
        Dim blnNBIDelete As Boolean = False

        CustomObject.SetAlteredColumns()
        Dim dstConnectionParams As DataSet = ExecProcGetExternalAppConnectionParamsByOwnerObject(CustomObject.ObjectName, workQEnvironment)
        Dim draConnectionParams() As DataRow = dstConnectionParams.Tables(0).Select("ConnectorCode <> 'workQ'")
        ' Only non-remote connectors take the reflection route; objects whose connector is remote
        ' fall through to the database path below together with native ones.
        If draConnectionParams.Length > 0 AndAlso CType(draConnectionParams(0).Item("IsRemote"), Boolean) = False Then
            CustomObject = Me.ActionCustomObjectWithReflection(CStr(draConnectionParams(0).Item("ConnectorAssembly")), CustomObject.ObjectName, ConnectorAction.Update, {CustomObject, workQEnvironment})
        Else
            Try
                qSql.Open()
                ' The transaction name is 'UpCustObj-' plus at most 22 characters of the object
                ' name, which keeps it within SQL Server's 32-character limit. Names of 22
                ' characters or fewer lose their last character, so 'Invoice' gives
                ' 'UpCustObj-Invoic'. An empty name makes Substring fail with a length of -1.
                sqlTransaction = qSql.BeginTransaction(IsolationLevel.ReadCommitted, "UpCustObj-" + CustomObject.ObjectName.Substring(0, CInt(IIf(CustomObject.ObjectName.Length > 22, 22, CustomObject.ObjectName.Length - 1))))
            Catch sqlEx As SqlClient.SqlException
                Throw sqlEx
            Catch Ex As Exception
                Throw Ex
            End Try

            Try
                ' Only Rows(0) is examined, so one object is saved per call; an empty table fails
                ' here and is rolled back below.
                If CustomObject.Tables.CustomObject.Rows(0).RowState = DataRowState.Deleted Then
                    blnNBIDelete = True
                    ' A deleted row has no current version, so its ID is read from the Original
                    ' version. It is kept for WFTriggerCustomObject, which needs it once the row
                    ' is gone.
                    CustomObject.LastDeletedRecord_ID = CInt(CustomObject.Tables.CustomObject.Rows(0).Item(CustomObject.Tables.CustomObject.IDColumn.ColumnName, DataRowVersion.Original))
                Else
                    intPreviousObjectID = CInt(CustomObject.Tables.CustomObject.Rows(0).Item(CustomObject.Tables.CustomObject.IDColumn.ColumnName))
                    ' -1 is the ID a row carries before it is stored.
                    If intPreviousObjectID = -1 Then blnNewRecord = True
                End If
                strMasterTableName = GenericFilterSearch.GetMasterTableNameByOwnerObject(CustomObject.ObjectName, workQEnvironment)
                ' GetChanges is Nothing when nothing was altered; in that case no SQL runs and the
                ' empty transaction is committed below.
                If CustomObject.Tables.CustomObject.GetChanges IsNot Nothing Then
                    dstChangedData = New DataSet
                    ' Copy keeps the row states and original values, so the changed-data set
                    ' carries the pending insert, update or delete.
                    dstChangedData.Tables.Add(CustomObject.Tables.CustomObject.Copy)
                    dstChangedData.Tables(0).TableName = CustomObject.Tables.CustomObject.TableName
                    ' The returned ID is written back into the row; if it is 42 for a new row,
                    ' that row's -1 becomes 42.
                    intPreviousObjectID = GenericFilterSearch.ApplyDsToCustomObject(strMasterTableName, dstChangedData, "", qSql, sqlTransaction, workQEnvironment)
                    ' This first AcceptChanges removes a deleted row for good, which is why
                    ' WFTriggerCustomObject finds zero rows after a delete; for other rows it
                    ' clears the pending state before the ID is stored.
                    CustomObject.Tables.CustomObject.AcceptChanges()
                    If Not blnNBIDelete Then
                        ' The ID column is unlocked so the returned ID can be stored. Writing it
                        ' marks the row modified again, which the second AcceptChanges clears.
                        CustomObject.Tables.CustomObject.IDColumn.ReadOnly = False
                        CustomObject.Tables.CustomObject.Rows(0).Item(CustomObject.Tables.CustomObject.IDColumn.ColumnName) = intPreviousObjectID
                    End If
                    CustomObject.Tables.CustomObject.AcceptChanges()
                End If
            Catch Ex As Exception
                ' Any failure rolls the whole transaction back and closes the connection before
                ' rethrowing, so none of this save's changes are kept.
                blnSuccessFlag = False
                sqlTransaction.Rollback()
                qSql.Close()
                Throw New TraceableException(Ex, "", "")
            End Try

            Try
                ' Commit is reached only when the block above finished without error, and
                ' publishing and workflow run only after it.
                sqlTransaction.Commit()
                qSql.Close()
            Catch sqlEx As SqlClient.SqlException
                Throw sqlEx
            Catch Ex As Exception
                Throw Ex
            End Try
        End If
        ' Publishing runs on both routes; if it throws, the error reaches the caller although the
        ' data was already committed.
        Try
            'This code might be a bottleneck for update-heavy jobs. It was done to 
            'reflect ActualValues in the UI.
            Me.PublishCustomObject(CustomObject, workQEnvironment)
        Catch Ex As Exception
            Throw Ex
        End Try
        ' Runs last and logs its own failures instead of throwing, so a workflow error never fails
        ' a save that has already been committed and published.
        WFTriggerCustomObject(CustomObject, workQEnvironment)
        Return CustomObject

    End Function

    ''' <summary>
    ''' Starts workflows for a saved object. They are bound to the business, client, contact or user
    ''' the object derives from, or run standalone, and the trigger is named after the object's
    ''' Action.
    ''' </summary>
    Public Overridable Sub WFTriggerCustomObject(ByVal CustomObject As CustomObject, ByVal workQEnvironment As workQEnvironment)
        Dim wfoWFInfo As IWorkflowInfo
        Dim svcWorkflow As IWorkflowService = Nothing
        Try
            'Prepare Workflow Input Data
            svcWorkflow = ServiceFactory.GetHTTPService(Of IWorkflowService)(workQEnvironment.FrameworkURL & Constants.WORKFLOW_SERVICE)
            wfoWFInfo = CustomObject.GetWIO
            Dim strObjectDerivatedFromName As String = CustomObject.GetDerivedFromName(CustomObject.ObjectName, workQEnvironment)
            ' Any other derivation name, an empty one included, binds the workflow as standalone
            ' and sets no owner ID.
            Select Case strObjectDerivatedFromName
                Case "Business"
                    wfoWFInfo.GlobalBinding = WorkflowGlobalBinding.Business
                    wfoWFInfo.Business_ID = CustomObject.Business_ID
                Case "Client"
                    wfoWFInfo.GlobalBinding = WorkflowGlobalBinding.Client
                    wfoWFInfo.Client_ID = CustomObject.Client_ID
                Case "Contact"
                    wfoWFInfo.GlobalBinding = WorkflowGlobalBinding.Contact
                    wfoWFInfo.Contact_ID = CustomObject.Contact_ID
                Case "User"
                    wfoWFInfo.GlobalBinding = WorkflowGlobalBinding.User
                    wfoWFInfo.User_ID = CustomObject.User_ID
                Case Else
                    wfoWFInfo.GlobalBinding = WorkflowGlobalBinding.Standalone
            End Select
            ' After a delete, UpdateCustomObject's AcceptChanges has already removed the row, so
            ' the count is zero and the ID saved as LastDeletedRecord_ID is used.
            wfoWFInfo.TriggerObject_ID = If(CustomObject.Tables.CustomObject.Rows.Count = 0, CustomObject.LastDeletedRecord_ID, CInt(CustomObject.Tables.CustomObject.Rows(0).Item(CustomObject.Tables.CustomObject.IDColumn)))
            Dim dstCustomObject As New DataSet
            ' Every table of the object is merged into a plain DataSet, which is handed to the
            ' workflow as its trigger data.
            dstCustomObject.Merge(CustomObject.Tables)
            wfoWFInfo.TriggerObjectTables = dstCustomObject
            ' Actions other than Create, Update and Delete start no workflow, though the channel
            ' is still closed.
            Select Case CustomObject.Action
                Case ObjectAction.Create
                    svcWorkflow.StartWorkflowByTrigger(wfoWFInfo.GlobalBinding, "Created", CType(wfoWFInfo, WorkflowInfo), workQEnvironment)
                Case ObjectAction.Update
                    svcWorkflow.StartWorkflowByTrigger(wfoWFInfo.GlobalBinding, "Updated", CType(wfoWFInfo, WorkflowInfo), workQEnvironment)
                Case ObjectAction.Delete
                    svcWorkflow.StartWorkflowByTrigger(wfoWFInfo.GlobalBinding, "Deleted", CType(wfoWFInfo, WorkflowInfo), workQEnvironment)
            End Select
            svcWorkflow.Close()
        Catch Ex As Exception
            ' Failures are logged at Info severity, with the inner exception as a second entry
            ' when there is one, and the channel is aborted. The exception is not rethrown, so
            ' UpdateCustomObject returns normally after a workflow failure.
            LoggingDBProviders.LogMessage("Exception in WFTriggerCustomObject - " & Ex.GetType.FullName & " Message " & Ex.Message, Ex.StackTrace, "", "", "", LogSeverity.Info, "1.2", workQEnvironment)
            If Ex.InnerException IsNot Nothing Then
                LoggingDBProviders.LogMessage("Inner Exception in WFTriggerCustomObject - " & Ex.InnerException.GetType.FullName & " Message " & Ex.InnerException.Message, Ex.InnerException.StackTrace, "", "", "", LogSeverity.Info, "1.2", workQEnvironment)
            End If
            svcWorkflow.Abort()
            Dim objTraceableEx As New TraceableException(Ex, Me, "Failed to trigger/resume workflows (inside UpdateCustomObject)")
        End Try
    End Sub

    ''' <summary>
    ''' Pushes the saved object to semaphore subscribers. It subscribes as a fixed server user,
    ''' publishes, then unsubscribes, in that order, over a duplex channel whose callbacks go to a
    ''' dummy instance.
    ''' </summary>
    Public Overridable Sub PublishCustomObject(ByVal CustomObject As CustomObject, ByVal workQEnvironment As workQEnvironment)
        Dim semaphore As ISemaphore = Nothing
        Dim usrSemaphore As User

        Try
            usrSemaphore = New User(workQEnvironment)
            usrSemaphore.Name = "CustomObject_SERVER"
            usrSemaphore.User_ID_Semaphore = User.SemaphoreIDs.CustomService
            semaphore = ServiceFactory.GetDuplexHTTPService(Of ISemaphore)(Constants.SEMAPHORE_SERVICE, New InstanceContext(New Helpers.DummyCallBackInstance))
            semaphore.Subscribe(usrSemaphore, workQEnvironment)
            semaphore.PublishCustomObject(CustomObject, workQEnvironment)
            semaphore.Unsubscribe()
        Catch Ex As Exception
            Throw New TraceableException(Ex, Me, "PublishCustomObject")
        Finally
            ' The channel is closed on success and failure; errors from the steps above leave as a
            ' TraceableException.
            semaphore.Close()
        End Try
    End Sub

    ''' <summary>
    ''' A member's name is the prefix of the connector method that ActionCustomObjectWithReflection
    ''' calls: for object Invoice, Get gives GetInvoice and Update gives UpdateInvoice. Renaming a
    ''' member changes which method connectors must expose.
    ''' </summary>
    Public Enum ConnectorAction
        [Get] = 0
        Update = 1
    End Enum

    ''' <summary>
    ''' Runs one connector action on a local connector assembly and returns the CustomObject that
    ''' method produces.
    ''' </summary>
    Public Function ActionCustomObjectWithReflection(ByVal strAssemblyName As String, ByVal strObjectName As String, ByVal action As ConnectorAction, ParamArray paramsGet() As Object) As CustomObject
        Dim custReturn As CustomObject = Nothing
        Try
            Dim connectionAssemblyToGet As System.Reflection.Assembly = System.Reflection.Assembly.Load(strAssemblyName)
            If connectionAssemblyToGet IsNot Nothing Then
                ' The type name repeats the last segment of the assembly name, so assembly
                ' Connectors.Crm is searched for type Connectors.Crm.Crm, and a name without dots
                ' such as Crm gives Crm.Crm.
                Dim connectionTypeToGet As System.Type = connectionAssemblyToGet.GetType(strAssemblyName + "." + strAssemblyName.Substring(strAssemblyName.LastIndexOf(".") + 1))
                If connectionTypeToGet IsNot Nothing Then
                    ' Only public instance methods are found, so a connector method that is Shared
                    ' or non-public is not called.
                    Dim connectionMethodToGet As System.Reflection.MethodInfo = connectionTypeToGet.GetMethod(action.ToString + strObjectName, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.Public)
                    If connectionMethodToGet IsNot Nothing Then
                        ' CreateInstance ignores case in the type name and uses the public
                        ' parameterless constructor.
                        Dim customerConnectionCreator As Object = connectionAssemblyToGet.CreateInstance(connectionTypeToGet.FullName, True)
                        If customerConnectionCreator IsNot Nothing Then
                            ' The array callers pass is the argument list itself, so the target
                            ' method must take exactly those arguments, e.g. a Filter and the
                            ' environment for Get. A lookup above that finds nothing leaves the
                            ' result Nothing rather than throwing.
                            custReturn = CType(connectionMethodToGet.Invoke(customerConnectionCreator, paramsGet), CustomObject)
                        End If
                    End If
                End If
            End If

        Catch ex As Exception
            Throw New TraceableException(ex, Me, "ActionCustomObjectWithReflection")
        End Try
        Return custReturn
    End Function

    ''' <summary>
    ''' Turns the IDs from the generic search into a comma list and returns the business view rows
    ''' for them from TableHandlers.
    ''' </summary>
    Public Function SelectCustomObjectViewByFilter(ByVal filter As Filter, ByVal workQEnvironment As workQEnvironment) As DataSet
        Dim dstSelectResult As New DataSet("CustomObjectView")
        Try
            Dim lstBusiness As List(Of Int32) = GenericFilterSearch.ExecuteGenericFilterSearch(filter, workQEnvironment)
            Dim strIDList As String = ""
            ' IDs 3, 7 and 12 give '3,7,12' once TrimEnd drops the trailing comma; no matches give
            ' an empty string.
            For Each intBusiness_ID As Int32 In lstBusiness
                strIDList &= CStr(intBusiness_ID) & ","
            Next
            strIDList = strIDList.TrimEnd(","c)
            Return TableHandlers.ExecProcSelectGetBusinesss_ViewByIDList(strIDList, Nothing, Nothing, workQEnvironment)

        Catch ex As Exception
            Throw New TraceableException(ex, Me, "SelectCustomObjectViewByFilter")
        End Try
        Return dstSelectResult
    End Function

    ''' <summary>
    ''' Loads the rows of the given table whose keys are in IDList into a new CustomObjectSTDS,
    ''' under the table name CustomObject that GetCustomObjects and GetCustomObjectView read.
    ''' </summary>
    Public Function ExecProcSelectCustomObjectByIDList(ByVal strTableName As String, ByVal IDList As List(Of Int32), ByVal workQEnvironment As workQEnvironment) As CustomObjectSTDS
        Dim strIDList As String = ""
        ' The list goes to the procedure as one comma-separated string, e.g. 5 and 9 as '5,9'; an
        ' empty list sends an empty string.
        For Each intCurrent As Int32 In IDList
            strIDList &= CStr(intCurrent) & ","
        Next
        strIDList = strIDList.TrimEnd(","c)
        Dim qSql As SqlClient.SqlConnection = New SqlClient.SqlConnection(GetConnectionString(workQEnvironment))
        ' The connection is opened before the Try, and the Finally closes it once the fill has
        ' been attempted.
        qSql.Open()
        Dim CustomObjectSTDS As New CustomObjectSTDS
        Dim scmSelect As New SqlClient.SqlCommand("dbo.SelectCustomObjectByIDList", qSql)
        scmSelect.CommandType = CommandType.StoredProcedure
        Dim sprmParam As SqlClient.SqlParameter
        sprmParam = scmSelect.Parameters.Add("@TableName", SqlDbType.VarChar)
        sprmParam.Value = strTableName
        sprmParam = scmSelect.Parameters.Add("@KeyVal", SqlDbType.VarChar)
        sprmParam.Value = strIDList

        Try
            Dim sdaSelectAdapter As New SqlClient.SqlDataAdapter(scmSelect)
            sdaSelectAdapter.Fill(CustomObjectSTDS, "CustomObject")
        Catch sqlEx As SqlClient.SqlException
            Throw sqlEx
        Catch Ex As Exception
            Throw Ex
        Finally
            qSql.Close()
        End Try
        Return CustomObjectSTDS
    End Function

    ''' <summary>
    ''' Lists the filterable columns of the filter's master table, so MasterTableName must already
    ''' be set, as GetCustomObjects does before calling.
    ''' </summary>
    Public Function ExecProcGetFilterColumnData(ByVal filter As Filter, ByVal workQEnvironment As workQEnvironment) As DataSet

        Dim qSql As SqlClient.SqlConnection = New SqlClient.SqlConnection(GetConnectionString(workQEnvironment))
        qSql.Open()
        Dim dsFilterColumns As DataSet = New DataSet("FilterColumns")
        Dim cmmGetDisplayColumnsData As SqlClient.SqlCommand = New SqlClient.SqlCommand("dbo.GetFilterColumnData", qSql)
        cmmGetDisplayColumnsData.CommandType = CommandType.StoredProcedure
        Dim sprmGetDisplayColumnsData As SqlClient.SqlParameter
        sprmGetDisplayColumnsData = cmmGetDisplayColumnsData.Parameters.Add("@FilterTableList", SqlDbType.VarChar)
        sprmGetDisplayColumnsData.Value = filter.MasterTableName
        sprmGetDisplayColumnsData = cmmGetDisplayColumnsData.Parameters.Add("@IgnoreColumnList", SqlDbType.VarChar)
        sprmGetDisplayColumnsData.Value = ""

        Try
            Dim sdaGetDisplayColumnsData As New SqlClient.SqlDataAdapter(cmmGetDisplayColumnsData)
            sdaGetDisplayColumnsData.Fill(dsFilterColumns)
        Catch sqlEx As SqlClient.SqlException
            Throw sqlEx
        Catch Ex As Exception
            Throw Ex
        Finally
            qSql.Close()
        End Try
        ' The rename to AvailableFilterColumns lets GetCustomObjects merge the virtual columns
        ' into this table by name; a procedure that returned no table would fail here.
        dsFilterColumns.Tables(0).TableName = "AvailableFilterColumns"
        Return dsFilterColumns

    End Function

    ''' <summary>
    ''' Reads the tags of one business. The binding is fixed to WorkflowGlobalBinding.Business, so
    ''' only business-bound tags are requested, whatever ID is given.
    ''' </summary>
    Public Function ExecProcGetObject_TagByOwnerObject_ID(ByVal intBusiness_ID As Int32, ByVal workQEnvironment As workQEnvironment) As DataSet

        Dim qSql As SqlClient.SqlConnection = New SqlClient.SqlConnection(GetConnectionString(workQEnvironment))
        qSql.Open()
        Dim dsObject_Tags As DataSet = New DataSet("Object_Tags")
        Dim cmmGetDisplayColumnsData As SqlClient.SqlCommand = New SqlClient.SqlCommand("dbo.GetObject_TagByOwnerObject_ID", qSql)
        cmmGetDisplayColumnsData.CommandType = CommandType.StoredProcedure
        Dim sprmGetDisplayColumnsData As SqlClient.SqlParameter
        sprmGetDisplayColumnsData = cmmGetDisplayColumnsData.Parameters.Add("@GBinding_ID", SqlDbType.Int)
        sprmGetDisplayColumnsData.Value = WorkflowGlobalBinding.Business
        sprmGetDisplayColumnsData = cmmGetDisplayColumnsData.Parameters.Add("@OwnerObject_ID", SqlDbType.Int)
        sprmGetDisplayColumnsData.Value = intBusiness_ID

        Try
            Dim sdaGetDisplayColumnsData As New SqlClient.SqlDataAdapter(cmmGetDisplayColumnsData)
            sdaGetDisplayColumnsData.Fill(dsObject_Tags)
        Catch sqlEx As SqlClient.SqlException
            Throw sqlEx
        Catch Ex As Exception
            Throw Ex
        Finally
            qSql.Close()
        End Try
        Return dsObject_Tags
    End Function
End Class
