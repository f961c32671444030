Imports System.ComponentModel
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

''' <summary>
''' Who a task activity assigns its task to: users (BPS_ID 10, or 0 when never chosen) or roles
''' (BPS_ID 11), as ID lists with their descriptions. "1" is the ID list of no one. The value
''' shown in the property grid is "Not Set" until assignees or roles are chosen.
''' </summary>
<Serializable()> _
<workQTypeEditorAttribute(GetType(TaskAssignmentEditor))> _
<DataContract()> _
Public Class TaskAssignment
    Inherits Observable

    Private mintAM_ID As Integer
    Private mintBPS_ID As Integer
    ''' <summary>
    ''' The text fields start as empty strings rather than Nothing, so a new instance shows "Not
    ''' Set" in the grid.
    ''' </summary>
    Private mstrAssignees As String = ""
    Private mstrAssigneesIDs As String = ""
    Private mstrAssignedRoles As String = ""
    Private mstrAssignedRolesIDs As String = ""

    ''' <summary>
    ''' AM_ID is hidden from the property grid by Browsable(False), yet it is still serialised
    ''' through DataMember and SerialisableProperty.
    ''' </summary>
    <DataMember()> <Browsable(False)> <SerialisableProperty(True)> _
    Public Property AM_ID() As Integer
        Get
            Return mintAM_ID
        End Get
        Set(ByVal value As Integer)
            ' AM_ID is the only property here that passes False as the last SetNotify argument.
            ' The other five pass True.
            SetNotify(mintAM_ID, value, "AM_ID", False)
        End Set
    End Property

    <DataMember()> <Browsable(False)> <SerialisableProperty(True)> _
    Public Property BPS_ID() As Integer
        Get
            Return mintBPS_ID
        End Get
        Set(ByVal value As Integer)
            SetNotify(mintBPS_ID, value, "BPS_ID", True)
        End Set
    End Property

    ''' <summary>
    ''' Assignees and AssignedRoles are the descriptions shown in the grid, and the matching ID
    ''' lists are hidden. No setter keeps a description in step with its ID list.
    ''' </summary>
    <DataMember()> <Description("Assigned users")> <SerialisableProperty(True)> _
    Public Property Assignees() As String
        Get
            Return mstrAssignees
        End Get
        Set(ByVal value As String)
            SetNotify(mstrAssignees, value, "Assignees", True)
        End Set
    End Property

    <DataMember()> <Browsable(False)> <SerialisableProperty(True)> _
    Public Property AssigneesIDs() As String
        Get
            Return mstrAssigneesIDs
        End Get
        Set(ByVal value As String)
            SetNotify(mstrAssigneesIDs, value, "AssigneesIDs", True)
        End Set
    End Property

    <DataMember()> <Description("Assigned roles")> <SerialisableProperty(True)> _
    Public Property AssignedRoles() As String
        Get
            Return mstrAssignedRoles
        End Get
        Set(ByVal value As String)
            SetNotify(mstrAssignedRoles, value, "AssignedRoles", True)
        End Set
    End Property

    <DataMember()> <Browsable(False)> <SerialisableProperty(True)> _
    Public Property AssignedRolesIDs() As String
        Get
            Return mstrAssignedRolesIDs
        End Get
        Set(ByVal value As String)
            SetNotify(mstrAssignedRolesIDs, value, "AssignedRolesIDs", True)
        End Set
    End Property

    ''' <summary>
    ''' Roles win over users. If AssignedRoles is "Clerks" and Assignees is also set, only "Clerks"
    ''' is shown.
    ''' </summary>
    Public Overrides Function ToString() As String
        If Not String.IsNullOrEmpty(AssignedRoles) Then Return AssignedRoles
        If Not String.IsNullOrEmpty(Assignees) Then Return Assignees
        ' This is reached only when both descriptions are Nothing or empty, as on a new instance,
        ' whatever the ID lists hold.
        Return "Not Set"
    End Function

End Class
