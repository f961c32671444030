' Applies a caller's DataSet to one database table per public Shared method, each write wrapped in
' its own SQL Server transaction. Every method follows the same path: it builds a connection from
' TableHandlers.GetConnectionString for the given workQEnvironment, opens it, begins a
' ReadCommitted transaction named after the table, and passes the DataSet, the update status, the
' connection and the transaction to the matching TableHandlers.ApplyDsTo method. When that helper
' returns, the transaction is committed and the connection closed before the helper's integer is
' handed back. When the helper throws, the transaction is rolled back, the connection closed and
' the exception rethrown. The methods share no fields, so each call owns its connection and
' transaction, and the order is fixed: open, begin, apply, then commit or roll back, then close.
Option Explicit On
Option Strict On
Imports System.Data.SqlClient
Imports callatro.workQ.CommonObjects


''' <summary>
''' This class contains the methods to Apply a dataset to the matching table.
''' </summary>
Public Class workQDBProviders
    ''' <summary>
    ''' Applies ds to the Account_Type table inside one transaction and returns whatever integer
    ''' TableHandlers.ApplyDsToAccount_Type produces; strUpdateStatus travels to that helper
    ''' untouched, so its effect is decided there.
    ''' </summary>
    Public Shared Function ApplyAccount_Type(ByVal ds As DataSet, ByVal strUpdateStatus As String, ByVal strAction As String, ByVal workQEnvironment As workQEnvironment) As Integer
        'Create connection to database
        Dim mySqlConnection As New SqlConnection(TableHandlers.GetConnectionString(workQEnvironment))
        ' Declared outside the Try blocks so the rollback and commit blocks further down can reach
        ' it; it stays Nothing only if opening or beginning fails, and that path rethrows before
        ' either block runs.
        Dim Transaction As SqlTransaction = Nothing
        Dim success As Boolean = True
        ' Starts at 0, but every path that reaches the Return has first stored the helper's result
        ' here, so 0 comes back only if the helper itself returned 0.
        Dim intReturnValue As Integer = 0

        Try
            'Open connection. 
            mySqlConnection.Open()
            ' Begins the transaction only after Open, since BeginTransaction needs an open
            ' connection; ReadCommitted means the helper's reads see only data other sessions have
            ' committed, and the name Account_Type labels the transaction on the server.
            Transaction = mySqlConnection.BeginTransaction(IsolationLevel.ReadCommitted, "Account_Type")
        Catch myException As Exception
            ' A failure to open or to begin goes straight to the caller; the helper has not been
            ' called, so ds has not touched the table.
            Throw myException
        End Try

        Try
            'Call update method on helper class.
            intReturnValue = TableHandlers.ApplyDsToAccount_Type(ds, strUpdateStatus, mySqlConnection, Transaction, workQEnvironment)
        Catch myException As Exception
            success = False
            ' Rolling back here undoes whatever the helper already ran on this transaction, so a
            ' failure partway through leaves Account_Type as it was before the call; it must run
            ' before Close because it needs the open connection.
            Transaction.Rollback()
            'close connection
            mySqlConnection.Close()
            Throw myException
        End Try

        Try
            ' Commit must come before Close, because closing a SqlConnection with a pending
            ' transaction rolls that transaction back and would discard the applied changes.
            Transaction.Commit()
            mySqlConnection.Close()
        Catch myException As Exception
            Throw myException
        End Try

        ' Reached only after a successful commit, so a caller that receives a value knows the
        ' transaction is committed; for example a helper result of 4 becomes intReturnValue 4, is
        ' committed, then returned as 4.
        Return intReturnValue
    End Function
    ''' <summary>
    ''' Applies ds to Activity_Binding through TableHandlers.ApplyDsToActivity_Binding and returns
    ''' that helper's integer once the change is committed; a failure at any step reaches the caller
    ''' as an exception instead of a return value.
    ''' </summary>
    Public Shared Function ApplyActivity_Binding(ByVal ds As DataSet, ByVal strUpdateStatus As String, ByVal strAction As String, ByVal workQEnvironment As workQEnvironment) As Integer
        'Create connection to database
        Dim mySqlConnection As New SqlConnection(TableHandlers.GetConnectionString(workQEnvironment))
        Dim Transaction As SqlTransaction = Nothing
        Dim success As Boolean = True
        Dim intReturnValue As Integer = 0

        Try
            'Open connection. 
            mySqlConnection.Open()
            Transaction = mySqlConnection.BeginTransaction(IsolationLevel.ReadCommitted, "Activity_Binding")
        Catch myException As Exception
            Throw myException
        End Try

        ' Both the connection and the open transaction go to the helper because SqlClient refuses
        ' to run commands on a connection with a pending local transaction unless those commands
        ' carry that transaction.
        Try
            'Call update method on helper class.
            intReturnValue = TableHandlers.ApplyDsToActivity_Binding(ds, strUpdateStatus, mySqlConnection, Transaction, workQEnvironment)
        Catch myException As Exception
            success = False
            ' If the helper throws, this rollback discards its partial work on Activity_Binding
            ' before the connection closes and the same exception is rethrown.
            Transaction.Rollback()
            'close connection
            mySqlConnection.Close()
            Throw myException
        End Try

        Try
            Transaction.Commit()
            mySqlConnection.Close()
        Catch myException As Exception
            Throw myException
        End Try

        Return intReturnValue
    End Function
    ''' <summary>
    ''' Same open, begin, apply, commit sequence as the other Apply methods, aimed at
    ''' Activity_Category; nothing is kept between calls, so concurrent calls each run on their own
    ''' connection and transaction.
    ''' </summary>
    Public Shared Function ApplyActivity_Category(ByVal ds As DataSet, ByVal strUpdateStatus As String, ByVal strAction As String, ByVal workQEnvironment As workQEnvironment) As Integer
        'Create connection to database
        Dim mySqlConnection As New SqlConnection(TableHandlers.GetConnectionString(workQEnvironment))
        Dim Transaction As SqlTransaction = Nothing
        Dim success As Boolean = True
        Dim intReturnValue As Integer = 0

        Try
            'Open connection. 
            mySqlConnection.Open()
            ' The name Activity_Category only labels the server-side transaction; the
            ' ReadCommitted level is what governs which rows from other sessions the helper can
            ' read.
            Transaction = mySqlConnection.BeginTransaction(IsolationLevel.ReadCommitted, "Activity_Category")
        Catch myException As Exception
            Throw myException
        End Try

        Try
            'Call update method on helper class.
            intReturnValue = TableHandlers.ApplyDsToActivity_Category(ds, strUpdateStatus, mySqlConnection, Transaction, workQEnvironment)
        Catch myException As Exception
            success = False
            Transaction.Rollback()
            'close connection
            mySqlConnection.Close()
            Throw myException
        End Try

        Try
            ' Makes the helper's changes to Activity_Category permanent; if Commit throws, the
            ' catch below rethrows and the Return is not reached.
            Transaction.Commit()
            mySqlConnection.Close()
        Catch myException As Exception
            Throw myException
        End Try

        Return intReturnValue
    End Function
    Public Shared Function ApplyActivity_Master(ByVal ds As DataSet, ByVal strUpdateStatus As String, ByVal strAction As String, ByVal workQEnvironment As workQEnvironment) As Integer
        'Create connection to database
        Dim mySqlConnection As New SqlConnection(TableHandlers.GetConnectionString(workQEnvironment))
        ' Held at method scope rather than inside the first Try so that the apply block can roll
        ' it back and the final block can commit it.
        Dim Transaction As SqlTransaction = Nothing
        Dim success As Boolean = True
        Dim intReturnValue As Integer = 0

        Try
            'Open connection. 
            mySqlConnection.Open()
            Transaction = mySqlConnection.BeginTransaction(IsolationLevel.ReadCommitted, "Activity_Master")
        Catch myException As Exception
            Throw myException
        End Try

        ' The helper's result is stored before anything is committed; if the commit then fails,
        ' the caller gets that exception and not this value.
        Try
            'Call update method on helper class.
            intReturnValue = TableHandlers.ApplyDsToActivity_Master(ds, strUpdateStatus, mySqlConnection, Transaction, workQEnvironment)
        Catch myException As Exception
            success = False
            Transaction.Rollback()
            'close connection
            mySqlConnection.Close()
            Throw myException
        End Try

        Try
            Transaction.Commit()
            mySqlConnection.Close()
        Catch myException As Exception
            Throw myException
        End Try

        ' Example: if ApplyDsToActivity_Master returns 2, intReturnValue becomes 2, the commit
        ' succeeds and 2 is returned; if the helper throws instead, control leaves through the
        ' rethrow above and this line is not reached.
        Return intReturnValue
    End Function
    ''' <summary>
    ''' Writes ds into Activity_Outcome under a single ReadCommitted transaction and reports the
    ''' helper's integer; the workQEnvironment both builds the connection string and is forwarded to
    ''' the helper.
    ''' </summary>
    Public Shared Function ApplyActivity_Outcome(ByVal ds As DataSet, ByVal strUpdateStatus As String, ByVal strAction As String, ByVal workQEnvironment As workQEnvironment) As Integer
        'Create connection to database
        Dim mySqlConnection As New SqlConnection(TableHandlers.GetConnectionString(workQEnvironment))
        Dim Transaction As SqlTransaction = Nothing
        Dim success As Boolean = True
        ' The 0 is only a starting value; the helper's result overwrites it before any Return can
        ' run.
        Dim intReturnValue As Integer = 0

        Try
            'Open connection. 
            mySqlConnection.Open()
            Transaction = mySqlConnection.BeginTransaction(IsolationLevel.ReadCommitted, "Activity_Outcome")
        Catch myException As Exception
            Throw myException
        End Try

        Try
            'Call update method on helper class.
            intReturnValue = TableHandlers.ApplyDsToActivity_Outcome(ds, strUpdateStatus, mySqlConnection, Transaction, workQEnvironment)
        Catch myException As Exception
            success = False
            ' Rollback runs before Close because it travels over the still-open connection; once
            ' it completes, Activity_Outcome holds none of the helper's uncommitted changes from
            ' this call.
            Transaction.Rollback()
            'close connection
            mySqlConnection.Close()
            Throw myException
        End Try

        Try
            Transaction.Commit()
            mySqlConnection.Close()
        Catch myException As Exception
            Throw myException
        End Try

        Return intReturnValue
    End Function
    ''' <summary>
    ''' Applies ds to Address, committing only if TableHandlers.ApplyDsToAddress completes without
    ''' throwing.
    ''' </summary>
    Public Shared Function ApplyAddress(ByVal ds As DataSet, ByVal strUpdateStatus As String, ByVal strAction As String, ByVal workQEnvironment As workQEnvironment) As Integer
        'Create connection to database
        Dim mySqlConnection As New SqlConnection(TableHandlers.GetConnectionString(workQEnvironment))
        Dim Transaction As SqlTransaction = Nothing
        Dim success As Boolean = True
        Dim intReturnValue As Integer = 0

        Try
            'Open connection. 
            mySqlConnection.Open()
            ' Open has already succeeded by this point, as a transaction can only start on an open
            ' SqlConnection; every command the helper runs is then bound to this one unit of work.
            Transaction = mySqlConnection.BeginTransaction(IsolationLevel.ReadCommitted, "Address")
        Catch myException As Exception
            ' A failed Open or BeginTransaction surfaces here and is rethrown; no command has yet
            ' run against Address.
            Throw myException
        End Try

        Try
            'Call update method on helper class.
            intReturnValue = TableHandlers.ApplyDsToAddress(ds, strUpdateStatus, mySqlConnection, Transaction, workQEnvironment)
        Catch myException As Exception
            success = False
            Transaction.Rollback()
            'close connection
            mySqlConnection.Close()
            Throw myException
        End Try

        Try
            Transaction.Commit()
            mySqlConnection.Close()
        Catch myException As Exception
            Throw myException
        End Try

        ' Returned only on the success path, after Commit and Close have both completed.
        Return intReturnValue
    End Function
    ''' <summary>
    ''' Applies ds to Address_Type; the caller supplies the workQEnvironment from which the
    ''' connection string is built.
    ''' </summary>
    Public Shared Function ApplyAddress_Type(ByVal ds As DataSet, ByVal strUpdateStatus As String, ByVal strAction As String, ByVal workQEnvironment As workQEnvironment) As Integer
        'Create connection to database
        Dim mySqlConnection As New SqlConnection(TableHandlers.GetConnectionString(workQEnvironment))
        Dim Transaction As SqlTransaction = Nothing
        Dim success As Boolean = True
        Dim intReturnValue As Integer = 0

        Try
            'Open connection. 
            mySqlConnection.Open()
            Transaction = mySqlConnection.BeginTransaction(IsolationLevel.ReadCommitted, "Address_Type")
        Catch myException As Exception
            Throw myException
        End Try

        ' This method owns the transaction and handles its rollback, so the helper receives it
        ' only so its commands run inside it.
        Try
            'Call update method on helper class.
            intReturnValue = TableHandlers.ApplyDsToAddress_Type(ds, strUpdateStatus, mySqlConnection, Transaction, workQEnvironment)
        Catch myException As Exception
            success = False
            Transaction.Rollback()
            'close connection
            mySqlConnection.Close()
            Throw myException
        End Try

        ' Commit sits in its own Try, apart from the apply step, so a failure while committing
        ' does not run the Rollback used for helper failures.
        Try
            Transaction.Commit()
            mySqlConnection.Close()
        Catch myException As Exception
            Throw myException
        End Try

        Return intReturnValue
    End Function
    Public Shared Function ApplyApplication(ByVal ds As DataSet, ByVal strUpdateStatus As String, ByVal strAction As String, ByVal workQEnvironment As workQEnvironment) As Integer
        'Create connection to database
        Dim mySqlConnection As New SqlConnection(TableHandlers.GetConnectionString(workQEnvironment))
        ' Stays Nothing until BeginTransaction succeeds; the later blocks run only after that, so
        ' Rollback and Commit are not called on Nothing.
        Dim Transaction As SqlTransaction = Nothing
        Dim success As Boolean = True
        Dim intReturnValue As Integer = 0

        Try
            'Open connection. 
            mySqlConnection.Open()
            ' Named after the Application table; the name is a label only and does not change how
            ' ReadCommitted isolation behaves.
            Transaction = mySqlConnection.BeginTransaction(IsolationLevel.ReadCommitted, "Application")
        Catch myException As Exception
            Throw myException
        End Try

        Try
            'Call update method on helper class.
            intReturnValue = TableHandlers.ApplyDsToApplication(ds, strUpdateStatus, mySqlConnection, Transaction, workQEnvironment)
        Catch myException As Exception
            success = False
            ' Undoing the helper's partial work on Application comes first, then the connection is
            ' closed, then the original exception is rethrown to the caller.
            Transaction.Rollback()
            'close connection
            mySqlConnection.Close()
            Throw myException
        End Try

        Try
            Transaction.Commit()
            mySqlConnection.Close()
        Catch myException As Exception
            Throw myException
        End Try

        ' The helper's integer, for example 7 from ApplyDsToApplication, becomes the result only
        ' after the commit has succeeded.
        Return intReturnValue
    End Function
    ''' <summary>
    ''' Applies ds to Application_Setting as one all-or-nothing unit: what the helper ran is either
    ''' committed together or, on a helper exception, rolled back together.
    ''' </summary>
    Public Shared Function ApplyApplication_Setting(ByVal ds As DataSet, ByVal strUpdateStatus As String, ByVal strAction As String, ByVal workQEnvironment As workQEnvironment) As Integer
        'Create connection to database
        Dim mySqlConnection As New SqlConnection(TableHandlers.GetConnectionString(workQEnvironment))
        Dim Transaction As SqlTransaction = Nothing
        Dim success As Boolean = True
        Dim intReturnValue As Integer = 0

        Try
            'Open connection. 
            mySqlConnection.Open()
            ' ReadCommitted transaction named Application_Setting, started here rather than in the
            ' helper so this method controls commit and rollback.
            Transaction = mySqlConnection.BeginTransaction(IsolationLevel.ReadCommitted, "Application_Setting")
        Catch myException As Exception
            Throw myException
        End Try

        Try
            'Call update method on helper class.
            intReturnValue = TableHandlers.ApplyDsToApplication_Setting(ds, strUpdateStatus, mySqlConnection, Transaction, workQEnvironment)
        Catch myException As Exception
            success = False
            Transaction.Rollback()
            'close connection
            mySqlConnection.Close()
            Throw myException
        End Try

        Try
            ' Must precede Close, because SqlConnection.Close rolls back a transaction that is
            ' still pending, which would lose the Application_Setting changes.
            Transaction.Commit()
            mySqlConnection.Close()
        Catch myException As Exception
            Throw myException
        End Try

        Return intReturnValue
    End Function
    Public Shared Function ApplyAttachment_Master(ByVal ds As DataSet, ByVal strUpdateStatus As String, ByVal strAction As String, ByVal workQEnvironment As workQEnvironment) As Integer
        'Create connection to database
        Dim mySqlConnection As New SqlConnection(TableHandlers.GetConnectionString(workQEnvironment))
        ' Method-scoped so Rollback and Commit in the later Try blocks can use the transaction
        ' begun in the first one.
        Dim Transaction As SqlTransaction = Nothing
        Dim success As Boolean = True
        Dim intReturnValue As Integer = 0

        Try
            'Open connection. 
            mySqlConnection.Open()
            Transaction = mySqlConnection.BeginTransaction(IsolationLevel.ReadCommitted, "Attachment_Master")
        Catch myException As Exception
            Throw myException
        End Try

        ' The connection handed to the helper is already open and carries the transaction; the
        ' helper's commands must use that transaction or SqlClient will not execute them.
        Try
            'Call update method on helper class.
            intReturnValue = TableHandlers.ApplyDsToAttachment_Master(ds, strUpdateStatus, mySqlConnection, Transaction, workQEnvironment)
        Catch myException As Exception
            success = False
            ' On helper failure the Attachment_Master transaction is rolled back while the
            ' connection is still open, then the connection is closed and the error rethrown.
            Transaction.Rollback()
            'close connection
            mySqlConnection.Close()
            Throw myException
        End Try

        Try
            Transaction.Commit()
            mySqlConnection.Close()
        Catch myException As Exception
            Throw myException
        End Try

        ' Returns the helper's integer; reaching this line means the Attachment_Master changes
        ' have been committed.
        Return intReturnValue
    End Function
    ''' <summary>
    ''' Applies ds to AuditTables via TableHandlers.ApplyDsToAuditTables, creating a fresh
    ''' connection for this call alone.
    ''' </summary>
    Public Shared Function ApplyAuditTables(ByVal ds As DataSet, ByVal strUpdateStatus As String, ByVal strAction As String, ByVal workQEnvironment As workQEnvironment) As Integer
        'Create connection to database
        Dim mySqlConnection As New SqlConnection(TableHandlers.GetConnectionString(workQEnvironment))
        Dim Transaction As SqlTransaction = Nothing
        Dim success As Boolean = True
        Dim intReturnValue As Integer = 0

        Try
            'Open connection. 
            mySqlConnection.Open()
            ' Every Apply method uses ReadCommitted; the name AuditTables tells this transaction
            ' apart from those begun by its sibling methods.
            Transaction = mySqlConnection.BeginTransaction(IsolationLevel.ReadCommitted, "AuditTables")
        Catch myException As Exception
            ' Rethrown so the caller sees the failure to open or begin; AuditTables has not been
            ' written at this point.
            Throw myException
        End Try

        Try
            'Call update method on helper class.
            intReturnValue = TableHandlers.ApplyDsToAuditTables(ds, strUpdateStatus, mySqlConnection, Transaction, workQEnvironment)
        Catch myException As Exception
            success = False
            Transaction.Rollback()
            'close connection
            mySqlConnection.Close()
            Throw myException
        End Try

        Try
            ' Runs only after the helper returned normally; a failure here propagates out of the
            ' catch below and prevents the Return.
            Transaction.Commit()
            mySqlConnection.Close()
        Catch myException As Exception
            Throw myException
        End Try

        Return intReturnValue
    End Function
    ''' <summary>
    ''' Applies ds to Base_Property_Service; strUpdateStatus goes to the helper unchanged, so its
    ''' effect is decided there.
    ''' </summary>
    Public Shared Function ApplyBase_Property_Service(ByVal ds As DataSet, ByVal strUpdateStatus As String, ByVal strAction As String, ByVal workQEnvironment As workQEnvironment) As Integer
        'Create connection to database
        Dim mySqlConnection As New SqlConnection(TableHandlers.GetConnectionString(workQEnvironment))
        Dim Transaction As SqlTransaction = Nothing
        Dim success As Boolean = True
        ' Stays 0 only until the helper call assigns it; each path to the Return passes through
        ' that assignment.
        Dim intReturnValue As Integer = 0

        Try
            'Open connection. 
            mySqlConnection.Open()
            Transaction = mySqlConnection.BeginTransaction(IsolationLevel.ReadCommitted, "Base_Property_Service")
        Catch myException As Exception
            Throw myException
        End Try

        Try
            'Call update method on helper class.
            intReturnValue = TableHandlers.ApplyDsToBase_Property_Service(ds, strUpdateStatus, mySqlConnection, Transaction, workQEnvironment)
        Catch myException As Exception
            success = False
            ' Ends the Base_Property_Service transaction explicitly while the connection is still
            ' open, discarding statements the helper ran before it failed.
            Transaction.Rollback()
            'close connection
            mySqlConnection.Close()
            Throw myException
        End Try

        Try
            Transaction.Commit()
            mySqlConnection.Close()
        Catch myException As Exception
            Throw myException
        End Try

        ' Example: the helper returns 12, the commit succeeds, the connection closes, and 12 is
        ' returned.
        Return intReturnValue
    End Function
    ''' <summary>
    ''' Applies ds to Binding_Group; control runs open, begin, apply, commit, close, and any
    ''' exception leaves the method without a return value.
    ''' </summary>
    Public Shared Function ApplyBinding_Group(ByVal ds As DataSet, ByVal strUpdateStatus As String, ByVal strAction As String, ByVal workQEnvironment As workQEnvironment) As Integer
        'Create connection to database
        Dim mySqlConnection As New SqlConnection(TableHandlers.GetConnectionString(workQEnvironment))
        Dim Transaction As SqlTransaction = Nothing
        Dim success As Boolean = True
        Dim intReturnValue As Integer = 0

        Try
            'Open connection. 
            mySqlConnection.Open()
            ' Needs the connection opened just above; beginning on a closed connection would throw
            ' into the catch below instead.
            Transaction = mySqlConnection.BeginTransaction(IsolationLevel.ReadCommitted, "Binding_Group")
        Catch myException As Exception
            Throw myException
        End Try

        Try
            'Call update method on helper class.
            intReturnValue = TableHandlers.ApplyDsToBinding_Group(ds, strUpdateStatus, mySqlConnection, Transaction, workQEnvironment)
        Catch myException As Exception
            success = False
            ' Keeps Binding_Group free of partial writes when the helper fails, by rolling back on
            ' the open connection before it is closed.
            Transaction.Rollback()
            'close connection
            mySqlConnection.Close()
            Throw myException
        End Try

        Try
            ' Commit is the point after which the Binding_Group changes can no longer be undone by
            ' this method.
            Transaction.Commit()
            mySqlConnection.Close()
        Catch myException As Exception
            Throw myException
        End Try

        Return intReturnValue
    End Function
    ''' <summary>
    ''' Applies ds to Business_Category and returns the integer produced by
    ''' TableHandlers.ApplyDsToBusiness_Category after committing.
    ''' </summary>
    Public Shared Function ApplyBusiness_Category(ByVal ds As DataSet, ByVal strUpdateStatus As String, ByVal strAction As String, ByVal workQEnvironment As workQEnvironment) As Integer
        'Create connection to database
        Dim mySqlConnection As New SqlConnection(TableHandlers.GetConnectionString(workQEnvironment))
        ' Declared before any Try so its scope covers all three blocks; the first block assigns it
        ' and the other two use it.
        Dim Transaction As SqlTransaction = Nothing
        Dim success As Boolean = True
        Dim intReturnValue As Integer = 0

        Try
            'Open connection. 
            mySqlConnection.Open()
            Transaction = mySqlConnection.BeginTransaction(IsolationLevel.ReadCommitted, "Business_Category")
        Catch myException As Exception
            ' Rethrows opening or BeginTransaction failures without calling the helper, so
            ' Business_Category is left untouched.
            Throw myException
        End Try

        Try
            'Call update method on helper class.
            intReturnValue = TableHandlers.ApplyDsToBusiness_Category(ds, strUpdateStatus, mySqlConnection, Transaction, workQEnvironment)
        Catch myException As Exception
            success = False
            Transaction.Rollback()
            'close connection
            mySqlConnection.Close()
            Throw myException
        End Try

        Try
            ' Closing only after this commit keeps the Business_Category changes; if the order
            ' were swapped, Close would roll them back.
            Transaction.Commit()
            mySqlConnection.Close()
        Catch myException As Exception
            Throw myException
        End Try

        Return intReturnValue
    End Function
    ''' <summary>
    ''' Applies ds to Business_Master under its own transaction, returning the helper's integer only
    ''' once the work is committed.
    ''' </summary>
    Public Shared Function ApplyBusiness_Master(ByVal ds As DataSet, ByVal strUpdateStatus As String, ByVal strAction As String, ByVal workQEnvironment As workQEnvironment) As Integer
        'Create connection to database
        Dim mySqlConnection As New SqlConnection(TableHandlers.GetConnectionString(workQEnvironment))
        Dim Transaction As SqlTransaction = Nothing
        Dim success As Boolean = True
        Dim intReturnValue As Integer = 0

        Try
            'Open connection. 
            mySqlConnection.Open()
            Transaction = mySqlConnection.BeginTransaction(IsolationLevel.ReadCommitted, "Business_Master")
        Catch myException As Exception
            Throw myException
        End Try

        ' The helper runs inside the transaction begun above, so all of its statements against
        ' Business_Master succeed or fail as one unit.
        Try
            'Call update method on helper class.
            intReturnValue = TableHandlers.ApplyDsToBusiness_Master(ds, strUpdateStatus, mySqlConnection, Transaction, workQEnvironment)
        Catch myException As Exception
            success = False
            ' Rolls back the Business_Master work if the helper threw; this has to happen before
            ' the connection is closed.
            Transaction.Rollback()
            'close connection
            mySqlConnection.Close()
            Throw myException
        End Try

        Try
            Transaction.Commit()
            mySqlConnection.Close()
        Catch myException As Exception
            Throw myException
        End Try

        ' Example: helper result 1 is stored, committed and returned as 1; a helper exception
        ' skips this line entirely.
        Return intReturnValue
    End Function
    ''' <summary>
    ''' Applies ds to Client_Category; ds and strUpdateStatus pass through unchanged to the helper,
    ''' which does the actual table work.
    ''' </summary>
    Public Shared Function ApplyClient_Category(ByVal ds As DataSet, ByVal strUpdateStatus As String, ByVal strAction As String, ByVal workQEnvironment As workQEnvironment) As Integer
        'Create connection to database
        Dim mySqlConnection As New SqlConnection(TableHandlers.GetConnectionString(workQEnvironment))
        Dim Transaction As SqlTransaction = Nothing
        Dim success As Boolean = True
        Dim intReturnValue As Integer = 0

        Try
            'Open connection. 
            mySqlConnection.Open()
            ' ReadCommitted transaction labelled Client_Category; Open must already have succeeded
            ' for this call to work.
            Transaction = mySqlConnection.BeginTransaction(IsolationLevel.ReadCommitted, "Client_Category")
        Catch myException As Exception
            Throw myException
        End Try

        Try
            'Call update method on helper class.
            intReturnValue = TableHandlers.ApplyDsToClient_Category(ds, strUpdateStatus, mySqlConnection, Transaction, workQEnvironment)
        Catch myException As Exception
            success = False
            ' The helper failed, so its partial Client_Category work is discarded here before
            ' Close and the rethrow.
            Transaction.Rollback()
            'close connection
            mySqlConnection.Close()
            Throw myException
        End Try

        Try
            ' Commits only after the helper returned, so Client_Category never keeps half of an
            ' apply that threw.
            Transaction.Commit()
            mySqlConnection.Close()
        Catch myException As Exception
            Throw myException
        End Try

        Return intReturnValue
    End Function
    ''' <summary>
    ''' Applies ds to Client_Fee within one transaction and returns
    ''' TableHandlers.ApplyDsToClient_Fee's integer.
    ''' </summary>
    Public Shared Function ApplyClient_Fee(ByVal ds As DataSet, ByVal strUpdateStatus As String, ByVal strAction As String, ByVal workQEnvironment As workQEnvironment) As Integer
        'Create connection to database
        Dim mySqlConnection As New SqlConnection(TableHandlers.GetConnectionString(workQEnvironment))
        ' Remains Nothing if Open or BeginTransaction fails; that path rethrows at once, so
        ' nothing below uses it while it is Nothing.
        Dim Transaction As SqlTransaction = Nothing
        Dim success As Boolean = True
        Dim intReturnValue As Integer = 0

        Try
            'Open connection. 
            mySqlConnection.Open()
            Transaction = mySqlConnection.BeginTransaction(IsolationLevel.ReadCommitted, "Client_Fee")
        Catch myException As Exception
            Throw myException
        End Try

        ' The helper gets the live connection and transaction rather than building its own, so its
        ' writes fall inside the transaction this method commits or rolls back.
        Try
            'Call update method on helper class.
            intReturnValue = TableHandlers.ApplyDsToClient_Fee(ds, strUpdateStatus, mySqlConnection, Transaction, workQEnvironment)
        Catch myException As Exception
            success = False
            Transaction.Rollback()
            'close connection
            mySqlConnection.Close()
            Throw myException
        End Try

        Try
            ' Commit precedes Close because closing with a pending transaction would roll the
            ' Client_Fee changes back.
            Transaction.Commit()
            mySqlConnection.Close()
        Catch myException As Exception
            Throw myException
        End Try

        Return intReturnValue
    End Function
    ''' <summary>
    ''' Applies ds to Client_Master; the caller's workQEnvironment is used twice, first for the
    ''' connection string and then as a helper argument.
    ''' </summary>
    Public Shared Function ApplyClient_Master(ByVal ds As DataSet, ByVal strUpdateStatus As String, ByVal strAction As String, ByVal workQEnvironment As workQEnvironment) As Integer
        'Create connection to database
        Dim mySqlConnection As New SqlConnection(TableHandlers.GetConnectionString(workQEnvironment))
        Dim Transaction As SqlTransaction = Nothing
        Dim success As Boolean = True
        Dim intReturnValue As Integer = 0

        Try
            'Open connection. 
            mySqlConnection.Open()
            ' The Client_Master name identifies the transaction on the server; ReadCommitted
            ' governs what the helper can read from other sessions.
            Transaction = mySqlConnection.BeginTransaction(IsolationLevel.ReadCommitted, "Client_Master")
        Catch myException As Exception
            Throw myException
        End Try

        Try
            'Call update method on helper class.
            intReturnValue = TableHandlers.ApplyDsToClient_Master(ds, strUpdateStatus, mySqlConnection, Transaction, workQEnvironment)
        Catch myException As Exception
            success = False
            ' Discards partial Client_Master writes from the failed helper call while the
            ' connection can still reach the server.
            Transaction.Rollback()
            'close connection
            mySqlConnection.Close()
            Throw myException
        End Try

        Try
            Transaction.Commit()
            mySqlConnection.Close()
        Catch myException As Exception
            Throw myException
        End Try

        ' Returned after the commit, so the integer the caller sees belongs to an apply that is
        ' now permanent.
        Return intReturnValue
    End Function
    ''' <summary>
    ''' Applies ds to Connector_Master using the same connection and transaction handling as every
    ''' other Apply method in the class.
    ''' </summary>
    Public Shared Function ApplyConnector_Master(ByVal ds As DataSet, ByVal strUpdateStatus As String, ByVal strAction As String, ByVal workQEnvironment As workQEnvironment) As Integer
        'Create connection to database
        Dim mySqlConnection As New SqlConnection(TableHandlers.GetConnectionString(workQEnvironment))
        ' Kept at method scope so the commit block can reach the transaction begun inside the
        ' first Try.
        Dim Transaction As SqlTransaction = Nothing
        Dim success As Boolean = True
        Dim intReturnValue As Integer = 0

        Try
            'Open connection. 
            mySqlConnection.Open()
            Transaction = mySqlConnection.BeginTransaction(IsolationLevel.ReadCommitted, "Connector_Master")
        Catch myException As Exception
            ' Passes on the failure to open or begin; Connector_Master has not been touched and no
            ' transaction exists to roll back.
            Throw myException
        End Try

        Try
            'Call update method on helper class.
            intReturnValue = TableHandlers.ApplyDsToConnector_Master(ds, strUpdateStatus, mySqlConnection, Transaction, workQEnvironment)
        Catch myException As Exception
            success = False
            Transaction.Rollback()
            'close connection
            mySqlConnection.Close()
            Throw myException
        End Try

        Try
            ' A commit failure is caught below and rethrown, so the caller does not receive the
            ' helper's value in that case.
            Transaction.Commit()
            mySqlConnection.Close()
        Catch myException As Exception
            Throw myException
        End Try

        Return intReturnValue
    End Function
    ''' <summary>
    ''' Applies ds to Contact_Master and returns the helper's integer after commit; any failure
    ''' comes back as the original exception.
    ''' </summary>
    Public Shared Function ApplyContact_Master(ByVal ds As DataSet, ByVal strUpdateStatus As String, ByVal strAction As String, ByVal workQEnvironment As workQEnvironment) As Integer
        'Create connection to database
        Dim mySqlConnection As New SqlConnection(TableHandlers.GetConnectionString(workQEnvironment))
        Dim Transaction As SqlTransaction = Nothing
        Dim success As Boolean = True
        Dim intReturnValue As Integer = 0

        Try
            'Open connection. 
            mySqlConnection.Open()
            ' Started immediately after Open so that every statement the helper runs belongs to
            ' the Contact_Master transaction.
            Transaction = mySqlConnection.BeginTransaction(IsolationLevel.ReadCommitted, "Contact_Master")
        Catch myException As Exception
            Throw myException
        End Try

        ' SqlClient requires commands on this connection to carry the pending transaction, which
        ' is why the helper receives both objects.
        Try
            'Call update method on helper class.
            intReturnValue = TableHandlers.ApplyDsToContact_Master(ds, strUpdateStatus, mySqlConnection, Transaction, workQEnvironment)
        Catch myException As Exception
            success = False
            Transaction.Rollback()
            'close connection
            mySqlConnection.Close()
            Throw myException
        End Try

        Try
            Transaction.Commit()
            mySqlConnection.Close()
        Catch myException As Exception
            Throw myException
        End Try

        ' Example: ApplyDsToContact_Master returns 6, the commit and close succeed, and 6 is
        ' returned.
        Return intReturnValue
    End Function
    ''' <summary>
    ''' Applies ds to Contact_Methods in one transaction, committing only when the helper returns
    ''' normally.
    ''' </summary>
    Public Shared Function ApplyContact_Methods(ByVal ds As DataSet, ByVal strUpdateStatus As String, ByVal strAction As String, ByVal workQEnvironment As workQEnvironment) As Integer
        'Create connection to database
        Dim mySqlConnection As New SqlConnection(TableHandlers.GetConnectionString(workQEnvironment))
        Dim Transaction As SqlTransaction = Nothing
        Dim success As Boolean = True
        Dim intReturnValue As Integer = 0

        Try
            'Open connection. 
            mySqlConnection.Open()
            ' ReadCommitted transaction named Contact_Methods, begun on the connection opened just
            ' above.
            Transaction = mySqlConnection.BeginTransaction(IsolationLevel.ReadCommitted, "Contact_Methods")
        Catch myException As Exception
            Throw myException
        End Try

        Try
            'Call update method on helper class.
            intReturnValue = TableHandlers.ApplyDsToContact_Methods(ds, strUpdateStatus, mySqlConnection, Transaction, workQEnvironment)
        Catch myException As Exception
            success = False
            ' The rollback must come before Close, since it needs the open connection, and before
            ' the rethrow, which ends the method.
            Transaction.Rollback()
            'close connection
            mySqlConnection.Close()
            Throw myException
        End Try

        Try
            Transaction.Commit()
            mySqlConnection.Close()
        Catch myException As Exception
            Throw myException
        End Try

        ' The integer the helper computed for Contact_Methods, handed back only after the commit.
        Return intReturnValue
    End Function
    ''' <summary>
    ''' Applies ds to Control_Master; each call builds its own connection from the environment, so
    ''' calls do not share database state through this class.
    ''' </summary>
    Public Shared Function ApplyControl_Master(ByVal ds As DataSet, ByVal strUpdateStatus As String, ByVal strAction As String, ByVal workQEnvironment As workQEnvironment) As Integer
        'Create connection to database
        Dim mySqlConnection As New SqlConnection(TableHandlers.GetConnectionString(workQEnvironment))
        Dim Transaction As SqlTransaction = Nothing
        Dim success As Boolean = True
        Dim intReturnValue As Integer = 0

        Try
            'Open connection. 
            mySqlConnection.Open()
            ' The isolation level and the Control_Master label are fixed here; callers cannot
            ' choose a different level.
            Transaction = mySqlConnection.BeginTransaction(IsolationLevel.ReadCommitted, "Control_Master")
        Catch myException As Exception
            Throw myException
        End Try

        Try
            'Call update method on helper class.
            intReturnValue = TableHandlers.ApplyDsToControl_Master(ds, strUpdateStatus, mySqlConnection, Transaction, workQEnvironment)
        Catch myException As Exception
            success = False
            ' Undoes the helper's uncommitted Control_Master statements so that a thrown exception
            ' leaves the table as it was.
            Transaction.Rollback()
            'close connection
            mySqlConnection.Close()
            Throw myException
        End Try

        Try
            ' Commit makes the Control_Master changes durable, then the next line releases the
            ' connection.
            Transaction.Commit()
            mySqlConnection.Close()
        Catch myException As Exception
            Throw myException
        End Try

        Return intReturnValue
    End Function
    ''' <summary>
    ''' Applies ds to Country and returns TableHandlers.ApplyDsToCountry's integer after committing.
    ''' </summary>
    Public Shared Function ApplyCountry(ByVal ds As DataSet, ByVal strUpdateStatus As String, ByVal strAction As String, ByVal workQEnvironment As workQEnvironment) As Integer
        'Create connection to database
        Dim mySqlConnection As New SqlConnection(TableHandlers.GetConnectionString(workQEnvironment))
        Dim Transaction As SqlTransaction = Nothing
        Dim success As Boolean = True
        ' The initial 0 is replaced by the helper's result before the commit block runs.
        Dim intReturnValue As Integer = 0

        Try
            'Open connection. 
            mySqlConnection.Open()
            Transaction = mySqlConnection.BeginTransaction(IsolationLevel.ReadCommitted, "Country")
        Catch myException As Exception
            Throw myException
        End Try

        ' Anything the helper throws is caught just below, where the Country transaction is rolled
        ' back.
        Try
            'Call update method on helper class.
            intReturnValue = TableHandlers.ApplyDsToCountry(ds, strUpdateStatus, mySqlConnection, Transaction, workQEnvironment)
        Catch myException As Exception
            success = False
            Transaction.Rollback()
            'close connection
            mySqlConnection.Close()
            Throw myException
        End Try

        Try
            Transaction.Commit()
            mySqlConnection.Close()
        Catch myException As Exception
            Throw myException
        End Try

        ' Example: a helper result of 3 is committed and returned as 3; if Commit fails, the
        ' rethrow above prevents this line.
        Return intReturnValue
    End Function
    ''' <summary>
    ''' Applies ds to Cultures in a single ReadCommitted transaction, returning the helper's integer
    ''' once committed.
    ''' </summary>
    Public Shared Function ApplyCultures(ByVal ds As DataSet, ByVal strUpdateStatus As String, ByVal strAction As String, ByVal workQEnvironment As workQEnvironment) As Integer
        'Create connection to database
        Dim mySqlConnection As New SqlConnection(TableHandlers.GetConnectionString(workQEnvironment))
        Dim Transaction As SqlTransaction = Nothing
        Dim success As Boolean = True
        Dim intReturnValue As Integer = 0

        Try
            'Open connection. 
            mySqlConnection.Open()
            ' Named Cultures; begun only after Open, because a transaction cannot start on a
            ' closed connection.
            Transaction = mySqlConnection.BeginTransaction(IsolationLevel.ReadCommitted, "Cultures")
        Catch myException As Exception
            Throw myException
        End Try

        Try
            'Call update method on helper class.
            intReturnValue = TableHandlers.ApplyDsToCultures(ds, strUpdateStatus, mySqlConnection, Transaction, workQEnvironment)
        Catch myException As Exception
            success = False
            ' Helper failure: the Cultures transaction is rolled back on the open connection, then
            ' the connection closes and the exception is rethrown.
            Transaction.Rollback()
            'close connection
            mySqlConnection.Close()
            Throw myException
        End Try

        Try
            Transaction.Commit()
            ' Closing after the commit frees the connection; the Cultures changes are already
            ' permanent by then.
            mySqlConnection.Close()
        Catch myException As Exception
            Throw myException
        End Try

        Return intReturnValue
    End Function
    ''' <summary>
    ''' Applies ds to Custom_Fields; the helper receives the open connection and the transaction so
    ''' its work commits or rolls back with this method's decision.
    ''' </summary>
    Public Shared Function ApplyCustom_Fields(ByVal ds As DataSet, ByVal strUpdateStatus As String, ByVal strAction As String, ByVal workQEnvironment As workQEnvironment) As Integer
        'Create connection to database
        Dim mySqlConnection As New SqlConnection(TableHandlers.GetConnectionString(workQEnvironment))
        ' Method-scoped transaction reference, assigned in the first Try and used by both the
        ' rollback and the commit blocks.
        Dim Transaction As SqlTransaction = Nothing
        Dim success As Boolean = True
        Dim intReturnValue As Integer = 0

        Try
            'Open connection. 
            mySqlConnection.Open()
            Transaction = mySqlConnection.BeginTransaction(IsolationLevel.ReadCommitted, "Custom_Fields")
        Catch myException As Exception
            ' A failed Open or BeginTransaction ends the call here; the helper for Custom_Fields
            ' is not reached.
            Throw myException
        End Try

        Try
            'Call update method on helper class.
            intReturnValue = TableHandlers.ApplyDsToCustom_Fields(ds, strUpdateStatus, mySqlConnection, Transaction, workQEnvironment)
        Catch myException As Exception
            success = False
            Transaction.Rollback()
            'close connection
            mySqlConnection.Close()
            Throw myException
        End Try

        Try
            ' Commit must happen before Close, or Close would roll back the Custom_Fields work
            ' still pending.
            Transaction.Commit()
            mySqlConnection.Close()
        Catch myException As Exception
            Throw myException
        End Try

        Return intReturnValue
    End Function
    ''' <summary>
    ''' Applies ds to Custom_Fields_Activity_Master, the transaction name matching the table name,
    ''' under one ReadCommitted transaction.
    ''' </summary>
    Public Shared Function ApplyCustom_Fields_Activity_Master(ByVal ds As DataSet, ByVal strUpdateStatus As String, ByVal strAction As String, ByVal workQEnvironment As workQEnvironment) As Integer
        'Create connection to database
        Dim mySqlConnection As New SqlConnection(TableHandlers.GetConnectionString(workQEnvironment))
        Dim Transaction As SqlTransaction = Nothing
        Dim success As Boolean = True
        Dim intReturnValue As Integer = 0

        Try
            'Open connection. 
            mySqlConnection.Open()
            ' The label Custom_Fields_Activity_Master is passed as the transaction name; it does
            ' not affect isolation or locking.
            Transaction = mySqlConnection.BeginTransaction(IsolationLevel.ReadCommitted, "Custom_Fields_Activity_Master")
        Catch myException As Exception
            Throw myException
        End Try

        Try
            'Call update method on helper class.
            intReturnValue = TableHandlers.ApplyDsToCustom_Fields_Activity_Master(ds, strUpdateStatus, mySqlConnection, Transaction, workQEnvironment)
        Catch myException As Exception
            success = False
            ' Any statements ApplyDsToCustom_Fields_Activity_Master ran before failing are
            ' discarded here.
            Transaction.Rollback()
            'close connection
            mySqlConnection.Close()
            Throw myException
        End Try

        Try
            Transaction.Commit()
            mySqlConnection.Close()
        Catch myException As Exception
            Throw myException
        End Try

        ' Returned only when the helper, the commit and the close all succeeded.
        Return intReturnValue
    End Function
    ''' <summary>
    ''' Applies ds to Document and returns the helper's integer; the method has no state of its own
    ''' between calls.
    ''' </summary>
    Public Shared Function ApplyDocument(ByVal ds As DataSet, ByVal strUpdateStatus As String, ByVal strAction As String, ByVal workQEnvironment As workQEnvironment) As Integer
        'Create connection to database
        Dim mySqlConnection As New SqlConnection(TableHandlers.GetConnectionString(workQEnvironment))
        Dim Transaction As SqlTransaction = Nothing
        Dim success As Boolean = True
        Dim intReturnValue As Integer = 0

        Try
            'Open connection. 
            mySqlConnection.Open()
            ' ReadCommitted transaction named Document, begun right after Open so the helper has
            ' nothing to do outside it.
            Transaction = mySqlConnection.BeginTransaction(IsolationLevel.ReadCommitted, "Document")
        Catch myException As Exception
            Throw myException
        End Try

        Try
            'Call update method on helper class.
            intReturnValue = TableHandlers.ApplyDsToDocument(ds, strUpdateStatus, mySqlConnection, Transaction, workQEnvironment)
        Catch myException As Exception
            success = False
            ' Rolls the Document transaction back after a helper exception, before the connection
            ' closes and the exception is rethrown.
            Transaction.Rollback()
            'close connection
            mySqlConnection.Close()
            Throw myException
        End Try

        Try
            Transaction.Commit()
            mySqlConnection.Close()
        Catch myException As Exception
            Throw myException
        End Try

        ' Example: helper returns 9, the commit succeeds, the connection closes, and 9 is returned
        ' to the caller.
        Return intReturnValue
    End Function
    ''' <summary>
    ''' Applies ds to Document_Editors, committing the helper's work only when it completes without
    ''' throwing.
    ''' </summary>
    Public Shared Function ApplyDocument_Editors(ByVal ds As DataSet, ByVal strUpdateStatus As String, ByVal strAction As String, ByVal workQEnvironment As workQEnvironment) As Integer
        'Create connection to database
        Dim mySqlConnection As New SqlConnection(TableHandlers.GetConnectionString(workQEnvironment))
        ' Assigned by BeginTransaction; if that call or Open fails, the method rethrows before
        ' this variable is used.
        Dim Transaction As SqlTransaction = Nothing
        Dim success As Boolean = True
        Dim intReturnValue As Integer = 0

        Try
            'Open connection. 
            mySqlConnection.Open()
            Transaction = mySqlConnection.BeginTransaction(IsolationLevel.ReadCommitted, "Document_Editors")
        Catch myException As Exception
            Throw myException
        End Try

        ' The helper runs every command on the connection and transaction supplied here, so
        ' Document_Editors changes stay uncommitted until the Commit below.
        Try
            'Call update method on helper class.
            intReturnValue = TableHandlers.ApplyDsToDocument_Editors(ds, strUpdateStatus, mySqlConnection, Transaction, workQEnvironment)
        Catch myException As Exception
            success = False
            Transaction.Rollback()
            'close connection
            mySqlConnection.Close()
            Throw myException
        End Try

        Try
            ' Commit first, then Close: the reverse order would roll back the Document_Editors
            ' changes.
            Transaction.Commit()
            mySqlConnection.Close()
        Catch myException As Exception
            Throw myException
        End Try

        Return intReturnValue
    End Function
    ''' <summary>
    ''' Applies ds to Document_Groups under its own transaction, with the caller's environment
    ''' selecting the connection string.
    ''' </summary>
    Public Shared Function ApplyDocument_Groups(ByVal ds As DataSet, ByVal strUpdateStatus As String, ByVal strAction As String, ByVal workQEnvironment As workQEnvironment) As Integer
        'Create connection to database
        Dim mySqlConnection As New SqlConnection(TableHandlers.GetConnectionString(workQEnvironment))
        Dim Transaction As SqlTransaction = Nothing
        Dim success As Boolean = True
        Dim intReturnValue As Integer = 0

        Try
            'Open connection. 
            mySqlConnection.Open()
            ' Begun with the name Document_Groups; ReadCommitted applies to every statement the
            ' helper issues on it.
            Transaction = mySqlConnection.BeginTransaction(IsolationLevel.ReadCommitted, "Document_Groups")
        Catch myException As Exception
            Throw myException
        End Try

        Try
            'Call update method on helper class.
            intReturnValue = TableHandlers.ApplyDsToDocument_Groups(ds, strUpdateStatus, mySqlConnection, Transaction, workQEnvironment)
        Catch myException As Exception
            success = False
            ' Helper failure path: the rollback leaves Document_Groups unchanged by this call
            ' before the exception goes back to the caller.
            Transaction.Rollback()
            'close connection
            mySqlConnection.Close()
            Throw myException
        End Try

        Try
            Transaction.Commit()
            mySqlConnection.Close()
        Catch myException As Exception
            Throw myException
        End Try

        ' The Document_Groups helper's integer, returned only after the commit.
        Return intReturnValue
    End Function
    ''' <summary>
    ''' Applies ds to Document_Output and returns TableHandlers.ApplyDsToDocument_Output's integer
    ''' after committing.
    ''' </summary>
    Public Shared Function ApplyDocument_Output(ByVal ds As DataSet, ByVal strUpdateStatus As String, ByVal strAction As String, ByVal workQEnvironment As workQEnvironment) As Integer
        'Create connection to database
        Dim mySqlConnection As New SqlConnection(TableHandlers.GetConnectionString(workQEnvironment))
        Dim Transaction As SqlTransaction = Nothing
        Dim success As Boolean = True
        Dim intReturnValue As Integer = 0

        Try
            'Open connection. 
            mySqlConnection.Open()
            Transaction = mySqlConnection.BeginTransaction(IsolationLevel.ReadCommitted, "Document_Output")
        Catch myException As Exception
            ' Open or BeginTransaction failed; the error is rethrown before any Document_Output
            ' work starts.
            Throw myException
        End Try

        Try
            'Call update method on helper class.
            intReturnValue = TableHandlers.ApplyDsToDocument_Output(ds, strUpdateStatus, mySqlConnection, Transaction, workQEnvironment)
        Catch myException As Exception
            success = False
            ' Rolls back on the open connection so the helper's partial Document_Output work is
            ' not kept.
            Transaction.Rollback()
            'close connection
            mySqlConnection.Close()
            Throw myException
        End Try

        Try
            ' A commit failure goes to the catch below and is rethrown, so the Return is skipped.
            Transaction.Commit()
            mySqlConnection.Close()
        Catch myException As Exception
            Throw myException
        End Try

        Return intReturnValue
    End Function
    ''' <summary>
    ''' Applies ds to Document_Queue as one unit of work and returns the helper's integer when that
    ''' unit commits.
    ''' </summary>
    Public Shared Function ApplyDocument_Queue(ByVal ds As DataSet, ByVal strUpdateStatus As String, ByVal strAction As String, ByVal workQEnvironment As workQEnvironment) As Integer
        'Create connection to database
        Dim mySqlConnection As New SqlConnection(TableHandlers.GetConnectionString(workQEnvironment))
        Dim Transaction As SqlTransaction = Nothing
        Dim success As Boolean = True
        Dim intReturnValue As Integer = 0

        Try
            'Open connection. 
            mySqlConnection.Open()
            ' Transaction labelled Document_Queue at ReadCommitted, begun on the connection opened
            ' above.
            Transaction = mySqlConnection.BeginTransaction(IsolationLevel.ReadCommitted, "Document_Queue")
        Catch myException As Exception
            Throw myException
        End Try

        ' The helper is handed the transaction because SqlClient insists that commands on a
        ' connection with a pending local transaction carry it.
        Try
            'Call update method on helper class.
            intReturnValue = TableHandlers.ApplyDsToDocument_Queue(ds, strUpdateStatus, mySqlConnection, Transaction, workQEnvironment)
        Catch myException As Exception
            success = False
            Transaction.Rollback()
            'close connection
            mySqlConnection.Close()
            Throw myException
        End Try

        Try
            Transaction.Commit()
            mySqlConnection.Close()
        Catch myException As Exception
            Throw myException
        End Try

        ' Example: 5 from ApplyDsToDocument_Queue is committed and returned as 5.
        Return intReturnValue
    End Function
    ''' <summary>
    ''' Applies ds to FilterColumns; the open, begin, apply, commit and close steps run in a fixed
    ''' order inside one call.
    ''' </summary>
    Public Shared Function ApplyFilterColumns(ByVal ds As DataSet, ByVal strUpdateStatus As String, ByVal strAction As String, ByVal workQEnvironment As workQEnvironment) As Integer
        'Create connection to database
        Dim mySqlConnection As New SqlConnection(TableHandlers.GetConnectionString(workQEnvironment))
        ' Scoped to the whole method so each of the three Try blocks can reach the FilterColumns
        ' transaction.
        Dim Transaction As SqlTransaction = Nothing
        Dim success As Boolean = True
        Dim intReturnValue As Integer = 0

        Try
            'Open connection. 
            mySqlConnection.Open()
            Transaction = mySqlConnection.BeginTransaction(IsolationLevel.ReadCommitted, "FilterColumns")
        Catch myException As Exception
            Throw myException
        End Try

        Try
            'Call update method on helper class.
            intReturnValue = TableHandlers.ApplyDsToFilterColumns(ds, strUpdateStatus, mySqlConnection, Transaction, workQEnvironment)
        Catch myException As Exception
            success = False
            ' Discards FilterColumns statements from the failed helper call; it needs the
            ' connection still open, so it comes before Close.
            Transaction.Rollback()
            'close connection
            mySqlConnection.Close()
            Throw myException
        End Try

        Try
            ' Makes the FilterColumns changes permanent, and only then is the connection closed.
            Transaction.Commit()
            mySqlConnection.Close()
        Catch myException As Exception
            Throw myException
        End Try

        Return intReturnValue
    End Function
    ''' <summary>
    ''' Applies ds to Gender and hands back the helper's integer after a successful commit.
    ''' </summary>
    Public Shared Function ApplyGender(ByVal ds As DataSet, ByVal strUpdateStatus As String, ByVal strAction As String, ByVal workQEnvironment As workQEnvironment) As Integer
        'Create connection to database
        Dim mySqlConnection As New SqlConnection(TableHandlers.GetConnectionString(workQEnvironment))
        Dim Transaction As SqlTransaction = Nothing
        Dim success As Boolean = True
        Dim intReturnValue As Integer = 0

        Try
            'Open connection. 
            mySqlConnection.Open()
            ' The Gender transaction starts here; any failure in Open or in this call is rethrown
            ' just below.
            Transaction = mySqlConnection.BeginTransaction(IsolationLevel.ReadCommitted, "Gender")
        Catch myException As Exception
            Throw myException
        End Try

        Try
            'Call update method on helper class.
            intReturnValue = TableHandlers.ApplyDsToGender(ds, strUpdateStatus, mySqlConnection, Transaction, workQEnvironment)
        Catch myException As Exception
            success = False
            ' Helper threw, so the Gender transaction is rolled back before closing and
            ' rethrowing.
            Transaction.Rollback()
            'close connection
            mySqlConnection.Close()
            Throw myException
        End Try

        Try
            Transaction.Commit()
            mySqlConnection.Close()
        Catch myException As Exception
            Throw myException
        End Try

        ' Example: a helper result of 2 survives the commit and close and is returned as 2.
        Return intReturnValue
    End Function
    ''' <summary>
    ''' Applies ds to Global_Bindings; the workQEnvironment argument drives the connection string
    ''' and also goes to the helper.
    ''' </summary>
    Public Shared Function ApplyGlobal_Bindings(ByVal ds As DataSet, ByVal strUpdateStatus As String, ByVal strAction As String, ByVal workQEnvironment As workQEnvironment) As Integer
        'Create connection to database
        Dim mySqlConnection As New SqlConnection(TableHandlers.GetConnectionString(workQEnvironment))
        Dim Transaction As SqlTransaction = Nothing
        Dim success As Boolean = True
        Dim intReturnValue As Integer = 0

        Try
            'Open connection. 
            mySqlConnection.Open()
            ' ReadCommitted transaction named Global_Bindings; the helper's commands must run
            ' inside it.
            Transaction = mySqlConnection.BeginTransaction(IsolationLevel.ReadCommitted, "Global_Bindings")
        Catch myException As Exception
            Throw myException
        End Try

        Try
            'Call update method on helper class.
            intReturnValue = TableHandlers.ApplyDsToGlobal_Bindings(ds, strUpdateStatus, mySqlConnection, Transaction, workQEnvironment)
        Catch myException As Exception
            success = False
            ' Rolls back the partial Global_Bindings work so a helper exception leaves no
            ' half-applied DataSet.
            Transaction.Rollback()
            'close connection
            mySqlConnection.Close()
            Throw myException
        End Try

        Try
            ' Commits the Global_Bindings changes; closing afterwards releases the connection
            ' without undoing them.
            Transaction.Commit()
            mySqlConnection.Close()
        Catch myException As Exception
            Throw myException
        End Try

        Return intReturnValue
    End Function
    ''' <summary>
    ''' Applies ds to Group_Master under one transaction and returns the helper's integer.
    ''' </summary>
    Public Shared Function ApplyGroup_Master(ByVal ds As DataSet, ByVal strUpdateStatus As String, ByVal strAction As String, ByVal workQEnvironment As workQEnvironment) As Integer
        'Create connection to database
        Dim mySqlConnection As New SqlConnection(TableHandlers.GetConnectionString(workQEnvironment))
        Dim Transaction As SqlTransaction = Nothing
        Dim success As Boolean = True
        ' The helper's result replaces this 0 before the commit block; only a helper that returns
        ' 0 makes 0 the result.
        Dim intReturnValue As Integer = 0

        Try
            'Open connection. 
            mySqlConnection.Open()
            Transaction = mySqlConnection.BeginTransaction(IsolationLevel.ReadCommitted, "Group_Master")
        Catch myException As Exception
            Throw myException
        End Try

        ' Control passes to TableHandlers.ApplyDsToGroup_Master with the open connection and
        ' transaction; an exception from it triggers the rollback below.
        Try
            'Call update method on helper class.
            intReturnValue = TableHandlers.ApplyDsToGroup_Master(ds, strUpdateStatus, mySqlConnection, Transaction, workQEnvironment)
        Catch myException As Exception
            success = False
            Transaction.Rollback()
            'close connection
            mySqlConnection.Close()
            Throw myException
        End Try

        Try
            Transaction.Commit()
            mySqlConnection.Close()
        Catch myException As Exception
            Throw myException
        End Try

        ' Returned after Group_Master's changes have been committed and the connection closed.
        Return intReturnValue
    End Function
    ''' <summary>
    ''' Applies ds to Group_User, committing only when the helper finishes without throwing.
    ''' </summary>
    Public Shared Function ApplyGroup_User(ByVal ds As DataSet, ByVal strUpdateStatus As String, ByVal strAction As String, ByVal workQEnvironment As workQEnvironment) As Integer
        'Create connection to database
        Dim mySqlConnection As New SqlConnection(TableHandlers.GetConnectionString(workQEnvironment))
        Dim Transaction As SqlTransaction = Nothing
        Dim success As Boolean = True
        Dim intReturnValue As Integer = 0

        Try
            'Open connection. 
            mySqlConnection.Open()
            ' Transaction named Group_User; BeginTransaction on the connection opened just above.
            Transaction = mySqlConnection.BeginTransaction(IsolationLevel.ReadCommitted, "Group_User")
        Catch myException As Exception
            Throw myException
        End Try

        Try
            'Call update method on helper class.
            intReturnValue = TableHandlers.ApplyDsToGroup_User(ds, strUpdateStatus, mySqlConnection, Transaction, workQEnvironment)
        Catch myException As Exception
            success = False
            ' The Group_User rollback runs first on the open connection, then Close, then the
            ' rethrow of the helper's exception.
            Transaction.Rollback()
            'close connection
            mySqlConnection.Close()
            Throw myException
        End Try

        Try
            ' Committed before Close, since Close would roll back a pending transaction and lose
            ' the Group_User work.
            Transaction.Commit()
            mySqlConnection.Close()
        Catch myException As Exception
            Throw myException
        End Try

        Return intReturnValue
    End Function
    ''' <summary>
    ''' Applies ds to Log through TableHandlers.ApplyDsToLog inside its own ReadCommitted
    ''' transaction.
    ''' </summary>
    Public Shared Function ApplyLog(ByVal ds As DataSet, ByVal strUpdateStatus As String, ByVal strAction As String, ByVal workQEnvironment As workQEnvironment) As Integer
        'Create connection to database
        Dim mySqlConnection As New SqlConnection(TableHandlers.GetConnectionString(workQEnvironment))
        ' Stays Nothing if opening fails, but that path leaves the method at once, so no later
        ' block sees it as Nothing.
        Dim Transaction As SqlTransaction = Nothing
        Dim success As Boolean = True
        Dim intReturnValue As Integer = 0

        Try
            'Open connection. 
            mySqlConnection.Open()
            Transaction = mySqlConnection.BeginTransaction(IsolationLevel.ReadCommitted, "Log")
        Catch myException As Exception
            Throw myException
        End Try

        ' The Log helper works on the supplied connection and transaction, so whatever it writes
        ' is committed or rolled back together.
        Try
            'Call update method on helper class.
            intReturnValue = TableHandlers.ApplyDsToLog(ds, strUpdateStatus, mySqlConnection, Transaction, workQEnvironment)
        Catch myException As Exception
            success = False
            Transaction.Rollback()
            'close connection
            mySqlConnection.Close()
            Throw myException
        End Try

        Try
            Transaction.Commit()
            mySqlConnection.Close()
        Catch myException As Exception
            Throw myException
        End Try

        ' Example: helper returns 10, commit succeeds, 10 is returned; a helper exception returns
        ' nothing and is rethrown instead.
        Return intReturnValue
    End Function
    ''' <summary>
    ''' Applies ds to Note_Master and returns the helper's integer once the transaction commits.
    ''' </summary>
    Public Shared Function ApplyNote_Master(ByVal ds As DataSet, ByVal strUpdateStatus As String, ByVal strAction As String, ByVal workQEnvironment As workQEnvironment) As Integer
        'Create connection to database
        Dim mySqlConnection As New SqlConnection(TableHandlers.GetConnectionString(workQEnvironment))
        Dim Transaction As SqlTransaction = Nothing
        Dim success As Boolean = True
        Dim intReturnValue As Integer = 0

        Try
            'Open connection. 
            mySqlConnection.Open()
            ' The Note_Master label names the transaction; ReadCommitted is the isolation level
            ' for all of the helper's statements.
            Transaction = mySqlConnection.BeginTransaction(IsolationLevel.ReadCommitted, "Note_Master")
        Catch myException As Exception
            Throw myException
        End Try

        Try
            'Call update method on helper class.
            intReturnValue = TableHandlers.ApplyDsToNote_Master(ds, strUpdateStatus, mySqlConnection, Transaction, workQEnvironment)
        Catch myException As Exception
            success = False
            ' Rolls back Note_Master on a helper failure, on the connection that is still open.
            Transaction.Rollback()
            'close connection
            mySqlConnection.Close()
            Throw myException
        End Try

        Try
            ' A thrown commit is rethrown by the catch below; the caller then gets an exception,
            ' not the helper's integer.
            Transaction.Commit()
            mySqlConnection.Close()
        Catch myException As Exception
            Throw myException
        End Try

        Return intReturnValue
    End Function
    ''' <summary>
    ''' Applies ds to Object_Tag in a single transaction, the environment argument choosing the
    ''' connection string.
    ''' </summary>
    Public Shared Function ApplyObject_Tag(ByVal ds As DataSet, ByVal strUpdateStatus As String, ByVal strAction As String, ByVal workQEnvironment As workQEnvironment) As Integer
        'Create connection to database
        Dim mySqlConnection As New SqlConnection(TableHandlers.GetConnectionString(workQEnvironment))
        Dim Transaction As SqlTransaction = Nothing
        Dim success As Boolean = True
        Dim intReturnValue As Integer = 0

        Try
            'Open connection. 
            mySqlConnection.Open()
            Transaction = mySqlConnection.BeginTransaction(IsolationLevel.ReadCommitted, "Object_Tag")
        Catch myException As Exception
            ' Rethrows a failed Open or BeginTransaction; the Object_Tag helper is not reached.
            Throw myException
        End Try

        Try
            'Call update method on helper class.
            intReturnValue = TableHandlers.ApplyDsToObject_Tag(ds, strUpdateStatus, mySqlConnection, Transaction, workQEnvironment)
        Catch myException As Exception
            success = False
            Transaction.Rollback()
            'close connection
            mySqlConnection.Close()
            Throw myException
        End Try

        Try
            Transaction.Commit()
            mySqlConnection.Close()
        Catch myException As Exception
            Throw myException
        End Try

        ' Returned only on the path where the Object_Tag commit succeeded.
        Return intReturnValue
    End Function
    ''' <summary>
    ''' Applies ds to Outcome_Master and returns TableHandlers.ApplyDsToOutcome_Master's integer
    ''' after committing.
    ''' </summary>
    Public Shared Function ApplyOutcome_Master(ByVal ds As DataSet, ByVal strUpdateStatus As String, ByVal strAction As String, ByVal workQEnvironment As workQEnvironment) As Integer
        'Create connection to database
        Dim mySqlConnection As New SqlConnection(TableHandlers.GetConnectionString(workQEnvironment))
        Dim Transaction As SqlTransaction = Nothing
        Dim success As Boolean = True
        Dim intReturnValue As Integer = 0

        Try
            'Open connection. 
            mySqlConnection.Open()
            ' ReadCommitted transaction named Outcome_Master, begun only after the connection
            ' opened successfully.
            Transaction = mySqlConnection.BeginTransaction(IsolationLevel.ReadCommitted, "Outcome_Master")
        Catch myException As Exception
            Throw myException
        End Try

        Try
            'Call update method on helper class.
            intReturnValue = TableHandlers.ApplyDsToOutcome_Master(ds, strUpdateStatus, mySqlConnection, Transaction, workQEnvironment)
        Catch myException As Exception
            success = False
            ' Discards the helper's partial Outcome_Master work before the connection closes and
            ' the exception is rethrown.
            Transaction.Rollback()
            'close connection
            mySqlConnection.Close()
            Throw myException
        End Try

        Try
            Transaction.Commit()
            mySqlConnection.Close()
        Catch myException As Exception
            Throw myException
        End Try

        ' Example: 8 from the helper is stored, committed and returned as 8.
        Return intReturnValue
    End Function
    ''' <summary>
    ''' Applies ds to Permission_Level under one transaction; nothing is cached between calls, each
    ''' call opening its own connection.
    ''' </summary>
    Public Shared Function ApplyPermission_Level(ByVal ds As DataSet, ByVal strUpdateStatus As String, ByVal strAction As String, ByVal workQEnvironment As workQEnvironment) As Integer
        'Create connection to database
        Dim mySqlConnection As New SqlConnection(TableHandlers.GetConnectionString(workQEnvironment))
        ' Declared up front so the apply and commit blocks can refer to the transaction begun in
        ' the first block.
        Dim Transaction As SqlTransaction = Nothing
        Dim success As Boolean = True
        Dim intReturnValue As Integer = 0

        Try
            'Open connection. 
            mySqlConnection.Open()
            Transaction = mySqlConnection.BeginTransaction(IsolationLevel.ReadCommitted, "Permission_Level")
        Catch myException As Exception
            Throw myException
        End Try

        Try
            'Call update method on helper class.
            intReturnValue = TableHandlers.ApplyDsToPermission_Level(ds, strUpdateStatus, mySqlConnection, Transaction, workQEnvironment)
        Catch myException As Exception
            success = False
            ' Rollback for Permission_Level, placed before Close because it needs the open
            ' connection.
            Transaction.Rollback()
            'close connection
            mySqlConnection.Close()
            Throw myException
        End Try

        Try
            ' Commits Permission_Level changes; Close follows so that the commit is not undone.
            Transaction.Commit()
            mySqlConnection.Close()
        Catch myException As Exception
            Throw myException
        End Try

        Return intReturnValue
    End Function
    ''' <summary>
    ''' Applies ds to Priority and returns the helper's integer after committing.
    ''' </summary>
    Public Shared Function ApplyPriority(ByVal ds As DataSet, ByVal strUpdateStatus As String, ByVal strAction As String, ByVal workQEnvironment As workQEnvironment) As Integer
        'Create connection to database
        Dim mySqlConnection As New SqlConnection(TableHandlers.GetConnectionString(workQEnvironment))
        Dim Transaction As SqlTransaction = Nothing
        Dim success As Boolean = True
        Dim intReturnValue As Integer = 0

        Try
            'Open connection. 
            mySqlConnection.Open()
            ' Transaction named Priority at ReadCommitted; Open must already have succeeded for
            ' this call to work.
            Transaction = mySqlConnection.BeginTransaction(IsolationLevel.ReadCommitted, "Priority")
        Catch myException As Exception
            Throw myException
        End Try

        Try
            'Call update method on helper class.
            intReturnValue = TableHandlers.ApplyDsToPriority(ds, strUpdateStatus, mySqlConnection, Transaction, workQEnvironment)
        Catch myException As Exception
            success = False
            ' The helper threw, so everything it ran on the Priority transaction is rolled back
            ' here.
            Transaction.Rollback()
            'close connection
            mySqlConnection.Close()
            Throw myException
        End Try

        Try
            Transaction.Commit()
            mySqlConnection.Close()
        Catch myException As Exception
            Throw myException
        End Try

        ' Example: the helper returns 1, the commit succeeds, and 1 comes back to the caller.
        Return intReturnValue
    End Function
    ''' <summary>
    ''' Applies ds to Project_Category as one committed unit, returning the helper's integer.
    ''' </summary>
    Public Shared Function ApplyProject_Category(ByVal ds As DataSet, ByVal strUpdateStatus As String, ByVal strAction As String, ByVal workQEnvironment As workQEnvironment) As Integer
        'Create connection to database
        Dim mySqlConnection As New SqlConnection(TableHandlers.GetConnectionString(workQEnvironment))
        Dim Transaction As SqlTransaction = Nothing
        Dim success As Boolean = True
        Dim intReturnValue As Integer = 0

        Try
            'Open connection. 
            mySqlConnection.Open()
            Transaction = mySqlConnection.BeginTransaction(IsolationLevel.ReadCommitted, "Project_Category")
        Catch myException As Exception
            ' Rethrows a failure to open or begin; at this point Project_Category has not been
            ' written.
            Throw myException
        End Try

        ' ApplyDsToProject_Category runs on the connection and transaction passed to it, so its
        ' writes remain pending until the commit below.
        Try
            'Call update method on helper class.
            intReturnValue = TableHandlers.ApplyDsToProject_Category(ds, strUpdateStatus, mySqlConnection, Transaction, workQEnvironment)
        Catch myException As Exception
            success = False
            Transaction.Rollback()
            'close connection
            mySqlConnection.Close()
            Throw myException
        End Try

        Try
            ' Committing before Close keeps the Project_Category changes, which Close would
            ' otherwise roll back.
            Transaction.Commit()
            mySqlConnection.Close()
        Catch myException As Exception
            Throw myException
        End Try

        Return intReturnValue
    End Function
    ''' <summary>
    ''' Applies ds to Project_Master and returns the helper's integer when the transaction commits.
    ''' </summary>
    Public Shared Function ApplyProject_Master(ByVal ds As DataSet, ByVal strUpdateStatus As String, ByVal strAction As String, ByVal workQEnvironment As workQEnvironment) As Integer
        'Create connection to database
        Dim mySqlConnection As New SqlConnection(TableHandlers.GetConnectionString(workQEnvironment))
        Dim Transaction As SqlTransaction = Nothing
        Dim success As Boolean = True
        Dim intReturnValue As Integer = 0

        Try
            'Open connection. 
            mySqlConnection.Open()
            ' The name Project_Master labels the server-side transaction and has no effect on the
            ' isolation level.
            Transaction = mySqlConnection.BeginTransaction(IsolationLevel.ReadCommitted, "Project_Master")
        Catch myException As Exception
            Throw myException
        End Try

        Try
            'Call update method on helper class.
            intReturnValue = TableHandlers.ApplyDsToProject_Master(ds, strUpdateStatus, mySqlConnection, Transaction, workQEnvironment)
        Catch myException As Exception
            success = False
            ' Undoes the helper's uncommitted Project_Master statements, then the connection
            ' closes and the original exception is rethrown.
            Transaction.Rollback()
            'close connection
            mySqlConnection.Close()
            Throw myException
        End Try

        Try
            Transaction.Commit()
            mySqlConnection.Close()
        Catch myException As Exception
            Throw myException
        End Try

        ' Returned only after the commit and close have both succeeded for Project_Master.
        Return intReturnValue
    End Function
    ''' <summary>
    ''' Applies ds to RightClickManager_Master under its own ReadCommitted transaction.
    ''' </summary>
    Public Shared Function ApplyRightClickManager_Master(ByVal ds As DataSet, ByVal strUpdateStatus As String, ByVal strAction As String, ByVal workQEnvironment As workQEnvironment) As Integer
        'Create connection to database
        Dim mySqlConnection As New SqlConnection(TableHandlers.GetConnectionString(workQEnvironment))
        ' Held at method scope for the rollback and commit blocks; assigned only when
        ' BeginTransaction succeeds.
        Dim Transaction As SqlTransaction = Nothing
        Dim success As Boolean = True
        Dim intReturnValue As Integer = 0

        Try
            'Open connection. 
            mySqlConnection.Open()
            Transaction = mySqlConnection.BeginTransaction(IsolationLevel.ReadCommitted, "RightClickManager_Master")
        Catch myException As Exception
            Throw myException
        End Try

        Try
            'Call update method on helper class.
            intReturnValue = TableHandlers.ApplyDsToRightClickManager_Master(ds, strUpdateStatus, mySqlConnection, Transaction, workQEnvironment)
        Catch myException As Exception
            success = False
            ' On helper failure the RightClickManager_Master transaction is rolled back while the
            ' connection is open.
            Transaction.Rollback()
            'close connection
            mySqlConnection.Close()
            Throw myException
        End Try

        Try
            Transaction.Commit()
            mySqlConnection.Close()
        Catch myException As Exception
            Throw myException
        End Try

        ' Example: the helper returns 3, so 3 is committed and returned; on a helper exception
        ' this line is skipped.
        Return intReturnValue
    End Function
    ''' <summary>
    ''' Applies ds to Role_Contact, committing the helper's work only when it returns normally.
    ''' </summary>
    Public Shared Function ApplyRole_Contact(ByVal ds As DataSet, ByVal strUpdateStatus As String, ByVal strAction As String, ByVal workQEnvironment As workQEnvironment) As Integer
        'Create connection to database
        Dim mySqlConnection As New SqlConnection(TableHandlers.GetConnectionString(workQEnvironment))
        Dim Transaction As SqlTransaction = Nothing
        Dim success As Boolean = True
        Dim intReturnValue As Integer = 0

        Try
            'Open connection. 
            mySqlConnection.Open()
            ' Transaction labelled Role_Contact, begun on the freshly opened connection.
            Transaction = mySqlConnection.BeginTransaction(IsolationLevel.ReadCommitted, "Role_Contact")
        Catch myException As Exception
            Throw myException
        End Try

        Try
            'Call update method on helper class.
            intReturnValue = TableHandlers.ApplyDsToRole_Contact(ds, strUpdateStatus, mySqlConnection, Transaction, workQEnvironment)
        Catch myException As Exception
            success = False
            ' Rolls back Role_Contact before Close, since the rollback needs the connection and
            ' Close comes right after it.
            Transaction.Rollback()
            'close connection
            mySqlConnection.Close()
            Throw myException
        End Try

        Try
            ' A commit failure is caught below and rethrown, which keeps the Return from running.
            Transaction.Commit()
            mySqlConnection.Close()
        Catch myException As Exception
            Throw myException
        End Try

        Return intReturnValue
    End Function
    ''' <summary>
    ''' Applies ds to Role_Master and returns TableHandlers.ApplyDsToRole_Master's integer after
    ''' committing.
    ''' </summary>
    Public Shared Function ApplyRole_Master(ByVal ds As DataSet, ByVal strUpdateStatus As String, ByVal strAction As String, ByVal workQEnvironment As workQEnvironment) As Integer
        'Create connection to database
        Dim mySqlConnection As New SqlConnection(TableHandlers.GetConnectionString(workQEnvironment))
        Dim Transaction As SqlTransaction = Nothing
        Dim success As Boolean = True
        Dim intReturnValue As Integer = 0

        Try
            'Open connection. 
            mySqlConnection.Open()
            ' ReadCommitted transaction named Role_Master; the helper's reads see only data other
            ' sessions have committed.
            Transaction = mySqlConnection.BeginTransaction(IsolationLevel.ReadCommitted, "Role_Master")
        Catch myException As Exception
            Throw myException
        End Try

        Try
            'Call update method on helper class.
            intReturnValue = TableHandlers.ApplyDsToRole_Master(ds, strUpdateStatus, mySqlConnection, Transaction, workQEnvironment)
        Catch myException As Exception
            success = False
            ' Discards the helper's partial Role_Master work so a failure does not leave half an
            ' update in place.
            Transaction.Rollback()
            'close connection
            mySqlConnection.Close()
            Throw myException
        End Try

        Try
            Transaction.Commit()
            mySqlConnection.Close()
        Catch myException As Exception
            Throw myException
        End Try

        ' Example: 4 from the helper is committed and returned as 4.
        Return intReturnValue
    End Function
    ''' <summary>
    ''' Applies ds to Role_Project within one transaction; the environment both builds the
    ''' connection and goes to the helper.
    ''' </summary>
    Public Shared Function ApplyRole_Project(ByVal ds As DataSet, ByVal strUpdateStatus As String, ByVal strAction As String, ByVal workQEnvironment As workQEnvironment) As Integer
        'Create connection to database
        Dim mySqlConnection As New SqlConnection(TableHandlers.GetConnectionString(workQEnvironment))
        Dim Transaction As SqlTransaction = Nothing
        Dim success As Boolean = True
        Dim intReturnValue As Integer = 0

        Try
            'Open connection. 
            mySqlConnection.Open()
            Transaction = mySqlConnection.BeginTransaction(IsolationLevel.ReadCommitted, "Role_Project")
        Catch myException As Exception
            ' Passes on a failure to open or begin; Role_Project is untouched and no transaction
            ' exists to undo.
            Throw myException
        End Try

        ' The helper needs the transaction as well as the connection, because SqlClient rejects
        ' commands that omit a pending local transaction.
        Try
            'Call update method on helper class.
            intReturnValue = TableHandlers.ApplyDsToRole_Project(ds, strUpdateStatus, mySqlConnection, Transaction, workQEnvironment)
        Catch myException As Exception
            success = False
            Transaction.Rollback()
            'close connection
            mySqlConnection.Close()
            Throw myException
        End Try

        Try
            ' Commits Role_Project before Close, which would otherwise roll back the pending work.
            Transaction.Commit()
            mySqlConnection.Close()
        Catch myException As Exception
            Throw myException
        End Try

        Return intReturnValue
    End Function
    ''' <summary>
    ''' Applies ds to Role_User and returns the helper's integer after commit.
    ''' </summary>
    Public Shared Function ApplyRole_User(ByVal ds As DataSet, ByVal strUpdateStatus As String, ByVal strAction As String, ByVal workQEnvironment As workQEnvironment) As Integer
        'Create connection to database
        Dim mySqlConnection As New SqlConnection(TableHandlers.GetConnectionString(workQEnvironment))
        Dim Transaction As SqlTransaction = Nothing
        Dim success As Boolean = True
        Dim intReturnValue As Integer = 0

        Try
            'Open connection. 
            mySqlConnection.Open()
            ' Transaction named Role_User at ReadCommitted, begun only after Open succeeded.
            Transaction = mySqlConnection.BeginTransaction(IsolationLevel.ReadCommitted, "Role_User")
        Catch myException As Exception
            Throw myException
        End Try

        Try
            'Call update method on helper class.
            intReturnValue = TableHandlers.ApplyDsToRole_User(ds, strUpdateStatus, mySqlConnection, Transaction, workQEnvironment)
        Catch myException As Exception
            success = False
            ' Helper failure: the Role_User transaction is rolled back, then the connection is
            ' closed and the exception is rethrown.
            Transaction.Rollback()
            'close connection
            mySqlConnection.Close()
            Throw myException
        End Try

        Try
            Transaction.Commit()
            mySqlConnection.Close()
        Catch myException As Exception
            Throw myException
        End Try

        ' Reached only after the Role_User commit; a caller that receives this value knows the
        ' changes were committed.
        Return intReturnValue
    End Function
    ''' <summary>
    ''' Applies ds to Source through TableHandlers.ApplyDsToSource in a single transaction.
    ''' </summary>
    Public Shared Function ApplySource(ByVal ds As DataSet, ByVal strUpdateStatus As String, ByVal strAction As String, ByVal workQEnvironment As workQEnvironment) As Integer
        'Create connection to database
        Dim mySqlConnection As New SqlConnection(TableHandlers.GetConnectionString(workQEnvironment))
        Dim Transaction As SqlTransaction = Nothing
        Dim success As Boolean = True
        ' Only a starting value; the helper's result replaces it before the commit.
        Dim intReturnValue As Integer = 0

        Try
            'Open connection. 
            mySqlConnection.Open()
            Transaction = mySqlConnection.BeginTransaction(IsolationLevel.ReadCommitted, "Source")
        Catch myException As Exception
            Throw myException
        End Try

        Try
            'Call update method on helper class.
            intReturnValue = TableHandlers.ApplyDsToSource(ds, strUpdateStatus, mySqlConnection, Transaction, workQEnvironment)
        Catch myException As Exception
            success = False
            ' Rolls back the Source transaction while the connection is still open, discarding the
            ' helper's partial work.
            Transaction.Rollback()
            'close connection
            mySqlConnection.Close()
            Throw myException
        End Try

        Try
            Transaction.Commit()
            mySqlConnection.Close()
        Catch myException As Exception
            Throw myException
        End Try

        ' Example: the helper returns 11, the commit succeeds, and 11 is returned.
        Return intReturnValue
    End Function
    ''' <summary>
    ''' Applies ds to Studio_Tool_Category and returns the helper's integer once committed.
    ''' </summary>
    Public Shared Function ApplyStudio_Tool_Category(ByVal ds As DataSet, ByVal strUpdateStatus As String, ByVal strAction As String, ByVal workQEnvironment As workQEnvironment) As Integer
        'Create connection to database
        Dim mySqlConnection As New SqlConnection(TableHandlers.GetConnectionString(workQEnvironment))
        Dim Transaction As SqlTransaction = Nothing
        Dim success As Boolean = True
        Dim intReturnValue As Integer = 0

        Try
            'Open connection. 
            mySqlConnection.Open()
            ' The Studio_Tool_Category label names the transaction begun on the connection opened
            ' above.
            Transaction = mySqlConnection.BeginTransaction(IsolationLevel.ReadCommitted, "Studio_Tool_Category")
        Catch myException As Exception
            Throw myException
        End Try

        Try
            'Call update method on helper class.
            intReturnValue = TableHandlers.ApplyDsToStudio_Tool_Category(ds, strUpdateStatus, mySqlConnection, Transaction, workQEnvironment)
        Catch myException As Exception
            success = False
            ' Discards what the helper ran against Studio_Tool_Category before it threw.
            Transaction.Rollback()
            'close connection
            mySqlConnection.Close()
            Throw myException
        End Try

        Try
            ' Commits first, because closing with the transaction still pending would roll the
            ' changes back.
            Transaction.Commit()
            mySqlConnection.Close()
        Catch myException As Exception
            Throw myException
        End Try

        Return intReturnValue
    End Function
    ''' <summary>
    ''' Applies ds to Studio_Toolbox_Detail as one all-or-nothing unit of work.
    ''' </summary>
    Public Shared Function ApplyStudio_Toolbox_Detail(ByVal ds As DataSet, ByVal strUpdateStatus As String, ByVal strAction As String, ByVal workQEnvironment As workQEnvironment) As Integer
        'Create connection to database
        Dim mySqlConnection As New SqlConnection(TableHandlers.GetConnectionString(workQEnvironment))
        Dim Transaction As SqlTransaction = Nothing
        Dim success As Boolean = True
        Dim intReturnValue As Integer = 0

        Try
            'Open connection. 
            mySqlConnection.Open()
            Transaction = mySqlConnection.BeginTransaction(IsolationLevel.ReadCommitted, "Studio_Toolbox_Detail")
        Catch myException As Exception
            ' A failed Open or BeginTransaction is rethrown here, before the Studio_Toolbox_Detail
            ' helper is called.
            Throw myException
        End Try

        ' The helper's commands run in the transaction passed in, so nothing it writes is
        ' permanent until the commit below.
        Try
            'Call update method on helper class.
            intReturnValue = TableHandlers.ApplyDsToStudio_Toolbox_Detail(ds, strUpdateStatus, mySqlConnection, Transaction, workQEnvironment)
        Catch myException As Exception
            success = False
            Transaction.Rollback()
            'close connection
            mySqlConnection.Close()
            Throw myException
        End Try

        Try
            Transaction.Commit()
            mySqlConnection.Close()
        Catch myException As Exception
            Throw myException
        End Try

        ' Example: helper result 2 passes through the commit and close and is returned as 2.
        Return intReturnValue
    End Function
    ''' <summary>
    ''' Applies ds to Studio_Toolbox_GBinding_XRef and returns the helper's integer after a
    ''' successful commit.
    ''' </summary>
    Public Shared Function ApplyStudio_Toolbox_GBinding_XRef(ByVal ds As DataSet, ByVal strUpdateStatus As String, ByVal strAction As String, ByVal workQEnvironment As workQEnvironment) As Integer
        'Create connection to database
        Dim mySqlConnection As New SqlConnection(TableHandlers.GetConnectionString(workQEnvironment))
        ' Method-scoped so the later blocks can reach the transaction; set only if
        ' BeginTransaction returns.
        Dim Transaction As SqlTransaction = Nothing
        Dim success As Boolean = True
        Dim intReturnValue As Integer = 0

        Try
            'Open connection. 
            mySqlConnection.Open()
            Transaction = mySqlConnection.BeginTransaction(IsolationLevel.ReadCommitted, "Studio_Toolbox_GBinding_XRef")
        Catch myException As Exception
            Throw myException
        End Try

        Try
            'Call update method on helper class.
            intReturnValue = TableHandlers.ApplyDsToStudio_Toolbox_GBinding_XRef(ds, strUpdateStatus, mySqlConnection, Transaction, workQEnvironment)
        Catch myException As Exception
            success = False
            ' Rolls back Studio_Toolbox_GBinding_XRef on helper failure, ahead of Close and the
            ' rethrow.
            Transaction.Rollback()
            'close connection
            mySqlConnection.Close()
            Throw myException
        End Try

        Try
            ' Makes the Studio_Toolbox_GBinding_XRef changes durable before the connection is
            ' released.
            Transaction.Commit()
            mySqlConnection.Close()
        Catch myException As Exception
            Throw myException
        End Try

        Return intReturnValue
    End Function
    ''' <summary>
    ''' Applies ds to Studio_Toolbox_Group under its own ReadCommitted transaction.
    ''' </summary>
    Public Shared Function ApplyStudio_Toolbox_Group(ByVal ds As DataSet, ByVal strUpdateStatus As String, ByVal strAction As String, ByVal workQEnvironment As workQEnvironment) As Integer
        'Create connection to database
        Dim mySqlConnection As New SqlConnection(TableHandlers.GetConnectionString(workQEnvironment))
        Dim Transaction As SqlTransaction = Nothing
        Dim success As Boolean = True
        Dim intReturnValue As Integer = 0

        Try
            'Open connection. 
            mySqlConnection.Open()
            ' Transaction named Studio_Toolbox_Group, begun immediately after the connection
            ' opened.
            Transaction = mySqlConnection.BeginTransaction(IsolationLevel.ReadCommitted, "Studio_Toolbox_Group")
        Catch myException As Exception
            Throw myException
        End Try

        Try
            'Call update method on helper class.
            intReturnValue = TableHandlers.ApplyDsToStudio_Toolbox_Group(ds, strUpdateStatus, mySqlConnection, Transaction, workQEnvironment)
        Catch myException As Exception
            success = False
            ' Helper threw, so its uncommitted Studio_Toolbox_Group statements are discarded here.
            Transaction.Rollback()
            'close connection
            mySqlConnection.Close()
            Throw myException
        End Try

        Try
            Transaction.Commit()
            mySqlConnection.Close()
        Catch myException As Exception
            Throw myException
        End Try

        ' Returned only after the Studio_Toolbox_Group commit succeeded.
        Return intReturnValue
    End Function
    ''' <summary>
    ''' Applies ds to Studio_Toolbox_Tools, committing only if the helper returns without throwing.
    ''' </summary>
    Public Shared Function ApplyStudio_Toolbox_Tools(ByVal ds As DataSet, ByVal strUpdateStatus As String, ByVal strAction As String, ByVal workQEnvironment As workQEnvironment) As Integer
        'Create connection to database
        Dim mySqlConnection As New SqlConnection(TableHandlers.GetConnectionString(workQEnvironment))
        Dim Transaction As SqlTransaction = Nothing
        Dim success As Boolean = True
        Dim intReturnValue As Integer = 0

        Try
            'Open connection. 
            mySqlConnection.Open()
            Transaction = mySqlConnection.BeginTransaction(IsolationLevel.ReadCommitted, "Studio_Toolbox_Tools")
        Catch myException As Exception
            ' Rethrows a failure to open or begin; the Studio_Toolbox_Tools helper is not called.
            Throw myException
        End Try

        ' The supplied transaction ties every command the helper runs on Studio_Toolbox_Tools to
        ' one commit or rollback.
        Try
            'Call update method on helper class.
            intReturnValue = TableHandlers.ApplyDsToStudio_Toolbox_Tools(ds, strUpdateStatus, mySqlConnection, Transaction, workQEnvironment)
        Catch myException As Exception
            success = False
            Transaction.Rollback()
            'close connection
            mySqlConnection.Close()
            Throw myException
        End Try

        Try
            ' A commit failure here goes to the catch below and is rethrown instead of returning
            ' the value.
            Transaction.Commit()
            mySqlConnection.Close()
        Catch myException As Exception
            Throw myException
        End Try

        Return intReturnValue
    End Function
    ''' <summary>
    ''' Applies ds to Studio_Toolbox_Type and returns TableHandlers.ApplyDsToStudio_Toolbox_Type's
    ''' integer.
    ''' </summary>
    Public Shared Function ApplyStudio_Toolbox_Type(ByVal ds As DataSet, ByVal strUpdateStatus As String, ByVal strAction As String, ByVal workQEnvironment As workQEnvironment) As Integer
        'Create connection to database
        Dim mySqlConnection As New SqlConnection(TableHandlers.GetConnectionString(workQEnvironment))
        Dim Transaction As SqlTransaction = Nothing
        Dim success As Boolean = True
        Dim intReturnValue As Integer = 0

        Try
            'Open connection. 
            mySqlConnection.Open()
            ' ReadCommitted transaction labelled Studio_Toolbox_Type; begun only on an open
            ' connection.
            Transaction = mySqlConnection.BeginTransaction(IsolationLevel.ReadCommitted, "Studio_Toolbox_Type")
        Catch myException As Exception
            Throw myException
        End Try

        Try
            'Call update method on helper class.
            intReturnValue = TableHandlers.ApplyDsToStudio_Toolbox_Type(ds, strUpdateStatus, mySqlConnection, Transaction, workQEnvironment)
        Catch myException As Exception
            success = False
            ' The rollback needs the open connection, which is why it runs before the connection
            ' is closed.
            Transaction.Rollback()
            'close connection
            mySqlConnection.Close()
            Throw myException
        End Try

        Try
            Transaction.Commit()
            mySqlConnection.Close()
        Catch myException As Exception
            Throw myException
        End Try

        ' Example: the helper returns 6, the commit succeeds, and 6 is returned.
        Return intReturnValue
    End Function
    ''' <summary>
    ''' Applies ds to Tag in one transaction, the caller's environment choosing the connection
    ''' string.
    ''' </summary>
    Public Shared Function ApplyTag(ByVal ds As DataSet, ByVal strUpdateStatus As String, ByVal strAction As String, ByVal workQEnvironment As workQEnvironment) As Integer
        'Create connection to database
        Dim mySqlConnection As New SqlConnection(TableHandlers.GetConnectionString(workQEnvironment))
        ' Assigned inside the first Try and used by both later blocks, so it lives at method
        ' scope.
        Dim Transaction As SqlTransaction = Nothing
        Dim success As Boolean = True
        Dim intReturnValue As Integer = 0

        Try
            'Open connection. 
            mySqlConnection.Open()
            Transaction = mySqlConnection.BeginTransaction(IsolationLevel.ReadCommitted, "Tag")
        Catch myException As Exception
            Throw myException
        End Try

        Try
            'Call update method on helper class.
            intReturnValue = TableHandlers.ApplyDsToTag(ds, strUpdateStatus, mySqlConnection, Transaction, workQEnvironment)
        Catch myException As Exception
            success = False
            ' Discards the helper's partial Tag work, then the connection closes and the exception
            ' is rethrown.
            Transaction.Rollback()
            'close connection
            mySqlConnection.Close()
            Throw myException
        End Try

        Try
            ' Commit precedes Close so the Tag changes are not rolled back by closing the
            ' connection.
            Transaction.Commit()
            mySqlConnection.Close()
        Catch myException As Exception
            Throw myException
        End Try

        Return intReturnValue
    End Function
    ''' <summary>
    ''' Applies ds to Tag_Weight and returns the helper's integer after commit.
    ''' </summary>
    Public Shared Function ApplyTag_Weight(ByVal ds As DataSet, ByVal strUpdateStatus As String, ByVal strAction As String, ByVal workQEnvironment As workQEnvironment) As Integer
        'Create connection to database
        Dim mySqlConnection As New SqlConnection(TableHandlers.GetConnectionString(workQEnvironment))
        Dim Transaction As SqlTransaction = Nothing
        Dim success As Boolean = True
        Dim intReturnValue As Integer = 0

        Try
            'Open connection. 
            mySqlConnection.Open()
            ' Transaction named Tag_Weight at ReadCommitted, started on the connection opened
            ' above.
            Transaction = mySqlConnection.BeginTransaction(IsolationLevel.ReadCommitted, "Tag_Weight")
        Catch myException As Exception
            Throw myException
        End Try

        Try
            'Call update method on helper class.
            intReturnValue = TableHandlers.ApplyDsToTag_Weight(ds, strUpdateStatus, mySqlConnection, Transaction, workQEnvironment)
        Catch myException As Exception
            success = False
            ' Rolls back Tag_Weight after a helper failure so the table keeps its state from
            ' before the call.
            Transaction.Rollback()
            'close connection
            mySqlConnection.Close()
            Throw myException
        End Try

        Try
            Transaction.Commit()
            mySqlConnection.Close()
        Catch myException As Exception
            Throw myException
        End Try

        ' Example: 2 from ApplyDsToTag_Weight is committed and returned as 2.
        Return intReturnValue
    End Function
    ''' <summary>
    ''' Applies ds to Task_Detail under one transaction; each call opens and uses its own
    ''' connection.
    ''' </summary>
    Public Shared Function ApplyTask_Detail(ByVal ds As DataSet, ByVal strUpdateStatus As String, ByVal strAction As String, ByVal workQEnvironment As workQEnvironment) As Integer
        'Create connection to database
        Dim mySqlConnection As New SqlConnection(TableHandlers.GetConnectionString(workQEnvironment))
        Dim Transaction As SqlTransaction = Nothing
        Dim success As Boolean = True
        Dim intReturnValue As Integer = 0

        Try
            'Open connection. 
            mySqlConnection.Open()
            Transaction = mySqlConnection.BeginTransaction(IsolationLevel.ReadCommitted, "Task_Detail")
        Catch myException As Exception
            ' A failed Open or BeginTransaction is rethrown; the Task_Detail helper is not
            ' reached.
            Throw myException
        End Try

        ' The helper receives the live transaction so its writes to Task_Detail stay uncommitted
        ' until the commit below.
        Try
            'Call update method on helper class.
            intReturnValue = TableHandlers.ApplyDsToTask_Detail(ds, strUpdateStatus, mySqlConnection, Transaction, workQEnvironment)
        Catch myException As Exception
            success = False
            Transaction.Rollback()
            'close connection
            mySqlConnection.Close()
            Throw myException
        End Try

        Try
            ' Commits the Task_Detail changes before the connection is closed on the next line.
            Transaction.Commit()
            mySqlConnection.Close()
        Catch myException As Exception
            Throw myException
        End Try

        Return intReturnValue
    End Function
    ''' <summary>
    ''' Applies ds to Task_Master and returns the helper's integer once committed.
    ''' </summary>
    Public Shared Function ApplyTask_Master(ByVal ds As DataSet, ByVal strUpdateStatus As String, ByVal strAction As String, ByVal workQEnvironment As workQEnvironment) As Integer
        'Create connection to database
        Dim mySqlConnection As New SqlConnection(TableHandlers.GetConnectionString(workQEnvironment))
        Dim Transaction As SqlTransaction = Nothing
        Dim success As Boolean = True
        Dim intReturnValue As Integer = 0

        Try
            'Open connection. 
            mySqlConnection.Open()
            ' ReadCommitted transaction named Task_Master, begun right after Open.
            Transaction = mySqlConnection.BeginTransaction(IsolationLevel.ReadCommitted, "Task_Master")
        Catch myException As Exception
            Throw myException
        End Try

        Try
            'Call update method on helper class.
            intReturnValue = TableHandlers.ApplyDsToTask_Master(ds, strUpdateStatus, mySqlConnection, Transaction, workQEnvironment)
        Catch myException As Exception
            success = False
            ' Undoes the Task_Master statements the helper ran before throwing.
            Transaction.Rollback()
            'close connection
            mySqlConnection.Close()
            Throw myException
        End Try

        Try
            Transaction.Commit()
            mySqlConnection.Close()
        Catch myException As Exception
            Throw myException
        End Try

        ' Returned only after the Task_Master commit and close have succeeded.
        Return intReturnValue
    End Function
    ''' <summary>
    ''' Applies ds to Task_Reasons in a single transaction and returns the helper's integer.
    ''' </summary>
    Public Shared Function ApplyTask_Reasons(ByVal ds As DataSet, ByVal strUpdateStatus As String, ByVal strAction As String, ByVal workQEnvironment As workQEnvironment) As Integer
        'Create connection to database
        Dim mySqlConnection As New SqlConnection(TableHandlers.GetConnectionString(workQEnvironment))
        Dim Transaction As SqlTransaction = Nothing
        Dim success As Boolean = True
        ' Only a starting value; the helper's result is stored here before the commit block runs.
        Dim intReturnValue As Integer = 0

        Try
            'Open connection. 
            mySqlConnection.Open()
            Transaction = mySqlConnection.BeginTransaction(IsolationLevel.ReadCommitted, "Task_Reasons")
        Catch myException As Exception
            Throw myException
        End Try

        Try
            'Call update method on helper class.
            intReturnValue = TableHandlers.ApplyDsToTask_Reasons(ds, strUpdateStatus, mySqlConnection, Transaction, workQEnvironment)
        Catch myException As Exception
            success = False
            ' Rolls back Task_Reasons on the open connection, so a helper exception leaves no
            ' partial changes.
            Transaction.Rollback()
            'close connection
            mySqlConnection.Close()
            Throw myException
        End Try

        Try
            Transaction.Commit()
            mySqlConnection.Close()
        Catch myException As Exception
            Throw myException
        End Try

        ' Example: helper returns 1, the commit succeeds, and 1 is returned.
        Return intReturnValue
    End Function
    ''' <summary>
    ''' Applies ds to Template_Master, committing only when the helper finishes normally.
    ''' </summary>
    Public Shared Function ApplyTemplate_Master(ByVal ds As DataSet, ByVal strUpdateStatus As String, ByVal strAction As String, ByVal workQEnvironment As workQEnvironment) As Integer
        'Create connection to database
        Dim mySqlConnection As New SqlConnection(TableHandlers.GetConnectionString(workQEnvironment))
        Dim Transaction As SqlTransaction = Nothing
        Dim success As Boolean = True
        Dim intReturnValue As Integer = 0

        Try
            'Open connection. 
            mySqlConnection.Open()
            ' Transaction labelled Template_Master; Open must have succeeded before this call.
            Transaction = mySqlConnection.BeginTransaction(IsolationLevel.ReadCommitted, "Template_Master")
        Catch myException As Exception
            Throw myException
        End Try

        Try
            'Call update method on helper class.
            intReturnValue = TableHandlers.ApplyDsToTemplate_Master(ds, strUpdateStatus, mySqlConnection, Transaction, workQEnvironment)
        Catch myException As Exception
            success = False
            ' Discards partial Template_Master work before Close and the rethrow of the helper's
            ' exception.
            Transaction.Rollback()
            'close connection
            mySqlConnection.Close()
            Throw myException
        End Try

        Try
            ' Commit must come first, because closing with a pending transaction rolls it back.
            Transaction.Commit()
            mySqlConnection.Close()
        Catch myException As Exception
            Throw myException
        End Try

        Return intReturnValue
    End Function
    ''' <summary>
    ''' Applies ds to TimeSheet_Master and returns TableHandlers.ApplyDsToTimeSheet_Master's
    ''' integer.
    ''' </summary>
    Public Shared Function ApplyTimeSheet_Master(ByVal ds As DataSet, ByVal strUpdateStatus As String, ByVal strAction As String, ByVal workQEnvironment As workQEnvironment) As Integer
        'Create connection to database
        Dim mySqlConnection As New SqlConnection(TableHandlers.GetConnectionString(workQEnvironment))
        Dim Transaction As SqlTransaction = Nothing
        Dim success As Boolean = True
        Dim intReturnValue As Integer = 0

        Try
            'Open connection. 
            mySqlConnection.Open()
            Transaction = mySqlConnection.BeginTransaction(IsolationLevel.ReadCommitted, "TimeSheet_Master")
        Catch myException As Exception
            ' Rethrows a failure to open or begin; TimeSheet_Master is untouched.
            Throw myException
        End Try

        ' The helper must issue its commands inside this transaction, which is why it receives it
        ' along with the connection.
        Try
            'Call update method on helper class.
            intReturnValue = TableHandlers.ApplyDsToTimeSheet_Master(ds, strUpdateStatus, mySqlConnection, Transaction, workQEnvironment)
        Catch myException As Exception
            success = False
            Transaction.Rollback()
            'close connection
            mySqlConnection.Close()
            Throw myException
        End Try

        Try
            Transaction.Commit()
            mySqlConnection.Close()
        Catch myException As Exception
            Throw myException
        End Try

        ' Example: 7 from the helper is committed and returned as 7.
        Return intReturnValue
    End Function
    ''' <summary>
    ''' Applies ds to TimeSheet_Record under one ReadCommitted transaction.
    ''' </summary>
    Public Shared Function ApplyTimeSheet_Record(ByVal ds As DataSet, ByVal strUpdateStatus As String, ByVal strAction As String, ByVal workQEnvironment As workQEnvironment) As Integer
        'Create connection to database
        Dim mySqlConnection As New SqlConnection(TableHandlers.GetConnectionString(workQEnvironment))
        Dim Transaction As SqlTransaction = Nothing
        Dim success As Boolean = True
        Dim intReturnValue As Integer = 0

        Try
            'Open connection. 
            mySqlConnection.Open()
            ' The TimeSheet_Record label names the server-side transaction and does not change
            ' isolation.
            Transaction = mySqlConnection.BeginTransaction(IsolationLevel.ReadCommitted, "TimeSheet_Record")
        Catch myException As Exception
            Throw myException
        End Try

        Try
            'Call update method on helper class.
            intReturnValue = TableHandlers.ApplyDsToTimeSheet_Record(ds, strUpdateStatus, mySqlConnection, Transaction, workQEnvironment)
        Catch myException As Exception
            success = False
            ' Rolls back the helper's uncommitted TimeSheet_Record statements while the connection
            ' is still open.
            Transaction.Rollback()
            'close connection
            mySqlConnection.Close()
            Throw myException
        End Try

        Try
            Transaction.Commit()
            mySqlConnection.Close()
        Catch myException As Exception
            Throw myException
        End Try

        ' Returned only when the helper, the commit and the close all succeeded.
        Return intReturnValue
    End Function
    ''' <summary>
    ''' Applies ds to TimeSheet_Record_Type and returns the helper's integer after commit.
    ''' </summary>
    Public Shared Function ApplyTimeSheet_Record_Type(ByVal ds As DataSet, ByVal strUpdateStatus As String, ByVal strAction As String, ByVal workQEnvironment As workQEnvironment) As Integer
        'Create connection to database
        Dim mySqlConnection As New SqlConnection(TableHandlers.GetConnectionString(workQEnvironment))
        ' Method-scoped transaction reference, assigned only when BeginTransaction succeeds.
        Dim Transaction As SqlTransaction = Nothing
        Dim success As Boolean = True
        Dim intReturnValue As Integer = 0

        Try
            'Open connection. 
            mySqlConnection.Open()
            Transaction = mySqlConnection.BeginTransaction(IsolationLevel.ReadCommitted, "TimeSheet_Record_Type")
        Catch myException As Exception
            Throw myException
        End Try

        Try
            'Call update method on helper class.
            intReturnValue = TableHandlers.ApplyDsToTimeSheet_Record_Type(ds, strUpdateStatus, mySqlConnection, Transaction, workQEnvironment)
        Catch myException As Exception
            success = False
            ' Helper failure: rollback first, then the connection is closed, then the exception is
            ' rethrown.
            Transaction.Rollback()
            'close connection
            mySqlConnection.Close()
            Throw myException
        End Try

        Try
            ' Commits TimeSheet_Record_Type changes; the close that follows does not undo them.
            Transaction.Commit()
            mySqlConnection.Close()
        Catch myException As Exception
            Throw myException
        End Try

        Return intReturnValue
    End Function
    ''' <summary>
    ''' Applies ds to Title in a single transaction, returning TableHandlers.ApplyDsToTitle's
    ''' integer.
    ''' </summary>
    Public Shared Function ApplyTitle(ByVal ds As DataSet, ByVal strUpdateStatus As String, ByVal strAction As String, ByVal workQEnvironment As workQEnvironment) As Integer
        'Create connection to database
        Dim mySqlConnection As New SqlConnection(TableHandlers.GetConnectionString(workQEnvironment))
        Dim Transaction As SqlTransaction = Nothing
        Dim success As Boolean = True
        Dim intReturnValue As Integer = 0

        Try
            'Open connection. 
            mySqlConnection.Open()
            ' Transaction named Title at ReadCommitted, begun on the connection just opened.
            Transaction = mySqlConnection.BeginTransaction(IsolationLevel.ReadCommitted, "Title")
        Catch myException As Exception
            Throw myException
        End Try

        Try
            'Call update method on helper class.
            intReturnValue = TableHandlers.ApplyDsToTitle(ds, strUpdateStatus, mySqlConnection, Transaction, workQEnvironment)
        Catch myException As Exception
            success = False
            ' Discards the helper's partial Title work on the still-open connection.
            Transaction.Rollback()
            'close connection
            mySqlConnection.Close()
            Throw myException
        End Try

        Try
            Transaction.Commit()
            mySqlConnection.Close()
        Catch myException As Exception
            Throw myException
        End Try

        ' Example: the helper returns 5, the commit and close succeed, and 5 is returned.
        Return intReturnValue
    End Function
    ''' <summary>
    ''' Applies ds to User_Activity, committing only when the helper returns without throwing.
    ''' </summary>
    Public Shared Function ApplyUser_Activity(ByVal ds As DataSet, ByVal strUpdateStatus As String, ByVal strAction As String, ByVal workQEnvironment As workQEnvironment) As Integer
        'Create connection to database
        Dim mySqlConnection As New SqlConnection(TableHandlers.GetConnectionString(workQEnvironment))
        Dim Transaction As SqlTransaction = Nothing
        Dim success As Boolean = True
        Dim intReturnValue As Integer = 0

        Try
            'Open connection. 
            mySqlConnection.Open()
            Transaction = mySqlConnection.BeginTransaction(IsolationLevel.ReadCommitted, "User_Activity")
        Catch myException As Exception
            ' A failed Open or BeginTransaction is rethrown before any User_Activity work starts.
            Throw myException
        End Try

        ' The helper is handed the transaction because SqlClient requires commands on this
        ' connection to carry the pending transaction.
        Try
            'Call update method on helper class.
            intReturnValue = TableHandlers.ApplyDsToUser_Activity(ds, strUpdateStatus, mySqlConnection, Transaction, workQEnvironment)
        Catch myException As Exception
            success = False
            Transaction.Rollback()
            'close connection
            mySqlConnection.Close()
            Throw myException
        End Try

        Try
            ' A failure to commit User_Activity is rethrown by the catch below, and the Return is
            ' skipped.
            Transaction.Commit()
            mySqlConnection.Close()
        Catch myException As Exception
            Throw myException
        End Try

        Return intReturnValue
    End Function
    ''' <summary>
    ''' Applies ds to User_Docking_Controls and returns the helper's integer after committing.
    ''' </summary>
    Public Shared Function ApplyUser_Docking_Controls(ByVal ds As DataSet, ByVal strUpdateStatus As String, ByVal strAction As String, ByVal workQEnvironment As workQEnvironment) As Integer
        'Create connection to database
        Dim mySqlConnection As New SqlConnection(TableHandlers.GetConnectionString(workQEnvironment))
        Dim Transaction As SqlTransaction = Nothing
        Dim success As Boolean = True
        Dim intReturnValue As Integer = 0

        Try
            'Open connection. 
            mySqlConnection.Open()
            ' ReadCommitted transaction labelled User_Docking_Controls, begun only after Open.
            Transaction = mySqlConnection.BeginTransaction(IsolationLevel.ReadCommitted, "User_Docking_Controls")
        Catch myException As Exception
            Throw myException
        End Try

        Try
            'Call update method on helper class.
            intReturnValue = TableHandlers.ApplyDsToUser_Docking_Controls(ds, strUpdateStatus, mySqlConnection, Transaction, workQEnvironment)
        Catch myException As Exception
            success = False
            ' Rolls back User_Docking_Controls so a helper exception leaves the table as it was.
            Transaction.Rollback()
            'close connection
            mySqlConnection.Close()
            Throw myException
        End Try

        Try
            Transaction.Commit()
            mySqlConnection.Close()
        Catch myException As Exception
            Throw myException
        End Try

        ' Example: 3 from the helper is committed and returned as 3.
        Return intReturnValue
    End Function
    ''' <summary>
    ''' Applies ds to User_Filter in one transaction; the environment argument builds the connection
    ''' string and also goes to the helper.
    ''' </summary>
    Public Shared Function ApplyUser_Filter(ByVal ds As DataSet, ByVal strUpdateStatus As String, ByVal strAction As String, ByVal workQEnvironment As workQEnvironment) As Integer
        'Create connection to database
        Dim mySqlConnection As New SqlConnection(TableHandlers.GetConnectionString(workQEnvironment))
        ' Held at method scope for the later rollback and commit, and assigned only when
        ' BeginTransaction succeeds.
        Dim Transaction As SqlTransaction = Nothing
        Dim success As Boolean = True
        Dim intReturnValue As Integer = 0

        Try
            'Open connection. 
            mySqlConnection.Open()
            Transaction = mySqlConnection.BeginTransaction(IsolationLevel.ReadCommitted, "User_Filter")
        Catch myException As Exception
            Throw myException
        End Try

        Try
            'Call update method on helper class.
            intReturnValue = TableHandlers.ApplyDsToUser_Filter(ds, strUpdateStatus, mySqlConnection, Transaction, workQEnvironment)
        Catch myException As Exception
            success = False
            ' Discards the helper's uncommitted User_Filter statements before the connection
            ' closes.
            Transaction.Rollback()
            'close connection
            mySqlConnection.Close()
            Throw myException
        End Try

        Try
            ' Commits User_Filter before Close, which would otherwise roll the work back.
            Transaction.Commit()
            mySqlConnection.Close()
        Catch myException As Exception
            Throw myException
        End Try

        Return intReturnValue
    End Function
    ''' <summary>
    ''' Applies ds to User_Location and returns the helper's integer once committed.
    ''' </summary>
    Public Shared Function ApplyUser_Location(ByVal ds As DataSet, ByVal strUpdateStatus As String, ByVal strAction As String, ByVal workQEnvironment As workQEnvironment) As Integer
        'Create connection to database
        Dim mySqlConnection As New SqlConnection(TableHandlers.GetConnectionString(workQEnvironment))
        Dim Transaction As SqlTransaction = Nothing
        Dim success As Boolean = True
        Dim intReturnValue As Integer = 0

        Try
            'Open connection. 
            mySqlConnection.Open()
            ' Transaction named User_Location, begun on the connection opened above at
            ' ReadCommitted.
            Transaction = mySqlConnection.BeginTransaction(IsolationLevel.ReadCommitted, "User_Location")
        Catch myException As Exception
            Throw myException
        End Try

        Try
            'Call update method on helper class.
            intReturnValue = TableHandlers.ApplyDsToUser_Location(ds, strUpdateStatus, mySqlConnection, Transaction, workQEnvironment)
        Catch myException As Exception
            success = False
            ' Helper threw: the User_Location transaction is rolled back, the connection closed,
            ' and the exception rethrown.
            Transaction.Rollback()
            'close connection
            mySqlConnection.Close()
            Throw myException
        End Try

        Try
            Transaction.Commit()
            mySqlConnection.Close()
        Catch myException As Exception
            Throw myException
        End Try

        ' Returned only after the User_Location commit.
        Return intReturnValue
    End Function
    ''' <summary>
    ''' Applies ds to User_Master under its own transaction and returns
    ''' TableHandlers.ApplyDsToUser_Master's integer.
    ''' </summary>
    Public Shared Function ApplyUser_Master(ByVal ds As DataSet, ByVal strUpdateStatus As String, ByVal strAction As String, ByVal workQEnvironment As workQEnvironment) As Integer
        'Create connection to database
        Dim mySqlConnection As New SqlConnection(TableHandlers.GetConnectionString(workQEnvironment))
        Dim Transaction As SqlTransaction = Nothing
        Dim success As Boolean = True
        Dim intReturnValue As Integer = 0

        Try
            'Open connection. 
            mySqlConnection.Open()
            Transaction = mySqlConnection.BeginTransaction(IsolationLevel.ReadCommitted, "User_Master")
        Catch myException As Exception
            ' Rethrows a failure to open or begin; User_Master has not been written.
            Throw myException
        End Try

        ' The helper's work on User_Master stays pending inside this transaction until the commit
        ' below.
        Try
            'Call update method on helper class.
            intReturnValue = TableHandlers.ApplyDsToUser_Master(ds, strUpdateStatus, mySqlConnection, Transaction, workQEnvironment)
        Catch myException As Exception
            success = False
            Transaction.Rollback()
            'close connection
            mySqlConnection.Close()
            Throw myException
        End Try

        Try
            Transaction.Commit()
            mySqlConnection.Close()
        Catch myException As Exception
            Throw myException
        End Try

        ' Example: helper result 1 is committed and returned as 1; a helper exception leaves
        ' through the rethrow instead.
        Return intReturnValue
    End Function
    ''' <summary>
    ''' Applies ds to User_Preferences, committing only when the helper completes normally.
    ''' </summary>
    Public Shared Function ApplyUser_Preferences(ByVal ds As DataSet, ByVal strUpdateStatus As String, ByVal strAction As String, ByVal workQEnvironment As workQEnvironment) As Integer
        'Create connection to database
        Dim mySqlConnection As New SqlConnection(TableHandlers.GetConnectionString(workQEnvironment))
        Dim Transaction As SqlTransaction = Nothing
        Dim success As Boolean = True
        Dim intReturnValue As Integer = 0

        Try
            'Open connection. 
            mySqlConnection.Open()
            ' ReadCommitted transaction labelled User_Preferences, started right after Open.
            Transaction = mySqlConnection.BeginTransaction(IsolationLevel.ReadCommitted, "User_Preferences")
        Catch myException As Exception
            Throw myException
        End Try

        Try
            'Call update method on helper class.
            intReturnValue = TableHandlers.ApplyDsToUser_Preferences(ds, strUpdateStatus, mySqlConnection, Transaction, workQEnvironment)
        Catch myException As Exception
            success = False
            ' Rolls back the helper's partial User_Preferences work while the connection can still
            ' reach the server.
            Transaction.Rollback()
            'close connection
            mySqlConnection.Close()
            Throw myException
        End Try

        Try
            ' Commit before Close, so the User_Preferences changes are not rolled back when the
            ' connection closes.
            Transaction.Commit()
            mySqlConnection.Close()
        Catch myException As Exception
            Throw myException
        End Try

        Return intReturnValue
    End Function
    ''' <summary>
    ''' Applies ds to Workflow_Event_Trigger in one transaction and returns the helper's integer.
    ''' </summary>
    Public Shared Function ApplyWorkflow_Event_Trigger(ByVal ds As DataSet, ByVal strUpdateStatus As String, ByVal strAction As String, ByVal workQEnvironment As workQEnvironment) As Integer
        'Create connection to database
        Dim mySqlConnection As New SqlConnection(TableHandlers.GetConnectionString(workQEnvironment))
        Dim Transaction As SqlTransaction = Nothing
        Dim success As Boolean = True
        ' Only a starting value; the helper's result overwrites it before any Return.
        Dim intReturnValue As Integer = 0

        Try
            'Open connection. 
            mySqlConnection.Open()
            Transaction = mySqlConnection.BeginTransaction(IsolationLevel.ReadCommitted, "Workflow_Event_Trigger")
        Catch myException As Exception
            Throw myException
        End Try

        Try
            'Call update method on helper class.
            intReturnValue = TableHandlers.ApplyDsToWorkflow_Event_Trigger(ds, strUpdateStatus, mySqlConnection, Transaction, workQEnvironment)
        Catch myException As Exception
            success = False
            ' Discards Workflow_Event_Trigger statements run before the helper threw.
            Transaction.Rollback()
            'close connection
            mySqlConnection.Close()
            Throw myException
        End Try

        Try
            Transaction.Commit()
            mySqlConnection.Close()
        Catch myException As Exception
            Throw myException
        End Try

        ' Example: 4 from the helper is committed, the connection closes, and 4 is returned.
        Return intReturnValue
    End Function
    ''' <summary>
    ''' Applies ds to Workflow_Event_Type and returns TableHandlers.ApplyDsToWorkflow_Event_Type's
    ''' integer after commit.
    ''' </summary>
    Public Shared Function ApplyWorkflow_Event_Type(ByVal ds As DataSet, ByVal strUpdateStatus As String, ByVal strAction As String, ByVal workQEnvironment As workQEnvironment) As Integer
        'Create connection to database
        Dim mySqlConnection As New SqlConnection(TableHandlers.GetConnectionString(workQEnvironment))
        Dim Transaction As SqlTransaction = Nothing
        Dim success As Boolean = True
        Dim intReturnValue As Integer = 0

        Try
            'Open connection. 
            mySqlConnection.Open()
            ' The Workflow_Event_Type label names the transaction begun on the opened connection.
            Transaction = mySqlConnection.BeginTransaction(IsolationLevel.ReadCommitted, "Workflow_Event_Type")
        Catch myException As Exception
            Throw myException
        End Try

        Try
            'Call update method on helper class.
            intReturnValue = TableHandlers.ApplyDsToWorkflow_Event_Type(ds, strUpdateStatus, mySqlConnection, Transaction, workQEnvironment)
        Catch myException As Exception
            success = False
            ' Helper failure: rollback on the open connection, then Close, then the original
            ' exception is rethrown.
            Transaction.Rollback()
            'close connection
            mySqlConnection.Close()
            Throw myException
        End Try

        Try
            ' Commits the Workflow_Event_Type changes; a failure here is rethrown below and the
            ' Return is skipped.
            Transaction.Commit()
            mySqlConnection.Close()
        Catch myException As Exception
            Throw myException
        End Try

        Return intReturnValue
    End Function
    ''' <summary>
    ''' Applies ds to Workflow_Instance under a single ReadCommitted transaction.
    ''' </summary>
    Public Shared Function ApplyWorkflow_Instance(ByVal ds As DataSet, ByVal strUpdateStatus As String, ByVal strAction As String, ByVal workQEnvironment As workQEnvironment) As Integer
        'Create connection to database
        Dim mySqlConnection As New SqlConnection(TableHandlers.GetConnectionString(workQEnvironment))
        Dim Transaction As SqlTransaction = Nothing
        Dim success As Boolean = True
        Dim intReturnValue As Integer = 0

        Try
            'Open connection. 
            mySqlConnection.Open()
            Transaction = mySqlConnection.BeginTransaction(IsolationLevel.ReadCommitted, "Workflow_Instance")
        Catch myException As Exception
            ' Rethrows a failed Open or BeginTransaction before the Workflow_Instance helper runs.
            Throw myException
        End Try

        ' All of the helper's commands run inside the supplied transaction, so Workflow_Instance
        ' changes commit or roll back together.
        Try
            'Call update method on helper class.
            intReturnValue = TableHandlers.ApplyDsToWorkflow_Instance(ds, strUpdateStatus, mySqlConnection, Transaction, workQEnvironment)
        Catch myException As Exception
            success = False
            Transaction.Rollback()
            'close connection
            mySqlConnection.Close()
            Throw myException
        End Try

        Try
            Transaction.Commit()
            mySqlConnection.Close()
        Catch myException As Exception
            Throw myException
        End Try

        ' Returned only after the Workflow_Instance commit and close succeeded.
        Return intReturnValue
    End Function
    ''' <summary>
    ''' Applies ds to Workflow_Master and returns the helper's integer once committed.
    ''' </summary>
    Public Shared Function ApplyWorkflow_Master(ByVal ds As DataSet, ByVal strUpdateStatus As String, ByVal strAction As String, ByVal workQEnvironment As workQEnvironment) As Integer
        'Create connection to database
        Dim mySqlConnection As New SqlConnection(TableHandlers.GetConnectionString(workQEnvironment))
        Dim Transaction As SqlTransaction = Nothing
        Dim success As Boolean = True
        Dim intReturnValue As Integer = 0

        Try
            'Open connection. 
            mySqlConnection.Open()
            ' Transaction named Workflow_Master at ReadCommitted, begun only after Open succeeded.
            Transaction = mySqlConnection.BeginTransaction(IsolationLevel.ReadCommitted, "Workflow_Master")
        Catch myException As Exception
            Throw myException
        End Try

        Try
            'Call update method on helper class.
            intReturnValue = TableHandlers.ApplyDsToWorkflow_Master(ds, strUpdateStatus, mySqlConnection, Transaction, workQEnvironment)
        Catch myException As Exception
            success = False
            ' Rolls back the helper's partial Workflow_Master work before the connection is
            ' closed.
            Transaction.Rollback()
            'close connection
            mySqlConnection.Close()
            Throw myException
        End Try

        Try
            Transaction.Commit()
            mySqlConnection.Close()
        Catch myException As Exception
            Throw myException
        End Try

        ' Example: helper returns 2, the commit succeeds, and 2 is returned.
        Return intReturnValue
    End Function
    ''' <summary>
    ''' Applies ds to Workflow_Queue in one transaction, committing only when the helper returns
    ''' normally.
    ''' </summary>
    Public Shared Function ApplyWorkflow_Queue(ByVal ds As DataSet, ByVal strUpdateStatus As String, ByVal strAction As String, ByVal workQEnvironment As workQEnvironment) As Integer
        'Create connection to database
        Dim mySqlConnection As New SqlConnection(TableHandlers.GetConnectionString(workQEnvironment))
        ' Assigned in the first Try and used by both later blocks; if opening or beginning fails,
        ' the method rethrows before it is read.
        Dim Transaction As SqlTransaction = Nothing
        Dim success As Boolean = True
        Dim intReturnValue As Integer = 0

        Try
            'Open connection. 
            mySqlConnection.Open()
            Transaction = mySqlConnection.BeginTransaction(IsolationLevel.ReadCommitted, "Workflow_Queue")
        Catch myException As Exception
            Throw myException
        End Try

        Try
            'Call update method on helper class.
            intReturnValue = TableHandlers.ApplyDsToWorkflow_Queue(ds, strUpdateStatus, mySqlConnection, Transaction, workQEnvironment)
        Catch myException As Exception
            success = False
            ' Discards Workflow_Queue statements from the failed helper call while the connection
            ' is still open.
            Transaction.Rollback()
            'close connection
            mySqlConnection.Close()
            Throw myException
        End Try

        Try
            ' Commit precedes Close, because SqlConnection.Close rolls back a transaction that is
            ' still pending.
            Transaction.Commit()
            mySqlConnection.Close()
        Catch myException As Exception
            Throw myException
        End Try

        ' Example: 6 from ApplyDsToWorkflow_Queue is committed and returned as 6.
        Return intReturnValue
    End Function
End Class
