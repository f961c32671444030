Imports System.Runtime.Serialization
''' <summary>
''' Contains overall information on a Note.
''' </summary>
<DataContract()> _
<CLSCompliant(True)> _
Public Class NoteView
    Inherits NoteAGView

End Class

''' <summary>
''' Contains overall information on a Note culture.
''' </summary>
<CLSCompliant(True)> _
<DataContract()> _
Public Class Note
    Inherits NoteAG

    ''' <summary>
    ''' Required in the data contract, so a serialized Note without NoteCulture fails to
    ''' deserialize.
    ''' </summary>
    <DataMember(IsRequired:=True)> _
    Public Property NoteCulture As String

    ' Sub New for Dependency Instansiation
    Public Sub New(ByVal env As workQEnvironment)
        MyBase.New(env)
    End Sub

    Public Sub New()
    End Sub

End Class

''' <summary>
''' Contains the properties on which a Note may be filtered.
''' </summary>
<CLSCompliant(True)> _
<DataContract()> _
Public Class NoteFilter
    Inherits Filter

    Private mintTask_ID, mintClient_ID, mintNM_ID As Integer

    ''' <summary>
    ''' Zero in each ID means "not filtering on this field", which is what IsFilterSet tests
    ''' for.
    ''' </summary>
    Public Sub New()
        Client_ID = 0
        Task_ID = 0
        NM_ID = 0
    End Sub

    ''' <summary>
    ''' The IDs are not set here; they keep the Integer default of zero, so IsFilterSet is False
    ''' until one is assigned.
    ''' </summary>
    Public Sub New(ByVal GetDefaults As Boolean,
                   ByVal GetLookupTables As Boolean,
                   ByVal User_ID As Integer)
        MyBase.New(GetDefaults, GetLookupTables, User_ID)
    End Sub

    ''' <summary>
    ''' Overloads hides rather than overrides the base member, so a call through a Filter-typed
    ''' reference does not reach this version.
    ''' </summary>
    Public Overloads Function IsFilterSet() As Boolean
        ' Any one non-zero ID counts as set; for example Task_ID = 7 with the others at 0
        ' returns True.
        If Client_ID = 0 And Task_ID = 0 And NM_ID = 0 Then
            Return False
        Else
            Return True
        End If
    End Function

    ''' <summary>
    ''' The ID of the parent client of the note. Can be but need not be the same as the site client.
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <DataMember(IsRequired:=True)> _
    Public Property Client_ID() As Integer
        Get
            Return mintClient_ID
        End Get
        Set(ByVal Value As Integer)
            mintClient_ID = Value
        End Set
    End Property

    ''' <summary>
    ''' The Notes assigned to this Task.
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <DataMember(IsRequired:=True)> _
    Public Property Task_ID() As Integer
        Get
            Return mintTask_ID
        End Get
        Set(ByVal Value As Integer)
            mintTask_ID = Value
        End Set
    End Property

    Public Overrides Property CallerUser_ID() As Integer
        Get
            Return mintCallerUser_ID
        End Get
        Set(value As Integer)
            mintCallerUser_ID = value
        End Set
    End Property

    ''' <summary>
    ''' The Notes assigned to this NoteMaster.
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <DataMember(IsRequired:=True)> _
    Public Property NM_ID() As Integer
        Get
            Return mintNM_ID
        End Get
        Set(ByVal Value As Integer)
            mintNM_ID = Value
        End Set
    End Property

    Public Overrides Function ToString() As String
        Return "Not Implemented"
    End Function
End Class
