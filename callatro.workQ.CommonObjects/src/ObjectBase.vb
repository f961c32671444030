Imports System.Runtime.Serialization
<Serializable()> _
<DataContract()> _
Public Class ObjectBase
    Implements IWorkflowInfo

    Public Property AlteredColumns As Dictionary(Of String, Dictionary(Of String, String)) Implements IWorkflowInfo.AlteredColumns

    Public Property ManualParameters As KeyOpValueList Implements IWorkflowInfo.ManualParameters

    Public Property ApplicationSettings As Dictionary(Of String, String) Implements IWorkflowInfo.ApplicationSettings

    ''' <summary>
    ''' Rebuilds AlteredColumns from scratch on each call. Each changed table maps to the
    ''' columns whose value differs between the Original and Current versions of its single row.
    ''' </summary>
    Public Sub SetAlteredColumns()
        Try
            AlteredColumns = New Dictionary(Of String, Dictionary(Of String, String))
            Dim currentRows As Dictionary(Of String, String)
            ' The runtime type must expose a public property named Tables that returns a
            ' DataSet; otherwise this throws and is rethrown as a TraceableException.
            Dim dst As DataSet = DirectCast(Me.GetType().GetProperty("Tables").GetValue(Me, Nothing), DataSet)

            ' GetChanges returns Nothing when nothing changed, which leaves AlteredColumns
            ' empty.
            If dst.GetChanges() IsNot Nothing Then
                For Each dtb As DataTable In dst.GetChanges().Tables
                    ' Column detail is only collected for a table with exactly one changed
                    ' row.
                    If dtb.Rows.Count = 1 Then
                        currentRows = New Dictionary(Of String, String)
                        For Each col As DataColumn In dtb.Columns
                            ' Only modified rows have an Original version to compare against.
                            ' A single added or deleted row still gets a table entry, but with
                            ' no columns.
                            If dtb.Rows(0).RowState = DataRowState.Modified Then
                                ' Null and binary values cannot go through CStr, so they are
                                ' handled separately and recorded with an empty string instead
                                ' of their value.
                                If dtb.Rows(0).Item(col, DataRowVersion.Original).GetType() Is GetType(DBNull) OrElse
                                    dtb.Rows(0).Item(col, DataRowVersion.Current).GetType() Is GetType(DBNull) OrElse
                                    dtb.Rows(0).Item(col, DataRowVersion.Original).GetType() Is GetType(Byte()) OrElse
                                    dtb.Rows(0).Item(col, DataRowVersion.Current).GetType() Is GetType(Byte()) Then
                                    If dtb.Rows(0).Item(col, DataRowVersion.Original) IsNot dtb.Rows(0).Item(col, DataRowVersion.Current) Then
                                        currentRows.Add(col.ColumnName, "")
                                    End If
                                Else
                                    ' Values are compared as objects at run time and the
                                    ' Current value is stored as text; for example, a status
                                    ' changing from 1 to 2 is recorded as "2".
                                    If Not dtb.Rows(0).Item(col, DataRowVersion.Original) = dtb.Rows(0).Item(col, DataRowVersion.Current) Then
                                        currentRows.Add(col.ColumnName, CStr(dtb.Rows(0).Item(col, DataRowVersion.Current)))
                                    End If
                                End If
                            End If
                        Next col
                        AlteredColumns.Add(dtb.TableName, currentRows)
                    ElseIf dtb.Rows.Count > 1 Then
                        ' A table with several changed rows gets an empty column map, so
                        ' callers only learn that the table changed.
                        AlteredColumns.Add(dtb.TableName, New Dictionary(Of String, String)(0))
                    End If
                Next dtb
            End If

        Catch ex As Exception
            Throw New TraceableException(ex, Me, "SetAlteredColumns")
        End Try
    End Sub

    ''' <summary>
    ''' Contains the WorkflowMaster_ID which determines an object's Client-specific business rules.
    ''' </summary>
    ''' <remarks></remarks>
    <DataMember()>
    Public Property WM_ID As Integer Implements IWorkflowInfo.WM_ID

    Public Property WI_ID As Integer Implements IWorkflowInfo.WI_ID

    Public Property ValidationPassed As Boolean Implements IWorkflowInfo.ValidationPassed

    ''' <summary>
    ''' A list of Client-defined CUSTOM ADDRESSES that will be used to determine the sender of Notes communications.
    ''' </summary>
    ''' <remarks></remarks>
    Public Property Address_ID As Integer() Implements IWorkflowInfo.Address_ID

    ''' <summary>
    ''' A list of Client-defined AlertToManagements that will receive Notifications on a Alert object.
    ''' </summary>
    ''' <remarks></remarks>
    Public Property ATM_ID As Integer() Implements IWorkflowInfo.ATM_ID

    ''' <summary>
    ''' A list of BusinessIDs that will be the StakeholderMaster objects with multiple BusinessIDs.
    ''' </summary>
    ''' <remarks></remarks>
    Public Property Business_ID As Integer() Implements IWorkflowInfo.Business_ID

    ''' <summary>
    ''' A list of ClientIDs that will be displayed in the ClientList.
    ''' </summary>
    ''' <remarks></remarks>
    Public Property Client_ID As Integer() Implements IWorkflowInfo.Client_ID

    ''' <summary>
    ''' A list of ContactIDs that will be displayed in the ContactList.
    ''' </summary>
    ''' <remarks></remarks>
    Public Property Contact_ID As Integer() Implements IWorkflowInfo.Contact_ID

    ''' <summary>
    ''' Contains the CONTEXTUAL TriggerObject_ID which determines an object's Client-specific business rules.
    ''' </summary>
    ''' <remarks></remarks>
    Public Property TriggerObject_ID As Integer Implements IWorkflowInfo.TriggerObject_ID

    ''' <summary>
    ''' One or more DataTables containing record values.
    ''' </summary>
    ''' <remarks></remarks>
    <DataMember(IsRequired:=True)>
    Public Property TriggerObjectTables As DataSet Implements IWorkflowInfo.TriggerObjectTables

    ''' <summary>
    ''' Determines the Notification Method for this object.
    ''' </summary>
    ''' <remarks></remarks>
    Public Property CustomObjectID As Integer Implements IWorkflowInfo.CustomObjectID

    ''' <summary>
    ''' Determines the custom name for this object.
    ''' </summary>
    ''' <remarks></remarks>
    Public Property CustomObjectName As String = "" Implements IWorkflowInfo.CustomObjectName

    ''' <summary>
    ''' An indicator as to whether data was received at the Global level or Client level.
    ''' </summary>
    ''' <remarks></remarks>
    Public Property GlobalBinding As Integer Implements IWorkflowInfo.GlobalBinding

    ''' <summary>
    ''' A list of NM_IDs that will be the NoteDetails objects with multiple NM_IDs.
    ''' </summary>
    ''' <remarks></remarks>
    Public Property NM_ID As Integer() Implements IWorkflowInfo.NM_ID

    ''' <summary>
    ''' Determines the custom (Client-specific) TaskDetail_ID associated with the job.
    ''' </summary>
    ''' <remarks></remarks>
    Public Property TaskDetail_ID As Integer Implements IWorkflowInfo.TaskDetail_ID

    ''' <summary>
    ''' Determines the custom (Client-specific) TaskMaster_ID associated with the job.
    ''' </summary>
    ''' <remarks></remarks>
    Public Property TaskMaster_ID As Integer Implements IWorkflowInfo.TaskMaster_ID

    ''' <summary>
    ''' Contains the WorkflowItem_ID of the last record deleted.
    ''' </summary>
    ''' <remarks></remarks>
    <DataMember(IsRequired:=True)>
    Public Property LastDeletedRecord_ID As Integer = 0

    ''' <summary>
    ''' Contains the User_ID(s) of the WorkflowItem.
    ''' </summary>
    ''' <remarks></remarks>
    <DataMember()>
    Public Property User_ID As Integer() Implements IWorkflowInfo.User_ID

    ''' <summary>
    ''' Contains the WorkflowItem_ID of the last record deleted by an External Source.
    ''' </summary>
    ''' <remarks></remarks>
    <DataMember(IsRequired:=True)>
    Public Property ExternalAppBindingID As Integer Implements IWorkflowInfo.ExternalAppBindingID

    ''' <summary>
    ''' Contains the WorkflowItem_ID of the last record deleted by an External Source.
    ''' </summary>
    ''' <remarks></remarks>
    <DataMember(IsRequired:=True)>
    Public Property ExternalContactID As String Implements IWorkflowInfo.ExternalContactID

    ''' <summary>
    ''' Determines whether the object is a normal object or some other type.
    ''' </summary>
    ''' <remarks></remarks>
    Public Property WorkflowType As Enums.WorkflowType Implements IWorkflowInfo.WorkflowType

    ''' <summary>
    ''' AlteredColumns starts empty instead of Nothing, so readers can use it before
    ''' SetAlteredColumns runs.
    ''' </summary>
    Public Sub New()
        Try
            AlteredColumns = New Dictionary(Of String, Dictionary(Of String, String))
            WorkflowType = CommonObjects.Enums.WorkflowType.Normal
        Catch ex As Exception
            Throw New TraceableException(ex, Me, "New")
        End Try
    End Sub

    Public Function GetWIO() As IWorkflowInfo Implements IWorkflowInfo.GetWIO
        Dim wio As New WorkflowInfo
        Try
            ' Copies each WorkflowInfo property from this object by matching name and type. If
            ' this object lacks a property, GetProperty returns Nothing and the call throws.
            For Each t As Reflection.PropertyInfo In GetType(WorkflowInfo).GetProperties
                Dim value As Object = Me.GetType().GetProperty(t.Name, t.PropertyType).GetValue(Me, Nothing)
                ' Nothing values are skipped, so the WorkflowInfo keeps its own defaults for
                ' them.
                If value IsNot Nothing Then
                    t.SetValue(wio, value, Nothing)
                End If
            Next

            ' This is an exact type test: a class derived from CustomObject takes the other
            ' branch and gets its type name.
            If Me.GetType() Is GetType(CustomObject) Then ' Get Object Name for Email subject line.
                wio.CustomObjectName = DirectCast(Me, CustomObject).ObjectName
            Else
                wio.CustomObjectName = Me.GetType().Name

                If wio.CustomObjectName.Contains(".") Then ' Remove Namespacing info
                    wio.CustomObjectName = wio.CustomObjectName.Substring(wio.CustomObjectName.LastIndexOf("."))
                End If
            End If

        Catch ex As Exception
            Throw New TraceableException(ex, Me, "GetWIO")
        End Try
        Return wio
    End Function

End Class
