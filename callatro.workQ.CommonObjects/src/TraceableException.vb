Imports System.Runtime.Serialization

''' <summary>
''' Wraps an exception with the module (an object or a name) and the method that caught it.
''' Wrapping another TraceableException keeps the innermost one's root exception, module and
''' method, so a chain of rethrows reports where the fault first arose.
''' </summary>
<Serializable()> _
Public Class TraceableException
    Inherits Exception

    ''' <summary>
    ''' Nothing only after deserializing an exception whose root was itself. RootException then
    ''' falls back to Me.
    ''' </summary>
    Private mRootException As Exception
    Private mstrModName As String
    Private mstrMethodName As String
    ''' <summary>
    ''' GetObjectData does not write this field, so it is Nothing after deserialization.
    ''' </summary>
    <NonSerialized()> _
    Private mworkQEnvironment As workQEnvironment

    Public Sub New(ByVal ex As Exception, ByVal objModule As Object, ByVal strMethodName As String)
        Me.New(ex, Nothing, objModule, strMethodName)
    End Sub

    ''' <summary>
    ''' The message is built by the shared BuildMessage before any field is set, because MyBase.New
    ''' must come first.
    ''' </summary>
    Public Sub New(ByVal ex As Exception, ByVal env As workQEnvironment, ByVal objModule As Object, ByVal strMethodName As String)
        MyBase.New(BuildMessage(ex, objModule, strMethodName), ex)
        mworkQEnvironment = env
        ' Wrapping a TraceableException keeps its root, module and method, and ignores this call's
        ' objModule and strMethodName. For example, "A"/"Load" wraps a timeout as "A.Load:
        ' timeout"; a "B"/"Save" rewrap still reports A, Load and that same message.
        Dim inner As TraceableException = TryCast(ex, TraceableException)
        If inner IsNot Nothing Then
            mRootException = inner.RootException
            mstrModName = inner.ModName
            mstrMethodName = inner.MethodName
        Else
            ' When ex is Nothing, this exception becomes its own root.
            mRootException = If(ex, DirectCast(Me, Exception))
            mstrModName = ModuleName(objModule)
            mstrMethodName = strMethodName
        End If
    End Sub

    Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
        MyBase.New(info, context)
        mRootException = DirectCast(info.GetValue("RootException", GetType(Exception)), Exception)
        mstrModName = info.GetString("ModName")
        mstrMethodName = info.GetString("MethodName")
    End Sub

    Public Overrides Sub GetObjectData(ByVal info As SerializationInfo, ByVal context As StreamingContext)
        MyBase.GetObjectData(info, context)
        ' A self-referencing root is written as Nothing rather than nesting the exception inside
        ' itself. The RootException getter restores Me on read.
        info.AddValue("RootException", If(mRootException Is Me, Nothing, mRootException), GetType(Exception))
        info.AddValue("ModName", mstrModName)
        info.AddValue("MethodName", mstrMethodName)
    End Sub

    ''' <summary>The first exception of the chain (the one no TraceableException wraps).</summary>
    Public ReadOnly Property RootException As Exception
        Get
            Return If(mRootException, DirectCast(Me, Exception))
        End Get
    End Property

    Public ReadOnly Property ModName As String
        Get
            Return mstrModName
        End Get
    End Property

    Public ReadOnly Property MethodName As String
        Get
            Return mstrMethodName
        End Get
    End Property

    Public ReadOnly Property workQEnvironment As workQEnvironment
        Get
            Return mworkQEnvironment
        End Get
    End Property

    ''' <summary>
    ''' Nothing gives "", a String is used as given, and any other object gives its runtime type's
    ''' full name.
    ''' </summary>
    Private Shared Function ModuleName(ByVal objModule As Object) As String
        If objModule Is Nothing Then Return ""
        If TypeOf objModule Is String Then Return CStr(objModule)
        Return objModule.GetType().FullName
    End Function

    Private Shared Function BuildMessage(ByVal ex As Exception, ByVal objModule As Object, ByVal strMethodName As String) As String
        Dim inner As TraceableException = TryCast(ex, TraceableException)
        If inner IsNot Nothing Then Return inner.Message
        ' A Nothing ex leaves only the prefix, as in "User.IsUserInRole: ".
        Return ModuleName(objModule) & "." & strMethodName & ": " & If(ex Is Nothing, "", ex.Message)
    End Function

End Class
