' Reads rows from SQL Server by running one stored procedure per call and returning them in a
' DataSet that carries the source schema. There are seven sources with two readers each, one for a
' single integer key and one for a key list, plus Global_Bindings with a single-key reader only.
' Every method takes the same path: it uses the caller's connection or builds one from the
' environment's connection string, binds the key to @KeyVal, loads the schema and then the rows,
' and returns the DataSet. A caller that passes a connection keeps ownership of it and can run the
' read inside its own transaction. With no connection passed, the method opens and closes a
' private one around the read.
Imports System.Data.SqlClient

Partial Public Class TableHandlers


#Region "SECTION 1: SelectGetByID and SelectGetByIDList"
    '================================================================================================
    ' CATEGORY:			SECTION 1: SelectGetByID and SelectGetByIDList
    '================================================================================================
    ' FUNCTION:			ExecProcSelectGetProjects_ViewByID
    '                       (SQL Server 2000, SQL Server 2005)
    '------------------------------------------------------------------------------------------------       
    Public Shared Function ExecProcSelectGetProjects_ViewByID( _
    ByVal intPM_ID As Integer, _
    ByVal conTemp As SqlClient.SqlConnection, _
    ByVal TransTemp As SqlClient.SqlTransaction, _
    ByVal workQEnvironment As CommonObjects.workQEnvironment) _
     As DataSet

        ' conTemp decides ownership for the whole method. Nothing means this method creates, opens
        ' and closes its own connection. Any other value is the caller's connection, used as is;
        ' this method never opens or closes it.
        Dim conNew As New SqlConnection
        If conTemp Is Nothing Then
            ' With no connection passed, workQEnvironment alone picks the database, through the
            ' connection string built for it.
            conNew = New SqlConnection(GetConnectionString(workQEnvironment))
        Else
            conNew = conTemp
        End If

        ' TransTemp is attached so the read can join a transaction the caller began on conTemp. A
        ' SqlTransaction belongs to the connection that started it, so it fits only when conTemp
        ' is that same connection.
        Dim cmdNew As New SqlCommand("SelectGetProjects_ViewByID", conNew, TransTemp)
        Dim adpNew As New SqlDataAdapter(cmdNew)
        ' The DataSet name is only a label. Callers reach the rows through the table name that
        ' FillSchema and Fill use below.
        Dim dstNew As New DataSet("SelectGetProjects_View")

        cmdNew.CommandType = CommandType.StoredProcedure

        'Add param(s) to SqlCommand object:
        Dim parKey As SqlParameter
        ' The key is always sent under the name @KeyVal. Which column it matches is decided inside
        ' the stored procedure, not here.
        parKey = cmdNew.Parameters.Add("@KeyVal", SqlDbType.Int)
        parKey.Value = intPM_ID

        Try
            ' Only an owned connection is opened here. A caller's connection is used in whatever
            ' state it was handed over.
            If conTemp Is Nothing Then
                conNew.Open()
            End If
            ' FillSchema runs before Fill so the table already exists with its columns, types and
            ' key information. The table is therefore present even when the procedure returns no
            ' rows, and Fill can match incoming rows on the primary key.
            adpNew.FillSchema(dstNew, SchemaType.Source, "GetProjects_View")
            ' Rows land in the table FillSchema created because both calls use the same name. For
            ' example, intPM_ID = 7 sends @KeyVal = 7, and the caller reads the results from
            ' Tables("GetProjects_View"), which may hold zero or more rows.
            adpNew.Fill(dstNew, "GetProjects_View")
            ' The connection is closed only if this method opened it, so a caller's connection and
            ' any transaction on it stay usable afterwards.
            If conTemp Is Nothing Then
                conNew.Close()
            End If
        Catch ex As Exception
            ' On failure an owned connection is still closed before the error moves on, so no
            ' private connection stays open. A caller's connection is left alone even here.
            If conTemp Is Nothing Then
                conNew.Close()
            End If
            'LEAVE THIS:
            Throw ex
        End Try

        ' Reached only after both fills succeed. On any error the exception is rethrown instead,
        ' so callers never receive a DataSet from a failed read.
        Return dstNew

    End Function
    '================================================================================================
    ' FUNCTION:			ExecProcSelectGetProjects_ViewByIDList
    '                       (SQL Server 2000, SQL Server 2005)
    '------------------------------------------------------------------------------------------------
    Public Shared Function ExecProcSelectGetProjects_ViewByIDList( _
    ByVal strPM_IDList As String, _
    ByVal conTemp As SqlClient.SqlConnection, _
    ByVal TransTemp As SqlClient.SqlTransaction, _
    ByVal workQEnvironment As CommonObjects.workQEnvironment) _
     As DataSet

        Dim conNew As New SqlConnection
        If conTemp Is Nothing Then
            conNew = New SqlConnection(GetConnectionString(workQEnvironment))
        Else
            conNew = conTemp
        End If

        ' Same flow as the single-key reader above, but the command calls the list procedure and
        ' binds a string instead of an integer.
        Dim cmdNew As New SqlCommand("SelectGetProjects_ViewByIDList", conNew, TransTemp)
        Dim adpNew As New SqlDataAdapter(cmdNew)
        Dim dstNew As New DataSet("SelectGetProjects_View")

        cmdNew.CommandType = CommandType.StoredProcedure

        'Add param(s) to SqlCommand object:
        Dim parKey As SqlParameter
        ' The whole list travels as one NVarChar value with no size set, so the parameter size
        ' follows the string's length. The stored procedure does any splitting or checking of the
        ' list; the text passes through unchanged.
        parKey = cmdNew.Parameters.Add("@KeyVal", SqlDbType.NVarChar)
        parKey.Value = strPM_IDList

        Try
            If conTemp Is Nothing Then
                conNew.Open()
            End If
            ' The table name matches the single-key reader, so code that reads the results can
            ' treat both readers the same way.
            adpNew.FillSchema(dstNew, SchemaType.Source, "GetProjects_View")
            adpNew.Fill(dstNew, "GetProjects_View")
            ' An owned connection is closed as soon as the rows are in memory. The DataSet needs
            ' no open connection once filled.
            If conTemp Is Nothing Then
                conNew.Close()
            End If
        Catch ex As Exception
            ' The owned connection is closed on the error path too, and the original exception is
            ' then passed to the caller.
            If conTemp Is Nothing Then
                conNew.Close()
            End If
            'LEAVE THIS:
            Throw ex
        End Try

        ' The returned DataSet holds one table named GetProjects_View, with one row per record the
        ' procedure returned for the list.
        Return dstNew

    End Function
    '================================================================================================
    ' FUNCTION:			ExecProcSelectGetRoles_ViewByID
    '                       (SQL Server 2000, SQL Server 2005)
    '------------------------------------------------------------------------------------------------       
    Public Shared Function ExecProcSelectGetRoles_ViewByID( _
    ByVal intRole_ID As Integer, _
    ByVal conTemp As SqlClient.SqlConnection, _
    ByVal TransTemp As SqlClient.SqlTransaction, _
    ByVal workQEnvironment As CommonObjects.workQEnvironment) _
     As DataSet

        Dim conNew As New SqlConnection
        If conTemp Is Nothing Then
            ' A private connection is built only when none is passed. Its lifetime ends inside
            ' this method.
            conNew = New SqlConnection(GetConnectionString(workQEnvironment))
        Else
            conNew = conTemp
        End If

        ' A caller running several reads in one transaction passes the same conTemp and TransTemp
        ' to each. Every command then runs on that connection under that transaction.
        Dim cmdNew As New SqlCommand("SelectGetRoles_ViewByID", conNew, TransTemp)
        Dim adpNew As New SqlDataAdapter(cmdNew)
        Dim dstNew As New DataSet("SelectGetRoles_View")

        cmdNew.CommandType = CommandType.StoredProcedure

        'Add param(s) to SqlCommand object:
        Dim parKey As SqlParameter
        ' intRole_ID is passed through without any range check. A key with no matching row gives
        ' an empty table, not an error.
        parKey = cmdNew.Parameters.Add("@KeyVal", SqlDbType.Int)
        parKey.Value = intRole_ID

        Try
            If conTemp Is Nothing Then
                conNew.Open()
            End If
            ' Loading the schema first gives the table its key columns. A caller can then look up
            ' a row by key in the returned table instead of scanning it.
            adpNew.FillSchema(dstNew, SchemaType.Source, "GetRoles_View")
            adpNew.Fill(dstNew, "GetRoles_View")
            If conTemp Is Nothing Then
                conNew.Close()
            End If
        Catch ex As Exception
            ' Cleanup mirrors the success path: only an owned connection is closed, then the error
            ' is rethrown.
            If conTemp Is Nothing Then
                conNew.Close()
            End If
            'LEAVE THIS:
            Throw ex
        End Try

        ' The caller gets a DataSet whose table GetRoles_View holds the rows for the single key.
        Return dstNew

    End Function
    '================================================================================================
    ' FUNCTION:			ExecProcSelectGetRoles_ViewByIDList
    '                       (SQL Server 2000, SQL Server 2005)
    '------------------------------------------------------------------------------------------------
    Public Shared Function ExecProcSelectGetRoles_ViewByIDList( _
    ByVal strRole_IDList As String, _
    ByVal conTemp As SqlClient.SqlConnection, _
    ByVal TransTemp As SqlClient.SqlTransaction, _
    ByVal workQEnvironment As CommonObjects.workQEnvironment) _
     As DataSet

        Dim conNew As New SqlConnection
        If conTemp Is Nothing Then
            conNew = New SqlConnection(GetConnectionString(workQEnvironment))
        Else
            conNew = conTemp
        End If

        ' The list reader for roles differs from the single-key one only in the procedure name and
        ' the parameter type.
        Dim cmdNew As New SqlCommand("SelectGetRoles_ViewByIDList", conNew, TransTemp)
        Dim adpNew As New SqlDataAdapter(cmdNew)
        Dim dstNew As New DataSet("SelectGetRoles_View")

        cmdNew.CommandType = CommandType.StoredProcedure

        'Add param(s) to SqlCommand object:
        Dim parKey As SqlParameter
        ' The format of strRole_IDList is whatever SelectGetRoles_ViewByIDList accepts. Nothing
        ' here splits, trims or checks it.
        parKey = cmdNew.Parameters.Add("@KeyVal", SqlDbType.NVarChar)
        parKey.Value = strRole_IDList

        Try
            If conTemp Is Nothing Then
                conNew.Open()
            End If
            ' The table has the same name as in the single-key roles reader, so both results can
            ' be read by the same code.
            adpNew.FillSchema(dstNew, SchemaType.Source, "GetRoles_View")
            adpNew.Fill(dstNew, "GetRoles_View")
            If conTemp Is Nothing Then
                conNew.Close()
            End If
        Catch ex As Exception
            ' An error from the procedure or from the schema load lands here. Only an owned
            ' connection is closed before rethrowing.
            If conTemp Is Nothing Then
                conNew.Close()
            End If
            'LEAVE THIS:
            Throw ex
        End Try

        ' One DataSet holds all matching rows for every key the procedure accepted from the list.
        Return dstNew

    End Function
    '================================================================================================
    ' FUNCTION:			ExecProcSelectGetTags_ViewByID
    '                       (SQL Server 2000, SQL Server 2005)
    '------------------------------------------------------------------------------------------------       
    Public Shared Function ExecProcSelectGetTags_ViewByID( _
    ByVal intTag_ID As Integer, _
    ByVal conTemp As SqlClient.SqlConnection, _
    ByVal TransTemp As SqlClient.SqlTransaction, _
    ByVal workQEnvironment As CommonObjects.workQEnvironment) _
     As DataSet

        Dim conNew As New SqlConnection
        If conTemp Is Nothing Then
            ' With no connection passed, the tag read stands alone and is not part of any caller
            ' transaction.
            conNew = New SqlConnection(GetConnectionString(workQEnvironment))
        Else
            conNew = conTemp
        End If

        ' TransTemp may be Nothing. The command then runs outside any explicit transaction, which
        ' is the usual case when conTemp is also Nothing.
        Dim cmdNew As New SqlCommand("SelectGetTags_ViewByID", conNew, TransTemp)
        Dim adpNew As New SqlDataAdapter(cmdNew)
        Dim dstNew As New DataSet("SelectGetTags_View")

        cmdNew.CommandType = CommandType.StoredProcedure

        'Add param(s) to SqlCommand object:
        Dim parKey As SqlParameter
        ' For example, intTag_ID = 12 sends @KeyVal = 12 to SelectGetTags_ViewByID, and the caller
        ' reads the results from Tables("GetTags_View").
        parKey = cmdNew.Parameters.Add("@KeyVal", SqlDbType.Int)
        parKey.Value = intTag_ID

        Try
            If conTemp Is Nothing Then
                conNew.Open()
            End If
            ' The schema load and the row load both run the stored procedure, so it is called
            ' twice per method call.
            adpNew.FillSchema(dstNew, SchemaType.Source, "GetTags_View")
            adpNew.Fill(dstNew, "GetTags_View")
            If conTemp Is Nothing Then
                conNew.Close()
            End If
        Catch ex As Exception
            ' The owned connection is closed even when FillSchema or Fill throws, so it cannot
            ' leak across repeated failing calls.
            If conTemp Is Nothing Then
                conNew.Close()
            End If
            'LEAVE THIS:
            Throw ex
        End Try

        ' Returned only after both loads succeed.
        Return dstNew

    End Function
    '================================================================================================
    ' FUNCTION:			ExecProcSelectGetTags_ViewByIDList
    '                       (SQL Server 2000, SQL Server 2005)
    '------------------------------------------------------------------------------------------------
    Public Shared Function ExecProcSelectGetTags_ViewByIDList( _
    ByVal strTag_IDList As String, _
    ByVal conTemp As SqlClient.SqlConnection, _
    ByVal TransTemp As SqlClient.SqlTransaction, _
    ByVal workQEnvironment As CommonObjects.workQEnvironment) _
     As DataSet

        Dim conNew As New SqlConnection
        If conTemp Is Nothing Then
            conNew = New SqlConnection(GetConnectionString(workQEnvironment))
        Else
            conNew = conTemp
        End If

        ' The tags list reader binds the list string and otherwise follows the same open, load and
        ' close order.
        Dim cmdNew As New SqlCommand("SelectGetTags_ViewByIDList", conNew, TransTemp)
        Dim adpNew As New SqlDataAdapter(cmdNew)
        Dim dstNew As New DataSet("SelectGetTags_View")

        cmdNew.CommandType = CommandType.StoredProcedure

        'Add param(s) to SqlCommand object:
        Dim parKey As SqlParameter
        ' An empty string is passed through unchanged. Whether it yields no rows or an error
        ' depends on the stored procedure.
        parKey = cmdNew.Parameters.Add("@KeyVal", SqlDbType.NVarChar)
        parKey.Value = strTag_IDList

        Try
            If conTemp Is Nothing Then
                conNew.Open()
            End If
            ' The schema comes first here as well, so the table exists even when no key in the
            ' list matches.
            adpNew.FillSchema(dstNew, SchemaType.Source, "GetTags_View")
            adpNew.Fill(dstNew, "GetTags_View")
            If conTemp Is Nothing Then
                conNew.Close()
            End If
        Catch ex As Exception
            If conTemp Is Nothing Then
                conNew.Close()
            End If
            'LEAVE THIS:
            Throw ex
        End Try

        ' The DataSet holds a single table, GetTags_View, filled from the list query.
        Return dstNew

    End Function
    '================================================================================================
    ' FUNCTION:			ExecProcSelectGetTasks_ViewByID
    '                       (SQL Server 2000, SQL Server 2005)
    '------------------------------------------------------------------------------------------------       
    Public Shared Function ExecProcSelectGetTasks_ViewByID( _
    ByVal intTaskMast_ID As Integer, _
    ByVal conTemp As SqlClient.SqlConnection, _
    ByVal TransTemp As SqlClient.SqlTransaction, _
    ByVal workQEnvironment As CommonObjects.workQEnvironment) _
     As DataSet

        Dim conNew As New SqlConnection
        If conTemp Is Nothing Then
            ' The connection string comes from the environment, so the same call can read from
            ' different databases depending on workQEnvironment.
            conNew = New SqlConnection(GetConnectionString(workQEnvironment))
        Else
            conNew = conTemp
        End If

        ' The command targets the tasks procedure. Only the key name, intTaskMast_ID, differs from
        ' the other single-key readers.
        Dim cmdNew As New SqlCommand("SelectGetTasks_ViewByID", conNew, TransTemp)
        Dim adpNew As New SqlDataAdapter(cmdNew)
        Dim dstNew As New DataSet("SelectGetTasks_View")

        cmdNew.CommandType = CommandType.StoredProcedure

        'Add param(s) to SqlCommand object:
        Dim parKey As SqlParameter
        ' The key is sent as Int. Any Integer value, including zero or a negative one, reaches the
        ' procedure unchanged.
        parKey = cmdNew.Parameters.Add("@KeyVal", SqlDbType.Int)
        parKey.Value = intTaskMast_ID

        Try
            If conTemp Is Nothing Then
                conNew.Open()
            End If
            ' The schema load also brings over column limits such as lengths and nullability, so
            ' the returned table carries these rules for later edits.
            adpNew.FillSchema(dstNew, SchemaType.Source, "GetTasks_View")
            adpNew.Fill(dstNew, "GetTasks_View")
            If conTemp Is Nothing Then
                conNew.Close()
            End If
        Catch ex As Exception
            ' Only a connection opened here is closed. A caller's connection is left for the
            ' caller to close.
            If conTemp Is Nothing Then
                conNew.Close()
            End If
            'LEAVE THIS:
            Throw ex
        End Try

        ' The caller reads the single-task results from Tables("GetTasks_View").
        Return dstNew

    End Function
    '================================================================================================
    ' FUNCTION:			ExecProcSelectGetTasks_ViewByIDList
    '                       (SQL Server 2000, SQL Server 2005)
    '------------------------------------------------------------------------------------------------
    Public Shared Function ExecProcSelectGetTasks_ViewByIDList( _
    ByVal strTaskMast_IDList As String, _
    ByVal conTemp As SqlClient.SqlConnection, _
    ByVal TransTemp As SqlClient.SqlTransaction, _
    ByVal workQEnvironment As CommonObjects.workQEnvironment) _
     As DataSet

        Dim conNew As New SqlConnection
        If conTemp Is Nothing Then
            conNew = New SqlConnection(GetConnectionString(workQEnvironment))
        Else
            conNew = conTemp
        End If

        ' The tasks list reader runs SelectGetTasks_ViewByIDList on the chosen connection and
        ' transaction.
        Dim cmdNew As New SqlCommand("SelectGetTasks_ViewByIDList", conNew, TransTemp)
        Dim adpNew As New SqlDataAdapter(cmdNew)
        Dim dstNew As New DataSet("SelectGetTasks_View")

        cmdNew.CommandType = CommandType.StoredProcedure

        'Add param(s) to SqlCommand object:
        Dim parKey As SqlParameter
        ' The list is bound as NVarChar, so the procedure receives it as Unicode text.
        parKey = cmdNew.Parameters.Add("@KeyVal", SqlDbType.NVarChar)
        parKey.Value = strTaskMast_IDList

        Try
            If conTemp Is Nothing Then
                conNew.Open()
            End If
            ' If two list entries name the same key, rows with a matching primary key are merged
            ' rather than added twice, because the key was loaded from the schema first.
            adpNew.FillSchema(dstNew, SchemaType.Source, "GetTasks_View")
            adpNew.Fill(dstNew, "GetTasks_View")
            If conTemp Is Nothing Then
                conNew.Close()
            End If
        Catch ex As Exception
            If conTemp Is Nothing Then
                conNew.Close()
            End If
            'LEAVE THIS:
            Throw ex
        End Try

        ' The DataSet returned covers all task keys in the list.
        Return dstNew

    End Function
    '================================================================================================
    ' FUNCTION:			ExecProcSelectGetTaskTime_ViewByID
    '                       (SQL Server 2000, SQL Server 2005)
    '------------------------------------------------------------------------------------------------       
    Public Shared Function ExecProcSelectGetTaskTime_ViewByID( _
    ByVal intTSR_ID As Integer, _
    ByVal conTemp As SqlClient.SqlConnection, _
    ByVal TransTemp As SqlClient.SqlTransaction, _
    ByVal workQEnvironment As CommonObjects.workQEnvironment) _
     As DataSet

        Dim conNew As New SqlConnection
        If conTemp Is Nothing Then
            ' A private connection is created only when the caller passes none. The key then
            ' decides nothing about which database is used.
            conNew = New SqlConnection(GetConnectionString(workQEnvironment))
        Else
            conNew = conTemp
        End If

        ' TransTemp joins this read to the caller's transaction, so it can see changes the caller
        ' has not yet committed on that connection.
        Dim cmdNew As New SqlCommand("SelectGetTaskTime_ViewByID", conNew, TransTemp)
        Dim adpNew As New SqlDataAdapter(cmdNew)
        Dim dstNew As New DataSet("SelectGetTaskTime_View")

        cmdNew.CommandType = CommandType.StoredProcedure

        'Add param(s) to SqlCommand object:
        Dim parKey As SqlParameter
        ' intTSR_ID is bound as Int under @KeyVal, as in every single-key reader in this class.
        parKey = cmdNew.Parameters.Add("@KeyVal", SqlDbType.Int)
        parKey.Value = intTSR_ID

        Try
            If conTemp Is Nothing Then
                conNew.Open()
            End If
            ' The schema step sets up GetTaskTime_View before any rows are read.
            adpNew.FillSchema(dstNew, SchemaType.Source, "GetTaskTime_View")
            adpNew.Fill(dstNew, "GetTaskTime_View")
            If conTemp Is Nothing Then
                conNew.Close()
            End If
        Catch ex As Exception
            ' An owned connection is released before the exception goes on to the caller.
            If conTemp Is Nothing Then
                conNew.Close()
            End If
            'LEAVE THIS:
            Throw ex
        End Try

        ' The result is the DataSet with one GetTaskTime_View table.
        Return dstNew

    End Function
    '================================================================================================
    ' FUNCTION:			ExecProcSelectGetTaskTime_ViewByIDList
    '                       (SQL Server 2000, SQL Server 2005)
    '------------------------------------------------------------------------------------------------
    Public Shared Function ExecProcSelectGetTaskTime_ViewByIDList( _
    ByVal strTSR_IDList As String, _
    ByVal conTemp As SqlClient.SqlConnection, _
    ByVal TransTemp As SqlClient.SqlTransaction, _
    ByVal workQEnvironment As CommonObjects.workQEnvironment) _
     As DataSet

        Dim conNew As New SqlConnection
        If conTemp Is Nothing Then
            conNew = New SqlConnection(GetConnectionString(workQEnvironment))
        Else
            conNew = conTemp
        End If

        ' The task-time list reader follows the same order: choose connection, bind, open if
        ' owned, load schema, load rows, close if owned.
        Dim cmdNew As New SqlCommand("SelectGetTaskTime_ViewByIDList", conNew, TransTemp)
        Dim adpNew As New SqlDataAdapter(cmdNew)
        Dim dstNew As New DataSet("SelectGetTaskTime_View")

        cmdNew.CommandType = CommandType.StoredProcedure

        'Add param(s) to SqlCommand object:
        Dim parKey As SqlParameter
        ' strTSR_IDList is handed over whole. The stored procedure decides which separators or
        ' formats count as a list.
        parKey = cmdNew.Parameters.Add("@KeyVal", SqlDbType.NVarChar)
        parKey.Value = strTSR_IDList

        Try
            If conTemp Is Nothing Then
                conNew.Open()
            End If
            ' The table name matches the single-key task-time reader.
            adpNew.FillSchema(dstNew, SchemaType.Source, "GetTaskTime_View")
            adpNew.Fill(dstNew, "GetTaskTime_View")
            If conTemp Is Nothing Then
                conNew.Close()
            End If
        Catch ex As Exception
            If conTemp Is Nothing Then
                conNew.Close()
            End If
            'LEAVE THIS:
            Throw ex
        End Try

        ' Returned only on success; errors leave through the rethrow above.
        Return dstNew

    End Function
    '================================================================================================
    ' FUNCTION:			ExecProcSelectGetUsers_ViewByID
    '                       (SQL Server 2000, SQL Server 2005)
    '------------------------------------------------------------------------------------------------       
    Public Shared Function ExecProcSelectGetUsers_ViewByID( _
    ByVal intUser_ID As Integer, _
    ByVal conTemp As SqlClient.SqlConnection, _
    ByVal TransTemp As SqlClient.SqlTransaction, _
    ByVal workQEnvironment As CommonObjects.workQEnvironment) _
     As DataSet

        Dim conNew As New SqlConnection
        If conTemp Is Nothing Then
            ' A new connection is built from the environment only when conTemp is Nothing.
            conNew = New SqlConnection(GetConnectionString(workQEnvironment))
        Else
            conNew = conTemp
        End If

        ' The users procedure runs on the chosen connection and, when TransTemp is not Nothing, in
        ' the caller's transaction.
        Dim cmdNew As New SqlCommand("SelectGetUsers_ViewByID", conNew, TransTemp)
        Dim adpNew As New SqlDataAdapter(cmdNew)
        Dim dstNew As New DataSet("SelectGetUsers_View")

        cmdNew.CommandType = CommandType.StoredProcedure

        'Add param(s) to SqlCommand object:
        Dim parKey As SqlParameter
        ' For example, intUser_ID = 42 with conTemp = Nothing opens a private connection, runs the
        ' procedure with @KeyVal = 42, closes the connection, and returns rows in
        ' Tables("GetUsers_View").
        parKey = cmdNew.Parameters.Add("@KeyVal", SqlDbType.Int)
        parKey.Value = intUser_ID

        Try
            If conTemp Is Nothing Then
                conNew.Open()
            End If
            ' The schema comes first, so a user key with no match still gives an empty but fully
            ' typed table.
            adpNew.FillSchema(dstNew, SchemaType.Source, "GetUsers_View")
            adpNew.Fill(dstNew, "GetUsers_View")
            If conTemp Is Nothing Then
                conNew.Close()
            End If
        Catch ex As Exception
            ' Closing here only when owned keeps a caller's connection open for its other calls in
            ' the same transaction.
            If conTemp Is Nothing Then
                conNew.Close()
            End If
            'LEAVE THIS:
            Throw ex
        End Try

        ' The caller owns the returned DataSet. No reference to it is kept here.
        Return dstNew

    End Function
    '================================================================================================
    ' FUNCTION:			ExecProcSelectGetUsers_ViewByIDList
    '                       (SQL Server 2000, SQL Server 2005)
    '------------------------------------------------------------------------------------------------
    Public Shared Function ExecProcSelectGetUsers_ViewByIDList( _
    ByVal strUser_IDList As String, _
    ByVal conTemp As SqlClient.SqlConnection, _
    ByVal TransTemp As SqlClient.SqlTransaction, _
    ByVal workQEnvironment As CommonObjects.workQEnvironment) _
     As DataSet

        Dim conNew As New SqlConnection
        If conTemp Is Nothing Then
            conNew = New SqlConnection(GetConnectionString(workQEnvironment))
        Else
            conNew = conTemp
        End If

        ' The users list reader binds a string key and otherwise matches the single-key users
        ' reader.
        Dim cmdNew As New SqlCommand("SelectGetUsers_ViewByIDList", conNew, TransTemp)
        Dim adpNew As New SqlDataAdapter(cmdNew)
        Dim dstNew As New DataSet("SelectGetUsers_View")

        cmdNew.CommandType = CommandType.StoredProcedure

        'Add param(s) to SqlCommand object:
        Dim parKey As SqlParameter
        ' No size is set for the NVarChar parameter, so its length follows the list string.
        parKey = cmdNew.Parameters.Add("@KeyVal", SqlDbType.NVarChar)
        parKey.Value = strUser_IDList

        Try
            If conTemp Is Nothing Then
                conNew.Open()
            End If
            ' The schema load gives the table the same columns as the single-key users reader.
            adpNew.FillSchema(dstNew, SchemaType.Source, "GetUsers_View")
            adpNew.Fill(dstNew, "GetUsers_View")
            If conTemp Is Nothing Then
                conNew.Close()
            End If
        Catch ex As Exception
            If conTemp Is Nothing Then
                conNew.Close()
            End If
            'LEAVE THIS:
            Throw ex
        End Try

        ' Returns all user rows that the procedure matched for the list.
        Return dstNew

    End Function
    '================================================================================================
    ' FUNCTION:			ExecProcSelectGetWorkflowActivity_ViewByID
    '                       (SQL Server 2000, SQL Server 2005)
    '------------------------------------------------------------------------------------------------       
    Public Shared Function ExecProcSelectGetWorkflowActivity_ViewByID( _
    ByVal intBusiness_ID As Integer, _
    ByVal conTemp As SqlClient.SqlConnection, _
    ByVal TransTemp As SqlClient.SqlTransaction, _
    ByVal workQEnvironment As CommonObjects.workQEnvironment) _
     As DataSet

        Dim conNew As New SqlConnection
        If conTemp Is Nothing Then
            ' The connection choice is made once here and used for the command, the opening and
            ' both close paths below.
            conNew = New SqlConnection(GetConnectionString(workQEnvironment))
        Else
            conNew = conTemp
        End If

        ' The command calls the workflow-activity procedure with the caller's transaction, if one
        ' was passed.
        Dim cmdNew As New SqlCommand("SelectGetWorkflowActivity_ViewByID", conNew, TransTemp)
        Dim adpNew As New SqlDataAdapter(cmdNew)
        Dim dstNew As New DataSet("SelectGetWorkflowActivity_View")

        cmdNew.CommandType = CommandType.StoredProcedure

        'Add param(s) to SqlCommand object:
        Dim parKey As SqlParameter
        ' intBusiness_ID is the key sent as @KeyVal. Which column it matches is decided inside the
        ' stored procedure.
        parKey = cmdNew.Parameters.Add("@KeyVal", SqlDbType.Int)
        parKey.Value = intBusiness_ID

        Try
            If conTemp Is Nothing Then
                conNew.Open()
            End If
            ' The table GetWorkflowActivity_View is created from the source schema before rows are
            ' loaded.
            adpNew.FillSchema(dstNew, SchemaType.Source, "GetWorkflowActivity_View")
            adpNew.Fill(dstNew, "GetWorkflowActivity_View")
            If conTemp Is Nothing Then
                conNew.Close()
            End If
        Catch ex As Exception
            ' The error path closes only an owned connection, then rethrows.
            If conTemp Is Nothing Then
                conNew.Close()
            End If
            'LEAVE THIS:
            Throw ex
        End Try

        ' The result table is GetWorkflowActivity_View inside the returned DataSet.
        Return dstNew

    End Function
    '================================================================================================
    ' FUNCTION:			ExecProcSelectGetWorkflowActivity_ViewByIDList
    '                       (SQL Server 2000, SQL Server 2005)
    '------------------------------------------------------------------------------------------------
    Public Shared Function ExecProcSelectGetWorkflowActivity_ViewByIDList( _
    ByVal strBusiness_IDList As String, _
    ByVal conTemp As SqlClient.SqlConnection, _
    ByVal TransTemp As SqlClient.SqlTransaction, _
    ByVal workQEnvironment As CommonObjects.workQEnvironment) _
     As DataSet

        Dim conNew As New SqlConnection
        If conTemp Is Nothing Then
            conNew = New SqlConnection(GetConnectionString(workQEnvironment))
        Else
            conNew = conTemp
        End If

        ' The workflow-activity list reader sends one string of keys to the list procedure.
        Dim cmdNew As New SqlCommand("SelectGetWorkflowActivity_ViewByIDList", conNew, TransTemp)
        Dim adpNew As New SqlDataAdapter(cmdNew)
        Dim dstNew As New DataSet("SelectGetWorkflowActivity_View")

        cmdNew.CommandType = CommandType.StoredProcedure

        'Add param(s) to SqlCommand object:
        Dim parKey As SqlParameter
        ' The list string is passed unchanged, so the format it must follow is set by the stored
        ' procedure.
        parKey = cmdNew.Parameters.Add("@KeyVal", SqlDbType.NVarChar)
        parKey.Value = strBusiness_IDList

        Try
            If conTemp Is Nothing Then
                conNew.Open()
            End If
            ' The same table name as the single-key reader lets callers merge or read either
            ' result the same way.
            adpNew.FillSchema(dstNew, SchemaType.Source, "GetWorkflowActivity_View")
            adpNew.Fill(dstNew, "GetWorkflowActivity_View")
            If conTemp Is Nothing Then
                conNew.Close()
            End If
        Catch ex As Exception
            If conTemp Is Nothing Then
                conNew.Close()
            End If
            'LEAVE THIS:
            Throw ex
        End Try

        ' Returns all activity rows matched for the keys in the list.
        Return dstNew

    End Function
    '================================================================================================
    ' FUNCTION:			ExecProcSelectGlobal_BindingsByID
    '                       (SQL Server 2000, SQL Server 2005)
    '------------------------------------------------------------------------------------------------       
    Public Shared Function ExecProcSelectGlobal_BindingsByID( _
    ByVal intGBinding_ID As Integer, _
    ByVal conTemp As SqlClient.SqlConnection, _
    ByVal TransTemp As SqlClient.SqlTransaction, _
    ByVal workQEnvironment As CommonObjects.workQEnvironment) _
     As DataSet

        Dim conNew As New SqlConnection
        If conTemp Is Nothing Then
            ' Global_Bindings follows the same connection rule: a private connection is built only
            ' when none is passed.
            conNew = New SqlConnection(GetConnectionString(workQEnvironment))
        Else
            conNew = conTemp
        End If

        ' Global_Bindings has only this single-key reader; no list reader for it appears in this
        ' class.
        Dim cmdNew As New SqlCommand("SelectGlobal_BindingsByID", conNew, TransTemp)
        Dim adpNew As New SqlDataAdapter(cmdNew)
        Dim dstNew As New DataSet("SelectGlobal_Bindings")

        cmdNew.CommandType = CommandType.StoredProcedure

        'Add param(s) to SqlCommand object:
        Dim parKey As SqlParameter
        ' intGBinding_ID is bound as Int under the same @KeyVal name as every other reader.
        parKey = cmdNew.Parameters.Add("@KeyVal", SqlDbType.Int)
        parKey.Value = intGBinding_ID

        Try
            If conTemp Is Nothing Then
                conNew.Open()
            End If
            ' The table here is named Global_Bindings, without the _View suffix, so callers must
            ' use that exact name to find the rows.
            adpNew.FillSchema(dstNew, SchemaType.Source, "Global_Bindings")
            adpNew.Fill(dstNew, "Global_Bindings")
            If conTemp Is Nothing Then
                conNew.Close()
            End If
        Catch ex As Exception
            ' As in every reader, only a connection opened here is closed before the error is
            ' rethrown.
            If conTemp Is Nothing Then
                conNew.Close()
            End If
            'LEAVE THIS:
            Throw ex
        End Try

        ' Returns the DataSet with its single Global_Bindings table once both loads have
        ' succeeded.
        Return dstNew

    End Function

#End Region

End Class
