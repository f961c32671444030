Imports System.ComponentModel
Imports callatro.workQ.CommonObjects

''' <summary>
''' Activity that carries identity and binding fields but cannot run. Execute, Resume and Undo
''' always throw NotImplementedException.
''' </summary>
<Serializable()> Public Class ActivityPlaceholder
    Inherits workQBaseActivity

    ''' <summary>
    ''' Every member is hidden from the property grid. The overrides exist only to add
    ''' Browsable(False) and pass values straight to the base.
    ''' </summary>
    <Browsable(False)>
    Public Property Name As String
    <Browsable(False)>
    Public Property UniqueName As String
    ''' <summary>
    ''' Declared without Overrides, so it shadows the base HasExecuted, which actSendEmail reads
    ''' through Me. Code holding this object as a workQBaseActivity sees the base value, not this
    ''' one. The same holds for Name and UniqueName if the base declares them.
    ''' </summary>
    <Browsable(False)>
    Public Property HasExecuted As Boolean
    <Browsable(False)>
    Public Overrides Property AM_ID As Integer
        Get
            Return MyBase.AM_ID
        End Get
        Set(value As Integer)
            MyBase.AM_ID = value
        End Set
    End Property
    <Browsable(False)>
    Public Overrides Property Contact_ID As Integer()
        Get
            Return MyBase.Contact_ID
        End Get
        Set(value As Integer())
            MyBase.Contact_ID = value
        End Set
    End Property
    <Browsable(False)>
    Public Overrides Property GlobalBinding As Integer
        Get
            Return MyBase.GlobalBinding
        End Get
        Set(value As Integer)
            MyBase.GlobalBinding = value
        End Set
    End Property
    <Browsable(False)>
    Public Overrides Property User_ID As Integer()
        Get
            Return MyBase.User_ID
        End Get
        Set(value As Integer())
            MyBase.User_ID = value
        End Set
    End Property
    ''' <summary>
    ''' Read-only, so a placeholder offers no way to set Value and always reports what the base
    ''' holds.
    ''' </summary>
    <Browsable(False)>
    Public Overrides ReadOnly Property Value() As Object
        Get
            Return MyBase.Value
        End Get
    End Property
    <Browsable(False)>
    Public Overrides Property workQEnvironment As workQEnvironment
        Get
            Return MyBase.workQEnvironment
        End Get
        Set(value As workQEnvironment)
            MyBase.workQEnvironment = value
        End Set
    End Property
    <Browsable(False)>
    Public Overrides Property TaskDetail_ID As Integer
        Get
            Return MyBase.TaskDetail_ID
        End Get
        Set(value As Integer)
            MyBase.TaskDetail_ID = value
        End Set
    End Property
    <Browsable(False)>
    Public Overrides Property TaskMaster_ID As Integer
        Get
            Return MyBase.TaskMaster_ID
        End Get
        Set(value As Integer)
            MyBase.TaskMaster_ID = value
        End Set
    End Property
    ''' <summary>
    ''' Unlike the other ID properties, this one is a String. It is stored on the placeholder itself
    ''' rather than passed to the base.
    ''' </summary>
    <Browsable(False)>
    Public Property WFInstance_ID As String

    Public Sub New()
        ' Starts with empty name and category, ID 0 and no environment.
        MyBase.New("", "", 0, Nothing)
    End Sub

    ''' <summary>
    ''' The environment argument is ignored and the exception is thrown before anything is stored,
    ''' so workQEnvironment keeps its previous value. actSendEmail.Execute assigns it first.
    ''' </summary>
    Public Overrides Sub Execute(workQEnvironment As workQEnvironment)
        Throw New NotImplementedException("Execute cannot be called on a placeholder activity")
    End Sub

    ''' <summary>
    ''' Callers that resume activities generically must skip placeholders, because this throws on
    ''' every call.
    ''' </summary>
    Public Overrides Sub [Resume](workQEnvironment As workQEnvironment)
        Throw New NotImplementedException("Resume cannot be called on a placeholder activity")
    End Sub

    ''' <summary>
    ''' Callers that undo activities generically must also skip placeholders, because this throws on
    ''' every call.
    ''' </summary>
    Public Overrides Sub Undo(workQEnvironment As workQEnvironment)
        Throw New NotImplementedException("Undo cannot be called on a placeholder activity")
    End Sub

End Class
